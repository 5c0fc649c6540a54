Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T001_swk]DLayer「UpdateT001swk03」向けinパラメータクラス
    ''' </summary>
    Public Class T001swkDLayer_UpdateT001swk03In
        ''' <summary> 作業区分（1:決算資料一覧表　2:個別指摘該当決算書） </summary>
        Public Property Krkt_z_kbn As Byte

        ''' <summary> 科目コード </summary>
        Public Property Krkt_kmk_cd As String

        ''' <summary> 補助科目コード </summary>
        Public Property Krkt_hj_kmk_cd As String

        ''' <summary> 開始年度 </summary>
        Public Property Kaik_nend As Integer
    End Class
End Namespace
