' Reads and writes the T302_knisnk table through a LINQ to SQL BRADataContext, keyed by the pair
' Kaik_nen_date and Jgynusi_mei. The two read methods open their context on
' DBConnection.GetConnection() and attach no transaction. The insert and both deletes build their
' context on the connection of the SQLiteTransaction given to the constructor and enlist that
' transaction, leaving commit or rollback to the caller. Each method logs METHOD_START and
' METHOD_END, and write methods also record the SQL they generated as an operation log tagged with
' the form ID. Any exception is logged and replaced by a BRASystemException with code ZZM499E.
Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
    ''' <summary>
    ''' クラス：メーカー登録（申請者）データレイヤークラス
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public Class T302knisnkDLayer


        ''' <summary>ログ操作クラス</summary>
        Dim _logger As New BRALogger(System.Reflection.MethodInfo.GetCurrentMethod().DeclaringType.Name)

        ''' <summary>実行画面ID</summary>
        Dim _formId As String = ""

        ''' <summary>トランザクション</summary>
        Dim _dbTransaction As SQLiteTransaction
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="formId">画面ID</param>
        ''' <param name="sqliteTransaction">SQLiteTransactionクラス</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLiteTransaction)
            ' The form ID is used only to tag the operation logs of the write methods. Every write
            ' method needs the transaction; if it is Nothing, reading its Connection fails inside
            ' the Try and surfaces as ZZM499E.
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub
        ''' <summary>
        ''' メーカー登録（申請者）詳細を取得する
        ''' </summary>
        ''' <param name="inParam">データレイヤーのメーカー登録（申請者）詳細を取得用クラス</param>
        ''' <returns>データレイヤーのメーカー登録（申請者）詳細を取得用クラス</returns>
        ''' <remarks></remarks>
        Public Function SelectT302knisnk(ByVal inParam As T302knisnkDLayer_SelectT302knisnkIn) As T302knisnkDLayer_SelectT302knisnkOut

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Dim fncOut As New Bean.T302knisnkDLayer_SelectT302knisnkOut

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                ' This read context is not tied to _dbTransaction, so it does not run inside the
                ' caller's transaction.
                Dim dbContext As New BRADataContext(DBConnection.GetConnection())
                Dim tbl = dbContext.T302_knisnk

                Dim entity As T302_knisnk
                ' SingleOrDefault returns Nothing when no row matches the key pair, so
                ' fncOut.T302_knisnk may be Nothing. Two or more matching rows throw, and the
                ' Catch turns that into ZZM499E.
                entity = (From knisnk In tbl
                         Where
                             knisnk.Kaik_nen_date = inParam.Kaik_nen_date AndAlso
                             knisnk.Jgynusi_mei = inParam.Jgynusi_mei
                         Select knisnk
                         ).SingleOrDefault

                fncOut.T302_knisnk = entity

                Return fncOut
            Catch ex As Exception
                ' The original exception is kept only in the error log; ex is not passed to the
                ' BRASystemException thrown to the caller.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' Finally writes METHOD_END on success and failure alike, including after the
                ' Return above.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Function

        ''' <summary>
        ''' メーカー登録（申請者）を追加する
        ''' </summary>
        ''' <param name="inParam">データレイヤーのメーカー登録（申請者）追加用クラス</param>
        ''' <remarks></remarks>
        Public Sub InsertT302knisnk(ByVal inParam As T302knisnkDLayer_InsertT302knisnkIn)

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                Dim dbContext As BRADataContext = New BRADataContext(_dbTransaction.Connection)
                ' Setting Transaction makes SubmitChanges run inside the caller's transaction, so
                ' the insert stays uncommitted until the caller commits. Without it the change
                ' would not be part of that transaction.
                dbContext.Transaction = _dbTransaction
                Using writer = New OutputWriter
                    ' OutputWriter collects the SQL the context emits. GetLog is read after
                    ' SubmitChanges and before the Using block disposes the writer.
                    dbContext.Log = writer

                    '作成したオブジェクトの挿入(1)
                    dbContext.T302_knisnk.InsertOnSubmit(inParam.T302_knisnk)

                    ' A duplicate key or constraint failure raises here and ends as ZZM499E. In
                    ' that case no operation log is written, because WriteOperaLog is never
                    ' reached.
                    dbContext.SubmitChanges()
                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Sub

        ''' <summary>
        ''' メーカー登録（申請者）を削除する
        ''' </summary>
        ''' <param name="inParam">データレイヤーのメーカー登録（申請者）削除用クラス</param>
        ''' <remarks></remarks>
        Public Sub DeleteT302knisnk(ByVal inParam As T302knisnkDLayer_DeleteT302knisnkIn)
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                Dim dbContext As BRADataContext = New BRADataContext(_dbTransaction.Connection)
                ' As in the insert, enlisting the transaction keeps the delete uncommitted until
                ' the caller commits.
                dbContext.Transaction = _dbTransaction
                Using writer = New OutputWriter
                    dbContext.Log = writer

                    ' If no record matches, nothing is deleted.
                    Dim tbl = dbContext.T302_knisnk

                    ' メーカー登録（申請者）削除処理
                    tbl.DeleteAllOnSubmit(
                        (From q In dbContext.T302_knisnk
                           Where
                             q.Kaik_nen_date = inParam.Kaik_nen_date AndAlso
                             q.Jgynusi_mei = inParam.Jgynusi_mei
                             Select q
                             ).ToList()
                             )
                    ' ToList has already loaded the matching rows so DeleteAllOnSubmit can mark
                    ' each tracked entity. SubmitChanges then issues one delete per loaded row
                    ' within the caller's transaction.
                    dbContext.SubmitChanges()
                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Sub

        ''' <summary>
        ''' メーカー登録（申請者）を削除する
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub DeleteT302knisnk01()
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                Dim dbContext As BRADataContext = New BRADataContext(_dbTransaction.Connection)
                dbContext.Transaction = _dbTransaction
                Using writer = New OutputWriter
                    dbContext.Log = writer

                    ' メーカー登録（申請者）削除処理
                    dbContext.T302_knisnk.DeleteAllOnSubmit(
                       (From q In dbContext.T302_knisnk
                             ).ToList
                             )
                    ' With no filter, every row of T302_knisnk is loaded and deleted. For example,
                    ' a table of 3 rows yields three delete statements in the operation log, and
                    ' an empty table deletes nothing.
                    dbContext.SubmitChanges()
                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Sub

        ''' <summary>
        ''' メーカー登録（申請者）一覧を取得する
        ''' </summary>
        ''' <returns>データレイヤーのメーカー登録（申請者）一覧を取得クラス</returns>
        ''' <remarks></remarks>
        Public Function SelectT302knisnk01List() As T302knisnkDLayer_SelectT302knisnk01ListOut

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Dim fncOut As New T302knisnkDLayer_SelectT302knisnk01ListOut

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                ' Like SelectT302knisnk, this reads through a fresh connection rather than
                ' _dbTransaction.
                Dim dbContext As New BRADataContext(DBConnection.GetConnection())

                Dim tbl As List(Of T302_knisnk)
                ' Rows are sorted by Kaik_nen_date and then by Jgynusi_mei, so rows sharing a date
                ' follow in Jgynusi_mei order. ToList runs the query at once; an empty table gives
                ' an empty list, not Nothing.
                tbl = (From knisnk In dbContext.T302_knisnk
                          Order By knisnk.Kaik_nen_date, knisnk.Jgynusi_mei
                          Select knisnk
                                 ).ToList
                fncOut.T302_knisnklist = tbl

                Return fncOut
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Function

    End Class
End Namespace
