' Reads, empties and refills the T208_snkb3 table through BRADataContext. The select reads every
' row through the connection from DBConnection.GetConnection. The delete and insert run on the
' connection and SQLite transaction given to the constructor and never commit or roll it back, so
' the caller decides whether their changes last. Any failure is logged and rethrown as
' BRASystemException with code ZZM499E.
Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
Public Class T208snkb3DLayer

    ''' <summary>
    ''' The logger is named after this class, found by reflection on the declaring type of the
    ''' running initializer.
    ''' </summary>
    Private ReadOnly _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

    Private _formId As String = ""
    ''' <summary>
    ''' Supplies both connection and transaction for the delete and insert; if it is Nothing, those
    ''' methods fail on first use and end as BRASystemException.
    ''' </summary>
    Private _dbTransaction As SQLiteTransaction

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="formId"></param>
    ''' <param name="sqliteTransaction"></param>
    ''' <remarks></remarks>
    Public Sub New(formId As String, sqliteTransaction As SQLiteTransaction)
        _formId = formId
        _dbTransaction = sqliteTransaction
    End Sub


    ''' <summary>
    ''' SELECT処理
    ''' </summary>
    ''' <returns>T208snkb3DLayer_SelectT208snkb301ListOut</returns>
    ''' <remarks></remarks>
    Public Function SelectT208snkb301List() As T208snkb3DLayer_SelectT208snkb301ListOut
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outParam As New T208snkb3DLayer_SelectT208snkb301ListOut

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")
            ' No Transaction is set on this context, so the read does not go through the stored
            ' transaction.
            Dim DataContext As New BRADataContext(DBConnection.GetConnection())

            ' ToList runs the query at once; with no OrderBy the row order is whatever SQLite
            ' returns, and an empty table gives an empty list.
            Dim query = DataContext.T208_snkb3 _
                .Select(Function(snkb3) snkb3).ToList()

            outParam.T208_snkb3list = query
            Return outParam
        Catch ex As System.Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Function


    ''' <summary>
    ''' DELETE処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DeleteT208snkb301()
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")
            Dim DataContext As New BRADataContext(_dbTransaction.Connection)
            ' Binding the context to the caller's transaction makes SubmitChanges part of that
            ' unit of work.
            DataContext.Transaction = _dbTransaction

            ' ログを出し分ける
            Using output As New OutputWriter
                DataContext.Log = output
                ' DeleteAllOnSubmit works on entity objects, so every row is loaded first; an
                ' empty table leaves nothing to delete.
                Dim query = DataContext.T208_snkb3 _
                   .Select(Function(q) q).ToList()

                DataContext.T208_snkb3.DeleteAllOnSubmit(query)
                ' If this throws, the operation log below is skipped and only the error log
                ' records the failure.
                DataContext.SubmitChanges()

                ' DB操作ログの出力
                _logger.WriteOperaLog(methodName, output.GetLog(), _formId)
            End Using
        Catch ex As System.Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Sub


    ''' <summary>
    ''' INSERT処理
    ''' </summary>
    ''' <param name="inParam"></param>
    ''' <remarks></remarks>
    Public Sub InsertT208snkb3(inParam As T208snkb3DLayer_InsertT208snkb3In)
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")
            Dim DataContext As New BRADataContext(_dbTransaction.Connection)
            DataContext.Transaction = _dbTransaction

            ' ログを出し分ける
            Using output As New OutputWriter
                DataContext.Log = output

                ' Queues the single entity carried by inParam; a Nothing inParam fails here and
                ' ends as ZZM499E.
                DataContext.T208_snkb3.InsertOnSubmit(inParam.T208snkb3)
                DataContext.SubmitChanges()

                ' DB操作ログの出力
                _logger.WriteOperaLog(methodName, output.GetLog(), _formId)
            End Using
        Catch ex As System.Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Sub


End Class
End Namespace
