' Animates a status label: on each timer tick it shows the shared status text followed by a
' cycling number of dots.
Namespace Player
Public Class KS05Form
    Friend Shared _statusText As String

    Friend Shared _frequency As Integer = 0

    Private Sub TmrStatus_Tick(sender As System.Object, e As System.EventArgs) Handles TmrStatus.Tick
        Dim msg = New Text.StringBuilder
        msg.Append(_statusText)
        msg.Append("."c, _frequency)

        Me.LblStatus.Text = msg.ToString

        ' Mod 4 wraps 3 back to 0, so the dot count runs 0, 1, 2, 3, 0.
        _frequency = (_frequency + 1) Mod 4
    End Sub

End Class
End Namespace
