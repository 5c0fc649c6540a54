' Maintains the T022_etax_basic_info table with a full read, a single-record insert and a delete
' of all rows, each through its own BRADataContext. Reads go through DBConnection.GetConnection.
' Writes reuse the connection and transaction handed to the constructor, so commit or rollback is
' left to the owner of that transaction. A delete followed by an insert on the same instance
' therefore takes effect only when that caller commits. Every failure is logged and rethrown as
' BRASystemException ZZM499E.
Imports System.Data.SqlClient
Imports Cylelix.BRA.Common.Common.Bean
Imports Cylelix.BRA.Common.Common
Imports System.Data.SQLite

Namespace Dlayer
''' <summary>
''' T022 e_Tax_基本情報テーブルに関するデータ操作を行うクラス
''' </summary>
Public Class T022etaxbasicinfoDLayer

    ''' <summary>
    ''' Insert and delete depend on this transaction being open; the select ignores it.
    ''' </summary>
    Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLiteTransaction)
        _formId = formId
        _dbTransaction = sqliteTransaction
    End Sub

    Dim _logger As New BRALogger(GetType(T022etaxbasicinfoDLayer).Name)
    ''' <summary>
    ''' Tags each operation-log entry written by the insert and delete methods.
    ''' </summary>
    Dim _formId As String = ""
    Dim _dbTransaction As SQLiteTransaction

    ''' <summary>
    ''' e_Tax_基本情報テーブル抽出処理
    ''' </summary>
    ''' <returns>SelectT022etaxbasicinfo02ListOut:抽出パラメータ</returns>
    ''' <remarks></remarks>
    Public Function SelectT022etaxbasicinfo01List() As T022etaxbasicinfoDLayer_SelectT022etaxbasicinfo02ListOut
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim retParam As New T022etaxbasicinfoDLayer_SelectT022etaxbasicinfo02ListOut
        Try
            _logger.WriteInfoLog(methodName, ComConsts.LOG_KBN.METHOD_START_LOG)

            Dim bra As New BRADataContext(DBConnection.GetConnection)

            ' The whole table is materialised as a list here, with no condition; an empty table
            ' yields an empty list.
            Dim rec = Aggregate etaxbasicinfo01 In bra.T022_etax_basic_info
                      Select etaxbasicinfo01
                      Into ToList()

            retParam.T022_etax_basic_info = rec
            Return retParam
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, ComConsts.E_CODE.ZZM499E)
            ' Only the error code reaches the caller; exception details stay in the error log.
            Throw New BRASystemException(ComConsts.E_CODE.ZZM499E)
        Finally
            ' Placed in Finally so the end entry is written even when the method throws.
            _logger.WriteInfoLog(methodName, ComConsts.LOG_KBN.METHOD_END_LOG)
        End Try
    End Function


    ''' <summary>
    ''' e_Tax_基本情報テーブル登録処理
    ''' </summary>
    ''' <param name="inParam">登録パラメータ</param>
    ''' <remarks></remarks>
    Public Sub InsertT022etaxbasicinfo(ByVal inParam As T022etaxbasicinfoDLayer_InsertT022etaxbasicinfoIn)
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(methodName, ComConsts.LOG_KBN.METHOD_START_LOG)

            Dim bra As New BRADataContext(_dbTransaction.Connection)
            ' Binding the context to the shared transaction keeps this insert uncommitted until
            ' the caller commits.
            bra.Transaction = _dbTransaction

            Using outputWriter As New OutputWriter()

                bra.Log = outputWriter
                ' The record is attached as new; a null record, or a database rejection during
                ' SubmitChanges, ends up as BRASystemException ZZM499E.
                Dim rec = inParam.T022_etax_basic_info
                bra.T022_etax_basic_info.InsertOnSubmit(rec)

                bra.SubmitChanges()
                ' The SQL captured by outputWriter during SubmitChanges is logged together with
                ' the form ID.
                _logger.WriteOperaLog(methodName, outputWriter.GetLog(), _formId)
            End Using
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, ComConsts.E_CODE.ZZM499E)
            Throw New BRASystemException(ComConsts.E_CODE.ZZM499E)
        Finally
            _logger.WriteInfoLog(methodName, ComConsts.LOG_KBN.METHOD_END_LOG)
        End Try
    End Sub

    ''' <summary>
    ''' e_Tax_基本情報テーブル削除処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DeleteT022etaxbasicinfo()
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(methodName, ComConsts.LOG_KBN.METHOD_START_LOG)

            Dim bra As New BRADataContext(_dbTransaction.Connection)
            bra.Transaction = _dbTransaction

            Using outputWriter As New OutputWriter()

                bra.Log = outputWriter
                ' All rows are loaded first because DeleteAllOnSubmit needs the tracked entities;
                ' with no rows the submit sends nothing.
                Dim rec = Aggregate q In bra.T022_etax_basic_info
                          Select q
                          Into ToList()

                bra.T022_etax_basic_info.DeleteAllOnSubmit(rec)

                bra.SubmitChanges()
                _logger.WriteOperaLog(methodName, outputWriter.GetLog(), _formId)
            End Using
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, ComConsts.E_CODE.ZZM499E)
            Throw New BRASystemException(ComConsts.E_CODE.ZZM499E)
        Finally
            _logger.WriteInfoLog(methodName, ComConsts.LOG_KBN.METHOD_END_LOG)
        End Try
    End Sub


End Class
End Namespace
