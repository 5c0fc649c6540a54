' Holds T211_snkb2sytms entities as a List; the property is Nothing until a list is assigned.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T211_snkb2sytms]DLayer「SelectT211snkb2sytms02List」向けoutパラメータクラス
    ''' </summary>
    Public Class T211snkb2sytmsDLayer_SelectT211snkb2sytms02ListOut
        Property T211_snkb2sytmslist As List(Of T211_snkb2sytms)
    End Class
End Namespace
