Imports System.IO
Imports System.Text

Namespace Log
    ''' <summary>
    ''' フレームワーク標準のロガー。ログレコードをレベルごとの共通ファイルへ追記し、
    ''' ファイルサイズを超えたら退避ファイル(名前.1 … 名前.N)へ回す。
    ''' </summary>
    Friend Class PgFileLogger
        Implements ILogger

        ''' <summary>
        ''' This lock is shared by every instance, so appends and rotations from all loggers in the
        ''' process never interleave.
        ''' </summary>
        Private Shared ReadOnly writeLock As New Object

        Private fileSize As Integer
        Private backupFileCount As Integer
        Private separateFilePath As String
        Private separateFileNameKey As String
        Private warnErrorFatalFileName As String
        Private debugInfoFileName As String
        Private traceFileName As String

        ''' <summary>
        ''' This only stores the values, so it must be called before LogCall. With fileSize left at
        ''' 0, every write to an existing file would trigger a rotation first.
        ''' </summary>
        Public Sub SetParameters(ByVal logfileSize As Integer, ByVal logBackupfileCount As Integer,
                                 ByVal logSeparateFilePath As String, ByVal logSeparateFileNameKey As String,
                                 ByVal logCommonWarnErrorFatalFileName As String, ByVal logCommonDebugInfoFileName As String,
                                 ByVal logCommonTraceFileName As String) Implements ILogger.SetParameters
            fileSize = logfileSize
            backupFileCount = logBackupfileCount
            separateFilePath = logSeparateFilePath
            separateFileNameKey = logSeparateFileNameKey
            warnErrorFatalFileName = logCommonWarnErrorFatalFileName
            debugInfoFileName = logCommonDebugInfoFileName
            traceFileName = logCommonTraceFileName
        End Sub

        ''' <summary>
        ''' WARN/ERROR/FATALはWarnErrorFatalファイル(未設定ならDebugInfoファイル)へ、その他はDebugInfoファイルへ書く。
        ''' トレースファイルが設定されていれば全レコードをそこにも書き、個別出力が設定されていれば
        ''' 個別出力先の「キーの値.log」にも書く。
        ''' </summary>
        Public Sub LogCall(ByVal message As String, ByVal systemInfoIn As SystemInfoIn, ByVal logLevel As LogLevel) Implements ILogger.LogCall
            ' The DebugInfo file is the default target. Warn, Error and Fatal switch to the
            ' WarnErrorFatal file only when that name is non-empty.
            Dim target As String = debugInfoFileName
            If (logLevel = LogLevel.Warn OrElse logLevel = LogLevel.Error OrElse logLevel = LogLevel.Fatal) _
                AndAlso Not String.IsNullOrEmpty(warnErrorFatalFileName) Then
                target = warnErrorFatalFileName
            End If
            ' One lock covers the level file, the trace file and the separate file, so one record
            ' reaches all of them before another thread writes.
            SyncLock writeLock
                Append(target, message)
                If Not String.IsNullOrEmpty(traceFileName) Then
                    Append(traceFileName, message)
                End If
                If separateFilePath IsNot Nothing AndAlso separateFileNameKey IsNot Nothing AndAlso systemInfoIn IsNot Nothing Then
                    ' The property is read by name through late binding. The key "IPAddress" reads
                    ' ClientIPAddress, and any other key names the property directly. An empty
                    ' value skips the separate file.
                    Dim keyValue As String = CStr(CallByName(systemInfoIn, If(separateFileNameKey = "IPAddress", "ClientIPAddress", separateFileNameKey), CallType.Get))
                    If Not String.IsNullOrEmpty(keyValue) Then
                        Append(Path.Combine(separateFilePath, keyValue & ".log"), message)
                    End If
                End If
            End SyncLock
        End Sub

        Private Sub Append(ByVal fileName As String, ByVal message As String)
            Dim record As String = message & vbCrLf
            Dim info As New FileInfo(fileName)
            ' Missing folders are created first, so the first write to a new path does not fail.
            If Not info.Directory.Exists Then
                info.Directory.Create()
            End If
            ' Rotation happens before the write when this record would push the file past
            ' fileSize. With fileSize 1048576, a file of 1048570 bytes and a 10-byte record, the
            ' file is rotated and the record starts a fresh file. A file that does not exist yet
            ' is never rotated, even if the record alone exceeds the limit.
            If info.Exists AndAlso info.Length + Encoding.UTF8.GetByteCount(record) > fileSize Then
                Rotate(fileName)
            End If
            ' AppendAllText creates the file again after Rotate has moved or deleted it.
            File.AppendAllText(fileName, record, Encoding.UTF8)
        End Sub

        ''' <summary>名前.(N-1)→名前.N … 名前→名前.1 と送り、退避件数0なら現ファイルを消す。</summary>
        Private Sub Rotate(ByVal fileName As String)
            If backupFileCount = 0 Then
                File.Delete(fileName)
                Return
            End If
            ' With backupFileCount 3, name.3 is deleted, name.2 moves to name.3, name.1 moves to
            ' name.2, and finally name moves to name.1.
            Dim oldest As String = fileName & "." & backupFileCount
            If File.Exists(oldest) Then
                File.Delete(oldest)
            End If
            ' The loop runs from the highest number down, so each move targets a name already
            ' freed. Missing numbers are skipped.
            For i As Integer = backupFileCount - 1 To 1 Step -1
                If File.Exists(fileName & "." & i) Then
                    File.Move(fileName & "." & i, fileName & "." & (i + 1))
                End If
            Next
            File.Move(fileName, fileName & ".1")
        End Sub

    End Class
End Namespace
