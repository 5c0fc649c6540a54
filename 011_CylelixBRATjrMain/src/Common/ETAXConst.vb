' Collects the program's fixed values in one class that cannot be instantiated: form and field tag
' identifiers, code values for selection fields, date and number format patterns, file names, and
' display and status texts. Almost every member is a Const. The compiler copies a Const's value
' into each expression that references it, so editing one takes effect only after the code that
' uses it is rebuilt. The two Shared ReadOnly fields at the top are computed once, at type
' initialization, from PackageEnv; for ETAX_PREFIX_TRXX, a PreviousPackageYearNumber of 2023 gives
' 2023 - 1988 = 35 and therefore "TR35". Many constants share a value, so a value alone does not
' identify which constant produced it.
Namespace Common

   ''' <summary>
   ''' 連携プログラム共通定数クラス
   ''' </summary>
   ''' <remarks></remarks>
   Public NotInheritable Class ETAXConst

#Region "スカラー値"

      ''' <summary>年度</summary>
      Public Shared ReadOnly ETAX_NENDO As String = Cylelix.BRA.Common.Common.PackageEnv.PreviousPackageYear
      ''' <summary>年度（TRXX）</summary>
      Public Shared ReadOnly ETAX_PREFIX_TRXX As String = "TR" & (Cylelix.BRA.Common.Common.PackageEnv.PreviousPackageYearNumber - 1988).ToString()

#Region "種類区分"
      ''' <summary>種類区分（1：所得税）</summary>
      Public Const ETAX_SHURUI_KBN_1 As String = "1"
      ''' <summary>種類区分（2：消費税）</summary>
      Public Const ETAX_SHURUI_KBN_2 As String = "2"
#End Region

#Region "控除率"
      ''' <summary>控除率（90%）</summary>
      Public Const ETAX_PERCENT_90 As String = "1"
      ''' <summary>控除率（80%）</summary>
      Public Const ETAX_PERCENT_80 As String = "2"
      ''' <summary>控除率（70%）</summary>
      Public Const ETAX_PERCENT_70 As String = "3"
      ''' <summary>控除率（60%）</summary>
      Public Const ETAX_PERCENT_60 As String = "4"
      ''' <summary>控除率（50%）</summary>
      Public Const ETAX_PERCENT_50 As String = "5"
      ''' <summary>控除率（40%）</summary>
      Public Const ETAX_PERCENT_40 As String = "6"
#End Region

#Region "文字"
      ''' <summary>文字-0</summary>
      Public Const ETAX_MONJI_0 As String = "0"
      ''' <summary>文字-1</summary>
      Public Const ETAX_MONJI_1 As String = "1"

      ''' <summary>1/3</summary>
      Public Const ETAX_MONJI_ONETHIRD As String = "1/3"

      ''' <summary>文字-777777</summary>
      Public Const ETAX_MONJI_777777 As String = "777777"
      ''' <summary>文字-888888</summary>
      Public Const ETAX_MONJI_888888 As String = "888888"
      ''' <summary>文字-999999</summary>
      Public Const ETAX_MONJI_999999 As String = "999999"
      ''' <summary>文字-</summary>
      Public Const ETAX_MONJI_HYPHEN As String = "-"
      ''' <summary>文字-空</summary>
      Public Const ETAX_MONJI_BLANK As String = ""
#End Region

#Region "数値"
      ''' <summary>数値-0</summary>
      Public Const ETAX_KAZU_0 As Integer = 0
      ''' <summary>数値-1</summary>
      Public Const ETAX_KAZU_1 As Integer = 1
      ''' <summary>数値-2</summary>
      Public Const ETAX_KAZU_2 As Integer = 2
      ''' <summary>数値-3</summary>
      Public Const ETAX_KAZU_3 As Integer = 3
      ''' <summary>数値-4</summary>
      Public Const ETAX_KAZU_4 As Integer = 4
      ''' <summary>数値-5</summary>
      Public Const ETAX_KAZU_5 As Integer = 5
#End Region

#Region "日付フォーマット"
      ''' <summary>日付フォーマット（gjjMM）</summary>
      Public Const ETAX_DATEFORMAT_GJJMM As String = "gjjMM"
      ''' <summary>日付フォーマット（GYYMM）</summary>
      Public Const ETAX_DATEFORMAT_GYYMM As String = "GYYMM"
      ''' <summary>日付フォーマット（yyyyMM）</summary>
      Public Const ETAX_DATEFORMAT_YYYYMM As String = "yyyyMM"
#End Region

#Region "金額フォーマット"
      ''' <summary>金額フォーマット（カンマ付き）</summary>
      Public Const ETAX_KNGKFORMAT_COMMA As String = "-###,###,###,###,##0"
      ''' <summary>文字列の0:補助印字フォーマット用</summary>
      Public Const ETAX_STRING_FORMAT1 As Char = "0"c
      ''' <summary>2:補助印字フォーマット用</summary>
      Public Const ETAX_NUMBER_2 As Byte = 2
#End Region

#Region "OCX用"
      ''' <summary>OCX用長さ</summary>
      Public Const ETAX_LENGTH_INCD As Integer = 5
      ''' <summary>業種区分-2</summary>
      Public Const ETAX_GYSH_KBN_FDSNCHNTI_FLG As Integer = 8
      ''' <summary>業種区分-1</summary>
      Public Const ETAX_GYSH_KBN_NOGY_FLG As Integer = 9
#End Region

#Region "帳簿書類の備付け状況"
      ''' <summary>帳簿書類の備付け状況-(1:○)</summary>
      Public Const ETAX_TNDSHHIZ_KBN_1 As String = "1"
      ''' <summary>帳簿書類の備付け状況-(2:★)</summary>
      Public Const ETAX_TNDSHHIZ_KBN_2 As String = "2"
      ''' <summary>帳簿書類の備付け状況-(3:□)</summary>
      Public Const ETAX_TNDSHHIZ_KBN_3 As String = "3"
      ''' <summary>帳簿書類の備付け状況-(4:■)</summary>
      Public Const ETAX_TNDSHHIZ_KBN_4 As String = "4"
#End Region

#Region "ファイルダイアログ"
      ''' <summary>フィルタパラメータ</summary>
      Public Const ETAX_FILTER As String = "電子申告データファイル(*.tjd)|*.tjd"
      ''' <summary>ファイル名分割文字(_)</summary>
      Public Const ETAX_FILE_NAME_SEPARATOR As String = "_"

      ''' <summary>ファイル拡張子(.tjd)</summary>
      Public Const ETAX_FILE_TJD As String = ".tjd"
#End Region

#Region "電子申告データファイルの中の種類"

      ''' <summary>種類区分(MONEY)</summary>
      Public Const ETAX_DATA_KBN_MONEY As String = "MONEY"
      ''' <summary>種類区分(DATE)</summary>
      Public Const ETAX_DATA_KBN_DATE As String = "DATE"
      ''' <summary>種類区分(FLAG)</summary>
      Public Const ETAX_DATA_KBN_FLAG As String = "FLAG"
      ''' <summary>種類区分(NUMBER)</summary>
      Public Const ETAX_DATA_KBN_NUMBER As String = "NUMBER"
      ''' <summary>種類区分(WORD)</summary>
      Public Const ETAX_DATA_KBN_WORD As String = "WORD"
      ''' <summary>種類区分(WORD_MONEY)</summary>
      Public Const ETAX_DATA_KBN_WORD_MONEY As String = "WORD_MONEY"
      ''' <summary>種類区分(TELNUMBER)</summary>
      Public Const ETAX_DATA_KBN_TEL_NUMBER As String = "TELNUMBER"
      ''' <summary>種類区分(POSTAL_CD)</summary>
      Public Const ETAX_DATA_KBN_POSTAL_CD As String = "POSTAL_CD"
      ''' <summary>種類区分(-)</summary>
      Public Const ETAX_DATA_KBN_MINUS As String = "-"
#End Region

#Region "回数"
      ''' <summary>回数(0)</summary>
      Public Const ETAX_KAISU_0 As Integer = 0
      ''' <summary>1：旧定額法</summary>
      Public Const ETAX_1_SHKYK_HOH_KUBUN As Byte = 1
      ''' <summary>2：旧定率法</summary>
      Public Const ETAX_2_SHKYK_HOH_KUBUN As Byte = 2
      ''' <summary>3：定額法</summary>
      Public Const ETAX_3_SHKYK_HOH_KUBUN As Byte = 3
      ''' <summary>4：定率法</summary>
      Public Const ETAX_4_SHKYK_HOH_KUBUN As Byte = 4
      ''' <summary>5：その他</summary>
      Public Const ETAX_5_SHKYK_HOH_KUBUN As Byte = 5
      ''' <summary>6：継続</summary>
      Public Const ETAX_6_SHKYK_HOH_KUBUN As Byte = 6
#End Region

#Region "資産の償却方法区分"

      ''' <summary>旧定額法</summary>
      Public Const ETAX_SHKYK_HOH_KYUTEIGK As String = "旧定額"
      ''' <summary>旧定率法</summary>
      Public Const ETAX_SHKYK_HOH_KYUTEIRT As String = "旧定率"
      ''' <summary>定額法</summary>
      Public Const ETAX_SHKYK_HOH_TEIGK As String = "定額"
      ''' <summary>定率法</summary>
      Public Const ETAX_SHKYK_HOH_TEIRT As String = "定率"
      ''' <summary>その他</summary>
      Public Const ETAX_SHKYK_HOH_SNT As String = "その他"
      ''' <summary>継続</summary>
      Public Const ETAX_SHKYK_HOH_KZO As String = "継続"
#End Region

#Region "定格コード"
      ''' <summary>パラメータ作成用定型コード(102)</summary>
      Public Const ETAX_CODE_KBN_102 As String = "102"
      ''' <summary>文字列の0:補助印字フォーマット用</summary>
      Public Const ETAX_0C_CHART As Char = "0"c
      ''' <summary>ユニークコード(H1904)</summary>
      Public Const ETAX_MONJI_H1904 As String = "H1904"
      ''' <summary>繰り返し用タグ</summary>
      Public Const ETAX_REPEAT As String = "REPEAT"
#End Region

#Region "納税者住所フォーム"

      ''' <summary>納税者住所フォーム(ABH00115_SHA020)</summary>
      Public Const ETAX_ABH00115_SHA020 As String = "ABH00115"
      ''' <summary>納税者住所フォーム(ABH00150_SHA020)</summary>
      Public Const ETAX_ABH00150_SHA020 As String = "ABH00150"
      ''' <summary>納税者住所フォーム(ABH00170_SHA020)</summary>
      Public Const ETAX_ABH00170_SHA020 As String = "ABH00170"
      ''' <summary>納税者住所フォーム(ABH00180_SHA020)</summary>
      Public Const ETAX_ABH00180_SHA020 As String = "ABH00180"
      ''' <summary>納税者住所フォーム(ABH00250_SHA020)</summary>
      Public Const ETAX_ABH00250_SHA020 As String = "ABH00250"
      ''' <summary>納税者住所フォーム(ABH00230_SHA020)</summary>
      Public Const ETAX_ABH00230_SHA020 As String = "ABH00230"
      ''' <summary>納税者住所フォーム(ABH00240_SHA020)</summary>
      Public Const ETAX_ABH00240_SHA020 As String = "ABH00240"

#End Region

#Region "代理人の個人番号フォーム"

      ''' <summary>代理人の個人番号フォーム(ABI00010_SHA020)</summary>
      Public Const ETAX_ABI00010_SHA020 As String = "ABI00010"
      ''' <summary>代理人の個人番号フォーム(ABI00020_SHA020)</summary>
      Public Const ETAX_ABI00020_SHA020 As String = "ABI00020"
      ''' <summary>代理人の個人番号フォーム(ABI00030_SHA020)</summary>
      Public Const ETAX_ABI00030_SHA020 As String = "ABI00030"
      ''' <summary>代理人の個人番号フォーム(ABI00050_SHA020)</summary>
      Public Const ETAX_ABI00050_SHA020 As String = "ABI00050"
      ''' <summary>代理人の個人番号フォーム(ABI00060_SHA020)</summary>
      Public Const ETAX_ABI00060_SHA020 As String = "ABI00060"
      ''' <summary>代理人の個人番号フォーム(ABI00070_SHA020)</summary>
      Public Const ETAX_ABI00070_SHA020 As String = "ABI00070"
      ''' <summary>代理人の個人番号フォーム(ABI00110_SHA020)</summary>
      Public Const ETAX_ABI00110_SHA020 As String = "ABI00110"
      ''' <summary>代理人の個人番号フォーム(ABI00150_SHA020)</summary>
      Public Const ETAX_ABI00150_SHA020 As String = "ABI00150"
      ''' <summary>代理人の個人番号フォーム(ABI00160_SHA020)</summary>
      Public Const ETAX_ABI00160_SHA020 As String = "ABI00160"
      ''' <summary>代理人の個人番号フォーム(ABI00170_SHA020)</summary>
      Public Const ETAX_ABI00170_SHA020 As String = "ABI00170"
      ''' <summary>代理人の個人番号フォーム(ABI00180_SHA020)</summary>
      Public Const ETAX_ABI00180_SHA020 As String = "ABI00180"

#End Region

#Region "事業所等所在地フォーム"

      ''' <summary>事業所等所在地フォーム(ABJ00020_SHA020)</summary>
      Public Const ETAX_ABJ00020_SHA020 As String = "ABJ00020"
      ''' <summary>事業所等所在地フォーム(ABJ00030_SHA020)</summary>
      Public Const ETAX_ABJ00030_SHA020 As String = "ABJ00030"
      ''' <summary>事業所等所在地フォーム(ABJ00050_SHA020)</summary>
      Public Const ETAX_ABJ00050_SHA020 As String = "ABJ00050"
      ''' <summary>事業所等所在地フォーム(ABJ00060_SHA020)</summary>
      Public Const ETAX_ABJ00060_SHA020 As String = "ABJ00060"
      ''' <summary>事業所等所在地フォーム(ABJ00070_SHA020)</summary>
      Public Const ETAX_ABJ00070_SHA020 As String = "ABJ00070"
      ''' <summary>事業所等所在地フォーム(ABJ00110_SHA020)</summary>
      Public Const ETAX_ABJ00110_SHA020 As String = "ABJ00110"
      ''' <summary>事業所等所在地フォーム(ABJ00120_SHA020)</summary>
      Public Const ETAX_ABJ00120_SHA020 As String = "ABJ00120"

#End Region

#Region "金額入力フォーム"

      ''' <summary>金額入力フォーム(ABK00010_SHA020)</summary>
      Public Const ETAX_ABK00010_SHA020 As String = "ABK00010"
      ''' <summary>金額入力フォーム(ABK00020_SHA020)</summary>
      Public Const ETAX_ABK00020_SHA020 As String = "ABK00020"
      ''' <summary>金額入力フォーム(ABK00030_SHA020)</summary>
      Public Const ETAX_ABK00030_SHA020 As String = "ABK00030"
      ''' <summary>金額入力フォーム(ABK00040_SHA020)</summary>
      Public Const ETAX_ABK00040_SHA020 As String = "ABK00040"

#End Region

#Region "金額領域"

      ''' <summary>金額領域(ABL00010_SHA020)</summary>
      Public Const ETAX_ABL00010_SHA020 As String = "ABL00010"
      ''' <summary>金額領域(ABL00040_SHA020)</summary>
      Public Const ETAX_ABL00040_SHA020 As String = "ABL00040"
      ''' <summary>金額領域(ABL00050_SHA020)</summary>
      Public Const ETAX_ABL00050_SHA020 As String = "ABL00050"
      ''' <summary>金額領域(ABL00070_SHA020)</summary>
      Public Const ETAX_ABL00070_SHA020 As String = "ABL00070"
      ''' <summary>金額領域(ABL00080_SHA020)</summary>
      Public Const ETAX_ABL00080_SHA020 As String = "ABL00080"
      ''' <summary>金額領域(ABL00100_SHA020)</summary>
      Public Const ETAX_ABL00100_SHA020 As String = "ABL00100"
      ''' <summary>金額領域(ABL00110_SHA020)</summary>
      Public Const ETAX_ABL00110_SHA020 As String = "ABL00110"
      ''' <summary>金額領域(ABL00130_SHA020)</summary>
      Public Const ETAX_ABL00130_SHA020 As String = "ABL00130"
      ''' <summary>金額領域(ABL00140_SHA020)</summary>
      Public Const ETAX_ABL00140_SHA020 As String = "ABL00140"
      ''' <summary>金額領域(ABL00160_SHA020)</summary>
      Public Const ETAX_ABL00160_SHA020 As String = "ABL00160"
      ''' <summary>金額領域(ABL00170_SHA020)</summary>
      Public Const ETAX_ABL00170_SHA020 As String = "ABL00170"
      ''' <summary>金額領域(ABL00190_SHA020)</summary>
      Public Const ETAX_ABL00190_SHA020 As String = "ABL00190"
      ''' <summary>金額領域(ABL00200_SHA020)</summary>
      Public Const ETAX_ABL00200_SHA020 As String = "ABL00200"
      ''' <summary>金額入力フォーム(ABL00210_SHA020)</summary>
      Public Const ETAX_ABL00210_SHA020 As String = "ABL00210"

#End Region

#Region "ゴミ"
      ''' <summary>ゴミ</summary>
      Public Const ETAX_ABY00000_SHA020 As String = "ABY00000"
#End Region

#End Region

#Region "タグ座標定数"

#Region "第一表"
      ''' <summary>納税者住所</summary>
      Public Const ETAX_AAI00115 As String = "AAI00115"
      ''' <summary>納税者住所</summary>
      Public Const ETAX_AAI00150 As String = "AAI00150"
      ''' <summary>納税者住所</summary>
      Public Const ETAX_AAI00170 As String = "AAI00170"
      ''' <summary>納税者住所</summary>
      Public Const ETAX_AAI00180 As String = "AAI00180"
      ''' <summary>納税者住所</summary>
      Public Const ETAX_AAI00230 As String = "AAI00230"
      ''' <summary>納税者住所</summary>
      Public Const ETAX_AAI00240 As String = "AAI00240"
      ''' <summary>納税者住所</summary>
      Public Const ETAX_AAI00250 As String = "AAI00250"

      ''' <summary>事業所等所在地</summary>
      Public Const ETAX_AAJ00010 As String = "AAJ00010"
      ''' <summary>事業所等所在地</summary>
      Public Const ETAX_AAJ00020 As String = "AAJ00020"
      ''' <summary>事業所等所在地</summary>
      Public Const ETAX_AAJ00030 As String = "AAJ00030"
      ''' <summary>事業所等所在地</summary>
      Public Const ETAX_AAJ00050 As String = "AAJ00050"
      ''' <summary>事業所等所在地</summary>
      Public Const ETAX_AAJ00060 As String = "AAJ00060"
      ''' <summary>事業所等所在地</summary>
      Public Const ETAX_AAJ00070 As String = "AAJ00070"
      ''' <summary>事業所等所在地</summary>
      Public Const ETAX_AAJ00110 As String = "AAJ00110"
      ''' <summary>事業所等所在地</summary>
      Public Const ETAX_AAJ00150 As String = "AAJ00150"
      ''' <summary>事業所等所在地</summary>
      Public Const ETAX_AAJ00160 As String = "AAJ00160"
      ''' <summary>事業所等所在地</summary>
      Public Const ETAX_AAJ00180 As String = "AAJ00180"
      ''' <summary>事業所等所在地</summary>
      Public Const ETAX_AAJ00190 As String = "AAJ00190"

      ''' <summary>納税者識別</summary>
      Public Const ETAX_AAK00020 As String = "AAK00020"
      ''' <summary>納税者識別</summary>
      Public Const ETAX_AAK00030 As String = "AAK00030"
      ''' <summary>納税者識別</summary>
      Public Const ETAX_AAK00050 As String = "AAK00050"
      ''' <summary>納税者識別</summary>
      Public Const ETAX_AAK00060 As String = "AAK00060"
      ''' <summary>納税者識別</summary>
      Public Const ETAX_AAK00070 As String = "AAK00070"
      ''' <summary>納税者識別</summary>
      Public Const ETAX_AAK00110 As String = "AAK00110"
      ''' <summary>納税者識別</summary>
      Public Const ETAX_AAK00120 As String = "AAK00120"
      ''' <summary>年度領域</summary>
      Public Const ETAX_AAL00010 As String = "AAL00010"
      ''' <summary>年度領域</summary>
      Public Const ETAX_AAL00020 As String = "AAL00020"
      ''' <summary>年度領域</summary>
      Public Const ETAX_AAL00030 As String = "AAL00030"
      ''' <summary>年度領域</summary>
      Public Const ETAX_AAL00040 As String = "AAL00040"
      ''' <summary>事業者等情報</summary>
      Public Const ETAX_AAM00010 As String = "AAM00010"
      ''' <summary>事業者等情報</summary>
      Public Const ETAX_AAM00020 As String = "AAM00020"
      ''' <summary>事業者等情報</summary>
      Public Const ETAX_AAM00030 As String = "AAM00030"

#End Region

#Region "(様式第8-15)被相続人の代理人"
      ''' <summary>
      ''' Every constant in this region holds exactly the text after ETAX_ in its name: three
      ''' upper-case letters followed by five digits. Renaming a constant changes nothing at run
      ''' time, but editing its string changes the value every reference receives.
      ''' </summary>
      Public Const ETAX_AXA00120 As String = "AXA00120"
      Public Const ETAX_AXA00140 As String = "AXA00140"
      Public Const ETAX_AXA00150 As String = "AXA00150"

      ''' <summary>
      ''' The AXB, AXC and AXD entries follow the same eight-character shape. Their digit parts skip
      ''' numbers (00010, 00030, 00040), so the next tag cannot be derived by adding a fixed step
      ''' and each one must be listed explicitly.
      ''' </summary>
      Public Const ETAX_AXB00010 As String = "AXB00010"
      Public Const ETAX_AXB00030 As String = "AXB00030"
      Public Const ETAX_AXB00040 As String = "AXB00040"
      ''' <summary>
      ''' AXC repeats the AXB digit pattern, 00010, 00030 and 00040. Only the letter block differs,
      ''' so a typo in the third letter silently yields a different tag of valid shape.
      ''' </summary>
      Public Const ETAX_AXC00010 As String = "AXC00010"
      Public Const ETAX_AXC00030 As String = "AXC00030"
      Public Const ETAX_AXC00040 As String = "AXC00040"
      ''' <summary>
      ''' The AXD run uses a different digit pattern from AXB and AXC. It starts at 00020 and omits
      ''' 00040 and 00070, so these values cannot be generated by loop arithmetic.
      ''' </summary>
      Public Const ETAX_AXD00020 As String = "AXD00020"
      Public Const ETAX_AXD00030 As String = "AXD00030"
      Public Const ETAX_AXD00050 As String = "AXD00050"
      Public Const ETAX_AXD00060 As String = "AXD00060"
      Public Const ETAX_AXD00080 As String = "AXD00080"
      Public Const ETAX_AXD00090 As String = "AXD00090"
      Public Const ETAX_AXD00100 As String = "AXD00100"
#End Region

#Region "第二表"
      ''' <summary>督促-第二表 </summary>
      Public Const ETAX_ABA00070 As String = "ABA00070"

      ''' <summary>異動・更正・課税期間短縮の事由</summary>
      Public Const ETAX_ABA00095 As String = "ABA00095"

      ''' <summary>税務署(税関)送付用処理欄</summary>
      Public Const ETAX_ABA00110 As String = "ABA00110"

      ''' <summary>加算税納付税額-個人番号フォーム</summary>
      Public Const ETAX_ABA00150 As String = "ABA00150"


      ''' <summary>
      ''' ABA00170 and ABA00180 follow the same rule as the documented ABA constants around them:
      ''' the value is the name's suffix. They sit between ABA00150 and ABA00225 in ascending order.
      ''' </summary>
      Public Const ETAX_ABA00170 As String = "ABA00170"

      ''' <summary>
      ''' Listed directly after ABA00170. The ABA run in this region stays in ascending numeric
      ''' order throughout, unlike several later blocks.
      ''' </summary>
      Public Const ETAX_ABA00180 As String = "ABA00180"

      ''' <summary>申告期限延長の届出</summary>
      Public Const ETAX_ABA00225 As String = "ABA00225"

      ''' <summary>
      ''' ABA00230, ABA00240 and ABA00250 are consecutive steps of ten. ABA00252 and ABA00253, which
      ''' come after them, break that step, so the ABA tags are not evenly spaced.
      ''' </summary>
      Public Const ETAX_ABA00230 As String = "ABA00230"

      ''' <summary>
      ''' Same eight-character form as its neighbours. The value and the name suffix must stay
      ''' identical for the name to remain a reliable guide to the value.
      ''' </summary>
      Public Const ETAX_ABA00240 As String = "ABA00240"

      ''' <summary>
      ''' ABA00250 is followed by ABA00252, ABA00253 and ABA00256, which are two, three and six past
      ''' it. These are finer steps than the tens used elsewhere in the ABA run.
      ''' </summary>
      Public Const ETAX_ABA00250 As String = "ABA00250"

      ''' <summary>２/２　第2表のA</summary>
      Public Const ETAX_ABA00252 As String = "ABA00252"

      ''' <summary>２/２　第2表のB</summary>
      Public Const ETAX_ABA00253 As String = "ABA00253"

      ''' <summary>-個人番号フォーム</summary>
      Public Const ETAX_ABA00256 As String = "ABA00256"

      ''' <summary>
      ''' ABA00260 closes the ABA group of this region. The ABB constants that follow restart at
      ''' ABB00010.
      ''' </summary>
      Public Const ETAX_ABA00260 As String = "ABA00260"


      ''' <summary>所得税（復興特別所得税を含む。）の額</summary>
      Public Const ETAX_ABB00010 As String = "ABB00010"

      ''' <summary>「納める税金」又は「還付される税金」に係る加算税の額較差</summary>
      Public Const ETAX_ABB00020 As String = "ABB00020"

      ''' <summary>「納める税金」又は「還付される税金」に係る加算税の額更□数</summary>
      Public Const ETAX_ABB00025 As String = "ABB00025"

      ''' <summary>配当税額控除額</summary>
      Public Const ETAX_ABB00030 As String = "ABB00030"

      ''' <summary>源泉徴収税額の還付請求不足額に係る加算税の額較差</summary>
      Public Const ETAX_ABB00035 As String = "ABB00035"

      ''' <summary>源泉徴収税額の還付請求不足額に係る加算税の額更□数</summary>
      Public Const ETAX_ABB00040 As String = "ABB00040"

      ''' <summary>邦人海外転出（予定）段階課税にかかる所得税額較差</summary>
      Public Const ETAX_ABB00043 As String = "ABB00043"

      ''' <summary>納める税金 甲-個人番号フォーム</summary>
      Public Const ETAX_ABB00046 As String = "ABB00046"

      ''' <summary>納める税金 甲金融機関等預金口座</summary>
      Public Const ETAX_ABB00050 As String = "ABB00050"

      ''' <summary>源泉徴収不足か額加算税対象額</summary>
      Public Const ETAX_ABB00070 As String = "ABB00070"

      ''' <summary>加算税-個人番号フォーム（印字・帳票計算対応）</summary>
      Public Const ETAX_ABB00075 As String = "ABB00075"

      ''' <summary>加算税個人番号フォーム</summary>
      Public Const ETAX_ABB00080 As String = "ABB00080"

      ''' <summary>還付所得税額個人番号フォーム</summary>
      Public Const ETAX_ABB00100 As String = "ABB00100"

      ''' <summary>還付所得税額明細欄</summary>
      Public Const ETAX_ABB00103 As String = "ABB00103"

      ''' <summary>甲還付所得税額(1)</summary>
      Public Const ETAX_ABB00105 As String = "ABB00105"

      ''' <summary>還付所得税額還付税額振込店</summary>
      Public Const ETAX_ABB00107 As String = "ABB00107"

      ''' <summary>還付所得税額還付金受取選択</summary>
      Public Const ETAX_ABB00110 As String = "ABB00110"

      ''' <summary>還付金に関し当年中に受取済額</summary>
      Public Const ETAX_ABB00130 As String = "ABB00130"

      ''' <summary>還付金に関し還付される所得税額</summary>
      Public Const ETAX_ABB00150 As String = "ABB00150"

      ''' <summary>復興特別所得税額</summary>
      Public Const ETAX_ABB00160 As String = "ABB00160"

      ''' <summary>還付金等に係る税額個人番号フォーム</summary>
      Public Const ETAX_ABB00170 As String = "ABB00170"

      ''' <summary>申告納税額個人番号フォーム</summary>
      Public Const ETAX_ABB00180 As String = "ABB00180"

      ''' <summary>所得税及び復興特別所得税自己計算による確定税額</summary>
      Public Const ETAX_ABB00230 As String = "ABB00230"

      ''' <summary>外国税額控除額</summary>
      Public Const ETAX_ABB00290 As String = "ABB00290"

      ''' <summary>外国住宅世帯等外国税額控除額</summary>
      Public Const ETAX_ABB00300 As String = "ABB00300"

      ''' <summary>未納税額-個人番号フォーム</summary>
      Public Const ETAX_ABB00310 As String = "ABB00310"

      ''' <summary>既納税額個人番号フォーム</summary>
      Public Const ETAX_ABB00320 As String = "ABB00320"

      ''' <summary>予定納税額の更正に伴う差額</summary>
      Public Const ETAX_ABB00330 As String = "ABB00330"

      ''' <summary>源泉徴収税額(His.01)</summary>
      Public Const ETAX_ABB00340 As String = "ABB00340"

      ''' <summary>源泉徴収税額</summary>
      Public Const ETAX_ABB00350 As String = "ABB00350"

      ''' <summary>申告納税額</summary>
      Public Const ETAX_ABB00360 As String = "ABB00360"

      ''' <summary>納税額</summary>
      Public Const ETAX_ABB00365 As String = "ABB00365"

      ''' <summary>予定納税額の減額申請をした場合の金額</summary>
      Public Const ETAX_ABB00370 As String = "ABB00370"

      ''' <summary>計算書１</summary>
      Public Const ETAX_ABB01060 As String = "ABB01060"

      ''' <summary>計算書２</summary>
      Public Const ETAX_ABB01080 As String = "ABB01080"

      ''' <summary>計算書４</summary>
      Public Const ETAX_ABB01090 As String = "ABB01090"

      ''' <summary>計算書６</summary>
      Public Const ETAX_ABB01110 As String = "ABB01110"

      ''' <summary>計算書７</summary>
      Public Const ETAX_ABB01120 As String = "ABB01120"

#Region "相続時精算課税分の納付税額"

      ''' <summary>相続時精算課税分の納付税額-個人番号フォーム（印字・帳票計算対応）</summary>
      Public Const ETAX_ABB00400 As String = "ABB00400"

      ''' <summary>相続時精算課税分の納付税額-個人番号フォーム</summary>
      Public Const ETAX_ABB00410 As String = "ABB00410"

#End Region

#Region "延納届出額"

      ''' <summary>延納届出額-個人番号フォーム</summary>
      Public Const ETAX_ABB00430 As String = "ABB00430"

      ''' <summary>延納届出額-個人番号フォーム</summary>
      Public Const ETAX_ABB00435 As String = "ABB00435"

#End Region

#Region "還付金額（相続時精算課税分)"

      ''' <summary>還付金額（相続時精算課税分)個人番号フォーム</summary>
      Public Const ETAX_ABB00440 As String = "ABB00440"

      ''' <summary>納付税額個人番号フォーム</summary>
      Public Const ETAX_ABB00450 As String = "ABB00450"
#End Region

#Region "納税額"

      ''' <summary>納税額-個人番号フォーム（印字・帳票計算対応）</summary>
      Public Const ETAX_ABB00460 As String = "ABB00460"

      ''' <summary>納税額-個人番号フォーム</summary>
      Public Const ETAX_ABB00470 As String = "ABB00470"


      ''' <summary>
      ''' ABB00480 and ABB00490 sit in the same "納税額" region as ABB00460, ABB00470, ABB00495 and
      ''' ABB00500. Together they form an ascending run in which ABB00495 breaks the step of ten.
      ''' </summary>
      Public Const ETAX_ABB00480 As String = "ABB00480"

      ''' <summary>
      ''' ABB00490 is ten past ABB00480. The next value, ABB00495, uses a five-step, so the region's
      ''' values cannot be produced by a fixed stride.
      ''' </summary>
      Public Const ETAX_ABB00490 As String = "ABB00490"

      ''' <summary>Application number</summary>
      Public Const ETAX_ABB00495 As String = "ABB00495"

      ''' <summary>納税額-個人番号フォーム？印字・帳票計算対応</summary>
      Public Const ETAX_ABB00500 As String = "ABB00500"

#End Region

#Region "納税額払込書"
      ''' <summary>納税額払込書-個人番号フォーム（印字・帳票計算対応）</summary>
      Public Const ETAX_ABB00510 As String = "ABB00510"

      ''' <summary>
      ''' ABB00515 and ABB00517 fall between ABB00510 and ABB00520. Their last digits, 5 and 7, show
      ''' that tags are not restricted to multiples of ten.
      ''' </summary>
      Public Const ETAX_ABB00515 As String = "ABB00515"

      ''' <summary>
      ''' ABB00517 is two past ABB00515. Code that builds tag names from a counter with a step of
      ''' five or ten would never reach this value.
      ''' </summary>
      Public Const ETAX_ABB00517 As String = "ABB00517"

      ''' <summary>納税額払込書-個人番号フォーム</summary>
      Public Const ETAX_ABB00520 As String = "ABB00520"

#End Region

#Region "相続時精算課税分"
      ''' <summary>相続時精算課税を選択した場合-個人番号フォーム</summary>
      Public Const ETAX_ABB00535 As String = "ABB00535"

      ''' <summary>既に在する期限の差額-個人番号フォーム</summary>
      Public Const ETAX_ABB00540 As String = "ABB00540"

      ''' <summary>既に在する期限の差額-印字・帳票計算</summary>
      Public Const ETAX_ABB00550 As String = "ABB00550"

      ''' <summary>延納届出額-印字・帳票計算</summary>
      Public Const ETAX_ABB00555 As String = "ABB00555"
#End Region
      ''' <summary>相続時精算課税分の延納税額（10年）</summary>
      Public Const ETAX_ABB00580 As String = "ABB00580"

      ''' <summary>農地等の取得価額の計算明細書の添付</summary>
      Public Const ETAX_ABB00590 As String = "ABB00590"

      ''' <summary>相続時精算課税分の延納税額（20年）</summary>
      Public Const ETAX_ABB00600 As String = "ABB00600"

      ''' <summary>資金の借入年月日</summary>
      Public Const ETAX_ABB00620 As String = "ABB00620"

      ''' <summary>資金の借入先</summary>
      Public Const ETAX_ABB00630 As String = "ABB00630"

      ''' <summary>資金の借入額</summary>
      Public Const ETAX_ABB00640 As String = "ABB00640"

      ''' <summary>資金の償還期限</summary>
      Public Const ETAX_ABB00650 As String = "ABB00650"

      ''' <summary>農地等の明細書の添付</summary>
      Public Const ETAX_ABB00660 As String = "ABB00660"

      ''' <summary>特別代理人の選任の申請の有無</summary>
      Public Const ETAX_ABB00663 As String = "ABB00663"

      ''' <summary>特別代理人の申請年月日</summary>
      Public Const ETAX_ABB00665 As String = "ABB00665"

      ''' <summary>特別代理人の選任の有無-個人番号フォーム（印字・帳票計算対応）</summary>
      Public Const ETAX_ABB00676 As String = "ABB00676"

      ''' <summary>担保の提供の有無</summary>
      Public Const ETAX_ABB00680 As String = "ABB00680"

      ''' <summary>延納税額の内訳書の提出状況</summary>
      Public Const ETAX_ABB01040 As String = "ABB01040"

      ''' <summary>財産の明細書の提出状況-個人番号フォーム</summary>
      Public Const ETAX_ABB00710 As String = "ABB00710"

      ''' <summary>本税-個人番号フォーム</summary>
      Public Const ETAX_ABB00730 As String = "ABB00730"

      ''' <summary>加算税-個人番号フォーム</summary>
      Public Const ETAX_ABB00775 As String = "ABB00775"

      ''' <summary>
      ''' The run ABB00780 through ABB00860 follows the documented ABB00775. The steps are ten each,
      ''' except for the gap between ABB00840 and ABB00860, where ABB00850 is absent.
      ''' </summary>
      Public Const ETAX_ABB00780 As String = "ABB00780"

      ''' <summary>
      ''' ABB00790, part of the ten-step run that begins at ABB00780.
      ''' </summary>
      Public Const ETAX_ABB00790 As String = "ABB00790"

      ''' <summary>
      ''' ABB00800 continues the ten-step run of ABB tags in this region.
      ''' </summary>
      Public Const ETAX_ABB00800 As String = "ABB00800"

      ''' <summary>
      ''' ABB00810 continues the same ten-step run, value equal to the name suffix.
      ''' </summary>
      Public Const ETAX_ABB00810 As String = "ABB00810"

      ''' <summary>
      ''' ABB00820 continues the same ten-step run.
      ''' </summary>
      Public Const ETAX_ABB00820 As String = "ABB00820"

      ''' <summary>
      ''' ABB00830 continues the same ten-step run.
      ''' </summary>
      Public Const ETAX_ABB00830 As String = "ABB00830"

      ''' <summary>
      ''' ABB00840 is the last entry before the run jumps twenty to ABB00860.
      ''' </summary>
      Public Const ETAX_ABB00840 As String = "ABB00840"

      ''' <summary>
      ''' ABB00860 is twenty past ABB00840, not ten, so a loop over the ABB tags with a step of ten
      ''' would produce a value, ABB00850, that has no constant here.
      ''' </summary>
      Public Const ETAX_ABB00860 As String = "ABB00860"

      ''' <summary>納期限ごとの期間-個人番号フォーム(1)</summary>
      Public Const ETAX_ABB00870 As String = "ABB00870"


      ''' <summary>
      ''' ABB00890 is twenty past the documented ABB00870, again skipping a ten-step value.
      ''' </summary>
      Public Const ETAX_ABB00890 As String = "ABB00890"


      ''' <summary>
      ''' ABB00900 is followed by ABB01000, ABZ00000 and ABZ40000. The letter block changes after
      ''' it, so "ABB" prefix checks stop matching at ABB01000.
      ''' </summary>
      Public Const ETAX_ABB00900 As String = "ABB00900"

      ''' <summary>納付税額個人番号フォーム(1)</summary>
      Public Const ETAX_ABB01000 As String = "ABB01000"

      ''' <summary>納付税額個人番号フォーム(2)</summary>
      Public Const ETAX_ABZ00000 As String = "ABZ00000"

      ''' <summary>納付税額個人番号フォーム(３)</summary>
      Public Const ETAX_ABZ40000 As String = "ABZ40000"

#End Region

#Region "第三表"
      ''' <summary>収入金額</summary>
      Public Const ETAX_ABC00020 As String = "ABC00020"

      ''' <summary>所得金額</summary>
      Public Const ETAX_ABC00030 As String = "ABC00030"

      ''' <summary>変動所得の金額又は臨時所得の金額</summary>
      Public Const ETAX_ABC00045 As String = "ABC00045"

      ''' <summary>
      ''' ABC00050 sits between the documented ABC00045 and ABC00060. Its value is the name suffix,
      ''' like every tag constant in this region.
      ''' </summary>
      Public Const ETAX_ABC00050 As String = "ABC00050"

      ''' <summary>所得控除額の合計額</summary>
      Public Const ETAX_ABC00060 As String = "ABC00060"

      ''' <summary>
      ''' ABC00070 precedes ABC00110. The ABC run jumps forty here, so the listed ABC tags are not
      ''' contiguous.
      ''' </summary>
      Public Const ETAX_ABC00070 As String = "ABC00070"

      ''' <summary>変動所得・臨時所得の平均課税対象金額</summary>
      Public Const ETAX_ABC00110 As String = "ABC00110"

      ''' <summary>平均課税対象金額</summary>
      Public Const ETAX_ABC00120 As String = "ABC00120"

#Region "第12又は別表第2"

      ''' <summary>種類</summary>
      Public Const ETAX_ABD00010 As String = "ABD00010"

      ''' <summary>収入金額</summary>
      Public Const ETAX_ABD00020 As String = "ABD00020"

      ''' <summary>所得金額</summary>
      Public Const ETAX_ABD00025 As String = "ABD00025"

      ''' <summary>源泉徴収税額</summary>
      Public Const ETAX_ABD00030 As String = "ABD00030"

      ''' <summary>源泉徴収選択口座内配当所得金額</summary>
      Public Const ETAX_ABD00040 As String = "ABD00040"

      ''' <summary>源泉徴収選択口座内配当所得に係る所得税額</summary>
      Public Const ETAX_ABD00050 As String = "ABD00050"

      ''' <summary>脚注</summary>
      Public Const ETAX_ABD00060 As String = "ABD00060"

      ''' <summary>脚注</summary>
      Public Const ETAX_ABD00080 As String = "ABD00080"


#End Region

#Region "別表の二"

      ''' <summary>「計」欄の金額</summary>
      Public Const ETAX_ABX00000 As String = "ABX00000"

#End Region

#Region "雑所得計算書"

      ''' <summary>種類</summary>
      Public Const ETAX_ABX00250 As String = "ABX00250"

      ''' <summary>収入金額</summary>
      Public Const ETAX_ABX00260 As String = "ABX00260"

      ''' <summary>所得金額</summary>
      Public Const ETAX_ABX00290 As String = "ABX00290"

      ''' <summary>源泉徴収税額</summary>
      Public Const ETAX_ABX00310 As String = "ABX00310"

      ''' <summary>
      ''' ABX00320 ends the ABX group of this region. Its ten-step from ABX00310 differs from the
      ''' thirty- and twenty-steps earlier in the same group.
      ''' </summary>
      Public Const ETAX_ABX00320 As String = "ABX00320"

#End Region

#Region "雑収入"

      ''' <summary>種類</summary>
      Public Const ETAX_ABE00010 As String = "ABE00010"

      ''' <summary>雑収入の金額</summary>
      Public Const ETAX_ABE00020 As String = "ABE00020"


      ''' <summary>差引所得金額を計算した場合</summary>
      Public Const ETAX_ABE00025 As String = "ABE00025"


      ''' <summary>源泉徴収税額</summary>
      Public Const ETAX_ABE00030 As String = "ABE00030"

      ''' <summary>脚注</summary>
      Public Const ETAX_ABE00040 As String = "ABE00040"

      ''' <summary>脚注</summary>
      Public Const ETAX_ABE00060 As String = "ABE00060"

      ''' <summary>脚注</summary>
      Public Const ETAX_ABE00070 As String = "ABE00070"

      ''' <summary>該当番号、控除額</summary>
      Public Const ETAX_ABE00080 As String = "ABE00080"

      ''' <summary>控除額（1）納税者の所得に関する控除</summary>
      Public Const ETAX_ABE00090 As String = "ABE00090"

      ''' <summary>控除額（2）社会保険料控除又は小規模共済等掛金控除の</summary>
      Public Const ETAX_ABE00100 As String = "ABE00100"

      ''' <summary>控除額（3）（4）（6）契約者及び主たる被保険者等が生</summary>
      Public Const ETAX_ABE00110 As String = "ABE00110"

      ''' <summary>控除額（5）配偶者の所得に関する控除</summary>
      Public Const ETAX_ABE00120 As String = "ABE00120"

      ''' <summary>控除額（7）（8）（11）被扶養者の所得に関する控除</summary>
      Public Const ETAX_ABE00130 As String = "ABE00130"

      ''' <summary>控除額（9）（10）生命保険料控除に</summary>
      Public Const ETAX_ABE00140 As String = "ABE00140"

      ''' <summary>控除額（12）本人確認書類の添付</summary>
      Public Const ETAX_ABE00150 As String = "ABE00150"

      ''' <summary>控除額（13）所得金額の計算の特例</summary>
      Public Const ETAX_ABE00153 As String = "ABE00153"

      ''' <summary>控除額（14）株式等を発行した場合の所得金額の計算の特例</summary>
      Public Const ETAX_ABE00157 As String = "ABE00157"

      ''' <summary>災害損失額</summary>
      Public Const ETAX_ABE00180 As String = "ABE00180"

#End Region

#Region "その他所得"

      ''' <summary>種類</summary>
      Public Const ETAX_ABF00000 As String = "ABF00000"

      ''' <summary>収入金額</summary>
      Public Const ETAX_ABF00160 As String = "ABF00160"

      ''' <summary>所得金額</summary>
      Public Const ETAX_ABF00170 As String = "ABF00170"

      ''' <summary>A欄該当番号</summary>
      Public Const ETAX_ABF00190 As String = "ABF00190"

      ''' <summary>B欄該当番号</summary>
      Public Const ETAX_ABF00200 As String = "ABF00200"

      ''' <summary>2/2第2表のA</summary>
      Public Const ETAX_ABF00220 As String = "ABF00220"

      ''' <summary>2/2第2表のB</summary>
      Public Const ETAX_ABF00230 As String = "ABF00230"

      ''' <summary>源泉徴収税額</summary>
      Public Const ETAX_ABF00250 As String = "ABF00250"

      ''' <summary>源泉徴収不足がある場合</summary>
      Public Const ETAX_ABF00260 As String = "ABF00260"

      ''' <summary>不足額是計算の基となる所得税額</summary>
      Public Const ETAX_ABF00270 As String = "ABF00270"

#End Region

#Region "収入金額のない所得"

      ''' <summary>所得金額</summary>
      Public Const ETAX_ABH00020 As String = "ABH00020"

      ''' <summary>差引所得金額を計算した場合</summary>
      Public Const ETAX_ABH00030 As String = "ABH00030"

      ''' <summary>源泉徴収税額</summary>
      Public Const ETAX_ABH00040 As String = "ABH00040"

      ''' <summary>脚注</summary>
      Public Const ETAX_ABH00050 As String = "ABH00050"

      ''' <summary>脚注</summary>
      Public Const ETAX_ABH00060 As String = "ABH00060"

      ''' <summary>脚注</summary>
      Public Const ETAX_ABH00070 As String = "ABH00070"

      ''' <summary>該当番号、控除額</summary>
      Public Const ETAX_ABH00120 As String = "ABH00120"

      ''' <summary>控除額（1）納税者の所得に関する控除</summary>
      Public Const ETAX_ABH00130 As String = "ABH00130"

      ''' <summary>控除額（2）社会保険料控除又は小規模共済等掛金控除 </summary>
      Public Const ETAX_ABH00140 As String = "ABH00140"

      ''' <summary>控除額（3）（4）（6）契約者及び主たる被保険者等が生</summary>
      Public Const ETAX_ABH00580 As String = "ABH00580"

      ''' <summary>控除額（5）配偶者の所得に関する控除</summary>
      Public Const ETAX_ABH00215 As String = "ABH00215"

      ''' <summary>控除額（7）～（11）被扶養者の所得に関する控除</summary>
      Public Const ETAX_ABH00217 As String = "ABH00217"

      ''' <summary>控除額（9）~（10）生命保険料控除に</summary>
      Public Const ETAX_ABH00220 As String = "ABH00220"

      ''' <summary>控除額（12）本人確認書類の添付</summary>
      Public Const ETAX_ABH00222 As String = "ABH00222"

      ''' <summary>
      ''' The ABH entries from ABH00225 to ABH00280 have values equal to their name suffixes.
      ''' ABH00230 and ABH00250 among them hold the same strings as ETAX_ABH00230_SHA020 and
      ''' ETAX_ABH00250_SHA020, so equality tests cannot distinguish the two names of each pair.
      ''' </summary>
      Public Const ETAX_ABH00225 As String = "ABH00225"

      ''' <summary>
      ''' ABH00227 is two past ABH00225, a step that occurs only occasionally among these tags.
      ''' </summary>
      Public Const ETAX_ABH00227 As String = "ABH00227"

      ''' <summary>
      ''' Same string as ETAX_ABH00230_SHA020 ("ABH00230"). Either constant can be used where this
      ''' value is required, and a change to one does not change the other.
      ''' </summary>
      Public Const ETAX_ABH00230 As String = "ABH00230"


      ''' <summary>
      ''' ABH00232 is two past ABH00230. The ABH tags of this region mix steps of two, three and
      ''' five.
      ''' </summary>
      Public Const ETAX_ABH00232 As String = "ABH00232"

      ''' <summary>
      ''' ABH00235 is three past ABH00232.
      ''' </summary>
      Public Const ETAX_ABH00235 As String = "ABH00235"


      ''' <summary>
      ''' ABH00237 is two past ABH00235.
      ''' </summary>
      Public Const ETAX_ABH00237 As String = "ABH00237"


      ''' <summary>
      ''' Same string as ETAX_ABH00250_SHA020 ("ABH00250"), so the two constants are interchangeable
      ''' by value while remaining separate declarations.
      ''' </summary>
      Public Const ETAX_ABH00250 As String = "ABH00250"


      ''' <summary>
      ''' ABH00255, five past ABH00250.
      ''' </summary>
      Public Const ETAX_ABH00255 As String = "ABH00255"


      ''' <summary>
      ''' ABH00260, five past ABH00255.
      ''' </summary>
      Public Const ETAX_ABH00260 As String = "ABH00260"


      ''' <summary>
      ''' ABH00265, five past ABH00260.
      ''' </summary>
      Public Const ETAX_ABH00265 As String = "ABH00265"


      ''' <summary>
      ''' ABH00280 is fifteen past ABH00265. The documented ABH00290 follows it.
      ''' </summary>
      Public Const ETAX_ABH00280 As String = "ABH00280"


      ''' <summary>税金関係控除</summary>
      Public Const ETAX_ABH00290 As String = "ABH00290"

      ''' <summary>差引所得税額（外国税額控除額控除後）</summary>
      Public Const ETAX_ABH00300 As String = "ABH00300"

      ''' <summary>災害損失金額・雑損失の金額</summary>
      Public Const ETAX_ABH00350 As String = "ABH00350"

      ''' <summary>
      ''' ABH00360 and ABH00365 follow the documented ABH00350. Within ABH00350 to ABH00380 the
      ''' steps are ten, five and then fifteen.
      ''' </summary>
      Public Const ETAX_ABH00360 As String = "ABH00360"

      ''' <summary>
      ''' ABH00365, five past ABH00360.
      ''' </summary>
      Public Const ETAX_ABH00365 As String = "ABH00365"

      ''' <summary>
      ''' ABH00380 closes the region that begins with ABH00020. The next region moves to ABH00600.
      ''' </summary>
      Public Const ETAX_ABH00380 As String = "ABH00380"

#End Region

#Region "計算明細書 源泉徴収税額還付所得"
      ''' <summary>
      ''' These three ABH values step by ten from ABH00600. They do not overlap any ABH value in the
      ''' previous region or any ETAX_ABH..._SHA020 value.
      ''' </summary>
      Public Const ETAX_ABH00600 As String = "ABH00600"
      ''' <summary>
      ''' ABH00610, the middle of the three-value run.
      ''' </summary>
      Public Const ETAX_ABH00610 As String = "ABH00610"
      ''' <summary>
      ''' ABH00620 ends the run. No other ABH006xx constant appears in the class.
      ''' </summary>
      Public Const ETAX_ABH00620 As String = "ABH00620"
#End Region

#End Region

#Region "インストールした場合など"
      ''' <summary>住所フリガナ</summary>
      Public Const ETAX_ABY00020 As String = "ABY00020"
      ''' <summary>納税者住所(帳簿書類の保存場所)</summary>
      Public Const ETAX_ABY00030 As String = "ABY00030"
      ''' <summary>統計調査員の聴取する事項</summary>
      Public Const ETAX_ABY00040 As String = "ABY00040"
      ''' <summary>自由記録程</summary>
      Public Const ETAX_ABY00060 As String = "ABY00060"
      ''' <summary>事業者等</summary>
      Public Const ETAX_ABY00070 As String = "ABY00070"
      ''' <summary>納税地を異にする適用を受ける</summary>
      Public Const ETAX_ABY00090 As String = "ABY00090"
      ''' <summary>生年月日等(1)</summary>
      Public Const ETAX_ABY00100 As String = "ABY00100"
      ''' <summary>生年月日等(2)</summary>
      Public Const ETAX_ABY00120 As String = "ABY00120"
      ''' <summary>消費税の納税地</summary>
      Public Const ETAX_ABY00130 As String = "ABY00130"
      ''' <summary>整理番号・事業年度等</summary>
      Public Const ETAX_ABY00140 As String = "ABY00140"
      ''' <summary>銀行等金融機関</summary>
      Public Const ETAX_ABY00150 As String = "ABY00150"
      ''' <summary>銀行等選択</summary>
      Public Const ETAX_ABY00160 As String = "ABY00160"
      ''' <summary>還付税額をゆうちょ銀行の口座で受け取り</summary>
      Public Const ETAX_ABY00170 As String = "ABY00170"
      ''' <summary>所得税額個人番号フォーム</summary>
      Public Const ETAX_ABY00180 As String = "ABY00180"
      ''' <summary>資本金額又は出資金額</summary>
      Public Const ETAX_ABY00190 As String = "ABY00190"
      ''' <summary>納税地異動</summary>
      Public Const ETAX_ABY00210 As String = "ABY00210"
      ''' <summary>署受付印</summary>
      Public Const ETAX_ABY00220 As String = "ABY00220"
      ''' <summary>第一表下段</summary>
      Public Const ETAX_ABY00235 As String = "ABY00235"
      ''' <summary>送金区分</summary>
      Public Const ETAX_ABY00250 As String = "ABY00250"
      ''' <summary>三表共通</summary>
      Public Const ETAX_ABY00270 As String = "ABY00270"
      ''' <summary>乙欄</summary>
      Public Const ETAX_ABY00280 As String = "ABY00280"
      ''' <summary>甲欄</summary>
      Public Const ETAX_ABY00290 As String = "ABY00290"

#End Region

#Region "各表タグ"

      ''' <summary>
      ''' In this block each value again equals the name suffix. ABI00010, ABI00030, ABI00060,
      ''' ABI00070, ABI00150, ABI00170 and ABI00180 are the same strings as the matching
      ''' ETAX_ABI..._SHA020 constants, so each of those values is reachable under two names.
      ''' </summary>
      Public Const ETAX_ABI00010 As String = "ABI00010"
      ''' <summary>
      ''' Same string as ETAX_ABI00030_SHA020.
      ''' </summary>
      Public Const ETAX_ABI00030 As String = "ABI00030"
      ''' <summary>
      ''' ABI00040 has no _SHA020 counterpart, unlike ABI00030 before it.
      ''' </summary>
      Public Const ETAX_ABI00040 As String = "ABI00040"
      ''' <summary>
      ''' ABI00045 breaks the ten-step, five past ABI00040.
      ''' </summary>
      Public Const ETAX_ABI00045 As String = "ABI00045"
      ''' <summary>
      ''' Same string as ETAX_ABI00060_SHA020.
      ''' </summary>
      Public Const ETAX_ABI00060 As String = "ABI00060"
      ''' <summary>
      ''' Same string as ETAX_ABI00070_SHA020.
      ''' </summary>
      Public Const ETAX_ABI00070 As String = "ABI00070"
      ''' <summary>
      ''' ABI00090 through ABI00106 mix steps of ten, four and two, so these tags cannot be
      ''' generated by a fixed increment.
      ''' </summary>
      Public Const ETAX_ABI00090 As String = "ABI00090"
      Public Const ETAX_ABI00100 As String = "ABI00100"
      ''' <summary>
      ''' ABI00104 and ABI00106 lie between ABI00100 and ABI00130.
      ''' </summary>
      Public Const ETAX_ABI00104 As String = "ABI00104"
      Public Const ETAX_ABI00106 As String = "ABI00106"
      ''' <summary>
      ''' ABI00130 and ABI00140 have no _SHA020 counterparts.
      ''' </summary>
      Public Const ETAX_ABI00130 As String = "ABI00130"
      Public Const ETAX_ABI00140 As String = "ABI00140"
      ''' <summary>
      ''' Same string as ETAX_ABI00150_SHA020.
      ''' </summary>
      Public Const ETAX_ABI00150 As String = "ABI00150"
      ''' <summary>
      ''' Same string as ETAX_ABI00170_SHA020.
      ''' </summary>
      Public Const ETAX_ABI00170 As String = "ABI00170"
      ''' <summary>
      ''' Same string as ETAX_ABI00180_SHA020. This is the last ABI value that overlaps that group.
      ''' </summary>
      Public Const ETAX_ABI00180 As String = "ABI00180"
      ''' <summary>
      ''' ABI00200 through ABI00280 have no _SHA020 counterparts. After ABI00280 the run jumps to
      ''' ABI00410.
      ''' </summary>
      Public Const ETAX_ABI00200 As String = "ABI00200"
      Public Const ETAX_ABI00210 As String = "ABI00210"
      Public Const ETAX_ABI00220 As String = "ABI00220"
      Public Const ETAX_ABI00240 As String = "ABI00240"
      Public Const ETAX_ABI00250 As String = "ABI00250"
      Public Const ETAX_ABI00270 As String = "ABI00270"
      Public Const ETAX_ABI00280 As String = "ABI00280"
      ''' <summary>
      ''' ABI00410 starts a second ABI stretch after a gap of 130 from ABI00280. The ABI tags here
      ''' end at ABI00520.
      ''' </summary>
      Public Const ETAX_ABI00410 As String = "ABI00410"
      Public Const ETAX_ABI00420 As String = "ABI00420"
      Public Const ETAX_ABI00430 As String = "ABI00430"
      Public Const ETAX_ABI00440 As String = "ABI00440"
      Public Const ETAX_ABI00450 As String = "ABI00450"
      Public Const ETAX_ABI00470 As String = "ABI00470"
      Public Const ETAX_ABI00480 As String = "ABI00480"
      Public Const ETAX_ABI00490 As String = "ABI00490"
      Public Const ETAX_ABI00510 As String = "ABI00510"
      ''' <summary>
      ''' ABI00520 is the last ABI value in the class. The block then moves to the ABK, ABL, ABM and
      ''' ABN prefixes.
      ''' </summary>
      Public Const ETAX_ABI00520 As String = "ABI00520"
      ''' <summary>
      ''' ABK00065 is the only ABK constant without a _SHA020 suffix. Its value does not coincide
      ''' with any of ETAX_ABK00010_SHA020 to ETAX_ABK00040_SHA020.
      ''' </summary>
      Public Const ETAX_ABK00065 As String = "ABK00065"
      ''' <summary>
      ''' ABL00040, ABL00050, ABL00070, ABL00080, ABL00130, ABL00160 and ABL00170 in this run equal
      ''' the values of the matching ETAX_ABL..._SHA020 constants. The others, such as ABL00090 and
      ''' ABL00125, exist only here.
      ''' </summary>
      Public Const ETAX_ABL00040 As String = "ABL00040"
      ''' <summary>
      ''' Same string as ETAX_ABL00050_SHA020.
      ''' </summary>
      Public Const ETAX_ABL00050 As String = "ABL00050"
      ''' <summary>
      ''' Same string as ETAX_ABL00070_SHA020.
      ''' </summary>
      Public Const ETAX_ABL00070 As String = "ABL00070"
      ''' <summary>
      ''' Same string as ETAX_ABL00080_SHA020.
      ''' </summary>
      Public Const ETAX_ABL00080 As String = "ABL00080"
      ''' <summary>
      ''' ABL00090 has no _SHA020 counterpart.
      ''' </summary>
      Public Const ETAX_ABL00090 As String = "ABL00090"
      ''' <summary>
      ''' ABL00125 steps by five, between ABL00090 and ABL00130.
      ''' </summary>
      Public Const ETAX_ABL00125 As String = "ABL00125"
      ''' <summary>
      ''' Same string as ETAX_ABL00130_SHA020.
      ''' </summary>
      Public Const ETAX_ABL00130 As String = "ABL00130"
      ''' <summary>
      ''' ABL00137 is seven past ABL00130, a step that appears nowhere else in this run.
      ''' </summary>
      Public Const ETAX_ABL00137 As String = "ABL00137"
      ''' <summary>
      ''' Same string as ETAX_ABL00160_SHA020.
      ''' </summary>
      Public Const ETAX_ABL00160 As String = "ABL00160"
      ''' <summary>
      ''' Same string as ETAX_ABL00170_SHA020.
      ''' </summary>
      Public Const ETAX_ABL00170 As String = "ABL00170"
      ''' <summary>
      ''' ABL00180 has no _SHA020 counterpart, although ABL00190 and ABL00200 exist only in that
      ''' group.
      ''' </summary>
      Public Const ETAX_ABL00180 As String = "ABL00180"
      Public Const ETAX_ABL00220 As String = "ABL00220"
      Public Const ETAX_ABL00230 As String = "ABL00230"
      Public Const ETAX_ABL00250 As String = "ABL00250"
      Public Const ETAX_ABL00260 As String = "ABL00260"
      Public Const ETAX_ABL00270 As String = "ABL00270"
      ''' <summary>
      ''' ABL00305 and ABL00325 use a five-offset among ten-step neighbours.
      ''' </summary>
      Public Const ETAX_ABL00305 As String = "ABL00305"
      Public Const ETAX_ABL00310 As String = "ABL00310"
      Public Const ETAX_ABL00325 As String = "ABL00325"
      Public Const ETAX_ABL00350 As String = "ABL00350"
      Public Const ETAX_ABL00360 As String = "ABL00360"
      Public Const ETAX_ABL00410 As String = "ABL00410"
      Public Const ETAX_ABL00440 As String = "ABL00440"
      Public Const ETAX_ABL00450 As String = "ABL00450"
      Public Const ETAX_ABL00470 As String = "ABL00470"
      Public Const ETAX_ABL00480 As String = "ABL00480"
      Public Const ETAX_ABL00490 As String = "ABL00490"
      Public Const ETAX_ABL00500 As String = "ABL00500"
      ''' <summary>
      ''' ABL00505 sits between ABL00500 and ABL00510.
      ''' </summary>
      Public Const ETAX_ABL00505 As String = "ABL00505"
      Public Const ETAX_ABL00510 As String = "ABL00510"
      Public Const ETAX_ABL00520 As String = "ABL00520"
      Public Const ETAX_ABL00530 As String = "ABL00530"
      Public Const ETAX_ABL00550 As String = "ABL00550"
      Public Const ETAX_ABL00560 As String = "ABL00560"
      Public Const ETAX_ABL00570 As String = "ABL00570"
      Public Const ETAX_ABL00580 As String = "ABL00580"
      ''' <summary>
      ''' ABL00585 sits between ABL00580 and ABL00590.
      ''' </summary>
      Public Const ETAX_ABL00585 As String = "ABL00585"
      Public Const ETAX_ABL00590 As String = "ABL00590"
      Public Const ETAX_ABL00600 As String = "ABL00600"
      Public Const ETAX_ABL00610 As String = "ABL00610"
      Public Const ETAX_ABL00650 As String = "ABL00650"
      Public Const ETAX_ABL00660 As String = "ABL00660"
      Public Const ETAX_ABL00670 As String = "ABL00670"
      Public Const ETAX_ABL00680 As String = "ABL00680"
      Public Const ETAX_ABL00690 As String = "ABL00690"
      Public Const ETAX_ABL00700 As String = "ABL00700"
      Public Const ETAX_ABL00710 As String = "ABL00710"
      Public Const ETAX_ABL00730 As String = "ABL00730"
      Public Const ETAX_ABL00740 As String = "ABL00740"
      Public Const ETAX_ABL00750 As String = "ABL00750"
      Public Const ETAX_ABL00770 As String = "ABL00770"
      Public Const ETAX_ABL00780 As String = "ABL00780"
      Public Const ETAX_ABL00790 As String = "ABL00790"
      Public Const ETAX_ABL00800 As String = "ABL00800"
      Public Const ETAX_ABL00850 As String = "ABL00850"
      ''' <summary>
      ''' ABL00867 is the last ABL00xxx value before the list jumps to ABL01060.
      ''' </summary>
      Public Const ETAX_ABL00867 As String = "ABL00867"
      ''' <summary>
      ''' The ABL01060 to ABL01130 entries come before ABL00920 to ABL00960 in the listing.
      ''' Declaration order has no effect on values, but anyone scanning for a tag by position
      ''' should search by name instead.
      ''' </summary>
      Public Const ETAX_ABL01060 As String = "ABL01060"
      Public Const ETAX_ABL01070 As String = "ABL01070"
      Public Const ETAX_ABL01090 As String = "ABL01090"
      Public Const ETAX_ABL01100 As String = "ABL01100"
      Public Const ETAX_ABL01120 As String = "ABL01120"
      Public Const ETAX_ABL01130 As String = "ABL01130"
      ''' <summary>
      ''' The list returns to ABL00920 after the ABL01xxx entries. ABL00937 below is seven past
      ''' ABL00930.
      ''' </summary>
      Public Const ETAX_ABL00920 As String = "ABL00920"
      Public Const ETAX_ABL00930 As String = "ABL00930"
      Public Const ETAX_ABL00937 As String = "ABL00937"
      Public Const ETAX_ABL00950 As String = "ABL00950"
      ''' <summary>
      ''' ABL00960 is the last ABL constant of this block.
      ''' </summary>
      Public Const ETAX_ABL00960 As String = "ABL00960"
      ''' <summary>
      ''' ABM00065 is the only ABM tag before ABM00120, ABM00140 and ABM00150, which are declared
      ''' much further down.
      ''' </summary>
      Public Const ETAX_ABM00065 As String = "ABM00065"
      ''' <summary>
      ''' The ABN run starts at ABN00030 and jumps to ABN00086 and ABN00089. These three-step and
      ''' fifty-six-step gaps rule out generating the tags arithmetically.
      ''' </summary>
      Public Const ETAX_ABN00030 As String = "ABN00030"
      Public Const ETAX_ABN00086 As String = "ABN00086"
      Public Const ETAX_ABN00089 As String = "ABN00089"
      Public Const ETAX_ABN00090 As String = "ABN00090"
      Public Const ETAX_ABN00100 As String = "ABN00100"
      Public Const ETAX_ABN00110 As String = "ABN00110"
      ''' <summary>
      ''' ABN00115 is five past ABN00110.
      ''' </summary>
      Public Const ETAX_ABN00115 As String = "ABN00115"
      Public Const ETAX_ABN00120 As String = "ABN00120"
      Public Const ETAX_ABN00130 As String = "ABN00130"
      Public Const ETAX_ABN00140 As String = "ABN00140"
      Public Const ETAX_ABN00150 As String = "ABN00150"
      Public Const ETAX_ABN00170 As String = "ABN00170"
      Public Const ETAX_ABN00180 As String = "ABN00180"
      Public Const ETAX_ABN00190 As String = "ABN00190"
      Public Const ETAX_ABN00200 As String = "ABN00200"
      Public Const ETAX_ABN00210 As String = "ABN00210"
      Public Const ETAX_ABN00250 As String = "ABN00250"
      Public Const ETAX_ABN00260 As String = "ABN00260"
      Public Const ETAX_ABN00270 As String = "ABN00270"
      ''' <summary>
      ''' ABN00275 is five past ABN00270.
      ''' </summary>
      Public Const ETAX_ABN00275 As String = "ABN00275"
      Public Const ETAX_ABN00280 As String = "ABN00280"
      Public Const ETAX_ABN00290 As String = "ABN00290"
      Public Const ETAX_ABN00300 As String = "ABN00300"
      Public Const ETAX_ABN00310 As String = "ABN00310"
      Public Const ETAX_ABN00330 As String = "ABN00330"
      Public Const ETAX_ABN00340 As String = "ABN00340"
      Public Const ETAX_ABN00350 As String = "ABN00350"
      Public Const ETAX_ABN00360 As String = "ABN00360"
      Public Const ETAX_ABN00370 As String = "ABN00370"
      Public Const ETAX_ABN00390 As String = "ABN00390"
      Public Const ETAX_ABN00400 As String = "ABN00400"
      Public Const ETAX_ABN00410 As String = "ABN00410"
      Public Const ETAX_ABN00420 As String = "ABN00420"
      ''' <summary>
      ''' ABN00450 and ABN00460 are followed by ABN01640, not ABN00540, so this stretch of the list
      ''' is out of numeric order.
      ''' </summary>
      Public Const ETAX_ABN00450 As String = "ABN00450"
      Public Const ETAX_ABN00460 As String = "ABN00460"
      ''' <summary>
      ''' ABN01640 to ABN01770 are declared before ABN00540 and ABN01610. Numeric order and
      ''' declaration order diverge here.
      ''' </summary>
      Public Const ETAX_ABN01640 As String = "ABN01640"
      Public Const ETAX_ABN01650 As String = "ABN01650"
      Public Const ETAX_ABN01660 As String = "ABN01660"
      Public Const ETAX_ABN01670 As String = "ABN01670"
      Public Const ETAX_ABN01690 As String = "ABN01690"
      Public Const ETAX_ABN01700 As String = "ABN01700"
      Public Const ETAX_ABN01710 As String = "ABN01710"
      Public Const ETAX_ABN01720 As String = "ABN01720"
      Public Const ETAX_ABN01740 As String = "ABN01740"
      Public Const ETAX_ABN01750 As String = "ABN01750"
      Public Const ETAX_ABN01760 As String = "ABN01760"
      Public Const ETAX_ABN01770 As String = "ABN01770"
      ''' <summary>
      ''' ABN00540 resumes the lower numbers. It is followed by ABN01610 and ABN01620, then
      ''' ABN00620.
      ''' </summary>
      Public Const ETAX_ABN00540 As String = "ABN00540"
      ''' <summary>
      ''' ABN01610 and ABN01620 are placed among the ABN00xxx values, not with ABN01640.
      ''' </summary>
      Public Const ETAX_ABN01610 As String = "ABN01610"
      Public Const ETAX_ABN01620 As String = "ABN01620"
      ''' <summary>
      ''' The list resumes ascending order at ABN00620 and continues to ABN01590.
      ''' </summary>
      Public Const ETAX_ABN00620 As String = "ABN00620"
      Public Const ETAX_ABN00630 As String = "ABN00630"
      Public Const ETAX_ABN00680 As String = "ABN00680"
      Public Const ETAX_ABN00690 As String = "ABN00690"
      ''' <summary>
      ''' ABN00693 and ABN00696 step by three between ABN00690 and ABN00700.
      ''' </summary>
      Public Const ETAX_ABN00693 As String = "ABN00693"
      Public Const ETAX_ABN00696 As String = "ABN00696"
      Public Const ETAX_ABN00700 As String = "ABN00700"
      Public Const ETAX_ABN00810 As String = "ABN00810"
      Public Const ETAX_ABN00860 As String = "ABN00860"
      Public Const ETAX_ABN00880 As String = "ABN00880"
      Public Const ETAX_ABN00890 As String = "ABN00890"
      Public Const ETAX_ABN00900 As String = "ABN00900"
      Public Const ETAX_ABN00930 As String = "ABN00930"
      Public Const ETAX_ABN00980 As String = "ABN00980"
      Public Const ETAX_ABN01000 As String = "ABN01000"
      Public Const ETAX_ABN01010 As String = "ABN01010"
      Public Const ETAX_ABN01020 As String = "ABN01020"
      Public Const ETAX_ABN01040 As String = "ABN01040"
      Public Const ETAX_ABN01070 As String = "ABN01070"
      Public Const ETAX_ABN01120 As String = "ABN01120"
      Public Const ETAX_ABN01140 As String = "ABN01140"
      Public Const ETAX_ABN01150 As String = "ABN01150"
      Public Const ETAX_ABN01160 As String = "ABN01160"
      Public Const ETAX_ABN01180 As String = "ABN01180"
      Public Const ETAX_ABN01200 As String = "ABN01200"
      Public Const ETAX_ABN01230 As String = "ABN01230"
      Public Const ETAX_ABN01280 As String = "ABN01280"
      Public Const ETAX_ABN01300 As String = "ABN01300"
      Public Const ETAX_ABN01310 As String = "ABN01310"
      Public Const ETAX_ABN01320 As String = "ABN01320"
      Public Const ETAX_ABN01340 As String = "ABN01340"
      Public Const ETAX_ABN01360 As String = "ABN01360"
      Public Const ETAX_ABN01390 As String = "ABN01390"
      Public Const ETAX_ABN01440 As String = "ABN01440"
      Public Const ETAX_ABN01460 As String = "ABN01460"
      Public Const ETAX_ABN01470 As String = "ABN01470"
      Public Const ETAX_ABN01490 As String = "ABN01490"
      Public Const ETAX_ABN01510 As String = "ABN01510"
      Public Const ETAX_ABN01520 As String = "ABN01520"
      Public Const ETAX_ABN01540 As String = "ABN01540"
      Public Const ETAX_ABN01550 As String = "ABN01550"
      Public Const ETAX_ABN01560 As String = "ABN01560"
      Public Const ETAX_ABN01570 As String = "ABN01570"
      Public Const ETAX_ABN01580 As String = "ABN01580"
      ''' <summary>
      ''' ABN01590 is the last ABN constant.
      ''' </summary>
      Public Const ETAX_ABN01590 As String = "ABN01590"
      ''' <summary>
      ''' ABP00020 and ABP00030 here hold the same strings as ETAX_ABP00020_SHA020_2 and
      ''' ETAX_ABP00030_SHA020_2 declared later, so each value has two names.
      ''' </summary>
      Public Const ETAX_ABP00020 As String = "ABP00020"
      ''' <summary>
      ''' Same string as ETAX_ABP00030_SHA020_2.
      ''' </summary>
      Public Const ETAX_ABP00030 As String = "ABP00030"
      Public Const ETAX_ABP00080 As String = "ABP00080"
      Public Const ETAX_ABP00090 As String = "ABP00090"
      Public Const ETAX_ABP00100 As String = "ABP00100"
      Public Const ETAX_ABP00110 As String = "ABP00110"
      Public Const ETAX_ABP00120 As String = "ABP00120"
      Public Const ETAX_ABP00150 As String = "ABP00150"
      Public Const ETAX_ABP00160 As String = "ABP00160"
      Public Const ETAX_ABP00170 As String = "ABP00170"
      Public Const ETAX_ABP00180 As String = "ABP00180"
      Public Const ETAX_ABP00190 As String = "ABP00190"
      Public Const ETAX_ABP00220 As String = "ABP00220"
      Public Const ETAX_ABP00230 As String = "ABP00230"
      Public Const ETAX_ABP00240 As String = "ABP00240"
      Public Const ETAX_ABP00250 As String = "ABP00250"
      Public Const ETAX_ABP00260 As String = "ABP00260"
      Public Const ETAX_ABP00500 As String = "ABP00500"
      Public Const ETAX_ABP00510 As String = "ABP00510"
      Public Const ETAX_ABP00530 As String = "ABP00530"
      Public Const ETAX_ABP00550 As String = "ABP00550"
      Public Const ETAX_ABP00560 As String = "ABP00560"
      Public Const ETAX_ABP00570 As String = "ABP00570"
      Public Const ETAX_ABP00580 As String = "ABP00580"
      Public Const ETAX_ABP00620 As String = "ABP00620"
      Public Const ETAX_ABP00630 As String = "ABP00630"
      Public Const ETAX_ABP00650 As String = "ABP00650"
      Public Const ETAX_ABP00670 As String = "ABP00670"
      Public Const ETAX_ABP00680 As String = "ABP00680"
      Public Const ETAX_ABP00690 As String = "ABP00690"
      Public Const ETAX_ABP00700 As String = "ABP00700"
      Public Const ETAX_ABP00740 As String = "ABP00740"
      Public Const ETAX_ABP00750 As String = "ABP00750"
      Public Const ETAX_ABP00770 As String = "ABP00770"
      Public Const ETAX_ABP00790 As String = "ABP00790"
      Public Const ETAX_ABP00800 As String = "ABP00800"
      Public Const ETAX_ABP00810 As String = "ABP00810"
      Public Const ETAX_ABP00820 As String = "ABP00820"
      Public Const ETAX_ABP00870 As String = "ABP00870"
      Public Const ETAX_ABP00880 As String = "ABP00880"
      Public Const ETAX_ABP00900 As String = "ABP00900"
      Public Const ETAX_ABP00920 As String = "ABP00920"
      Public Const ETAX_ABP00930 As String = "ABP00930"
      Public Const ETAX_ABP00940 As String = "ABP00940"
      Public Const ETAX_ABP00950 As String = "ABP00950"
      Public Const ETAX_ABP00990 As String = "ABP00990"
      Public Const ETAX_ABP01000 As String = "ABP01000"
      Public Const ETAX_ABP01020 As String = "ABP01020"
      Public Const ETAX_ABP01040 As String = "ABP01040"
      Public Const ETAX_ABP01050 As String = "ABP01050"
      Public Const ETAX_ABP01060 As String = "ABP01060"
      Public Const ETAX_ABP01070 As String = "ABP01070"
      Public Const ETAX_ABP01110 As String = "ABP01110"
      Public Const ETAX_ABP01120 As String = "ABP01120"
      Public Const ETAX_ABP01140 As String = "ABP01140"
      Public Const ETAX_ABP01160 As String = "ABP01160"
      Public Const ETAX_ABP01170 As String = "ABP01170"
      Public Const ETAX_ABP01180 As String = "ABP01180"
      Public Const ETAX_ABP01190 As String = "ABP01190"
      ''' <summary>
      ''' ABP01194, ABP01195 and ABP01197 step by one and two, finer than the tens around them.
      ''' </summary>
      Public Const ETAX_ABP01194 As String = "ABP01194"
      Public Const ETAX_ABP01195 As String = "ABP01195"
      Public Const ETAX_ABP01197 As String = "ABP01197"
      ''' <summary>
      ''' ABP01445 lies between ABP01197 and ABP01520, with no neighbours closer than 248 either
      ''' way.
      ''' </summary>
      Public Const ETAX_ABP01445 As String = "ABP01445"
      Public Const ETAX_ABP01520 As String = "ABP01520"
      Public Const ETAX_ABP01530 As String = "ABP01530"
      ''' <summary>
      ''' ABP01540 is the last ABP constant of this block.
      ''' </summary>
      Public Const ETAX_ABP01540 As String = "ABP01540"
      ''' <summary>
      ''' ADB00020 to ADB00080 skip 00050 through 00070.
      ''' </summary>
      Public Const ETAX_ADB00020 As String = "ADB00020"
      Public Const ETAX_ADB00030 As String = "ADB00030"
      Public Const ETAX_ADB00040 As String = "ADB00040"
      Public Const ETAX_ADB00080 As String = "ADB00080"
      ''' <summary>
      ''' The ADC entries are declared as 00010, 00070, 00030, 00050, not in numeric order. Each
      ''' value still equals its name suffix.
      ''' </summary>
      Public Const ETAX_ADC00010 As String = "ADC00010"
      Public Const ETAX_ADC00070 As String = "ADC00070"
      Public Const ETAX_ADC00030 As String = "ADC00030"
      Public Const ETAX_ADC00050 As String = "ADC00050"
      ''' <summary>
      ''' ADD00000 ends in five zeros, like ADH00000, AGB00000 and the other "00000" tags in this
      ''' class.
      ''' </summary>
      Public Const ETAX_ADD00000 As String = "ADD00000"
      ''' <summary>
      ''' ADDINFO is a word rather than a three-letter, five-digit code. It shares its first three
      ''' letters with ADD00000, so a check such as StartsWith("ADD") matches both values.
      ''' </summary>
      Public Const ETAX_ADDINFO As String = "ADDINFO"
      ''' <summary>
      ''' ADE values step by ten from ADE00020 to ADE00050.
      ''' </summary>
      Public Const ETAX_ADE00020 As String = "ADE00020"
      Public Const ETAX_ADE00030 As String = "ADE00030"
      Public Const ETAX_ADE00040 As String = "ADE00040"
      Public Const ETAX_ADE00050 As String = "ADE00050"
      ''' <summary>
      ''' ADF00020 and ADF00040 skip ADF00030.
      ''' </summary>
      Public Const ETAX_ADF00020 As String = "ADF00020"
      Public Const ETAX_ADF00040 As String = "ADF00040"
      ''' <summary>
      ''' ADG00010 and ADG00020 are the only ADG tags.
      ''' </summary>
      Public Const ETAX_ADG00010 As String = "ADG00010"
      Public Const ETAX_ADG00020 As String = "ADG00020"
      ''' <summary>
      ''' ADH00000 stands alone, with no other ADH value.
      ''' </summary>
      Public Const ETAX_ADH00000 As String = "ADH00000"
      ''' <summary>
      ''' AGB00000, AGC00000 and AGD00000 each end in five zeros and have no numbered siblings.
      ''' </summary>
      Public Const ETAX_AGB00000 As String = "AGB00000"
      Public Const ETAX_AGC00000 As String = "AGC00000"
      Public Const ETAX_AGD00000 As String = "AGD00000"
      ''' <summary>
      ''' AGF00010 is the only AGF constant.
      ''' </summary>
      Public Const ETAX_AGF00010 As String = "AGF00010"
      ''' <summary>
      ''' AGG values step mostly by thirty from AGG00030 to AGG00200, then by ten from AGG00200 to
      ''' AGG00430, with gaps at AGG00260, AGG00280, AGG00290 and AGG00320.
      ''' </summary>
      Public Const ETAX_AGG00030 As String = "AGG00030"
      Public Const ETAX_AGG00050 As String = "AGG00050"
      Public Const ETAX_AGG00080 As String = "AGG00080"
      Public Const ETAX_AGG00110 As String = "AGG00110"
      Public Const ETAX_AGG00140 As String = "AGG00140"
      Public Const ETAX_AGG00170 As String = "AGG00170"
      Public Const ETAX_AGG00200 As String = "AGG00200"
      Public Const ETAX_AGG00210 As String = "AGG00210"
      Public Const ETAX_AGG00220 As String = "AGG00220"
      Public Const ETAX_AGG00230 As String = "AGG00230"
      Public Const ETAX_AGG00240 As String = "AGG00240"
      Public Const ETAX_AGG00250 As String = "AGG00250"
      Public Const ETAX_AGG00270 As String = "AGG00270"
      Public Const ETAX_AGG00300 As String = "AGG00300"
      Public Const ETAX_AGG00310 As String = "AGG00310"
      Public Const ETAX_AGG00330 As String = "AGG00330"
      Public Const ETAX_AGG00340 As String = "AGG00340"
      Public Const ETAX_AGG00350 As String = "AGG00350"
      Public Const ETAX_AGG00360 As String = "AGG00360"
      Public Const ETAX_AGG00370 As String = "AGG00370"
      Public Const ETAX_AGG00380 As String = "AGG00380"
      Public Const ETAX_AGG00390 As String = "AGG00390"
      Public Const ETAX_AGG00400 As String = "AGG00400"
      Public Const ETAX_AGG00410 As String = "AGG00410"
      Public Const ETAX_AGG00420 As String = "AGG00420"
      Public Const ETAX_AGG00430 As String = "AGG00430"
      ''' <summary>
      ''' AHF00010 and AHF00030 skip AHF00020.
      ''' </summary>
      Public Const ETAX_AHF00010 As String = "AHF00010"
      Public Const ETAX_AHF00030 As String = "AHF00030"
      ''' <summary>
      ''' AHG00020 to AHG00090 skip AHG00050.
      ''' </summary>
      Public Const ETAX_AHG00020 As String = "AHG00020"
      Public Const ETAX_AHG00030 As String = "AHG00030"
      Public Const ETAX_AHG00040 As String = "AHG00040"
      Public Const ETAX_AHG00060 As String = "AHG00060"
      Public Const ETAX_AHG00070 As String = "AHG00070"
      Public Const ETAX_AHG00080 As String = "AHG00080"
      Public Const ETAX_AHG00090 As String = "AHG00090"
      ''' <summary>
      ''' AHH values fall in three runs: 00030–00050, 00080–00100 and 00140–00160.
      ''' </summary>
      Public Const ETAX_AHH00030 As String = "AHH00030"
      Public Const ETAX_AHH00040 As String = "AHH00040"
      Public Const ETAX_AHH00050 As String = "AHH00050"
      Public Const ETAX_AHH00080 As String = "AHH00080"
      Public Const ETAX_AHH00090 As String = "AHH00090"
      Public Const ETAX_AHH00100 As String = "AHH00100"
      Public Const ETAX_AHH00140 As String = "AHH00140"
      Public Const ETAX_AHH00150 As String = "AHH00150"
      Public Const ETAX_AHH00160 As String = "AHH00160"
      ''' <summary>
      ''' CJB00010 to CJB00050 skip CJB00030.
      ''' </summary>
      Public Const ETAX_CJB00010 As String = "CJB00010"
      Public Const ETAX_CJB00020 As String = "CJB00020"
      Public Const ETAX_CJB00040 As String = "CJB00040"
      Public Const ETAX_CJB00050 As String = "CJB00050"
      ''' <summary>
      ''' CJC values step by ten from CJC00020 to CJC00270, with gaps at CJC00100, CJC00170,
      ''' CJC00180 and CJC00250.
      ''' </summary>
      Public Const ETAX_CJC00020 As String = "CJC00020"
      Public Const ETAX_CJC00030 As String = "CJC00030"
      Public Const ETAX_CJC00040 As String = "CJC00040"
      Public Const ETAX_CJC00050 As String = "CJC00050"
      Public Const ETAX_CJC00060 As String = "CJC00060"
      Public Const ETAX_CJC00070 As String = "CJC00070"
      Public Const ETAX_CJC00080 As String = "CJC00080"
      Public Const ETAX_CJC00090 As String = "CJC00090"
      Public Const ETAX_CJC00110 As String = "CJC00110"
      Public Const ETAX_CJC00120 As String = "CJC00120"
      Public Const ETAX_CJC00130 As String = "CJC00130"
      Public Const ETAX_CJC00140 As String = "CJC00140"
      Public Const ETAX_CJC00150 As String = "CJC00150"
      Public Const ETAX_CJC00160 As String = "CJC00160"
      Public Const ETAX_CJC00190 As String = "CJC00190"
      Public Const ETAX_CJC00200 As String = "CJC00200"
      Public Const ETAX_CJC00210 As String = "CJC00210"
      Public Const ETAX_CJC00220 As String = "CJC00220"
      Public Const ETAX_CJC00230 As String = "CJC00230"
      Public Const ETAX_CJC00240 As String = "CJC00240"
      Public Const ETAX_CJC00260 As String = "CJC00260"
      Public Const ETAX_CJC00270 As String = "CJC00270"
      ''' <summary>
      ''' CJD values come in pairs ten apart (00050/00060, 00090/00100, 00130/00140, …), and then,
      ''' from CJD00540, in a nearly continuous ten-step run with an extra CJD00595 and CJD00675.
      ''' </summary>
      Public Const ETAX_CJD00020 As String = "CJD00020"
      Public Const ETAX_CJD00050 As String = "CJD00050"
      Public Const ETAX_CJD00060 As String = "CJD00060"
      Public Const ETAX_CJD00090 As String = "CJD00090"
      Public Const ETAX_CJD00100 As String = "CJD00100"
      Public Const ETAX_CJD00130 As String = "CJD00130"
      Public Const ETAX_CJD00140 As String = "CJD00140"
      Public Const ETAX_CJD00220 As String = "CJD00220"
      Public Const ETAX_CJD00230 As String = "CJD00230"
      Public Const ETAX_CJD00260 As String = "CJD00260"
      Public Const ETAX_CJD00270 As String = "CJD00270"
      Public Const ETAX_CJD00340 As String = "CJD00340"
      Public Const ETAX_CJD00360 As String = "CJD00360"
      Public Const ETAX_CJD00370 As String = "CJD00370"
      Public Const ETAX_CJD00400 As String = "CJD00400"
      Public Const ETAX_CJD00410 As String = "CJD00410"
      Public Const ETAX_CJD00440 As String = "CJD00440"
      Public Const ETAX_CJD00450 As String = "CJD00450"
      Public Const ETAX_CJD00520 As String = "CJD00520"
      Public Const ETAX_CJD00540 As String = "CJD00540"
      Public Const ETAX_CJD00550 As String = "CJD00550"
      Public Const ETAX_CJD00560 As String = "CJD00560"
      Public Const ETAX_CJD00570 As String = "CJD00570"
      Public Const ETAX_CJD00580 As String = "CJD00580"
      Public Const ETAX_CJD00590 As String = "CJD00590"
      ''' <summary>
      ''' CJD00595 is five past CJD00590.
      ''' </summary>
      Public Const ETAX_CJD00595 As String = "CJD00595"
      Public Const ETAX_CJD00600 As String = "CJD00600"
      Public Const ETAX_CJD00610 As String = "CJD00610"
      Public Const ETAX_CJD00630 As String = "CJD00630"
      Public Const ETAX_CJD00640 As String = "CJD00640"
      Public Const ETAX_CJD00650 As String = "CJD00650"
      Public Const ETAX_CJD00660 As String = "CJD00660"
      Public Const ETAX_CJD00670 As String = "CJD00670"
      ''' <summary>
      ''' CJD00675 is five past CJD00670.
      ''' </summary>
      Public Const ETAX_CJD00675 As String = "CJD00675"
      Public Const ETAX_CJD00680 As String = "CJD00680"
      Public Const ETAX_CJD00690 As String = "CJD00690"
      ''' <summary>
      ''' CJE00010 and CJE00020 are the only CJE tags.
      ''' </summary>
      Public Const ETAX_CJE00010 As String = "CJE00010"
      Public Const ETAX_CJE00020 As String = "CJE00020"
      ''' <summary>
      ''' AMB values: 00010, 00050, 00070, 00080 and 00110.
      ''' </summary>
      Public Const ETAX_AMB00010 As String = "AMB00010"
      Public Const ETAX_AMB00050 As String = "AMB00050"
      Public Const ETAX_AMB00070 As String = "AMB00070"
      Public Const ETAX_AMB00080 As String = "AMB00080"
      Public Const ETAX_AMB00110 As String = "AMB00110"
      ''' <summary>
      ''' The AMF run spans AMF00030 to AMF02400 and is not declared in ascending order. The blocks
      ''' starting at AMF02120, AMF01510, AMF02230, AMF01600 and AMF02040 interleave.
      ''' </summary>
      Public Const ETAX_AMF00030 As String = "AMF00030"
      Public Const ETAX_AMF00040 As String = "AMF00040"
      Public Const ETAX_AMF00060 As String = "AMF00060"
      Public Const ETAX_AMF00070 As String = "AMF00070"
      Public Const ETAX_AMF00080 As String = "AMF00080"
      Public Const ETAX_AMF00100 As String = "AMF00100"
      Public Const ETAX_AMF00120 As String = "AMF00120"
      Public Const ETAX_AMF00130 As String = "AMF00130"
      Public Const ETAX_AMF00150 As String = "AMF00150"
      Public Const ETAX_AMF00190 As String = "AMF00190"
      Public Const ETAX_AMF00200 As String = "AMF00200"
      Public Const ETAX_AMF00210 As String = "AMF00210"
      Public Const ETAX_AMF00220 As String = "AMF00220"
      Public Const ETAX_AMF00230 As String = "AMF00230"
      Public Const ETAX_AMF00240 As String = "AMF00240"
      Public Const ETAX_AMF00250 As String = "AMF00250"
      Public Const ETAX_AMF00260 As String = "AMF00260"
      Public Const ETAX_AMF00270 As String = "AMF00270"
      Public Const ETAX_AMF00280 As String = "AMF00280"
      Public Const ETAX_AMF00290 As String = "AMF00290"
      Public Const ETAX_AMF00300 As String = "AMF00300"
      Public Const ETAX_AMF00310 As String = "AMF00310"
      Public Const ETAX_AMF00320 As String = "AMF00320"
      Public Const ETAX_AMF00330 As String = "AMF00330"
      Public Const ETAX_AMF00340 As String = "AMF00340"
      Public Const ETAX_AMF00350 As String = "AMF00350"
      ''' <summary>
      ''' AMF00355 is five past AMF00350.
      ''' </summary>
      Public Const ETAX_AMF00355 As String = "AMF00355"
      Public Const ETAX_AMF00360 As String = "AMF00360"
      Public Const ETAX_AMF00370 As String = "AMF00370"
      Public Const ETAX_AMF00420 As String = "AMF00420"
      ''' <summary>
      ''' AMF00425 is five past AMF00420.
      ''' </summary>
      Public Const ETAX_AMF00425 As String = "AMF00425"
      Public Const ETAX_AMF00430 As String = "AMF00430"
      Public Const ETAX_AMF00460 As String = "AMF00460"
      Public Const ETAX_AMF00470 As String = "AMF00470"
      ''' <summary>
      ''' AMF00475 is five past AMF00470.
      ''' </summary>
      Public Const ETAX_AMF00475 As String = "AMF00475"
      Public Const ETAX_AMF00480 As String = "AMF00480"
      Public Const ETAX_AMF00510 As String = "AMF00510"
      Public Const ETAX_AMF00520 As String = "AMF00520"
      ''' <summary>
      ''' AMF00532 is twelve past AMF00520.
      ''' </summary>
      Public Const ETAX_AMF00532 As String = "AMF00532"
      Public Const ETAX_AMF00600 As String = "AMF00600"
      Public Const ETAX_AMF00610 As String = "AMF00610"
      Public Const ETAX_AMF00630 As String = "AMF00630"
      Public Const ETAX_AMF00640 As String = "AMF00640"
      Public Const ETAX_AMF00660 As String = "AMF00660"
      Public Const ETAX_AMF00670 As String = "AMF00670"
      Public Const ETAX_AMF00690 As String = "AMF00690"
      Public Const ETAX_AMF00700 As String = "AMF00700"
      Public Const ETAX_AMF00720 As String = "AMF00720"
      Public Const ETAX_AMF00730 As String = "AMF00730"
      Public Const ETAX_AMF00750 As String = "AMF00750"
      Public Const ETAX_AMF00760 As String = "AMF00760"
      Public Const ETAX_AMF00780 As String = "AMF00780"
      Public Const ETAX_AMF00790 As String = "AMF00790"
      Public Const ETAX_AMF00810 As String = "AMF00810"
      Public Const ETAX_AMF00820 As String = "AMF00820"
      Public Const ETAX_AMF00840 As String = "AMF00840"
      Public Const ETAX_AMF00850 As String = "AMF00850"
      Public Const ETAX_AMF00870 As String = "AMF00870"
      Public Const ETAX_AMF00880 As String = "AMF00880"
      Public Const ETAX_AMF00900 As String = "AMF00900"
      Public Const ETAX_AMF00910 As String = "AMF00910"
      Public Const ETAX_AMF00930 As String = "AMF00930"
      Public Const ETAX_AMF00940 As String = "AMF00940"
      Public Const ETAX_AMF00950 As String = "AMF00950"
      Public Const ETAX_AMF00960 As String = "AMF00960"
      ''' <summary>
      ''' AMF00995 and AMF00997 lie just below AMF01010.
      ''' </summary>
      Public Const ETAX_AMF00995 As String = "AMF00995"
      Public Const ETAX_AMF00997 As String = "AMF00997"
      Public Const ETAX_AMF01010 As String = "AMF01010"
      Public Const ETAX_AMF01030 As String = "AMF01030"
      Public Const ETAX_AMF01040 As String = "AMF01040"
      Public Const ETAX_AMF01050 As String = "AMF01050"
      Public Const ETAX_AMF01080 As String = "AMF01080"
      Public Const ETAX_AMF01090 As String = "AMF01090"
      Public Const ETAX_AMF01100 As String = "AMF01100"
      Public Const ETAX_AMF01110 As String = "AMF01110"
      Public Const ETAX_AMF01130 As String = "AMF01130"
      Public Const ETAX_AMF01140 As String = "AMF01140"
      Public Const ETAX_AMF01160 As String = "AMF01160"
      Public Const ETAX_AMF01180 As String = "AMF01180"
      Public Const ETAX_AMF01190 As String = "AMF01190"
      Public Const ETAX_AMF01210 As String = "AMF01210"
      Public Const ETAX_AMF01220 As String = "AMF01220"
      Public Const ETAX_AMF01240 As String = "AMF01240"
      Public Const ETAX_AMF01330 As String = "AMF01330"
      Public Const ETAX_AMF01340 As String = "AMF01340"
      Public Const ETAX_AMF01350 As String = "AMF01350"
      Public Const ETAX_AMF01360 As String = "AMF01360"
      Public Const ETAX_AMF01370 As String = "AMF01370"
      Public Const ETAX_AMF01390 As String = "AMF01390"
      Public Const ETAX_AMF01400 As String = "AMF01400"
      Public Const ETAX_AMF01420 As String = "AMF01420"
      ''' <summary>
      ''' AMF02120 to AMF02210 are declared here, between AMF01420 and AMF01510, ahead of their
      ''' numeric position.
      ''' </summary>
      Public Const ETAX_AMF02120 As String = "AMF02120"
      Public Const ETAX_AMF02140 As String = "AMF02140"
      Public Const ETAX_AMF02160 As String = "AMF02160"
      Public Const ETAX_AMF02180 As String = "AMF02180"
      Public Const ETAX_AMF02190 As String = "AMF02190"
      Public Const ETAX_AMF02200 As String = "AMF02200"
      Public Const ETAX_AMF02210 As String = "AMF02210"
      ''' <summary>
      ''' AMF01510 to AMF01580 come after the AMF021xx entries in the listing.
      ''' </summary>
      Public Const ETAX_AMF01510 As String = "AMF01510"
      Public Const ETAX_AMF01520 As String = "AMF01520"
      Public Const ETAX_AMF01540 As String = "AMF01540"
      Public Const ETAX_AMF01550 As String = "AMF01550"
      Public Const ETAX_AMF01570 As String = "AMF01570"
      Public Const ETAX_AMF01580 As String = "AMF01580"
      ''' <summary>
      ''' AMF02230 to AMF02400 are declared before AMF01600.
      ''' </summary>
      Public Const ETAX_AMF02230 As String = "AMF02230"
      Public Const ETAX_AMF02240 As String = "AMF02240"
      Public Const ETAX_AMF02250 As String = "AMF02250"
      Public Const ETAX_AMF02270 As String = "AMF02270"
      Public Const ETAX_AMF02280 As String = "AMF02280"
      Public Const ETAX_AMF02290 As String = "AMF02290"
      Public Const ETAX_AMF02300 As String = "AMF02300"
      Public Const ETAX_AMF02330 As String = "AMF02330"
      Public Const ETAX_AMF02340 As String = "AMF02340"
      Public Const ETAX_AMF02350 As String = "AMF02350"
      Public Const ETAX_AMF02370 As String = "AMF02370"
      Public Const ETAX_AMF02380 As String = "AMF02380"
      Public Const ETAX_AMF02390 As String = "AMF02390"
      Public Const ETAX_AMF02400 As String = "AMF02400"
      ''' <summary>
      ''' The listing returns to AMF01600 here and runs to AMF01930. AMF01645 steps by five.
      ''' </summary>
      Public Const ETAX_AMF01600 As String = "AMF01600"
      Public Const ETAX_AMF01610 As String = "AMF01610"
      Public Const ETAX_AMF01620 As String = "AMF01620"
      Public Const ETAX_AMF01630 As String = "AMF01630"
      Public Const ETAX_AMF01640 As String = "AMF01640"
      Public Const ETAX_AMF01645 As String = "AMF01645"
      Public Const ETAX_AMF01650 As String = "AMF01650"
      Public Const ETAX_AMF01660 As String = "AMF01660"
      Public Const ETAX_AMF01670 As String = "AMF01670"
      Public Const ETAX_AMF01690 As String = "AMF01690"
      Public Const ETAX_AMF01720 As String = "AMF01720"
      Public Const ETAX_AMF01730 As String = "AMF01730"
      Public Const ETAX_AMF01740 As String = "AMF01740"
      Public Const ETAX_AMF01750 As String = "AMF01750"
      Public Const ETAX_AMF01760 As String = "AMF01760"
      Public Const ETAX_AMF01770 As String = "AMF01770"
      Public Const ETAX_AMF01780 As String = "AMF01780"
      Public Const ETAX_AMF01790 As String = "AMF01790"
      Public Const ETAX_AMF01860 As String = "AMF01860"
      Public Const ETAX_AMF01870 As String = "AMF01870"
      Public Const ETAX_AMF01890 As String = "AMF01890"
      Public Const ETAX_AMF01900 As String = "AMF01900"
      Public Const ETAX_AMF01910 As String = "AMF01910"
      Public Const ETAX_AMF01920 As String = "AMF01920"
      Public Const ETAX_AMF01930 As String = "AMF01930"
      ''' <summary>
      ''' AMF02040 to AMF02110 are placed last, after AMF01930, ending the AMF run.
      ''' </summary>
      Public Const ETAX_AMF02040 As String = "AMF02040"
      Public Const ETAX_AMF02060 As String = "AMF02060"
      Public Const ETAX_AMF02070 As String = "AMF02070"
      Public Const ETAX_AMF02080 As String = "AMF02080"
      Public Const ETAX_AMF02090 As String = "AMF02090"
      Public Const ETAX_AMF02100 As String = "AMF02100"
      Public Const ETAX_AMF02110 As String = "AMF02110"
      ''' <summary>
      ''' AMG values step by ten from AMG00010 to AMG00750. AMG00025, AMG00465 and AMG00475 are the
      ''' five-offsets, and AMG00230, AMG00240, AMG00440 to AMG00460, AMG00490, AMG00610 and
      ''' AMG00620 have no constants.
      ''' </summary>
      Public Const ETAX_AMG00010 As String = "AMG00010"
      Public Const ETAX_AMG00025 As String = "AMG00025"
      Public Const ETAX_AMG00030 As String = "AMG00030"
      Public Const ETAX_AMG00050 As String = "AMG00050"
      Public Const ETAX_AMG00060 As String = "AMG00060"
      Public Const ETAX_AMG00070 As String = "AMG00070"
      Public Const ETAX_AMG00080 As String = "AMG00080"
      Public Const ETAX_AMG00090 As String = "AMG00090"
      Public Const ETAX_AMG00100 As String = "AMG00100"
      Public Const ETAX_AMG00110 As String = "AMG00110"
      Public Const ETAX_AMG00120 As String = "AMG00120"
      Public Const ETAX_AMG00130 As String = "AMG00130"
      Public Const ETAX_AMG00140 As String = "AMG00140"
      Public Const ETAX_AMG00150 As String = "AMG00150"
      Public Const ETAX_AMG00160 As String = "AMG00160"
      Public Const ETAX_AMG00170 As String = "AMG00170"
      Public Const ETAX_AMG00180 As String = "AMG00180"
      Public Const ETAX_AMG00190 As String = "AMG00190"
      Public Const ETAX_AMG00200 As String = "AMG00200"
      Public Const ETAX_AMG00210 As String = "AMG00210"
      Public Const ETAX_AMG00220 As String = "AMG00220"
      Public Const ETAX_AMG00250 As String = "AMG00250"
      Public Const ETAX_AMG00260 As String = "AMG00260"
      Public Const ETAX_AMG00270 As String = "AMG00270"
      Public Const ETAX_AMG00280 As String = "AMG00280"
      Public Const ETAX_AMG00290 As String = "AMG00290"
      Public Const ETAX_AMG00300 As String = "AMG00300"
      Public Const ETAX_AMG00310 As String = "AMG00310"
      Public Const ETAX_AMG00320 As String = "AMG00320"
      Public Const ETAX_AMG00330 As String = "AMG00330"
      Public Const ETAX_AMG00340 As String = "AMG00340"
      Public Const ETAX_AMG00350 As String = "AMG00350"
      Public Const ETAX_AMG00360 As String = "AMG00360"
      Public Const ETAX_AMG00370 As String = "AMG00370"
      Public Const ETAX_AMG00380 As String = "AMG00380"
      Public Const ETAX_AMG00390 As String = "AMG00390"
      Public Const ETAX_AMG00400 As String = "AMG00400"
      Public Const ETAX_AMG00410 As String = "AMG00410"
      Public Const ETAX_AMG00420 As String = "AMG00420"
      Public Const ETAX_AMG00430 As String = "AMG00430"
      Public Const ETAX_AMG00465 As String = "AMG00465"
      Public Const ETAX_AMG00470 As String = "AMG00470"
      Public Const ETAX_AMG00475 As String = "AMG00475"
      Public Const ETAX_AMG00480 As String = "AMG00480"
      Public Const ETAX_AMG00500 As String = "AMG00500"
      Public Const ETAX_AMG00510 As String = "AMG00510"
      Public Const ETAX_AMG00520 As String = "AMG00520"
      Public Const ETAX_AMG00530 As String = "AMG00530"
      Public Const ETAX_AMG00540 As String = "AMG00540"
      Public Const ETAX_AMG00550 As String = "AMG00550"
      Public Const ETAX_AMG00560 As String = "AMG00560"
      Public Const ETAX_AMG00570 As String = "AMG00570"
      Public Const ETAX_AMG00580 As String = "AMG00580"
      Public Const ETAX_AMG00590 As String = "AMG00590"
      Public Const ETAX_AMG00600 As String = "AMG00600"
      Public Const ETAX_AMG00630 As String = "AMG00630"
      Public Const ETAX_AMG00640 As String = "AMG00640"
      Public Const ETAX_AMG00650 As String = "AMG00650"
      Public Const ETAX_AMG00660 As String = "AMG00660"
      Public Const ETAX_AMG00670 As String = "AMG00670"
      Public Const ETAX_AMG00680 As String = "AMG00680"
      Public Const ETAX_AMG00690 As String = "AMG00690"
      Public Const ETAX_AMG00700 As String = "AMG00700"
      Public Const ETAX_AMG00710 As String = "AMG00710"
      Public Const ETAX_AMG00720 As String = "AMG00720"
      Public Const ETAX_AMG00730 As String = "AMG00730"
      Public Const ETAX_AMG00740 As String = "AMG00740"
      Public Const ETAX_AMG00750 As String = "AMG00750"
      ''' <summary>
      ''' AMH values run from AMH00010 to AMH00210, including a five-offset AMH00145.
      ''' </summary>
      Public Const ETAX_AMH00010 As String = "AMH00010"
      Public Const ETAX_AMH00030 As String = "AMH00030"
      Public Const ETAX_AMH00040 As String = "AMH00040"
      Public Const ETAX_AMH00060 As String = "AMH00060"
      Public Const ETAX_AMH00080 As String = "AMH00080"
      Public Const ETAX_AMH00100 As String = "AMH00100"
      Public Const ETAX_AMH00110 As String = "AMH00110"
      Public Const ETAX_AMH00120 As String = "AMH00120"
      Public Const ETAX_AMH00130 As String = "AMH00130"
      Public Const ETAX_AMH00140 As String = "AMH00140"
      Public Const ETAX_AMH00145 As String = "AMH00145"
      Public Const ETAX_AMH00150 As String = "AMH00150"
      Public Const ETAX_AMH00160 As String = "AMH00160"
      Public Const ETAX_AMH00190 As String = "AMH00190"
      Public Const ETAX_AMH00210 As String = "AMH00210"
      ''' <summary>
      ''' AMI00000 is the only AMI constant.
      ''' </summary>
      Public Const ETAX_AMI00000 As String = "AMI00000"
      ''' <summary>
      ''' ANF values run from ANF00030 to ANF01390 in ascending order, with five-offsets at
      ''' ANF00195, ANF00355 and ANF00935 and a two-offset at ANF00282.
      ''' </summary>
      Public Const ETAX_ANF00030 As String = "ANF00030"
      Public Const ETAX_ANF00040 As String = "ANF00040"
      Public Const ETAX_ANF00050 As String = "ANF00050"
      Public Const ETAX_ANF00060 As String = "ANF00060"
      Public Const ETAX_ANF00080 As String = "ANF00080"
      Public Const ETAX_ANF00090 As String = "ANF00090"
      Public Const ETAX_ANF00100 As String = "ANF00100"
      Public Const ETAX_ANF00130 As String = "ANF00130"
      Public Const ETAX_ANF00140 As String = "ANF00140"
      Public Const ETAX_ANF00150 As String = "ANF00150"
      Public Const ETAX_ANF00160 As String = "ANF00160"
      Public Const ETAX_ANF00170 As String = "ANF00170"
      Public Const ETAX_ANF00180 As String = "ANF00180"
      Public Const ETAX_ANF00190 As String = "ANF00190"
      Public Const ETAX_ANF00195 As String = "ANF00195"
      Public Const ETAX_ANF00200 As String = "ANF00200"
      Public Const ETAX_ANF00210 As String = "ANF00210"
      Public Const ETAX_ANF00240 As String = "ANF00240"
      Public Const ETAX_ANF00260 As String = "ANF00260"
      Public Const ETAX_ANF00280 As String = "ANF00280"
      ''' <summary>
      ''' ANF00282 is two past ANF00280.
      ''' </summary>
      Public Const ETAX_ANF00282 As String = "ANF00282"
      Public Const ETAX_ANF00340 As String = "ANF00340"
      Public Const ETAX_ANF00350 As String = "ANF00350"
      Public Const ETAX_ANF00355 As String = "ANF00355"
      Public Const ETAX_ANF00360 As String = "ANF00360"
      Public Const ETAX_ANF00380 As String = "ANF00380"
      Public Const ETAX_ANF00390 As String = "ANF00390"
      Public Const ETAX_ANF00410 As String = "ANF00410"
      Public Const ETAX_ANF00420 As String = "ANF00420"
      Public Const ETAX_ANF00430 As String = "ANF00430"
      Public Const ETAX_ANF00460 As String = "ANF00460"
      Public Const ETAX_ANF00470 As String = "ANF00470"
      Public Const ETAX_ANF00480 As String = "ANF00480"
      Public Const ETAX_ANF00490 As String = "ANF00490"
      Public Const ETAX_ANF00500 As String = "ANF00500"
      Public Const ETAX_ANF00510 As String = "ANF00510"
      Public Const ETAX_ANF00520 As String = "ANF00520"
      Public Const ETAX_ANF00530 As String = "ANF00530"
      Public Const ETAX_ANF00540 As String = "ANF00540"
      Public Const ETAX_ANF00550 As String = "ANF00550"
      Public Const ETAX_ANF00620 As String = "ANF00620"
      Public Const ETAX_ANF00630 As String = "ANF00630"
      Public Const ETAX_ANF00640 As String = "ANF00640"
      Public Const ETAX_ANF00650 As String = "ANF00650"
      Public Const ETAX_ANF00670 As String = "ANF00670"
      Public Const ETAX_ANF00680 As String = "ANF00680"
      Public Const ETAX_ANF00700 As String = "ANF00700"
      Public Const ETAX_ANF00790 As String = "ANF00790"
      Public Const ETAX_ANF00800 As String = "ANF00800"
      Public Const ETAX_ANF00810 As String = "ANF00810"
      Public Const ETAX_ANF00820 As String = "ANF00820"
      Public Const ETAX_ANF00840 As String = "ANF00840"
      Public Const ETAX_ANF00850 As String = "ANF00850"
      Public Const ETAX_ANF00870 As String = "ANF00870"
      Public Const ETAX_ANF00890 As String = "ANF00890"
      Public Const ETAX_ANF00900 As String = "ANF00900"
      Public Const ETAX_ANF00910 As String = "ANF00910"
      Public Const ETAX_ANF00920 As String = "ANF00920"
      Public Const ETAX_ANF00930 As String = "ANF00930"
      Public Const ETAX_ANF00935 As String = "ANF00935"
      Public Const ETAX_ANF00940 As String = "ANF00940"
      Public Const ETAX_ANF00950 As String = "ANF00950"
      Public Const ETAX_ANF00960 As String = "ANF00960"
      Public Const ETAX_ANF00980 As String = "ANF00980"
      Public Const ETAX_ANF01010 As String = "ANF01010"
      Public Const ETAX_ANF01020 As String = "ANF01020"
      Public Const ETAX_ANF01030 As String = "ANF01030"
      Public Const ETAX_ANF01040 As String = "ANF01040"
      Public Const ETAX_ANF01050 As String = "ANF01050"
      Public Const ETAX_ANF01060 As String = "ANF01060"
      Public Const ETAX_ANF01070 As String = "ANF01070"
      Public Const ETAX_ANF01080 As String = "ANF01080"
      Public Const ETAX_ANF01150 As String = "ANF01150"
      Public Const ETAX_ANF01160 As String = "ANF01160"
      Public Const ETAX_ANF01180 As String = "ANF01180"
      Public Const ETAX_ANF01190 As String = "ANF01190"
      Public Const ETAX_ANF01200 As String = "ANF01200"
      Public Const ETAX_ANF01220 As String = "ANF01220"
      Public Const ETAX_ANF01230 As String = "ANF01230"
      Public Const ETAX_ANF01240 As String = "ANF01240"
      Public Const ETAX_ANF01250 As String = "ANF01250"
      Public Const ETAX_ANF01260 As String = "ANF01260"
      Public Const ETAX_ANF01280 As String = "ANF01280"
      Public Const ETAX_ANF01290 As String = "ANF01290"
      Public Const ETAX_ANF01300 As String = "ANF01300"
      Public Const ETAX_ANF01310 As String = "ANF01310"
      Public Const ETAX_ANF01320 As String = "ANF01320"
      Public Const ETAX_ANF01330 As String = "ANF01330"
      Public Const ETAX_ANF01350 As String = "ANF01350"
      Public Const ETAX_ANF01360 As String = "ANF01360"
      Public Const ETAX_ANF01370 As String = "ANF01370"
      Public Const ETAX_ANF01380 As String = "ANF01380"
      Public Const ETAX_ANF01390 As String = "ANF01390"
      ''' <summary>
      ''' ANG values step by ten from ANG00010 to ANG00690. ANG00025 and ANG00495 are the only
      ''' values off the ten-step grid.
      ''' </summary>
      Public Const ETAX_ANG00010 As String = "ANG00010"
      Public Const ETAX_ANG00025 As String = "ANG00025"
      Public Const ETAX_ANG00030 As String = "ANG00030"
      Public Const ETAX_ANG00050 As String = "ANG00050"
      Public Const ETAX_ANG00060 As String = "ANG00060"
      Public Const ETAX_ANG00070 As String = "ANG00070"
      Public Const ETAX_ANG00080 As String = "ANG00080"
      Public Const ETAX_ANG00090 As String = "ANG00090"
      Public Const ETAX_ANG00100 As String = "ANG00100"
      Public Const ETAX_ANG00110 As String = "ANG00110"
      Public Const ETAX_ANG00120 As String = "ANG00120"
      Public Const ETAX_ANG00130 As String = "ANG00130"
      Public Const ETAX_ANG00140 As String = "ANG00140"
      Public Const ETAX_ANG00150 As String = "ANG00150"
      Public Const ETAX_ANG00160 As String = "ANG00160"
      Public Const ETAX_ANG00170 As String = "ANG00170"
      Public Const ETAX_ANG00180 As String = "ANG00180"
      Public Const ETAX_ANG00190 As String = "ANG00190"
      Public Const ETAX_ANG00200 As String = "ANG00200"
      Public Const ETAX_ANG00210 As String = "ANG00210"
      Public Const ETAX_ANG00220 As String = "ANG00220"
      Public Const ETAX_ANG00230 As String = "ANG00230"
      Public Const ETAX_ANG00240 As String = "ANG00240"
      Public Const ETAX_ANG00270 As String = "ANG00270"
      Public Const ETAX_ANG00280 As String = "ANG00280"
      Public Const ETAX_ANG00290 As String = "ANG00290"
      Public Const ETAX_ANG00300 As String = "ANG00300"
      Public Const ETAX_ANG00310 As String = "ANG00310"
      Public Const ETAX_ANG00320 As String = "ANG00320"
      Public Const ETAX_ANG00330 As String = "ANG00330"
      Public Const ETAX_ANG00340 As String = "ANG00340"
      Public Const ETAX_ANG00350 As String = "ANG00350"
      Public Const ETAX_ANG00360 As String = "ANG00360"
      Public Const ETAX_ANG00370 As String = "ANG00370"
      Public Const ETAX_ANG00380 As String = "ANG00380"
      Public Const ETAX_ANG00390 As String = "ANG00390"
      Public Const ETAX_ANG00400 As String = "ANG00400"
      Public Const ETAX_ANG00410 As String = "ANG00410"
      Public Const ETAX_ANG00420 As String = "ANG00420"
      Public Const ETAX_ANG00430 As String = "ANG00430"
      Public Const ETAX_ANG00440 As String = "ANG00440"
      Public Const ETAX_ANG00450 As String = "ANG00450"
      Public Const ETAX_ANG00460 As String = "ANG00460"
      Public Const ETAX_ANG00470 As String = "ANG00470"
      Public Const ETAX_ANG00495 As String = "ANG00495"
      Public Const ETAX_ANG00500 As String = "ANG00500"
      Public Const ETAX_ANG00520 As String = "ANG00520"
      Public Const ETAX_ANG00530 As String = "ANG00530"
      Public Const ETAX_ANG00540 As String = "ANG00540"
      Public Const ETAX_ANG00550 As String = "ANG00550"
      Public Const ETAX_ANG00560 As String = "ANG00560"
      Public Const ETAX_ANG00570 As String = "ANG00570"
      Public Const ETAX_ANG00600 As String = "ANG00600"
      Public Const ETAX_ANG00610 As String = "ANG00610"
      Public Const ETAX_ANG00620 As String = "ANG00620"
      Public Const ETAX_ANG00630 As String = "ANG00630"
      Public Const ETAX_ANG00640 As String = "ANG00640"
      Public Const ETAX_ANG00650 As String = "ANG00650"
      Public Const ETAX_ANG00660 As String = "ANG00660"
      Public Const ETAX_ANG00670 As String = "ANG00670"
      Public Const ETAX_ANG00690 As String = "ANG00690"
      ''' <summary>
      ''' ANH00000 is the only ANH constant.
      ''' </summary>
      Public Const ETAX_ANH00000 As String = "ANH00000"
      ''' <summary>
      ''' AOSHIROKBN is ten characters long and not of the three-letter, five-digit form, so any
      ''' check that expects eight-character tags would reject it.
      ''' </summary>
      Public Const ETAX_AOSHIROKBN As String = "AOSHIROKBN"
      ''' <summary>
      ''' APB00060 is the only APB constant.
      ''' </summary>
      Public Const ETAX_APB00060 As String = "APB00060"
      ''' <summary>
      ''' APF values run from APF00030 to APF02920 in ascending order. APF00375, APF00495, APF00545,
      ''' APF00612 and APF02085 are the values off the ten-step grid.
      ''' </summary>
      Public Const ETAX_APF00030 As String = "APF00030"
      Public Const ETAX_APF00040 As String = "APF00040"
      Public Const ETAX_APF00060 As String = "APF00060"
      Public Const ETAX_APF00070 As String = "APF00070"
      Public Const ETAX_APF00080 As String = "APF00080"
      Public Const ETAX_APF00110 As String = "APF00110"
      Public Const ETAX_APF00120 As String = "APF00120"
      Public Const ETAX_APF00130 As String = "APF00130"
      Public Const ETAX_APF00160 As String = "APF00160"
      Public Const ETAX_APF00170 As String = "APF00170"
      Public Const ETAX_APF00200 As String = "APF00200"
      Public Const ETAX_APF00210 As String = "APF00210"
      Public Const ETAX_APF00220 As String = "APF00220"
      Public Const ETAX_APF00230 As String = "APF00230"
      Public Const ETAX_APF00240 As String = "APF00240"
      Public Const ETAX_APF00250 As String = "APF00250"
      Public Const ETAX_APF00260 As String = "APF00260"
      Public Const ETAX_APF00270 As String = "APF00270"
      Public Const ETAX_APF00280 As String = "APF00280"
      Public Const ETAX_APF00290 As String = "APF00290"
      Public Const ETAX_APF00300 As String = "APF00300"
      Public Const ETAX_APF00310 As String = "APF00310"
      Public Const ETAX_APF00320 As String = "APF00320"
      Public Const ETAX_APF00330 As String = "APF00330"
      Public Const ETAX_APF00340 As String = "APF00340"
      Public Const ETAX_APF00350 As String = "APF00350"
      Public Const ETAX_APF00360 As String = "APF00360"
      Public Const ETAX_APF00370 As String = "APF00370"
      Public Const ETAX_APF00375 As String = "APF00375"
      Public Const ETAX_APF00380 As String = "APF00380"
      Public Const ETAX_APF00390 As String = "APF00390"
      Public Const ETAX_APF00420 As String = "APF00420"
      Public Const ETAX_APF00430 As String = "APF00430"
      Public Const ETAX_APF00440 As String = "APF00440"
      Public Const ETAX_APF00490 As String = "APF00490"
      Public Const ETAX_APF00495 As String = "APF00495"
      Public Const ETAX_APF00500 As String = "APF00500"
      Public Const ETAX_APF00530 As String = "APF00530"
      Public Const ETAX_APF00540 As String = "APF00540"
      Public Const ETAX_APF00545 As String = "APF00545"
      Public Const ETAX_APF00550 As String = "APF00550"
      Public Const ETAX_APF00580 As String = "APF00580"
      Public Const ETAX_APF00590 As String = "APF00590"
      Public Const ETAX_APF00610 As String = "APF00610"
      Public Const ETAX_APF00612 As String = "APF00612"
      Public Const ETAX_APF00680 As String = "APF00680"
      Public Const ETAX_APF00690 As String = "APF00690"
      Public Const ETAX_APF00700 As String = "APF00700"
      Public Const ETAX_APF00710 As String = "APF00710"
      Public Const ETAX_APF00730 As String = "APF00730"
      Public Const ETAX_APF00740 As String = "APF00740"
      Public Const ETAX_APF00750 As String = "APF00750"
      Public Const ETAX_APF00760 As String = "APF00760"
      Public Const ETAX_APF00780 As String = "APF00780"
      Public Const ETAX_APF00790 As String = "APF00790"
      Public Const ETAX_APF00800 As String = "APF00800"
      Public Const ETAX_APF00810 As String = "APF00810"
      Public Const ETAX_APF00820 As String = "APF00820"
      Public Const ETAX_APF00830 As String = "APF00830"
      Public Const ETAX_APF00850 As String = "APF00850"
      Public Const ETAX_APF00860 As String = "APF00860"
      Public Const ETAX_APF00870 As String = "APF00870"
      Public Const ETAX_APF00880 As String = "APF00880"
      Public Const ETAX_APF00900 As String = "APF00900"
      Public Const ETAX_APF00910 As String = "APF00910"
      Public Const ETAX_APF00920 As String = "APF00920"
      Public Const ETAX_APF00930 As String = "APF00930"
      Public Const ETAX_APF00940 As String = "APF00940"
      Public Const ETAX_APF00950 As String = "APF00950"
      Public Const ETAX_APF00970 As String = "APF00970"
      Public Const ETAX_APF00980 As String = "APF00980"
      Public Const ETAX_APF00990 As String = "APF00990"
      Public Const ETAX_APF01000 As String = "APF01000"
      Public Const ETAX_APF01020 As String = "APF01020"
      Public Const ETAX_APF01030 As String = "APF01030"
      Public Const ETAX_APF01050 As String = "APF01050"
      Public Const ETAX_APF01100 As String = "APF01100"
      Public Const ETAX_APF01110 As String = "APF01110"
      Public Const ETAX_APF01120 As String = "APF01120"
      Public Const ETAX_APF01130 As String = "APF01130"
      Public Const ETAX_APF01140 As String = "APF01140"
      Public Const ETAX_APF01150 As String = "APF01150"
      Public Const ETAX_APF01200 As String = "APF01200"
      Public Const ETAX_APF01210 As String = "APF01210"
      Public Const ETAX_APF01220 As String = "APF01220"
      Public Const ETAX_APF01250 As String = "APF01250"
      Public Const ETAX_APF01260 As String = "APF01260"
      Public Const ETAX_APF01280 As String = "APF01280"
      Public Const ETAX_APF01290 As String = "APF01290"
      Public Const ETAX_APF01310 As String = "APF01310"
      Public Const ETAX_APF01320 As String = "APF01320"
      Public Const ETAX_APF01330 As String = "APF01330"
      Public Const ETAX_APF01340 As String = "APF01340"
      Public Const ETAX_APF01360 As String = "APF01360"
      Public Const ETAX_APF01370 As String = "APF01370"
      Public Const ETAX_APF01390 As String = "APF01390"
      Public Const ETAX_APF01400 As String = "APF01400"
      Public Const ETAX_APF01410 As String = "APF01410"
      Public Const ETAX_APF01420 As String = "APF01420"
      Public Const ETAX_APF01440 As String = "APF01440"
      Public Const ETAX_APF01450 As String = "APF01450"
      Public Const ETAX_APF01470 As String = "APF01470"
      Public Const ETAX_APF01480 As String = "APF01480"
      Public Const ETAX_APF01490 As String = "APF01490"
      Public Const ETAX_APF01500 As String = "APF01500"
      Public Const ETAX_APF01520 As String = "APF01520"
      Public Const ETAX_APF01530 As String = "APF01530"
      Public Const ETAX_APF01550 As String = "APF01550"
      Public Const ETAX_APF01560 As String = "APF01560"
      Public Const ETAX_APF01610 As String = "APF01610"
      Public Const ETAX_APF01620 As String = "APF01620"
      Public Const ETAX_APF01630 As String = "APF01630"
      Public Const ETAX_APF01640 As String = "APF01640"
      Public Const ETAX_APF01660 As String = "APF01660"
      Public Const ETAX_APF01670 As String = "APF01670"
      Public Const ETAX_APF01690 As String = "APF01690"
      Public Const ETAX_APF01710 As String = "APF01710"
      Public Const ETAX_APF01720 As String = "APF01720"
      Public Const ETAX_APF01740 As String = "APF01740"
      Public Const ETAX_APF01750 As String = "APF01750"
      Public Const ETAX_APF01770 As String = "APF01770"
      Public Const ETAX_APF01860 As String = "APF01860"
      Public Const ETAX_APF01870 As String = "APF01870"
      Public Const ETAX_APF01880 As String = "APF01880"
      Public Const ETAX_APF01890 As String = "APF01890"
      Public Const ETAX_APF01900 As String = "APF01900"
      Public Const ETAX_APF01920 As String = "APF01920"
      Public Const ETAX_APF01930 As String = "APF01930"
      Public Const ETAX_APF01950 As String = "APF01950"
      Public Const ETAX_APF02040 As String = "APF02040"
      Public Const ETAX_APF02050 As String = "APF02050"
      Public Const ETAX_APF02060 As String = "APF02060"
      Public Const ETAX_APF02070 As String = "APF02070"
      Public Const ETAX_APF02080 As String = "APF02080"
      Public Const ETAX_APF02085 As String = "APF02085"
      Public Const ETAX_APF02090 As String = "APF02090"
      Public Const ETAX_APF02100 As String = "APF02100"
      Public Const ETAX_APF02110 As String = "APF02110"
      Public Const ETAX_APF02130 As String = "APF02130"
      Public Const ETAX_APF02160 As String = "APF02160"
      Public Const ETAX_APF02170 As String = "APF02170"
      Public Const ETAX_APF02180 As String = "APF02180"
      Public Const ETAX_APF02190 As String = "APF02190"
      Public Const ETAX_APF02200 As String = "APF02200"
      Public Const ETAX_APF02210 As String = "APF02210"
      Public Const ETAX_APF02220 As String = "APF02220"
      Public Const ETAX_APF02230 As String = "APF02230"
      Public Const ETAX_APF02300 As String = "APF02300"
      Public Const ETAX_APF02320 As String = "APF02320"
      Public Const ETAX_APF02330 As String = "APF02330"
      Public Const ETAX_APF02340 As String = "APF02340"
      Public Const ETAX_APF02350 As String = "APF02350"
      Public Const ETAX_APF02370 As String = "APF02370"
      Public Const ETAX_APF02380 As String = "APF02380"
      Public Const ETAX_APF02400 As String = "APF02400"
      Public Const ETAX_APF02420 As String = "APF02420"
      Public Const ETAX_APF02540 As String = "APF02540"
      Public Const ETAX_APF02550 As String = "APF02550"
      Public Const ETAX_APF02570 As String = "APF02570"
      Public Const ETAX_APF02580 As String = "APF02580"
      Public Const ETAX_APF02590 As String = "APF02590"
      Public Const ETAX_APF02600 As String = "APF02600"
      Public Const ETAX_APF02610 As String = "APF02610"
      Public Const ETAX_APF02620 As String = "APF02620"
      Public Const ETAX_APF02640 As String = "APF02640"
      Public Const ETAX_APF02650 As String = "APF02650"
      Public Const ETAX_APF02660 As String = "APF02660"
      Public Const ETAX_APF02670 As String = "APF02670"
      Public Const ETAX_APF02680 As String = "APF02680"
      Public Const ETAX_APF02690 As String = "APF02690"
      Public Const ETAX_APF02710 As String = "APF02710"
      Public Const ETAX_APF02720 As String = "APF02720"
      Public Const ETAX_APF02730 As String = "APF02730"
      Public Const ETAX_APF02740 As String = "APF02740"
      Public Const ETAX_APF02750 As String = "APF02750"
      Public Const ETAX_APF02770 As String = "APF02770"
      Public Const ETAX_APF02790 As String = "APF02790"
      Public Const ETAX_APF02800 As String = "APF02800"
      Public Const ETAX_APF02810 As String = "APF02810"
      Public Const ETAX_APF02840 As String = "APF02840"
      Public Const ETAX_APF02850 As String = "APF02850"
      Public Const ETAX_APF02870 As String = "APF02870"
      Public Const ETAX_APF02880 As String = "APF02880"
      Public Const ETAX_APF02900 As String = "APF02900"
      Public Const ETAX_APF02910 As String = "APF02910"
      Public Const ETAX_APF02920 As String = "APF02920"
      ''' <summary>
      ''' APG values step by ten from APG00010 to APG00770. APG00025, APG00505 and APG00515 are the
      ''' five-offsets.
      ''' </summary>
      Public Const ETAX_APG00010 As String = "APG00010"
      Public Const ETAX_APG00025 As String = "APG00025"
      Public Const ETAX_APG00030 As String = "APG00030"
      Public Const ETAX_APG00050 As String = "APG00050"
      Public Const ETAX_APG00060 As String = "APG00060"
      Public Const ETAX_APG00070 As String = "APG00070"
      Public Const ETAX_APG00080 As String = "APG00080"
      Public Const ETAX_APG00090 As String = "APG00090"
      Public Const ETAX_APG00100 As String = "APG00100"
      Public Const ETAX_APG00110 As String = "APG00110"
      Public Const ETAX_APG00120 As String = "APG00120"
      Public Const ETAX_APG00130 As String = "APG00130"
      Public Const ETAX_APG00140 As String = "APG00140"
      Public Const ETAX_APG00150 As String = "APG00150"
      Public Const ETAX_APG00160 As String = "APG00160"
      Public Const ETAX_APG00170 As String = "APG00170"
      Public Const ETAX_APG00180 As String = "APG00180"
      Public Const ETAX_APG00190 As String = "APG00190"
      Public Const ETAX_APG00200 As String = "APG00200"
      Public Const ETAX_APG00210 As String = "APG00210"
      Public Const ETAX_APG00220 As String = "APG00220"
      Public Const ETAX_APG00230 As String = "APG00230"
      Public Const ETAX_APG00240 As String = "APG00240"
      Public Const ETAX_APG00270 As String = "APG00270"
      Public Const ETAX_APG00280 As String = "APG00280"
      Public Const ETAX_APG00290 As String = "APG00290"
      Public Const ETAX_APG00300 As String = "APG00300"
      Public Const ETAX_APG00310 As String = "APG00310"
      Public Const ETAX_APG00320 As String = "APG00320"
      Public Const ETAX_APG00330 As String = "APG00330"
      Public Const ETAX_APG00340 As String = "APG00340"
      Public Const ETAX_APG00350 As String = "APG00350"
      Public Const ETAX_APG00360 As String = "APG00360"
      Public Const ETAX_APG00370 As String = "APG00370"
      Public Const ETAX_APG00380 As String = "APG00380"
      Public Const ETAX_APG00390 As String = "APG00390"
      Public Const ETAX_APG00400 As String = "APG00400"
      Public Const ETAX_APG00410 As String = "APG00410"
      Public Const ETAX_APG00420 As String = "APG00420"
      Public Const ETAX_APG00430 As String = "APG00430"
      Public Const ETAX_APG00440 As String = "APG00440"
      Public Const ETAX_APG00450 As String = "APG00450"
      Public Const ETAX_APG00460 As String = "APG00460"
      Public Const ETAX_APG00470 As String = "APG00470"
      Public Const ETAX_APG00505 As String = "APG00505"
      Public Const ETAX_APG00510 As String = "APG00510"
      Public Const ETAX_APG00515 As String = "APG00515"
      Public Const ETAX_APG00520 As String = "APG00520"
      Public Const ETAX_APG00540 As String = "APG00540"
      Public Const ETAX_APG00550 As String = "APG00550"
      Public Const ETAX_APG00560 As String = "APG00560"
      Public Const ETAX_APG00570 As String = "APG00570"
      Public Const ETAX_APG00580 As String = "APG00580"
      Public Const ETAX_APG00590 As String = "APG00590"
      Public Const ETAX_APG00600 As String = "APG00600"
      Public Const ETAX_APG00610 As String = "APG00610"
      Public Const ETAX_APG00620 As String = "APG00620"
      Public Const ETAX_APG00630 As String = "APG00630"
      Public Const ETAX_APG00660 As String = "APG00660"
      Public Const ETAX_APG00670 As String = "APG00670"
      Public Const ETAX_APG00680 As String = "APG00680"
      Public Const ETAX_APG00690 As String = "APG00690"
      Public Const ETAX_APG00700 As String = "APG00700"
      Public Const ETAX_APG00710 As String = "APG00710"
      Public Const ETAX_APG00720 As String = "APG00720"
      Public Const ETAX_APG00730 As String = "APG00730"
      Public Const ETAX_APG00740 As String = "APG00740"
      Public Const ETAX_APG00750 As String = "APG00750"
      Public Const ETAX_APG00760 As String = "APG00760"
      Public Const ETAX_APG00770 As String = "APG00770"
      ''' <summary>
      ''' APH00000 is the only APH constant.
      ''' </summary>
      Public Const ETAX_APH00000 As String = "APH00000"
      ''' <summary>
      ''' From here the values switch from coded tags to upper-case words. BASIC through DATA_IDKEY,
      ''' like the later word-valued runs, are declared in alphabetical order of value. Where a
      ''' value contains an underscore, the name repeats it exactly.
      ''' </summary>
      Public Const ETAX_BASIC As String = "BASIC"
      Public Const ETAX_BIRTHDAY As String = "BIRTHDAY"
      Public Const ETAX_CUSTOMIZEINFO As String = "CUSTOMIZEINFO"
      Public Const ETAX_DAIRI_ADR As String = "DAIRI_ADR"
      Public Const ETAX_DAIRI_ID As String = "DAIRI_ID"
      Public Const ETAX_DAIRI_NM As String = "DAIRI_NM"
      Public Const ETAX_DAIRI_TEL As String = "DAIRI_TEL"
      ''' <summary>
      ''' DATA and DATA_IDKEY differ only by the suffix, so a prefix test for "DATA" matches both.
      ''' An exact comparison is needed to tell them apart.
      ''' </summary>
      Public Const ETAX_DATA As String = "DATA"
      Public Const ETAX_DATA_IDKEY As String = "DATA_IDKEY"
      ''' <summary>
      ''' EHB00020 is the only EHB constant.
      ''' </summary>
      Public Const ETAX_EHB00020 As String = "EHB00020"
      ''' <summary>
      ''' EHD values ascend from EHD00010 to EHD00370, except EHD01160, which is declared in the
      ''' middle of the run.
      ''' </summary>
      Public Const ETAX_EHD00010 As String = "EHD00010"
      Public Const ETAX_EHD00050 As String = "EHD00050"
      Public Const ETAX_EHD00060 As String = "EHD00060"
      Public Const ETAX_EHD00090 As String = "EHD00090"
      Public Const ETAX_EHD00100 As String = "EHD00100"
      Public Const ETAX_EHD00110 As String = "EHD00110"
      Public Const ETAX_EHD00140 As String = "EHD00140"
      Public Const ETAX_EHD00150 As String = "EHD00150"
      Public Const ETAX_EHD00160 As String = "EHD00160"
      Public Const ETAX_EHD00180 As String = "EHD00180"
      Public Const ETAX_EHD00210 As String = "EHD00210"
      Public Const ETAX_EHD00220 As String = "EHD00220"
      Public Const ETAX_EHD00250 As String = "EHD00250"
      Public Const ETAX_EHD00260 As String = "EHD00260"
      Public Const ETAX_EHD00270 As String = "EHD00270"
      ''' <summary>
      ''' EHD01160 sits between EHD00270 and EHD00300 in the listing, out of numeric order.
      ''' </summary>
      Public Const ETAX_EHD01160 As String = "EHD01160"
      Public Const ETAX_EHD00300 As String = "EHD00300"
      Public Const ETAX_EHD00310 As String = "EHD00310"
      Public Const ETAX_EHD00320 As String = "EHD00320"
      Public Const ETAX_EHD00330 As String = "EHD00330"
      Public Const ETAX_EHD00350 As String = "EHD00350"
      Public Const ETAX_EHD00360 As String = "EHD00360"
      Public Const ETAX_EHD00370 As String = "EHD00370"
      ''' <summary>
      ''' EHE00110 to EHE00140 are followed by EHE00350 and then EHE00160 to EHE00190. EHE00200 and
      ''' EHE00210 appear only after the EHQ block.
      ''' </summary>
      Public Const ETAX_EHE00110 As String = "EHE00110"
      Public Const ETAX_EHE00120 As String = "EHE00120"
      Public Const ETAX_EHE00130 As String = "EHE00130"
      Public Const ETAX_EHE00140 As String = "EHE00140"
      ''' <summary>
      ''' EHE00350 is declared out of numeric order, between EHE00140 and EHE00160.
      ''' </summary>
      Public Const ETAX_EHE00350 As String = "EHE00350"
      Public Const ETAX_EHE00160 As String = "EHE00160"
      Public Const ETAX_EHE00170 As String = "EHE00170"
      Public Const ETAX_EHE00180 As String = "EHE00180"
      Public Const ETAX_EHE00190 As String = "EHE00190"
      ''' <summary>
      ''' The EHQ values step by ten from EHQ00010 to EHQ00180, without EHQ00030 or EHQ00140.
      ''' </summary>
      Public Const ETAX_EHQ00010 As String = "EHQ00010"
      Public Const ETAX_EHQ00020 As String = "EHQ00020"
      Public Const ETAX_EHQ00040 As String = "EHQ00040"
      Public Const ETAX_EHQ00050 As String = "EHQ00050"
      Public Const ETAX_EHQ00060 As String = "EHQ00060"
      Public Const ETAX_EHQ00070 As String = "EHQ00070"
      Public Const ETAX_EHQ00080 As String = "EHQ00080"
      Public Const ETAX_EHQ00090 As String = "EHQ00090"
      Public Const ETAX_EHQ00100 As String = "EHQ00100"
      Public Const ETAX_EHQ00110 As String = "EHQ00110"
      Public Const ETAX_EHQ00120 As String = "EHQ00120"
      Public Const ETAX_EHQ00130 As String = "EHQ00130"
      Public Const ETAX_EHQ00150 As String = "EHQ00150"
      Public Const ETAX_EHQ00160 As String = "EHQ00160"
      Public Const ETAX_EHQ00170 As String = "EHQ00170"
      Public Const ETAX_EHQ00180 As String = "EHQ00180"
      ''' <summary>
      ''' EHE00200 and EHE00210 belong numerically with the EHE block above but are declared after
      ''' the EHQ entries.
      ''' </summary>
      Public Const ETAX_EHE00200 As String = "EHE00200"
      Public Const ETAX_EHE00210 As String = "EHE00210"
      ''' <summary>
      ''' EHR values: 00020, 00030, 00040, 00060, 00070 and 00080.
      ''' </summary>
      Public Const ETAX_EHR00020 As String = "EHR00020"
      Public Const ETAX_EHR00030 As String = "EHR00030"
      Public Const ETAX_EHR00040 As String = "EHR00040"
      Public Const ETAX_EHR00060 As String = "EHR00060"
      Public Const ETAX_EHR00070 As String = "EHR00070"
      Public Const ETAX_EHR00080 As String = "EHR00080"
      ''' <summary>
      ''' FILETYPE through KINYUKIKAN_NM are word values in alphabetical order, and the KOA and KOC
      ''' entries that follow continue the same order. An entry added here keeps the pattern only if
      ''' it is placed by its value.
      ''' </summary>
      Public Const ETAX_FILETYPE As String = "FILETYPE"
      ''' <summary>
      ''' FILETYPE and FILEVERSION share the prefix "FILE", so only exact comparison distinguishes
      ''' them.
      ''' </summary>
      Public Const ETAX_FILEVERSION As String = "FILEVERSION"
      Public Const ETAX_ICHIGATSUIPPI_ADR As String = "ICHIGATSUIPPI_ADR"
      Public Const ETAX_KANPU_KINYUKIKAN As String = "KANPU_KINYUKIKAN"
      Public Const ETAX_KEIRI_SEKININSHA As String = "KEIRI_SEKININSHA"
      Public Const ETAX_KEYINFO As String = "KEYINFO"
      ''' <summary>
      ''' KIGOBANGO1 and KIGOBANGO2 differ only in their final digit.
      ''' </summary>
      Public Const ETAX_KIGOBANGO1 As String = "KIGOBANGO1"
      Public Const ETAX_KIGOBANGO2 As String = "KIGOBANGO2"
      Public Const ETAX_KINYUKIKAN_KB As String = "KINYUKIKAN_KB"
      Public Const ETAX_KINYUKIKAN_NM As String = "KINYUKIKAN_NM"
      ''' <summary>
      ''' KOA020 is six characters. The KOA020-1 to KOA020-8 values add a hyphen and a digit. A
      ''' hyphen cannot appear in a Visual Basic identifier, so the names write it as an underscore.
      ''' </summary>
      Public Const ETAX_KOA020 As String = "KOA020"
      ''' <summary>
      ''' KOA020-1 extends KOA020 by "-1". A prefix check for "KOA020" matches the base value and
      ''' all eight suffixed ones.
      ''' </summary>
      Public Const ETAX_KOA020_1 As String = "KOA020-1"
      Public Const ETAX_KOA020_2 As String = "KOA020-2"
      Public Const ETAX_KOA020_3 As String = "KOA020-3"
      Public Const ETAX_KOA020_4 As String = "KOA020-4"
      Public Const ETAX_KOA020_5 As String = "KOA020-5"
      Public Const ETAX_KOA020_6 As String = "KOA020-6"
      Public Const ETAX_KOA020_7 As String = "KOA020-7"
      Public Const ETAX_KOA020_8 As String = "KOA020-8"
      ''' <summary>
      ''' KOA090 with two hyphen-suffixed variants.
      ''' </summary>
      Public Const ETAX_KOA090 As String = "KOA090"
      Public Const ETAX_KOA090_1 As String = "KOA090-1"
      Public Const ETAX_KOA090_2 As String = "KOA090-2"
      ''' <summary>
      ''' KOA210 with four hyphen-suffixed variants. KOA220 and KOA240 below follow the same
      ''' four-variant layout.
      ''' </summary>
      Public Const ETAX_KOA210 As String = "KOA210"
      Public Const ETAX_KOA210_1 As String = "KOA210-1"
      Public Const ETAX_KOA210_2 As String = "KOA210-2"
      Public Const ETAX_KOA210_3 As String = "KOA210-3"
      Public Const ETAX_KOA210_4 As String = "KOA210-4"
      ''' <summary>
      ''' KOA220 with suffixes -1 to -4.
      ''' </summary>
      Public Const ETAX_KOA220 As String = "KOA220"
      Public Const ETAX_KOA220_1 As String = "KOA220-1"
      Public Const ETAX_KOA220_2 As String = "KOA220-2"
      Public Const ETAX_KOA220_3 As String = "KOA220-3"
      Public Const ETAX_KOA220_4 As String = "KOA220-4"
      ''' <summary>
      ''' KOA240 with suffixes -1 to -4.
      ''' </summary>
      Public Const ETAX_KOA240 As String = "KOA240"
      Public Const ETAX_KOA240_1 As String = "KOA240-1"
      Public Const ETAX_KOA240_2 As String = "KOA240-2"
      Public Const ETAX_KOA240_3 As String = "KOA240-3"
      Public Const ETAX_KOA240_4 As String = "KOA240-4"
      ''' <summary>
      ''' KOC080 with suffixes -1 and -2. It ends the alphabetical word run that began at FILETYPE.
      ''' </summary>
      Public Const ETAX_KOC080 As String = "KOC080"
      Public Const ETAX_KOC080_1 As String = "KOC080-1"
      Public Const ETAX_KOC080_2 As String = "KOC080-2"
      ''' <summary>
      ''' ABT10070 uses a five-digit part starting with 1, unlike ABT00000 declared later.
      ''' </summary>
      Public Const ETAX_ABT10070 As String = "ABT10070"
      ''' <summary>
      ''' The ABU entries are declared as ABU10630–10690 first and then ABU10160–10400, so
      ''' declaration order is not numeric.
      ''' </summary>
      Public Const ETAX_ABU10630 As String = "ABU10630"
      Public Const ETAX_ABU10640 As String = "ABU10640"
      Public Const ETAX_ABU10650 As String = "ABU10650"
      Public Const ETAX_ABU10670 As String = "ABU10670"
      Public Const ETAX_ABU10680 As String = "ABU10680"
      Public Const ETAX_ABU10690 As String = "ABU10690"
      ''' <summary>
      ''' ABU10160 to ABU10400 follow the higher ABU106xx values in the listing. ABU10165, ABU10175,
      ''' ABU10303, ABU10306 and ABU10395 are off the ten-step grid.
      ''' </summary>
      Public Const ETAX_ABU10160 As String = "ABU10160"
      Public Const ETAX_ABU10165 As String = "ABU10165"
      Public Const ETAX_ABU10170 As String = "ABU10170"
      Public Const ETAX_ABU10175 As String = "ABU10175"
      Public Const ETAX_ABU10250 As String = "ABU10250"
      Public Const ETAX_ABU10260 As String = "ABU10260"
      Public Const ETAX_ABU10270 As String = "ABU10270"
      Public Const ETAX_ABU10280 As String = "ABU10280"
      Public Const ETAX_ABU10290 As String = "ABU10290"
      Public Const ETAX_ABU10303 As String = "ABU10303"
      Public Const ETAX_ABU10306 As String = "ABU10306"
      Public Const ETAX_ABU10310 As String = "ABU10310"
      Public Const ETAX_ABU10320 As String = "ABU10320"
      Public Const ETAX_ABU10340 As String = "ABU10340"
      Public Const ETAX_ABU10350 As String = "ABU10350"
      Public Const ETAX_ABU10360 As String = "ABU10360"
      Public Const ETAX_ABU10370 As String = "ABU10370"
      Public Const ETAX_ABU10380 As String = "ABU10380"
      Public Const ETAX_ABU10395 As String = "ABU10395"
      Public Const ETAX_ABU10400 As String = "ABU10400"
      ''' <summary>
      ''' The ABW entries interleave two series, ABW143xx–145xx and ABW149xx–151xx: for example
      ''' ABW14310, ABW14330, then ABW14920, ABW14940, then back to ABW14360.
      ''' </summary>
      Public Const ETAX_ABW14310 As String = "ABW14310"
      Public Const ETAX_ABW14330 As String = "ABW14330"
      Public Const ETAX_ABW14920 As String = "ABW14920"
      Public Const ETAX_ABW14940 As String = "ABW14940"
      Public Const ETAX_ABW14360 As String = "ABW14360"
      Public Const ETAX_ABW14380 As String = "ABW14380"
      Public Const ETAX_ABW14970 As String = "ABW14970"
      Public Const ETAX_ABW14990 As String = "ABW14990"
      Public Const ETAX_ABW14420 As String = "ABW14420"
      Public Const ETAX_ABW14450 As String = "ABW14450"
      Public Const ETAX_ABW14470 As String = "ABW14470"
      Public Const ETAX_ABW14500 As String = "ABW14500"
      Public Const ETAX_ABW14540 As String = "ABW14540"
      Public Const ETAX_ABW14550 As String = "ABW14550"
      Public Const ETAX_ABW15030 As String = "ABW15030"
      Public Const ETAX_ABW15060 As String = "ABW15060"
      Public Const ETAX_ABW15080 As String = "ABW15080"
      Public Const ETAX_ABW15110 As String = "ABW15110"
      Public Const ETAX_ABW15150 As String = "ABW15150"
      Public Const ETAX_ABW15160 As String = "ABW15160"
      ''' <summary>
      ''' The ABW20xxx entries come in groups of six (for example ABW20070, ABW20100, ABW20120,
      ''' ABW20160, ABW20200, ABW20210), and the group starting at ABW20460 is declared before the
      ''' one starting at ABW20260.
      ''' </summary>
      Public Const ETAX_ABW20070 As String = "ABW20070"
      Public Const ETAX_ABW20100 As String = "ABW20100"
      Public Const ETAX_ABW20120 As String = "ABW20120"
      Public Const ETAX_ABW20160 As String = "ABW20160"
      Public Const ETAX_ABW20200 As String = "ABW20200"
      Public Const ETAX_ABW20210 As String = "ABW20210"
      Public Const ETAX_ABW20460 As String = "ABW20460"
      Public Const ETAX_ABW20490 As String = "ABW20490"
      Public Const ETAX_ABW20510 As String = "ABW20510"
      Public Const ETAX_ABW20550 As String = "ABW20550"
      Public Const ETAX_ABW20590 As String = "ABW20590"
      Public Const ETAX_ABW20600 As String = "ABW20600"
      ''' <summary>
      ''' ABW20260 to ABW20400 are declared after ABW20460 to ABW20600.
      ''' </summary>
      Public Const ETAX_ABW20260 As String = "ABW20260"
      Public Const ETAX_ABW20290 As String = "ABW20290"
      Public Const ETAX_ABW20310 As String = "ABW20310"
      Public Const ETAX_ABW20350 As String = "ABW20350"
      Public Const ETAX_ABW20390 As String = "ABW20390"
      Public Const ETAX_ABW20400 As String = "ABW20400"
      ''' <summary>
      ''' ABW20650 to ABW20810 extend the pattern with four extra ten-steps at the end.
      ''' </summary>
      Public Const ETAX_ABW20650 As String = "ABW20650"
      Public Const ETAX_ABW20680 As String = "ABW20680"
      Public Const ETAX_ABW20700 As String = "ABW20700"
      Public Const ETAX_ABW20740 As String = "ABW20740"
      Public Const ETAX_ABW20780 As String = "ABW20780"
      Public Const ETAX_ABW20790 As String = "ABW20790"
      Public Const ETAX_ABW20800 As String = "ABW20800"
      Public Const ETAX_ABW20810 As String = "ABW20810"
      ''' <summary>
      ''' ABW21220 to ABW21260 are the highest ABW values.
      ''' </summary>
      Public Const ETAX_ABW21220 As String = "ABW21220"
      Public Const ETAX_ABW21240 As String = "ABW21240"
      Public Const ETAX_ABW21250 As String = "ABW21250"
      Public Const ETAX_ABW21260 As String = "ABW21260"
      ''' <summary>
      ''' ABB00645 and ABB00647 are placed among the ABW constants, far from the other ABB tags, and
      ''' sit between ABB00640 and ABB00650 in value.
      ''' </summary>
      Public Const ETAX_ABB00645 As String = "ABB00645"
      Public Const ETAX_ABB00647 As String = "ABB00647"
      ''' <summary>
      ''' KOZA through SETAINUSHI_ZOKU are word values in alphabetical order, and the SHA entries
      ''' below continue the sequence.
      ''' </summary>
      Public Const ETAX_KOZA As String = "KOZA"
      ''' <summary>
      ''' The NOZEISHA_ values share one prefix. NOZEISHA_NM is itself a prefix of NOZEISHA_NM_KN,
      ''' and NOZEISHA_YAGO is a prefix of NOZEISHA_YAGO_KN, so StartsWith tests on these values
      ''' overlap.
      ''' </summary>
      Public Const ETAX_NOZEISHA_ADR As String = "NOZEISHA_ADR"
      Public Const ETAX_NOZEISHA_BANGO As String = "NOZEISHA_BANGO"
      Public Const ETAX_NOZEISHA_ID As String = "NOZEISHA_ID"
      Public Const ETAX_NOZEISHA_NM As String = "NOZEISHA_NM"
      Public Const ETAX_NOZEISHA_NM_KN As String = "NOZEISHA_NM_KN"
      Public Const ETAX_NOZEISHA_TEL As String = "NOZEISHA_TEL"
      Public Const ETAX_NOZEISHA_YAGO As String = "NOZEISHA_YAGO"
      Public Const ETAX_NOZEISHA_YAGO_KN As String = "NOZEISHA_YAGO_KN"
      Public Const ETAX_NOZEISHA_ZIP As String = "NOZEISHA_ZIP"
      Public Const ETAX_PAPER As String = "PAPER"
      ''' <summary>
      ''' The value "PREFIX" is a fixed word and is not related to the computed ETAX_PREFIX_TRXX
      ''' field.
      ''' </summary>
      Public Const ETAX_PREFIX As String = "PREFIX"
      ''' <summary>
      ''' PROGRAMNAME and PROGRAMVER share the prefix "PROGRAM".
      ''' </summary>
      Public Const ETAX_PROGRAMNAME As String = "PROGRAMNAME"
      Public Const ETAX_PROGRAMVER As String = "PROGRAMVER"
      ''' <summary>
      ''' RENDO_IDKEY ends in "_IDKEY", as DATA_IDKEY does.
      ''' </summary>
      Public Const ETAX_RENDO_IDKEY As String = "RENDO_IDKEY"
      Public Const ETAX_RENKEIDATA As String = "RENKEIDATA"
      Public Const ETAX_SAVEDATE As String = "SAVEDATE"
      Public Const ETAX_SEIBETSU As String = "SEIBETSU"
      Public Const ETAX_SETAINUSHI_NM As String = "SETAINUSHI_NM"
      Public Const ETAX_SETAINUSHI_ZOKU As String = "SETAINUSHI_ZOKU"
      ''' <summary>
      ''' SHA010, SHA015 and SHA020 are six-character values. The -1 and -2 variants are written
      ''' with underscores in the names and hyphens in the values.
      ''' </summary>
      Public Const ETAX_SHA010 As String = "SHA010"
      Public Const ETAX_SHA010_1 As String = "SHA010-1"
      Public Const ETAX_SHA010_2 As String = "SHA010-2"
      Public Const ETAX_SHA015 As String = "SHA015"
      ''' <summary>
      ''' SHA020 is the base of SHA020-1 and SHA020-2. The _SHA020 suffix on names elsewhere in this
      ''' class does not appear in their values.
      ''' </summary>
      Public Const ETAX_SHA020 As String = "SHA020"
      Public Const ETAX_SHA020_1 As String = "SHA020-1"
      Public Const ETAX_SHA020_2 As String = "SHA020-2"
      ''' <summary>
      ''' AAN00120, AAN00140 and AAN00150 restart the coded tags after the word run.
      ''' </summary>
      Public Const ETAX_AAN00120 As String = "AAN00120"
      Public Const ETAX_AAN00140 As String = "AAN00140"
      Public Const ETAX_AAN00150 As String = "AAN00150"
      ''' <summary>
      ''' AAP00000 stands alone.
      ''' </summary>
      Public Const ETAX_AAP00000 As String = "AAP00000"
      ''' <summary>
      ''' AAQ values step by ten from AAQ00010 to AAQ00050.
      ''' </summary>
      Public Const ETAX_AAQ00010 As String = "AAQ00010"
      Public Const ETAX_AAQ00020 As String = "AAQ00020"
      Public Const ETAX_AAQ00030 As String = "AAQ00030"
      Public Const ETAX_AAQ00040 As String = "AAQ00040"
      Public Const ETAX_AAQ00050 As String = "AAQ00050"
      ''' <summary>
      ''' AAS00000 stands alone.
      ''' </summary>
      Public Const ETAX_AAS00000 As String = "AAS00000"
      ''' <summary>
      ''' AAT values step by ten from AAT00010 to AAT00050, matching the AAQ layout.
      ''' </summary>
      Public Const ETAX_AAT00010 As String = "AAT00010"
      Public Const ETAX_AAT00020 As String = "AAT00020"
      Public Const ETAX_AAT00030 As String = "AAT00030"
      Public Const ETAX_AAT00040 As String = "AAT00040"
      Public Const ETAX_AAT00050 As String = "AAT00050"
      ''' <summary>
      ''' AAU00000 and AAV00010 each stand alone.
      ''' </summary>
      Public Const ETAX_AAU00000 As String = "AAU00000"
      Public Const ETAX_AAV00010 As String = "AAV00010"
      ''' <summary>
      ''' AAW values step by ten from AAW00010 to AAW00040.
      ''' </summary>
      Public Const ETAX_AAW00010 As String = "AAW00010"
      Public Const ETAX_AAW00020 As String = "AAW00020"
      Public Const ETAX_AAW00030 As String = "AAW00030"
      Public Const ETAX_AAW00040 As String = "AAW00040"
      ''' <summary>
      ''' ABM00120, ABM00140 and ABM00150 join ABM00065 declared earlier. There is no ABM00130.
      ''' </summary>
      Public Const ETAX_ABM00120 As String = "ABM00120"
      Public Const ETAX_ABM00140 As String = "ABM00140"
      Public Const ETAX_ABM00150 As String = "ABM00150"
      ''' <summary>
      ''' ABO00000 stands alone.
      ''' </summary>
      Public Const ETAX_ABO00000 As String = "ABO00000"
      ''' <summary>
      ''' These five names end in _SHA020_2, but their values are plain ABP codes without that
      ''' suffix. ABP00020 and ABP00030 duplicate the values of ETAX_ABP00020 and ETAX_ABP00030
      ''' above.
      ''' </summary>
      Public Const ETAX_ABP00010_SHA020_2 As String = "ABP00010"
      ''' <summary>
      ''' Same string as ETAX_ABP00020.
      ''' </summary>
      Public Const ETAX_ABP00020_SHA020_2 As String = "ABP00020"
      ''' <summary>
      ''' Same string as ETAX_ABP00030.
      ''' </summary>
      Public Const ETAX_ABP00030_SHA020_2 As String = "ABP00030"
      ''' <summary>
      ''' ABP00040 has no plain-named twin, since the earlier ABP list has no 00040.
      ''' </summary>
      Public Const ETAX_ABP00040_SHA020_2 As String = "ABP00040"
      ''' <summary>
      ''' ABP00050 has no plain-named twin either.
      ''' </summary>
      Public Const ETAX_ABP00050_SHA020_2 As String = "ABP00050"
      ''' <summary>
      ''' ABR00000 stands alone and closes the region.
      ''' </summary>
      Public Const ETAX_ABR00000 As String = "ABR00000"

#End Region

#Region "(様式第7の付表６)譲渡(一般)、一時"

      ''' <summary>譲渡割合</summary>
      Public Const ETAX_ABS00010 As String = "ABS00010"
      ''' <summary>取得費、取得(購入)金額</summary>
      Public Const ETAX_ABS00020 As String = "ABS00020"
      ''' <summary>譲渡費用、購入費用、売却費用</summary>
      Public Const ETAX_ABS00030 As String = "ABS00030"
      ''' <summary>譲渡所得(Ａ)</summary>
      Public Const ETAX_ABS00040 As String = "ABS00040"
      ''' <summary>譲渡所得(A)あり</summary>
      Public Const ETAX_ABS00050 As String = "ABS00050"
#End Region

#Region "所得計算の明細書"

      ''' <summary>
      ''' ABT00000 sits apart from ABT10070 declared earlier. The two share only the three-letter
      ''' prefix.
      ''' </summary>
      Public Const ETAX_ABT00000 As String = "ABT00000"


      ''' <summary>行(Ａ※１)</summary>
      Public Const ETAX_ABU00010 As String = "ABU00010"

      ''' <summary>可能額</summary>
      Public Const ETAX_ABV00010 As String = "ABV00010"

      ''' <summary>年度</summary>
      Public Const ETAX_ABV00020 As String = "ABV00020"

      ''' <summary>可能額</summary>
      Public Const ETAX_ABV00030 As String = "ABV00030"

      ''' <summary>年度</summary>
      Public Const ETAX_ABV00040 As String = "ABV00040"

#End Region
#Region "譲渡所得総括表"

      ''' <summary>
      ''' SHB013 is a six-character value, like SHA010 and the SHB constants that open each later
      ''' region. The CQ tags below keep the eight-character form.
      ''' </summary>
      Public Const ETAX_SHB013 As String = "SHB013"
      ''' <summary>
      ''' CQB00010 to CQB00030 step by ten.
      ''' </summary>
      Public Const ETAX_CQB00010 As String = "CQB00010"
      Public Const ETAX_CQB00020 As String = "CQB00020"
      Public Const ETAX_CQB00030 As String = "CQB00030"

      ''' <summary>
      ''' CQC starts at 00020, not 00010, and steps by ten to 00040.
      ''' </summary>
      Public Const ETAX_CQC00020 As String = "CQC00020"
      Public Const ETAX_CQC00030 As String = "CQC00030"
      Public Const ETAX_CQC00040 As String = "CQC00040"

      ''' <summary>
      ''' CQD and CQE each run 00010 to 00030.
      ''' </summary>
      Public Const ETAX_CQD00010 As String = "CQD00010"
      Public Const ETAX_CQD00020 As String = "CQD00020"
      Public Const ETAX_CQD00030 As String = "CQD00030"

      ''' <summary>
      ''' CQE values match the CQD digit layout.
      ''' </summary>
      Public Const ETAX_CQE00010 As String = "CQE00010"
      Public Const ETAX_CQE00020 As String = "CQE00020"
      Public Const ETAX_CQE00030 As String = "CQE00030"

      ''' <summary>
      ''' CQF values fall in triples (00020–00040, 00070–00090, 00130–00150, 00220–00240) plus a
      ''' single CQF00270.
      ''' </summary>
      Public Const ETAX_CQF00020 As String = "CQF00020"
      Public Const ETAX_CQF00030 As String = "CQF00030"
      Public Const ETAX_CQF00040 As String = "CQF00040"
      Public Const ETAX_CQF00070 As String = "CQF00070"
      Public Const ETAX_CQF00080 As String = "CQF00080"
      Public Const ETAX_CQF00090 As String = "CQF00090"
      Public Const ETAX_CQF00130 As String = "CQF00130"
      Public Const ETAX_CQF00140 As String = "CQF00140"
      Public Const ETAX_CQF00150 As String = "CQF00150"
      Public Const ETAX_CQF00220 As String = "CQF00220"
      Public Const ETAX_CQF00230 As String = "CQF00230"
      Public Const ETAX_CQF00240 As String = "CQF00240"
      Public Const ETAX_CQF00270 As String = "CQF00270"

      ''' <summary>
      ''' CQG00010 and CQH00010 are single-value groups.
      ''' </summary>
      Public Const ETAX_CQG00010 As String = "CQG00010"

      ''' <summary>
      ''' CQH00010 is the only CQH constant.
      ''' </summary>
      Public Const ETAX_CQH00010 As String = "CQH00010"

      ''' <summary>
      ''' CQJ values form two pairs, 00020/00030 and 00060/00070, as do the CQL values below.
      ''' </summary>
      Public Const ETAX_CQJ00020 As String = "CQJ00020"
      Public Const ETAX_CQJ00030 As String = "CQJ00030"
      Public Const ETAX_CQJ00060 As String = "CQJ00060"
      Public Const ETAX_CQJ00070 As String = "CQJ00070"

      ''' <summary>
      ''' CQK00010 to CQK00030 step by ten.
      ''' </summary>
      Public Const ETAX_CQK00010 As String = "CQK00010"
      Public Const ETAX_CQK00020 As String = "CQK00020"
      Public Const ETAX_CQK00030 As String = "CQK00030"

      ''' <summary>
      ''' CQL values repeat the CQJ pairs, 00020/00030 and 00060/00070.
      ''' </summary>
      Public Const ETAX_CQL00020 As String = "CQL00020"
      Public Const ETAX_CQL00030 As String = "CQL00030"
      Public Const ETAX_CQL00060 As String = "CQL00060"
      Public Const ETAX_CQL00070 As String = "CQL00070"

#End Region
#Region "譲渡所得の内訳書(総合譲渡用・短期譲渡用)及び(長期譲渡用)"

      ''' <summary>
      ''' SHB015 opens this region. BAB, BAM, BAC and BAD below each hold three values ten apart.
      ''' </summary>
      Public Const ETAX_SHB015 As String = "SHB015"
      Public Const ETAX_BAB00010 As String = "BAB00010"
      Public Const ETAX_BAB00020 As String = "BAB00020"
      Public Const ETAX_BAB00030 As String = "BAB00030"

      ''' <summary>
      ''' BAM is declared between BAB and BAC, outside alphabetical order of prefix, and starts at
      ''' 00020.
      ''' </summary>
      Public Const ETAX_BAM00020 As String = "BAM00020"
      Public Const ETAX_BAM00030 As String = "BAM00030"
      Public Const ETAX_BAM00040 As String = "BAM00040"

      ''' <summary>
      ''' BAC00010 to BAC00030.
      ''' </summary>
      Public Const ETAX_BAC00010 As String = "BAC00010"
      Public Const ETAX_BAC00020 As String = "BAC00020"
      Public Const ETAX_BAC00030 As String = "BAC00030"

      ''' <summary>
      ''' BAD00010 to BAD00030.
      ''' </summary>
      Public Const ETAX_BAD00010 As String = "BAD00010"
      Public Const ETAX_BAD00020 As String = "BAD00020"
      Public Const ETAX_BAD00030 As String = "BAD00030"

      ''' <summary>
      ''' BAE values come in triples: 00020–00040 and 00070–00090, then 00230–00250 and 00120–00140.
      ''' </summary>
      Public Const ETAX_BAE00020 As String = "BAE00020"
      Public Const ETAX_BAE00030 As String = "BAE00030"
      Public Const ETAX_BAE00040 As String = "BAE00040"
      Public Const ETAX_BAE00070 As String = "BAE00070"
      Public Const ETAX_BAE00080 As String = "BAE00080"
      Public Const ETAX_BAE00090 As String = "BAE00090"

      ''' <summary>
      ''' BAE00230 to BAE00250 are declared before BAE00120 to BAE00140.
      ''' </summary>
      Public Const ETAX_BAE00230 As String = "BAE00230"
      Public Const ETAX_BAE00240 As String = "BAE00240"
      Public Const ETAX_BAE00250 As String = "BAE00250"

      ''' <summary>
      ''' BAE00120 to BAE00140 follow the higher BAE triple in the listing.
      ''' </summary>
      Public Const ETAX_BAE00120 As String = "BAE00120"
      Public Const ETAX_BAE00130 As String = "BAE00130"
      Public Const ETAX_BAE00140 As String = "BAE00140"

      ''' <summary>
      ''' BAI values form the pairs 00020/00030 and 00060/00070, like the CQJ and CQL layouts.
      ''' </summary>
      Public Const ETAX_BAI00020 As String = "BAI00020"
      Public Const ETAX_BAI00030 As String = "BAI00030"
      Public Const ETAX_BAI00060 As String = "BAI00060"
      Public Const ETAX_BAI00070 As String = "BAI00070"

      ''' <summary>
      ''' BAN00000, BAO00000 and BAJ00000 are single values ending in five zeros.
      ''' </summary>
      Public Const ETAX_BAN00000 As String = "BAN00000"

      ''' <summary>
      ''' BAO00000 stands alone.
      ''' </summary>
      Public Const ETAX_BAO00000 As String = "BAO00000"

      ''' <summary>
      ''' BAJ00000 is declared after BAN and BAO, out of letter order.
      ''' </summary>
      Public Const ETAX_BAJ00000 As String = "BAJ00000"

      ''' <summary>
      ''' BAK values repeat the 00020/00030, 00060/00070 pair layout.
      ''' </summary>
      Public Const ETAX_BAK00020 As String = "BAK00020"
      Public Const ETAX_BAK00030 As String = "BAK00030"
      Public Const ETAX_BAK00060 As String = "BAK00060"
      Public Const ETAX_BAK00070 As String = "BAK00070"


#End Region
#Region "譲渡所得内訳書（確定申告書付表２）（土地・株式等用）,所得税等の申告書付表"
      ''' <summary>
      ''' SHB017 opens the region. DSB, DSC, DSD and DSE are short runs of two or three values.
      ''' </summary>
      Public Const ETAX_SHB017 As String = "SHB017"
      ''' <summary>
      ''' DSB00010 and DSB00020.
      ''' </summary>
      Public Const ETAX_DSB00010 As String = "DSB00010"
      Public Const ETAX_DSB00020 As String = "DSB00020"
      ''' <summary>
      ''' DSC values: 00020, 00030 and 00060.
      ''' </summary>
      Public Const ETAX_DSC00020 As String = "DSC00020"
      Public Const ETAX_DSC00030 As String = "DSC00030"
      Public Const ETAX_DSC00060 As String = "DSC00060"
      ''' <summary>
      ''' DSD00010/DSD00020 and DSE00010/DSE00020 have the same two-value layout.
      ''' </summary>
      Public Const ETAX_DSD00010 As String = "DSD00010"
      Public Const ETAX_DSD00020 As String = "DSD00020"
      Public Const ETAX_DSE00010 As String = "DSE00010"
      Public Const ETAX_DSE00020 As String = "DSE00020"

      ''' <summary>
      ''' DSF values run from 00020 to 00190, unevenly spaced.
      ''' </summary>
      Public Const ETAX_DSF00020 As String = "DSF00020"
      Public Const ETAX_DSF00030 As String = "DSF00030"
      Public Const ETAX_DSF00060 As String = "DSF00060"
      Public Const ETAX_DSF00070 As String = "DSF00070"
      Public Const ETAX_DSF00110 As String = "DSF00110"
      Public Const ETAX_DSF00120 As String = "DSF00120"
      Public Const ETAX_DSF00150 As String = "DSF00150"
      Public Const ETAX_DSF00180 As String = "DSF00180"
      Public Const ETAX_DSF00190 As String = "DSF00190"

      ''' <summary>公的年金等の収入金額：I～増築年構造等及びⅡ（訂正）</summary>
      Public Const ETAX_DSJ00010 As String = "DSJ00010"
      ''' <summary>
      ''' DSJ00020 pairs with the documented DSJ00010.
      ''' </summary>
      Public Const ETAX_DSJ00020 As String = "DSJ00020"

#End Region
#Region "(様式第17)還付金等振込依頼書"

      ''' <summary>
      ''' SHB025 opens this region, followed by the CR tags.
      ''' </summary>
      Public Const ETAX_SHB025 As String = "SHB025"

      ''' <summary>
      ''' CRB values step by ten from CRB00020 to CRB00080.
      ''' </summary>
      Public Const ETAX_CRB00020 As String = "CRB00020"
      Public Const ETAX_CRB00030 As String = "CRB00030"
      Public Const ETAX_CRB00040 As String = "CRB00040"
      Public Const ETAX_CRB00050 As String = "CRB00050"
      Public Const ETAX_CRB00060 As String = "CRB00060"
      Public Const ETAX_CRB00070 As String = "CRB00070"
      Public Const ETAX_CRB00080 As String = "CRB00080"

      ''' <summary>
      ''' CRC00010 to CRC00030.
      ''' </summary>
      Public Const ETAX_CRC00010 As String = "CRC00010"
      Public Const ETAX_CRC00020 As String = "CRC00020"
      Public Const ETAX_CRC00030 As String = "CRC00030"

      ''' <summary>
      ''' CRD00000 stands alone.
      ''' </summary>
      Public Const ETAX_CRD00000 As String = "CRD00000"

      ''' <summary>
      ''' CRE values come in triples: 00020–00040, 00070–00090, 00350–00370 and 00400–00420, then
      ''' 00200–00220, 00250–00270 and a single 00300.
      ''' </summary>
      Public Const ETAX_CRE00020 As String = "CRE00020"
      Public Const ETAX_CRE00030 As String = "CRE00030"
      Public Const ETAX_CRE00040 As String = "CRE00040"
      Public Const ETAX_CRE00070 As String = "CRE00070"
      Public Const ETAX_CRE00080 As String = "CRE00080"
      Public Const ETAX_CRE00090 As String = "CRE00090"
      ''' <summary>
      ''' CRE00350 to CRE00420 are declared before CRE00200 to CRE00300, out of numeric order.
      ''' </summary>
      Public Const ETAX_CRE00350 As String = "CRE00350"
      Public Const ETAX_CRE00360 As String = "CRE00360"
      Public Const ETAX_CRE00370 As String = "CRE00370"
      Public Const ETAX_CRE00400 As String = "CRE00400"
      Public Const ETAX_CRE00410 As String = "CRE00410"
      Public Const ETAX_CRE00420 As String = "CRE00420"

      ''' <summary>
      ''' CRE00200 to CRE00300 come after the higher CRE values in the listing.
      ''' </summary>
      Public Const ETAX_CRE00200 As String = "CRE00200"
      Public Const ETAX_CRE00210 As String = "CRE00210"
      Public Const ETAX_CRE00220 As String = "CRE00220"
      Public Const ETAX_CRE00250 As String = "CRE00250"
      Public Const ETAX_CRE00260 As String = "CRE00260"
      Public Const ETAX_CRE00270 As String = "CRE00270"
      Public Const ETAX_CRE00300 As String = "CRE00300"

      ''' <summary>
      ''' CRF00010 to CRF00030.
      ''' </summary>
      Public Const ETAX_CRF00010 As String = "CRF00010"
      Public Const ETAX_CRF00020 As String = "CRF00020"
      Public Const ETAX_CRF00030 As String = "CRF00030"

      ''' <summary>
      ''' CRG values form triples: 00030–00050, 00080–00100, 00130–00150 and 00180–00200.
      ''' </summary>
      Public Const ETAX_CRG00030 As String = "CRG00030"
      Public Const ETAX_CRG00040 As String = "CRG00040"
      Public Const ETAX_CRG00050 As String = "CRG00050"
      Public Const ETAX_CRG00080 As String = "CRG00080"
      Public Const ETAX_CRG00090 As String = "CRG00090"
      Public Const ETAX_CRG00100 As String = "CRG00100"

      ''' <summary>
      ''' Second pair of CRG triples.
      ''' </summary>
      Public Const ETAX_CRG00130 As String = "CRG00130"
      Public Const ETAX_CRG00140 As String = "CRG00140"
      Public Const ETAX_CRG00150 As String = "CRG00150"
      Public Const ETAX_CRG00180 As String = "CRG00180"
      Public Const ETAX_CRG00190 As String = "CRG00190"
      Public Const ETAX_CRG00200 As String = "CRG00200"

      ''' <summary>
      ''' CRH values form triples 00020–00040, 00070–00090 and 00120–00140.
      ''' </summary>
      Public Const ETAX_CRH00020 As String = "CRH00020"
      Public Const ETAX_CRH00030 As String = "CRH00030"
      Public Const ETAX_CRH00040 As String = "CRH00040"
      Public Const ETAX_CRH00070 As String = "CRH00070"
      Public Const ETAX_CRH00080 As String = "CRH00080"
      Public Const ETAX_CRH00090 As String = "CRH00090"

      ''' <summary>
      ''' Third CRH triple.
      ''' </summary>
      Public Const ETAX_CRH00120 As String = "CRH00120"
      Public Const ETAX_CRH00130 As String = "CRH00130"
      Public Const ETAX_CRH00140 As String = "CRH00140"

      ''' <summary>
      ''' CRI values form triples 00020–00040 and 00070–00090.
      ''' </summary>
      Public Const ETAX_CRI00020 As String = "CRI00020"
      Public Const ETAX_CRI00030 As String = "CRI00030"
      Public Const ETAX_CRI00040 As String = "CRI00040"
      Public Const ETAX_CRI00070 As String = "CRI00070"
      Public Const ETAX_CRI00080 As String = "CRI00080"
      Public Const ETAX_CRI00090 As String = "CRI00090"

      ''' <summary>
      ''' CRJ00010 to CRJ00030 close the region.
      ''' </summary>
      Public Const ETAX_CRJ00010 As String = "CRJ00010"
      Public Const ETAX_CRJ00020 As String = "CRJ00020"
      Public Const ETAX_CRJ00030 As String = "CRJ00030"

#End Region
#Region "(様式第19)所得金額等の内訳書"

      ''' <summary>
      ''' SHB030 opens this region. The AE tags below often come as a pair plus a five-offset, such
      ''' as AED00010, AED00020, AED00025.
      ''' </summary>
      Public Const ETAX_SHB030 As String = "SHB030"

      ''' <summary>
      ''' AEB values run 00030–00080 with a five-offset at AEB00045, then 00100–00120.
      ''' </summary>
      Public Const ETAX_AEB00030 As String = "AEB00030"
      Public Const ETAX_AEB00040 As String = "AEB00040"
      Public Const ETAX_AEB00045 As String = "AEB00045"
      Public Const ETAX_AEB00050 As String = "AEB00050"
      Public Const ETAX_AEB00060 As String = "AEB00060"
      Public Const ETAX_AEB00070 As String = "AEB00070"
      Public Const ETAX_AEB00080 As String = "AEB00080"
      Public Const ETAX_AEB00100 As String = "AEB00100"
      Public Const ETAX_AEB00110 As String = "AEB00110"
      Public Const ETAX_AEB00120 As String = "AEB00120"

      ''' <summary>
      ''' AEC values come in triples whose third member ends in 5: 00020/00030/00035 and
      ''' 00060/00070/00075.
      ''' </summary>
      Public Const ETAX_AEC00020 As String = "AEC00020"
      Public Const ETAX_AEC00030 As String = "AEC00030"
      Public Const ETAX_AEC00035 As String = "AEC00035"
      Public Const ETAX_AEC00060 As String = "AEC00060"
      Public Const ETAX_AEC00070 As String = "AEC00070"
      Public Const ETAX_AEC00075 As String = "AEC00075"
      ''' <summary>
      ''' AEC00230 to AEC00300 are declared before AEC00100 to AEC00165, and they lack the
      ''' five-offset entries that the other AEC groups have.
      ''' </summary>
      Public Const ETAX_AEC00230 As String = "AEC00230"
      Public Const ETAX_AEC00240 As String = "AEC00240"
      Public Const ETAX_AEC00250 As String = "AEC00250"
      Public Const ETAX_AEC00280 As String = "AEC00280"
      Public Const ETAX_AEC00290 As String = "AEC00290"
      Public Const ETAX_AEC00300 As String = "AEC00300"

      ''' <summary>
      ''' AEC00100/00110/00115 and AEC00150/00160/00165 follow the x0/x0/x5 triple layout.
      ''' </summary>
      Public Const ETAX_AEC00100 As String = "AEC00100"
      Public Const ETAX_AEC00110 As String = "AEC00110"
      Public Const ETAX_AEC00115 As String = "AEC00115"
      Public Const ETAX_AEC00150 As String = "AEC00150"
      Public Const ETAX_AEC00160 As String = "AEC00160"
      Public Const ETAX_AEC00165 As String = "AEC00165"

      ''' <summary>
      ''' AED00010, AED00020 and AED00025 form one triple of the same layout.
      ''' </summary>
      Public Const ETAX_AED00010 As String = "AED00010"
      Public Const ETAX_AED00020 As String = "AED00020"
      Public Const ETAX_AED00025 As String = "AED00025"

      ''' <summary>
      ''' AEE values form four triples of the same layout, starting at 00030, 00070, 00110 and
      ''' 00150.
      ''' </summary>
      Public Const ETAX_AEE00030 As String = "AEE00030"
      Public Const ETAX_AEE00040 As String = "AEE00040"
      Public Const ETAX_AEE00045 As String = "AEE00045"

      ''' <summary>
      ''' Second AEE triple.
      ''' </summary>
      Public Const ETAX_AEE00070 As String = "AEE00070"
      Public Const ETAX_AEE00080 As String = "AEE00080"
      Public Const ETAX_AEE00085 As String = "AEE00085"

      ''' <summary>
      ''' Third AEE triple.
      ''' </summary>
      Public Const ETAX_AEE00110 As String = "AEE00110"
      Public Const ETAX_AEE00120 As String = "AEE00120"
      Public Const ETAX_AEE00125 As String = "AEE00125"

      ''' <summary>
      ''' Fourth AEE triple.
      ''' </summary>
      Public Const ETAX_AEE00150 As String = "AEE00150"
      Public Const ETAX_AEE00160 As String = "AEE00160"
      Public Const ETAX_AEE00165 As String = "AEE00165"

      ''' <summary>
      ''' AEF00030/00040/00045 and AEF00080/00090/00095 follow the triple layout. AEF00120 to
      ''' AEF00140 step by ten instead.
      ''' </summary>
      Public Const ETAX_AEF00030 As String = "AEF00030"
      Public Const ETAX_AEF00040 As String = "AEF00040"
      Public Const ETAX_AEF00045 As String = "AEF00045"

      ''' <summary>
      ''' Second AEF triple.
      ''' </summary>
      Public Const ETAX_AEF00080 As String = "AEF00080"
      Public Const ETAX_AEF00090 As String = "AEF00090"
      Public Const ETAX_AEF00095 As String = "AEF00095"

      ''' <summary>
      ''' AEF00120 to AEF00140 step by ten with no five-offset member.
      ''' </summary>
      Public Const ETAX_AEF00120 As String = "AEF00120"
      Public Const ETAX_AEF00130 As String = "AEF00130"
      Public Const ETAX_AEF00140 As String = "AEF00140"

      ''' <summary>
      ''' AEG values form two x0/x0/x5 triples.
      ''' </summary>
      Public Const ETAX_AEG00020 As String = "AEG00020"
      Public Const ETAX_AEG00030 As String = "AEG00030"
      Public Const ETAX_AEG00035 As String = "AEG00035"
      Public Const ETAX_AEG00060 As String = "AEG00060"
      Public Const ETAX_AEG00070 As String = "AEG00070"
      Public Const ETAX_AEG00075 As String = "AEG00075"

      ''' <summary>
      ''' AEH00010, AEH00020 and AEH00025 close the region.
      ''' </summary>
      Public Const ETAX_AEH00010 As String = "AEH00010"
      Public Const ETAX_AEH00020 As String = "AEH00020"
      Public Const ETAX_AEH00025 As String = "AEH00025"

#End Region
#Region "(様式第20)所得金額の内訳書"

      ''' <summary>
      ''' SHB033 opens this region, followed by the DT tags.
      ''' </summary>
      Public Const ETAX_SHB033 As String = "SHB033"

      ''' <summary>
      ''' DTB values step by ten from DTB00020 to DTB00070.
      ''' </summary>
      Public Const ETAX_DTB00020 As String = "DTB00020"
      Public Const ETAX_DTB00030 As String = "DTB00030"
      Public Const ETAX_DTB00040 As String = "DTB00040"
      Public Const ETAX_DTB00050 As String = "DTB00050"
      Public Const ETAX_DTB00060 As String = "DTB00060"
      Public Const ETAX_DTB00070 As String = "DTB00070"

      ''' <summary>
      ''' DTC00010 to DTC00030.
      ''' </summary>
      Public Const ETAX_DTC00010 As String = "DTC00010"
      Public Const ETAX_DTC00020 As String = "DTC00020"
      Public Const ETAX_DTC00030 As String = "DTC00030"

      ''' <summary>
      ''' DTE values come in pairs: 00020/00030, 00060/00070, 00280/00290 and 00320/00330, then
      ''' 00160/00170 and 00200/00210.
      ''' </summary>
      Public Const ETAX_DTE00020 As String = "DTE00020"
      Public Const ETAX_DTE00030 As String = "DTE00030"
      Public Const ETAX_DTE00060 As String = "DTE00060"
      Public Const ETAX_DTE00070 As String = "DTE00070"
      ''' <summary>
      ''' DTE00280 to DTE00330 are declared before DTE00160 to DTE00210.
      ''' </summary>
      Public Const ETAX_DTE00280 As String = "DTE00280"
      Public Const ETAX_DTE00290 As String = "DTE00290"
      Public Const ETAX_DTE00320 As String = "DTE00320"
      Public Const ETAX_DTE00330 As String = "DTE00330"

      ''' <summary>
      ''' DTE00160/00170 and DTE00200/00210 follow the higher DTE pairs in the listing.
      ''' </summary>
      Public Const ETAX_DTE00160 As String = "DTE00160"
      Public Const ETAX_DTE00170 As String = "DTE00170"
      Public Const ETAX_DTE00200 As String = "DTE00200"
      Public Const ETAX_DTE00210 As String = "DTE00210"

      ''' <summary>
      ''' DTF00010 and DTF00020.
      ''' </summary>
      Public Const ETAX_DTF00010 As String = "DTF00010"
      Public Const ETAX_DTF00020 As String = "DTF00020"

      ''' <summary>
      ''' DTG values form four pairs, each forty apart: 00030/00040, 00070/00080, 00110/00120 and
      ''' 00150/00160.
      ''' </summary>
      Public Const ETAX_DTG00030 As String = "DTG00030"
      Public Const ETAX_DTG00040 As String = "DTG00040"
      Public Const ETAX_DTG00070 As String = "DTG00070"
      Public Const ETAX_DTG00080 As String = "DTG00080"
      Public Const ETAX_DTG00110 As String = "DTG00110"
      Public Const ETAX_DTG00120 As String = "DTG00120"
      Public Const ETAX_DTG00150 As String = "DTG00150"
      Public Const ETAX_DTG00160 As String = "DTG00160"

      ''' <summary>
      ''' DTH values form three pairs, each forty apart.
      ''' </summary>
      Public Const ETAX_DTH00020 As String = "DTH00020"
      Public Const ETAX_DTH00030 As String = "DTH00030"
      Public Const ETAX_DTH00060 As String = "DTH00060"
      Public Const ETAX_DTH00070 As String = "DTH00070"
      Public Const ETAX_DTH00100 As String = "DTH00100"
      Public Const ETAX_DTH00110 As String = "DTH00110"

      ''' <summary>
      ''' DTI values form two pairs, 00020/00030 and 00060/00070.
      ''' </summary>
      Public Const ETAX_DTI00020 As String = "DTI00020"
      Public Const ETAX_DTI00030 As String = "DTI00030"
      Public Const ETAX_DTI00060 As String = "DTI00060"
      Public Const ETAX_DTI00070 As String = "DTI00070"

      ''' <summary>
      ''' DTJ00010 and DTJ00020 close the region.
      ''' </summary>
      Public Const ETAX_DTJ00010 As String = "DTJ00010"
      Public Const ETAX_DTJ00020 As String = "DTJ00020"

#End Region
#Region "(様式第21)所得金額の内訳書"

      ''' <summary>
      ''' SHB043 opens this region, followed by the CS tags.
      ''' </summary>
      Public Const ETAX_SHB043 As String = "SHB043"

      ''' <summary>
      ''' CSB, CSC, CSD and CSE each run 00010 to 00030.
      ''' </summary>
      Public Const ETAX_CSB00010 As String = "CSB00010"
      Public Const ETAX_CSB00020 As String = "CSB00020"
      Public Const ETAX_CSB00030 As String = "CSB00030"

      ''' <summary>
      ''' CSC00010 to CSC00030.
      ''' </summary>
      Public Const ETAX_CSC00010 As String = "CSC00010"
      Public Const ETAX_CSC00020 As String = "CSC00020"
      Public Const ETAX_CSC00030 As String = "CSC00030"

      ''' <summary>
      ''' CSD00010 to CSD00030.
      ''' </summary>
      Public Const ETAX_CSD00010 As String = "CSD00010"
      Public Const ETAX_CSD00020 As String = "CSD00020"
      Public Const ETAX_CSD00030 As String = "CSD00030"

      ''' <summary>
      ''' CSE00010 to CSE00030.
      ''' </summary>
      Public Const ETAX_CSE00010 As String = "CSE00010"
      Public Const ETAX_CSE00020 As String = "CSE00020"
      Public Const ETAX_CSE00030 As String = "CSE00030"

      ''' <summary>
      ''' CSF values run from CSF00020 to CSF00200 in ascending order, unevenly spaced.
      ''' </summary>
      Public Const ETAX_CSF00020 As String = "CSF00020"
      Public Const ETAX_CSF00030 As String = "CSF00030"
      Public Const ETAX_CSF00040 As String = "CSF00040"
      Public Const ETAX_CSF00050 As String = "CSF00050"
      Public Const ETAX_CSF00070 As String = "CSF00070"
      Public Const ETAX_CSF00080 As String = "CSF00080"
      Public Const ETAX_CSF00090 As String = "CSF00090"
      Public Const ETAX_CSF00120 As String = "CSF00120"
      Public Const ETAX_CSF00130 As String = "CSF00130"
      Public Const ETAX_CSF00140 As String = "CSF00140"
      Public Const ETAX_CSF00170 As String = "CSF00170"
      Public Const ETAX_CSF00200 As String = "CSF00200"

      ''' <summary>
      ''' CSJ values form the pairs 00020/00030 and 00060/00070.
      ''' </summary>
      Public Const ETAX_CSJ00020 As String = "CSJ00020"
      Public Const ETAX_CSJ00030 As String = "CSJ00030"
      Public Const ETAX_CSJ00060 As String = "CSJ00060"
      Public Const ETAX_CSJ00070 As String = "CSJ00070"

      ''' <summary>
      ''' CSK00010 to CSK00030.
      ''' </summary>
      Public Const ETAX_CSK00010 As String = "CSK00010"
      Public Const ETAX_CSK00020 As String = "CSK00020"
      Public Const ETAX_CSK00030 As String = "CSK00030"

      ''' <summary>
      ''' CSL values repeat the CSJ pair layout.
      ''' </summary>
      Public Const ETAX_CSL00020 As String = "CSL00020"
      Public Const ETAX_CSL00030 As String = "CSL00030"
      Public Const ETAX_CSL00060 As String = "CSL00060"
      Public Const ETAX_CSL00070 As String = "CSL00070"

      ''' <summary>営業等所得の内訳書Ⅰ～VⅢ及び(20)～(33)</summary>
      Public Const ETAX_CSG00010 As String = "CSG00010"
      ''' <summary>
      ''' CSG00040 pairs with the documented CSG00010. The CSH pair below uses the same two numbers.
      ''' </summary>
      Public Const ETAX_CSG00040 As String = "CSG00040"

      ''' <summary>農業所得の内訳書Ⅰ～VⅢ及び(20)～(33)</summary>
      Public Const ETAX_CSH00010 As String = "CSH00010"
      ''' <summary>
      ''' CSH00040 pairs with CSH00010, mirroring CSG.
      ''' </summary>
      Public Const ETAX_CSH00040 As String = "CSH00040"

#End Region
#Region "(様式第23)所得金額の内訳書"

      ''' <summary>
      ''' SHB045 opens this region, followed by the BB tags.
      ''' </summary>
      Public Const ETAX_SHB045 As String = "SHB045"

      ''' <summary>
      ''' BBB00010 to BBB00030.
      ''' </summary>
      Public Const ETAX_BBB00010 As String = "BBB00010"
      Public Const ETAX_BBB00020 As String = "BBB00020"
      Public Const ETAX_BBB00030 As String = "BBB00030"

      ''' <summary>
      ''' BBL is declared between BBB and BBC, out of letter order, with the same 00010–00030
      ''' layout.
      ''' </summary>
      Public Const ETAX_BBL00010 As String = "BBL00010"
      Public Const ETAX_BBL00020 As String = "BBL00020"
      Public Const ETAX_BBL00030 As String = "BBL00030"

      ''' <summary>
      ''' BBC00010 to BBC00030.
      ''' </summary>
      Public Const ETAX_BBC00010 As String = "BBC00010"
      Public Const ETAX_BBC00020 As String = "BBC00020"
      Public Const ETAX_BBC00030 As String = "BBC00030"

      ''' <summary>
      ''' BBD00010 to BBD00030.
      ''' </summary>
      Public Const ETAX_BBD00010 As String = "BBD00010"
      Public Const ETAX_BBD00020 As String = "BBD00020"
      Public Const ETAX_BBD00030 As String = "BBD00030"

      ''' <summary>
      ''' BBE values ascend from 00020 to 00200, unevenly spaced.
      ''' </summary>
      Public Const ETAX_BBE00020 As String = "BBE00020"
      Public Const ETAX_BBE00030 As String = "BBE00030"
      Public Const ETAX_BBE00040 As String = "BBE00040"
      Public Const ETAX_BBE00050 As String = "BBE00050"
      Public Const ETAX_BBE00070 As String = "BBE00070"
      Public Const ETAX_BBE00080 As String = "BBE00080"
      Public Const ETAX_BBE00090 As String = "BBE00090"
      Public Const ETAX_BBE00120 As String = "BBE00120"
      Public Const ETAX_BBE00130 As String = "BBE00130"
      Public Const ETAX_BBE00140 As String = "BBE00140"
      Public Const ETAX_BBE00200 As String = "BBE00200"

      ''' <summary>
      ''' BBF00040 and BBG00040 are single values with the same digit part.
      ''' </summary>
      Public Const ETAX_BBF00040 As String = "BBF00040"

      ''' <summary>
      ''' BBG00040 stands alone.
      ''' </summary>
      Public Const ETAX_BBG00040 As String = "BBG00040"

      ''' <summary>
      ''' BBI values form the pairs 00020/00030 and 00060/00070, and so do the BBJ values.
      ''' </summary>
      Public Const ETAX_BBI00020 As String = "BBI00020"
      Public Const ETAX_BBI00030 As String = "BBI00030"
      Public Const ETAX_BBI00060 As String = "BBI00060"
      Public Const ETAX_BBI00070 As String = "BBI00070"

      ''' <summary>
      ''' BBJ repeats the BBI layout.
      ''' </summary>
      Public Const ETAX_BBJ00020 As String = "BBJ00020"
      Public Const ETAX_BBJ00030 As String = "BBJ00030"
      Public Const ETAX_BBJ00060 As String = "BBJ00060"
      Public Const ETAX_BBJ00070 As String = "BBJ00070"

#End Region
#Region "(様式第25)所得金額等の内訳書"

      Public Const ETAX_SHB047 As String = "SHB047"

      ''' <summary>
      ''' SHB047 opens this region. DUB, DUC, DUD and DUE each hold 00010 and 00020.
      ''' </summary>
      Public Const ETAX_DUB00010 As String = "DUB00010"
      Public Const ETAX_DUB00020 As String = "DUB00020"

      ''' <summary>
      ''' DUC00010 and DUC00020.
      ''' </summary>
      Public Const ETAX_DUC00010 As String = "DUC00010"
      Public Const ETAX_DUC00020 As String = "DUC00020"

      ''' <summary>
      ''' DUD00010 and DUD00020.
      ''' </summary>
      Public Const ETAX_DUD00010 As String = "DUD00010"
      Public Const ETAX_DUD00020 As String = "DUD00020"

      ''' <summary>
      ''' DUE00010 and DUE00020.
      ''' </summary>
      Public Const ETAX_DUE00010 As String = "DUE00010"
      Public Const ETAX_DUE00020 As String = "DUE00020"

      ''' <summary>
      ''' DUF values ascend from 00020 to 00160, unevenly spaced.
      ''' </summary>
      Public Const ETAX_DUF00020 As String = "DUF00020"
      Public Const ETAX_DUF00030 As String = "DUF00030"
      Public Const ETAX_DUF00040 As String = "DUF00040"
      Public Const ETAX_DUF00060 As String = "DUF00060"
      Public Const ETAX_DUF00070 As String = "DUF00070"
      Public Const ETAX_DUF00100 As String = "DUF00100"
      Public Const ETAX_DUF00110 As String = "DUF00110"
      Public Const ETAX_DUF00160 As String = "DUF00160"

      ''' <summary>
      ''' DUG00000 and DUH00000 are single values.
      ''' </summary>
      Public Const ETAX_DUG00000 As String = "DUG00000"

      ''' <summary>
      ''' DUH00000 stands alone.
      ''' </summary>
      Public Const ETAX_DUH00000 As String = "DUH00000"

      ''' <summary>
      ''' DUJ00010 and DUJ00020 close the region.
      ''' </summary>
      Public Const ETAX_DUJ00010 As String = "DUJ00010"
      Public Const ETAX_DUJ00020 As String = "DUJ00020"


#End Region
#Region "(様式第28)国民年金の掛金の内訳書"

      ''' <summary>
      ''' SHB055 is the base value. SHB055-1 and SHB055-2 add hyphen suffixes, written with
      ''' underscores in the names.
      ''' </summary>
      Public Const ETAX_SHB055 As String = "SHB055"
      ''' <summary>
      ''' In the listing, SHB055-1 precedes the CTB, CTC and CTD tags, and SHB055-2 precedes the CTE
      ''' tags.
      ''' </summary>
      Public Const ETAX_SHB055_1 As String = "SHB055-1"

      ''' <summary>Ⅰ○年金に関する事項</summary>
      Public Const ETAX_CTB00020 As String = "CTB00020"
      ''' <summary>Ⅰ</summary>
      Public Const ETAX_CTB00030 As String = "CTB00030"
      ''' <summary>Ⅰ</summary>
      Public Const ETAX_CTB00040 As String = "CTB00040"
      ''' <summary>Ⅰ</summary>
      Public Const ETAX_CTB00070 As String = "CTB00070"
      ''' <summary>Ⅰ</summary>
      Public Const ETAX_CTB00080 As String = "CTB00080"
      ''' <summary>Ⅰ</summary>
      Public Const ETAX_CTB00090 As String = "CTB00090"
      ''' <summary>Ⅰ</summary>
      Public Const ETAX_CTB00120 As String = "CTB00120"
      ''' <summary>Ⅰ</summary>
      Public Const ETAX_CTB00130 As String = "CTB00130"
      ''' <summary>Ⅰ</summary>
      Public Const ETAX_CTB00140 As String = "CTB00140"
      ''' <summary>Ⅰ</summary>
      Public Const ETAX_CTB00170 As String = "CTB00170"
      ''' <summary>Ⅰ</summary>
      Public Const ETAX_CTB00200 As String = "CTB00200"
      ''' <summary>○生命保険料等に関する事項</summary>
      Public Const ETAX_CTC00010 As String = "CTC00010"
      ''' <summary>
      ''' CTC00020 and CTC00050 complete the CTC group begun by the documented CTC00010.
      ''' </summary>
      Public Const ETAX_CTC00020 As String = "CTC00020"
      ''' <summary>
      ''' CTC00050 is thirty past CTC00020.
      ''' </summary>
      Public Const ETAX_CTC00050 As String = "CTC00050"
      ''' <summary>
      ''' CTD values form repeating sets of four: three ten-steps followed by a twenty- or
      ''' thirty-step. For example, 00030, 00040, 00050, 00060, then 00080, 00090, 00100, 00120.
      ''' </summary>
      Public Const ETAX_CTD00030 As String = "CTD00030"
      Public Const ETAX_CTD00040 As String = "CTD00040"
      Public Const ETAX_CTD00050 As String = "CTD00050"
      Public Const ETAX_CTD00060 As String = "CTD00060"
      Public Const ETAX_CTD00080 As String = "CTD00080"
      Public Const ETAX_CTD00090 As String = "CTD00090"
      Public Const ETAX_CTD00100 As String = "CTD00100"
      Public Const ETAX_CTD00120 As String = "CTD00120"
      Public Const ETAX_CTD00150 As String = "CTD00150"
      Public Const ETAX_CTD00160 As String = "CTD00160"
      Public Const ETAX_CTD00170 As String = "CTD00170"
      Public Const ETAX_CTD00190 As String = "CTD00190"
      Public Const ETAX_CTD00220 As String = "CTD00220"
      Public Const ETAX_CTD00230 As String = "CTD00230"
      Public Const ETAX_CTD00240 As String = "CTD00240"
      Public Const ETAX_CTD00260 As String = "CTD00260"
      Public Const ETAX_CTD00290 As String = "CTD00290"
      Public Const ETAX_CTD00300 As String = "CTD00300"
      Public Const ETAX_CTD00310 As String = "CTD00310"
      Public Const ETAX_CTD00330 As String = "CTD00330"
      Public Const ETAX_CTD00360 As String = "CTD00360"
      Public Const ETAX_CTD00370 As String = "CTD00370"
      Public Const ETAX_CTD00380 As String = "CTD00380"
      Public Const ETAX_CTD00400 As String = "CTD00400"
      Public Const ETAX_CTD00430 As String = "CTD00430"
      Public Const ETAX_CTD00440 As String = "CTD00440"
      Public Const ETAX_CTD00450 As String = "CTD00450"
      Public Const ETAX_CTD00470 As String = "CTD00470"
      Public Const ETAX_CTD00510 As String = "CTD00510"
      Public Const ETAX_CTD00520 As String = "CTD00520"
      Public Const ETAX_CTD00530 As String = "CTD00530"
      Public Const ETAX_CTD00540 As String = "CTD00540"
      Public Const ETAX_CTD00560 As String = "CTD00560"
      Public Const ETAX_CTD00570 As String = "CTD00570"
      Public Const ETAX_CTD00580 As String = "CTD00580"
      Public Const ETAX_CTD00590 As String = "CTD00590"
      Public Const ETAX_CTD00610 As String = "CTD00610"
      Public Const ETAX_CTD00620 As String = "CTD00620"
      Public Const ETAX_CTD00630 As String = "CTD00630"
      Public Const ETAX_CTD00640 As String = "CTD00640"
      Public Const ETAX_CTD00660 As String = "CTD00660"
      Public Const ETAX_CTD00670 As String = "CTD00670"
      Public Const ETAX_CTD00680 As String = "CTD00680"
      Public Const ETAX_CTD00690 As String = "CTD00690"
      Public Const ETAX_CTD00710 As String = "CTD00710"
      Public Const ETAX_CTD00720 As String = "CTD00720"
      Public Const ETAX_CTD00730 As String = "CTD00730"
      Public Const ETAX_CTD00740 As String = "CTD00740"
      Public Const ETAX_CTD00760 As String = "CTD00760"
      Public Const ETAX_CTD00770 As String = "CTD00770"
      Public Const ETAX_CTD00780 As String = "CTD00780"
      Public Const ETAX_CTD00790 As String = "CTD00790"
      Public Const ETAX_CTD00810 As String = "CTD00810"
      Public Const ETAX_CTD00820 As String = "CTD00820"
      Public Const ETAX_CTD00830 As String = "CTD00830"
      Public Const ETAX_CTD00840 As String = "CTD00840"
      ''' <summary>
      ''' SHB055-2 separates the CTD block from the CTE block.
      ''' </summary>
      Public Const ETAX_SHB055_2 As String = "SHB055-2"
      ''' <summary>□生命保険料等に関する事項</summary>
      Public Const ETAX_CTE00020 As String = "CTE00020"
      ''' <summary>
      ''' CTE values continue from the documented CTE00020 in sets of four ten-steps separated by
      ''' twenty-steps. Examples are 00030–00050 and 00080–00120.
      ''' </summary>
      Public Const ETAX_CTE00030 As String = "CTE00030"
      Public Const ETAX_CTE00040 As String = "CTE00040"
      Public Const ETAX_CTE00050 As String = "CTE00050"
      Public Const ETAX_CTE00080 As String = "CTE00080"
      Public Const ETAX_CTE00090 As String = "CTE00090"
      Public Const ETAX_CTE00100 As String = "CTE00100"
      Public Const ETAX_CTE00110 As String = "CTE00110"
      Public Const ETAX_CTE00120 As String = "CTE00120"
      Public Const ETAX_CTE00150 As String = "CTE00150"
      Public Const ETAX_CTE00160 As String = "CTE00160"
      Public Const ETAX_CTE00170 As String = "CTE00170"
      Public Const ETAX_CTE00180 As String = "CTE00180"
      Public Const ETAX_CTE00200 As String = "CTE00200"
      Public Const ETAX_CTE00210 As String = "CTE00210"
      Public Const ETAX_CTE00220 As String = "CTE00220"
      Public Const ETAX_CTE00230 As String = "CTE00230"
      Public Const ETAX_CTE00250 As String = "CTE00250"
      Public Const ETAX_CTE00260 As String = "CTE00260"
      Public Const ETAX_CTE00270 As String = "CTE00270"
      Public Const ETAX_CTE00280 As String = "CTE00280"
      Public Const ETAX_CTE00300 As String = "CTE00300"
      Public Const ETAX_CTE00310 As String = "CTE00310"
      Public Const ETAX_CTE00320 As String = "CTE00320"
      Public Const ETAX_CTE00330 As String = "CTE00330"
      Public Const ETAX_CTE00350 As String = "CTE00350"
      Public Const ETAX_CTE00360 As String = "CTE00360"
      Public Const ETAX_CTE00370 As String = "CTE00370"
      Public Const ETAX_CTE00380 As String = "CTE00380"
      Public Const ETAX_CTE00400 As String = "CTE00400"
      Public Const ETAX_CTE00410 As String = "CTE00410"
      Public Const ETAX_CTE00420 As String = "CTE00420"
      Public Const ETAX_CTE00430 As String = "CTE00430"
      Public Const ETAX_CTE00450 As String = "CTE00450"
      Public Const ETAX_CTE00460 As String = "CTE00460"
      Public Const ETAX_CTE00470 As String = "CTE00470"
      Public Const ETAX_CTE00480 As String = "CTE00480"
      Public Const ETAX_CTE00500 As String = "CTE00500"
      Public Const ETAX_CTE00510 As String = "CTE00510"
      Public Const ETAX_CTE00520 As String = "CTE00520"
      Public Const ETAX_CTE00530 As String = "CTE00530"
      Public Const ETAX_CTE00550 As String = "CTE00550"
      Public Const ETAX_CTE00560 As String = "CTE00560"
      Public Const ETAX_CTE00570 As String = "CTE00570"
      Public Const ETAX_CTE00580 As String = "CTE00580"
      Public Const ETAX_CTE00600 As String = "CTE00600"
      Public Const ETAX_CTE00610 As String = "CTE00610"
      Public Const ETAX_CTE00620 As String = "CTE00620"
      Public Const ETAX_CTE00630 As String = "CTE00630"
      Public Const ETAX_CTE00650 As String = "CTE00650"
      Public Const ETAX_CTE00660 As String = "CTE00660"
      Public Const ETAX_CTE00670 As String = "CTE00670"
      Public Const ETAX_CTE00680 As String = "CTE00680"
      Public Const ETAX_CTE00700 As String = "CTE00700"
      Public Const ETAX_CTE00710 As String = "CTE00710"
      Public Const ETAX_CTE00720 As String = "CTE00720"
      Public Const ETAX_CTE00730 As String = "CTE00730"
      Public Const ETAX_CTE00750 As String = "CTE00750"
      Public Const ETAX_CTE00760 As String = "CTE00760"
      Public Const ETAX_CTE00770 As String = "CTE00770"
      Public Const ETAX_CTE00780 As String = "CTE00780"
      Public Const ETAX_CTE00800 As String = "CTE00800"
      Public Const ETAX_CTE00810 As String = "CTE00810"
      Public Const ETAX_CTE00820 As String = "CTE00820"
      Public Const ETAX_CTE00830 As String = "CTE00830"
      Public Const ETAX_CTE00850 As String = "CTE00850"
      Public Const ETAX_CTE00860 As String = "CTE00860"
      Public Const ETAX_CTE00870 As String = "CTE00870"
      Public Const ETAX_CTE00880 As String = "CTE00880"
      Public Const ETAX_CTE00900 As String = "CTE00900"
      Public Const ETAX_CTE00910 As String = "CTE00910"
      Public Const ETAX_CTE00920 As String = "CTE00920"
      Public Const ETAX_CTE00930 As String = "CTE00930"
#End Region
#Region "(様式第28の2)国民年金基金等の掛金の内訳書"

      ''' <summary>
      ''' SHB065 is the base value. SHB065-1 and SHB065-2 carry hyphen suffixes.
      ''' </summary>
      Public Const ETAX_SHB065 As String = "SHB065"
      ''' <summary>
      ''' In the listing, SHB065-1 precedes the BCB, BCC and BCD tags, and SHB065-2 precedes the BCE
      ''' tags.
      ''' </summary>
      Public Const ETAX_SHB065_1 As String = "SHB065-1"

      ''' <summary>Ⅰ</summary>
      Public Const ETAX_BCB00020 As String = "BCB00020"
      ''' <summary>
      ''' BCB values continue from the documented BCB00020 in the triples 00030–00040, 00070–00090
      ''' and 00120–00140, then BCB00200.
      ''' </summary>
      Public Const ETAX_BCB00030 As String = "BCB00030"
      Public Const ETAX_BCB00040 As String = "BCB00040"
      Public Const ETAX_BCB00070 As String = "BCB00070"
      Public Const ETAX_BCB00080 As String = "BCB00080"
      Public Const ETAX_BCB00090 As String = "BCB00090"
      Public Const ETAX_BCB00120 As String = "BCB00120"
      Public Const ETAX_BCB00130 As String = "BCB00130"
      Public Const ETAX_BCB00140 As String = "BCB00140"
      Public Const ETAX_BCB00200 As String = "BCB00200"
      ''' <summary>○</summary>
      Public Const ETAX_BCC00010 As String = "BCC00010"
      ''' <summary>○</summary>
      Public Const ETAX_BCC00050 As String = "BCC00050"
      ''' <summary>
      ''' BCD values form sets of four consecutive ten-steps, such as 00030–00060 and 00080–00110.
      ''' </summary>
      Public Const ETAX_BCD00030 As String = "BCD00030"
      Public Const ETAX_BCD00040 As String = "BCD00040"
      Public Const ETAX_BCD00050 As String = "BCD00050"
      Public Const ETAX_BCD00060 As String = "BCD00060"
      Public Const ETAX_BCD00080 As String = "BCD00080"
      Public Const ETAX_BCD00090 As String = "BCD00090"
      Public Const ETAX_BCD00100 As String = "BCD00100"
      Public Const ETAX_BCD00110 As String = "BCD00110"
      Public Const ETAX_BCD00140 As String = "BCD00140"
      Public Const ETAX_BCD00150 As String = "BCD00150"
      Public Const ETAX_BCD00160 As String = "BCD00160"
      Public Const ETAX_BCD00170 As String = "BCD00170"
      Public Const ETAX_BCD00200 As String = "BCD00200"
      Public Const ETAX_BCD00210 As String = "BCD00210"
      Public Const ETAX_BCD00220 As String = "BCD00220"
      Public Const ETAX_BCD00230 As String = "BCD00230"
      Public Const ETAX_BCD00260 As String = "BCD00260"
      Public Const ETAX_BCD00270 As String = "BCD00270"
      Public Const ETAX_BCD00280 As String = "BCD00280"
      Public Const ETAX_BCD00290 As String = "BCD00290"
      Public Const ETAX_BCD00320 As String = "BCD00320"
      Public Const ETAX_BCD00330 As String = "BCD00330"
      Public Const ETAX_BCD00340 As String = "BCD00340"
      Public Const ETAX_BCD00350 As String = "BCD00350"
      ''' <summary>2</summary>
      Public Const ETAX_BCD00690 As String = "BCD00690"
      ''' <summary>
      ''' BCD00700 to BCD00720 follow the documented BCD00690. This set is declared before BCD00390,
      ''' out of numeric order.
      ''' </summary>
      Public Const ETAX_BCD00700 As String = "BCD00700"
      Public Const ETAX_BCD00710 As String = "BCD00710"
      Public Const ETAX_BCD00720 As String = "BCD00720"
      ''' <summary>3</summary>
      Public Const ETAX_BCD00390 As String = "BCD00390"
      ''' <summary>
      ''' BCD00400 to BCD00420 follow the documented BCD00390 and resume the lower numbers.
      ''' </summary>
      Public Const ETAX_BCD00400 As String = "BCD00400"
      Public Const ETAX_BCD00410 As String = "BCD00410"
      Public Const ETAX_BCD00420 As String = "BCD00420"
      Public Const ETAX_BCD00440 As String = "BCD00440"
      Public Const ETAX_BCD00450 As String = "BCD00450"
      Public Const ETAX_BCD00460 As String = "BCD00460"
      Public Const ETAX_BCD00470 As String = "BCD00470"
      Public Const ETAX_BCD00490 As String = "BCD00490"
      Public Const ETAX_BCD00500 As String = "BCD00500"
      Public Const ETAX_BCD00510 As String = "BCD00510"
      Public Const ETAX_BCD00520 As String = "BCD00520"
      Public Const ETAX_BCD00540 As String = "BCD00540"
      Public Const ETAX_BCD00550 As String = "BCD00550"
      Public Const ETAX_BCD00560 As String = "BCD00560"
      Public Const ETAX_BCD00570 As String = "BCD00570"
      Public Const ETAX_BCD00590 As String = "BCD00590"
      Public Const ETAX_BCD00600 As String = "BCD00600"
      Public Const ETAX_BCD00610 As String = "BCD00610"
      Public Const ETAX_BCD00620 As String = "BCD00620"
      Public Const ETAX_BCD00640 As String = "BCD00640"
      Public Const ETAX_BCD00650 As String = "BCD00650"
      Public Const ETAX_BCD00660 As String = "BCD00660"
      Public Const ETAX_BCD00670 As String = "BCD00670"
      ''' <summary>4</summary>
      Public Const ETAX_BCD00750 As String = "BCD00750"
      ''' <summary>
      ''' BCD00760 to BCD00780 follow the documented BCD00750 and close the BCD group.
      ''' </summary>
      Public Const ETAX_BCD00760 As String = "BCD00760"
      Public Const ETAX_BCD00770 As String = "BCD00770"
      Public Const ETAX_BCD00780 As String = "BCD00780"
      ''' <summary>
      ''' SHB065-2 separates the BCD block from the BCE block.
      ''' </summary>
      Public Const ETAX_SHB065_2 As String = "SHB065-2"
      ''' <summary>Ⅰについて</summary>
      Public Const ETAX_BCE00020 As String = "BCE00020"
      ''' <summary>
      ''' BCE00030 onward continue the documented BCE00020 in sets of four. BCE00700–00730 are
      ''' appended to this group, out of numeric order.
      ''' </summary>
      Public Const ETAX_BCE00030 As String = "BCE00030"
      Public Const ETAX_BCE00040 As String = "BCE00040"
      Public Const ETAX_BCE00050 As String = "BCE00050"
      Public Const ETAX_BCE00080 As String = "BCE00080"
      Public Const ETAX_BCE00090 As String = "BCE00090"
      Public Const ETAX_BCE00100 As String = "BCE00100"
      Public Const ETAX_BCE00110 As String = "BCE00110"
      Public Const ETAX_BCE00120 As String = "BCE00120"
      Public Const ETAX_BCE00150 As String = "BCE00150"
      Public Const ETAX_BCE00160 As String = "BCE00160"
      Public Const ETAX_BCE00170 As String = "BCE00170"
      Public Const ETAX_BCE00180 As String = "BCE00180"
      Public Const ETAX_BCE00200 As String = "BCE00200"
      Public Const ETAX_BCE00210 As String = "BCE00210"
      Public Const ETAX_BCE00220 As String = "BCE00220"
      Public Const ETAX_BCE00230 As String = "BCE00230"
      Public Const ETAX_BCE00250 As String = "BCE00250"
      Public Const ETAX_BCE00260 As String = "BCE00260"
      Public Const ETAX_BCE00270 As String = "BCE00270"
      Public Const ETAX_BCE00280 As String = "BCE00280"
      Public Const ETAX_BCE00300 As String = "BCE00300"
      Public Const ETAX_BCE00310 As String = "BCE00310"
      Public Const ETAX_BCE00320 As String = "BCE00320"
      Public Const ETAX_BCE00330 As String = "BCE00330"
      ''' <summary>
      ''' BCE00700 to BCE00730 are listed inside the group that starts at BCE00020, far below their
      ''' numeric position.
      ''' </summary>
      Public Const ETAX_BCE00700 As String = "BCE00700"
      Public Const ETAX_BCE00710 As String = "BCE00710"
      Public Const ETAX_BCE00720 As String = "BCE00720"
      Public Const ETAX_BCE00730 As String = "BCE00730"
      ''' <summary>Ⅱについて</summary>
      Public Const ETAX_BCE00350 As String = "BCE00350"
      ''' <summary>
      ''' Continues the group of the documented BCE00350. BCE00750–00780 are appended at its end.
      ''' </summary>
      Public Const ETAX_BCE00360 As String = "BCE00360"
      Public Const ETAX_BCE00370 As String = "BCE00370"
      Public Const ETAX_BCE00380 As String = "BCE00380"
      Public Const ETAX_BCE00400 As String = "BCE00400"
      Public Const ETAX_BCE00410 As String = "BCE00410"
      Public Const ETAX_BCE00420 As String = "BCE00420"
      Public Const ETAX_BCE00430 As String = "BCE00430"
      Public Const ETAX_BCE00450 As String = "BCE00450"
      Public Const ETAX_BCE00460 As String = "BCE00460"
      Public Const ETAX_BCE00470 As String = "BCE00470"
      Public Const ETAX_BCE00480 As String = "BCE00480"
      ''' <summary>
      ''' BCE00750 to BCE00780 belong to the group of BCE00350 in the listing.
      ''' </summary>
      Public Const ETAX_BCE00750 As String = "BCE00750"
      Public Const ETAX_BCE00760 As String = "BCE00760"
      Public Const ETAX_BCE00770 As String = "BCE00770"
      Public Const ETAX_BCE00780 As String = "BCE00780"
      ''' <summary>Ⅲについて</summary>
      Public Const ETAX_BCE00500 As String = "BCE00500"
      ''' <summary>
      ''' Continues the group of the documented BCE00500. BCE00800–00830 are appended.
      ''' </summary>
      Public Const ETAX_BCE00510 As String = "BCE00510"
      Public Const ETAX_BCE00520 As String = "BCE00520"
      Public Const ETAX_BCE00530 As String = "BCE00530"
      Public Const ETAX_BCE00550 As String = "BCE00550"
      Public Const ETAX_BCE00560 As String = "BCE00560"
      Public Const ETAX_BCE00570 As String = "BCE00570"
      Public Const ETAX_BCE00580 As String = "BCE00580"
      ''' <summary>
      ''' BCE00800 to BCE00830 belong to the group of BCE00500.
      ''' </summary>
      Public Const ETAX_BCE00800 As String = "BCE00800"
      Public Const ETAX_BCE00810 As String = "BCE00810"
      Public Const ETAX_BCE00820 As String = "BCE00820"
      Public Const ETAX_BCE00830 As String = "BCE00830"
      ''' <summary>Ⅵについて</summary>
      Public Const ETAX_BCE00600 As String = "BCE00600"
      ''' <summary>
      ''' Continues the group of the documented BCE00600. It includes BCE00850–00930 and ends with
      ''' BCE00650–00680.
      ''' </summary>
      Public Const ETAX_BCE00610 As String = "BCE00610"
      Public Const ETAX_BCE00620 As String = "BCE00620"
      Public Const ETAX_BCE00630 As String = "BCE00630"
      Public Const ETAX_BCE00850 As String = "BCE00850"
      Public Const ETAX_BCE00860 As String = "BCE00860"
      Public Const ETAX_BCE00870 As String = "BCE00870"
      Public Const ETAX_BCE00880 As String = "BCE00880"
      Public Const ETAX_BCE00900 As String = "BCE00900"
      Public Const ETAX_BCE00910 As String = "BCE00910"
      Public Const ETAX_BCE00920 As String = "BCE00920"
      Public Const ETAX_BCE00930 As String = "BCE00930"
      ''' <summary>
      ''' BCE00650 to BCE00680 are declared after BCE00930, out of numeric order, and end the BCE
      ''' block.
      ''' </summary>
      Public Const ETAX_BCE00650 As String = "BCE00650"
      Public Const ETAX_BCE00660 As String = "BCE00660"
      Public Const ETAX_BCE00670 As String = "BCE00670"
      Public Const ETAX_BCE00680 As String = "BCE00680"
#End Region
#Region "(様式第31)雑所得の内訳書"

      ''' <summary>
      ''' SHB067 is the base value. SHB067-1 precedes the DVB, DVC and DVD tags, and SHB067-2
      ''' precedes the DVE tags.
      ''' </summary>
      Public Const ETAX_SHB067 As String = "SHB067"
      ''' <summary>
      ''' Hyphen-suffixed variant of SHB067, written with an underscore in the name.
      ''' </summary>
      Public Const ETAX_SHB067_1 As String = "SHB067-1"

      ''' <summary>収入金額Ⅰ～増築年構造</summary>
      Public Const ETAX_DVB00020 As String = "DVB00020"
      ''' <summary>
      ''' DVB00030 pairs with the documented DVB00020.
      ''' </summary>
      Public Const ETAX_DVB00030 As String = "DVB00030"
      ''' <summary>脚注</summary>
      Public Const ETAX_DVB00060 As String = "DVB00060"
      ''' <summary>
      ''' DVB00070 pairs with the documented DVB00060.
      ''' </summary>
      Public Const ETAX_DVB00070 As String = "DVB00070"
      ''' <summary>脚注</summary>
      Public Const ETAX_DVB00100 As String = "DVB00100"
      ''' <summary>
      ''' DVB00110 pairs with the documented DVB00100.
      ''' </summary>
      Public Const ETAX_DVB00110 As String = "DVB00110"
      ''' <summary>脚注</summary>
      Public Const ETAX_DVB00160 As String = "DVB00160"


      ''' <summary>譲渡所得のある場合1</summary>
      Public Const ETAX_DVC00010 As String = "DVC00010"
      ''' <summary>譲渡所得のある場合2</summary>
      Public Const ETAX_DVC00040 As String = "DVC00040"

      ''' <summary>信託所得Ⅰ～増築年構造</summary>
      Public Const ETAX_DVD00030 As String = "DVD00030"
      ''' <summary>
      ''' DVD values continue from the documented DVD00030, mostly in sets of three ten-steps
      ''' separated by twenty- or thirty-steps.
      ''' </summary>
      Public Const ETAX_DVD00040 As String = "DVD00040"
      Public Const ETAX_DVD00050 As String = "DVD00050"
      Public Const ETAX_DVD00070 As String = "DVD00070"
      Public Const ETAX_DVD00080 As String = "DVD00080"
      Public Const ETAX_DVD00100 As String = "DVD00100"
      Public Const ETAX_DVD00130 As String = "DVD00130"
      Public Const ETAX_DVD00140 As String = "DVD00140"
      Public Const ETAX_DVD00160 As String = "DVD00160"
      Public Const ETAX_DVD00190 As String = "DVD00190"
      Public Const ETAX_DVD00200 As String = "DVD00200"
      Public Const ETAX_DVD00220 As String = "DVD00220"
      Public Const ETAX_DVD00250 As String = "DVD00250"
      Public Const ETAX_DVD00260 As String = "DVD00260"
      Public Const ETAX_DVD00280 As String = "DVD00280"
      Public Const ETAX_DVD00310 As String = "DVD00310"
      Public Const ETAX_DVD00320 As String = "DVD00320"
      Public Const ETAX_DVD00340 As String = "DVD00340"
      Public Const ETAX_DVD00370 As String = "DVD00370"
      Public Const ETAX_DVD00380 As String = "DVD00380"
      Public Const ETAX_DVD00400 As String = "DVD00400"
      Public Const ETAX_DVD00440 As String = "DVD00440"
      Public Const ETAX_DVD00450 As String = "DVD00450"
      Public Const ETAX_DVD00460 As String = "DVD00460"
      Public Const ETAX_DVD00480 As String = "DVD00480"
      Public Const ETAX_DVD00490 As String = "DVD00490"
      Public Const ETAX_DVD00500 As String = "DVD00500"
      Public Const ETAX_DVD00520 As String = "DVD00520"
      Public Const ETAX_DVD00530 As String = "DVD00530"
      Public Const ETAX_DVD00540 As String = "DVD00540"

      ''' <summary>
      ''' DVD00560 to DVD00640 continue after a blank line. The steps are unchanged.
      ''' </summary>
      Public Const ETAX_DVD00560 As String = "DVD00560"
      Public Const ETAX_DVD00570 As String = "DVD00570"
      Public Const ETAX_DVD00580 As String = "DVD00580"
      Public Const ETAX_DVD00600 As String = "DVD00600"
      Public Const ETAX_DVD00610 As String = "DVD00610"
      Public Const ETAX_DVD00620 As String = "DVD00620"
      Public Const ETAX_DVD00640 As String = "DVD00640"

      ''' <summary>
      ''' DVD00650 to DVD00700 close the DVD run.
      ''' </summary>
      Public Const ETAX_DVD00650 As String = "DVD00650"
      Public Const ETAX_DVD00660 As String = "DVD00660"
      Public Const ETAX_DVD00680 As String = "DVD00680"
      Public Const ETAX_DVD00690 As String = "DVD00690"
      Public Const ETAX_DVD00700 As String = "DVD00700"
      ''' <summary>
      ''' SHB067-2 separates the DVD block from the DVE block.
      ''' </summary>
      Public Const ETAX_SHB067_2 As String = "SHB067-2"
      ''' <summary>源泉徴収税額の計算明細書 1</summary>
      Public Const ETAX_DVE00020 As String = "DVE00020"
      ''' <summary>
      ''' DVE00030 onward continue the documented DVE00020. After this first group of seven, each
      ''' documented DVE constant starts a run of three consecutive ten-steps.
      ''' </summary>
      Public Const ETAX_DVE00030 As String = "DVE00030"
      Public Const ETAX_DVE00040 As String = "DVE00040"
      Public Const ETAX_DVE00070 As String = "DVE00070"
      Public Const ETAX_DVE00080 As String = "DVE00080"
      Public Const ETAX_DVE00090 As String = "DVE00090"
      Public Const ETAX_DVE00100 As String = "DVE00100"
      ''' <summary>源泉徴収税額の計算明細書2 3</summary>
      Public Const ETAX_DVE00130 As String = "DVE00130"
      ''' <summary>
      ''' Run of three with DVE00130.
      ''' </summary>
      Public Const ETAX_DVE00140 As String = "DVE00140"
      Public Const ETAX_DVE00150 As String = "DVE00150"
      ''' <summary>源泉徴収税額の計算明細書 5</summary>
      Public Const ETAX_DVE00170 As String = "DVE00170"
      ''' <summary>
      ''' Run of three with DVE00170.
      ''' </summary>
      Public Const ETAX_DVE00180 As String = "DVE00180"
      Public Const ETAX_DVE00190 As String = "DVE00190"
      ''' <summary>源泉徴収税額の計算明細書 7</summary>
      Public Const ETAX_DVE00210 As String = "DVE00210"
      ''' <summary>
      ''' Run of three with DVE00210.
      ''' </summary>
      Public Const ETAX_DVE00220 As String = "DVE00220"
      Public Const ETAX_DVE00230 As String = "DVE00230"
      ''' <summary>源泉徴収税額の計算明細書10</summary>
      Public Const ETAX_DVE00250 As String = "DVE00250"
      ''' <summary>
      ''' Run of three with DVE00250.
      ''' </summary>
      Public Const ETAX_DVE00260 As String = "DVE00260"
      Public Const ETAX_DVE00270 As String = "DVE00270"
      ''' <summary>源泉徴収税額の計算明細書15</summary>
      Public Const ETAX_DVE00290 As String = "DVE00290"
      ''' <summary>
      ''' Run of three with DVE00290.
      ''' </summary>
      Public Const ETAX_DVE00300 As String = "DVE00300"
      Public Const ETAX_DVE00310 As String = "DVE00310"
      ''' <summary>源泉徴収税額の計算明細書20</summary>
      Public Const ETAX_DVE00330 As String = "DVE00330"
      ''' <summary>
      ''' Run of three with DVE00330.
      ''' </summary>
      Public Const ETAX_DVE00340 As String = "DVE00340"
      Public Const ETAX_DVE00350 As String = "DVE00350"
      ''' <summary>源泉徴収税額の計算明細書(25)</summary>
      Public Const ETAX_DVE00370 As String = "DVE00370"
      ''' <summary>
      ''' Run of three with DVE00370.
      ''' </summary>
      Public Const ETAX_DVE00380 As String = "DVE00380"
      Public Const ETAX_DVE00390 As String = "DVE00390"
      ''' <summary>源泉徴収税額の計算明細書(27)</summary>
      Public Const ETAX_DVE00410 As String = "DVE00410"
      ''' <summary>
      ''' Run of three with DVE00410.
      ''' </summary>
      Public Const ETAX_DVE00420 As String = "DVE00420"
      Public Const ETAX_DVE00430 As String = "DVE00430"
      ''' <summary>源泉徴収税額の計算明細書(28)</summary>
      Public Const ETAX_DVE00450 As String = "DVE00450"
      ''' <summary>
      ''' Run of three with DVE00450.
      ''' </summary>
      Public Const ETAX_DVE00460 As String = "DVE00460"
      Public Const ETAX_DVE00470 As String = "DVE00470"
      ''' <summary>源泉徴収税額の計算明細書(29)</summary>
      Public Const ETAX_DVE00490 As String = "DVE00490"
      ''' <summary>
      ''' Run of three with DVE00490.
      ''' </summary>
      Public Const ETAX_DVE00500 As String = "DVE00500"
      Public Const ETAX_DVE00510 As String = "DVE00510"
      ''' <summary>源泉徴収税額の計算明細書(30)</summary>
      Public Const ETAX_DVE00530 As String = "DVE00530"
      ''' <summary>
      ''' Run of three with DVE00530.
      ''' </summary>
      Public Const ETAX_DVE00540 As String = "DVE00540"
      Public Const ETAX_DVE00550 As String = "DVE00550"
      ''' <summary>源泉徴収税額の計算明細書(31) 2</summary>
      Public Const ETAX_DVE00570 As String = "DVE00570"
      ''' <summary>
      ''' Run of three with DVE00570.
      ''' </summary>
      Public Const ETAX_DVE00580 As String = "DVE00580"
      Public Const ETAX_DVE00590 As String = "DVE00590"
      ''' <summary>源泉徴収税額の計算明細書(33) 2</summary>
      Public Const ETAX_DVE00610 As String = "DVE00610"
      ''' <summary>
      ''' Run of three with DVE00610.
      ''' </summary>
      Public Const ETAX_DVE00620 As String = "DVE00620"
      Public Const ETAX_DVE00630 As String = "DVE00630"
      ''' <summary>源泉徴収税額の計算明細書(34) 2</summary>
      Public Const ETAX_DVE00650 As String = "DVE00650"
      ''' <summary>
      ''' Run of three with DVE00650.
      ''' </summary>
      Public Const ETAX_DVE00660 As String = "DVE00660"
      Public Const ETAX_DVE00670 As String = "DVE00670"
      ''' <summary>源泉徴収税額の計算明細書(35) 2</summary>
      Public Const ETAX_DVE00690 As String = "DVE00690"
      ''' <summary>
      ''' Run of three with DVE00690.
      ''' </summary>
      Public Const ETAX_DVE00700 As String = "DVE00700"
      Public Const ETAX_DVE00710 As String = "DVE00710"
      ''' <summary>源泉徴収税額の計算明細書(36) 2</summary>
      Public Const ETAX_DVE00730 As String = "DVE00730"
      ''' <summary>
      ''' Run of three with DVE00730, ending the DVE block.
      ''' </summary>
      Public Const ETAX_DVE00740 As String = "DVE00740"
      Public Const ETAX_DVE00750 As String = "DVE00750"
#End Region
#Region "(様式第34)事業所得の所得金額の明細書"

      ''' <summary>
      ''' SHB070 opens this region. The AYB values pair up as 00020/00030, 00060/00070, 00100/00110
      ''' and so on, each pair forty above the last.
      ''' </summary>
      Public Const ETAX_SHB070 As String = "SHB070"
      ''' <summary>
      ''' AYB00020 and AYB00030 form the first AYB pair.
      ''' </summary>
      Public Const ETAX_AYB00020 As String = "AYB00020"
      ''' <summary>
      ''' Second half of the first AYB pair.
      ''' </summary>
      Public Const ETAX_AYB00030 As String = "AYB00030"

      ''' <summary>
      ''' The AYB pairs continue in steps of forty: 00060/00070, 00100/00110, 00140/00150,
      ''' 00180/00190.
      ''' </summary>
      Public Const ETAX_AYB00060 As String = "AYB00060"
      Public Const ETAX_AYB00070 As String = "AYB00070"
      Public Const ETAX_AYB00100 As String = "AYB00100"
      Public Const ETAX_AYB00110 As String = "AYB00110"
      Public Const ETAX_AYB00140 As String = "AYB00140"
      Public Const ETAX_AYB00150 As String = "AYB00150"
      Public Const ETAX_AYB00180 As String = "AYB00180"
      Public Const ETAX_AYB00190 As String = "AYB00190"

      ''' <summary>
      ''' AYB00240 stands alone after the pairs.
      ''' </summary>
      Public Const ETAX_AYB00240 As String = "AYB00240"
      ''' <summary>貸倒引当金繰入額等の計算</summary>
      Public Const ETAX_AYC00040 As String = "AYC00040"


      ''' <summary>
      ''' AYD00020 and AYD00030 form a pair.
      ''' </summary>
      Public Const ETAX_AYD00020 As String = "AYD00020"
      ''' <summary>
      ''' Second half of the AYD pair.
      ''' </summary>
      Public Const ETAX_AYD00030 As String = "AYD00030"

      ''' <summary>
      ''' SHC025 is six characters, with -1 and -2 variants.
      ''' </summary>
      Public Const ETAX_SHC025 As String = "SHC025"
      ''' <summary>
      ''' Hyphen-suffixed variant of SHC025.
      ''' </summary>
      Public Const ETAX_SHC025_1 As String = "SHC025-1"
      ''' <summary>
      ''' Second hyphen-suffixed variant of SHC025.
      ''' </summary>
      Public Const ETAX_SHC025_2 As String = "SHC025-2"
#End Region

#Region "(様式第36付表二)" '-20200809 add
      ''' <summary>支店名区分</summary>
      Public Const ETAX_SHITEN_KB As String = "SHITEN_KB"
      ''' <summary>支店名</summary>
      Public Const ETAX_SHITEN_NM As String = "SHITEN_NM"
      ''' <summary>職業</summary>
      Public Const ETAX_SHOKUGYO As String = "SHOKUGYO"
      ''' <summary>所得区分</summary>
      Public Const ETAX_SHOTOKUKBN As String = "SHOTOKUKBN"
      ''' <summary>消費区分</summary>
      Public Const ETAX_SHOUHIKBN As String = "SHOUHIKBN"
      ''' <summary>消費項目スキップ</summary>
      Public Const ETAX_SHOUHISKIP As String = "SHOUHISKIP"
      ''' <summary>状態</summary>
      Public Const ETAX_STATUS As String = "STATUS"
      ''' <summary>所得項目スキップ</summary>
      Public Const ETAX_SYOTOKUSKIP As String = "SYOTOKUSKIP"
      ''' <summary>システム</summary>
      Public Const ETAX_SYSTEM As String = "SYSTEM"
      ''' <summary>申告書</summary>
      Public Const ETAX_TAXRETURN As String = "TAXRETURN"
      ''' <summary>申請年月日</summary>
      Public Const ETAX_TEA060 As String = "TEA060"
      ''' <summary>提出日</summary>
      Public Const ETAX_TEISYUTSU_DAY As String = "TEISYUTSU_DAY"
      ''' <summary> ユーザ分類コード</summary>
      Public Const ETAX_USER_CATEGORY_CODE As String = "USER_CATEGORY_CODE"
      ''' <summary> ユーザーコード</summary>
      Public Const ETAX_USER_CODE As String = "USER_CODE"
      ''' <summary> ユーザーユニークコード</summary>
      Public Const ETAX_USER_UNIQUE_CODE As String = "USER_UNIQUE_CODE"
      ''' <summary>
      ''' XML and XTX continue the alphabetical word run that starts at SHITEN_KB and ends at
      ''' ZEIMUSHO_NM. Both values are upper-case.
      ''' </summary>
      Public Const ETAX_XML As String = "XML"
      ''' <summary>
      ''' XTX differs from XML in its last two letters only.
      ''' </summary>
      Public Const ETAX_XTX As String = "XTX"
      ''' <summary>預金種類</summary>
      Public Const ETAX_YOKIN As String = "YOKIN"
      ''' <summary>郵便局名</summary>
      Public Const ETAX_YUBINKYOKU_NM As String = "YUBINKYOKU_NM"
      ''' <summary>税務署名</summary>
      Public Const ETAX_ZEIMUSHO_NM As String = "ZEIMUSHO_NM"
#End Region

#Region "(様式第36付表二)2/2" '-20200824 add
      ''' <summary>営業等収入源泉選択</summary>
      Public Const ETAX_EIGY_SYNY_KBN_1 As Integer = 1
      ''' <summary>
      ''' Together with the documented ETAX_EIGY_SYNY_KBN_1, these run 1 to 5 as Integer. Each has a
      ''' String twin ETAX_STR_EIGY_SYNY_KBN_n holding the same digit, so CStr of the Integer equals
      ''' the twin's text; for example, CStr(3) gives "3".
      ''' </summary>
      Public Const ETAX_EIGY_SYNY_KBN_2 As Integer = 2
      ''' <summary>
      ''' Integer 3, whose String twin is ETAX_STR_EIGY_SYNY_KBN_3.
      ''' </summary>
      Public Const ETAX_EIGY_SYNY_KBN_3 As Integer = 3
      ''' <summary>営業等収入雑色選択</summary>
      Public Const ETAX_EIGY_SYNY_KBN_4 As Integer = 4
      ''' <summary>業等収入記帳不備選択</summary>
      Public Const ETAX_EIGY_SYNY_KBN_5 As Integer = 5
      ''' <summary>STR営業等収入源泉選択</summary>
      Public Const ETAX_STR_EIGY_SYNY_KBN_1 As String = "1"
      ''' <summary>
      ''' String twin of ETAX_EIGY_SYNY_KBN_2. An Integer and a String with the same digit are
      ''' different types, so an Integer code must be converted before it is compared with these
      ''' String constants.
      ''' </summary>
      Public Const ETAX_STR_EIGY_SYNY_KBN_2 As String = "2"
      ''' <summary>
      ''' String twin of ETAX_EIGY_SYNY_KBN_3.
      ''' </summary>
      Public Const ETAX_STR_EIGY_SYNY_KBN_3 As String = "3"
      ''' <summary>STR営業等収入雑色選択</summary>
      Public Const ETAX_STR_EIGY_SYNY_KBN_4 As String = "4"
      ''' <summary>STR業等収入記帳不備選択</summary>
      Public Const ETAX_STR_EIGY_SYNY_KBN_5 As String = "5"
      ''' <summary>農業等収入源泉選択</summary>
      Public Const ETAX_NGY_SYNY_KBN_1 As Integer = 1
      ''' <summary>
      ''' Integer 2 and 3 of the NGY series, which mirrors the EIGY series with the same values 1 to
      ''' 5.
      ''' </summary>
      Public Const ETAX_NGY_SYNY_KBN_2 As Integer = 2
      ''' <summary>
      ''' Integer 3 of the NGY series.
      ''' </summary>
      Public Const ETAX_NGY_SYNY_KBN_3 As Integer = 3
      ''' <summary>農業等収入雑色選択</summary>
      Public Const ETAX_NGY_SYNY_KBN_4 As Integer = 4
      ''' <summary>業等収入記帳不備選択</summary>
      Public Const ETAX_NGY_SYNY_KBN_5 As Integer = 5
      ''' <summary>STR農業等収入源泉選択</summary>
      Public Const ETAX_STR_NGY_SYNY_KBN_1 As String = "1"
      ''' <summary>
      ''' String twin of ETAX_NGY_SYNY_KBN_2.
      ''' </summary>
      Public Const ETAX_STR_NGY_SYNY_KBN_2 As String = "2"
      ''' <summary>
      ''' String twin of ETAX_NGY_SYNY_KBN_3.
      ''' </summary>
      Public Const ETAX_STR_NGY_SYNY_KBN_3 As String = "3"
      ''' <summary>STR農業等収入雑色選択</summary>
      Public Const ETAX_STR_NGY_SYNY_KBN_4 As String = "4"
      ''' <summary>STR業等収入記帳不備選択</summary>
      Public Const ETAX_STR_NGY_SYNY_KBN_5 As String = "5"
      ''' <summary>不動産所得（業務）収入源泉選択</summary>
      Public Const ETAX_FDSN_SYNY_KBN_1 As Integer = 1
      ''' <summary>STR不動産所得（業務）収入源泉選択</summary>
      Public Const ETAX_STR_FDSN_SYNY_KBN_1 As String = "1"
      ''' <summary>不動産所得（業務以外）収入源泉選択</summary>
      Public Const ETAX_FDSN_SYNY_KBN2_1 As Integer = 1
      ''' <summary>
      ''' The FDSN_SYNY_KBN2 series runs 1 to 5, while FDSN_SYNY_KBN without the 2 has only the
      ''' value 1, so the two series are not interchangeable.
      ''' </summary>
      Public Const ETAX_FDSN_SYNY_KBN2_2 As Integer = 2
      ''' <summary>
      ''' Integer 3 of the FDSN_SYNY_KBN2 series.
      ''' </summary>
      Public Const ETAX_FDSN_SYNY_KBN2_3 As Integer = 3
      ''' <summary>不動産所得（業務以外）収入雑色選択</summary>
      Public Const ETAX_FDSN_SYNY_KBN2_4 As Integer = 4
      ''' <summary>不動産所得（業務以外）収入記帳不備選択</summary>
      Public Const ETAX_FDSN_SYNY_KBN2_5 As Integer = 5
      ''' <summary>STR不動産所得（業務以外）収入源泉選択</summary>
      Public Const ETAX_STR_FDSN_SYNY_KBN2_1 As String = "1"
      ''' <summary>
      ''' String twin of ETAX_FDSN_SYNY_KBN2_2.
      ''' </summary>
      Public Const ETAX_STR_FDSN_SYNY_KBN2_2 As String = "2"
      ''' <summary>
      ''' String twin of ETAX_FDSN_SYNY_KBN2_3.
      ''' </summary>
      Public Const ETAX_STR_FDSN_SYNY_KBN2_3 As String = "3"
      ''' <summary>STR不動産所得（業務以外）収入雑色選択</summary>
      Public Const ETAX_STR_FDSN_SYNY_KBN2_4 As String = "4"
      ''' <summary>STR不動産所得（業務以外）収入記帳不備選択</summary>
      Public Const ETAX_STR_FDSN_SYNY_KBN2_5 As String = "5"
      ''' <summary>給与収入源泉選択</summary>
      Public Const ETAX_KYY_SYNY_KBN_1 As Integer = 1
      ''' <summary>給与収入雑色選択</summary>
      Public Const ETAX_KYY_SYNY_KBN_2 As Integer = 2
      ''' <summary>給与記帳不備選択</summary>
      Public Const ETAX_KYY_SYNY_KBN_3 As Integer = 3
      ''' <summary>STR給与収入源泉選択</summary>
      Public Const ETAX_STR_KYY_SYNY_KBN_1 As String = "1"
      ''' <summary>STR給与収入雑色選択</summary>
      Public Const ETAX_STR_KYY_SYNY_KBN_2 As String = "2"
      ''' <summary>STR給与記帳不備選択</summary>
      Public Const ETAX_STR_KYY_SYNY_KBN_3 As String = "3"
      ''' <summary>雑（年金）収入源泉選択</summary>
      Public Const ETAX_ZTS_GYUM_SYNY_KBN_1 As Integer = 1
      ''' <summary>STR雑（年金）収入源泉選択</summary>
      Public Const ETAX_STR_ZTS_GYUM_SYNY_KBN_1 As String = "1"
      ''' <summary>雑（その他）収入源泉選択</summary>
      Public Const ETAX_ZTS_OTHE_SYNY_KBN_1 As Integer = 1
      ''' <summary>
      ''' The ZTS_OTHE series runs 1 to 3 only, and the ZTS_GYUM series has only 1.
      ''' </summary>
      Public Const ETAX_ZTS_OTHE_SYNY_KBN_2 As Integer = 2
      ''' <summary>
      ''' Integer 3 of the ZTS_OTHE series.
      ''' </summary>
      Public Const ETAX_ZTS_OTHE_SYNY_KBN_3 As Integer = 3
      ''' <summary>STR雑（その他）収入源泉選択</summary>
      Public Const ETAX_STR_ZTS_OTHE_SYNY_KBN_1 As String = "1"
      ''' <summary>
      ''' String twin of ETAX_ZTS_OTHE_SYNY_KBN_2.
      ''' </summary>
      Public Const ETAX_STR_ZTS_OTHE_SYNY_KBN_2 As String = "2"
      ''' <summary>
      ''' String twin of ETAX_ZTS_OTHE_SYNY_KBN_3.
      ''' </summary>
      Public Const ETAX_STR_ZTS_OTHE_SYNY_KBN_3 As String = "3"
      ''' <summary>配当有無</summary>
      Public Const ETAX_KAF_KBN_1 As Integer = 1
      ''' <summary>
      ''' String twin of ETAX_KAF_KBN_1.
      ''' </summary>
      Public Const ETAX_STR_KAF_KBN_1 As String = "1"
      '-20200910 add 
      ''' <summary>一時払の個人年金保険契約区分_有り</summary>
      Public Const ETAX_HIGUSH_KBN2_1 As Integer = 1
      ''' <summary>
      ''' String twin of ETAX_HIGUSH_KBN2_1.
      ''' </summary>
      Public Const ETAX_STR_HIGUSH_KBN2_1 As String = "1"
      ''' <summary>一時払の個人年金保険契約区分_無し</summary>
      Public Const ETAX_HIGUSH_KBN2_2 As Integer = 2
      ''' <summary>
      ''' String twin of ETAX_HIGUSH_KBN2_2.
      ''' </summary>
      Public Const ETAX_STR_HIGUSH_KBN2_2 As String = "2"
#End Region
#Region "(様式第36付表二)1/2" '-20200825 add
      ''' <summary>
      ''' FY_KBN values 1 and 2, each followed by its String twin.
      ''' </summary>
      Public Const ETAX_FY_KBN_1 As Integer = 1
      ''' <summary>
      ''' String twin of ETAX_FY_KBN_1.
      ''' </summary>
      Public Const ETAX_STR_FY_KBN_1 As String = "1"
      ''' <summary>
      ''' Integer 2 of the FY_KBN series.
      ''' </summary>
      Public Const ETAX_FY_KBN_2 As Integer = 2
      ''' <summary>
      ''' String twin of ETAX_FY_KBN_2.
      ''' </summary>
      Public Const ETAX_STR_FY_KBN_2 As String = "2"
      ''' <summary>住宅を取得等した場合の特例・住宅を取得等した個人住民税額に関する控除</summary>
      Public Const ETAX_JUTK_KRIR_TKBTS_KOJ_KBN2_1 As Integer = 1
      ''' <summary>
      ''' String twin of ETAX_JUTK_KRIR_TKBTS_KOJ_KBN2_1. Its name starts with SNT_ rather than
      ''' STR_.
      ''' </summary>
      Public Const ETAX_SNT_JUTK_KRIR_TKBTS_KOJ_KBN2_1 As String = "1"
      ''' <summary>
      ''' Integer 8,500,000, well within the Integer range of about ±2.1 billion. Multiplying it by
      ''' 300 would give 2,550,000,000 and raise an OverflowException under Visual Basic's default
      ''' checked arithmetic, so products involving it are best computed as Long or Decimal.
      ''' </summary>
      Public Const ETAX_KYY_SYNY_8500000 As Integer = 8500000
      ''' <summary>
      ''' JUSH_KBN values 0, 1 and 2. Zero is a valid code here, so a 0 result cannot be treated as
      ''' "not set".
      ''' </summary>
      Public Const ETAX_JUSH_KBN_0 As Integer = 0
      ''' <summary>
      ''' JUSH_KBN value 1.
      ''' </summary>
      Public Const ETAX_JUSH_KBN_1 As Integer = 1
      ''' <summary>
      ''' JUSH_KBN value 2.
      ''' </summary>
      Public Const ETAX_JUSH_KBN_2 As Integer = 2
      ''' <summary>
      ''' String "5".
      ''' </summary>
      Public Const ETAX_IDKR_5 As String = "5"
      ''' <summary>
      ''' String "6".
      ''' </summary>
      Public Const ETAX_JGSHND_6 As String = "6"
      ''' <summary>名寄せ</summary>
      Public Const ETAX_1_GITU As String = "1"
      ''' <summary>名寄せ以外</summary>
      Public Const ETAX_2_HGITU As String = "2"
      ''' <summary>
      ''' Integer 1. The String constant on the next line has an unrelated name, so the twin naming
      ''' rule used elsewhere does not apply to this pair.
      ''' </summary>
      Public Const ETAX_TOS_ZEGK_1 As Integer = 1
      ''' <summary>
      ''' String "1".
      ''' </summary>
      Public Const ETAX_ZIGKKUJ_KBN_1 As String = "1"
      ''' <summary>邦人海外転出（予定）段階課税選択</summary>
      Public Const ETAX_TISHN_TKBTS_KOJ_KBN_1 As Integer = 1
      ''' <summary>一億円を超える譲渡による課税所得の課税の特例計算</summary>
      Public Const ETAX_TISHN_TKBTS_KOJ_KBN_2 As Integer = 2
      ''' <summary>国外転出時課税資産等の譲渡所得税額還付</summary>
      Public Const ETAX_TISHN_TKBTS_KOJ_KBN_3 As Integer = 3
      ''' <summary>国外転出時課税資産等の譲渡所得税額繰延</summary>
      Public Const ETAX_TISHN_TKBTS_KOJ_KBN_4 As Integer = 4
      ''' <summary>STR邦人海外転出（予定）段階課税選択</summary>
      Public Const ETAX_JTKKSH_KBN_1 As String = "1"
      ''' <summary>STR一億円を超える譲渡による課税所得の課税の特例計算</summary>
      Public Const ETAX_TKKSH_KBN_2 As String = "2"
      ''' <summary>STR国外転出時課税資産等の譲渡所得税額還付</summary>
      Public Const ETAX_NTQK_KBN_3 As String = "3"
      ''' <summary>STR国外転出時課税資産等の譲渡所得税額繰延</summary>
      Public Const ETAX_KOJ_KBN_4 As String = "4"
      ''' <summary>変動・臨時選択</summary>
      Public Const ETAX_HEND_RINJ_SHTK_KNB_1 As Integer = 1
      ''' <summary>
      ''' Integer 2 of the HEND_RINJ series, which runs 1 to 3.
      ''' </summary>
      Public Const ETAX_HEND_RINJ_SHTK_KNB_2 As Integer = 2
      '''<summary>山林選択  </summary>
      Public Const ETAX_HEND_RINJ_SHTK_KNB_3 As Integer = 3
      ''' <summary>STR変動・臨時選択</summary>
      Public Const ETAX_SNT_HEND_RINJ_SHTK_KNB_1 As String = "1"
      ''' <summary>
      ''' String twin of ETAX_HEND_RINJ_SHTK_KNB_2, using the SNT_ prefix.
      ''' </summary>
      Public Const ETAX_SNT_HEND_RINJ_SHTK_KNB_2 As String = "2"
      ''' <summary>STR山林選択  </summary>
      Public Const ETAX_SNT_HEND_RINJ_SHTK_KNB_3 As String = "3"
      ''' <summary>多可選択</summary>
      Public Const ETAX_TKRTKY_JBN_1 As String = "1"
      ''' <summary>
      ''' TKRTKY_JBN "2" and "3" are String-only. There are no Integer twins.
      ''' </summary>
      Public Const ETAX_TKRTKY_JBN_2 As String = "2"
      ''' <summary>
      ''' TKRTKY_JBN value "3".
      ''' </summary>
      Public Const ETAX_TKRTKY_JBN_3 As String = "3"
      ''' <summary>不足控除選択</summary>
      Public Const ETAX_KHUK_KOJ_1 As Integer = 1
      ''' <summary>STR不足控除選択</summary>
      Public Const ETAX_SNT_KHUK_KOJ_1 As String = "1"
      ''' <summary>住宅を取得等した場合の特例・住宅の再取得等に係る譲渡所得の課税の特例</summary>
      Public Const ETAX_JUTK_KRIR_TKBTS_KOJ_6 As Integer = 6
      ''' <summary>
      ''' String twin of ETAX_JUTK_KRIR_TKBTS_KOJ_6. The series continues with 7 and 8 below and
      ''' with 9 further down.
      ''' </summary>
      Public Const ETAX_SNT_JUTK_KRIR_TKBTS_KOJ_6 As String = "6"
      ''' <summary>震災による特例・繰越控除の適用を受ける場合 </summary>
      Public Const ETAX_JUTK_KRIR_TKBTS_KOJ_7 As Integer = 7
      ''' <summary>
      ''' String twin of ETAX_JUTK_KRIR_TKBTS_KOJ_7.
      ''' </summary>
      Public Const ETAX_SNT_JUTK_KRIR_TKBTS_KOJ_7 As String = "7"
      ''' <summary>災害減免法による免除を受ける場合 </summary>
      Public Const ETAX_JUTK_KRIR_TKBTS_KOJ_8 As Integer = 8
      ''' <summary>
      ''' String twin of ETAX_JUTK_KRIR_TKBTS_KOJ_8.
      ''' </summary>
      Public Const ETAX_SNT_JUTK_KRIR_TKBTS_KOJ_8 As String = "8"
      ''' <summary>税額の特別控除・寄附金税額</summary>
      Public Const ETAX_SETO_TKBTS_KOJ_1 As Integer = 1
      ''' <summary>
      ''' String twin of ETAX_SETO_TKBTS_KOJ_1.
      ''' </summary>
      Public Const ETAX_SNT_SETO_TKBTS_KOJ_1 As String = "1"
      ''' <summary>年号選択</summary>
      Public Const ETAX_1_NENGO_CD As Integer = 1
      ''' <summary>
      ''' NENGO_CD codes 1 to 5 correspond by digit to the single letters in ETAX_1_NENGO to
      ''' ETAX_5_NENGO. For example, code 4 corresponds to ETAX_4_NENGO, "H". Adding a code means
      ''' adding both constants.
      ''' </summary>
      Public Const ETAX_2_NENGO_CD As Integer = 2
      ''' <summary>
      ''' Code 3, paired with ETAX_3_NENGO.
      ''' </summary>
      Public Const ETAX_3_NENGO_CD As Integer = 3
      ''' <summary>
      ''' Code 4, paired with ETAX_4_NENGO.
      ''' </summary>
      Public Const ETAX_4_NENGO_CD As Integer = 4
      ''' <summary>
      ''' Code 5, paired with ETAX_5_NENGO.
      ''' </summary>
      Public Const ETAX_5_NENGO_CD As Integer = 5
      ''' <summary>STR年号選択</summary>
      Public Const ETAX_1_NENGO As String = "M"
      ''' <summary>
      ''' Letter paired with ETAX_2_NENGO_CD.
      ''' </summary>
      Public Const ETAX_2_NENGO As String = "T"
      ''' <summary>
      ''' Letter paired with ETAX_3_NENGO_CD.
      ''' </summary>
      Public Const ETAX_3_NENGO As String = "S"
      ''' <summary>
      ''' Letter paired with ETAX_4_NENGO_CD.
      ''' </summary>
      Public Const ETAX_4_NENGO As String = "H"
      ''' <summary>
      ''' Letter paired with ETAX_5_NENGO_CD.
      ''' </summary>
      Public Const ETAX_5_NENGO As String = "R"
      ''' <summary>
      ''' A three-part dotted string, "1.0.0". As text it compares character by character, so
      ''' "1.0.10" sorts before "1.0.2". Parsing with System.Version is needed for numeric ordering.
      ''' </summary>
      Public Const ETAX_EVERSION_1 As String = "1.0.0"
      ''' <summary>
      ''' Upper-case spelling of the namespace root Cylelix. An ordinal, case-sensitive comparison
      ''' with "Cylelix" does not match it.
      ''' </summary>
      Public Const ETAX_CYLELIX As String = "CYLELIX"
      ''' <summary>一億円選択定数</summary>
      Public Const ETAX_PARAM As String = "PARAM"
      ''' <summary>
      ''' String "1", the same value as ETAX_MONJI_1 and many other one-character codes.
      ''' </summary>
      Public Const ETAX_FILE_1 As String = "1"
      ''' <summary>
      ''' A bare file name with no directory part. It resolves against whatever path it is combined
      ''' with, or against the current directory if it is used alone.
      ''' </summary>
      Public Const ETAX_TMPRENKEIFILE_XML As String = "TmpRenkeiFile.xml"
      ''' <summary>
      ''' String "0", the same value as ETAX_MONJI_0.
      ''' </summary>
      Public Const ETAX_DATA_0 As String = "0"
      '-20201006 add
      ''' <summary>償却方法--1旧定額法</summary>
      Public Const ETAX_SHKYK_HOH_FLG_1 As Integer = 1
      ''' <summary>償却方法--2旧定率法</summary>
      Public Const ETAX_SHKYK_HOH_FLG_2 As Integer = 2
      ''' <summary>償却方法--3定額法</summary>
      Public Const ETAX_SHKYK_HOH_FLG_3 As Integer = 3
      ''' <summary>償却方法--4定率法</summary>
      Public Const ETAX_SHKYK_HOH_FLG_4 As Integer = 4
      ''' <summary>償却方法--5その他</summary>
      Public Const ETAX_SHKYK_HOH_FLG_5 As Integer = 5
      ''' <summary>償却方法--6継続</summary>
      Public Const ETAX_SHKYK_HOH_FLG_6 As Integer = 6
      ''' <summary>
      ''' Integer 9, extending the JUTK_KRIR_TKBTS_KOJ series after 6, 7 and 8.
      ''' </summary>
      Public Const ETAX_JUTK_KRIR_TKBTS_KOJ_9 As Integer = 9
      ''' <summary>
      ''' String twin of ETAX_JUTK_KRIR_TKBTS_KOJ_9.
      ''' </summary>
      Public Const ETAX_SNT_JUTK_KRIR_TKBTS_KOJ_9 As String = "9"
      ''' <summary>
      ''' JDYCH_KNRKSN codes 0, 1 and 2. The digit appears in the middle of each name rather than at
      ''' the end.
      ''' </summary>
      Public Const ETAX_JDYCH_KNRKSN_0_KBN As Integer = 0
      ''' <summary>
      ''' Code 1 of the JDYCH_KNRKSN series.
      ''' </summary>
      Public Const ETAX_JDYCH_KNRKSN_1_KBN As Integer = 1
      ''' <summary>
      ''' Code 2 of the JDYCH_KNRKSN series.
      ''' </summary>
      Public Const ETAX_JDYCH_KNRKSN_2_KBN As Integer = 2
      ''' <summary>
      ''' A .NET custom numeric format with at least one integer digit and exactly two decimals:
      ''' 3.456 becomes "3.46", 0.5 becomes "0.50", and 1234.5 becomes "1234.50", because the
      ''' pattern has no group separator.
      ''' </summary>
      Public Const ETAX_MONJI_COMMAFMT_2 As String = "#0.00"
      ''' <summary>
      ''' A literal Japanese label string, compared or shown exactly as written.
      ''' </summary>
      Public Const ETAX_SHTKN As String = "取得年"
#End Region

#End Region


      ''' <summary>業種区分採番値</summary>
      Public Const ETAX_GYSH_BNR_CD_IPN As Integer = 1 '-20200811 add
      ''' <summary>
      ''' Integer 2, following ETAX_GYSH_BNR_CD_IPN = 1 in the same series.
      ''' </summary>
      Public Const ETAX_GYSH_BNR_CD_FDSN As Integer = 2 '-20200811 add
      ''' <summary>
      ''' Integer 3, the last of the GYSH_BNR_CD series.
      ''' </summary>
      Public Const ETAX_GYSH_BNR_CD_NGY As Integer = 3 '-20200811 add
      ''' <summary>所得</summary>
      Public Const ETAX_SYOTOKU As String = "SYOTOKU" '-20200821 add
      '''<summary>消費</summary>
      Public Const ETAX_SYOHI As String = "SYOHI" '-20200821 add
      ''' <summary>ゼロ</summary>
      Public Const ETAX_ZERO As Integer = 0 '-20200824 add
      ''' <summary>Ex:0C</summary>
      Public Const ETAX_FORMAT_X2 As String = "{0:X2}" '-20200827 add


      ''' <summary>銀行情報Type ABCDEFGH</summary>
      Public Const ETAX_ABCDEFG As String = "ABCDEFGH"


      '帳表入力数表示
      ''' <summary>数値：100</summary>
      Public Const ETAX_NUMBER_100 As Integer = 100

      '帳表入力数表示-功能新設　20210223 
      ''' <summary>（不）</summary>
      Public Const ETAX_NOT As String = "（不）"

      ''' <summary>「ほか」</summary>
      Public Const ETAX_HOKA As String = "ほか"

      ''' <summary>「他」</summary>
      Public Const ETAX_TOU As String = "他"

      ''' <summary>「　ほか」　20210302</summary>
      Public Const ETAX_SPACE_HOKA As String = "　ほか"

      ''' <summary>「配当」</summary>
      Public Const ETAX_HAITOU As String = "配当"

      ''' <summary>「譲渡(短期)」</summary>
      Public Const ETAX_JYOUTO_TANKI As String = "譲渡(短期)"

      ''' <summary>「譲渡(長期)」</summary>
      Public Const ETAX_JYOUTO_TYOUKI As String = "譲渡(長期)"

      ''' <summary>「一時」</summary>
      Public Const ETAX_ITIJI As String = "一時"

      ''' <summary>「雑」</summary>
      Public Const ETAX_ZATU As String = "雑"

      ''' <summary>「源泉徴収分」</summary>
      Public Const ETAX_GENSENTYOUSYUUHYOU As String = "源泉徴収分"

      ''' <summary>該当</summary>
      Public Const ETAX_GAITOU As String = "1"

      ''' <summary>非該当</summary>
      Public Const ETAX_HIGAITOU As String = "2"

      ''' <summary>死別</summary>
      Public Const ETAX_SIBETU As String = "1"

      ''' <summary>離婚</summary>
      Public Const ETAX_RIKON As String = "2"

      ''' <summary>生死不明</summary>
      Public Const ETAX_SEISIFUMEI As String = "3"

      ''' <summary>未帰還</summary>
      Public Const ETAX_MIKIKAN As String = "4"

      ''' <summary>「(」</summary>
      Public Const ETAX_KAKKO_HIDARI As String = "("

      ''' <summary>「)」</summary>
      Public Const ETAX_KAKKO_MIGI As String = ")"

      '初期値 20210311
      Public Const ETAX_ZENKAKUSPACE As String = "　"
      ''' <summary>「給与所得」</summary>
      Public Const ETAX_KYUYOSASIHIKI As String = "1"
      ''' <summary>「事業専従者」</summary>
      Public Const ETAX_JIBUNNOUFU As String = "2"
      ''' <summary>「１．開業」</summary>
      Public Const ETAX_KAISI As String = "1"
      ''' <summary>「２．廃業」</summary>
      Public Const ETAX_HAISI As String = "2"
      ''' <summary>あり</summary>
      Public Const ETAX_ARI As String = "1"
      ''' <summary>なし</summary>
      Public Const ETAX_NASI As String = "2"

      '第三表　20210330Add
      ''' <summary>国外居住親族に係る親族等である旨</summary>
      Public Const ETAX_KOKUGAI_1 As Integer = 1
      ''' <summary>加ABCDEFG該当区分</summary>
      Public Const ETAX_SNT_KOKUGAI_1 As String = "1"
      ''' <summary>国外居住親族に係る親族等である旨</summary>
      Public Const ETAX_KOKUGAI_2 As Integer = 2
      ''' <summary>加ABCDEFG該当区分</summary>
      Public Const ETAX_SNT_KOKUGAI_2 As String = "2"
      ''' <summary>国外居住親族に係る親族等である旨</summary>
      Public Const ETAX_KOKUGAI_3 As Integer = 3
      ''' <summary>加ABCDEFG該当区分</summary>
      Public Const ETAX_SNT_KOKUGAI_3 As String = "3"
      ''' <summary>国外居住親族に係る親族等である旨</summary>
      Public Const ETAX_KOKUGAI_4 As Integer = 4
      ''' <summary>加ABCDEFG該当区分</summary>
      Public Const ETAX_SNT_KOKUGAI_4 As String = "4"
      ''' <summary>国外居住親族に係る親族等である旨</summary>
      Public Const ETAX_KOKUGAI_5 As Integer = 5
      ''' <summary>加ABCDEFG該当区分</summary>
      Public Const ETAX_SNT_KOKUGAI_5 As String = "5"

      ''' <summary>アプリケーション名定数(タグ作業所管理_個人所得用プログラムタグ用)</summary>
      '''<remarks>アプリケーション名定数(タグ作業所管理_個人所得用プログラムタグ用)</remarks>
      Public Const ETAX_TAGU_PROGRAMNAME As String = "ブルーリターンＡ"


      '-2021_0925_対応
#Region "格納先ディレクトリ"
      ''' <summary>格納先ディレクトリパス</summary>
      Public Const ETAX_BIN_PATH As String = ".\"
#End Region
#Region "拡張タグ用格納先ディレクトリ"
      ''' <summary>拡張タグ用格納先ディレクトリ</summary>
      Public Const ETAX_KOUDOKUBUN_001 As String = "001" '拡張タグ001_納税者基本情報処理用
      ''' <summary>拡張タグ用格納先ディレクトリ</summary>
      Public Const ETAX_KOUDOKUBUN_102 As String = "102" '拡張タグ102_納税者所得情報処理用
      ''' <summary>拡張タグ用格納先ディレクトリ</summary>
      Public Const ETAX_KOUDOKUBUN_402 As String = "402" '拡張タグ402_配偶者情報連動処理用
      ''' <summary>拡張タグ用格納先ディレクトリ</summary>
      Public Const ETAX_KOUDOKUBUN_403 As String = "403" '拡張タグ403_専従者情報処理用
      ''' <summary>拡張タグ用格納先ディレクトリ</summary>
      Public Const ETAX_KOUDOKUBUN_411 As String = "411" '拡張タグ411_控除対象扶養情報処理用
      ''' <summary>拡張タグ用格納先ディレクトリ</summary>
      Public Const ETAX_KOUDOKUBUN_420 As String = "420" '拡張タグ420_基礎控除情報処理用 
      ''' <summary>拡張タグ用格納先ディレクトリ</summary>
      Public Const ETAX_KOUDOKUBUN_421 As String = "421" '拡張タグ421_配偶者控除情報処理用
      ''' <summary>拡張タグ用格納先ディレクトリ</summary>
      Public Const ETAX_KOUDOKUBUN_430 As String = "430" '拡張タグ430_（企業者情報用）生命保険料控除情報処理用
#End Region

#Region "性別・金融機関・預金種類"
      ''' <summary>性別（男）</summary>
      Public Const ETAX_SEX_MALE As String = "1"
      ''' <summary>性別（女）</summary>
      Public Const ETAX_SEX_FEMALE As String = "2"
      ''' <summary>金融機関区分（銀行）</summary>
      Public Const ETAX_KINYUKIKAN_GINKOU As String = "1"
      ''' <summary>金融機関区分（金庫）</summary>
      Public Const ETAX_KINYUKIKAN_KINKO As String = "2"
      ''' <summary>金融機関区分（組合）</summary>
      Public Const ETAX_KINYUKIKAN_KUMIAI As String = "3"
      ''' <summary>金融機関区分（農協）</summary>
      Public Const ETAX_KINYUKIKAN_NOUKYOU As String = "4"
      ''' <summary>金融機関区分（漁協）</summary>
      Public Const ETAX_KINYUKIKAN_RYOUKYOU As String = "5"
      ''' <summary>支店区分（本店）</summary>
      Public Const ETAX_SHITEN_HONTEN As String = "1"
      ''' <summary>支店区分（支店）</summary>
      Public Const ETAX_SHITEN_SHITEN As String = "2"
      ''' <summary>支店区分（本所）</summary>
      Public Const ETAX_SHITEN_HONSYO As String = "3"
      ''' <summary>支店区分（支所）</summary>
      Public Const ETAX_SHITEN_SHISYO As String = "4"
      ''' <summary>支店区分（出張所）</summary>
      Public Const ETAX_SHITEN_SYUTTYOUSYO As String = "5"
      ''' <summary>預金種類区分</summary>
      Public Const ETAX_YOKIN_FUTOU_FLG As String = "1"
      ''' <summary>
      ''' Deposit type codes run "1" to "6" and then jump to "9", so "7" and "8" match none of these
      ''' constants.
      ''' </summary>
      Public Const ETAX_YOKIN_TOUZA_FLG As String = "2"
      ''' <summary>
      ''' Deposit type code "3".
      ''' </summary>
      Public Const ETAX_YOKIN_NOUZEIJYUNBI_FLG As String = "3"
      ''' <summary>
      ''' Deposit type code "4".
      ''' </summary>
      Public Const ETAX_YOKIN_TUUTI_FLG As String = "4"
      ''' <summary>
      ''' Deposit type code "5".
      ''' </summary>
      Public Const ETAX_YOKIN_BETUDAN_FLG As String = "5"
      ''' <summary>
      ''' Deposit type code "6".
      ''' </summary>
      Public Const ETAX_YOKIN_TYOTIKU_FLG As String = "6"
      ''' <summary>
      ''' Deposit type code "9", the last of the series.
      ''' </summary>
      Public Const ETAX_YOKIN_SONOTA_FLG As String = "9"
      ''' <summary>預金種類名</summary>
      Public Const ETAX_YOKIN_FUTOU_MEI As String = "普通"
      ''' <summary>
      ''' The _MEI names are declared in the same order as the _FLG codes above, so FLG "2"
      ''' corresponds to TOUZA_MEI and FLG "9" to SONOTA_MEI.
      ''' </summary>
      Public Const ETAX_YOKIN_TOUZA_MEI As String = "当座"
      ''' <summary>
      ''' Name for deposit code "3".
      ''' </summary>
      Public Const ETAX_YOKIN_NOUZEIJYUNBI_MEI As String = "納税準備"
      ''' <summary>
      ''' Name for deposit code "4".
      ''' </summary>
      Public Const ETAX_YOKIN_TUUTI_MEI As String = "通知"
      ''' <summary>
      ''' Name for deposit code "5".
      ''' </summary>
      Public Const ETAX_YOKIN_BETUDAN_MEI As String = "別段"
      ''' <summary>
      ''' Name for deposit code "6".
      ''' </summary>
      Public Const ETAX_YOKIN_TYOTIKU_MEI As String = "貯蓄"
      ''' <summary>
      ''' Name for deposit code "9". It is the same string as ETAX_SHKYK_HOH_SNT, so the two cannot
      ''' be distinguished by value.
      ''' </summary>
      Public Const ETAX_YOKIN_SONOTA_MEI As String = "その他"
      ''' <summary>「/」</summary>
      Public Const ETAX_KYARAKUTA As String = "/"
#End Region

      ''' <summary>日付フォーマット（yyyy/M/d）</summary>
      Public Const ETAX_DATEFORMAT_YYYYMD As String = "yyyy/M/d"
      ''' <summary>日付フォーマット（yyyy/MM/dd）</summary>
      Public Const ETAX_DATEFORMAT_YYYYSMMSDD As String = "yyyy/MM/dd"
      ''' <summary>日付フォーマット（gjjMMdd）</summary>
      Public Const ETAX_DATEFORMAT_GJJMMDD As String = "gjjMMdd"
      ''' <summary>日付フォーマット（MMdd）</summary>
      Public Const ETAX_DATEFORMAT_MMDD As String = "MMdd"
      ''' <summary>日付フォーマット（gj/M）</summary>
      Public Const ETAX_DATEFORMAT_GJM As String = "gj/M"
      ''' <summary>日付フォーマット（M/d）</summary>
      Public Const ETAX_DATEFORMAT_MD As String = "M/d"
      ''' <summary>日付フォーマット（yyyyMMdd）</summary>
      Public Const ETAX_FORMAT_YYYYMMDD As String = "yyyyMMdd"
      ''' <summary>日付フォーマット（yyyy）</summary>
      Public Const ETAX_DATEFORMAT_Y As String = "yyyy"
      ''' <summary>日付フォーマット（gjj）</summary>
      Public Const ETAX_DATEFORMAT_GJJ As String = "gjj"

      '第七表より追加　20210416
#Region "確定中間修正確定修正中間"
      ''' <summary>確定</summary>
      Public Const ETAX_KAKUTEI As String = "確定"

      ''' <summary>中間</summary>
      Public Const ETAX_QYOUKANN As String = "中間"

      ''' <summary>修正確定</summary>
      Public Const ETAX_SYUUSEIKAKUTEI As String = "修正確定"

      ''' <summary>修正中間</summary>
      Public Const ETAX_SYUUSEIQYOUKANN As String = "修正中間"
#End Region

#Region "Value2742-00452 51.作成された所得等の明細書への対応"
      ''' <summary>第六表 (４)創作所得等に係る所得の種類名 作文所得等に係る所得の種類の対応</summary>
      ''' <remarks>第六表 (４)創作所得等に係る所得の種類名 作文所得等に係る所得の種類の1：原稿料</remarks>
      Public Const ETAX_SNKKSH_MEI_1 As String = "1"
      ''' <summary>第六表 (４)創作所得等に係る所得の種類名 作文所得等に係る所得の種類の2：印税</summary>
      ''' <remarks>第六表 (４)創作所得等に係る所得の種類名 作文所得等に係る所得の種類の2：印税</remarks>
      Public Const ETAX_SNKKSH_MEI_2 As String = "2"
      ''' <summary>第六表 (４)創作所得等に係る所得の種類名 作文所得等に係る所得の種類の3：作曲料</summary>
      ''' <remarks>第六表 (４)創作所得等に係る所得の種類名 作文所得等に係る所得の種類の3：作曲料</remarks>
      Public Const ETAX_SNKKSH_MEI_3 As String = "3"
      ''' <summary>第六表 (４)創作所得等に係る所得の種類名 作文所得等に係る所得の種類の4：原画料</summary>
      ''' <remarks>第六表 (４)創作所得等に係る所得の種類名 作文所得等に係る所得の種類の4：原画料</remarks>
      Public Const ETAX_SNKKSH_MEI_4 As String = "4"

#End Region

#Region "Value2166-19392　対応"
      ''' <summary>第六表 (1)雑損 雑損に関しての国民健康保険料等の控除を国保組合か外部の人</summary>
      ''' <remarks>第六表 (1)雑損 雑損に関しての国民健康保険料等の控除を国保組合か外部の人の1：被保険者が一括して支払ったものを国保組合から</remarks>
      Public Const ETAX_KOJZ_KSN_KOBZTIO As String = "1"
      ''' <summary>第六表 (1)雑損 雑損に関しての国民健康保険料等の控除を国保組合か外部の人</summary>
      ''' <remarks>第六表 (1)雑損 雑損に関しての国民健康保険料等の控除を国保組合か外部の人の2：家族（別居）が一括して支払ったものを国保組合から</remarks>
      Public Const ETAX_KOJZ_KSN_IKAZHRE As String = "2"
      ''' <summary>第六表 (1)雑損 雑損に関しての国民健康保険料等の控除を国保組合か外部の人</summary>
      ''' <remarks>第六表 (1)雑損 雑損に関しての国民健康保険料等の控除を国保組合か外部の人の3：外部の人から支払われ、事業資金から控除されているもの</remarks>
      Public Const ETAX_KOJZ_KSN_ZNGKKOJ As String = "3"
      ''' <summary>第六表 (1)雑損 雑損に関しての国民健康保険料等の控除を国保組合か外部の人</summary>
      ''' <remarks>第六表 (1)雑損 雑損に関しての国民健康保険料等の控除を国保組合か外部の人の8:実際に支出したもの（社会保険料控除として所得控除の対象とするもの</remarks>
      Public Const ETAX_KOJZ_KSN_NWRTKRI As String = "8"


#End Region

#Region "出力ファイル関連"
      ''' <summary>スペース定数（半角）</summary>
      ''' <remarks>ファイルNOの採番用</remarks>
      Public Const ETAX_HANKAKU_SPACE_ONE As String = " "

      ''' <summary>スペース定数（全角）</summary>
      ''' <remarks>ファイル名の分割用</remarks>
      Public Const ETAX_ZENKAKU_SPACE_ONE As String = "　"

#End Region

#Region "BRAロガー関連"
      ''' <summary>BRALogD::コンフィグファイル論理名、レイアウトファイル論理名</summary>
      ''' <remarks></remarks>
      Public Const ETAX_LOGD_CONFIG_NAME As String = "BRATjr"
#Region "BRAデバックログファイル名（一時データ群初期化時に使用）"
      ''' <summary>BRALogD::デバックログファイル名（一時データ群初期化時に使用）</summary>
      ''' <remarks></remarks>
      Public Const ETAX_LOGD_EBUGINFO_FILENAME As String = "\TjrDebugInfoLog.csv"
#End Region
#Region "エラーワーニングファイル"
      ''' <summary>アビライブラリの使用によるエラー・ワーニングログファイル名（一時データ群初期化時に使用）</summary>
      ''' <remarks></remarks>
      Public Const ETAX_LOGD_WARNERRORFATAL_FILENAME As String = "\TjrWarnErrorFatalLog.csv"

#End Region
#End Region

#Region "一億継続"

      ''' <summary>
      ''' A relative path fragment starting with a backslash, like the log file names above.
      ''' Path.Combine treats a second argument that begins with a separator as rooted and drops the
      ''' base, so this value must be joined by concatenation. The digits in the file name are part
      ''' of the literal and do not follow ETAX_NENDO.
      ''' </summary>
      Public Const ETAX_TJR_APPREF_MS_FILE As String = "\株式会社サンプルソフト\連携プログラム2024.appref-ms"

#End Region

#Region "その他追加 20211221"

#Region "char"

      ''' <summary>
      ''' A Char rather than a String. It suits String.Split(Char) overloads directly, and a String
      ''' comparison needs either ToString or the literal ",".
      ''' </summary>
      Public Const ETAX_CHAR_KONMA As Char = ","c


#End Region

#End Region

#Region "2023.0918追加"

      ''' <summary>
      ''' String "1".
      ''' </summary>
      Public Const ETAX_SHNY_1 As String = "1"
      ''' <summary>
      ''' String "2".
      ''' </summary>
      Public Const ETAX_KNGK_2 As String = "2"
#End Region

#Region "Value2596-05887"

      ''' <summary>「?」</summary>
      Public Const ETAX_GIMONFU As String = "?"

      ''' <summary>
      ''' Eight '0' characters. Parsed as a number it becomes just 0 and loses its width, so it is
      ''' meaningful only as text.
      ''' </summary>
      Public Const ETAX_FILENAME_00000000 As String = "00000000"

#End Region

#Region "Value2596-14279"

      ''' <summary>
      ''' Spelled as the IPEnabled property of the WMI class Win32_NetworkAdapterConfiguration,
      ''' which is queried in ETAX_SQL.
      ''' </summary>
      Public Const ETAX_IPENABLED As String = "IPEnabled"
      ''' <summary>
      ''' Lower-case spelling of the property that ETAX_SQL writes as MACAddress. WQL names are
      ''' case-insensitive, but ordinary .NET string equality between the two spellings is not.
      ''' </summary>
      Public Const ETAX_MACADDRESS As String = "macaddress"

      ''' <summary>
      ''' A single colon. Win32_NetworkAdapterConfiguration reports MACAddress as six two-digit
      ''' hexadecimal groups joined by five colons, so splitting on this character yields six parts,
      ''' and removing it leaves twelve hex digits.
      ''' </summary>
      Public Const ETAX_KORON As String = ":"

      ''' <summary>
      ''' A WQL query. It returns every Win32_NetworkAdapterConfiguration instance whose MACAddress
      ''' is not null, including adapters whose IPEnabled is false, so any filtering on IPEnabled
      ''' has to happen after the query.
      ''' </summary>
      Public Const ETAX_SQL As String = "SELECT * FROM Win32_NetworkAdapterConfiguration WHERE MACAddress is not null"

#End Region

#Region "Value2596-18120"

      ''' <summary>
      ''' Upper-case word values. Equality with "=" is case-sensitive under the default Option
      ''' Compare Binary, so "Other" would not match.
      ''' </summary>
      Public Const ETAX_OTHER As String = "OTHER"
      ''' <summary>
      ''' Upper-case "ITEM".
      ''' </summary>
      Public Const ETAX_ITEM As String = "ITEM"
      ''' <summary>
      ''' Upper-case "ID". It is also a prefix of "IDC00000" and the other ID-coded tags further
      ''' down, so StartsWith checks on "ID" match those too.
      ''' </summary>
      Public Const ETAX_ID As String = "ID"

#End Region

#Region "Value2596-19776"

      ''' <summary>
      ''' Mixed-case value "Level4", which differs in case from the other word constants in this
      ''' class.
      ''' </summary>
      Public Const ETAX_LEVEL_4 As String = "Level4"
      ''' <summary>
      ''' Mixed-case value "TagName".
      ''' </summary>
      Public Const ETAX_TAG_NAME As String = "TagName"

#End Region

#Region "Value3319-03206 KS05フォーム"
      ''' <summary>「KS05StatusKbn0」</summary>
      ''' <remarks>KS05StatusKbn0(0:連携プログラムの更新確認中)</remarks>
      Public Const ETAX_KS05_STATUS_KBN_0 As Integer = 0

      ''' <summary>「KS05StatusKbn1」</summary>
      ''' <remarks>KS05StatusKbn1(1:連携プログラムの更新中)</remarks>
      Public Const ETAX_KS05_STATUS_KBN_1 As Integer = 1

      ''' <summary>「KS05StatusKbn2」</summary>
      ''' <remarks>KS05StatusKbn2(2:申告書データ取得中)</remarks>
      Public Const ETAX_KS05_STATUS_KBN_2 As Integer = 2

      ''' <summary>「KS05StatusKbn3」</summary>
      ''' <remarks>KS05StatusKbn3(3:電子申告データファイル作成中)</remarks>
      Public Const ETAX_KS05_STATUS_KBN_3 As Integer = 3

      ''' <summary>数値：0</summary>
      Public Const ETAX_NUMBER_0 As Integer = 0

      ''' <summary>数値：4</summary>
      Public Const ETAX_NUMBER_4 As Integer = 4

      ''' <summary>「連携プログラムの更新確認中」</summary>
      Public Const ETAX_KS05_STATUS_0 As String = "連携プログラムの更新確認中"

      ''' <summary>「連携プログラムの更新中」</summary>
      Public Const ETAX_KS05_STATUS_1 As String = "連携プログラムの更新中"

      ''' <summary>「申告書データ取得中」</summary>
      Public Const ETAX_KS05_STATUS_2 As String = "申告書データ取得中"

      ''' <summary>「電子申告データファイル作成中」</summary>
      Public Const ETAX_KS05_STATUS_3 As String = "電子申告データファイル作成中"

      ''' <summary>「(」</summary>
      Public Const ETAX_HANMONJI_KAKO_LEFT As String = "("

      ''' <summary>「)」</summary>
      Public Const ETAX_HANMONJI_KAKO_RIGHT As String = ")"
      ''' <summary>「連携プログラム　」</summary>
      Public Const ETAX_KS05_TITLE As String = "連携プログラム  "


#End Region

#Region "Value3369-17590"

      ''' <summary>「.」</summary>
      Public Const ETAX_DOT As String = "."

      ''' <summary>「shift-jis」</summary>
      Public Const ETAX_SHIFT_JIS As String = "shift-jis"

#End Region

#Region "Value3658-14572"

      ''' <summary>「(0:給与掛金等計0)」</summary>
      Public Const ETAX_KAKEKIN_0 As String = "0"


#End Region

#Region "Value3680-09666"

      ''' <summary>掛金区分の値_1 Type</summary>
      Public Const ETAX_KAKEKIN_1 As String = "1"

      ''' <summary>掛金区分の値_2 Type</summary>
      Public Const ETAX_KAKEKIN_2 As String = "2"

      ''' <summary>掛金区分の値（小規模企業共済掛金）</summary>
      Public Const ETAX_KAKEKIN_SYOKBOKGYO As String = "小規模企業共済掛金"

      ''' <summary>掛金区分の値（小規模企業共済掛金他）</summary>
      Public Const ETAX_KAKEKIN_SYOKBOKGYO_HOKA As String = "小規模企業共済掛金他"

      ''' <summary>掛金区分の値（心身障害者扶養共済）</summary>
      Public Const ETAX_KAKEKIN_SINSINSYOGAISYA As String = "心身障害者扶養共済"

      ''' <summary>掛金区分の値（心身障害者扶養共済他）</summary>
      Public Const ETAX_KAKEKIN_SINSINSYOGAISYA_HOKA As String = "心身障害者扶養共済他"

      ''' <summary>掛金区分の値（個人型年金加入掛金他）</summary>
      Public Const ETAX_KAKEKIN_KOZINKANYUKAKE_HOKA As String = "個人型年金加入掛金他"

      ''' <summary>掛金区分の値（個人型年金加入掛金）</summary>
      Public Const ETAX_KAKEKIN_KOZINKANYUKAKE As String = "個人型年金加入掛金"

#End Region

#Region "Value3956-12594"

      ''' <summary>(1)(源泉徴収票に基づく計算)</summary>
      Public Const ETAX_KOZA_GENSEN As String = "1"

      ''' <summary>(2)(簡易計算)</summary>
      Public Const ETAX_KOZA_KANNI As String = "2"

#End Region

#Region "Value4194-05216"

      ''' <summary>取引先（証券）</summary>
      Public Const ETAX_TRHKSK__SYOKEN As String = "1"

      ''' <summary>取引先（銀行）</summary>
      Public Const ETAX_TRHKSK_GINKO As String = "2"

      ''' <summary>取引先（その他）</summary>
      Public Const ETAX_TRHKSK__OTHER As String = "3"

      ''' <summary>株式区分（未公開）</summary>
      Public Const ETAX_KBSK__MIKOKAI As String = "1"

      ''' <summary>株式区分（上場）</summary>
      Public Const ETAX_KBSK__JYOJYO As String = "2"

#End Region

#Region "Value4570-05150"

      ''' <summary>本店支店等の区分</summary>
      Public Const ETAX_HONSHITEN_KBN_HON As String = "1"

      ''' <summary>本店支店等の区分</summary>
      Public Const ETAX_HONSHITEN_KBN_SHI As String = "2"

      ''' <summary>本店支店等の区分</summary>
      Public Const ETAX_HONSHITEN_KBN_SYUTYO As String = "3"

      ''' <summary>本店支店等の区分</summary>
      Public Const ETAX_HONSHITEN_KBN_Other As String = "4"

#End Region

#Region "Value5008-22607"
      ''' <summary>国民年金保険料□所得控除金額の内訳書_未納付保険料額 国民年金保険料□所得控除金額の内訳書_現金化</summary>
      Public Const ETAX_KNYU_KKN_KBN1 As String = "1"

      ''' <summary>国民年金保険料□所得控除金額の内訳書_未納付保険料額 国民年金保険料□_退職所得に係る可能額</summary>
      Public Const ETAX_KNYU_KKN_KBN2 As String = "2"

      ''' <summary>国民年金保険料□所得控除金額の内訳書_未納付保険料額 国民年金保険料□所得控除金額の内訳書_前納</summary>
      Public Const ETAX_KNYU_KKN_KBN3 As String = "3"

      ''' <summary>国民年金保険料□所得控除金額の内訳書_未納付保険料額 国民年金保険料□所得控除金額の内訳書_前納</summary>
      Public Const ETAX_KNYU_KKN_KBN4 As String = "4"

      ''' <summary>国民年金保険料□所得控除金額の内訳書_未納付保険料額 国民年金保険料□所得控除金額の内訳書_の納付</summary>
      Public Const ETAX_KNYU_KKN_KBN5 As String = "5"


      ''' <summary>国民年金保険料等の払込みのあった場所_口座振替_1</summary>
      Public Const KNYU_KKN_HSTN_KBN1 As String = "1"
      ''' <summary>国民年金保険料等の払込みのあった場所_クレジットカード納付_2</summary>
      Public Const KNYU_KKN_HSTN_KBN2 As String = "2"
      ''' <summary>国民年金保険料等の払込みのあった場所_現金納付_3</summary>
      Public Const KNYU_KKN_HSTN_KBN3 As String = "3"
      ''' <summary>国民年金保険料等の払込みのあった場所_電子納付_4</summary>
      Public Const KNYU_KKN_HSTN_KBN4 As String = "4"
      ''' <summary>国民年金保険料等の払込みのあった場所_スマホアプリ_5</summary>
      Public Const KNYU_KKN_HSTN_KBN5 As String = "5"

#End Region

#Region "Value5108-21237"

      ''' <summary>源泉徴収票区分</summary>
      Public Const ETAX_MONJI_2 As String = "2"

      ''' <summary>(同上)</summary>
      Public Const ETAX_DOUJOU As String = "同上"

#End Region

#Region "Value5969-19039 2024.0724"

      '第九表（３）イ　所得金額▽合計計算用
      ''' <summary>イ　所得金額▽合計計算(0,100)</summary>
      Public Const ETAX_ZEIRITSU_SUM As Byte = 0

      '第九表（３）イ　所得金額▽控除整理
      ''' <summary>イ　所得金額▽控除整理(3%の印字,0)</summary>
      Public Const ETAX_ZEIRITSU_KUBUN_3PC As Byte = 3
      ''' <summary>イ　所得金額▽控除整理(5%の印字,0)</summary>
      Public Const ETAX_ZEIRITSU_KUBUN_5PC As Byte = 5
      ''' <summary>イ　所得金額▽控除整理(8%の印字,0)</summary>
      Public Const ETAX_ZEIRITSU_KUBUN_8PC As Byte = 8
      ''' <summary>イ控除未適用フラグ(99)</summary>
      Public Const ETAX_ZEIRITSU_KUBUN_KYUZEIKEI As Byte = 99

      ''' <summary>８％軽減</summary>
      Public Const ETAX_ZEIRITSU_KUBUN_KEIGEN8PC As Byte = 18

      ''' <summary>１０％</summary>
      Public Const ETAX_ZEIRITSU_KUBUN_10PC As Byte = 10

#End Region

#Region "Value6467-20060"

      ''' <summary>
      ''' KOB560 is a six-character value in the KOB series. The DHE, DHC and DHD tags that follow
      ''' are eight characters each.
      ''' </summary>
      Public Const ETAX_KOB560 As String = "KOB560"


      ''' <summary>
      ''' DHE00010 to DHE00030 are declared before the DHC entries.
      ''' </summary>
      Public Const ETAX_DHE00010 As String = "DHE00010"
      Public Const ETAX_DHE00020 As String = "DHE00020"
      Public Const ETAX_DHE00030 As String = "DHE00030"

      ''' <summary>
      ''' DHC values come in three groups: 00010/00020/00050, 00230–00260 and 00080/00090, declared
      ''' in that order.
      ''' </summary>
      Public Const ETAX_DHC00010 As String = "DHC00010"
      Public Const ETAX_DHC00020 As String = "DHC00020"
      Public Const ETAX_DHC00050 As String = "DHC00050"

      ''' <summary>
      ''' DHC00230 to DHC00260 are declared before DHC00080 and DHC00090.
      ''' </summary>
      Public Const ETAX_DHC00230 As String = "DHC00230"
      Public Const ETAX_DHC00240 As String = "DHC00240"
      Public Const ETAX_DHC00250 As String = "DHC00250"
      Public Const ETAX_DHC00260 As String = "DHC00260"

      ''' <summary>
      ''' DHC00080 and DHC00090 come last among the DHC values.
      ''' </summary>
      Public Const ETAX_DHC00080 As String = "DHC00080"
      Public Const ETAX_DHC00090 As String = "DHC00090"

      ''' <summary>
      ''' DHD00040 and DHD00060 are the only DHD tags.
      ''' </summary>
      Public Const ETAX_DHD00040 As String = "DHD00040"
      Public Const ETAX_DHD00060 As String = "DHD00060"

#End Region

#Region "Value6872-20597"

      ''' <summary>
      ''' KOB565 is five past KOB560. It opens the KLC group.
      ''' </summary>
      Public Const ETAX_KOB565 As String = "KOB565"
      ''' <summary>
      ''' KLC values step by ten from KLC00010 to KLC00100, without KLC00040.
      ''' </summary>
      Public Const ETAX_KLC00010 As String = "KLC00010"

      ''' <summary>
      ''' Continues the KLC run.
      ''' </summary>
      Public Const ETAX_KLC00020 As String = "KLC00020"
      Public Const ETAX_KLC00030 As String = "KLC00030"
      Public Const ETAX_KLC00050 As String = "KLC00050"
      Public Const ETAX_KLC00060 As String = "KLC00060"
      Public Const ETAX_KLC00070 As String = "KLC00070"
      Public Const ETAX_KLC00080 As String = "KLC00080"
      Public Const ETAX_KLC00090 As String = "KLC00090"
      Public Const ETAX_KLC00100 As String = "KLC00100"

#End Region

#Region "Item2746-06144"

      ''' <summary>
      ''' KOB570 opens the KMC and KMD groups.
      ''' </summary>
      Public Const ETAX_KOB570 As String = "KOB570"

      ''' <summary>
      ''' KMC values step by ten from KMC00020 to KMC00100, without KMC00070.
      ''' </summary>
      Public Const ETAX_KMC00020 As String = "KMC00020"
      Public Const ETAX_KMC00030 As String = "KMC00030"
      Public Const ETAX_KMC00040 As String = "KMC00040"
      Public Const ETAX_KMC00050 As String = "KMC00050"
      Public Const ETAX_KMC00060 As String = "KMC00060"
      Public Const ETAX_KMC00080 As String = "KMC00080"
      Public Const ETAX_KMC00090 As String = "KMC00090"
      Public Const ETAX_KMC00100 As String = "KMC00100"

      ''' <summary>
      ''' KMD00010 to KMD00050 step by ten.
      ''' </summary>
      Public Const ETAX_KMD00010 As String = "KMD00010"
      Public Const ETAX_KMD00020 As String = "KMD00020"
      Public Const ETAX_KMD00030 As String = "KMD00030"
      Public Const ETAX_KMD00040 As String = "KMD00040"
      Public Const ETAX_KMD00050 As String = "KMD00050"

#End Region

#Region "Item2812-11107"

      ''' <summary>
      ''' KOB575 opens the KNC group.
      ''' </summary>
      Public Const ETAX_KOB575 As String = "KOB575"

      ''' <summary>
      ''' KNC00010 to KNC00050 step by ten.
      ''' </summary>
      Public Const ETAX_KNC00010 As String = "KNC00010"
      Public Const ETAX_KNC00020 As String = "KNC00020"
      Public Const ETAX_KNC00030 As String = "KNC00030"
      Public Const ETAX_KNC00040 As String = "KNC00040"
      Public Const ETAX_KNC00050 As String = "KNC00050"

#End Region

#Region "Value6980-20229"

      '源泉徴収不要日付切り替えに伴う追加分 No.2500-10681
      Public Const ETAX_KOC020 As String = "KOC020"
      ''' <summary>
      ''' KOC020-1 is a hyphen-suffixed variant of the documented KOC020. KOC020-2 further down
      ''' separates the EBG block from the EBH block.
      ''' </summary>
      Public Const ETAX_KOC020_1 As String = "KOC020-1"

      ''' <summary>
      ''' EBD values ascend from EBD00020 to EBD00400 in runs of ten-steps with gaps.
      ''' </summary>
      Public Const ETAX_EBD00020 As String = "EBD00020"
      Public Const ETAX_EBD00030 As String = "EBD00030"
      Public Const ETAX_EBD00040 As String = "EBD00040"
      Public Const ETAX_EBD00050 As String = "EBD00050"
      Public Const ETAX_EBD00060 As String = "EBD00060"
      Public Const ETAX_EBD00110 As String = "EBD00110"
      Public Const ETAX_EBD00120 As String = "EBD00120"
      Public Const ETAX_EBD00130 As String = "EBD00130"
      Public Const ETAX_EBD00140 As String = "EBD00140"
      Public Const ETAX_EBD00150 As String = "EBD00150"
      Public Const ETAX_EBD00160 As String = "EBD00160"
      Public Const ETAX_EBD00220 As String = "EBD00220"
      Public Const ETAX_EBD00230 As String = "EBD00230"
      Public Const ETAX_EBD00240 As String = "EBD00240"
      Public Const ETAX_EBD00250 As String = "EBD00250"
      Public Const ETAX_EBD00260 As String = "EBD00260"
      Public Const ETAX_EBD00300 As String = "EBD00300"
      Public Const ETAX_EBD00320 As String = "EBD00320"
      Public Const ETAX_EBD00330 As String = "EBD00330"
      Public Const ETAX_EBD00340 As String = "EBD00340"
      Public Const ETAX_EBD00360 As String = "EBD00360"
      Public Const ETAX_EBD00370 As String = "EBD00370"
      Public Const ETAX_EBD00400 As String = "EBD00400"

      ''' <summary>
      ''' EBE values ascend from EBE00040 to EBE00250 in runs of ten-steps with gaps.
      ''' </summary>
      Public Const ETAX_EBE00040 As String = "EBE00040"
      Public Const ETAX_EBE00050 As String = "EBE00050"
      Public Const ETAX_EBE00060 As String = "EBE00060"
      Public Const ETAX_EBE00070 As String = "EBE00070"
      Public Const ETAX_EBE00080 As String = "EBE00080"
      Public Const ETAX_EBE00090 As String = "EBE00090"
      Public Const ETAX_EBE00110 As String = "EBE00110"
      Public Const ETAX_EBE00120 As String = "EBE00120"
      Public Const ETAX_EBE00130 As String = "EBE00130"
      Public Const ETAX_EBE00140 As String = "EBE00140"
      Public Const ETAX_EBE00150 As String = "EBE00150"
      Public Const ETAX_EBE00210 As String = "EBE00210"
      Public Const ETAX_EBE00220 As String = "EBE00220"
      Public Const ETAX_EBE00240 As String = "EBE00240"
      Public Const ETAX_EBE00250 As String = "EBE00250"

      ''' <summary>
      ''' EBF values: 00010, 00020 and 00040 to 00080.
      ''' </summary>
      Public Const ETAX_EBF00010 As String = "EBF00010"
      Public Const ETAX_EBF00020 As String = "EBF00020"
      Public Const ETAX_EBF00040 As String = "EBF00040"
      Public Const ETAX_EBF00050 As String = "EBF00050"
      Public Const ETAX_EBF00060 As String = "EBF00060"
      Public Const ETAX_EBF00070 As String = "EBF00070"
      Public Const ETAX_EBF00080 As String = "EBF00080"

      ''' <summary>
      ''' EBG values ascend from EBG00030 to EBG00430. EBG00178, EBG00185 and EBG00195 are the
      ''' values off the ten-step grid.
      ''' </summary>
      Public Const ETAX_EBG00030 As String = "EBG00030"
      Public Const ETAX_EBG00040 As String = "EBG00040"
      Public Const ETAX_EBG00050 As String = "EBG00050"
      Public Const ETAX_EBG00060 As String = "EBG00060"
      Public Const ETAX_EBG00070 As String = "EBG00070"
      Public Const ETAX_EBG00080 As String = "EBG00080"
      Public Const ETAX_EBG00100 As String = "EBG00100"
      Public Const ETAX_EBG00120 As String = "EBG00120"
      Public Const ETAX_EBG00130 As String = "EBG00130"
      Public Const ETAX_EBG00140 As String = "EBG00140"
      Public Const ETAX_EBG00150 As String = "EBG00150"
      Public Const ETAX_EBG00160 As String = "EBG00160"
      Public Const ETAX_EBG00170 As String = "EBG00170"
      ''' <summary>
      ''' EBG00178 is eight past EBG00170.
      ''' </summary>
      Public Const ETAX_EBG00178 As String = "EBG00178"
      Public Const ETAX_EBG00180 As String = "EBG00180"
      Public Const ETAX_EBG00185 As String = "EBG00185"
      Public Const ETAX_EBG00190 As String = "EBG00190"
      Public Const ETAX_EBG00195 As String = "EBG00195"
      Public Const ETAX_EBG00220 As String = "EBG00220"
      Public Const ETAX_EBG00230 As String = "EBG00230"
      Public Const ETAX_EBG00240 As String = "EBG00240"
      Public Const ETAX_EBG00250 As String = "EBG00250"
      Public Const ETAX_EBG00260 As String = "EBG00260"
      Public Const ETAX_EBG00270 As String = "EBG00270"
      Public Const ETAX_EBG00290 As String = "EBG00290"
      Public Const ETAX_EBG00310 As String = "EBG00310"
      Public Const ETAX_EBG00320 As String = "EBG00320"
      Public Const ETAX_EBG00330 As String = "EBG00330"
      Public Const ETAX_EBG00340 As String = "EBG00340"
      Public Const ETAX_EBG00350 As String = "EBG00350"
      Public Const ETAX_EBG00370 As String = "EBG00370"
      Public Const ETAX_EBG00390 As String = "EBG00390"
      Public Const ETAX_EBG00400 As String = "EBG00400"
      Public Const ETAX_EBG00410 As String = "EBG00410"
      Public Const ETAX_EBG00420 As String = "EBG00420"
      Public Const ETAX_EBG00430 As String = "EBG00430"

      ''' <summary>
      ''' Second hyphen-suffixed variant of KOC020. It precedes the EBH and EBI tags.
      ''' </summary>
      Public Const ETAX_KOC020_2 As String = "KOC020-2"

      ''' <summary>
      ''' EBH values run 00020–00090 and then 00210–00280, without EBH00230.
      ''' </summary>
      Public Const ETAX_EBH00020 As String = "EBH00020"
      Public Const ETAX_EBH00030 As String = "EBH00030"
      Public Const ETAX_EBH00040 As String = "EBH00040"
      Public Const ETAX_EBH00050 As String = "EBH00050"
      Public Const ETAX_EBH00060 As String = "EBH00060"
      Public Const ETAX_EBH00070 As String = "EBH00070"
      Public Const ETAX_EBH00080 As String = "EBH00080"
      Public Const ETAX_EBH00090 As String = "EBH00090"
      Public Const ETAX_EBH00210 As String = "EBH00210"
      Public Const ETAX_EBH00220 As String = "EBH00220"
      Public Const ETAX_EBH00240 As String = "EBH00240"
      Public Const ETAX_EBH00250 As String = "EBH00250"
      Public Const ETAX_EBH00260 As String = "EBH00260"
      Public Const ETAX_EBH00270 As String = "EBH00270"
      Public Const ETAX_EBH00280 As String = "EBH00280"

      ''' <summary>
      ''' EBI values run 00020–00140 and 00210–00330, with gaps at EBI00080 and EBI00270.
      ''' </summary>
      Public Const ETAX_EBI00020 As String = "EBI00020"
      Public Const ETAX_EBI00030 As String = "EBI00030"
      Public Const ETAX_EBI00040 As String = "EBI00040"
      Public Const ETAX_EBI00050 As String = "EBI00050"
      Public Const ETAX_EBI00060 As String = "EBI00060"
      Public Const ETAX_EBI00070 As String = "EBI00070"
      Public Const ETAX_EBI00090 As String = "EBI00090"
      Public Const ETAX_EBI00100 As String = "EBI00100"
      Public Const ETAX_EBI00110 As String = "EBI00110"
      Public Const ETAX_EBI00120 As String = "EBI00120"
      Public Const ETAX_EBI00130 As String = "EBI00130"
      Public Const ETAX_EBI00140 As String = "EBI00140"
      Public Const ETAX_EBI00210 As String = "EBI00210"
      Public Const ETAX_EBI00220 As String = "EBI00220"
      Public Const ETAX_EBI00230 As String = "EBI00230"
      Public Const ETAX_EBI00240 As String = "EBI00240"
      Public Const ETAX_EBI00250 As String = "EBI00250"
      Public Const ETAX_EBI00260 As String = "EBI00260"
      Public Const ETAX_EBI00280 As String = "EBI00280"
      Public Const ETAX_EBI00290 As String = "EBI00290"
      Public Const ETAX_EBI00300 As String = "EBI00300"
      Public Const ETAX_EBI00310 As String = "EBI00310"
      Public Const ETAX_EBI00320 As String = "EBI00320"
      Public Const ETAX_EBI00330 As String = "EBI00330"

      ''' <summary>
      ''' KOE040 is a six-character value of the same shape as KOA, KOB and KOC.
      ''' </summary>
      Public Const ETAX_KOE040 As String = "KOE040"

      '源泉徴収不要日付切り替えに伴う追加分（様式廃止への対応） No.2500-10681
      Public Const ETAX_IDC00000 As String = "IDC00000"
      ''' <summary>
      ''' IDC00010 and IDC00020 follow IDC00000.
      ''' </summary>
      Public Const ETAX_IDC00010 As String = "IDC00010"
      ''' <summary>
      ''' Last IDC value.
      ''' </summary>
      Public Const ETAX_IDC00020 As String = "IDC00020"

      ''' <summary>
      ''' A literal Japanese string, compared or shown exactly as written.
      ''' </summary>
      Public Const ETAX_SHKIHKN_KUBUN_KOKUMIN As String = "国民年金"

      ''' <summary>
      ''' IDF00010 to IDF00030 step by ten.
      ''' </summary>
      Public Const ETAX_IDF00010 As String = "IDF00010"
      Public Const ETAX_IDF00020 As String = "IDF00020"
      Public Const ETAX_IDF00030 As String = "IDF00030"

      ''' <summary>
      ''' Three literal Japanese strings, each used exactly as written. They differ from the similar
      ''' texts in the 掛金区分 region above, so the two sets do not match each other.
      ''' </summary>
      Public Const ETAX_KNGK_KIGYO As String = "中小企業基盤整備機構の共済契約の掛金"
      ''' <summary>
      ''' Literal Japanese string.
      ''' </summary>
      Public Const ETAX_KNGK_KOJIN As String = "個人型年金加入者掛金"
      ''' <summary>
      ''' Literal Japanese string.
      ''' </summary>
      Public Const ETAX_KNGK_SYOGAI As String = "心身障害者扶養共済制度に関する掛金"

      ''' <summary>
      ''' IDG values are declared in triples out of numeric order: 00150–00170, 00010–00030,
      ''' 00220–00240, 00080–00100, 00290–00310.
      ''' </summary>
      Public Const ETAX_IDG00150 As String = "IDG00150"
      Public Const ETAX_IDG00160 As String = "IDG00160"
      Public Const ETAX_IDG00170 As String = "IDG00170"
      ''' <summary>
      ''' The IDG00010 triple follows the IDG00150 triple in the listing.
      ''' </summary>
      Public Const ETAX_IDG00010 As String = "IDG00010"
      Public Const ETAX_IDG00020 As String = "IDG00020"
      Public Const ETAX_IDG00030 As String = "IDG00030"
      ''' <summary>
      ''' The IDG00220 triple.
      ''' </summary>
      Public Const ETAX_IDG00220 As String = "IDG00220"
      Public Const ETAX_IDG00230 As String = "IDG00230"
      Public Const ETAX_IDG00240 As String = "IDG00240"
      ''' <summary>
      ''' The IDG00080 triple.
      ''' </summary>
      Public Const ETAX_IDG00080 As String = "IDG00080"
      Public Const ETAX_IDG00090 As String = "IDG00090"
      Public Const ETAX_IDG00100 As String = "IDG00100"
      ''' <summary>
      ''' The IDG00290 triple, the last of the IDG values.
      ''' </summary>
      Public Const ETAX_IDG00290 As String = "IDG00290"
      Public Const ETAX_IDG00300 As String = "IDG00300"
      Public Const ETAX_IDG00310 As String = "IDG00310"

#End Region

      ''' <summary>生命/自身/介護保険料</summary>
      Public Const ETAX_SEIMEI_KUBUN_SINSEIMEI As Byte = 0
      ''' <summary>生命/自身/介護保険料</summary>
      Public Const ETAX_SEIMEI_KUBUN_KYUSEIMEI As Byte = 1
      ''' <summary>生命/自身/介護保険料</summary>
      Public Const ETAX_SEIMEI_KUBUN_SINNENKIN As Byte = 2
      ''' <summary>生命/自身/介護保険料</summary>
      Public Const ETAX_SEIMEI_KUBUN_KYUNENKIN As Byte = 3
      ''' <summary>生命/自身/介護保険料</summary>
      Public Const ETAX_SEIMEI_KUBUN_KAIGO As Byte = 4

      ''' <summary>
      ''' IDH values form two triples: 00010–00030 and 00080–00100.
      ''' </summary>
      Public Const ETAX_IDH00010 As String = "IDH00010"
      ''' <summary>
      ''' Continues the first IDH triple.
      ''' </summary>
      Public Const ETAX_IDH00020 As String = "IDH00020"
      ''' <summary>
      ''' Ends the first IDH triple.
      ''' </summary>
      Public Const ETAX_IDH00030 As String = "IDH00030"
      ''' <summary>
      ''' Starts the second IDH triple.
      ''' </summary>
      Public Const ETAX_IDH00080 As String = "IDH00080"
      ''' <summary>
      ''' Continues the second IDH triple.
      ''' </summary>
      Public Const ETAX_IDH00090 As String = "IDH00090"
      ''' <summary>
      ''' Ends the second IDH triple.
      ''' </summary>
      Public Const ETAX_IDH00100 As String = "IDH00100"

      '初期値設定：事業所得等条文用
      ''' <summary>事業所得等条文用[地震保険料]</summary>
      Public Const ETAX_JSHN_JISIHOKENRYO As Byte = 0
      ''' <summary>事業所得等条文用[長期損害保険料]</summary>
      Public Const ETAX_JSHN_CHOKISOGAIHOKENRYO As Byte = 1
      ''' <summary>事業所得等条文用[旧長期損害保険料 解約返戻金方式]</summary>
      Public Const ETAX_JSHN_KEIYAKURYOHO As Byte = 2

      ''' <summary>文字位置取得時の不正処理文字コード</summary>
      Public Const ETAX_MONJI_FUSEI_007F As String = "0x007F"

#Region "数値（Decimal）"
      ''' <summary>数値：90</summary>
      Public Const ETAX_SUJI_90 As Decimal = 90D
      ''' <summary>数値：80</summary>
      Public Const ETAX_SUJI_80 As Decimal = 80D
      ''' <summary>数値：70</summary>
      Public Const ETAX_SUJI_70 As Decimal = 70D
      ''' <summary>数値：60</summary>
      Public Const ETAX_SUJI_60 As Decimal = 60D
      ''' <summary>数値：50</summary>
      Public Const ETAX_SUJI_50 As Decimal = 50D
      ''' <summary>数値：40</summary>
      Public Const ETAX_SUJI_40 As Decimal = 40D
      ''' <summary>数値：0.05</summary>
      Public Const ETAX_DECIMAL_005 As Decimal = 0.05D
      ''' <summary>金額：0</summary>
      Public Const ETAX_KIN_0 As Decimal = 0D
      ''' <summary>数値：100000</summary>
      Public Const ETAX_JUMN As Decimal = 100000D
#End Region

      ''' <summary>
      ''' The private constructor keeps code outside the class from creating an instance, and
      ''' NotInheritable keeps it from being derived from. Every member is therefore reached through
      ''' the type name, as in ETAXConst.ETAX_NENDO.
      ''' </summary>
      Private Sub New()
      End Sub

   End Class

End Namespace
