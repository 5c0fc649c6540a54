' Holds a List(Of T002_knjkmk) as query output; the list is Nothing until a caller assigns one.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' T002knjkmkDLayer「SelectT002knjkmk39List」向けoutパラメータクラス
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk39ListOut
        Public Property T002_knjkmk As List(Of T002_knjkmk)
    End Class
End Namespace
