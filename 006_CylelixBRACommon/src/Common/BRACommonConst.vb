' Holds the fixed values the common code shares: message-category letters, dialog title and
' row-edit labels, account-master table, column, sort and filter text, regular expressions, and
' file, folder and registry paths. BRAMsgBox compares a message's upper-cased category with the
' four MSGKBN letters to pick an icon. BRALogger and BRAVerUpLogger use MSGTITLE as the title of
' the error dialog they show before ending the process. BRALogger also writes the LOGMETHODSTART
' and LOGMETHODEND text for its method-start and method-end markers. Most members are Const, so
' other code reads them by class name without creating an instance.
Namespace Common
''' <summary>
''' Several strings are fragments that only make sense once joined. For example, KNJKMK_FILTER1
''' &amp; "ab" &amp; KNJKMK_FILTER2 &amp; "ab" &amp; KNJKMK_FILTER3 gives "Kwd_kana_mei like 'ab*'
''' or Kwd_roman_mei like 'ab*'", a filter expression with * as the wildcard. KNJKMK_FILTER4 closes
''' one term and opens another kana condition, so more alternatives can be chained. ZEROC and NINEC
''' are the characters '0' and '9', which bound a digit range check.
''' </summary>
Public Class BRACommonConst
    ''' <summary>データベース接続文字列</summary>
    Public Const SQLCONNECTIONSTRING As String = "Data Source = "

    ''' <summary>メソッド処理開始</summary>
    Public Const LOGMETHODSTART As String = "メソッド処理開始"

    ''' <summary>メソッド処理終了</summary>
    Public Const LOGMETHODEND As String = "メソッド処理終了"

    '' メッセージカテゴリー
    ''' <summary> I:インフォメーション定数</summary>
    Public Const MSGKBN_I As String = "I"
    ''' <summary>W:警告定数</summary>
    Public Const MSGKBN_W As String = "W"
    ''' <summary>E:エラー定数</summary>
    Public Const MSGKBN_E As String = "E"
    ''' <summary>Q:クエスチョン定数</summary>
    Public Const MSGKBN_Q As String = "Q"

    ''' <summary>開き括弧</summary>
    Public Const KAKOL As String = "（"
    ''' <summary>閉じ括弧</summary>
    Public Const KAKOR As String = "）"
    ''' <summary>文字コード(0)</summary>
    Public Const ZEROC As Char = Microsoft.VisualBasic.ChrW(&H30)
    ''' <summary>文字コード(9)</summary>
    Public Const NINEC As Char = Microsoft.VisualBasic.ChrW(&H39)
    ''' <summary>スラッシュ</summary>
    Public Const SYASEN As String = "/"
    ''' <summary>カンマ</summary>
    Public Const KANKO As String = ","

    '' ダイアログタイトル
    ''' <summary>ダイアログタイトル</summary>
    Public Const MSGTITLE As String = "ブルーリターンＡ"

    '' タブ名称
    ''' <summary>行編集</summary>
    Public Const ROWEDIT As String = "行編集"
    ''' <summary>行削除</summary>
    Public Const ROWDEL As String = "行削除"
    ''' <summary>行コピー</summary>
    Public Const ROWCOPY As String = "行コピー"
    ''' <summary>行貼り付け</summary>
    Public Const ROWPASTE As String = "行貼り付け"
    ''' <summary>行挿入</summary>
    Public Const ROWINSERT As String = "行挿入"
    ''' <summary>行クリア</summary>
    Public Const ROWCLEAR As String = "行クリア"
    ''' <summary>閉じるの更新前状態</summary>
    Public Const ROWEDITCLOSE As String = "09/閉じる(Esc)"

    ''' <summary>コード区分（勘定科目）</summary>
    Public Const CODE_KBN_001 As String = "001"
    '' テーブル定数
    ''' <summary>勘定科目マスタ[Knjkmk]</summary>
    Public Const TABLENAME_KNJKMK As String = "Knjkmk"
    ''' <summary>カラム名[KmkCaption]</summary>
    Public Const TABLECOLUMN_KMKCAPTION As String = "KmkCaption"
    ''' <summary>カラム名[KnjKmkRecord]</summary>
    Public Const TABLECOLUMN_KNJKMKRECORD As String = "KnjKmkRecord"
    ''' <summary>カラム名[Kwd_kana_mei]</summary>
    Public Const TABLECOLUMN_KWDKANAMEI As String = "Kwd_kana_mei"
    ''' <summary>カラム名[Kwd_roman_mei]</summary>
    Public Const TABLECOLUMN_KWDROMANMEI As String = "Kwd_roman_mei"
    ''' <summary>カラム名[Kmk_main_cd]</summary>
    Public Const TABLECOLUMN_KMKMAINCD As String = "Kmk_main_cd"
    ''' <summary>カラム名[Kmk_cd]</summary>
    Public Const TABLECOLUMN_KMKCD As String = "Kmk_cd"
    ''' <summary>カラム名[Hj_kmk_cd]</summary>
    Public Const TABLECOLUMN_HJKMKCD As String = "Hj_kmk_cd"

    ''' <summary>並び順[Kmk_main_cd ASC, Kmk_cd ASC, Hj_kmk_cd ASC]</summary>
    Public Const KNJKMK_STRSORT As String = "Kmk_main_cd ASC, Kmk_cd ASC, Hj_kmk_cd ASC"

    ''' <summary>抽出条件</summary>
    Public Const KNJKMK_FILTER1 As String = "Kwd_kana_mei like '"
    ''' <summary>抽出条件</summary>
    Public Const KNJKMK_FILTER2 As String = "*' or Kwd_roman_mei like '"
    ''' <summary>抽出条件</summary>
    Public Const KNJKMK_FILTER3 As String = "*'"
    ''' <summary>抽出条件</summary>
    Public Const KNJKMK_FILTER4 As String = "*' or Kwd_kana_mei like '"

    '' キーボード定数
    ''' <summary>ゞ</summary>
    Public Const DAKUON As String = "ﾞ"
    ''' <summary>゜</summary>
    Public Const HAN_DAKUON As String = "ﾟ"
    ''' <summary>
    ''' This is the plain half-width hyphen-minus and has no summary of its own. REGEX_HANKANA and
    ''' REGEX_HANKANA_FUKUMU below both test the U+FF61 to U+FF9F half-width katakana block: the
    ''' first only at the start of a string, the second anywhere in it.
    ''' </summary>
    Public Const YOKOSEN As String = "-"

    '' 正規表現
    ''' <summary>半角カナでスタートのパターン</summary>
    Public Const REGEX_HANKANA As String = "^[\uFF61-\uFF9F].*"
    ''' <summary>半角カナを含む</summary>
    Public Const REGEX_HANKANA_FUKUMU As String = ".*[\uFF61-\uFF9F].*"

    ''' <summary>半角英数字の正規表現</summary>
    Public Const EISJI_EXPRESS As String = "^[A-Za-z0-9]+$"

    ''' <summary>ひらがなの正規表現(「ー」を含む)</summary>
    Public Const HIRAKANA_EXPRESS As String = "[\p{IsHiragana}\u30FC]"
    ''' <summary>カタカナの正規表現(「ー」を含む)</summary>
    Public Const KATAKANA_EXPRESS As String = "[\p{IsKatakana}\u30FC]"

    '' 空白文字
    ''' <summary>空白(半角)</summary>
    Public Const HKK_SPACE_3 As String = "   "
    ''' <summary>空白(全角)</summary>
    Public Const ZKK_SPACE_1 As String = "　"
    ''' <summary>開き隅付き括弧</summary>
    Public Const KIGO_SMTK_LKK As String = "【"
    ''' <summary>閉じ隅付き括弧</summary>
    Public Const KIGO_SMTK_RKK As String = "】"
    ''' <summary>空白(半角)</summary>
    Public Const HKK_SPACE_1 As String = " "

    ''ヘルプフォームタイトル文字
    Public Const STR_HELP As String = "ヘルプ"
    '' 請求書Ver2.0ヘルプリソース名
    Public Const STR_ITO1FORM As String = "IT01Form"

    ''ヘルプのバージョン情報文字
    Public Const STR_HELP_VERSION As String = "バージョン情報(&"

    ''' <summary>
    ''' The members take the default Integer values 0 to 5 in declaration order, from ROWDEL = 0 to
    ''' ROWINSERTA = 5. ROWINSERT and ROWINSERTA share the same summary text, so callers tell them
    ''' apart only by name or value. Any value that is stored or compared must follow this order.
    ''' </summary>
    Public Enum RowEditOptions
        ''' <summary>行削除</summary>
        ROWDEL
        ''' <summary>行コピー</summary>
        ROWCOPY
        ''' <summary>行貼り付け</summary>
        ROWPASTE
        ''' <summary>行クリア</summary>
        ROWCLEAR
        ''' <summary>行挿入</summary>
        ROWINSERT
        ''' <summary>行挿入</summary>
        ROWINSERTA
    End Enum

    ''' <summary>左括弧</summary>
    Public Const KAKKO_LEFT As String = "("

    '' NCJ定数(20170617 フレームワークからコピー)
    ''' <summary>余白設定調整ファイル名</summary>
    Public Const WELNERIO_MARGINSETTINGXMLNAME = "marginsetting_2025.xml"

    ''' <summary>
    ''' This is Shared ReadOnly rather than Const because it concatenates
    ''' PackageEnv.PreviousPackageYear, which is not a compile-time constant. It is set when the
    ''' class's shared fields are initialised, so the name is fixed for the rest of the process. If
    ''' that year value is X, the name is "marginsetting_X.xml".
    ''' </summary>
    Public Shared ReadOnly WELNERIO_MARGINSETTINGXMLNAMEOLD As String = "marginsetting_" & PackageEnv.PreviousPackageYear & ".xml"

    ''' <summary>confパス</summary>
    Public Const WELNERIO_CONFPATH As String = "\SYS\CONF\"

    ''' <summary>BrAｲﾝﾃﾞｯｸｽDBファイル（SQLiteソース）</summary>
    Public Const WELNERIO_FILE_BRAIDX As String = ".\DB\BRAIDX.sqlite"

    ''' <summary>ユーザー設定XMLファイル(Member)</summary>
    Public Const WELNERIO_FILE_CONF_USER_XML_MEMBER As String = ".\CONF\user.xml_Member"

    ''' <summary>ユーザー設定XMLファイル(Secretariat)</summary>
    Public Const WELNERIO_FILE_CONF_USER_XML_SECRETARIAT As String = ".\CONF\user.xml_Secretariat"

    ''' <summary>組織・才CSVファイル</summary>
    Public Const WELNERIO_FILE_SOSIKI_SAI_CSV As String = "\CONF\SOSIKI_SAI.csv"

    ''' <summary>延期設定ファイル名</summary>
    Public Const INVOICE_EXTEND_FILE As String = "延期.txt"

    ''' <summary>フォルダ格納用アプリケーション名</summary>
    Public Const WELNERIO_FOLDER_APP_NAME As String = "BlueReturnA"

    ''' <summary>SYS\INDEX格納フォルダ</summary>
    Public Const WELNERIO_FOLDER_SYS_INDEX As String = "\SYS\INDEX"

    ''' <summary>SYS\SAVEDATA格納フォルダ</summary>
    Public Const WELNERIO_FOLDER_SYS_SAVEDATA As String = "\SYS\SAVEDATA"

    ''' <summary>SYS\CONF格納フォルダ</summary>
    Public Const WELNERIO_FOLDER_SYS_CONF As String = "\SYS\CONF"

    ''' <summary>データフォルダパス文字列定数</summary>
    Public Const WELNERIO_TEISU_FOLDER_PATH As String = "\USER\DATA"

    ''' <summary>BACKUPフォルダパス文字列定数</summary>
    Public Const WELNERIO_FOLDER_USER_BACKUP As String = "\USER\BACKUP"

    ''' <summary>TAIHIフォルダパス文字列定数</summary>
    Public Const WELNERIO_FOLDER_USER_TAIHI As String = "\USER\TAIHI"

    ''' <summary>元号が変わった年</summary>
    Public Const ERA_CHANGE_YEAR As Integer = 2019

    ''' <summary>改元後の元号コード</summary>
    Public Const IN_CD_AFTER_CHANGE_ERA = "5"

    ''' <summary>改元前の元号コード</summary>
    Public Const IN_CD_BEFORE_CHANGE_ERA = "4"

    ''' <summary>レジストリキー名称</summary>
    Public Const REGISTRY_KEY_64 = "HKEY_LOCAL_MACHINE\SOFTWARE\WOW6432Node\BlueReturnA"
    ''' <summary>
    ''' This is the same key without the WOW6432Node segment. On 64-bit Windows, WOW6432Node is
    ''' where registry keys of 32-bit programs live, so callers choose between the two paths based
    ''' on which view they read.
    ''' </summary>
    Public Const REGISTRY_KEY_32 = "HKEY_LOCAL_MACHINE\SOFTWARE\BlueReturnA"

    ''' <summary>レジストリバリュー文字列定数</summary>
    Public Const REGISTRY_VALUENAME = "BraLicenseKey"

End Class
End Namespace
