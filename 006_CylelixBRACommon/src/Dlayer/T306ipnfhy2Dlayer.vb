' Reads and writes rows of the T306_ipnfhy2 table through LINQ to SQL, matching rows on the pair
' Kaik_nen_date and Jgynusi_mei. The two select methods open a data context on
' DBConnection.GetConnection(). The insert and delete methods run on the connection of the
' transaction passed to the constructor and leave committing to its owner. Each write records the
' SQL text captured by an OutputWriter in the operation log under the stored form id. Every public
' method logs its start and end, and any failure is logged and replaced by a BRASystemException
' with code ZZM499E.
Option Explicit On

Imports System.Data.Linq


Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Imports System.Data.SQLite


Namespace Dlayer
    Public Class T306ipnfhy2Dlayer

        Private _logger As New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
        Private _formId As String = ""
        ''' <summary>
        ''' Used only by the write methods. When it is Nothing, reading its Connection throws inside
        ''' their Try, so the caller gets a BRASystemException.
        ''' </summary>
        Private _dbTransaction As SQLiteTransaction


        Public Sub New(formId As String, sqliteTransaction As SQLiteTransaction)
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub


        Public Function SelectT306ipnfhy2(inParam As T306ipnfhy2Dlayer_SelectT306ipnfhy2In) As T306ipnfhy2Dlayer_SelectT306ipnfhy2Out

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim outParam As New T306ipnfhy2Dlayer_SelectT306ipnfhy2Out
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim bdc As New BRADataContext(DBConnection.GetConnection())

                ' SingleOrDefault yields Nothing when no row matches the pair and throws when more
                ' than one does, which the Catch turns into ZZM499E.
                Dim query As T306_ipnfhy2 = (From ipnfhy2 In bdc.T306_ipnfhy2
                    Where ipnfhy2.Kaik_nen_date = inParam.Kaik_nen_date _
                    AndAlso ipnfhy2.Jgynusi_mei = inParam.Jgynusi_mei
                    Select ipnfhy2).SingleOrDefault()

                outParam.T306_ipnfhy2 = query

                Return outParam

            Catch ex As Exception

                ' The original exception goes only to the error log; the thrown BRASystemException
                ' carries just the code.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                ' This sits in the Finally, so METHOD_END is logged after a return and after a
                ' failure alike.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function


        Public Sub InsertT306ipnfhy2(inParam As T306ipnfhy2Dlayer_InsertT306ipnfhy2In)

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)


                ' Binding the context to the transaction's connection and setting Transaction
                ' makes SubmitChanges run inside that transaction, so the insert is not committed
                ' here.
                Dim bdc As New BRADataContext(_dbTransaction.Connection) With {
                    .Transaction = _dbTransaction
                }

                Using writer = New OutputWriter()
                    ' Assigning the writer as Log captures the SQL that SubmitChanges sends, which
                    ' GetLog reads back afterwards.
                    bdc.Log = writer

                    bdc.T306_ipnfhy2.InsertOnSubmit(inParam.T306_ipnfhy2)

                    bdc.SubmitChanges()

                    ' Reached only when SubmitChanges succeeds, so a failed write leaves no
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


        ''' <summary>
        ''' Removes every row whose key pair matches, whether that is zero rows or several, unlike
        ''' the select, which expects at most one.
        ''' </summary>
        Public Sub DeleteT306ipnfhy2(inParam As T306ipnfhy2Dlayer_DeleteT306ipnfhy2In)

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim bdc As New BRADataContext(_dbTransaction.Connection) With {
                    .Transaction = _dbTransaction
                }

                Using writer = New OutputWriter()
                    bdc.Log = writer


                    ' The rows are fetched first because DeleteAllOnSubmit needs loaded entities. No
                    ' match deletes nothing.
                    bdc.T306_ipnfhy2.DeleteAllOnSubmit(
                    (From q In bdc.T306_ipnfhy2
                    Where q.Kaik_nen_date = inParam.Kaik_nen_date _
                    AndAlso q.Jgynusi_mei = inParam.Jgynusi_mei
                    Select q).ToList()
                    )

                    bdc.SubmitChanges()

                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)

                End Using

            Catch ex As Exception

                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        Public Function SelectT306ipnfhy201List() As T306ipnfhy2Dlayer_SelectT306ipnfhy201ListOut

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim outParam As New T306ipnfhy2Dlayer_SelectT306ipnfhy201ListOut
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)


                ' Unlike the writes, this read does not go through _dbTransaction.
                Dim bdc As New BRADataContext(DBConnection.GetConnection())

                ' Sorted by Kaik_nen_date, then Jgynusi_mei; an empty table yields an empty list,
                ' not Nothing.
                Dim query As List(Of T306_ipnfhy2) = (From ipnfhy2 In bdc.T306_ipnfhy2
                    Order By ipnfhy2.Kaik_nen_date, ipnfhy2.Jgynusi_mei
                    Select ipnfhy2).ToList()

                outParam.T306_ipnfhy2list = query

                Return outParam

            Catch ex As Exception

                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function


        ''' <summary>
        ''' Clears the whole table within the transaction: every row is loaded first and then
        ''' deleted by SubmitChanges.
        ''' </summary>
        Public Sub DeleteT306ipnfhy201()

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim bdc As New BRADataContext(_dbTransaction.Connection) With {
                    .Transaction = _dbTransaction
                }

                Using writer = New OutputWriter()
                    bdc.Log = writer

                    bdc.T306_ipnfhy2.DeleteAllOnSubmit(
                        (From q In bdc.T306_ipnfhy2
                        Select q).ToList()
                    )

                    bdc.SubmitChanges()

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
