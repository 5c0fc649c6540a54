' Holds T215_snkb3kbksms22 entities as a List; unassigned, the property is Nothing rather than an
' empty list.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' T215snkb3kbksms22Dlayer「SelectT215snkb3kbksms2202List」向けoutパラメータクラス
    ''' </summary>
    Public Class T215snkb3kbksms22DLayer_SelectT215snkb3kbksms2202ListOut
        Property T215_snkb3kbksms22list As List(Of T215_snkb3kbksms22)
    End Class
End Namespace
