' Holds one database command together with the settings and connector that PgDbBase used to create
' it, and runs SQL through it. Parameters are checked, converted and sized by the connector loaded
' for the connect key, and instantiated from the provider factory's parameter type. A parallel
' list of framework data types is kept in step with Command.Parameters by index. Each execute
' method logs the SQL text first, then runs the command, rethrowing PgException unchanged and
' passing any other exception through HandleException. Command, DbConnector and ProviderFactory
' must be assigned before parameters or execution are used; PgDbBase assigns them right after
' construction.
Imports System.ComponentModel

Namespace Data
    '''<summary>
    ''' DB接続クラス
    '''</summary>
    <Serializable>
    Public Class DbConnection
        Inherits PgFrameworkBaseV2


#Region "フィールド"

        ''' <summary>
        ''' DB接続キー
        ''' </summary>
        ''' <remarks></remarks>
        Private m_dbConnectKey As String

        ''' <summary>
        ''' DBコマンドオブジェクト
        ''' </summary>
        ''' <remarks></remarks>
        Private m_command As System.Data.IDbCommand

        ''' <summary>
        ''' DBプロバイダタイプ
        ''' </summary>
        ''' <remarks></remarks>
        Private m_pgDbProviderType As PgDbProviderType

        ''' <summary>
        ''' DB接続文字列
        ''' </summary>
        ''' <remarks></remarks>
        Private m_dbConnectionString As String

        ''' <summary>
        ''' DBコネクタ
        ''' </summary>
        ''' <remarks></remarks>
        Private m_dbConnector As IDbConnector

#End Region

#Region "プロパティ"

        ''' <summary>
        ''' DB接続キー
        ''' </summary>
        ''' <value>DB接続キープロパティ</value>
        ''' <returns>DB接続キープロパティ</returns>
        ''' <remarks></remarks>
        <EditorBrowsable(EditorBrowsableState.Advanced)>
        Public Property DbConnectKey As String
            Get
                Return m_dbConnectKey
            End Get
            Set(value As String)
                ' PgDbBase assigns the key after Util.CorrectDbConnectKey, the same value it uses
                ' as the DbConnectionList key.
                m_dbConnectKey = value
            End Set
        End Property

        ''' <summary>
        ''' DBコマンドオブジェクト
        ''' </summary>
        ''' <value>コマンドオブジェクトプロパティ</value>
        ''' <returns>コマンドオブジェクトプロパティ</returns>
        ''' <remarks></remarks>
        <EditorBrowsable(EditorBrowsableState.Advanced)>
        Public Property Command As System.Data.IDbCommand
            Get
                Return m_command
            End Get
            Set(value As System.Data.IDbCommand)
                ' Assigning a different command leaves pgDbTypeList unchanged, so code that swaps
                ' commands needs ClearParameter to bring the two collections back in step.
                m_command = value
            End Set
        End Property

        ''' <summary>
        ''' DBプロバイダタイプ
        ''' </summary>
        ''' <value>DBプロバイダタイププロパティ</value>
        ''' <returns>DBプロバイダタイププロパティ</returns>
        ''' <remarks></remarks>
        <EditorBrowsable(EditorBrowsableState.Advanced)>
        Public Property PgDbProviderType As PgDbProviderType
            Get
                ' When built by PgDbBase, this holds one of HiRDB, Oracle_Odp, SQLServer or Custom,
                ' as parsed from the DB type variable.
                Return m_pgDbProviderType
            End Get
            Set(value As PgDbProviderType)
                m_pgDbProviderType = value
            End Set
        End Property

        ''' <summary>
        ''' DB接続文字列
        ''' </summary>
        ''' <value>DB接続文字列プロパティ</value>
        ''' <returns>DB接続文字列プロパティ</returns>
        ''' <remarks></remarks>
        <EditorBrowsable(EditorBrowsableState.Advanced)>
        Public Property DbConnectionString As String
            Get
                Return m_dbConnectionString
            End Get
            Set(value As String)
                ' Setting this only stores the text; it does not touch the connection already held
                ' by Command.
                m_dbConnectionString = value
            End Set
        End Property

        ''' <summary>
        ''' DBコネクタ
        ''' </summary>
        ''' <value>DBコネクタプロバイダプロパティ</value>
        ''' <returns>DBコネクタプロバイダプロパティ</returns>
        ''' <remarks></remarks>
        <EditorBrowsable(EditorBrowsableState.Advanced)>
        Public Property DbConnector As IDbConnector
            Get
                Return m_dbConnector
            End Get
            Set(value As IDbConnector)
                m_dbConnector = value
            End Set
        End Property

        ''' <summary>
        ''' プロバイダーファクトリー(パラメータ・アダプターの型を与える)
        ''' </summary>
        Friend Property ProviderFactory As IDbProviderFactory

        ''' <summary>
        ''' フレームワークが開始したトランザクション(なければNothing)
        ''' </summary>
        Friend Property Transaction As System.Data.IDbTransaction

        ''' <summary>
        ''' フレームワークが自分で開いたコネクションか(呼び出し元から渡されたものはFalse)
        ''' </summary>
        Friend Property OwnsConnection As Boolean

#End Region

#Region "コンストラクタ＆デストラクタ"

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="systemInfoIn">内部パラメータ</param>
        ''' <remarks></remarks>
        <EditorBrowsable(EditorBrowsableState.Always)>
        Public Sub New(
            ByVal systemInfoIn As SystemInfoIn)
            ' The constructor only stores the internal parameter and loads the shared SQL log
            ' level. The connection pieces are assigned afterwards through the properties.
            Const METHOD_NAME As String = NameOf(DbConnection) & "()"
            ' 内部パラメータを設定
            Me.systemInfoIn = systemInfoIn

            Try
                ' SQLログ出力レベルを初期取得
                ' 構成ファイルから、sqllogを読み込む
                If Not hasSqlLogLevel Then
                    ' The level is read from configuration on the first construction only, then
                    ' kept in the shared fields for every later instance in the process. A
                    ' separate flag is used because the cached level is nullable and may itself be
                    ' Nothing.
                    sqlLogLevel = Log.LogConfigurationReader.GetSqlLogLevelConfiguration(METHOD_NAME, systemInfoIn)
                    hasSqlLogLevel = True
                End If

            Catch ex As PgException
                ' Framework exceptions keep their original error code; anything else is passed to
                ' HandleException and its result thrown.
                Throw
            Catch ex As Exception
                Throw HandleException(ex)
            End Try
        End Sub

#End Region

#Region "クラス変数"

        ''' <summary>
        ''' ログ出力レベル(SQL文)用キャッシュフラグ
        ''' </summary>
        Private Shared hasSqlLogLevel As Boolean = False

        ''' <summary>
        ''' ログ出力レベル(SQL文)用キャッシュ
        ''' </summary>
        Private Shared sqlLogLevel As Log.LogLevel? = Nothing

#End Region

#Region "パラメータ操作メソッド"
        ''' <summary>
        ''' コマンドパラメータを登録します。
        ''' </summary>
        ''' <param name="parameterName">パラメータ名</param>
        ''' <param name="pgDbType">共通DBデータ型</param>
        ''' <param name="value">値</param>
        ''' <remarks></remarks>
        <EditorBrowsable(EditorBrowsableState.Always)>
        Public Sub AddParameter(ByVal parameterName As String, ByVal pgDbType As PgDbType, ByVal value As Object)
            ' Appending uses pgDbTypeList.Count as the position, which equals the parameter count
            ' only while every parameter change goes through these methods. For example, after two
            ' AddParameter calls the third one inserts at index 2.
            InsertParameter(pgDbTypeList.Count, parameterName, pgDbType, value)
        End Sub

        ''' <summary>
        ''' コマンドパラメータ情報をすべて消去します。
        ''' </summary>
        ''' <remarks></remarks>
        <EditorBrowsable(EditorBrowsableState.Always)>
        Public Sub ClearParameter()
            ' Both collections are emptied together so that later indexes start again at 0 in
            ' each.
            Command.Parameters.Clear()
            pgDbTypeList.Clear()
        End Sub

        ''' <summary>
        ''' コマンドパラメータを登録します。
        ''' </summary>
        ''' <param name="index">登録するインデックス</param>
        ''' <param name="parameterName">パラメータ名</param>
        ''' <param name="pgDbType">共通DBデータ型</param>
        ''' <param name="value">値</param>
        ''' <remarks></remarks>
        <EditorBrowsable(EditorBrowsableState.Always)>
        Public Sub InsertParameter(ByVal index As Integer, ByVal parameterName As String, ByVal pgDbType As PgDbType, ByVal value As Object)
            ' CreateParameter runs first, so a value refused by the connector throws before either
            ' collection changes. The insert into Command.Parameters comes before the list insert,
            ' so an out-of-range index throws before pgDbTypeList is touched.
            Command.Parameters.Insert(index, CreateParameter(parameterName, pgDbType, value))
            pgDbTypeList.Insert(index, pgDbType)
        End Sub

        ''' <summary>
        ''' コマンドパラメータ情報を消去します。
        ''' </summary>
        ''' <param name="index">消去するインデックス</param>
        ''' <remarks></remarks>
        <EditorBrowsable(EditorBrowsableState.Advanced)>
        Public Sub RemoveParameter(ByVal index As Integer)
            ' Removing shifts every later index down by one in both collections, so an index taken
            ' before the removal can point at a different parameter afterwards.
            Command.Parameters.RemoveAt(index)
            pgDbTypeList.RemoveAt(index)
        End Sub

        ''' <summary>
        ''' コマンドパラメータを登録します。
        ''' </summary>
        ''' <param name="index">登録するインデックス</param>
        ''' <param name="parameterName">パラメータ名</param>
        ''' <param name="pgDbType">共通DBデータ型</param>
        ''' <param name="value">値</param>
        ''' <remarks></remarks>
        <EditorBrowsable(EditorBrowsableState.Always)>
        Public Sub UpdateParameter(ByVal index As Integer, ByVal parameterName As String, ByVal pgDbType As PgDbType, ByVal value As Object)
            ' The parameter at the index is replaced by a newly built one rather than modified, so
            ' its name, type, value and size all come from the arguments.
            Command.Parameters(index) = CreateParameter(parameterName, pgDbType, value)
            pgDbTypeList(index) = pgDbType
        End Sub

        ''' <summary>
        ''' Builds a provider parameter through the connector: the value is checked (EP0901 when the
        ''' connector refuses it), converted, and typed and sized for the provider.
        ''' </summary>
        Private Function CreateParameter(ByVal parameterName As String, ByVal pgDbType As PgDbType, ByVal value As Object) As System.Data.IDbDataParameter
            ' The connector decides which values a data type accepts. A refusal is logged with the
            ' parameter name and the value converted to text.
            If Not DbConnector.CheckParameterValue(pgDbType, value) Then
                Throw Util.CreatePgSystemExceptionWithLog(systemInfoIn, NameOf(CreateParameter), "EP0901", parameterName, Convert.ToString(value))
            End If
            ' The concrete parameter class comes from the factory and is created through its
            ' parameterless constructor, so the provider type stays inside the loaded connector
            ' assembly.
            Dim parameter As System.Data.IDbDataParameter = CType(Activator.CreateInstance(ProviderFactory.GetParameterType), System.Data.IDbDataParameter)
            parameter.ParameterName = parameterName
            ' Type, value and size are each derived by the connector from the same framework type
            ' and raw value.
            parameter.DbType = DbConnector.ConvertPgDbTypeToDbType(pgDbType)
            parameter.Value = DbConnector.GetParameterValue(pgDbType, value)
            parameter.Size = DbConnector.GetParameterSize(pgDbType, value)
            Return parameter
        End Function

#End Region

#Region "コマンド実行メソッド"
        ''' <summary>
        ''' SQL文を実行する。
        ''' </summary>
        ''' <returns>データセット</returns>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function ExecuteFillDataSet() As System.Data.DataSet
            ' The result set goes into a table named "Table".
            Dim dataSet As New System.Data.DataSet
            ExecuteFill(dataSet, "Table")
            Return dataSet
        End Function

        ''' <summary>
        ''' SQL文を実行する。
        ''' </summary>
        ''' <param name="from">開始位置(0開始)</param>
        ''' <param name="count">取得行数</param>
        ''' <returns>データセット</returns>
        ''' <remarks></remarks>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function ExecuteFillDataSet(ByVal [from] As Integer, ByVal count As Integer) As System.Data.DataSet
            Dim dataSet As New System.Data.DataSet
            ExecuteFill(dataSet, [from], count, "Table")
            Return dataSet
        End Function

        ''' <summary>
        ''' SQL文を実行する。
        ''' </summary>
        ''' <param name="dataSet">データセット</param>
        ''' <param name="srcTable">テーブル名</param>
        ''' <remarks></remarks>
        <EditorBrowsable(EditorBrowsableState.Always)>
        Public Sub ExecuteFill(ByVal dataSet As System.Data.DataSet, ByVal srcTable As String)
            Try
                WriteSqlLog()
                ' A new adapter is created on each call around the current Command, with its
                ' parameters as they stand at that moment.
                CreateDataAdapter().Fill(dataSet, srcTable)
            Catch ex As PgException
                Throw
            Catch ex As Exception
                Throw HandleException(ex)
            End Try
        End Sub

        ''' <summary>
        ''' SQL文を実行する。
        ''' </summary>
        ''' <param name="dataSet">データセット</param>
        ''' <param name="from">開始位置(0開始)</param>
        ''' <param name="count">取得行数</param>
        ''' <param name="srcTable">テーブル名</param>
        ''' <remarks></remarks>
        <EditorBrowsable(EditorBrowsableState.Always)>
        Public Sub ExecuteFill(ByVal [dataSet] As System.Data.DataSet,
        ByVal [from] As Integer, ByVal count As Integer, ByVal [srcTable] As String)
            Try
                WriteSqlLog()
                ' Paging is done by the adapter. For from 20 and count 10, rows before position 20
                ' are read and discarded, and the rows at zero-based positions 20 to 29 are kept.
                CreateDataAdapter().Fill(dataSet, [from], count, srcTable)
            Catch ex As PgException
                Throw
            Catch ex As Exception
                Throw HandleException(ex)
            End Try
        End Sub

        Private Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
            ' The adapter type comes from the factory. Command must be a
            ' System.Data.Common.DbCommand for the cast to succeed, and a failing cast reaches the
            ' caller through HandleException.
            Dim adapter As System.Data.Common.DbDataAdapter = CType(Activator.CreateInstance(ProviderFactory.GetDbDataAdapterType), System.Data.Common.DbDataAdapter)
            adapter.SelectCommand = CType(Command, System.Data.Common.DbCommand)
            Return adapter
        End Function

        ''' <summary>
        ''' SQL文を実行する。
        ''' </summary>
        ''' <returns>データリーダ</returns>
        ''' <remarks></remarks>
        <EditorBrowsable(EditorBrowsableState.Always)>
        Public Function ExecuteDataReader() As System.Data.IDataReader
            Try
                WriteSqlLog()
                ' The reader is returned open on the command's connection; closing it is left to
                ' the caller.
                Return Command.ExecuteReader()
            Catch ex As PgException
                Throw
            Catch ex As Exception
                Throw HandleException(ex)
            End Try
        End Function

        ''' <summary>
        ''' Runs a statement that returns no rows and returns the provider's count of affected rows,
        ''' after logging the SQL text.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Always)>
        Public Function ExecuteNonQuery() As Integer
            Try
                WriteSqlLog()
                Return Command.ExecuteNonQuery()
            Catch ex As PgException
                Throw
            Catch ex As Exception
                Throw HandleException(ex)
            End Try
        End Function

        ''' <summary>
        ''' SQL文を実行する。（戻り値にスカラー値を返す場合）
        ''' </summary>
        ''' <returns>戻り値</returns>
        ''' <remarks></remarks>
        <EditorBrowsable(EditorBrowsableState.Advanced)>
        Public Function ExecuteScalar() As Object
            Try
                WriteSqlLog()
                ' Returns the first column of the first row, or Nothing when the query yields no
                ' rows.
                Return Command.ExecuteScalar()
            Catch ex As PgException
                Throw
            Catch ex As Exception
                Throw HandleException(ex)
            End Try
        End Function

        ''' <summary>
        ''' Writes the SQL text at the level set by the SQL log level setting; nothing when unset.
        ''' </summary>
        Private Sub WriteSqlLog()
            ' The SQL is logged before it runs, so a failing statement still appears in the log.
            ' Levels other than Info and Debug write nothing, and only the command text is
            ' written, not parameter values.
            If sqlLogLevel = Log.LogLevel.Info Then
                WriteUserInfoLog("[SQL] " & Command.CommandText)
            ElseIf sqlLogLevel = Log.LogLevel.Debug Then
                WriteUserDebugLog("[SQL] " & Command.CommandText)
            End If
        End Sub

#End Region

#Region "メンバー変数"
        ''' <summary>
        ''' Holds one framework data type per command parameter, in the same order as
        ''' Command.Parameters; the parameter methods change both together.
        ''' </summary>
        Private pgDbTypeList As List(Of PgDbType) = New List(Of PgDbType)
#End Region


    End Class
End Namespace
