' Turns a caught exception into a message box and decides whether the application keeps running;
' openErrorLog shows the warning and error log file. Application errors only show their message.
' System errors and any other exception also close the database connection through
' Common.DBConnection and then call Application.Exit, in that order, so the connection is released
' before the message loop ends.
Imports Cylelix.BRA.Common.Common

Namespace Player
Public Class BRAExceptionHandler

    Public Shared Sub Execute(owner As IWin32Window, ex As Exception)

        ' *****************************************************************************************
        ' 関数名: Execute()
        ' 機能  : 例外スロー時に発生する処理
        ' 機能説明 :   例外スロー時に発生する処理。
        '              想定外の例外が発生した場合は、メッセージを表示し、アプリケーションを終了する。
        ' 
        ' 引数: owner  オーナー
        '       ex     例外
        ' 戻り値: 
        '       
        Dim strMethodNm = System.Reflection.MethodBase.GetCurrentMethod().Name

        ' The test matches the exact runtime type, so a subclass of BRAApplicationException or
        ' BRASystemException does not match here and falls through to the unexpected-error branch.
        If ex.GetType() Is GetType(BRAApplicationException) Then

            ' アプリケーションエラーの場合
            Dim balex = TryCast(ex, BRAApplicationException)
            If Not balex Is Nothing Then

                '// エラーメッセージを出す
                BRAMsgBox.Show(owner, balex.MessageID, balex.GetMessageArgs)
            End If

        ElseIf ex.GetType() Is GetType(BRASystemException) Then
            ' システムエラーの場合
            Dim bsex As BRASystemException = TryCast(ex, BRASystemException)
            '// エラーメッセージを出す
            If Not bsex Is Nothing Then
                BRAMsgBox.Show(owner, bsex.MessageID, bsex.GetMessageArgs)

                ' DB接続クローズ
                Common.DBConnection.CloseDB()

                ' アプリケーションの終了
                Application.[Exit]()
            End If
        Else

            ' 予期せぬエラー
            BRAMsgBox.Show(owner, "ZZM499E")

            ' DB接続クローズ
            Common.DBConnection.CloseDB()

            ' アプリケーションの終了
            Application.[Exit]()

        End If

    End Sub

    ''' <summary>
    ''' Opens one level above the common documents folder, then
    ''' BlueReturnA\LOG\TjrWarnErrorFatalLog.csv, the error log BRALogger.AddLogConfig is given.
    ''' GetFullPath resolves the "..".
    ''' </summary>
    Public Shared Sub openErrorLog()

        Dim result As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonDocuments)
        result = System.IO.Path.Combine(result, "..")
        result = System.IO.Path.Combine(result, "BlueReturnA")
        result = System.IO.Path.Combine(result, "LOG")
        result = System.IO.Path.Combine(result, "TjrWarnErrorFatalLog.csv")

        result = System.IO.Path.GetFullPath(result)

        ' Notepad is tried first, with the path in quotes so spaces survive. If it cannot be
        ' started (Win32Exception), the second attempt opens the file through its shell
        ' association. If both fail, nothing is reported; other exception types propagate to the
        ' caller.
        Try
            Using proc = System.Diagnostics.Process.Start("notepad.exe", """" & result & """")
            End Using
            Exit Sub
        Catch ex As System.ComponentModel.Win32Exception
        End Try

        Try
            Using proc = System.Diagnostics.Process.Start("""" & result & """")
            End Using
            Exit Sub
        Catch ex As System.ComponentModel.Win32Exception
        End Try

    End Sub

End Class
End Namespace
