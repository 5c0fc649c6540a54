' Reads and writes rows of the T001_swk table through LINQ to SQL over SQLite, and picks out a
' single row by the three key fields Kaik_nend, Dnpy_main_no and Dnpy_sub_no. The query methods
' open their own BRADataContext on DBConnection.GetConnection(). Inserts, updates and deletes
' build a context on the connection of the transaction given to the constructor, so their changes
' stay pending until the caller ends that transaction. Write methods capture the SQL that LINQ to
' SQL generates and log it with the form ID after a successful submit. Every method follows one
' pattern: log start, log any failure and rethrow it as BRASystemException ZZM499E, then log end.
Imports System.Data.Linq
Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.BRALogger
Imports Cylelix.BRA.Common.Common.Bean
Imports Cylelix.BRA.Common.Common.BRASystemException

Namespace Dlayer
''' <summary>
''' Construct one instance per caller transaction. The instance caches no rows, so each call queries
''' or writes afresh.
''' </summary>
Public Class T001swkDLayer

    ''' <summary>
    ''' The logger is tagged with this class's own name, found by reflection, so every entry from
    ''' these methods carries T001swkDLayer.
    ''' </summary>
    Dim _logger As BRALogger = New BRALogger(Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
    ''' <summary>
    ''' Each write method passes this to WriteOperaLog to tie the logged SQL to the calling form.
    ''' Reads do not use it.
    ''' </summary>
    Private _formId As String = ""
    ''' <summary>
    ''' Only the write methods use this. They take its Connection and attach it to their context,
    ''' while the caller keeps ownership and decides whether to commit or roll back.
    ''' </summary>
    Private _dbTransaction As SQLiteTransaction

    ''' <summary>コンストラクタ</summary>
    ''' <param name="formId">フォームID</param>
    ''' <param name="sqliteTransaction">DB接続トランザクション</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLiteTransaction)
        _formId = formId
        _dbTransaction = sqliteTransaction
    End Sub

    ''' <summary>
    ''' Returns the one row that matches all three key fields. Single throws when no row or more
    ''' than one row matches, and the catch turns that into ZZM499E, so a missing row gives the
    ''' caller an exception rather than Nothing.
    ''' </summary>
    Public Function SelectT001swk(inParam As T001swkDLayer_SelectT001swkIn) As T001swkDLayer_SelectT001swkOut

        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outParam As New T001swkDLayer_SelectT001swkOut

        Try

            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            ' The context is built without _dbTransaction, as in every query method of this class.
            Dim swkTbl As Table(Of T001_swk) = New BRADataContext(DBConnection.GetConnection()).T001_swk

            outParam.T001_swk =
               (From swk In swkTbl Where swk.Kaik_nend = inParam.KAIK_NEND AndAlso swk.Dnpy_main_no = inParam.DNPY_MAIN_NO AndAlso swk.Dnpy_sub_no = inParam.DNPY_SUB_NO Select swk).Single()

            Return outParam

        Catch ex As Exception
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
            ' The original exception is only logged. The thrown BRASystemException carries just
            ' the message code.
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            ' This runs on success and failure alike, so each METHOD_START entry is paired with a
            ' METHOD_END.
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try

    End Function

    ''' <summary>
    ''' Queues the row from inParam and writes it with SubmitChanges inside the caller's
    ''' transaction. If the database rejects the row, the failure surfaces as ZZM499E and
    ''' WriteOperaLog is never reached.
    ''' </summary>
    Public Sub InsertT001swk(inParam As T001swkDLayer_InsertT001swkIn)

        Dim SELF_METHOD As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try

            _logger.WriteInfoLog(SELF_METHOD, "METHOD_START", Nothing, Nothing)

            ' Building the context on the transaction's connection and then assigning Transaction
            ' makes the generated SQL run inside the caller's transaction. It becomes permanent
            ' only when the caller commits.
            Dim myDataContext As New BRADataContext(_dbTransaction.Connection)
            myDataContext.Transaction = _dbTransaction


            Using outputWriter As New OutputWriter
                ' LINQ to SQL writes each SQL statement it generates to Log, so outputWriter
                ' collects the statement text for the operation log below.
                myDataContext.Log = outputWriter

                myDataContext.T001_swk.InsertOnSubmit(inParam.T001_swk)
                myDataContext.SubmitChanges()

                ' This is reached only after SubmitChanges succeeds, so the operation log records
                ' only statements that actually ran.
                _logger.WriteOperaLog(SELF_METHOD, outputWriter.GetLog, _formId)
            End Using

        Catch ex As Exception

            _logger.WriteErrorLog(SELF_METHOD, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)

        Finally

            _logger.WriteInfoLog(SELF_METHOD, "METHOD_END", Nothing, Nothing)

        End Try

    End Sub

    ''' <summary>
    ''' Loads the row that matches the three key fields of inParam.T001_swk, copies the listed
    ''' non-key columns onto it and submits. The key fields are not changed, and columns outside
    ''' this list keep their stored values.
    ''' </summary>
    Public Sub UpdateT001swk(inParam As T001swkDLayer_UpdateT001swkIn)

        Dim SELF_METHOD As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try

            _logger.WriteInfoLog(SELF_METHOD, "METHOD_START", Nothing, Nothing)

            Dim myDataContext As New BRADataContext(_dbTransaction.Connection)
            myDataContext.Transaction = _dbTransaction

            Using outputWriter As New OutputWriter
                myDataContext.Log = outputWriter

                ' SingleOrDefault throws if the key matches more than one row.
                Dim result = (From q In myDataContext.T001_swk
                             Where q.Kaik_nend.Equals(inParam.T001_swk.Kaik_nend) AndAlso q.Dnpy_main_no.Equals(inParam.T001_swk.Dnpy_main_no) AndAlso q.Dnpy_sub_no.Equals(inParam.T001_swk.Dnpy_sub_no)
                             Select q).SingleOrDefault

                ' Assigning through the tracked entity lets change tracking emit an UPDATE
                ' covering only columns whose values differ. If every copied value equals the
                ' stored one, SubmitChanges issues no UPDATE.
                result.Denp_date = inParam.T001_swk.Denp_date
                result.Krkt_kmk_cd = inParam.T001_swk.Krkt_kmk_cd
                result.Krkt_hj_kmk_cd = inParam.T001_swk.Krkt_hj_kmk_cd
                result.Krkt_kmk_kngk = inParam.T001_swk.Krkt_kmk_kngk
                result.Kskt_kmk_cd = inParam.T001_swk.Kskt_kmk_cd
                result.Kskt_hj_kmk_cd = inParam.T001_swk.Kskt_hj_kmk_cd
                result.Kskt_kmk_kngk = inParam.T001_swk.Kskt_kmk_kngk
                result.Tky_mei = inParam.T001_swk.Tky_mei
                result.Fti_jh_kbn = inParam.T001_swk.Fti_jh_kbn
                result.Krkt_z_kbn = inParam.T001_swk.Krkt_z_kbn
                result.Kskt_z_kbn = inParam.T001_swk.Kskt_z_kbn
                result.Shse_cnt = inParam.T001_swk.Shse_cnt
                result.Keikasoti_info = inParam.T001_swk.Keikasoti_info
                result.Sishksn_date = inParam.T001_swk.Sishksn_date
                result.Sishksnusr_mei = inParam.T001_swk.Sishksnusr_mei

                myDataContext.SubmitChanges()

                _logger.WriteOperaLog(SELF_METHOD, outputWriter.GetLog, _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(SELF_METHOD, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(SELF_METHOD, "METHOD_END", Nothing, Nothing)
        End Try


    End Sub

    ''' <summary>
    ''' Deletes exactly one row by key. Single throws when the key matches no row or several, so a
    ''' missing row fails with ZZM499E instead of being ignored.
    ''' </summary>
    Public Sub DeleteT001swk(inParam As T001swkDLayer_DeleteT001swkIn)

        Dim SELF_METHOD As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try

            _logger.WriteInfoLog(SELF_METHOD, "METHOD_START", Nothing, Nothing)

            Dim myDataContext As New BRADataContext(_dbTransaction.Connection)
            myDataContext.Transaction = _dbTransaction

            Using outputWriter As New OutputWriter
                myDataContext.Log = outputWriter

                Dim delSingleData = (From q In myDataContext.T001_swk
                                     Where q.Kaik_nend.Equals(inParam.KAIK_NEND) AndAlso q.Dnpy_main_no.Equals(inParam.DNPY_MAIN_NO) AndAlso q.Dnpy_sub_no.Equals(inParam.DNPY_SUB_NO)
                                     Select q).Single

                ' DeleteOnSubmit accepts only an entity attached to this same context. That is why
                ' the row is loaded here rather than taken from the caller.
                myDataContext.T001_swk.DeleteOnSubmit(delSingleData)
                myDataContext.SubmitChanges()

                ' The logged text includes the SELECT that loaded the row as well as the DELETE,
                ' because Log was set before the query ran.
                _logger.WriteOperaLog(SELF_METHOD, outputWriter.GetLog, _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(SELF_METHOD, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(SELF_METHOD, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Returns rows whose Denp_date lies from Denp_date1 through one hour past Denp_date2, both
    ''' ends inclusive, ordered by the three key fields.
    ''' </summary>
    Public Function SelectT001swk01List(inParam As T001swkDLayer_SelectT001swk01ListIn) As T001swkDLayer_SelectT001swk01ListOut

        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outParam As New T001swkDLayer_SelectT001swk01ListOut

        Try

            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            Dim swkTbl As Table(Of T001_swk) = New BRADataContext(DBConnection.GetConnection()).T001_swk

            ' AddHours(1) widens the upper bound. With Denp_date2 at 00:00 of a day, rows stamped
            ' up to 01:00 of that day are included, but a row at 01:00:01 is not.
            outParam.T001_swklist =
               (From swk In swkTbl Where swk.Denp_date >= inParam.Denp_date1 AndAlso
                                         swk.Denp_date <= inParam.Denp_date2.AddHours(1)
                Order By swk.Kaik_nend, swk.Dnpy_main_no, swk.Dnpy_sub_no
                Select swk).ToList()

            Return outParam

        Catch ex As Exception
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try

    End Function

    ''' <summary>
    ''' Returns all rows of one Kaik_nend. No Order By is given, so row order is whatever the
    ''' database returns.
    ''' </summary>
    Public Function SelectT001swk02List(inParam As T001swkDLayer_SelectT001swk02ListIn) As T001swkDLayer_SelectT001swk02ListOut

        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outParam As New T001swkDLayer_SelectT001swk02ListOut

        Try

            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            Dim swkTbl As Table(Of T001_swk) = New BRADataContext(DBConnection.GetConnection()).T001_swk

            outParam.T001_swklist =
               (From swk In swkTbl Where swk.Kaik_nend = inParam.Kaik_nend
                Select swk).ToList()

            Return outParam

        Catch ex As Exception
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try

    End Function

    ''' <summary>
    ''' Uses the same date window as SelectT001swk01List, further limited to rows whose Fti_jh_kbn
    ''' equals either of two given values. The result is unsorted.
    ''' </summary>
    Public Function SelectT001swk03List(inParam As T001swkDLayer_SelectT001swk03ListIn) As T001swkDLayer_SelectT001swk03ListOut

        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outParam As New T001swkDLayer_SelectT001swk03ListOut

        Try

            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            Dim swkTbl As Table(Of T001_swk) = New BRADataContext(DBConnection.GetConnection()).T001_swk
            ' The two values form a set, not a span. With Fti_jh_kbn1 = 1 and Fti_jh_kbn2 = 3,
            ' Contains matches 1 and 3 but not 2, and two equal values reduce the filter to one
            ' value.
            Dim fti_jh_kbn_range As Byte() = {inParam.Fti_jh_kbn1, inParam.Fti_jh_kbn2}
            outParam.T001_swklist =
               (From swk In swkTbl Where swk.Denp_date >= inParam.Denp_date1 AndAlso
                                         swk.Denp_date <= inParam.Denp_date2.AddHours(1) AndAlso
                                         fti_jh_kbn_range.Contains(swk.Fti_jh_kbn)
                Select swk).ToList()

            Return outParam

        Catch ex As Exception
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try

    End Function

    ''' <summary>
    ''' Reads the whole table, ordered by the three key fields. It takes no input, so the result
    ''' grows with the table.
    ''' </summary>
    Public Function SelectT001swk04List() As T001swkDLayer_SelectT001swk04ListOut

        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outParam As New T001swkDLayer_SelectT001swk04ListOut

        Try

            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            ' Here the variable holds the context itself, not a Table, and the query below reaches
            ' T001_swk through it.
            Dim swkTbl As New BRADataContext(DBConnection.GetConnection())

            Dim t001_swklist = (From swk In swkTbl.T001_swk
                                Order By swk.Kaik_nend, swk.Dnpy_main_no, swk.Dnpy_sub_no
                                Select swk).ToList()

            outParam.T001_swklist = t001_swklist

            Return outParam

        Catch ex As Exception
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try

    End Function

    ''' <summary>
    ''' Returns rows whose Krkt_kmk_cd equals inParam.Krkt_kmk_cd or whose Kskt_kmk_cd equals
    ''' inParam.Kskt_kmk_cd, ordered by the three key fields. A row that matches on both sides is
    ''' returned once.
    ''' </summary>
    Public Function SelectT001swk05List(inParam As T001swkDLayer_SelectT001swk05ListIn) As T001swkDLayer_SelectT001swk05ListOut

        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outParam As New T001swkDLayer_SelectT001swk05ListOut

        Try

            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            Dim swkTbl As Table(Of T001_swk) = New BRADataContext(DBConnection.GetConnection()).T001_swk

            outParam.T001_swklist =
               (From swk In swkTbl Where swk.Krkt_kmk_cd = inParam.Krkt_kmk_cd Or swk.Kskt_kmk_cd = inParam.Kskt_kmk_cd
                Order By swk.Kaik_nend, swk.Dnpy_main_no, swk.Dnpy_sub_no
                Select swk).ToList()

            Return outParam

        Catch ex As Exception
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try

    End Function

    ''' <summary>
    ''' Counts rows in the same date window as SelectT001swk01List. The database runs the Count, so
    ''' no rows are loaded.
    ''' </summary>
    Public Function SelectT001swk01(inParam As T001swkDLayer_SelectT001swk01In) As T001swkDLayer_SelectT001swk01Out

        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outParam As New T001swkDLayer_SelectT001swk01Out

        Try

            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            Dim swkTbl As Table(Of T001_swk) = New BRADataContext(DBConnection.GetConnection()).T001_swk

            ' Given the same Denp_date1 and Denp_date2, this count equals the length of the list
            ' that SelectT001swk01List returns.
            outParam.Count =
               (From swk In swkTbl Where swk.Denp_date >= inParam.Denp_date1 AndAlso
                                         swk.Denp_date <= inParam.Denp_date2.AddHours(1)
                Select swk).Count()

            Return outParam

        Catch ex As Exception
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try

    End Function

    ''' <summary>
    ''' Returns every row that shares one Kaik_nend and Dnpy_main_no, ordered by Dnpy_sub_no, so sub
    ''' rows come back in sequence under their main number.
    ''' </summary>
    Public Function SelectT001swk06List(inParam As T001swkDLayer_SelectT001swk06ListIn) As T001swkDLayer_SelectT001swk06ListOut

        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outParam As New T001swkDLayer_SelectT001swk06ListOut

        Try

            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            Dim swkTbl As Table(Of T001_swk) = New BRADataContext(DBConnection.GetConnection()).T001_swk


            outParam.T001_swklist =
               (From swk In swkTbl
                Where swk.Kaik_nend = inParam.Kaik_nend AndAlso swk.Dnpy_main_no = inParam.Dnpy_main_no
                Order By swk.Dnpy_sub_no
                Select swk).ToList()

            Return outParam

        Catch ex As Exception
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try

    End Function

    ''' <summary>
    ''' Deletes every row of one Kaik_nend in a single submit. When the year has no rows, the list
    ''' is empty and nothing is deleted, with no error.
    ''' </summary>
    Public Sub DeleteT001swk01(inParam As T001swkDLayer_DeleteT001swk01In)

        Dim SELF_METHOD As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try

            _logger.WriteInfoLog(SELF_METHOD, "METHOD_START", Nothing, Nothing)

            Dim myDataContext As New BRADataContext(_dbTransaction.Connection)
            myDataContext.Transaction = _dbTransaction

            Using outputWriter As New OutputWriter
                myDataContext.Log = outputWriter

                ' ToList loads the rows so each one becomes a tracked entity of this context,
                ' which DeleteAllOnSubmit requires. LINQ to SQL then issues one DELETE per row.
                myDataContext.T001_swk.DeleteAllOnSubmit((From q In myDataContext.T001_swk Where q.Kaik_nend.Equals(inParam.KAIK_NEND) Select q).ToList)
                myDataContext.SubmitChanges()

                _logger.WriteOperaLog(SELF_METHOD, outputWriter.GetLog, _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(SELF_METHOD, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(SELF_METHOD, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Sets Krkt_z_kbn to inParam.Krkt_z_kbn on rows of one Kaik_nend where it is still null. Rows
    ''' that already hold a value are left alone, so a second call with a different value changes
    ''' nothing.
    ''' </summary>
    Public Sub UpdateT001swk01(inParam As T001swkDLayer_UpdateT001swk01In)

        Dim SELF_METHOD As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try

            _logger.WriteInfoLog(SELF_METHOD, "METHOD_START", Nothing, Nothing)

            Dim myDataContext As New BRADataContext(_dbTransaction.Connection)
            myDataContext.Transaction = _dbTransaction

            Using outputWriter As New OutputWriter
                myDataContext.Log = outputWriter

                Dim t001swkList As List(Of T001_swk) = (From q In myDataContext.T001_swk
                             Where q.Krkt_z_kbn.HasValue = False AndAlso q.Kaik_nend.Equals(inParam.Kaik_nend)
                             Select q).ToList

                ' Each assignment marks its tracked entity as changed, and SubmitChanges below
                ' writes one UPDATE per row. With no matching rows the loop body never runs and
                ' nothing is written.
                For i As Integer = 0 To t001swkList.Count - 1
                    t001swkList.ElementAt(i).Krkt_z_kbn = inParam.Krkt_z_kbn
                Next

                myDataContext.SubmitChanges()

                _logger.WriteOperaLog(SELF_METHOD, outputWriter.GetLog, _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(SELF_METHOD, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(SELF_METHOD, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Works like UpdateT001swk01 but on Kskt_z_kbn. Only rows of the year where that column is
    ''' null receive inParam.Kskt_z_kbn.
    ''' </summary>
    Public Sub UpdateT001swk02(inParam As T001swkDLayer_UpdateT001swk02In)

        Dim SELF_METHOD As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try

            _logger.WriteInfoLog(SELF_METHOD, "METHOD_START", Nothing, Nothing)

            Dim myDataContext As New BRADataContext(_dbTransaction.Connection)
            myDataContext.Transaction = _dbTransaction

            Using outputWriter As New OutputWriter
                myDataContext.Log = outputWriter

                Dim t001swkList As List(Of T001_swk) = (From q In myDataContext.T001_swk
                             Where q.Kskt_z_kbn.HasValue = False AndAlso q.Kaik_nend.Equals(inParam.Kaik_nend)
                             Select q).ToList

                For i As Integer = 0 To t001swkList.Count - 1
                    t001swkList.ElementAt(i).Kskt_z_kbn = inParam.Kskt_z_kbn
                Next

                myDataContext.SubmitChanges()

                _logger.WriteOperaLog(SELF_METHOD, outputWriter.GetLog, _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(SELF_METHOD, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(SELF_METHOD, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Narrows UpdateT001swk01 to rows whose Krkt_kmk_cd and Krkt_hj_kmk_cd also match, and fills
    ''' Krkt_z_kbn only where it is null.
    ''' </summary>
    Public Sub UpdateT001swk03(inParam As T001swkDLayer_UpdateT001swk03In)

        Dim SELF_METHOD As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try

            _logger.WriteInfoLog(SELF_METHOD, "METHOD_START", Nothing, Nothing)

            Dim myDataContext As New BRADataContext(_dbTransaction.Connection)
            myDataContext.Transaction = _dbTransaction

            Using outputWriter As New OutputWriter
                myDataContext.Log = outputWriter

                ' Both sides of the Krkt_hj_kmk_cd test are trimmed, so a stored '01  ' matches an
                ' input of '01' or ' 01'.
                Dim t001swkList As List(Of T001_swk) = (From q In myDataContext.T001_swk
                             Where q.Krkt_z_kbn.HasValue = False AndAlso q.Krkt_kmk_cd.Equals(inParam.Krkt_kmk_cd) AndAlso q.Krkt_hj_kmk_cd.Trim.Equals(Trim(inParam.Krkt_hj_kmk_cd)) AndAlso q.Kaik_nend.Equals(inParam.Kaik_nend)
                             Select q).ToList

                For i As Integer = 0 To t001swkList.Count - 1
                    t001swkList.ElementAt(i).Krkt_z_kbn = inParam.Krkt_z_kbn
                Next

                myDataContext.SubmitChanges()

                _logger.WriteOperaLog(SELF_METHOD, outputWriter.GetLog, _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(SELF_METHOD, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(SELF_METHOD, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors UpdateT001swk03 for the Kskt side. Rows of the year with a matching Kskt_kmk_cd, a
    ''' matching trimmed Kskt_hj_kmk_cd and a null Kskt_z_kbn get inParam.Kskt_z_kbn.
    ''' </summary>
    Public Sub UpdateT001swk04(inParam As T001swkDLayer_UpdateT001swk04In)

        Dim SELF_METHOD As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try

            _logger.WriteInfoLog(SELF_METHOD, "METHOD_START", Nothing, Nothing)

            Dim myDataContext As New BRADataContext(_dbTransaction.Connection)
            myDataContext.Transaction = _dbTransaction

            Using outputWriter As New OutputWriter
                myDataContext.Log = outputWriter

                Dim t001swkList As List(Of T001_swk) = (From q In myDataContext.T001_swk
                             Where q.Kskt_z_kbn.HasValue = False AndAlso q.Kskt_kmk_cd.Equals(inParam.Kskt_kmk_cd) AndAlso q.Kskt_hj_kmk_cd.Trim.Equals(Trim(inParam.Kskt_hj_kmk_cd)) AndAlso q.Kaik_nend.Equals(inParam.Kaik_nend)
                             Select q).ToList

                For i As Integer = 0 To t001swkList.Count - 1
                    t001swkList.ElementAt(i).Kskt_z_kbn = inParam.Kskt_z_kbn
                Next

                ' All changes from the loop go to the database in this one call inside the
                ' caller's transaction. The caller's commit keeps them together, and a rollback
                ' discards them all.
                myDataContext.SubmitChanges()

                _logger.WriteOperaLog(SELF_METHOD, outputWriter.GetLog, _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(SELF_METHOD, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(SELF_METHOD, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

End Class
End Namespace
