' Provides data access to the T120_sirkngk table through a LINQ to SQL BRADataContext over SQLite.
' The two Select methods open their own context on DBConnection.GetConnection and read outside any
' transaction. Insert, Update and Delete build their context on the connection of the transaction
' given to the constructor and enlist in it, so committing or rolling back stays with the caller.
' Writes capture their generated SQL in an OutputWriter and pass it, with the form ID, to the
' operation log. Every method brackets its work with METHOD_START and METHOD_END info entries and
' turns any failure into a BRASystemException with code ZZM499E.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer

    ''' <summary>
    ''' Holds nothing beyond the constructor arguments and builds a fresh data context on each call,
    ''' so one instance can serve several calls within the same transaction.
    ''' </summary>
    Public Class T120sirkngkDLayer

        ''' <summary>
        ''' Named after the declaring class through reflection, so entries from every method here
        ''' carry that class name.
        ''' </summary>
        Private _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod.DeclaringType.Name)
        Private _formId As String = ""
        ''' <summary>
        ''' Only the write methods use this; the Select methods never touch it. A Nothing
        ''' transaction therefore still allows reads, but every write throws on the Connection
        ''' access and ends as ZZM499E.
        ''' </summary>
        Private _dbTransaction As System.Data.SQLite.SQLiteTransaction


        '============================================================
        'データベース作成処理
        '============================================================
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="formId">画面ID(ログ出力時に使用)</param>
        ''' <param name="sqliteTransaction">DBコネクションのトランザクション</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal formId As String, ByVal sqliteTransaction As System.Data.SQLite.SQLiteTransaction)
            ' Passed unchanged to each operation-log entry the write methods produce.
            Me._formId = formId
            Me._dbTransaction = sqliteTransaction
        End Sub


        '============================================================
        '検索処理
        '============================================================
        ''' <summary>
        ''' T120_sirkngkを取得します。
        ''' </summary>
        ''' <returns>T120_sirkngk</returns>
        ''' <remarks></remarks>
        ''' <history>2011/9/5 新規作成</history>
        Public Function SelectT120sirkngk01List() As T120sirkngkDLayer_SelectT120sirkngk01ListOut

            ' Current method name, used as the key of every log entry this method writes.
            Dim _method As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Dim retOut As New T120sirkngkDLayer_SelectT120sirkngk01ListOut

            Try
                Me._logger.WriteInfoLog(_method, "METHOD_START", Nothing, Nothing)

                ' Reads through a context on DBConnection.GetConnection instead of the stored
                ' transaction, so this query is not enlisted in it.
                Dim db As New BRADataContext(DBConnection.GetConnection)

                'T120_sirkngkの一覧を取得する
                Dim t120_sirkngklist As List(Of T120_sirkngk) = (From sirkngk As T120_sirkngk In db.T120_sirkngk).ToList

                ' ToList has already run the query, so the result no longer depends on the
                ' context; an empty table gives an empty list rather than Nothing.
                retOut.T120_sirkngklist = t120_sirkngklist

                'ログ出力はしない


                Return retOut

            Catch ex As Exception
                ' Any failure, including query errors, is logged with its exception and replaced
                ' by a BRASystemException with code ZZM499E, so callers only ever see that type.
                Me._logger.WriteErrorLog(_method, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' Runs on success and failure alike, so METHOD_END always follows METHOD_START.
                Me._logger.WriteInfoLog(_method, "METHOD_END", Nothing, Nothing)
            End Try

        End Function


        ''' <summary>
        ''' T120_sirkngkを取得します。
        ''' </summary>
        ''' <param name="inParam">入力パラメータ</param>
        ''' <returns>T120_sirkngk</returns>
        ''' <remarks></remarks>
        ''' <history>2011/9/5 新規作成</history>
        Public Function SelectT119uragkngk(ByVal inParam As T120sirkngkDLayer_SelectT120sirkngkIn) As T120sirkngkDLayer_SelectT120sirkngkOut

            Dim _method As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Dim retOut As New T120sirkngkDLayer_SelectT120sirkngkOut

            Try
                Me._logger.WriteInfoLog(_method, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(DBConnection.GetConnection)

                'T120_sirkngkを取得する
                Dim t120_sirkngk As T120_sirkngk = (From sirkngk As T120_sirkngk In db.T120_sirkngk).SingleOrDefault()

                ' The query has no filter. SingleOrDefault gives Nothing for an empty table and
                ' throws for two or more rows, which the Catch turns into ZZM499E, so the table is
                ' read as holding at most one row.
                retOut.T120_sirkngk = t120_sirkngk

                'ログ出力はしない


                Return retOut

            Catch ex As Exception
                Me._logger.WriteErrorLog(_method, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                Me._logger.WriteInfoLog(_method, "METHOD_END", Nothing, Nothing)
            End Try

        End Function


        ''' <summary>
        ''' T120_sirkngkを新規登録します。
        ''' </summary>
        ''' <param name="inParam">登録パラメータ</param>
        ''' <remarks></remarks>
        Public Sub InsertT120sirkngk(ByVal inParam As T120sirkngkDLayer_InsertT120sirkngkIn)

            Dim _method As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(_method, "METHOD_START", Nothing, Nothing)

                ' Uses the connection that owns the caller's transaction, and the next line
                ' enlists the context in it; without setting Transaction, SubmitChanges would open
                ' and commit a transaction of its own.
                Dim db As New BRADataContext(DirectCast(Me._dbTransaction, System.Data.IDbTransaction).Connection)
                db.Transaction = DirectCast(Me._dbTransaction, System.Data.Common.DbTransaction)

                ' Collects the SQL the context emits while db.Log points at it; Using disposes it
                ' once the log entry is written.
                Using outputWriter = New OutputWriter
                    db.Log = outputWriter

                    ' Only queues the row; nothing reaches the database until SubmitChanges, where
                    ' a key conflict surfaces as an exception and becomes ZZM499E.
                    db.T120_sirkngk.InsertOnSubmit(inParam.T120_sirkngk)

                    db.SubmitChanges()

                    ' Reached only after SubmitChanges succeeds, so a failed insert leaves an
                    ' error log but no operation log.
                    Me._logger.WriteOperaLog(_method, outputWriter.GetLog, Me._formId)

                End Using

            Catch ex As Exception
                Me._logger.WriteErrorLog(_method, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                Me._logger.WriteInfoLog(_method, "METHOD_END", Nothing, Nothing)
            End Try

        End Sub

        ''' <summary>
        ''' T120_sirkngkを更新します。
        ''' </summary>
        ''' <param name="inParam">更新パラメータ</param>
        ''' <remarks></remarks>
        Public Sub UpdateT120sirkngk(ByVal inParam As T120sirkngkDLayer_UpdateT120sirkngkIn)

            Dim _method As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(_method, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(DirectCast(Me._dbTransaction, System.Data.IDbTransaction).Connection)
                db.Transaction = DirectCast(Me._dbTransaction, System.Data.Common.DbTransaction)

                Using outputWriter = New OutputWriter
                    db.Log = outputWriter

                    ' Loads the one row with no filter. With zero rows the result is Nothing and
                    ' the first assignment throws; with two or more, SingleOrDefault throws. Both
                    ' cases end as ZZM499E.
                    Dim t120_sirkngk As T120_sirkngk = (From q As T120_sirkngk In db.T120_sirkngk).SingleOrDefault()
                    ' Each listed column, including Data_no, is overwritten from the input row, so
                    ' stored values become whatever the input holds even where the caller meant no
                    ' change.
                    t120_sirkngk.Data_no = inParam.T120_sirkngk.Data_no
                    t120_sirkngk.Sirskme1_mei = inParam.T120_sirkngk.Sirskme1_mei
                    t120_sirkngk.Sir_syzch1_mei = inParam.T120_sirkngk.Sir_syzch1_mei
                    t120_sirkngk.Sir_trk1_no = inParam.T120_sirkngk.Sir_trk1_no
                    t120_sirkngk.Sir1_kngk = inParam.T120_sirkngk.Sir1_kngk
                    t120_sirkngk.Sirskme2_mei = inParam.T120_sirkngk.Sirskme2_mei
                    t120_sirkngk.Sir_syzch2_mei = inParam.T120_sirkngk.Sir_syzch2_mei
                    t120_sirkngk.Sir_trk2_no = inParam.T120_sirkngk.Sir_trk2_no
                    t120_sirkngk.Sir2_kngk = inParam.T120_sirkngk.Sir2_kngk
                    t120_sirkngk.Sirskme3_mei = inParam.T120_sirkngk.Sirskme3_mei
                    t120_sirkngk.Sir_syzch3_mei = inParam.T120_sirkngk.Sir_syzch3_mei
                    t120_sirkngk.Sir_trk3_no = inParam.T120_sirkngk.Sir_trk3_no
                    t120_sirkngk.Sir3_kngk = inParam.T120_sirkngk.Sir3_kngk
                    t120_sirkngk.Sirskme4_mei = inParam.T120_sirkngk.Sirskme4_mei
                    t120_sirkngk.Sir_syzch4_mei = inParam.T120_sirkngk.Sir_syzch4_mei
                    t120_sirkngk.Sir_trk4_no = inParam.T120_sirkngk.Sir_trk4_no
                    t120_sirkngk.Sir4_kngk = inParam.T120_sirkngk.Sir4_kngk
                    t120_sirkngk.Jkig_sirsk_kei_kngk = inParam.T120_sirkngk.Jkig_sirsk_kei_kngk
                    t120_sirkngk.Sir_kei_kngk = inParam.T120_sirkngk.Sir_kei_kngk
                    t120_sirkngk.Sishksn_date = inParam.T120_sirkngk.Sishksn_date
                    t120_sirkngk.Sishksn_date = inParam.T120_sirkngk.Sishksn_date

                    ' LINQ to SQL sends an UPDATE only for members whose values changed, inside
                    ' the caller's transaction.
                    db.SubmitChanges()

                    Me._logger.WriteOperaLog(_method, outputWriter.GetLog, Me._formId)

                End Using

            Catch ex As Exception
                Me._logger.WriteErrorLog(_method, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                Me._logger.WriteInfoLog(_method, "METHOD_END", Nothing, Nothing)
            End Try

        End Sub


        ''' <summary>
        ''' T120_sirkngkテーブルデータの全削除処理
        ''' </summary>
        Public Sub DeleteT120sirkngk()

            Dim _method As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(_method, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(DirectCast(Me._dbTransaction, System.Data.IDbTransaction).Connection)
                db.Transaction = DirectCast(Me._dbTransaction, System.Data.Common.DbTransaction)

                Using outputWriter = New OutputWriter
                    db.Log = outputWriter

                    ' Loads every row into memory and marks each for deletion. SubmitChanges then
                    ' issues one DELETE per row, and an empty table issues none.
                    db.T120_sirkngk.DeleteAllOnSubmit((From q In db.T120_sirkngk Select q).ToList)

                    'コミット
                    db.SubmitChanges()

                    Me._logger.WriteOperaLog(_method, outputWriter.GetLog, Me._formId)

                End Using

            Catch ex As Exception
                Me._logger.WriteErrorLog(_method, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                Me._logger.WriteInfoLog(_method, "METHOD_END", Nothing, Nothing)
            End Try

        End Sub

    End Class

End Namespace
