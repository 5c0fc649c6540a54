' Appends log lines to files and rotates them by size under two schemes. Writers are serialised
' in-process by SyncLock on the shared streamTable and across processes by a named Mutex whose
' name comes from the file's normalised full path. streamTable maps that name to a writer kept
' open under LeaveOpen (plus the current slot number for Swap), so later writes reuse the stream.
' Every write removes the entry and re-adds it only if the writer stays open. Rename moves the
' full file to the next free ".N" and deletes the generation that falls out of range, while Swap
' cycles through ".0" to ".count" and truncates the slot it moves to. Shutdown closes and drops
' every cached stream.
Imports System
Imports System.IO
Imports System.Collections.Generic
Imports System.Threading
Imports Cylelix.BRA.BRABox.Common
Namespace Util

    ''' <summary>
    ''' ログファイル書き込みクラス
    ''' </summary>
    ''' <remarks></remarks>
    Friend Class LogWriter

#Region "フィールド"

        ''' <summary>
        ''' ストリームテーブル規定変数
        ''' </summary>
        Friend Shared streamTable As Dictionary(Of String, LogStreamInfo) = New Dictionary(Of String, LogStreamInfo)()

#End Region

#Region "メソッド"

        ''' <summary>
        ''' ログファイルストリームを閉じて、Shutdown処理
        ''' </summary>
        ''' <param name="logConfig"></param>
        ''' <remarks></remarks>
        Friend Shared Sub Shutdown(logConfig As LogConfig)
            ' Keys are copied first because removing entries while enumerating Keys throws
            ' InvalidOperationException.
            Dim mutexNameList As New List(Of String)

            '外部から参照されている場合を考慮してロックする
            SyncLock LogWriter.streamTable
                '一度にコレクションから削除するとエラーになってしまう事がある為、一度キーを配列に集約する
                For Each key As String In LogWriter.streamTable.Keys
                    mutexNameList.Add(key)
                Next

                Try
                    For i As Integer = 0 To mutexNameList.Count - 1
                        Dim mutexName As String = mutexNameList(i)
                        ' Keys are the names built by CreateMutexName, so this waits for any
                        ' thread or process currently writing the same file before closing it.
                        Dim mutex As New Mutex(False, mutexName)
                        mutex.WaitOne()
                        Try
                            If Not (LogWriter.streamTable(mutexName).LogStream Is Nothing) Then
                                LogWriter.streamTable(mutexName).LogStream.Close()
                            End If
                            LogWriter.streamTable(mutexName).LogStream = Nothing
                            LogWriter.streamTable.Remove(mutexName)
                        Catch ex As Exception
                            ' Rethrowing leaves the loop after Finally releases this mutex, so
                            ' keys not yet reached keep their open streams and table entries.
                            Throw

                        Finally
                            mutex.ReleaseMutex()
                            mutex.Dispose()
                        End Try
                    Next
                Catch ex As Exception
                    ' When LogThrowExceptionValue is False the failure is dropped and Shutdown
                    ' returns normally.
                    If logConfig.LogThrowExceptionValue Then
                        Throw ExceptionManager.GetException(EnumLogMessageCode.MessageCode00001M, Nothing, ex)
                    End If
                End Try
            End SyncLock

        End Sub

        ''' <summary>
        ''' ログファイルにログを書き込む
        ''' </summary>
        ''' <param name="logMessage">書き込むログメッセージ</param>
        ''' <param name="logConfig">ログ設定情報</param>
        ''' <param name="logFileFullName">ログファイルの絶対パス</param>
        ''' <remarks></remarks>
        Friend Sub Write(ByVal logMessage As String, ByVal logConfig As LogConfig, ByVal logFileFullName As String)
            '複数スレッドでの並行動作を考慮しログファイルへの書き込み時に排他制御を行う
            '外部から参照されている場合を考慮してロックする
            SyncLock LogWriter.streamTable
                ' A mode value other than Rename or Swap falls to Case Else: nothing is written
                ' and nothing is raised.
                Select Case logConfig.LogBackupModeValue
                    Case EnumLogBackupMode.Rename
                        RenameLogWrite(logMessage, logConfig, logFileFullName)
                    Case EnumLogBackupMode.Swap
                        SwapLogWrite(logMessage, logConfig, logFileFullName)
                    Case Else
                        '処理をしない
                End Select
            End SyncLock

        End Sub

        ''' <summary>
        ''' "スワップ"バックアッップでの書き込みを行う
        ''' </summary>
        ''' <param name="logMessage">書き込むログメッセージ</param>
        ''' <param name="logConfig">ログコンフィグファイル</param>
        ''' <param name="logFileName">ログファイル名</param>
        ''' <remarks></remarks>
        Friend Shared Sub SwapLogWrite(ByVal logMessage As String, _
                                ByVal logConfig As LogConfig, _
                                ByVal logFileName As String)
            Dim writer As StreamWriter = Nothing
            Dim rollingFileName As String = Nothing
            ' Slot number of the numbered file being written, stored in streamTable so a kept-open
            ' writer knows which slot comes next.
            Dim rollingNumber As Long = 0

            Try
                ''スワップのロジック (参考：log4net)
                ''１．・rollingFileNameをバックアップ数ファイルの一番古いファイルに設定する。
                ''　　a)書き込むファイル（rollingFileName)が存在している場合
                ''        ・ファイルサイズが設定最大サイズより小さい場合
                ''            ・WriterNothingに設定
                ''        ・ファイルサイズが設定最大サイズより大きい場合
                ''            ・ローリングインデックスを1増やす
                ''                ・ローリングナンバーが設定バックアップ数より
                ''                　大きい場合、0に設定し、それ以外の場合は＋1にする
                ''　　　　　・ローリングファイルのフルパスを作成する。
                ''　　　　　・ライターをNothingに設定する。
                ''　　b)書き込むファイル（rollingFileName)が存在していない場合
                ''        ・ライターをNothingに設定する.
                ''

                'ミューテックス名を生成
                Dim mutexName As String = UtilFunction.CreateMutexName(logFileName)
                'ミューテックスオブジェクトを生成
                Dim logFile As New Threading.Mutex(False, mutexName)
                '排他制御開始
                logFile.WaitOne()

                ' The inner Try ensures Finally always updates streamTable and releases the mutex,
                ' whether or not writing succeeded.
                Try
                    ' An entry exists only if the previous write to this file ran with LeaveOpen
                    ' set.
                    If LogWriter.streamTable.ContainsKey(mutexName) Then

                        '２．・rollingFileNameが開かれていた場合は、以下を実行する
                        writer = LogWriter.streamTable(mutexName).LogStream
                        rollingNumber = LogWriter.streamTable(mutexName).SwapRollingNumber

                        'ファイルサイズが指定のサイズより大きい場合は次のファイルに切り替える
                        Dim fileSize As Long = writer.BaseStream.Length

                        ' The size is measured before this line is written, so a file can exceed
                        ' the limit by one line. For example, with a limit of 1000 and a length of
                        ' 1000 the writer moves to the next slot first.
                        If fileSize >= logConfig.LogFileSizeValue Then
                            'ファイルの切り替えを行う
                            writer.Close()
                            writer = Nothing
                            ' The slot number advances until it reaches the backup count and then
                            ' wraps to 0. With a count of 3 the slots used are 0, 1, 2, 3, 0…,
                            ' that is count + 1 files.
                            rollingNumber = If(logConfig.LogBackupFileCountValue > rollingNumber, rollingNumber + 1, 0)
                            ' The writer opens with append False, so the earlier contents of the
                            ' slot being reused are discarded.
                            rollingFileName = logFileName + "." + rollingNumber.ToString()

                            'ローリングファイル名でライター生成(上書き)
                            writer = New StreamWriter(rollingFileName, False, logConfig.LogEncodingValue)
                        End If

                    Else
                        '３．・OpenしていないファイルをWrite(区画されていないwrite)を行う場合
                        'バックアップ数のインデックスに対して古いインデックスのファイルから
                        'ローリングネームを試みる

                        'ローリングネームに失敗した場合は、日付で判断し、最も古いファイルを選択する
                        'ローリングファイルの作成判定
                        Dim oldDate As DateTime = DateTime.MaxValue
                        ' Becomes True once a slot with room (or no file yet) is found; otherwise
                        ' the oldest full slot is used.
                        Dim retVal As Boolean = False
                        ' Scans base.0 through base.count inclusive and stops at the first slot
                        ' that is missing or below the size limit.
                        For checkNumber As Integer = 0 To logConfig.LogBackupFileCountValue
                            Dim checkFileName As String = logFileName + "." + checkNumber.ToString()
                            Dim rollingFileInfo As New FileInfo(checkFileName)

                            ' This amounts to "the file does not exist, or it is smaller than the
                            ' limit"; such a slot is appended to.
                            If (rollingFileInfo.Exists AndAlso
                                 rollingFileInfo.Length < logConfig.LogFileSizeValue) OrElse
                                Not rollingFileInfo.Exists Then
                                '存在しているローリングファイルのサイズが最大でない場合
                                '書き込みファイルの決定
                                rollingFileName = checkFileName
                                rollingNumber = checkNumber
                                retVal = True
                                Exit For
                            Else
                                '一番古い日付を持つファイルを選択
                                If oldDate.Ticks > rollingFileInfo.LastWriteTime.Ticks Then
                                    oldDate = rollingFileInfo.LastWriteTime
                                    rollingFileName = checkFileName
                                    rollingNumber = checkNumber
                                End If
                            End If

                        Next

                        ' If every slot is full, the oldest one is truncated (append False);
                        ' otherwise the chosen slot is appended to.
                        If Not retVal Then
                            'ファイルサイズが全て上限だった場合は最も古いファイルに上書きする
                            writer = New StreamWriter(rollingFileName, False, logConfig.LogEncodingValue)
                        Else
                            writer = New StreamWriter(rollingFileName, True, logConfig.LogEncodingValue)
                        End If
                    End If
                    Try
                        ''３．・writerにメッセージを書き込む
                        writer.WriteLine(logMessage)
                        ' Flushing after each line puts it in the file even when the writer stays
                        ' open in streamTable.
                        writer.Flush()
                    Catch
                        Throw
                    End Try

                Catch
                    Throw

                Finally
                    '４．・streamTableから存在しない場合は、開かれていないので、Close処理を行わない
                    If LogWriter.streamTable.ContainsKey(mutexName) Then
                        ' The entry is always dropped and rebuilt below, so after a slot switch
                        ' the table holds the new writer and rolling number.
                        LogWriter.streamTable.Remove(mutexName)
                    End If

                    ''       ・LeaveOpen時対応
                    If logConfig.LogLeaveOpenValue Then
                        'ファイルを開いたままにする場合
                        ''　　　　・・streamTableに存在している場合、AppendをTrue
                        ''        　存在していない場合、AppendをFalse(一旦存在しているTableを除去）
                        ''　　　　・・streamTableにライターがある場合Add

                        If Not writer Is Nothing Then
                            '常に追加
                            LogWriter.streamTable.Add(mutexName, New LogStreamInfo(writer, rollingNumber))
                        End If
                    ElseIf Not logConfig.LogLeaveOpenValue Then
                        'ファイルを開いたままにしない場合
                        ''　　　　・常にAppendをTrue
                        If Not writer Is Nothing Then
                            'ファイルを閉じる
                            writer.Close()
                            ' Without LeaveOpen no entry remains, so the next call scans the
                            ' numbered files again from ".0".
                            writer = Nothing
                        End If
                    End If
                    '排他制御終了
                    logFile.ReleaseMutex()
                    ' The mutex is released only after streamTable has been updated, so another
                    ' process sees the file settled.
                    logFile.Dispose()
                End Try

            Catch ex As Exception
                ' When LogThrowExceptionValue is False the error is dropped and the log line is
                ' lost.
                If logConfig.LogThrowExceptionValue Then
                    Throw ExceptionManager.GetException(EnumLogMessageCode.MessageCode00001M, Nothing, ex)
                End If
            End Try

        End Sub

        ''' <summary>
        ''' "ローリング"バックアッップでの書き込みを行う
        ''' </summary>
        ''' <param name="logMessage">書き込むログメッセージ</param>
        ''' <param name="logConfig">ログコンフィグファイル</param>
        ''' <param name="logFileName">ログファイル名</param>
        ''' <remarks></remarks>
        Friend Shared Sub RenameLogWrite(ByVal logMessage As String, _
                                     ByVal logConfig As LogConfig, _
                                     ByVal logFileName As String)
            Dim writer As StreamWriter = Nothing
            Dim rollingFileName As String

            Try
                ''ローリングのロジック
                ''１．・ログファイルが存在しているか確認する。

                'ミューテックス名を生成
                Dim mutexName As String = UtilFunction.CreateMutexName(logFileName)
                'ミューテックスオブジェクトを生成
                Dim logFile As New Threading.Mutex(False, mutexName)
                '排他制御開始
                logFile.WaitOne()

                Try
                    ''1-1.存在しているばあい
                    ''　1.1.開かれていない場合　OPENを行う
                    ''　1.2.開かれている場合　継続する
                    ''1-2.存在していない場合　OPENを行う
                    ''

                    If Not LogWriter.streamTable.ContainsKey(mutexName) Then
                        ' Opens the base file in append mode, creating it if absent. In this
                        ' scheme the unnumbered file is always the active one.
                        writer = New StreamWriter(logFileName, True, logConfig.LogEncodingValue)
                    Else
                        ' Reuses the writer kept open by a previous LeaveOpen call.
                        writer = LogWriter.streamTable(mutexName).LogStream
                    End If

                    ''２．・ログサイズが指定より大きい場合にローリングの処理を行う。
                    Dim fileSize As Long = writer.BaseStream.Length

                    ' With a backup count of 0 or less the full file is simply deleted and
                    ' restarted. Otherwise it is moved to a numbered name before a fresh base file
                    ' is opened.
                    If fileSize >= logConfig.LogFileSizeValue Then
                        writer.Close()
                        writer = Nothing

                        'ログローリング
                        If logConfig.LogBackupFileCountValue <= 0 Then
                            ''１バックアップの場合

                            File.Delete(logFileName)
                            'ファイルサイズが超えている場合、ファイルを削除し
                            '戻る機能を行う。

                        Else
                            ''２バックアップ以上の場合

                            'ファイルサイズが超えていた場合に、
                            'ローリングを行う

                            Dim rollingFileCount As Long = GetRollingFileNameNo(logFileName)
                            ' For example, with app.log.1 to app.log.3 present the number is 4, so
                            ' the full file becomes app.log.4.
                            rollingFileName = logFileName + "." + rollingFileCount.ToString()

                            '既存のログファイルをローリングファイル名に変換
                            File.Move(logFileName, rollingFileName)

                            '　　　　　　　ｂ）ローリングファイルのフルパスの生成に利用するインデックス番号(rName)から
                            '            ローリングファイル数(バックアップ世代数）分古いインデックス
                            '            (rName - バックアップ世代数)が存在しているときはそれを削除する。ついでに、1未満の数字となる場合、それ以前は存在しないので削除を行わない。
                            Dim deleteRollingFileNo As Long = GetDeleteRollingFileNameNo(rollingFileCount, logConfig.LogBackupFileCountValue)

                            ' With a count of 3, renaming to .4 deletes .1 and keeps .2 to .4.
                            ' Renaming to .3 gives 0, so nothing is deleted. Only that single
                            ' number is removed each time.
                            If deleteRollingFileNo >= 1 Then
                                Dim rollingDeletFileName = logFileName + "." + deleteRollingFileNo.ToString()
                                If File.Exists(rollingDeletFileName) Then
                                    File.Delete(rollingDeletFileName)
                                End If
                            End If

                        End If
                        ' 次のログファイルを生成
                        writer = New StreamWriter(logFileName, True, logConfig.LogEncodingValue)
                    End If
                    Try
                        ''２．・writerにメッセージを書き込む
                        writer.WriteLine(logMessage)
                        ' Flushing after each line puts it in the file even when the writer is
                        ' kept open.
                        writer.Flush()
                    Catch
                        Throw
                    End Try

                Catch
                    Throw

                Finally
                    ''・LeaveOpen時対応
                    '存在している場合外したのちに入れなおし、存在していない場合存在もしていない
                    '物とみなす
                    If LogWriter.streamTable.ContainsKey(mutexName) Then
                        LogWriter.streamTable.Remove(mutexName)
                    End If

                    ' Rename stores -1 as the rolling number because it recomputes the next number
                    ' from the directory on each rotation.
                    If logConfig.LogLeaveOpenValue Then
                        'ファイルを開いたままにする場合
                        ''　　　　・・streamTableに存在している場合、AppendをTrue
                        ''        　存在していない場合、AppendをFalse(一旦存在しているTableを除去）
                        ''　　　　・・streamTableにライターがある場合Add

                        If Not writer Is Nothing Then
                            '常に追加
                            LogWriter.streamTable.Add(mutexName, New LogStreamInfo(writer, -1))
                        End If
                    ElseIf Not logConfig.LogLeaveOpenValue Then
                        'ファイルを開いたままにしない場合
                        ''　　　　・常にAppendをTrue
                        If Not writer Is Nothing Then
                            'ファイルを閉じる
                            writer.Close()
                            ' Without LeaveOpen every write reopens the base file in append mode.
                            writer = Nothing
                        End If
                    End If
                    '排他制御終了
                    logFile.ReleaseMutex()
                    ' The mutex is released only after streamTable has been updated.
                    logFile.Dispose()
                End Try

            Catch ex As Exception
                If logConfig.LogThrowExceptionValue Then
                    ' When LogThrowExceptionValue is False the error is dropped and the log line
                    ' is lost.
                    Throw ExceptionManager.GetException(EnumLogMessageCode.MessageCode00001M, Nothing, ex)
                End If
            End Try

        End Sub

        ''' <summary>
        ''' ローリングに利用するファイル名（特定の数値）を生成する。
        ''' </summary>
        ''' <param name="logFilePath">対象のログファイル名</param>
        ''' <returns>ローリングに利用するファイル名(特定の数値)</returns>
        ''' <remarks></remarks>
        Private Shared Function GetRollingFileNameNo(ByVal logFilePath As String) As Long
            Dim retVal As Long = 0
            Dim logFileName As String = System.IO.Path.GetFileName(logFilePath)
            Dim logFileNameLength As Integer = logFileName.Length
            Dim logFileDirPath As String = System.IO.Path.GetDirectoryName(logFilePath)

            'ログファイルの親ディレクトリ配下を検索して最大の数値を取得する

            Dim fileList As String() = System.IO.Directory.GetFiles(logFileDirPath, logFileName + "??*")

            ' The wildcard name + "??*" needs at least two more characters. So "app.log.1"
            ' matches, and "app.log.bak" also matches but is skipped when parsing fails.
            For i As Integer = 0 To fileList.Length - 1
                Try

                    ' Only the file name part is compared, because GetFiles returns full paths.
                    Dim normalizedFile As String = System.IO.Path.GetFileName(fileList(i))

                    ' 1 Check that the file starts with the filenamePattern
                    If normalizedFile.StartsWith(logFileName) AndAlso (normalizedFile.Length - logFileNameLength) > 1 AndAlso normalizedFile.Substring(logFileNameLength, 1) = "." Then
                        ' 2 Check that the rest of the string can be parsed into an Integer
                        Dim numPart As String = normalizedFile.Substring(logFileNameLength + 1, normalizedFile.Length - logFileNameLength - 1)
                        Dim num As Long

                        Try
                            ' Long.Parse accepts surrounding whitespace and a sign. A suffix such
                            ' as "-2" parses but never exceeds the starting value 0, so it is
                            ' ignored.
                            num = Long.Parse(numPart)
                        Catch
                            ' not an error... the file is just not a numbered log file
                            Continue For
                        End Try
                        ' 3 Record the highest lognumber we've seen
                        If num > retVal Then
                            retVal = num
                        End If
                    End If
                Catch
                    'For文の中での例外対策（ない場合はどんどんとばしてよい）
                End Try
            Next

            Try
                ' With no numbered files the result is 1. With .1 and .7 present it is 8: gaps are
                ' never refilled.
                Return retVal + 1
            Catch
                Throw
            End Try
        End Function

        ''' <summary>
        ''' ローリングファイル数オーバーに伴い古いファイル名根幹となる数値を生成する
        ''' </summary>
        ''' <param name="rollingFileNameNo"></param>
        ''' <param name="logBackupFileCount"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Shared Function GetDeleteRollingFileNameNo(rollingFileNameNo As Long, logBackupFileCount As Integer) As Long

            ' For example, new number 8 with a count of 3 gives 5, the generation that falls out
            ' of the kept range.
            Return rollingFileNameNo - logBackupFileCount

        End Function

#End Region

    End Class
End Namespace
