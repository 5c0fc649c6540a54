' Clears, inserts and lists rows of the T217_snkb2fyszkms table, each call wrapped in METHOD_START
' and METHOD_END logging, with any exception mapped to BRASystemException code ZZM499E. The delete
' and insert share the SQLiteTransaction passed to the constructor by building their context on
' its connection. Neither of them commits, so the transaction's owner decides whether the changes
' are kept. Their generated SQL goes to the operation log tagged with the form id. The list method
' reads through DBConnection.GetConnection and ignores that transaction.
Option Strict On

Imports System.Reflection
Imports System.Collections.Generic

Imports System.Data.Linq
Imports System.Data.SqlClient
Imports System.Data.Linq.Mapping
Imports System.Data.SQLite

Imports BRALogger
Imports Cylelix.BRA.Common.Common.Bean
Imports Cylelix.BRA.Common.Common
Imports BRAException

Namespace Dlayer

    Public Class T217snkb2fyszkmsDLayer

        ''' <summary>ロガー</summary>
        ''' <remarks></remarks>
        Private _logger As Common.BRALogger = New Common.BRALogger(MethodBase.GetCurrentMethod().DeclaringType.Name)

        ''' <summary>画面Id</summary>
        ''' <remarks></remarks>
        Private _formId As String = ""

        ''' <summary>DBトランザクション</summary>
        ''' <remarks></remarks>
        Private _dbTransaction As SQLiteTransaction

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="formId"></param>
        ''' <remarks></remarks>
        Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLiteTransaction)
            _formId = formId
            ' Stored without validation; a Nothing transaction fails only inside the delete or
            ' insert, where it is reported as ZZM499E.
            _dbTransaction = sqliteTransaction
        End Sub


        ''' <summary>
        ''' T217snkb2fyszkms検証01用削除処理
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub DeleteT217snkb2fyszkms01()

            'ログ用関数名（クラス名+メソッド名)
            Dim methodName As String = MethodBase.GetCurrentMethod.Name

            ' The original exception reaches only the error log; callers receive a new
            ' BRASystemException with code ZZM499E and no inner exception, and METHOD_END is
            ' logged in either case.
            Try

                'メソッド開始ログ
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                'トランザクション設定
                Dim dbContext As New BRADataContext(_dbTransaction.Connection)
                ' Binding the transaction keeps SubmitChanges from committing by itself, so the
                ' rows stay deletable only until the owner commits or rolls back.
                dbContext.Transaction = _dbTransaction

                'SQL出力
                Using outputWriter = New OutputWriter()

                    ' Must be set before the query runs, otherwise the SELECT would be missing
                    ' from the captured SQL.
                    dbContext.Log = outputWriter

                    '該当データ削除
                    Dim query = From sdfver01 In dbContext.T217_snkb2fyszkms
                               Select sdfver01

                    ' Every row is materialized and tracked, because DeleteAllOnSubmit needs
                    ' tracked entities to delete.
                    Dim resultList As List(Of T217_snkb2fyszkms) = query.ToList()

                    dbContext.T217_snkb2fyszkms.DeleteAllOnSubmit(resultList)
                    ' Issues one DELETE per tracked row, or none for an empty table. On failure
                    ' the operation log below is never written.
                    dbContext.SubmitChanges()

                    'SQL出力ログ
                    _logger.WriteOperaLog(methodName, outputWriter.GetLog, _formId)

                End Using

                Return

            Catch ex As Exception

                'エラーログ書き込み
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                'BRAExceptionのスロー
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally

                'メソッド終了ログ
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

            End Try

        End Sub

        ''' <summary>
        ''' T217snkb2fyszkms検証01用登録処理
        ''' </summary>
        ''' <param name="inParam"></param>
        ''' <remarks></remarks>
        Public Sub InsertT217snkb2fyszkms(ByVal inParam As T217snkb2fyszkmsDLayer_InsertT217snkb2fyszkmsIn)

            'ログ用関数名（クラス名+メソッド名)
            Dim methodName As String = MethodBase.GetCurrentMethod.Name

            Try

                'メソッド開始ログ
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                'トランザクション設定
                Dim dbContext As New BRADataContext(_dbTransaction.Connection)
                dbContext.Transaction = _dbTransaction

                'SQL出力
                Using outputWriter = New OutputWriter()

                    dbContext.Log = outputWriter

                    '登録処理を呼び出す。
                    dbContext.T217_snkb2fyszkms.InsertOnSubmit(inParam.T217_snkb2fyszkms)
                    ' Queues a single entity from inParam; a Nothing inParam or entity fails
                    ' before any SQL is sent, and a database constraint error surfaces only as
                    ' ZZM499E.
                    dbContext.SubmitChanges()

                    'SQL出力ログ
                    _logger.WriteOperaLog(methodName, outputWriter.GetLog, _formId)

                End Using

                Return

            Catch ex As Exception

                'エラーログ書き込み
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                'BRAExceptionのスロー
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally

                'メソッド終了ログ
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

            End Try

        End Sub

        ''' <summary>
        ''' 検索 一覧取得
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>
        ''' </remarks>
        Public Function SelectT217snkb2fyszkms01List() As T217snkb2fyszkmsDLayer_SelectT217snkb2fyszkms01ListOut

            'ログ用関数名（クラス名+メソッド名)
            Dim methodName As String = MethodBase.GetCurrentMethod.Name

            'DBアクセス値格納領域を定義
            Dim result As New T217snkb2fyszkmsDLayer_SelectT217snkb2fyszkms01ListOut

            Try

                'メソッド開始ログ
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                '全てのデータを取得
                Dim dbContext As New BRADataContext(DBConnection.GetConnection)
                ' Unlike the write methods, this reads outside _dbTransaction. Rows are ordered
                ' ascending by Kaik_nend, then Jgynusi_mei, then Idx_cd, so Idx_cd decides only
                ' between rows that match in the first two.
                Dim query = From snkb2fyszkms In dbContext.T217_snkb2fyszkms
                           Order By snkb2fyszkms.Kaik_nend, snkb2fyszkms.Jgynusi_mei, snkb2fyszkms.Idx_cd
                           Select snkb2fyszkms

                ' The query executes here, and an empty table yields an empty list, not Nothing.
                Dim resultList As List(Of T217_snkb2fyszkms) = query.ToList()

                result.T217_snkb2fyszkmsList = resultList
                'DBアクセス値をリターン
                Return result

            Catch ex As Exception

                'エラーログ書き込み
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                'BRAExceptionのスロー
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally

                'メソッド終了ログ
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

            End Try

        End Function

    End Class
End Namespace
