' Reads and writes rows of the T500_sqlite_idx table through BRAIDXDataContext, keyed by the
' File_mei and Trkm_mei pair. Reads open a context on DBConnection.GetConnection() and are not
' tied to the stored transaction. Insert, update and delete build the context on the connection of
' the SQLiteTransaction given to the constructor and enlist in it, so committing or rolling back
' stays with the caller. Each write captures its generated SQL through an OutputWriter set as the
' context log and records it as an operation log tagged with the form id. Every method logs its
' start and end, and turns any failure into a BRASystemException after logging the original.
Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer

Public Class T500idxDLayer
    Private _logger As New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
    ''' <summary>
    ''' Used only to tag the operation logs that the write methods emit.
    ''' </summary>
    Private _formId As String = ""
    ''' <summary>
    ''' Needed by the three write methods only. If it is Nothing, reading its Connection throws
    ''' inside their Try blocks, and the caller sees a BRASystemException.
    ''' </summary>
    Private _dbTransaction As SQLiteTransaction
    Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLiteTransaction)
        _formId = formId
        _dbTransaction = sqliteTransaction
    End Sub

    Public Function SelectT500idx(ByVal inParam As T500idxDLayer_SelectT500idxIn) As T500idxDLayer_SelectT500idxOut
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outparam As New T500idxDLayer_SelectT500idxOut
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")
            Dim datacon As BRAIDXDataContext = New BRAIDXDataContext(DBConnection.GetConnection())
            ' SingleOrDefault returns Nothing when no row has this File_mei and Trkm_mei pair. It
            ' throws when more than one row matches, and that error reaches the caller as
            ' BRASystemException.
            Dim idxRecord As T500_sqlite_idx = (From idx In datacon.T500_sqlite_idx Where idx.File_mei = inParam.File_mei AndAlso idx.Trkm_mei = inParam.Trkm_mei Select idx).SingleOrDefault
            outparam.T500_idx = idxRecord
            Return outparam
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            ' The new exception carries only the message code, not the original exception, so the
            ' detail exists only in the error log written just above.
            Throw New BRASystemException("ZZM499E")
        Finally
            ' Runs on success and on failure, so every start entry gets a matching end entry.
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Function

    Public Sub InsertT500idx(ByVal inParam As T500idxDLayer_InsertT500idxIn)
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")
            Dim datacon As BRAIDXDataContext = New BRAIDXDataContext(_dbTransaction.Connection())
            ' Without this assignment, SubmitChanges would not run inside the caller's
            ' transaction, and a rollback by the caller would not undo this insert.
            datacon.Transaction = _dbTransaction
            Using writer As New OutputWriter
                datacon.Log = writer

                datacon.T500_sqlite_idx.InsertOnSubmit(inParam.T500_idx)

                datacon.SubmitChanges()
                ' Runs only after SubmitChanges succeeds and before the Using block disposes the
                ' writer, so the logged text is the SQL that actually executed.
                _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
            End Using
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Sub

    Public Sub UpdateT500idx(ByVal inParam As T500idxDLayer_UpdateT500idxIn)
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")
            Dim datacon As BRAIDXDataContext = New BRAIDXDataContext(_dbTransaction.Connection())
            datacon.Transaction = _dbTransaction
            Using writer As New OutputWriter
                datacon.Log = writer
                ' The lookup key comes from inside inParam.T500_idx. File_mei and Trkm_mei are
                ' never copied onto the record below, so this method cannot change a row's key.
                Dim query = From q In datacon.T500_sqlite_idx Where q.File_mei.Equals(inParam.T500_idx.File_mei) AndAlso q.Trkm_mei.Equals(inParam.T500_idx.Trkm_mei)
                ' If nothing matches, idxRecord is Nothing and the next line throws a
                ' NullReferenceException. The caller then receives BRASystemException rather than
                ' a silent no-op.
                Dim idxRecord = (From q In query Select q).SingleOrDefault
                idxRecord.Kain_no = inParam.T500_idx.Kain_no

                idxRecord.Jgynusi_mei = inParam.T500_idx.Jgynusi_mei
                idxRecord.Gysh_kbn = inParam.T500_idx.Gysh_kbn
                idxRecord.Kaik_nend = inParam.T500_idx.Kaik_nend
                idxRecord.Update_date = inParam.T500_idx.Update_date
                idxRecord.Fdsnchntikng_flg = inParam.T500_idx.Fdsnchntikng_flg
                idxRecord.Nogykng_flg = inParam.T500_idx.Nogykng_flg
                idxRecord.Ssyswkdnpy_no = inParam.T500_idx.Ssyswkdnpy_no
                idxRecord.Ssk_cd = inParam.T500_idx.Ssk_cd
                idxRecord.Ver_cd = inParam.T500_idx.Ver_cd
                idxRecord.Pswd_flg = inParam.T500_idx.Pswd_flg
                idxRecord.Ht_flg = inParam.T500_idx.Ht_flg
                idxRecord.Bk_mei = inParam.T500_idx.Bk_mei
                idxRecord.Rnkkain_no = inParam.T500_idx.Rnkkain_no
                idxRecord.Rnkkssn_no = inParam.T500_idx.Rnkkssn_no
                idxRecord.Rnkkaik_nend = inParam.T500_idx.Rnkkaik_nend
                idxRecord.Sishksn_date = inParam.T500_idx.Sishksn_date
                idxRecord.Sishksnusr_mei = inParam.T500_idx.Sishksnusr_mei
                idxRecord.Ksn_cnt = inParam.T500_idx.Ksn_cnt
                idxRecord.Ssyswkdnpy_jnd_no = inParam.T500_idx.Ssyswkdnpy_jnd_no
                idxRecord.Ht_syuc_user_mei = inParam.T500_idx.Ht_syuc_user_mei

                ' The fields copied above become the UPDATE statement, which runs inside the
                ' caller's transaction set two steps earlier.
                datacon.SubmitChanges()
                _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
            End Using
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Sub

    Public Sub DeleteT500idx(ByVal inParam As T500idxDLayer_DeleteT500idxIn)
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")
            Dim datacon As BRAIDXDataContext = New BRAIDXDataContext(_dbTransaction.Connection())
            datacon.Transaction = _dbTransaction
            Using writer As New OutputWriter

                datacon.Log = writer
                ' The row is fetched first so it can be marked for deletion. When no row matches,
                ' Nothing is passed to DeleteOnSubmit, and the resulting error is reported as
                ' BRASystemException.
                datacon.T500_sqlite_idx.DeleteOnSubmit((From q In datacon.T500_sqlite_idx Where q.File_mei = inParam.File_mei AndAlso q.Trkm_mei = inParam.Trkm_mei Select q).SingleOrDefault)

                datacon.SubmitChanges()
                _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
            End Using
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")

        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Sub

    Public Function SelectT500idx01List(ByVal inParam As T500idxDLayer_SelectT500idx01ListIn) As T500idxDLayer_SelectT500idx01ListOut
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outparam As New T500idxDLayer_SelectT500idx01ListOut
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")
            Dim datacon As BRAIDXDataContext = New BRAIDXDataContext(DBConnection.GetConnection())
            ' Returns every row for one File_mei, sorted by Trkm_mei. If the file has no rows, the
            ' result is an empty list rather than Nothing.
            Dim IdxList As List(Of T500_sqlite_idx) = (From idx In datacon.T500_sqlite_idx Where idx.File_mei = inParam.File_mei Order By idx.Trkm_mei Select idx).ToList
            outparam.T500_idxlist = IdxList
            Return outparam
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Function

    Public Function SelectT500idx02List() As T500idxDLayer_SelectT500idx02ListOut
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outparam As New T500idxDLayer_SelectT500idx02ListOut
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")
            Dim datacon As BRAIDXDataContext = New BRAIDXDataContext(DBConnection.GetConnection())
            ' Loads the whole table with no filter, grouped by File_mei through the sort.
            Dim idxList As List(Of T500_sqlite_idx) = (From idx In datacon.T500_sqlite_idx Order By idx.File_mei Select idx).ToList
            outparam.T500_idxlist = idxList
            Return outparam
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Function


    Public Function SelectT500idx03List() As T500idxDLayer_SelectT500idx03ListOut
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outparam As New T500idxDLayer_SelectT500idx03ListOut
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")
            Dim datacon As BRAIDXDataContext = New BRAIDXDataContext(DBConnection.GetConnection())
            ' Descending applies only to Kaik_nend, while Kain_no and Jgynusi_mei sort ascending.
            ' For example, two rows with equal Kain_no and Jgynusi_mei and Kaik_nend values 2 and
            ' 1 come out as 2, then 1.
            Dim idxList As List(Of T500_sqlite_idx) = (From idx In datacon.T500_sqlite_idx Order By idx.Kain_no, idx.Jgynusi_mei, idx.Kaik_nend Descending Select idx).ToList
            outparam.T500_idxlist = idxList
            Return outparam
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Function

End Class
End Namespace
