' Carries T310_ipnjytkih entities as a List; without an assignment the property stays Nothing.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T310_ipnjytkih]DLayer「SelectT310ipnjytkih02List」向けoutパラメータクラス
    ''' </summary>
    Public Class T310ipnjytkihDlayer_SelectT310ipnjytkih02ListOut
        Property T310_ipnjytkihlist As List(Of T310_ipnjytkih)
    End Class
End Namespace
