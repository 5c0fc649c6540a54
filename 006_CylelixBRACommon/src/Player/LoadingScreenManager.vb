' Shows a LoadingForm over a target form on a background thread while the target's own thread is
' busy, and disables the target until CloseLoadingScreen. Unlike the progress variant, the panel
' is created entirely inside the worker, and ShowLoadingScreen returns without waiting for it to
' appear. Two flags pass control between the threads: _threadStart means keep looping and
' _threadStop means the worker has finished.
Namespace Player
Public Class LoadingScreenManager
    Private _threadStop As Boolean
    Private _threadStart As Boolean
    Private _targetForm As Form
    Private _targetHandle As IntPtr
    Private _loadingmsg As String
    Private _loadingmsgAlign As Drawing.ContentAlignment?

    Public Sub New(ByVal form As Form)
        _threadStop = True
        _threadStart = False
        _targetForm = form
        _targetHandle = form.Handle
    End Sub

    Private Sub threadWorker()
        Dim _loadingForm As LoadingForm = New LoadingForm
        Dim _loadingFormHeight As Integer = _loadingForm.DesktopBounds.Height
        Dim _loadingFormWidth As Integer = _loadingForm.DesktopBounds.Width
        Dim _loadingFormTop As Integer = (_targetForm.ClientRectangle.Height - _loadingFormHeight) / 2
        ' The panel is centred in the target's client area; the point is turned into screen
        ' coordinates below.
        Dim _loadingFormLeft As Integer = (_targetForm.ClientRectangle.Width - _loadingFormWidth) / 2

        Try
            ' The framework's owner relation keeps the panel over the target; the client-area
            ' position is turned into screen coordinates for SetBounds.
            _loadingForm.Owner = _targetForm
            Dim location As Point = _targetForm.PointToScreen(New Point(_loadingFormLeft, _loadingFormTop))

            _loadingForm.LoadingMessage = _loadingmsg
            If _loadingmsgAlign.HasValue Then
                _loadingForm.TextAlignment = _loadingmsgAlign.Value
            End If

            _loadingForm.StartPosition = FormStartPosition.Manual

            _loadingForm.SetBounds(location.X, location.Y, _loadingFormWidth, _loadingFormHeight)

            _loadingForm.Show()

            ' The loop runs until CloseLoadingScreen clears _threadStart, pumping this thread's
            ' messages through ReDraw.
            While _threadStart
                _loadingForm.ReDraw()
            End While

        Catch ex As Exception
            'Ignore
        Finally
            _loadingForm.Hide()
            _loadingForm.Close()
            _loadingForm.Dispose()
            _loadingForm = Nothing
            ' Set in Finally so that CloseLoadingScreen's wait ends even when the Try body throws.
            _threadStop = True
        End Try

    End Sub

    Public Sub ShowLoadingScreen(Optional ByVal msg As String = "", Optional ByVal align As Drawing.ContentAlignment? = Nothing)
        If _threadStart Then   '二重起動防止
            Exit Sub
        End If

        _loadingmsg = msg
        _loadingmsgAlign = align

        Dim _thread As System.Threading.Thread = New System.Threading.Thread(AddressOf threadWorker)
        _thread.IsBackground = True

        _threadStart = True
        _threadStop = False

        _thread.Start()

        _targetForm.Enabled = False

    End Sub

    Public Sub CloseLoadingScreen()
        ' There is nothing to close while the manager is idle.
        If _threadStop AndAlso Not _threadStart Then
            Exit Sub
        End If

        _threadStart = False

        _targetForm.Enabled = True
        _targetForm.Activate()

        ' Pumps this thread's messages until the worker reports the form disposed.
        While _threadStop = False
            Application.DoEvents()
        End While
    End Sub

End Class
End Namespace
