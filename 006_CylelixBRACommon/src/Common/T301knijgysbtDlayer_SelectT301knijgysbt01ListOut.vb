' Carries T301_knijgysbt entities in a List; without an initializer the property starts as
' Nothing.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' T301knijgysbtDlayer「SelectT301knijgysbt01List」向けoutパラメータクラス
    ''' </summary>
    Public Class T301knijgysbtDlayer_SelectT301knijgysbt01ListOut
        Property T301_knijgysbtlist As List(Of T301_knijgysbt)
    End Class
End Namespace
