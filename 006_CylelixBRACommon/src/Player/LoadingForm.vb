' A wait panel for long operations: it shows a message, starts centred on the primary screen,
' appears without taking focus and stays off the taskbar. ReDraw lets whichever thread owns the
' form keep it painted. LoadingMessage must be set before the first Show, because the Load handler
' copies it into the label only once.
Namespace Player
Public Class LoadingForm
    Inherits BaseForm.BRABaseForm
    Private _showMessage As String = ""

    Private Const DEFAULTMSG As String = "ただいま、処理を行っています。" & vbNewLine & "しばらくお待ちください。"

    ''' <summary>
    ''' 表示メッセージプロパティ
    ''' </summary>
    ''' <remarks></remarks>
    Public Property LoadingMessage() As String
        Get
            Return _showMessage
        End Get
        Set(ByVal value As String)
            _showMessage = value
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

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New()

        ' この呼び出しは、Windowsフォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.Top = (Screen.PrimaryScreen.Bounds.Height - Me.Height) / 2
        ' This is only the starting centre on the primary screen: a 1080-high screen and a
        ' 200-high form give Top 440. LoadingScreenManager later moves the form with SetBounds and
        ' Manual StartPosition.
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
            ' The tool-window style keeps the panel off the taskbar and out of Alt+Tab, and the
            ' dialog frame gives it a double border.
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
        ' DoEvents pumps the messages of the thread that owns this form. The managers' worker
        ' loops call ReDraw over and over and have no other message loop. The short sleep stops
        ' that loop from spinning at full speed.
        Application.DoEvents()
        System.Threading.Thread.Sleep(10)
    End Sub

    Private Sub LoadingForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.Refresh()
    End Sub

    Private Sub LoadingForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' When the message is Nothing or empty, the default wait text is used.
        If LoadingMessage Is Nothing OrElse LoadingMessage = String.Empty Then
            Label1.Text = DEFAULTMSG
        Else
            Label1.Text = LoadingMessage
        End If

    End Sub
End Class
End Namespace
