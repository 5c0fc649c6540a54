' Provides data access for the T315_ipnkshurgar table: one query by Kaik_nen_date and Jgynusi_mei,
' one insert, a delete filtered the same way, and a delete of every row. The constructor stores a
' form id and a SQLite transaction. The write methods bind a new BRADataContext to that
' transaction's connection, while the query opens its own context on DBConnection.GetConnection.
' Every method logs METHOD_START and METHOD_END, and turns any exception into BRASystemException
' with code ZZM499E after writing it to the error log.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer

    Public Class T315ipnkshurgarDlayer

        'ロガー
        Private _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

        ''' <summary>
        ''' Passed to WriteOperaLog so each write's SQL is recorded against the calling form.
        ''' </summary>
        Private _formId As String = ""

        ''' <summary>
        ''' Must be set before any write method runs, because each one reads its Connection; if it
        ''' is Nothing, the failure surfaces as ZZM499E.
        ''' </summary>
        Private _dbTransaction As System.Data.SQLite.SQLiteTransaction

        'コンストラクタ
        Public Sub New(formId As String, sqliteTransaction As System.Data.SQLite.SQLiteTransaction)
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' SelectT315ipnkshurgar01List
        ''' 年度と経理名でT315_ipnkshurgarをselectする
        ''' </summary>
        ''' <returns>引数Bean</returns>
        Public Function SelectT315ipnkshurgar01List(inParam As T315ipnkshurgarDlayer_SelectT315ipnkshurgar01ListIn) _
            As T315ipnkshurgarDlayer_SelectT315ipnkshurgar01ListOut
            ' The method name is the key for every log line written during this call.
            Dim x As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim outParam As T315ipnkshurgarDlayer_SelectT315ipnkshurgar01ListOut = New T315ipnkshurgarDlayer_SelectT315ipnkshurgar01ListOut

            Try
                _logger.WriteInfoLog(x, "METHOD_START", Nothing, Nothing)

                Dim db = New BRADataContext(DBConnection.GetConnection).T315_ipnkshurgar
                ' Results are sorted by Gysh_kbn, then Hnsh_kmk_kbn, so rows keyed (2,1), (1,3),
                ' (1,2) come back as (1,2), (1,3), (2,1); no match gives an empty list.
                Dim list = (From ipnkshurgar In db
                            Where ipnkshurgar.Kaik_nen_date = inParam.Kaik_nen_date _
                                    AndAlso ipnkshurgar.Jgynusi_mei = inParam.Jgynusi_mei
                            Order By ipnkshurgar.Gysh_kbn, ipnkshurgar.Hnsh_kmk_kbn
                            Select ipnkshurgar).ToList
                outParam.T315_ipnkshurgarlist = list

                Return outParam

            Catch ex As Exception
                _logger.WriteErrorLog(x, ex, "ZZM499E", Nothing)

                ' Only the message code reaches the caller; the original exception is kept only in
                ' the error log.
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' Finally runs after both Return and the rethrow, so METHOD_END is logged on
                ' success and on failure.
                _logger.WriteInfoLog(x, "METHOD_END", Nothing, Nothing)
            End Try
        End Function


        ''' <summary>
        ''' InsertT315ipnkshurgar
        ''' T315_ipnkshurgarをinsertする
        ''' </summary>
        Public Sub InsertT315ipnkshurgar(inParam As T315ipnkshurgarDlayer_InsertT315ipnkshurgarIn)
            Dim x As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(x, "METHOD_START", Nothing, Nothing)

                Dim db As BRADataContext = New BRADataContext(_dbTransaction.Connection)
                ' Attaching the shared transaction makes SubmitChanges run inside the caller's
                ' unit of work, which the caller commits or rolls back.
                db.Transaction = _dbTransaction
                Using outputWriter As OutputWriter = New OutputWriter()
                    ' The context writes each generated SQL statement to this writer, whose text
                    ' becomes the operation log.
                    db.Log = outputWriter

                    db.T315_ipnkshurgar.InsertOnSubmit(inParam.T315_ipnkshurgar)
                    ' A constraint failure, such as a duplicate key, throws here, which skips the
                    ' operation log and ends as ZZM499E.
                    db.SubmitChanges()

                    '操作ログ出力
                    _logger.WriteOperaLog(x, outputWriter.GetLog(), _formId)
                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(x, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(x, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' DeleteT315ipnkshurgar01
        ''' 年度と経理名でT315_ipnkshurgarをdeleteする
        ''' </summary>
        Public Sub DeleteT315ipnkshurgar01(inParam As T315ipnkshurgarDlayer_DeleteT315ipnkshurgar01In)
            Dim x As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(x, "METHOD_START", Nothing, Nothing)

                Dim db As BRADataContext = New BRADataContext(_dbTransaction.Connection)
                db.Transaction = _dbTransaction
                Using outputWriter As OutputWriter = New OutputWriter()
                    db.Log = outputWriter

                    ' Matching rows are loaded first and then each is queued for deletion; with no
                    ' match, SubmitChanges has nothing to send and the call still succeeds.
                    db.T315_ipnkshurgar.DeleteAllOnSubmit((From q In db.T315_ipnkshurgar
                                                           Where q.Kaik_nen_date = inParam.Kaik_nen_date _
                                                               AndAlso q.Jgynusi_mei = inParam.Jgynusi_mei
                                                           Select q
                                                          ).ToList)
                    db.SubmitChanges()

                    '操作ログ出力
                    _logger.WriteOperaLog(x, outputWriter.GetLog(), _formId)
                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(x, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(x, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' DeleteT315ipnkshurgar
        ''' T315_ipnkshurgarをdeleteする
        ''' </summary>
        Public Sub DeleteT315ipnkshurgar1()
            Dim x As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(x, "METHOD_START", Nothing, Nothing)

                Dim db As BRADataContext = New BRADataContext(_dbTransaction.Connection)
                db.Transaction = _dbTransaction
                Using outputWriter As OutputWriter = New OutputWriter()
                    db.Log = outputWriter

                    ' There is no filter here, so every row in the table is loaded and deleted
                    ' within the shared transaction.
                    db.T315_ipnkshurgar.DeleteAllOnSubmit((From q In db.T315_ipnkshurgar
                                                           Select q
                                                          ).ToList)
                    db.SubmitChanges()

                    '操作ログ出力
                    _logger.WriteOperaLog(x, outputWriter.GetLog(), _formId)
                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(x, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(x, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub
    End Class
End Namespace
