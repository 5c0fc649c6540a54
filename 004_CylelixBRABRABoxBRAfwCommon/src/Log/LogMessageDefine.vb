Namespace Log
    ''' <summary>
    ''' ログ・構成ファイル読込みで使うフレームワークのメッセージコード。本文はMessageManagerが持つ。
    ''' </summary>
    Friend NotInheritable Class LogMessageDefine

        ''' <summary>
        ''' The private constructor prevents instances. Each code here must also be a key in
        ''' MessageManager's master table, or it gets the undefined-code text.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>構成ファイルにキーが定義されていない(埋め込み: キー)</summary>
        Friend Const EP0900 As String = "EP0900"
        ''' <summary>構成ファイルの値が不正(埋め込み: キー, 値)</summary>
        Friend Const EP0901 As String = "EP0901"

    End Class
End Namespace
