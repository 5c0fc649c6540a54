' Fills XElement trees with amounts read from two module-level collections, one
' SetSingleElementValue call per element code, each tagged MONEY, or FLAG for one derived value.
' SetEleSHB065_2 reads entries keyed 3, 5, 8 and 0 from
' _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic, and SetEleSHB067_1 reads entries keyed 18, 10 and
' 0 from _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic. Each method also derives its FLAG value by
' passing two amounts of its key-0 entry to KS02CommonPLayer.KeisanZeigaku. The collections are
' shared module state that these methods only read, so they must already hold an entry for every
' key used here before either method runs. Both methods bracket their work with METHOD_START and
' METHOD_END log entries and pass any exception on unchanged.
Imports System.Xml.Linq
Imports BRCommon.Common
Imports BRCommon.Common.AccessData
Imports BRCommon.Common.BRAUtil
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRAString

Partial Module KS02TjRkModule

    ''' <summary>
    ''' Writes every BCE element this method handles into xElement, reading only from
    ''' _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic. No value is computed here except the one
    ''' flag, so any change to an amount must be made where the collection is filled.
    ''' </summary>
    Private Sub SetEleSHB065_2(ByRef xElement As XElement)
        ' The name comes from reflection, so it stays "SetEleSHB065_2" if the body is copied
        ' elsewhere, and it tags both the start and end log entries so they can be paired.
        Dim methodName = System.Reflection.MethodInfo.GetCurrentMethod().Name

        ' The Try spans all writes so the Finally block still logs the end if a lookup or a write
        ' throws part way. In that case the elements written before the failure stay on xElement,
        ' leaving it partly filled.
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
            ' Each field is written as a group of four codes in steps of 10, read from keys 3, 5,
            ' 8 and then 0. Here Gensokukeisan_kojo_taisho_shiire_zei_gaku goes to BCE00020,
            ' BCE00030, BCE00040 and BCE00050. Every later MONEY group in this method keeps that
            ' key order, so the key-0 value always lands on the last code of its group.
            SetSingleElementValue(xElement, "BCE00020", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Gensokukeisan_kojo_taisho_shiire_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BCE00030", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Gensokukeisan_kojo_taisho_shiire_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BCE00040", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Gensokukeisan_kojo_taisho_shiire_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BCE00050", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Gensokukeisan_kojo_taisho_shiire_zei_gaku, "MONEY")
            ' A new instance is made on each call and is used only for the one KeisanZeigaku call
            ' below.
            Dim commonPLayer As New KS02CommonPLayer
            ' The flag depends only on the key-0 entry: its Kiso_shohi_zei_gaku and its
            ' Tokureikeisan_1jigyo_75pc. Entries 3, 5 and 8 have no part in it. The local is named
            ' setteiFlag, but it holds whatever KeisanZeigaku returns, and that value is written
            ' with the FLAG tag.
            Dim setteiFlag = commonPLayer.KeisanZeigaku(_t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Kiso_shohi_zei_gaku, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_1jigyo_75pc)
            ' BCE00080 is the only element here written with FLAG instead of MONEY. It sits
            ' between the first group (ending at BCE00050) and the Tokureikeisan_1jigyo_75pc group
            ' (starting at BCE00090).
            SetSingleElementValue(xElement, "BCE00080", 0, setteiFlag, "FLAG")
            ' The key-0 value of this group, written to BCE00120 below, is the same amount that
            ' was the second input to the flag. A change to either the flag inputs or this group
            ' touches both.
            SetSingleElementValue(xElement, "BCE00090", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_1jigyo_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00100", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_1jigyo_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00110", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_1jigyo_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00120", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_1jigyo_75pc, "MONEY")

            ' The Tokureikeisan_X_Y_75pc fields are written pair by pair, and each pair gets its
            ' own block of four codes. Pairs without 6 take blocks 50 apart in the order written:
            ' 1_2 at BCE00150, 1_3 at 00200, and so on up to 4_5 at 00600. Pairs with 6 take
            ' blocks from 00700 to 00900: 1_6 at 00700, 2_6 at 00750, 3_6 at 00800, 4_6 at 00850
            ' and 5_6 at 00900.
            SetSingleElementValue(xElement, "BCE00150", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_1_2_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00160", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_1_2_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00170", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_1_2_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00180", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_1_2_75pc, "MONEY")

            SetSingleElementValue(xElement, "BCE00200", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_1_3_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00210", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_1_3_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00220", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_1_3_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00230", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_1_3_75pc, "MONEY")

            SetSingleElementValue(xElement, "BCE00250", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_1_4_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00260", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_1_4_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00270", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_1_4_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00280", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_1_4_75pc, "MONEY")

            SetSingleElementValue(xElement, "BCE00300", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_1_5_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00310", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_1_5_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00320", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_1_5_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00330", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_1_5_75pc, "MONEY")

            ' This 1_6 block is written between the 1_5 block (00300) and the 2_3 block (00350),
            ' so the order of writes does not follow the numeric order of element codes.
            SetSingleElementValue(xElement, "BCE00700", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_1_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00710", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_1_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00720", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_1_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00730", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_1_6_75pc, "MONEY")

            ' The 2_3 block resumes the 50-step sequence at BCE00350, right after 1_5 ended at
            ' 00330.
            SetSingleElementValue(xElement, "BCE00350", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_2_3_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00360", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_2_3_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00370", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_2_3_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00380", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_2_3_75pc, "MONEY")

            SetSingleElementValue(xElement, "BCE00400", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_2_4_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00410", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_2_4_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00420", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_2_4_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00430", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_2_4_75pc, "MONEY")

            SetSingleElementValue(xElement, "BCE00450", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_2_5_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00460", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_2_5_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00470", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_2_5_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00480", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_2_5_75pc, "MONEY")

            ' The 2_6 block, at BCE00750 to 00780, sits 50 above the 1_6 block.
            SetSingleElementValue(xElement, "BCE00750", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_2_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00760", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_2_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00770", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_2_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00780", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_2_6_75pc, "MONEY")

            SetSingleElementValue(xElement, "BCE00500", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_3_4_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00510", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_3_4_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00520", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_3_4_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00530", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_3_4_75pc, "MONEY")

            SetSingleElementValue(xElement, "BCE00550", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_3_5_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00560", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_3_5_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00570", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_3_5_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00580", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_3_5_75pc, "MONEY")

            ' The 3_6 block, at BCE00800 to 00830, continues the 50-step sequence of pairs with 6.
            SetSingleElementValue(xElement, "BCE00800", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_3_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00810", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_3_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00820", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_3_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00830", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_3_6_75pc, "MONEY")

            SetSingleElementValue(xElement, "BCE00600", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_4_5_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00610", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_4_5_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00620", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_4_5_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00630", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_4_5_75pc, "MONEY")

            SetSingleElementValue(xElement, "BCE00850", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_4_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00860", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_4_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00870", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_4_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00880", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_4_6_75pc, "MONEY")

            ' The 5_6 block is the last of the pairs with 6, with its key-0 value at BCE00930.
            SetSingleElementValue(xElement, "BCE00900", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_5_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00910", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_5_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00920", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_5_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00930", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_5_6_75pc, "MONEY")

            ' Kojo_taisho_shiire_zei_gaku is written last, at BCE00650 to 00680. Those codes fall
            ' between the 4_5 block (00600) and the 1_6 block (00700), even though this group is
            ' written after every other group.
            SetSingleElementValue(xElement, "BCE00650", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Kojo_taisho_shiire_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BCE00660", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Kojo_taisho_shiire_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BCE00670", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Kojo_taisho_shiire_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BCE00680", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Kojo_taisho_shiire_zei_gaku, "MONEY")

        Catch
            ' Rethrows the original exception as it is, so the caller sees the failing lookup or
            ' write with its stack intact. The Finally block below still runs first.
            Throw
        Finally
            ' Runs on both success and failure, so every METHOD_START entry for this method name
            ' is followed by a METHOD_END entry.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the DVB, DVC and DVD elements into xElement from
    ''' _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic, using keys 18, 10 and 0. It follows the same
    ''' logging, flag and rethrow pattern as SetEleSHB065_2.
    ''' </summary>
    Private Sub SetEleSHB067_1(ByRef xElement As XElement)
        ' As above, the reflected name tags this method's start and end log entries.
        Dim methodName = System.Reflection.MethodInfo.GetCurrentMethod().Name

        ' A failure partway leaves the elements written so far on xElement, and the Finally block
        ' logs the end.
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
            ' The first three DVB fields are written as pairs, key 18 then key 10: 00020/00030,
            ' 00060/00070 and 00100/00110. No key-0 value is written for these three fields.
            SetSingleElementValue(xElement, "DVB00020", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Kazeihyojun_gaku_shohi_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "DVB00030", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Kazeihyojun_gaku_shohi_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "DVB00060", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "DVB00070", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "DVB00100", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Uriagetaika_henkan_shohi_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "DVB00110", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Uriagetaika_henkan_shohi_zei_gaku, "MONEY")
            ' DVB00160 is the only DVB element read from key 0. The same Kiso_shohi_zei_gaku
            ' amount is also the first input to the flag below.
            SetSingleElementValue(xElement, "DVB00160", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Kiso_shohi_zei_gaku, "MONEY")

            ' A fresh instance per call, used only for KeisanZeigaku.
            Dim commonPLayer As New KS02CommonPLayer
            ' The flag is derived from two amounts of the key-0 entry: Kiso_shohi_zei_gaku and
            ' Sengyo_kojo_taisho_shiire_zei_gaku. It goes to DVC00010 with the FLAG tag.
            Dim setteiFlag = commonPLayer.KeisanZeigaku(_t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Kiso_shohi_zei_gaku, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Sengyo_kojo_taisho_shiire_zei_gaku)
            SetSingleElementValue(xElement, "DVC00010", 0, setteiFlag, "FLAG")
            ' DVC00040 receives the same key-0 Sengyo amount that was the flag's second input, so
            ' the flag and this amount always come from one entry.
            SetSingleElementValue(xElement, "DVC00040", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Sengyo_kojo_taisho_shiire_zei_gaku, "MONEY")

            ' Each DVD group is written in key order 18, 10, 0. The total comes first, at
            ' DVD00030, 00040 and 00050, where the codes are consecutive in steps of 10.
            SetSingleElementValue(xElement, "DVD00030", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_gokei, "MONEY")
            SetSingleElementValue(xElement, "DVD00040", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_gokei, "MONEY")
            SetSingleElementValue(xElement, "DVD00050", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_gokei, "MONEY")

            ' For each per-category sales field 1 to 6, the key-0 code skips one step. For
            ' category 1, keys 18 and 10 go to DVD00070 and 00080, but key 0 goes to 00100, so
            ' 00090 is never written here.
            SetSingleElementValue(xElement, "DVD00070", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_1, "MONEY")
            SetSingleElementValue(xElement, "DVD00080", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_1, "MONEY")
            SetSingleElementValue(xElement, "DVD00100", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_1, "MONEY")

            ' Category 2 follows the same gap pattern: 00130, 00140, then 00160. The category
            ' groups start 60 apart, at 00070, 00130, 00190, 00250, 00310 and 00370.
            SetSingleElementValue(xElement, "DVD00130", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_2, "MONEY")
            SetSingleElementValue(xElement, "DVD00140", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_2, "MONEY")
            SetSingleElementValue(xElement, "DVD00160", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_2, "MONEY")

            SetSingleElementValue(xElement, "DVD00190", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_3, "MONEY")
            SetSingleElementValue(xElement, "DVD00200", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_3, "MONEY")
            SetSingleElementValue(xElement, "DVD00220", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_3, "MONEY")

            SetSingleElementValue(xElement, "DVD00250", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_4, "MONEY")
            SetSingleElementValue(xElement, "DVD00260", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_4, "MONEY")
            SetSingleElementValue(xElement, "DVD00280", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_4, "MONEY")

            SetSingleElementValue(xElement, "DVD00310", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_5, "MONEY")
            SetSingleElementValue(xElement, "DVD00320", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_5, "MONEY")
            SetSingleElementValue(xElement, "DVD00340", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_5, "MONEY")

            ' Category 6 closes the sales groups, with its key-0 value at DVD00400.
            SetSingleElementValue(xElement, "DVD00370", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_6, "MONEY")
            SetSingleElementValue(xElement, "DVD00380", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_6, "MONEY")
            SetSingleElementValue(xElement, "DVD00400", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_6, "MONEY")

            ' The tax-amount groups start after the sales groups, with the total at DVD00440,
            ' 00450 and 00460. Unlike the sales groups, their codes are consecutive.
            SetSingleElementValue(xElement, "DVD00440", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_gokei, "MONEY")
            SetSingleElementValue(xElement, "DVD00450", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_gokei, "MONEY")
            SetSingleElementValue(xElement, "DVD00460", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_gokei, "MONEY")

            ' Per-category tax groups 1 to 6 start 40 apart, at 00480, 00520, 00560, 00600, 00640
            ' and 00680. Each uses three consecutive codes in steps of 10 for keys 18, 10 and 0.
            SetSingleElementValue(xElement, "DVD00480", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_1, "MONEY")
            SetSingleElementValue(xElement, "DVD00490", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_1, "MONEY")
            SetSingleElementValue(xElement, "DVD00500", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_1, "MONEY")

            SetSingleElementValue(xElement, "DVD00520", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_2, "MONEY")
            SetSingleElementValue(xElement, "DVD00530", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_2, "MONEY")
            SetSingleElementValue(xElement, "DVD00540", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_2, "MONEY")

            SetSingleElementValue(xElement, "DVD00560", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_3, "MONEY")
            SetSingleElementValue(xElement, "DVD00570", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_3, "MONEY")
            SetSingleElementValue(xElement, "DVD00580", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_3, "MONEY")

            SetSingleElementValue(xElement, "DVD00600", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_4, "MONEY")
            SetSingleElementValue(xElement, "DVD00610", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_4, "MONEY")
            SetSingleElementValue(xElement, "DVD00620", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_4, "MONEY")

            SetSingleElementValue(xElement, "DVD00640", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_5, "MONEY")
            SetSingleElementValue(xElement, "DVD00650", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_5, "MONEY")
            SetSingleElementValue(xElement, "DVD00660", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_5, "MONEY")

            ' Category 6 is the last write; its key-0 value goes to DVD00700.
            SetSingleElementValue(xElement, "DVD00680", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_6, "MONEY")
            SetSingleElementValue(xElement, "DVD00690", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_6, "MONEY")
            SetSingleElementValue(xElement, "DVD00700", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_6, "MONEY")

        Catch
            ' Passes the original exception to the caller unchanged, after the Finally block has
            ' logged the end.
            Throw
        Finally
            ' Logs METHOD_END under the same name on both success and failure.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
End Module
