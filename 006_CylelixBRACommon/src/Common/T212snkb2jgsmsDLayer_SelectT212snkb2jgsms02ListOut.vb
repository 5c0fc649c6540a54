' Holds T212_snkb2jgsms entities in a List; with no initializer, the property reads Nothing until
' assigned.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' T212snkb2jgsmsDLayer「SelectT212snkb2jgsms02List」向けoutパラメータクラス
    ''' </summary>
    Public Class T212snkb2jgsmsDLayer_SelectT212snkb2jgsms02ListOut
        Property T212_snkb2jgsmslist As List(Of T212_snkb2jgsms)
    End Class
End Namespace
