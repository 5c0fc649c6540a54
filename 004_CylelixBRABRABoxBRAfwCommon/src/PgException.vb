Imports Cylelix.BRA.BRABox.BRAfw.Common.Message

''' <summary>
''' フレームワークが送出する例外の基底クラス。メッセージコードを保持する。
''' </summary>
<Serializable()>
Public Class PgException
    Inherits Exception

    ''' <summary>
    ''' Every constructor sets this field, including the deserialization constructor.
    ''' </summary>
    Private ReadOnly _messageCode As String

    Public Sub New(ByVal messageCode As String, ByVal message As String)
        MyBase.New(message)
        _messageCode = messageCode
    End Sub

    Public Sub New(ByVal messageCode As String, ByVal message As String, ByVal innerException As Exception)
        MyBase.New(message, innerException)
        _messageCode = messageCode
    End Sub

    ''' <summary>
    ''' This reads the "MessageCode" entry that GetObjectData writes. The two names must match,
    ''' because GetString throws when the entry is missing.
    ''' </summary>
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
        _messageCode = info.GetString("MessageCode")
    End Sub

    ''' <summary>
    ''' The code is added after the base data, so it survives serialization along with the message
    ''' and inner exception.
    ''' </summary>
    Public Overrides Sub GetObjectData(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
        MyBase.GetObjectData(info, context)
        info.AddValue("MessageCode", _messageCode)
    End Sub

    ''' <summary>メッセージコード(例: EP0900)</summary>
    Public ReadOnly Property MessageCode() As String
        Get
            Return _messageCode
        End Get
    End Property

End Class

''' <summary>
''' システムエラー(設定不備、接続不可など、業務処理で回復できないエラー)を表す例外。
''' </summary>
<Serializable()>
Public Class PgSystemException
    Inherits PgException

    Public Sub New(ByVal messageCode As String, ByVal message As String)
        MyBase.New(messageCode, message)
    End Sub

    Public Sub New(ByVal messageCode As String, ByVal message As String, ByVal innerException As Exception)
        MyBase.New(messageCode, message, innerException)
    End Sub

    ''' <summary>
    ''' メッセージコードの本文をメッセージマスタから組み立てて作成する。
    ''' </summary>
    ''' <param name="messageCode">メッセージコード</param>
    ''' <param name="embeddingStrings">メッセージ埋め込み文字列</param>
    ''' <param name="sender">例外を送出したフレームワーク部品(Sourceに型名を記録する)</param>
    Public Sub New(ByVal messageCode As String, ByVal embeddingStrings As String(), ByVal sender As Object)
        ' The text is built by a shared function, because instance members cannot be used before
        ' MyBase.New. An unknown code yields the undefined-code text, not an error.
        MyBase.New(messageCode, GetMessageText(messageCode, embeddingStrings))
        If sender IsNot Nothing Then
            ' Source is replaced with the sender's type name. A Nothing sender keeps the default
            ' Source.
            Me.Source = sender.GetType().FullName
        End If
    End Sub

    ''' <summary>
    ''' There is no state of its own to restore, because PgException's constructor reads the message
    ''' code.
    ''' </summary>
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' This must be Shared, because it is called inside the MyBase.New argument.
    ''' </summary>
    Private Shared Function GetMessageText(ByVal messageCode As String, ByVal embeddingStrings As String()) As String
        Dim text As String = Nothing
        MessageManager.GetMessageByMessageCode(messageCode, text, embeddingStrings)
        Return text
    End Function

End Class
