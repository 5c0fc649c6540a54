Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T001_swk]DLayer「UpdateT001swk04」向けinパラメータクラス
    ''' </summary>
    Public Class T001swkDLayer_UpdateT001swk04In
        ''' <summary> 作業区分 </summary>
        Public Property Kskt_z_kbn As Byte

        ''' <summary> 科目コード </summary>
        Public Property Kskt_kmk_cd As String

        ''' <summary> 補助科目コード </summary>
        Public Property Kskt_hj_kmk_cd As String

        ''' <summary> 開始年度 </summary>
        Public Property Kaik_nend As Integer
    End Class
End Namespace
