' Finds account-master rows (T002_knjkmk) whose Kmk_cd and Hj_kmk_cd pair matches one of the
' twenty code-pair columns of any T108_ksn4ngy row, keeping only rows whose two codes both differ
' from the input's. The method opens a BRADataContext on GetConnection(), runs a single LINQ query
' and wraps the sorted list in the output bean. Start, end and any failure are logged through
' _logger.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Imports Cylelix.BRA.Common.Common.DBConnection
Imports Cylelix.BRA.Common.Common.BRADataContext

Namespace Dlayer
Partial Public Class T002knjkmkDLayer

    ''' <summary>
    ''' 12桁科目コードの存在チェック
    ''' <para>呼出元:SE13_042_科目内訳選択</para>
    ''' <para>機能:12桁科目コードの存在チェックを行う。</para>
    ''' <para>日付: 2010/08/31</para>
    ''' </summary>
    ''' <param name="inParam">入力パラメータ</param>
    ''' <returns>T002_knjkmklist:科目マスタ(Bean)</returns>
    Public Function SelectT002knjkmk12JList(ByVal inParam As T002knjkmkDLayer_SelectT002knjkmk12JListIn) As T002knjkmkDLayer_SelectT002knjkmk12JListOut
        ' The reflected method name keys the start, end and error log entries, so all entries of
        ' one call share it.
        Dim METHOD_NAME As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
        Dim outParam As New T002knjkmkDLayer_SelectT002knjkmk12JListOut
        ' Left unassigned if the query fails; it is read only after ToList succeeds.
        Dim T002_knjkmklist As List(Of T002_knjkmk)

        ' Connection and query errors alike end up in the Catch below.
        Try
            Dim db As BRADataContext

            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            ' The query pairs every T002 row with every T108 row and keeps a T002 row once
            ' (Distinct) if any column pair matches. The input Hj_kmk_cd is left-padded to width 3
            ' before comparing, so "5" is compared as "  5". Results are ordered by main code, sub
            ' code, Kmk_cd, then Hj_kmk_cd.
            db = New BRADataContext(GetConnection())

            'DB読込
            T002_knjkmklist = (From knjkmk In db.T002_knjkmk _
                     From ksn4ngy In db.T108_ksn4ngy _
                     Where ((knjkmk.Kmk_cd = ksn4ngy.Kmk11_cd And knjkmk.Hj_kmk_cd = ksn4ngy.Hjkmk11_cd) Or _
                            (knjkmk.Kmk_cd = ksn4ngy.Kmk12_cd And knjkmk.Hj_kmk_cd = ksn4ngy.Hjkmk12_cd) Or _
                            (knjkmk.Kmk_cd = ksn4ngy.Kmk13_cd And knjkmk.Hj_kmk_cd = ksn4ngy.Hjkmk13_cd) Or _
                            (knjkmk.Kmk_cd = ksn4ngy.Kmk14_cd And knjkmk.Hj_kmk_cd = ksn4ngy.Hjkmk14_cd) Or _
                            (knjkmk.Kmk_cd = ksn4ngy.Kmk15_cd And knjkmk.Hj_kmk_cd = ksn4ngy.Hjkmk15_cd) Or _
                            (knjkmk.Kmk_cd = ksn4ngy.Kmk21_cd And knjkmk.Hj_kmk_cd = ksn4ngy.Hjkmk21_cd) Or _
                            (knjkmk.Kmk_cd = ksn4ngy.Kmk22_cd And knjkmk.Hj_kmk_cd = ksn4ngy.Hjkmk22_cd) Or _
                            (knjkmk.Kmk_cd = ksn4ngy.Kmk23_cd And knjkmk.Hj_kmk_cd = ksn4ngy.Hjkmk23_cd) Or _
                            (knjkmk.Kmk_cd = ksn4ngy.Kmk24_cd And knjkmk.Hj_kmk_cd = ksn4ngy.Hjkmk24_cd) Or _
                            (knjkmk.Kmk_cd = ksn4ngy.Kmk25_cd And knjkmk.Hj_kmk_cd = ksn4ngy.Hjkmk25_cd) Or _
                            (knjkmk.Kmk_cd = ksn4ngy.Kmk26_cd And knjkmk.Hj_kmk_cd = ksn4ngy.Hjkmk26_cd) Or _
                            (knjkmk.Kmk_cd = ksn4ngy.Kmk27_cd And knjkmk.Hj_kmk_cd = ksn4ngy.Hjkmk272_cd) Or _
                            (knjkmk.Kmk_cd = ksn4ngy.Kmk28_cd And knjkmk.Hj_kmk_cd = ksn4ngy.Hjkmk28_cd) Or _
                            (knjkmk.Kmk_cd = ksn4ngy.Kmk31_cd And knjkmk.Hj_kmk_cd = ksn4ngy.Hjkmk31_cd) Or _
                            (knjkmk.Kmk_cd = ksn4ngy.Kmk32_cd And knjkmk.Hj_kmk_cd = ksn4ngy.Hjkmk32_cd) Or _
                            (knjkmk.Kmk_cd = ksn4ngy.Kmk33_cd And knjkmk.Hj_kmk_cd = ksn4ngy.Hjkmk33_cd) Or _
                            (knjkmk.Kmk_cd = ksn4ngy.Kmk34_cd And knjkmk.Hj_kmk_cd = ksn4ngy.Hjkmk34_cd) Or _
                            (knjkmk.Kmk_cd = ksn4ngy.Kmk35_cd And knjkmk.Hj_kmk_cd = ksn4ngy.Hjkmk35_cd) Or _
                            (knjkmk.Kmk_cd = ksn4ngy.Kmk365_cd And knjkmk.Hj_kmk_cd = ksn4ngy.Hjkmk36_cd) Or _
                            (knjkmk.Kmk_cd = ksn4ngy.Kmk37_cd And knjkmk.Hj_kmk_cd = ksn4ngy.Hjkmk37_cd)) _
                        AndAlso knjkmk.Kmk_cd <> inParam.Kmk_cd _
                        AndAlso knjkmk.Hj_kmk_cd <> inParam.Hj_kmk_cd.PadLeft(3) _
                     Select knjkmk _
                     Distinct _
                     Order By knjkmk.Kmk_main_cd, knjkmk.Kmk_sub_cd, knjkmk.Kmk_cd, knjkmk.Hj_kmk_cd).ToList()

            'returnデータ作成
            outParam.T002_knjkmklist = T002_knjkmklist
            ' If nothing matches, the caller gets an empty list, not Nothing, because ToList
            ' always builds a list.
            Return outParam

        Catch ex As Exception
            ' The original exception is logged here, because only the message code ZZM499E is
            ' passed on with the exception thrown next.
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
            ' Callers see BRASystemException for every failure, never the underlying exception
            ' type.
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            ' Runs after both the Return and the throw, so every METHOD_START entry gets a
            ' matching METHOD_END.
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try
    End Function
End Class
End Namespace
