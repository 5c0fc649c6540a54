' Lists, inserts and clears rows of the T219_ksn_syn table, logging the start and end of every
' call and converting any failure into BRASystemException with code ZZM499E. The insert and delete
' build their context on the connection of the SQLiteTransaction passed in at construction. They
' never commit it, so their changes last only if its owner commits. Their generated SQL goes to
' the operation log with the form id. The list method reads via DBConnection.GetConnection and
' does not take part in that transaction.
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

    Public Class T219ksnsynDlayer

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
            ' Neither value is checked; a Nothing transaction surfaces only in the insert or
            ' delete, where it becomes ZZM499E.
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub


        ''' <summary>
        ''' 一覧取得
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>
        ''' </remarks>
        Public Function SelectT219ksnsyn01List() As T219ksnsynDlayer_SelectT219ksnsynIn01ListOut

            'ログ用関数名（クラス名+メソッド名)
            Dim methodName As String = MethodBase.GetCurrentMethod.Name

            'DBアクセス値格納領域を定義
            Dim result As New T219ksnsynDlayer_SelectT219ksnsynIn01ListOut

            ' The caller gets only BRASystemException ZZM499E, and the original exception is kept
            ' solely in the error log; METHOD_END is still logged after the return or the throw.
            Try

                'メソッド開始ログ
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                '全てのデータを取得
                Dim dbContext As New BRADataContext(DBConnection.GetConnection)
                ' Without an Order By, row order is not defined by the query and may differ
                ' between calls.
                Dim query = From ksnsyn01 In dbContext.T219_ksn_syn
                            Select ksnsyn01

                ' The query executes here; for an empty table the list is empty, not Nothing.
                Dim resultList As List(Of T219_ksn_syn) = query.ToList()

                result.T219_ksnsynlist = resultList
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

        ''' <summary>
        ''' 登録
        ''' </summary>
        ''' <param name="inParam"></param>
        ''' <remarks>
        ''' </remarks>
        Public Sub InsertT219ksnsyn(ByVal inParam As T219ksnsynDlayer_InsertT219ksnsynIn)

            'ログ用関数名（クラス名+メソッド名)
            Dim methodName As String = MethodBase.GetCurrentMethod.Name

            Try

                'メソッド開始ログ
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                'トランザクション設定
                Dim dbContext As New BRADataContext(_dbTransaction.Connection)
                ' With Transaction set, SubmitChanges uses the caller's transaction and does not
                ' commit it, leaving commit or rollback to the owner.
                dbContext.Transaction = _dbTransaction

                'SQL出力
                Using outputWriter = New OutputWriter()

                    ' Attached before SubmitChanges, so the generated INSERT is recorded.
                    dbContext.Log = outputWriter

                    '登録処理を呼び出す。
                    dbContext.T219_ksn_syn.InsertOnSubmit(inParam.T219_ksnsyn)
                    ' Queues the one entity held in inParam.T219_ksnsyn. A Nothing inParam or
                    ' entity fails before any SQL is sent, and a constraint violation from the
                    ' database is reported as ZZM499E.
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
        ''' 削除
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub DeleteT219ksnsyn()

            'ログ用関数名（クラス名+メソッド名)
            Dim methodName As String = MethodBase.GetCurrentMethod.Name

            Try

                'メソッド開始ログ
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                'トランザクション設定
                Dim dbContext As New BRADataContext(_dbTransaction.Connection)
                ' Joins the same transaction as the insert, so clearing the table and refilling it
                ' commit or roll back as one unit.
                dbContext.Transaction = _dbTransaction

                'SQL出力
                Using outputWriter = New OutputWriter()

                    ' Set before the query, so the SELECT and all DELETE statements reach the
                    ' operation log.
                    dbContext.Log = outputWriter

                    '該当データ削除
                    Dim query = From sdfver01 In dbContext.T219_ksn_syn
                                Select sdfver01

                    ' Every row is loaded and tracked, because there is no filter and
                    ' DeleteAllOnSubmit acts only on tracked entities.
                    Dim resultList As List(Of T219_ksn_syn) = query.ToList()

                    dbContext.T219_ksn_syn.DeleteAllOnSubmit(resultList)
                    ' Sends one DELETE per row, or nothing when the table is already empty; a
                    ' failure here skips the operation log.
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

    End Class
End Namespace
