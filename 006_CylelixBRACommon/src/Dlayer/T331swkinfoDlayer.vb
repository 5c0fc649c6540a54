' Reads, inserts and deletes rows of the T331_swk_info table. One read returns every row, one
' insert adds a single row, and one delete removes every row. Reads open a data context on
' DBConnection.GetConnection. Writes bind a context to the transaction passed to the constructor,
' so the caller decides when they commit or roll back, since nothing here commits. Each method
' logs its start and end, writes also record their SQL under the form id, and any failure becomes
' a BRASystemException carrying ZZM499E.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Namespace Dlayer

    Public Class T331swkinfoDlayer
        ''' <summary>
        ''' The logger is named after the declaring class, so every entry from this class carries
        ''' that name.
        ''' </summary>
        Private _logger As New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.[Name])
        Private _formId As String = ""
        ''' <summary>
        ''' Every write method shares this transaction, and the class never commits, rolls back or
        ''' disposes it, so its lifetime belongs to the caller.
        ''' </summary>
        Private _dbTransaction As System.Data.SQLite.SQLiteTransaction

        Public Sub New(formId As String, sqliteTransaction As System.Data.SQLite.SQLiteTransaction)
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub

        Public Function SelectT331swkinfo01List() As T331swkinfoDlayer_SelectT331swkinfo01ListOut
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim res As New T331swkinfoDlayer_SelectT331swkinfo01ListOut
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' This context is not bound to _dbTransaction, so the read goes through the
                ' connection DBConnection supplies rather than through the caller's transaction.
                Dim dc As New BRADataContext(DBConnection.GetConnection)

                ' No ordering is requested, and an empty table yields an empty list rather than
                ' Nothing.
                Dim resultList = (From q In dc.T331_swk_info).ToList()

                res.T331_swkinfolist = resultList

                Return res
            Catch ex As Exception
                ' The original exception is only written to the error log; callers receive just
                ' the ZZM499E code, so the cause has to be looked up in that log.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        Public Sub InsertT331swkinfo01(inParam As T331swkinfoDlayer_InsertT331swkinfo01In)
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim dc = New BRADataContext(_dbTransaction.Connection)
                ' Setting Transaction makes SubmitChanges run inside the caller's transaction
                ' instead of committing on its own.
                dc.[Transaction] = _dbTransaction

                Using writer As New OutputWriter

                    ' The writer collects the SQL the context emits, and WriteOperaLog then
                    ' records it against _formId.
                    dc.[Log] = writer
                    dc.[T331_swk_info].InsertOnSubmit(inParam.T331_swkinfo)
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

        Public Sub DeleteT331swkinfo()
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                Dim dc = New BRADataContext(_dbTransaction.Connection)
                dc.[Transaction] = _dbTransaction
                Using writer As New OutputWriter
                    dc.[Log] = writer
                    ' Every row is first loaded into memory and then deleted one by one when
                    ' SubmitChanges runs; an empty table sends no statements.
                    dc.[T331_swk_info].DeleteAllOnSubmit((From q In dc.[T331_swk_info]).ToList())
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
    End Class

End Namespace
