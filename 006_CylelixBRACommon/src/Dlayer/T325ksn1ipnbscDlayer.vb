' Lists, inserts and wipes rows of the T325_ksn1ipn_bsc table through BRADataContext. The screen
' ID and SQLite transaction given to the constructor serve the two write methods. Each builds its
' own context on the transaction's connection, joins the transaction and writes the captured SQL
' to the operation log. The unfiltered list read uses DBConnection.GetConnection() instead.
' Failures are logged and rethrown as BRASystemException("ZZM499E"), and nothing here commits.
Imports Cylelix.BRA.Common.Common

Namespace Dlayer
''' <summary>
''' T325_KSN1IPNBSCDLayer
''' </summary>
Public Class T325ksn1ipnbscDlayer

    ''' <summary>ロガー</summary>
    Private _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
    ''' <summary>画面ID</summary>
    Private _formId As String = ""
    ''' <summary>トランザクション</summary>
    Private _dbTransaction As System.Data.SQLite.SQLiteTransaction

    ''' <summary>
    ''' T325_KSN1IPNBSCDLayerコンストラクタ
    ''' </summary>
    ''' <param name="formId">画面ID</param>
    ''' <param name="sqliteTransaction">トランザクション</param>
    Public Sub New(ByVal formId As String, ByVal sqliteTransaction As System.Data.SQLite.SQLiteTransaction)

        _formId = formId
        ' Kept for the insert and delete only; SelectT325ksn1ipnbsc01List never reads it.
        _dbTransaction = sqliteTransaction

    End Sub

    ''' <summary>
    ''' 計算対象法人情報マスタリストを取得01
    ''' </summary>
    ''' <returns>検索結果</returns>
    Public Function SelectT325ksn1ipnbsc01List() As Bean.T325ksn1ipnbscDLayer_SelectT325ksn1ipnbsc01ListOut
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Dim outParam As Bean.T325ksn1ipnbscDLayer_SelectT325ksn1ipnbsc01ListOut = New Bean.T325ksn1ipnbscDLayer_SelectT325ksn1ipnbsc01ListOut

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            'データコンテキスト作成
            Dim detaConte As BRADataContext = New BRADataContext(DBConnection.GetConnection())

            '計算対象法人情報マスタ
            Dim t325ksn1ipnbscList As List(Of T325_ksn1ipn_bsc) = ( _
                                From q In detaConte.T325_ksn1ipn_bsc _
                                Select q).ToList()

            ' The query has no Order By, so row order is whatever the database returns; an empty
            ' table gives an empty list.
            outParam.T325_ksn1ipnbsclist = t325ksn1ipnbscList

        Catch ex As Exception

            _logger.WriteErrorLog(methodName, ex, "ZZM499E")

            ' Callers get only the code ZZM499E; the underlying exception is recorded in the error
            ' log just above.
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")

        End Try

        Return outParam

    End Function

    ''' <summary>
    ''' 計算対象法人情報マスタ 登録01
    ''' </summary>
    ''' <param name="inParam">引数Bean</param>
    Public Sub InsertT325ksn1ipnbsc01(ByVal inParam As Bean.T325ksn1ipnbscDLayer_InsertT325ksn1ipnbsc01In)

        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            'データコンテキスト作成
            Dim dbContext As BRADataContext = New BRADataContext(_dbTransaction.Connection)
            ' Enlisting the context means SubmitChanges joins the caller's open transaction, and
            ' the row becomes permanent only when the caller commits.
            dbContext.Transaction = _dbTransaction

            Using sw As OutputWriter = New OutputWriter()

                'ログ設定
                dbContext.Log = sw

                '計算対象法人情報マスタ 登録
                dbContext.T325_ksn1ipn_bsc.InsertOnSubmit(inParam.T325_ksn1ipnbsc)
                ' A rejected insert throws here, skipping the operation log and landing in the
                ' Catch.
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
    ''' 計算対象法人情報マスタテーブル 削除
    ''' </summary>
    Public Sub DeleteT325ksn1ipnbsc()

        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            'データコンテキスト作成
            Dim dbContext As BRADataContext = New BRADataContext(_dbTransaction.Connection)
            dbContext.Transaction = _dbTransaction

            Using sw As OutputWriter = New OutputWriter()

                'ログ設定
                dbContext.Log = sw

                '計算対象法人情報マスタ 削除
                dbContext.T325_ksn1ipn_bsc.DeleteAllOnSubmit( _
                                (From q In dbContext.T325_ksn1ipn_bsc).ToList())

                ' Every row is loaded by ToList and deleted one statement at a time; an empty
                ' table submits no statements.
                dbContext.SubmitChanges()

                ' The logged SQL covers just this call, since the OutputWriter is new per call.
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
