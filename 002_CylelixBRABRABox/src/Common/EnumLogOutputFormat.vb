' Picks the log output layout: Default has value 0 and User has value 1.
Imports System.ComponentModel
Namespace Common
    ''' <summary>
    ''' ログ出力フォーマット(定義)
    ''' </summary>
    ''' <remarks></remarks>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Enum EnumLogOutputFormat
        [Default]
        [User]
    End Enum
End Namespace
