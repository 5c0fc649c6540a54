' Reads, inserts and deletes rows of T314_ipnkshurhgkiar through a BRADataContext over SQLite,
' keyed by Kaik_nen_date and Jgynusi_mei. The select builds a context on a connection from
' DBConnection.GetConnection, while the insert and both deletes build theirs on the connection of
' the transaction given to the constructor and enlist in it. Nothing here commits or rolls back,
' so the caller that owns the transaction decides the outcome. Each write captures the SQL it
' produced and records it in the operation log under the form ID. Every method logs its start and
' end, and on any exception logs it and throws BRASystemException with code ZZM499E.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Imports System.Data.SQLite

Namespace Dlayer


    ''' <summary>
    ''' 入取区分テーブル(引取機集)のクラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T314ipnkshurhgkiarDlayer

        ''' <summary>ロガー</summary>
        Private _logger As New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

        ''' <summary>フォームID</summary>
        Private _formId As String = ""

        ''' <summary>トランザクション</summary>
        Private _dbTransaction As SQLiteTransaction

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="formId">フォームID</param>
        ''' <param name="sqliteTransaction">トランザクション</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLiteTransaction)
            ' The form ID is used only to tag the operation log entries written by the insert and
            ' delete methods.
            Me._formId = formId
            ' The write methods read Connection from this transaction, so it must be non-null and
            ' still open before they are called; the select does not use it.
            Me._dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' 入取区分テーブル情報を取得する
        ''' </summary>
        ''' <param name="inParam">入力パラメータ</param>
        ''' <returns>取得した情報</returns>
        ''' <remarks></remarks>
        Public Function SelectT314ipnkshurhgkiar01List(ByVal inParam As T314ipnkshurhgkiarDlayer_SelectT314ipnkshurhgkiar01ListIn) _
                       As T314ipnkshurhgkiarDlayer_SelectT314ipnkshurhgkiar01ListOut

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Dim returnValue As New T314ipnkshurhgkiarDlayer_SelectT314ipnkshurhgkiar01ListOut

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' The connection comes from DBConnection.GetConnection, not from _dbTransaction,
                ' so the select runs even when no transaction was supplied.
                Dim dbContext As BRADataContext = New BRADataContext(DBConnection.GetConnection())
                ' Both keys must match exactly, and rows are ordered by Ksnhysyk_kbn and then
                ' Idx_cd. ToList runs the query inside the Try, so database errors reach the
                ' Catch. When no row matches, the list is empty rather than Nothing.
                returnValue.T314_ipnkshurhgkiarlist =
                   dbContext.T314_ipnkshurhgkiar.Where(Function(ipnkshurhgkiar) ipnkshurhgkiar.Kaik_nen_date = inParam.Kaik_nen_date _
                                                                           AndAlso ipnkshurhgkiar.Jgynusi_mei = inParam.Jgynusi_mei) _
                                               .OrderBy(Function(ipnkshurhgkiar) ipnkshurhgkiar.Ksnhysyk_kbn) _
                                               .ThenBy(Function(ipnkshurhgkiar) ipnkshurhgkiar.Idx_cd) _
                                               .Select(Function(ipnkshurhgkiar) ipnkshurhgkiar).ToList()

                Return returnValue
            Catch ex As System.Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                ' The original exception is only logged; the caller receives the code ZZM499E
                ' without an inner exception.
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                ' Finally runs on both success and failure, so METHOD_END is logged even after the
                ' exception is thrown.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Function


        ''' <summary>
        ''' 入取区分テーブル情報を登録する
        ''' </summary>
        ''' <param name="inParam">入力パラメータ</param>
        ''' <remarks></remarks>
        Public Sub InsertT314ipnkshurhgkiar(ByVal inParam As T314ipnkshurhgkiarDlayer_InsertT314ipnkshurhgkiarIn)

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim dbContext As BRADataContext = New BRADataContext(_dbTransaction.Connection)
                ' Binding the transaction makes SubmitChanges run inside the caller's transaction,
                ' so the insert takes effect only if the caller commits.
                dbContext.Transaction = _dbTransaction

                Using writer As New OutputWriter()
                    ' The writer captures the SQL generated by SubmitChanges. If SubmitChanges
                    ' throws, the Using block is left before the operation log entry is written.
                    dbContext.Log = writer
                    ' InsertOnSubmit only queues the row, and SubmitChanges sends the INSERT. A
                    ' failure such as a key conflict ends in the Catch as ZZM499E.
                    dbContext.T314_ipnkshurhgkiar.InsertOnSubmit(inParam.T314_ipnkshurhgkiar)
                    dbContext.SubmitChanges()
                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
                End Using

            Catch ex As System.Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Sub


        ''' <summary>
        ''' 入取区分テーブル情報を削除する01
        ''' </summary>
        ''' <param name="inParam">入力パラメータ</param>
        ''' <remarks></remarks>
        Public Sub DeleteT314ipnkshurhgkiar01(ByVal inParam As T314ipnkshurhgkiarDlayer_DeleteT314ipnkshurhgkiar01In)

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                Dim dbContext As BRADataContext = New BRADataContext(_dbTransaction.Connection)
                dbContext.Transaction = _dbTransaction

                Using writer As New OutputWriter()
                    dbContext.Log = writer

                    ' The matching rows are loaded first and each is deleted at SubmitChanges. If
                    ' nothing matches, nothing is deleted and no error is raised.
                    dbContext.T314_ipnkshurhgkiar.DeleteAllOnSubmit((From q In dbContext.T314_ipnkshurhgkiar
                            Where q.Kaik_nen_date = inParam.Kaik_nen_date _
                            AndAlso q.Jgynusi_mei = inParam.Jgynusi_mei
                            Select q).ToList())

                    dbContext.SubmitChanges()
                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
                End Using

            Catch ex As System.Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Sub


        ''' <summary>
        ''' 入取区分テーブル情報を削除する1
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub DeleteT314ipnkshurhgkiar1()

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                Dim dbContext As BRADataContext = New BRADataContext(_dbTransaction.Connection)
                dbContext.Transaction = _dbTransaction

                Using writer As New OutputWriter()
                    dbContext.Log = writer

                    ' There is no filter, so every row of the table is loaded and deleted within
                    ' the caller's transaction.
                    dbContext.T314_ipnkshurhgkiar.DeleteAllOnSubmit((From q In dbContext.T314_ipnkshurhgkiar).ToList())

                    dbContext.SubmitChanges()
                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
                End Using

            Catch ex As System.Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                ' Errors are handled the same way as in the other methods: logged, then rethrown
                ' as ZZM499E.
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Sub


    End Class

End Namespace
