' Reads the T002_knjkmk rows whose code appears in any of ten code columns of some T101_ksn1ipn
' row, apart from the caller's own code and limited to one matching Hj_kmk_cd. Each call opens a
' data context, runs one LINQ query, wraps the list in an output object and logs start, end and
' any failure.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Const
Imports Cylelix.BRA.Common.Common.Sqliteutil
Imports Cylelix.BRA.Common.Common.DBConnection
Imports Cylelix.BRA.Common.Common.Bean
Imports System.Data.Linq.SqlClient

Namespace Dlayer


Partial Public Class T002knjkmkDLayer


    ''' <summary>
    ''' 科目マスタを取得します。
    ''' </summary>
    ''' <returns>科目マスタ</returns>

    Public Function SelectT002knjkmk05JList(ByVal inParam As T002knjkmkDLayer_SelectT002knjkmk05JListIn) As T002knjkmkDLayer_SelectT002knjkmk05JListOut

        Dim methodName = System.Reflection.MethodBase.GetCurrentMethod().Name

        Dim out As T002knjkmkDLayer_SelectT002knjkmk05JListOut = New T002knjkmkDLayer_SelectT002knjkmk05JListOut

        Try

            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            '検索部
            Dim db = New BRADataContext(GetConnection())

            ' The two tables are joined by the OR filter over ten columns. Hj_kmk_cd is
            ' space-padded to width 3, so "5" becomes "  5". A null input code throws here and
            ' surfaces as the system exception below.
            Dim selectData = (From knjkmk In db.T002_knjkmk,
                              ksn1ipn In db.T101_ksn1ipn
                              Where (knjkmk.Kmk_cd = ksn1ipn.Kmk1_cd Or knjkmk.Kmk_cd = ksn1ipn.Kmk2_cd Or knjkmk.Kmk_cd = ksn1ipn.Kmk3_cd Or knjkmk.Kmk_cd = ksn1ipn.Kmk4_cd Or knjkmk.Kmk_cd = ksn1ipn.Kmk5_cd Or knjkmk.Kmk_cd = ksn1ipn.Kmk6_cd _
                              Or knjkmk.Kmk_cd = ksn1ipn.Kmk_krmd1_cd Or knjkmk.Kmk_cd = ksn1ipn.Kmk_krmd2_cd Or knjkmk.Kmk_cd = ksn1ipn.Kmk_krir1_cd Or knjkmk.Kmk_cd = ksn1ipn.Kmk_krir2_cd) _
                              AndAlso knjkmk.Kmk_cd <> inParam.Kmk_cd AndAlso knjkmk.Hj_kmk_cd = inParam.Hj_kmk_cd.PadLeft(3)
                              Select knjkmk
                              Distinct
                              Order By knjkmk.Kmk_main_cd, knjkmk.Kmk_sub_cd, knjkmk.Kmk_cd, knjkmk.Hj_kmk_cd)


            ' One code matching several slots or rows appears once per match, so Distinct above
            ' removes the duplicates.
            out.T002_knjkmklist = selectData.ToList 'DISTINCT

            Return out

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            ' Any failure is logged with its original exception, then replaced by ZZM499E, so
            ' callers see only BRASystemException.
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            ' Finally runs after both the return and the throw, so every call logs its end.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Function

End Class
End Namespace
