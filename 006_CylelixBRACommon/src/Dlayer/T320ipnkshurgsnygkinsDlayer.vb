' Reads, inserts and deletes rows of the T320_ipnkshurgsnygkins table through a LINQ to SQL
' BRADataContext. The read opens its own connection from DBConnection.GetConnection, while the
' insert and both deletes run on the connection and transaction handed to the constructor, so the
' caller must commit or roll back. Each method logs a start and an end entry. Any exception is
' logged and replaced by BRASystemException with code ZZM499E. The write methods also record the
' SQL they generate as an operation log tagged with the screen ID.
Imports System.Reflection
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
    ''' <summary>
    ''' 審査集計結果インデックス作成_年データテーブルのデータレイヤークラス。
    ''' </summary>
    Public Class T320ipnkshurgsnygkinsDlayer

        ''' <summary>
        ''' The logger is named after this class, which is found by reflection, so every log line
        ''' from the class carries that name.
        ''' </summary>
        Private _logger As New BRALogger(MethodBase.GetCurrentMethod().DeclaringType.Name)

        ''' <summary>画面ID。</summary>
        Private _formId As String = ""

        ''' <summary>SQLiteトランザクション。</summary>
        Private _dbTransaction As SQLite.SQLiteTransaction

        ''' <summary>
        ''' コンストラクタ。
        ''' </summary>
        ''' <param name="formId">画面ID</param>
        ''' <param name="sqliteTransaction">SQLiteトランザクション</param>
        Public Sub New(formId As String, sqliteTransaction As SQLite.SQLiteTransaction)
            ' The screen ID is used only to tag the operation logs written after the inserts and
            ' deletes.
            _formId = formId
            ' The write methods use this transaction's Connection, so a Nothing transaction makes
            ' them fail with ZZM499E. The read does not use it.
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' T320_ipnkshurgsnygkinsの一覧情報を取得します。
        ''' </summary>
        ''' <param name="inParam">パラメータBean</param>
        ''' <returns>T320_ipnkshurgsnygkinsの一覧情報が格納されたBean</returns>
        Public Function SelectT320ipnkshurgsnygkins01List(inParam As T320ipnkshurgsnygkinsDlayer_SelectT320ipnkshurgsnygkins01ListIn) As T320ipnkshurgsnygkinsDlayer_SelectT320ipnkshurgsnygkins01ListOut
            Dim methodName As String = MethodBase.GetCurrentMethod().Name

            Dim outParam As New T320ipnkshurgsnygkinsDlayer_SelectT320ipnkshurgsnygkins01ListOut
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' 入力パラメータはチェック済みのためチェック処理は割愛

                Dim db = New BRADataContext(DBConnection.GetConnection())
                ' Both filter fields must match exactly. Rows are sorted by Ksnhysyk_kbn, then by
                ' Idx_cd. ToList runs the query at once, so the returned list is complete and the
                ' context is no longer needed. No match gives an empty list, not Nothing.
                Dim r = (From ipnkshurgsnygkins In db.T320_ipnkshurgsnygkins
                         Where ipnkshurgsnygkins.Kaik_nen_date = inParam.Kaik_nen_date _
                         AndAlso ipnkshurgsnygkins.Jgynusi_mei = inParam.Jgynusi_mei _
                         Order By ipnkshurgsnygkins.Ksnhysyk_kbn,
                                  ipnkshurgsnygkins.Idx_cd
                         Select ipnkshurgsnygkins).ToList
                outParam.T320_ipnkshurgsnygkinslist = r
                Return outParam
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                ' The new exception is built only from the code, and ex is not passed to it. The
                ' original cause therefore exists only in the error log written just before.
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' Finally runs after a normal return and after the rethrow, so each START has a
                ' matching END.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' T320_ipnkshurgsnygkinsの情報を追加します。
        ''' </summary>
        ''' <param name="inParam">パラメータBean</param>
        Public Sub InsertT320ipnkshurgsnygkins(inParam As T320ipnkshurgsnygkinsDlayer_InsertT320ipnkshurgsnygkinsIn)
            Dim methodName As String = MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' 入力パラメータはチェック済みのためチェック処理は割愛

                Dim db = New BRADataContext(_dbTransaction.Connection)
                ' With Transaction set, SubmitChanges runs inside the caller's transaction, and
                ' nothing is committed here.
                db.Transaction = _dbTransaction
                Using w As New OutputWriter()
                    ' The context writes the SQL it generates into w, and that text is read back
                    ' for the operation log.
                    db.Log = w

                    db.T320_ipnkshurgsnygkins.InsertOnSubmit(inParam.T320_ipnkshurgsnygkins)
                    ' The queued insert runs only here. A failure such as a duplicate key surfaces
                    ' as ZZM499E.
                    db.SubmitChanges()

                    ' This runs only after SubmitChanges succeeds, so failed writes leave no
                    ' operation log.
                    _logger.WriteOperaLog(methodName, w.GetLog, _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' T320_ipnkshurgsnygkinsの情報を削除します。
        ''' </summary>
        ''' <param name="inParam">パラメータBean</param>
        Public Sub DeleteT320ipnkshurgsnygkins01(inParam As T320ipnkshurgsnygkinsDlayer_DeleteT320ipnkshurgsnygkins01In)
            Dim methodName As String = MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' 入力パラメータはチェック済みのためチェック処理は割愛

                Dim db = New BRADataContext(_dbTransaction.Connection)
                db.Transaction = _dbTransaction
                Using w As New OutputWriter()
                    db.Log = w

                    ' The rows are loaded, then deleted one by one on submit, using the same two
                    ' keys as the read. No match deletes nothing and raises no error.
                    db.T320_ipnkshurgsnygkins.DeleteAllOnSubmit(From q In db.T320_ipnkshurgsnygkins
                                                         Where q.Kaik_nen_date = inParam.Kaik_nen_date _
                                                         AndAlso q.Jgynusi_mei = inParam.Jgynusi_mei
                                                         Select q)
                    db.SubmitChanges()

                    _logger.WriteOperaLog(methodName, w.GetLog, _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' T320_ipnkshurgsnygkinsの情報を削除します。
        ''' </summary>
        Public Sub DeleteT320ipnkshurgsnygkins1()
            Dim methodName As String = MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                Dim db = New BRADataContext(_dbTransaction.Connection)
                db.Transaction = _dbTransaction
                Using w As New OutputWriter()
                    db.Log = w

                    ' No filter is applied. ToList loads every row into memory first, and
                    ' SubmitChanges then deletes all of them inside the caller's transaction.
                    db.T320_ipnkshurgsnygkins.DeleteAllOnSubmit((From q In db.T320_ipnkshurgsnygkins
                                                         Select q).ToList)
                    db.SubmitChanges()

                    _logger.WriteOperaLog(methodName, w.GetLog, _formId)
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
