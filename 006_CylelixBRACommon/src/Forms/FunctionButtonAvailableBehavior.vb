' Gives function buttons their keyboard shortcuts. The constructor collects every BRAReSizeButton
' on a form through BRACommonPlayer.FindFunctionButtons and wraps each one in an injection object
' that listens to KeyDown on the button's own form. When the pressed key equals a button's
' ShortcutKeyData and the button is enabled, the button is clicked and the key marked handled.
' Each injection removes its handlers when its button is disposed or when the behavior is
' disposed. The form must have KeyPreview on to see keys ahead of its controls, and the
' constructor can force this.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Cylelix.BRA.Common.Player
Imports Cylelix.BRA.Common.Player.BaseForm
Imports Cylelix.BRA.Common.Player.UserContorl

Namespace Forms
    Public Class FunctionButtonAvailableBehavior
        Implements IDisposable


        Private Class BRAReSizeButtonHandleInjection
            Implements IDisposable


            Private _bossForm As Form
            Private ReadOnly _target As BRAReSizeButton

            Public Sub New(target As BRAReSizeButton)
                Me._target = target
                ' The button must already sit on a form. Otherwise the constructor throws, and the
                ' exception passes out of the behavior's constructor.
                Me._bossForm = Me._target.FindForm()
                If Me._bossForm Is Nothing Then Throw New InvalidOperationException()

                AddHandler Me._bossForm.KeyDown, AddressOf HandleFormKeyDown
                AddHandler target.Disposed, AddressOf HandleDisposed
            End Sub

            Public ReadOnly Property Target As BRAReSizeButton
                Get
                    Return Me._target
                End Get
            End Property

            Private Sub HandleFormKeyDown(sender As Object, ByVal args As KeyEventArgs)
                ' A disabled button ignores its shortcut, which leaves the key for other handlers.
                If Not Me._target.Enabled Then Return

                ' KeyData includes modifier bits, so Shift+F5 does not match a shortcut that is F5
                ' alone.
                Dim keyCode As Keys = args.KeyData
                If Me._target.ShortcutKeyData = keyCode Then
                    Me._target.PerformClick(sender, args)
                    ' Marking the key handled during form key preview keeps the focused control
                    ' from processing it as well.
                    args.Handled = True
                End If
            End Sub

            ''' <summary>
            ''' Once the button is disposed, its handlers come off the form, so the form no longer
            ''' references it.
            ''' </summary>
            Private Sub HandleDisposed(sender As Object, e As EventArgs)
                Dispose()
            End Sub

            Private disposedValue As Boolean

            Protected Overridable Sub Dispose(disposing As Boolean)
                ' disposedValue makes a second Dispose, from the button's Disposed event and again
                ' from the behavior, do nothing.
                If Not Me.disposedValue Then
                    If disposing Then
                        RemoveHandler Me._bossForm.KeyDown, AddressOf HandleFormKeyDown
                        RemoveHandler Me.Target.Disposed, AddressOf HandleDisposed
                    End If

                End If
                Me.disposedValue = True
            End Sub

            Public Sub Dispose() Implements IDisposable.Dispose
                ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(disposing As Boolean) に記述します。
                Dispose(True)
                GC.SuppressFinalize(Me)
            End Sub


        End Class


        Private ReadOnly _target As Form
        ReadOnly _injections As List(Of BRAReSizeButtonHandleInjection)

        Public Sub New(target As Form, keyPreviewForceEnabled As Boolean)
            Me._target = target
            If keyPreviewForceEnabled Then
                Me._target.KeyPreview = True
            End If

            Me._injections = New List(Of BRAReSizeButtonHandleInjection)()

            ' Buttons are collected only once, here. Buttons added to the form later get no
            ' shortcut handling.
            For Each i In BRACommonPlayer.FindFunctionButtons(Of BRAReSizeButton)(Me._target)
                Me._injections.Add(New BRAReSizeButtonHandleInjection(i))
            Next
        End Sub

        Private disposedValue As Boolean

        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                    For Each injection In Me._injections
                        injection.Dispose()
                    Next
                End If

            End If
            Me.disposedValue = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(disposing As Boolean) に記述します。
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

    End Class

End Namespace
