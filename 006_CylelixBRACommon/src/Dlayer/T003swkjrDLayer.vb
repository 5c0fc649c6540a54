' Reads, inserts, updates and deletes rows of the T003_swkjr table through a LINQ to SQL
' BRADataContext. Write methods build a context on the connection of the SQLite transaction passed
' to the constructor and enlist it, so every write joins the caller's transaction, and this class
' never commits or rolls it back. Read methods open a context on DBConnection.GetConnection()
' instead and do not use that transaction. Each method logs METHOD_START and METHOD_END around its
' work. Each method turns any exception into a BRASystemException with code "ZZM499E".
Imports System.Data.Linq
Imports System.Reflection
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
    ''' <summary>
    ''' Holds the screen ID and the shared transaction for its lifetime, so one instance serves one
    ''' screen's unit of work.
    ''' </summary>
    Public Class T003swkjrDLayer

        ' ロガー  
        Private ReadOnly _logger As BRALogger = New BRALogger(MethodBase.GetCurrentMethod().DeclaringType.Name)

        ' 画面ID  
        Private _formId As String = ""

        ' SQLiteトランザクション  
        Private _dbTransaction As SQLite.SQLiteTransaction

        ''' <summary>
        ''' コンストラクタです。  
        ''' </summary>
        ''' <param name="formId">画面ID</param>
        ''' <param name="sqliteTransaction">SQLiteトランザクション</param>
        Public Sub New(formId As String, sqliteTransaction As SQLite.SQLiteTransaction)
            ' Stores the arguments only; nothing is opened or checked here, so a bad transaction
            ' shows up on the first write.
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' [現金預金]仕訳辞令情報テーブルの削除[01]を行います。
        ''' </summary>
        ''' <param name="inParam">DB操作用の入力パラメタ</param>
        Public Sub DeleteT003swkjr01(inParam As T003swkjrDLayer_DeleteT003swkjr01In)

            ' GetCurrentMethod().Name gives just the method name, such as "DeleteT003swkjr01",
            ' without namespace or class, despite the variable's name.
            Dim nameSpaceClassMethod As String = MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(nameSpaceClassMethod, "METHOD_START")

                ' Sharing the transaction's connection is required because a SQLite transaction
                ' can only be used by commands on the connection that began it.
                Using bdc = New BRADataContext(_dbTransaction.Connection)

                    ' Without this assignment, the DELETE commands would run outside the caller's
                    ' transaction and could not be rolled back with the rest of the unit of work.
                    bdc.Transaction = _dbTransaction
                    Using writer = New OutputWriter

                        ' DataContext.Log receives the SQL text the context generates, so the
                        ' writer captures the exact statements sent for the operation log.
                        bdc.Log = writer

                        ' Matching rows are first materialized with ToList, then marked for
                        ' deletion. SubmitChanges then issues one DELETE per loaded row. Each
                        ' parameter is compared with its own column only. With Krkt_kmk_cd "100"
                        ' and Kskt_kmk_cd "200", a row with 100/300 and a row with 300/200 are
                        ' both deleted. If nothing matches, SubmitChanges sends no DELETE.
                        bdc.T003_swkjr.DeleteAllOnSubmit((From q In bdc.T003_swkjr
                                                          Where q.Krkt_kmk_cd.Equals(inParam.Krkt_kmk_cd) Or q.Kskt_kmk_cd.Equals(inParam.Kskt_kmk_cd)
                                                          Select q).ToList())

                        ' Nothing is written to the database until this call. If it throws, the
                        ' operation log below is skipped and the Catch takes over.
                        bdc.SubmitChanges()

                        ' Logged after SubmitChanges so the captured text includes the DELETE
                        ' statements. Rows are only logged on success.
                        _logger.WriteOperaLog(nameSpaceClassMethod, writer.GetLog, _formId)

                    End Using

                End Using

            Catch ex As Exception
                ' The exception is recorded here with the code. The exception thrown next carries
                ' only "ZZM499E", so the detail survives only in this log.
                _logger.WriteErrorLog(nameSpaceClassMethod, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                ' Runs on both success and failure, so every METHOD_START has a matching
                ' METHOD_END.
                _logger.WriteInfoLog(nameSpaceClassMethod, "METHOD_END")
            End Try

        End Sub

        ''' <summary>
        ''' [現金預金]仕訳辞令情報テーブルの削除[02]を行います。
        ''' </summary>
        ''' <param name="inParam">DB操作用の入力パラメタ</param>
        Public Sub DeleteT003swkjr02(inParam As T003swkjrDLayer_DeleteT003swkjr02In)

            Dim nameSpaceClassMethod As String = MethodBase.GetCurrentMethod().Name

            Try

                _logger.WriteInfoLog(nameSpaceClassMethod, "METHOD_START")

                Using bdc = New BRADataContext(_dbTransaction.Connection)

                    bdc.Transaction = _dbTransaction
                    Using writer = New OutputWriter

                        bdc.Log = writer

                        ' Pairs each account code with its auxiliary code. With Krkt 100/1 and
                        ' Kskt 200/2, a row with Krkt 100/1 is deleted whatever its Kskt values
                        ' are, but a row with Krkt 100/9 and Kskt 200/5 is kept.
                        bdc.T003_swkjr.DeleteAllOnSubmit((From q In bdc.T003_swkjr
                                                          Where (q.Krkt_kmk_cd.Equals(inParam.Krkt_kmk_cd) AndAlso q.Krkt_hj_kmk_cd.Equals(inParam.Krkt_hj_kmk_cd)) Or (q.Kskt_kmk_cd.Equals(inParam.Kskt_kmk_cd) AndAlso q.Kskt_hj_kmk_cd.Equals(inParam.Kskt_hj_kmk_cd))
                                                          Select q).ToList())

                        bdc.SubmitChanges()

                        _logger.WriteOperaLog(nameSpaceClassMethod, writer.GetLog, _formId)

                    End Using

                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(nameSpaceClassMethod, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(nameSpaceClassMethod, "METHOD_END")
            End Try

        End Sub

        ''' <summary>
        ''' [現金預金]仕訳辞令情報テーブルの取得[01]を行います。
        ''' </summary>
        ''' <returns>DB操作用の出力パラメタ</returns>
        Public Function SelectT003swkjr01List() As T003swkjrDLayer_SelectT003swkjr01ListOut

            Dim nameSpaceClassMethod As String = MethodBase.GetCurrentMethod().Name

            Dim outParam As New T003swkjrDLayer_SelectT003swkjr01ListOut

            Try
                _logger.WriteInfoLog(nameSpaceClassMethod, "METHOD_START")

                ' This context is not wrapped in Using and is not tied to _dbTransaction.
                Dim bdc = New BRADataContext(DBConnection.GetConnection())

                ' Returns the whole table, ordered by Swkjr_no and then Swkjr_sub_no. An empty
                ' table gives an empty list, not Nothing.
                Dim resultData As List(Of T003_swkjr) = (From swkjr In bdc.T003_swkjr
                                                        Order By swkjr.Swkjr_no, swkjr.Swkjr_sub_no
                                                        Select swkjr).ToList()

                outParam.T003_swkjrlist = resultData

                Return outParam

            Catch ex As Exception
                _logger.WriteErrorLog(nameSpaceClassMethod, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(nameSpaceClassMethod, "METHOD_END")
            End Try

        End Function

        ''' <summary>
        ''' [現金預金]仕訳辞令情報テーブルの取得[02]を行います。
        ''' </summary>
        ''' <param name="inParam">DB操作用の入力パラメタ</param>
        ''' <returns>DB操作用の出力パラメタ</returns>
        Public Function SelectT003swkjr02List(inParam As T003swkjrDLayer_SelectT003swkjr02ListIn) As T003swkjrDLayer_SelectT003swkjr02ListOut

            Dim nameSpaceClassMethod As String = MethodBase.GetCurrentMethod().Name

            Dim outParam As New T003swkjrDLayer_SelectT003swkjr02ListOut

            Try
                _logger.WriteInfoLog(nameSpaceClassMethod, "METHOD_START")

                Dim bdc = New BRADataContext(DBConnection.GetConnection())

                ' Both Swk_kbn and Fkg_kbn must match. Higher Swkjr_cnt comes first: rows with
                ' counts 5 and 2 return as 5, then 2. Ties are ordered by Swkjr_no and then
                ' Swkjr_sub_no.
                Dim resultData As List(Of T003_swkjr) = (From swkjr In bdc.T003_swkjr
                                                        Where (swkjr.Swk_kbn = inParam.Swk_kbn) AndAlso (swkjr.Fkg_kbn = inParam.Fkg_kbn)
                                                        Order By swkjr.Swkjr_cnt Descending, swkjr.Swkjr_no, swkjr.Swkjr_sub_no
                                                        Select swkjr).ToList()

                outParam.T003_swkjrlist = resultData

                Return outParam

            Catch ex As Exception
                _logger.WriteErrorLog(nameSpaceClassMethod, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(nameSpaceClassMethod, "METHOD_END")
            End Try

        End Function

        ''' <summary>
        ''' [現金預金]仕訳辞令情報テーブルの取得[03]を行います。
        ''' </summary>
        ''' <param name="inParam">DB操作用の入力パラメタ</param>
        ''' <returns>DB操作用の出力パラメタ</returns>
        Public Function SelectT003swkjr03List(inParam As T003swkjrDLayer_SelectT003swkjr03ListIn) As T003swkjrDLayer_SelectT003swkjr03ListOut

            Dim nameSpaceClassMethod As String = MethodBase.GetCurrentMethod().Name

            Dim outParam As New T003swkjrDLayer_SelectT003swkjr03ListOut

            Try
                _logger.WriteInfoLog(nameSpaceClassMethod, "METHOD_START")

                Dim bdc = New BRADataContext(DBConnection.GetConnection())

                ' Uses the same filter as SelectT003swkjr02List but ignores Swkjr_cnt, so rows
                ' come back only in Swkjr_no and Swkjr_sub_no order.
                Dim resultData As List(Of T003_swkjr) = (From swkjr In bdc.T003_swkjr
                                                        Where (swkjr.Swk_kbn = inParam.Swk_kbn) AndAlso (swkjr.Fkg_kbn = inParam.Fkg_kbn)
                                                        Order By swkjr.Swkjr_no, swkjr.Swkjr_sub_no
                                                        Select swkjr).ToList()

                outParam.T003_swkjrlist = resultData

                Return outParam

            Catch ex As Exception
                _logger.WriteErrorLog(nameSpaceClassMethod, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(nameSpaceClassMethod, "METHOD_END")
            End Try

        End Function

        ''' <summary>
        ''' [現金預金]仕訳辞令情報テーブルの取得[04]を行います。
        ''' </summary>
        ''' <param name="inParam">DB操作用の入力パラメタ</param>
        ''' <returns>DB操作用の出力パラメタ</returns>
        Public Function SelectT003swkjr04List(inParam As T003swkjrDLayer_SelectT003swkjr04ListIn) As T003swkjrDLayer_SelectT003swkjr04ListOut

            Dim nameSpaceClassMethod As String = MethodBase.GetCurrentMethod().Name

            Dim outParam As New T003swkjrDLayer_SelectT003swkjr04ListOut

            Try
                _logger.WriteInfoLog(nameSpaceClassMethod, "METHOD_START")

                Dim bdc = New BRADataContext(DBConnection.GetConnection())

                ' Filters on Swk_kbn alone, so it returns every Fkg_kbn value for that Swk_kbn.
                Dim resultData As List(Of T003_swkjr) = (From swkjr In bdc.T003_swkjr
                                                        Where (swkjr.Swk_kbn = inParam.Swk_kbn)
                                                        Order By swkjr.Swkjr_no, swkjr.Swkjr_sub_no
                                                        Select swkjr).ToList()

                outParam.T003_swkjrlist = resultData

                Return outParam

            Catch ex As Exception
                _logger.WriteErrorLog(nameSpaceClassMethod, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(nameSpaceClassMethod, "METHOD_END")
            End Try

        End Function

        ''' <summary>
        ''' [現金預金]仕訳辞令情報テーブルの取得[05]を行います。
        ''' </summary>
        ''' <param name="inParam">DB操作用の入力パラメタ</param>
        ''' <returns>DB操作用の出力パラメタ</returns>
        Public Function SelectT003swkjr05List(inParam As T003swkjrDLayer_SelectT003swkjr05ListIn) As T003swkjrDLayer_SelectT003swkjr05ListOut

            Dim nameSpaceClassMethod As String = MethodBase.GetCurrentMethod().Name

            Dim outParam As New T003swkjrDLayer_SelectT003swkjr05ListOut

            Try
                _logger.WriteInfoLog(nameSpaceClassMethod, "METHOD_START")

                Dim bdc = New BRADataContext(DBConnection.GetConnection())

                ' The VB Like operator with a trailing "*" makes a prefix match. A Kwd_mei of "AB"
                ' matches "ABC" and "AB" but not "XAB". Wildcard characters in the input also act
                ' as wildcards.
                Dim resultData As List(Of T003_swkjr) = (From swkjr In bdc.T003_swkjr
                                            Where swkjr.Kwd_mei Like inParam.Kwd_mei + "*"
                                            Order By swkjr.Swkjr_no, swkjr.Swkjr_sub_no
                                            Select swkjr).ToList()

                outParam.T003_swkjrlist = resultData

                Return outParam

            Catch ex As Exception
                _logger.WriteErrorLog(nameSpaceClassMethod, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(nameSpaceClassMethod, "METHOD_END")
            End Try

        End Function

        ''' <summary>
        ''' [現金預金]仕訳辞令情報テーブルの取得[06]を行います。
        ''' </summary>
        ''' <param name="inParam">DB操作用の入力パラメタ</param>
        ''' <returns>DB操作用の出力パラメタ</returns>
        Public Function SelectT003swkjr06List(inParam As T003swkjrDLayer_SelectT003swkjr06ListIn) As T003swkjrDLayer_SelectT003swkjr06ListOut

            Dim nameSpaceClassMethod As String = MethodBase.GetCurrentMethod().Name

            Dim outParam As New T003swkjrDLayer_SelectT003swkjr06ListOut

            Try
                _logger.WriteInfoLog(nameSpaceClassMethod, "METHOD_START")

                Dim bdc = New BRADataContext(DBConnection.GetConnection())

                ' Returns all sub-rows of one Swkjr_no within one Swk_kbn, ordered by Swkjr_sub_no
                ' only.
                Dim resultData As List(Of T003_swkjr) = (From swkjr In bdc.T003_swkjr
                                                        Where (swkjr.Swkjr_no = inParam.Swkjr_no) AndAlso (swkjr.Swk_kbn = inParam.Swk_kbn)
                                                        Order By swkjr.Swkjr_sub_no
                                                        Select swkjr).ToList()

                outParam.T003_swkjrlist = resultData

                Return outParam

            Catch ex As Exception
                _logger.WriteErrorLog(nameSpaceClassMethod, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(nameSpaceClassMethod, "METHOD_END")
            End Try

        End Function

        ''' <summary>
        ''' A caller-supplied test for one T003_swkjr row, used by the SelectT003swkjr overload that
        ''' filters in memory.
        ''' </summary>
        Public Delegate Function IsMatchedShiwakejirei(ByVal shiwakejirei As T003_swkjr) As Boolean

        ''' <summary>
        ''' [現金預金]仕訳辞令（明細単位）の検索を行います.
        ''' </summary>
        ''' <param name="condition">検索する仕訳データの条件</param>
        ''' <returns>検索にマッチした仕訳データの配列</returns>
        Public Function SelectT003swkjr(condition As IsMatchedShiwakejirei) As List(Of T003_swkjr)

            Dim nameSpaceClassMethod As String = MethodBase.GetCurrentMethod().Name

            Try
                ' Disposed by Using, so the list must be fully built before the block ends.
                Using bdc = New BRADataContext(DBConnection.GetConnection)
                    ' Typing this as IEnumerable rather than IQueryable makes the following Where
                    ' run in memory. This lets an arbitrary delegate be used, but the whole table
                    ' is read first.
                    Dim allData As IEnumerable(Of T003_swkjr) = From swkjr In bdc.T003_swkjr
                                                                Select swkjr
                    ' ToList forces enumeration while the context is still open. Returning a lazy
                    ' query would fail once Using disposes the context. Results are ordered only
                    ' by Swkjr_sub_no.
                    Return (From swkjr In allData
                                Where condition(swkjr)
                                Order By swkjr.Swkjr_sub_no
                                Select swkjr).ToList()
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(nameSpaceClassMethod, ex, "ZZM499E")
                ' Unlike the other methods, this one passes the original exception into
                ' BRASystemException as well as the code.
                Throw New BRASystemException("ZZM499E", ex)
            Finally
                _logger.WriteInfoLog(nameSpaceClassMethod, "METHOD_END")
            End Try

        End Function

        ''' <summary>
        ''' [現金預金]仕訳辞令情報テーブルの取得を行います。
        ''' </summary>
        ''' <param name="inParam">DB操作用の入力パラメタ</param>
        ''' <returns>DB操作用の出力パラメタ</returns>
        Public Function SelectT003swkjr(inParam As T003swkjrDLayer_SelectT003swkjrIn) As T003swkjrDLayer_SelectT003swkjrOut

            Dim nameSpaceClassMethod As String = MethodBase.GetCurrentMethod().Name

            Dim outParam As New T003swkjrDLayer_SelectT003swkjrOut

            Try
                _logger.WriteInfoLog(nameSpaceClassMethod, "METHOD_START")

                Dim bdc = New BRADataContext(DBConnection.GetConnection())

                ' Looks up one row by Swk_kbn, Swkjr_no and Swkjr_sub_no. SingleOrDefault gives
                ' Nothing when no row matches and throws when more than one does, which surfaces
                ' as BRASystemException.
                Dim resultData As T003_swkjr = (From swkjr In bdc.T003_swkjr
                                            Where (swkjr.Swk_kbn = inParam.Swk_kbn) AndAlso (swkjr.Swkjr_sub_no = inParam.Swkjr_sub_no) AndAlso (swkjr.Swkjr_no = inParam.Swkjr_no)
                                            Select swkjr).SingleOrDefault()

                outParam.T003_swkjr = resultData

                Return outParam

            Catch ex As Exception
                _logger.WriteErrorLog(nameSpaceClassMethod, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(nameSpaceClassMethod, "METHOD_END")
            End Try

        End Function

        ''' <summary>
        ''' [現金預金]仕訳辞令情報テーブルの削除[03]を行います。
        ''' </summary>
        ''' <param name="inParam">DB操作用の入力パラメタ</param>
        Public Sub DeleteT003swkjr03(inParam As T003swkjrDLayer_DeleteT003swkjr03In)

            Dim nameSpaceClassMethod As String = MethodBase.GetCurrentMethod().Name

            Try

                _logger.WriteInfoLog(nameSpaceClassMethod, "METHOD_START")

                Using bdc = New BRADataContext(_dbTransaction.Connection)

                    bdc.Transaction = _dbTransaction
                    Using writer = New OutputWriter

                        bdc.Log = writer

                        ' Deletes every row of the given Swk_kbn, whatever its Swkjr_no or
                        ' Fkg_kbn. Rows are loaded and then deleted one by one, as in the other
                        ' delete methods.
                        bdc.T003_swkjr.DeleteAllOnSubmit((From q In bdc.T003_swkjr
                                                          Where q.Swk_kbn.Equals(inParam.Swk_kbn)
                                                          Select q).ToList())

                        bdc.SubmitChanges()

                        _logger.WriteOperaLog(nameSpaceClassMethod, writer.GetLog, _formId)

                    End Using

                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(nameSpaceClassMethod, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(nameSpaceClassMethod, "METHOD_END")
            End Try

        End Sub

        ''' <summary>
        ''' [現金預金]仕訳辞令情報テーブルの追加を行います。
        ''' </summary>
        ''' <param name="inParam">DB操作用の入力パラメタ</param>
        Public Sub InsertT003swkjr(inParam As T003swkjrDLayer_InsertT003swkjrIn)

            Dim nameSpaceClassMethod As String = MethodBase.GetCurrentMethod().Name

            Try

                _logger.WriteInfoLog(nameSpaceClassMethod, "METHOD_START")

                Using bdc = New BRADataContext(_dbTransaction.Connection)

                ' Enlists the insert in the caller's transaction, as the delete methods do.
                bdc.Transaction = _dbTransaction
                Using writer = New OutputWriter

                    bdc.Log = writer

                    ' The caller's entity object is attached to this short-lived context. One
                    ' INSERT is sent at SubmitChanges, and a key clash fails there as
                    ' BRASystemException.
                    bdc.T003_swkjr.InsertOnSubmit(inParam.T003_swkjr)

                    bdc.SubmitChanges()

                    _logger.WriteOperaLog(nameSpaceClassMethod, writer.GetLog, _formId)

                End Using

                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(nameSpaceClassMethod, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(nameSpaceClassMethod, "METHOD_END")
            End Try

        End Sub

        ''' <summary>
        ''' [現金預金]仕訳辞令情報テーブルの更新を行います。
        ''' </summary>
        ''' <param name="inParam">DB操作用の入力パラメタ</param>
        Public Sub UpdateT003swkjr(inParam As T003swkjrDLayer_UpdateT003swkjrIn)

            Dim nameSpaceClassMethod As String = MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(nameSpaceClassMethod, "METHOD_START")

                Using bdc = New BRADataContext(_dbTransaction.Connection)

                    bdc.Transaction = _dbTransaction
                    Using writer = New OutputWriter

                        bdc.Log = writer

                        ' The row is found by the same three key columns as SelectT003swkjr. If
                        ' none matches, SingleOrDefault returns Nothing, the first assignment
                        ' below throws, and the Catch reports "ZZM499E".
                        Dim upS003swkjr = (From q In bdc.T003_swkjr
                                       Where (q.Swk_kbn = inParam.T003_swkjr.Swk_kbn) AndAlso (q.Swkjr_sub_no = inParam.T003_swkjr.Swkjr_sub_no) AndAlso (q.Swkjr_no = inParam.T003_swkjr.Swkjr_no)
                                       Select q).SingleOrDefault()

                        ' Twelve non-key columns are copied from the input. Swk_kbn, Swkjr_no and
                        ' Swkjr_sub_no are never changed, because they locate the row.
                        upS003swkjr.Kwd_mei = inParam.T003_swkjr.Kwd_mei
                        upS003swkjr.Krkt_z_kbn = inParam.T003_swkjr.Krkt_z_kbn
                        upS003swkjr.Krkt_kmk_cd = inParam.T003_swkjr.Krkt_kmk_cd
                        upS003swkjr.Krkt_hj_kmk_cd = inParam.T003_swkjr.Krkt_hj_kmk_cd
                        upS003swkjr.Tky_mei = inParam.T003_swkjr.Tky_mei
                        upS003swkjr.Kskt_kmk_cd = inParam.T003_swkjr.Kskt_kmk_cd
                        upS003swkjr.Kskt_hj_kmk_cd = inParam.T003_swkjr.Kskt_hj_kmk_cd
                        upS003swkjr.Kskt_z_kbn = inParam.T003_swkjr.Kskt_z_kbn
                        upS003swkjr.Fkg_kbn = inParam.T003_swkjr.Fkg_kbn
                        upS003swkjr.Swkjr_cnt = inParam.T003_swkjr.Swkjr_cnt
                        upS003swkjr.Sishksn_date = inParam.T003_swkjr.Sishksn_date
                        upS003swkjr.Sishksnusr_mei = inParam.T003_swkjr.Sishksnusr_mei

                        ' Change tracking compares the loaded row with the assigned values, so
                        ' only columns whose values changed appear in the UPDATE. If nothing
                        ' changed, no statement is sent.
                        bdc.SubmitChanges()

                        _logger.WriteOperaLog(nameSpaceClassMethod, writer.GetLog, _formId)

                    End Using

                End Using

            Catch ex As Exception
                ' Any failure here, including a missing row, reaches the caller only as the code
                ' "ZZM499E"; the caller's transaction is left for the caller to roll back.
                _logger.WriteErrorLog(nameSpaceClassMethod, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(nameSpaceClassMethod, "METHOD_END")
            End Try

        End Sub
    End Class

End Namespace
