' Helpers for GrapeCity MultiRow combo-box cells. They find a cell by name or take the grid's
' current cell, select an item by position or by predicate, and read the selected value. When the
' selected value is a DisplayItem(Of T), its inner value is returned instead.
Imports GrapeCity.Win.MultiRow

Namespace Player
Public Module MultiRowExtensions
    ''' <summary>
    ''' 指定名のセルをComboBoxCell型にキャスト。キャストに失敗すりゃNothing。
    ''' </summary>
    Public Function ComboBoxCell(row As Row, name As String) As ComboBoxCell
        Return TryCast(row.Cells(name), ComboBoxCell)
    End Function

    ''' <summary>
    ''' index番目のアイテムを選択。
    ''' </summary>
    ''' <param name="index">アイテム番号。0始まり。</param>
    Public Sub SelectComboItem(comboBoxCell As ComboBoxCell, index As Integer)
        comboBoxCell.Value = comboBoxCell.Items(index)
    End Sub
    ''' <summary>
    ''' 述語関数にマッチするアイテムを選択。
    ''' </summary>
    ''' <param name="isMatch">アイテム選択条件関数。</param>
    Public Sub SelectComboItem(Of T)(comboBoxCell As ComboBoxCell, isMatch As Func(Of T, Boolean?))
        ' The first match wins. Items not of type T are skipped, and a predicate returning Nothing
        ' counts as no match. If nothing matches, Value is left unchanged.
        For Each item In comboBoxCell.Items
            If TypeOf item Is T Then
                Dim o As T = DirectCast(item, T)
                If isMatch(o).GetValueOrDefault() Then
                    comboBoxCell.Value = item
                    Return
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' 選択されているアイテムの値を取得。
    ''' </summary>
    Public Function ComboBoxValue(Of T)(comboBoxCell As ComboBoxCell) As T
        ' Wrapped values are unwrapped. Any other value is cast directly to T, which throws when
        ' it is a different type.
        If TypeOf comboBoxCell.Value Is DisplayItem(Of T) Then
            Return TryCast(comboBoxCell.Value, DisplayItem(Of T)).Value
        End If
        Return DirectCast(comboBoxCell.Value, T)
    End Function
    ''' <summary>
    ''' CurrentCellをComboBoxCell型にキャスト。キャストに失敗すりゃNothing。
    ''' </summary>
    Public Function CurrentComboBoxCell(multiRow As GcMultiRow) As ComboBoxCell
        Return TryCast(multiRow.CurrentCell, ComboBoxCell)
    End Function

End Module
End Namespace
