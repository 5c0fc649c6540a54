' Provides list, insert and full-delete access to the T326_ksn1ipn_syn table over BRADataContext.
' The constructor saves a screen ID for log entries and an SQLite transaction for the writes. The
' insert and delete each open a new context on that transaction's connection, attach the
' transaction, and pass the SQL captured by an OutputWriter to the operation log. The list read
' runs on DBConnection.GetConnection() and ignores the transaction. All failures become
' BRASystemException("ZZM499E") after an error-log entry, and committing is left to the caller.
Imports Cylelix.BRA.Common.Common

Namespace Dlayer
''' <summary>
''' T326_KSN1IPNSYNDLayer
''' </summary>
Public Class T326ksn1ipnsynDlayer

    ''' <summary>ロガー</summary>
    Private _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
    ''' <summary>画面ID</summary>
    Private _formId As String = ""
    ''' <summary>トランザクション</summary>
    Private _dbTransaction As System.Data.SQLite.SQLiteTransaction

    ''' <summary>
    ''' T326_KSN1IPNSYNDLayerコンストラクタ
    ''' </summary>
    ''' <param name="formId">画面ID</param>
    ''' <param name="sqliteTransaction">トランザクション</param>
    Public Sub New(ByVal formId As String, ByVal sqliteTransaction As System.Data.SQLite.SQLiteTransaction)

        _formId = formId
        ' Read only by the insert and delete; if it is Nothing, they fail at .Connection and raise
        ' ZZM499E.
        _dbTransaction = sqliteTransaction

    End Sub

    ''' <summary>
    ''' 内部項目集計表パターンマスタリストを取得01
    ''' </summary>
    ''' <returns>検索結果</returns>
    Public Function SelectT326ksn1ipnsyn01List() As Bean.T326ksn1ipnsynDlayer_SelectT326ksn1ipnsyn01ListOut
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Dim outParam As Bean.T326ksn1ipnsynDlayer_SelectT326ksn1ipnsyn01ListOut = New Bean.T326ksn1ipnsynDlayer_SelectT326ksn1ipnsyn01ListOut

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            'データコンテキスト作成
            Dim detaConte As BRADataContext = New BRADataContext(DBConnection.GetConnection())

            '内部項目集計表パターンマスタ
            Dim t326ksn1ipnsynList As List(Of T326_ksn1ipn_syn) = ( _
                                From q In detaConte.T326_ksn1ipn_syn _
                                Select q).ToList()

            ' Every row is returned without sorting, so callers must not rely on order; no rows
            ' means an empty list.
            outParam.T326ksn1ipnsynlist = t326ksn1ipnsynList


        Catch ex As Exception

            _logger.WriteErrorLog(methodName, ex, "ZZM499E")

            ' Callers receive only the message code; the detail stays in the error log.
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")

        End Try

        Return outParam

    End Function

    ''' <summary>
    ''' 内部項目集計表パターンマスタ 登録01
    ''' </summary>
    ''' <param name="inParam">引数Bean</param>
    Public Sub InsertT326ksn1ipnsyn01(ByVal inParam As Bean.T326ksn1ipnsynDlayer_InsertT326ksn1ipnsyn01In)

        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            'データコンテキスト作成
            Dim dbContext As BRADataContext = New BRADataContext(_dbTransaction.Connection)
            ' Because the context shares the caller's transaction, this insert and any delete made
            ' in the same transaction succeed or roll back together.
            dbContext.Transaction = _dbTransaction

            Using sw As OutputWriter = New OutputWriter()

                'ログ設定
                dbContext.Log = sw

                '内部項目集計表パターンマスタ 登録
                dbContext.T326_ksn1ipn_syn.InsertOnSubmit(inParam.T326ksn1ipnsyn)
                ' Any database error here skips the operation log and is converted in the Catch.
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
    ''' 内部項目集計表パターンマスタテーブル 削除
    ''' </summary>
    Public Sub DeleteT326ksn1ipnsyn()

        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            'データコンテキスト作成
            Dim dbContext As BRADataContext = New BRADataContext(_dbTransaction.Connection)
            dbContext.Transaction = _dbTransaction

            Using sw As OutputWriter = New OutputWriter()

                'ログ設定
                dbContext.Log = sw

                '内部項目集計表パターンマスタ 削除
                dbContext.T326_ksn1ipn_syn.DeleteAllOnSubmit( _
                                (From q In dbContext.T326_ksn1ipn_syn).ToList())

                ' ToList materialises the full table first; SubmitChanges then sends a DELETE for
                ' each row, none at all when the table is already empty.
                dbContext.SubmitChanges()

                _logger.WriteOperaLog(methodName, sw.GetLog(), _formId)

            End Using

        Catch ex As Exception

            _logger.WriteErrorLog(methodName, ex, "ZZM499E")

            Throw New BRASystemException("ZZM499E")
        Finally
            ' Logged whether or not the body threw, so each START entry is closed by an END entry.
            _logger.WriteInfoLog(methodName, "METHOD_END")

        End Try

    End Sub

End Class
End Namespace
