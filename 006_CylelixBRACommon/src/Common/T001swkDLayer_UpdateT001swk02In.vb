Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T001_swk]DLayer「UpdateT001swk02」向けinパラメータクラス
    ''' </summary>
    Public Class T001swkDLayer_UpdateT001swk02In
        ''' <summary> 作業区分 </summary>
        Public Property Kskt_z_kbn As Byte

        ''' <summary> 開始年度 </summary>
        Public Property Kaik_nend As Integer
    End Class
End Namespace
