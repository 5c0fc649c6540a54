' Copies values from module-level consumption-tax records into the caller's XML element, one
' method per input section, through SetSingleElementValue with an element code, index 0 and a kind
' tag of FLAG, DATE or MONEY. SetEleSHA020_2 reads one record and turns a free-text name into a
' one-character flag and two stored dates into a reformatted text before writing them.
' SetEleSHB013, SetEleSHB015 and SetEleSHB017 each read a collection keyed by numbers and copy the
' same kinds of amount fields for several keys into separate element codes. None of them reads
' anything another writes, so the shown code needs no order among them, but the module fields they
' read must already be loaded. Each method writes a start log entry, rethrows any failure
' unchanged and writes the end log entry in Finally.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.TjrMain.Player
Imports Cylelix.BRA.BRABox.Util

Namespace Player
Partial Public Module KS02TjRkModule

    '----------------------------------------------------------------------
    ' ログクラス
    '----------------------------------------------------------------------

    '----------------------------------------------------------------------
    '内部使用テーブル
    '----------------------------------------------------------------------

    ''' <summary>
    ''' 入力I1_消費税額（請求書等の保存のある課税期間用)
    ''' </summary>
    ''' <param name="xElement"></param>
    ''' <remarks></remarks>
    Private Sub SetEleSHA020_2(ByRef xElement As XElement)
        ' The method name is taken with NameOf, so the start and end log entries stay correct if
        ' the method is renamed.
        Const NAME_OF_THIS_METHOD As String = NameOf(SetEleSHA020_2)

        '----------------------------------------------------------------------
        ' 事前準備
        '----------------------------------------------------------------------
        Dim commonPLayer As KS02CommonPLayer

        ' Everything from the first write to the last sits in one Try, so a failure partway leaves
        ' the earlier elements already set on xElement while the later ones stay unwritten.
        Try
            ' Paired with the end entry in Finally, so every start entry gets a matching end
            ' entry, even when a lookup or write throws.
            _logger.WriteInfoLog(NAME_OF_THIS_METHOD, "METHOD_START", Nothing, Nothing)

            Dim flag As String

            Dim str As String
            Dim braStr As BRAString
            ' A missing name leaves str as Nothing; the comparisons below then treat it as an
            ' empty string under VB string equality, so none matches and the flag ends up Nothing.
            If _t347_shohizei_kani_shinkokusho_dai2hyo.Snkksh_mei Is Nothing Then
                str = Nothing
            Else
                ' The name is normalised in three steps before comparing: trim the ends, convert
                ' full-width characters through BRAString, then drop half-width spaces; the
                ' Replace runs after the conversion, so any space the conversion turns half-width
                ' is also dropped.
                str = _t347_shohizei_kani_shinkokusho_dai2hyo.Snkksh_mei.Trim()
                braStr = New BRAString(str)
                braStr.ConvertZenkakuToHankaku()
                str = braStr.ToString()
                ' Example: "  修正 確定 " trims to "修正 確定", loses the inner space here and becomes
                ' "修正確定", which matches the third branch and yields flag "3".
                str = str.Replace(" ", "")
            End If
            ' Matching is exact on the normalised text, so "確定" gives "1", "中間" "2", "修正確定" "3"
            ' and "修正中間" "4"; any other text, including an empty string left by a blank name,
            ' falls to the Else branch.
            If (str = "確定") Then

                flag = "1"

            ElseIf (str = "中間") Then

                flag = "2"

            ElseIf (str = "修正確定") Then

                flag = "3"

            ElseIf (str = "修正中間") Then

                flag = "4"

            Else

                ' An unmatched or missing name is not an error here; Nothing is passed on to
                ' SetSingleElementValue, which decides how an empty flag is written.
                flag = Nothing

            End If

            ' The flag is written with the FLAG kind tag, unlike the DATE and MONEY values that
            ' follow.
            SetSingleElementValue(xElement, "ABM00120", 0, flag, "FLAG")

            Dim chkn_snkk_str_date As String
            Dim chkn_snkk_end_date As String
            ' Both dates follow the same rule: a missing value is written as Nothing, otherwise
            ' its CStr text is reformatted from the yyyyMMdd pattern to the gjjMMdd pattern by
            ' EditYMD.
            If _t347_shohizei_kani_shinkokusho_dai2hyo.Chkn_snkk_str_date Is Nothing Then
                chkn_snkk_str_date = Nothing
            Else
                ' A fresh KS02CommonPLayer is made only when the date is present; the variable is
                ' declared before the Try and is left unassigned when both dates are missing.
                commonPLayer = New KS02CommonPLayer()
                ' The CStr text must fit the yyyyMMdd input pattern, an eight-digit year, month
                ' and day with no separators, for EditYMD to read it.
                chkn_snkk_str_date = commonPLayer.EditYMD("yyyyMMdd", CStr(_t347_shohizei_kani_shinkokusho_dai2hyo.Chkn_snkk_str_date), "gjjMMdd")
            End If
            ' The start date is written under ABM00140 and the end date under ABM00150, both with
            ' the DATE kind tag.
            SetSingleElementValue(xElement, "ABM00140", 0, chkn_snkk_str_date, "DATE")

            ' Same handling as the start date above, with its own check for a missing value.
            If _t347_shohizei_kani_shinkokusho_dai2hyo.Chkn_snkk_end_date Is Nothing Then
                chkn_snkk_end_date = Nothing
            Else
                commonPLayer = New KS02CommonPLayer()
                chkn_snkk_end_date = commonPLayer.EditYMD("yyyyMMdd", CStr(_t347_shohizei_kani_shinkokusho_dai2hyo.Chkn_snkk_end_date), "gjjMMdd")
            End If
            SetSingleElementValue(xElement, "ABM00150", 0, chkn_snkk_end_date, "DATE")

            ' From here on, amounts are passed straight from the record with no conversion or null
            ' check; each goes out with the MONEY kind tag.
            SetSingleElementValue(xElement, "ABO00000", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Kzhyj_kngk, "MONEY")

            ' ABP00010 to ABP00050 take the five amount fields whose names end in 3pc, 4pc, 6p3pc,
            ' 6p24pc and 7p8pc, in that order.
            SetSingleElementValue(xElement, "ABP00010", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchiwake_kazei_shisan_joto_gaku_3pc, "MONEY")
            SetSingleElementValue(xElement, "ABP00020", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchiwake_kazei_shisan_joto_gaku_4pc, "MONEY")
            SetSingleElementValue(xElement, "ABP00030", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchiwake_kazei_shisan_joto_gaku_6p3pc, "MONEY")
            SetSingleElementValue(xElement, "ABP00040", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchiwake_kazei_shisan_joto_gaku_6p24pc, "MONEY")
            SetSingleElementValue(xElement, "ABP00050", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchiwake_kazei_shisan_joto_gaku_7p8pc, "MONEY")

            ' ABS00010 to ABS00050 repeat the same five suffixes in the same order as the ABP
            ' group, but from the tax amount fields.
            SetSingleElementValue(xElement, "ABS00010", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchwk_shohz_3pc_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABS00020", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchwk_shohz_4pc_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABS00030", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchiwake_shohi_zei_gaku_6p3pc, "MONEY")
            SetSingleElementValue(xElement, "ABS00040", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchiwake_shohi_zei_gaku_6p24pc, "MONEY")
            SetSingleElementValue(xElement, "ABS00050", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchiwake_shohi_zei_gaku_7p8pc, "MONEY")

            ' A single value is written here: the sales return tax amount from the breakdown.
            SetSingleElementValue(xElement, "ABU00010", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchiwake_knpt_tik_kngk_uriage_henkan_zei_gaku, "MONEY")

            ' Only three codes are written in this group; the last one, ABV00040, takes the field
            ' that combines the 6p24pc and 7p8pc suffixes.
            SetSingleElementValue(xElement, "ABV00020", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchiwake_chiho_kazeihyojun_zei_gaku_4pc, "MONEY")
            SetSingleElementValue(xElement, "ABV00030", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchiwake_chiho_kazeihyojun_zei_gaku_6p3pc, "MONEY")
            SetSingleElementValue(xElement, "ABV00040", 0, _t347_shohizei_kani_shinkokusho_dai2hyo.Uchiwake_chiho_kazeihyojun_zei_gaku_6p24pc_7p8pc, "MONEY")

        Catch
            ' A bare Throw keeps the original exception and stack trace; Finally still writes the
            ' end log before the exception leaves the method.
            Throw
        Finally
            ' Runs on both normal exit and exception, so the end entry is logged even when the
            ' method fails.
            _logger.WriteInfoLog(NAME_OF_THIS_METHOD, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' 入力J3_分別して仮受・仮払消費税額等及び課税標準額に対する消費税額を計算する場合で、「控除税額の計算方法等」が「イ」につき第2表画面の消費税額等を入力する
    ''' </summary>
    ''' <param name="xElement"></param>
    ''' <remarks></remarks>
    Private Sub SetEleSHB013(ByRef xElement As XElement)

        ' Reads a collection keyed by 99, 18 and 10; a row for each key must be loaded before this
        ' runs, and a failing lookup stops the method and is rethrown after the end log.
        Const NAME_OF_THIS_METHOD As String = NameOf(SetEleSHB013)
        Try
            _logger.WriteInfoLog(NAME_OF_THIS_METHOD, "METHOD_START", Nothing, Nothing)

            ' Most groups below follow one pattern: the same field is read for keys 99, 18 and 10
            ' in turn and written to consecutive codes in the group, such as CQB00010, CQB00020
            ' and CQB00030.
            SetSingleElementValue(xElement, "CQB00010", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Kazeihyojun_gaku, "MONEY")

            SetSingleElementValue(xElement, "CQB00020", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(18).Kazeihyojun_gaku, "MONEY")
            SetSingleElementValue(xElement, "CQB00030", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(10).Kazeihyojun_gaku, "MONEY")

            ' The CQC group starts at CQC00020, not 00010, but still follows the 99, 18, 10 key
            ' order.
            SetSingleElementValue(xElement, "CQC00020", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, "MONEY")

            SetSingleElementValue(xElement, "CQC00030", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(18).Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, "MONEY")
            SetSingleElementValue(xElement, "CQC00040", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(10).Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, "MONEY")

            SetSingleElementValue(xElement, "CQD00010", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Shohi_zei_gaku, "MONEY")

            SetSingleElementValue(xElement, "CQD00020", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(18).Shohi_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "CQD00030", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(10).Shohi_zei_gaku, "MONEY")

            SetSingleElementValue(xElement, "CQE00010", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Kojokadai_chosei_zei_gaku, "MONEY")

            SetSingleElementValue(xElement, "CQE00020", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(18).Kojokadai_chosei_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "CQE00030", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(10).Kojokadai_chosei_zei_gaku, "MONEY")

            SetSingleElementValue(xElement, "CQF00020", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "CQF00030", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(18).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "CQF00040", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(10).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")

            SetSingleElementValue(xElement, "CQF00070", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Kojozeigaku_henkan_taika_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "CQF00080", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(18).Kojozeigaku_henkan_taika_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "CQF00090", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(10).Kojozeigaku_henkan_taika_zei_gaku, "MONEY")

            SetSingleElementValue(xElement, "CQF00130", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "CQF00140", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(18).Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "CQF00150", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(10).Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku, "MONEY")

            SetSingleElementValue(xElement, "CQF00220", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Kojozeigaku_kashidaore_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "CQF00230", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(18).Kojozeigaku_kashidaore_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "CQF00240", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(10).Kojozeigaku_kashidaore_zei_gaku, "MONEY")

            ' From here the pattern changes: CQF00270, CQG00010 and CQH00010 take a single value,
            ' from key 99 only.
            SetSingleElementValue(xElement, "CQF00270", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Kojozeigaku_kojo_zei_gaku_shokei, "MONEY")

            SetSingleElementValue(xElement, "CQG00010", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Kojofusoku_kampu_zei_gaku, "MONEY")

            SetSingleElementValue(xElement, "CQH00010", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Sashihiki_zei_gaku, "MONEY")

            ' The CQJ and CQL groups read only keys 99 and 10; key 18 is not read for these
            ' fields.
            SetSingleElementValue(xElement, "CQJ00020", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku, "MONEY")

            SetSingleElementValue(xElement, "CQJ00030", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(10).Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku, "MONEY")

            SetSingleElementValue(xElement, "CQJ00060", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Chiho_kazeihyojun_sashihiki_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "CQJ00070", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(10).Chiho_kazeihyojun_sashihiki_zei_gaku, "MONEY")

            ' CQK00010 takes a single value, again from key 99 only.
            SetSingleElementValue(xElement, "CQK00010", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Gokei_sashihiki_chiho_kazeihyojun_zei_gaku, "MONEY")

            ' The transfer refund amount and the transfer payment amount each go out as a pair,
            ' key 99 first, then key 10.
            SetSingleElementValue(xElement, "CQL00020", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Jotowari_gaku_kampu_gaku, "MONEY")

            SetSingleElementValue(xElement, "CQL00030", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(10).Jotowari_gaku_kampu_gaku, "MONEY")

            SetSingleElementValue(xElement, "CQL00060", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(99).Jotowari_gaku_nouzei_gaku, "MONEY")
            SetSingleElementValue(xElement, "CQL00070", 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(10).Jotowari_gaku_nouzei_gaku, "MONEY")

        Catch
            ' Rethrows unchanged after the Finally below has logged the end entry.
            Throw
        Finally
            ' Always logs the end entry, matching the start entry above.
            _logger.WriteInfoLog(NAME_OF_THIS_METHOD, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' 入力J4_経過措置対象課税資産の譲渡、取得、特定課税仕入れ又は保税地域から引き取る課税貨物に係る消費税額
    ''' </summary>
    ''' <param name="xElement"></param>
    ''' <remarks></remarks>
    Private Sub SetEleSHB015(ByRef xElement As XElement)
        ' Reads a collection keyed by 3, 5, 8 and 0; the element codes in each group follow the
        ' key order 3, 5, 8.
        Const NAME_OF_THIS_METHOD As String = NameOf(SetEleSHB015)

        Try
            _logger.WriteInfoLog(NAME_OF_THIS_METHOD, "METHOD_START", Nothing, Nothing)

            ' Each group writes one field for keys 3, 5 and 8 in turn to consecutive codes, such
            ' as BAB00010, 00020 and 00030.
            SetSingleElementValue(xElement, "BAB00010", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(3).Kazeihyojun_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAB00020", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(5).Kazeihyojun_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAB00030", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(8).Kazeihyojun_gaku, "MONEY")

            ' The BAM group is written before the BAC and BAD groups, and the BAE00230 group comes
            ' before BAE00120, so the write order does not follow the code order.
            SetSingleElementValue(xElement, "BAM00020", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(3).Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAM00030", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(5).Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAM00040", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(8).Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, "MONEY")

            SetSingleElementValue(xElement, "BAC00010", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(3).Shohi_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAC00020", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(5).Shohi_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAC00030", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(8).Shohi_zei_gaku, "MONEY")

            SetSingleElementValue(xElement, "BAD00010", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(3).Kojokadai_chosei_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAD00020", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(5).Kojokadai_chosei_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAD00030", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(8).Kojokadai_chosei_zei_gaku, "MONEY")

            SetSingleElementValue(xElement, "BAE00020", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(3).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAE00030", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(5).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAE00040", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(8).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")

            SetSingleElementValue(xElement, "BAE00070", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(3).Kojozeigaku_henkan_taika_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAE00080", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(5).Kojozeigaku_henkan_taika_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAE00090", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(8).Kojozeigaku_henkan_taika_zei_gaku, "MONEY")

            SetSingleElementValue(xElement, "BAE00230", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(3).Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAE00240", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(5).Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAE00250", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(8).Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku, "MONEY")

            SetSingleElementValue(xElement, "BAE00120", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(3).Kojozeigaku_kashidaore_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAE00130", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(5).Kojozeigaku_kashidaore_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAE00140", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(8).Kojozeigaku_kashidaore_zei_gaku, "MONEY")

            ' The BAI, BAN, BAO and BAK writes read only keys 5 and 8; key 3 is not read for these
            ' fields.
            SetSingleElementValue(xElement, "BAI00020", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(5).Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAI00030", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(8).Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku, "MONEY")

            SetSingleElementValue(xElement, "BAI00060", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(5).Chiho_kazeihyojun_sashihiki_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAI00070", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(8).Chiho_kazeihyojun_sashihiki_zei_gaku, "MONEY")

            ' BAN00000 and BAO00000 take the total local tax amount for keys 5 and 8 separately.
            SetSingleElementValue(xElement, "BAN00000", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(5).Gokei_sashihiki_chiho_kazeihyojun_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAO00000", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(8).Gokei_sashihiki_chiho_kazeihyojun_zei_gaku, "MONEY")
            ' BAJ00000 is the only write that reads key 0, so a row for that key must also be
            ' present.
            SetSingleElementValue(xElement, "BAJ00000", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(0).Gokei_sashihiki_chiho_kazeihyojun_zei_gaku, "MONEY")

            ' The transfer refund amount and the transfer payment amount each go out for keys 5
            ' and 8 only.
            SetSingleElementValue(xElement, "BAK00020", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(5).Jotowari_gaku_kampu_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAK00030", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(8).Jotowari_gaku_kampu_gaku, "MONEY")

            SetSingleElementValue(xElement, "BAK00060", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(5).Jotowari_gaku_nouzei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BAK00070", 0, _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic(8).Jotowari_gaku_nouzei_gaku, "MONEY")

        Catch
            ' Rethrows unchanged; the end log in Finally runs first.
            Throw
        Finally
            ' Always logs the end entry, matching the start entry.
            _logger.WriteInfoLog(NAME_OF_THIS_METHOD, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' 入力J5_税率６．３％適用分の課税資産の譲渡等、特定課税仕入れ又は課税貨物に係る消費税額
    ''' </summary>
    ''' <param name="xElement"></param>
    ''' <remarks></remarks>
    Private Sub SetEleSHB017(ByRef xElement As XElement)
        ' Reads a collection keyed by 18 and 10 for most fields, plus two values from a separate
        ' record that is not keyed.
        Const NAME_OF_THIS_METHOD As String = NameOf(SetEleSHB017)

        Try
            _logger.WriteInfoLog(NAME_OF_THIS_METHOD, "METHOD_START", Nothing, Nothing)

            ' Each pair writes key 18 first, then key 10, to consecutive element codes.
            SetSingleElementValue(xElement, "DSB00010", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(18).Kazeihyojun_gaku, "MONEY")
            SetSingleElementValue(xElement, "DSB00020", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(10).Kazeihyojun_gaku, "MONEY")

            SetSingleElementValue(xElement, "DSC00020", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(18).Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, "MONEY")

            SetSingleElementValue(xElement, "DSC00030", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(10).Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, "MONEY")

            SetSingleElementValue(xElement, "DSD00010", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(18).Shohi_zei_gaku, "MONEY")

            SetSingleElementValue(xElement, "DSD00020", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(10).Shohi_zei_gaku, "MONEY")

            SetSingleElementValue(xElement, "DSE00010", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(18).Kojokadai_chosei_zei_gaku, "MONEY")

            SetSingleElementValue(xElement, "DSE00020", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(10).Kojokadai_chosei_zei_gaku, "MONEY")

            ' The DSF group reads the same four fields as the matching groups in SetEleSHB013 and
            ' SetEleSHB015, one pair each, with codes spaced apart rather than consecutive.
            SetSingleElementValue(xElement, "DSF00020", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(18).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "DSF00030", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(10).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")

            SetSingleElementValue(xElement, "DSF00060", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(18).Kojozeigaku_henkan_taika_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "DSF00070", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(10).Kojozeigaku_henkan_taika_zei_gaku, "MONEY")

            SetSingleElementValue(xElement, "DSF00110", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(18).Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "DSF00120", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(10).Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku, "MONEY")

            SetSingleElementValue(xElement, "DSF00180", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(18).Kojozeigaku_kashidaore_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "DSF00190", 0, _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic(10).Kojozeigaku_kashidaore_zei_gaku, "MONEY")

            ' The last two amounts come from the separate record that is not keyed, so they do not
            ' depend on rows for keys 18 or 10.
            SetSingleElementValue(xElement, "DSJ00010", 0, _t374_shohizei_ippan_fuhyo1_3.Jotowari_gaku_kampu_gaku, "MONEY")
            SetSingleElementValue(xElement, "DSJ00020", 0, _t374_shohizei_ippan_fuhyo1_3.Jotowari_gaku_nouzei_gaku, "MONEY")

        Catch
            ' Rethrows the original exception after the Finally below logs the end entry.
            Throw
        Finally
            ' Always logs the end entry, so each start entry has a matching end entry.
            _logger.WriteInfoLog(NAME_OF_THIS_METHOD, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

End Module
End Namespace
