' Reads and deletes rows of the T307_ipnsrms table through a LINQ to SQL BRADataContext. Rows are
' found by Kaik_nen_date and Jgynusi_mei, or all rows are taken at once. The two select methods
' open their own connection from DBConnection and do not join the transaction. The insert and
' delete methods attach to the transaction passed to the constructor and call SubmitChanges, but
' never commit, so the caller must commit or roll back. Every method logs its start and end. Any
' exception is logged and then replaced by BRASystemException "ZZM499E".
Imports System.Data.Linq
Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common

Namespace Dlayer
Public Class T307ipnsrmsDlayer
    Private _logger As New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
    Private _formId As String = ""
    ''' <summary>
    ''' Held from the constructor and used only by the write methods; if it is Nothing, those
    ''' methods fail and report ZZM499E.
    ''' </summary>
    Private _dbTransaction As SQLiteTransaction

    Public Sub New(formId As String, sqliteTransaction As SQLiteTransaction)
        Me._formId = formId
        Me._dbTransaction = sqliteTransaction
    End Sub

    ''' <summary>
    '''  Kaik_nen_dateとJgynusi_meiで検索する
    ''' </summary>
    Public Function SelectT307ipnsrms(inParam As Bean.T307ipnsrmsDlayer_SelectT307ipnsrmsIn) As Bean.T307ipnsrmsDlayer_SelectT307ipnsrmsOut
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outParam As New Bean.T307ipnsrmsDlayer_SelectT307ipnsrmsOut
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            ' A new context on a separate connection, so this read does not go through
            ' _dbTransaction.
            Dim db = New BRADataContext(DBConnection.GetConnection())
            Dim ipnsrms = From q In db.T307_ipnsrms
                          Where q.Kaik_nen_date = inParam.Kaik_nen_date _
                          AndAlso q.Jgynusi_mei = inParam.Jgynusi_mei
                          Select q

            ' Returns Nothing when no row matches. Two or more matches make SingleOrDefault throw,
            ' which is reported as ZZM499E.
            outParam.T307_ipnsrms = ipnsrms.SingleOrDefault

            Return outParam

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            ' The original exception is not attached, so its details exist only in the error log
            ' written just above.
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            ' Finally runs on success and failure alike, so METHOD_END always follows any error
            ' log entry.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Function

    ''' <summary>
    '''  レコードを登録する
    ''' </summary>
    Public Sub InsertT307ipnsrms(inParam As Bean.T307ipnsrmsDlayer_InsertT307ipnsrmsIn)
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            Dim db = New BRADataContext(_dbTransaction.Connection)
            ' Without this, SubmitChanges would not run inside the caller's transaction.
            db.Transaction = _dbTransaction
            Using writer = New OutputWriter()
                ' SQL that the context generates is captured here and read back by GetLog after
                ' SubmitChanges.
                db.Log = writer
                db.T307_ipnsrms.InsertOnSubmit(inParam.T307_ipnsrms)
                db.SubmitChanges()
                ' Reached only when SubmitChanges succeeds, so failed statements appear only in
                ' the error log.
                _logger.WriteOperaLog(methodName, writer.GetLog(), Me._formId)

            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    '''  Kaik_nen_dateとJgynusi_meiを指定して、レコードを削除する
    ''' </summary>
    Public Sub DeleteT307ipnsrms(inParam As Bean.T307ipnsrmsDlayer_DeleteT307ipnsrmsIn)
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            Dim db = New BRADataContext(_dbTransaction.Connection)
            db.Transaction = _dbTransaction
            Using writer = New OutputWriter()
                db.Log = writer
                ' When no row matches, nothing is deleted.
                db.T307_ipnsrms.DeleteAllOnSubmit( _
                     (From q In db.T307_ipnsrms
                      Where q.Kaik_nen_date = inParam.Kaik_nen_date AndAlso _
                            q.Jgynusi_mei = inParam.Jgynusi_mei
                      Select q).ToList())

                ' The matching rows were already loaded by ToList; SubmitChanges now deletes each
                ' one. For example, two matching rows give two DELETE statements in the operation
                ' log.
                db.SubmitChanges()
                _logger.WriteOperaLog(methodName, writer.GetLog(), Me._formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    '''  全レコードを取得する
    ''' </summary>
    Public Function SelectT307ipnsrms01List() As T307ipnsrmsDlayer_SelectT307ipnsrms01ListOut
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outParam As New T307ipnsrmsDlayer_SelectT307ipnsrms01ListOut

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            Dim db = New BRADataContext(DBConnection.GetConnection())

            ' ToList runs the query before returning, sorted by Kaik_nen_date and then
            ' Jgynusi_mei. An empty table gives an empty list, not Nothing.
            Dim ipnsrms = (From q In db.T307_ipnsrms
                           Order By q.Kaik_nen_date, q.Jgynusi_mei
                           Select q).ToList

            outParam.T307_ipnsrmslist = ipnsrms

            Return outParam


        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

        End Try
    End Function

    ''' <summary>
    '''  全レコードを削除する
    ''' </summary>
    Public Sub DeleteT307ipnsrms01()
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            Dim db = New BRADataContext(_dbTransaction.Connection)
            db.Transaction = _dbTransaction
            Using writer = New OutputWriter()
                db.Log = writer
                ' Every row is loaded into memory and then deleted one by one inside the caller's
                ' transaction.
                db.T307_ipnsrms.DeleteAllOnSubmit( _
                    (From q In db.T307_ipnsrms Select q).ToList)
                db.SubmitChanges()
                _logger.WriteOperaLog(methodName, writer.GetLog(), Me._formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
End Class
End Namespace
