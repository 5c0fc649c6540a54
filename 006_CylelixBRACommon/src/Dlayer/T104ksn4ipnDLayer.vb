' Reads, inserts, updates and deletes rows of the T104_ksn4ipn table through LINQ to SQL on
' SQLite, using BRADataContext. The constructor stores a form ID and a SQLiteTransaction supplied
' by the caller. The three write methods bind a fresh data context to that transaction's
' connection and transaction. The read method instead opens its context on
' DBConnection.GetConnection() and does not attach the transaction. No method commits or rolls
' back, so the caller settles the transaction after one or more calls. Each method logs its start
' and end, sends the SQL of writes to the operation log under the form ID, and turns any exception
' into BRASystemException with code ZZM499E.
Option Strict On

Imports System.Linq.Expressions

Imports System.Reflection
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer

    ''' <summary>
    ''' ksn4ipn用のDLayerクラス
    ''' </summary>
    Public Class T104ksn4ipnDLayer
        ''' <summary>ロガー</summary>
        Private _logger As BRALogger = New BRALogger(MethodBase.GetCurrentMethod().DeclaringType.Name)
        ''' <summary>フォームID</summary>
        Private _formId As String = ""
        ''' <summary>DBトランザクション</summary>
        Private _dbTransaction As System.Data.SQLite.SQLiteTransaction

        ''' <param name="formId">フォームID</param>
        ''' <param name="sqliteTransaction">SQLiteのTransactionオブジェクト</param>
        Public Sub New(ByVal formId As String, ByVal sqliteTransaction As System.Data.SQLite.SQLiteTransaction)
            ' The form ID is not checked here. It is only passed to WriteOperaLog, so it labels
            ' every SQL log entry that the write methods produce.
            _formId = formId
            ' The transaction is kept but never committed, rolled back or disposed in this class,
            ' so the caller owns it. If it is Nothing, each write method fails on reading its
            ' Connection, and that error surfaces as ZZM499E.
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' すべて取得メソッド
        ''' </summary>
        ''' <returns>ksn4ipnリストクラス</returns>
        Public Function SelectT104ksn4ipn01List() As T104ksn4ipnDLayer_SelectT104ksn4ipn01ListOut
            ' The method name is taken by reflection, so the log entries below stay correct if the
            ' method is renamed.
            Dim METHOD_NAME As String = MethodBase.GetCurrentMethod().Name
            ' The result bean is created before the query runs. On failure it is never returned,
            ' because the Catch throws.
            Dim returnBean As T104ksn4ipnDLayer_SelectT104ksn4ipn01ListOut = New T104ksn4ipnDLayer_SelectT104ksn4ipn01ListOut()

            ' The whole body sits in one Try, so failures in logging, building the context or
            ' running the query all end in the same Catch.
            Try
                ' The START entry is written inside the Try, so an error while logging it is also
                ' reported as ZZM499E.
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)
                '自コンストラクタ・・・共通メソッド
                Dim db As New BRADataContext(DBConnection.GetConnection())
                'Listの作成
                Dim List As List(Of T104_ksn4ipn) = (From ksn4ipn In db.T104_ksn4ipn Select ksn4ipn).ToList()
                '戻りクラスに取得データをセットする
                returnBean.T104_ksn4ipnlist = List

                ' The list is fully loaded by ToList before returning, so the caller does not need
                ' the data context afterwards. An empty table gives an empty list, not Nothing.
                Return returnBean
            Catch ex As Exception
                ' The original exception is written only to the error log here. The exception
                ' thrown next carries the code ZZM499E and no inner exception, so callers cannot
                ' see the cause.
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                ' Every failure leaves the method as this one exception type and code, whatever
                ' the underlying error was.
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' The Finally block runs after Return and after the rethrow, so every call logs
                ' METHOD_END exactly once on both paths.
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
            End Try

        End Function

        ''' <summary>
        ''' 登録メソッド
        ''' </summary>
        ''' <param name="inParam">入力クラス</param>
        Public Sub InsertT104ksn4ipn(ByVal inParam As T104ksn4ipnDLayer_InsertT104ksn4ipnIn)
            ' The same reflection lookup as the read method names this method in its log entries.
            Dim METHOD_NAME As String = MethodBase.GetCurrentMethod().Name

            ' Errors from the constructor of the data context, from InsertOnSubmit and from
            ' SubmitChanges are all caught by the single Catch below.
            Try
                ' The START entry is logged before any database work, so a START with no
                ' operation-log entry after it means the insert failed.
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)
                '自コンストラクタ・・・共通メソッド
                Dim db As New BRADataContext(_dbTransaction.Connection)
                ' Binding the context to the stored transaction makes the INSERT part of the
                ' caller's transaction. Without this line the insert would run outside it and
                ' could not be rolled back with the caller's other work.
                db.Transaction = _dbTransaction

                'Connectionを閉じる必要があるのでusing
                Using sw As New OutputWriter()
                    ' Setting Log before SubmitChanges lets the data context write the generated
                    ' INSERT text into the writer, and GetLog reads it back below. If this line
                    ' moved after SubmitChanges, the statement would not be captured.
                    db.Log = sw
                    'insert
                    db.T104_ksn4ipn.InsertOnSubmit(inParam.T104_ksn4ipn)
                    'SQL発行
                    db.SubmitChanges()

                    ' This line runs only after SubmitChanges succeeds. A failed insert therefore
                    ' leaves no operation-log entry, only the error log. If inParam or its
                    ' T104_ksn4ipn is Nothing, the failure happens earlier and also ends as
                    ' ZZM499E.
                    _logger.WriteOperaLog(METHOD_NAME, sw.GetLog(), _formId)
                End Using
            Catch ex As Exception
                ' The cause is logged here; the rethrow below drops it, as in the read method.
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                ' The caller receives only ZZM499E. Because nothing here rolls back, the caller
                ' decides what to do with the open transaction.
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' METHOD_END is logged whether the insert succeeded or failed.
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' 更新メソッド
        ''' </summary>
        ''' <param name="inParam">入力クラス</param>
        Public Sub UpdateT104ksn4ipn(ByVal inParam As T104ksn4ipnDLayer_UpdateT104ksn4ipnIn)
            ' The method name labels this method's log entries.
            Dim METHOD_NAME As String = MethodBase.GetCurrentMethod().Name

            ' The lookup, the copy of the fields and SubmitChanges share this Try. A missing row,
            ' a duplicate key match or a failed SQL statement each ends as ZZM499E.
            Try
                ' The START entry is logged before the row lookup.
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)
                '自コンストラクタ・・・共通メソッド
                Dim db As New BRADataContext(_dbTransaction.Connection)
                ' Attaching the caller's transaction makes the SELECT and the UPDATE both run
                ' inside it.
                db.Transaction = _dbTransaction

                'Connectionを閉じる必要があるのでusing
                Using sw As New OutputWriter()
                    ' The Log writer captures the SELECT issued by the lookup below as well as the
                    ' UPDATE, so the operation log for an update holds both statements.
                    db.Log = sw

                    ' The row is found by Kssnsh_skbt_kbn only. SingleOrDefault throws if two rows
                    ' match. If none match, q is Nothing and the first assignment in the With
                    ' block throws; both cases become ZZM499E and nothing is written.
                    Dim q As T104_ksn4ipn = (From ksn4ipn In db.T104_ksn4ipn
                                        Where ksn4ipn.Kssnsh_skbt_kbn = inParam.T104_ksn4ipn.Kssnsh_skbt_kbn
                                        Select ksn4ipn).SingleOrDefault


                    'UPDATE
                    With q
                        ' Each property of the loaded row is overwritten with the input's value.
                        ' The data context tracks these changes and writes them in one UPDATE at
                        ' SubmitChanges. Kssnsh_skbt_kbn is not copied, and any column not listed
                        ' here keeps its stored value.
                        .Aoir_shnkok_koj_mae_shotk_kngk = inParam.T104_ksn4ipn.Aoir_shnkok_koj_mae_shotk_kngk
                        .Denryk_kngk = inParam.T104_ksn4ipn.Denryk_kngk
                        .Gich_kngk = inParam.T104_ksn4ipn.Gich_kngk
                        .Gnk_shkyk_kngk = inParam.T104_ksn4ipn.Gnk_shkyk_kngk
                        .Gnziry_shir_kngk = inParam.T104_ksn4ipn.Gnziry_shir_kngk
                        .Gnziry_shoki_kngk = inParam.T104_ksn4ipn.Gnziry_shoki_kngk
                        .Gnziry_sshhk_kngk = inParam.T104_ksn4ipn.Gnziry_sshhk_kngk
                        .Jgynusi_kri_kngk = inParam.T104_ksn4ipn.Jgynusi_kri_kngk
                        .Jgynusi_ksh_kngk = inParam.T104_ksn4ipn.Jgynusi_ksh_kngk
                        ' From Kmk11 through Kmk37, each numbered group copies five fields: cd,
                        ' hj_cd, kmt_kngk, ksh_kngk and lbl_mei. Adding a column to one group
                        ' means adding it to every group that should have it.
                        .Kmk11_cd = inParam.T104_ksn4ipn.Kmk11_cd
                        .Kmk11_hj_cd = inParam.T104_ksn4ipn.Kmk11_hj_cd
                        .Kmk11_kmt_kngk = inParam.T104_ksn4ipn.Kmk11_kmt_kngk
                        .Kmk11_ksh_kngk = inParam.T104_ksn4ipn.Kmk11_ksh_kngk
                        .Kmk11_lbl_mei = inParam.T104_ksn4ipn.Kmk11_lbl_mei
                        .Kmk12_cd = inParam.T104_ksn4ipn.Kmk12_cd
                        .Kmk12_hj_cd = inParam.T104_ksn4ipn.Kmk12_hj_cd
                        .Kmk12_kmt_kngk = inParam.T104_ksn4ipn.Kmk12_kmt_kngk
                        .Kmk12_ksh_kngk = inParam.T104_ksn4ipn.Kmk12_ksh_kngk
                        .Kmk12_lbl_mei = inParam.T104_ksn4ipn.Kmk12_lbl_mei
                        .Kmk13_cd = inParam.T104_ksn4ipn.Kmk13_cd
                        .Kmk13_hj_cd = inParam.T104_ksn4ipn.Kmk13_hj_cd
                        .Kmk13_kmt_kngk = inParam.T104_ksn4ipn.Kmk13_kmt_kngk
                        .Kmk13_ksh_kngk = inParam.T104_ksn4ipn.Kmk13_ksh_kngk
                        .Kmk13_lbl_mei = inParam.T104_ksn4ipn.Kmk13_lbl_mei
                        .Kmk14_cd = inParam.T104_ksn4ipn.Kmk14_cd
                        .Kmk14_hj_cd = inParam.T104_ksn4ipn.Kmk14_hj_cd
                        .Kmk14_kmt_kngk = inParam.T104_ksn4ipn.Kmk14_kmt_kngk
                        .Kmk14_ksh_kngk = inParam.T104_ksn4ipn.Kmk14_ksh_kngk
                        .Kmk14_lbl_mei = inParam.T104_ksn4ipn.Kmk14_lbl_mei
                        .Kmk15_cd = inParam.T104_ksn4ipn.Kmk15_cd
                        .Kmk15_hj_cd = inParam.T104_ksn4ipn.Kmk15_hj_cd
                        .Kmk15_kmt_kngk = inParam.T104_ksn4ipn.Kmk15_kmt_kngk
                        .Kmk15_ksh_kngk = inParam.T104_ksn4ipn.Kmk15_ksh_kngk
                        .Kmk15_lbl_mei = inParam.T104_ksn4ipn.Kmk15_lbl_mei
                        .Kmk16_cd = inParam.T104_ksn4ipn.Kmk16_cd
                        .Kmk16_hj_cd = inParam.T104_ksn4ipn.Kmk16_hj_cd
                        .Kmk16_kmt_kngk = inParam.T104_ksn4ipn.Kmk16_kmt_kngk
                        .Kmk16_ksh_kngk = inParam.T104_ksn4ipn.Kmk16_ksh_kngk
                        .Kmk16_lbl_mei = inParam.T104_ksn4ipn.Kmk16_lbl_mei
                        .Kmk17_cd = inParam.T104_ksn4ipn.Kmk17_cd
                        .Kmk17_hj_cd = inParam.T104_ksn4ipn.Kmk17_hj_cd
                        .Kmk17_kmt_kngk = inParam.T104_ksn4ipn.Kmk17_kmt_kngk
                        .Kmk17_ksh_kngk = inParam.T104_ksn4ipn.Kmk17_ksh_kngk
                        .Kmk17_lbl_mei = inParam.T104_ksn4ipn.Kmk17_lbl_mei
                        .Kmk21_cd = inParam.T104_ksn4ipn.Kmk21_cd
                        .Kmk21_hj_cd = inParam.T104_ksn4ipn.Kmk21_hj_cd
                        .Kmk21_kmt_kngk = inParam.T104_ksn4ipn.Kmk21_kmt_kngk
                        .Kmk21_ksh_kngk = inParam.T104_ksn4ipn.Kmk21_ksh_kngk
                        .Kmk21_lbl_mei = inParam.T104_ksn4ipn.Kmk21_lbl_mei
                        .Kmk22_cd = inParam.T104_ksn4ipn.Kmk22_cd
                        .Kmk22_hj_cd = inParam.T104_ksn4ipn.Kmk22_hj_cd
                        .Kmk22_kmt_kngk = inParam.T104_ksn4ipn.Kmk22_kmt_kngk
                        .Kmk22_ksh_kngk = inParam.T104_ksn4ipn.Kmk22_ksh_kngk
                        .Kmk22_lbl_mei = inParam.T104_ksn4ipn.Kmk22_lbl_mei
                        .Kmk23_cd = inParam.T104_ksn4ipn.Kmk23_cd
                        .Kmk23_hj_cd = inParam.T104_ksn4ipn.Kmk23_hj_cd
                        .Kmk23_kmt_kngk = inParam.T104_ksn4ipn.Kmk23_kmt_kngk
                        .Kmk23_ksh_kngk = inParam.T104_ksn4ipn.Kmk23_ksh_kngk
                        .Kmk23_lbl_mei = inParam.T104_ksn4ipn.Kmk23_lbl_mei
                        .Kmk24_cd = inParam.T104_ksn4ipn.Kmk24_cd
                        .Kmk24_hj_cd = inParam.T104_ksn4ipn.Kmk24_hj_cd
                        .Kmk24_kmt_kngk = inParam.T104_ksn4ipn.Kmk24_kmt_kngk
                        .Kmk24_ksh_kngk = inParam.T104_ksn4ipn.Kmk24_ksh_kngk
                        .Kmk24_lbl_mei = inParam.T104_ksn4ipn.Kmk24_lbl_mei
                        .Kmk25_cd = inParam.T104_ksn4ipn.Kmk25_cd
                        .Kmk25_hj_cd = inParam.T104_ksn4ipn.Kmk25_hj_cd
                        .Kmk25_kmt_kngk = inParam.T104_ksn4ipn.Kmk25_kmt_kngk
                        .Kmk25_ksh_kngk = inParam.T104_ksn4ipn.Kmk25_ksh_kngk
                        .Kmk25_lbl_mei = inParam.T104_ksn4ipn.Kmk25_lbl_mei
                        .Kmk26_cd = inParam.T104_ksn4ipn.Kmk26_cd
                        .Kmk26_hj_cd = inParam.T104_ksn4ipn.Kmk26_hj_cd
                        .Kmk26_kmt_kngk = inParam.T104_ksn4ipn.Kmk26_kmt_kngk
                        .Kmk26_ksh_kngk = inParam.T104_ksn4ipn.Kmk26_ksh_kngk
                        .Kmk26_lbl_mei = inParam.T104_ksn4ipn.Kmk26_lbl_mei
                        .Kmk27_cd = inParam.T104_ksn4ipn.Kmk27_cd
                        .Kmk27_hj_cd = inParam.T104_ksn4ipn.Kmk27_hj_cd
                        .Kmk27_kmt_kngk = inParam.T104_ksn4ipn.Kmk27_kmt_kngk
                        .Kmk27_ksh_kngk = inParam.T104_ksn4ipn.Kmk27_ksh_kngk
                        .Kmk27_lbl_mei = inParam.T104_ksn4ipn.Kmk27_lbl_mei
                        .Kmk31_cd = inParam.T104_ksn4ipn.Kmk31_cd
                        .Kmk31_hj_cd = inParam.T104_ksn4ipn.Kmk31_hj_cd
                        .Kmk31_kmt_kngk = inParam.T104_ksn4ipn.Kmk31_kmt_kngk
                        .Kmk31_ksh_kngk = inParam.T104_ksn4ipn.Kmk31_ksh_kngk
                        .Kmk31_lbl_mei = inParam.T104_ksn4ipn.Kmk31_lbl_mei
                        .Kmk32_cd = inParam.T104_ksn4ipn.Kmk32_cd
                        .Kmk32_hj_cd = inParam.T104_ksn4ipn.Kmk32_hj_cd
                        .Kmk32_kmt_kngk = inParam.T104_ksn4ipn.Kmk32_kmt_kngk
                        .Kmk32_ksh_kngk = inParam.T104_ksn4ipn.Kmk32_ksh_kngk
                        .Kmk32_lbl_mei = inParam.T104_ksn4ipn.Kmk32_lbl_mei
                        .Kmk33_cd = inParam.T104_ksn4ipn.Kmk33_cd
                        .Kmk33_hj_cd = inParam.T104_ksn4ipn.Kmk33_hj_cd
                        .Kmk33_kmt_kngk = inParam.T104_ksn4ipn.Kmk33_kmt_kngk
                        .Kmk33_ksh_kngk = inParam.T104_ksn4ipn.Kmk33_ksh_kngk
                        .Kmk33_lbl_mei = inParam.T104_ksn4ipn.Kmk33_lbl_mei
                        .Kmk34_cd = inParam.T104_ksn4ipn.Kmk34_cd
                        .Kmk34_hj_cd = inParam.T104_ksn4ipn.Kmk34_hj_cd
                        .Kmk34_kmt_kngk = inParam.T104_ksn4ipn.Kmk34_kmt_kngk
                        .Kmk34_ksh_kngk = inParam.T104_ksn4ipn.Kmk34_ksh_kngk
                        .Kmk34_lbl_mei = inParam.T104_ksn4ipn.Kmk34_lbl_mei
                        ' This group's code property is named Kmk35cd, without the underscore the
                        ' other groups use. Both sides of the assignment use that same name.
                        .Kmk35cd = inParam.T104_ksn4ipn.Kmk35cd
                        .Kmk35_hj_cd = inParam.T104_ksn4ipn.Kmk35_hj_cd
                        .Kmk35_kmt_kngk = inParam.T104_ksn4ipn.Kmk35_kmt_kngk
                        .Kmk35_ksh_kngk = inParam.T104_ksn4ipn.Kmk35_ksh_kngk
                        .Kmk35_lbl_mei = inParam.T104_ksn4ipn.Kmk35_lbl_mei
                        .Kmk36_cd = inParam.T104_ksn4ipn.Kmk36_cd
                        .Kmk36_hj_cd = inParam.T104_ksn4ipn.Kmk36_hj_cd
                        .Kmk36_kmt_kngk = inParam.T104_ksn4ipn.Kmk36_kmt_kngk
                        .Kmk36_ksh_kngk = inParam.T104_ksn4ipn.Kmk36_ksh_kngk
                        .Kmk36_lbl_mei = inParam.T104_ksn4ipn.Kmk36_lbl_mei
                        .Kmk37_cd = inParam.T104_ksn4ipn.Kmk37_cd
                        .Kmk37_hj_cd = inParam.T104_ksn4ipn.Kmk37_hj_cd
                        .Kmk37_kmt_kngk = inParam.T104_ksn4ipn.Kmk37_kmt_kngk
                        .Kmk37_ksh_kngk = inParam.T104_ksn4ipn.Kmk37_ksh_kngk
                        .Kmk37_lbl_mei = inParam.T104_ksn4ipn.Kmk37_lbl_mei
                        ' The Kmk41 to Kmk48 groups copy four fields each, with one Kmk4x_kngk
                        ' amount instead of the separate kmt and ksh amounts used above.
                        .Kmk41_cd = inParam.T104_ksn4ipn.Kmk41_cd
                        .Kmk41_hj_cd = inParam.T104_ksn4ipn.Kmk41_hj_cd
                        .Kmk41_kngk = inParam.T104_ksn4ipn.Kmk41_kngk
                        .Kmk41_lbl_mei = inParam.T104_ksn4ipn.Kmk41_lbl_mei
                        .Kmk42_cd = inParam.T104_ksn4ipn.Kmk42_cd
                        .Kmk42_hj_cd = inParam.T104_ksn4ipn.Kmk42_hj_cd
                        .Kmk42_kngk = inParam.T104_ksn4ipn.Kmk42_kngk
                        .Kmk42_lbl_mei = inParam.T104_ksn4ipn.Kmk42_lbl_mei
                        .Kmk43_cd = inParam.T104_ksn4ipn.Kmk43_cd
                        .Kmk43_hj_cd = inParam.T104_ksn4ipn.Kmk43_hj_cd
                        .Kmk43_kngk = inParam.T104_ksn4ipn.Kmk43_kngk
                        .Kmk43_lbl_mei = inParam.T104_ksn4ipn.Kmk43_lbl_mei
                        .Kmk44_cd = inParam.T104_ksn4ipn.Kmk44_cd
                        .Kmk44_hj_cd = inParam.T104_ksn4ipn.Kmk44_hj_cd
                        .Kmk44_kngk = inParam.T104_ksn4ipn.Kmk44_kngk
                        .Kmk44_lbl_mei = inParam.T104_ksn4ipn.Kmk44_lbl_mei
                        .Kmk45_cd = inParam.T104_ksn4ipn.Kmk45_cd
                        .Kmk45_hj_cd = inParam.T104_ksn4ipn.Kmk45_hj_cd
                        .Kmk45_kngk = inParam.T104_ksn4ipn.Kmk45_kngk
                        .Kmk45_lbl_mei = inParam.T104_ksn4ipn.Kmk45_lbl_mei
                        .Kmk46_cd = inParam.T104_ksn4ipn.Kmk46_cd
                        .Kmk46_hj_cd = inParam.T104_ksn4ipn.Kmk46_hj_cd
                        .Kmk46_kngk = inParam.T104_ksn4ipn.Kmk46_kngk
                        .Kmk46_lbl_mei = inParam.T104_ksn4ipn.Kmk46_lbl_mei
                        .Kmk47_cd = inParam.T104_ksn4ipn.Kmk47_cd
                        .Kmk47_hj_cd = inParam.T104_ksn4ipn.Kmk47_hj_cd
                        .Kmk47_kngk = inParam.T104_ksn4ipn.Kmk47_kngk
                        .Kmk47_lbl_mei = inParam.T104_ksn4ipn.Kmk47_lbl_mei
                        .Kmk48_cd = inParam.T104_ksn4ipn.Kmk48_cd
                        .Kmk48_hj_cd = inParam.T104_ksn4ipn.Kmk48_hj_cd
                        .Kmk48_kngk = inParam.T104_ksn4ipn.Kmk48_kngk
                        .Kmk48_lbl_mei = inParam.T104_ksn4ipn.Kmk48_lbl_mei
                        ' The Kmt_ amounts are copied here and the Ksh_ amounts from further down.
                        ' Their order does not matter, because they only set properties before a
                        ' single SubmitChanges.
                        .Kmt_azkr_kngk = inParam.T104_ksn4ipn.Kmt_azkr_kngk
                        .Kmt_fsi_shhn_goki_kngk = inParam.T104_ksn4ipn.Kmt_fsi_shhn_goki_kngk
                        .Kmt_gnkn_kngk = inParam.T104_ksn4ipn.Kmt_gnkn_kngk
                        .Kmt_gnziry_tnorsh_kngk = inParam.T104_ksn4ipn.Kmt_gnziry_tnorsh_kngk
                        .Kmt_hnseskkr_tnorsh_kngk = inParam.T104_ksn4ipn.Kmt_hnseskkr_tnorsh_kngk
                        ' This Ksh_ assignment sits inside the Kmt_ run. Kmt_kgbihn_kngk,
                        ' Kmt_tch_kngk and Kmt_krir_kngk are set at the end of the block instead.
                        ' Each field is still assigned once.
                        .Ksh_kgbihn_kngk = inParam.T104_ksn4ipn.Ksh_kgbihn_kngk
                        .Kmt_kikke_kngk = inParam.T104_ksn4ipn.Kmt_kikke_kngk
                        .Kmt_kkisoch_kngk = inParam.T104_ksn4ipn.Kmt_kkisoch_kngk
                        .Kmt_ksdrhkat_kngk = inParam.T104_ksn4ipn.Kmt_ksdrhkat_kngk
                        .Kmt_kstsk_kngk = inParam.T104_ksn4ipn.Kmt_kstsk_kngk
                        .Kmt_maeuke_kngk = inParam.T104_ksn4ipn.Kmt_maeuke_kngk
                        .Kmt_mbri_kngk = inParam.T104_ksn4ipn.Kmt_mbri_kngk
                        .Kmt_mebri_kngk = inParam.T104_ksn4ipn.Kmt_mebri_kngk
                        .Kmt_mtir_kngk = inParam.T104_ksn4ipn.Kmt_mtir_kngk
                        .Kmt_othyk_kngk = inParam.T104_ksn4ipn.Kmt_othyk_kngk
                        .Kmt_shritgt_kngk = inParam.T104_ksn4ipn.Kmt_shritgt_kngk
                        .Kmt_shryunpn_kngk = inParam.T104_ksn4ipn.Kmt_shryunpn_kngk
                        .Kmt_shsn_goki_kngk = inParam.T104_ksn4ipn.Kmt_shsn_goki_kngk
                        .Kmt_tkyk_kngk = inParam.T104_ksn4ipn.Kmt_tkyk_kngk
                        .Kmt_tnorshsn_kngk = inParam.T104_ksn4ipn.Kmt_tnorshsn_kngk
                        .Kmt_ttmn_kngk = inParam.T104_ksn4ipn.Kmt_ttmn_kngk
                        .Kmt_ttmnfzk_kngk = inParam.T104_ksn4ipn.Kmt_ttmnfzk_kngk
                        .Kmt_tzyk_kngk = inParam.T104_ksn4ipn.Kmt_tzyk_kngk
                        .Kmt_uktrtgt_kngk = inParam.T104_ksn4ipn.Kmt_uktrtgt_kngk
                        .Kmt_urkk_kngk = inParam.T104_ksn4ipn.Kmt_urkk_kngk
                        .Kmt_ykshkn_kngk = inParam.T104_ksn4ipn.Kmt_ykshkn_kngk
                        ' The Ksh_ run mirrors the Kmt_ run, with Ksh_tch_kngk and Ksh_krir_kngk
                        ' among them.
                        .Ksh_azkr_kngk = inParam.T104_ksn4ipn.Ksh_azkr_kngk
                        .Ksh_fsi_shhn_goki_kngk = inParam.T104_ksn4ipn.Ksh_fsi_shhn_goki_kngk
                        .Ksh_gnkn_kngk = inParam.T104_ksn4ipn.Ksh_gnkn_kngk
                        .Ksh_gnziry_tnorsh_kngk = inParam.T104_ksn4ipn.Ksh_gnziry_tnorsh_kngk
                        .Ksh_hnseskkr_tnorsh_kngk = inParam.T104_ksn4ipn.Ksh_hnseskkr_tnorsh_kngk
                        .Ksh_kikke_kngk = inParam.T104_ksn4ipn.Ksh_kikke_kngk
                        .Ksh_kkisoch_kngk = inParam.T104_ksn4ipn.Ksh_kkisoch_kngk
                        .Ksh_krir_kngk = inParam.T104_ksn4ipn.Ksh_krir_kngk
                        .Ksh_ksdrhkat_kngk = inParam.T104_ksn4ipn.Ksh_ksdrhkat_kngk
                        .Ksh_kstsk_kngk = inParam.T104_ksn4ipn.Ksh_kstsk_kngk
                        .Ksh_maeuk_kngk = inParam.T104_ksn4ipn.Ksh_maeuk_kngk
                        .Ksh_mbri_kngk = inParam.T104_ksn4ipn.Ksh_mbri_kngk
                        .Ksh_mebri_kngk = inParam.T104_ksn4ipn.Ksh_mebri_kngk
                        .Ksh_mtir_kngk = inParam.T104_ksn4ipn.Ksh_mtir_kngk
                        .Ksh_othyk_kngk = inParam.T104_ksn4ipn.Ksh_othyk_kngk
                        .Ksh_shritgt_kngk = inParam.T104_ksn4ipn.Ksh_shritgt_kngk
                        .Ksh_shryunpn_kngk = inParam.T104_ksn4ipn.Ksh_shryunpn_kngk
                        .Ksh_shsn_goki_kngk = inParam.T104_ksn4ipn.Ksh_shsn_goki_kngk
                        .Ksh_tch_kngk = inParam.T104_ksn4ipn.Ksh_tch_kngk
                        .Ksh_tkyk_kngk = inParam.T104_ksn4ipn.Ksh_tkyk_kngk
                        .Ksh_tnorshsn_kngk = inParam.T104_ksn4ipn.Ksh_tnorshsn_kngk
                        .Ksh_ttmn_kngk = inParam.T104_ksn4ipn.Ksh_ttmn_kngk
                        .Ksh_ttmnfzk_kngk = inParam.T104_ksn4ipn.Ksh_ttmnfzk_kngk
                        .Ksh_tzyk_kngk = inParam.T104_ksn4ipn.Ksh_tzyk_kngk
                        .Ksh_uktrtgt_kngk = inParam.T104_ksn4ipn.Ksh_uktrtgt_kngk
                        .Ksh_urkk_kngk = inParam.T104_ksn4ipn.Ksh_urkk_kngk
                        .Ksh_ykshkn_kngk = inParam.T104_ksn4ipn.Ksh_ykshkn_kngk
                        .Rom_kngk = inParam.T104_ksn4ipn.Rom_kngk
                        .Shzen_kngk = inParam.T104_ksn4ipn.Shzen_kngk
                        .Sihn_sizu_gnk_kngk = inParam.T104_ksn4ipn.Sihn_sizu_gnk_kngk
                        ' These two values are copied from the input like every other field and
                        ' are not set by this method, so the caller must fill them before calling.
                        .Sishksn_date = inParam.T104_ksn4ipn.Sishksn_date
                        .Sishksnusr_mei = inParam.T104_ksn4ipn.Sishksnusr_mei
                        .Sizu_shoki_kngk = inParam.T104_ksn4ipn.Sizu_shoki_kngk
                        .Sizukih_ki_kngk = inParam.T104_ksn4ipn.Sizukih_ki_kngk
                        .Suid_konts_kngk = inParam.T104_ksn4ipn.Suid_konts_kngk
                        .Susizuh_kngk = inParam.T104_ksn4ipn.Susizuh_kngk
                        .Zapp_kngk = inParam.T104_ksn4ipn.Zapp_kngk
                        ' These three Kmt_ fields complete the set begun earlier in the block.
                        ' Removing them would leave the stored values unchanged for those columns.
                        .Kmt_kgbihn_kngk = inParam.T104_ksn4ipn.Kmt_kgbihn_kngk
                        .Kmt_tch_kngk = inParam.T104_ksn4ipn.Kmt_tch_kngk
                        .Kmt_krir_kngk = inParam.T104_ksn4ipn.Kmt_krir_kngk
                    End With

                    'SQL発行
                    db.SubmitChanges()

                    ' This line is reached only after the UPDATE succeeds. The entry holds the
                    ' lookup SELECT and the UPDATE, labelled with the form ID.
                    _logger.WriteOperaLog(METHOD_NAME, sw.GetLog(), _formId)
                End Using
            Catch ex As Exception
                ' Errors from the lookup, the copy or SubmitChanges are logged with their real
                ' cause here.
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                ' The caller gets only ZZM499E. It cannot tell a missing row from a failed UPDATE.
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' METHOD_END is logged in every outcome, including a missing row.
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' すべて削除メソッド
        ''' </summary>
        Public Sub DeleteT104ksn4ipn01()
            ' The method name labels this method's log entries.
            Dim METHOD_NAME As String = MethodBase.GetCurrentMethod().Name

            ' Loading the rows and deleting them share this Try, so a failure in either ends as
            ' ZZM499E.
            Try
                ' The START entry is logged before the rows are loaded.
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)
                '自コンストラクタ・・・共通メソッド
                Dim db As New BRADataContext(_dbTransaction.Connection)
                ' Attaching the transaction lets the caller roll back the whole-table delete, for
                ' example after a following insert fails.
                db.Transaction = _dbTransaction

                'Connectionを閉じる必要があるのでusing
                Using sw As New OutputWriter()
                    ' The writer captures the SELECT that loads all rows and each DELETE that
                    ' SubmitChanges issues. With three rows in the table, the entry below holds
                    ' one SELECT and three DELETE statements.
                    db.Log = sw

                    'delete
                    db.T104_ksn4ipn.DeleteAllOnSubmit((From q In db.T104_ksn4ipn Select q).ToList())
                    'SQL発行
                    db.SubmitChanges()

                    ' If the table was empty, ToList gives no rows, SubmitChanges has nothing to
                    ' delete, and the entry holds only the SELECT. The method still succeeds.
                    _logger.WriteOperaLog(METHOD_NAME, sw.GetLog(), _formId)
                End Using
            Catch ex As Exception
                ' The cause of a failed load or delete is logged here before it is replaced by the
                ' code.
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                ' A failure partway through leaves any rows already deleted inside the open
                ' transaction, so the caller decides whether to roll them back.
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' METHOD_END is logged after both success and failure.
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

    End Class
End Namespace
