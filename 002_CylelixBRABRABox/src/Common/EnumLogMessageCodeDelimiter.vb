' Offers the two delimiter choices for a message code in a log message: Colon has value 0 and
' Brakets has value 1.
Imports System.ComponentModel

Namespace Common
    ''' <summary>
    ''' ログメッセージに"ログメッセージコード"を出力する場合に
    ''' [CODE]というフォーマットで出力するのか、CODE: というフォーマットで
    ''' 出力するのかを設定するための設定項目で利用する列挙体
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Enum EnumLogMessageCodeDelimiter
        Colon
        Brakets
    End Enum
End Namespace
