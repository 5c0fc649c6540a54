' STAND-IN for GrapeCity MultiRow (GrapeCity.Win.MultiRow), a commercial grid that no package
' registry serves. Own code, not the vendor's: only the members 006 calls, over a plain working
' model of a template, rows of named cells, a current cell, value-changed events and the
' edit/selection/component actions. It paints cells as plain boxes with their values.

''' <summary>One cell of a row or section.</summary>
Public Class Cell
    Private _value As Object

    Public Sub New()
    End Sub

    Public Sub New(name As String, width As Integer)
        Me.Name = name
        Me.Width = width
    End Sub

    Public Property Name As String
    Public Property Width As Integer = 80
    Public Property [ReadOnly] As Boolean

    Friend Property Owner As Section

    Public Property Value As Object
        Get
            Return _value
        End Get
        Set(value As Object)
            If Object.Equals(_value, value) Then Return
            _value = value
            If Owner IsNot Nothing Then Owner.NotifyValueChanged(Me)
        End Set
    End Property

    ''' <summary>Widens (or narrows, for a negative offset) the cell by offset pixels.</summary>
    Public Sub HorizontalResize(offset As Integer)
        Width = Math.Max(0, Width + offset)
    End Sub

    Friend Overridable Function Clone() As Cell
        Dim c = DirectCast(MemberwiseClone(), Cell)
        c.Owner = Nothing
        Return c
    End Function
End Class

''' <summary>A cell whose value is picked from Items.</summary>
Public Class ComboBoxCell
    Inherits Cell

    Private _items As New List(Of Object)

    Public Sub New()
    End Sub

    Public Sub New(name As String, width As Integer)
        MyBase.New(name, width)
    End Sub

    Public ReadOnly Property Items As List(Of Object)
        Get
            Return _items
        End Get
    End Property

    Friend Overrides Function Clone() As Cell
        Dim c = DirectCast(MyBase.Clone(), ComboBoxCell)
        c._items = New List(Of Object)(_items)
        Return c
    End Function
End Class

''' <summary>Cells of a section, reached by position or by name.</summary>
Public Class CellCollection
    Implements IEnumerable(Of Cell)

    Private ReadOnly _owner As Section
    Private ReadOnly _cells As New List(Of Cell)

    Friend Sub New(owner As Section)
        _owner = owner
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return _cells.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(index As Integer) As Cell
        Get
            Return _cells(index)
        End Get
    End Property

    Default Public ReadOnly Property Item(name As String) As Cell
        Get
            Return _cells.FirstOrDefault(Function(c) c.Name = name)
        End Get
    End Property

    Public Sub Add(cell As Cell)
        cell.Owner = _owner
        _cells.Add(cell)
    End Sub

    Public Function IndexOf(cell As Cell) As Integer
        Return _cells.IndexOf(cell)
    End Function

    Public Function GetEnumerator() As IEnumerator(Of Cell) Implements IEnumerable(Of Cell).GetEnumerator
        Return _cells.GetEnumerator()
    End Function

    Private Function GetEnumerator1() As Collections.IEnumerator Implements Collections.IEnumerable.GetEnumerator
        Return _cells.GetEnumerator()
    End Function
End Class

''' <summary>A horizontal band of cells: a row, a column header or a column footer.</summary>
Public Class Section
    Private ReadOnly _cells As CellCollection

    Public Sub New()
        _cells = New CellCollection(Me)
    End Sub

    Public ReadOnly Property Cells As CellCollection
        Get
            Return _cells
        End Get
    End Property

    ''' <summary>Position of the section in its grid collection, -1 when not in a grid.</summary>
    Public Property Index As Integer = -1

    Friend Property Grid As GcMultiRow

    Friend Sub NotifyValueChanged(cell As Cell)
        If Grid IsNot Nothing Then Grid.RaiseCellValueChanged(Me, cell)
    End Sub

    Friend Function CloneSection(Of T As {Section, New})() As T
        Dim s As New T()
        For Each c In _cells
            s.Cells.Add(c.Clone())
        Next
        Return s
    End Function
End Class

Public Class Row
    Inherits Section
End Class

Public Class ColumnHeaderSection
    Inherits Section
End Class

Public Class ColumnFooterSection
    Inherits Section
End Class

''' <summary>Layout every row of a grid is built from.</summary>
Public Class Template
    Public Property Width As Integer
    Public Property Row As New Row()
    Public ReadOnly Property ColumnHeaders As New List(Of ColumnHeaderSection)
    Public ReadOnly Property ColumnFooters As New List(Of ColumnFooterSection)
End Class

''' <summary>Row index and cell index of the current cell.</summary>
Public Structure CellPosition
    Public Sub New(rowIndex As Integer, cellIndex As Integer)
        Me.RowIndex = rowIndex
        Me.CellIndex = cellIndex
    End Sub
    Public ReadOnly Property RowIndex As Integer
    Public ReadOnly Property CellIndex As Integer
End Structure

Public Class CellEventArgs
    Inherits EventArgs

    Public Sub New(rowIndex As Integer, cellIndex As Integer, cellName As String)
        Me.RowIndex = rowIndex
        Me.CellIndex = cellIndex
        Me.CellName = cellName
    End Sub

    Public ReadOnly Property RowIndex As Integer
    Public ReadOnly Property CellIndex As Integer
    Public ReadOnly Property CellName As String
End Class

''' <summary>Rows of a grid; each new row is a copy of the template row.</summary>
Public Class RowCollection
    Implements IEnumerable(Of Row)

    Private ReadOnly _grid As GcMultiRow
    Private ReadOnly _rows As New List(Of Row)

    Friend Sub New(grid As GcMultiRow)
        _grid = grid
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return _rows.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(index As Integer) As Row
        Get
            Return _rows(index)
        End Get
    End Property

    Public Function Add() As Integer
        Insert(_rows.Count)
        Return _rows.Count - 1
    End Function

    Public Sub Insert(rowIndex As Integer)
        Dim r = _grid.Template.Row.CloneSection(Of Row)()
        r.Grid = _grid
        _rows.Insert(rowIndex, r)
        Renumber()
    End Sub

    Public Sub RemoveAt(rowIndex As Integer)
        _rows(rowIndex).Grid = Nothing
        _rows.RemoveAt(rowIndex)
        Renumber()
    End Sub

    Friend Sub Clear()
        _rows.Clear()
    End Sub

    Private Sub Renumber()
        For i = 0 To _rows.Count - 1
            _rows(i).Index = i
        Next
        _grid.Invalidate()
    End Sub

    Public Function GetEnumerator() As IEnumerator(Of Row) Implements IEnumerable(Of Row).GetEnumerator
        Return _rows.GetEnumerator()
    End Function

    Private Function GetEnumerator1() As Collections.IEnumerator Implements Collections.IEnumerable.GetEnumerator
        Return _rows.GetEnumerator()
    End Function
End Class

''' <summary>The grid control.</summary>
Public Class GcMultiRow
    Inherits Control

    Private _template As New Template()
    Private ReadOnly _rows As RowCollection
    Private ReadOnly _headers As New List(Of ColumnHeaderSection)
    Private ReadOnly _footers As New List(Of ColumnFooterSection)
    Private _current As New CellPosition(-1, -1)

    Public Event CellValueChanged As EventHandler(Of CellEventArgs)

    Public Sub New()
        _rows = New RowCollection(Me)
        SetStyle(ControlStyles.Selectable, True)
    End Sub

    ''' <summary>Setting a template rebuilds the header and footer sections and drops all rows.</summary>
    Public Property Template As Template
        Get
            Return _template
        End Get
        Set(value As Template)
            _template = value
            _rows.Clear()
            _headers.Clear()
            _footers.Clear()
            For i = 0 To value.ColumnHeaders.Count - 1
                Dim h = value.ColumnHeaders(i).CloneSection(Of ColumnHeaderSection)()
                h.Index = i
                _headers.Add(h)
            Next
            For i = 0 To value.ColumnFooters.Count - 1
                Dim f = value.ColumnFooters(i).CloneSection(Of ColumnFooterSection)()
                f.Index = i
                _footers.Add(f)
            Next
            _current = New CellPosition(-1, -1)
            Invalidate()
        End Set
    End Property

    Public ReadOnly Property Rows As RowCollection
        Get
            Return _rows
        End Get
    End Property

    Public ReadOnly Property RowCount As Integer
        Get
            Return _rows.Count
        End Get
    End Property

    Public ReadOnly Property ColumnHeaders As List(Of ColumnHeaderSection)
        Get
            Return _headers
        End Get
    End Property

    Public ReadOnly Property ColumnFooters As List(Of ColumnFooterSection)
        Get
            Return _footers
        End Get
    End Property

    Public Property CurrentCellPosition As CellPosition
        Get
            Return _current
        End Get
        Set(value As CellPosition)
            _current = value
            Invalidate()
        End Set
    End Property

    Public ReadOnly Property CurrentRow As Row
        Get
            If _current.RowIndex < 0 OrElse _current.RowIndex >= _rows.Count Then Return Nothing
            Return _rows(_current.RowIndex)
        End Get
    End Property

    Public ReadOnly Property CurrentCell As Cell
        Get
            Dim r = CurrentRow
            If r Is Nothing OrElse _current.CellIndex < 0 OrElse _current.CellIndex >= r.Cells.Count Then Return Nothing
            Return r.Cells(_current.CellIndex)
        End Get
    End Property

    ''' <summary>Values are stored as they are set, so there is never a pending edit to commit.</summary>
    Public Function EndEdit() As Boolean
        Return True
    End Function

    Friend Sub RaiseCellValueChanged(section As Section, cell As Cell)
        If TypeOf section Is Row Then
            RaiseEvent CellValueChanged(Me, New CellEventArgs(section.Index, section.Cells.IndexOf(cell), cell.Name))
        End If
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Const rowHeight As Integer = 21
        Dim y = 0
        For Each r In _rows
            Dim x = 0
            For Each c In r.Cells
                Dim rect As New Rectangle(x, y, c.Width, rowHeight)
                If r.Index = _current.RowIndex AndAlso r.Cells.IndexOf(c) = _current.CellIndex Then
                    e.Graphics.FillRectangle(SystemBrushes.Highlight, rect)
                End If
                e.Graphics.DrawRectangle(SystemPens.ControlDark, rect)
                TextRenderer.DrawText(e.Graphics, Convert.ToString(c.Value), Font, rect, ForeColor, TextFormatFlags.VerticalCenter)
                x += c.Width
            Next
            y += rowHeight
        Next
    End Sub
End Class

''' <summary>An operation on a grid.</summary>
Public Interface IAction
    Function CanExecute(target As GcMultiRow) As Boolean
    ReadOnly Property DisplayName As String
    Sub Execute(target As GcMultiRow)
End Interface

Friend Class DelegateAction
    Implements IAction

    Private ReadOnly _name As String
    Private ReadOnly _canExecute As Func(Of GcMultiRow, Boolean)
    Private ReadOnly _execute As Action(Of GcMultiRow)

    Public Sub New(name As String, canExecute As Func(Of GcMultiRow, Boolean), execute As Action(Of GcMultiRow))
        _name = name
        _canExecute = canExecute
        _execute = execute
    End Sub

    Public ReadOnly Property DisplayName As String Implements IAction.DisplayName
        Get
            Return _name
        End Get
    End Property

    Public Function CanExecute(target As GcMultiRow) As Boolean Implements IAction.CanExecute
        Return _canExecute(target)
    End Function

    Public Sub Execute(target As GcMultiRow) Implements IAction.Execute
        If _canExecute(target) Then _execute(target)
    End Sub
End Class

''' <summary>Row edits on the current row. Copy keeps the row's values for a later Paste.</summary>
Public NotInheritable Class EditingActions
    ''' <summary>
    ''' Copy and Paste share this one array across every grid in the process. GrapeCity's own Copy
    ''' and Paste actions use the system clipboard instead. The array holds the current row's values
    ''' in cell order and stays Nothing until the first Copy, so Paste can only run after one.
    ''' </summary>
    Private Shared _copied As Object()

    Private Sub New()
    End Sub

    Private Shared Function HasCurrentRow(g As GcMultiRow) As Boolean
        Return g.CurrentRow IsNot Nothing
    End Function

    Public Shared ReadOnly DeleteSelectedRows As IAction = New DelegateAction("DeleteSelectedRows", AddressOf HasCurrentRow,
        Sub(g)
            ' Only the current row is removed, whatever the selection, whereas GrapeCity's action
            ' removes the selected rows. The current cell keeps its cell index, on the row now at
            ' that position or on the new last row, and becomes (-1, -1) once no row remains. With
            ' three rows, deleting index 1 or index 2 both leave index 1 current.
            Dim pos = g.CurrentCellPosition
            g.Rows.RemoveAt(pos.RowIndex)
            Dim rowIndex = Math.Min(pos.RowIndex, g.RowCount - 1)
            g.CurrentCellPosition = If(rowIndex < 0, New CellPosition(-1, -1), New CellPosition(rowIndex, pos.CellIndex))
        End Sub)

    Public Shared ReadOnly Copy As IAction = New DelegateAction("Copy", AddressOf HasCurrentRow,
        Sub(g) _copied = g.CurrentRow.Cells.Select(Function(c) c.Value).ToArray())

    Public Shared ReadOnly Paste As IAction = New DelegateAction("Paste", Function(g) HasCurrentRow(g) AndAlso _copied IsNot Nothing,
        Sub(g)
            Dim cells = g.CurrentRow.Cells
            For i = 0 To Math.Min(cells.Count, _copied.Length) - 1
                If Not cells(i).ReadOnly Then cells(i).Value = _copied(i)
            Next
        End Sub)

    Public Shared ReadOnly Clear As IAction = New DelegateAction("Clear", AddressOf HasCurrentRow,
        Sub(g)
            For Each c In g.CurrentRow.Cells
                If Not c.ReadOnly Then c.Value = Nothing
            Next
        End Sub)
End Class

''' <summary>Moves of the current cell.</summary>
Public NotInheritable Class SelectionActions
    Private Sub New()
    End Sub

    ''' <summary>Next cell of the row, then the first cell of the next row; stays on the last cell.</summary>
    Public Shared ReadOnly MoveToNextCell As IAction = New DelegateAction("MoveToNextCell", Function(g) g.RowCount > 0,
        Sub(g)
            Dim pos = g.CurrentCellPosition
            If pos.RowIndex < 0 Then
                g.CurrentCellPosition = New CellPosition(0, 0)
            ElseIf pos.CellIndex < g.Rows(pos.RowIndex).Cells.Count - 1 Then
                g.CurrentCellPosition = New CellPosition(pos.RowIndex, pos.CellIndex + 1)
            ElseIf pos.RowIndex < g.RowCount - 1 Then
                g.CurrentCellPosition = New CellPosition(pos.RowIndex + 1, 0)
            End If
        End Sub)

    ''' <summary>First cell of the first row.</summary>
    Public Shared ReadOnly MoveToFirstCell As IAction = New DelegateAction("MoveToFirstCell", Function(g) g.RowCount > 0,
        Sub(g) g.CurrentCellPosition = New CellPosition(0, 0))
End Class

''' <summary>Moves focus off the grid.</summary>
Public NotInheritable Class ComponentActions
    Private Sub New()
    End Sub

    Public Shared ReadOnly SelectNextControl As IAction = New DelegateAction("SelectNextControl", Function(g) g.Parent IsNot Nothing,
        Sub(g) g.Parent.SelectNextControl(g, True, True, True, True))
End Class
