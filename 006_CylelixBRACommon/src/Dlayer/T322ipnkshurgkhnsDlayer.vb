' Reads, inserts and deletes T322_ipnkshurgkhns rows through a BRADataContext built for each call.
' The read opens its own context on DBConnection.GetConnection, while the writes run on the
' connection of the transaction given to the constructor. No method here commits or rolls back, so
' the caller owns the transaction and decides whether the writes persist. Each write captures the
' SQL the context emits and records it with the form ID as an operation log. Every method logs
' start and end and turns any failure into a BRASystemException with code ZZM499E.
Imports Cylelix.BRA.Common.Common

Namespace Dlayer
    ''' <summary>
    ''' T322_ipnkshurgkhnsを操作するDB操作を実装します。
    ''' </summary>
    Public Class T322ipnkshurgkhnsDlayer

        Private _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

        Private _formId As String = ""
        ''' <summary>
        ''' Writes need this to be non-Nothing, because they read its Connection. The select never
        ''' uses it.
        ''' </summary>
        Private _dbTransaction As System.Data.SQLite.SQLiteTransaction

        ''' <summary>
        ''' The form ID is used only to tag the operation logs written after each change.
        ''' </summary>
        Sub New(formId As String, sqliteTransaction As System.Data.SQLite.SQLiteTransaction)
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' T322_ipnkshurgkhnsテーブルを条件で抽出し、Ksnhysyk_kbn、Idx_cd順にソートして取得します。
        ''' </summary>
        Public Function SelectT322ipnkshurgkhns01List(inParam As Bean.T322ipnkshurgkhnsDlayer_SelectT322ipnkshurgkhns01ListIn) As Bean.T322ipnkshurgkhnsDlayer_SelectT322ipnkshurgkhns01ListOut

            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Dim outParam As Bean.T322ipnkshurgkhnsDlayer_SelectT322ipnkshurgkhns01ListOut = New Bean.T322ipnkshurgkhnsDlayer_SelectT322ipnkshurgkhns01ListOut

            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                ' This context does not join _dbTransaction, so rows written through this class
                ' are not necessarily visible here.
                Dim db As New BRADataContext(DBConnection.GetConnection)

                ' Rows must match both keys. Rows with (Ksnhysyk_kbn, Idx_cd) of (2,1), (1,3) and
                ' (1,2) come back as (1,2), (1,3), (2,1).
                Dim result = (From ipnkshurgkhns In db.T322_ipnkshurgkhns
                              Where ipnkshurgkhns.Kaik_nen_date = inParam.Kaik_nen_date AndAlso
                                    ipnkshurgkhns.Jgynusi_mei = inParam.Jgynusi_mei
                              Order By ipnkshurgkhns.Ksnhysyk_kbn, ipnkshurgkhns.Idx_cd
                              Select ipnkshurgkhns).ToList

                ' When nothing matches, the list is empty rather than Nothing.
                outParam.T322_ipnkshurgkhnslist = result

                Return outParam

            Catch ex As Exception
                ' The original exception goes only to the error log. Callers receive just the
                ' code, with no inner exception.
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' Runs on success and on failure, so every START entry has a matching END.
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
            End Try

        End Function

        ''' <summary>
        ''' T322_ipnkshurgkhnsテーブルにデータを登録します
        ''' </summary>
        ''' <param name="inParam">T322_ipnkshurgkhnsテーブルの項目</param>
        Public Sub InsertT322ipnkshurgkhns(ByVal inParam As Bean.T322ipnkshurgkhnsDlayer_InsertT322ipnkshurgkhnsIn)

            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                Dim conn = _dbTransaction.Connection
                Dim db = New BRADataContext(conn)
                ' Without this assignment, SubmitChanges would not run inside the caller's
                ' transaction.
                db.Transaction = _dbTransaction

                Using op As New OutputWriter
                    ' The context writes the SQL it generates into op, and op.GetLog later hands
                    ' it to the operation log.
                    db.Log = op

                    db.T322_ipnkshurgkhns.InsertOnSubmit(inParam.T322_ipnkshurgkhns)
                    ' The row is sent here. A key clash or constraint error raises, and the catch
                    ' below turns it into ZZM499E.
                    db.SubmitChanges()

                    '操作ログ出力
                    _logger.WriteOperaLog(METHOD_NAME, op.GetLog, _formId)
                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)

            End Try
        End Sub

        ''' <summary>
        ''' T322_ipnkshurgkhnsテーブルから条件に一致するデータを削除します。
        ''' </summary>
        Public Sub DeleteT322ipnkshurgkhns01(ByVal inParam As Bean.T322ipnkshurgkhnsDlayer_DeleteT322ipnkshurgkhns01In)

            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                Dim conn = _dbTransaction.Connection
                Dim db = New BRADataContext(conn)
                db.Transaction = _dbTransaction

                Using op As New OutputWriter

                    db.Log = op

                    ' Matching rows are first loaded into a list, then each is marked for
                    ' deletion. When nothing matches, SubmitChanges sends no delete.
                    db.T322_ipnkshurgkhns.DeleteAllOnSubmit((From q In db.T322_ipnkshurgkhns
                                                             Where q.Kaik_nen_date = inParam.Kaik_nen_date AndAlso
                                                                   q.Jgynusi_mei = inParam.Jgynusi_mei
                                                             Select q).ToList)

                    db.SubmitChanges()

                    '操作ログ出力
                    _logger.WriteOperaLog(METHOD_NAME, op.GetLog, _formId)
                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' T322_ipnkshurgkhnsテーブル削除
        ''' </summary>
        Public Sub DeleteT322ipnkshurgkhns1()

            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                Dim conn = _dbTransaction.Connection
                Dim db = New BRADataContext(conn)
                db.Transaction = _dbTransaction

                Using op As New OutputWriter

                    db.Log = op

                    ' With no filter, every row in the table is loaded and marked, so the cost
                    ' grows with the table size.
                    db.T322_ipnkshurgkhns.DeleteAllOnSubmit((From q In db.T322_ipnkshurgkhns
                                                             Select q).ToList)

                    ' The deletes become permanent only if the caller commits the transaction.
                    db.SubmitChanges()

                    '操作ログ出力
                    _logger.WriteOperaLog(METHOD_NAME, op.GetLog, _formId)
                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

    End Class

End Namespace
