' Looks up subject rows that share a given Hj_kmk_cd, excluding the caller's own Kmk_cd, and keeps
' only subjects that also have a matching Kmk_cd in T114_gnkssn. It runs one LINQ query against a
' BRADataContext and wraps it in start and end info logging. Any exception is logged and replaced
' by a BRASystemException carrying code ZZM499E.
Imports Cylelix.BRA.Common.Common

Namespace Dlayer
Partial Public Class T002knjkmkDLayer

    ''' <summary>
    ''' 選択科目一覧データを検索
    ''' </summary>
    ''' <param name="inParam">検索条件</param>
    ''' <returns>検索結果</returns>
    Public Function SelectT002knjkmk03JList(inParam As Bean.T002knjkmkDLayer_SelectT002knjkmk03JListIn) As Bean.T002knjkmkDLayer_SelectT002knjkmk03JListOut
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name           'メソッド名
        Dim outParam As New Bean.T002knjkmkDLayer_SelectT002knjkmk03JListOut
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
            Dim db As New BRADataContext(DBConnection.GetConnection())

            ' The cross join with the Where condition acts as an inner join on Kmk_cd, and
            ' Distinct removes duplicates when several T114_gnkssn rows share one Kmk_cd.
            ' PadLeft(3) right-aligns the code with spaces, so "5" is compared as "  5".
            Dim wkOutParamList = (From knjkmk In db.T002_knjkmk
                                  From gnkssn In db.T114_gnkssn
                                 Where knjkmk.Kmk_cd = gnkssn.Kmk_cd AndAlso
                                       knjkmk.Kmk_cd <> inParam.Kmk_cd AndAlso
                                       knjkmk.Hj_kmk_cd = inParam.Hj_kmk_cd.PadLeft(3)
                                 Select knjkmk
                                 Distinct
                                 Order By knjkmk.Kmk_main_cd,
                                          knjkmk.Kmk_sub_cd,
                                          knjkmk.Kmk_cd,
                                          knjkmk.Hj_kmk_cd).ToList

            ' ToList has already run the query, so the returned list holds loaded rows.
            outParam.T002_knjkmklist = wkOutParamList
            Return outParam
        Catch ex As Exception
            ' The original exception is only logged, so callers receive just the error code.
            Me._logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            '異常時
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            ' This runs on both success and failure, so every METHOD_START log has a matching
            ' METHOD_END.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Function

End Class
End Namespace
