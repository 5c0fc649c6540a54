Namespace Log
''' <summary>
''' ログレベル
''' </summary>
''' <remarks></remarks>
Public Enum LogLevel
    Debug = 0
    [Info] = 1
    Warn = 2
    [Error] = 3
    Fatal = 4
    Trace = 5
End Enum
End Namespace
