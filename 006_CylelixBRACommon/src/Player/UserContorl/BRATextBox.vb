' Lets a text box switch between two IME modes while it has focus, then restores the original
' mode. GotFocus saves the current mode and chooses the From/To pair, ChangeImeMode flips between
' them, and LostFocus writes the saved mode back.
Namespace Player.UserContorl

    Partial Public Class BRATextBox

        Private _imeModeInit As ImeMode
        Private _imeModeFrom As ImeMode
        Private _imeModeTo As ImeMode

        '初期化
        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()
        End Sub

        Private Sub BRATextBox_GotFocus(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) Handles Me.GotFocus
            ' A saved Disable mode is never overwritten, so from then on both pairing and toggling
            ' stay off.
            If _imeModeInit <> ImeMode.Disable Then
                '現在の日本語入力設定を控えておく
                _imeModeInit = ImeMode

                If ImeMode = ImeMode.NoControl Then
                    'フォーカス反映時、ImeModeが未設定の場合、
                    'Apha → Hiragana の順で交互に切り替え保持
                    ImeMode = ImeMode.Alpha
                    _imeModeFrom = ImeMode.Alpha
                    _imeModeTo = ImeMode.Hiragana
                Else
                    'フォーカス反映時、ImeModeが設定済みの場合、
                    'ImeModeの設定値をFrom、AlphaをToに設定
                    _imeModeFrom = ImeMode
                    _imeModeTo = ImeMode.Alpha
                End If

                ' This happens when the box starts in Alpha: From and To would both be Alpha, so
                ' From becomes Hiragana.
                If _imeModeFrom = _imeModeTo Then
                    '呼び出し初期は画面初期値を操作開始値とする
                    _imeModeFrom = ImeMode.Hiragana
                End If
            End If
        End Sub

        Private Sub BRATextBox_LostFocus(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) Handles Me.LostFocus
            '日本語入力を元に戻す
            ImeMode = _imeModeInit
        End Sub

        Public Sub ChangeImeMode()
            If _imeModeInit <> ImeMode.Disable Then
                ' Any mode other than From, such as one the user chose, switches to From first.
                If ImeMode = _imeModeFrom Then
                    ImeMode = _imeModeTo
                Else
                    ImeMode = _imeModeFrom
                End If
            End If
        End Sub

    End Class

End Namespace
