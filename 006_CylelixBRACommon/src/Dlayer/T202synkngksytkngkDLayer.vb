' Gives one table of the data context three operations: read every row, delete every row, and
' insert one row. The read opens its own context on DBConnection.GetConnection(). Delete and
' insert instead build a context on the connection of the transaction passed to the constructor
' and enlist in it, so several such calls share one unit of work whose commit or rollback is left
' to the caller. Every method logs its start and end, and each write sends the SQL captured during
' SubmitChanges to the operation log tagged with the form ID. Any failure becomes
' BRASystemException with message code ZZM499E.
Option Strict On
Option Explicit On

Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
    ''' <summary>
    ''' T202synkngksytkngk_Dlayer
    ''' </summary>
    Public Class T202synkngksytkngkDLayer

        ''' <summary>
        ''' Logger name comes from the declaring class via reflection, so log lines carry this class
        ''' name.
        ''' </summary>
        Private _logger As Common.BRALogger = New Common.BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
        Private _formId As String = ""
        ''' <summary>
        ''' Used only by delete and insert; if it is Nothing, their access to its Connection throws
        ''' and surfaces as BRASystemException.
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
        ''' 処理回数１差異チェックマスタ情報一覧検索
        ''' </summary>
        ''' <returns>T202synkngksytkngkDLayer_SelectT202synkngksytkngk01ListOutオブジェクト</returns>
        Public Function SelectT202synkngksytkngk01List() As Bean.T202synkngksytkngkDLayer_SelectT202synkngksytkngk01ListOut
            Dim methodName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Dim outPutParam As T202synkngksytkngkDLayer_SelectT202synkngksytkngk01ListOut = New T202synkngksytkngkDLayer_SelectT202synkngksytkngk01ListOut

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                'DB接続
                Dim db As New BRADataContext(DBConnection.GetConnection())

                '処理回数１差異チェックマスタの全件取得
                Dim synkngksytkngkList As List(Of T202_synkngksytkngk) = (
                    From synkngksytkngk In db.T202_synkngksytkngk
                    Select (synkngksytkngk)
                    ).ToList()

                ' ToList above ran the query inside the Try, so database errors are caught here;
                ' an empty table gives an empty list, not Nothing.
                outPutParam.T202_synkngksytkngklist = synkngksytkngkList

                Return outPutParam

            Catch ex As Exception
                '例外が発生した場合、ログを出力して例外をスロー
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                ' The original exception is logged but not passed on, so callers only see the
                ' ZZM499E code.
                Throw New Common.BRASystemException("ZZM499E")

            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

            End Try

        End Function

        ''' <summary>
        ''' 処理回数１差異チェックマスタの情報を物理削除します。
        ''' </summary>
        Public Sub DeleteT202synkngksytkngk01()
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
                    'データを削除する
                    db.T202_synkngksytkngk.DeleteAllOnSubmit(db.T202_synkngksytkngk.ToList)
                    ' All rows are loaded first, then each is marked for deletion; SubmitChanges
                    ' sends one delete per row, e.g. three rows give three deletes, and nothing is
                    ' sent for an empty table.
                    db.SubmitChanges()

                    ' Reached only if SubmitChanges succeeded, so failed statements never reach
                    ' the operation log.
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
        ''' 処理回数１差異チェックマスタに情報を登録します。
        ''' </summary>
        ''' <param name="inParam">T202synkngksytkngkDLayer_InsertT202synkngksytkngkInオブジェクト</param>
        Public Sub InsertT202synkngksytkngk(inParam As T202synkngksytkngkDLayer_InsertT202synkngksytkngkIn)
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
                    db.T202_synkngksytkngk.InsertOnSubmit(inParam.T202_synkngksytkngk)
                    ' Adds exactly one row; a Nothing inParam fails at the line above and is
                    ' reported as ZZM499E like any database error.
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
