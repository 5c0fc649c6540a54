' Data-access classes for the T308_ipnkshhead and T309_ipndatacheck tables, each running LINQ
' queries and changes through a BRADataContext. Reads build their context from
' DBConnection.GetConnection() and do not use the stored transaction. Inserts and deletes build
' their context on the connection of the SQLiteTransaction given to the constructor and enlist in
' it, so a caller can group several writes; no method here commits or rolls back, so that is left
' to the caller. Each write sets an OutputWriter as the context's log and passes the captured SQL,
' tagged with the form ID, to the operation log. Each method logs its start and end, and any
' unexpected exception is logged and replaced by a BRASystemException carrying MSGID_M00_SYS_E.
Option Strict On
Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer

    ''' <summary>
    ''' 通費データDlayerクラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T308ipnkshheadDlayer

        'ロガー
        Private _logger As New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

        ''' <summary>
        ''' Form ID supplied by the caller, attached to each operation-log entry written after a
        ''' successful insert or delete.
        ''' </summary>
        Private _formId As String = ""
        '=========================================================
        'メンバー変数
        '=========================================================
        Private _dbTransaction As SQLiteTransaction

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="formId">formId</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLiteTransaction)
            _formId = formId
            ' Only stored here, never opened, committed or disposed. The write methods reuse its
            ' Connection, so it must still be open when they run.
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' T308ipnkshheadモデル抽出
        ''' </summary>
        ''' <param name="inParam">SelectT308ipnkshheadDlayer_in</param>
        ''' <returns>T308ipnkshheadDlayer_SelectT308ipnkshheadOut</returns>
        ''' <remarks></remarks>
        Public Function SelectT308ipnkshhead(inParam As T308ipnkshheadDlayer_SelectT308ipnkshheadIn) _
                    As T308ipnkshheadDlayer_SelectT308ipnkshheadOut

            ' The method name, taken by reflection, labels the start, end and error log entries.
            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Dim result As T308ipnkshheadDlayer_SelectT308ipnkshheadOut = New T308ipnkshheadDlayer_SelectT308ipnkshheadOut()
            Try
                Me._logger.WriteInfoLog(METHOD_NAME, LoggerConst.METHOD_START)

                'DBコンテキストの作成
                Dim dbContext As New BRADataContext(DBConnection.GetConnection())

                '入力パラメータで指定されたIDのT308ipnkshheadモデルを取得
                Dim T308_ipnkshhead As T308_ipnkshhead =
                   (From ipnkshhead In dbContext.T308_ipnkshhead _
                       Where ipnkshhead.Kaik_nen_date = inParam.Kaik_nen_date _
                          And ipnkshhead.Jgynusi_mei = inParam.Jgynusi_mei _
                       Select ipnkshhead).SingleOrDefault()

                ' SingleOrDefault leaves Nothing when no row has both the given Kaik_nen_date and
                ' Jgynusi_mei, so callers must check for Nothing. If two or more rows match, it
                ' throws, and the general handler below reports that as a system error.
                result.T308_ipnkshhead = T308_ipnkshhead
                Return result

            Catch recordEx As BRABox.Common.BRARecordNotFoundException
                ' Passes a not-found exception on without writing an error log or converting it.
                ' This handler must stay above the general Exception handler, which would
                ' otherwise catch it first.
                Throw recordEx

            Catch ex As Exception
                Me._logger.WriteErrorLog(METHOD_NAME, ex, ComMessageConst.MSGID_M00_SYS_E)
                ' Callers see only BRASystemException with the message ID; the original exception
                ' survives only in the error log.
                Throw New BRASystemException(ComMessageConst.MSGID_M00_SYS_E)

            Finally
                ' Runs on success and on failure alike, so the end entry is written even when an
                ' exception is thrown.
                Me._logger.WriteInfoLog(METHOD_NAME, LoggerConst.METHOD_END)
            End Try
        End Function

        ''' <summary>
        ''' T308ipnkshheadモデルを追加する
        ''' </summary>
        ''' <param name="inParam">InsertT308ipnkshheadDlayer_in</param>
        ''' <remarks></remarks>
        Public Sub InsertT308ipnkshhead(inParam As T308ipnkshheadDlayer_InsertT308ipnkshheadIn)

            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                Me._logger.WriteInfoLog(METHOD_NAME, LoggerConst.METHOD_START)

                'DBコンテキストの作成
                Dim dbContext As New BRADataContext(Me._dbTransaction.Connection)

                ' Without this assignment, SubmitChanges would run outside the caller's
                ' transaction. With it, the insert is undone if the caller rolls back.
                dbContext.Transaction = Me._dbTransaction

                ' The writer is disposed when the block ends, so its captured text must be read
                ' inside the block, as the operation-log call does.
                Using ow As New OutputWriter

                    ' The context writes the SQL it generates into this writer, which is how the
                    ' operation log gets the statement text.
                    dbContext.Log = ow
                    'Modelを追加する
                    dbContext.T308_ipnkshhead.InsertOnSubmit(inParam.T308_ipnkshhead)
                    'DBの変更を実行する
                    dbContext.SubmitChanges()

                    ' This runs only after SubmitChanges succeeds. A failed insert leaves an
                    ' error-log entry but no operation-log entry.
                    Me._logger.WriteOperaLog(METHOD_NAME, ow.GetLog(), _formId)
                End Using

            Catch ex As Exception
                Me._logger.WriteErrorLog(METHOD_NAME, ex, ComMessageConst.MSGID_M00_SYS_E)
                Throw New BRASystemException(ComMessageConst.MSGID_M00_SYS_E)

            Finally
                Me._logger.WriteInfoLog(METHOD_NAME, LoggerConst.METHOD_END)
            End Try
        End Sub


        ''' <summary>
        ''' T308ipnkshheadモデル削除
        ''' </summary>
        ''' <param name="inParam">DeleteT308ipnkshheadDlayer_in</param>
        ''' <remarks></remarks>
        Public Sub DeleteT308ipnkshhead(inParam As T308ipnkshheadDlayer_DeleteT308ipnkshheadIn)

            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                Me._logger.WriteInfoLog(METHOD_NAME, LoggerConst.METHOD_START)

                'DBコンテキストの作成
                Dim dbContext As New BRADataContext(Me._dbTransaction.Connection)

                ' Enlists the delete in the caller's transaction, as the insert does, so it can
                ' still be rolled back.
                dbContext.Transaction = Me._dbTransaction
                ' Matching rows are first loaded with ToList, then each is marked for deletion.
                ' SubmitChanges then issues one delete per loaded row; for example, two rows
                ' sharing the same date and name give two deletes. Unlike the select, several
                ' matches raise no error here.
                Using ow As New OutputWriter

                    dbContext.Log = ow

                    'キーが一致するT308ipnkshheadモデルを削除する
                    dbContext.T308_ipnkshhead.DeleteAllOnSubmit(
                       (From q In dbContext.T308_ipnkshhead
                                   Where q.Kaik_nen_date = inParam.Kaik_nen_date _
                                      And q.Jgynusi_mei = inParam.Jgynusi_mei
                                   Select q).ToList())
                    'DBの変更を実行する
                    dbContext.SubmitChanges()

                    ' If nothing matches the date and name pair, nothing is deleted.
                    Me._logger.WriteOperaLog(METHOD_NAME, ow.GetLog(), _formId)

                End Using
            Catch ex As Exception

                Me._logger.WriteErrorLog(METHOD_NAME, ex, ComMessageConst.MSGID_M00_SYS_E)
                ' As in the other methods, the caller receives only BRASystemException.
                Throw New BRASystemException(ComMessageConst.MSGID_M00_SYS_E)

            Finally
                Me._logger.WriteInfoLog(METHOD_NAME, LoggerConst.METHOD_END)
            End Try
        End Sub


        ''' <summary>
        ''' T308ipnkshheadモデル抽出
        ''' </summary>
        ''' <returns>T308ipnkshheadDlayer_SelectT308ipnkshhead01ListOut</returns>
        ''' <remarks></remarks>
        Public Function SelectT308ipnkshhead01List() As T308ipnkshheadDlayer_SelectT308ipnkshhead01ListOut

            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            ' Created before the Try, but it is returned only on success; on failure the method
            ' throws instead.
            Dim result As T308ipnkshheadDlayer_SelectT308ipnkshhead01ListOut = New T308ipnkshheadDlayer_SelectT308ipnkshhead01ListOut()

            Try
                Me._logger.WriteInfoLog(METHOD_NAME, LoggerConst.METHOD_START)

                'DBコンテキストの作成
                Dim dbContext As New BRADataContext(DBConnection.GetConnection())

                'T308ipnkshheadモデルをすべて取得
                Dim modelList As List(Of T308_ipnkshhead) =
                   (From ipnkshhead In dbContext.T308_ipnkshhead
                    Order By ipnkshhead.Kaik_nen_date, ipnkshhead.Jgynusi_mei _
                    Select ipnkshhead).ToList()

                ' Rows are ordered by Kaik_nen_date, then Jgynusi_mei. An empty table yields an
                ' empty list rather than Nothing.
                result.T308_ipnkshheadlist = modelList

                Return result

            Catch ex As Exception
                Me._logger.WriteErrorLog(METHOD_NAME, ex, ComMessageConst.MSGID_M00_SYS_E)
                Throw New BRASystemException(ComMessageConst.MSGID_M00_SYS_E)

            Finally
                Me._logger.WriteInfoLog(METHOD_NAME, LoggerConst.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T308ipnkshheadモデルを全削除する
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub DeleteT308ipnkshhead01()

            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                Me._logger.WriteInfoLog(METHOD_NAME, LoggerConst.METHOD_START)

                'DBコンテキストの作成
                Dim dbContext As New BRADataContext(Me._dbTransaction.Connection)

                ' Enlisting here means the whole-table delete can still be rolled back by the
                ' caller.
                dbContext.Transaction = Me._dbTransaction
                ' Every row is loaded into memory and deleted one by one, so the work grows with
                ' the table size. The removal becomes permanent only when the caller commits.
                Using ow As New OutputWriter

                    dbContext.Log = ow
                    'T308ipnkshheadモデルを全削除する
                    dbContext.T308_ipnkshhead.DeleteAllOnSubmit((From q In dbContext.T308_ipnkshhead
                                                               Select q).ToList())
                    'DBの変更を実行する
                    dbContext.SubmitChanges()

                    ' The logged SQL holds one delete statement per removed row, which can make
                    ' this entry long for a large table.
                    Me._logger.WriteOperaLog(METHOD_NAME, ow.GetLog(), _formId)

                End Using
            Catch ex As Exception

                Me._logger.WriteErrorLog(METHOD_NAME, ex, ComMessageConst.MSGID_M00_SYS_E)
                Throw New BRASystemException(ComMessageConst.MSGID_M00_SYS_E)

            Finally
                Me._logger.WriteInfoLog(METHOD_NAME, LoggerConst.METHOD_END)
            End Try
        End Sub

    End Class


    ''' <summary>
    ''' T309ipndatacheckDlayerクラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T309ipndatacheckDlayer

        'ロガー
        Private _logger As New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

        ''' <summary>
        ''' Form ID used only to tag operation-log entries for this table's writes.
        ''' </summary>
        Private _formId As String = ""
        '=========================================================
        'メンバー変数
        '=========================================================
        Private _dbTransaction As SQLiteTransaction

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="formId">formId</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLiteTransaction)
            _formId = formId
            ' Shared by the insert and delete methods, which run on its connection; reads ignore
            ' it.
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' T309ipndatacheckモデル抽出
        ''' </summary>
        ''' <returns>T309ipndatacheckDlayer_SelectT309ipndatacheck01ListOut</returns>
        ''' <remarks></remarks>
        Public Function SelectT309ipndatacheck01List() As T309ipndatacheckDlayer_SelectT309ipndatacheck01ListOut

            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Dim result As T309ipndatacheckDlayer_SelectT309ipndatacheck01ListOut = New T309ipndatacheckDlayer_SelectT309ipndatacheck01ListOut()

            Try
                Me._logger.WriteInfoLog(METHOD_NAME, LoggerConst.METHOD_START)

                'DBコンテキストの作成
                Dim dbContext As New BRADataContext(DBConnection.GetConnection())

                'T309ipndatacheckモデルをすべて取得
                Dim modelList As List(Of T309_ipndatacheck) =
                   (From ipndatacheck In dbContext.T309_ipndatacheck
                    Order By ipndatacheck.Kaik_nen_date, ipndatacheck.Jgynusi_mei _
                    Select ipndatacheck).ToList()

                ' Same ordering as the T308 list, by Kaik_nen_date, then Jgynusi_mei. No filter is
                ' applied, so every row is returned.
                result.T309_ipndatachecklist = modelList

                Return result

            Catch ex As Exception
                Me._logger.WriteErrorLog(METHOD_NAME, ex, ComMessageConst.MSGID_M00_SYS_E)
                Throw New BRASystemException(ComMessageConst.MSGID_M00_SYS_E)

            Finally
                Me._logger.WriteInfoLog(METHOD_NAME, LoggerConst.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T309ipndatacheckモデルを追加する
        ''' </summary>
        ''' <param name="inParam">InsertT309ipndatacheckDlayer_in</param>
        ''' <remarks></remarks>
        Public Sub InsertT309ipndatacheck01(inParam As T309ipndatacheckDlayer_InsertT309ipndatacheck01In)

            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                Me._logger.WriteInfoLog(METHOD_NAME, LoggerConst.METHOD_START)

                'DBコンテキストの作成
                Dim dbContext As New BRADataContext(Me._dbTransaction.Connection)

                ' Puts the insert inside the caller's transaction, so a later failure in the same
                ' unit of work can roll it back.
                dbContext.Transaction = Me._dbTransaction

                Using ow As New OutputWriter

                    dbContext.Log = ow
                    'Modelを追加する
                    dbContext.T309_ipndatacheck.InsertOnSubmit(inParam.T309_ipndatacheck)
                    'DBの変更を実行する
                    dbContext.SubmitChanges()

                    ' Written only after a successful SubmitChanges, with the captured insert SQL
                    ' and the form ID.
                    Me._logger.WriteOperaLog(METHOD_NAME, ow.GetLog(), _formId)
                End Using

            Catch ex As Exception
                Me._logger.WriteErrorLog(METHOD_NAME, ex, ComMessageConst.MSGID_M00_SYS_E)
                Throw New BRASystemException(ComMessageConst.MSGID_M00_SYS_E)

            Finally
                Me._logger.WriteInfoLog(METHOD_NAME, LoggerConst.METHOD_END)
            End Try
        End Sub


        ''' <summary>
        ''' T309ipndatacheckモデルを削除する
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub DeleteT309ipndatacheck01()

            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                Me._logger.WriteInfoLog(METHOD_NAME, LoggerConst.METHOD_START)

                'DBコンテキストの作成
                Dim dbContext As New BRADataContext(Me._dbTransaction.Connection)

                dbContext.Transaction = Me._dbTransaction

                Using ow As New OutputWriter

                    ' Delete statements produced by SubmitChanges are captured here for the
                    ' operation log.
                    dbContext.Log = ow
                    'T309ipndatacheckモデルを削除する
                    dbContext.T309_ipndatacheck.DeleteAllOnSubmit((From q In dbContext.T309_ipndatacheck
                                                               Select q).ToList())
                    'DBの変更を実行する
                    dbContext.SubmitChanges()

                    ' Reached only when every row's delete succeeded. Otherwise the handler below
                    ' logs the error and throws BRASystemException.
                    Me._logger.WriteOperaLog(METHOD_NAME, ow.GetLog(), _formId)
                End Using

            Catch ex As Exception

                Me._logger.WriteErrorLog(METHOD_NAME, ex, ComMessageConst.MSGID_M00_SYS_E)
                Throw New BRASystemException(ComMessageConst.MSGID_M00_SYS_E)

            Finally
                Me._logger.WriteInfoLog(METHOD_NAME, LoggerConst.METHOD_END)
            End Try
        End Sub

    End Class

End Namespace
