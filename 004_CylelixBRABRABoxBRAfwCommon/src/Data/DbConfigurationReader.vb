' Reads per-connection database settings through Util.GetEnvironmentVariable and turns them into
' the values PgDbBase needs to build a connection: provider type, connection string, connector
' assembly folder and name, and the two connector class names. Each key-specific getter passes the
' connect key through Util.CorrectDbConnectKey. Unless the result equals
' NPG_DB_BASE_DEFAULT_CONNECTION_KEY, the getter appends "_" and the key to the base setting name,
' so one process can hold settings for several databases side by side. Most lookups go through
' GetValue_NullBlackCheck_ThrowError, which rejects a missing setting with EP0900 and an empty one
' with EP0901. The connection string and the assembly folder are read directly and are only
' checked for a missing value.
Namespace Data
    Public Class DbConfigurationReader

        ''' <summary>
        ''' DBタイプキーから、DBプロバイダタイプを取得します。
        ''' </summary>
        ''' <param name="systemInfoIn">内部パラメータ</param>
        ''' <param name="dbConnectKey">[in]DB接続キー</param>
        ''' <returns>DBに応じたPgDbProviderType値</returns>
        ''' <exception cref=PgException>システムエラー</exception>
        ''' <remarks></remarks>
        Public Shared Function GetDbTypeConfiguration(ByVal systemInfoIn As SystemInfoIn,
            ByVal dbConnectKey As String) As PgDbProviderType

            Const METHOD_NAME As String = NameOf(GetDbTypeConfiguration)

            ' The corrected key, not the caller's raw value, decides both the default-key test and
            ' the suffix. For example, a key SUB reads the setting named by
            ' CONFIGURATION_DB_TYPE_DEFAULT_KEY followed by "_SUB", while the default key reads
            ' the bare setting name.
            dbConnectKey = Util.CorrectDbConnectKey(dbConnectKey)
            Dim prefix As String
            If dbConnectKey <> ConstValue.NPG_DB_BASE_DEFAULT_CONNECTION_KEY Then
                prefix = ConstValue.CONFIGURATION_DB_TYPE_DEFAULT_KEY & "_" & dbConnectKey
            Else
                ' 既定値の場合も許容する
                prefix = ConstValue.CONFIGURATION_DB_TYPE_DEFAULT_KEY
            End If

            ' An absent setting fails with EP0900 and an empty one with EP0901 before any parsing,
            ' so the implementation below never receives an empty or missing value.
            Dim dbTypeValue As String = GetValue_NullBlackCheck_ThrowError(systemInfoIn, METHOD_NAME, prefix)
            Return GetDbTypeConfigurationImplement(systemInfoIn, METHOD_NAME, dbTypeValue)
        End Function

        ''' <summary>
        ''' DBタイプキーと値から、DBプロバイダタイプを取得します。
        ''' </summary>
        ''' <param name="systemInfoIn">内部パラメータ</param>
        ''' <param name="logMethodName">システムログ出力用の入力元メソッド名</param>
        ''' <param name="dbTypeValue">[in]DBタイプキーの値</param>
        ''' <returns>DBに応じたPgDbProviderType値</returns>
        ''' <exception cref=PgException>システムエラー</exception>
        ''' <remarks></remarks>
        Private Shared Function GetDbTypeConfigurationImplement(ByVal systemInfoIn As SystemInfoIn,
            ByVal logMethodName As String,
            ByVal dbTypeValue As String
            ) As PgDbProviderType

            ' Matching is done on the lower-cased value, so Oracle_ODP or SQLSERVER are accepted.
            ' The value is not trimmed, so surrounding spaces make an otherwise valid name fall
            ' through.
            Dim lower As String = dbTypeValue.ToLower
            If lower = "hirdb" Then
                Return PgDbProviderType.HiRDB
            ElseIf lower = "oracle_odp" Then
                Return PgDbProviderType.Oracle_Odp
            ElseIf lower = "sqlserver" Then
                Return PgDbProviderType.SQLServer
            ElseIf lower = "custom" Then
                Return PgDbProviderType.Custom
            End If

            ' Any unrecognised text ends here with EP0901, which reports the base setting name
            ' rather than the key-suffixed one, together with the rejected value.
            Throw Util.CreatePgSystemExceptionWithLog(systemInfoIn, logMethodName,
                                                      "EP0901", ConstValue.CONFIGURATION_DB_TYPE_DEFAULT_KEY, dbTypeValue)
        End Function

        ''' <summary>
        ''' DB接続文字列を取得します。
        ''' </summary>
        ''' <param name="systemInfoIn">内部パラメータ</param>
        ''' <param name="dbConnectKey">[in]DB接続キー</param>
        ''' <returns>DB接続文字列</returns>
        ''' <exception cref=PgException>システムエラー</exception>
        ''' <remarks></remarks>
        Friend Shared Function GetDbConnectionStringConfiguration(ByVal systemInfoIn As SystemInfoIn,
            ByVal dbConnectKey As String) As String

            Const METHOD_NAME As String = NameOf(GetDbConnectionStringConfiguration)
            dbConnectKey = Util.CorrectDbConnectKey(dbConnectKey)

            Dim prefix As String
            If dbConnectKey <> ConstValue.NPG_DB_BASE_DEFAULT_CONNECTION_KEY Then
                prefix = ConstValue.CONFIGURATION_DB_CONNECTIONSTRING_DEFAULT_KEY & "_" & dbConnectKey
            Else
                prefix = ConstValue.CONFIGURATION_DB_CONNECTIONSTRING_DEFAULT_KEY
            End If

            ' Only a missing value is rejected here, with EP0900 naming the full setting name. An
            ' empty connection string is returned as it is, unlike the values read through
            ' GetValue_NullBlackCheck_ThrowError.
            Dim connectionstring As String = Util.GetEnvironmentVariable(prefix)
            If connectionstring Is Nothing Then
                Throw Util.CreatePgSystemExceptionWithLog(systemInfoIn, METHOD_NAME,
                                                          "EP0900", prefix)
            End If
            Return connectionstring
        End Function

        ''' <summary>
        ''' DBコネクタがロードされるフォルダ名（フルパス）を取得します。
        ''' </summary>
        ''' <returns>DBコネクタがロードされるフォルダ名（フルパス）</returns>
        ''' 
        ''' <exception cref=PgException>システムエラー</exception>
        ''' <param name="systemInfoIn">内部パラメータ</param>
        ''' <param name="logMethodName">システムログ出力用の入力元メソッド名</param>
        Friend Shared Function GetConnectorAssemblyPathConfiguration(ByVal systemInfoIn As SystemInfoIn, ByVal logMethodName As String) As String

            Const METHOD_NAME As String = NameOf(GetConnectorAssemblyPathConfiguration)
            ' One folder setting serves every connect key, so it carries no key suffix. A present
            ' value is turned into a full directory path by
            ' LogConfigurationReader.ChangeToFullDirectoryPath, which receives the caller's method
            ' name for its own logging.
            Dim prefix As String = ConstValue.CONFIGURATION_CONNECTOR_ASSEMBLY_PATH
            Dim connectorPath As String = Util.GetEnvironmentVariable(prefix)
            If connectorPath Is Nothing Then
                Throw Util.CreatePgSystemExceptionWithLog(systemInfoIn, METHOD_NAME, "EP0900", prefix)
            End If

            Return BRABox.BRAfw.Common.Log.LogConfigurationReader.ChangeToFullDirectoryPath(logMethodName, connectorPath, prefix)
        End Function
        ''' <summary>
        ''' DBコネクタライブラリのアセンブリ名を取得します。
        ''' </summary>
        ''' <returns>Assembly Name</returns>
        ''' 
        ''' <exception cref=PgException>システムエラー</exception>
        ''' <param name="systemInfoIn">内部パラメータ</param>
        ''' <param name="dbConnectKey">[in]DB接続キー</param>
        ''' 
        Friend Shared Function GetConnectorAssemblyNameConfiguration(ByVal systemInfoIn As SystemInfoIn, ByVal dbConnectKey As String) As String

            Const METHOD_NAME As String = NameOf(GetConnectorAssemblyNameConfiguration)
            ' The assembly name and the two class names below follow the same suffix rule as the
            ' DB type. The default key reads the bare setting; any other key reads the setting
            ' name plus "_" and the key.
            Dim prefix As String = ConstValue.CONFIGURATION_CONNECTOR_ASSEMBLY_NAME
            dbConnectKey = Util.CorrectDbConnectKey(dbConnectKey)
            If dbConnectKey <> ConstValue.NPG_DB_BASE_DEFAULT_CONNECTION_KEY Then
                prefix &= "_" & dbConnectKey
            End If

            Return GetValue_NullBlackCheck_ThrowError(systemInfoIn, METHOD_NAME, prefix)
        End Function
        ''' <summary>
        ''' DB接続プロバイダークラス名を取得します，
        ''' </summary>
        ''' <returns>DB接続プロバイダークラス名</returns>
        ''' 
        ''' <exception cref=PgException>システムエラー</exception>
        ''' <param name="systemInfoIn">内部パラメータ</param>
        ''' <param name="dbConnectKey">[in]DB接続キー</param>
        ''' 
        Friend Shared Function GetConnectorProviderFactoryClassPathConfiguration(ByVal systemInfoIn As SystemInfoIn, ByVal dbConnectKey As String) As String

            Const METHOD_NAME As String = NameOf(GetConnectorProviderFactoryClassPathConfiguration)
            Dim prefix As String = ConstValue.CONFIGURATION_CONNECTOR_PROVIDER_FACTORY_CLASS_PATH
            dbConnectKey = Util.CorrectDbConnectKey(dbConnectKey)
            If dbConnectKey <> ConstValue.NPG_DB_BASE_DEFAULT_CONNECTION_KEY Then
                prefix &= "_" & dbConnectKey
            End If

            Return GetValue_NullBlackCheck_ThrowError(systemInfoIn, METHOD_NAME, prefix)
        End Function
        ''' <summary>
        ''' DB接続元を取得します
        ''' </summary>
        ''' <returns>接続元</returns>
        ''' 
        ''' <exception cref=PgException>システムエラー</exception>
        ''' <param name="systemInfoIn">内部パラメータ</param>
        ''' <param name="dbConnectKey">[in]DB接続キー</param>
        Friend Shared Function GetConnectorConnectorClassPathConfiguration(ByVal systemInfoIn As SystemInfoIn, ByVal dbConnectKey As String) As String

            Const METHOD_NAME As String = NameOf(GetConnectorConnectorClassPathConfiguration)
            Dim prefix As String = ConstValue.CONFIGURATION_CONNECTOR_CONNECTOR_CLASS_PATH

            dbConnectKey = Util.CorrectDbConnectKey(dbConnectKey)
            If dbConnectKey <> ConstValue.NPG_DB_BASE_DEFAULT_CONNECTION_KEY Then
                prefix &= "_" & dbConnectKey
            End If

            Return GetValue_NullBlackCheck_ThrowError(systemInfoIn, METHOD_NAME, prefix)
        End Function
        ''' <summary>
        ''' Shared lookup for settings that must have a non-empty value. A missing setting raises
        ''' EP0900 with the key; an empty one raises EP0901 with the key and an empty value.
        ''' Exceptions carry the caller's method name, so the log names the public getter rather
        ''' than this helper.
        ''' </summary>
        Private Shared Function GetValue_NullBlackCheck_ThrowError(ByVal systemInfoIn As SystemInfoIn, ByVal logMethodName As String, ByVal configurationKey As String) As String
            Dim value As String = Util.GetEnvironmentVariable(configurationKey)
            If value Is Nothing Then
                Throw Util.CreatePgSystemExceptionWithLog(systemInfoIn, logMethodName, "EP0900", configurationKey)
            End If

            If value = String.Empty Then
                Throw Util.CreatePgSystemExceptionWithLog(systemInfoIn, logMethodName, "EP0901", configurationKey, String.Empty)
            End If
            Return value
        End Function

    End Class
End Namespace
