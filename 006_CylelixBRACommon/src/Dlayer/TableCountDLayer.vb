' Inspects the table catalogues of two databases. TableCountSDLayer queries SQL Server's
' INFORMATION_SCHEMA.TABLES on a connection from DBConnectionServer, while TableCountSqliteDLayer
' queries SQLITE_MASTER on a connection from DBConnection. Each class offers a table count and a
' lookup of catalogue rows by name. Both use a raw command and data reader instead of a data
' context and copy the results into output parameter objects. Readers are closed and commands
' disposed in Finally blocks whether the query succeeds or fails. Failures are logged and rethrown
' as BRASystemException with code ZZM499E, with start and end info entries around each call.
Imports BRAIDX
Imports BRALogger
Imports BRAException
Imports System.Data.Linq.SqlClient
Imports System.Data.SQLite
Imports BRAIDX.SqlSvrDBModel

Namespace Dlayer

    ''' <summary>
    ''' テーブル数取得用データレイヤー実装クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class TableCountSDLayer

#Region "Privateで宣言されている変数"

        ''' <summary>
        ''' Logger named after the declaring type, so entries from this class are labelled
        ''' TableCountSDLayer.
        ''' </summary>
        Private _logger As New Common.BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
        Private _formId As String = ""
        Private _dbTransaction As System.Data.SqlClient.SqlTransaction

#End Region

#Region "Public・Friendで宣言されている変数"

#End Region

#Region "実装したインターフェースのメソッド"

        ''' <summary>
        ''' テーブル数取得用データレイヤー実装クラスコンストラクタ
        ''' </summary>
        ''' <param name="formId">フォームID</param>
        ''' <param name="sqlCeTransaction">SQL Server用SQLトランザクション</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal formId As String, ByVal sqlCeTransaction As System.Data.SqlClient.SqlTransaction)
            MyBase.New()
            Me._formId = formId
            Me._dbTransaction = sqlCeTransaction
        End Sub

        ''' <summary>
        ''' テーブル数カウント用取得処理
        ''' </summary>
        ''' <remarks>テーブル数カウント用取得処理を行う</remarks>
        Public Function CountServerTable() As Common.TableCountDLayer_CountSdfTableOut

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim outParam As Common.TableCountDLayer_CountSdfTableOut = New Common.TableCountDLayer_CountSdfTableOut
            ' Stays 0 when the reader yields no row, so the output count defaults to zero.
            Dim tableCnt As Integer = 0
            Dim dbconnection As System.Data.SqlClient.SqlConnection = Nothing
            Dim dbCommand As System.Data.SqlClient.SqlCommand = Nothing
            Dim dbReader As System.Data.SqlClient.SqlDataReader = Nothing

            Try

                Me._logger.WriteInfoLog(methodName, "METHOD_START")

                '対象テーブルコネクションのオープン
                dbconnection = Common.DBConnectionServer.GetConnection

                ' Only entries whose TABLE_TYPE is 'BASE TABLE' are counted, which excludes views
                ' listed in the same view. The count covers only the database the connection
                ' points at.
                Dim sql As String = " SELECT COUNT(*) AS TBL_CNT FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_TYPE = 'BASE TABLE' "

                dbCommand = New System.Data.SqlClient.SqlCommand(sql, dbconnection)
                dbReader = dbCommand.ExecuteReader()

                ' COUNT(*) without GROUP BY always returns exactly one row, so the loop body runs
                ' once and CInt converts the count to Integer.
                While (dbReader.Read() = True)
                    tableCnt = CInt(dbReader.Item("TBL_CNT"))
                End While

                outParam.TableCnt = tableCnt
                Return outParam

            Catch ex As Exception

                Me._logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New Common.BRASystemException("ZZM499E")

            Finally
                ' Each check covers a failure that happened before that object was created, for
                ' example when opening the connection or building the command throws.
                If (dbReader IsNot Nothing) Then
                    dbReader.Close()
                End If

                If (dbCommand IsNot Nothing) Then
                    dbCommand.Dispose()
                End If

                ' Written after cleanup on both the success and the failure path.
                Me._logger.WriteInfoLog(methodName, "METHOD_END")

            End Try

        End Function

        ''' <summary>
        ''' テーブル情報取得用取得処理
        ''' </summary>
        ''' <remarks>テーブル情報取得用取得処理を行う</remarks>
        Public Function SelectServerTable(ByVal inParam As Common.TableCountDLayer_SelectSdfTableIn) As Common.TableCountDLayer_SelectSdfTableOut

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim outParam As Common.TableCountDLayer_SelectSdfTableOut = New Common.TableCountDLayer_SelectSdfTableOut
            Dim tableCountDLayer_st As TableCountDLayer_st = Nothing
            Dim tableCountDLayer_stList As List(Of TableCountDLayer_st) = New List(Of TableCountDLayer_st)
            Dim dbconnection As System.Data.SqlClient.SqlConnection = Nothing
            Dim dbCommand As System.Data.SqlClient.SqlCommand = Nothing
            Dim dbReader As System.Data.SqlClient.SqlDataReader = Nothing

            Try

                Me._logger.WriteInfoLog(methodName, "METHOD_START")

                '対象テーブルコネクションのオープン
                dbconnection = Common.DBConnectionServer.GetConnection

                ' The match is on TABLE_NAME alone, so a name that exists in several schemas
                ' returns one row per schema, and an unknown name yields an empty list.
                Dim sql As String = " SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = @TABLE_NAME"

                dbCommand = New System.Data.SqlClient.SqlCommand(sql, dbconnection)
                ' Nothing is replaced by an empty string so the parameter always carries a value.
                ' An empty name matches no table, so the result is an empty list.
                dbCommand.Parameters.AddWithValue("@TABLE_NAME", If(inParam.Table_Name, String.Empty))
                dbReader = dbCommand.ExecuteReader()

                While (dbReader.Read() = True)

                    tableCountDLayer_st = New TableCountDLayer_st()
                    ' TryCast yields Nothing for a DBNull column instead of throwing, so every
                    ' string field may be Nothing.
                    tableCountDLayer_st.Table_Catalog = TryCast(dbReader("TABLE_CATALOG"), String)
                    tableCountDLayer_st.Table_Schema = TryCast(dbReader("TABLE_SCHEMA"), String)
                    tableCountDLayer_st.Table_Name = TryCast(dbReader("TABLE_NAME"), String)
                    tableCountDLayer_st.Table_Type = TryCast(dbReader("TABLE_TYPE"), String)

                    tableCountDLayer_stList.Add(tableCountDLayer_st)
                End While

                ' When the reader returns no rows, the list is empty but never Nothing.
                outParam.TableCountDLayerList = tableCountDLayer_stList

                Return outParam

            Catch ex As Exception

                Me._logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New Common.BRASystemException("ZZM499E")

            Finally
                If (dbReader IsNot Nothing) Then
                    dbReader.Close()
                End If

                If (dbCommand IsNot Nothing) Then
                    dbCommand.Dispose()
                End If

                Me._logger.WriteInfoLog(methodName, "METHOD_END")

            End Try

        End Function

#End Region

    End Class

End Namespace

Namespace Dlayer
    ''' <summary>
    ''' テーブル数取得用データレイヤー実装クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class TableCountSqliteDLayer

#Region "Privateで宣言されている変数"

        ''' <summary>
        ''' Logger named after the declaring type, so entries from this class are labelled
        ''' TableCountSqliteDLayer.
        ''' </summary>
        Private _logger As New Common.BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
        Private _formId As String = ""
        Private _dbTransaction As System.Data.SQLite.SQLiteTransaction

#End Region

#Region "Public・Friendで宣言されている変数"

#End Region

#Region "実装したインターフェースのメソッド"

        ''' <summary>
        ''' テーブル数取得用データレイヤー実装クラスコンストラクタ
        ''' </summary>
        ''' <param name="formId">フォームID</param>
        ''' <param name="sqliteTransaction">SQLite用SQLトランザクション</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal formId As String, ByVal sqliteTransaction As System.Data.SQLite.SQLiteTransaction)
            MyBase.New()
            Me._formId = formId
            Me._dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' テーブル数カウント用取得処理
        ''' </summary>
        ''' <remarks>テーブル数カウント用取得処理を行う</remarks>
        Public Function CountSqliteTable() As Common.TableCountDLayer_CountSdfTableOut

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim outParam As Common.TableCountDLayer_CountSdfTableOut = New Common.TableCountDLayer_CountSdfTableOut
            Dim tableCnt As Integer = 0
            Dim dbconnection As SQLiteConnection = Nothing
            Dim dbCommand As SQLiteCommand = Nothing
            Dim dbReader As SQLiteDataReader = Nothing

            Try

                Me._logger.WriteInfoLog(methodName, "METHOD_START")

                '対象テーブルコネクションのオープン
                dbconnection = Common.DBConnection.GetConnection

                ' Only SQLITE_MASTER rows of type 'table' are counted, so indexes, views and
                ' triggers are excluded. Internal tables such as sqlite_sequence are counted when
                ' they exist.
                Dim sql As String = " SELECT COUNT(*) AS TBL_CNT FROM SQLITE_MASTER WHERE type = 'table' "

                dbCommand = New SQLiteCommand(sql, dbconnection)
                dbReader = dbCommand.ExecuteReader()

                ' COUNT(*) yields a single row. System.Data.SQLite returns it as a 64-bit integer,
                ' which CInt narrows to Integer.
                While (dbReader.Read() = True)
                    tableCnt = CInt(dbReader.Item("TBL_CNT"))
                End While

                ' Stays 0 if the reader returns no row.
                outParam.TableCnt = tableCnt
                Return outParam

            Catch ex As Exception

                Me._logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New Common.BRASystemException("ZZM499E")

            Finally
                If (dbReader IsNot Nothing) Then
                    dbReader.Close()
                End If

                If (dbCommand IsNot Nothing) Then
                    dbCommand.Dispose()
                End If

                Me._logger.WriteInfoLog(methodName, "METHOD_END")

            End Try

        End Function

        ''' <summary>
        ''' テーブル情報取得用取得処理
        ''' </summary>
        ''' <remarks>テーブル情報取得用取得処理を行う</remarks>
        Public Function SelectSqliteTable(ByVal inParam As Common.TableCountDLayer_SelectSdfTableIn) As Common.TableCountSqliteDLayer_SelectSqliteTableOut

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim outParam As Common.TableCountSqliteDLayer_SelectSqliteTableOut = New Common.TableCountSqliteDLayer_SelectSqliteTableOut
            Dim tableCountDLayer_st As TableCountSqliteDLayer_st = Nothing
            Dim tableCountDLayer_stList As List(Of TableCountSqliteDLayer_st) = New List(Of TableCountSqliteDLayer_st)
            Dim dbconnection As SQLiteConnection = Nothing
            Dim dbCommand As SQLiteCommand = Nothing
            Dim dbReader As SQLiteDataReader = Nothing

            Try

                Me._logger.WriteInfoLog(methodName, "METHOD_START")

                '対象テーブルコネクションのオープン
                dbconnection = Common.DBConnection.GetConnection

                ' NAME also matches indexes, triggers and views, so the list can hold non-table
                ' entries with the requested name. Text comparison with '=' in SQLite is
                ' case-sensitive by default.
                Dim sql As String = " SELECT * FROM SQLITE_MASTER WHERE NAME = @NAME"

                dbCommand = New SQLiteCommand(sql, dbconnection)
                ' A Nothing name is sent as an empty string, which matches no catalogue entry, so
                ' the result is an empty list.
                dbCommand.Parameters.AddWithValue("@NAME", If(inParam.Table_Name, String.Empty))
                dbReader = dbCommand.ExecuteReader()

                While (dbReader.Read() = True)

                    tableCountDLayer_st = New TableCountSqliteDLayer_st()
                    tableCountDLayer_st.type = TryCast(dbReader("type"), String)
                    tableCountDLayer_st.name = TryCast(dbReader("name"), String)
                    tableCountDLayer_st.tbl_name = TryCast(dbReader("tbl_name"), String)
                    ' rootpage is an integer column, so it goes through Convert.ToString; TryCast
                    ' to String would return Nothing for a number. A DBNull value becomes an empty
                    ' string.
                    tableCountDLayer_st.rootpage = Convert.ToString(dbReader("rootpage"))
                    ' sql is NULL for some internal entries, such as automatically created
                    ' indexes, and TryCast then leaves the field Nothing.
                    tableCountDLayer_st.sql = TryCast(dbReader("sql"), String)

                    tableCountDLayer_stList.Add(tableCountDLayer_st)
                End While

                ' The list is empty, never Nothing, when no entry matches.
                outParam.TableCountDLayerList = tableCountDLayer_stList
                Return outParam

            Catch ex As Exception

                Me._logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New Common.BRASystemException("ZZM499E")

            Finally
                ' The reader is closed before the command is disposed, reversing the order in
                ' which they were created; each check covers a failure before that object existed.
                If (dbReader IsNot Nothing) Then
                    dbReader.Close()
                End If

                If (dbCommand IsNot Nothing) Then
                    dbCommand.Dispose()
                End If

                ' Runs after cleanup whether the query returned normally or threw.
                Me._logger.WriteInfoLog(methodName, "METHOD_END")

            End Try

        End Function

#End Region

    End Class
End Namespace
