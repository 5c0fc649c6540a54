''' <summary>
''' On each timer tick, shows the shared status text followed by zero to three dots, with the count
''' cycling 0, 1, 2, 3, 0.
''' </summary>
Public Class KS05Form
    Friend Shared _statusText As String             '状態
    Friend Shared _frequency As Integer = 0         '画面状態表示用

    Private Sub TmrStatus_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TmrStatus.Tick
        Dim sb As New System.Text.StringBuilder()
        sb.Append(_statusText)
        sb.Append("."c, _frequency)

        LblStatus.Text = sb.ToString()
        _frequency = (_frequency + 1) Mod 4
    End Sub
End Class
