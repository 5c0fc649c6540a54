' Reads and writes rows of the T600_sqlite_convert_mng table, where a row is located by the pair
' File_mei and Trkm_mei. The two read methods open their own data context on
' DBConnection.GetConnection(). Insert, update and delete build a context on the connection of the
' SQLiteTransaction given to the constructor and attach that transaction, so their SubmitChanges
' calls run inside it. Each write sends the SQL it generates through an OutputWriter into an
' operation log tagged with the form id. Each of the five data methods logs its start and end, and
' turns any exception into a BRASystemException with code ZZM499E after logging the original.
Imports Cylelix.BRA.Common.Common.Bean
Imports Cylelix.BRA.Common.Common
Imports GrapeCity.Win.MultiRow
Imports System.Linq
Imports system.data.linq
Imports System.Data.SQLite

Namespace Dlayer
Public Class T600sqliteconvertmngDLayer

    '===============================================================================
    '   クラス変数宣言
    '===============================================================================
    Private _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
    ''' <summary>
    ''' Form identifier passed to WriteOperaLog by the insert, update and delete methods, so each
    ''' operation log entry carries it.
    ''' </summary>
    Private _formId As String = ""
    ''' <summary>
    ''' Transaction used by every write method; nothing in this class commits or rolls it back, so
    ''' ending it is left to the code that supplied it.
    ''' </summary>
    Private _dbTransaction As SQLiteTransaction

    '===============================================================================
    '   関数名    : New
    '   機能　　  : コンストラクタ
    '   戻り値　  : 無し
    '   備考　　  :
    '===============================================================================
    Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLiteTransaction)
        _formId = formId
        _dbTransaction = sqliteTransaction
    End Sub

    '===============================================================================
    '   関数名    : SelectT600sqliteconvertmng
    '   機能　　  : 設定情報の取得処理
    '   戻り値　  : T600sqliteconvertmngDLayer_SelectT600sqliteconvertmngOut
    '   備考　　  : 
    '===============================================================================
    Public Function SelectT600sqliteconvertmng(ByVal inParam As T600sqliteconvertmngDLayer_SelectT600sqliteconvertmngIn) As T600sqliteconvertmngDLayer_SelectT600sqliteconvertmngOut
        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outParam As T600sqliteconvertmngDLayer_SelectT600sqliteconvertmngOut = New T600sqliteconvertmngDLayer_SelectT600sqliteconvertmngOut
        Try
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            ' Reads do not use _dbTransaction; they run on the connection returned by
            ' DBConnection.GetConnection().
            Dim db As BRAIDXDataContext = New BRAIDXDataContext(DBConnection.GetConnection())
            Dim idxs As Table(Of T600_sqlite_convert_mng) = db.T600_sqlite_convert_mng
            ' SingleOrDefault gives Nothing when no row has this File_mei and Trkm_mei pair, and
            ' throws when more than one row does; that case reaches the catch and comes back as
            ' ZZM499E.
            Dim result As T600_sqlite_convert_mng = (From idx In idxs Where idx.File_mei = inParam.File_mei AndAlso idx.Trkm_mei = inParam.Trkm_mei Select idx).SingleOrDefault()
            ' The entity may be Nothing, so callers must check it before use.
            outParam.T600_sqlite_convert_mng = result

            Return outParam
            '===============================================================================
            '   例外catch処理（共通）
            '===============================================================================
        Catch ex As Exception
            ' The full exception goes only to the error log; the exception thrown next carries
            ' just the message code, so callers never see the original cause.
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            ' A Finally block runs on success and on failure alike, so METHOD_END is logged even
            ' when the method throws.
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try
    End Function

    '===============================================================================
    '   関数名    : InsertT600sqliteconvertmng
    '   機能　　  : 設定情報の追加処理
    '   戻り値　  :
    '   備考　　  :
    '===============================================================================
    Public Sub InsertT600sqliteconvertmng(ByVal inParam As T600sqliteconvertmngDLayer_InsertT600sqliteconvertmngIn)

        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            Dim db As BRAIDXDataContext = New BRAIDXDataContext(_dbTransaction.Connection)
            ' Attaching the transaction makes SubmitChanges join it; without this line LINQ to SQL
            ' would open a transaction of its own for the submit.
            db.Transaction = _dbTransaction
            Using outputWriter As New OutputWriter
                ' The data context writes the SQL it generates to this writer; GetLog later hands
                ' that text to the operation log.
                db.Log = outputWriter

                ' No check is made here for an existing row with the same File_mei and Trkm_mei;
                ' the entity built by the caller is queued exactly as given.
                db.T600_sqlite_convert_mng.InsertOnSubmit(inParam.T600_sqlite_convert_mng)
                db.SubmitChanges()

                ' Runs only after SubmitChanges succeeds, so a failed insert leaves nothing in the
                ' operation log.
                _logger.WriteOperaLog(METHOD_NAME, outputWriter.GetLog(), _formId)
            End Using
            '===============================================================================
            '   例外catch処理（共通）
            '===============================================================================
        Catch ex As Exception
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
    '===============================================================================
    '   関数名    : UpdateT600sqliteconvertmng
    '   機能　　  : 設定情報の更新処理
    '   戻り値　  :
    '   備考　　  :
    '===============================================================================
    Public Sub UpdateT600sqliteconvertmng(ByVal inParam As T600sqliteconvertmngDLayer_UpdateT600sqliteconvertmngIn)

        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            Dim db As BRAIDXDataContext = New BRAIDXDataContext(_dbTransaction.Connection)
            db.Transaction = _dbTransaction
            Using outputWriter As New OutputWriter
                db.Log = outputWriter

                ' Both key values come from the entity inside inParam. If no row matches, update
                ' is Nothing and the next assignment throws, which ends up as ZZM499E.
                Dim update As T600_sqlite_convert_mng = (From q In db.T600_sqlite_convert_mng Where q.File_mei.Equals(inParam.T600_sqlite_convert_mng.File_mei) AndAlso q.Trkm_mei.Equals(inParam.T600_sqlite_convert_mng.Trkm_mei) Select q).SingleOrDefault
                ''で、更新処理行う
                update.Sdf_lastdate = inParam.T600_sqlite_convert_mng.Sdf_lastdate
                ' Only Sdf_lastdate and Chg_state are copied across, and any other values in the
                ' caller's entity are ignored. The context tracks these changes, and SubmitChanges
                ' writes them.
                update.Chg_state = inParam.T600_sqlite_convert_mng.Chg_state
                db.SubmitChanges()

                _logger.WriteOperaLog(METHOD_NAME, outputWriter.GetLog(), _formId)
            End Using

            '===============================================================================
            '   例外catch処理（共通）
            '===============================================================================
        Catch ex As Exception
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
    '===============================================================================
    '   関数名    : DeleteT600sqliteconvertmng
    '   機能　　  : 設定情報の削除処理
    '   戻り値　  :
    '   備考　　  :
    '===============================================================================
    Public Sub DeleteT600sqliteconvertmng(ByVal inParam As T600sqliteconvertmngDLayer_DeleteT600sqliteconvertmngIn)

        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            Dim db As BRAIDXDataContext = New BRAIDXDataContext(_dbTransaction.Connection)
            db.Transaction = _dbTransaction
            Using outputWriter As New OutputWriter
                db.Log = outputWriter

                ' Unlike the update, the key values here come straight from inParam. When no row
                ' matches, SingleOrDefault gives Nothing, DeleteOnSubmit rejects it, and the
                ' caller gets ZZM499E.
                db.T600_sqlite_convert_mng.DeleteOnSubmit((From q In db.T600_sqlite_convert_mng Where q.File_mei = inParam.File_mei AndAlso q.Trkm_mei = inParam.Trkm_mei Select q).SingleOrDefault)

                db.SubmitChanges()

                _logger.WriteOperaLog(METHOD_NAME, outputWriter.GetLog(), _formId)
            End Using

            '===============================================================================
            '   例外catch処理（共通）
            '===============================================================================
        Catch ex As Exception
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    '===============================================================================
    '   関数名    : SelectT600sqliteconvertmng01List
    '   機能　　  : 設定情報のリスト取得処理
    '   戻り値　  : T600sqliteconvertmngDLayer_SelectT600sqliteconvertmng01ListOut
    '   備考　　  :
    '===============================================================================
    Public Function SelectT600sqliteconvertmng01List() As T600sqliteconvertmngDLayer_SelectT600sqliteconvertmng01ListOut

        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outParam As T600sqliteconvertmngDLayer_SelectT600sqliteconvertmng01ListOut = New T600sqliteconvertmngDLayer_SelectT600sqliteconvertmng01ListOut
        Try
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            Dim db As BRAIDXDataContext = New BRAIDXDataContext(DBConnection.GetConnection())
            ' ToList runs the query at once, so the whole result is loaded while the context is in
            ' use. An empty table yields an empty list rather than Nothing. Rows that share a
            ' File_mei have no set order among themselves.
            Dim idxs As List(Of T600_sqlite_convert_mng) = (From idx In db.T600_sqlite_convert_mng Order By idx.File_mei Ascending Select idx).ToList()
            outParam.T600_sqlite_convert_mnglist = idxs

            Return outParam
            '===============================================================================
            '   例外catch処理（共通）
            '===============================================================================
        Catch ex As Exception
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try
    End Function

End Class
End Namespace
