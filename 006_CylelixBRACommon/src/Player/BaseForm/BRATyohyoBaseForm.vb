' Base form for report screens with a row of fourteen command buttons (F1–F12, Enter, Esc). Clicks
' on those buttons, and the matching keystrokes caught by the form-level KeyDown handler, are
' re-raised as public ClickBtn* events for derived or hosting code to handle. Captions and enabled
' state are set by index in the order F1..F12, Enter, Esc. A loading overlay runs on a background
' thread and shares the ThreadStart/ThreadStop flags with the UI thread, so showLoadingScreen must
' be called before the work starts and closeLoadingScreen after it ends.
Imports Cylelix.BRA.Common.Common
Namespace Player.BaseForm
Public Class BRATyohyoBaseForm

  ''' <summary>フォーム上入力項目でENTERキー使用するためのクラス</summary>
  Private _imeModeSetteing As New ImeModeSetting

  ''' <summary>ボタン名称(配列)</summary>
  Private _btnNameList As String()


  ''' <summary>ボタン名称リストの取得</summary>
  ''' <returns>ボタン名称リスト</returns>
  Public Function GetBtnNameList() As String()
    Return _btnNameList
  End Function

  ''' <summary>ボタン名称リストの設定</summary>
  ''' <param name="btnNameList">ボタン名称</param>
  Public Sub SetBtnNameList(btnNameList As String())
    _btnNameList = btnNameList

    ' The array needs at least 14 entries in the order F1..F12, Enter, Esc, the same order
    ' SetButtonEnabled uses; a shorter array throws IndexOutOfRangeException after _btnNameList
    ' has already been replaced and some captions changed.
    Me.BtnF1.Caption = _btnNameList(0)
    Me.BtnF2.Caption = _btnNameList(1)
    Me.BtnF3.Caption = _btnNameList(2)
    Me.BtnF4.Caption = _btnNameList(3)
    Me.BtnF5.Caption = _btnNameList(4)
    Me.BtnF6.Caption = _btnNameList(5)
    Me.BtnF7.Caption = _btnNameList(6)
    Me.BtnF8.Caption = _btnNameList(7)
    Me.BtnF9.Caption = _btnNameList(8)
    Me.BtnF10.Caption = _btnNameList(9)
    Me.BtnF11.Caption = _btnNameList(10)
    Me.BtnF12.Caption = _btnNameList(11)
    Me.BtnEnter.Caption = _btnNameList(12)
    Me.BtnEsc.Caption = _btnNameList(13)
  End Sub

  ''' <summary>
  ''' The field initializer runs during construction, so the DPI is read once per instance and not
  ''' refreshed later.
  ''' </summary>
  Private _currentDpiX As Single = GetCurrentDpiX()

  Private Function GetCurrentDpiX() As Single
    ' Using disposes the Graphics object once DpiX has been read.
    Using g As System.Drawing.Graphics = Me.CreateGraphics()
      Return g.DpiX
    End Using
  End Function

  Private Sub BRATyohyoBaseFrom_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    ' KeyPreview lets the form's KeyDown handler see keys before the focused control does, so
    ' function keys work while a text box has focus.
    Me.KeyPreview = True
    Me.ControlBox = False

    ' The two header labels take their text from UserInfo every time the form loads.
    Me.LblKhJhU.Text = UserInfo.KhnjhViewArea1
    Me.LblKhJhD.Text = UserInfo.KhnjhViewArea2

    'Enterキー挙動設定
    _imeModeSetteing.TextBoxAddEnterEventHandler(Me)

    'DPI再設定
    BRACommonPlayer.AdjustWindowByDPI(Me)

  End Sub

#Region "押下イベント宣言"

  ''' <summary>ボタンF1イベントハンドラー</summary>
  Public Event ClickBtnF1(ByVal sender As Object, e As EventArgs)

  ''' <summary>ボタンF2イベントハンドラー</summary>
  Public Event ClickBtnF2(ByVal sender As Object, e As EventArgs)

  ''' <summary>ボタンF3イベントハンドラー</summary>
  Public Event ClickBtnF3(ByVal sender As Object, e As EventArgs)

  ''' <summary>ボタンF4イベントハンドラー</summary>
  Public Event ClickBtnF4(ByVal sender As Object, e As EventArgs)

  ''' <summary>ボタンF5イベントハンドラー</summary>
  Public Event ClickBtnF5(ByVal sender As Object, e As EventArgs)

  ''' <summary>ボタンF6イベントハンドラー</summary>
  Public Event ClickBtnF6(ByVal sender As Object, e As EventArgs)

  ''' <summary>ボタンF7イベントハンドラー</summary>
  Public Event ClickBtnF7(ByVal sender As Object, e As EventArgs)

  ''' <summary>ボタンF8イベントハンドラー</summary>
  Public Event ClickBtnF8(ByVal sender As Object, e As EventArgs)

  ''' <summary>ボタンF9イベントハンドラー</summary>
  Public Event ClickBtnF9(ByVal sender As Object, e As EventArgs)

  ''' <summary>ボタンF10イベントハンドラー</summary>
  Public Event ClickBtnF10(ByVal sender As Object, e As EventArgs)

  ''' <summary>ボタンF11イベントハンドラー</summary>
  Public Event ClickBtnF11(ByVal sender As Object, e As EventArgs)

  ''' <summary>ボタンF12イベントハンドラー</summary>
  Public Event ClickBtnF12(ByVal sender As Object, e As EventArgs)

  ''' <summary>ボタンEscイベントハンドラー</summary>
  Public Event ClickBtnEsc(ByVal sender As Object, e As EventArgs)

  ''' <summary>ボタンEnterイベントハンドラー</summary>
  Public Event ClickBtnEnter(ByVal sender As Object, e As EventArgs)

#End Region

#Region "ボタンクリックイベント処理"

  ''' <summary>
  ''' Each click handler passes the button as sender to subscribers, whereas the keyboard path below
  ''' passes the form's KeyDown sender and a fresh EventArgs.
  ''' </summary>
  Private Sub BtnF1_Click(ByVal sender As Object, e As EventArgs) Handles BtnF1.Click
    RaiseEvent ClickBtnF1(sender, e)
  End Sub

  Private Sub BtnF2_Click(ByVal sender As Object, e As EventArgs) Handles BtnF2.Click
    RaiseEvent ClickBtnF2(sender, e)
  End Sub

  Private Sub BtnF3_Click(ByVal sender As Object, e As EventArgs) Handles BtnF3.Click
    RaiseEvent ClickBtnF3(sender, e)
  End Sub

  Private Sub BtnF4_Click(ByVal sender As Object, e As EventArgs) Handles BtnF4.Click
    RaiseEvent ClickBtnF4(sender, e)
  End Sub

  Private Sub BtnF5_Click(ByVal sender As Object, e As EventArgs) Handles BtnF5.Click
    RaiseEvent ClickBtnF5(sender, e)
  End Sub

  Private Sub BtnF6_Click(ByVal sender As Object, e As EventArgs) Handles BtnF6.Click
    RaiseEvent ClickBtnF6(sender, e)
  End Sub

  Private Sub BtnF7_Click(ByVal sender As Object, e As EventArgs) Handles BtnF7.Click
    RaiseEvent ClickBtnF7(sender, e)
  End Sub

  Private Sub BtnF8_Click(ByVal sender As Object, e As EventArgs) Handles BtnF8.Click
    RaiseEvent ClickBtnF8(sender, e)
  End Sub

  Private Sub BtnF9_Click(ByVal sender As Object, e As EventArgs) Handles BtnF9.Click
    RaiseEvent ClickBtnF9(sender, e)
  End Sub

  Public Sub BtnF10_Click(ByVal sender As Object, e As EventArgs) Handles BtnF10.Click
    RaiseEvent ClickBtnF10(sender, e)
  End Sub

  Private Sub BtnF11_Click(ByVal sender As Object, e As EventArgs) Handles BtnF11.Click
    RaiseEvent ClickBtnF11(sender, e)
  End Sub

  Private Sub BtnF12_Click(ByVal sender As Object, e As EventArgs) Handles BtnF12.Click
    RaiseEvent ClickBtnF12(sender, e)
  End Sub

  Private Sub BtnEsc_Click(ByVal sender As Object, e As EventArgs) Handles BtnEsc.Click
    RaiseEvent ClickBtnEsc(sender, e)
  End Sub

  Private Sub BtnEnter_Click(ByVal sender As Object, e As EventArgs) Handles BtnEnter.Click
    RaiseEvent ClickBtnEnter(sender, e)
  End Sub

#End Region

#Region "キーイベント処理"

  Private Sub BRATyohyoBaseFrom_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

    ' This matches only a bare Enter, because KeyData includes modifier bits. It moves focus
    ' forward to the next tab-stop control, including nested ones, and wraps after the last.
    If e.KeyData = Keys.Enter Then
      Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
    Else

      '***** Enterボタン処理 *****
      'Ctrl＋Enterが押されたとき,イベントを発生させる
      If e.Control AndAlso Not e.Alt AndAlso Not e.Shift _
         AndAlso e.KeyCode = Keys.Enter Then
        ' The enabled check is needed here because a keystroke bypasses the button, which cannot
        ' be clicked while disabled. For Ctrl+Enter, KeyData is Control|Enter, so the first test
        ' fails and this branch raises ClickBtnEnter.
        If BtnEnter.Enabled = True Then
          RaiseEvent ClickBtnEnter(sender, New EventArgs)
        End If
      End If

      '***** Functionキー押下処理 *****
      Select Case e.KeyData
        ' Select Case compares KeyData, so only unmodified keys match; Shift+F5 raises nothing.
        Case Keys.F1
          If Me.BtnF1.Enabled Then
            RaiseEvent ClickBtnF1(sender, New EventArgs)
          End If
        Case Keys.F2
          If Me.BtnF2.Enabled Then
            RaiseEvent ClickBtnF2(sender, New EventArgs)
          End If
        Case Keys.F3
          If Me.BtnF3.Enabled Then
            RaiseEvent ClickBtnF3(sender, New EventArgs)
          End If
        Case Keys.F4
          If Me.BtnF4.Enabled Then
            RaiseEvent ClickBtnF4(sender, New EventArgs)
          End If
        Case Keys.F5
          If Me.BtnF5.Enabled Then
            RaiseEvent ClickBtnF5(sender, New EventArgs)
          End If
        Case Keys.F6
          If Me.BtnF6.Enabled Then
            RaiseEvent ClickBtnF6(sender, New EventArgs)
          End If
        Case Keys.F7
          If Me.BtnF7.Enabled Then
            RaiseEvent ClickBtnF7(sender, New EventArgs)
          End If
        Case Keys.F8
          If Me.BtnF8.Enabled Then
            RaiseEvent ClickBtnF8(sender, New EventArgs)
          End If
        Case Keys.F9
          If Me.BtnF9.Enabled Then
            RaiseEvent ClickBtnF9(sender, New EventArgs)
          End If
        Case Keys.F10
          If Me.BtnF10.Enabled Then
            RaiseEvent ClickBtnF10(sender, New EventArgs)
          End If
        Case Keys.F11
          If Me.BtnF11.Enabled Then
            RaiseEvent ClickBtnF11(sender, New EventArgs)
          End If
        Case Keys.F12
          If Me.BtnF12.Enabled Then
            RaiseEvent ClickBtnF12(sender, New EventArgs)
          End If
        Case Keys.Escape
          If Me.BtnEsc.Enabled Then
            RaiseEvent ClickBtnEsc(sender, New EventArgs)
          End If
      End Select

    End If

    ' Keys.F1 to Keys.F12 are consecutive enum values, so this range test marks every bare
    ' function key as handled, stopping the focused control from also processing it. Escape and
    ' modified function keys fall outside the range and are not marked.
    If e.KeyData >= Keys.F1 AndAlso e.KeyData <= Keys.F12 Then
      e.Handled = True
    End If
  End Sub

#End Region

#Region "ボタン有効化制御"

  Public Sub SetButtonEnabled(ByVal indexList As Integer(), ByVal enableValueList As Boolean())
    ' indexList and enableValueList are parallel arrays, and the second must be at least as long
    ' as the first. Indices run from 0 (F1) through 11 (F12), then 12 is Enter and 13 is Esc. For
    ' example, ({0, 13}, {False, True}) disables F1 and enables Esc; an index outside 0–13 throws.
    Dim btnList As UserContorl.BRAReSizeButton() = {BtnF1, BtnF2, BtnF3, BtnF4, BtnF5, BtnF6, BtnF7, BtnF8, BtnF9, BtnF10, BtnF11, BtnF12, BtnEnter, BtnEsc}
    For i As Integer = 0 To indexList.Count - 1
      btnList(indexList(i)).Enabled = enableValueList(i)
    Next
  End Sub

#End Region

  ''' <summary>
  ''' ShiftKey+InsertKey={ShiftKey+InsertKey}の押下処理を制御するメソッド
  ''' WithText="Shift+Insert"廃止対応
  ''' </summary>
  Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
    ' Any Insert press that includes Shift or Control, including Ctrl+Shift+Insert, is swallowed
    ' by returning True before controls see it. Keys.KeyCode masks off the modifier bits before
    ' the comparison.
    If (keyData And Keys.Shift) = Keys.Shift OrElse (keyData And Keys.Control) = Keys.Control Then
      If (keyData And Keys.KeyCode) = Keys.Insert Then
        Return True
      End If
    End If
    Return MyBase.ProcessCmdKey(msg, keyData)
  End Function

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' MyBase.OnLoad raises the Load event, so BRATyohyoBaseFrom_Load runs inside this call.
        MyBase.OnLoad(e)
    End Sub

    Protected Overrides Sub OnShown(ByVal e As System.EventArgs)
        MyBase.OnShown(e)
    End Sub


  Private Sub BRATyohyoBaseForm_Resize(sender As Object, e As EventArgs) Handles Me.Resize
    ' This keeps PibTitleL flush with the right edge of the client area after every resize.
    PibTitleL.Left = ClientSize.Width - PibTitleL.Width

    '共通ボタン幅を変える
    TlpButtons.Width = Me.Width * 0.98
    ' Both values use the outer form size. For example, a 1000×600 form with TlpButtons.Height 40
    ' gives a width of 980 and a top of 520, so one row-height gap sits below the buttons.
    TlpButtons.Top = Me.Height - TlpButtons.Height * 2

  End Sub

#Region "ローディング画面表示・隠す処理"
  ''' <summary> スレッド終わったら = True (初期値True) </summary>
  Private _threadStop As Boolean = True

  ''' <summary> スレッド終わったら </summary>
  Private Property ThreadStop() As Boolean
    Get
      ' True once the worker has closed the loading form; closeLoadingScreen waits on this value.
      Return Me._threadStop
    End Get
    Set(ByVal value As Boolean)
      Me._threadStop = value
    End Set
  End Property

  ''' <summary> 表示 = True (初期値は false) </summary>
  Private _threadStart As Boolean = False 

  ''' <summary> 表示 = True </summary>
  Public Property ThreadStart() As Boolean
    Get
      ' True while the loading screen should stay up; the worker's loop runs until this is
      ' cleared.
      Return Me._threadStart
    End Get
    Set(ByVal value As Boolean)
      Me._threadStart = value
    End Set
  End Property

  ''' <summary>操作対象のフォーム</summary>
  Private _targetForm As Form

  ''' <summary>操作対象のハンドラ</summary>
  Private _targetHandle As IntPtr

  ''' <summary> ローディング画面に表示する文字 </summary>
  Dim _loadingmsg As String

    ''' <summary>スレッドワーカー(Loadingフォームを生成し、クエリの実行完了との同期を取る。)</summary>
    Private Sub threadWorker()
        ' The loading form is created on the worker thread, so that thread owns it and must also
        ' close and dispose it.
        Dim f As New LoadingForm
        Dim height As Integer = f.DesktopBounds.Height
        Dim width As Integer = f.DesktopBounds.Width
        ' This centres the form in the target's client area. For a client of 800×600 and a loading
        ' form of 300×100, top = 250 and left = 250. The Double result is converted to Integer, so
        ' with 601 the value 250.5 becomes 250 by round-to-even.
        Dim top As Integer = (_targetForm.ClientRectangle.Height - height) / 2
        Dim left As Integer = (_targetForm.ClientRectangle.Width - width) / 2
        Try

            ' 親フォームに子ウィンドウにする ※MDI子フォームの場合には強制的に表示・サイズ指定できないため
            ' (the framework's owner relation keeps it over the target)
            f.Owner = _targetForm

            ' ローディングメッセージをフォームに渡す
            f.LoadingMessage = _loadingmsg

            ' 中央表示に設定
            f.StartPosition = FormStartPosition.Manual

            ' ウィンドウの「位置・サイズ」を現在の画面解像度&Dpi(zoom)で採り直してから調整
            Dim location As Point = _targetForm.PointToScreen(New Point(left, top))
            ' PointToScreen converts the client-relative centre to screen coordinates, which
            ' SetBounds needs for a top-level owned window.
            f.SetBounds(location.X, location.Y, width, height)

            ' 表示
            f.Show()

            ' ローディングが終わるまで処理を継続
            Do While (ThreadStart)
                ' アニメーション
                f.ReDraw()
            Loop

        Catch ex As Exception
        Finally
            ' フォームを閉じて破棄する
            f.Hide()
            f.Close()
            f.Dispose()
            f = Nothing
            ' Because this is in Finally, ThreadStop also becomes True after an exception, so
            ' closeLoadingScreen's wait loop still ends.
            ThreadStop = True
        End Try

    End Sub


  ''' <summary> ローディング画面表示(処理を開始する前に呼ぶ) </summary>
  Public Sub showLoadingScreen(Optional ByVal msg As String = "")

    ' While a loading screen is already requested, a second call does nothing.
    If Not (ThreadStart) Then

      '操作対象のフォームを指定
      If (Me.MdiParent IsNot Nothing) Then
        ' The outermost visible window is chosen as the target: the MDI parent, else the owner,
        ' else this form. It is later centred on and disabled.
        _targetForm = Me.MdiParent
        _targetHandle = Me.MdiParent.Handle
      ElseIf Me.Owner IsNot Nothing Then
        _targetForm = Me.Owner
        _targetHandle = Me.Owner.Handle
      Else
        _targetForm = Me
        _targetHandle = Me.Handle
      End If

      ' メッセージ内容を取得
      _loadingmsg = msg

      ' スレッドの生成と開始
      Dim tWork As New System.Threading.Thread(AddressOf threadWorker)
      ' As a background thread, the worker does not keep the process alive at exit.
      tWork.IsBackground = True
      ' The flags are set before Start so the worker's first loop check already sees ThreadStart
      ' as True; otherwise it could exit at once.
      ThreadStart = True
      ThreadStop = False
      tWork.Start()

      ' フォームの使用禁止
      _targetForm.Enabled = False

    End If

  End Sub

  ''' <summary> ローディング画面消す(処理が終わったら呼ぶ) </summary>
  Public Sub closeLoadingScreen()
    ' On a form where showLoadingScreen was never called, ThreadStop is True and ThreadStart is
    ' False, so nothing runs and the unset _targetForm is not touched.
    If Not (ThreadStop) OrElse ThreadStart Then
      ' Clearing ThreadStart ends the worker's redraw loop.
      ThreadStart = False

      ' フォームの使用許可
      _targetForm.Enabled = True
      ' The target is re-enabled and activated before waiting, so it regains focus once the
      ' overlay disappears.
      _targetForm.Activate()

      ' ローディング終わるまで待つ
      Do While (Not ThreadStop)
        ' DoEvents keeps the UI thread processing messages while the worker's Finally block runs
        ' and sets ThreadStop.
        Application.DoEvents()
      Loop

    End If
  End Sub

#End Region
End Class
End Namespace
