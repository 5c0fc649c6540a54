Namespace Common
    ''' <summary>
    ''' メッセージID定数
    ''' </summary>
    Public NotInheritable Class ComMessageConst
        ''' <summary>システムエラー (db操作失敗通知)</summary>
        Public Const MSGID_M00_SYS_E As String = MessageID.ZZM499E
    End Class
End Namespace
