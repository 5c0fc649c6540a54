' Deletes every row of T221_snk_krks and reads the table back as a list, using a LINQ to SQL
' BRADataContext. The delete runs on the connection and transaction passed to the constructor and
' logs its SQL under the form ID. The read opens its own connection through
' DBConnection.GetConnection and stays outside that transaction. Both methods log their start and
' end and turn any failure into a BRASystemException with code ZZM499E.
Imports Cylelix.BRA.Common.Common

Namespace Dlayer

    ''' <summary>
    ''' T221snkkrksを取り扱う処理を実行する
    ''' </summary>
    Public Class T221snkkrksDlayer

        Private _logger As New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
        Private _formId As String = ""
        ''' <summary>DBトランザクション</summary>
        Private _dbTransaction As SQLite.SQLiteTransaction


        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="formId">画面ID</param>
        ''' <param name="sqliteTransaction">DBトランザクション</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal formId As String,
                       ByVal sqliteTransaction As SQLite.SQLiteTransaction)
            _formId = formId
            ' Only DeleteT221snkkrks02 uses the stored transaction. A Nothing value fails there
            ' when its Connection is read and comes back as ZZM499E.
            _dbTransaction = sqliteTransaction
        End Sub


        ''' <summary>
        ''' 線路使用料収入・費用一件データを全件削除する
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub DeleteT221snkkrks02()
            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(_dbTransaction.Connection)
                db.Transaction = _dbTransaction

                Using sw As New BRA.Common.Common.OutputWriter()
                    db.Log = sw

                    ' Every row is fetched into a list and marked for deletion. SubmitChanges then
                    ' deletes them within the caller's transaction, which is never committed here.
                    db.T221_snk_krks.DeleteAllOnSubmit(db.T221_snk_krks.Select(Function(q) q).ToList)
                    db.SubmitChanges()

                    '操作ログ出力
                    _logger.WriteOperaLog(METHOD_NAME, sw.GetLog, _formId)
                End Using


            Catch ex As Exception
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                ' The caught exception is not passed on, so its detail remains only in the error
                ' log.
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' 線路使用料収入・費用一件データを取得する
        ''' </summary>
        ''' <returns>SelectT221snkkrksIn01ListOut</returns>
        Public Function SelectT221snkkrks01List() As Bean.T221snkkrksDLayer_SelectT221snkkrks01ListOut
            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim outParam As New Bean.T221snkkrksDLayer_SelectT221snkkrks01ListOut

            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(DBConnection.GetConnection())

                '線路使用料収入・費用一件データ情報取得クエリーを作成
                Dim selectQ = From snkkrks01 In db.T221_snk_krks
                            Select snkkrks01

                ' selectQ has no declared type and this file sets no Option Infer, so its type
                ' follows the project setting. ToList runs the query inside the Try, and no
                ' ordering is applied.
                outParam.T221snkkrkslist = selectQ.ToList

                Return outParam

            Catch ex As Exception
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)

            End Try
        End Function

    End Class

End Namespace
