' Reads and writes the T118_jdychuwk table through a LINQ to SQL data context built by
' BRADataContext. The two select methods read through the connection from
' DBConnection.GetConnection, while the insert, update and delete methods build their context on
' the SQLiteTransaction given to the constructor, so their SubmitChanges joins the caller's
' transaction. Nothing here commits or rolls back; that is left to whoever owns the transaction.
' Every public method logs METHOD_START and METHOD_END, and turns any failure into a
' BRASystemException with code ZZM499E after writing the original exception to the error log.
Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Namespace Dlayer

	''' <summary>
	''' One instance is meant to serve one caller's transaction, since the transaction and form id
	''' are fixed at construction and reused by every write method.
	''' </summary>
	Public Class T118jdychuwkDLayer

        ''' <summary>
        ''' GetCurrentMethod runs inside the constructor here, so DeclaringType is this class and
        ''' the logger is named after it.
        ''' </summary>
        Private _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
        ''' <summary>
        ''' Passed to WriteOperaLog so each logged write is tagged with the calling form.
        ''' </summary>
        Private _formId As String = ""
        ''' <summary>
        ''' Only the write methods use this. Its Connection builds their data context, and assigning
        ''' it to dc.Transaction enlists their SubmitChanges in it.
        ''' </summary>
        Private _dbTransaction As SQLiteTransaction

        Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLiteTransaction)
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' Returns every row of the table, since the query has no Where clause. An empty table
        ''' gives an empty list, not Nothing.
        ''' </summary>
        Public Function SelectT118jdychuwk01List() As T118jdychuwkDLayer_SelectT118jdychuwk01ListOut

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim outParam As New T118jdychuwkDLayer_SelectT118jdychuwk01ListOut

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' Reads go through this connection rather than _dbTransaction, so they run outside
                ' the transaction held by this instance.
                Dim dc = New BRADataContext(Common.DBConnection.GetConnection())

                '本検索処理では外部キーを無視とした単一テーブルの検索を行うため、データの取得方法は「Linq」方式を採用する。
                Dim _T118_jdychuwkList As List(Of T118_jdychuwk) =
                    (From jdychuwk In dc.T118_jdychuwk
                     Select jdychuwk).ToList()

                outParam.T118_jdychuwklist = _T118_jdychuwkList

                Return outParam

            Catch ex As Exception

                ' The original exception is logged here only. The exception that is thrown carries
                ' just the code, so callers cannot see the cause.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally

                ' Runs on both success and failure, so every START entry has a matching END entry.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

            End Try
        End Function

        ''' <summary>
        ''' Simple検索【T118 自動車諸経】_Simple検索
        ''' </summary>
        ''' <param name="inParam"></param>
        ''' <remarks></remarks>
        Public Function SelectT118jdychuwk(ByVal inParam As T118jdychuwkDLayer_SelectT118jdychuwkIn) As T118jdychuwkDLayer_SelectT118jdychuwkOut

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim outParam As New T118jdychuwkDLayer_SelectT118jdychuwkOut

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' The query has no filter, so SingleOrDefault decides the result by row count.
                ' Zero rows gives Nothing, one row gives that row, and two or more rows throw
                ' InvalidOperationException, which leaves this method as ZZM499E.
                Dim dc = New BRADataContext(Common.DBConnection.GetConnection())

                '本検索処理では外部キーを無視とした単一テーブルの検索を行うため、データの取得方法は「Linq」方式を採用する。
                Dim _T118_jdychuwk As T118_jdychuwk =
                    (From jdychuwk In dc.T118_jdychuwk
                     Select jdychuwk).SingleOrDefault()

                outParam.T118_jdychuwk = _T118_jdychuwk

                Return outParam

            Catch ex As Exception

                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally

                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

            End Try
        End Function

        ''' <summary>
        ''' 【T118 自動車諸経】_Insert
        ''' </summary>
        ''' <param name="inParam"></param>
        ''' <remarks></remarks>
        Public Sub InsertT118jdychuwk(ByVal inParam As T118jdychuwkDLayer_InsertT118jdychuwkIn)

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                '更新コンテキスト名の変更以外、編集箇所はない。
                Dim dc As New BRADataContext(_dbTransaction.Connection)
                ' The context is built on the transaction's own connection and then given the
                ' transaction, so the INSERT takes part in the caller's unit of work and stays
                ' undone until that transaction commits.
                dc.Transaction = _dbTransaction
                ' The Using block disposes the writer once its captured text has been handed to
                ' the operation log.
                Using writer As New OutputWriter

                    '更新する際にログ出力用にSQLを取得するためのおまじない。この行は触れてはならぬ。
                    dc.Log = writer

                    '単一テーブルへの登録処理であり、登録処理はLinqのInsertメソッドによって行う。
                    dc.T118_jdychuwk.InsertOnSubmit(inParam.T118_jdychuwk)

                    'データコンテキストへ行った変更処理を物理DBに反映する。
                    dc.SubmitChanges()

                    ' Reached only when SubmitChanges succeeded, so the operation log records only
                    ' SQL that actually ran, with the form id from the constructor.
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
        ''' 【T118 自動車諸経】_Update
        '''
        ''' </summary>
        ''' <param name="inParam"></param>
        ''' <remarks></remarks>
        Public Sub UpdateT118jdychuwk(ByVal inParam As T118jdychuwkDLayer_UpdateT118jdychuwkIn)

            ' The target row is found as the table's only row, not by a key from inParam. With
            ' zero rows the assignments below hit Nothing and fail. With two or more rows
            ' SingleOrDefault throws. Either way the caller gets ZZM499E.
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim dc As New BRADataContext(_dbTransaction.Connection)
                ' Assigning the transaction before the query means the SELECT of the target row
                ' and the later UPDATE both run in the caller's transaction.
                dc.Transaction = _dbTransaction
                Using writer As New OutputWriter

                    '更新する際にログ出力用にSQLを取得するためのおまじない。この行は触れてはならぬ。
                    dc.Log = writer

                    '更新対象の取得
                    Dim uptT118_jdychuwk As T118_jdychuwk =
                        (From _jdychuwk In dc.T118_jdychuwk
                        Select _jdychuwk).SingleOrDefault()

                    ' Each assignment changes the entity the context is tracking, so SubmitChanges
                    ' finds the changed columns and issues the UPDATE. A column left out of this
                    ' list keeps its stored value.
                    uptT118_jdychuwk.Data_no = inParam.T118_jdychuwk.Data_no
                    uptT118_jdychuwk.Jdych_shrsak_jshme1_mei = inParam.T118_jdychuwk.Jdych_shrsak_jshme1_mei
                    uptT118_jdychuwk.Jdych_chnshk_bkkn1_mei = inParam.T118_jdychuwk.Jdych_chnshk_bkkn1_mei
                    uptT118_jdychuwk.Jdych_knrksn1_kbn = inParam.T118_jdychuwk.Jdych_knrksn1_kbn
                    uptT118_jdychuwk.Jdych_knrksn1_kngk = inParam.T118_jdychuwk.Jdych_knrksn1_kngk
                    uptT118_jdychuwk.Jdych_chnshak1_kngk = inParam.T118_jdychuwk.Jdych_chnshak1_kngk
                    uptT118_jdychuwk.Jdych_htyokh_snny1_kngk = inParam.T118_jdychuwk.Jdych_htyokh_snny1_kngk
                    uptT118_jdychuwk.Jdych_shrsak_jshme2_mei = inParam.T118_jdychuwk.Jdych_shrsak_jshme2_mei
                    uptT118_jdychuwk.Jdych_chnshk_bkkn2_mei = inParam.T118_jdychuwk.Jdych_chnshk_bkkn2_mei
                    uptT118_jdychuwk.Jdych_knrksn2_kbn = inParam.T118_jdychuwk.Jdych_knrksn2_kbn
                    uptT118_jdychuwk.Jdych_knrksn2_kngk = inParam.T118_jdychuwk.Jdych_knrksn2_kngk
                    uptT118_jdychuwk.Jdych_chnshak2_kngk = inParam.T118_jdychuwk.Jdych_chnshak2_kngk
                    uptT118_jdychuwk.Jdych_htyokh_snny2_kngk = inParam.T118_jdychuwk.Jdych_htyokh_snny2_kngk
                    uptT118_jdychuwk.Sishksn_date = inParam.T118_jdychuwk.Sishksn_date
                    uptT118_jdychuwk.Sishksnusr_mei = inParam.T118_jdychuwk.Sishksnusr_mei

                    'データコンテキストへ行った変更処理を物理DBに反映する。
                    dc.SubmitChanges()

                    ' The writer was attached before the SELECT, so this entry holds the lookup
                    ' query as well as the UPDATE.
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
        ''' T118jdychuwk_削除
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub DeleteT118jdychuwk()

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                '更新コンテキスト名の変更以外、編集箇所はない。
                Dim dc As New BRADataContext(_dbTransaction.Connection)
                ' The deletes run inside the caller's transaction, so a rollback by the owner
                ' restores the rows.
                dc.Transaction = _dbTransaction

                ' Log is set before the rows are loaded, so the text passed to WriteOperaLog
                ' includes the loading SELECT as well as the deletes.
                Using writer As New OutputWriter

                    '更新する際にログ出力用にSQLを取得するためのおまじない。この行は触れてはならぬ。
                    dc.Log = writer

                    '削除対象のデータを取得し削除する。
                    dc.T118_jdychuwk.DeleteAllOnSubmit((
                       From jdychuwk In dc.T118_jdychuwk
                       Select jdychuwk).ToList())

                    'データコンテキストへ行った変更処理を物理DBに反映する。
                    dc.SubmitChanges()

                    ' On an empty table nothing is marked for deletion, SubmitChanges has nothing
                    ' to send, and this entry still records the loading query.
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
        ''' Runs a single non-query statement on the given connection. The command is disposed in
        ''' Finally whether or not the statement fails.
        ''' </summary>
        Private Sub execSQL(ByVal query As String, ByVal conn As SQLiteConnection)
            Dim command As SQLiteCommand = Nothing

            Try
                command = New SQLiteCommand(query, conn)
                command.ExecuteNonQuery()

            Catch ex As Exception
                ' Unlike the public methods, a failure here is not written to the error log before
                ' ZZM499E is thrown.
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                If Not command Is Nothing Then
                    command.Dispose()
                End If
            End Try
        End Sub

    End Class

End Namespace
