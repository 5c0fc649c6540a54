' Binds CellEventSwitcher to GcMultiRow.CellValueChanged, so per-cell handlers run when a cell's
' value changes. The overrides are sealed, so subclasses cannot redirect the switcher to another
' event.
Imports GrapeCity.Win.MultiRow

Namespace Player
Public Class CellValueChangedEventSwitcher
    Inherits CellEventSwitcher(Of CellEventArgs)

    Public Sub New(target As GcMultiRow)
        MyBase.New(target)
    End Sub

    Protected NotOverridable Overrides Sub AddRootHandler(handler As EventHandler(Of CellEventArgs))
        AddHandler Target.CellValueChanged, handler
    End Sub

    Protected NotOverridable Overrides Sub RemoveRootHandler(handler As EventHandler(Of CellEventArgs))
        RemoveHandler Target.CellValueChanged, handler
    End Sub
End Class
End Namespace
