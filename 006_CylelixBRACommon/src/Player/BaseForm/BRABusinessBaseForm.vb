' Gives business screens a shared frame: a row of function-key buttons (F1 to F12, Enter, Esc)
' whose clicks and matching keystrokes are re-raised as public events for derived screens to
' handle. Callers set button captions and enabled state by position in arrays. On load it shows
' user information, hooks Enter handling for text boxes and adjusts sizes for DPI. A loading
' overlay runs on a background thread while the owning form is disabled, coordinated through the
' ThreadStart and ThreadStop flags, so showLoadingScreen must come before closeLoadingScreen.
Imports BRALogger
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Player.UserContorl

Namespace Player.BaseForm

	''' <summary>
	''' Derived screens subscribe to the ClickBtn events rather than to the button controls, so
	''' clicks and shortcut keys reach the same handler.
	''' </summary>
	Public Class BRABusinessBaseForm
		''' <summary>画面入力時のEnter対応用</summary>
		Private _imeModeSetteing As New ImeModeSetting

#Region "ボタンEvent定義"

		''' <summary>
		''' Holds the array last given to SetBtnNameList and is Nothing until then.
		''' </summary>
		Private _btnNameList As String()
		Public Function GetBtnNameList() As String()
			Return _btnNameList
		End Function

		''' <summary>
		''' The array needs at least 14 entries: positions 0 to 11 go to F1 to F12, 12 to Enter and
		''' 13 to Esc. With a shorter array the earlier captions are set before an
		''' IndexOutOfRangeException is thrown.
		''' </summary>
		Public Sub SetBtnNameList(btnNameList As String())
			_btnNameList = btnNameList
			BtnF1.Caption = _btnNameList(0)
			BtnF2.Caption = _btnNameList(1)
			BtnF3.Caption = _btnNameList(2)
			BtnF4.Caption = _btnNameList(3)
			BtnF5.Caption = _btnNameList(4)
			BtnF6.Caption = _btnNameList(5)
			BtnF7.Caption = _btnNameList(6)
			BtnF8.Caption = _btnNameList(7)
			BtnF9.Caption = _btnNameList(8)
			BtnF10.Caption = _btnNameList(9)
			BtnF11.Caption = _btnNameList(10)
			BtnF12.Caption = _btnNameList(11)
			BtnEnter.Caption = _btnNameList(12)
			BtnEsc.Caption = _btnNameList(13)
		End Sub

#End Region

		Private Sub BRABusinessBaseForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
			'--------------------------------------------------------------------------
			'ブラウラーウィンドクライスブタンを使用不可に設定
			'--------------------------------------------------------------------------
			KeyPreview = True
			' KeyPreview lets the form's KeyDown see keys before the focused control does, so the
			' shortcuts work whichever control has focus.
			ControlBox = False

			'ユーザー情報、会社情報を取得
			LblKhJhU.Text = UserInfo.KhnjhViewArea1
			LblKhJhD.Text = UserInfo.KhnjhViewArea2

			'マルチライン以外のEnterでスキップ対応
			_imeModeSetteing.TextBoxAddEnterEventHandler(Me)

			'画面、コントロールのサイズ調整
			BRACommonPlayer.AdjustWindowByDPI(Me)
		End Sub

#Region "EventHandler"

        ' ボタン
        Public Event ClickBtnF1(sender As Object, e As EventArgs)
        Public Event ClickBtnF2(sender As Object, e As EventArgs)
        Public Event ClickBtnF3(sender As Object, e As EventArgs)
        Public Event ClickBtnF4(sender As Object, e As EventArgs)
        Public Event ClickBtnF5(sender As Object, e As EventArgs)
        Public Event ClickBtnF6(sender As Object, e As EventArgs)
        Public Event ClickBtnF7(sender As Object, e As EventArgs)
        Public Event ClickBtnF8(sender As Object, e As EventArgs)
        Public Event ClickBtnF9(sender As Object, e As EventArgs)
        Public Event ClickBtnF10(sender As Object, e As EventArgs)
        Public Event ClickBtnF11(sender As Object, e As EventArgs)
        Public Event ClickBtnF12(sender As Object, e As EventArgs)
        Public Event ClickBtnEsc(sender As Object, e As EventArgs)
        Public Event ClickBtnEnter(sender As Object, e As EventArgs)

#End Region

        ''' <summary>
        ''' ボタンクリックイベント
        ''' </summary>
        ' ボタンF1、押下
        Private Sub BtnF1_Click(sender As Object, e As EventArgs) Handles BtnF1.Click
            ' The sender passed on is the clicked button, whereas keyboard-triggered raises below
            ' pass the form.
            RaiseEvent ClickBtnF1(sender, e)
        End Sub

        'ボタンF2、押下
        Private Sub BtnF2_Click(sender As Object, e As EventArgs) Handles BtnF2.Click
            RaiseEvent ClickBtnF2(sender, e)
        End Sub

        'ボタンF3、押下
        Private Sub BtnF3_Click(sender As Object, e As EventArgs) Handles BtnF3.Click
            RaiseEvent ClickBtnF3(sender, e)
        End Sub

        'ボタンF4、押下
        Private Sub BtnF4_Click(sender As Object, e As EventArgs) Handles BtnF4.Click
            RaiseEvent ClickBtnF4(sender, e)
        End Sub

        'ボタンF5、押下
        Private Sub BtnF5_Click(sender As Object, e As EventArgs) Handles BtnF5.Click
            RaiseEvent ClickBtnF5(sender, e)
        End Sub

        'ボタンF6、押下
        Private Sub BtnF6_Click(sender As Object, e As EventArgs) Handles BtnF6.Click
            RaiseEvent ClickBtnF6(sender, e)
        End Sub

        'ボタンF7、押下
        Private Sub BtnF7_Click(sender As Object, e As EventArgs) Handles BtnF7.Click
            RaiseEvent ClickBtnF7(sender, e)
        End Sub

        'ボタンF8、押下
        Private Sub BtnF8_Click(sender As Object, e As EventArgs) Handles BtnF8.Click
            RaiseEvent ClickBtnF8(sender, e)
        End Sub

        'ボタンF9、押下
        Private Sub BtnF9_Click(sender As Object, e As EventArgs) Handles BtnF9.Click
            RaiseEvent ClickBtnF9(sender, e)
        End Sub

        'ボタンF10、押下
        Public Sub BtnF10_Click(sender As Object, e As EventArgs) Handles BtnF10.Click
            RaiseEvent ClickBtnF10(sender, e)
        End Sub

        'ボタンF11、押下
        Private Sub BtnF11_Click(sender As Object, e As EventArgs) Handles BtnF11.Click
            RaiseEvent ClickBtnF11(sender, e)
        End Sub

        'ボタンF12、押下
        Private Sub BtnF12_Click(sender As Object, e As EventArgs) Handles BtnF12.Click
            RaiseEvent ClickBtnF12(sender, e)
        End Sub

        'ボタンEsc、押下
        Private Sub BtnEsc_Click(sender As Object, e As EventArgs) Handles BtnEsc.Click
            RaiseEvent ClickBtnEsc(sender, e)
        End Sub

        'ボタンEnter、押下
        Private Sub BtnEnter_Click(sender As Object, e As EventArgs) Handles BtnEnter.Click
            RaiseEvent ClickBtnEnter(sender, e)
        End Sub

        ''' <summary>
        '''ショートカットキー処理
        ''' </summary>
        Private Sub BRABusinessBaseForm_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
            '処理①Enterキーの時の処理
            If e.KeyData = Keys.Enter Then
                ' フォーカスが移動
                SelectNextControl(ActiveControl, True, True, True, True)
                ' KeyData equals Keys.Enter only with no modifier, so plain Enter just moves focus
                ' and stops here, while Ctrl+Enter falls through to the next check.
                Return
            End If

            '処理②Ctrl+Enterキーの時の処理
            If e.Control AndAlso Not e.Alt AndAlso Not e.Shift AndAlso e.KeyCode = Keys.Enter AndAlso BtnEnter.Enabled Then
                ' Ctrl+Enter acts as the Enter button only while that button is enabled, so
                ' disabling a button also disables its shortcut.
                RaiseEvent ClickBtnEnter(sender, New EventArgs)
            End If

            '処理③ボタンショートカットキー処理、e.Handled = True（システム自帯ショートカットキーを無効）
            Select Case e.KeyData
                ' Matching on KeyData means any modifier prevents a match, so Shift+F1 raises
                ' nothing.
                Case Keys.F1
                    If BtnF1.Enabled Then RaiseEvent ClickBtnF1(sender, New EventArgs)
                Case Keys.F2
                    If BtnF2.Enabled Then RaiseEvent ClickBtnF2(sender, New EventArgs)
                Case Keys.F3
                    If BtnF3.Enabled Then RaiseEvent ClickBtnF3(sender, New EventArgs)
                Case Keys.F4
                    If BtnF4.Enabled Then RaiseEvent ClickBtnF4(sender, New EventArgs)
                Case Keys.F5
                    If BtnF5.Enabled Then RaiseEvent ClickBtnF5(sender, New EventArgs)
                Case Keys.F6
                    If BtnF6.Enabled Then RaiseEvent ClickBtnF6(sender, New EventArgs)
                Case Keys.F7
                    If BtnF7.Enabled Then RaiseEvent ClickBtnF7(sender, New EventArgs)
                Case Keys.F8
                    If BtnF8.Enabled Then RaiseEvent ClickBtnF8(sender, New EventArgs)
                Case Keys.F9
                    If BtnF9.Enabled Then RaiseEvent ClickBtnF9(sender, New EventArgs)
                Case Keys.F10
                    If BtnF10.Enabled Then RaiseEvent ClickBtnF10(sender, New EventArgs)
                Case Keys.F11
                    If BtnF11.Enabled Then RaiseEvent ClickBtnF11(sender, New EventArgs)
                Case Keys.F12
                    If BtnF12.Enabled Then RaiseEvent ClickBtnF12(sender, New EventArgs)
                Case Keys.Escape
                    If BtnEsc.Enabled Then RaiseEvent ClickBtnEsc(sender, New EventArgs)
                Case Else

            End Select

            ' システム規定のボタンショートカットキー無効にする
            If e.KeyData >= Keys.F1 AndAlso e.KeyData <= Keys.F12 Then
                ' The comparison is numeric: F1 is 112 and F12 is 123, while Shift+F1 is 65536+112
                ' and lies outside the range. Only unmodified function keys are marked handled.
                ' Escape is outside the range and stays unhandled.
                e.Handled = True
            End If
        End Sub

        ''' <summary>
        ''' ボタンの有効化無効化設定処理
        ''' </summary>
        Public Sub SetButtonEnabled(indexList As Integer(), enableValueList As Boolean())
            ' ボタンのコントロールリスト生成
            Dim comps = {BtnF1, BtnF2, BtnF3, BtnF4, BtnF5, BtnF6, BtnF7, BtnF8, BtnF9, BtnF10, BtnF11, BtnF12, BtnEnter, BtnEsc}
            ' ボタンの有効化無効の設定
            For s As Integer = 0 To indexList.Count - 1
                ' The two arrays are parallel and use the caption order. For example, indexList
                ' {0, 12} with enableValueList {False, True} disables F1 and enables Enter. A
                ' shorter enableValueList throws partway through.
                comps(indexList(s)).Enabled = enableValueList(s)
            Next
        End Sub

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean

            ' Ctrl+Insert and Shift+Insert, the Windows copy and paste keys, are consumed here by
            ' returning True, so no control receives them. Every other key goes to the base
            ' processing.
            If (keyData And Keys.Shift) = Keys.Shift OrElse (keyData And Keys.Control) = Keys.Control Then
                Select Case keyData And Keys.KeyCode
                    Case Keys.Insert
                        Return True
                End Select
            End If

            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
        End Sub

		Protected Overrides Sub OnShown(e As EventArgs)
			MyBase.OnShown(e)
		End Sub

#Region "ローディング保留処理"
		''' <summary>
		''' Runs on the thread started by showLoadingScreen and owns the loading form for its whole
		''' life, from creation to disposal.
		''' </summary>
		Private Sub threadWorker()
			Dim loadingwindow = New LoadingForm

			Dim loadingFormHeight = loadingwindow.DesktopBounds.Height
			Dim loadingFormWidth = loadingwindow.DesktopBounds.Width

			' XY座標：（0，0）左上隅からのオフセットはY座標:(targetForm.ClientRectangle.Height - LoadingFormHeight) / 2
			Dim LoadingFormStartPositionY = CInt((_targetForm.ClientRectangle.Height - loadingFormHeight) / 2.0)
			' This centres the overlay in the target's client area. For example, a client height
			' of 600 and an overlay height of 200 give Y = (600 - 200) / 2 = 200.
			Dim LoadingFormStartPositionX = CInt((_targetForm.ClientRectangle.Width - loadingFormWidth) / 2.0)

			Try
				' 親フォームを登録 (the framework's owner relation keeps it over the target)
				loadingwindow.Owner = _targetForm
				' ロード
				loadingwindow.LoadingMessage = _loadingmsg
				' フォーム座標開始（0，0）左上隅から
				loadingwindow.StartPosition = FormStartPosition.Manual
				' The centred offset is relative to the client area, so it is converted to screen
				' coordinates before it is used with SetBounds.
				Dim location As Point = _targetForm.PointToScreen(New Point(LoadingFormStartPositionX, LoadingFormStartPositionY))
				loadingwindow.SetBounds(location.X, location.Y, loadingFormWidth, loadingFormHeight)
				loadingwindow.Show()

				' The form keeps redrawing until closeLoadingScreen clears ThreadStart. Exceptions
				' from the setup or the loop are swallowed, and the Finally block still runs.
				While ThreadStart
					'ロード画面中身を再描画
					loadingwindow.ReDraw()
				End While

			Catch ex As Exception

			Finally
				loadingwindow.Hide()
				loadingwindow.Close()
				loadingwindow.Dispose()
				loadingwindow = Nothing

				' ThreadStop is set only after the form is disposed, and this releases the wait
				' loop in closeLoadingScreen.
				ThreadStop = True
			End Try
		End Sub

		' ロード画面を入れるフォーム
		Private _targetForm As Form
		' ThreadはsetparentするときにクロスThreadが発生してしまうのでメモリポインタをのこすことにした。
		Private _targetHandle As IntPtr

		Private _loadingmsg As String

		'スレッド処理が完了したかどうかを制御するフラグ
		'閉じられた場合、ThreadStartはtrue（開始された）、ThreadStopはtrue（終了した）になります
		Private Property ThreadStop As Boolean = True

		''' <summary>
		''' True from showLoadingScreen until closeLoadingScreen. The worker's loop polls this flag.
		''' </summary>
		Public Property ThreadStart As Boolean = False

		''' <summary>
		''' An optional msg defaults to empty and becomes the overlay's LoadingMessage.
		''' </summary>
		Public Sub showLoadingScreen(Optional msg As String = "")

			' 二重起動阻止
			If ThreadStart Then
				' A second call while an overlay is running returns at once, so the earlier target
				' and message stay in place.
				Return
			End If

			' Owner判別
			If Me.MdiParent IsNot Nothing Then
				' The overlay covers the MDI parent first, then the owner, and only otherwise this
				' form.
				_targetForm = Me.MdiParent
				_targetHandle = Me.MdiParent.Handle
			ElseIf Me.Owner IsNot Nothing Then
				_targetForm = Me.Owner
				_targetHandle = Me.Owner.Handle
			Else
				_targetForm = Me
				_targetHandle = Me.Handle
			End If

			_loadingmsg = msg
			Dim t = New System.Threading.Thread(New System.Threading.ThreadStart(AddressOf Me.threadWorker))
			t.IsBackground = True
			' Both flags are set before Start, so the worker's loop sees ThreadStart as True as
			' soon as it begins.
			ThreadStart = True
			ThreadStop = False
			t.Start()
			' The target takes no input until closeLoadingScreen enables it again.
			_targetForm.Enabled = False

		End Sub

		''' <summary>
		''' ThreadStartをFalseにしてから閉じられていない場合、すべてメッセージを処理する。
		''' </summary>
		Public Sub closeLoadingScreen()
			' ThreadStop is True and ThreadStart False when no overlay was started, so a call
			' without a matching show does nothing.
			If ThreadStop AndAlso Not ThreadStart Then
				Return
			End If

			' Clearing ThreadStart ends the worker's redraw loop. The target is enabled and
			' activated right away, without waiting for the overlay to close.
			ThreadStart = False
			_targetForm.Enabled = True

			_targetForm.Activate()

			' 閉じられていない場合、すべてメッセージを処理する
			While Not ThreadStop
				' Pumping messages here keeps the UI thread responsive while it waits for the
				' worker to set ThreadStop after it finishes tearing down the overlay.
				Application.DoEvents()
			End While

		End Sub

#End Region

    End Class

End Namespace
