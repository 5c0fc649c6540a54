' Reads, updates, deletes and inserts rows of the T000_khnjh table through a LINQ data context
' over SQLite. The read opens its context on the shared connection helper. The three write methods
' run on the connection and transaction passed to the constructor, so a caller can group several
' writes and commit or roll them back itself; nothing here commits. Each write captures the
' generated SQL with an OutputWriter attached as the context log and records it as an operation
' log tagged with the form ID. Any failure is written to the error log, and the caller receives
' only a BRASystemException with code ZZM499E.
Namespace Dlayer
    Public Class T000khnjhDLayer

        ''' <summary>
        ''' The logger name comes from reflection on the declaring class, so every entry is labelled
        ''' with this class name and needs no hard-coded string.
        ''' </summary>
        Private _logger As Common.BRALogger = New Common.BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
        Private _formId As String = ""
        ''' <summary>
        ''' Update, Delete and Insert need this transaction. If it is Nothing, reading its
        ''' Connection throws, which ends as the ZZM499E exception.
        ''' </summary>
        Private _dbTransaction As System.Data.SQLite.SQLiteTransaction

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New(formId As String, sqliteTransaction As System.Data.SQLite.SQLiteTransaction)
            ' The form ID is used only to tag operation logs from the write methods.
            Me._formId = formId
            Me._dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' Returns every row ordered by Jgysho_mei. An empty table gives an empty list inside the
        ''' result object, not Nothing.
        ''' </summary>
        Public Function SelectT000khnjh01List() As Common.Bean.T000khnjhDLayer_SelectT000khnjh01ListOut
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim outParam As Common.Bean.T000khnjhDLayer_SelectT000khnjh01ListOut = New Common.Bean.T000khnjhDLayer_SelectT000khnjh01ListOut
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START")
                ' This context is not bound to _dbTransaction, so this method uses neither the
                ' transaction nor its connection.
                Dim db As Common.BRADataContext = New Common.BRADataContext(Common.DBConnection.GetConnection)

                ' ToList runs the query at once, so the returned list does not depend on later use
                ' of the data context.
                Dim sqlResult = (From khnjh In db.T000_khnjh
                                 Order By khnjh.Jgysho_mei
                                 Select khnjh).ToList()

                outParam.T000_khnjhlist = sqlResult

                ' The return happens inside Try, but Finally still runs, so METHOD_END is logged
                ' on both success and failure.
                Return outParam
            Catch ex As System.Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New Common.BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END")
            End Try
        End Function

        ''' <summary>
        ''' Copies the listed columns from inParam onto the stored row with the same Kain_no, then
        ''' submits within the caller's transaction. Kain_no itself is never changed.
        ''' </summary>
        Public Sub UpdateT000khnjh(inParam As Common.Bean.T000khnjhDLayer_UpdateT000khnjhIn)
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START")
                ' Binding both the connection and the transaction makes the UPDATE part of the
                ' caller's unit of work.
                Dim db As Common.BRADataContext = New Common.BRADataContext(_dbTransaction.Connection)
                db.Transaction = _dbTransaction
                ' Using disposes the writer only after its captured SQL has been passed to the
                ' operation log.
                Using _logWriter As Common.OutputWriter = New Common.OutputWriter
                    db.Log = _logWriter
                    Dim sqlResult As Common.T000_khnjh
                    ' SingleOrDefault throws if more than one row matches. If no row matches, it
                    ' returns Nothing and the next assignment throws. Both cases end as ZZM499E.
                    sqlResult = (From q In db.T000_khnjh
                                 Where q.Kain_no = inParam.T000_khnjh.Kain_no
                                 Select q).SingleOrDefault

                    'コンボボックス：事業法人名
                    sqlResult.Jgysho_mei = inParam.T000_khnjh.Jgysho_mei
                    'コンボボックス：事業所名
                    sqlResult.Jgynusi_mei = inParam.T000_khnjh.Jgynusi_mei
                    'コンボボックス：事業カナ
                    sqlResult.Jgynusi_kana = inParam.T000_khnjh.Jgynusi_kana
                    '整理番号
                    sqlResult.Seir_no = inParam.T000_khnjh.Seir_no
                    '経理区分
                    sqlResult.Gysh_kbn = inParam.T000_khnjh.Gysh_kbn
                    '原価計算実施フラグ
                    sqlResult.Fdsnchntikng_flg = inParam.T000_khnjh.Fdsnchntikng_flg
                    '農協経理フラグ
                    sqlResult.Nogykng_flg = inParam.T000_khnjh.Nogykng_flg
                    '当初消費税中間納付フラグ
                    sqlResult.Tndshhiz_flg = inParam.T000_khnjh.Tndshhiz_flg
                    '当初消費税中間納付区分
                    sqlResult.Tndshhiz_kbn = inParam.T000_khnjh.Tndshhiz_kbn
                    '事業年度消費税中間納付フラグ
                    sqlResult.Jndshhiz_flg = inParam.T000_khnjh.Jndshhiz_flg
                    '事業年度消費税中間納付区分
                    sqlResult.Jndshhiz_kbn = inParam.T000_khnjh.Jndshhiz_kbn
                    '消費税源徴書フラグ
                    sqlResult.Szgenkaksn_flg = inParam.T000_khnjh.Szgenkaksn_flg
                    '事業年度
                    sqlResult.Donu_nend = inParam.T000_khnjh.Donu_nend
                    '会計期間開始日
                    sqlResult.Kaikkknstr_date = inParam.T000_khnjh.Kaikkknstr_date
                    '会計期間終了日
                    sqlResult.Kaikkknend_date = inParam.T000_khnjh.Kaikkknend_date
                    '会計年度終了日
                    sqlResult.Kaik_nend = inParam.T000_khnjh.Kaik_nend
                    '会計期間切替え日
                    sqlResult.Kaiszndksete_date = inParam.T000_khnjh.Kaiszndksete_date
                    '棚卸資産自家分
                    sqlResult.Krkszm_flg = inParam.T000_khnjh.Krkszm_flg
                    '棚卸資産家計管理フラグ
                    sqlResult.Kaiszndkkktzm_flg = inParam.T000_khnjh.Kaiszndkkktzm_flg
                    '当月伝票番号
                    sqlResult.Dnpysiban_no = inParam.T000_khnjh.Dnpysiban_no
                    '当期伝票番号
                    sqlResult.Dnpysiban_jnd_no = inParam.T000_khnjh.Dnpysiban_jnd_no
                    '簡易課税フラグ
                    sqlResult.Krkssk_hnt_flg = inParam.T000_khnjh.Krkssk_hnt_flg
                    '消費税計算方式
                    sqlResult.Ksnswkhasezm_flg = inParam.T000_khnjh.Ksnswkhasezm_flg
                    '資産計算・集計最終伝票入力日付
                    sqlResult.Sishksnswkdnpy_date = inParam.T000_khnjh.Sishksnswkdnpy_date
                    '棚卸資産ゼロ計算フラグ
                    sqlResult.Kgds_zgcp_flg = inParam.T000_khnjh.Kgds_zgcp_flg
                    '入力方式（勘定科目選択画面）登記
                    sqlResult.Nyrkkhhjkmkhj_kbn = inParam.T000_khnjh.Nyrkkhhjkmkhj_kbn
                    '入力方式（勘定科目選択画面）保存
                    sqlResult.Nyrkkhswkjrhj_kbn = inParam.T000_khnjh.Nyrkkhswkjrhj_kbn
                    'パスワードコード
                    sqlResult.Pswd_cd = inParam.T000_khnjh.Pswd_cd
                    '変更事業年度区分名称
                    sqlResult.Hnnendz_kbn_mei = inParam.T000_khnjh.Hnnendz_kbn_mei
                    '有効事業年度区分名称
                    sqlResult.Yknendz_kbn_mei = inParam.T000_khnjh.Yknendz_kbn_mei
                    '開始登記伝票番号
                    sqlResult.Krksstrdnpy_no = inParam.T000_khnjh.Krksstrdnpy_no
                    '最終登記伝票番号
                    sqlResult.Krksenddnpy_no = inParam.T000_khnjh.Krksenddnpy_no
                    '更新対象データ区分
                    sqlResult.Data_kbn = inParam.T000_khnjh.Data_kbn
                    '専用資産サブバージョン
                    sqlResult.Kssnsh_ver_no = inParam.T000_khnjh.Kssnsh_ver_no
                    '識別色別サブバージョン
                    sqlResult.Snkksh_shotk_ver_no = inParam.T000_khnjh.Snkksh_shotk_ver_no
                    '兼用サブバージョン
                    sqlResult.Snkksh_shoh_ver_no = inParam.T000_khnjh.Snkksh_shoh_ver_no
                    'システム処理日
                    sqlResult.Sishksn_date = inParam.T000_khnjh.Sishksn_date
                    'システム処理ユーザー名
                    sqlResult.Sishksnusr_mei = inParam.T000_khnjh.Sishksnusr_mei
                    ' Only properties that differ from the loaded values become part of the
                    ' generated UPDATE.
                    db.SubmitChanges()
                    ' The operation log is written only after SubmitChanges succeeds. A failed
                    ' submit leaves only the error log.
                    _logger.WriteOperaLog(methodName, _logWriter.GetLog, _formId)
                End Using
            Catch ex As System.Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New Common.BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END")
            End Try
        End Sub

        ''' <summary>
        ''' Removes every row of the table inside the caller's transaction. It takes no filter.
        ''' </summary>
        Public Sub DeleteT000khnjh()
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START")

                Dim db As Common.BRADataContext = New Common.BRADataContext(_dbTransaction.Connection)
                db.Transaction = _dbTransaction

                Using _logWriter As Common.OutputWriter = New Common.OutputWriter
                    db.Log = _logWriter

                    ' All rows are loaded first and each one is queued for deletion. If the table
                    ' is empty, SubmitChanges has nothing to send.
                    db.T000_khnjh.DeleteAllOnSubmit((From q In db.T000_khnjh Select q).ToList)

                    db.SubmitChanges()

                    _logger.WriteOperaLog(methodName, _logWriter.GetLog, _formId)
                End Using
            Catch ex As System.Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New Common.BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END")
            End Try
        End Sub

        ''' <summary>
        ''' Adds the entity from inParam as a new row inside the caller's transaction.
        ''' </summary>
        Public Sub InsertT000khnjh(inParam As Common.T000khnjhDLayer_InsertT000khnjhIn)
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START")
                Dim db As Common.BRADataContext = New Common.BRADataContext(_dbTransaction.Connection)
                db.Transaction = _dbTransaction
                Using _logWriter As Common.OutputWriter = New Common.OutputWriter
                    db.Log = _logWriter

                    db.T000_khnjh.InsertOnSubmit(inParam.T000_khnjh)

                    ' A constraint violation raised here is caught below and rethrown as ZZM499E,
                    ' so the caller can roll back the whole transaction.
                    db.SubmitChanges()
                    _logger.WriteOperaLog(methodName, _logWriter.GetLog, _formId)
                End Using
            Catch ex As System.Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New Common.BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END")
            End Try
        End Sub

    End Class
End Namespace
