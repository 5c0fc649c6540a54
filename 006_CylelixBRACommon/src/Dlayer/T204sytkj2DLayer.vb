' Provides read-all, delete-all and insert-one access to a single table through BRADataContext.
' Writes enlist in the SQLiteTransaction handed to the constructor and share its connection, so a
' caller can, for example, clear the table and refill it row by row before committing once. The
' read uses a separate connection from DBConnection.GetConnection(). SQL produced by each write is
' captured and logged with the form ID, and errors are logged and replaced by BRASystemException
' carrying ZZM499E.
Option Strict On
Option Explicit On

Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
    ''' <summary>
    ''' T204sytkj2_Dlayer
    ''' </summary>
    Public Class T204sytkj2DLayer

        Private _logger As Common.BRALogger = New Common.BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
        Private _formId As String = ""
        Private _dbTransaction As SQLiteTransaction

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="formId">画面ID</param>
        ''' <param name="sqliteTransaction">SQLiteトランザクション</param>
        Public Sub New(formId As String, sqliteTransaction As SQLiteTransaction)
            _formId = formId
            ' Stored without checks; a Nothing transaction only fails later, inside delete or
            ' insert.
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' 処理回数２処理対象マスタ情報一覧検索
        ''' </summary>
        ''' <returns>T204sytkj2DLayer_SelectT204sytkj201ListOutオブジェクト</returns>
        Public Function SelectT204sytkj201List() As Bean.T204sytkj2DLayer_SelectT204sytkj201ListOut
            Dim methodName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Dim outPutParam As T204sytkj2DLayer_SelectT204sytkj201ListOut = New T204sytkj2DLayer_SelectT204sytkj201ListOut

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                'DB接続
                Dim db As New BRADataContext(DBConnection.GetConnection())

                '処理回数２処理対象マスタの全件取得
                Dim sytkj2List As List(Of T204_sytkj2) = (
                    From sytkj2 In db.T204_sytkj2
                    Select (sytkj2)
                    ).ToList()

                ' The query was executed by ToList, so the bean carries a complete list; with no
                ' rows it is empty.
                outPutParam.T204_sytkj2list = sytkj2List

                Return outPutParam

            Catch ex As Exception
                '例外が発生した場合、ログを出力して例外をスロー
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                ' Any failure, whether connection, query or mapping, ends here and leaves the
                ' caller with the single code ZZM499E; the original exception is only in the error
                ' log.
                Throw New Common.BRASystemException("ZZM499E")

            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

            End Try

        End Function

        ''' <summary>
        ''' 処理回数２処理対象マスタの情報を物理削除します。
        ''' </summary>
        Public Sub DeleteT204sytkj201()
            Dim methodName As String = Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                'DB接続
                Dim db As New BRADataContext(_dbTransaction.Connection)
                'トランザクション
                db.Transaction = _dbTransaction

                'ログ出力設定
                Using writer As New Common.OutputWriter()
                    ' Must be set before SubmitChanges so the statements it sends are captured.
                    db.Log = writer
                    'データを削除する
                    db.T204_sytkj2.DeleteAllOnSubmit(db.T204_sytkj2.ToList)
                    ' Rows were first read with ToList and marked one by one; here the deletes go
                    ' out in the shared transaction, e.g. five rows mean five deletes, none if
                    ' empty.
                    db.SubmitChanges()

                    ' Written only after a successful submit, tagged with the form ID from the
                    ' constructor.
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

        ''' <summary>
        ''' 処理回数２処理対象マスタに情報を登録します。
        ''' </summary>
        ''' <param name="inParam">T204sytkj2DLayer_InsertT204sytkj2Inオブジェクト</param>
        Public Sub InsertT204sytkj2(inParam As T204sytkj2DLayer_InsertT204sytkj2In)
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
                    db.T204_sytkj2.InsertOnSubmit(inParam.T204_sytkj2)
                    ' Only the one entity in inParam is inserted per call; several rows need
                    ' several calls on the same transaction.
                    db.SubmitChanges()

                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
                End Using

            Catch ex As Exception
                '例外が発生した場合、ログを出力して例外をスロー
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New Common.BRASystemException("ZZM499E")

            Finally
                ' Logged whether the insert succeeded or failed.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

            End Try

        End Sub

    End Class
End Namespace
