' Reads, clears and inserts rows of the T216_sytkj1jsnhknms table through a BRADataContext,
' writing a start and end log for every call and turning any failure into a BRASystemException
' with code ZZM499E. The delete and insert methods build their context on the connection of the
' SQLiteTransaction given to the constructor and send the SQL they generate to the operation log
' under the form id. The list method opens its context on DBConnection.GetConnection instead and
' never uses that transaction. Neither write method commits, so a delete followed by inserts
' becomes permanent only when the transaction's owner commits it.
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

    Public Class T216sytkj1jsnhknmsDLayer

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
            ' Neither argument is checked; a Nothing transaction shows up only when a write method
            ' reads its Connection, and that exception is reported as ZZM499E, while the list
            ' method still works.
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' 一覧取得
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function SelectT216sytkj1jsnhknms02List() As T216sytkj1jsnhknmsDLayer_SelectT216sytkj1jsnhknms02ListOut

            'ログ用関数名（クラス名+メソッド名)
            Dim methodName As String = MethodBase.GetCurrentMethod.Name

            'DBアクセス値格納領域を定義
            Dim result As New T216sytkj1jsnhknmsDLayer_SelectT216sytkj1jsnhknms02ListOut

            ' Every exception is logged with its original details and then replaced by
            ' BRASystemException holding only ZZM499E, so callers lose the original type and
            ' message; the Finally writes METHOD_END on both the return path and the throw path.
            Try

                'メソッド開始ログ
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                '全てのデータを取得
                Dim dbContext As New BRADataContext(DBConnection.GetConnection)
                ' Sorted ascending by Kaik_nend, then Jgynusi_mei, then Idx_cd: two rows with the
                ' same Kaik_nend are ordered by Jgynusi_mei, and only rows equal in both fall back
                ' to Idx_cd.
                Dim query = From sytkj1jsnhknms In dbContext.T216_sytkj1jsnhknms
                           Order By sytkj1jsnhknms.Kaik_nend, sytkj1jsnhknms.Jgynusi_mei, sytkj1jsnhknms.Idx_cd
                           Select sytkj1jsnhknms

                ' ToList runs the query at this point; an empty table gives an empty list rather
                ' than Nothing.
                Dim resultList As List(Of T216_sytkj1jsnhknms) = query.ToList()

                result.T216_sytkj1jsnhknmslist = resultList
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
        ''' T216sytkj1jsnhknms検証01用削除処理
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub DeleteT216sytkj1jsnhknms01()

            'ログ用関数名（クラス名+メソッド名)
            Dim methodName As String = MethodBase.GetCurrentMethod.Name

            Try

                'メソッド開始ログ
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                'トランザクション設定
                Dim dbContext As New BRADataContext(_dbTransaction.Connection)
                ' With Transaction set, SubmitChanges runs inside the caller's transaction and
                ' does not commit it, so a later rollback by the owner also undoes this delete.
                dbContext.Transaction = _dbTransaction

                'SQL出力
                Using outputWriter = New OutputWriter()

                    ' Set before the query, so the SELECT and each DELETE that the context
                    ' generates are all captured for the operation log.
                    dbContext.Log = outputWriter

                    '該当データ削除
                    Dim query = From sdfver01 In dbContext.T216_sytkj1jsnhknms
                               Select sdfver01

                    ' There is no filter, so every row is loaded, because DeleteAllOnSubmit only
                    ' marks entities that the context is tracking.
                    Dim resultList As List(Of T216_sytkj1jsnhknms) = query.ToList()

                    dbContext.T216_sytkj1jsnhknms.DeleteAllOnSubmit(resultList)
                    ' One DELETE is sent per loaded row, and an empty table sends none. If this
                    ' throws, the operation log below is skipped and only the error log is
                    ' written.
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
        ''' T216sytkj1jsnhknms検証01用登録処理
        ''' </summary>
        ''' <param name="inParam"></param>
        ''' <remarks></remarks>
        Public Sub InsertT216sytkj1jsnhknms(ByVal inParam As T216sytkj1jsnhknmsDLayer_InsertT216sytkj1jsnhknmsIn)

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
                    dbContext.T216_sytkj1jsnhknms.InsertOnSubmit(inParam.T216_sytkj1jsnhknms)
                    ' Queues exactly the one entity held by inParam; a Nothing inParam or entity
                    ' fails before any SQL is sent, and a constraint violation raised by the
                    ' database is likewise reported as ZZM499E.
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
