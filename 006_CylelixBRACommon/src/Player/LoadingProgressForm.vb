' A progress panel for a conversion run. Like the plain wait panel it opens without focus, off the
' taskbar and centred on screen, and it adds a caption, a done count, a total count and a progress
' bar. LoadingMessage and LoadingContents are read once in Load, so they must be set before the
' first Show. The set methods pass each update through Invoke to the thread that owns the form's
' handle. They need that handle to exist and that thread to be pumping messages, which ReDraw
' does.
Namespace Player
Public Class LoadingProgressForm
    Inherits BaseForm.BRABaseForm
    Private _showMessage As String = ""

    Private _showContents As String = ""

    Private Const DEFAULTMSG As String = "最新のデータ形式に変換しています。"
    Private Const DEFAULTCTS As String = "コンバート実行(済み/全件)"

    '表示メッセージプロパティ
    Public Property LoadingMessage() As String
        Get
            Return _showMessage
        End Get
        Set(ByVal value As String)
            _showMessage = value
        End Set
    End Property

    '表示メッセージプロパティ
    Public Property LoadingContents() As String
        Get
            Return _showContents
        End Get
        Set(ByVal value As String)
            _showContents = value
        End Set
    End Property


    Public Property TextAlignment() As System.Drawing.ContentAlignment
        Get
            Return Label1.TextAlign
        End Get
        Set(ByVal value As System.Drawing.ContentAlignment)
            Label1.TextAlign = value
        End Set
    End Property

    Public Sub New()
        MyBase.New()

        ' この呼び出しは、Windowsフォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.Top = (Screen.PrimaryScreen.Bounds.Height - Me.Height) / 2
        ' This is the starting centre on the primary screen; LoadingProgressScreenManager replaces
        ' it with a position over its target form.
        Me.Left = (Screen.PrimaryScreen.Bounds.Width - Me.Width) / 2

    End Sub

    Private Const WS_EX_TOOLWINDOW As Integer = &H80
    Private Const WS_EX_DLGMODALFRAME As Integer = &H1

    ''' <summary>
    ''' アクティベートさせないメソッド
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides ReadOnly Property ShowWithoutActivation() As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ExStyle = cp.ExStyle Or WS_EX_TOOLWINDOW Or WS_EX_DLGMODALFRAME
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' 処理中の再描画
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ReDraw()
        PictureBox1.Refresh()
        Application.DoEvents()
        ' ReDraw is the message pump for a form shown from a worker thread, so Invoke calls from
        ' the set methods are carried out here. The 10 ms sleep slows the loop that calls it.
        System.Threading.Thread.Sleep(10)
    End Sub

    Private Sub LoadingProgressForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.Refresh()
    End Sub

    Private Sub LoadingProgressForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If LoadingMessage Is Nothing OrElse LoadingMessage = String.Empty Then
            Label1.Text = DEFAULTMSG
        Else
            Label1.Text = LoadingMessage
        End If

        ' Each text falls back to its own default on its own terms, whenever it is Nothing or
        ' empty.
        If LoadingContents Is Nothing OrElse LoadingContents = String.Empty Then
            TxContents.Text = DEFAULTCTS
        Else
            TxContents.Text = LoadingContents
        End If

    End Sub

    ''' <summary>
    ''' コンバート実行の値を外部から呼ぶ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub setLoadingProgressBar(ByVal value As Integer)
        ' Invoke blocks the caller until the owning thread has run the delegate. A value outside
        ' the bar's Minimum..Maximum makes the setter throw, and that exception comes back to the
        ' caller through Invoke.
        Me.Invoke(Sub()
                      ProgressBar1.Value = value
                  End Sub)
    End Sub

    ''' <summary>
    ''' コンバート実行済みの値を外部から呼ぶ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub setTxDone(ByVal value As Integer)
        Me.Invoke(Sub()
                      TxDone.Text = value.ToString
                  End Sub)
        ' Update paints the new count at once instead of waiting for a later paint message.
        Me.Invoke(Sub()
                      TxDone.Update()
                  End Sub)
    End Sub

    ''' <summary>
    ''' コンバート全件の値を外部から呼ぶ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub setTxTotal(ByVal value As Integer)
        Me.Invoke(Sub()
                      TxTotal.Text = value.ToString
                  End Sub)
        Me.Invoke(Sub()
                      TxTotal.Update()
                  End Sub)
    End Sub

End Class
End Namespace
