' Copies stored tax figures into an XElement. There is one private routine per form section, and
' each one writes every value under a fixed element code through SetSingleElementValue, with
' position 0 and a type tag. The values come from module-level data shared across this partial
' module: keyed collections (_t371_...Dic and _t351_...Dic) read at keys 18, 10, 0 and, in the
' second routine, 99, plus a single _t370_ record for totals. Neither routine computes amounts
' itself; the only derived value is a flag obtained from KS02CommonPLayer.KeisanZeigaku. Both
' routines read the shared data as it stands when called, and both log start and end around their
' work.
Imports Cylelix.BRA.Common
Imports Cylelix.BRA.Common.Common

Partial Public Module KS02TjRkModule

    '------------------------------------------------------------------------------
    ''' <summary>
    ''' 消費税簡易課税計算表(４－(３))SHB047
    ''' </summary>
    ''' <param name="xElement">xml ele</param>
    ''' <remarks>
    ''' </remarks>
    '------------------------------------------------------------------------------
    Private Sub SetEleSHB047(ByRef xElement As XElement)
        ' The method name is taken at run time, so the START and END log lines carry it without a
        ' hard-coded string that could drift if the routine is renamed.
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
        ' The Try is there so that the Finally logs METHOD_END whether the writes succeed or an
        ' exception escapes.
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            ' Each field is written as a pair, key 18 first and then key 10 of the same
            ' collection, so codes ending 10 receive the key-18 record and codes ending 20 the
            ' key-10 record; for example, Kazeihyojun_gaku goes to DUB00010 from key 18 and to
            ' DUB00020 from key 10.
            SetSingleElementValue(xElement, "DUB00010", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(18).Kazeihyojun_gaku, "MONEY")
            SetSingleElementValue(xElement, "DUB00020", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(10).Kazeihyojun_gaku, "MONEY")
            SetSingleElementValue(xElement, "DUC00010", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(18).Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, "MONEY")
            SetSingleElementValue(xElement, "DUC00020", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(10).Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, "MONEY")
            SetSingleElementValue(xElement, "DUD00010", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(18).Shohi_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "DUD00020", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(10).Shohi_zei_gaku, "MONEY")
            ' The pairing holds through the DUE codes, with each field's two codes differing only
            ' in the last two digits (00010 for key 18, 00020 for key 10).
            SetSingleElementValue(xElement, "DUE00010", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(18).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "DUE00020", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(10).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
            ' The DUF group shifts the pattern: the deduction-target amount is read at three keys,
            ' 18 to DUF00020, 10 to DUF00030 and 0 to DUF00040, so key 0 must also be present when
            ' this routine runs.
            SetSingleElementValue(xElement, "DUF00020", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(18).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "DUF00030", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(10).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "DUF00040", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(0).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")
            ' The DUF codes are not contiguous: this field uses DUF00060 and DUF00070, the next
            ' uses DUF00100 and DUF00110, and codes in between are not written by this routine.
            SetSingleElementValue(xElement, "DUF00060", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(18).Kojozeigaku_henkan_taika_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "DUF00070", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(10).Kojozeigaku_henkan_taika_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "DUF00100", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(18).Kojozeigaku_kashidaore_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "DUF00110", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(10).Kojozeigaku_kashidaore_zei_gaku, "MONEY")
            ' The deduction subtotal is read only at key 0; no key-18 or key-10 subtotal is
            ' written.
            SetSingleElementValue(xElement, "DUF00160", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(0).Kojozeigaku_kojo_zei_gaku_shokei, "MONEY")
            ' The last four values come from the single _t370_ record instead of the keyed
            ' collection, so they have no per-key split; the two DUJ codes take two different
            ' fields of that one record.
            SetSingleElementValue(xElement, "DUG00000", 0, _t370_shohizei_kani_fuhyo4_3.Kojofusoku_kampu_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "DUH00000", 0, _t370_shohizei_kani_fuhyo4_3.Sashihiki_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "DUJ00010", 0, _t370_shohizei_kani_fuhyo4_3.Jotowari_gaku_kampu_gaku, "MONEY")
            SetSingleElementValue(xElement, "DUJ00020", 0, _t370_shohizei_kani_fuhyo4_3.Jotowari_gaku_nouzei_gaku, "MONEY")

        Catch ex As Exception
            ' A bare Throw rethrows the original exception with its stack trace intact, so the
            ' caller sees exactly the failure raised by a lookup or a write; the Catch does
            ' nothing else.
            Throw
        Finally
            ' Runs on both success and failure, so every START log line has a matching END.
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Sub

    '------------------------------------------------------------------------------
    ''' <summary>
    ''' 消費税簡易課税計算表（５－（１））SHB055_1
    ''' </summary>
    ''' <param name="xElement">xml ele</param>
    ''' <remarks>
    ''' </remarks>
    '------------------------------------------------------------------------------
    Private Sub SetEleSHB055_1(ByRef xElement As XElement)
        ' The name is resolved the same way as in SetEleSHB047, so both routines produce log lines
        ' in the same format.
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            '２，売上（収入）金額（税抜）
            '税込対象
            SetSingleElementValue(xElement, "CTB00020", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Kazeihyojun_gaku_shohi_zei_gaku, "MONEY")
            ' In the CTB section each field is written for keys 99, 18 and 10 only, at codes ten
            ' apart, with a jump of thirty between fields: CTB00020/30/40, then 70/80/90, then
            ' 120/130/140.
            SetSingleElementValue(xElement, "CTB00030", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Kazeihyojun_gaku_shohi_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "CTB00040", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Kazeihyojun_gaku_shohi_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "CTB00070", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "CTB00080", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "CTB00090", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "CTB00120", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Uriagetaika_henkan_shohi_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "CTB00130", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Uriagetaika_henkan_shohi_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "CTB00140", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Uriagetaika_henkan_shohi_zei_gaku, "MONEY")

            '３，売上（収入）金額（税込）
            '計対象
            SetSingleElementValue(xElement, "CTB00170", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Kiso_shohi_zei_gaku, "MONEY")
            '税率対象外対象
            SetSingleElementValue(xElement, "CTB00200", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Kiso_shohi_zei_gaku, "MONEY")

            '４，課税売上対応控除対象仕入税額
            '計対象
            Dim commonPLayer As New KS02CommonPLayer
            ' KeisanZeigaku receives key 0's Kiso_shohi_zei_gaku and
            ' Sengyo_kojo_taisho_shiire_zei_gaku; its result is the only value in this module that
            ' is computed rather than read directly, and a new KS02CommonPLayer is created on each
            ' call of this routine.
            Dim lgc033Flag = commonPLayer.KeisanZeigaku(_t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Kiso_shohi_zei_gaku, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Sengyo_kojo_taisho_shiire_zei_gaku)
            ' The result is passed with the "FLAG" type tag instead of "MONEY", so
            ' SetSingleElementValue receives it under a different type from every amount around
            ' it.
            SetSingleElementValue(xElement, "CTC00010", 0, lgc033Flag, "FLAG")
            ' Only keys 99 and 0 of this field are written (CTC00020 and CTC00050); keys 18 and 10
            ' are not used in the CTC section.
            SetSingleElementValue(xElement, "CTC00020", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Sengyo_kojo_taisho_shiire_zei_gaku, "MONEY")
            '税率対象外含む
            SetSingleElementValue(xElement, "CTC00050", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Sengyo_kojo_taisho_shiire_zei_gaku, "MONEY")

            '５，事業別売上（収入）金額
            '計(税抜き)
            SetSingleElementValue(xElement, "CTD00030", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_kazeiuriage_gokei, "MONEY")
            ' For the totals, all four keys sit at consecutive codes: 99 to CTD00030, 18 to
            ' CTD00040, 10 to CTD00050 and 0 to CTD00060.
            SetSingleElementValue(xElement, "CTD00040", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_gokei, "MONEY")
            SetSingleElementValue(xElement, "CTD00050", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_gokei, "MONEY")
            SetSingleElementValue(xElement, "CTD00060", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_gokei, "MONEY")

            '第１種
            SetSingleElementValue(xElement, "CTD00080", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_kazeiuriage_1, "MONEY")
            ' From category 1 on, key 0 is placed after a gap: 99, 18 and 10 go to CTD00080/90/100
            ' and key 0 goes to CTD00120, skipping CTD00110.
            SetSingleElementValue(xElement, "CTD00090", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_1, "MONEY")
            SetSingleElementValue(xElement, "CTD00100", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_1, "MONEY")
            SetSingleElementValue(xElement, "CTD00120", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_1, "MONEY")

            '第２種
            SetSingleElementValue(xElement, "CTD00150", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_kazeiuriage_2, "MONEY")
            ' Each later category repeats category 1's shape shifted by 70: 150/160/170/190 here,
            ' then 220/230/240/260, 290/300/310/330, 360/370/380/400 and 430/440/450/470.
            SetSingleElementValue(xElement, "CTD00160", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_2, "MONEY")
            SetSingleElementValue(xElement, "CTD00170", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_2, "MONEY")
            SetSingleElementValue(xElement, "CTD00190", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_2, "MONEY")

            '第３種
            SetSingleElementValue(xElement, "CTD00220", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_kazeiuriage_3, "MONEY")
            SetSingleElementValue(xElement, "CTD00230", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_3, "MONEY")
            SetSingleElementValue(xElement, "CTD00240", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_3, "MONEY")
            SetSingleElementValue(xElement, "CTD00260", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_3, "MONEY")

            '第４種
            SetSingleElementValue(xElement, "CTD00290", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_kazeiuriage_4, "MONEY")
            ' The fields are numbered by suffix (_4 here), and each suffix has its own property,
            ' so adding a category means adding four lines and choosing four unused codes; nothing
            ' loops over categories.
            SetSingleElementValue(xElement, "CTD00300", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_4, "MONEY")
            SetSingleElementValue(xElement, "CTD00310", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_4, "MONEY")
            SetSingleElementValue(xElement, "CTD00330", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_4, "MONEY")

            '第５種
            SetSingleElementValue(xElement, "CTD00360", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_kazeiuriage_5, "MONEY")
            SetSingleElementValue(xElement, "CTD00370", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_5, "MONEY")
            SetSingleElementValue(xElement, "CTD00380", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_5, "MONEY")
            SetSingleElementValue(xElement, "CTD00400", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_5, "MONEY")

            '第６種
            SetSingleElementValue(xElement, "CTD00430", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_kazeiuriage_6, "MONEY")
            ' This is the last category of the pre-tax block; the following block restarts at
            ' CTD00510.
            SetSingleElementValue(xElement, "CTD00440", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_6, "MONEY")
            SetSingleElementValue(xElement, "CTD00450", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_6, "MONEY")
            SetSingleElementValue(xElement, "CTD00470", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_6, "MONEY")

            ' 事業区分(税込み) 
            SetSingleElementValue(xElement, "CTD00510", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_shohi_zei_gaku_gokei, "MONEY")
            ' The tax-amount block has no gaps: the totals use CTD00510 to CTD00540, and each
            ' category takes the next four codes at a step of 50 (560–590, 610–640, 660–690,
            ' 710–740, 760–790, 810–840).
            SetSingleElementValue(xElement, "CTD00520", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_gokei, "MONEY")
            SetSingleElementValue(xElement, "CTD00530", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_gokei, "MONEY")
            SetSingleElementValue(xElement, "CTD00540", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_gokei, "MONEY")
            '第１種
            SetSingleElementValue(xElement, "CTD00560", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_shohi_zei_gaku_1, "MONEY")
            ' Within each group the key order stays 99, 18, 10, 0, so the fourth code of a group
            ' is always the key-0 value; for example, CTD00590 holds key 0's
            ' Jigyo_kubun_shohi_zei_gaku_1.
            SetSingleElementValue(xElement, "CTD00570", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_1, "MONEY")
            SetSingleElementValue(xElement, "CTD00580", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_1, "MONEY")
            SetSingleElementValue(xElement, "CTD00590", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_1, "MONEY")
            '第２種
            SetSingleElementValue(xElement, "CTD00610", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_shohi_zei_gaku_2, "MONEY")
            SetSingleElementValue(xElement, "CTD00620", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_2, "MONEY")
            SetSingleElementValue(xElement, "CTD00630", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_2, "MONEY")
            SetSingleElementValue(xElement, "CTD00640", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_2, "MONEY")
            '第３種
            SetSingleElementValue(xElement, "CTD00660", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_shohi_zei_gaku_3, "MONEY")
            ' The category-3 group follows the same four-code shape, with key 99 at CTD00660 and
            ' key 0 at CTD00690.
            SetSingleElementValue(xElement, "CTD00670", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_3, "MONEY")
            SetSingleElementValue(xElement, "CTD00680", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_3, "MONEY")
            SetSingleElementValue(xElement, "CTD00690", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_3, "MONEY")
            '第４種
            SetSingleElementValue(xElement, "CTD00710", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_shohi_zei_gaku_4, "MONEY")
            SetSingleElementValue(xElement, "CTD00720", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_4, "MONEY")
            SetSingleElementValue(xElement, "CTD00730", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_4, "MONEY")
            SetSingleElementValue(xElement, "CTD00740", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_4, "MONEY")
            '第５種
            SetSingleElementValue(xElement, "CTD00760", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_shohi_zei_gaku_5, "MONEY")
            ' In the category-5 group, key 18's value lands at CTD00770, the second code of the
            ' group, as in every other group.
            SetSingleElementValue(xElement, "CTD00770", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_5, "MONEY")
            SetSingleElementValue(xElement, "CTD00780", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_5, "MONEY")
            SetSingleElementValue(xElement, "CTD00790", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_5, "MONEY")
            '第６種
            SetSingleElementValue(xElement, "CTD00810", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_shohi_zei_gaku_6, "MONEY")
            ' These are the routine's final writes; all four keys 99, 18, 10 and 0 are read here,
            ' so the collection must hold each of them for the routine to finish.
            SetSingleElementValue(xElement, "CTD00820", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_6, "MONEY")
            SetSingleElementValue(xElement, "CTD00830", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_6, "MONEY")
            SetSingleElementValue(xElement, "CTD00840", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_6, "MONEY")

        Catch ex As Exception
            ' Rethrows unchanged, as in SetEleSHB047; any writes made before the failure remain in
            ' the element.
            Throw
        Finally
            ' Logs METHOD_END on both normal completion and a rethrown failure.
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Sub
End Module
