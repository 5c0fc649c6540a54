Imports System.Linq
Imports System.Linq.Expressions
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
Partial Public Class T002knjkmkDLayer

    ''' <summary>
    ''' 勘定科目取得
    ''' </summary>
    ''' <param name="inParam"></param>
    ''' <returns></returns>
    Public Function SelectT002knjkmk17List(inParam As T002knjkmkDLayer_SelectT002knjkmk17ListIn) _
                                                        As T002knjkmkDLayer_SelectT002knjkmk17ListOut

        ' The name from NameOf keys the start, error and end log entries, so renaming the method
        ' keeps those entries in step with it.
        Const METHOD_NAME As String = NameOf(SelectT002knjkmk17List)
        ' The result object is filled only by the query below, and callers receive it only when
        ' the query succeeds, because every failure path throws.
        Dim OutParam As New T002knjkmkDLayer_SelectT002knjkmk17ListOut

        Try
            ' The start entry is logged inside the Try block, and the Finally block logs the end
            ' on both the success path and the failure path.
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            ' Each call builds a new data context on the connection from
            ' DBConnection.GetConnection. The table reference below is only a query source, so
            ' nothing is read until ToList runs.
            Dim context As New BRADataContext(DBConnection.GetConnection)
            Dim table = context.T002_knjkmk

            ' Keeps rows whose Hj_kbn equals either of the two caller values and whose Srvc_flg
            ' equals the caller's flag. For example, with Hj_kbn1 = A, Hj_kbn2 = B and Srvc_flg =
            ' 1, rows with Hj_kbn A or B and Srvc_flg 1 are returned. Passing the same value in
            ' both Hj_kbn fields narrows the filter to that one value.
            OutParam.T002_knjkmklist =
                (From knjkmk In table Where
                           (knjkmk.Hj_kbn = inParam.Hj_kbn1 Or
                            knjkmk.Hj_kbn = inParam.Hj_kbn2) AndAlso
                            knjkmk.Srvc_flg = inParam.Srvc_flg
                        Order By
                            ' Rows sort by Kmk_main_cd, then by Kmk_sub_cd, Kmk_cd and Hj_kmk_cd.
                            ' Each later key only breaks ties left by the earlier keys, so callers
                            ' get a stable code order.
                            knjkmk.Kmk_main_cd,
                            knjkmk.Kmk_sub_cd,
                            knjkmk.Kmk_cd,
                            knjkmk.Hj_kmk_cd
                        Select
                            ' ToList runs the query against the database and copies the matching
                            ' rows into a list. When no row matches, the result is an empty list
                            ' rather than Nothing.
                            knjkmk).ToList()

            Return OutParam

        Catch ex As Exception
            ' Any exception, including a connection or query failure, is logged with its detail
            ' under ZZM499E. It is then replaced by a BRASystemException that carries only that
            ' code, so callers see one exception type.
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try

    End Function


    ''' <summary>
    ''' 勘定科目（サイズ）取得
    ''' </summary>
    ''' <param name="inParam"></param>
    ''' <returns></returns>
    Public Function SelectT002knjkmk18List(inParam As T002knjkmkDLayer_SelectT002knjkmk18ListIn) _
                                                        As T002knjkmkDLayer_SelectT002knjkmk18ListOut

        Const METHOD_NAME As String = NameOf(SelectT002knjkmk18List)
        Dim OutParam As New T002knjkmkDLayer_SelectT002knjkmk18ListOut

        Try
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            Dim context As New BRADataContext(DBConnection.GetConnection)
            Dim table = context.T002_knjkmk

            ' Uses the same Hj_kbn filter and four-key order as SelectT002knjkmk17List, but
            ' compares Siz_flg instead of Srvc_flg against the caller's value.
            OutParam.T002_knjkmklist =
                (From knjkmk In table Where
                           (knjkmk.Hj_kbn = inParam.Hj_kbn1 Or
                            knjkmk.Hj_kbn = inParam.Hj_kbn2) AndAlso
                            knjkmk.Siz_flg = inParam.Siz_flg
                        Order By
                            knjkmk.Kmk_main_cd,
                            knjkmk.Kmk_sub_cd,
                            knjkmk.Kmk_cd,
                            knjkmk.Hj_kmk_cd
                        Select
                            knjkmk).ToList()

            Return OutParam

        Catch ex As Exception
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try

    End Function


    ''' <summary>
    ''' 勘定科目（検収）取得
    ''' </summary>
    ''' <param name="inParam"></param>
    ''' <returns></returns>
    Public Function SelectT002knjkmk19List(inParam As T002knjkmkDLayer_SelectT002knjkmk19ListIn) _
                                                        As T002knjkmkDLayer_SelectT002knjkmk19ListOut

        Const METHOD_NAME As String = NameOf(SelectT002knjkmk19List)
        Dim OutParam As New T002knjkmkDLayer_SelectT002knjkmk19ListOut

        Try
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            Dim context As New BRADataContext(DBConnection.GetConnection)
            Dim table = context.T002_knjkmk

            ' Identical to the other list queries, except that Knchk_flg is the flag matched
            ' against the caller's value.
            OutParam.T002_knjkmklist =
                (From knjkmk In table Where
                           (knjkmk.Hj_kbn = inParam.Hj_kbn1 Or
                            knjkmk.Hj_kbn = inParam.Hj_kbn2) AndAlso
                            knjkmk.Knchk_flg = inParam.Knchk_flg
                        Order By
                            knjkmk.Kmk_main_cd,
                            knjkmk.Kmk_sub_cd,
                            knjkmk.Kmk_cd,
                            knjkmk.Hj_kmk_cd
                        Select
                            knjkmk).ToList()

            Return OutParam

        Catch ex As Exception
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
            ' Every method here throws the same ZZM499E exception, so the logged entry, keyed by
            ' the method name, is the only place that shows which query failed.
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try

    End Function


    ''' <summary>
    ''' 勘定科目（設営）取得
    ''' </summary>
    ''' <param name="inParam"></param>
    ''' <returns></returns>
    Public Function SelectT002knjkmk20List(inParam As T002knjkmkDLayer_SelectT002knjkmk20ListIn) _
                                                        As T002knjkmkDLayer_SelectT002knjkmk20ListOut

        Const METHOD_NAME As String = NameOf(SelectT002knjkmk20List)
        Dim OutParam As New T002knjkmkDLayer_SelectT002knjkmk20ListOut

        Try
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            Dim context As New BRADataContext(DBConnection.GetConnection)
            Dim table = context.T002_knjkmk

            ' Only the compared flag differs here: Inshk_flg must equal the caller's value, while
            ' the Hj_kbn pair and the four-key ordering stay the same.
            OutParam.T002_knjkmklist =
                (From knjkmk In table Where
                           (knjkmk.Hj_kbn = inParam.Hj_kbn1 Or
                            knjkmk.Hj_kbn = inParam.Hj_kbn2) AndAlso
                            knjkmk.Inshk_flg = inParam.Inshk_flg
                        Order By
                            knjkmk.Kmk_main_cd,
                            knjkmk.Kmk_sub_cd,
                            knjkmk.Kmk_cd,
                            knjkmk.Hj_kmk_cd
                        Select
                            knjkmk).ToList()

            Return OutParam

        Catch ex As Exception
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try

    End Function

End Class
End Namespace
