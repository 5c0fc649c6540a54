' Reads and writes the T304_knisrhum table through the LINQ to SQL context BRADataContext, keyed
' by the pair Kaik_nen_date and Jgynusi_mei. Reads open their own context on
' DBConnection.GetConnection and ignore the stored transaction. Writes build a context on the
' connection of the transaction given to the constructor, so the caller must supply an open
' transaction and commit or roll it back. Every public method writes start and end info logs and
' turns any exception into a BRASystemException with code ZZM499E. Write methods also send the SQL
' captured by OutputWriter to the operation log, tagged with the form id.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Imports System.Data.Linq.SqlClient
Imports System.Reflection
Imports Cylelix.BRA.Common.Master

Namespace Dlayer

    ''' <summary>
    ''' T304_緊急通報イベント定義マスタ
    ''' </summary>
    Public Class T304knisrhumDLayer

        '共通クラスの初期化
        Private _logger As New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)

        ''' <summary>
        ''' Screen id passed to WriteOperaLog on every insert or delete, so operation logs show
        ''' which screen caused the change.
        ''' </summary>
        Private _formId As String = ""

        ''' <summary>
        ''' Used only by the write methods, which read its Connection, so it must be non-null before
        ''' Insert or Delete is called.
        ''' </summary>
        Private _dbTransaction As System.Data.SQLite.SQLiteTransaction


        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="formId">originの画面ID</param>
        ''' <remarks></remarks>
        Public Sub New(formId As String, sqliteTransaction As System.Data.SQLite.SQLiteTransaction)
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' メソッド
        ''' </summary>
        ''' <param name="inParam">SelectT304knisrhumパラメータ</param>
        ''' <remarks></remarks>
        Public Function SelectT304knisrhum(inParam As T304knisrhumDLayer_SelectT304knisrhumIn) As T304knisrhumDLayer_SelectT304knisrhumOut

            'メソッド開始ログ
            Dim methodName As String = MethodBase.GetCurrentMethod().Name()
            ' Created before the Try so that the Return inside the Try hands back this same
            ' instance.
            Dim outParam As New T304knisrhumDLayer_SelectT304knisrhumOut()
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START")

                Dim query = From knisrhum In New BRADataContext(DBConnection.GetConnection).T304_knisrhum
                Where knisrhum.Kaik_nen_date = inParam.Kaik_nen_date AndAlso knisrhum.Jgynusi_mei = inParam.Jgynusi_mei
                Select knisrhum

                ' The query runs here: SingleOrDefault gives Nothing when no row has this date and
                ' name, and throws when two or more do, which the Catch reports as ZZM499E.
                outParam.T304_knisrhum = query.SingleOrDefault()

                Return outParam

            Catch ex As Exception
                'エラーログ
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                ' The original exception reaches only the error log, and callers see just the
                ' message code.
                Throw New BRASystemException("ZZM499E")

            Finally
                '終了ログ
                _logger.WriteInfoLog(methodName, "METHOD_END")
            End Try

        End Function

        ''' <summary>
        ''' メソッド
        ''' </summary>
        ''' <param name="inParam">InsertT304knisrhumパラメータ</param>
        ''' <remarks></remarks>
        Public Sub InsertT304knisrhum(inParam As T304knisrhumDLayer_InsertT304knisrhumIn)

            'メソッド開始ログ
            Dim methodName As String = MethodBase.GetCurrentMethod().Name()

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START")

                Dim updateContext As New BRADataContext(_dbTransaction.Connection)
                ' Setting Transaction makes SubmitChanges run inside the caller's transaction, so
                ' the insert is committed or rolled back together with the caller's other work.
                updateContext.Transaction = _dbTransaction

                '操作ログ出力取得
                Using outputLogWriter As New OutputWriter
                    ' The log writer must be attached before SubmitChanges so that the generated
                    ' INSERT text is captured for the operation log.
                    updateContext.Log = outputLogWriter

                    '更新処理
                    updateContext.T304_knisrhum.InsertOnSubmit(inParam.T304_knisrhum)
                    ' A failing insert, for example one that breaks a table constraint, throws
                    ' here and surfaces as ZZM499E, with rollback left to the transaction owner.
                    updateContext.SubmitChanges()

                    '操作ログ
                    _logger.WriteOperaLog(methodName, outputLogWriter.GetLog(), _formId)

                End Using

            Catch ex As Exception
                'エラーログ
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")

            Finally
                '終了ログ
                _logger.WriteInfoLog(methodName, "METHOD_END")
            End Try

        End Sub


        ''' <summary>
        ''' メソッド
        ''' </summary>
        ''' <param name="inParam">DeleteT304knisrhumパラメータ</param>
        ''' <remarks></remarks>
        Public Sub DeleteT304knisrhum(inParam As T304knisrhumDLayer_DeleteT304knisrhumIn)

            'メソッド開始ログ
            Dim methodName As String = MethodBase.GetCurrentMethod().Name()

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START")

                Dim updateContext As New BRADataContext(_dbTransaction.Connection)
                ' As in the insert, binding the caller's transaction keeps this delete inside the
                ' caller's unit of work.
                updateContext.Transaction = _dbTransaction

                '操作ログ出力取得
                Using outputLogWriter As New OutputWriter
                    updateContext.Log = outputLogWriter

                    '更新処理
                    updateContext.T304_knisrhum.DeleteAllOnSubmit(
                        (From q In updateContext.T304_knisrhum
                         Where q.Kaik_nen_date = inParam.Kaik_nen_date AndAlso q.Jgynusi_mei = inParam.Jgynusi_mei Select q).ToList())
                    ' If no row matches, nothing is deleted.
                    updateContext.SubmitChanges()

                    '操作ログ
                    _logger.WriteOperaLog(methodName, outputLogWriter.GetLog(), _formId)

                End Using

            Catch ex As Exception
                'エラーログ
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")

            Finally
                '終了ログ
                _logger.WriteInfoLog(methodName, "METHOD_END")
            End Try
        End Sub

        ''' <summary>
        ''' メソッド(01)
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function SelectT304knisrhum01List() As T304knisrhumDLayer_SelectT304knisrhum01ListOut

            'メソッド開始ログ
            Dim methodName As String = MethodBase.GetCurrentMethod().Name()
            Dim outParam As New T304knisrhumDLayer_SelectT304knisrhum01ListOut()
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START")

                ' Despite its name, this variable holds the data context and not a filter.
                Dim _Where As New BRADataContext(DBConnection.GetConnection)
                ' Rows are sorted by date and then by name; an empty table gives an empty list
                ' rather than Nothing.
                Dim query = (From knisrhum In _Where.T304_knisrhum
                             Order By knisrhum.Kaik_nen_date, knisrhum.Jgynusi_mei
                             Select knisrhum).ToList()

                outParam.T304_knisrhumlist = query

                Return outParam

            Catch ex As Exception
                'エラーログ
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")

            Finally
                '終了ログ
                _logger.WriteInfoLog(methodName, "METHOD_END")
            End Try
        End Function

        ''' <summary>
        ''' Removes every row of the table inside the caller's transaction, logging the SQL as an
        ''' operation just as the other delete does.
        ''' </summary>
        Public Sub DeleteT304knisrhum01()

            'メソッド開始ログ
            Dim methodName As String = MethodBase.GetCurrentMethod().Name()

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START")

                Dim updateContext As New BRADataContext(_dbTransaction.Connection)
                updateContext.Transaction = _dbTransaction

                '操作ログ出力取得
                Using outputLogWriter As New OutputWriter
                    updateContext.Log = outputLogWriter

                    '更新処理
                    updateContext.T304_knisrhum.DeleteAllOnSubmit(
                        (From q In updateContext.T304_knisrhum Select q).ToList)
                    updateContext.SubmitChanges()

                    '操作ログ
                    _logger.WriteOperaLog(methodName, outputLogWriter.GetLog(), _formId)

                End Using

            Catch ex As Exception
                'エラーログ
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                ' Any failure while loading or deleting rows ends here as ZZM499E, and whether
                ' rows already removed stay removed depends on what the transaction owner does.
                Throw New BRASystemException("ZZM499E")

            Finally
                '終了ログ
                _logger.WriteInfoLog(methodName, "METHOD_END")
            End Try
        End Sub
    End Class
End Namespace
