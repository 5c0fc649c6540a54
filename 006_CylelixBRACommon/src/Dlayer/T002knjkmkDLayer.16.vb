' Returns the subject rows named by any of eight subject-code pairs in the T105_ksn1ngy table,
' leaving out the caller's own codes, with duplicates removed and sorted. The method logs start
' and end, opens a data context on DBConnection's connection, runs one LINQ query, and turns any
' failure into a BRASystemException coded ZZM499E.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer

    Partial Public Class T002knjkmkDLayer

#Region "地方税　現年　科目１０情報取得"

        ''' <summary>
        ''' 地方税　現年　科目１０情報取得
        ''' </summary>
        ''' <param name="inParam">T002knjkmkDLayer_SelectT002knjkmk10JListIn</param>
        ''' <returns>T002knjkmkDLayer_SelectT002knjkmk10JListOut</returns>
        Public Function SelectT002knjkmk10JList(
ByVal inParam As T002knjkmkDLayer_SelectT002knjkmk10JListIn
) As T002knjkmkDLayer_SelectT002knjkmk10JListOut

            'メソッド名
            Dim methodName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            Dim returnValue As New T002knjkmkDLayer_SelectT002knjkmk10JListOut
            Try
                Dim lResultKmkList As List(Of T002_knjkmk)

                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' ＤＢ接続情報を取得
                Dim db As New BRADataContext(DBConnection.GetConnection)

                ' 科目テーブル
                Dim lKmkTable = db.T002_knjkmk

                ' Cross-joins every subject row with every T105_ksn1ngy row and keeps a pair when
                ' Kmk_cd and Hj_kmk_cd both equal one of the eight column pairs; And binds tighter
                ' than Or, so each pair is matched as a unit. The two inequalities drop a row if
                ' either code equals the input, and Hj_kmk_cd is compared to the input left-padded
                ' with spaces to width 3, e.g. "5" becomes "  5". Distinct removes a subject
                ' matched by several rows.
                lResultKmkList = lKmkTable.
                SelectMany(Function(knjkmk) db.T105_ksn1ngy,
                           Function(knjkmk, ksn1ngy) New With {
                               .knjkmk = knjkmk,
                               .ksn1ngy = ksn1ngy
                           }).
                Where(Function(s) (s.knjkmk.Kmk_cd = s.ksn1ngy.Kmk1_cd And s.knjkmk.Hj_kmk_cd = s.ksn1ngy.Hjkmk1_cd Or
                                   s.knjkmk.Kmk_cd = s.ksn1ngy.Kmk2_cd And s.knjkmk.Hj_kmk_cd = s.ksn1ngy.Hjkmk2_cd Or
                                   s.knjkmk.Kmk_cd = s.ksn1ngy.Kmk3_cd And s.knjkmk.Hj_kmk_cd = s.ksn1ngy.Hjkmk3_cd Or
                                   s.knjkmk.Kmk_cd = s.ksn1ngy.Kmk4_cd And s.knjkmk.Hj_kmk_cd = s.ksn1ngy.Hjkmk4_cd Or
                                   s.knjkmk.Kmk_cd = s.ksn1ngy.Kmk_krmd1_cd And s.knjkmk.Hj_kmk_cd = s.ksn1ngy.Hjkmk_krmd1_cd Or
                                   s.knjkmk.Kmk_cd = s.ksn1ngy.Kmk_krmd2_cd And s.knjkmk.Hj_kmk_cd = s.ksn1ngy.Hjkmk_krmd2_cd Or
                                   s.knjkmk.Kmk_cd = s.ksn1ngy.Kmk_krir1_cd And s.knjkmk.Hj_kmk_cd = s.ksn1ngy.Hjkmk_krir1_cd Or
                                   s.knjkmk.Kmk_cd = s.ksn1ngy.Kmk_krir2_cd And s.knjkmk.Hj_kmk_cd = s.ksn1ngy.Hjkmk_krir2_cd) AndAlso
                                  s.knjkmk.Kmk_cd <> inParam.Kmk_cd AndAlso
                                  s.knjkmk.Hj_kmk_cd <> inParam.Hj_kmk_cd.PadLeft(3)).
                Select(Function(s) s.knjkmk).
                Distinct().
                OrderBy(Function(knjkmk) knjkmk.Kmk_main_cd).
                ThenBy(Function(knjkmk) knjkmk.Kmk_sub_cd).
                ThenBy(Function(knjkmk) knjkmk.Kmk_cd).
                ThenBy(Function(knjkmk) knjkmk.Hj_kmk_cd).ToList()

                ' The list is empty, not Nothing, when no row matches.
                returnValue.T002_knjkmklist = lResultKmkList

                Return returnValue

            Catch ex As Exception
                ' The original exception is only logged here; callers see just the ZZM499E code.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' Finally runs on both the return and the throw, so METHOD_END is always logged.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Function

#End Region

    End Class
End Namespace
