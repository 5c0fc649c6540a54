' Data access for the T318_ipnkshsirgar table through a LINQ BRADataContext on SQLite: one
' key-filtered read, one insert, a key-filtered delete and a delete of every row. The read opens
' its context on DBConnection.GetConnection(), while the writes run inside the SQLiteTransaction
' given to the constructor, so the caller owns commit and rollback. Each method logs start and
' end, and turns any exception into a BRASystemException with code ZZM499E after logging it. Each
' write captures its SQL through an OutputWriter and writes it to the operation log tagged with
' the form ID.
Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common.Bean
Imports System.Data.Linq.SqlClient
Imports Cylelix.BRA.Common.Common

Namespace Dlayer

    ''' <summary>
    ''' 事業所登録情報Dlayer
    ''' </summary>
    Public Class T318ipnkshsirgarDlayer

        'ロガー
        Private _logger As New Common.BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
        '画面ID
        Private _formId As String = ""
        '排他制御のトランザクション
        Private _dbTransaction As SQLiteTransaction

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="formId">画面ID</param>
        ''' <param name="sqliteTransaction">DBトランザクション</param>
        Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLiteTransaction)
            ' The form ID only tags the operation-log entries, and the write methods read the
            ' connection from this transaction, so it must not be Nothing before they are called.
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' 組織単位従業員情報の取得処理
        ''' </summary>
        ''' <param name="inParam">入力パラメータクラス</param>
        ''' <returns>出力パラメータクラス</returns>
        Public Function SelectT318ipnkshsirgar01List(ByVal inParam As T318ipnkshsirgarDlayer_SelectT318ipnkshsirgar01ListIn) _
        As T318ipnkshsirgarDlayer_SelectT318ipnkshsirgar01ListOut

            ' The name comes from reflection, so the start, end and error log lines match the
            ' method without a hard-coded string.
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Dim outParam As New T318ipnkshsirgarDlayer_SelectT318ipnkshsirgar01ListOut()

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' Rows must match both Kaik_nen_date and Jgynusi_mei and come back ordered by
                ' Gysh_kbn, then Hnsh_kmk_kbn; with no match the list is empty, not Nothing.
                Dim list = (New BRADataContext(DBConnection.GetConnection())).T318_ipnkshsirgar _
                           .Where(Function(ipnkshurgar) ipnkshurgar.Kaik_nen_date = inParam.Kaik_nen_date _
                                  AndAlso ipnkshurgar.Jgynusi_mei = inParam.Jgynusi_mei) _
                           .OrderBy(Function(ipnkshurgar) ipnkshurgar.Gysh_kbn) _
                           .ThenBy(Function(ipnkshurgar) ipnkshurgar.Hnsh_kmk_kbn) _
                           .Select(Function(ipnkshurgar) ipnkshurgar)
                ' ToList runs the query here, inside the Try, so database errors surface in this
                ' method and are wrapped.
                outParam.T318_ipnkshsirgarlist = list.ToList()

                Return outParam

            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                ' The original exception is logged only; callers receive just the ZZM499E code.
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' The Finally block logs METHOD_END on return and on error alike.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' 組織単位従業員情報の登録処理
        ''' </summary>
        ''' <param name="inParam">入力パラメータクラス</param>
        Public Sub InsertT318ipnkshsirgar(ByVal inParam As T318ipnkshsirgarDlayer_InsertT318ipnkshsirgarIn)

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' Binding to the transaction's connection and transaction makes this write part of
                ' the caller's unit of work; nothing here commits.
                Dim db As New BRADataContext(_dbTransaction.Connection)
                db.Transaction = _dbTransaction
                Using writer As New OutputWriter
                    ' The context writes its generated SQL into this writer so it can be logged
                    ' after the submit.
                    db.Log = writer

                    '組織単位従業員情報の登録処理
                    db.T318_ipnkshsirgar.InsertOnSubmit(inParam.T318_ipnkshsirgar)
                    ' A failing insert, such as a duplicate key, throws here and is wrapped as
                    ' ZZM499E.
                    db.SubmitChanges()

                    ' The operation log is written only after a successful submit, because an
                    ' exception skips this line.
                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' 組織単位従業員情報の削除処理
        ''' </summary>
        ''' <param name="inParam">入力パラメータクラス</param>
        Public Sub DeleteT318ipnkshsirgar01(ByVal inParam As T318ipnkshsirgarDlayer_DeleteT318ipnkshsirgar01In)
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(_dbTransaction.Connection)
                db.Transaction = _dbTransaction
                Using writer As New OutputWriter
                    db.Log = writer

                    '組織単位従業員情報の削除処理
                    db.T318_ipnkshsirgar.DeleteAllOnSubmit(db.T318_ipnkshsirgar.Where(Function(q) q.Kaik_nen_date = inParam.Kaik_nen_date _
                                                                 AndAlso q.Jgynusi_mei = inParam.Jgynusi_mei).ToList().Select(Function(q) q))
                    ' The matching rows were loaded into a list first, and each loaded row is
                    ' removed here; if none matched, nothing is deleted.
                    db.SubmitChanges()

                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' 制度導入初期登録の導入前入力の組織単位従業員の削除処理
        ''' </summary>
        Public Sub DeleteT318ipnkshsirgar1()
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(_dbTransaction.Connection)
                db.Transaction = _dbTransaction
                Using writer As New OutputWriter
                    db.Log = writer

                    '制度導入初期登録の導入前入力の組織単位従業員の削除処理
                    db.T318_ipnkshsirgar.DeleteAllOnSubmit(db.T318_ipnkshsirgar.Select(Function(q) q).ToList())
                    ' Every row of the table was queued for deletion with no filter, and the
                    ' removal only takes effect when the caller commits the transaction.
                    db.SubmitChanges()

                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub


    End Class

End Namespace
