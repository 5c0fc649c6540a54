Namespace Common
    Public Class UserInfo
        ''' <summary>
        ''' ユーザID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property UserId As String

        ''' <summary>
        ''' SDFファイルパス
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property SdfFilePath As String

        ''' <summary>
        ''' 工事SDFファイルパス
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property KnSdfFilePath As String


        ''' <summary>
        ''' サーバIP
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property ServerIp As String

        ''' <summary>
        ''' ユーザディレクトリ
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property UserDirPath As String

        ''' <summary>
        ''' 工事ユーザディレクトリ
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property KnUserDirPath As String

        ''' <summary>
        ''' 会計書込SDFファイルパス
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property KkSdfFilePath As String

        ''' <summary>
        ''' 索引用SDFファイルパス
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property IdxSdfFilePath As String

        ''' <summary>
        ''' 工事索引用SDFファイルパス
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property KnIdxSdfFilePath As String

        ''' <summary>
        ''' 勘定科目表示範囲1（月～合計）
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property KhnjhViewArea1 As String

        ''' <summary>
        ''' 勘定科目表示範囲2
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property KhnjhViewArea2 As String

        ''' <summary>
        ''' プリンタ
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property Printer As System.Drawing.Printing.PrinterSettings

        ''' <summary>
        ''' Page余白(上)(BB10)
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property KssnPageMarginTop As Decimal

        ''' <summary>
        ''' Page余白(左)(BB10)
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property KssnPageMarginLeft As Decimal

        ''' <summary>
        ''' Page余白(上)(BB11)
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property SnkkPageMarginTop As Decimal

        ''' <summary>
        ''' Page余白(左)(BB11)
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property SnkkPageMarginLeft As Decimal
        ''' <summary>
        ''' Page余白(上)(BB40)
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property NCJPageMarginTopBB01 As Decimal

        ''' <summary>
        ''' Page余白(下)(BB40)
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property NCJPageMarginLeftBB01 As Decimal

        ''' <summary>
        ''' Page余白(上)(BC30)
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property NCJPageMarginTopBC01 As Decimal

        ''' <summary>
        ''' Page余白(下)(BC30)
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property NCJPageMarginLeftBC01 As Decimal

        ''' <summary>
        ''' UI帳票出力：該当年
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property PrintYear As String = Date.Now.Year.ToString()

        ''' <summary>
        ''' UI帳票出力：該当月
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property PrintMonth As String = Date.Now.Month.ToString()

        ''' <summary>
        ''' UI帳票出力：該当日
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property PrintDay As String = Date.Now.Day.ToString()

        ''' <summary>
        ''' UI帳票出力中「出力日付」
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property ChkPrintDate As Boolean = True

        ''' <summary>
        ''' UI帳票出力中「出力マイナンバー」
        ''' </summary>
        Public Shared Property PrintMyNumberItems As MyNumber.MyNumberItems = Nothing

        ''' <summary>
        ''' UI帳票出力中（本社主管）「出力マイナンバー」
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property ChkPrintMyNumber As Boolean = False

        ''' <summary>
        ''' 「「マイナンバーを***で表示」にチェックがされいるか
        ''' </summary>
        ''' <remarks></remarks>
        Private Shared _ChkPrintMyNumberAsMasked As Boolean = False

        ''' <summary>
        ''' UI帳票出力中（本社主管）「出力事業所名」
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property ChkPrintJgynusiMei As Boolean = True

        ''' <summary>
        ''' 「勘定科目番号」にチェックがされいるか
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property ChkPrintKainNo As Boolean = True

        ''' <summary>
        ''' 「勘定科目コード」にチェックがされいるか
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property ChkPrintKmkCd As Boolean = True

        ''' <summary>
        ''' 「相手勘定科目コード」にチェックがされいるか
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property ChkPrintAiteKmkCd As Boolean = False

        ''' <summary>
        ''' 「階層別残高」にチェックがされいるか
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property ChkKaiszndkNashi As Boolean = False

        ''' <summary>
        ''' 「階層別残高を集約して表示」にチェックがされいるか
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property ChkKaiszndkAri As Boolean = False

        ''' <summary>
        ''' 「預金通帳集積表」にチェックがされいるか
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property ChkYokinSuitocho As Boolean = False

        ''' <summary>
        ''' UI帳票出力の「全て選択」にチェックがされいるか
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property ChkSelectedAllPrint As Boolean = False

        ''' <summary>
        ''' マイナンバー管理中「マイナンバーを***で表示」
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property ChkShmiFrgn As Boolean = True

        ''' <summary>
        ''' 現年・過年度切り替え時、宥恕措置利用判定フラグ
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property InvoiceUseFlg As Boolean = True

        ''' <summary>
        ''' 現年・過年度切り替え時、e-Tax判定フラグ
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property EtaxCheckFlg As Boolean = True

    End Class
End Namespace
