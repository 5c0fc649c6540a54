' Holds T303_knifhy5 entities as a List; nothing creates the list here, so it starts as Nothing.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T303_knifhy5]DLayer「SelectT303knifhy501List」向けoutパラメータクラス
    ''' </summary>
    Public Class T303knifhy5DLayer_SelectT303knifhy501ListOut
        Property T303_knifhy5list As List(Of T303_knifhy5)
    End Class
End Namespace
