' Declares five log severities, valued 0 (Debug) through 4 (Fatal) in declaration order.
Namespace Common
    ''' <summary>
    ''' ログレベル(定義)
    ''' </summary>
    ''' <remarks></remarks>
    Friend Enum EnumLogLevel
        Debug
        Info
        Warn
        [Error]
        Fatal
    End Enum

End Namespace
