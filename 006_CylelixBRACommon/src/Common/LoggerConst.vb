Namespace Common
    ''' <summary>
    ''' ログ定数: the message IDs of the method start and end log lines.
    ''' </summary>
    Public NotInheritable Class LoggerConst
        ''' <summary>メソッド処理開始</summary>
        Public Const METHOD_START As String = "METHOD_START"
        ''' <summary>メソッド処理終了</summary>
        Public Const METHOD_END As String = "METHOD_END"
    End Class
End Namespace
