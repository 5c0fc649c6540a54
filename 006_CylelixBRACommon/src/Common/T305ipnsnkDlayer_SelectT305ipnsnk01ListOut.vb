' Holds T305_ipnsnk entities in a List, Nothing until one is assigned to the property.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T305_ipnsnk]DLayer「SelectT305ipnsnk01List」向けoutパラメータクラス
    ''' </summary>
    Public Class T305ipnsnkDlayer_SelectT305ipnsnk01ListOut
        Property T305_ipnsnklist As List(Of T305_ipnsnk)
    End Class
End Namespace
