' Holds T008_kjbn entities as a list result; the property is Nothing until one is assigned.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T008_kjbn]DLayer「SelectT008kjbn02List」向けoutパラメータクラス
    ''' </summary>
    Public Class T008kjbnDLayer_SelectT008kjbn02ListOut
        Property T008_kjbnlist As List(Of T008_kjbn)
    End Class
End Namespace
