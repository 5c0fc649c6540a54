Namespace Common
    ''' <summary>
    ''' 共通定数: the message ID and log kinds the data layers pass to BRALogger and
    ''' BRASystemException (strings, as those parameters are).
    ''' </summary>
    Public NotInheritable Class ComConsts

        ''' <summary>エラーコード</summary>
        Public NotInheritable Class E_CODE
            ''' <summary>db操作失敗通知</summary>
            Public Const ZZM499E As String = MessageID.ZZM499E
        End Class

        ''' <summary>ログ区分</summary>
        Public NotInheritable Class LOG_KBN
            ''' <summary>メソッド処理開始</summary>
            Public Const METHOD_START_LOG As String = LoggerConst.METHOD_START
            ''' <summary>メソッド処理終了</summary>
            Public Const METHOD_END_LOG As String = LoggerConst.METHOD_END
        End Class

    End Class
End Namespace
