' Reads, clears and adds rows of the T214_snkb3kbksms21 table through BRADataContext, with the
' same start/end logging and error translation in each method. The select builds its own context
' on DBConnection's connection and returns sorted rows. The delete and insert methods work on the
' SQLiteTransaction handed to the constructor, so a full replace of the table can be committed or
' rolled back as one unit. Their SQL is captured and logged under the screen ID.
Option Strict On

Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer

    ''' <summary>
    ''' ＤＬアクセス　精神鍵Ａ　中項目「**内科・精神科クリニック**表」用
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T214snkb3kbksms21DLayer

        ''' <summary>共通ロガー</summary>
        Private _logger As New Common.BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

        ''' <summary>画面ＩＤ</summary>
        Private _formId As String = ""

        ''' <summary>
        ''' Supplied by the caller; the delete and insert methods read its Connection, so a Nothing
        ''' value fails there and is reported as BRASystemException ZZM499E.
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
        ''' **内科・精神科クリニック**表のレコードを取得する
        ''' </summary>
        Public Function SelectT214snkb3kbksms2102List() As T214snkb3kbksms21DLayer_SelectT214snkb3kbksms2102ListOut
            ' メソッド名称を取得する
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim selectOut As New T214snkb3kbksms21DLayer_SelectT214snkb3kbksms2102ListOut()
            Try
                ' メソッドの開始をログ出力する
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                ' Opened on DBConnection's connection rather than _dbTransaction, so this read is
                ' not part of the caller's transaction.
                Dim dataContext = New BRADataContext(DBConnection.GetConnection()) ' コネクションインスタンス生成
                ' Ordering is Kaik_nend first, then Jgynusi_mei, then Idx_cd, all ascending; rows
                ' (5, Q, 3), (4, R, 8), (5, P, 6) come back as (4, R, 8), (5, P, 6), (5, Q, 3).
                ' ToList runs the query immediately, and an empty table gives an empty list.
                Dim List = (From snkb3kbksms21 In dataContext.T214_snkb3kbksms21
                            Order By snkb3kbksms21.Kaik_nend,
                                     snkb3kbksms21.Jgynusi_mei,
                                     snkb3kbksms21.Idx_cd
                            Select snkb3kbksms21).ToList()

                selectOut.T214_snkb3kbksms21list = List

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
        Public Sub DeleteT214snkb3kbksms2101()
            ' メソッド名称を取得する
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            ' Whatever fails inside is logged as ZZM499E and replaced by a BRASystemException
            ' without an inner exception; METHOD_END is still logged by Finally.
            Try
                ' メソッドの開始をログ出力する
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' The context is tied to the caller's transaction, so SubmitChanges sends its
                ' statements inside it and the caller decides whether to commit or roll back.
                Dim dataContext = New BRADataContext(_dbTransaction.Connection)
                dataContext.Transaction = _dbTransaction

                ' The writer gathers the SQL the context issues; it is read inside the Using
                ' block, after SubmitChanges. A failing SubmitChanges skips the operation log.
                Using oWriter = New OutputWriter()
                    dataContext.Log = oWriter

                    'データの削除
                    dataContext.T214_snkb3kbksms21.DeleteAllOnSubmit((From q In dataContext.T214_snkb3kbksms21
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
        Public Sub InsertT214snkb3kbksms21(inParam As T214snkb3kbksms21DLayer_InsertT214snkb3kbksms21In)
            ' メソッド名称を取得する
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            ' Inserts the single entity from inParam; a Nothing argument or a database rejection
            ' is turned into the ZZM499E BRASystemException.
            Try
                ' メソッドの開始をログ出力する
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim dataContext = New BRADataContext(_dbTransaction.Connection)
                dataContext.Transaction = _dbTransaction

                Using oWriter = New OutputWriter()
                    dataContext.Log = oWriter

                    'データの登録
                    dataContext.T214_snkb3kbksms21.InsertOnSubmit(inParam.T214_snkb3kbksms21)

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
