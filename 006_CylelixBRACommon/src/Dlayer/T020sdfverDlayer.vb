' Reads, inserts and deletes rows of the T020_sdfver table through BRADataContext. The select
' builds its context on DBConnection.GetConnection. Insert and delete bind theirs to the
' SQLiteTransaction given to the constructor, so their writes join the caller's transaction and
' are never committed here. Each method logs start and end entries. Writes also send their
' captured SQL to the operation log with the form ID, and any failure is rethrown as a
' BRASystemException carrying code ZZM499E.
Imports System.Data.SqlClient
Imports Cylelix.BRA.Common.Common.Bean
Imports Cylelix.BRA.Common.Common
Imports System.Data.SQLite

Namespace Dlayer
''' <summary>
''' T020 SDF_VERテーブルに関するデータ操作を行うクラス
''' </summary>
Public Class T020sdfverDlayer
    ''' <summary>
    ''' The transaction must be non-null before InsertT020sdfver or DeleteT020sdfver is called; a
    ''' null one fails at its Connection property and surfaces as BRASystemException.
    ''' </summary>
    Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLiteTransaction)
        _formId = formId
        _dbTransaction = sqliteTransaction
    End Sub

    Dim _logger As New BRALogger(GetType(T020sdfverDlayer).Name)
    ''' <summary>
    ''' Used only as the identifier passed to WriteOperaLog for each write.
    ''' </summary>
    Dim _formId As String = ""
    Dim _dbTransaction As SQLiteTransaction

    ''' <summary>
    ''' SDF_VER情報テーブル抽出処理
    ''' </summary>
    ''' <returns>SelectT020sdfver01ListOut:抽出パラメータ</returns>
    ''' <remarks></remarks>
    Public Function SelectT020sdfver01List() As T020sdfverDLayer_SelectT020sdfver01ListOut
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim retParam As New T020sdfverDLayer_SelectT020sdfver01ListOut
        Try
            _logger.WriteInfoLog(methodName, ComConsts.LOG_KBN.METHOD_START_LOG)

            Dim bra As New BRADataContext(DBConnection.GetConnection)

            ' Aggregate ... Into ToList() runs the query at once and returns every row, with no
            ' filter or ordering; an empty table gives an empty list, not Nothing.
            Dim rec = Aggregate sdfver01 In bra.T020_sdfver
                      Select sdfver01
                      Into ToList()

            retParam.T020_sdfverlist = rec
            Return retParam
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, ComConsts.E_CODE.ZZM499E)
            ' The caller receives only the error code; the original exception is recorded only in
            ' the error log.
            Throw New BRASystemException(ComConsts.E_CODE.ZZM499E)
        Finally
            _logger.WriteInfoLog(methodName, ComConsts.LOG_KBN.METHOD_END_LOG)
        End Try
    End Function


    ''' <summary>
    ''' SDF_VER情報テーブル登録処理
    ''' </summary>
    ''' <param name="inParam">登録パラメータ</param>
    ''' <remarks></remarks>
    Public Sub InsertT020sdfver(ByVal inParam As T020sdfverDLayer_InsertT020sdfverIn)
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(methodName, ComConsts.LOG_KBN.METHOD_START_LOG)

            ' Setting Transaction makes SubmitChanges run inside the caller's transaction rather
            ' than committing on its own.
            Dim bra As New BRADataContext(_dbTransaction.Connection)
            bra.Transaction = _dbTransaction

            Using outputWriter As New OutputWriter()

                ' The writer collects the SQL the context emits during SubmitChanges, which is why
                ' GetLog is read only after that call.
                bra.Log = outputWriter
                Dim rec = inParam.T020_sdfver
                bra.T020_sdfver.InsertOnSubmit(rec)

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

    ''' <summary>
    ''' SDF_VER情報テーブル削除処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DeleteT020sdfver()
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(methodName, ComConsts.LOG_KBN.METHOD_START_LOG)

            Dim bra As New BRADataContext(_dbTransaction.Connection)
            bra.Transaction = _dbTransaction

            Using outputWriter As New OutputWriter()

                bra.Log = outputWriter
                Dim rec = Aggregate q In bra.T020_sdfver
                          Select q
                          Into ToList()

                ' Every row was loaded above, so each one is marked for deletion; on an empty
                ' table SubmitChanges has nothing to send.
                bra.T020_sdfver.DeleteAllOnSubmit(rec)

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
