' Reads and updates rows of the T115_gnkknr table through BRADataContext, a LINQ to SQL context.
' SelectT115gnkknr01List opens its own context on DBConnection.GetConnection(), while
' UpadateT115gnkknr works on the connection and transaction given to the constructor, so an update
' needs a live transaction whose owner commits it. Both methods log a start, do the database work,
' turn any failure into a BRASystemException with code ZZM499E, and log an end in Finally.
Option Explicit On
Option Strict On

#Region " Imports "

Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Imports System.Linq.Dynamic
Imports System.Data.Linq.SqlClient
Imports System.Reflection

#End Region

''' <summary>
''' T115gnkknrテーブル用のDLayer
''' </summary>
Namespace Dlayer
    Public Class T115gnkknrDLayer

        '****************************************************************
        '* フィールド定義
        '****************************************************************

        Private _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name) 'ログ出力用のクラス
        Private _formId As String = "" '画面ID
        ''' <summary>
        ''' Only the update path uses this; the select never touches it, so an instance used only
        ''' for reading can be built without a transaction.
        ''' </summary>
        Private _dbTransaction As SQLite.SQLiteTransaction 'DBトランザクション

        '****************************************************************
        '* コンストラクタ
        '****************************************************************

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="formId">画面ID</param>
        ''' <param name="sqliteTransaction">DBトランザクション</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLite.SQLiteTransaction)
            'フィールドの初期化
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub

        '****************************************************************
        '* パブリック関数
        '****************************************************************

        ''' <summary>
        ''' 「T115gnkknr01」を取得する
        ''' </summary>
        Public Function SelectT115gnkknr01List() As T115gnkknrDLayer_SelectT115gnkknr01ListOut

            Dim methodName As String = MethodBase.GetCurrentMethod().Name

            Dim out As New T115gnkknrDLayer_SelectT115gnkknr01ListOut
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim dbContext As BRADataContext = New BRADataContext(DBConnection.GetConnection())
                ' ToList runs the query here, inside the Try, so a database error surfaces as
                ' ZZM499E rather than later when the caller enumerates; an empty table yields an
                ' empty list, not Nothing.
                Dim rests = (From gnkknr In dbContext.T115_gnkknr
                             Select gnkknr).ToList()

                'キー検索の実施
                out.T115_gnkknrlist = rests

                Return out

            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                ' The original exception reaches only the error log; callers see a
                ' BRASystemException carrying just the code.
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

            End Try

        End Function

        ''' <summary>
        ''' 「T115gnkknr」を更新する
        ''' </summary>
        Public Sub UpadateT115gnkknr(ByVal inParam As T115gnkknrDLayer_UpadateT115gnkknrIn)

            Dim methodName As String = MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim dbContext As BRADataContext = New BRADataContext(
                                                       _dbTransaction.Connection)
                ' With Transaction set, SubmitChanges runs inside _dbTransaction without
                ' committing it, so the update becomes durable only when the transaction's owner
                ' commits.
                dbContext.Transaction = _dbTransaction

                Using outputWriter As New OutputWriter

                    'ログの出力先を設定
                    dbContext.Log = outputWriter

                    'キー検索の実施
                    Dim updateItem = (From q In dbContext.T115_gnkknr
                                      Where q.Gnkknr_skbt_kbn = inParam.T115_gnkknr.Gnkknr_skbt_kbn
                                      Select q).SingleOrDefault()

                    ' SingleOrDefault gives Nothing when no row has this Gnkknr_skbt_kbn, and this
                    ' first assignment then throws, which the Catch turns into ZZM499E; two
                    ' matching rows throw already in the query. Only these ten columns are copied,
                    ' and every other column keeps its stored value.
                    updateItem.Sks_jsk_flg = inParam.T115_gnkknr.Sks_jsk_flg
                    updateItem.Sks_jsk_date = inParam.T115_gnkknr.Sks_jsk_date
                    updateItem.Ver_info = inParam.T115_gnkknr.Ver_info
                    updateItem.Sks_hnk_cnt = inParam.T115_gnkknr.Sks_hnk_cnt
                    updateItem.Sks_jsk_tmg = inParam.T115_gnkknr.Sks_jsk_tmg
                    updateItem.Gnk_ipn_sort = inParam.T115_gnkknr.Gnk_ipn_sort
                    updateItem.Gnk_hds_sort = inParam.T115_gnkknr.Gnk_hds_sort
                    updateItem.Gnk_ngy_sort = inParam.T115_gnkknr.Gnk_ngy_sort
                    updateItem.Sishksn_date = inParam.T115_gnkknr.Sishksn_date
                    updateItem.Sishksnusr_mei = inParam.T115_gnkknr.Sishksnusr_mei
                    dbContext.SubmitChanges()

                    ' Reached only after SubmitChanges succeeds, so the operation log holds the
                    ' SQL captured by outputWriter for sent updates, tagged with _formId.
                    _logger.WriteOperaLog(methodName, outputWriter.GetLog, _formId)

                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

            End Try

        End Sub

    End Class

End Namespace
