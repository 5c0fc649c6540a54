' Holds T214_snkb3kbksms21 entities as a List; the property has no initializer, so it starts as
' Nothing.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' T214snkb3kbksms21Dlayer「SelectT214snkb3kbksms2102List」向けoutパラメータクラス
    ''' </summary>
    Public Class T214snkb3kbksms21DLayer_SelectT214snkb3kbksms2102ListOut
        Property T214_snkb3kbksms21list As List(Of T214_snkb3kbksms21)
    End Class
End Namespace
