' Maintains the T222_sytkj1seimeihokenmeisai table with a LINQ to SQL BRADataContext: a sorted
' full read, a delete of every row, and a single-row insert. The read uses a fresh connection from
' DBConnection.GetConnection. The delete and insert join the SQLite transaction handed to the
' constructor and leave commit or rollback to the caller. Those two writes capture their SQL in an
' OutputWriter and pass it with the form ID to WriteOperaLog. In every method, any exception is
' logged and rethrown as BRASystemException ZZM499E.
Option Strict On
Option Explicit On
Option Infer Off
Imports System.Runtime.InteropServices
Imports Cylelix.BRA.Common.Common

Namespace Dlayer

    ''' <summary>
    ''' T222sytkj1seimeihokenmeisaiを取り扱う処理を実行する
    ''' </summary>
    Public Class T222sytkj1seimeihokenmeisaiDLayer

        ''' <summary>
        ''' The field initialiser runs in the constructor, so DeclaringType names this class for the
        ''' logger.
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
            ' No null check is made. The delete and insert dereference this transaction, whereas
            ' the read never touches it.
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' 生命保健契約企業年金加入者掛金の内訳一件データを取得する
        ''' </summary>
        ''' <returns>SelectT222sytkj1seimeihokenmeisai02ListOut</returns>
        Public Function SelectT222sytkj1seimeihokenmeisai02List() As Bean.T222sytkj1seimeihokenmeisaiDLayer_SelectT222sytkj1seimeihokenmeisai02ListOut
            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim outParam As New Bean.T222sytkj1seimeihokenmeisaiDLayer_SelectT222sytkj1seimeihokenmeisai02ListOut

            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(DBConnection.GetConnection())

                '生命保健契約企業年金加入者掛金の内訳一件データ情報取得クエリーを作成
                Dim selectQ As IQueryable(Of T222_sytkj1seimeihokenmeisai) = From sytkj1jsnhknms In db.T222_sytkj1seimeihokenmeisai
                                Order By sytkj1jsnhknms.Kaik_nend, sytkj1jsnhknms.Jgynusi_mei, sytkj1jsnhknms.Idx_cd
                                Select sytkj1jsnhknms

                ' Rows are sorted by Kaik_nend, then Jgynusi_mei, then Idx_cd. ToList executes the
                ' query here, so database errors reach the Catch.
                outParam.T222_sytkj1seimeihokenmeisai = selectQ.ToList

                Return outParam

            Catch ex As Exception
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                ' Callers see only code ZZM499E; the original exception is kept in the error log
                ' alone.
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                ' Finally runs after both the Return and the rethrow, so METHOD_END is logged on
                ' success and on failure.
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)

            End Try
        End Function

        ''' <summary>
        ''' 生命保健契約企業年金加入者掛金の内訳一件データを全件削除する
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub DeleteT222sytkj1seimeihokenmeisai()
            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(_dbTransaction.Connection)
                ' Binding the context to the caller's transaction keeps this delete uncommitted
                ' until the caller commits.
                db.Transaction = _dbTransaction

                Using sw As New BRA.Common.Common.OutputWriter()
                    ' The writer has to be attached before SubmitChanges, or the operation log
                    ' would receive no SQL.
                    db.Log = sw

                    ' The whole table is materialised and each row is queued for deletion. On an
                    ' empty table SubmitChanges has nothing to send.
                    db.T222_sytkj1seimeihokenmeisai.DeleteAllOnSubmit(db.T222_sytkj1seimeihokenmeisai.Select(Function(q) q).ToList)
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
        ''' 生命保健契約企業年金加入者掛金の内訳一件データを追加する
        ''' </summary>
        ''' <param name="inParam">入力パラメータ</param>
        ''' <remarks></remarks>
        Public Sub InsertT222sytkj1seimeihokenmeisai(ByVal inParam As Bean.T222sytkj1seimeihokenmeisaiDLayer_InsertT222sytkj1seimeihokenmeisaiIn)
            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(_dbTransaction.Connection)
                db.Transaction = _dbTransaction

                Using sw As New BRA.Common.Common.OutputWriter()
                    db.Log = sw

                    ' InsertOnSubmit only queues the entity, and SubmitChanges writes it. A
                    ' Nothing inParam or a failed insert ends up as ZZM499E.
                    db.T222_sytkj1seimeihokenmeisai.InsertOnSubmit(inParam.T222_sytkj1seimeihokenmeisai)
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
