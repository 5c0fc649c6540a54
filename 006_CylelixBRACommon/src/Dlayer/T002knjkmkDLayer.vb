' Reads rows of the T002_knjkmk table through a BRADataContext built on
' DBConnection.GetConnection() and offers five list queries that differ only in which flag column
' they compare with the caller's input object. Each query keeps the rows whose flag equals the
' input value, sorts them by Kmk_main_cd, Kmk_sub_cd, Kmk_cd and Hj_kmk_cd in that order, and
' returns the list inside a matching output object. Every method follows the same pattern: a start
' log entry, then the query, then on any failure an error log and a BRASystemException carrying
' code ZZM499E, and an end log entry written in Finally. The instance holds a form ID and a SQLite
' transaction given at construction.
Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
    Partial Public Class T002knjkmkDLayer

        'ロガー(クラス名を指定)
        Private _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

        ''' <summary>
        ''' The empty-string initializer only holds until the constructor overwrites it with the
        ''' caller's value.
        ''' </summary>
        Private _formId As String = ""

        '問診(DB)のトランザクション
        Private _dbTransaction As SQLiteTransaction

        ''' <summary>
        ''' Both arguments are stored exactly as given, with no checks, so Nothing is accepted for
        ''' either.
        ''' </summary>
        Public Sub New(formId As String, sqliteTransaction As SQLiteTransaction)
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' 検診項目一覧取得
        ''' </summary>
        ''' <param name="inParam">引数クラス</param>
        ''' <returns></returns>
        Public Function SelectT002knjkmk01List(ByVal inParam As T002knjkmkDLayer_SelectT002knjkmk01ListIn) As T002knjkmkDLayer_SelectT002knjkmk01ListOut
            ' Reflection yields this method's own name, here "SelectT002knjkmk01List", so the log
            ' entries are labelled without a hard-coded string.
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            ' The output object is only handed back on success; on failure the method throws, so
            ' the caller never receives a partly filled one.
            Dim returnParam As T002knjkmkDLayer_SelectT002knjkmk01ListOut = New T002knjkmkDLayer_SelectT002knjkmk01ListOut
            Try
                '---------------------------------------------------------------
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                '検診項目一覧(依頼書)取得
                Dim knjkmklist As List(Of T002_knjkmk) = New BRADataContext(DBConnection.GetConnection()).T002_knjkmk.
                    Where(Function(knjkmk) knjkmk.Kurors_flg = inParam.Kurors_flg).
                    OrderBy(Function(knjkmk) knjkmk.Kmk_main_cd).
                    ThenBy(Function(knjkmk) knjkmk.Kmk_sub_cd).
                    ThenBy(Function(knjkmk) knjkmk.Kmk_cd).
                    ThenBy(Function(knjkmk) knjkmk.Hj_kmk_cd).
                    Select(Function(knjkmk) knjkmk).
                    ToList()

                ' ToList runs the query at this point, so every row is read before the data
                ' context goes out of scope; no matches gives an empty list, not Nothing. For the
                ' sort, rows (main 1, sub 2, cd 5) and (main 1, sub 1, cd 9) come out with the
                ' second first, because Kmk_sub_cd decides before Kmk_cd is compared.
                returnParam.T002_knjkmklist = knjkmklist

                ' The return value is fixed before Finally runs, so the end log entry is written
                ' after the result is ready.
                Return returnParam
                '---------------------------------------------------------------
            Catch ex As Exception
                '例外が発生した時の処理
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                ' The original exception reaches only the error log. The new exception gets just
                ' the code and Nothing, so callers see the same ZZM499E whatever failed.
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' Finally runs on both the return and the throw paths, so every METHOD_START entry
                ' is paired with a METHOD_END entry.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' 検診項目一覧取得
        ''' </summary>
        ''' <param name="inParam">引数クラス</param>
        ''' <returns></returns>
        Public Function SelectT002knjkmk02List(ByVal inParam As T002knjkmkDLayer_SelectT002knjkmk02ListIn) As T002knjkmkDLayer_SelectT002knjkmk02ListOut
            ' As in the first method, the logs are labelled "SelectT002knjkmk02List" from
            ' reflection.
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Dim returnParam As T002knjkmkDLayer_SelectT002knjkmk02ListOut = New T002knjkmkDLayer_SelectT002knjkmk02ListOut
            Try
                '---------------------------------------------------------------
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                '検診項目一覧(サービス切れ)取得
                Dim knjkmklist As List(Of T002_knjkmk) = New BRADataContext(DBConnection.GetConnection()).T002_knjkmk.
                    Where(Function(knjkmk) knjkmk.Srvc_flg = inParam.Srvc_flg).
                    OrderBy(Function(knjkmk) knjkmk.Kmk_main_cd).
                    ThenBy(Function(knjkmk) knjkmk.Kmk_sub_cd).
                    ThenBy(Function(knjkmk) knjkmk.Kmk_cd).
                    ThenBy(Function(knjkmk) knjkmk.Hj_kmk_cd).
                    Select(Function(knjkmk) knjkmk).
                    ToList()

                ' The filter here is on Srvc_flg. The four sort keys match the other methods, so
                ' all five lists come back in the same relative order.
                returnParam.T002_knjkmklist = knjkmklist

                Return returnParam
                '---------------------------------------------------------------
            Catch ex As Exception
                '例外が発生した時の処理
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                ' DBConnection.GetConnection() is called inside Try, so a failure to get a
                ' connection also ends up here as ZZM499E.
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' The end entry is logged even when the connection or the query fails.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' 検診項目一覧取得
        ''' </summary>
        ''' <param name="inParam">引数クラス</param>
        ''' <returns></returns>
        Public Function SelectT002knjkmk03List(ByVal inParam As T002knjkmkDLayer_SelectT002knjkmk03ListIn) As T002knjkmkDLayer_SelectT002knjkmk03ListOut
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            ' The output type is specific to this method, even though its list holds the same
            ' T002_knjkmk rows as the other methods.
            Dim returnParam As T002knjkmkDLayer_SelectT002knjkmk03ListOut = New T002knjkmkDLayer_SelectT002knjkmk03ListOut
            Try
                '---------------------------------------------------------------
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                '検診項目一覧(サイズ違い)取得
                Dim knjkmklist As List(Of T002_knjkmk) = New BRADataContext(DBConnection.GetConnection()).T002_knjkmk.
                    Where(Function(knjkmk) knjkmk.Siz_flg = inParam.Siz_flg).
                    OrderBy(Function(knjkmk) knjkmk.Kmk_main_cd).
                    ThenBy(Function(knjkmk) knjkmk.Kmk_sub_cd).
                    ThenBy(Function(knjkmk) knjkmk.Kmk_cd).
                    ThenBy(Function(knjkmk) knjkmk.Hj_kmk_cd).
                    Select(Function(knjkmk) knjkmk).
                    ToList()

                ' Rows are kept when Siz_flg equals inParam.Siz_flg exactly; a row whose flag
                ' differs in any way is left out.
                returnParam.T002_knjkmklist = knjkmklist

                Return returnParam
                '---------------------------------------------------------------
            Catch ex As Exception
                '例外が発生した時の処理
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                ' The five methods throw the same code, so the methodName recorded in the error
                ' log is what tells them apart.
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' 検診項目一覧取得
        ''' </summary>
        ''' <param name="inParam">引数クラス</param>
        ''' <returns></returns>
        Public Function SelectT002knjkmk04List(ByVal inParam As T002knjkmkDLayer_SelectT002knjkmk04ListIn) As T002knjkmkDLayer_SelectT002knjkmk04ListOut
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Dim returnParam As T002knjkmkDLayer_SelectT002knjkmk04ListOut = New T002knjkmkDLayer_SelectT002knjkmk04ListOut
            ' The Try block starts before the start log entry, so a failure while writing that
            ' entry is also turned into ZZM499E.
            Try
                '---------------------------------------------------------------
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                '検診項目一覧(検診項目含まない)取得
                Dim knjkmklist As List(Of T002_knjkmk) = New BRADataContext(DBConnection.GetConnection()).T002_knjkmk.
                    Where(Function(knjkmk) knjkmk.Knchk_flg = inParam.Knchk_flg).
                    OrderBy(Function(knjkmk) knjkmk.Kmk_main_cd).
                    ThenBy(Function(knjkmk) knjkmk.Kmk_sub_cd).
                    ThenBy(Function(knjkmk) knjkmk.Kmk_cd).
                    ThenBy(Function(knjkmk) knjkmk.Hj_kmk_cd).
                    Select(Function(knjkmk) knjkmk).
                    ToList()

                ' The filter here is on Knchk_flg; the sort order is unchanged, with Hj_kmk_cd
                ' breaking ties last.
                returnParam.T002_knjkmklist = knjkmklist

                Return returnParam
                '---------------------------------------------------------------
            Catch ex As Exception
                '例外が発生した時の処理
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                ' The rethrow replaces the caught exception, so its type and stack are not passed
                ' upward from here.
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' 検診項目一覧取得
        ''' </summary>
        ''' <param name="inParam">引数クラス</param>
        ''' <returns></returns>
        Public Function SelectT002knjkmk05List(ByVal inParam As T002knjkmkDLayer_SelectT002knjkmk05ListIn) As T002knjkmkDLayer_SelectT002knjkmk05ListOut
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Dim returnParam As T002knjkmkDLayer_SelectT002knjkmk05ListOut = New T002knjkmkDLayer_SelectT002knjkmk05ListOut
            ' The query runs inside this Try, like in the other four methods, so its errors are
            ' logged and rethrown the same way.
            Try
                '---------------------------------------------------------------
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                '検診項目一覧(在宅保健指導利用項目)取得
                Dim knjkmklist As List(Of T002_knjkmk) = New BRADataContext(DBConnection.GetConnection()).T002_knjkmk.
                    Where(Function(knjkmk) knjkmk.Inshk_flg = inParam.Inshk_flg).
                    OrderBy(Function(knjkmk) knjkmk.Kmk_main_cd).
                    ThenBy(Function(knjkmk) knjkmk.Kmk_sub_cd).
                    ThenBy(Function(knjkmk) knjkmk.Kmk_cd).
                    ThenBy(Function(knjkmk) knjkmk.Hj_kmk_cd).
                    Select(Function(knjkmk) knjkmk).
                    ToList()

                ' The filter here is on Inshk_flg; rows equal on all four sort keys keep no
                ' defined order among themselves.
                returnParam.T002_knjkmklist = knjkmklist

                Return returnParam
                '---------------------------------------------------------------
            Catch ex As Exception
                '例外が発生した時の処理
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' The end entry is written last, after either the return or the rethrow has been
                ' set up.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

    End Class
End Namespace
