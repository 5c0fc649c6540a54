' Returns the account-code master rows that any code column of any T112_ksn4fdsn row points to.
' The rows are limited to one Hj_kmk_cd, and the caller's own Kmk_cd is left out. The two tables
' are paired as a cross product and filtered by the OR of the column matches. Duplicates are
' removed and the result is sorted before it goes into the output bean. Any failure is logged and
' replaced by a BRASystemException.
Imports System.Reflection
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
Partial Public Class T002knjkmkDLayer
    ''' <summary>
    ''' 科目コードリスト項目取得 15時点
    ''' </summary>
    Public Function SelectT002knjkmk15JList( _
            ByVal inParam As Bean.T002knjkmkDLayer_SelectT002knjkmk15JListIn _
        ) As Bean.T002knjkmkDLayer_SelectT002knjkmk15JListOut

        ' The method name tags the start, end and error log entries.
        Dim fncNm As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
        Dim outParam As New Bean.T002knjkmkDLayer_SelectT002knjkmk15JListOut()

        Try

            _logger.WriteInfoLog(fncNm, "METHOD_START", Nothing, Nothing)
            Dim ctx As New BRADataContext(DBConnection.GetConnection())

            ' A master row that matches several columns or several T112 rows shows up more than
            ' once before Distinct. PadLeft(3) turns an input like "7" into "  7" to match the
            ' stored width.
            Dim listkmk = ( _
                From knjkmk _
                In ctx.T002_knjkmk _
                From ksn4fdsn In ctx.T112_ksn4fdsn _
                Where (knjkmk.Kmk_cd = ksn4fdsn.Kmk11_cd Or knjkmk.Kmk_cd = ksn4fdsn.Kmk12_cd Or knjkmk.Kmk_cd = ksn4fdsn.Kmk13_cd Or _
                      knjkmk.Kmk_cd = ksn4fdsn.Kmk14_cd Or knjkmk.Kmk_cd = ksn4fdsn.Kmk15_cd Or knjkmk.Kmk_cd = ksn4fdsn.Kmk21_cd Or _
                      knjkmk.Kmk_cd = ksn4fdsn.Kmk22_cd Or knjkmk.Kmk_cd = ksn4fdsn.Kmk23_cd Or knjkmk.Kmk_cd = ksn4fdsn.Kmk24_cd Or _
                      knjkmk.Kmk_cd = ksn4fdsn.Kmk25_cd Or knjkmk.Kmk_cd = ksn4fdsn.Kmk26_cd Or knjkmk.Kmk_cd = ksn4fdsn.Kmk27_cd Or _
                      knjkmk.Kmk_cd = ksn4fdsn.Kmk28_cd Or knjkmk.Kmk_cd = ksn4fdsn.Kmk29_cd Or _
                      knjkmk.Kmk_cd = ksn4fdsn.Kmk210_cd Or knjkmk.Kmk_cd = ksn4fdsn.Kmk211_cd Or knjkmk.Kmk_cd = ksn4fdsn.Kmk212_cd Or _
                      knjkmk.Kmk_cd = ksn4fdsn.Kmk213_cd Or knjkmk.Kmk_cd = ksn4fdsn.Kmk214_cd Or knjkmk.Kmk_cd = ksn4fdsn.Kmk215_cd Or _
                      knjkmk.Kmk_cd = ksn4fdsn.Kmk216_cd Or knjkmk.Kmk_cd = ksn4fdsn.Kmk217_cd Or knjkmk.Kmk_cd = ksn4fdsn.Kmk218_cd) _
                    AndAlso _
                    knjkmk.Kmk_cd <> inParam.Kmk_cd AndAlso _
                    knjkmk.Hj_kmk_cd = inParam.Hj_kmk_cd.PadLeft(3) _
                Select knjkmk _
                Distinct _
                Order By knjkmk.Kmk_main_cd, knjkmk.Kmk_sub_cd, knjkmk.Kmk_cd, knjkmk.Hj_kmk_cd _
            )

            ' The query runs here, inside the Try, so database errors are caught below. If nothing
            ' matches, the list is empty.
            outParam.T002_knjkmklist = listkmk.ToList()

            Return outParam

        Catch ex As Exception
            ' The original exception is only logged. The caller sees just the ZZM499E code.
            _logger.WriteErrorLog(fncNm, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(fncNm, "METHOD_END", Nothing, Nothing)
        End Try

    End Function

End Class
End Namespace
