Imports Cylelix.BRA.BRABox.BRAfw.Common.Message
Imports System.IO

''' <summary>
''' Pgフレームワークの内部処理・共通処理用ユーティリティクラス。
''' </summary>
''' <remarks></remarks>
Public Class Util
    Inherits PgFrameworkBaseV2
#Region " 設定ファイルスーパークラス "

    ''' <summary>
    ''' 設定ファイルを読み込む
    ''' </summary>
    ''' <param name="EnvironmentValiableKey">使用するキーを指定</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Shared Function GetEnvironmentVariable(ByVal EnvironmentValiableKey As String) As String
        ' Despite its name, this reads the appSettings section of the application configuration,
        ' not OS environment variables. A missing key yields Nothing rather than an exception.
        Return System.Configuration.ConfigurationManager.AppSettings.Item(EnvironmentValiableKey)
    End Function

#End Region

    ''' <summary>
    ''' The shared CreatePgSystemExceptionWithLog builds a temporary Util this way so that
    ''' WriteLogImplement can use the stored SystemInfoIn.
    ''' </summary>
    Public Sub New(ByVal systemInfoIn As SystemInfoIn)
        MyBase.systemInfoIn = systemInfoIn
    End Sub

#Region "内部処理用ユーティリティメソッド"

    ''' <summary>
    ''' NULLかどうかをチェックする
    ''' </summary>
    ''' <param name="systemInfoIn"></param>
    ''' <param name="logMethodName"></param>
    ''' <param name="argValue"></param>
    ''' <param name="argName"></param>
    ''' <remarks></remarks>
    Friend Shared Sub ArgNullCheck(ByVal systemInfoIn As SystemInfoIn, _
                                   ByVal logMethodName As String, _
                                   ByVal argValue As Object, _
                                   ByVal argName As String)
        ' The factory only builds the exception, and the Throw here raises it. The unlogged
        ' variant is chosen when there is no SystemInfoIn, because the logging path needs one.
        If argValue Is Nothing Then
            If systemInfoIn Is Nothing Then
                Throw CreatePgSystemException("EP0700", New String() {argName})
            Else
                Throw CreatePgSystemExceptionWithLog(systemInfoIn, _
                                         logMethodName, _
                                         "EP0700", _
                                         New String() {argName})
            End If
        End If
    End Sub

    ''' <summary>
    ''' システムインフォの必須チェック
    ''' </summary>
    ''' <param name="systemInfoIn"></param>
    ''' <remarks></remarks>
    Friend Shared Sub SystemInfoInNullCheck(ByVal systemInfoIn As SystemInfoIn)
        ' No SystemInfoIn exists to log with here, so the unlogged factory is always used. The
        ' message embeds the fixed name "systemInfoIn".
        If systemInfoIn Is Nothing Then
            Throw CreatePgSystemException("EP0701", New String() {"systemInfoIn"})
        End If
    End Sub

    ''' <summary>
    ''' Same flow as ArgNullCheck, except that it reports EP0701 (the code SystemInfoInNullCheck
    ''' uses) instead of EP0700.
    ''' </summary>
    Friend Shared Sub ObjectNullCheck(ByVal systemInfoIn As SystemInfoIn, _
                    ByVal logMethodName As String, _
                    ByVal objectValue As Object, _
                    ByVal objectName As String)
        If objectValue Is Nothing Then
            If systemInfoIn Is Nothing Then
                Throw CreatePgSystemException("EP0701", New String() {objectName})
            Else
                Throw CreatePgSystemExceptionWithLog(systemInfoIn, logMethodName, "EP0701", New String() {objectName})
            End If
        End If
    End Sub

    ''' <summary>
    ''' SingleItemTypeのチェックを行う。
    ''' </summary>
    ''' <param name="type"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function IsSingleItemType(ByVal type As System.Type) As Boolean
        ' A type of Nothing fails at type.Name with a NullReferenceException, so callers must pass
        ' a real type.
        Dim isResult As Boolean

        ' Any Nullable type returns here and never reaches the Select below. Nullable(Of Char),
        ' Nullable(Of SByte) and the unsigned nullables are not in this list, so they give False
        ' even though their plain types give True.
        If type.Name = "Nullable`1" Then
            If type Is GetType(System.Nullable(Of DateTime)) _
            OrElse type Is GetType(System.Nullable(Of Decimal)) _
            OrElse type Is GetType(System.Nullable(Of Double)) _
            OrElse type Is GetType(System.Nullable(Of Short)) _
            OrElse type Is GetType(System.Nullable(Of Integer)) _
            OrElse type Is GetType(System.Nullable(Of Long)) _
            OrElse type Is GetType(System.Nullable(Of Single)) _
            OrElse type Is GetType(System.Nullable(Of TimeSpan)) _
            OrElse type Is GetType(System.Nullable(Of Boolean)) _
            OrElse type Is GetType(System.Nullable(Of Byte)) Then
                Return True
            Else
                Return False
            End If
        End If

        ' Matching is by exact full name, so subclasses and enums never match. For example, an
        ' enum type's FullName is its own name and falls through to False. Byte[] is the only
        ' array type in the list.
        Select Case type.FullName
            Case "System.Boolean", "System.Byte", "System.Byte[]", "System.Char", "System.DateTime", _
                "System.Decimal", "System.Double", "System.Int16", "System.Int32", "System.Int64", _
                "System.SByte", "System.Single", "System.String", "System.TimeSpan", "System.UInt16", _
                "System.UInt32", "System.UInt64", "Cylelix.BRA.BRABox.BRAfw.Common.BooleanW", "Cylelix.BRA.BRABox.BRAfw.Common.ByteW", "Cylelix.BRA.BRABox.BRAfw.Common.DateTimeW", _
                "Cylelix.BRA.BRABox.BRAfw.Common.DecimalW", "Cylelix.BRA.BRABox.BRAfw.Common.DoubleW", "Cylelix.BRA.BRABox.BRAfw.Common.Int16W", "Cylelix.BRA.BRABox.BRAfw.Common.Int32W", "Cylelix.BRA.BRABox.BRAfw.Common.Int64W", _
                "Cylelix.BRA.BRABox.BRAfw.Common.SingleW", "Cylelix.BRA.BRABox.BRAfw.Common.TimeSpanW"
                isResult = True
            Case Else
                isResult = False
        End Select

        Return isResult
    End Function

    ''' <summary>
    ''' IParam型のチェックを行う。
    ''' </summary>
    ''' <param name="type"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function IsIParamType(ByVal type As System.Type) As Boolean

        ' Only the type itself and its immediate BaseType are compared. A class two inheritance
        ' levels below IParam gives False, unlike IsExceptionType, which walks the whole chain.
        If type.BaseType Is GetType(IParam) _
        OrElse type Is GetType(IParam) Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Exception型のチェックを行う。
    ''' </summary>
    ''' <param name="type"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function IsExceptionType(ByVal type As System.Type) As Boolean

        ' The method recurses up BaseType until it meets Exception or reaches a type with no
        ' BaseType (Object or an interface). For example, ArgumentNullException goes to
        ' ArgumentException, then SystemException, then Exception, giving True.
        If type Is GetType(System.Exception) Then
            Return True
        ElseIf type.BaseType Is Nothing Then
            Return False
        Else
            Return IsExceptionType(type.BaseType)
        End If

    End Function

    ''' <summary>
    ''' PgException型のチェックを行う。
    ''' </summary>
    ''' <param name="type"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function IsPgExceptionType(ByVal type As System.Type) As Boolean

        ' Same recursive walk as IsExceptionType, so a type any number of levels below PgException
        ' gives True.
        If type Is GetType(PgException) Then
            Return True
        ElseIf type.BaseType Is Nothing Then
            Return False
        Else
            Return IsPgExceptionType(type.BaseType)
        End If

    End Function

    ''' <summary>
    ''' Array型のチェックを行う。
    ''' </summary>
    ''' <param name="type"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function IsArrayType(ByVal type As System.Type) As Boolean

        ' Every array type has System.Array as its direct BaseType, so Integer(), String() and
        ' Integer(,) all give True, as does Array itself.
        If type.BaseType Is GetType(System.Array) _
        OrElse type Is GetType(System.Array) Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' DataSet型のチェックを行う。
    ''' </summary>
    ''' <param name="type"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function IsDataSetType(ByVal type As System.Type) As Boolean

        ' One level only: a typed DataSet that derives directly from DataSet gives True, but a
        ' class derived from that typed DataSet gives False.
        If type.BaseType Is GetType(System.Data.DataSet) _
        OrElse type Is GetType(System.Data.DataSet) Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' ArrayList型のチェックを行う。
    ''' </summary>
    ''' <param name="type"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function IsArrayListType(ByVal type As System.Type) As Boolean

        ' Same one-level rule as IsDataSetType; a subclass of a subclass of ArrayList gives False.
        If type.BaseType Is GetType(System.Collections.ArrayList) _
        OrElse type Is GetType(System.Collections.ArrayList) Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' バイト配列型のチェックを行う。
    ''' </summary>
    ''' <param name="type"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function IsByteArray(ByVal type As System.Type) As Boolean

        ' The check matches exactly one full name, so Byte(,) (FullName "System.Byte[,]") and the
        ' jagged Byte()() ("System.Byte[][]") give False.
        If type.FullName = "System.Byte[]" Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' DB接続キーの補正を行う。
    ''' </summary>
    ''' <param name="dbConnectKey"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function CorrectDbConnectKey(ByVal dbConnectKey As String) As String

        ' VB string equality treats Nothing as "", so both Nothing and "" take the default key. A
        ' whitespace key such as " " is returned unchanged.
        If dbConnectKey = "" Then
            dbConnectKey = ConstValue.NPG_DB_BASE_DEFAULT_CONNECTION_KEY
        End If

        Return dbConnectKey
    End Function
#End Region

#Region "共通処理用ユーティリティメソッド"

    ''' <summary>
    ''' ユーザーアプリケーション層用PgSystemExceptionを作成する。
    ''' </summary>
    ''' <param name="errorCode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 新規作成(2011.02.04)
    ''' </history>
    Friend Shared Function CreatePgSystemExceptionWithLog(ByVal systemInfoIn As SystemInfoIn, _
                                                 ByVal logMethodName As String, _
                                                 ByVal errorCode As String) As PgSystemException

        ' The cast types the Nothing as String(), so the argument matches the embeddingStrings
        ' parameter of the five-parameter overload exactly.
        Return CreatePgSystemExceptionWithLog(systemInfoIn, _
                                         logMethodName, _
                                         errorCode, _
                                         CType(Nothing, String()), _
                                         Nothing)

    End Function

    ''' <summary>
    ''' ユーザーアプリケーション層用PgSystemExceptionを作成する。
    ''' </summary>
    ''' <param name="errorCode"></param>
    ''' <param name="innerException">原因例外</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 新規作成(2011.02.04)
    ''' </history>
    Friend Shared Function CreatePgSystemExceptionWithLog(ByVal systemInfoIn As SystemInfoIn, _
                                                 ByVal logMethodName As String, _
                                                 ByVal errorCode As String, _
                                                 ByVal innerException As Exception) As PgSystemException

        ' Forwards with no embedding strings. The message text therefore comes from the code
        ' alone, with nothing substituted into it.
        Return CreatePgSystemExceptionWithLog(systemInfoIn, _
                                         logMethodName, _
                                         errorCode, _
                                         Nothing, _
                                         innerException)

    End Function

    ''' <summary>
    ''' ユーザーアプリケーション層用PgSystemExceptionを作成する。
    ''' </summary>
    ''' <param name="errorCode"></param>
    ''' <param name="embeddingStrings">メッセージ埋め込み文字列配列</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 新規作成(2011.02.04)
    ''' </history>
    Friend Shared Function CreatePgSystemExceptionWithLog(ByVal systemInfoIn As SystemInfoIn, _
                                                 ByVal logMethodName As String, _
                                                 ByVal errorCode As String, _
                                                 ByVal ParamArray embeddingStrings As String()) As PgSystemException

        ' A ParamArray with no extra arguments arrives as an empty array, not Nothing, before it
        ' is forwarded.
        Return CreatePgSystemExceptionWithLog(systemInfoIn, _
                                         logMethodName, _
                                         errorCode, _
                                         embeddingStrings, _
                                         Nothing)

    End Function

    ''' <summary>
    ''' ユーザーアプリケーション層用PgSystemExceptionを作成する。
    ''' </summary>
    ''' <param name="errorCode"></param>
    ''' <param name="embeddingStrings">メッセージ埋め込み文字列配列</param>
    ''' <param name="innerException">原因例外</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 新規作成(2011.02.04)
    ''' </history>
    Friend Shared Function CreatePgSystemExceptionWithLog(ByVal systemInfoIn As SystemInfoIn, _
                                                 ByVal logMethodName As String, _
                                                 ByVal errorCode As String, _
                                                 ByVal embeddingStrings As String(), _
                                                 ByVal innerException As Exception) As PgSystemException

        ' Debug stays as the level unless GetMessageByMessageCode sets logLevel; messageText
        ' likewise stays Nothing unless that call fills it.
        Dim messageText As String = Nothing
        Dim logLevel As Log.LogLevel = Log.LogLevel.Debug

        MessageManager.GetMessageByMessageCode(errorCode, messageText, logLevel, embeddingStrings)

        ' Any exception from building the Util or writing the log is discarded, so a logging
        ' failure never replaces the error being reported.
        Try
            Dim pgFrameworkUtil As New Util(systemInfoIn)
            pgFrameworkUtil.WriteLogImplement(logMethodName, _
                                              String.Format("{0}:[base.{1}]{2}", errorCode, logMethodName, messageText), logLevel)
        Catch
        End Try

        ' The constructor is chosen by whether a cause was supplied, so InnerException is only set
        ' when there really is one.
        If innerException Is Nothing Then
            Return New PgSystemException(errorCode, messageText)
        Else
            Return New PgSystemException(errorCode, messageText, innerException)
        End If

    End Function

    ''' <summary>
    ''' ユーザーアプリケーション層用PgSystemExceptionを作成する。
    ''' </summary>
    ''' <param name="errorCode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 新規作成(2011.02.04)
    ''' </history>
    Friend Shared Function CreatePgSystemException(ByVal errorCode As String) As PgSystemException

        ' The same typed Nothing as in the logging overloads selects the three-parameter overload
        ' with no embedding strings and no cause.
        Return CreatePgSystemException(errorCode, _
                                       CType(Nothing, String()), _
                                       Nothing)

    End Function

    ''' <summary>
    ''' ユーザーアプリケーション層用PgSystemExceptionを作成する。
    ''' </summary>
    ''' <param name="errorCode"></param>
    ''' <param name="innerException">原因例外</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 新規作成(2011.02.04)
    ''' </history>
    Friend Shared Function CreatePgSystemException(ByVal errorCode As String, _
                                                   ByVal innerException As Exception) As PgSystemException

        ' Forwards with no embedding strings, so the cause is attached but the message text comes
        ' from the code alone.
        Return CreatePgSystemException(errorCode, _
                                       Nothing, _
                                       innerException)

    End Function

    ''' <summary>
    ''' ユーザーアプリケーション層用PgSystemExceptionを作成する。
    ''' </summary>
    ''' <param name="errorCode"></param>
    ''' <param name="embeddingStrings">メッセージ埋め込み文字列配列</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 新規作成(2011.02.04)
    ''' </history>
    Friend Shared Function CreatePgSystemException(ByVal errorCode As String, _
                                                   ByVal ParamArray embeddingStrings As String()) As PgSystemException

        ' Called by ArgNullCheck and the other null checks, with a single-element array holding
        ' the argument name.
        Return CreatePgSystemException(errorCode, _
                                       embeddingStrings, _
                                       Nothing)

    End Function

    ''' <summary>
    ''' ユーザーアプリケーション層用PgSystemExceptionを作成する。
    ''' </summary>
    ''' <param name="errorCode"></param>
    ''' <param name="embeddingString1">メッセージ埋め込み文字列1</param>
    ''' <param name="embeddingString2">メッセージ埋め込み文字列2</param>
    ''' <param name="innerException">原因例外</param>
    Friend Shared Function CreatePgSystemException(ByVal errorCode As String, _
                                                   ByVal embeddingString1 As String, _
                                                   ByVal embeddingString2 As String, _
                                                   ByVal innerException As Exception) As PgSystemException

        ' Both strings become array elements in order, even if either is Nothing. The first fills
        ' the first embedding position and the second fills the next.
        Return CreatePgSystemException(errorCode, _
                                       New String() {embeddingString1, embeddingString2}, _
                                       innerException)

    End Function

    ''' <summary>
    ''' ユーザーアプリケーション層用PgSystemExceptionを作成する。
    ''' </summary>
    ''' <param name="errorCode"></param>
    ''' <param name="embeddingStrings">メッセージ埋め込み文字列配列</param>
    ''' <param name="innerException">原因例外</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 新規作成(2011.02.04)
    ''' </history>
    Friend Shared Function CreatePgSystemException(ByVal errorCode As String, _
                                                   ByVal embeddingStrings As String(), _
                                                   ByVal innerException As Exception) As PgSystemException

        ' This mirrors the logging overload without the Util and log step, which is why the null
        ' checks can call it when no SystemInfoIn exists.
        Dim messageText As String = Nothing
        Dim logLevel As Log.LogLevel = Log.LogLevel.Debug

        ' The message is resolved before the exception is built, so the PgSystemException carries
        ' the already-substituted text.
        MessageManager.GetMessageByMessageCode(errorCode, messageText, logLevel, embeddingStrings)

        If innerException Is Nothing Then
            Return New PgSystemException(errorCode, messageText)
        Else
            Return New PgSystemException(errorCode, messageText, innerException)
        End If

    End Function

    ''' <summary>
    ''' Base64文字列をバイナリに変換する。
    ''' </summary>
    ''' <param name="base64">Base64文字列</param>
    ''' <returns>バイナリデータ</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 新規作成(2011.03.29)
    ''' </history>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Function Base64ToByteArray(ByVal base64 As String) As Byte()
        Try
            ' Invalid Base64 raises FormatException and Nothing raises ArgumentNullException.
            ' Either way, HandleException receives it and its result is what is thrown.
            Return Convert.FromBase64String(base64)
        Catch ex As Exception
            Throw HandleException(ex)
        End Try
    End Function

    ''' <summary>
    ''' バイナリをBase64文字列に変換する。
    ''' </summary>
    ''' <param name="byteArray">バイナリデータ</param>
    ''' <returns>Base64文字列</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 新規作成(2011.03.29)
    ''' </history>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Function ByteArrayToBase64(ByVal byteArray As Byte()) As String
        Try
            ' An empty array gives "", while Nothing raises ArgumentNullException, which goes
            ' through HandleException.
            Return Convert.ToBase64String(byteArray)
        Catch ex As Exception
            Throw HandleException(ex)
        End Try
    End Function

    ''' <summary>
    ''' Base64文字列をオブジェクトに変換する。
    ''' </summary>
    ''' <param name="base64">Base64文字列</param>
    ''' <returns>オブジェクト</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 新規作成(2011.03.29)
    ''' </history>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Function Base64ToObject(ByVal base64 As String) As Object
        Dim byteArray As Byte()
        Dim memoryStream As MemoryStream = Nothing

        Try
            ' Decoding happens before the stream exists, so a decode failure leaves memoryStream
            ' as Nothing when the Finally block runs.
            byteArray = Convert.FromBase64String(base64)

            memoryStream = New MemoryStream()
            ' Write leaves Position at the end of the data. Without the rewind that follows,
            ' Deserialize would start reading at the end and fail.
            memoryStream.Write(byteArray, 0, byteArray.Length)
            memoryStream.Flush()

            '開始位置に戻す
            memoryStream.Seek(0, SeekOrigin.Begin)

            Dim formatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter()
            ' The result is the object graph that ObjectToBase64 produced, rebuilt by the same
            ' BinaryFormatter format.
            Return formatter.Deserialize(memoryStream)
        Catch ex As Exception
            Throw HandleException(ex)
        Finally
            ' If decoding failed, memoryStream is still Nothing and Close raises
            ' NullReferenceException. The empty Catch discards it so that the exception from
            ' HandleException still propagates.
            Try
                memoryStream.Close()
            Catch
            End Try
        End Try
    End Function

    ''' <summary>
    ''' オブジェクトをBase64文字列に変換する。
    ''' </summary>
    ''' <param name="obj">オブジェクト</param>
    ''' <returns>Base64文字列</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 新規作成(2011.03.29)
    ''' </history>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Function ObjectToBase64(ByVal obj As Object) As String
        Dim memoryStream As MemoryStream = Nothing

        Try
            memoryStream = New MemoryStream()
            Dim formatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter()
            ' Serialize raises SerializationException for any object in the graph whose type is
            ' not marked Serializable, as the classes in this namespace are.
            formatter.Serialize(memoryStream, obj)
            ' ToArray copies the whole written buffer regardless of the current Position, so no
            ' rewind is needed here.
            Dim byteArray As Byte() = memoryStream.ToArray()

            Return Convert.ToBase64String(byteArray)
        Catch ex As Exception
            Throw HandleException(ex)
        Finally
            ' The Base64 result is already computed before this runs, so closing the stream does
            ' not affect the returned value.
            memoryStream.Close()
        End Try
    End Function

#End Region

#Region "Mutex名生成処理"
    ''' <summary>
    ''' A relative path is resolved against the current directory, backslashes become slashes and
    ''' the result is lower-cased. For example, "C:\Data\App.LOG" gives "c:/data/app.log", so
    ''' different spellings of the same file share a name. Named kernel objects reserve the
    ''' backslash for prefixes such as Global\.
    ''' </summary>
    Public Shared Function CreateMutexName(ByVal filePath As String) As String
        ' The null check is called without a SystemInfoIn, so a Nothing path raises EP0700 without
        ' writing a log.
        ArgNullCheck(Nothing, Nothing, filePath, "filePath")

        Dim fi As FileInfo = Nothing
        Try
            fi = New FileInfo(filePath)
            Dim result As String = fi.FullName.Replace("\", "/").ToLower()
            Return result
        Catch
            ' Errors from FileInfo, such as ArgumentException for an empty path, are rethrown
            ' unchanged rather than converted by HandleException.
            Throw
        Finally
            fi = Nothing
        End Try
    End Function
#End Region


End Class
