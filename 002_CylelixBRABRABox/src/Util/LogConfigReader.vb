' Fills the shared BRALogger.logConfigList dictionary with LogConfig entries keyed by
' configuration name. Initialize runs the steps in a fixed order. First it adds one entry built
' from AppSettings under APP_CONFIG_CONFIGURATION_NAME. Then it resolves a directory, either from
' BRALogger.LogConfigFilePath or from AppSettings, relative to the executing assembly's folder,
' and reads each top-level *.config file there as XML. Each file's name without its extension
' becomes its configuration name. Its appSettings add elements supply the key/value pairs passed
' to the LogConfig constructor in a fixed parameter order. A name already in the dictionary is
' never replaced, and non-BRAException failures are rethrown with a message code.
Imports System.IO
Imports System.Xml
Imports Cylelix.BRA.BRABox.Common

Namespace Util

    ''' <summary>
    ''' ログ設定ファイル読み込みクラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class LogConfigReader

#Region "コンストラクタ"

        ''' <summary>
        ''' シングルトンのため、デフォルトコンストラクタを隠蔽する
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub New()
            'シングルトンの為隠蔽
        End Sub
#End Region

#Region "メソッド"

        ''' <summary>
        ''' ログ設定読込み処理
        ''' </summary>
        ''' <remarks></remarks>
        Public Shared Sub Initialize()

            ''クライアントコードで設定された値を取り扱うために
            Util.LogConfigReader.ReadAppConfigFile()

            ' Returns Nothing when neither code nor AppSettings gives a path; then no XML file is
            ' read and only the AppSettings entry exists.
            Dim configFileDirectoryInfo As DirectoryInfo = Util.LogConfigReader.GetLogConfigPathValue(BRALogger.LogConfigFilePath)

            If configFileDirectoryInfo IsNot Nothing Then
                ' This call sits outside ReadXmlConfigFile's Try, so an exception from GetFiles
                ' (for example a directory that does not exist) reaches the caller of Initialize
                ' without a message code.
                Dim configFileFileInfoList As List(Of FileInfo) = Util.LogConfigReader.GetLogConfigFileFileInfoList(configFileDirectoryInfo)
                Util.LogConfigReader.ReadXmlConfigFile(configFileFileInfoList)
            End If

        End Sub

        ''' <summary>
        ''' 設定ファイル群からログ設定ファイルを取り出す
        ''' </summary>
        ''' <param name="configFileDirectoryInfo"></param>
        ''' <returns>設定ファイルへのファイルパス(*.config)</returns>
        ''' <remarks></remarks>
        Public Shared Function GetLogConfigFileFileInfoList(ByVal configFileDirectoryInfo As DirectoryInfo) As List(Of FileInfo)
            ' Only files directly inside the directory are listed; subdirectories are not
            ' searched.
            Return New List(Of FileInfo)(configFileDirectoryInfo.GetFiles("*.config", SearchOption.TopDirectoryOnly))
        End Function

        ''' <summary>
        ''' 動的に設定された初期ログ設定情報を読み込む
        ''' </summary>
        ''' <remarks></remarks>
        Public Shared Sub ReadAppConfigFile()

            'コードで登録した初期ログがすでに登録されておらず、ログ設定をAPPCONFIGでの設定を定義とする場合
            If Not BRALogger.logConfigList.ContainsKey(ConstValue.APP_CONFIG_CONFIGURATION_NAME) Then
                ' Each item comes from AppSettings, and an absent key arrives as Nothing. The
                ' argument order must stay identical to the XML branch in ReadXmlConfigFile,
                ' because both feed the same positional constructor.
                Dim cLog As New LogConfig(
                    ConstValue.APP_CONFIG_CONFIGURATION_NAME,
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_LEVEL),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_SEPARATE_FILE_NAME_KEY),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_SEPARATE_FILE_PATH),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_FILE_SIZE),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_BACKUP_FILE_COUNT),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_COCKTAIL_BASE_PATH),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_COMMON_DEBUG_INFO_FILE_NAME),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_COMMON_WARN_ERROR_FATAL_FILE_NAME),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_THROW_EXCEPTION),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_LEAVE_OPEN),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_BACKUP_MODE),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_ENCODING),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_QUOT_CHARACTER),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_NULL_TO_STRING),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_MESSAGE_CODE_DELIMITER),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_FLUSH_RATE),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_OUTPUT_FORMAT),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_FORMAT_SERVER_NAME),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_FORMAT_LOG_LEVEL),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_FORMAT_PROCESS_ID),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_FORMAT_THREAD_ID),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_FORMAT_USER_ID),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_FORMAT_SESSION_ID),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_FORMAT_IP_ADDRESS),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_FORMAT_CLASS_NAME),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_FORMAT_METHOD_NAME),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_FORMAT_CODE),
                    UtilFunction.GetEnvironmentVariable(ConstValue.CONFIGURATION_LOG_FORMAT_MESSAGE)
                )
                ' The ContainsKey guard keeps Add from throwing on a duplicate name, so a second
                ' Initialize call leaves the existing entry as it was.
                BRALogger.logConfigList.Add(ConstValue.APP_CONFIG_CONFIGURATION_NAME, cLog)
            End If

        End Sub

        ''' <summary>
        ''' LogConfigディレクトリで設定されたXmlファイルの読込
        ''' </summary>
        ''' <param name="configFileFileInfoList">設定ディレクトリに設定されているファイルのファイル情報リスト</param>
        ''' <remarks></remarks>
        Private Shared Sub ReadXmlConfigFile(ByVal configFileFileInfoList As List(Of FileInfo))
            ' One Try covers the whole loop. A failure in one file stops the remaining files,
            ' while entries already added from earlier files stay in the dictionary.
            Try
                'ファイル毎にLogConfigボディ作成 

                For Each logConfigFileFileInfo As FileInfo In configFileFileInfoList
                    ' 設定名称
                    Dim configurationName As String = Path.GetFileNameWithoutExtension(logConfigFileFileInfo.Name)
                    'ログ設定辞書に未登録の場合
                    If Not BRALogger.logConfigList.ContainsKey(configurationName) Then

                        'ログコンフィグファイル解析
                        'キー情報を取得
                        Dim logConfigParamList As Dictionary(Of String, String) =
                            Util.LogConfigReader.GetConfigValueList(logConfigFileFileInfo)

                        'ログ設定情報初期化
                        Dim cLog As New LogConfig(
                            configurationName,
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_LEVEL),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_SEPARATE_FILE_NAME_KEY),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_SEPARATE_FILE_PATH),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_FILE_SIZE),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_BACKUP_FILE_COUNT),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_COCKTAIL_BASE_PATH),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_COMMON_DEBUG_INFO_FILE_NAME),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_COMMON_WARN_ERROR_FATAL_FILE_NAME),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_THROW_EXCEPTION),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_LEAVE_OPEN),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_BACKUP_MODE),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_ENCODING),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_QUOT_CHARACTER),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_NULL_TO_STRING),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_MESSAGE_CODE_DELIMITER),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_FLUSH_RATE),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_OUTPUT_FORMAT),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_FORMAT_SERVER_NAME),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_FORMAT_LOG_LEVEL),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_FORMAT_PROCESS_ID),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_FORMAT_THREAD_ID),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_FORMAT_USER_ID),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_FORMAT_SESSION_ID),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_FORMAT_IP_ADDRESS),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_FORMAT_CLASS_NAME),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_FORMAT_METHOD_NAME),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_FORMAT_CODE),
                            Util.LogConfigReader.GetConfigValue(logConfigParamList, ConstValue.CONFIGURATION_LOG_FORMAT_MESSAGE)
                        )
                        ' Names already registered are skipped, so the first registration wins.
                        ' The quote character, null-to-string and message code delimiter come from
                        ' this file, like every other value.
                        BRALogger.logConfigList.Add(configurationName, cLog)
                    End If
                Next
            Catch ex As BRAException
                'ログ出力に関しては、ログ出力実行クラスに任せ、
                'エラーログ レベル：FATAL メッセージID：00005M を出力することとする。
                Throw
            Catch ex As Exception
                'ログ設定初期化エラーログを出力する。
                Throw ExceptionManager.GetException(EnumLogMessageCode.MessageCode00007E, ex)
            End Try

        End Sub

        ''' <summary>
        ''' "設定値リストからキー値取得"
        ''' </summary>
        ''' <param name="configFileFileInfo">設定ファイルのファイルインフォ</param>
        ''' <returns>設定値リスト</returns>
        ''' <remarks>設定ファイルの内容を元に、dictionaryを作成し、キーと値リストを作成する</remarks>
        Public Shared Function GetConfigValueList(ByVal configFileFileInfo As FileInfo) As Dictionary(Of String, String)

            ' Uses the default ordinal, case-sensitive comparer. So "LogLevel" and "loglevel" are
            ' different keys here, are not reported as duplicates, and are looked up separately by
            ' GetConfigValue.
            Dim configDict As New Dictionary(Of String, String)

            Try

                ' A missing or malformed file makes Load throw. The general catch below turns that
                ' into MessageCode00015E carrying the file's full path.
                Dim xmlDocmment = New XmlDocument()
                xmlDocmment.Load(configFileFileInfo.FullName)
                'XMLに記載されたログ設定項目群を取得
                Dim xmlElement = xmlDocmment.DocumentElement
                ' The XPath is absolute, so only add elements directly under a root configuration
                ' element and its appSettings child are read. A file with another root yields an
                ' empty dictionary, and every setting becomes Nothing.
                Dim logConfigList As XmlNodeList = xmlElement.SelectNodes("/configuration/appSettings/add")
                For Each logConfigNode As XmlNode In logConfigList

                    '設定値のキー
                    Dim configKey As XmlAttribute = logConfigNode.Attributes("key")
                    ' One add element without a key attribute rejects the whole file with
                    ' MessageCode00017E, naming the file and "key".
                    If configKey Is Nothing Then
                        '必須項目がない場合の処理
                        Throw ExceptionManager.GetException(EnumLogMessageCode.MessageCode00017E, New String() {configFileFileInfo.FullName, "key"}, Nothing)
                    End If
                    ' An empty key attribute is accepted and stored under the empty string.
                    Dim configKeyValue As String = configKey.Value

                    '重複キー検出
                    If configDict.ContainsKey(configKeyValue) Then
                        ' Duplicates are rejected only within one file (MessageCode00016E). The
                        ' same name in different files is handled by the first-wins rule in
                        ' ReadXmlConfigFile.
                        Throw ExceptionManager.GetException(EnumLogMessageCode.MessageCode00016E, New String() {configFileFileInfo.FullName, configKeyValue}, Nothing)
                    End If

                    '設定値
                    Dim configValue As XmlAttribute = logConfigNode.Attributes("value")
                    If configValue Is Nothing Then
                        '必須項目がない場合の処理
                        Throw ExceptionManager.GetException(EnumLogMessageCode.MessageCode00017E, New String() {configFileFileInfo.FullName, "value"}, Nothing)
                    End If
                    ' An empty value attribute is stored as "" rather than Nothing, so it reaches
                    ' LogConfig differently from an omitted key.
                    Dim configValueValue As String = configValue.Value
                    '辞書に設定
                    configDict.Add(configKeyValue, configValueValue)
                Next
                Return configDict
            Catch ex As BRAException
                'ログ出力に関しては、ログ出力実行クラスに任せ、
                'エラーログ レベル：FATAL メッセージID：00005M を出力することとする。
                'クライアントコード上でハンドリングされることもあるので、コード上上げた例外をスルーする。
                Throw
            Catch ex As Exception
                'ログ設定初期化エラーログを出力する。
                Throw ExceptionManager.GetException(EnumLogMessageCode.MessageCode00015E, New String() {configFileFileInfo.FullName}, ex)
            End Try

        End Function

        ''' <summary>
        ''' 取得した設定値をValueリストから特定値を取得する
        ''' </summary>
        ''' <param name="configValueList">設定値リスト</param>
        ''' <param name="configKey">キー</param>
        ''' <returns>設定ファイルの内容からキーを元にした値</returns>
        ''' <remarks></remarks>
        Public Shared Function GetConfigValue(ByVal configValueList As Dictionary(Of String, String), ByVal configKey As String) As String
            ' An absent key gives Nothing, matching what GetEnvironmentVariable returns for a
            ' missing AppSettings key. Both sources therefore hand LogConfig the same value for an
            ' unset item.
            If configValueList.ContainsKey(configKey) Then
                Return configValueList(configKey)
            Else
                Return Nothing
            End If
        End Function

        ''' <summary>
        ''' ログ設定ファイルの格納ディレクトリのパス
        ''' </summary>
        ''' <returns>DirectoryInfo・・ログ設定ファイルの格納ディレクトリのパスオブジェクト</returns>
        ''' <remarks></remarks>
        Private Shared Function GetLogConfigPathValue(ByVal codeLogConfigFilePath As String) As DirectoryInfo

            ' The same key serves the AppSettings lookup and the MessageCode00009E error text.
            Dim configurationKey As String = ConstValue.CONFIGURATION_LOG_CONFIG_FILE_PATH
            Dim configurationPath As String = Nothing

            ' A path set in code takes precedence even when it is an empty string.
            ' Path.Combine(dir, "") yields dir, so the assembly's own folder is searched.
            If codeLogConfigFilePath IsNot Nothing Then
                'コードでの設定の場合
                configurationPath = codeLogConfigFilePath
            Else
                'アプリケーション構成ファイルの設定の場合
                configurationPath = UtilFunction.GetEnvironmentVariable(configurationKey)
            End If

            Try
                ' A missing setting disables XML configuration rather than failing; Initialize
                ' then skips the directory scan.
                If configurationPath Is Nothing Then
                    '設定が無い場合、ログのディレクトリ設定が行われていないと判断し
                    'ファイルログ出力は行われない。
                    Return Nothing
                End If

                ' Location is that of the assembly containing this class, not necessarily the
                ' application's entry assembly.
                Dim fullExecutePath As String = System.Reflection.Assembly.GetExecutingAssembly().Location
                Dim directorPath As String = Path.GetDirectoryName(fullExecutePath)

                ' Path.Combine returns configurationPath unchanged when it is rooted. For example,
                ' a base folder "C:\app\bin" with "LogConfig" gives "C:\app\bin\LogConfig", but
                ' "D:\logs" stays "D:\logs". Existence is not checked here; invalid path
                ' characters raise MessageCode00009E with the key and the path.
                Return New DirectoryInfo(Path.Combine(directorPath, configurationPath))

            Catch ex As Exception
                'エラーが発生した場合、例外の内容を添付して、設定ファイルのチェックを促す
                Throw ExceptionManager.GetException(EnumLogMessageCode.MessageCode00009E, New String() {configurationKey, configurationPath}, ex)
            End Try
        End Function

#End Region

    End Class
End Namespace
