' Reads and deletes rows of the T311_ipnjytgki table and inserts into it, through a BRADataContext
' over SQLite. The two Select methods open their own connection from DBConnection.GetConnection(),
' outside the caller's transaction. The insert and delete methods bind to the transaction given to
' the constructor, so the caller must commit or roll back. Every method logs its start and end and
' turns any exception into a BRASystemException with code ZZM499E. Write methods also capture the
' SQL the context runs and record it in the operation log, tagged with the form id.
Namespace Dlayer
Public Class T311ipnjytgkiDlayer

    ''' <summary>
    ''' The logger is named after the declaring type, so entries from every method carry this class
    ''' name.
    ''' </summary>
    Dim _logger As Cylelix.BRA.Common.Common.BRALogger = New Cylelix.BRA.Common.Common.BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

    ''' <summary>
    ''' The write methods pass this id along with the captured SQL to WriteOperaLog.
    ''' </summary>
    Private _formId As String = ""
    ''' <summary>
    ''' Only the write methods use this transaction. If it is Nothing, their `.Connection` access
    ''' throws, and the Catch block rethrows that as ZZM499E.
    ''' </summary>
    Private _dbTransaction As SQLite.SQLiteTransaction

    'コンストラクタ
    Public Sub New(formId As String, ByVal sqliteTransaction As SQLite.SQLiteTransaction)

        _formId = formId
        _dbTransaction = sqliteTransaction

    End Sub

    ''' <summary>
    ''' Rows must equal both Kaik_nen_date and Jgynusi_mei, and come back ordered by Ksnhysyk_kbn
    ''' then Idx_cd. With no match the result holds an empty list, not Nothing.
    ''' </summary>
    Public Function SelectT311ipnjytgki01List(inParam As Cylelix.BRA.Common.Common.Bean.T311ipnjytgkiDlayer_SelectT311ipnjytgki01ListIn) As Common.Bean.T311ipnjytgkiDlayer_SelectT311ipnjytgki01ListOut

        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Dim returnVal As New Cylelix.BRA.Common.Common.Bean.T311ipnjytgkiDlayer_SelectT311ipnjytgki01ListOut

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            Dim db As Cylelix.BRA.Common.Common.BRADataContext = New Cylelix.BRA.Common.Common.BRADataContext(Common.DBConnection.GetConnection())

            Dim SQL = From ipnjytgki In db.T311_ipnjytgki
                      Where ipnjytgki.Kaik_nen_date = inParam.Kaik_nen_date _
                            AndAlso ipnjytgki.Jgynusi_mei = inParam.Jgynusi_mei
                      Order By ipnjytgki.Ksnhysyk_kbn, ipnjytgki.Idx_cd
                      Select ipnjytgki

            ' ToList runs the query here, inside the Try, so database errors reach the Catch
            ' block.
            returnVal.T311_ipnjytgkilist = SQL.ToList()

            SelectT311ipnjytgki01List = returnVal

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            ' Details of the original exception go only to the error log. The thrown exception
            ' carries just the message code.
            Throw New Common.BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Function

    Public Sub InsertT311ipnjytgki(inParam As Common.Bean.T311ipnjytgkiDlayer_InsertT311ipnjytgkiIn)

        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try

            _logger.WriteInfoLog(methodName, "METHOD_START")

            ' Building the context on the transaction's connection and setting db.Transaction
            ' makes the insert part of the caller's unit of work.
            Dim db As New Cylelix.BRA.Common.Common.BRADataContext(_dbTransaction.Connection)
            db.Transaction = _dbTransaction

            Using writer = New Cylelix.BRA.Common.Common.OutputWriter

                ' The writer collects the SQL text the context emits, which is later written to
                ' the operation log.
                db.Log = writer
                db.T311_ipnjytgki.InsertOnSubmit(inParam.T311_ipnjytgki)
                ' Any failure of the INSERT, such as a key conflict, surfaces as ZZM499E.
                db.SubmitChanges()

                ' This is reached only when SubmitChanges succeeds, so failed writes leave no
                ' operation log entry.
                _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)

            End Using


        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New Common.BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Sub

    Public Sub DeleteT311ipnjytgki01(inParam As Common.Bean.T311ipnjytgkiDlayer_DeleteT311ipnjytgki01In)

        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            Dim db As New Cylelix.BRA.Common.Common.BRADataContext(_dbTransaction.Connection)
            db.Transaction = _dbTransaction

            Using writer = New Cylelix.BRA.Common.Common.OutputWriter

                db.Log = writer
                ' Matching rows are loaded into memory and then deleted one by one on submit. When
                ' no row matches, nothing is deleted and no error is raised.
                db.T311_ipnjytgki.DeleteAllOnSubmit( _
                                    (From q In db.T311_ipnjytgki
                                      Where q.Kaik_nen_date = inParam.Kaik_nen_date _
                                            AndAlso q.Jgynusi_mei = inParam.Jgynusi_mei
                                     Select q).ToList())

                db.SubmitChanges()

                _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)

            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New Common.BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Sub

    ''' <summary>
    ''' No filter is applied: every row is returned, ordered by Kaik_nen_date then Jgynusi_mei.
    ''' </summary>
    Public Function SelectT311ipnjytgki02List() As Common.T311ipnjytgkiDlayer_SelectT311ipnjytgki02ListOut

        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Dim returnVal As New Cylelix.BRA.Common.Common.T311ipnjytgkiDlayer_SelectT311ipnjytgki02ListOut

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            Dim db As New Cylelix.BRA.Common.Common.BRADataContext(Common.DBConnection.GetConnection())

            Dim sql = From ipnjytgki In db.T311_ipnjytgki
                      Order By ipnjytgki.Kaik_nen_date, ipnjytgki.Jgynusi_mei
                      Select ipnjytgki

            returnVal.T311_ipnjytgkilist = sql.ToList()

            SelectT311ipnjytgki02List = returnVal

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New Common.BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Function

    ''' <summary>
    ''' Clears the whole table inside the caller's transaction. A rollback by the caller restores
    ''' the rows.
    ''' </summary>
    Public Sub DeleteT311ipnjytgki02()

        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            Dim db As New Cylelix.BRA.Common.Common.BRADataContext(_dbTransaction.Connection)
            db.Transaction = _dbTransaction

            Using writer = New Cylelix.BRA.Common.Common.OutputWriter

                db.Log = writer
                ' Every row is read into memory before deletion, so the cost grows with table
                ' size.
                db.T311_ipnjytgki.DeleteAllOnSubmit( _
                                    (From q In db.T311_ipnjytgki
                                      Select q).ToList())
                db.SubmitChanges()

                _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)

            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New Common.BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Sub

End Class
End Namespace
