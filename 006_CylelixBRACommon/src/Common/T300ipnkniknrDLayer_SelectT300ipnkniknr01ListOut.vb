' Holds T300_ipnkniknr entities as a List; the property is Nothing until a list is assigned.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T300_kniknr]DLayer「SelectT300ipnkniknr01List」向けoutパラメータクラス
    ''' </summary>
    Public Class T300ipnkniknrDLayer_SelectT300ipnkniknr01ListOut
        Property T300_ipnkniknrlist As List(Of T300_ipnkniknr)
    End Class
End Namespace
