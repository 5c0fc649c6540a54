' Shows a LoadingProgressForm over a target form on a background thread, so the target's own
' thread can do long work and push progress through the send methods. Two flags link the threads:
' _threadStart asks the worker to keep looping, and _threadStop turns True once the worker has
' torn the form down. The expected order is ShowLoadingScreen, then send calls, then
' CloseLoadingScreen, and the target stays disabled in between.
Namespace Player
Public Class LoadingProgressScreenManager
    Private _threadStop As Boolean
    Private _threadStart As Boolean
    Private _targetForm As Form
    Private _targetHandle As IntPtr
    Private _loadingmsg As String
    Private _loadingmsgAlign As Drawing.ContentAlignment?
    Private _loadingcts As String
    Private _loadingctsAlign As Drawing.ContentAlignment?

    ''' <summary>
    ''' Made anew by each ShowLoadingScreen; the worker disposes it and sets the field to Nothing
    ''' when it ends.
    ''' </summary>
    Private _loadingProgressForm As LoadingProgressForm

    Public Sub New(ByVal form As Form)
        ' The idle state is _threadStop True with _threadStart False; CloseLoadingScreen treats
        ' that pair as nothing to close.
        _threadStop = True
        _threadStart = False
        _targetForm = form
        _targetHandle = form.Handle
    End Sub

    Private Sub threadWorker()
        Dim _loadingFormHeight As Integer = _loadingProgressForm.DesktopBounds.Height
        Dim _loadingFormWidth As Integer = _loadingProgressForm.DesktopBounds.Width
        Dim _loadingFormTop As Integer = (_targetForm.ClientRectangle.Height - _loadingFormHeight) / 2
        ' This is the centre of the target's client area: an 800x600 client and a 300x120 panel
        ' give left 250 and top 240, still in client coordinates at this point.
        Dim _loadingFormLeft As Integer = (_targetForm.ClientRectangle.Width - _loadingFormWidth) / 2

        Try
            ' The framework's owner relation keeps the panel over the target; the client-area
            ' position is turned into screen coordinates for SetBounds.
            _loadingProgressForm.Owner = _targetForm
            Dim location As Point = _targetForm.PointToScreen(New Point(_loadingFormLeft, _loadingFormTop))

            _loadingProgressForm.LoadingMessage = _loadingmsg
            If _loadingmsgAlign.HasValue Then
                _loadingProgressForm.TextAlignment = _loadingmsgAlign.Value
            End If

            _loadingProgressForm.LoadingContents = _loadingcts
            If _loadingctsAlign.HasValue Then
                _loadingProgressForm.TxContents.TextAlign = _loadingctsAlign.Value
            End If

            _loadingProgressForm.StartPosition = FormStartPosition.Manual

            _loadingProgressForm.SetBounds(location.X, location.Y, _loadingFormWidth, _loadingFormHeight)

            _loadingProgressForm.Show()

            _loadingProgressForm.TopMost = True

            ' The loop runs until CloseLoadingScreen clears _threadStart. Each pass pumps this
            ' thread's messages, which is where the Invoke calls from the send methods are carried
            ' out.
            While _threadStart
                _loadingProgressForm.ReDraw()
            End While

        Catch ex As Exception
            'Ignore
        Finally
            ' This is reached whether the Try ends normally or by an exception, so _threadStop is
            ' set and CloseLoadingScreen's wait can end.
            _loadingProgressForm.Hide()
            _loadingProgressForm.Close()
            _loadingProgressForm.Dispose()
            _loadingProgressForm = Nothing
            _threadStop = True
        End Try

    End Sub

    Public Sub ShowLoadingScreen(Optional ByVal msg As String = "", Optional ByVal align As Drawing.ContentAlignment? = Nothing, Optional ByVal cts As String = "", Optional ByVal cts_align As Drawing.ContentAlignment? = Nothing)
        If _threadStart Then   '二重起動防止
            Exit Sub
        End If

        _loadingmsg = msg
        _loadingmsgAlign = align
        _loadingcts = cts
        _loadingctsAlign = cts_align
        _loadingProgressForm = New LoadingProgressForm

        Dim _thread As System.Threading.Thread = New System.Threading.Thread(AddressOf threadWorker)
        _thread.IsBackground = True

        ' Both flags are set before Start, so the worker's loop sees _threadStart True on its
        ' first check.
        _threadStart = True
        _threadStop = False

        _thread.Start()

        ' Waits, keeping this thread's messages moving, until the worker has made the form's
        ' handle, so the send methods can Invoke on it at once.
        Dim loadingProgressForm As LoadingProgressForm = _loadingProgressForm
        While Not _threadStop AndAlso Not loadingProgressForm.IsHandleCreated
            Application.DoEvents()
        End While

        _targetForm.Enabled = False

    End Sub

    Public Sub CloseLoadingScreen()
        If _threadStop AndAlso Not _threadStart Then
            Exit Sub
        End If

        _threadStart = False

        _targetForm.Enabled = True
        _targetForm.Activate()

        ' Pumps this thread's messages until the worker's Finally reports the form gone.
        While _threadStop = False
            Application.DoEvents()
        End While
    End Sub

    Public Sub sendLoadingProgressBar(ByVal value As Integer)
        ' Valid only between ShowLoadingScreen and CloseLoadingScreen, since before the first show
        ' or after a close the field is Nothing.
        _loadingProgressForm.setLoadingProgressBar(value)
    End Sub

    Public Sub sendTxDone(ByVal value As Integer)
        _loadingProgressForm.setTxDone(value)
    End Sub


    Public Sub sendTxTotal(ByVal value As Integer)
        _loadingProgressForm.setTxTotal(value)
    End Sub
End Class
End Namespace
