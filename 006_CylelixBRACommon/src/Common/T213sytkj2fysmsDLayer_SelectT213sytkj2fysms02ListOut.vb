' Carries T213_sytkj2fysms entities as a List result; callers should expect Nothing if it was
' never assigned.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T213_sytkj2fysms]DLayer「T213sytkj2fysms02List」向けoutパラメータクラス
    ''' </summary>
    Public Class T213sytkj2fysmsDLayer_SelectT213sytkj2fysms02ListOut
        Property T213_sytkj2fysmslist As List(Of T213_sytkj2fysms)
    End Class
End Namespace
