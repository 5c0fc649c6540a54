' Reads, appends to and empties the T328_ksn1fdsn_syn table through a BRADataContext. The list
' read opens its context on DBConnection.GetConnection and ignores the stored transaction. Insert
' and delete join the SQLiteTransaction passed to the constructor, and neither one commits.
' Pairing a delete with a later insert on the same transaction lets the owner keep or discard both
' changes together. Each method brackets its work with METHOD_START and METHOD_END log lines and
' turns any exception into a BRASystemException carrying ZZM499E.
Option Strict On
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
Public Class T328ksn1fdsnsynDlayer

    ''' <summary>BRALoggerインスタンス</summary>
    Private _logger As New Common.BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
    ''' <summary>起動フォーム</summary>
    Private _formId As String = ""

    ''' <summary>SQLiteTransaction</summary>
    ''' <remarks>O/R実行用</remarks>
    Private _dbTransaction As System.Data.SQLite.SQLiteTransaction

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="formId">起動フォーム</param>
    Public Sub New(formId As String, sqliteTransaction As System.Data.SQLite.SQLiteTransaction)
        ' This id is passed with each operation log entry to record which form the insert or
        ' delete came from.
        _formId = formId
        ' Held for insert and delete only; a Nothing here makes both throw when they read its
        ' Connection, and that failure surfaces as ZZM499E.
        _dbTransaction = sqliteTransaction
    End Sub

#Region "SELECT"

    '----------------------------------------
    'SELECTメソッド
    '----------------------------------------
    ''' <summary>
    ''' 前回データ表示データ取得
    ''' </summary>
    ''' <returns>T328_ksn1fdsn_syn</returns>
    Public Function SelectT328ksn1fdsnsyn01List() As T328ksn1fdsnsynDlayer_SelectT328ksn1fdsnsyn01ListOut

        Dim methodName = System.Reflection.MethodBase.GetCurrentMethod().Name

        Dim ret As New T328ksn1fdsnsynDlayer_SelectT328ksn1fdsnsyn01ListOut

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            Dim context As New BRADataContext(DBConnection.GetConnection)

            ' No Where clause applies, so every row of the table is returned, already materialized
            ' by ToList; when no row exists, the list is empty.
            Dim _T328_ksn1fdsn_synlist = (From q In context.T328_ksn1fdsn_syn
                                       ).ToList
            ret.T328_ksn1fdsnsynlist = _T328_ksn1fdsn_synlist

            Return ret

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            ' Callers receive only the message code; the cause is kept in the error log written
            ' just above.
            Throw New Common.BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Function

#End Region

#Region "INSERT"
    '----------------------------------------
    'INSERTメソッド
    '----------------------------------------
    ''' <summary>
    ''' T328_ksn1fdsn_syn追加
    ''' </summary>
    Public Sub InsertT328ksn1fdsnsyn01(ByVal inParam As T328ksn1fdsnsynDlayer_InsertT328ksn1fdsnsyn01In)

        Dim methodName = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            Dim context As New BRADataContext(_dbTransaction.Connection)
            context.Transaction = _dbTransaction
            ' The writer is disposed when the block ends, so the captured SQL must be read inside
            ' it, as the operation log call does.
            Using outputWriter As New OutputWriter
                context.Log = outputWriter

                context.T328_ksn1fdsn_syn.InsertOnSubmit(inParam.T328_ksn1fdsnsyn)
                ' The single entity from inParam is sent here as part of the caller's transaction;
                ' a failure is rethrown as ZZM499E and left for the caller to roll back.
                context.SubmitChanges()

                ' This is skipped when SubmitChanges throws, so only successful inserts appear in
                ' the operation log.
                _logger.WriteOperaLog(methodName, outputWriter.GetLog(), _formId)
            End Using


        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New Common.BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub
#End Region

#Region "DELETE"
    '----------------------------------------
    'DELETEメソッド
    '----------------------------------------
    ''' <summary>
    ''' T328_ksn1fdsn_syn削除
    ''' </summary>
    Public Sub DeleteT328ksn1fdsnsyn()

        Dim methodName = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            Dim context As New BRADataContext(_dbTransaction.Connection)
            context.Transaction = _dbTransaction
            Using outputWriter As New OutputWriter
                context.Log = outputWriter

                ' The rows are loaded first because DeleteAllOnSubmit removes the entities it is
                ' handed, not rows matched by a condition.
                Dim _T328_ksn1fdsn_synDelete = (From q In context.T328_ksn1fdsn_syn
                                    ).ToList
                context.T328_ksn1fdsn_syn.DeleteAllOnSubmit(_T328_ksn1fdsn_synDelete)
                ' For five loaded rows, five deletions are queued and sent here in the caller's
                ' transaction; when the table is already empty, nothing is sent.
                context.SubmitChanges()

                _logger.WriteOperaLog(methodName, outputWriter.GetLog(), _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New Common.BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

#End Region

End Class
End Namespace
