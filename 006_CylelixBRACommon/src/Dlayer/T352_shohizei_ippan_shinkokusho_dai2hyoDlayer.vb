' Reads and writes rows of the T352_shohizei_ippan_shinkokusho_dai2hyo table through
' BRADataContext, keyed by the pair Kaik_nen_date and Jgynusi_mei. The two Select functions build
' their context on DBConnection.GetConnection, while the insert and both delete methods build
' theirs on the connection of the transaction given to the constructor and enlist in it, so the
' caller owns commit and rollback. Each write sends the context log into an OutputWriter and
' records the captured text as an operation log tagged with the form id. Every method logs
' METHOD_START and METHOD_END and turns any failure into a BRASystemException with code ZZM499E
' after logging the original exception.
Imports System.Data.SQLite
Imports System.Reflection
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
Public Class T352_shohizei_ippan_shinkokusho_dai2hyoDlayer
    ''' <summary>
    ''' The logger is named after the declaring class through reflection, so each log entry from
    ''' here carries this class name.
    ''' </summary>
    Private _logger As Common.BRALogger = New Common.BRALogger(MethodBase.GetCurrentMethod().DeclaringType.Name)
    Private _formId As String = ""
    ''' <summary>
    ''' The write methods read its Connection, so an instance built with Nothing can still run the
    ''' Select functions but every write fails with ZZM499E.
    ''' </summary>
    Private _dbTransaction As SQLiteTransaction

    ''' <summary>
    ''' formId is used only to tag the operation logs written by the write methods.
    ''' </summary>
    Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLiteTransaction)
        _formId = formId
        _dbTransaction = sqliteTransaction
    End Sub
    ''' <summary>
    ''' 消費税及び地方消費税の申告書第二表_令和5年6月（１）を検索します
    ''' </summary>
    ''' <param name="inParam"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectT352_shohizei_ippan_shinkokusho_dai2hyo(ByVal inParam As Common.Bean.T352_shohizei_ippan_shinkokusho_dai2hyoDlayer_SelectT352_shohizei_ippan_shinkokusho_dai2hyoIn)  _
        As Common.Bean.T352_shohizei_ippan_shinkokusho_dai2hyoDlayer_SelectT352_shohizei_ippan_shinkokusho_dai2hyoOut
        Dim methodName As String = MethodBase.GetCurrentMethod().Name
        Dim outParam As New Common.Bean.T352_shohizei_ippan_shinkokusho_dai2hyoDlayer_SelectT352_shohizei_ippan_shinkokusho_dai2hyoOut()
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            ' Reads use a context on DBConnection.GetConnection rather than on _dbTransaction, so
            ' this function does not need a transaction.
            Dim dc As New Common.BRADataContext(Common.DBConnection.GetConnection)
            ' SingleOrDefault gives Nothing when no row matches, the row when exactly one matches,
            ' and throws when two or more match, which the Catch reports as ZZM499E.
            outParam.T352_shohizei_ippan_shinkokusho_dai2hyo = (From ipnsnk In dc.T352_shohizei_ippan_shinkokusho_dai2hyo
                                 Where ipnsnk.Kaik_nen_date = inParam.Kaik_nen_date _
                                 And ipnsnk.Jgynusi_mei = inParam.Jgynusi_mei _
                                 Select ipnsnk).SingleOrDefault

            Return outParam
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            ' Only the message code reaches the caller; the original exception survives only in
            ' the error log written just above.
            Throw New Common.BRASystemException("ZZM499E", Nothing)
        Finally
            ' Runs on success and failure alike, so each METHOD_START gets a matching METHOD_END.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' 消費税及び地方消費税の申告書第二表_令和5年6月（１）を追加します
    ''' </summary>
    ''' <param name="inParam"></param>
    ''' <remarks></remarks>
    Public Sub InsertT352_shohizei_ippan_shinkokusho_dai2hyo(ByVal inParam As T352_shohizei_ippan_shinkokusho_dai2hyoDlayer_InsertT352_shohizei_ippan_shinkokusho_dai2hyoIn)
        Dim methodName As String = MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            Dim dc As New Common.BRADataContext(_dbTransaction.Connection)
            ' Enlisting in the caller's transaction makes the insert commit or roll back together
            ' with the caller's other work; nothing here commits.
            dc.Transaction = _dbTransaction

            ' Assigning the writer to dc.Log captures the generated SQL so it can go to the
            ' operation log before End Using disposes the writer.
            Using writer As New Common.OutputWriter
                dc.Log = writer
                ' === T352_shohizei_ippan_shinkokusho_dai2hyo テーブル更新 ================================================================
                dc.T352_shohizei_ippan_shinkokusho_dai2hyo.InsertOnSubmit(inParam.T352_shohizei_ippan_shinkokusho_dai2hyo)
                ' If SubmitChanges throws, WriteOperaLog is skipped, so operation logs only record
                ' changes that were submitted.
                dc.SubmitChanges()
                _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New Common.BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' 消費税及び地方消費税の申告書第二表_令和5年6月（１）を削除します
    ''' </summary>
    ''' <param name="inParam"></param>
    ''' <remarks></remarks>
    Public Sub DeleteT352_shohizei_ippan_shinkokusho_dai2hyo(ByVal inParam As Common.Bean.T352_shohizei_ippan_shinkokusho_dai2hyoDlayer_DeleteT352_shohizei_ippan_shinkokusho_dai2hyoIn)
        Dim methodName As String = MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            ' If no row matches the key, nothing is deleted.
            Dim dc As New Common.BRADataContext(_dbTransaction.Connection)
            dc.Transaction = _dbTransaction

            Using writer As New Common.OutputWriter
                dc.Log = writer
                ' The query is materialized with ToList, so every row sharing both key values is
                ' marked, and SubmitChanges then issues the deletes inside _dbTransaction.
                dc.T352_shohizei_ippan_shinkokusho_dai2hyo.DeleteAllOnSubmit((From q In dc.T352_shohizei_ippan_shinkokusho_dai2hyo
                                                Where q.Kaik_nen_date = inParam.Kaik_nen_date _
                                                    And q.Jgynusi_mei = inParam.Jgynusi_mei _
                                                    Select q).ToList())
                dc.SubmitChanges()
                ' Written even when nothing matched, since an empty match list is not treated as
                ' an error.
                _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
            End Using
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New Common.BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' 消費税及び地方消費税の申告書第二表_令和5年6月（１）すべてを検索します
    ''' </summary>
    ''' <remarks></remarks>
    Public Function SelectT352_shohizei_ippan_shinkokusho_dai2hyo01List() As Common.T352_shohizei_ippan_shinkokusho_dai2hyoDlayer_SelectT352_shohizei_ippan_shinkokusho_dai2hyo01ListOut
        Dim methodName As String = MethodBase.GetCurrentMethod().Name
        Dim outObj = New Common.T352_shohizei_ippan_shinkokusho_dai2hyoDlayer_SelectT352_shohizei_ippan_shinkokusho_dai2hyo01ListOut()
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
            Dim dc As New Common.BRADataContext(Common.DBConnection.GetConnection)
            ' Sorted by Kaik_nen_date, then Jgynusi_mei; an empty table yields an empty list
            ' rather than Nothing.
            Dim list = (From ipnsnk In dc.T352_shohizei_ippan_shinkokusho_dai2hyo
                                Order By ipnsnk.Kaik_nen_date, ipnsnk.Jgynusi_mei
                                Select ipnsnk).ToList

            outObj.T352_shohizei_ippan_shinkokusho_dai2hyolist = list
            Return outObj
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New Common.BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' 消費税及び地方消費税の申告書第二表_令和5年6月（１）すべてを削除します
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DeleteT352_shohizei_ippan_shinkokusho_dai2hyo01()
        Dim methodName As String = MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            Dim dc As New Common.BRADataContext(_dbTransaction.Connection)
            dc.Transaction = _dbTransaction

            Using writer As New Common.OutputWriter
                dc.Log = writer
                ' Every row is loaded into memory before being marked, so cost grows with table
                ' size; an empty table marks nothing and submits no deletes.
                dc.T352_shohizei_ippan_shinkokusho_dai2hyo.DeleteAllOnSubmit((From q In dc.T352_shohizei_ippan_shinkokusho_dai2hyo).ToList)
                dc.SubmitChanges()
                _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
            End Using
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New Common.BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

End Class
End Namespace
