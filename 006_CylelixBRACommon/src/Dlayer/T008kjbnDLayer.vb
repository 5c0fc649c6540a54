' Reads and writes the T008_kjbn table through a BRADataContext built with LINQ. The two Select
' methods open their own connection with DBConnection.GetConnection. The insert, update and delete
' methods attach to the SQLiteTransaction given to the constructor, so the caller decides when to
' commit or roll back. Every method writes start and end info logs, and turns any failure into
' BRASystemException with code ZZM499E. Each write method also records the SQL the context
' generates in an operation log tagged with the form id.
Imports Cylelix.BRA.Common.Common
Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer

    ''' <summary>
    ''' One instance can serve several write calls on the same transaction, so a full delete
    ''' followed by inserts succeeds or fails as one unit when the caller commits once.
    ''' </summary>
    Public Class T008kjbnDLayer

        ''' <summary>BRALoggerのインスタンスを宣言</summary>
        Private _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

        ''' <summary>画面制御の排他制御用にprivateで宣言</summary>
        Private _formId As String = ""

        ''' <summary>トランザクション用のオブジェクトを宣言</summary>
        Private _dbTransaction As SQLiteTransaction

        ''' <summary>コンストラクタ</summary>
        ''' <param name="formId">FORM_ID</param>
        ''' <param name="sqliteTransaction">SQLITE_TRANSACTION</param>
        Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLiteTransaction)
            ' Only the write methods use the form id, passing it to WriteOperaLog; the Select
            ' methods never read it.
            _formId = formId
            ' The transaction is stored, not opened here. Write methods read its Connection, so it
            ' must be non-null and still open for as long as they are called.
            _dbTransaction = sqliteTransaction
        End Sub

#Region "T008kjbn01ListShow"

        ''' <summary>T008kjbnテーブルの共同科目１の処理制御区分＝０の全件情報取得 並び順：上段共同JAN№</summary>
        ''' <param name="inParam">SelectT008kjbn01ListIn引数モデル</param>
        ''' <returns>SelectT008kjbn01ListOut返却モデル</returns>
        Public Function SelectT008kjbn01List(ByVal inParam As T008kjbnDLayer_SelectT008kjbn01ListIn) As T008kjbnDLayer_SelectT008kjbn01ListOut
            ' This is assigned only on the success path. The Catch always throws, so Return is
            ' reached only after the assignment.
            Dim outParam As T008kjbnDLayer_SelectT008kjbn01ListOut
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim result As New T008kjbnDLayer_SelectT008kjbn01ListOut
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' The read does not join _dbTransaction and sets no DB.Log, so it leaves no
                ' operation log.
                Dim DB As New BRADataContext(DBConnection.GetConnection)

                ' ToList runs the query here, inside the Try, so database errors become ZZM499E. A
                ' code with no matching rows gives an empty list, not Nothing, sorted ascending on
                ' Kjanbknr_no.
                Dim kjbnResultList As List(Of T008_kjbn) = (From kjbn In DB.T008_kjbn
                                      Where kjbn.Kmk_cd = inParam.Kmk_cd
                                      Order By kjbn.Kjanbknr_no
                                      Select kjbn).ToList()

                '取得結果をセット
                result.T008_kjbnlist = kjbnResultList

                outParam = result
            Catch ex As Exception
                ' The original exception goes only to the error log; the caller receives just the
                ' message code.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' METHOD_END is logged on success and on failure alike, because Finally runs
                ' before the rethrown exception leaves.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

            Return outParam
        End Function

        ''' <summary>T008kjbnテーブルの更新処理</summary>
        ''' <param name="inParam">UpdateT008kjbnIn引数モデル</param>
        Public Sub UpdateT008kjbn(ByVal inParam As T008kjbnDLayer_UpdateT008kjbnIn)
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' The context reuses the caller's connection and is handed the transaction.
                ' SubmitChanges then runs inside that transaction and does not commit it.
                Dim DB As New BRADataContext(_dbTransaction.Connection)
                DB.Transaction = _dbTransaction
                ' The writer collects the SQL text the context emits while it is assigned to
                ' DB.Log. It is disposed at End Using, after its contents are logged.
                Using writer As New OutputWriter()
                    DB.Log = writer

                    ' The row is located by Kjanbknr_no. SingleOrDefault throws if more than one
                    ' row matches. If none matches, the assignments below fail, and that also
                    ' surfaces as ZZM499E.
                    Dim updateT008kjbnResult As T008_kjbn = (From q In DB.T008_kjbn
                                Where q.Kjanbknr_no = inParam.T008_kjbn.Kjanbknr_no
                                Select q).SingleOrDefault()

                    ' Nine columns are copied from the input. Kjanbknr_no stays as it is, because
                    ' it only locates the row.
                    updateT008kjbnResult.Kmk_cd = inParam.T008_kjbn.Kmk_cd
                    updateT008kjbnResult.Hj_kmk_cd = inParam.T008_kjbn.Hj_kmk_cd
                    updateT008kjbnResult.Kjbn_ps_su = inParam.T008_kjbn.Kjbn_ps_su
                    updateT008kjbnResult.Kjbn_bs__su = inParam.T008_kjbn.Kjbn_bs__su
                    updateT008kjbnResult.Kjbn_bb_su = inParam.T008_kjbn.Kjbn_bb_su
                    updateT008kjbnResult.Anbn_kbn = inParam.T008_kjbn.Anbn_kbn
                    updateT008kjbnResult.Swk_kjbn_flg = inParam.T008_kjbn.Swk_kjbn_flg
                    updateT008kjbnResult.Sishksn_date = inParam.T008_kjbn.Sishksn_date
                    updateT008kjbnResult.Sishksnusr_mei = inParam.T008_kjbn.Sishksnusr_mei

                    ' The context tracks which properties changed, so only an actual change
                    ' produces an UPDATE statement.
                    DB.SubmitChanges()

                    ' GetLog is read after SubmitChanges so that the log holds the statements just
                    ' executed.
                    _logger.WriteOperaLog(methodName, writer.GetLog, _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Sub
#End Region

#Region "T008kjbn02ListShow"

        ''' <summary>T008kjbnテーブルの行削除処理</summary>
        ''' <param name="inParam">DeleteT008kjbn01In引数モデル</param>
        Public Sub DeleteT008kjbn01(ByVal inParam As T008kjbnDLayer_DeleteT008kjbn01In)
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim DB As New BRADataContext(_dbTransaction.Connection)
                DB.Transaction = _dbTransaction
                Using writer As New OutputWriter()
                    DB.Log = writer

                    ' Matching rows are loaded with ToList and then each is marked for deletion.
                    ' SubmitChanges issues one DELETE per row. A Kmk_cd with no rows deletes
                    ' nothing and raises no error.
                    DB.T008_kjbn.DeleteAllOnSubmit((From q In DB.T008_kjbn
                                Where q.Kmk_cd.Equals(inParam.Kmk_cd)
                                Select q).ToList())

                    DB.SubmitChanges()

                    _logger.WriteOperaLog(methodName, writer.GetLog, _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>T008kjbnテーブルの分類コードについて行指定の場合の行削除処理</summary>
        ''' <param name="inParam">DeleteT008kjbn02In引数モデル</param>
        Public Sub DeleteT008kjbn02(ByVal inParam As T008kjbnDLayer_DeleteT008kjbn02In)
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim DB As New BRADataContext(_dbTransaction.Connection)
                DB.Transaction = _dbTransaction
                Using writer As New OutputWriter()
                    DB.Log = writer

                    ' Both Kmk_cd and Hj_kmk_cd must match. That removes a subset of what
                    ' DeleteT008kjbn01 would remove for the same Kmk_cd.
                    DB.T008_kjbn.DeleteAllOnSubmit((From q In DB.T008_kjbn
                                Where q.Kmk_cd.Equals(inParam.Kmk_cd) AndAlso q.Hj_kmk_cd.Equals(inParam.Hj_kmk_cd)
                                Select q).ToList())

                    DB.SubmitChanges()

                    _logger.WriteOperaLog(methodName, writer.GetLog, _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Sub

        ''' <summary>T008kjbnテーブルの共同科目１一覧/共同科目２一覧の全件情報取得 並び順：上段共同JAN№</summary>
        ''' <returns>SelectT008kjbn02ListOut返却モデル</returns>
        Public Function SelectT008kjbn02List() As T008kjbnDLayer_SelectT008kjbn02ListOut
            Dim outParam As T008kjbnDLayer_SelectT008kjbn02ListOut
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim result As New T008kjbnDLayer_SelectT008kjbn02ListOut

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim DB As New BRADataContext(DBConnection.GetConnection)

                ' There is no filter, so the whole table is loaded into memory in Kjanbknr_no
                ' order.
                Dim kjbnResultList As List(Of T008_kjbn) = (From kjbn In DB.T008_kjbn
                                      Order By kjbn.Kjanbknr_no
                                      Select kjbn).ToList()

                '取得結果をセット
                result.T008_kjbnlist = kjbnResultList

                outParam = result

            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

            Return outParam
        End Function

#End Region

#Region "KjbnMainteShow"

        ''' <summary>T008kjbnテーブルの全件更新前の行挿入処理</summary>
        ''' <param name="inParam">InsertT008kjbnIn引数モデル</param>
        Public Sub InsertT008kjbn(ByVal inParam As T008kjbnDLayer_InsertT008kjbnIn)
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim DB As New BRADataContext(_dbTransaction.Connection)
                DB.Transaction = _dbTransaction
                Using writer As New OutputWriter()
                    DB.Log = writer

                    ' The given entity is inserted with its current property values. A database
                    ' rejection, such as a constraint violation, is raised at SubmitChanges and
                    ' returned as ZZM499E.
                    DB.T008_kjbn.InsertOnSubmit(inParam.T008_kjbn)

                    DB.SubmitChanges()

                    _logger.WriteOperaLog(methodName, writer.GetLog, _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Sub

        ''' <summary>T008kjbnテーブルの全件削除処理</summary>
        Public Sub DeleteT008kjbn1()
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim DB As New BRADataContext(_dbTransaction.Connection)
                DB.Transaction = _dbTransaction
                Using writer As New OutputWriter()
                    DB.Log = writer

                    ' Every row is loaded and marked for deletion, then removed by per-row
                    ' DELETEs. Per the summary this runs before rows are inserted again, and
                    ' sharing _dbTransaction keeps both steps in one unit.
                    DB.T008_kjbn.DeleteAllOnSubmit((From q In DB.T008_kjbn).ToList())

                    DB.SubmitChanges()

                    _logger.WriteOperaLog(methodName, writer.GetLog, _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Sub

        ''' <summary>T008kjbnテーブルの火申発送フラグを一括1更新処理</summary>
        ''' <param name="inParam">UpdateT008kjbn01In引数モデル</param>
        Public Sub UpdateT008kjbn01(ByVal inParam As T008kjbnDLayer_UpdateT008kjbn01In)
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                Dim DB As New BRADataContext(_dbTransaction.Connection)
                DB.Transaction = _dbTransaction
                Using writer As New OutputWriter()
                    DB.Log = writer

                    ' All rows are loaded into memory, because the same three values are written
                    ' to every row, not just to a filtered set.
                    Dim T008_kjbnList As List(Of T008_kjbn) = (From q In DB.T008_kjbn).ToList()
                    ' With 3 rows the index runs 0 to 2. With an empty table the range is 0 To -1,
                    ' so the body never runs and SubmitChanges has nothing to send.
                    For index As Integer = 0 To T008_kjbnList.Count - 1
                        T008_kjbnList.ElementAt(index).Swk_kjbn_flg = inParam.Swk_kjbn_flg
                        T008_kjbnList.ElementAt(index).Sishksn_date = inParam.Sishksn_date
                        T008_kjbnList.ElementAt(index).Sishksnusr_mei = inParam.Sishksnusr_mei
                    Next
                    ' One SubmitChanges sends the UPDATE for every changed row, all inside the
                    ' caller's transaction.
                    DB.SubmitChanges()

                    _logger.WriteOperaLog(methodName, writer.GetLog, _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Sub
#End Region

    End Class
End Namespace
