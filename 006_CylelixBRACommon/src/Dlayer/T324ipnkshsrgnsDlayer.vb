' Reads, inserts and deletes rows of the T324_ipnkshsrgns table through BRADataContext, a LINQ to
' SQL style context. The constructor stores a screen ID and an SQLite transaction. Each write
' method builds a fresh context on that transaction's connection and enlists it in the
' transaction. It captures the generated SQL in an OutputWriter and sends it to the operation log
' tagged with the screen ID. The list query instead opens its context on
' DBConnection.GetConnection(); every method logs any failure and rethrows it as
' BRASystemException("ZZM499E"), and none commits, so commit or rollback is left to the caller.
Imports Cylelix.BRA.Common.Common

Namespace Dlayer
''' <summary>
''' T324_IPNKSHSRGNSDLayer
''' </summary>
Public Class T324ipnkshsrgnsDlayer

    ''' <summary>ロガー</summary>
    Private _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
    ''' <summary>画面ID</summary>
    Private _formId As String = ""
    ''' <summary>トランザクション</summary>
    Private _dbTransaction As System.Data.SQLite.SQLiteTransaction

    ''' <summary>
    ''' T324_IPNKSHSRGNSDLayerコンストラクタ
    ''' </summary>
    ''' <param name="formId">画面ID</param>
    ''' <param name="sqliteTransaction">トランザクション</param>
    Public Sub New(ByVal formId As String, ByVal sqliteTransaction As System.Data.SQLite.SQLiteTransaction)

        _formId = formId
        ' Only the write methods read this field: with Nothing here they fail on
        ' _dbTransaction.Connection and surface ZZM499E, while the list query, which never touches
        ' it, still works.
        _dbTransaction = sqliteTransaction

    End Sub

    ''' <summary>
    ''' 事業所内処理項目マスタ 登録
    ''' </summary>
    ''' <param name="inParam">引数Bean</param>
    Public Sub InsertT324ipnkshsrgns(ByVal inParam As Bean.T324ipnkshsrgnsDlayer_InsertT324ipnkshsrgnsIn)

        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            'データコンテキスト作成
            Dim dbContext As BRADataContext = New BRADataContext(_dbTransaction.Connection)
            ' Assigning the transaction makes SubmitChanges run inside the caller's transaction
            ' rather than its own, so the insert disappears if the caller rolls back.
            dbContext.Transaction = _dbTransaction

            Using sw As OutputWriter = New OutputWriter()

                'ログ設定
                dbContext.Log = sw

                '事業所内処理項目マスタ 登録
                dbContext.T324_ipnkshsrgns.InsertOnSubmit(inParam.T324_ipnkshsrgns)
                ' Sends the single INSERT; if the database rejects the row, for example on a key
                ' clash, control jumps to the Catch and the operation log below is never written.
                dbContext.SubmitChanges()

                ' The log holds only this call's SQL, because every call creates its own
                ' OutputWriter.
                _logger.WriteOperaLog(methodName, sw.GetLog(), _formId)

            End Using

        Catch ex As Exception

            _logger.WriteErrorLog(methodName, ex, "ZZM499E")

            ' The original exception survives only in the error log; callers see nothing but the
            ' message code ZZM499E.
            Throw New BRASystemException("ZZM499E")
        Finally
            ' Runs on success and failure alike, so each METHOD_START gets a matching METHOD_END.
            _logger.WriteInfoLog(methodName, "METHOD_END")

        End Try

    End Sub

    ''' <summary>
    ''' 事業所内処理項目マスタ 削除01
    ''' </summary>
    ''' <param name="inParam">引数Bean</param>
    Public Sub DeleteT324ipnkshsrgns01(ByVal inParam As Bean.T324ipnkshsrgnsDlayer_DeleteT324ipnkshsrgns01In)

        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            'データコンテキスト作成
            Dim dbContext As BRADataContext = New BRADataContext(_dbTransaction.Connection)
            dbContext.Transaction = _dbTransaction

            Using sw As OutputWriter = New OutputWriter()

                'ログ設定
                dbContext.Log = sw

                '事業所内処理項目マスタ 削除
                dbContext.T324_ipnkshsrgns.DeleteAllOnSubmit( _
                                From q In dbContext.T324_ipnkshsrgns _
                                Where q.Kaik_nen_date = inParam.Kaik_nen_date _
                                And q.Jgynusi_mei = inParam.Jgynusi_mei _
                            )
                ' DeleteAllOnSubmit loads every row matching both Kaik_nen_date and Jgynusi_mei,
                ' and SubmitChanges then issues one DELETE per loaded row: three matches give
                ' three DELETE statements in the logged SQL, and no match submits nothing.
                dbContext.SubmitChanges()

                _logger.WriteOperaLog(methodName, sw.GetLog(), _formId)

            End Using

        Catch ex As Exception

            _logger.WriteErrorLog(methodName, ex, "ZZM499E")

            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")

        End Try

    End Sub

    ''' <summary>
    ''' 事業所内処理項目マスタリストを取得01
    ''' </summary>
    ''' <param name="inParam">引数Bean</param>
    ''' <returns>検索結果</returns>
    Public Function SelectT324ipnkshsrgns01List(ByVal inParam As Bean.T324ipnkshsrgnsDlayer_SelectT324ipnkshsrgns01ListIn) _
                    As Bean.T324ipnkshsrgnsDlayer_SelectT324ipnkshsrgns01ListOut
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Dim outParam As Bean.T324ipnkshsrgnsDlayer_SelectT324ipnkshsrgns01ListOut = New Bean.T324ipnkshsrgnsDlayer_SelectT324ipnkshsrgns01ListOut

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            'データコンテキスト作成
            Dim detaConte As BRADataContext = New BRADataContext(DBConnection.GetConnection())

            '事業所内処理項目マスタ
            Dim t324ipnkshsrgnsList As List(Of T324_ipnkshsrgns) = ( _
                                From ipnkshsrgns In detaConte.T324_ipnkshsrgns _
                                Where ipnkshsrgns.Kaik_nen_date = inParam.Kaik_nen_date _
                                And ipnkshsrgns.Jgynusi_mei = inParam.Jgynusi_mei _
                                Order By ipnkshsrgns.Gysh_kbn, ipnkshsrgns.Hnsh_kmk_kbn _
                                Select ipnkshsrgns).ToList()

            ' Rows come sorted by Gysh_kbn, then Hnsh_kmk_kbn, so keys (2,1), (1,5), (1,2) are
            ' returned as (1,2), (1,5), (2,1); no match yields an empty list, not Nothing.
            outParam.T324_ipnkshsrgnlist = t324ipnkshsrgnsList

        Catch ex As Exception

            _logger.WriteErrorLog(methodName, ex, "ZZM499E")

            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")

        End Try

        ' Reached only when the query succeeded, since the Catch always rethrows.
        Return outParam

    End Function

    ''' <summary>
    ''' 事業所内処理項目マスタテーブル 削除
    ''' </summary>
    Public Sub DeleteT324ipnkshsrgns1()

        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            'データコンテキスト作成
            Dim dbContext As BRADataContext = New BRADataContext(_dbTransaction.Connection)
            dbContext.Transaction = _dbTransaction

            Using sw As OutputWriter = New OutputWriter()

                'ログ設定
                dbContext.Log = sw

                '事業所内処理項目マスタ 削除
                dbContext.T324_ipnkshsrgns.DeleteAllOnSubmit( _
                                (From q In dbContext.T324_ipnkshsrgns).ToList() _
                            )

                ' With no filter, ToList pulls the whole table into memory and one DELETE per row
                ' is submitted, so the work grows with the table size.
                dbContext.SubmitChanges()

                _logger.WriteOperaLog(methodName, sw.GetLog(), _formId)

            End Using

        Catch ex As Exception

            _logger.WriteErrorLog(methodName, ex, "ZZM499E")

            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")

        End Try

    End Sub

End Class
End Namespace
