' Reads all rows of the T013_skkymnnyryk table through a BRADataContext on a connection from
' DBConnection.GetConnection(). The rows come back sorted and packed into an output DTO. The
' formId and transaction given to the constructor are kept in fields, but the read uses neither of
' them.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Dto
Imports Cylelix.BRA.Common.Common.Bean
Imports System.Data.SQLite
Namespace Dlayer
Public Class T013skkymnnyrykDLayer
    Private _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
    Private _formId As String = ""
    Private _dbTransaction As SQLiteTransaction
    Sub New(formId As String, sqliteTransaction As SQLiteTransaction)
        _formId = formId
        _dbTransaction = sqliteTransaction
    End Sub
    ''' <summary>
    ''' A failure is written to the error log and raised again as BRASystemException ZZM499E;
    ''' METHOD_END is logged in every case.
    ''' </summary>
    Public Function SelectT013skkymnnyryk01List() As T013skkymnnyrykDLayer_SelectT013skkymnnyryk01ListOut
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Dim dto = New T013skkymnnyrykDLayer_SelectT013skkymnnyryk01ListOut

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
            Dim dcT013skkymnnyryk = New BRADataContext(DBConnection.GetConnection())
            ' The rows are sorted by Trhk_br_no, then Trhk_ny_no, then Trhk_dtl_no, so rows that
            ' share the first keys stay together in detail order.
            Dim result = (From T013skkymnnyryk In dcT013skkymnnyryk.T013_skkymnnyryk
                         Order By T013skkymnnyryk.Trhk_br_no,
                                  T013skkymnnyryk.Trhk_ny_no,
                                  T013skkymnnyryk.Trhk_dtl_no
                         Select T013skkymnnyryk).ToList

            dto.T013_skkymnnyryklist = result
            Return dto


        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Function
End Class
End Namespace
