' Multiplexes one GcMultiRow cell event into handlers kept per cell name. A subclass supplies
' AddRootHandler and RemoveRootHandler for a concrete event. The base attaches HandleCellEvent
' when the first cell handler is registered and detaches it when the last one is removed or on
' Dispose. HandleCellEvent forwards each event only to the handlers listed under args.CellName.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports GrapeCity.Win.MultiRow

Namespace Player
Public MustInherit Class CellEventSwitcher(Of T As CellEventArgs)
    Implements IDisposable

    Private _handlerHolder As New Dictionary(Of String, IList(Of EventHandler(Of T)))()
    Private ReadOnly _target As GcMultiRow

    Public Sub New(target As GcMultiRow)
        _target = target
    End Sub

    Public ReadOnly Property Target As GcMultiRow
        Get
            Return _target
        End Get
    End Property

    Public Sub AddCellHandler(cellName As String, handler As EventHandler(Of T))
        ' The root handler is attached only when the dictionary goes from empty to non-empty, so
        ' it is never attached twice. A handler added twice for one cell is called twice.
        If _handlerHolder.Count = 0 Then
            AddRootHandler(AddressOf HandleCellEvent)
        End If
        If Not _handlerHolder.ContainsKey(cellName) Then
            _handlerHolder(cellName) = New List(Of EventHandler(Of T))()
        End If
        _handlerHolder(cellName).Add(handler)
    End Sub

    Public Sub RemoveCellHandler(cellName As String, handler As EventHandler(Of T))
        If _handlerHolder.ContainsKey(cellName) Then
            _handlerHolder(cellName).Remove(handler)
            If _handlerHolder(cellName).Count = 0 Then
                _handlerHolder.Remove(cellName)
            End If
            If _handlerHolder.Count = 0 Then
                ' AddressOf creates a new delegate, but delegates to the same method on the same
                ' instance compare equal, so this detaches the one added in AddCellHandler.
                RemoveRootHandler(AddressOf HandleCellEvent)
            End If
        End If
    End Sub

    Protected MustOverride Sub AddRootHandler(handler As EventHandler(Of T))
    Protected MustOverride Sub RemoveRootHandler(handler As EventHandler(Of T))

    Private Sub HandleCellEvent(sender As Object, args As T)
        If _handlerHolder.ContainsKey(args.CellName) Then
            ' The list is enumerated directly, so a handler must not add or remove handlers for
            ' the same cell while it runs.
            For Each handler As EventHandler(Of T) In _handlerHolder(args.CellName)
                handler(sender, args)
            Next
        End If
    End Sub

    Private disposedValue As Boolean
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                RemoveRootHandler(AddressOf HandleCellEvent)
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
End Class
End Namespace
