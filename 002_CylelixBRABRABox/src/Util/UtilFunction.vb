' Supplies the shared helpers used by the log configuration and writer code. It reads AppSettings
' values, turning any failure into Nothing. It raises MessageCode00000M for missing arguments or a
' missing base directory. It builds a lower-case, forward-slash full path that serves as both the
' named-mutex name and the streamTable key. It also resolves relative file and directory names
' against a base directory.
Imports System.IO
Imports System.Configuration
Imports Cylelix.BRA.BRABox.Common


Namespace Util
    ''' <summary>
    ''' Every member shown is Shared, so LogConfigReader and LogWriter call them through the class
    ''' name without an instance.
    ''' </summary>
    Class UtilFunction
        Inherits BRALogger

#Region "メソッド"

        ''' <summary>
        ''' システム環境変数からの取得
        ''' </summary>
        ''' <param name="EnvironmentValiableKey">設定環境変数キー</param>
        ''' <returns>システム環境変数からの取得値</returns>
        ''' <remarks></remarks>
        Friend Shared Function GetEnvironmentVariable(ByVal EnvironmentValiableKey As String) As String

            Dim returnVal As String
            ' A missing key returns Nothing, and any exception (such as a malformed configuration
            ' file) also becomes Nothing. Callers therefore cannot tell a broken configuration
            ' from an unset key.
            Try
                'コードでログ設定が行われていない場合は
                '従来方式の設定ファイル(Web.config, App.config)から取得する
                returnVal = System.Configuration.ConfigurationManager.AppSettings(EnvironmentValiableKey)
            Catch ex As Exception
                '環境変数がない場合の処理
                returnVal = Nothing
            End Try

            Return returnVal

        End Function

        ''' <summary>
        ''' 引数NULLチェック
        ''' </summary>
        ''' <param name="argValue">Argument value.</param>
        ''' <param name="argName">Argument name.</param>
        ''' <exception cref="BRAException">引数がNothingの場合に呼び出し元へ通知.</exception>
        ''' <remarks></remarks>
        Friend Shared Sub ArgNullCheck(ByVal argValue As Object, ByVal argName As String)
            'check the argument value of null or not.
            If argValue Is Nothing Then
                ' The exception carries the argument name as its message parameter.
                Throw ExceptionManager.GetException(EnumLogMessageCode.MessageCode00000M, New String() {argName}, Nothing)
            End If
        End Sub

        ''' <summary>
        ''' ミューテックスに使用する名前の文字列を生成する。
        ''' </summary>
        ''' <param name="filePath">ログファイルのログファイルパス</param>
        ''' <returns>ミューテックスに利用する名前の文字列</returns>
        ''' <remarks></remarks>
        Public Shared Function CreateMutexName(ByVal filePath As String) As String

            ' Checked first so FileInfo is never built from Nothing, and the failure is reported
            ' with MessageCode00000M.
            UtilFunction.ArgNullCheck(filePath, NameOf(filePath))
            '念のため、日付が変わる境界のタイミングで確実にファイルが1つであることを担保するため
            'mutexを利用してファイルパスの日付部の文字列と行単位での排他制御をもとに処理を
            '実施する。

            'ミューテックスの非名前付の場合サイズ制限はないが
            '排他制御の対象が異なるスレッドの場合次の制限がかかる
            'Win7/XP/2000:260 文字以下
            'Window Server 2008以降:32767文字以下
            'とにかく一意であればミューテックス利用時の文字は問わない
            Try
                'filePathの絶対パスで NTFSファイルシステム前提：大文字小文字の区別なし）でキーを作成する。
                Dim fInfo As FileInfo = New FileInfo(filePath)
                ' FullName resolves a relative path against the current directory, so the same
                ' relative name can map to different mutexes if the working directory changes.
                Dim path As String = fInfo.FullName

                ' For example, "C:\Logs\App.log" becomes "c:/logs/app.log". Backslashes are
                ' replaced because they are reserved in kernel object names, and lower-casing lets
                ' differently cased spellings of one path share a single mutex and table entry.
                Return path.Replace("\", "/").ToLower()
            Catch
                ' Path errors from FileInfo, such as invalid characters, reach the caller without
                ' a message code.
                Throw

            Finally
                ' 本来なには依存ライブラリを利用する場合にはDispose処理を行うのが望ましい
                Dim fInfo As FileInfo = Nothing

            End Try

        End Function

        ''' <summary>
        ''' フルパスでのファイル名の生成
        ''' </summary>
        ''' <param name="filePath"></param>
        ''' <param name="cocktailBasePathValue"></param>
        ''' <param name="configurationKey"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Friend Shared Function ChangeToFullFilePath(ByVal filePath As String, ByVal cocktailBasePathValue As DirectoryInfo, ByVal configurationKey As String) As FileInfo

            ' A relative name cannot be resolved without a base, so MessageCode00000M names the
            ' missing parameter.
            If cocktailBasePathValue Is Nothing Then
                'フルパスを生成したい場合にはベースパスが指定されていないとエラー
                Throw ExceptionManager.GetException(EnumLogMessageCode.MessageCode00000M, New String() {NameOf(cocktailBasePathValue)}, Nothing)
            End If

            Try
                ' If filePath is rooted, Path.Combine ignores the base. For example, "D:\x.log"
                ' stays as it is, while "log\x.log" is placed under the base directory.
                Dim fullPath As String = Path.Combine(cocktailBasePathValue.FullName, filePath)

                Return New FileInfo(fullPath)
            Catch ex As Exception
                ' Invalid path text is reported as MessageCode00009E with the configuration key
                ' and the offending name.
                Throw ExceptionManager.GetException(EnumLogMessageCode.MessageCode00009E, New String() {configurationKey, filePath}, ex)
            End Try

        End Function

        ''' <summary>
        ''' フルパスでのディレクトリ名の生成
        ''' </summary>
        ''' <param name="directoryName"></param>
        ''' <param name="cocktailBasePathValue"></param>
        ''' <param name="configurationKey"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Friend Shared Function ChangeToFullDirectoryPath(ByVal directoryName As String, ByVal cocktailBasePathValue As DirectoryInfo, ByVal configurationKey As String) As DirectoryInfo

            If cocktailBasePathValue Is Nothing Then
                'フルパスを生成したい場合にはベースパスが指定されていないとエラー
                Throw ExceptionManager.GetException(EnumLogMessageCode.MessageCode00000M, New String() {NameOf(cocktailBasePathValue)}, Nothing)
            End If

            Try
                ' Combines in the same way as ChangeToFullFilePath; the directory's existence is
                ' not checked.
                Dim fullPath As String = Path.Combine(cocktailBasePathValue.FullName, directoryName)

                Return New DirectoryInfo(fullPath)
            Catch ex As Exception
                ' Reported as MessageCode00009E with the configuration key and the directory name.
                Throw ExceptionManager.GetException(EnumLogMessageCode.MessageCode00009E, New String() {configurationKey, directoryName}, ex)
            End Try

        End Function

#End Region

    End Class

End Namespace
