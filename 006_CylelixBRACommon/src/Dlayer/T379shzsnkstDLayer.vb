' Reads and writes rows of the T379_shzsnkst table keyed by Info_no. The two select methods open
' their own connection through DBConnection.GetConnection, so they run outside the caller's
' transaction. The update, insert and delete-all methods run on the connection and transaction
' given to the constructor and leave commit or rollback to the caller. Every method logs its start
' and end, and on any failure logs the exception and throws BRASystemException with code ZZM499E
' in place of the original exception.
Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common.Bean
Imports Cylelix.BRA.Common.Common

Namespace Dlayer
''' <summary>
''' ICXKS410_T379_死体検案情報（調査票）作成テーブルアクセス
''' </summary>
Public Class T379shzsnkstDLayer
    ''' <summary>
    ''' ロガー
    ''' </summary>
    Dim _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

    ''' <summary>
    ''' フォームID（ログ出力用）
    ''' </summary>
    Private _formId As String = ""

    ''' <summary>
    ''' トランザクション
    ''' </summary>
    Private _dbTransaction As SQLiteTransaction

    ''' <summary>
    ''' The transaction is only used by the write methods; if it is Nothing, they fail when reading
    ''' its Connection, and that error surfaces as ZZM499E.
    ''' </summary>
    Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLiteTransaction)
        Me._formId = formId
        Me._dbTransaction = sqliteTransaction
    End Sub

    ''' <summary>
    ''' ICXKS410_T379_死体検案書（調査票）作成テーブルから１件を取得します
    ''' </summary>
    Public Function SelectT379shzsnkst(inParam As T379shzsnkstDLayer_SelectT379shzsnkstIn) As T379shzsnkstDLayer_SelectT379shzsnkstOut
        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim output As New T379shzsnkstDLayer_SelectT379shzsnkstOut()
        Try
            'メソッド開始ログ
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START")

            Dim db As New BRADataContext(DBConnection.GetConnection)
            ' SingleOrDefault leaves Nothing in the output when no row has this Info_no, and
            ' throws, reported as ZZM499E, when more than one row matches.
            Dim q = (From shzsnkst In db.T379_shzsnkst
                         Where (shzsnkst.Info_no = inParam.Info_no)
                     Select shzsnkst).SingleOrDefault

            output.T379_shzsnkst = q

            Return output

        Catch ex As Exception
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            '処理終了ログ出力
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END")
        End Try
    End Function

    ''' <summary>
    ''' ICXKS410_T379_死体検案情報（調査票）作成テーブルを更新します
    ''' </summary>
    Public Sub UpdateT379shzsnkst(inParam As T379shzsnkstDLayer_UpdateT379shzsnkstIn)
        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            'メソッド開始ログ
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START")


            ' The context must be built on the transaction's own connection and also be given the
            ' transaction, so that its SQL joins the caller's unit of work.
            Dim db As New BRADataContext(_dbTransaction.Connection)
            db.Transaction = _dbTransaction
            Using sw = New OutputWriter
                ' The context writes its generated SQL into sw, and that text becomes the
                ' operation log at the end of the block.
                db.Log = sw

                ' The row is loaded through the same context that will submit it, so the property
                ' changes below are tracked and sent as an UPDATE.
                Dim q = (From shzsnkst In db.T379_shzsnkst
                        Where (shzsnkst.Info_no = inParam.T379_shzsnkst.Info_no)
                        Select shzsnkst).SingleOrDefault

                ' If no row matches, q is Nothing and the first assignment throws, reported as
                ' ZZM499E. Only these five columns are copied, and all other columns keep their
                ' stored values.
                With q
                    .Kzikkn_st_date = inParam.T379_shzsnkst.Kzikkn_st_date
                    .Kzikkn_st_date_anbn = inParam.T379_shzsnkst.Kzikkn_st_date_anbn
                    .Nwrtkri_tky_flg = inParam.T379_shzsnkst.Nwrtkri_tky_flg
                    .Sishksn_date = inParam.T379_shzsnkst.Sishksn_date
                    .Sishksnusr_mei = inParam.T379_shzsnkst.Sishksnusr_mei
                End With

                db.SubmitChanges()

                ' The operation log is written only after SubmitChanges succeeds, so a failed
                ' write leaves no SQL entry under this form ID.
                _logger.WriteOperaLog(METHOD_NAME, sw.GetLog, _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            '処理終了ログ出力
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END")
        End Try
    End Sub

    ''' <summary>
    ''' ICXKS410_T379_死体検案情報（調査票）作成テーブルにデータを追加します
    ''' </summary>
    Public Sub InsertT379shzsnkst(inParam As T379shzsnkstDLayer_InsertT379shzsnkstIn)
        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            'メソッド開始ログ
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START")

            Dim db As New BRADataContext(_dbTransaction.Connection)
            db.Transaction = _dbTransaction
            Using sw = New OutputWriter
                db.Log = sw

                ' The caller's entity object itself is attached to this context and inserted, so
                ' its key and required columns must already be set.
                db.T379_shzsnkst.InsertOnSubmit(inParam.T379_shzsnkst)

                db.SubmitChanges()

                _logger.WriteOperaLog(METHOD_NAME, sw.GetLog, _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            '処理終了ログ出力
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END")
        End Try
    End Sub

    ''' <summary>
    ''' ICXKS410_T379_死体検案書（調査票）作成テーブルから全レコードを削除します
    ''' </summary>
    Public Sub DeleteT379shzsnkst01()
        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            'メソッド開始ログ
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START")

            Dim db As New BRADataContext(_dbTransaction.Connection)
            db.Transaction = _dbTransaction
            Using sw = New OutputWriter
                db.Log = sw

                ' Every row is loaded into memory first because DeleteAllOnSubmit works on loaded
                ' entities. On an empty table the list is empty and SubmitChanges issues no
                ' deletes.
                Dim q = (From shzsnkst In db.T379_shzsnkst
                        Select shzsnkst).ToList

                db.T379_shzsnkst.DeleteAllOnSubmit(q)

                db.SubmitChanges()

                _logger.WriteOperaLog(METHOD_NAME, sw.GetLog, _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            '処理終了ログ出力
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END")
        End Try
    End Sub


    ''' <summary>
    ''' ICXKS410_T379_死体検案書（調査票）作成テーブルからデータを取得します
    ''' </summary>
    Public Function SelectT379shzsnkst01List() As T379shzsnkstDlayer_SelectT379shzsnkst01ListOut
        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim output As New T379shzsnkstDlayer_SelectT379shzsnkst01ListOut()
        Try
            'メソッド開始ログ
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START")

            Dim db As New BRADataContext(DBConnection.GetConnection)
            ' Rows come back sorted by ascending Info_no, and the list is empty rather than
            ' Nothing when the table has no rows.
            Dim q = (From shzsnkst In db.T379_shzsnkst Order By shzsnkst.Info_no
                         Select shzsnkst).ToList

            output.T379_shzsnkstlist = q

            Return output

        Catch ex As Exception
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            '処理終了ログ出力
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END")
        End Try
    End Function
End Class
End Namespace
