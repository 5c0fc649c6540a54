' Fills one dataset XML element with the values of a single output form, reading them from
' module-level records that must already be loaded when SetEleKOA020_1 is called. _t200snkb1
' supplies almost every value, _t201snkb2 supplies ABB00710, _t202synkngksytkngk decides ABB00330,
' and _t207snkknr chooses the branch around the ABB00450 group. Each value is handed to
' SetSingleElementValue with an element code, index 0 and a type tag such as FLAG, WORD, DATE,
' NUMBER or MONEY. Most code-type fields are narrowed to a fixed set of allowed values before
' being passed, while amounts and free text are passed as stored. The method also sets the
' module-level _jushKbn and writes start and end log entries around the whole fill.
Option Explicit On
Option Strict On

Imports Cylelix.BRA.Common
Imports Cylelix.BRA.BRABox.Util
Imports Cylelix.BRA.BRANumberFormat
Imports Cylelix.BRA.TjrMain.Ka
Imports Cylelix.BRA.TjrMain.Common
Imports Cylelix.BRA.TjrMain.Player

Namespace Player
Partial Public Module KS02TjRkModule

#Region " 当初科目設定_出力ルール(KOA020)｜物販集計_棚_期首 "

    ''' <summary>
    ''' 当初科目設定_出力ルール(KOA020)｜物販集計_棚_期首 属性を設定します。
    ''' </summary>
    ''' <param name="xElement">データセットのエレメント</param>
    ''' <remarks></remarks>
    Private Sub SetEleKOA020_1(ByRef xElement As System.Xml.Linq.XElement)

        ' ログ出力
        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        ' Any exception is rethrown unchanged by the Catch below, so the caller sees the original
        ' error, and the Finally still records METHOD_END.
        Try
            ' METHOD_NAME is taken by reflection from the running method, so the start and end
            ' entries carry SetEleKOA020_1 without a hard-coded string.
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            '-----------------------------------------------------------------------------------------------------------------
            ' 個別
            '-----------------------------------------------------------------------------------------------------------------
            If _t200snkb1.Jush_kbn = 2 Then
                ' Jush_kbn is mapped to a text flag: 2 becomes "5" and 0 becomes "6". The result
                ' is kept in the module-level _jushKbn, so it outlives this call, and it is
                ' written as ABA00070 just below.
                _jushKbn = "5"
            ElseIf _t200snkb1.Jush_kbn = 0 Then
                ' Jush_kbn 0 is also one of the two values for which ABA00095 below emits a name.
                _jushKbn = "6"
            Else
                ' Any other Jush_kbn, 1 included, gives an empty flag. ABA00095 below uses the
                ' same test and emits a name only for 0 or 2. It gives "同上" when Jush_mei and
                ' Jush_kdn_mei are equal and Jush_kdn_mei otherwise. VB's <> Nothing on strings
                ' treats Nothing and "" alike, so an empty name also skips the equality test. The
                ' boolean fields after it go out as "1" for True and "2" for False, never as
                ' empty.
                _jushKbn = ""
            End If

            ' [固定] | [フラグ] |ABA00070|寄附金｜寄附金 |
            SetSingleElementValue(xElement, "ABA00070", 0, _jushKbn, "FLAG")

            ' [黒] | [単語] |ABA00095|寄附金｜名称又は屋号 |L9 2
            SetSingleElementValue(xElement, "ABA00095", 0, If(_t200snkb1.Jush_kbn = 0 OrElse _t200snkb1.Jush_kbn = 2,
                If(_t200snkb1.Jush_mei <> Nothing AndAlso _t200snkb1.Jush_kdn_mei <> Nothing,
                If(String.Equals(_t200snkb1.Jush_mei, _t200snkb1.Jush_kdn_mei), "同上", _t200snkb1.Jush_kdn_mei), _t200snkb1.Jush_kdn_mei), ""), "WORD")

            ' [黒] | [和暦日付] |ABA00110|寄附金｜振込日付 |
            SetSingleElementValue(xElement, "ABA00110", 0, If(Not String.IsNullOrEmpty(_t200snkb1.Gngo_0101_mei.Trim), "R" + _t200snkb1.Gngo_0101_mei.Trim.PadLeft(2, "0"c), Nothing), "DATE")

            ' [黒] | [フラグ] |ABA00225|寄附金｜資金決済法 |L3 5
            SetSingleElementValue(xElement, "ABA00225", 0, If(_t200snkb1.Frke_kizk_flg, "1", "2"), "FLAG")

            ' [黒] | [フラグ] |ABA00240|会社情報_集約明細(K)｜借受金 |L3 B
            SetSingleElementValue(xElement, "ABA00240", 0, If(_t200snkb1.Snkk_aoir_flg, "1", "2"), "FLAG")

            ' [固定] | [フラグ] |ABA00250|会社情報_集約明細(K)｜仮受金 |L3 B
            SetSingleElementValue(xElement, "ABA00250", 0, If(_t200snkb1.Snkk_bnri_flg, "1", "2"), "FLAG")

            ' [固定] | [フラグ] |ABA00252|会社情報_集約明細(K)｜仮受金 |L3 B
            SetSingleElementValue(xElement, "ABA00252", 0, If(_t200snkb1.Shinkoku_kokushutsu_flg, "1", "2"), "FLAG")

            ' [黒] | [フラグ] |ABA00253|会社情報_集約明細(K)｜借受金・支払手形 |L3 B
            SetSingleElementValue(xElement, "ABA00253", 0, If(_t200snkb1.Snkk_snshts_flg, "1", "2"), "FLAG")

            ' [黒] | [フラグ] |ABA00256|仮勘定_集約明細(K)｜借受金 |L3 C
            SetSingleElementValue(xElement, "ABA00256", 0, If(_t200snkb1.Snkk_shusi_flg, "1", "2"), "FLAG")

            ' [固定] | [フラグ] |ABA00260|要勘定登録_集約明細(K)｜棚卸除外 |L3 C
            SetSingleElementValue(xElement, "ABA00260", 0, If(_t200snkb1.Tkno_hyj_flg, "1", "2"), "FLAG")

            '-----------------------------------------------------------------------------------------------------------------
            ' 個別詳細
            '-----------------------------------------------------------------------------------------------------------------
            ' [黒] | [番号] |ABB00025|収入金額等の内訳書｜営業 |
            ' [黒] | [金額] |ABB00030|収入金額等の内訳書｜営業 |
            SetSingleElementValue(xElement, "ABB00025", 0, If(_t200snkb1.Eigy_shny_kbn Is Nothing, "", If(CInt(_t200snkb1.Eigy_shny_kbn) = 1, "1", If(CInt(_t200snkb1.Eigy_shny_kbn) = 2, "2", If(CInt(_t200snkb1.Eigy_shny_kbn) = 3, "3", If(CInt(_t200snkb1.Eigy_shny_kbn) = 4, "4", If(CInt(_t200snkb1.Eigy_shny_kbn) = 5, "5", "")))))), "NUMBER")
            ' ABB00025 above carries Eigy_shny_kbn only when it is 1 to 5, so 3 yields "3" while 6
            ' or Nothing yields an empty string. The amount here is passed unchanged, so an amount
            ' can go out next to an empty code.
            SetSingleElementValue(xElement, "ABB00030", 0, _t200snkb1.Eigy_shny_kngk, "MONEY")

            ' [黒] | [番号] |ABB00035|収入金額等の内訳書｜農業 |
            ' [黒] | [金額] |ABB00040|収入金額等の内訳書｜農業 |
            SetSingleElementValue(xElement, "ABB00035", 0, If(_t200snkb1.Ngy_shny_kbn Is Nothing, "", If(CInt(_t200snkb1.Ngy_shny_kbn) = 1, "1", If(CInt(_t200snkb1.Ngy_shny_kbn) = 2, "2", If(CInt(_t200snkb1.Ngy_shny_kbn) = 3, "3", If(CInt(_t200snkb1.Ngy_shny_kbn) = 4, "4", If(CInt(_t200snkb1.Ngy_shny_kbn) = 5, "5", "")))))), "NUMBER")
            ' The Ngy fields follow the same pattern: the code above keeps only 1 to 5, and this
            ' amount is not checked against it.
            SetSingleElementValue(xElement, "ABB00040", 0, _t200snkb1.Ngy_shny_kngk, "MONEY")

            ' [黒] | [番号] |ABB00043|収入金額等の内訳書｜不動産（一棟） |
            ' [黒] | [番号] |ABB00046|収入金額等の内訳書｜不動産（一棟以外） |
            ' [黒] | [金額] |ABB00050|収入金額等の内訳書｜不動産（一棟）及び不動産（一棟以外） |
            SetSingleElementValue(xElement, "ABB00043", 0, If(_t200snkb1.Fdsn_shny_kbn Is Nothing, "", If(CInt(_t200snkb1.Fdsn_shny_kbn) = 1, "1", "")), "NUMBER") '不動産（一棟）
            ' ABB00043 above keeps only value 1 of Fdsn_shny_kbn, while this second code from
            ' Fdsn_shny_kbn2 keeps 1 to 5. A 2 here is written even if the first code came out
            ' empty.
            SetSingleElementValue(xElement, "ABB00046", 0, If(_t200snkb1.Fdsn_shny_kbn2 Is Nothing, "", If(CInt(_t200snkb1.Fdsn_shny_kbn2) = 1, "1", If(CInt(_t200snkb1.Fdsn_shny_kbn2) = 2, "2", If(CInt(_t200snkb1.Fdsn_shny_kbn2) = 3, "3", If(CInt(_t200snkb1.Fdsn_shny_kbn2) = 4, "4", If(CInt(_t200snkb1.Fdsn_shny_kbn2) = 5, "5", "")))))), "NUMBER") '不動産（一棟以外）
            ' One amount, Fdsn_shny_kngk, stands for both codes ABB00043 and ABB00046.
            SetSingleElementValue(xElement, "ABB00050", 0, _t200snkb1.Fdsn_shny_kngk, "MONEY")

            ' [黒] | [金額] |ABB00070|収入金額等の内訳書｜配当所得 |
            SetSingleElementValue(xElement, "ABB00070", 0, _t200snkb1.Hito_shny_kngk, "MONEY")

            ' [黒] | [番号] |ABB00075|収入金額等の内訳書｜給与所得の収入金額 |
            ' [黒] | [金額] |ABB00080|収入金額等の内訳書｜給与所得の収入金額 |
            SetSingleElementValue(xElement, "ABB00075", 0, If(_t200snkb1.Kyy_shny_kbn Is Nothing, "", If(CInt(_t200snkb1.Kyy_shny_kbn) = 1, "1", If(CInt(_t200snkb1.Kyy_shny_kbn) = 2, "2", If(CInt(_t200snkb1.Kyy_shny_kbn) = 3, "3", "")))), "NUMBER")
            ' Kyy_shny_kbn above is limited to 1 to 3, so 4 gives an empty code even though other
            ' codes in this method accept up to 5.
            SetSingleElementValue(xElement, "ABB00080", 0, _t200snkb1.Kyy_shny_kngk, "MONEY")

            ' [黒] | [金額] |ABB00100|収入金額等の内訳書｜雑所得（業務に係る雑所得を除く） |
            SetSingleElementValue(xElement, "ABB00100", 0, _t200snkb1.Zts_nnkn_shny_kngk, "MONEY")

            ' [黒] | [番号] |ABB00103|収入金額等の内訳書｜雑所得（業務） |
            ' [黒] | [金額] |ABB00105|収入金額等の内訳書｜雑所得（業務） |
            SetSingleElementValue(xElement, "ABB00103", 0, If(_t200snkb1.Zts_gyum_shny_kbn Is Nothing, "", If(CInt(_t200snkb1.Zts_gyum_shny_kbn) = 1, "1", "")), "NUMBER")
            ' Zts_gyum_shny_kbn above passes only when it is 1; any other value, or Nothing, gives
            ' an empty string.
            SetSingleElementValue(xElement, "ABB00105", 0, _t200snkb1.Zts_gyum_shny_kngk, "MONEY")

            ' [黒] | [番号] |ABB00107|収入金額等の内訳書｜雑所得（業務以外） |
            ' [黒] | [金額] |ABB00110|収入金額等の内訳書｜雑所得（業務以外） |
            SetSingleElementValue(xElement, "ABB00107", 0, If(_t200snkb1.Zts_othe_shny_kbn Is Nothing, "", If(CInt(_t200snkb1.Zts_othe_shny_kbn) = 1, "1", If(CInt(_t200snkb1.Zts_othe_shny_kbn) = 2, "2", If(CInt(_t200snkb1.Zts_othe_shny_kbn) = 3, "3", "")))), "NUMBER")
            ' Zts_othe_shny_kbn above accepts 1 to 3, with the same empty-string fallback.
            SetSingleElementValue(xElement, "ABB00110", 0, _t200snkb1.Zts_othe_shny_kngk, "MONEY")

            ' [黒] | [金額] |ABB00130|収入金額等の内訳書｜総合譲渡・一時譲渡（短期） |
            SetSingleElementValue(xElement, "ABB00130", 0, _t200snkb1.Sgjot_tnk_shny_kngk, "MONEY")

            ' [黒] | [金額] |ABB00180|収入金額等の内訳書｜総合譲渡・一時譲渡（長期） |
            SetSingleElementValue(xElement, "ABB00180", 0, _t200snkb1.Sgjot_chk_shny_kngk, "MONEY")

            ' [黒] | [金額] |ABB00230|収入金額等の内訳書｜一時 |
            SetSingleElementValue(xElement, "ABB00230", 0, _t200snkb1.Ichj_shny_kngk, "MONEY")

            ' [黒] | [単語] |ABB00290|収入金額等の内訳書｜事業（営業等）｜取引金額 |L9 3
            SetSingleElementValue(xElement, "ABB00290", 0, _t200snkb1.Jgyu_eigyutu_tkritkyurn, "WORD")

            ' [黒] | [金額] |ABB00300|所得金額等の内訳書｜事業（営業等）｜所得金額 |
            SetSingleElementValue(xElement, "ABB00300", 0, _t200snkb1.Eigy_shtk_kngk, "MONEY")

            ' [黒] | [単語] |ABB00310|収入金額等の内訳書｜農業｜取引金額 |L9 3
            SetSingleElementValue(xElement, "ABB00310", 0, _t200snkb1.Jgyu_nugyu_tkritkyurn, "WORD")

            ' [黒] | [金額] |ABB00320|所得金額等の内訳書｜農業｜所得金額 |
            SetSingleElementValue(xElement, "ABB00320", 0, _t200snkb1.Ngy_shtk_kngk, "MONEY")

            ' [黒] | [金額] |ABB00330|収入金額等の内訳書｜不動産｜取引金額 |
            SetSingleElementValue(xElement, "ABB00330", 0, If(_t202synkngksytkngk.Fdsn_shtk_kdn_kngk IsNot Nothing, "（不）", _t200snkb1.Hdusn_tkritkyurn), "WORD")

            ' [黒] | [金額] |ABB00340|所得金額等の内訳書｜不動産｜所得金額 |
            SetSingleElementValue(xElement, "ABB00340", 0, _t200snkb1.Fdsn_shtk_kngk, "MONEY")

            ' [黒] | [金額] |ABB00350|所得金額等の内訳書｜利子所得｜所得金額 |
            SetSingleElementValue(xElement, "ABB00350", 0, _t200snkb1.Rsh_shtk_kngk, "MONEY")

            ' [黒] | [金額] |ABB00360|所得金額等の内訳書｜配当所得に｜所得金額 |
            SetSingleElementValue(xElement, "ABB00360", 0, _t200snkb1.Hito_shtk_kngk, "MONEY")

            ' [黒] | [単語] |ABB00365|所得金額等の内訳書｜給与所得の収入金額 |L9 2
            '[黒] | [金額] |ABB00370|所得金額等の内訳書｜給与所得 |
            SetSingleElementValue(xElement, "ABB00365", 0, If(_t200snkb1.Kyy_shtk_kbn Is Nothing, "", BRAStringUtil.Trim(_t200snkb1.Kyy_shtk_kbn)), "NUMBER")
            ' Unlike the other codes, Kyy_shtk_kbn is not checked against a list. It is passed
            ' through BRAStringUtil.Trim and sent with the NUMBER tag, and Nothing becomes an
            ' empty string. The amount below does not depend on it.
            SetSingleElementValue(xElement, "ABB00370", 0, _t200snkb1.Kyy_shtk_kngk, "MONEY")

            ' [黒] | [金額] |ABB01060|所得金額等の内訳書｜雑所得（業務に｜所得金額（雑所得の金額） |
            SetSingleElementValue(xElement, "ABB01060", 0, _t200snkb1.Zts_nnkn_shtk_kngk, "MONEY")

            ' [黒] | [単語] |ABB01080|所得金額等の内訳書｜雑所得（業務）｜取引金額 |
            SetSingleElementValue(xElement, "ABB01080", 0, _t200snkb1.Zts_gyum_tkritkyurn, "WORD")

            ' [黒] | [金額] |ABB01090|所得金額等の内訳書｜雑所得（業務）｜所得金額（雑所得の金額） |L8 4
            SetSingleElementValue(xElement, "ABB01090", 0, _t200snkb1.Zts_gyum_shtk_kngk, "MONEY")

            ' [黒] | [単語] |ABB01110|所得金額等の内訳書｜雑所得（業務以外）｜取引金額 |L9 4
            SetSingleElementValue(xElement, "ABB01110", 0, _t200snkb1.Zts_othe_tkritkyurn, "WORD")

            ' [黒] | [金額] |ABB01120|所得金額等の内訳書｜雑所得（業務以外）｜所得金額（雑所得の金額） |L8 4
            SetSingleElementValue(xElement, "ABB01120", 0, _t200snkb1.Zts_othe_shtk_kngk, "MONEY")

            ' [黒] | [金額] |ABB00400|所得金額等の内訳書｜総合譲渡・一時譲渡（短期）｜所得金額 |
            SetSingleElementValue(xElement, "ABB00400", 0, _t200snkb1.Sgjot_ichj_shtk_kngk, "MONEY")

            ' [黒] | [金額] |ABB00410|所得金額等の内訳書｜総合譲渡・一時譲渡（長期）｜所得金額 |
            SetSingleElementValue(xElement, "ABB00410", 0, _t200snkb1.Gk_shtk_kngk, "MONEY")

            ' [黒] | [金額] |ABB00430|所得金額等の内訳書｜総合譲渡・一時譲渡（短期）｜譲渡所得の金額 |
            SetSingleElementValue(xElement, "ABB00430", 0, _t200snkb1.Ztsson_koj_kngk, "MONEY")

            ' [黒] | [金額] |ABB00440|所得金額等の内訳書｜収入金額等の内訳書（給与所得の内訳の金額 |L7 4
            SetSingleElementValue(xElement, "ABB00440", 0, _t200snkb1.Iryh_koj_kngk, "MONEY")

            ' [黒] | [番号] |ABB00435|所得金額等の内訳書｜収入金額等の内訳書（給与所得の内訳の所有している株式の数） |L3 4
            SetSingleElementValue(xElement, "ABB00435", 0, If(_t200snkb1.Iryh_koj_kngk_kbn Is Nothing, "", If(CInt(_t200snkb1.Iryh_koj_kngk_kbn) = 1, "1", "")), "NUMBER")

            ' [黒] | [金額] |ABB00490|所得金額等の内訳書｜所得税及び復興特別｜所得税及び復興特別所得税の源泉徴収税額 |L4 5
            SetSingleElementValue(xElement, "ABB00490", 0, _t200snkb1.Kfkn_koj_kngk, "MONEY")

            ' [黒] | [金額] |ABB00450|所得金額等の内訳書｜所得税及び復興特別｜借受金 |
            ' [黒] | [金額] |ABB00460|所得金額等の内訳書｜所得税及び復興特別｜仮受金消費税等の額 |
            ' [黒] | [金額] |ABB00470|所得金額等の内訳書｜所得税及び復興特別｜違算差額 |
            ' [黒] | [金額] |ABB00480|所得金額等の内訳書｜所得税及び復興特別｜過年度修正 |
            If _t207snkknr.Aoir_sn_flg = True Then
                ' The branch on _t207snkknr.Aoir_sn_flg writes the same thirteen elements in both
                ' arms, from the same _t200snkb1 fields and in the same order. Any edit to one arm
                ' has to be repeated in the other to keep them matching.
                SetSingleElementValue(xElement, "ABB00450", 0, _t200snkb1.Shkihkn_koj_kngk, "MONEY")
                SetSingleElementValue(xElement, "ABB00460", 0, _t200snkb1.Shkbkgy_kysi_koj_kngk, "MONEY")
                SetSingleElementValue(xElement, "ABB00470", 0, _t200snkb1.Semehkn_koj_kngk, "MONEY")
                ' The four amounts ABB00450 to ABB00480 are written without any accompanying code
                ' check.
                SetSingleElementValue(xElement, "ABB00480", 0, _t200snkb1.Jshnhkn_koj_kngk, "MONEY")

                ' [黒] | [番号] |ABB00495|所得金額等の内訳書｜所得税及び復興特別｜仮払 |
                ' [黒] | [金額] |ABB00500|所得金額等の内訳書｜所得税及び復興特別｜仮払 |
                SetSingleElementValue(xElement, "ABB00495", 0, If(_t200snkb1.Kaf_koj_kbn Is Nothing, "", If(CInt(_t200snkb1.Kaf_koj_kbn) = 1, "1", "")), "NUMBER")
                ' Kaf_koj_kbn above is kept only when it is 1; the amount is written regardless.
                SetSingleElementValue(xElement, "ABB00500", 0, _t200snkb1.Kaf_koj_kngk, "MONEY")

                ' [黒] | [金額] |ABB00510|所得金額等の内訳書｜所得税及び復興特別｜均等割の納税地の所在地が異なる場合の事業税及び特別法人事業税による控除額 |L7 5
                SetSingleElementValue(xElement, "ABB00510", 0, _t200snkb1.Knrogkse_shgish_koj_kngk, "MONEY")

                ' [黒] | [番号] |ABB00515|所得金額等の内訳書｜所得税及び復興特別｜退職所得（分離課税）に係る所得税の額の随 |L3 5
                ' [黒] | [金額] |ABB00520|所得金額等の内訳書｜所得税及び復興特別｜退職所得（分離課税）に係る所得税の額の随額 |
                SetSingleElementValue(xElement, "ABB00515", 0, If(_t200snkb1.Higush_tkbts_koj_kbn Is Nothing, "", If(CInt(_t200snkb1.Higush_tkbts_koj_kbn) = 1, "1", "")), "NUMBER")
                ' ABB00517 takes its code from the separate Higush_tkbts_koj_kbn2 and accepts 1 or
                ' 2, whereas ABB00515 above accepts only 1 from Higush_tkbts_koj_kbn.
                SetSingleElementValue(xElement, "ABB00517", 0, If(_t200snkb1.Higush_tkbts_koj_kbn2 Is Nothing, "", If(CInt(_t200snkb1.Higush_tkbts_koj_kbn2) = 1, "1", If(CInt(_t200snkb1.Higush_tkbts_koj_kbn2) = 2, "2", ""))), "NUMBER")
                SetSingleElementValue(xElement, "ABB00520", 0, _t200snkb1.Higush_higushtkbts_koj_kngk, "MONEY")

                ' [黒] | [番号] |ABB00535|所得金額等の内訳書｜所得税及び復興特別｜不動産所得に係る所得税の額の内訳の各種所得金額 |L3 6
                ' [黒] | [金額] |ABB00540|所得金額等の内訳書｜所得税及び復興特別｜不動産所得に係る所得税の額の内訳の各種所得金額 |
                SetSingleElementValue(xElement, "ABB00535", 0, If(_t200snkb1.Fyo_koj_kbn Is Nothing, "", If(CInt(_t200snkb1.Fyo_koj_kbn) = 1, "1", If(CInt(_t200snkb1.Fyo_koj_kbn) = 2, "2", ""))), "NUMBER")
                ' Fyo_koj_kbn above accepts 1 or 2; 3 or Nothing leaves the code empty.
                SetSingleElementValue(xElement, "ABB00540", 0, _t200snkb1.Fyo_koj_kngk, "MONEY")

                ' [黒] | [金額] |ABB00550|所得金額等の内訳書｜所得税及び復興特別｜納付すべき税額 |L6 6
                SetSingleElementValue(xElement, "ABB00550", 0, _t200snkb1.Kis_koj_kngk, "MONEY")

            Else
                ' This arm runs when Aoir_sn_flg is False and mirrors the True arm element for
                ' element.
                SetSingleElementValue(xElement, "ABB00450", 0, _t200snkb1.Shkihkn_koj_kngk, "MONEY")
                SetSingleElementValue(xElement, "ABB00460", 0, _t200snkb1.Shkbkgy_kysi_koj_kngk, "MONEY")
                SetSingleElementValue(xElement, "ABB00470", 0, _t200snkb1.Semehkn_koj_kngk, "MONEY")
                SetSingleElementValue(xElement, "ABB00480", 0, _t200snkb1.Jshnhkn_koj_kngk, "MONEY")

                ' [黒] | [番号] |ABB00495|所得金額等の内訳書｜所得税及び復興特別｜仮払 |
                ' [黒] | [金額] |ABB00500|所得金額等の内訳書｜所得税及び復興特別｜仮払 |
                SetSingleElementValue(xElement, "ABB00495", 0, If(_t200snkb1.Kaf_koj_kbn Is Nothing, "", If(CInt(_t200snkb1.Kaf_koj_kbn) = 1, "1", "")), "NUMBER")
                ' As in the other arm, Kaf_koj_kngk is sent whether or not its code above survived
                ' the check that keeps only 1.
                SetSingleElementValue(xElement, "ABB00500", 0, _t200snkb1.Kaf_koj_kngk, "MONEY")

                ' [黒] | [金額] |ABB00510|所得金額等の内訳書｜所得税及び復興特別｜均等割の納税地の所在地が異なる場合の事業税及び特別法人事業税による控除額 |L7 5
                SetSingleElementValue(xElement, "ABB00510", 0, _t200snkb1.Knrogkse_shgish_koj_kngk, "MONEY")

                ' [黒] | [番号] |ABB00515|所得金額等の内訳書｜所得税及び復興特別｜退職所得（分離課税）に係る所得税の額の随 |L3 5
                SetSingleElementValue(xElement, "ABB00515", 0, If(_t200snkb1.Higush_tkbts_koj_kbn Is Nothing, "", If(CInt(_t200snkb1.Higush_tkbts_koj_kbn) = 1, "1", "")), "NUMBER")

                ' [黒] | [番号] |ABB00517|所得金額等の内訳書｜所得税及び復興特別｜退職所得（分離課税）に係る所得税の額の随額 |L3 5
                ' [黒] | [金額] |ABB00520|所得金額等の内訳書｜所得税及び復興特別｜退職所得（分離課税）に係る所得税の額の随額 |
                SetSingleElementValue(xElement, "ABB00517", 0, If(_t200snkb1.Higush_tkbts_koj_kbn2 Is Nothing, "", If(CInt(_t200snkb1.Higush_tkbts_koj_kbn2) = 1, "1", If(CInt(_t200snkb1.Higush_tkbts_koj_kbn2) = 2, "2", ""))), "NUMBER")
                ' As in the True arm, 1 or 2 from Higush_tkbts_koj_kbn2 is kept, and anything else
                ' gives an empty string.
                SetSingleElementValue(xElement, "ABB00520", 0, _t200snkb1.Higush_higushtkbts_koj_kngk, "MONEY")

                ' [黒] | [番号] |ABB00535|所得金額等の内訳書｜所得税及び復興特別｜不動産所得に係る所得税の額の内訳の各種所得金額 |L3 6
                ' [黒] | [金額] |ABB00540|所得金額等の内訳書｜所得税及び復興特別｜不動産所得に係る所得税の額の内訳の各種所得金額 |
                SetSingleElementValue(xElement, "ABB00535", 0, If(_t200snkb1.Fyo_koj_kbn Is Nothing, "", If(CInt(_t200snkb1.Fyo_koj_kbn) = 1, "1", If(CInt(_t200snkb1.Fyo_koj_kbn) = 2, "2", ""))), "NUMBER")
                ' Fyo_koj_kbn is narrowed to 1 or 2 here exactly as in the True arm.
                SetSingleElementValue(xElement, "ABB00540", 0, _t200snkb1.Fyo_koj_kngk, "MONEY")

                ' [黒] | [金額] |ABB00550|所得金額等の内訳書｜所得税及び復興特別｜納付すべき税額 |L6 6
                SetSingleElementValue(xElement, "ABB00550", 0, _t200snkb1.Kis_koj_kngk, "MONEY")
            End If

            ' [黒] | [金額] |ABB00580|所得金額等の内訳書｜復興特別所得税額（所得税の額の3.063%） 
            SetSingleElementValue(xElement, "ABB00580", 0, _t200snkb1.Kz_shtk_kngk, "MONEY")

            ' [黒] | [金額] |ABB00590|所得金額等の内訳書｜同前年分から繰り越された外国税額控除不足額 
            '[黒] | [金額] |ABB00600|所得金額等の内訳書｜控除外国税額 
            '[黒] | [単語] |ABB00620|所得金額等の内訳書｜外国政府等に対して納付した税の名称 
            '[黒] | [番号] |ABB00630|所得金額等の内訳書｜調整国外所得金額を含む場合 
            '[黒] | [金額] |ABB00640|所得金額等の内訳書｜調整国外所得金額を含む場合｜所得金額等の内訳書 
            '[黒] | [番号] |ABB00647|所得金額等の内訳書｜外国税額控除の適用を受ける控除対象国外所得金額 
            '[黒] | [金額] |ABB00650|所得金額等の内訳書｜外国税額控除の適用を受ける控除対象国外所得金額 
            '[黒] | [金額] |ABB00660|所得金額等の内訳書｜外国税額控除の適用を受ける所得税及び復興特別所得 
            SetSingleElementValue(xElement, "ABB00590", 0, _t200snkb1.Kz_shtk_zegk_kngk, "MONEY")
            ' ABB00600 takes Hito_koj_kngk, a field separate from Hito_shny_kngk and
            ' Hito_shtk_kngk, which feed ABB00070 and ABB00360.
            SetSingleElementValue(xElement, "ABB00600", 0, _t200snkb1.Hito_koj_kngk, "MONEY")
            ' Tos_zegk_mei goes through BRAStringUtil.Trim before being sent as WORD text.
            SetSingleElementValue(xElement, "ABB00620", 0, BRAStringUtil.Trim(_t200snkb1.Tos_zegk_mei), "WORD")
            ' Tos_zegk_flg is compared with 1: only 1 gives "1", and any other value gives an
            ' empty string.
            SetSingleElementValue(xElement, "ABB00630", 0, If(_t200snkb1.Tos_zegk_flg = 1, "1", ""), "NUMBER")
            SetSingleElementValue(xElement, "ABB00640", 0, _t200snkb1.Tos_zegk_tkbts_koj_kngk, "MONEY")
            ' ABB00645 accepts only 7, 8 or 9 from Jutk_krir_tkbts_koj_kbn. Values 1 to 6 give an
            ' empty string, as Nothing does.
            SetSingleElementValue(xElement, "ABB00645", 0, If(_t200snkb1.Jutk_krir_tkbts_koj_kbn Is Nothing, "", If(CInt(_t200snkb1.Jutk_krir_tkbts_koj_kbn) = 7, "7", If(CInt(_t200snkb1.Jutk_krir_tkbts_koj_kbn) = 8, "8", If(CInt(_t200snkb1.Jutk_krir_tkbts_koj_kbn) = 9, "9", "")))), "NUMBER")
            ' ABB00647 draws on the second field Jutk_krir_tkbts_koj_kbn2 and keeps only 1.
            SetSingleElementValue(xElement, "ABB00647", 0, If(_t200snkb1.Jutk_krir_tkbts_koj_kbn2 Is Nothing, "", If(CInt(_t200snkb1.Jutk_krir_tkbts_koj_kbn2) = 1, "1", "")), "NUMBER")
            SetSingleElementValue(xElement, "ABB00650", 0, _t200snkb1.Jutk_krir_tkbts_koj_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00660", 0, _t200snkb1.Seto_kfkn_tkbts_koj_kngk, "MONEY")
            ' Here a missing or unmatched Jutk_tishn_tkbts_koj_kbn passes Nothing rather than an
            ' empty string. Values 1 to 4 are kept, so 5 gives Nothing. ABB01000 is written
            ' between ABB00660 and ABB00663, out of code order.
            SetSingleElementValue(xElement, "ABB01000", 0, If(_t200snkb1.Jutk_tishn_tkbts_koj_kbn Is Nothing, Nothing, If(CInt(_t200snkb1.Jutk_tishn_tkbts_koj_kbn) = 1, "1", If(CInt(_t200snkb1.Jutk_tishn_tkbts_koj_kbn) = 2, "2", If(CInt(_t200snkb1.Jutk_tishn_tkbts_koj_kbn) = 3, "3", If(CInt(_t200snkb1.Jutk_tishn_tkbts_koj_kbn) = 4, "4", Nothing))))), "NUMBER")
            SetSingleElementValue(xElement, "ABB00663", 0, _t200snkb1.Jutk_tishn_tkbts_koj_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00665", 0, _t200snkb1.Sshksytkzigk_tkritkyurn, "WORD")
            ' Gikk_zegk_koj_kbn accepts 1 to 3. Its amount goes out later as ABB01040, after
            ' ABB00680.
            SetSingleElementValue(xElement, "ABB00676", 0, If(_t200snkb1.Gikk_zegk_koj_kbn Is Nothing, "", If(CInt(_t200snkb1.Gikk_zegk_koj_kbn) = 1, "1", If(CInt(_t200snkb1.Gikk_zegk_koj_kbn) = 2, "2", If(CInt(_t200snkb1.Gikk_zegk_koj_kbn) = 3, "3", "")))), "NUMBER")
            SetSingleElementValue(xElement, "ABB00680", 0, _t200snkb1.Saigi_gnmn_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB01040", 0, _t200snkb1.Gikk_zegk_koj_kngk, "MONEY")
            ' This amount comes from _t201snkb2, the only value in the method read from that
            ' record.
            SetSingleElementValue(xElement, "ABB00710", 0, _t201snkb2.Gk_gnsn_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00730", 0, _t200snkb1.Yot_noz_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00775", 0, _t200snkb1.Gk_nnkn_igi_shtk_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00780", 0, _t200snkb1.Gk_higsh_shtk_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00790", 0, _t200snkb1.Gk_snjsh_kyy_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00800", 0, _t200snkb1.Aoir_tkbts_koj_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00810", 0, _t200snkb1.Gk_zts_ichj_gnsn_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00820", 0, _t200snkb1.Minof_gnsn_zegk_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00830", 0, _t200snkb1.Hnnn_sshhk_krks_snshts_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00840", 0, _t200snkb1.Hekn_kze_kngk, "MONEY")
            ' As with ABB01000, an empty or out-of-range Hend_rinj_shtk_kbn (anything but 1, 2 or
            ' 3) passes Nothing instead of an empty string.
            SetSingleElementValue(xElement, "ABB00860", 0, If(_t200snkb1.Hend_rinj_shtk_kbn Is Nothing, Nothing, If(CInt(_t200snkb1.Hend_rinj_shtk_kbn) = 1, "1", If(CInt(_t200snkb1.Hend_rinj_shtk_kbn) = 2, "2", If(CInt(_t200snkb1.Hend_rinj_shtk_kbn) = 3, "3", Nothing)))), "NUMBER")
            SetSingleElementValue(xElement, "ABB00870", 0, _t200snkb1.Hend_rinj_shtk_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00890", 0, _t200snkb1.Shnse_kgn_nof_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00900", 0, _t200snkb1.Enno_tdk_kngk, "MONEY")
            ' ABZ00000 depends on whether Q3_knp_kngk holds a value. When it is Nothing, the flag
            ' is "2". Otherwise Knyu_kkn_kuknuktr_kuzturk_dui_flg chooses "1" for True and "2" for
            ' False.
            SetSingleElementValue(xElement, "ABZ00000", 0, If(IsNothing(_t200snkb1.Q3_knp_kngk) = False, If(_t200snkb1.Knyu_kkn_kuknuktr_kuzturk_dui_flg, "1", "2"), "2"), "FLAG")
            ' ABZ40000 is "2" when Q3_knp_kngk is Nothing. With a value present, a non-empty
            ' Knyu_kkn_koza_no forces "2" whatever the flag says. Only when Knyu_kkn_koza_no is
            ' empty or Nothing does Knyu_kkn_kuknuktr_kuzturk_ryu_flg decide, with True giving
            ' "1". For example, an amount that is set, an account number of "" and a True flag
            ' give "1".
            SetSingleElementValue(xElement, "ABZ40000", 0, If(IsNothing(_t200snkb1.Q3_knp_kngk) = False, If(Not String.IsNullOrEmpty(_t200snkb1.Knyu_kkn_koza_no), "2", If(_t200snkb1.Knyu_kkn_kuknuktr_kuzturk_ryu_flg, "1", "2")), "2"), "FLAG")

        Catch
            ' Throw with no operand rethrows the caught exception and keeps its original stack
            ' trace.
            Throw
        Finally
            ' Runs on success and on error alike, so every METHOD_START entry is matched by a
            ' METHOD_END.
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

#End Region

End Module
End Namespace
