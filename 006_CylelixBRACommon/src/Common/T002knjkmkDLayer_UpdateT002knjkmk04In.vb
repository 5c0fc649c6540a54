Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T002_knjkmk]DLayer「UpdateT002knjkmk04」向けinパラメータクラス
    ''' </summary>
    Public Class T002knjkmkDLayer_UpdateT002knjkmk04In
        ''' <summary> 今回_発生残高（科目データ用：今繰り入れる科目データ） </summary>
        Public Property Krkt_kaiszndk_kngk As Decimal

        ''' <summary> 今回_発生残高（科目データ用：今締めをする決算書） </summary>
        Public Property Kskt_kaiszndk_kngk As Decimal

        ''' <summary> 科目主コード </summary>
        Public Property Kmk_main_cd As String

        ''' <summary> 科目枝コード </summary>
        Public Property Kmk_sub_cd As String
    End Class
End Namespace
