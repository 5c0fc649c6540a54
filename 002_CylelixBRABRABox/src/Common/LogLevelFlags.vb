' Holds one Boolean switch per log severity; the Friend constructor allows creating it only from
' within the same assembly.
Namespace Common
Public Class LogLevelFlags
    Friend Sub New()
    End Sub
    Public Property [Debug] As Boolean
    Public Property Info As Boolean
    Public Property [Error] As Boolean
    Public Property Fatal As Boolean
    Public Property Warn As Boolean
End Class
End Namespace
