' Pairs a log StreamWriter with a Long rolling number, both set by the constructor through the
' auto-property backing fields.
Imports System.IO

Namespace Common
Friend Class LogStreamInfo
    Public Sub New(logStream As StreamWriter, swapRollingNumber As Long)
        _LogStream = logStream
        _SwapRollingNumber = swapRollingNumber
    End Sub
    Public Property LogStream As StreamWriter
    Public Property SwapRollingNumber As Long
End Class
End Namespace
