Imports Cylelix.BRA.BRABox.BRAfw.Common.Log

Namespace Message

    ''' <summary>
    ''' フレームワーク自身のメッセージマスタ。メッセージコードから本文とログレベルを引く。
    ''' </summary>
    Friend NotInheritable Class MessageManager

        ''' <summary>
        ''' The private constructor prevents instances, because the class has only shared members.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>メッセージコード → (ログレベル, 本文)。本文の {n} に埋め込み文字列が入る。</summary>
        Private Shared ReadOnly master As New Dictionary(Of String, KeyValuePair(Of LogLevel, String)) From {
            {"EP0501", New KeyValuePair(Of LogLevel, String)(LogLevel.Error, "DB接続キー[{0}]は既に接続されています。")},
            {"EP0700", New KeyValuePair(Of LogLevel, String)(LogLevel.Error, "引数[{0}]が指定されていません。")},
            {"EP0701", New KeyValuePair(Of LogLevel, String)(LogLevel.Error, "[{0}]が設定されていません。")},
            {"EP0900", New KeyValuePair(Of LogLevel, String)(LogLevel.Fatal, "構成ファイルにキー[{0}]が定義されていません。")},
            {"EP0901", New KeyValuePair(Of LogLevel, String)(LogLevel.Fatal, "構成ファイルのキー[{0}]の値[{1}]が不正です。")},
            {"EP0999", New KeyValuePair(Of LogLevel, String)(LogLevel.Fatal, "想定外の例外が発生しました。[{0}] {1}")},
            {"ED0101", New KeyValuePair(Of LogLevel, String)(LogLevel.Fatal, "データベースの接続が取得できません。")}
        }

        ''' <summary>
        ''' メッセージコードの本文を組み立てる。
        ''' </summary>
        ''' <param name="messageCode">メッセージコード</param>
        ''' <param name="message">[out]本文</param>
        ''' <param name="embeddingStrings">埋め込み文字列(Nothing可)</param>
        Friend Shared Sub GetMessageByMessageCode(ByVal messageCode As String, ByRef message As String, ByVal embeddingStrings As String())
            ' The log level is discarded here, for callers that need only the text.
            Dim logLevel As LogLevel
            GetMessageByMessageCode(messageCode, message, logLevel, embeddingStrings)
        End Sub

        ''' <summary>
        ''' メッセージコードの本文とログレベルを取得する。マスタにないコードは、コードと埋め込み文字列を
        ''' 並べた本文・Errorレベルになる。
        ''' </summary>
        ''' <param name="messageCode">メッセージコード</param>
        ''' <param name="message">[out]本文</param>
        ''' <param name="logLevel">[out]ログレベル</param>
        ''' <param name="embeddingStrings">埋め込み文字列(Nothing可)</param>
        Friend Shared Sub GetMessageByMessageCode(ByVal messageCode As String, ByRef message As String, ByRef logLevel As LogLevel, ByVal embeddingStrings As String())
            ' Nothing becomes an empty array. The CType works because .NET arrays of reference
            ' types are covariant.
            Dim args As Object() = If(embeddingStrings Is Nothing, New Object() {}, CType(embeddingStrings, Object()))
            Dim entry As KeyValuePair(Of LogLevel, String) = Nothing
            ' A null code skips the lookup, because TryGetValue throws on a null key. It falls
            ' through to the undefined-code text instead.
            If messageCode IsNot Nothing AndAlso master.TryGetValue(messageCode, entry) Then
                logLevel = entry.Key
                ' 埋め込み文字列が足りない場所は空のまま残す
                Dim filled As Object() = New Object(Math.Max(args.Length, 2) - 1) {}
                args.CopyTo(filled, 0)
                ' Extra strings beyond a template's placeholders are ignored.
                message = String.Format(entry.Value, filled)
            Else
                logLevel = LogLevel.Error
                ' For example, code "X1" with {"a","b"} gives "未定義のメッセージコードです。[X1] a b". A Nothing
                ' code gives empty brackets, because & treats Nothing as "".
                message = "未定義のメッセージコードです。[" & messageCode & "] " & String.Join(" ", If(embeddingStrings, New String() {}))
            End If
        End Sub

    End Class

End Namespace
