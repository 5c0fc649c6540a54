' Reads, clears and adds rows of the T215_snkb3kbksms22 table through BRADataContext, and each
' method has the same start/end logging and error handling. The select reads through a new context
' on DBConnection's connection and returns sorted rows. The delete and insert methods both bind to
' the SQLiteTransaction given to the constructor, so a caller can empty the table and insert new
' rows, then commit or roll back once. The SQL each write issues is logged with the screen ID.
Option Strict On

Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer

    ''' <summary>
    ''' ＤＬアクセス　精神鍵Ａ　中項目「**内科・精神科クリニック**表」用
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T215snkb3kbksms22DLayer

        ''' <summary>共通ロガー</summary>
        Private _logger As New Common.BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

        ''' <summary>画面ＩＤ</summary>
        Private _formId As String = ""

        Private _dbTransaction As SQLiteTransaction

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New(formId As String, sqliteTransaction As SQLiteTransaction)
            ' Kept only for operation logs in the delete and insert methods; the select does not
            ' log it.
            _formId = formId
            ' Shared by the delete and insert methods; if it is Nothing, reading its Connection
            ' throws and the method reports BRASystemException ZZM499E.
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' **内科・精神科クリニック**表のレコードを取得する
        ''' </summary>
        Public Function SelectT215snkb3kbksms2202List() As T215snkb3kbksms22DLayer_SelectT215snkb3kbksms2202ListOut
            ' メソッド名称を取得する
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim selectOut As New T215snkb3kbksms22DLayer_SelectT215snkb3kbksms2202ListOut()
            Try
                ' メソッドの開始をログ出力する
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                ' This read uses DBConnection's connection and ignores _dbTransaction.
                Dim dataContext = New BRADataContext(DBConnection.GetConnection()) ' コネクションインスタンス生成
                ' Sorted ascending by Kaik_nend, then Jgynusi_mei, then Idx_cd; rows (7, N, 2),
                ' (6, M, 9), (7, L, 4) are returned as (6, M, 9), (7, L, 4), (7, N, 2). An empty
                ' table gives an empty list, not Nothing.
                Dim List = (From snkb3kbksms22 In dataContext.T215_snkb3kbksms22
                            Order By snkb3kbksms22.Kaik_nend,
                                     snkb3kbksms22.Jgynusi_mei,
                                     snkb3kbksms22.Idx_cd
                            Select snkb3kbksms22).ToList()

                selectOut.T215_snkb3kbksms22list = List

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
        Public Sub DeleteT215snkb3kbksms2201()
            ' メソッド名称を取得する
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            ' Any exception below is logged under ZZM499E and rethrown as a BRASystemException
            ' that does not carry the original, so only the error log shows the cause.
            Try
                ' メソッドの開始をログ出力する
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' With the connection and transaction both taken from the caller, SubmitChanges
                ' runs inside that transaction, and the deletes last only if the caller commits.
                Dim dataContext = New BRADataContext(_dbTransaction.Connection)
                dataContext.Transaction = _dbTransaction

                Using oWriter = New OutputWriter()
                    ' Assigned before the query below runs, so the log captures the select that
                    ' loads all rows into memory as well as the deletes that follow.
                    dataContext.Log = oWriter

                    'データの削除
                    dataContext.T215_snkb3kbksms22.DeleteAllOnSubmit((From q In dataContext.T215_snkb3kbksms22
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
        ''' **内科・精神科クリニック**表のレコードを登録する
        ''' </summary>
        Public Sub InsertT215snkb3kbksms2(inParam As T215snkb3kbksms22DLayer_InsertT215snkb3kbksms2In)
            ' メソッド名称を取得する
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                ' メソッドの開始をログ出力する
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' Same transaction binding as the delete method, so a clear and the inserts that
                ' follow succeed or fail together.
                Dim dataContext = New BRADataContext(_dbTransaction.Connection)
                dataContext.Transaction = _dbTransaction

                ' The captured SQL is passed to WriteOperaLog before the writer is disposed; if
                ' SubmitChanges fails, no operation log is written.
                Using oWriter = New OutputWriter()
                    dataContext.Log = oWriter

                    'データの登録
                    dataContext.T215_snkb3kbksms22.InsertOnSubmit(inParam.T215_snkb3kbksms22)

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
