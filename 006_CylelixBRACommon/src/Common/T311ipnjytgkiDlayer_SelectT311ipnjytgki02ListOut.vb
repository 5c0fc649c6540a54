' Holds T311_ipnjytgki entities in a List; the property starts as Nothing until assigned.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' T311ipnjytgkiDlayer「SelectT311ipnjytgki02List」向けoutパラメータクラス
    ''' </summary>
    Public Class T311ipnjytgkiDlayer_SelectT311ipnjytgki02ListOut
        Property T311_ipnjytgkilist As List(Of T311_ipnjytgki)
    End Class
End Namespace
