' Holds T307_ipnsrms entities as a List; the property has no initializer and starts as Nothing.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T307_ipnsrms]DLayer「SelectT307ipnsrms01List」向けoutパラメータクラス
    ''' </summary>
    Public Class T307ipnsrmsDlayer_SelectT307ipnsrms01ListOut
        Property T307_ipnsrmslist As List(Of T307_ipnsrms)
    End Class
End Namespace
