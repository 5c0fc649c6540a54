' Holds T302_knisnk entities as a List result, which is Nothing until a list is assigned.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T302_knisnk]DLayer「SelectT302knisnk01List」向けoutパラメータクラス
    ''' </summary>
    Public Class T302knisnkDLayer_SelectT302knisnk01ListOut
        Property T302_knisnklist As List(Of T302_knisnk)
    End Class
End Namespace
