' Reads, inserts and deletes rows of the T313_ipnkshurhar table through LINQ to SQL data contexts
' over SQLite. Reads open their own connection, while every write runs on the connection and
' transaction given to the constructor, so the caller commits or rolls back. Each write records
' the generated SQL in an operation log tagged with the screen ID. Any failure is logged and
' rethrown as a BRASystemException carrying code ZZM499E.
Option Explicit On
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Imports System.Data.SQLite
Imports System.Linq
Namespace Dlayer
''' <summary>
''' 保留対象入力テーブルにアクセスする為のクラス
''' </summary>
Public Class T313ipnkshurharDlayer
    ''' <summary>
    ''' The logger takes the declaring class name through reflection, so log entries name this class
    ''' without a hard-coded string.
    ''' </summary>
    Dim _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
    Dim _formId As String = ""
    ''' <summary>
    ''' The write methods read this transaction's connection, so it must be non-null before calling
    ''' them; this class never commits or rolls it back.
    ''' </summary>
    Dim _dbTransaction As SQLiteTransaction

    ''' <summary>
    ''' 保留対象入力テーブルにアクセスする為のクラス
    ''' </summary>
    ''' <param name="formId">画面ID</param>
    ''' <param name="sqliteTransaction">トランザクション</param>
    Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLiteTransaction)
        _formId = formId
        _dbTransaction = sqliteTransaction
    End Sub

    ''' <summary>
    ''' 保留内訳出力取得処理
    ''' </summary>  
    ''' <param name="inParam">入力パラメタ</param>
    ''' <returns>出力パラメタ</returns>
    Public Function SelectT313ipnkshurhar01List(ByVal inParam As T313ipnkshurharDlayer_SelectT313ipnkshurhar01ListIn) As T313ipnkshurharDlayer_SelectT313ipnkshurhar01ListOut
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim _return As New T313ipnkshurharDlayer_SelectT313ipnkshurhar01ListOut
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            ' The context is built from a new connection from DBConnection.GetConnection(), not
            ' from the stored transaction, so this read does not run inside that transaction.
            Dim _conn As BRADataContext = New BRADataContext(DBConnection.GetConnection())
            Dim _db As System.Data.Linq.Table(Of T313_ipnkshurhar) = _conn.T313_ipnkshurhar
            ' Rows must match both the date and the owner name, and come back ordered by
            ' Ksnhysyk_kbn and then Idx_cd; no match gives an empty list.
            Dim _sel = (From ipnkshurhar In _db
                        Where ipnkshurhar.Kaik_nen_date = inParam.Kaik_nen_date _
                        AndAlso ipnkshurhar.Jgynusi_mei = inParam.Jgynusi_mei
                        Order By ipnkshurhar.Ksnhysyk_kbn, ipnkshurhar.Idx_cd
                        Select ipnkshurhar).ToList()

            _return.T313_ipnkshurharlist = _sel
            Return _return
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            ' Only the code is passed on, not the original exception, so its details appear only
            ' in the error log written just above.
            Throw New BRASystemException("ZZM499E")
        Finally
            ' Runs on success and on failure, so every METHOD_START has a matching METHOD_END.
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Function


    ''' <summary>
    ''' 保留内訳出力登録処理
    ''' </summary>    
    ''' <param name="inParam">入力パラメタ</param>
    Public Sub InsertT313ipnkshurhar(ByVal inParam As T313ipnkshurharDlayer_InsertT313ipnkshurharIn)
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            Dim _conn As BRADataContext = New BRADataContext(_dbTransaction.Connection)
            ' Assigning the transaction makes SubmitChanges run inside the caller's transaction
            ' rather than committing on its own.
            _conn.Transaction = _dbTransaction

            Using writer As OutputWriter = New OutputWriter()
                ' The writer captures the SQL that SubmitChanges issues, which is then written to
                ' the operation log.
                _conn.Log = writer
                _conn.T313_ipnkshurhar.InsertOnSubmit(inParam.T313_ipnkshurhar)
                ' A key conflict or constraint error raised here surfaces as ZZM499E.
                _conn.SubmitChanges()
                _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
            End Using
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Sub

    ''' <summary>
    ''' 保留内訳出力削除処理
    ''' </summary>    
    ''' <param name="inParam">入力パラメタ</param>
    Public Sub DeleteT313ipnkshurhar01(ByVal inParam As T313ipnkshurharDlayer_DeleteT313ipnkshurhar01In)
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            Dim _conn As BRADataContext = New BRADataContext(_dbTransaction.Connection)
            _conn.Transaction = _dbTransaction

            Using writer As OutputWriter = New OutputWriter()
                _conn.Log = writer
                ' Matching rows are loaded first and then deleted one by one on submit; with no
                ' match, SubmitChanges has nothing to send.
                _conn.T313_ipnkshurhar.DeleteAllOnSubmit((From q In _conn.T313_ipnkshurhar
                          Where q.Kaik_nen_date = inParam.Kaik_nen_date _
                          AndAlso q.Jgynusi_mei = inParam.Jgynusi_mei
                          Select q).ToList())

                _conn.SubmitChanges()
                _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
            End Using
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Sub

    ''' <summary>
    ''' 保留内訳出力全件削除処理
    ''' </summary>    
    Public Sub DeleteT313ipnkshurhar1()
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            Dim _conn As BRADataContext = New BRADataContext(_dbTransaction.Connection)
            _conn.Transaction = _dbTransaction

            Using writer As OutputWriter = New OutputWriter()
                _conn.Log = writer
                ' With no filter, every row in the table is loaded into memory and then deleted
                ' within the caller's transaction.
                _conn.T313_ipnkshurhar.DeleteAllOnSubmit((From q In _conn.T313_ipnkshurhar Select q).ToList())

                _conn.SubmitChanges()
                _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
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
