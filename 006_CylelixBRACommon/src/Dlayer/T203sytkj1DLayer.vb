' Reads, clears and fills one table of the data context. The list read runs on a fresh context
' over DBConnection.GetConnection() and ignores the stored transaction. The delete and insert
' methods instead attach a context to the stored transaction's connection and transaction, so
' their writes stay uncommitted until the caller commits it. Each write records its generated SQL
' through an OutputWriter and passes it with the form ID to the operation log; every failure is
' logged and rethrown as BRASystemException with code ZZM499E.
Option Strict On
Option Explicit On

Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
    ''' <summary>
    ''' T203sytkj1_Dlayer
    ''' </summary>
    Public Class T203sytkj1DLayer

        Private _logger As Common.BRALogger = New Common.BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
        Private _formId As String = ""
        ''' <summary>
        ''' Supplied by the caller and never committed or rolled back here; the read method does not
        ''' use it.
        ''' </summary>
        Private _dbTransaction As SQLiteTransaction

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="formId">画面ID</param>
        ''' <param name="sqliteTransaction">SQLiteトランザクション</param>
        Public Sub New(formId As String, sqliteTransaction As SQLiteTransaction)
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' 処理回数１処理対象マスタ情報一覧検索
        ''' </summary>
        ''' <returns>T203sytkj1DLayer_SelectT203sytkj101ListOutオブジェクト</returns>
        Public Function SelectT203sytkj101List() As Bean.T203sytkj1DLayer_SelectT203sytkj101ListOut
            Dim methodName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Dim outPutParam As T203sytkj1DLayer_SelectT203sytkj101ListOut = New T203sytkj1DLayer_SelectT203sytkj101ListOut

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                'DB接続
                Dim db As New BRADataContext(DBConnection.GetConnection())

                '処理回数１処理対象マスタの全件取得
                Dim sytkj1List As List(Of T203_sytkj1) = (
                    From sytkj1 In db.T203_sytkj1
                    Select (sytkj1)
                    ).ToList()

                ' The list is materialised by ToList inside the Try, so the returned bean holds
                ' plain entities and query failures land in the Catch.
                outPutParam.T203_sytkj1list = sytkj1List

                Return outPutParam

            Catch ex As Exception
                '例外が発生した場合、ログを出力して例外をスロー
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New Common.BRASystemException("ZZM499E")

            Finally
                ' Runs after success and after the Catch has rethrown, so every call leaves a
                ' METHOD_END line.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

            End Try

        End Function

        ''' <summary>
        ''' 処理回数１処理対象マスタの情報を物理削除します。
        ''' </summary>
        Public Sub DeleteT203sytkj101()
            Dim methodName As String = Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                'DB接続
                Dim db As New BRADataContext(_dbTransaction.Connection)
                'トランザクション
                db.Transaction = _dbTransaction

                'ログ出力設定
                Using writer As New Common.OutputWriter()
                    ' Assigning the writer as the context log captures the SQL that SubmitChanges
                    ' issues, for the operation log.
                    db.Log = writer
                    'データを削除する
                    db.T203_sytkj1.DeleteAllOnSubmit(db.T203_sytkj1.ToList)
                    ' DeleteAllOnSubmit only queued removal of the rows read by ToList; this call
                    ' sends them, one statement per row, within the shared transaction.
                    db.SubmitChanges()

                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
                End Using

            Catch ex As Exception
                '例外が発生した場合、ログを出力して例外をスロー
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                ' Rethrows without the original exception, so detail exists only in the error log.
                Throw New Common.BRASystemException("ZZM499E")

            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

            End Try

        End Sub

        ''' <summary>
        ''' 処理回数１処理対象マスタに情報を登録します。
        ''' </summary>
        ''' <param name="inParam">T203sytkj1DLayer_InsertT203sytkj1Inオブジェクト</param>
        Public Sub InsertT203sytkj1(inParam As T203sytkj1DLayer_InsertT203sytkj1In)
            Dim methodName As String = Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                'DB接続
                Dim db As New BRADataContext(_dbTransaction.Connection)
                'トランザクション
                db.Transaction = _dbTransaction

                'ログ出力設定
                Using writer As New Common.OutputWriter()
                    db.Log = writer
                    'データを登録する
                    db.T203_sytkj1.InsertOnSubmit(inParam.T203_sytkj1)
                    ' Sends the single queued insert in the caller's transaction; any error from
                    ' the database is caught below and reported as ZZM499E.
                    db.SubmitChanges()

                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
                End Using

            Catch ex As Exception
                '例外が発生した場合、ログを出力して例外をスロー
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New Common.BRASystemException("ZZM499E")

            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

            End Try

        End Sub

    End Class
End Namespace
