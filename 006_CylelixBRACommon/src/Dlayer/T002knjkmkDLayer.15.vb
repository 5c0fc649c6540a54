' Returns the distinct T002_knjkmk rows whose Kmk_cd appears in any of eight code columns of a
' T105_ksn1ngy row, leaving out the caller's own Kmk_cd and keeping only the requested Hj_kmk_cd.
' Every failure is logged and rethrown as BRASystemException.
Imports System.Data.Linq
Imports System.Linq
Imports Cylelix.BRA.Common.Common

Namespace Dlayer
Partial Public Class T002knjkmkDLayer

    'ਃൠට


    ''' <param name="inParam">ůվױߝࠎ߱炷ಾཉ߁׸ࠎ߉ࠎ߰</param>
    ''' <returns>ࡩ࠺㐳נࠎ߱ಾཊ</returns>
    Public Function SelectT002knjkmk09JList(ByVal inParam As Common.Bean.T002knjkmkDLayer_SelectT002knjkmk09JListIn) As Common.Bean.T002knjkmkDLayer_SelectT002knjkmk09JListOut

        Dim methodname As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outParam As New Common.Bean.T002knjkmkDLayer_SelectT002knjkmk09JListOut
        Try

            _logger.WriteInfoLog(methodname, "METHOD_START", Nothing, Nothing)

            ' The query is deferred until ToList and pairs every row of both tables, so Distinct
            ' stops a code matched by several rows or columns from repeating. PadLeft(3) turns "7"
            ' into "  7", and a null Hj_kmk_cd throws into the catch.
            Dim cxt As New BRADataContext(DBConnection.GetConnection)
            '20250924 追加処理 start
            Dim query = From knjkmk In cxt.T002_knjkmk, ksn1ngy In cxt.T105_ksn1ngy _
            Where (knjkmk.Kmk_cd = ksn1ngy.Kmk1_cd _
            Or knjkmk.Kmk_cd = ksn1ngy.Kmk2_cd _
            Or knjkmk.Kmk_cd = ksn1ngy.Kmk3_cd _
            Or knjkmk.Kmk_cd = ksn1ngy.Kmk4_cd _
            Or knjkmk.Kmk_cd = ksn1ngy.Kmk_krmd1_cd _
            Or knjkmk.Kmk_cd = ksn1ngy.Kmk_krmd2_cd _
            Or knjkmk.Kmk_cd = ksn1ngy.Kmk_krir1_cd _
            Or knjkmk.Kmk_cd = ksn1ngy.Kmk_krir2_cd) _
            AndAlso knjkmk.Kmk_cd <> inParam.Kmk_cd _
            AndAlso ( _
                knjkmk.Hj_kmk_cd = (inParam.Hj_kmk_cd.PadLeft(3)) _
            ) _
                Select knjkmk Distinct _
            Order By knjkmk.Kmk_main_cd, knjkmk.Kmk_sub_cd, knjkmk.Kmk_cd, knjkmk.Hj_kmk_cd
            '20250924 追加処理 end

            '20250924 追加処理 start
            Dim list = query.ToList()
            '20250924 追加処理 end
            outParam.T002_knjkmklist = list

            Return outParam

        Catch ex As System.Exception

            _logger.WriteErrorLog(methodname, ex, "ZZM499E", Nothing)

            ' Callers get only code ZZM499E, not the original exception.
            Throw New BRASystemException("ZZM499E", Nothing)

        Finally
            ' Runs after both Return and Throw, so every call logs METHOD_END.
            _logger.WriteInfoLog(methodname, "METHOD_END", Nothing, Nothing)

        End Try

    End Function

End Class
End Namespace
