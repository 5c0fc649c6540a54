Namespace Common
    ''' <summary>
    ''' ログ1行分のヘッダ項目(BRALogger.CreateLogHeaderPart が編集する)
    ''' </summary>
    Friend Class LogMember
        ''' <summary>
        ''' Every header item, including the date and time, is held as a plain String. Nothing here
        ''' formats or validates them, so callers must store text that is already edited.
        ''' </summary>
        Public Property DateTime As String
        Public Property Time As String
        Public Property ServerName As String
        Public Property LogLevel As String
        Public Property ProcessID As String
        Public Property ThreadID As String
        Public Property UserID As String
        Public Property SessionID As String
        Public Property IPAddress As String
        Public Property ClassName As String
        Public Property MethodName As String
    End Class
End Namespace
