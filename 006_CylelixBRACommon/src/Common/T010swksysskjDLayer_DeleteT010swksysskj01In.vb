Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T010_swksysskj]DLayer「DeleteT010swksysskj01」向けinパラメータクラス
    ''' </summary>
    Public Class T010swksysskjDLayer_DeleteT010swksysskj01In
        ''' <summary> 開始年度 </summary>
        Public Property Kaik_nend As Integer
    End Class
End Namespace
