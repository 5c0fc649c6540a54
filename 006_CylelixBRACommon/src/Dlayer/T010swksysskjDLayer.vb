' Reads, inserts, deletes and updates rows of the T010_swksysskj table through BRADataContext, and
' wraps each call in start and end info logs. The two read methods open their own connection from
' DBConnection.GetConnection(). The three write methods run on the connection and transaction
' passed to the constructor, so their changes commit or roll back with the caller's transaction;
' nothing here commits. Every failure is logged and rethrown as BRASystemException with code
' ZZM499E. Writes also record the SQL that the context emitted as an operation log tagged with the
' form id.
Imports System.Reflection
Imports System.Data.Common
Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
Public Class T010swksysskjDLayer

    ''' <summary>
    ''' The logger is labelled with this class's name, found by reflection, so its entries name this
    ''' layer.
    ''' </summary>
    Private _logger As New Common.BRALogger(MethodBase.GetCurrentMethod().DeclaringType.Name)

    ''' <summary>
    ''' Form id passed to every operation log, so logged SQL can be traced to the screen that caused
    ''' it.
    ''' </summary>
    Private _formId As String = ""
    ''' <summary>
    ''' Used only by the write methods; the read methods do not use this transaction.
    ''' </summary>
    Private _dbTransaction As SQLiteTransaction

    ''' <summary>
    ''' Predicate for SelectT010swksysskjt, called once per row in memory.
    ''' </summary>
    Public Delegate Function IsMatchedShiwakeSyuseisakujo(shiwakeSyuseisakjo As T010_swksysskj) As Boolean

    Public Sub New(formId As String, sqliteTransaction As SQLiteTransaction)
        _formId = formId
        _dbTransaction = sqliteTransaction
    End Sub

    ''' <summary>
    ''' 仕訳修正作業画面表示処理
    '''   処理概要 : データベースに保存されている仕訳修正作業データをすべて取得
    '''   備考 :　全件表示
    ''' </summary>
    '''  <returns>取得したリスト</returns>
    Public Function SelectT010swksysskj01List() As T010swksysskjDLayer_SelectT010swksysskj01ListOut

        ' Method name found by reflection, so every log line of this call carries the same label.
        Dim methodName As String = MethodBase.GetCurrentMethod().Name

        Dim outList As New T010swksysskjDLayer_SelectT010swksysskj01ListOut

        Try

            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            ' Reads on a fresh connection from GetConnection(), outside the constructor's
            ' transaction.
            Dim ctx = New BRADataContext _
                    (Common.DBConnection.GetConnection())

            ' 仕訳データの抽出
            Dim shiwakeSyuseisakujoList As List(Of T010_swksysskj) =
                                ctx.T010_swksysskj _
                                   .OrderBy(Function(swksysskj) swksysskj.Sysskj_date) _
                                   .Select(Function(swksysskj) swksysskj) _
                                   .ToList()
            ' Rows come back in ascending Sysskj_date order; an empty table gives an empty list.
            outList.T010_swksysskjlist = shiwakeSyuseisakujoList

            Return outList

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)

            ' Callers see only the message code; the original exception survives only in the error
            ' log written above.
            Throw New Common.BRASystemException("ZZM499E", Nothing)
        Finally
            ' Runs on success and on failure, so every start log has an end entry.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' 仕訳修正作業のリストを取得する
    ''' </summary>
    ''' <returns>仕訳修正作業のリスト</returns>
    Public Function SelectT010swksysskjt(condition As IsMatchedShiwakeSyuseisakujo) As List(Of T010_swksysskj)

        Dim methodName As String = MethodBase.GetCurrentMethod().Name

        Try

            Using ctx As New BRADataContext _
                        (Common.DBConnection.GetConnection())

                ' AsEnumerable moves filtering into memory, because the database cannot translate
                ' an arbitrary delegate: all rows are fetched and condition is called on each.
                ' ToList runs the query before End Using disposes the context.
                Return ctx.T010_swksysskj.AsEnumerable() _
                          .Select(Function(swksysskj) swksysskj) _
                          .Where(Function(swksysskj) condition(swksysskj)) _
                          .OrderBy(Function(swksysskj) swksysskj.Sysskj_date) _
                          .Select(Function(swksysskj) swksysskj) _
                          .ToList()

            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            ' Unlike the other wrappers, this passes the caught exception on as the inner
            ' exception.
            Throw New BRASystemException("ZZM499E", ex, Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Function

    ''' <summary>
    ''' 仕訳修正作業テーブルにデータの保存をする
    ''' </summary>
    Public Sub InsertT010swksysskj(inParam As T010swksysskjDLayer_InsertT010swksysskjIn)

        Dim methodName As String = MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            ' Builds the context on the transaction's own connection and enlists it, so the insert
            ' joins the caller's unit of work.
            Dim ctx = New BRADataContext(_dbTransaction.Connection)
            ctx.Transaction = _dbTransaction
            Using log = New OutputWriter()
                ' The context writes its generated SQL into this writer; GetLog() later turns it
                ' into the operation log.
                ctx.Log = log

                ' 仕訳修正作成テーブルにデータの保存
                ctx.T010_swksysskj.InsertOnSubmit(inParam.T010_swksysskj)
                ' The INSERT runs here. A failure such as a key conflict surfaces here and is
                ' wrapped below.
                ctx.SubmitChanges()
                _logger.WriteOperaLog(methodName, log.GetLog(), _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New Common.BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' 仕訳修正作業テーブルにデータの削除をする
    ''' </summary>
    ''' <param name="inParam"></param>
    Public Sub DeleteT010swksysskj01(inParam As T010swksysskjDLayer_DeleteT010swksysskj01In)

        Dim methodName As String = MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            ' Same enlistment as the insert, so the deletion rolls back with the caller's
            ' transaction.
            Dim ctx = New BRADataContext(_dbTransaction.Connection)
            ctx.Transaction = _dbTransaction
            Using log = New OutputWriter()
                ctx.Log = log

                ' Removes every row of the fiscal year in inParam.Kaik_nend. ToList loads them as
                ' tracked entities first. If no row matches, SubmitChanges has nothing to do and
                ' no error is raised.
                ctx.T010_swksysskj.DeleteAllOnSubmit _
                    (ctx.T010_swksysskj.Where(Function(q) q.Kaik_nend = inParam.Kaik_nend).ToList())
                ctx.SubmitChanges()
                _logger.WriteOperaLog(methodName, log.GetLog(), _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New Common.BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' 仕訳修正作業テーブルにデータをアップデートする
    ''' </summary>
    ''' <param name="target"></param>
    Public Sub UpdateT010_swksysskj(target As T010_swksysskj)

        Dim methodName As String = MethodBase.GetCurrentMethod().Name

        _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
        Try
            ' The context is disposed here; the transaction it borrowed is left to its owner.
            Using ctx = New Common.BRADataContext(_dbTransaction.Connection)
                ctx.Transaction = _dbTransaction
                Using log As New OutputWriter()
                    ctx.Log = log

                    ' 仕訳修正作業のデータを更新
                    Dim txtDatas = ctx.T010_swksysskj.Where(Function(q) q.Sysskj_date = target.Sysskj_date _
                                                                        AndAlso q.Sysskj_kbn = target.Sysskj_kbn _
                                                                        AndAlso q.Kaik_nend = target.Kaik_nend _
                                                                        AndAlso q.Dnpy_main_no = target.Dnpy_main_no _
                                                                        AndAlso q.Dnpy_sub_no = target.Dnpy_sub_no) _
                                                    .SingleOrDefault
                    ' Copies every column from target onto the tracked row. The five lookup fields
                    ' receive the values they already matched, so only the other columns can
                    ' actually change.
                    txtDatas.Denp_date = target.Denp_date
                    txtDatas.Dnpy_main_no = target.Dnpy_main_no
                    txtDatas.Dnpy_sub_no = target.Dnpy_sub_no
                    txtDatas.Fti_jh_kbn = target.Fti_jh_kbn
                    txtDatas.Kaik_nend = target.Kaik_nend
                    txtDatas.Krkt_hj_kmk_cd = target.Krkt_hj_kmk_cd
                    txtDatas.Krkt_hj_kmk_mei = target.Krkt_hj_kmk_mei
                    txtDatas.Krkt_kmk_cd = target.Krkt_kmk_cd
                    txtDatas.Krkt_kmk_kngk = target.Krkt_kmk_kngk
                    txtDatas.Krkt_kmk_mei = target.Krkt_kmk_mei
                    txtDatas.Krkt_z_kbn = target.Krkt_z_kbn
                    txtDatas.Kskt_hj_kmk_cd = target.Kskt_hj_kmk_cd
                    txtDatas.Kskt_hj_kmk_mei = target.Kskt_hj_kmk_mei
                    txtDatas.Kskt_kmk_cd = target.Kskt_kmk_cd
                    txtDatas.Kskt_kmk_kngk = target.Kskt_kmk_kngk
                    txtDatas.Kskt_kmk_mei = target.Kskt_kmk_mei
                    txtDatas.Kskt_z_kbn = target.Kskt_z_kbn
                    txtDatas.Shse_cnt = target.Shse_cnt
                    txtDatas.Sishksn_date = target.Sishksn_date
                    txtDatas.Sishksnusr_mei = target.Sishksnusr_mei
                    txtDatas.Sysskj_date = target.Sysskj_date
                    txtDatas.Sysskj_kbn = target.Sysskj_kbn
                    txtDatas.Tky_mei = target.Tky_mei

                    ' Sends the tracked property changes as an UPDATE inside the caller's
                    ' transaction.
                    ctx.SubmitChanges()
                    _logger.WriteOperaLog(methodName, log.GetLog(), _formId)

                End Using
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New Common.BRASystemException("ZZM499E", ex, Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

End Class
End Namespace
