Namespace Common
    ''' <summary>
    ''' Enter-key set-up of a form's text boxes. The base forms move focus to the next control on
    ''' Enter from their own KeyDown; this keeps the Enter character out of every single-line TextBox
    ''' (found at any depth), so the box neither beeps nor takes it. Multi-line boxes keep Enter.
    ''' </summary>
    Public Class ImeModeSetting

        Public Sub TextBoxAddEnterEventHandler(form As Form)
            AddHandlers(form)
        End Sub

        Private Sub AddHandlers(parent As Control)
            For Each c As Control In parent.Controls
                Dim box = TryCast(c, TextBox)
                If box IsNot Nothing AndAlso Not box.Multiline Then
                    ' A form whose Load runs in both a base and a derived form is set up twice.
                    RemoveHandler box.KeyPress, AddressOf HandleKeyPress
                    AddHandler box.KeyPress, AddressOf HandleKeyPress
                End If
                If c.HasChildren Then AddHandlers(c)
            Next
        End Sub

        Private Sub HandleKeyPress(sender As Object, e As KeyPressEventArgs)
            If e.KeyChar = ControlChars.Cr Then e.Handled = True
        End Sub

    End Class
End Namespace
