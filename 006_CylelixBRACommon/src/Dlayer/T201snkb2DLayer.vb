' Provides data access to the T201_snkb2 table through a LINQ to SQL BRADataContext over SQLite:
' reading every row, deleting every row and inserting one. Reads go through a separate context on
' DBConnection.GetConnection, while delete and insert run on the connection of the constructor's
' transaction and enlist in it, so the caller decides when to commit. The SQL each write produces
' is captured by an OutputWriter and logged under the form ID. Any error is logged and raised
' again as BRASystemException with code ZZM499E.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer

    Public Class T201snkb2DLayer

        Private _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod.DeclaringType.Name)
        Private _formId As String = ""
        ''' <summary>
        ''' Required by the write methods only; the read ignores it.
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
            Me._formId = formId
            Me._dbTransaction = sqliteTransaction
        End Sub


        '============================================================
        '検索処理
        '============================================================
        ''' <summary>
        ''' T201_snkb2を取得します。
        ''' </summary>
        ''' <returns>T201_snkb2</returns>
        ''' <remarks></remarks>
        ''' <history>2011/9/5 新規作成</history>
        Public Function SelectT201snkb201List() As T201snkb2DLayer_SelectT201snkb201ListOut

            Dim _method As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Dim retOut As New T201snkb2DLayer_SelectT201snkb201ListOut

            Try
                Me._logger.WriteInfoLog(_method, "METHOD_START", Nothing, Nothing)

                ' This context is not tied to the stored transaction, so the read runs outside it.
                Dim db As New BRADataContext(DBConnection.GetConnection)

                'T201_snkb2の一覧を取得する
                Dim t201_snkb2list As List(Of T201_snkb2) = (From snkb2 As T201_snkb2 In db.T201_snkb2).ToList

                ' ToList has run the query; an empty table gives an empty list.
                retOut.T201_snkb2list = t201_snkb2list

                'ログ出力はしない


                Return retOut

            Catch ex As Exception
                ' Whatever fails, the caller receives a BRASystemException with code ZZM499E, and
                ' the Finally still logs METHOD_END.
                Me._logger.WriteErrorLog(_method, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                Me._logger.WriteInfoLog(_method, "METHOD_END", Nothing, Nothing)
            End Try

        End Function


        ''' <summary>
        ''' T201_snkb2を全削除します。
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub DeleteT201snkb201()

            Dim _method As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(_method, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(DirectCast(Me._dbTransaction, System.Data.IDbTransaction).Connection)
                ' Without this assignment SubmitChanges would commit on its own, outside the
                ' caller's transaction.
                db.Transaction = DirectCast(Me._dbTransaction, System.Data.Common.DbTransaction)

                Using outputWriter = New OutputWriter
                    db.Log = outputWriter

                    ' Loads every row before deleting, so each row becomes its own DELETE at
                    ' SubmitChanges; an empty table sends none.
                    db.T201_snkb2.DeleteAllOnSubmit((From q In db.T201_snkb2 Select q).ToList)

                    db.SubmitChanges()

                    ' Skipped when SubmitChanges throws, so only successful writes reach the
                    ' operation log.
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
        ''' T201_snkb2を新規登録します。
        ''' </summary>
        ''' <param name="inParam">登録パラメータ</param>
        ''' <remarks></remarks>
        Public Sub InsertT201snkb2(ByVal inParam As T201snkb2DLayer_InsertT201snkb2In)

            Dim _method As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(_method, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(DirectCast(Me._dbTransaction, System.Data.IDbTransaction).Connection)
                db.Transaction = DirectCast(Me._dbTransaction, System.Data.Common.DbTransaction)

                Using outputWriter = New OutputWriter
                    db.Log = outputWriter

                    ' Nothing is written until SubmitChanges, where a key conflict raises the
                    ' exception that becomes ZZM499E.
                    db.T201_snkb2.InsertOnSubmit(inParam.T201_snkb2)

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
