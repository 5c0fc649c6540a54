' Carries T216_sytkj1jsnhknms entities as a List result; since no list is created here, the
' property starts as Nothing.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T216_sytkj1jsnhknms]DLayer「SelectT216sytkj1jsnhknms02List」向けoutパラメータクラス
    ''' </summary>
    Public Class T216sytkj1jsnhknmsDLayer_SelectT216sytkj1jsnhknms02ListOut
        Property T216_sytkj1jsnhknmslist As List(Of T216_sytkj1jsnhknms)
    End Class
End Namespace
