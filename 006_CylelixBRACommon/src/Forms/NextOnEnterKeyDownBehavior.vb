' Moves focus with the Enter key on a form. Plain Enter goes to the next tab stop through
' SelectNextControl. Shift+Enter goes to the previous tab-stoppable leaf control, found by walking
' the control tree in TabIndex order up to the focused control. The key handler is attached in the
' constructor and removed on Dispose, and KeyPreview can be forced so the form sees keys first.
Imports System.Windows.Forms

Namespace Forms
    Public Class NextOnEnterKeyDownBehavior
        Implements IDisposable


        Private ReadOnly _target As Form
        Public Sub New(target As Form, keyPreviewForceEnabled As Boolean)
            Me._target = target
            If keyPreviewForceEnabled Then
                Me._target.KeyPreview = True
            End If
            AddHandler Me._target.KeyDown, AddressOf HandleKeyDown
        End Sub

        Private Sub HandleKeyDown(sender As Object, ByVal args As KeyEventArgs)
            Dim movebackward As Boolean
            ' Only exactly Enter or Shift+Enter match, because KeyData carries modifiers;
            ' Ctrl+Enter and other keys return here. movebackward True selects the forward path.
            Select Case args.KeyData
                Case Keys.Enter
                    movebackward = True
                Case Keys.Enter Or Keys.Shift
                    movebackward = False
                Case Else
                    Return
            End Select

            ' Focus is located inside nested containers such as user controls, so movement starts
            ' from the control that actually has focus.
            Dim leafControl = GetLeafActiveControl()
            If movebackward Then
                ' The arguments ask for tab stops only, a search inside nested controls, and
                ' wrapping to the first control after the last.
                Me._target.SelectNextControl(leafControl, True, True, True, True)
            Else
                ' Item2 holds the tab stops that come before the focused control in tree order, so
                ' its last item is the previous control.
                Dim controls = GetOrderedTabStoppableControls(Me._target, leafControl).Item2

                If controls.Count > 0 Then
                    controls(controls.Count - 1).Focus()
                Else
                    Dim lastControl = GetLastTabStoppableControl(Me._target)
                    If lastControl IsNot Nothing Then
                        lastControl.Focus()
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' The loop ends at a non-container control, or at a container whose ActiveControl is
        ''' Nothing, which is then returned itself.
        ''' </summary>
        Private Function GetLeafActiveControl() As Control
            Dim ic As ContainerControl = Me._target
            While True
                Dim ac = ic.ActiveControl
                If ac Is Nothing Then
                    Return ic
                End If

                Dim acc = TryCast(ac, ContainerControl)
                If acc IsNot Nothing Then
                    ic = acc
                Else
                    Return ac
                End If
            End While
            Return Nothing
        End Function

        ''' <summary>
        ''' Returns a continue flag and the tab stops seen so far. False means the sentinel was
        ''' reached, and every caller stops there. Only leaf controls that are Visible and TabStop
        ''' are collected. Example: children A(TabIndex 0), B(1, focused), C(2) give [A] and stop at
        ''' B, so Shift+Enter focuses A.
        ''' </summary>
        Private Function GetOrderedTabStoppableControls(root As Control, sentinel As Control) As Tuple(Of Boolean, List(Of Control))

            Dim controls As New List(Of Control)()

            If sentinel Is root Then Return Tuple.Create(False, controls)

            If root.HasChildren Then
                ' LINQ ordering is stable, so controls with equal TabIndex keep their Controls
                ' collection order.
                Dim orderedControls = From litem As Control In root.Controls Order By litem.TabIndex
                For Each orderedControl In orderedControls
                    Dim result = GetOrderedTabStoppableControls(orderedControl, sentinel)
                    controls.AddRange(result.Item2)

                    If result.Item1 = False Then
                        Return Tuple.Create(False, controls)
                    End If
                Next
            Else
                If root.Visible AndAlso root.TabStop Then
                    controls.Add(root)
                End If
            End If
            Return Tuple.Create(True, controls)
        End Function

        ''' <summary>
        ''' Searches depth-first in reverse TabIndex order and returns the first visible tab-stop
        ''' leaf, or Nothing when there is none.
        ''' </summary>
        Private Function GetLastTabStoppableControl(root As Control) As Control
            If root.HasChildren Then
                Dim orderedControls = From litem As Control In root.Controls Order By litem.TabIndex
                For Each c In orderedControls.Reverse()
                    Dim ret As Control = GetLastTabStoppableControl(c)
                    If Not ret Is Nothing Then
                        Return ret
                    End If
                Next
            Else
                If root.Visible AndAlso root.TabStop Then
                    Return root
                End If
            End If
            Return Nothing
        End Function


        Private disposedValue As Boolean

        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                    RemoveHandler Me._target.KeyDown, AddressOf HandleKeyDown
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
