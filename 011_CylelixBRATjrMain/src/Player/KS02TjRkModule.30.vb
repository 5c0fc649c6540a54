' Fills two XML sections, SHB065_2 and SHB067_1, by copying amounts from two keyed row collections
' into coded child values. Each method logs a start entry, calls SetSingleElementValue once per
' element code with a value, the index 0 and a type label, then logs an end entry. Both methods
' rely on module-level state: _logger, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic and
' _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic must be filled before either runs. Each method
' also asks a new KS02CommonPLayer for one value computed from its key-0 row. The
' System.Reflection import supplies MethodBase, which puts the running method's name into the log.
Imports System.Reflection
Imports Cylelix.BRA.Common.Common

Namespace Player
Partial Public Module KS02TjRkModule


#Region "SHB065_2"
    ''' <summary>
    ''' SHB065_2の要素を設定する
    ''' </summary>
    ''' <param name="xElement">（参照渡し）要素</param>
    Private Sub SetEleSHB065_2(ByRef xElement As XElement)
        'メソッド名を取得
        Dim methodName As String = MethodBase.GetCurrentMethod().Name
        ' Any exception from a row lookup or a setter call is rethrown unchanged by the bare Throw
        ' below, so the caller sees the original error and stack trace, and the Finally block runs
        ' first.
        Try
            ' The start and end entries use the same methodName, which lets the two log lines for
            ' one call be paired.
            _logger.WriteInfoLog(methodName, "METHOD_START")

#Region "要素設定"
            ' Every field group below reads rows keyed 3, 5, 8 and 0, in that order, and writes
            ' the same property of each row to four element codes. Every call passes 0 as the
            ' third argument and "MONEY" as the type label, except BCE00080. If a key is missing,
            ' the indexer's exception stops the method after the earlier calls have already run.
            SetSingleElementValue(xElement, "BCE00020", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Gensokukeisan_kojo_taisho_shiire_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BCE00030", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Gensokukeisan_kojo_taisho_shiire_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BCE00040", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Gensokukeisan_kojo_taisho_shiire_zei_gaku, "MONEY")
            ' The key-0 row always takes the fourth slot of a group, and the computed value below
            ' is drawn from this row too.
            SetSingleElementValue(xElement, "BCE00050", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Gensokukeisan_kojo_taisho_shiire_zei_gaku, "MONEY")
            ' A fresh KS02CommonPLayer is built on each call, used for this one computation only,
            ' and not kept.
            Dim commonPLayer = New KS02CommonPLayer
            ' The inputs are the key-0 row's Kiso_shohi_zei_gaku and Tokureikeisan_1jigyo_75pc.
            ' The second input is also written as money to BCE00120 a few lines down, so a change
            ' to that field alters both the computed value and that element.
            Dim zeigaku = commonPLayer.KeisanZeigaku(_t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Kiso_shohi_zei_gaku, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_1jigyo_75pc)
            ' Unlike every other element in this method, this one is written with the "FLAG" type
            ' label, so the KeisanZeigaku result goes to SetSingleElementValue under that label
            ' rather than as money.
            SetSingleElementValue(xElement, "BCE00080", 0, zeigaku, "FLAG")
            ' From here each property pattern (1jigyo, then the pairs 1_2 through 5_6) gets a
            ' block of four codes in key order 3, 5, 8, 0, with codes rising by 10 inside a block.
            SetSingleElementValue(xElement, "BCE00090", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_1jigyo_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00100", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_1jigyo_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00110", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_1jigyo_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00120", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_1jigyo_75pc, "MONEY")

            ' Pairs that do not end in 6 use codes in the BCE00150 to BCE00630 range, while pairs
            ' ending in 6 use BCE00700 upward, so the codes are not in ascending order across the
            ' method.
            SetSingleElementValue(xElement, "BCE00150", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_1_2_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00160", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_1_2_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00170", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_1_2_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00180", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_1_2_75pc, "MONEY")

            ' The 1_3 block starts 50 codes after the 1_2 block, matching the spacing of the other
            ' non-6 blocks.
            SetSingleElementValue(xElement, "BCE00200", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_1_3_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00210", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_1_3_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00220", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_1_3_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00230", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_1_3_75pc, "MONEY")

            ' Same four-key layout as the blocks above; only the property and the code range
            ' change.
            SetSingleElementValue(xElement, "BCE00250", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_1_4_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00260", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_1_4_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00270", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_1_4_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00280", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_1_4_75pc, "MONEY")

            SetSingleElementValue(xElement, "BCE00300", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_1_5_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00310", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_1_5_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00320", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_1_5_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00330", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_1_5_75pc, "MONEY")
            ' The 1_6 block directly follows 1_5 in call order but uses codes BCE00700 to
            ' BCE00730. Nothing here checks that a code matches its property, so keep each pair
            ' together when editing.
            SetSingleElementValue(xElement, "BCE00700", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_1_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00710", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_1_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00720", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_1_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00730", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_1_6_75pc, "MONEY")

            ' The 2_x pair blocks restart in the lower code range at BCE00350.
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

            ' The 2_6 pair jumps back to the 007xx range, 50 above the 1_6 block.
            SetSingleElementValue(xElement, "BCE00750", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_2_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00760", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_2_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00770", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_2_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00780", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_2_6_75pc, "MONEY")

            ' The 3_x pairs follow the same pattern: 3_4 and 3_5 use 005xx codes and 3_6 uses
            ' 008xx.
            SetSingleElementValue(xElement, "BCE00500", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_3_4_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00510", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_3_4_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00520", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_3_4_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00530", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_3_4_75pc, "MONEY")

            SetSingleElementValue(xElement, "BCE00550", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_3_5_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00560", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_3_5_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00570", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_3_5_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00580", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_3_5_75pc, "MONEY")

            ' The 3_6 block uses BCE00800 to BCE00830, continuing the 50-code spacing of the
            ' 6-pair blocks.
            SetSingleElementValue(xElement, "BCE00800", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_3_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00810", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_3_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00820", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_3_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00830", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_3_6_75pc, "MONEY")

            ' The 4_5 block is the last pair block in the lower range, at BCE00600 to BCE00630.
            SetSingleElementValue(xElement, "BCE00600", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_4_5_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00610", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_4_5_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00620", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_4_5_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00630", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_4_5_75pc, "MONEY")

            ' The 4_6 and 5_6 blocks close the 6-pair range at BCE00850 and BCE00900.
            SetSingleElementValue(xElement, "BCE00850", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_4_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00860", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_4_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00870", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_4_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00880", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_4_6_75pc, "MONEY")

            SetSingleElementValue(xElement, "BCE00900", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Tokureikeisan_5_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00910", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Tokureikeisan_5_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00920", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Tokureikeisan_5_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "BCE00930", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Tokureikeisan_5_6_75pc, "MONEY")

            ' The final block writes Kojo_taisho_shiire_zei_gaku for the same four keys to
            ' BCE00650 to BCE00680. These codes sit between the 4_5 and 1_6 ranges.
            SetSingleElementValue(xElement, "BCE00650", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(3).Kojo_taisho_shiire_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BCE00660", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(5).Kojo_taisho_shiire_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BCE00670", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(8).Kojo_taisho_shiire_zei_gaku, "MONEY")
            SetSingleElementValue(xElement, "BCE00680", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(0).Kojo_taisho_shiire_zei_gaku, "MONEY")

#End Region

        Catch
            ' The bare Throw keeps the original stack trace. Nothing is logged here; the only
            ' trace of the failure is the end entry written by Finally.
            Throw
        Finally
            ' Runs on both success and failure. Because the start log is inside Try, every
            ' METHOD_START entry gets a matching METHOD_END.
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Sub
#End Region

#Region "SHB067_1"
    ''' <summary>
    ''' SHB067_1の要素を設定する
    ''' </summary>
    ''' <param name="xElement">（参照渡し）要素</param>
    Private Sub SetEleSHB067_1(ByRef xElement As XElement)
        'メソッド名を取得
        Dim methodName As String = MethodBase.GetCurrentMethod().Name
        ' Uses the same rethrow-and-log structure as SetEleSHB065_2.
        Try
            ' The log entry carries the name SetEleSHB065_2's counterpart obtained by reflection,
            ' so the two methods' entries can be told apart.
            _logger.WriteInfoLog(methodName, "METHOD_START")

#Region "要素設定"
            ' This section reads _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic with keys 18 and
            ' 10, plus key 0 for a few fields and for every DVD group. The DVB fields write only
            ' rows 18 and 10, each field to a pair of codes.
            Call SetSingleElementValue(xElement, "DVB00020", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Kazeihyojun_gaku_shohi_zei_gaku, "MONEY")
            Call SetSingleElementValue(xElement, "DVB00030", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Kazeihyojun_gaku_shohi_zei_gaku, "MONEY")
            Call SetSingleElementValue(xElement, "DVB00060", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
            Call SetSingleElementValue(xElement, "DVB00070", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
            Call SetSingleElementValue(xElement, "DVB00100", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Uriagetaika_henkan_shohi_zei_gaku, "MONEY")
            Call SetSingleElementValue(xElement, "DVB00110", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Uriagetaika_henkan_shohi_zei_gaku, "MONEY")
            ' Only the key-0 row supplies DVB00160; there is no row-18 or row-10 counterpart for
            ' Kiso_shohi_zei_gaku here.
            Call SetSingleElementValue(xElement, "DVB00160", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Kiso_shohi_zei_gaku, "MONEY")
            ' As in SetEleSHB065_2, a throwaway KS02CommonPLayer computes one value from the key-0
            ' row, here from Kiso_shohi_zei_gaku and Sengyo_kojo_taisho_shiire_zei_gaku.
            Dim commonPLayer = New KS02CommonPLayer
            Dim zeigaku = commonPLayer.KeisanZeigaku(_t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Kiso_shohi_zei_gaku, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Sengyo_kojo_taisho_shiire_zei_gaku)
            ' The result is written under the "FLAG" label. This line omits Call, which makes no
            ' difference to the invocation in Visual Basic.
            SetSingleElementValue(xElement, "DVC00010", 0, zeigaku, "FLAG")
            ' The second KeisanZeigaku input is also written directly as money, so DVC00010 and
            ' DVC00040 both depend on the same field of row 0.
            Call SetSingleElementValue(xElement, "DVC00040", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Sengyo_kojo_taisho_shiire_zei_gaku, "MONEY")
            'DVD00030～
            Call SetSingleElementValue(xElement, "DVD00030", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_gokei, "MONEY")
            ' From here on, each field is written to three codes, for keys 18, 10 and 0 in that
            ' order. A missing key stops the method with the earlier writes already done.
            Call SetSingleElementValue(xElement, "DVD00040", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_gokei, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00050", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_gokei, "MONEY")

            ' Within each Jigyo_kubun_kazeiuriage group after the total, the key-0 code skips one
            ' step (DVD00070, DVD00080, then DVD00100). From DVD00070 on, groups start 60 apart,
            ' so a code cannot be derived by adding 10 to the previous one.
            Call SetSingleElementValue(xElement, "DVD00070", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_1, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00080", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_1, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00100", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_1, "MONEY")

            ' For example, group 2 starts at DVD00070 + 60 = DVD00130, and its key-0 code is
            ' DVD00130 + 30 = DVD00160.
            Call SetSingleElementValue(xElement, "DVD00130", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_2, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00140", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_2, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00160", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_2, "MONEY")

            Call SetSingleElementValue(xElement, "DVD00190", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_3, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00200", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_3, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00220", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_3, "MONEY")

            Call SetSingleElementValue(xElement, "DVD00250", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_4, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00260", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_4, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00280", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_4, "MONEY")

            ' The same offsets hold for group 5: it starts at DVD00310, and its key-0 code is
            ' DVD00340.
            Call SetSingleElementValue(xElement, "DVD00310", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_5, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00320", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_5, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00340", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_5, "MONEY")

            Call SetSingleElementValue(xElement, "DVD00370", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_6, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00380", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_6, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00400", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_6, "MONEY")

            ' The Jigyo_kubun_shohi_zei_gaku groups have no skipped step. Each uses three
            ' consecutive codes 10 apart, and the groups start 40 apart: DVD00440, DVD00480,
            ' DVD00520 and so on.
            Call SetSingleElementValue(xElement, "DVD00440", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_gokei, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00450", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_gokei, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00460", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_gokei, "MONEY")

            Call SetSingleElementValue(xElement, "DVD00480", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_1, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00490", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_1, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00500", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_1, "MONEY")

            Call SetSingleElementValue(xElement, "DVD00520", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_2, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00530", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_2, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00540", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_2, "MONEY")

            ' Group 3 starts at DVD00480 + 40 + 40 = DVD00560, consistent with the 40-code
            ' spacing.
            Call SetSingleElementValue(xElement, "DVD00560", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_3, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00570", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_3, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00580", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_3, "MONEY")

            Call SetSingleElementValue(xElement, "DVD00600", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_4, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00610", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_4, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00620", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_4, "MONEY")

            Call SetSingleElementValue(xElement, "DVD00640", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_5, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00650", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_5, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00660", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_5, "MONEY")

            ' This is the last group, Jigyo_kubun_shohi_zei_gaku_6, ending at DVD00700. Any code
            ' added after it still runs before the end log in Finally.
            Call SetSingleElementValue(xElement, "DVD00680", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_6, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00690", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_6, "MONEY")
            Call SetSingleElementValue(xElement, "DVD00700", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_6, "MONEY")
#End Region

        Catch
            ' Rethrows the original exception unchanged, exactly as in SetEleSHB065_2.
            Throw
        Finally
            ' Always writes the end entry, so the logs stay paired even when a lookup or setter
            ' call fails.
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try
    End Sub
#End Region

End Module
End Namespace
