' Reads and writes the supplier-input lock table T009_nyryklock through a LINQ data context: one
' method loads every row, and the others update the row matching a flag, insert a row, or delete
' all rows. The constructor stores a form ID and an open SQLite transaction. The three write
' methods run on that transaction's connection and never commit, so the caller commits or rolls
' back. The read method opens its own connection instead. Every method logs its start and end, and
' any failure is logged and rethrown as BRASystemException "ZZM499E".
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Imports System.Data.SQLite

Namespace Dlayer
Public Class T009nyryklockDLayer

    ''' <summary>
    ''' The logger is tagged with this class's name, taken by reflection.
    ''' </summary>
    Private _logger As New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

    ''' <summary>
    ''' The form ID is attached to each operation log entry that the write methods record.
    ''' </summary>
    Private _formId As String = ""

    ''' <summary>
    ''' 帳票DBトランザクション操作用
    ''' </summary>
    Private _dbTransaction As SQLiteTransaction

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="formId">帳票ID</param>
    ''' <param name="sqliteTransaction">SQLiteTransaction</param>
    Public Sub New(formId As String, sqliteTransaction As SQLiteTransaction)
        Me._formId = formId               ' 帳票ID
        ' The write methods dereference this transaction's Connection, so passing Nothing makes
        ' them fail with BRASystemException.
        Me._dbTransaction = sqliteTransaction
    End Sub
    ''' <summary>
    ''' データベースから納入者入力ロックテーブル情報を取得
    ''' </summary>
    ''' <returns>データベースアクセス結果</returns>
    Public Function SelectT009nyryklock01List() As T009nyryklockDLayer_SelectT009nyryklock01ListOut
        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Dim dLayerOut As New T009nyryklockDLayer_SelectT009nyryklock01ListOut

        ' This read uses DBConnection.GetConnection rather than _dbTransaction, so it does not
        ' join the caller's transaction.
        Try
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            ' BRADataContext作成
            Dim brDB As New BRADataContext(DBConnection.GetConnection)

            ' 納入者入力ロックテーブルの検索
            Dim t009nyryklockList = (From nyryklock In brDB.T009_nyryklock
                                    Select nyryklock).ToList()

            ' ToList runs the query at once, so an empty table gives an empty list, not Nothing.
            dLayerOut.T009_nyryklocklist = t009nyryklockList

            ' Finally still runs after this Return, so METHOD_END is logged on success and on
            ' failure.
            Return dLayerOut

        Catch ex As Exception
            ' The original exception reaches only the error log; callers receive just the message
            ' code.
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try

    End Function
    ''' <summary>
    ''' データベースの納入者入力ロックテーブル情報を更新
    ''' </summary>
    ''' <param name="inParam">データベースアクセス条件パラメータ</param>
    Public Sub UpdateT009nyryklock(inParam As T009nyryklockDLayer_UpdateT009nyryklockIn)
        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            ' BRADataContext作成
            Dim brDB As New BRADataContext(_dbTransaction.Connection)
            ' Assigning the transaction makes SubmitChanges run inside the caller's transaction.
            brDB.Transaction = _dbTransaction

            ' The writer collects the SQL that the context emits, for the operation log below.
            Using outputWriter = New OutputWriter
                ' SQLログの出力先を設定
                brDB.Log = outputWriter

                ' 納入者入力ロックテーブルの更新
                Dim nyryklock = (From q In brDB.T009_nyryklock
                                  Where q.Nyryklock_flg = inParam.T009_nyryklock.Nyryklock_flg
                                  Select q).SingleOrDefault()

                ' The row is found by Nyryklock_flg; if more than one row matches, SingleOrDefault
                ' throws and the call ends in BRASystemException. Only these eight columns are
                ' copied, and the flag stays as the lookup key.
                nyryklock.Kkn1end_date = inParam.T009_nyryklock.Kkn1end_date
                nyryklock.Kkn1str_date = inParam.T009_nyryklock.Kkn1str_date
                nyryklock.Kkn2end_date = inParam.T009_nyryklock.Kkn2end_date
                nyryklock.Kkn2str_date = inParam.T009_nyryklock.Kkn2str_date
                nyryklock.Kkn3end_date = inParam.T009_nyryklock.Kkn3end_date
                nyryklock.Kkn3str_date = inParam.T009_nyryklock.Kkn3str_date
                nyryklock.Sishksn_date = inParam.T009_nyryklock.Sishksn_date
                nyryklock.Sishksnusr_mei = inParam.T009_nyryklock.Sishksnusr_mei

                ' Change tracking sends an UPDATE only for columns whose values actually changed.
                brDB.SubmitChanges()

                ' The operation log is written only after a successful submit, because an
                ' exception skips this line.
                _logger.WriteOperaLog(METHOD_NAME, outputWriter.GetLog(), _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' データベースに納入者入力ロックテーブル情報を登録
    ''' </summary>
    ''' <param name="inParam">データベースアクセス条件パラメータ</param>
    Public Sub InsertT009nyryklock(inParam As T009nyryklockDLayer_InsertT009nyryklockIn)
        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            ' BRADataContext作成
            Dim brDB As New BRADataContext(_dbTransaction.Connection)
            ' The insert becomes part of the caller's transaction and is lost if the caller rolls
            ' back.
            brDB.Transaction = _dbTransaction

            Using outputWriter = New OutputWriter
                ' SQLログの出力先を設定
                brDB.Log = outputWriter

                ' 納入者入力ロックテーブルの登録
                brDB.T009_nyryklock.InsertOnSubmit(inParam.T009_nyryklock)

                ' The entity from inParam is attached to this context and sent as an INSERT here.
                brDB.SubmitChanges()

                ' This line records the captured INSERT text under the form ID.
                _logger.WriteOperaLog(METHOD_NAME, outputWriter.GetLog(), _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' データベースの納入者入力ロックテーブル情報を削除
    ''' </summary>
    Public Sub DeleteT009nyryklock()
        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            ' BRADataContext作成
            Dim brDB As New BRADataContext(_dbTransaction.Connection)
            ' Deleting within the caller's transaction lets the caller roll back a
            ' delete-then-insert sequence together.
            brDB.Transaction = _dbTransaction

            Using outputWriter = New OutputWriter
                ' SQLログの出力先を設定
                brDB.Log = outputWriter

                ' 納入者入力ロックテーブルの削除
                brDB.T009_nyryklock.DeleteAllOnSubmit((From q In brDB.T009_nyryklock Select q).ToList)

                ' Every row was loaded first and is deleted one by one; on an empty table nothing
                ' is sent.
                brDB.SubmitChanges()

                _logger.WriteOperaLog(METHOD_NAME, outputWriter.GetLog(), _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

End Class
End Namespace
