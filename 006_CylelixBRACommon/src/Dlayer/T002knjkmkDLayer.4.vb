' Reads account-subject rows from the T002_knjkmk table in three ways and hands each result list
' back in a matching output object. Every method follows the same pattern: log the start, build a
' BRADataContext on DBConnection.GetConnection(), run a LINQ query that ToList runs at once, and
' store the rows in T002_knjkmklist. Any failure is written to the class's _logger with code
' ZZM499E and raised again as BRASystemException. The end log in Finally runs on both paths.
Option Explicit On

Imports System.Reflection
Imports Cylelix.BRA.Common.Common.Bean
Imports Cylelix.BRA.Common.Common

Namespace Dlayer
Partial Public Class T002knjkmkDLayer

    'ログ

    ''' <summary>
    ''' SelectT002knjkmk14List
    ''' </summary>
    Public Function SelectT002knjkmk14List(ByVal inParam As T002knjkmkDlayer_SelectT002knjkmk14ListIn) _
        As T002knjkmkDlayer_SelectT002knjkmk14ListOut

        'ログ出力
        Dim methodName As String = MethodBase.GetCurrentMethod().Name
        ' The output object is created before the Try, so a failure in the query cannot leave it
        ' half set.
        Dim outParam As New T002knjkmkDlayer_SelectT002knjkmk14ListOut

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            'DBへ接続
            Dim dbContext As New BRADataContext(DBConnection.GetConnection())

            '会計科目マスタよりレコードを取得
            Dim knjkmkList = dbContext.T002_knjkmk _
                .Where(Function(knjkmk) knjkmk.Kmk_cd > inParam.Kmk_cd AndAlso
                                        knjkmk.Fsk_kbn < inParam.Fsk_kbn) _
                .OrderBy(Function(knjkmk) knjkmk.Kmk_main_cd) _
                .ThenBy(Function(knjkmk) knjkmk.Kmk_sub_cd) _
                .ThenBy(Function(knjkmk) knjkmk.Kmk_cd) _
                .ThenBy(Function(knjkmk) knjkmk.Hj_kmk_cd) _
                .Select(Function(knjkmk) knjkmk) _
                .ToList()

            ' Both bounds in the filter above are strict, so rows whose Kmk_cd equals
            ' inParam.Kmk_cd or whose Fsk_kbn equals inParam.Fsk_kbn are left out. Rows come back
            ' sorted by main code, sub code, Kmk_cd and then Hj_kmk_cd.
            outParam.T002_knjkmklist = knjkmkList

            Return outParam

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            ' Only the message code is passed on, so callers do not get the original exception.
            ' Its details exist only in the error log written just above.
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            ' Finally runs after both the Return and the Throw, so every START entry gets a
            ' matching END entry.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Function

    ''' <summary>
    ''' SelectT002knjkmk15List
    ''' </summary>
    Public Function SelectT002knjkmk15List(ByVal inParam As T002knjkmkDlayer_SelectT002knjkmk15ListIn) _
        As T002knjkmkDlayer_SelectT002knjkmk15ListOut

        'ログ出力
        Dim methodName As String = MethodBase.GetCurrentMethod().Name
        Dim outParam As New T002knjkmkDlayer_SelectT002knjkmk15ListOut

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            'DBへ接続
            Dim dbContext As New BRADataContext(DBConnection.GetConnection())

            '会計科目マスタよりレコードを取得
            Dim knjkmkList = dbContext.T002_knjkmk _
                   .Where(Function(knjkmk) knjkmk.Kmk_main_cd = inParam.Kmk_main_cd1 _
                       Or knjkmk.Kmk_main_cd = inParam.Kmk_main_cd2 _
                       Or knjkmk.Kmk_main_cd = inParam.Kmk_main_cd3 _
                       Or knjkmk.Kmk_main_cd = inParam.Kmk_main_cd4 _
                       ) _
                  .Select(Function(knjkmk) knjkmk) _
                  .ToList()

            ' A row matches if its Kmk_main_cd equals any of the four inputs. Each row is tested
            ' once, so if two inputs hold the same value, the matching rows are still returned
            ' only once. There is no OrderBy, so rows come in whatever order the database returns
            ' them.
            outParam.T002_knjkmklist = knjkmkList

            Return outParam

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Function

    ''' <summary>
    ''' SelectT002knjkmk16List
    ''' </summary>
    Public Function SelectT002knjkmk16List(ByVal inParam As T002knjkmkDLayer_SelectT002knjkmk16ListIn) _
        As T002knjkmkDLayer_SelectT002knjkmk16ListOut

        'ログ出力
        Dim methodName As String = MethodBase.GetCurrentMethod().Name
        Dim outParam As New T002knjkmkDLayer_SelectT002knjkmk16ListOut

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            'DBへ接続
            Dim dbContext As New BRADataContext(DBConnection.GetConnection())

            '会計科目マスタよりレコードを取得
            Dim knjkmkList = dbContext.T002_knjkmk _
                .Where(Function(knjkmk) (knjkmk.Hj_kbn = inParam.Hj_kbn1 _
                    Or knjkmk.Hj_kbn = inParam.Hj_kbn2) _
                    AndAlso knjkmk.Kurors_flg = inParam.Kurors_flg) _
                .OrderBy(Function(knjkmk) knjkmk.Kmk_main_cd) _
                .ThenBy(Function(knjkmk) knjkmk.Kmk_sub_cd) _
                .ThenBy(Function(knjkmk) knjkmk.Kmk_cd) _
                .ThenBy(Function(knjkmk) knjkmk.Hj_kmk_cd) _
                .Select(Function(knjkmk) knjkmk) _
                .ToList()

            ' A row matches if Hj_kbn equals either input value and Kurors_flg also matches.
            ' Setting Hj_kbn1 equal to Hj_kbn2 narrows the filter to that one value. Results use
            ' the same four-key order as SelectT002knjkmk14List.
            outParam.T002_knjkmklist = knjkmkList

            Return outParam

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            ' Like the other methods, this raises only ZZM499E, whatever the actual error was.
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

        End Try

    End Function

End Class
End Namespace
