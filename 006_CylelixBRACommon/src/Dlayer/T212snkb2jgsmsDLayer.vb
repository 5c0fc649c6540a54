' Reads, clears and adds rows of the T212_snkb2jgsms table through BRADataContext, and every
' method shares the same start/end logging and error translation. The select opens its own context
' on DBConnection's connection. Delete and insert both run on the SQLiteTransaction given to the
' constructor, so a caller can clear the table and insert new rows as one unit of work. Both write
' methods also log the SQL they issued, tagged with the screen ID.
Option Strict On

Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer

    ''' <summary>
    ''' ＤＬアクセス　精神鍵Ａ　中項目「医療機関、診療所表」用
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T212snkb2jgsmsDLayer

        ''' <summary>共通ロガー</summary>
        Private _logger As New Common.BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

        ''' <summary>画面ＩＤ</summary>
        Private _formId As String = ""

        ''' <summary>
        ''' Used only by the delete and insert methods, which build their context from its
        ''' Connection; if it is Nothing they fail there and surface a BRASystemException.
        ''' </summary>
        Private _dbTransaction As SQLiteTransaction

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New(formId As String, sqliteTransaction As SQLiteTransaction)
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' 医療機関、診療所表のレコードを取得する
        ''' </summary>
        Public Function SelectT212snkb2jgsms02List() As T212snkb2jgsmsDLayer_SelectT212snkb2jgsms02ListOut
            ' メソッド名称を取得する
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim selectOut As New T212snkb2jgsmsDLayer_SelectT212snkb2jgsms02ListOut()
            Try
                ' メソッドの開始をログ出力する
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' This context reads through DBConnection's connection, not _dbTransaction, so the
                ' select runs outside the caller's transaction.
                Dim dataContext = New BRADataContext(DBConnection.GetConnection()) ' コネクションインスタンス生成
                ' Sorted ascending by Kaik_nend, then Jgynusi_mei, then Idx_cd: rows (2, B, 1),
                ' (1, C, 5), (2, A, 9) come back as (1, C, 5), (2, A, 9), (2, B, 1). ToList runs
                ' the query here, so an empty table gives an empty list rather than Nothing.
                Dim List = (From snkb2jgsms In dataContext.T212_snkb2jgsms
                                Order By snkb2jgsms.Kaik_nend,
                                        snkb2jgsms.Jgynusi_mei,
                                        snkb2jgsms.Idx_cd
                                Select snkb2jgsms).ToList()

                selectOut.T212_snkb2jgsmslist = List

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
        Public Sub DeleteT212snkb2jgsms01()
            ' メソッド名称を取得する
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            ' Any failure below is written to the error log as ZZM499E and replaced by a
            ' BRASystemException with no inner exception, so the cause can be found only in that
            ' log.
            Try
                ' メソッドの開始をログ出力する
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' Binding the context to the transaction's connection and then to the transaction
                ' makes SubmitChanges run inside it; committing or rolling back stays with the
                ' transaction's owner.
                Dim dataContext = New BRADataContext(_dbTransaction.Connection)
                dataContext.Transaction = _dbTransaction

                ' The writer collects the SQL the context logs and is read before the Using block
                ' ends; if SubmitChanges throws, no operation log is written.
                Using oWriter = New OutputWriter()
                    dataContext.Log = oWriter

                    'データの削除
                    dataContext.T212_snkb2jgsms.DeleteAllOnSubmit((From q In dataContext.T212_snkb2jgsms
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
        ''' 医療機関、診療所表のレコードを登録する
        ''' </summary>
        Public Sub InsertT212snkb2jgsms(inParam As T212snkb2jgsmsDLayer_InsertT212snkb2jgsmsIn)
            ' メソッド名称を取得する
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            ' Adds the single entity held in inParam; a Nothing parameter or a row the database
            ' rejects both end in the ZZM499E BRASystemException.
            Try
                ' メソッドの開始をログ出力する
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim dataContext = New BRADataContext(_dbTransaction.Connection)
                dataContext.Transaction = _dbTransaction

                Using oWriter = New OutputWriter()
                    dataContext.Log = oWriter

                    'データの登録
                    dataContext.T212_snkb2jgsms.InsertOnSubmit(inParam.T212_snkb2jgsms)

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
