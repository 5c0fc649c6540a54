' Reads, clears and adds rows of the T113_fdsnuwk table through a LINQ data context over SQLite.
' Reads open their own connection and return every row sorted by Data_no. Deletes and inserts run
' on the connection and transaction given to the constructor, so several calls can share one
' caller transaction. Each write records the SQL the context generates as an operation log tagged
' with the screen ID. Any failure is logged and rethrown as BRASystemException with code ZZM499E.
Imports System.Data.SQLite

Imports Cylelix.BRA.Common.Common

Namespace Dlayer
''' <summary>
''' T113_fdsnuwk_DLayer
''' </summary>
Public Class T113fdsnuwkDLayer

    '------------------------------------------------------------------------------------------------
    '*　定数定義
    '------------------------------------------------------------------------------------------------
    ''ログ出力クラス
    Private _logger As New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

    ''画面ID
    Private _formId As String = ""

    ''dbTransaction
    Private _dbTransaction As SQLiteTransaction

    '' <summary>
    '' コンストラクタ
    '' </summary>
    '' <param name="formId">画面ID</param>
    '' <remarks></remarks>
    Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLiteTransaction)
        ' The screen ID is used only to tag operation logs. If the transaction is Nothing, the
        ' write methods fail and report ZZM499E.
        _formId = formId
        _dbTransaction = sqliteTransaction
    End Sub

    '------------------------------------------------------------------------------------------------
    '*　Public関数
    '------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' T113fdsnuwk01検索
    ''' </summary>
    ''' <remarks></remarks>
    Public Function SelectT113fdsnuwk01List() As Bean.T113fdsnuwkDLayer_SelectT113fdsnuwk01ListOut

        ' The method name labels the start, end and error log entries.
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Dim outParam As New Bean.T113fdsnuwkDLayer_SelectT113fdsnuwk01ListOut

        ' The Finally block writes METHOD_END on both the Return path and the rethrow path.
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            'DbLinqコンテキストの作成
            Dim db As New BRADataContext(DBConnection.GetConnection())

            '検索
            Dim arTdlist As List(Of T113_fdsnuwk) = (From fdsnuwk In db.T113_fdsnuwk
                                                     Order By fdsnuwk.Data_no
                                                     Select fdsnuwk).ToList

            ' 取得したデータを戻り値に格納
            outParam.T113_fdsnuwklist = arTdlist

            ' An empty table gives an empty list, not Nothing, because ToList always builds a
            ' list.
            Return outParam

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            ' The caller gets only the code; the cause is kept only in the error log.
            Throw New BRASystemException("ZZM499E")

        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Function


    ''' <summary>
    ''' T113fdsnuwk01全件削除の実行
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DeleteT113fdsnuwk01()

        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            'DbLinqコンテキストの作成
            Dim db As New BRADataContext(_dbTransaction.Connection)
            ' Only the write methods bind to the caller's transaction; the search uses a separate
            ' connection.
            db.Transaction = _dbTransaction

            Using ow As New OutputWriter
                ' The writer captures the SQL that SubmitChanges produces, so it can be passed to
                ' the operation log.
                db.Log = ow

                ' Every row is loaded into memory and marked for deletion. On an empty table
                ' nothing is marked.
                db.T113_fdsnuwk.DeleteAllOnSubmit(
                    (From q In db.T113_fdsnuwk
                         Select q).ToList)
                'コミット
                db.SubmitChanges()

                ' Runs only after SubmitChanges succeeds, so failed statements appear only in the
                ' error log.
                _logger.WriteOperaLog(methodName, ow.GetLog(), _formId)

            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")

        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Sub

    ''' <summary>
    ''' T113_fdsnuwkインサートの実行
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub InsertT113fdsnuwk(ByVal inParam As Bean.T113fdsnuwkDLayer_InsertT113fdsnuwkIn)

        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            'DbLinqコンテキストの作成
            Dim db As New BRADataContext(_dbTransaction.Connection)
            db.Transaction = _dbTransaction

            Using ow As New OutputWriter()
                db.Log = ow

                ' Adds exactly one row per call. If inParam is Nothing, the call fails with
                ' ZZM499E.
                db.T113_fdsnuwk.InsertOnSubmit(inParam.T113_fdsnuwk)
                'コミット
                db.SubmitChanges()

                _logger.WriteOperaLog(methodName, ow.GetLog(), _formId)

            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")

        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Sub

End Class
End Namespace
