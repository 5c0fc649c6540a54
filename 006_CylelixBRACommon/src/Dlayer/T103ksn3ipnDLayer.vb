' Reads and writes the T103_ksn3ipn table through a BRADataContext over SQLite. The read uses a
' connection from DBConnection.GetConnection, while the insert, update and delete use the
' connection of the SQLiteTransaction given to the constructor, so those writes commit or roll
' back with the caller's transaction. Each write attaches an OutputWriter as the context log and
' records the captured SQL as an operation log tagged with the form ID. Every method logs its
' start and end, and any exception is logged and replaced by a BRASystemException carrying code
' ZZM499E.
Imports System
Imports System.Data
Imports System.Reflection

Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.DBConnection
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
    Public Class T103ksn3ipnDLayer

        ''' <summary>
        ''' ロガー
        ''' </summary>
        Private _logger As New Common.BRALogger(MethodBase.GetCurrentMethod().DeclaringType.Name)
        ''' <summary>
        ''' 画面ID
        ''' </summary>
        Private _formId As String = ""
        ''' <summary>
        ''' SQLiteのトランザクションオブジェクト
        ''' </summary>
        Private _dbTransaction As System.Data.SQLite.SQLiteTransaction
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New(ByVal formId As String, ByVal sqliteTransaction As System.Data.SQLite.SQLiteTransaction)
            _formId = formId
            ' The write methods read this transaction's Connection, so it must be set and open
            ' before any of them is called; the select does not use it.
            _dbTransaction = sqliteTransaction
        End Sub
#Region "SELECT"

        ''' <summary>
        ''' 集計資産分類エリア
        ''' </summary>
        ''' <returns>取得結果リスト</returns>
        Public Function SelectT103ksn3ipn01List() As T103ksn3ipnDLayer_SelectT103ksn3ipn01ListOut
            Dim Method As String = MethodBase.GetCurrentMethod().Name
            Dim out As New T103ksn3ipnDLayer_SelectT103ksn3ipn01ListOut
            Try
                _logger.WriteInfoLog(Method, "METHOD_START")
                ' This context is built on its own connection rather than the stored transaction,
                ' so the read does not take part in the caller's transaction.
                Dim dbContext As New BRADataContext(DBConnection.GetConnection())
                ' The query has no filter or ordering, so it returns every row in the order the
                ' database yields them; an empty table gives an empty list, not Nothing.
                Dim selectQuery01 = (From ksn3ipn01 In dbContext.T103_ksn3ipn
                                      Select ksn3ipn01).ToList
                out.T103_ksn3ipnlist = selectQuery01
                Return out
            Catch ex As Exception
                ' The original exception goes only to the error log; the caller receives just the
                ' message code in a new BRASystemException.
                _logger.WriteErrorLog(Method, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                ' Finally runs on both paths, so METHOD_END is written even after the error log on
                ' failure.
                _logger.WriteInfoLog(Method, "METHOD_END")
            End Try
        End Function
#End Region
#Region "INSERT"

        ''' <summary>
        ''' 集計資産分類エリア
        ''' </summary>
        Public Sub InsertT103ksn3ipn(ByVal inParam As T103ksn3ipnDLayer_InsertT103ksn3ipnIn)
            Dim Method As String = MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(Method, "METHOD_START")
                ' Sharing the transaction's connection and assigning Transaction makes
                ' SubmitChanges run inside the caller's transaction; committing or rolling back is
                ' left to the caller.
                Dim dbContext As New BRADataContext(_dbTransaction.Connection)
                dbContext.Transaction = _dbTransaction
                Using writer As New Common.OutputWriter()
                    ' The writer collects the SQL that SubmitChanges generates, and it is passed
                    ' to the operation log only after the submit succeeds.
                    dbContext.Log = writer
                    ' The entity from inParam is inserted as given; a key clash makes
                    ' SubmitChanges throw, which surfaces as ZZM499E.
                    dbContext.T103_ksn3ipn.InsertOnSubmit(inParam.T103_ksn3ipn)
                    dbContext.SubmitChanges()
                    _logger.WriteOperaLog(Method, writer.GetLog(), _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(Method, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(Method, "METHOD_END")
            End Try
        End Sub
#End Region
#Region "UPDATE"

        ''' <summary>
        ''' 集計資産分類エリア
        ''' </summary>
        ''' <param name="inParam">
        ''' 　T103_ksn3ipn
        ''' </param>
        Public Sub UpdateT103ksn3ipn(ByVal inParam As T103ksn3ipnDLayer_UpdateT103ksn3ipnIn)
            Dim Method As String = MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(Method, "METHOD_START")
                Dim dbContext As New BRADataContext(_dbTransaction.Connection)
                dbContext.Transaction = _dbTransaction
                Using writer As New Common.OutputWriter()
                    dbContext.Log = writer
                    ' The row is found by Kssnsh_skbt_kbn. SingleOrDefault throws if more than one
                    ' row matches, and if none match, target is Nothing and the next assignment
                    ' fails; both end as ZZM499E.
                    Dim target = (dbContext.T103_ksn3ipn.Where(Function(q) q.Kssnsh_skbt_kbn = inParam.T103_ksn3ipn.Kssnsh_skbt_kbn).Select(Function(q) q)).SingleOrDefault
                    ' Only the columns assigned below are copied from the input; the key and any
                    ' column not assigned keep their stored values.
                    target.Rswb_shrsak_jshme1_mei = inParam.T103_ksn3ipn.Rswb_shrsak_jshme1_mei
                    target.Rswb_kmtgnzi_krir1_kngk = inParam.T103_ksn3ipn.Rswb_kmtgnzi_krir1_kngk
                    target.Rswb_hnn_wrbk1_kngk = inParam.T103_ksn3ipn.Rswb_hnn_wrbk1_kngk
                    target.Rswb_htyokh_snny1_kngk = inParam.T103_ksn3ipn.Rswb_htyokh_snny1_kngk
                    target.Rswb_shrsak_jshme2_mei = inParam.T103_ksn3ipn.Rswb_shrsak_jshme2_mei
                    target.Rswb_kmtgnzi_krir2_kngk = inParam.T103_ksn3ipn.Rswb_kmtgnzi_krir2_kngk
                    target.Rswb_hnn_wrbk2_kngk = inParam.T103_ksn3ipn.Rswb_hnn_wrbk2_kngk
                    target.Rswb_htyokh_snny2_kngk = inParam.T103_ksn3ipn.Rswb_htyokh_snny2_kngk
                    target.Hsrk_shrsak_jshme1_mei = inParam.T103_ksn3ipn.Hsrk_shrsak_jshme1_mei
                    target.Hsrk_hnn_hs1_kngk = inParam.T103_ksn3ipn.Hsrk_hnn_hs1_kngk
                    target.Hsrk_htyokh_snny1_kngk = inParam.T103_ksn3ipn.Hsrk_htyokh_snny1_kngk
                    target.Hsrk_gnsnchsh1_kngk = inParam.T103_ksn3ipn.Hsrk_gnsnchsh1_kngk
                    target.Hsrk_shrsak_jshme2_mei = inParam.T103_ksn3ipn.Hsrk_shrsak_jshme2_mei
                    target.Hsrk_hnn_hs2_kngk = inParam.T103_ksn3ipn.Hsrk_hnn_hs2_kngk
                    target.Hsrk_htyokh_snny2_kngk = inParam.T103_ksn3ipn.Hsrk_htyokh_snny2_kngk
                    target.Hsrk_gnsnchsh2_kngk = inParam.T103_ksn3ipn.Hsrk_gnsnchsh2_kngk
                    target.Jdych_shrsak_jshme1_mei = inParam.T103_ksn3ipn.Jdych_shrsak_jshme1_mei
                    target.Jdych_chnshk_bkkn1_mei = inParam.T103_ksn3ipn.Jdych_chnshk_bkkn1_mei
                    target.Jdych_knrksn1_kngk = inParam.T103_ksn3ipn.Jdych_knrksn1_kngk
                    target.Jdych_chnshak1_kngk = inParam.T103_ksn3ipn.Jdych_chnshak1_kngk
                    target.Jdych_htyokh_snny1_kngk = inParam.T103_ksn3ipn.Jdych_htyokh_snny1_kngk
                    target.Jdych_shrsak_jshme2_mei = inParam.T103_ksn3ipn.Jdych_shrsak_jshme2_mei
                    target.Jdych_chnshk_bkkn2_mei = inParam.T103_ksn3ipn.Jdych_chnshk_bkkn2_mei
                    target.Jdych_knrksn2_kngk = inParam.T103_ksn3ipn.Jdych_knrksn2_kngk
                    target.Jdych_chnshak2_kngk = inParam.T103_ksn3ipn.Jdych_chnshak2_kngk
                    target.Jdych_htyokh_snny2_kngk = inParam.T103_ksn3ipn.Jdych_htyokh_snny2_kngk
                    target.Hnn_tksh_jjo_mei = inParam.T103_ksn3ipn.Hnn_tksh_jjo_mei
                    target.Jdych_knrksn1_kbn = inParam.T103_ksn3ipn.Jdych_knrksn1_kbn
                    target.Jdych_knrksn2_kbn = inParam.T103_ksn3ipn.Jdych_knrksn2_kbn
                    ' The update timestamp and user name come from the caller rather than being
                    ' set here.
                    target.Sishksn_date = inParam.T103_ksn3ipn.Sishksn_date
                    target.Sishksnusr_mei = inParam.T103_ksn3ipn.Sishksnusr_mei
                    ' The change tracker turns the assignments above into an UPDATE for the one
                    ' loaded row, executed inside the shared transaction.
                    dbContext.SubmitChanges()
                    _logger.WriteOperaLog(Method, writer.GetLog(), _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(Method, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(Method, "METHOD_END")
            End Try
        End Sub
#End Region
#Region "DELETE"

        ''' <summary>
        ''' 集計資産分類エリア
        ''' </summary>
        Public Sub DeleteT103ksn3ipn01()
            Dim Method As String = MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(Method, "METHOD_START")
                Dim dbContext As New BRADataContext(_dbTransaction.Connection)
                dbContext.Transaction = _dbTransaction
                Using writer As New Common.OutputWriter()
                    dbContext.Log = writer
                    ' Every row is loaded into memory and then marked for deletion, so
                    ' SubmitChanges deletes the loaded rows individually; on an empty table
                    ' nothing is deleted and no error is raised.
                    dbContext.T103_ksn3ipn.DeleteAllOnSubmit((From q In dbContext.T103_ksn3ipn Select q).ToList)
                    dbContext.SubmitChanges()
                    ' The captured log holds the delete statements for every removed row, tagged
                    ' with the form ID.
                    _logger.WriteOperaLog(Method, writer.GetLog(), _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(Method, ex, "ZZM499E")
                ' As in the other methods, any failure is reported only as ZZM499E; rows already
                ' deleted stay pending in the caller's transaction until it commits or rolls back.
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(Method, "METHOD_END")
            End Try
        End Sub
#End Region
    End Class
End Namespace
