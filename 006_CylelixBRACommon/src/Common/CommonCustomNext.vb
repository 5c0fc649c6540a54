' This class customizes the Enter key behavior of a GcMultiRow grid. The cursor moves to the next
' editable cell, and focus moves to the next control when the grid has no rows or the cursor is on
' the last cell of the last row.
Imports GrapeCity.Win.MultiRow

Namespace Common

    ''' <summary> マルチロウ内のカーソル移動処理 </summary>
    Public Class CommonCustomNext
        Implements IAction

        Public Function CanExecute(target As GcMultiRow) As Boolean Implements IAction.CanExecute
            ' The action is always allowed, so the grid always hands Enter to Execute.
            Return True
        End Function

        Public ReadOnly Property DisplayName As String Implements IAction.DisplayName
            Get
                ' No ToString override is shown, so the name is the type name.
                Return ToString()
            End Get
        End Property

        ''' <summary> 
        ''' マルチロウ内のカーソル移動処理
        ''' </summary>
        Public Sub Execute(target As GcMultiRow) Implements IAction.Execute

            ' Enter押下時の移動先及び移動処理をカスタマイズ。
            If target.RowCount = 0 Then
                ' 明細行が存在しない場合
                ' 次のコントロールへフォーカスを移動する
                ComponentActions.SelectNextControl.Execute(target)
                Return
            End If

            ' With 3 rows, a cursor on row index 2 gives isLastRow = True.
            Dim isLastRow As Boolean = target.CurrentCellPosition.RowIndex = target.RowCount - 1
            ' The cell count comes from row 0, which assumes every row shares one layout. With 5
            ' cells, CellIndex 4 marks the last cell.
            Dim isLastCell As Boolean = target.CurrentCellPosition.CellIndex = DirectCast(target.Rows(0), Section).Cells.Count - 1

            If Not (isLastRow And isLastCell) Then
                '　最終行の最終セルでない場合、次のセルへ
                ' ReadOnlyのセルをスキップ
                SelectionActions.MoveToNextCell.Execute(target)
                ' Read-only cells are skipped until an editable cell is reached or the cursor
                ' stops moving to a new cell.
                Dim firstPosition As CellPosition = target.CurrentCellPosition
                Dim previous As CellPosition = firstPosition
                Do While target.CurrentCell IsNot Nothing AndAlso target.CurrentCell.ReadOnly
                    SelectionActions.MoveToNextCell.Execute(target)
                    ' The loop ends when the cursor stops moving or comes back to where skipping
                    ' began. This keeps the loop from running forever when every cell reachable
                    ' from there is read-only.
                    If target.CurrentCellPosition.Equals(previous) OrElse target.CurrentCellPosition.Equals(firstPosition) Then
                        Exit Do
                    End If
                    previous = target.CurrentCellPosition
                Loop

            Else
                '　最終行の最終セルの場合、先頭の行へ移動して、次のコントロールへ
                SelectionActions.MoveToFirstCell.Execute(target)
                ' The grid resets to its first cell before focus leaves, so the next Enter into
                ' the grid starts at the top.
                ComponentActions.SelectNextControl.Execute(target)
            End If

        End Sub
    End Class

End Namespace
