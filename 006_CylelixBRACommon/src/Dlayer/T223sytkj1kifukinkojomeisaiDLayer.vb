' Handles the T223_sytkj1kifukinkojomeisai table through a LINQ to SQL BRADataContext, offering a
' sorted read of all rows, removal of all rows and insertion of one row. Reading goes through its
' own connection from DBConnection.GetConnection. Removal and insertion share the SQLite
' transaction supplied at construction, and this class never commits or rolls it back. Each write
' records its generated SQL through an OutputWriter and logs it with the form ID. Every failure is
' logged and replaced by BRASystemException ZZM499E.
Option Strict On
Option Explicit On
Option Infer Off
Imports System.Runtime.InteropServices
Imports Cylelix.BRA.Common.Common

Namespace Dlayer

    ''' <summary>
    ''' T223sytkj1kifukinkojomeisaiを取り扱う処理を実行する
    ''' </summary>
    Public Class T223sytkj1kifukinkojomeisaiDLayer

        ''' <summary>
        ''' Because this initialiser runs during construction, DeclaringType resolves to this class
        ''' and names the logger.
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
            ' The transaction is kept as given. Only the delete and insert read its Connection, so
            ' a Nothing value fails there as ZZM499E.
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' 基金からの給付支給要求の内訳一件データを取得する
        ''' </summary>
        ''' <returns>SelectT223sytkj1kifukinkojomeisai02ListOut</returns>
        Public Function SelectT223sytkj1kifukinkojomeisai02List() As Bean.T223sytkj1kifukinkojomeisaiDLayer_SelectT223sytkj1kifukinkojomeisai02ListOut
            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim outParam As New Bean.T223sytkj1kifukinkojomeisaiDLayer_SelectT223sytkj1kifukinkojomeisai02ListOut

            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(DBConnection.GetConnection())

                '基金からの給付支給要求の内訳一件データ情報取得クエリーを作成
                Dim selectQ As IQueryable(Of T223_sytkj1kifukinkojomeisai) = From sytkj1jsnhknms In db.T223_sytkj1kifukinkojomeisai
                                Order By sytkj1jsnhknms.Kaik_nend, sytkj1jsnhknms.Jgynusi_mei, sytkj1jsnhknms.Idx_cd
                                Select sytkj1jsnhknms

                ' The query orders by Kaik_nend, Jgynusi_mei and Idx_cd in that sequence. ToList
                ' runs it inside the Try.
                outParam.T223_sytkj1kifukinkojomeisai = selectQ.ToList

                Return outParam

            Catch ex As Exception
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                ' ex is not attached to the thrown exception; its detail exists only in the error
                ' log.
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                ' This executes whether the method returned or threw, so every call logs
                ' METHOD_END.
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)

            End Try
        End Function

        ''' <summary>
        ''' 基金からの給付支給要求の内訳一件データを全件削除する
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub DeleteT223sytkj1kifukinkojomeisai()
            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(_dbTransaction.Connection)
                ' With Transaction set, SubmitChanges takes part in the caller's transaction
                ' rather than committing on its own.
                db.Transaction = _dbTransaction

                Using sw As New BRA.Common.Common.OutputWriter()
                    ' Attaching the writer before SubmitChanges is what lets sw.GetLog return the
                    ' executed SQL afterwards.
                    db.Log = sw

                    ' All rows are read into a list and each is marked deleted. SubmitChanges then
                    ' removes them, or sends nothing if the table is empty.
                    db.T223_sytkj1kifukinkojomeisai.DeleteAllOnSubmit(db.T223_sytkj1kifukinkojomeisai.Select(Function(q) q).ToList)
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
        ''' 基金からの給付支給要求の内訳一件データを追加する
        ''' </summary>
        ''' <param name="inParam">入力パラメータ</param>
        ''' <remarks></remarks>
        Public Sub InsertT223sytkj1kifukinkojomeisai(ByVal inParam As Bean.T223sytkj1kifukinkojomeisaiDLayer_InsertT223sytkj1kifukinkojomeisaiIn)
            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(_dbTransaction.Connection)
                db.Transaction = _dbTransaction

                Using sw As New BRA.Common.Common.OutputWriter()
                    db.Log = sw

                    ' The entity is only queued here and is written by SubmitChanges. A Nothing
                    ' inParam or a database error is reported as ZZM499E.
                    db.T223_sytkj1kifukinkojomeisai.InsertOnSubmit(inParam.T223_sytkj1kifukinkojomeisai)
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
