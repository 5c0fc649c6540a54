' Lists, inserts and clears rows of the T218_ksn_bsc table through a BRADataContext, with every
' call bracketed by start and end logs and any exception turned into BRASystemException code
' ZZM499E. The insert and delete run on the connection of the SQLiteTransaction given to the
' constructor. They leave committing to that transaction's owner and record their generated SQL in
' the operation log under the form id. The list method instead uses DBConnection.GetConnection and
' is independent of that transaction.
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

    Public Class T218ksnbscDlayer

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
            ' Nothing is validated; if the transaction is Nothing, only the insert and delete
            ' fail, and they report it as ZZM499E.
            _dbTransaction = sqliteTransaction
        End Sub


        ''' <summary>
        ''' 一覧取得
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>
        ''' </remarks>
        Public Function SelectT218ksnbsc01List() As T218ksnbscDlayer_SelectT218ksnbscIn01ListOut

            'ログ用関数名（クラス名+メソッド名)
            Dim methodName As String = MethodBase.GetCurrentMethod.Name

            'DBアクセス値格納領域を定義
            Dim result As New T218ksnbscDlayer_SelectT218ksnbscIn01ListOut

            ' Any exception is written to the error log and replaced by BRASystemException ZZM499E
            ' without the original attached; the Finally logs METHOD_END after both the return and
            ' the throw.
            Try

                'メソッド開始ログ
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                '全てのデータを取得
                Dim dbContext As New BRADataContext(DBConnection.GetConnection)
                ' There is no Order By, so the rows come back in whatever order the database
                ' returns, and callers should not rely on that order.
                Dim query = From sdfver01 In dbContext.T218_ksn_bsc
                            Select sdfver01

                ' Runs the query now; an empty table produces an empty list rather than Nothing.
                Dim resultList As List(Of T218_ksn_bsc) = query.ToList()

                result.T218_ksnbsclist = resultList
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
        Public Sub InsertT218ksnbsc(ByVal inParam As T218ksnbscDlayer_InsertT218ksnbscIn)

            'ログ用関数名（クラス名+メソッド名)
            Dim methodName As String = MethodBase.GetCurrentMethod.Name

            Try

                'メソッド開始ログ
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                'トランザクション設定
                Dim dbContext As New BRADataContext(_dbTransaction.Connection)
                ' Setting Transaction makes SubmitChanges join the caller's transaction instead of
                ' committing by itself, so the owner's rollback also removes this row.
                dbContext.Transaction = _dbTransaction

                'SQL出力
                Using outputWriter = New OutputWriter()

                    ' Set before SubmitChanges, so the INSERT text is captured for the operation
                    ' log.
                    dbContext.Log = outputWriter

                    '登録処理を呼び出す。
                    dbContext.T218_ksn_bsc.InsertOnSubmit(inParam.T218_ksnbsclist)
                    ' InsertOnSubmit takes a single entity, here the object held in
                    ' T218_ksnbsclist. A Nothing value fails before any SQL is sent, and a
                    ' database constraint error is reported only as ZZM499E.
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
        ''' T218ksnbsct削除処理
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub DeleteT218ksnbsc()

            'ログ用関数名（クラス名+メソッド名)
            Dim methodName As String = MethodBase.GetCurrentMethod.Name

            Try

                'メソッド開始ログ
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                'トランザクション設定
                Dim dbContext As New BRADataContext(_dbTransaction.Connection)
                ' Same binding as the insert, so a delete followed by inserts in one transaction
                ' becomes permanent only together.
                dbContext.Transaction = _dbTransaction

                'SQL出力
                Using outputWriter = New OutputWriter()

                    ' Assigned before the query, so both the SELECT and every DELETE land in the
                    ' operation log.
                    dbContext.Log = outputWriter

                    '該当データ削除
                    Dim query = From sdfver01 In dbContext.T218_ksn_bsc
                               Select sdfver01

                    ' Loads the entire table, with no filter, because DeleteAllOnSubmit works only
                    ' on entities the context tracks.
                    Dim resultList As List(Of T218_ksn_bsc) = query.ToList()

                    dbContext.T218_ksn_bsc.DeleteAllOnSubmit(resultList)
                    ' Sends one DELETE per loaded row, or none when the table is empty; if it
                    ' throws, the operation log is skipped.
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
