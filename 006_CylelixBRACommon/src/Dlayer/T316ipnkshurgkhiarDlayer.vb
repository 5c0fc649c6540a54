' Reads and writes the T316_ipnkshurgkhiar table through LINQ to SQL over SQLite. There is one
' filtered read, one insert, a filtered delete and a delete of every row. The write methods run
' inside the transaction handed to the constructor, so the caller commits or rolls back, and that
' transaction must stay open while they are called. Every method logs its start and end, and
' replaces any exception with a BRASystemException carrying code ZZM499E. The write methods also
' record the SQL they emit as an operation log tagged with the form id.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean


Namespace Dlayer
Public Class T316ipnkshurgkhiarDlayer

    ''' <summary>
    ''' The logger name comes from the declaring type by reflection, so it always matches this class
    ''' name.
    ''' </summary>
    Private _logger As New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

    ''' <summary>
    ''' Tags each operation log written by the write methods.
    ''' </summary>
    Private _formId As String = ""

    ''' <summary>
    ''' Each write method builds a new data context on this transaction's connection, so the
    ''' transaction must still be active when they run.
    ''' </summary>
    Private _dbTransaction As SQLite.SQLiteTransaction

    Public Sub New(formId As String, sqliteTransaction As SQLite.SQLiteTransaction)
        _formId = formId
        _dbTransaction = sqliteTransaction
    End Sub

    ''' --------------------------------------------------
    ''' <summary>
    '''     生化一覧データを取得します.
    ''' </summary>
    ''' --------------------------------------------------
    Public Function SelectT316ipnkshurgkhiar01List(inParam As Bean.T316ipnkshurgkhiarDlayer_SelectT316ipnkshurgkhiar01ListIn) As Bean.T316ipnkshurgkhiarDlayer_SelectT316ipnkshurgkhiar01ListOut

        ' Found by reflection and used as the key in every log call of this method.
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Dim outParam As New Bean.T316ipnkshurgkhiarDlayer_SelectT316ipnkshurgkhiar01ListOut()

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            ' The query runs on a context built from DBConnection.GetConnection().
            Dim table = New BRADataContext(DBConnection.GetConnection()).T316_ipnkshurgkhiar

            ' Both Kaik_nen_date and Jgynusi_mei must match, and rows come back sorted by
            ' Ksnhysyk_kbn, then Idx_cd. No match gives an empty list, not Nothing.
            outParam.T316_ipnkshurgkhiarlist = (From ipnkshurgkhiar In table
                            Where ipnkshurgkhiar.Kaik_nen_date = inParam.Kaik_nen_date _
                                    And ipnkshurgkhiar.Jgynusi_mei = inParam.Jgynusi_mei
                            Order By ipnkshurgkhiar.Ksnhysyk_kbn, ipnkshurgkhiar.Idx_cd
                            Select ipnkshurgkhiar).ToList()

            Return outParam

        Catch ex As Exception

            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            ' The original exception reaches only the error log; the thrown exception carries just
            ' the code.
            Throw New BRASystemException("ZZM499E", Nothing)

        Finally

            ' Finally runs after the return and after the throw alike, so METHOD_END is logged on
            ' both paths.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

        End Try

    End Function

    ''' --------------------------------------------------
    ''' <summary>
    '''     生化を登録します.
    ''' </summary>
    ''' --------------------------------------------------
    Public Sub InsertT316ipnkshurgkhiar(inParam As Bean.T316ipnkshurgkhiarDlayer_InsertT316ipnkshurgkhiarIn)

        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            Dim context As BRADataContext = New BRADataContext(_dbTransaction.Connection)

            ' With Transaction set, SubmitChanges runs inside the caller's transaction, so nothing
            ' is committed here.
            context.Transaction = _dbTransaction

            Using wr As OutputWriter = New OutputWriter

                ' Log must be assigned before SubmitChanges so the generated SQL is captured for
                ' WriteOperaLog.
                context.Log = wr

                context.T316_ipnkshurgkhiar.InsertOnSubmit(inParam.T316_ipnkshurgkhiar)
                ' Nothing reaches the database until this call, so a duplicate key or constraint
                ' error surfaces here and becomes ZZM499E.
                context.SubmitChanges()

                ' Reached only when SubmitChanges succeeded, so a failed write leaves no operation
                ' log.
                _logger.WriteOperaLog(methodName, wr.GetLog(), _formId)
            End Using

        Catch ex As Exception

            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)

        Finally

            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

        End Try

    End Sub


    ''' --------------------------------------------------
    ''' <summary>
    '''     生化を物理削除します.
    ''' </summary>
    ''' --------------------------------------------------
    Public Sub DeleteT316ipnkshurgkhiar01(inParam As Bean.T316ipnkshurgkhiarDlayer_DeleteT316ipnkshurgkhiar01In)

        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            Dim context As BRADataContext = New BRADataContext(_dbTransaction.Connection)

            context.Transaction = _dbTransaction

            Using wr As OutputWriter = New OutputWriter

                context.Log = wr

                ' The matching rows are loaded and then deleted one statement per row on
                ' SubmitChanges. Zero matches still succeed and leave the table unchanged.
                context.T316_ipnkshurgkhiar.DeleteAllOnSubmit(From q In context.T316_ipnkshurgkhiar
                                Where q.Kaik_nen_date = inParam.Kaik_nen_date _
                                    And q.Jgynusi_mei = inParam.Jgynusi_mei
                                Select q)
                context.SubmitChanges()

                _logger.WriteOperaLog(methodName, wr.GetLog(), _formId)
            End Using

        Catch ex As Exception

            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)

        Finally

            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

        End Try

    End Sub

    ''' --------------------------------------------------
    ''' <summary>
    '''     生化を全件物理削除します.
    ''' </summary>
    ''' --------------------------------------------------
    Public Sub DeleteT316ipnkshurgkhiar1()

        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            Dim context As BRADataContext = New BRADataContext(_dbTransaction.Connection)

            context.Transaction = _dbTransaction

            Using wr As OutputWriter = New OutputWriter

                context.Log = wr

                ' ToList reads every row into memory before marking them for deletion. An empty
                ' table gives an empty list and no DELETE statements.
                context.T316_ipnkshurgkhiar.DeleteAllOnSubmit((From q In context.T316_ipnkshurgkhiar
                                Select q).ToList())
                context.SubmitChanges()

                ' The operation log holds one DELETE per removed row, so its size grows with the
                ' table.
                _logger.WriteOperaLog(methodName, wr.GetLog(), _formId)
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
