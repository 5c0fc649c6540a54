Namespace Common

''' <summary>
'''  システム例外クラス
''' </summary>
Public Class BRASystemException
    Inherits SystemException

    ''' <summary>
    ''' The base message stays the SystemException default, and the text is resolved from MessageID
    ''' and the arguments.
    ''' </summary>
    Public Sub New(ByVal msgID As String, Optional ByVal args() As String = Nothing)
        Me._messageId = msgID
        Me._messageArgs = args
    End Sub

    ''' <remarks>
    ''' innerException is typed Object so that the common call New BRASystemException(code, Nothing)
    ''' binds to the constructor above (String() is the more specific type), while (code, ex) binds here.
    ''' </remarks>
    Public Sub New(ByVal msgID As String, ByVal innerException As Object, Optional ByVal args() As String = Nothing)
        ' The base message is an empty string here, unlike the other constructor.
        MyBase.New("", TryCast(innerException, System.Exception))
        Me._messageId = msgID
        Me._messageArgs = args
    End Sub


    ''' <summary>メッセージコード</summary>
    Private _messageId As String

    ''' <summary> 例外メッセージコード
    ''' </summary>
    Public Property MessageID() As String
        Get
            Return _messageId
        End Get
        Set(ByVal value As String)
            _messageId = value
        End Set
    End Property

    ''' <summary> メッセージ変数
    ''' </summary>
    Private _messageArgs() As String

    ''' <summary>
    ''' メッセージ変数を返す
    ''' </summary>
    Public Function GetMessageArgs() As String()
        ' This returns the stored array itself, so changes made by the caller affect this
        ' exception.
        Return _messageArgs
    End Function


    ''' <summary>
    ''' メッセージ変数をセットする
    ''' </summary>
    Public Sub SetMessageArgs(ByVal messageArgs() As String)
        Me._messageArgs = messageArgs
    End Sub

End Class
End Namespace
