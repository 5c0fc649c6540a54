Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T114_gnkssn]DLayer「DeleteT114gnkssn01」向けinパラメータクラス
    ''' </summary>
    Public Class T114gnkssnDlayer_DeleteT114gnkssn01In
        ''' <summary> 処理通番 </summary>
        Public Property trk_no As Integer
    End Class
End Namespace
