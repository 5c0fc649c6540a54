' Chooses which one value names each separated log file: SessionID has value 0, UserID has value 1
' and IPAddress has value 2.
Imports System.ComponentModel

Namespace Common
    ''' <summary>
    ''' ログの出力が「ファイル分割」の場合の、ログファイルのファイル名に利用するキーの名称。
    ''' 「セッションID」、「ユーザーID」、「IPアドレス」のいずれか1つを単一のキーとしてログファイルの
    ''' ファイル名として利用する。
    ''' </summary>
    ''' <remarks></remarks>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Enum EnumLogSeparateFileNameKey
        SessionID
        UserID
        IPAddress
    End Enum

End Namespace
