' Carries T306_ipnfhy2 entities as a List; an unassigned property is Nothing, not an empty list.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T306_ipnfhy2]DLayer「SelectT306ipnfhy201List」向けoutパラメータクラス
    ''' </summary>
    Public Class T306ipnfhy2Dlayer_SelectT306ipnfhy201ListOut
        Property T306_ipnfhy2list As List(Of T306_ipnfhy2)
    End Class
End Namespace
