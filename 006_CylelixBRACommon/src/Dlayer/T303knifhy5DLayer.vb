' Reads and writes rows of the T303_knifhy5 table through LINQ to SQL, keyed by the pair
' Kaik_nen_date and Jgynusi_mei. The two select methods open their own connection from
' DBConnection.GetConnection, while the insert and delete methods run on the SQLiteTransaction
' handed to the constructor, so the caller must commit or roll back. Every method logs
' METHOD_START and METHOD_END, and the write methods also record the SQL they sent. Any failure is
' written to the error log and surfaces to the caller only as BRASystemException with code
' ZZM499E.
Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
''' <summary>　
''' 監査報告書提出状況テーブル(T303_knifhy5)用データレイヤークラス
''' </summary>
Public Class T303knifhy5DLayer

    ''' <summary>
    ''' ロガー
    ''' </summary>
    Private _logger As New Common.BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

    ''' <summary>
    ''' 帳票ID or 画面ID
    ''' </summary>
    Private _formId As String = ""

    ''' <summary>
    ''' DBトランザクション
    ''' </summary>
    Private _dbTransaction As SQLiteTransaction
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="formId">帳票ID or 画面ID</param>
    ''' <param name="sqliteTransaction">SQLiteTransaction</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLiteTransaction)
        ' Used only as the screen or form tag on the operation logs written by the insert and
        ' delete methods.
        _formId = formId
        ' Needed only by the write methods, which never commit it. If it is Nothing, those methods
        ' fail inside their Try and the caller receives ZZM499E.
        _dbTransaction = sqliteTransaction
    End Sub

    ''' <summary>
    ''' 監査報告書提出状況情報を取得する処理
    ''' </summary>
    ''' <param name="inParam">パラメータエンティティ</param>
    ''' <returns>DBから取得した監査報告書提出状況情報1レコードをLINQエンティティに追加したものを返す</returns>
    ''' <remarks></remarks>
    Public Function SelectT303knifhy5(ByVal inParam As T303knifhy5DLayer_SelectT303knifhy5In) As T303knifhy5DLayer_SelectT303knifhy5Out

        ' メソッド名を取得
        Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        ' 生成するエンティティを定義
        Dim outParam As New T303knifhy5DLayer_SelectT303knifhy5Out

        ' SingleOrDefault returns Nothing when no row has the given date and name, so callers must
        ' check outParam.T303_knifhy5. If two rows share the pair, it throws, and the Catch turns
        ' that into ZZM499E.
        Try
            ' メソッドの開始をログ出力
            _logger.WriteInfoLog(currentMethod, "METHOD_START", Nothing, Nothing)

            ' LINQ to SQLによるデータ取得
            Dim db As New BRADataContext(DBConnection.GetConnection)

            ' 監査報告書提出状況情報を取得
            Dim _T303_knifhy5 As T303_knifhy5 = (From knisnk In db.T303_knifhy5 _
                    Where _
                    knisnk.Kaik_nen_date = inParam.Kaik_nen_date And _
                    knisnk.Jgynusi_mei = inParam.Jgynusi_mei _
                    Select knisnk).SingleOrDefault()

            ''取得した情報をパラメータエンティティにセット
            outParam.T303_knifhy5 = _T303_knifhy5
            ' The Finally block still runs after this Return, so METHOD_END is logged once the
            ' result is ready.
            Return outParam

        Catch ex As Exception
            ' ログを出力
            _logger.WriteErrorLog(currentMethod, ex, "ZZM499E", Nothing)
            ' The original exception goes only to the error log. The caller sees just the code, so
            ' look in the log to find the cause.
            Throw New Common.BRASystemException("ZZM499E", Nothing)
        Finally
            ' 処理終了ログを出力
            _logger.WriteInfoLog(currentMethod, "METHOD_END", Nothing, Nothing)
        End Try

    End Function

    ''' <summary>
    ''' 監査報告書提出状況情報を登録する処理
    ''' </summary>
    ''' <param name="inParam">パラメータエンティティ</param>
    ''' <remarks></remarks>
    Public Sub InsertT303knifhy5(ByVal inParam As T303knifhy5DLayer_InsertT303knifhy5In)

        ' メソッド名を取得
        Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        ' The insert runs on the caller's transaction, so it stays uncommitted until the caller
        ' commits.
        Try
            ' メソッドの開始をログ出力
            _logger.WriteInfoLog(currentMethod, "METHOD_START", Nothing, Nothing)

            ' LINQ to SQLによるデータ登録
            Dim db As New BRADataContext(Me._dbTransaction.Connection)
            ' Binding the context to the caller's transaction puts this insert in the same commit
            ' or rollback as the caller's other writes, instead of in a transaction of its own.
            db.Transaction = Me._dbTransaction

            ' ログ用
            Using writer As New Common.OutputWriter
                ' コンテキストのログ出力先を設定
                db.Log = writer
                '挿入する情報を設定
                db.T303_knifhy5.InsertOnSubmit(inParam.T303_knifhy5)
                ' The SQL captured by writer goes to the operation log only after SubmitChanges
                ' succeeds. A failed insert leaves just the error log.
                db.SubmitChanges()
                ' ログを出力
                _logger.WriteOperaLog(currentMethod, writer.GetLog(), _formId)
            End Using

        Catch ex As Exception
            ' ログを出力
            _logger.WriteErrorLog(currentMethod, ex, "ZZM499E", Nothing)
            ' Same handling as in the select. A duplicate-key insert reaches the caller only as
            ' ZZM499E.
            Throw New Common.BRASystemException("ZZM499E", Nothing)
        Finally
            ' 処理終了ログを出力
            _logger.WriteInfoLog(currentMethod, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' 監査報告書提出状況情報を削除する処理
    ''' </summary>
    ''' <param name="inParam">パラメータエンティティ</param>
    ''' <remarks></remarks>
    Public Sub DeleteT303knifhy5(ByVal inParam As T303knifhy5DLayer_DeleteT303knifhy5In)

        ' メソッド名を取得
        Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        ' Deletes by the same key pair the single select uses. Matches are loaded with ToList
        ' first and then each is marked for deletion.
        Try
            ' メソッドの開始をログ出力
            _logger.WriteInfoLog(currentMethod, "METHOD_START", Nothing, Nothing)

            ' LINQ to SQLによるデータ削除
            Dim db As New BRADataContext(Me._dbTransaction.Connection)
            ' As in the insert, the delete joins the caller's transaction and can be rolled back
            ' with it.
            db.Transaction = Me._dbTransaction

            ' ログ用
            Using writer As New Common.OutputWriter
                ' コンテキストのログ出力先を設定
                db.Log = writer
                ' 削除対象の情報を取得
                db.T303_knifhy5.DeleteAllOnSubmit(
                    (From q In db.T303_knifhy5 _
                    Where _
                    q.Kaik_nen_date = inParam.Kaik_nen_date And _
                    q.Jgynusi_mei = inParam.Jgynusi_mei _
                    Select q).ToList())
                ' With no match nothing is deleted.
                db.SubmitChanges()
                ' ログを出力
                _logger.WriteOperaLog(currentMethod, writer.GetLog(), _formId)
            End Using

        Catch ex As Exception
            ' ログを出力
            _logger.WriteErrorLog(currentMethod, ex, "ZZM499E", Nothing)
            ' Any failure during the load or the delete surfaces only as ZZM499E.
            Throw New Common.BRASystemException("ZZM499E", Nothing)
        Finally
            ' 処理終了ログを出力
            _logger.WriteInfoLog(currentMethod, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' 監査報告書提出状況情報を取得する処理
    ''' </summary>
    ''' <returns>DBから取得した監査報告書提出状況情報のリスト</returns>
    ''' <remarks></remarks>
    Public Function SelectT303knifhy501List() As T303knifhy5DLayer_SelectT303knifhy501ListOut

        ' メソッド名を取得
        Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        ' 生成するエンティティを定義
        Dim outParam As New T303knifhy5DLayer_SelectT303knifhy501ListOut

        ' Reads the whole table, sorted by Kaik_nen_date and then by Jgynusi_mei. ToList yields an
        ' empty list, not Nothing, when the table has no rows.
        Try
            ' メソッドの開始をログ出力
            _logger.WriteInfoLog(currentMethod, "METHOD_START", Nothing, Nothing)

            ' LINQ to SQLによるデータ取得
            Dim db As New Common.BRADataContext(Common.DBConnection.GetConnection)

            ' 監査報告書提出状況情報を取得
            Dim _T303_knifhy5list As List(Of T303_knifhy5) = _
                (From knisnk In db.T303_knifhy5 _
                Order By knisnk.Kaik_nen_date, _
                knisnk.Jgynusi_mei _
                Select knisnk).ToList()

            '取得した情報をパラメータエンティティにセット
            outParam.T303_knifhy5list = _T303_knifhy5list
            ' The Finally block still logs METHOD_END after this Return.
            Return outParam

        Catch ex As Exception
            ' ログを出力
            _logger.WriteErrorLog(currentMethod, ex, "ZZM499E", Nothing)
            ' The cause is kept only in the error log.
            Throw New Common.BRASystemException("ZZM499E", Nothing)
        Finally
            ' 処理終了ログを出力
            _logger.WriteInfoLog(currentMethod, "METHOD_END", Nothing, Nothing)
        End Try

    End Function

    ''' <summary>
    ''' 監査報告書提出状況情報( T303_knifhy5 )を削除する処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DeleteT303knifhy501()

        ' メソッド名を取得
        Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        ' Clears the whole table by loading every row into memory and marking each one for
        ' deletion.
        Try
            ' メソッドの開始をログ出力
            _logger.WriteInfoLog(currentMethod, "METHOD_START", Nothing, Nothing)

            ' LINQ to SQLによるデータ削除
            Dim db As New BRADataContext(Me._dbTransaction.Connection)
            ' Ties the full-table delete to the caller's transaction, so a rollback restores every
            ' row.
            db.Transaction = Me._dbTransaction

            ' ログ用
            Using writer As New Common.OutputWriter
                ' コンテキストのログ出力先を設定
                db.Log = writer
                '削除処理
                db.T303_knifhy5.DeleteAllOnSubmit( _
                    (From q In db.T303_knifhy5 _
                    Select q).ToList())
                ' LINQ to SQL sends one DELETE for each loaded row, so the work grows with the
                ' table's size. An empty table sends nothing.
                db.SubmitChanges()
                ' ログを出力
                _logger.WriteOperaLog(currentMethod, writer.GetLog(), _formId)
            End Using

        Catch ex As Exception
            ' ログを出力
            _logger.WriteErrorLog(currentMethod, ex, "ZZM499E", Nothing)
            ' On failure nothing is committed here. Any rollback is left to the caller.
            Throw New Common.BRASystemException("ZZM499E", Nothing)
        Finally
            ' 処理終了ログを出力
            _logger.WriteInfoLog(currentMethod, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

End Class
End Namespace
