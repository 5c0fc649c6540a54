' Handles one table through BRADataContext with three calls: fetch every row into an output bean,
' physically delete every row, and insert the row carried by an input bean. Fetching opens its own
' context on DBConnection.GetConnection(). Deleting and inserting reuse the constructor's
' transaction and its connection, so they commit or roll back together under the caller's control.
' Each method brackets its work with start and end info logs, and any exception becomes
' BRASystemException with code ZZM499E after being written to the error log.
Option Strict On
Option Explicit On

Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
    ''' <summary>
    ''' T205snkb41_Dlayer
    ''' </summary>
    Public Class T205snkb41DLayer

        ''' <summary>
        ''' The class name obtained by reflection identifies this layer in every log line.
        ''' </summary>
        Private _logger As Common.BRALogger = New Common.BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
        Private _formId As String = ""
        ''' <summary>
        ''' Shared by delete and insert; this class never commits, rolls back or disposes it.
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
        ''' 処理対象選択区分ファイル情報一覧検索
        ''' </summary>
        ''' <returns>T205snkb41DLayer_SelectT205snkb4101ListOutオブジェクト</returns>
        Public Function SelectT205snkb4101List() As Bean.T205snkb41DLayer_SelectT205snkb4101ListOut
            Dim methodName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Dim outPutParam As T205snkb41DLayer_SelectT205snkb4101ListOut = New T205snkb41DLayer_SelectT205snkb4101ListOut

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                'DB接続
                Dim db As New BRADataContext(DBConnection.GetConnection())

                '処理対象選択区分ファイルの全件取得
                Dim snkb41List As List(Of T205_snkb41) = (
                    From snkb41 In db.T205_snkb41
                    Select (snkb41)
                    ).ToList()

                ' The list was built by ToList, so the query already ran inside the Try; an empty
                ' table yields an empty list.
                outPutParam.T205_snkb41list = snkb41List

                Return outPutParam

            Catch ex As Exception
                '例外が発生した場合、ログを出力して例外をスロー
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                ' The caller receives only the code ZZM499E; the cause is kept in the error log.
                Throw New Common.BRASystemException("ZZM499E")

            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

            End Try

        End Function

        ''' <summary>
        ''' 処理対象選択区分ファイルの情報を物理削除します。
        ''' </summary>
        Public Sub DeleteT205snkb4101()
            Dim methodName As String = Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                'DB接続
                Dim db As New BRADataContext(_dbTransaction.Connection)
                'トランザクション
                db.Transaction = _dbTransaction

                'ログ出力設定
                Using writer As New Common.OutputWriter()
                    ' Attach the writer before submitting so the SQL that SubmitChanges sends is
                    ' captured for the operation log.
                    db.Log = writer
                    '処理対象選択区分ファイルの全件を削除
                    db.T205_snkb41.DeleteAllOnSubmit(db.T205_snkb41.ToList)
                    ' Sends one delete per row loaded by ToList, e.g. ten rows give ten deletes,
                    ' in the caller's transaction; an empty table sends nothing.
                    db.SubmitChanges()

                    ' Skipped when SubmitChanges throws; the Using block still disposes the
                    ' writer.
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
        ''' 処理対象選択区分ファイルの情報を登録します。
        ''' </summary>
        ''' <param name="inParam">T205snkb41DLayer_InsertT205snkb41Inオブジェクト</param>
        Public Sub InsertT205snkb41(inParam As T205snkb41DLayer_InsertT205snkb41In)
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
                    db.T205_snkb41.InsertOnSubmit(inParam.T205_snkb41)
                    ' Submits the single row from inParam; a Nothing inParam or any database error
                    ' goes to the Catch and becomes ZZM499E.
                    db.SubmitChanges()

                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
                End Using

            Catch ex As Exception
                '例外が発生した場合、ログを出力して例外をスロー
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New Common.BRASystemException("ZZM499E")

            Finally
                ' Runs on both paths, after the Catch has logged and rethrown.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

            End Try

        End Sub

    End Class
End Namespace
