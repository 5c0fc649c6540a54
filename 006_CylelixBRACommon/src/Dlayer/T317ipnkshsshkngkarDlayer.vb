' Provides data access for the T317_ipnkshsshkngkar table through BRADataContext. It offers one
' filtered read, one insert, a delete by key pair and a delete of every row. The read opens its
' context on DBConnection.GetConnection and ignores the stored transaction. The three writes
' attach to the transaction given to the constructor, so they take effect only when the caller
' commits it. Every method logs its start and end, and turns any failure into BRASystemException
' "ZZM499E".
Imports Cylelix.BRA.Common.Common

Namespace Dlayer
    Public Class T317ipnkshsshkngkarDlayer

        ''' <summary>
        ''' The logger is named after the declaring class, so log entries from all four methods
        ''' carry this class name.
        ''' </summary>
        Private _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

        ''' <summary>
        ''' Only used to tag the operation logs written after successful inserts and deletes.
        ''' </summary>
        Private _formId As String = ""

        ''' <summary>
        ''' The write methods read Connection from this field, so it must not be Nothing when they
        ''' are called; otherwise they fail inside the Try and surface as BRASystemException.
        ''' </summary>
        Private _dbTransaction As SQLite.SQLiteTransaction

        Public Sub New(ByVal formId As String, sqliteTransaction As SQLite.SQLiteTransaction)
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' Athristrik őś“řōnksih[‘I]
        ''' </summary>
        ''' <param name="inParam">IN</param>
        ''' <returns>OUT</returns>
        Public Function SelectT317ipnkshsshkngkar01List(ByVal inParam As Bean.T317ipnkshsshkngkarDlayer_SelectT317ipnkshsshkngkar01ListIn) As Bean.T317ipnkshsshkngkarDlayer_SelectT317ipnkshsshkngkar01ListOut

            Dim strMethodNm As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Dim tmpOut As New Bean.T317ipnkshsshkngkarDlayer_SelectT317ipnkshsshkngkar01ListOut

            Try
                _logger.WriteInfoLog(strMethodNm, "METHOD_START", Nothing, Nothing)

                Dim dbContext As New BRADataContext(DBConnection.GetConnection)
                Dim tmpTarget = dbContext.T317_ipnkshsshkngkar

                ' Both filters must match exactly. Rows are sorted by Ksnhysyk_kbn and then by
                ' Idx_cd within each Ksnhysyk_kbn. If no rows match, the list is empty rather than
                ' Nothing.
                tmpOut.T317_ipnkshsshkngkarlist =
                 (From ipnkshsshkngkar In tmpTarget
                 Where ipnkshsshkngkar.Kaik_nen_date = inParam.Kaik_nen_date AndAlso
                        ipnkshsshkngkar.Jgynusi_mei = inParam.Jgynusi_mei
                 Order By ipnkshsshkngkar.Ksnhysyk_kbn, ipnkshsshkngkar.Idx_cd
                 Select ipnkshsshkngkar).ToList()

                Return tmpOut

            Catch ex As Exception
                _logger.WriteErrorLog(strMethodNm, ex, "ZZM499E", Nothing)
                ' The original exception goes only to the error log above; callers receive just
                ' the code. The Finally block still writes METHOD_END.
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(strMethodNm, "METHOD_END", Nothing, Nothing)
            End Try

        End Function

        ''' <summary>
        '''  Athristrik őś“řōnksih[őŹź¨]
        ''' </summary>
        ''' <param name="inParam">IN</param>
        ''' <returns>OUT</returns>
        Public Sub InsertT317ipnkshsshkngkar(ByVal inParam As Bean.T317ipnkshsshkngkarDlayer_InsertT317ipnkshsshkngkarIn)

            Dim strMethodNm As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(strMethodNm, "METHOD_START", Nothing, Nothing)

                'óŖ
                Dim dbContext As New BRADataContext(_dbTransaction.Connection)
                ' With Transaction set, SubmitChanges runs its commands inside the caller's
                ' transaction and does not commit them itself. A rollback by the caller therefore
                ' undoes this insert.
                dbContext.Transaction = _dbTransaction

                Using outputWriter = New OutputWriter()
                    dbContext.Log = outputWriter
                    dbContext.T317_ipnkshsshkngkar.InsertOnSubmit(inParam.T317_ipnkshsshkngkar)

                    ' Failures such as a duplicate key are raised here and caught below. In that
                    ' case the operation log is not written.
                    dbContext.SubmitChanges()

                    ' This runs inside the Using so the writer still holds the SQL captured
                    ' through dbContext.Log. It is reached only after SubmitChanges succeeds.
                    _logger.WriteOperaLog(strMethodNm, outputWriter.GetLog(), _formId)
                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(strMethodNm, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(strMethodNm, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' Athristrik őś“řōnksih[ŹÄŹść≠]
        ''' </summary>
        ''' <param name="inParam">IN</param>
        ''' <returns>OUT</returns>
        Public Sub DeleteT317ipnkshsshkngkar01(ByVal inParam As Bean.T317ipnkshsshkngkarDlayer_DeleteT317ipnkshsshkngkar01In)

            Dim strMethodNm As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(strMethodNm, "METHOD_START", Nothing, Nothing)

                'óŖ
                Dim dbContext As New BRADataContext(_dbTransaction.Connection)
                dbContext.Transaction = _dbTransaction

                Using outputWriter = New OutputWriter()
                    dbContext.Log = outputWriter

                    Dim tmpOut = dbContext.T317_ipnkshsshkngkar

                    Dim result01 = dbContext.T317_ipnkshsshkngkar
                    Dim tmpTarget = dbContext.T317_ipnkshsshkngkar

                    ' Matching rows are loaded into memory first and then removed when
                    ' SubmitChanges runs. For example, three rows with the given Kaik_nen_date and
                    ' Jgynusi_mei give three deletes. If no row matches, nothing is deleted and no
                    ' error is raised.
                    dbContext.T317_ipnkshsshkngkar.DeleteAllOnSubmit(
                     (From q In tmpTarget
                      Where q.Kaik_nen_date = inParam.Kaik_nen_date AndAlso
                            q.Jgynusi_mei = inParam.Jgynusi_mei
                      Select q).ToList())
                    dbContext.SubmitChanges()

                    _logger.WriteOperaLog(strMethodNm, outputWriter.GetLog(), _formId)
                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(strMethodNm, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(strMethodNm, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' Athristrik őś“řōnksih[‘S]
        ''' </summary>
        Public Sub DeleteT317ipnkshsshkngkar1()

            Dim strMethodNm As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(strMethodNm, "METHOD_START", Nothing, Nothing)

                'óŖ
                Dim dbContext As New BRADataContext(_dbTransaction.Connection)
                dbContext.Transaction = _dbTransaction

                Using outputWriter = New OutputWriter()
                    dbContext.Log = outputWriter

                    ' Every row in the table is loaded and queued for deletion, so the cost grows
                    ' with table size. An empty table simply submits no deletes.
                    dbContext.T317_ipnkshsshkngkar.DeleteAllOnSubmit(
                     (From q In dbContext.T317_ipnkshsshkngkar
                      Select q).ToList())

                    dbContext.SubmitChanges()

                    _logger.WriteOperaLog(strMethodNm, outputWriter.GetLog(), _formId)
                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(strMethodNm, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(strMethodNm, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

    End Class
End Namespace
