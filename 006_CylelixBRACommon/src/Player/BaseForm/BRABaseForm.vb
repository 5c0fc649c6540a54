' Base form for every screen. On Load it turns on KeyPreview, hides the control box, forces a
' normal window state, hooks Enter handling onto the textboxes and scales the window by DPI.
' KeyDown moves focus on Enter and maps Ctrl+Enter, F1–F12 and Escape to a clicked BRAReSizeButton
' found by key name. ProcessCmdKey swallows Shift/Ctrl+Insert. A loading overlay runs on a
' background thread: showLoadingScreen disables the target window and starts threadWorker, which
' shows a LoadingForm until closeLoadingScreen clears ThreadStart, then closeLoadingScreen waits
' for the worker to set ThreadStop.
Imports System.Threading
Imports System.Windows.Forms
Imports BRALogger.FileLogger
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Player.UserContorl

Namespace Player.BaseForm
    Public Class BRABaseForm
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '全てのFormが継承するフォーム
        '主に、各フォーム共通設定を行うクラス
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        ''' <summary>
        '''全てのFormの初期化ルーチン
        ''' </summary>
        ''' <remarks></remarks>
        Sub New()

            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            ' InitializeComponent() 呼び出しの後で初期化を追加します。

        End Sub

        Private _imeModeSetteing As New ImeModeSetting

        ''' <summary>
        '''全てのFormのロード処理
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub BRABaseForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load


            '各フォームで特殊な要件がない限りは、初期値のキー入力を無視するが常に適用
            Me.KeyPreview = True
            ' Removes the system menu and the title-bar minimize, maximize and close buttons.
            Me.ControlBox = False
            '最大化された画面になってしまうので
            Me.WindowState = FormWindowState.Normal
            '全てのtextboxにエンターキーが押された時のイベントを設定する
            _imeModeSetteing.TextBoxAddEnterEventHandler(Me)
            '全てのフォームに対して画面サイズを調整する
            BRACommonPlayer.AdjustWindowByDPI(Me)
        End Sub

        Private Sub BRABaseForm_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

            '全てのフォームの共通機能
            '第一段階： キーがリターンなら次の入力可能コントロールにタブ移動
            If e.KeyData = Keys.Return Then
                ' Only plain Enter matches, because KeyData includes modifiers; focus wraps to the
                ' first tab stop after the last.
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

            Else
                '第二段階： キー押下に応じてイベントを発生させる
                Dim keyName As String = Nothing
                ' Ctrl+Enter is tested through the modifier flags and turned into the enum name
                ' CtrlEnter, so the button lookup works by name just as it does for the F keys.
                If e.Control AndAlso Not e.Alt AndAlso Not e.Shift AndAlso e.KeyCode = Keys.Enter Then
                    keyName = BRAReSizeButton.ShortcutKeyEnum.CtrlEnter.ToString()
                ElseIf (e.KeyData >= Keys.F1 AndAlso e.KeyData <= Keys.F12) OrElse
                    (e.KeyData = Keys.Escape) Then
                    ' Modified F keys fall outside this range because the modifier bits raise the
                    ' value: Shift+F5 is 0x10074, above F12's 0x7B. Unmodified keys give names
                    ' such as "F5" or "Escape".
                    keyName = e.KeyData.ToString()
                Else
                    keyName = Nothing
                End If

                If keyName IsNot Nothing Then
                    ' Only the first button found is used, and only if it is enabled.
                    Dim buttons = BRACommonPlayer.FindBRAButtonControl(Me, keyName)
                    If buttons IsNot Nothing Then

                        If buttons.Count > 0 Then
                            Dim btn As BRAReSizeButton = buttons(0)
                            If btn.Enabled Then
                                btn.PerformClick(sender, e)
                            End If
                        End If
                    End If
                End If
            End If


            'ファンクションボタンだったら動作を抑制
            If (e.KeyData >= Keys.F1 AndAlso e.KeyData <= Keys.F12) Then
                ' F keys are marked handled whether or not a matching button exists.
                e.Handled = True
            End If
        End Sub

        ''' <summary>
        '''すべてのフォームでEnterキーの移動を制御する
        ''' </summary>
        ''' <param name="msg"></param>
        ''' <param name="keyData"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

            ' Shift+Insert, Ctrl+Insert and Ctrl+Shift+Insert are consumed by returning True, so
            ' they never reach the focused control.
            If (keyData And Keys.Shift) = Keys.Shift OrElse (keyData And Keys.Control) = Keys.Control Then
                If (keyData And Keys.KeyCode) = Keys.Insert Then

                    Return True
                End If
            End If


            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)

        End Sub

        Protected Overrides Sub OnShown(e As EventArgs)
            MyBase.OnShown(e)

        End Sub

        ''' <summary>
        '''読込画面を制御するためのスレッド関連変数
        ''' </summary>
        ''' <remarks></remarks>
        Private _threadStop As Boolean = True
        ''' <summary>
        '''読込皐段の状態を取得するプロパティ
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Property ThreadStop As Boolean
            Get
                Return _threadStop
            End Get
            Set(value As Boolean)
                _threadStop = value
            End Set
        End Property
        ''' <summary>
        '''読込進行度のステータス 
        ''' </summary>
        ''' <remarks></remarks>
        Private _threadStart As Boolean = False
        ''' <summary>
        '''読込進行度のステータスを設定するプロパティ
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ThreadStart As Boolean
            Get
                Return _threadStart
            End Get
            Set(value As Boolean)
                _threadStart = value
            End Set
        End Property

        ''' <summary>
        '''読込中画面へのハンドルを操作する関数
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub threadWorker()

            ' The LoadingForm is created on the worker thread, so it and every call on it stay on
            ' that thread.
            Dim loadingfrm As LoadingForm = New LoadingForm

            'ロードフォームのサイズを指定
            Dim _height = loadingfrm.DesktopBounds.Height
            Dim _width = loadingfrm.DesktopBounds.Width
            '上下位置
            Dim _top As Int32 = (_targetForm.ClientRectangle.Height - _height) / 2
            '左右位置
            Dim _left As Int32 = (_targetForm.ClientRectangle.Width - _width) / 2

            ' Exceptions are traced here, and Finally still sets ThreadStop, so
            ' closeLoadingScreen's wait always ends.
            Try

                '読込画面を対象画面に移動 (the framework's owner relation keeps it over the target)
                loadingfrm.Owner = _targetForm
                '読込中のメッセージ（タイトル）を表示
                loadingfrm.LoadingMessage = _loadingmsg
                '位置を指定
                loadingfrm.StartPosition = FormStartPosition.Manual

                '読込中画面の設置 (an owned window is placed in screen coordinates)
                Dim location As Point = _targetForm.PointToScreen(New Point(_left, _top))
                loadingfrm.SetBounds(location.X, location.Y, _width, _height)
                loadingfrm.Show()
                ' Spins, redrawing on every pass, until closeLoadingScreen sets ThreadStart False.
                Do While ThreadStart

                    '読込用Backgroundworkerが動作しており、かつ読込中の場合、
                    '読込は進行する
                    loadingfrm.ReDraw()
                Loop

            Catch ex As Exception
                System.Diagnostics.Trace.WriteLine(ex.ToString())

            Finally

                loadingfrm.Hide()
                loadingfrm.Close()
                loadingfrm.Dispose()
                loadingfrm = Nothing

                '操作スレッドをフラグを停止状態表示にする。
                ThreadStop = True

            End Try

        End Sub

        ''' <summary>
        '''読込中画面を表示し、かつ操作を放棄する関数
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub showLoadingScreen(Optional msg As String = "")

            ' A call made while a loading screen is already running does nothing.
            If ThreadStart = False Then

                ' Covers and disables the outermost window: the MDI parent first, then the owner,
                ' otherwise this form.
                If Me.MdiParent IsNot Nothing Then
                    _targetForm = Me.MdiParent
                    _targetHandle = Me.MdiParent.Handle
                ElseIf Me.Owner IsNot Nothing Then
                    _targetForm = Me.Owner
                    _targetHandle = Me.Owner.Handle
                Else
                    _targetForm = Me
                    _targetHandle = Me.Handle
                End If
                'ロード処理のメッセージ
                _loadingmsg = msg
                ' A background thread does not keep the process alive at exit.
                Dim t As New Threading.Thread(New Threading.ThreadStart(AddressOf threadWorker))
                t.IsBackground = True
                ' Both flags are set before Start, so the worker's loop condition is already True
                ' when it begins.
                ThreadStart = True
                ThreadStop = False
                t.Start()

                ' The disabled target rejects user input until closeLoadingScreen re-enables it.
                _targetForm.Enabled = False
            End If

        End Sub
        Private _targetForm As Form
        Private _targetHandle As IntPtr
        Private _loadingmsg As String

        ''' <summary>
        '''読込中画面の状態を終了に変更し、制御を復帰する関数
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub closeLoadingScreen()

            ' ThreadStop is False only between showLoadingScreen and the worker's Finally.
            ' ThreadStart stays True after a failed worker until this call clears it.
            ' Otherwise this call does nothing.
            If ThreadStop = False OrElse ThreadStart Then
                ThreadStart = False

                _targetForm.Enabled = True
                ' Brings the target back to the front once the overlay is gone.
                _targetForm.Activate()

                ' DoEvents keeps the UI thread pumping messages while waiting for the worker's
                ' Finally to set ThreadStop.
                Do While ThreadStop = False
                    Application.DoEvents()
                Loop
            End If
        End Sub

    End Class
End Namespace
