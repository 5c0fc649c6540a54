Imports Cylelix.BRA.BRABox.BRAfw.Common.Message

''' <summary>
''' フレームワーク部品の共通基底クラス。内部パラメータと例外の共通処理を持つ。
''' </summary>
<Serializable()>
<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
Public MustInherit Class PgCommonBase

    ''' <summary>内部パラメータ(フレームワーク・業務ロジック間の受渡し情報)</summary>
    Protected Friend systemInfoIn As SystemInfoIn

    ''' <summary>想定外の例外を包むときのメッセージコード</summary>
    Friend Const UNEXPECTED_EXCEPTION_CODE As String = "EP0999"

    ''' <summary>
    ''' 致命的なエラーログを出力する。ログ機構を持つ派生クラスが実装する。
    ''' </summary>
    Protected MustOverride Sub WriteFatalLog(ByVal message As String)

    ''' <summary>
    ''' 例外を送出用に整える。PgExceptionはそのまま返し、それ以外はFATALログを出力した上で
    ''' PgSystemException(EP0999)に包んで返す。
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
    Protected Function HandleException(ByVal ex As Exception) As Exception
        ' PgException and its subclasses are returned unchanged and are not logged here.
        If TypeOf ex Is PgException Then
            Return ex
        End If
        ' The exception is wrapped first, so the log line carries the EP0999 text (type name and
        ' message) followed by the full ex.ToString() with its stack trace.
        Dim wrapped As PgSystemException = CreateUnexpectedException(ex)
        Try
            WriteFatalLog(UNEXPECTED_EXCEPTION_CODE & ":" & wrapped.Message & " " & ex.ToString())
        Catch
            ' ログ出力の失敗で元の例外を隠さない
        End Try
        Return wrapped
    End Function

    ''' <summary>
    ''' ログを出力せずに、例外を送出用に整える(ログ出力処理の中から使う)。
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
    Protected Function HandleExceptionWithoutLog(ByVal ex As Exception) As Exception
        If TypeOf ex Is PgException Then
            Return ex
        End If
        ' This skips WriteFatalLog, so a failure inside the logging code is not routed back into
        ' logging.
        Return CreateUnexpectedException(ex)
    End Function

    Private Shared Function CreateUnexpectedException(ByVal ex As Exception) As PgSystemException
        Dim text As String = Nothing
        ' {0} receives the exception's full type name and {1} its message. The original exception
        ' is kept as InnerException.
        MessageManager.GetMessageByMessageCode(UNEXPECTED_EXCEPTION_CODE, text, New String() {ex.GetType().FullName, ex.Message})
        Return New PgSystemException(UNEXPECTED_EXCEPTION_CODE, text, ex)
    End Function

End Class
