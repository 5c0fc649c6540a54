' Reads and writes rows of the T378_kikstwa table, using Info_no to find rows. It offers a
' single-row lookup, an ordered full listing, an insert, a four-column update and a delete of
' every row. Reads build their data context on DBConnection.GetConnection. Writes attach a context
' to the transaction given to the constructor, so the caller commits or rolls all of them back
' together. Every method brackets its work with start and end log entries, and any exception is
' logged and rethrown as a BRASystemException with ZZM499E.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Namespace Dlayer
    Public Class T378kikstwaDLayer
        Private _logger As New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
        Private _formId As String = ""
        ''' <summary>
        ''' Only the write methods use this transaction, and this class never commits, rolls back or
        ''' disposes it.
        ''' </summary>
        Private _dbTransaction As System.Data.SQLite.SQLiteTransaction

        Public Sub New(formId As String, sqliteTransaction As System.Data.SQLite.SQLiteTransaction)
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub

        Public Function SelectT378kikstwa(inParam As T378kikstwaDLayer_SelectT378kikstwaIn) As T378kikstwaDLayer_SelectT378kikstwaOut
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim res As New T378kikstwaDLayer_SelectT378kikstwaOut
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                Dim dc As New BRADataContext(DBConnection.GetConnection)
                ' SingleOrDefault returns Nothing when no row has this Info_no, so callers must
                ' check res.T378_kikstwa; if two rows match it throws, and the caller sees the
                ' ZZM499E BRASystemException.
                Dim resultList = (From knijgysbt In dc.T378_kikstwa Where knijgysbt.Info_no = inParam.Info_no).SingleOrDefault()
                res.T378_kikstwa = resultList
                ' The Finally block still writes METHOD_END after this Return has taken its value.
                Return res
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        Public Sub UpdateT378kikstwa(inParam As T378kikstwaDLayer_UpdateT378kikstwaIn)
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                Dim dc As New BRADataContext(_dbTransaction.Connection)
                ' Binding the transaction makes the row's UPDATE part of the caller's unit of
                ' work.
                dc.Transaction = _dbTransaction
                Using writer As New OutputWriter
                    dc.[Log] = writer
                    ' The row is fetched through this same context so its changes are tracked; if
                    ' no row matches, the first assignment below throws and the caller gets the
                    ' ZZM499E BRASystemException.
                    Dim resultList = (From q In dc.[T378_kikstwa] Where q.Info_no = inParam.[T378_kikstwa].Info_no).SingleOrDefault()
                    ' Only Kikstwa_bo, Kikstwa_si, St_date and Ed_date are copied; other columns
                    ' keep their stored values, and Info_no is used only to find the row.
                    resultList.[Kikstwa_bo] = inParam.[T378_kikstwa].[Kikstwa_bo]
                    resultList.[Kikstwa_si] = inParam.[T378_kikstwa].[Kikstwa_si]
                    resultList.[St_date] = inParam.[T378_kikstwa].[St_date]
                    resultList.[Ed_date] = inParam.[T378_kikstwa].[Ed_date]
                    ' Only the changes this context has tracked on the fetched row are written
                    ' here.
                    dc.SubmitChanges()
                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub


        Public Sub InsertT378_kikstwa(inParam As T378_kikstwaDLayer_InsertT378_kikstwaIn)
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                Dim dc = New BRADataContext(_dbTransaction.Connection)
                dc.[Transaction] = _dbTransaction
                Using writer As New OutputWriter
                    dc.[Log] = writer
                    ' The entity from inParam is inserted as supplied; any database error raised
                    ' at SubmitChanges becomes the ZZM499E exception below.
                    dc.[T378_kikstwa].InsertOnSubmit(inParam.T378_kikstwa)
                    dc.SubmitChanges()
                    ' This runs only after SubmitChanges succeeds, so a failed write leaves no
                    ' operation log entry.
                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        Public Sub DeleteT378_kikstwa01()
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                Dim dc = New BRADataContext(_dbTransaction.Connection)
                dc.[Transaction] = _dbTransaction
                Using writer As New OutputWriter
                    dc.[Log] = writer
                    ' All rows are loaded first and then deleted one by one; with an empty table
                    ' SubmitChanges has nothing to send.
                    dc.[T378_kikstwa].DeleteAllOnSubmit((From q In dc.[T378_kikstwa]).ToList())
                    dc.SubmitChanges()
                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        Public Function SelectT378kikstwa01List() As T378kikstwaDlayer_SelectT378kikstwa01ListOut
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim res As New T378kikstwaDlayer_SelectT378kikstwa01ListOut
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                Dim dc As New BRADataContext(DBConnection.GetConnection)
                ' Rows come back in ascending Info_no order, and an empty table gives an empty
                ' list rather than Nothing.
                Dim resultList = (From kikstwa In dc.T378_kikstwa Order By kikstwa.Info_no Select kikstwa).ToList()
                res.T378_kikstwalist = resultList
                Return res
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

    End Class

End Namespace
