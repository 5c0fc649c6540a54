' Carries T308_ipnkshhead entities as a List result; it starts as Nothing, so read it only after
' assignment.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' T308ipnkshheadDlayer「SelectT308ipnkshhead01List」向けoutパラメータクラス
    ''' </summary>
    Public Class T308ipnkshheadDlayer_SelectT308ipnkshhead01ListOut
        Property T308_ipnkshheadlist As List(Of T308_ipnkshhead)
    End Class
End Namespace
