' Reads, inserts and deletes rows of the T012_nnjhkkmk table through BRADataContext, one data
' context per call. The read runs on its own connection from DBConnection.GetConnection(). Each
' write runs on the connection and transaction given to the constructor, so several calls can be
' grouped and committed or rolled back together by the caller. Every write sends the SQL captured
' by an OutputWriter to the operation log under the form id. Any failure is logged and raised
' again as BRASystemException with code ZZM499E.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Dto
Imports System.Data.SQLite
Namespace Dlayer
Public Class T012nnjhkkmkDLayer
    ''' <summary>
    ''' The logger is tagged with the name of the declaring class, so every log line from this class
    ''' carries that name.
    ''' </summary>
    Private _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
    Private _formId As String = ""
    ''' <summary>
    ''' No method here commits, rolls back or disposes this transaction, so the caller keeps
    ''' ownership of it and must end it after the write calls.
    ''' </summary>
    Private _dbTransaction As SQLiteTransaction
    Sub New(formId As String, sqliteTransaction As SQLiteTransaction)
        _formId = formId
        _dbTransaction = sqliteTransaction
    End Sub
    ''' <summary>
    ''' Returns every row with no filter and no ordering, so the row order is whatever the database
    ''' gives back.
    ''' </summary>
    Public Function SelectT012nnjhkkmk01List() As T012nnjhkkmkDLayer_SelectT012nnjhkkmk01ListOut
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Dim dto = New T012nnjhkkmkDLayer_SelectT012nnjhkkmk01ListOut

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
            ' This context uses a separate connection rather than _dbTransaction, so it may not
            ' see uncommitted writes made through the constructor's transaction.
            Dim dcT012nnjhkkmk = New BRADataContext(DBConnection.GetConnection())
            Dim result = (From T012nnjhkkmk In dcT012nnjhkkmk.T012_nnjhkkmk
                         Select T012nnjhkkmk).ToList

            dto.T012_nnjhkkmklist = result
            Return dto


        Catch ex As Exception
            ' The original exception goes only to the error log; the thrown BRASystemException
            ' carries just the message code and no inner exception.
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            ' This runs after the Catch, so METHOD_END is logged on failure too, after the error
            ' entry.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Deletes every row whose Kaik_nend is less than the given value. For example, with 5 the rows
    ''' holding 3 and 4 go and the row holding 5 stays.
    ''' </summary>
    Public Sub DeleteT012nnjhkkmk01(inParam As T012nnjhkkmkDLayer_DeleteT012nnjhkkmk01In)
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
            Dim dc = New BRADataContext(_dbTransaction.Connection)
            ' Binding the context to the shared transaction keeps the delete uncommitted until the
            ' caller commits.
            dc.Transaction = _dbTransaction
            Using lw As New OutputWriter
                ' The context writes its generated SQL into lw, which is later read back for the
                ' operation log.
                dc.Log = lw
                ' ToList loads the whole table first, so the Where clause is evaluated in memory
                ' and not translated into SQL.
                dc.T012_nnjhkkmk.DeleteAllOnSubmit((
                                                    From nnjhkkmk In dc.T012_nnjhkkmk.ToList
                                                    Where nnjhkkmk.Kaik_nend < inParam.Kaik_nend
                                                    Select nnjhkkmk
                                                ).ToList)
                ' If nothing matched, no DELETE is sent, but the operation log is still written
                ' with whatever lw holds.
                dc.SubmitChanges()
                _logger.WriteOperaLog(methodName, lw.GetLog(), _formId)
            End Using
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Queues the single row held in inParam.T012_nnjhkkmk and sends its INSERT inside the shared
    ''' transaction.
    ''' </summary>
    Public Sub InsertT012nnjhkkmk01(inParam As T012nnjhkkmkDLayer_InsertT012nnjhkkmk01In)
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
            Dim dc = New BRADataContext(_dbTransaction.Connection)
            dc.Transaction = _dbTransaction
            Using lw As New OutputWriter
                dc.Log = lw
                dc.T012_nnjhkkmk.InsertOnSubmit(inParam.T012_nnjhkkmk)
                dc.SubmitChanges()
                _logger.WriteOperaLog(methodName, lw.GetLog(), _formId)

            End Using
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes rows with the same Kaik_nend and a Kaik_mm below the given one. For example, with
    ''' year 5 and month 4, months 1 to 3 of year 5 go, and rows of other years stay.
    ''' </summary>
    Public Sub DeleteT012nnjhkkmk02(inParam As T012nnjhkkmkDLayer_DeleteT012nnjhkkmk02In)
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
            Dim dc = New BRADataContext(_dbTransaction.Connection)
            dc.Transaction = _dbTransaction
            Using lw As New OutputWriter
                dc.Log = lw
                dc.T012_nnjhkkmk.DeleteAllOnSubmit((
                                                    From nnjhkkmk In dc.T012_nnjhkkmk.ToList
                                                    Where nnjhkkmk.Kaik_nend = inParam.Kaik_nend AndAlso nnjhkkmk.Kaik_mm < inParam.Kaik_mm
                                                    Select nnjhkkmk
                                                ).ToList)
                dc.SubmitChanges()
                _logger.WriteOperaLog(methodName, lw.GetLog(), _formId)
            End Using
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes rows of one Kaik_nend whose Kaik_mm lies between Kaik_mm1 and Kaik_mm2, with both
    ''' ends included. For example, 3 and 5 remove months 3, 4 and 5; if Kaik_mm1 is greater than
    ''' Kaik_mm2, no row matches.
    ''' </summary>
    Public Sub DeleteT012nnjhkkmk03(inParam As T012nnjhkkmkDLayer_DeleteT012nnjhkkmk03In)
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
            Dim dc = New BRADataContext(_dbTransaction.Connection)
            dc.Transaction = _dbTransaction
            Using lw As New OutputWriter
                dc.Log = lw
                dc.T012_nnjhkkmk.DeleteAllOnSubmit((
                                                    From nnjhkkmk In dc.T012_nnjhkkmk.ToList
                                                    Where nnjhkkmk.Kaik_nend = inParam.Kaik_nend _
                                                    AndAlso nnjhkkmk.Kaik_mm >= inParam.Kaik_mm1 _
                                                    AndAlso nnjhkkmk.Kaik_mm <= inParam.Kaik_mm2
                                                    Select nnjhkkmk
                                                ).ToList)
                dc.SubmitChanges()
                _logger.WriteOperaLog(methodName, lw.GetLog(), _formId)
            End Using
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes only the rows that match both Kaik_nend and Kaik_mm exactly; with no match, no
    ''' DELETE is sent.
    ''' </summary>
    Public Sub DeleteT012nnjhkkmk04(inParam As T012nnjhkkmkDLayer_DeleteT012nnjhkkmk04In)
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
            Dim dc = New BRADataContext(_dbTransaction.Connection)
            dc.Transaction = _dbTransaction
            Using lw As New OutputWriter
                dc.Log = lw
                dc.T012_nnjhkkmk.DeleteAllOnSubmit((
                                                    From nnjhkkmk In dc.T012_nnjhkkmk.ToList
                                                    Where nnjhkkmk.Kaik_nend = inParam.Kaik_nend _
                                                    AndAlso nnjhkkmk.Kaik_mm = inParam.Kaik_mm
                                                    Select nnjhkkmk
                                                ).ToList)
                dc.SubmitChanges()
                _logger.WriteOperaLog(methodName, lw.GetLog(), _formId)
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
