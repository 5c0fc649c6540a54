' Writes data-migration logs through a BRABox.Util.BRALogger bound to the fixed config name
' "NXVerUpLog", independent of BRALogger's default and added configs. The constructor sets the
' class name and clears the client IP. Each write sets the method name, resolves msgId through the
' BRAMessage catalog, and writes at INFO or ERROR level. Configuration, catalog and runtime
' failures it catches show an error dialog and then end the process with code 0.
Imports Cylelix.BRA.BRABox.Util
Imports Cylelix.BRA.BRABox.Manage
Imports Cylelix.BRA.BRABox.Common

Namespace Common
''' <summary>
''' ログ出力クラス(データ移行用)
''' </summary>
Public Class BRAVerUpLogger

    ''' <summary>
    ''' メソッド開始ログ
    ''' </summary>
    Public Const METHOD_START As String = "METHOD_START"

    ''' <summary>
    ''' メソッド終了ログ
    ''' </summary>
    Public Const METHOD_END As String = "METHOD_END"

    ''' <summary>ログライター</summary>
    Private _logger As BRABox.Util.BRALogger

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(ByVal currentClassName As String)
        Try
            ' The "NXVerUpLog" config must exist in the library's configuration. If it does not,
            ' BRAConfigurationException leads to the dialog and exit below.
            _logger = New BRABox.Util.BRALogger("NXVerUpLog")
            ' Unlike BRALogger, no user ID is set, so entries carry whatever the library logger
            ' holds by default.
            _logger.ClientIPAddress = Nothing
            _logger.CurrentClassName = currentClassName
        Catch ex As BRABox.Common.BRAConfigurationException
            System.Windows.Forms.MessageBox.Show(ex.Message, BRACommonConst.MSGTITLE, _
                                              System.Windows.Forms.MessageBoxButtons.OK, _
                                              System.Windows.Forms.MessageBoxIcon.Error)
            System.Environment.Exit(0)
        End Try
    End Sub

    ''' <summary>
    ''' INFOログを出力します。
    ''' </summary>
    ''' <param name="methodName">メソッド名</param>
    ''' <param name="msgId">メッセージID</param>
    ''' <param name="args">メッセージ引数</param>
    Public Sub WriteInfoLog(ByVal methodName As String, ByVal msgId As String, Optional ByVal args As String() = Nothing, Optional ByVal exception As System.Exception = Nothing)
        Try
            _logger.CurrentMethodName = methodName
            Dim message As String = Nothing
            ' Every ID, including the METHOD_START and METHOD_END values, is resolved through the
            ' catalog. This class has no marker shortcut.
            message = GetLogMessage(msgId, args)
            _logger.WriteInfoLog(message)
        Catch ex As BRARuntimeException
            System.Windows.Forms.MessageBox.Show(ex.Message, BRACommonConst.MSGTITLE, _
                                 System.Windows.Forms.MessageBoxButtons.OK, _
                                 System.Windows.Forms.MessageBoxIcon.Error)
            System.Environment.Exit(0)
        End Try
    End Sub

    ''' <summary>
    ''' エラーログを出力します。
    ''' </summary>
    ''' <param name="methodName">メソッド名</param>
    ''' <param name="exception">Throwable</param>
    ''' <param name="msgId">メッセージID</param>
    ''' <param name="args">メッセージ引数</param>
    Public Sub WriteErrorLog(ByVal methodName As String, ByVal exception As System.Exception, ByVal msgId As String, Optional ByVal args As String() = Nothing)
        Try
            _logger.CurrentMethodName = methodName
            Dim message As String = GetLogMessage(msgId, args)
            ' The exception is passed with the resolved message, and only BRARuntimeException from
            ' the write is caught.
            _logger.WriteErrorLog(message, exception)
        Catch ex As BRARuntimeException
            System.Windows.Forms.MessageBox.Show(ex.Message, BRACommonConst.MSGTITLE, _
                                       System.Windows.Forms.MessageBoxButtons.OK, _
                                       System.Windows.Forms.MessageBoxIcon.Error)
            System.Environment.Exit(0)
        End Try
    End Sub

    ''' <summary>
    ''' ログメッセージを取得します。
    ''' </summary>
    ''' <param name="msgId">メッセージID</param>
    ''' <param name="args">メッセージ引数</param>
    ''' <returns>ログメッセージ</returns>
    Private Function GetLogMessage(ByVal msgId As String, Optional ByVal args As String() = Nothing) As String
        Dim message As String = Nothing
        Try
            ' The argument form of GetMessage is used only when args is not Nothing. An empty
            ' array still takes the argument form.
            Dim msgInfo As BRAMessageInfo = BRAMessage.GetInstance().GetMessageInfo(msgId)
            If args Is Nothing Then
                message = msgInfo.GetMessage()
            Else
                message = msgInfo.GetMessage(args)
            End If
        Catch ex As BRAInitializerException
            ' A catalog that is not initialised, or an invalid ID or argument, ends the process
            ' here, so callers receive only resolved text.
            System.Windows.Forms.MessageBox.Show(ex.Message, BRACommonConst.MSGTITLE, _
                                                System.Windows.Forms.MessageBoxButtons.OK, _
                                                System.Windows.Forms.MessageBoxIcon.Error)
            System.Environment.Exit(0)
        Catch ex As BRAIllegalArgumentException
            System.Windows.Forms.MessageBox.Show(ex.Message, BRACommonConst.MSGTITLE, _
                               System.Windows.Forms.MessageBoxButtons.OK, _
                               System.Windows.Forms.MessageBoxIcon.Error)
            System.Environment.Exit(0)
        End Try
        Return message
    End Function

End Class
End Namespace
