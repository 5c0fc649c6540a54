' Reads, inserts and deletes rows of the T220_ksn_jgy table through a LINQ to SQL BRADataContext.
' The read opens its own connection with DBConnection.GetConnection. The insert and delete build
' their context on the connection of the SQLite transaction given to the constructor, so their
' changes stand or fall with what the caller later does to that transaction; this class never
' commits it. Every method logs METHOD_START and METHOD_END and turns any exception into a
' BRASystemException with code ZZM499E. The two writes also record their generated SQL as an
' operation log under the form ID.
Option Strict On
Option Explicit On
Option Infer Off
Imports System.Runtime.InteropServices
Imports Cylelix.BRA.Common.Common

Namespace Dlayer

    ''' <summary>
    ''' T220ksnjgyを取り扱う処理を実行する
    ''' </summary>
    Public Class T220ksnjgyDlayer

        ''' <summary>
        ''' GetCurrentMethod runs inside the field initialiser, so DeclaringType is this class and
        ''' the logger is named after it.
        ''' </summary>
        Private _logger As New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
        Private _formId As String = ""
        ''' <summary>DBトランザクション</summary>
        Private _dbTransaction As SQLite.SQLiteTransaction


        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="formId">画面ID</param>
        ''' <param name="sqliteTransaction">DBトランザクション</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal formId As String,
                       ByVal sqliteTransaction As SQLite.SQLiteTransaction)
            _formId = formId
            ' The transaction is stored without a check. A Nothing value only fails when
            ' InsertT220ksnjgy or DeleteT220ksnjgy read its Connection inside their Try, and it is
            ' then reported as ZZM499E.
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' 国勢調査一件データを取得する
        ''' </summary>
        ''' <returns>SelectT220ksnjgyIn01ListOut</returns>
        Public Function SelectT220ksnjgy01List() As Bean.T220ksnjgyDlayer_SelectT220ksnjgyIn01ListOut
            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim outParam As New Bean.T220ksnjgyDlayer_SelectT220ksnjgyIn01ListOut

            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(DBConnection.GetConnection())

                '国勢調査一件データ情報取得クエリーを作成
                Dim selectQ As IQueryable(Of T220_ksn_jgy) = From ksnjgy01 In db.T220_ksn_jgy
                            Select ksnjgy01

                ' ToList runs the query here, inside the Try, so database errors are caught below.
                ' No ordering is given, so rows come in whatever order the database returns.
                outParam.T220_ksnjgylist = selectQ.ToList

                Return outParam

            Catch ex As Exception
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                ' ex is not handed to the new exception, so its detail survives only in the error
                ' log written above.
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)

            End Try
        End Function

        ''' <summary>
        ''' 国勢調査一件データを追加する
        ''' </summary>
        ''' <param name="inParam">入力パラメータ</param>
        ''' <remarks></remarks>
        Public Sub InsertT220ksnjgy(ByVal inParam As Bean.T220ksnjgyDlayer_InsertT220ksnjgyIn)
            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(_dbTransaction.Connection)
                ' Assigning Transaction makes SubmitChanges run inside the caller's transaction
                ' instead of one of its own.
                db.Transaction = _dbTransaction

                Using sw As New BRA.Common.Common.OutputWriter()
                    ' Log must be set before SubmitChanges so that the SQL it sends is captured in
                    ' sw for the operation log.
                    db.Log = sw

                    db.T220_ksn_jgy.InsertOnSubmit(inParam.T220_ksnjgy)
                    db.SubmitChanges()

                    '操作ログ出力
                    _logger.WriteOperaLog(METHOD_NAME, sw.GetLog, _formId)
                End Using


            Catch ex As Exception
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' 国勢調査一件データを全件削除する
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub DeleteT220ksnjgy()
            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(_dbTransaction.Connection)
                db.Transaction = _dbTransaction

                Using sw As New BRA.Common.Common.OutputWriter()
                    db.Log = sw

                    ' All rows are loaded into memory, then deleted entity by entity on
                    ' SubmitChanges. An empty table gives an empty list, and nothing is sent.
                    db.T220_ksn_jgy.DeleteAllOnSubmit(db.T220_ksn_jgy.Select(Function(q) q).ToList)
                    db.SubmitChanges()

                    '操作ログ出力
                    _logger.WriteOperaLog(METHOD_NAME, sw.GetLog, _formId)
                End Using


            Catch ex As Exception
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

    End Class

End Namespace
