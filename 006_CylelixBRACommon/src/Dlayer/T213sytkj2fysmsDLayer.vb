' Reads, clears and adds rows of the T213_sytkj2fysms table through BRADataContext, and every
' method uses the same logging and error handling. Reading goes through a fresh context on
' DBConnection's connection. The delete and insert methods share the SQLiteTransaction passed to
' the constructor, so clearing the table and loading replacement rows can be committed or rolled
' back together. Each write also records its generated SQL with the screen ID.
Option Strict On

Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer

    ''' <summary>
    ''' ＤＬアクセス　精神鍵Ａ　中項目「訪問看護ステーション表」用
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T213sytkj2fysmsDLayer

        ''' <summary>共通ロガー</summary>
        Private _logger As New Common.BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

        ''' <summary>画面ＩＤ</summary>
        Private _formId As String = ""

        Private _dbTransaction As SQLiteTransaction

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New(formId As String, sqliteTransaction As SQLiteTransaction)
            ' The screen ID reaches only the operation logs written by the delete and insert
            ' methods; the select never uses it.
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' 訪問看護ステーション表のレコードを取得する
        ''' </summary>
        Public Function SelectT213sytkj2fysms02List() As T213sytkj2fysmsDLayer_SelectT213sytkj2fysms02ListOut
            ' メソッド名称を取得する
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Created before Try so the Return inside Try can hand it back; Finally still logs
            ' METHOD_END before the caller receives it.
            Dim selectOut As New T213sytkj2fysmsDLayer_SelectT213sytkj2fysms02ListOut()
            Try
                ' メソッドの開始をログ出力する
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim dataContext = New BRADataContext(DBConnection.GetConnection()) ' コネクションインスタンス生成
                ' Rows come back ordered by Kaik_nend, then Jgynusi_mei, then Idx_cd, ascending.
                ' For example, (3, X, 2), (3, W, 7), (1, Z, 4) becomes (1, Z, 4), (3, W, 7), (3,
                ' X, 2). An empty table yields an empty list.
                Dim List = (From snkb2jgsms In dataContext.T213_sytkj2fysms
                                Order By snkb2jgsms.Kaik_nend,
                                        snkb2jgsms.Jgynusi_mei,
                                        snkb2jgsms.Idx_cd
                                Select snkb2jgsms).ToList()

                selectOut.T213_sytkj2fysmslist = List

                Return selectOut
            Catch ex As Exception
                ' エラーログを出力する
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)

                ' システム例外をスロー
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' メソッドの終了をログ出力する
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Function

        ''' <summary>
        ''' 他からテーブル値を取り込む場合はすべて取り込む
        ''' </summary>
        Public Sub DeleteT213sytkj2fysms01()
            ' メソッド名称を取得する
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            ' Errors from loading the rows or from SubmitChanges are logged with code ZZM499E and
            ' rethrown as a BRASystemException that drops the original exception.
            Try
                ' メソッドの開始をログ出力する
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' The context uses the caller's connection and transaction, so the deletes become
                ' permanent only when that transaction is committed.
                Dim dataContext = New BRADataContext(_dbTransaction.Connection)
                dataContext.Transaction = _dbTransaction

                Using oWriter = New OutputWriter()
                    ' Set before the query below runs, so the captured SQL includes the select
                    ' that loads every row as well as the deletes; ToList brings the whole table
                    ' into memory first.
                    dataContext.Log = oWriter

                    'データの削除
                    dataContext.T213_sytkj2fysms.DeleteAllOnSubmit((From q In dataContext.T213_sytkj2fysms
                                                                    Select q).ToList())

                    'コミット
                    dataContext.SubmitChanges()

                    ' ログ出力
                    _logger.WriteOperaLog(methodName, oWriter.GetLog(), _formId)
                End Using
            Catch ex As Exception
                ' エラーログを出力する
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)

                ' システム例外をスロー
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' メソッドの終了をログ出力する
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' 訪問看護ステーション表のレコードを登録する
        ''' </summary>
        Public Sub InsertT213sytkj2fysms(inParam As T213sytkj2fysmsDLayer_InsertT213sytkj2fysmsIn)
            ' メソッド名称を取得する
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                ' メソッドの開始をログ出力する
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' Same binding as the delete method, so a clear followed by inserts on one
                ' transaction succeeds or fails as a whole.
                Dim dataContext = New BRADataContext(_dbTransaction.Connection)
                dataContext.Transaction = _dbTransaction

                ' The collected SQL is handed to WriteOperaLog inside the Using block, while the
                ' writer is still undisposed.
                Using oWriter = New OutputWriter()
                    dataContext.Log = oWriter

                    'データの登録
                    dataContext.T213_sytkj2fysms.InsertOnSubmit(inParam.T213_sytkj2fysms)

                    'コミット
                    dataContext.SubmitChanges()

                    ' ログ出力
                    _logger.WriteOperaLog(methodName, oWriter.GetLog(), _formId)
                End Using
            Catch ex As Exception
                ' エラーログを出力する
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)

                ' システム例外をスロー
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' メソッドの終了をログ出力する
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

    End Class

End Namespace
