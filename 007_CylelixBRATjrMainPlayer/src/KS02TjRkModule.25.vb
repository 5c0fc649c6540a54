' Fills the element tree for four consumption-tax form pages by copying values from module-level
' records into named child elements through SetSingleElementValue. Each call passes an element
' name, a value and a type tag ("FLAG", "DATE" or "MONEY"). SetEleSHA020_2 is the only method that
' transforms data: it turns a free-text filing category into a one-digit code and two stored dates
' into era-style strings. The other three methods read per-rate rows by fixed integer keys and
' pass each amount through unchanged. Each method logs METHOD_START and METHOD_END under its own
' name and lets any exception reach the caller.
Imports System.Xml.Linq
Imports BRALogger = Cylelix.BRA.Common.Common.BRALogger
Imports Cylelix.BRA.Common.Common

Partial Public Module KS02TjRkModule

#Region "Parts of Playerの変数宣言"

#End Region

#Region "Parts of Playerのメソッド"

    ''' <summary>
    ''' PageIDがSHA020_2のデータの格納
    ''' </summary>
    ''' <param name="xElement"></param>
    ''' <remarks></remarks>
    Private Sub SetEleSHA020_2(ByRef xElement As XElement)

        ' The current method's name is read by reflection and used as the tag for both the start
        ' and end log entries, so the two entries pair up even if the method is renamed.
        Dim methodName = System.Reflection.MethodBase.GetCurrentMethod().Name
        ' The Catch only rethrows, so the caller receives the original exception unchanged. The
        ' Finally still writes METHOD_END, even when a field or lookup below throws.
        Try

            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            '------
            ' 設定関連
            '------
            '届出区分(スクリプト用)の設定
            Dim forScript_todokedeKbn As String = Nothing

            ' A missing category leaves the value as Nothing. Nothing matches no branch of the
            ' mapping below, so the flag element is written with Nothing.
            If _t347_shohizei_kani_shinkokusho_dai2hyo.Snkksh_mei Is Nothing Then
                forScript_todokedeKbn = Nothing
            Else
                '前後の空白を削除
                forScript_todokedeKbn = _t347_shohizei_kani_shinkokusho_dai2hyo.Snkksh_mei.Trim
                '70152 全角を半角に変換
                Dim haBraString As New BRA.BRABox.Util.BRAString(forScript_todokedeKbn)
                ' Normalises the text before it is compared: width conversion comes first, then
                ' half-width spaces are stripped. Any space that the conversion leaves in
                ' half-width form is removed in the next step. For example, "修正 確定" becomes "修正確定"
                ' and maps to "3". The comparison depends on the kanji coming through the
                ' conversion unchanged.
                haBraString.ConvertZenkakuToHankaku()
                ' BRAString does the conversion on its own copy, so the result has to be read back
                ' through ToString.
                forScript_todokedeKbn = haBraString.ToString
                '70152 空白を削除
                forScript_todokedeKbn = forScript_todokedeKbn.Replace(" ", "")
            End If

            ' Maps the normalised category to a code: 確定 gives "1", 中間 gives "2", 修正確定 gives "3"
            ' and 修正中間 gives "4". Matching is exact and case-sensitive after normalisation, so an
            ' extra character such as a trailing symbol fails to match.
            If forScript_todokedeKbn = "確定" Then
                forScript_todokedeKbn = "1"
            ElseIf forScript_todokedeKbn = "中間" Then
                forScript_todokedeKbn = "2"
            ElseIf forScript_todokedeKbn = "修正確定" Then
                forScript_todokedeKbn = "3"
            ElseIf forScript_todokedeKbn = "修正中間" Then
                forScript_todokedeKbn = "4"
            Else
                ' Any other text, including an empty string or the Nothing from above, clears the
                ' value. The element therefore receives Nothing rather than an unknown code.
                forScript_todokedeKbn = Nothing
            End If

            'FOR SCRIPT 処理に必要な要素を作る
            SetSingleElementValue(xElement, "ABM00120", 0, forScript_todokedeKbn, "FLAG")

            '処理したい事業年度(自)(スクリプト用)を作る
            Dim forScript_shoriShitaiJigyo_from As String

            ' The start date is read through .Value, which points to a nullable field. The Is
            ' Nothing check guards that read; a missing date is written as Nothing.
            If _t347_shohizei_kani_shinkokusho_dai2hyo.Chkn_snkk_str_date Is Nothing Then
                forScript_shoriShitaiJigyo_from = Nothing
            Else
                '和暦出力フォーマットに編集する
                Dim commonPLayer As New KS02CommonPLayer
                ' EditYMD is told that its input is in yyyyMMdd layout and is asked for gjjMMdd
                ' output. The CStr form of the stored value must therefore be eight digits in
                ' year-month-day order for the conversion to work.
                forScript_shoriShitaiJigyo_from = commonPLayer.EditYMD("yyyyMMdd", CStr(_t347_shohizei_kani_shinkokusho_dai2hyo.Chkn_snkk_str_date.Value), "gjjMMdd")
            End If

            ' The element name is held in a local only to pass it to the call below. Any other
            ' element name would work in the same way.
            Dim phyNam_from As String = "ABM00140"
            ' The date string goes in with the "DATE" type tag, so SetSingleElementValue receives
            ' an already era-formatted string, not the raw stored value.
            SetSingleElementValue(xElement, phyNam_from, 0, forScript_shoriShitaiJigyo_from, "DATE")

            '処理したい事業年度(至)(スクリプト用)を作る
            Dim forScript_shoriShitaiJigyo_to As String

            ' This mirrors the start-date handling for the end of the period: the same Nothing
            ' guard and the same EditYMD formats.
            If _t347_shohizei_kani_shinkokusho_dai2hyo.Chkn_snkk_end_date Is Nothing Then
                forScript_shoriShitaiJigyo_to = Nothing
            Else
                '和暦出力フォーマットに編集する
                Dim commonPLayer As New KS02CommonPLayer
                ' A new KS02CommonPLayer is created for this conversion as well. The two date
                ' branches share no helper instance.
                forScript_shoriShitaiJigyo_to = commonPLayer.EditYMD("yyyyMMdd", CStr(_t347_shohizei_kani_shinkokusho_dai2hyo.Chkn_snkk_end_date.Value), "gjjMMdd")
            End If

            Dim phyNam_to As String = "ABM00150"
            ' The end date goes to ABM00150 with the "DATE" tag, next to the start date in
            ' ABM00140.
            SetSingleElementValue(xElement, phyNam_to, 0, forScript_shoriShitaiJigyo_to, "DATE")

            '控除不足還付税額
            SetSingleElementValue(xElement, "ABO00000", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Kzhyj_kngk, "MONEY")

            '内訳・課税標準額に対する消費税額
            SetSingleElementValue(xElement, "ABP00010", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchiwake_kazei_shisan_joto_gaku_3pc, "MONEY")
            ' From here on, each amount field of the record goes straight to its element with the
            ' "MONEY" tag. Any formatting or Nothing handling is left to SetSingleElementValue.
            ' Every call in this file passes 0 as the third argument.
            SetSingleElementValue(xElement, "ABP00020", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchiwake_kazei_shisan_joto_gaku_4pc, "MONEY")
            ' The rate suffixes in the field names run 3pc, 4pc, 6p3pc, 6p24pc, 7p8pc, and the
            ' element names ABP00010 to ABP00050 climb in the same order. A new rate field needs
            ' both a new element name and a new call.
            SetSingleElementValue(xElement, "ABP00030", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchiwake_kazei_shisan_joto_gaku_6p3pc, "MONEY")
            SetSingleElementValue(xElement, "ABP00040", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchiwake_kazei_shisan_joto_gaku_6p24pc, "MONEY")
            SetSingleElementValue(xElement, "ABP00050", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchiwake_kazei_shisan_joto_gaku_7p8pc, "MONEY")

            '内訳・控除対象仕入税額
            SetSingleElementValue(xElement, "ABS00010", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchwk_shohz_3pc_kngk, "MONEY")
            ' This block follows the same rate order as the ABP block: element names ABS00010 to
            ' ABS00050 match the five rate suffixes.
            SetSingleElementValue(xElement, "ABS00020", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchwk_shohz_4pc_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABS00030", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchiwake_shohi_zei_gaku_6p3pc, "MONEY")
            SetSingleElementValue(xElement, "ABS00040", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchiwake_shohi_zei_gaku_6p24pc, "MONEY")
            SetSingleElementValue(xElement, "ABS00050", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchiwake_shohi_zei_gaku_7p8pc, "MONEY")

            '内訳・返還等対価に係る税額
            SetSingleElementValue(xElement, "ABU00010", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchiwake_knpt_tik_kngk_uriage_henkan_zei_gaku, "MONEY")

            '内訳・地方消費税の課税標準となる消費税額 ABV00020 ABV00030 ABV00040
            SetSingleElementValue(xElement, "ABV00020", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchiwake_chiho_kazeihyojun_zei_gaku_4pc, "MONEY")
            ' The local-tax base has only three elements. The 6p24pc and 7p8pc amounts share a
            ' single combined field, ABV00040, instead of having one element each.
            SetSingleElementValue(xElement, "ABV00030", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchiwake_chiho_kazeihyojun_zei_gaku_6p3pc, "MONEY")
            SetSingleElementValue(xElement, "ABV00040", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchiwake_chiho_kazeihyojun_zei_gaku_6p24pc_7p8pc, "MONEY")


        Catch
            ' Rethrowing with a bare Throw keeps the original stack trace.
            Throw
        Finally
            ' Runs on success and on failure alike, so each METHOD_START in the log has a matching
            ' METHOD_END.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try


    End Sub

    ''' <summary>
    ''' PageIDがSHB013のデータの格納
    ''' </summary>
    ''' <param name="xElement"></param>
    ''' <remarks></remarks>
    Private Sub SetEleSHB013(ByRef xElement As XElement)

        ' The same logging and rethrow frame as SetEleSHA020_2. Here every value comes from the
        ' per-rate dictionary, looked up with fixed keys.
        Dim methodName = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            ' The existing labels for CQB pair key 99 with the total, key 18 with the 8% share and
            ' key 10 with the 6.24% share. Each block below reads the same field from these keys
            ' in that order.
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            '項目(課税売上額の計算1)
            '課税売上額(総額)：
            SetSingleElementValue(xElement, "CQB00010", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Kazeihyojun_gaku, "MONEY")

            '課税売上額(8%分)：
            SetSingleElementValue(xElement, "CQB00020", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(18).Kazeihyojun_gaku, "MONEY")

            '課税売上額(6.24%適用分)：
            SetSingleElementValue(xElement, "CQB00030", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(10).Kazeihyojun_gaku, "MONEY")

            '課税売上に係る消費税額類の計算1
            '税率の内訳(課税売上高(税抜き))：
            SetSingleElementValue(xElement, "CQC00020", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, "MONEY")
            ' Element names step by 10 in key order 99, 18, 10. For example, CQC00020, CQC00030
            ' and CQC00040 take the same field from keys 99, 18 and 10.
            SetSingleElementValue(xElement, "CQC00030", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(18).Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, "MONEY")
            SetSingleElementValue(xElement, "CQC00040", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(10).Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, "MONEY")

            '消費税額：
            SetSingleElementValue(xElement, "CQD00010", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Shohi_zei_gaku, "MONEY")
            ' The tax amount is written for all three keys. A key that is missing from the
            ' dictionary makes the lookup throw, and no later element in this method is written.
            SetSingleElementValue(xElement, "CQD00020", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(18).Shohi_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "CQD00030", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(10).Shohi_zei_gaku, "MONEY")

            '項目(控除税額の計算1)
            'この課税期間中の売上げに係る対価の返還等をした金額に係る消費税額：
            SetSingleElementValue(xElement, "CQE00010", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Kojokadai_chosei_zei_gaku, "MONEY")
            ' The adjustment amount follows the same three-key pattern, in elements CQE00010 to
            ' CQE00030.
            SetSingleElementValue(xElement, "CQE00020", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(18).Kojokadai_chosei_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "CQE00030", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(10).Kojokadai_chosei_zei_gaku, "MONEY")

            '控除不足還付税額の計算
            '課税売上に係る消費税額類の計算2
            '税率の内訳(控除対象仕入税額)：
            SetSingleElementValue(xElement, "CQF00020", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")
            ' Deductible purchase tax for the three keys goes into CQF00020 to CQF00040. The CQF
            ' names then jump to 00070 for the next field, so they are not a continuous run.
            SetSingleElementValue(xElement, "CQF00030", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(18).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "CQF00040", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(10).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")

            'この課税期間中の売上に係る対価の返還等をした金額に係る消費税額
            SetSingleElementValue(xElement, "CQF00070", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Kojozeigaku_henkan_taika_zei_gaku, "MONEY")
            ' The return-of-consideration tax goes into CQF00070 to CQF00090, in the same 99, 18,
            ' 10 order.
            SetSingleElementValue(xElement, "CQF00080", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(18).Kojozeigaku_henkan_taika_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "CQF00090", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(10).Kojozeigaku_henkan_taika_zei_gaku, "MONEY")

            '内訳(返還等対価に係る税額)：
            SetSingleElementValue(xElement, "CQF00130", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku, "MONEY")
            ' The breakdown version of the return tax comes from a separate field and goes into
            ' CQF00130 to CQF00150.
            SetSingleElementValue(xElement, "CQF00140", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(18).Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "CQF00150", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(10).Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku, "MONEY")

            '税額(貸倒れに係る消費税額)
            SetSingleElementValue(xElement, "CQF00220", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Kojozeigaku_kashidaore_zei_gaku, "MONEY")
            ' Bad-debt tax uses CQF00220 to CQF00240. After this, the subtotal, refund and net-tax
            ' lines below read key 99 only.
            SetSingleElementValue(xElement, "CQF00230", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(18).Kojozeigaku_kashidaore_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "CQF00240", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(10).Kojozeigaku_kashidaore_zei_gaku, "MONEY")

            '税額(控除税額小計)
            SetSingleElementValue(xElement, "CQF00270", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Kojozeigaku_kojo_zei_gaku_shokei, "MONEY")

            '(控除不足還付税額)
            SetSingleElementValue(xElement, "CQG00010", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Kojofusoku_kampu_zei_gaku, "MONEY")

            '項目(消費税額の計算)
            '(差引税額)
            SetSingleElementValue(xElement, "CQH00010", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Sashihiki_zei_gaku, "MONEY")

            '項目(地方消費税額の計算)
            '選択なしスクリプトを用いない項目
            '(⑱の「地方消費税の課税標準となる消費税額」欄)::控除不足還付税額(内外)に対する地方消費税額
            SetSingleElementValue(xElement, "CQJ00020", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku, "MONEY")
            ' The local-tax lines read keys 99 and 10 only; key 18 is skipped. Each of these lines
            ' therefore has two elements, for example CQJ00020 and CQJ00030, not three.
            SetSingleElementValue(xElement, "CQJ00030", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(10).Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku, "MONEY")

            '「地方消費税の課税標準となる消費税額」：差引税額(外)に対する地方消費税額
            SetSingleElementValue(xElement, "CQJ00060", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Chiho_kazeihyojun_sashihiki_zei_gaku, "MONEY")
            ' The same two-key pattern applies to the net-tax basis, CQJ00060 and CQJ00070. The
            ' total for that basis, CQK00010, reads key 99 alone.
            SetSingleElementValue(xElement, "CQJ00070", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(10).Chiho_kazeihyojun_sashihiki_zei_gaku, "MONEY")

            '(「地方消費税の課税標準となる消費税額」：差引税額(合計)に対する地方消費税額)
            SetSingleElementValue(xElement, "CQK00010", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Gokei_sashihiki_chiho_kazeihyojun_zei_gaku, "MONEY")

            '項目(譲渡割額の計算1)
            '(合計差引税額(「地方消費税の課税標準となる消費税額」))
            '(78%の適用)(控除不足還付税額(内外)に対する譲渡割額)
            SetSingleElementValue(xElement, "CQL00020", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Jotowari_gaku_kampu_gaku, "MONEY")
            ' The transfer-portion refund reads keys 99 and 10, into CQL00020 and CQL00030.
            SetSingleElementValue(xElement, "CQL00030", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(10).Jotowari_gaku_kampu_gaku, "MONEY")

            '(78%の適用)(中間納付譲渡割額)
            SetSingleElementValue(xElement, "CQL00060", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Jotowari_gaku_nouzei_gaku, "MONEY")
            ' The interim transfer-portion amount follows the same two-key pattern, into CQL00060
            ' and CQL00070.
            SetSingleElementValue(xElement, "CQL00070", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(10).Jotowari_gaku_nouzei_gaku, "MONEY")

        Catch
            ' The rethrow passes lookup and conversion failures to the caller unchanged.
            Throw
        Finally
            ' Ensures the end log entry is written even when the method fails.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' PageIDがSHB015のデータの格納
    ''' </summary>
    ''' <param name="xElement"></param>
    ''' <remarks></remarks>
    Private Sub SetEleSHB015(ByRef xElement As XElement)

        ' The same frame again, reading a different per-rate dictionary whose keys are 3, 5, 8
        ' and, once, 0.
        Dim methodName = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            ' The blocks below mostly read keys 3, 5 and 8 in that order, and the element suffixes
            ' rise with them.
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            '課税標準
            '課税標準額：
            SetSingleElementValue(xElement, "BAB00010", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(3).Kazeihyojun_gaku, "MONEY")
            ' The tax base is written for keys 3, 5 and 8, into BAB00010 to BAB00030.
            SetSingleElementValue(xElement, "BAB00020", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(5).Kazeihyojun_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAB00030", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(8).Kazeihyojun_gaku, "MONEY")


            '内訳
            '税額(課税標準額に対する消費税額)
            SetSingleElementValue(xElement, "BAM00020", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(3).Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, "MONEY")
            ' The tax on the base goes into BAM00020 to BAM00040, using the same three keys.
            SetSingleElementValue(xElement, "BAM00030", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(5).Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAM00040", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(8).Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, "MONEY")

            '項目(消費税額の計算1)
            '消費税額：
            SetSingleElementValue(xElement, "BAC00010", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(3).Shohi_zei_gaku, "MONEY")
            ' The tax amount goes into BAC00010 to BAC00030 for keys 3, 5 and 8.
            SetSingleElementValue(xElement, "BAC00020", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(5).Shohi_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAC00030", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(8).Shohi_zei_gaku, "MONEY")

            '控除不足還付税額の計算
            '項目(控除税額の計算)
            '控除不足還付税額の計算
            '(控除不足還付税額)
            SetSingleElementValue(xElement, "BAD00010", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(3).Kojokadai_chosei_zei_gaku, "MONEY")
            ' The adjustment amount goes into BAD00010 to BAD00030, in the same key order.
            SetSingleElementValue(xElement, "BAD00020", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(5).Kojokadai_chosei_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAD00030", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(8).Kojokadai_chosei_zei_gaku, "MONEY")


            '控除不足還付税額の計算
            '項目(控除税額の計算1)
            '控除不足還付税額の計算の表
            '税額(控除対象仕入税額)
            SetSingleElementValue(xElement, "BAE00020", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(3).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")
            ' Deductible purchase tax goes into BAE00020 to BAE00040. Later BAE blocks jump to
            ' 00070, 00230 and 00120, so the name ranges are not contiguous.
            SetSingleElementValue(xElement, "BAE00030", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(5).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAE00040", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(8).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")

            '(返還等対価に係る税額)：
            SetSingleElementValue(xElement, "BAE00070", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(3).Kojozeigaku_henkan_taika_zei_gaku, "MONEY")
            ' The return tax goes into BAE00070 to BAE00090 for keys 3, 5 and 8.
            SetSingleElementValue(xElement, "BAE00080", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(5).Kojozeigaku_henkan_taika_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAE00090", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(8).Kojozeigaku_henkan_taika_zei_gaku, "MONEY")

            '項目(控除税額の計算1)
            '内訳
            '税額(返還等対価に係る税額)：
            SetSingleElementValue(xElement, "BAE00230", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(3).Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku, "MONEY")
            ' The breakdown return tax goes into BAE00230 to BAE00250. It is written before the
            ' bad-debt block, even though its names are higher.
            SetSingleElementValue(xElement, "BAE00240", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(5).Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAE00250", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(8).Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku, "MONEY")

            '項目(控除不足還付税額の計算)
            '控除税額の計算1
            '(貸倒に係る税額)
            SetSingleElementValue(xElement, "BAE00120", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(3).Kojozeigaku_kashidaore_zei_gaku, "MONEY")
            ' Bad-debt tax goes into BAE00120 to BAE00140 and is the last block that reads key 3.
            SetSingleElementValue(xElement, "BAE00130", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(5).Kojozeigaku_kashidaore_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAE00140", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(8).Kojozeigaku_kashidaore_zei_gaku, "MONEY")


            '地方消費税額の計算
            '項目(地方消費税額の計算1)
            '選択なしスクリプトで項目を作成
            '項目(消費税額の計算1)の注書部分
            '(地方消費税の課税標準となる消費税額)
            '(控除不足還付税額(内外)に対する地方消費税額)
            SetSingleElementValue(xElement, "BAI00020", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(5).Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku, "MONEY")
            ' From here the local-tax lines read keys 5 and 8 only. BAI00020 and BAI00030 take the
            ' refund basis; key 3 has no element.
            SetSingleElementValue(xElement, "BAI00030", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(8).Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku, "MONEY")

            '(差引税額(外)に対する地方消費税額)
            SetSingleElementValue(xElement, "BAI00060", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(5).Chiho_kazeihyojun_sashihiki_zei_gaku, "MONEY")
            ' The net-tax basis follows the same two-key pattern, into BAI00060 and BAI00070.
            SetSingleElementValue(xElement, "BAI00070", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(8).Chiho_kazeihyojun_sashihiki_zei_gaku, "MONEY")

            '項目(「地方消費税の課税標準となる消費税額」：差引税額(合計)に対する地方消費税額)
            '項目(消費税額の計算1)の表
            SetSingleElementValue(xElement, "BAN00000", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(5).Gokei_sashihiki_chiho_kazeihyojun_zei_gaku, "MONEY")
            ' The combined-basis total goes into separate elements for key 5 (BAN) and key 8
            ' (BAO).
            SetSingleElementValue(xElement, "BAO00000", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(8).Gokei_sashihiki_chiho_kazeihyojun_zei_gaku, "MONEY")
            ' Key 0 is read only here, for the BAJ00000 total. It must therefore be present in the
            ' dictionary as well, or this call throws.
            SetSingleElementValue(xElement, "BAJ00000", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(0).Gokei_sashihiki_chiho_kazeihyojun_zei_gaku, "MONEY")


            '項目(譲渡割額の計算1)
            '(合計差引税額(「地方消費税の課税標準となる消費税額」))
            '(78%の適用)(控除不足還付税額(内外)に対する譲渡割額)
            SetSingleElementValue(xElement, "BAK00020", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(5).Jotowari_gaku_kampu_gaku, "MONEY")
            ' The transfer-portion refund reads keys 5 and 8, into BAK00020 and BAK00030.
            SetSingleElementValue(xElement, "BAK00030", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(8).Jotowari_gaku_kampu_gaku, "MONEY")

            '(78%の適用)(中間納付譲渡割額)
            SetSingleElementValue(xElement, "BAK00060", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(5).Jotowari_gaku_nouzei_gaku, "MONEY")
            ' The interim transfer-portion amount goes into BAK00060 and BAK00070, again for keys
            ' 5 and 8 only.
            SetSingleElementValue(xElement, "BAK00070", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(8).Jotowari_gaku_nouzei_gaku, "MONEY")

        Catch
            ' A bare Throw passes the exception on without wrapping it.
            Throw
        Finally
            ' The end log entry is written whether or not the method succeeded.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' PageIDがSHB017のデータの格納
    ''' </summary>
    ''' <param name="xElement"></param>
    ''' <remarks></remarks>
    Private Sub SetEleSHB017(ByRef xElement As XElement)

        ' The same frame as the other methods. This page reads keys 18 and 10 only, from a third
        ' per-rate dictionary.
        Dim methodName = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            '項目(課税標準額の計算1)
            '課税標準額：
            SetSingleElementValue(xElement, "DSB00010", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(18).Kazeihyojun_gaku, "MONEY")
            ' Each block below writes key 18 to the lower element name and key 10 to the next one.
            SetSingleElementValue(xElement, "DSB00020", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(10).Kazeihyojun_gaku, "MONEY")

            '(課税標準額に対する消費税額)
            SetSingleElementValue(xElement, "DSC00020", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(18).Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, "MONEY")
            ' The tax on the base goes into DSC00020 and DSC00030.
            SetSingleElementValue(xElement, "DSC00030", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(10).Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, "MONEY")

            '項目(消費税額の計算1)
            '消費税額：
            SetSingleElementValue(xElement, "DSD00010", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(18).Shohi_zei_gaku, "MONEY")
            ' The tax amount goes into DSD00010 and DSD00020.
            SetSingleElementValue(xElement, "DSD00020", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(10).Shohi_zei_gaku, "MONEY")

            '項目(控除税額の計算1)
            'この課税期間中の課税仕入れ等に係る控除対象仕入税額：
            SetSingleElementValue(xElement, "DSE00010", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(18).Kojokadai_chosei_zei_gaku, "MONEY")
            ' The adjustment amount goes into DSE00010 and DSE00020.
            SetSingleElementValue(xElement, "DSE00020", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(10).Kojokadai_chosei_zei_gaku, "MONEY")

            '項目(控除不足還付税額の計算の表)
            '税額(控除対象仕入税額)
            SetSingleElementValue(xElement, "DSF00020", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(18).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")
            ' Deductible purchase tax goes into DSF00020 and DSF00030.
            SetSingleElementValue(xElement, "DSF00030", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(10).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")

            '(返還等対価に係る税額)
            SetSingleElementValue(xElement, "DSF00060", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(18).Kojozeigaku_henkan_taika_zei_gaku, "MONEY")
            ' The return tax goes into DSF00060 and DSF00070.
            SetSingleElementValue(xElement, "DSF00070", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(10).Kojozeigaku_henkan_taika_zei_gaku, "MONEY")

            '(返還等対価に係る税額(注))
            SetSingleElementValue(xElement, "DSF00110", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(18).Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku, "MONEY")
            ' The breakdown return tax goes into DSF00110 and DSF00120.
            SetSingleElementValue(xElement, "DSF00120", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(10).Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku, "MONEY")

            '(貸倒れに係る税額)：
            SetSingleElementValue(xElement, "DSF00180", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(18).Kojozeigaku_kashidaore_zei_gaku, "MONEY")
            ' After these bad-debt lines, the two transfer-portion values (DSJ00010 and DSJ00020)
            ' are read from a separate single record, not from per-rate rows. That record must be
            ' loaded too.
            SetSingleElementValue(xElement, "DSF00190", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(10).Kojozeigaku_kashidaore_zei_gaku, "MONEY")

            '項目(譲渡割額の計算1の表)
            SetSingleElementValue(xElement, "DSJ00010", 0, _t374_shohizei_ippan_fuhyo1_3.Jotowari_gaku_kampu_gaku, "MONEY")

            '(中間納付譲渡割額)
            SetSingleElementValue(xElement, "DSJ00020", 0, _t374_shohizei_ippan_fuhyo1_3.Jotowari_gaku_nouzei_gaku, "MONEY")

        Catch
            ' The rethrow keeps the caller's view of the failure intact.
            Throw
        Finally
            ' Closes the log pair opened at the start of this method.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

#End Region

End Module
