' Collects message-number strings as constants so callers refer to them by name instead of
' repeating literals. The value of each constant is identical to its own name.
Namespace Common

    ''' <summary>
    ''' メッセージ番号
    ''' </summary>
    Public NotInheritable Class ETAXMsgNo
        ''' <summary>
        ''' The private constructor stops instances from being created, and NotInheritable stops
        ''' subclassing, so members are used only through the class name.
        ''' </summary>
        Private Sub New()
        End Sub
        Public Const KSM009E As String = "KSM009E"
        Public Const KSM010I As String = "KSM010I"
        Public Const KSM011E As String = "KSM011E"
        Public Const KSM017E As String = "KSM017E"
        Public Const KSM020I As String = "KSM020I"
        Public Const KSM021I As String = "KSM021I"
        Public Const KSM022E As String = "KSM022E"
        Public Const KSM023E As String = "KSM023E"
        Public Const KSM024E As String = "KSM024E"
        Public Const KSM025E As String = "KSM025E"
        Public Const KSM026E As String = "KSM026E"
        Public Const KSM027E As String = "KSM027E"
        Public Const KSM028E As String = "KSM028E"
        Public Const KSM029E As String = "KSM029E"
        Public Const KSM030W As String = "KSM030W"
        Public Const KSM031I As String = "KSM031I"
        Public Const KSM032E As String = "KSM032E"
        Public Const KSM033E As String = "KSM033E"
    End Class
End Namespace
