' Looks up account-subject rows from T002_knjkmk whose Kmk_cd appears in any of six code columns
' of some T109_ksn1fdsn row, excluding the input Kmk_cd and matching the input Hj_kmk_cd. The rows
' come back deduplicated and sorted. Start, error and end logs wrap the query.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.DBConnection
Imports Cylelix.BRA.Common.Common.Bean


Namespace Dlayer
Partial Public Class T002knjkmkDLayer


#Region "SelectT002knjkmk13JList"

    ''' <summary>13治療区分コードから勘定科目情報を取得するメソッドです。</summary>
    ''' <param name="inParam">入力パラメータクラスのインスタンス</param>
    ''' <returns>出力パラメータクラスのインスタンス</returns>
    ''' <remarks>13治療区分コードから勘定科目情報を取得します。</remarks>
    Public Function SelectT002knjkmk13JList(inParam As T002knjkmkDLayer_SelectT002knjkmk13JListIn) As T002knjkmkDLayer_SelectT002knjkmk13JListOut

        ' The method name is the key for all three log calls.
        Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outParam As New T002knjkmkDLayer_SelectT002knjkmk13JListOut
        Try
            'ログ出力(メソッド開始)
            _logger.WriteInfoLog(MethodName, "METHOD_START", Nothing, Nothing)

            Dim db As New BRADataContext(GetConnection())

            ' Any T109 row, or several of its columns, can match the same T002 row, so Distinct
            ' keeps one copy. PadLeft(3) right-aligns the input, so "5" becomes "  5"; longer
            ' values are unchanged. A Nothing Hj_kmk_cd throws here and becomes the error below.
            Dim col As List(Of T002_knjkmk) _
                = (From knjkmk As T002_knjkmk In db.T002_knjkmk
                   From ksn1fdsn As T109_ksn1fdsn In db.T109_ksn1fdsn
                   Where (knjkmk.Kmk_cd = ksn1fdsn.Kmk_shny1_cd Or
                          knjkmk.Kmk_cd = ksn1fdsn.Kmk1_cd Or
                          knjkmk.Kmk_cd = ksn1fdsn.Kmk2_cd Or
                          knjkmk.Kmk_cd = ksn1fdsn.Kmk3_cd Or
                          knjkmk.Kmk_cd = ksn1fdsn.Kmk4_cd Or
                          knjkmk.Kmk_cd = ksn1fdsn.Kmk5_cd) AndAlso
                         knjkmk.Kmk_cd <> inParam.Kmk_cd AndAlso
                         knjkmk.Hj_kmk_cd _
                            = inParam.Hj_kmk_cd.PadLeft(3)
                   Select knjkmk
                   Distinct
                   Order By knjkmk.Kmk_main_cd,
                            knjkmk.Kmk_sub_cd,
                            knjkmk.Kmk_cd,
                            knjkmk.Hj_kmk_cd).ToList()

            outParam.T002_knjkmklist = col

            Return outParam

        Catch ex As Exception
            'ログ出力（例外）
            _logger.WriteErrorLog(MethodName, ex, "ZZM499E", Nothing)
            ' Any failure is logged with its details, then rethrown as BRASystemException with
            ' code ZZM499E only; the Finally end log still runs.
            Throw New BRASystemException("ZZM499E", Nothing)

        Finally
            'ログ出力(メソッド終了)
            _logger.WriteInfoLog(MethodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Function

#End Region


End Class
End Namespace
