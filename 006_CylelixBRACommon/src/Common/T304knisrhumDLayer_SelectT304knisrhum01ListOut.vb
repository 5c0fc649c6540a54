' Carries T304_knisrhum entities as a List; the property reads Nothing before any assignment.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' T304knisrhumDlayer「SelectT304knisrhum01List」向けoutパラメータクラス
    ''' </summary>
    Public Class T304knisrhumDLayer_SelectT304knisrhum01ListOut
        Property T304_knisrhumlist As List(Of T304_knisrhum)
    End Class
End Namespace
