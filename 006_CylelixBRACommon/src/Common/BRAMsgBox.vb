' Shows a message dialog described entirely by a message catalog entry. The entry's category
' letter chooses the icon. The first three of its additional items give the button-set code, the
' default-button code and the caption. The message text comes from GetMessage, with or without
' args. The user's DialogResult is returned, and the shared DefaultMessageBoxOptions, when it has
' a value, is applied to every call.
Imports Cylelix.BRA.BRABox.Common
Imports Cylelix.BRA.BRABox.Manage
Imports System.Windows.Forms
Imports System.Text

Namespace Common
''' <summary>
''' メッセージボックス表示クラス
''' </summary>
Public Class BRAMsgBox

    ''' <summary>全てのメソッドに共有する既定オプションの設定プロパティ</summary>
    Public Shared Property DefaultMessageBoxOptions() As System.Nullable(Of System.Windows.Forms.MessageBoxOptions)

    ''' <summary>
    ''' メッセージID、メッセージカテゴリーに該当するメッセージボックスを表示します。
    ''' メッセージ引数がある場合、引数付のメッセージ文を表示します。
    ''' </summary>
    ''' <param name="owner">メッセージボックスが表示されるコントロール</param>
    ''' <param name="msgId">メッセージID</param>
    ''' <param name="args">メッセージの引数</param>
    Public Shared Function Show(ByVal owner As IWin32Window, _
                            ByVal msgId As String, _
                            ByVal ParamArray args As String()) As System.Windows.Forms.DialogResult

        ' DialogResult.None is returned only if no dialog result is assigned. The catalog failures
        ' caught below end the process instead of returning.
        Dim key As DialogResult = DialogResult.None
        Try
            Dim msgInfo As BRAMessageInfo = BRAMessage.GetInstance().GetMessageInfo(msgId)

            ' At least three additional items are required, because indexes 0 to 2 are read. A
            ' shorter array raises IndexOutOfRangeException, which is not among the exceptions
            ' caught below.
            Dim msgItems() As String = msgInfo.GetAdditionalItems()

            'アイコン表示
            Dim msgicon As MessageBoxIcon = Nothing
            'カテゴリー
            Select Case msgInfo.Category.ToUpper()
                ' The category is upper-cased first, so "w" also maps to Warning. Any unknown
                ' letter maps to no icon.
                Case BRACommonConst.MSGKBN_I
                    msgicon = MessageBoxIcon.Information
                Case BRACommonConst.MSGKBN_W
                    msgicon = MessageBoxIcon.Warning
                Case BRACommonConst.MSGKBN_E
                    msgicon = MessageBoxIcon.Error
                Case BRACommonConst.MSGKBN_Q
                    msgicon = MessageBoxIcon.Question
                Case Else
                    msgicon = MessageBoxIcon.None
            End Select

            'ボタン表示
            Dim msgbutton As MessageBoxButtons = Nothing
            ' The codes are compared as strings, since 1.ToString() is "1". For example, "4"
            ' selects YesNoCancel, and any value outside "1" to "6" falls back to OK.
            Select Case msgItems(0)
                Case 1.ToString()
                    msgbutton = MessageBoxButtons.OK
                Case 2.ToString()
                    msgbutton = MessageBoxButtons.OKCancel
                Case 3.ToString()
                    msgbutton = MessageBoxButtons.YesNo
                Case 4.ToString()
                    msgbutton = MessageBoxButtons.YesNoCancel
                Case 5.ToString()
                    msgbutton = MessageBoxButtons.RetryCancel
                Case 6.ToString()
                    msgbutton = MessageBoxButtons.AbortRetryIgnore
                Case Else
                    msgbutton = MessageBoxButtons.OK
            End Select

            'Defaultボタン
            Dim msgdefaultbutton As MessageBoxDefaultButton = Nothing
            ' For example, "2" makes the second button the default. Anything other than "1", "2"
            ' or "3" falls back to Button1.
            Select Case msgItems(1)
                Case 1.ToString()
                    msgdefaultbutton = MessageBoxDefaultButton.Button1
                Case 2.ToString()
                    msgdefaultbutton = MessageBoxDefaultButton.Button2
                Case 3.ToString()
                    msgdefaultbutton = MessageBoxDefaultButton.Button3
                Case Else
                    msgdefaultbutton = MessageBoxDefaultButton.Button1
            End Select

            Dim msgdetail As String = String.Empty
            Dim msgsb As New System.Text.StringBuilder()
            ' With ParamArray, calling Show without extra arguments passes an empty array, not
            ' Nothing, so the argument form is used. Only an explicit Nothing reaches the
            ' argument-less form.
            If args IsNot Nothing Then
                msgdetail = msgInfo.GetMessage(args)
            Else
                msgdetail = msgInfo.GetMessage()
            End If
            msgsb.Append(msgdetail)
            Dim caption As String = msgItems(2)
            ' When DefaultMessageBoxOptions is unset, the overload without options is used. When
            ' it is set, its value is passed to every dialog.
            If Not DefaultMessageBoxOptions.HasValue Then
                key = System.Windows.Forms.MessageBox.Show(owner, msgsb.ToString(), caption, msgbutton, msgicon, msgdefaultbutton)
            Else
                key = System.Windows.Forms.MessageBox.Show(owner, msgsb.ToString(), caption, _
                                                       msgbutton, msgicon, msgdefaultbutton, DefaultMessageBoxOptions.Value)
            End If
        Catch ex As Cylelix.BRA.BRABox.Common.BRAInitializerException
            ' The error dialog is shown with the same owner, and the process then ends with code
            ' 0.
            System.Windows.Forms.MessageBox.Show(owner, ex.Message, BRACommonConst.MSGTITLE, _
                                                System.Windows.Forms.MessageBoxButtons.OK, _
                                                System.Windows.Forms.MessageBoxIcon.Error)
            System.Environment.Exit(0)
        Catch ex As Cylelix.BRA.BRABox.Common.BRAIllegalArgumentException
            System.Windows.Forms.MessageBox.Show(owner, ex.Message, BRACommonConst.MSGTITLE, _
                               System.Windows.Forms.MessageBoxButtons.OK, _
                               System.Windows.Forms.MessageBoxIcon.Error)
            System.Environment.Exit(0)
        End Try
        Return key
    End Function

End Class
End Namespace
