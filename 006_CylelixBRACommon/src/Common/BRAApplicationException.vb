' Carries a message ID and an optional array of message argument strings as an application
' exception, both kept exactly as given and replaceable afterwards through the property and the
' getter/setter pair. The constructor passes no text to ApplicationException, so the base Message
' is the framework's default rather than anything built from the ID.
Option Strict On
Option Explicit On


Namespace Common
    ''' <summary>
    ''' アプリ固有例外 基底クラス
    ''' </summary>
    Public Class BRAApplicationException
        Inherits ApplicationException

        ''' <summary>
        ''' アプリケーション例外メッセージID
        ''' </summary>
        Private _messageId As String

        ''' <summary>
        ''' メッセージ引数
        ''' </summary>
        Private _messageArgs As String()

        ''' <summary>
        ''' アプリケーションメッセージID
        ''' </summary>
        Public Property MessageID() As String
            Get
                Return _messageId
            End Get
            Set(ByVal value As String)
                _messageId = value
            End Set
        End Property
        ''' <summary>
        ''' MessageArgsを取得する
        ''' </summary>
        Public Function GetMessageArgs() As String()
            ' Returns the stored array reference itself, so edits to it change the exception's
            ' arguments; Nothing when none were supplied.
            Return _messageArgs
        End Function
        ''' <summary>
        ''' MessageArgsを設定する
        ''' </summary>
        Public Sub SetMessageArgs(ByVal messageArgs As String())
            _messageArgs = messageArgs
        End Sub
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="msgID">メッセージID</param>
        ''' <param name="args">メッセージの引数</param>
        Public Sub New(ByVal msgID As String, Optional ByVal args As String() = Nothing)
            _messageId = msgID
            _messageArgs = args
        End Sub
    End Class
End Namespace
