' Reads and writes the T119_uragkngk table through the LINQ to SQL context BRADataContext, in the
' same way as the other data-layer classes. Both select methods open their context on
' DBConnection.GetConnection and are not tied to any transaction. The insert, update and delete
' methods use the SQLiteTransaction passed at construction, so their changes are committed or
' rolled back by the caller together with its other work. Each write sends the SQL captured
' through the context's Log to the operation log with the form id. Any failure is logged and
' rethrown as BRASystemException with code ZZM499E.
Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Namespace Dlayer

	''' <summary>
	''' Holds no connection of its own. The write methods depend on the constructor having received
	''' a transaction whose Connection is open.
	''' </summary>
	Public Class T119uragkngkDLayer

        ''' <summary>
        ''' The field initializer runs during construction, so DeclaringType resolves to this class
        ''' and names the logger after it.
        ''' </summary>
        Private _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
        ''' <summary>
        ''' Form id attached to every operation-log entry written by the insert, update and delete
        ''' methods.
        ''' </summary>
        Private _formId As String = ""
        ''' <summary>
        ''' Owned by the caller. This class enlists its writes in it but never commits, rolls back
        ''' or disposes it.
        ''' </summary>
        Private _dbTransaction As SQLiteTransaction

        Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLiteTransaction)
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' The unfiltered query loads the whole table into memory, and an empty table yields a list
        ''' with no elements.
        ''' </summary>
        Public Function SelectT119uragkngk01List() As T119uragkngkDLayer_SelectT119uragkngk01ListOut

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim outParam As New T119uragkngkDLayer_SelectT119uragkngk01ListOut

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' This read is separate from _dbTransaction, so rows written but not yet committed
                ' through it may not be seen here.
                Dim dc = New BRADataContext(Common.DBConnection.GetConnection())

                '本検索処理では外部キーを無視とした単一テーブルの検索を行うため、データの取得方法は「Linq」方式を採用する。
                Dim _T119_uragkngkList As List(Of T119_uragkngk) =
                    (From uragkngk In dc.T119_uragkngk
                     Select uragkngk).ToList()

                outParam.T119_uragkngklist = _T119_uragkngkList

                Return outParam

            Catch ex As Exception

                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                ' Only the code is passed on; the caught exception ends at the error log written
                ' just above.
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally

                ' In Finally, so the END entry is written even when the catch rethrows.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

            End Try
        End Function

        ''' <summary>
        ''' Simple検索【T119 売上・経費】_Simple検索
        ''' </summary>
        ''' <param name="inParam"></param>
        ''' <remarks></remarks>
        Public Function SelectT119uragkngk(ByVal inParam As T119uragkngkDLayer_SelectT119uragkngkIn) As T119uragkngkDLayer_SelectT119uragkngkOut

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim outParam As New T119uragkngkDLayer_SelectT119uragkngkOut

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' With no Where clause, SingleOrDefault returns Nothing for an empty table and the
                ' row itself when there is exactly one. With two or more rows it throws
                ' InvalidOperationException, which is reported as ZZM499E.
                Dim dc = New BRADataContext(Common.DBConnection.GetConnection())

                '本検索処理では外部キーを無視とした単一テーブルの検索を行うため、データの取得方法は「Linq」方式を採用する。
                Dim _T119_uragkngk As T119_uragkngk =
                    (From uragkngk In dc.T119_uragkngk
                     Select uragkngk).SingleOrDefault()

                outParam.T119_uragkngk = _T119_uragkngk

                Return outParam

            Catch ex As Exception

                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally

                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

            End Try
        End Function

        ''' <summary>
        ''' 【T119 売上・経費】_Insert
        ''' </summary>
        ''' <param name="inParam"></param>
        ''' <remarks></remarks>
        Public Sub InsertT119uragkngk(ByVal inParam As T119uragkngkDLayer_InsertT119uragkngkIn)

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                '更新コンテキスト名の変更以外、編集箇所はない。
                Dim dc As New BRADataContext(_dbTransaction.Connection)
                ' Setting the transaction on a context built from its connection is what puts the
                ' INSERT from SubmitChanges inside the caller's unit of work.
                dc.Transaction = _dbTransaction
                Using writer As New OutputWriter

                    '更新する際にログ出力用にSQLを取得するためのおまじない。この行は触れてはならぬ。
                    dc.Log = writer

                    '単一テーブルへの登録処理であり、登録処理はLinqのInsertメソッドによって行う。
                    dc.T119_uragkngk.InsertOnSubmit(inParam.T119_uragkngk)

                    'データコンテキストへ行った変更処理を物理DBに反映する。
                    dc.SubmitChanges()

                    ' Comes after SubmitChanges, so a failed insert leaves only an error log and
                    ' no operation log entry.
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
        ''' 【T119 売上・経費】_Update
        '''
        ''' </summary>
        ''' <param name="inParam"></param>
        ''' <remarks></remarks>
        Public Sub UpdateT119uragkngk(ByVal inParam As T119uragkngkDLayer_UpdateT119uragkngkIn)

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' Built on the transaction's connection so the lookup below and the UPDATE share
                ' the caller's transaction.
                Dim dc As New BRADataContext(_dbTransaction.Connection)
                dc.Transaction = _dbTransaction
                Using writer As New OutputWriter

                    '更新する際にログ出力用にSQLを取得するためのおまじない。この行は触れてはならぬ。
                    dc.Log = writer

                    '更新対象の取得
                    Dim uptT119_uragkngk As T119_uragkngk =
                        (From _uragkngk In dc.T119_uragkngk
                        Select _uragkngk).SingleOrDefault()

                    ' The row to change is the table's only row, whatever inParam holds. With no
                    ' row the first assignment acts on Nothing and the method ends with ZZM499E.
                    ' SubmitChanges then sends only the columns whose values changed.
                    uptT119_uragkngk.Data_no = inParam.T119_uragkngk.Data_no
                    uptT119_uragkngk.Uragskme1_mei = inParam.T119_uragkngk.Uragskme1_mei
                    uptT119_uragkngk.Urag_syzch1_mei = inParam.T119_uragkngk.Urag_syzch1_mei
                    uptT119_uragkngk.Urag_trk1_no = inParam.T119_uragkngk.Urag_trk1_no
                    uptT119_uragkngk.Urag1_kngk = inParam.T119_uragkngk.Urag1_kngk
                    uptT119_uragkngk.Uragskme2_mei = inParam.T119_uragkngk.Uragskme2_mei
                    uptT119_uragkngk.Urag_syzch2_mei = inParam.T119_uragkngk.Urag_syzch2_mei
                    uptT119_uragkngk.Urag_trk2_no = inParam.T119_uragkngk.Urag_trk2_no
                    uptT119_uragkngk.Urag2_kngk = inParam.T119_uragkngk.Urag2_kngk
                    uptT119_uragkngk.Uragskme3_mei = inParam.T119_uragkngk.Uragskme3_mei
                    uptT119_uragkngk.Urag_syzch3_mei = inParam.T119_uragkngk.Urag_syzch3_mei
                    uptT119_uragkngk.Urag_trk3_no = inParam.T119_uragkngk.Urag_trk3_no
                    uptT119_uragkngk.Urag3_kngk = inParam.T119_uragkngk.Urag3_kngk
                    uptT119_uragkngk.Uragskme4_mei = inParam.T119_uragkngk.Uragskme4_mei
                    uptT119_uragkngk.Urag_syzch4_mei = inParam.T119_uragkngk.Urag_syzch4_mei
                    uptT119_uragkngk.Urag_trk4_no = inParam.T119_uragkngk.Urag_trk4_no
                    uptT119_uragkngk.Urag4_kngk = inParam.T119_uragkngk.Urag4_kngk
                    uptT119_uragkngk.Jkig_uragsk_kei_kngk = inParam.T119_uragkngk.Jkig_uragsk_kei_kngk
                    uptT119_uragkngk.Urag_kei_kngk = inParam.T119_uragkngk.Urag_kei_kngk
                    uptT119_uragkngk.Sishksn_date = inParam.T119_uragkngk.Sishksn_date
                    uptT119_uragkngk.Sishksn_date = inParam.T119_uragkngk.Sishksn_date

                    'データコンテキストへ行った変更処理を物理DBに反映する。
                    dc.SubmitChanges()

                    ' Because Log was set before the lookup, this entry holds both the SELECT of
                    ' the target row and the UPDATE.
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
        ''' T119uragkngk_削除
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub DeleteT119uragkngk()

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                '更新コンテキスト名の変更以外、編集箇所はない。
                Dim dc As New BRADataContext(_dbTransaction.Connection)
                ' Deletes run in the caller's transaction and become permanent only when the owner
                ' commits it.
                dc.Transaction = _dbTransaction

                ' The writer must be attached before the rows are loaded and submitted, or the
                ' operation log would receive no SQL text.
                Using writer As New OutputWriter

                    '更新する際にログ出力用にSQLを取得するためのおまじない。この行は触れてはならぬ。
                    dc.Log = writer

                    '削除対象のデータを取得し削除する。
                    dc.T119_uragkngk.DeleteAllOnSubmit((
                       From uragkngk In dc.T119_uragkngk
                       Select uragkngk).ToList())

                    'データコンテキストへ行った変更処理を物理DBに反映する。
                    dc.SubmitChanges()

                    ' Written after SubmitChanges, so it appears only when the whole delete
                    ' succeeded. On an empty table it holds just the loading query.
                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)

                End Using
            Catch ex As Exception

                ' Every failure, from loading the rows or from the deletes, is reported under the
                ' same code.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally

                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

            End Try
        End Sub

    End Class


End Namespace
