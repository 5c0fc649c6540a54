' Two private routines of the partial module KS02TjRkModule copy precomputed consumption-tax
' figures into XElement nodes, one routine per form section. Each routine reads rows from per-key
' collections (_t371_…Dic or _t351_…Dic, with keys 99, 18, 10 and 0) and, for the last four items
' of the first routine, from the single object _t370_shohizei_kani_fuhyo4_3. Each value goes
' through SetSingleElementValue with an item code, a fixed 0 and a type tag ("MONEY", or "FLAG"
' once). Those collections must be filled before either routine runs, because nothing here loads,
' checks or changes them. Each routine logs a start and end marker around its work and rethrows
' any failure unchanged.
Option Strict Off
Option Explicit On

Imports Cylelix.BRA.Common.Common

Namespace Player
Partial Public Module KS02TjRkModule
#Region "メンバー定数"

#End Region

#Region "独自処理"
    ''' <summary>
    ''' 税額表4(2)(1）・4(2)(2)に項目をセットする
    ''' </summary>
    ''' <param name="xElement">SHB047xElement</param>
    Private Sub SetEleSHB047(ByRef xElement As XElement)
        ' The name comes from reflection, so log entries follow the method if it is renamed. It is
        ' read before the Try block so that the Finally clause can still use it when the body
        ' throws.
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
        ' The Try block adds no recovery. Its only job is to make sure the end-of-method log in
        ' Finally runs whether the assignments finish or fail partway, which can leave some items
        ' of xElement set and others not.
        Try
            ' After the start marker, every item is written by one SetSingleElementValue call
            ' whose source is fixed in the code. Rows DUB to DUF read from
            ' _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic entries keyed 18, 10 or 0, and DUG to
            ' DUJ read from the single _t370_shohizei_kani_fuhyo4_3 object. No call reads anything
            ' written by an earlier call, so reordering them changes only the order of writes. For
            ' example, DUB00010 takes Kazeihyojun_gaku from the key-18 entry and DUB00020 takes
            ' the same field from the key-10 entry.
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            '■税額表4(2)(1）・4(2)(2)
            ''DUB00010:課税標準額(6.24%)
            SetSingleElementValue(xElement, "DUB00010", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(18).Kazeihyojun_gaku, "MONEY")
            ''DUB00020:課税標準額(7.8%)
            SetSingleElementValue(xElement, "DUB00020", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(10).Kazeihyojun_gaku, "MONEY")
            ''DUC00010:内課税資産の譲渡等の対価の額(6.24%)
            SetSingleElementValue(xElement, "DUC00010", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(18).Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, "MONEY")
            ''DUC00020:内課税資産の譲渡等の対価の額(7.8%)
            SetSingleElementValue(xElement, "DUC00020", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(10).Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, "MONEY")
            ''DUD00010:消費税額(6.24%)
            SetSingleElementValue(xElement, "DUD00010", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(18).Shohi_zei_gaku, "MONEY")
            ''DUD00020:消費税額(7.8%)
            SetSingleElementValue(xElement, "DUD00020", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(10).Shohi_zei_gaku, "MONEY")
            ''DUE00010:貸倒回収に係る消費税額(6.24%)
            SetSingleElementValue(xElement, "DUE00010", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(18).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
            ''DUE00020:貸倒回収に係る消費税額(7.8%)
            SetSingleElementValue(xElement, "DUE00020", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(10).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
            ''DUF00020:課税仕入れ等の税額等に係る控除対象仕入税額(7.8%)
            SetSingleElementValue(xElement, "DUF00020", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(18).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")
            ''DUF00030:課税仕入れ等の税額等に係る控除対象仕入税額(6.24%)
            SetSingleElementValue(xElement, "DUF00030", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(10).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")
            ''DUF00040:課税仕入れ等の税額等に係る控除対象仕入税額(その他)
            SetSingleElementValue(xElement, "DUF00040", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(0).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")
            ''DUF00060:控除対象仕入等の税額に係る売上げの返還等に係る消費税額(7.8%)
            SetSingleElementValue(xElement, "DUF00060", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(18).Kojozeigaku_henkan_taika_zei_gaku, "MONEY")
            ''DUF00070:控除対象仕入等の税額に係る売上げの返還等に係る消費税額(6.24%)
            SetSingleElementValue(xElement, "DUF00070", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(10).Kojozeigaku_henkan_taika_zei_gaku, "MONEY")
            ''DUF00100:控除対象仕入等の税額に係る貸倒れに係る消費税額(7.8%)
            SetSingleElementValue(xElement, "DUF00100", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(18).Kojozeigaku_kashidaore_zei_gaku, "MONEY")
            ''DUF00110:控除対象仕入等の税額に係る貸倒れに係る消費税額(6.24%)
            SetSingleElementValue(xElement, "DUF00110", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(10).Kojozeigaku_kashidaore_zei_gaku, "MONEY")
            ''DUF00160:控除税額小計
            SetSingleElementValue(xElement, "DUF00160", 0, _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic(0).Kojozeigaku_kojo_zei_gaku_shokei, "MONEY")
            ''DUG00000:控除不足還付税額
            SetSingleElementValue(xElement, "DUG00000", 0, _t370_shohizei_kani_fuhyo4_3.Kojofusoku_kampu_zei_gaku, "MONEY")
            ''DUH00000:差引税額
            SetSingleElementValue(xElement, "DUH00000", 0, _t370_shohizei_kani_fuhyo4_3.Sashihiki_zei_gaku, "MONEY")
            ''DUJ00010:譲渡割額の還付額
            SetSingleElementValue(xElement, "DUJ00010", 0, _t370_shohizei_kani_fuhyo4_3.Jotowari_gaku_kampu_gaku, "MONEY")
            ''DUJ00020:譲渡割額の納税額
            SetSingleElementValue(xElement, "DUJ00020", 0, _t370_shohizei_kani_fuhyo4_3.Jotowari_gaku_nouzei_gaku, "MONEY")

        Catch
            ' A bare Throw rethrows the caught exception with its original stack trace. A missing
            ' dictionary entry or a failed write therefore reaches the caller exactly as raised,
            ' after Finally has logged the end.
            Throw
        Finally
            ' This runs on normal exit and on the rethrow path alike, so every METHOD_START entry
            ' written above is paired with a METHOD_END entry for the same method name.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' [獨]第5表(1）に項目をセットする
    ''' </summary>
    ''' <param name="xElement">SHB055xElement</param>
    Private Sub SetEleSHB055_1(ByRef xElement As XElement)
        ' The same logging name is taken by reflection, as in SetEleSHB047, so that both routines
        ' produce matching start and end entries in the log.
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
        ' Recovery works as in the routine above: nothing is handled here, and items written
        ' before a failure stay in xElement.
        Try
            ' This section draws only on _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic. Most rows
            ' come in groups of four writes that read the same field from the entries keyed 99,
            ' 18, 10 and 0 in turn. For example, CTD00080, CTD00090, CTD00100 and CTD00120 all
            ' read Jigyo_kubun_kazeiuriage_1, from keys 99, 18, 10 and 0. Entries for all four
            ' keys must exist before the call.
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            ' The helper object is declared here but created only just before the CTC00010 step,
            ' the one place it is used. Items written before that point do not depend on it.
            Dim commonPLayer As KS02CommonPLayer
            ' The variable is declared As Object so it can hold whatever KeisanZeigaku returns.
            ' With Option Strict Off, that value passes to SetSingleElementValue without an
            ' explicit conversion.
            Dim authoFLG As Object


            '■[獨]第5表(1）
            ''CTB00020:課税標準額に対する消費税額(合計)
            SetSingleElementValue(xElement, "CTB00020", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Kazeihyojun_gaku_shohi_zei_gaku, "MONEY")
            ''CTB00030:課税標準額に対する消費税額(6.24%適用)
            SetSingleElementValue(xElement, "CTB00030", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Kazeihyojun_gaku_shohi_zei_gaku, "MONEY")
            ''CTB00040:課税標準額に対する消費税額(7.8%適用)
            SetSingleElementValue(xElement, "CTB00040", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Kazeihyojun_gaku_shohi_zei_gaku, "MONEY")
            ''CTB00070:貸倒回収額に対する消費税額(合計)
            SetSingleElementValue(xElement, "CTB00070", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
            ''CTB00080:貸倒回収額に対する消費税額(6.24%適用)
            SetSingleElementValue(xElement, "CTB00080", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
            ''CTB00090:貸倒回収額に対する消費税額(7.8%適用)
            SetSingleElementValue(xElement, "CTB00090", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
            ''CTB00120:売上等の対価の返還等に係る消費税額(合計)
            SetSingleElementValue(xElement, "CTB00120", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Uriagetaika_henkan_shohi_zei_gaku, "MONEY")
            ''CTB00130:売上等の対価の返還等に係る消費税額(6.24%適用)
            SetSingleElementValue(xElement, "CTB00130", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Uriagetaika_henkan_shohi_zei_gaku, "MONEY")
            ''CTB00140:売上等の対価の返還等に係る消費税額(7.8%適用)
            SetSingleElementValue(xElement, "CTB00140", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Uriagetaika_henkan_shohi_zei_gaku, "MONEY")
            ''CTB00170:課税標準額に係る消費税額の計
            SetSingleElementValue(xElement, "CTB00170", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Kiso_shohi_zei_gaku, "MONEY")
            ''CTB00200:課税仕入れ等の税額等に係る控除対象仕入税額
            SetSingleElementValue(xElement, "CTB00200", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Kiso_shohi_zei_gaku, "MONEY")
            ''CTC00010:許容控除対象仕入税額適用区分
            commonPLayer = New KS02CommonPLayer
            ' The flag is derived from two fields of the key-0 entry: Kiso_shohi_zei_gaku and
            ' Sengyo_kojo_taisho_shiire_zei_gaku. Those same two fields are also written directly
            ' as CTB00200 and CTC00050, so both amounts and the flag worked out from them come
            ' from one source row. A new KS02CommonPLayer is created on each call to this routine,
            ' and no state is kept between calls.
            authoFLG = commonPLayer.KeisanZeigaku(_t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Kiso_shohi_zei_gaku, _
                                                                        _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Sengyo_kojo_taisho_shiire_zei_gaku)
            ' Only this item is written with the "FLAG" type tag. Every other item in both
            ' routines uses "MONEY", so this is the one place where the computed result, not a
            ' stored amount, fills an element.
            SetSingleElementValue(xElement, "CTC00010", 0, authoFLG, "FLAG")
            ''CTC00020:許容控除対象仕入税額(合計)
            SetSingleElementValue(xElement, "CTC00020", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Sengyo_kojo_taisho_shiire_zei_gaku, "MONEY")
            ''CTC00050:許容控除対象仕入税額(計算式)
            SetSingleElementValue(xElement, "CTC00050", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Sengyo_kojo_taisho_shiire_zei_gaku, "MONEY")
            ''CTD00030:事業区分別の合計額(合計)､課税売上(売上返品等の金額を売上高から控除する方法の場合)
            SetSingleElementValue(xElement, "CTD00030", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_kazeiuriage_gokei, "MONEY")
            ''CTD00040:事業区分別の合計額(6.24%)､課税売上(売上返品等の金額を売上高から控除する方法の場合)
            SetSingleElementValue(xElement, "CTD00040", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_gokei, "MONEY")
            ''CTD00050:事業区分別の合計額(7.8%)､課税売上(売上返品等の金額を売上高から控除する方法の場合)
            SetSingleElementValue(xElement, "CTD00050", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_gokei, "MONEY")
            ''CTD00060:事業区分別の合計額(その他)､課税売上(売上返品等の金額を売上高から控除する方法の場合)
            SetSingleElementValue(xElement, "CTD00060", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_gokei, "MONEY")
            ''CTD00080:第一種事業にかかる課税売上高(合計)
            SetSingleElementValue(xElement, "CTD00080", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_kazeiuriage_1, "MONEY")
            ''CTD00090:第一種事業にかかる課税売上高(6.24%)
            SetSingleElementValue(xElement, "CTD00090", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_1, "MONEY")
            ''CTD00100:第一種事業にかかる課税売上高(7.8%)
            SetSingleElementValue(xElement, "CTD00100", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_1, "MONEY")
            ''CTD00120:第一種事業にかかる課税売上高(その他)
            SetSingleElementValue(xElement, "CTD00120", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_1, "MONEY")
            ''CTD00150:第二種事業にかかる課税売上高(合計)
            SetSingleElementValue(xElement, "CTD00150", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_kazeiuriage_2, "MONEY")
            ''CTD00160:第二種事業にかかる課税売上高(6.24%)
            SetSingleElementValue(xElement, "CTD00160", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_2, "MONEY")
            ''CTD00170:第二種事業にかかる課税売上高(7.8%)
            SetSingleElementValue(xElement, "CTD00170", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_2, "MONEY")
            ''CTD00190:第二種事業にかかる課税売上高(その他)
            SetSingleElementValue(xElement, "CTD00190", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_2, "MONEY")
            ''CTD00220:第三種事業にかかる課税売上高(合計)
            SetSingleElementValue(xElement, "CTD00220", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_kazeiuriage_3, "MONEY")
            ''CTD00230:第三種事業にかかる課税売上高(6.24%)
            SetSingleElementValue(xElement, "CTD00230", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_3, "MONEY")
            ''CTD00240:第三種事業にかかる課税売上高(7.8%)
            SetSingleElementValue(xElement, "CTD00240", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_3, "MONEY")
            ''CTD00260:第三種業にかかる課税売上高(その他)
            SetSingleElementValue(xElement, "CTD00260", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_3, "MONEY")
            ''CTD00290:第四種事業にかかる課税売上高(合計)
            SetSingleElementValue(xElement, "CTD00290", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_kazeiuriage_4, "MONEY")
            ''CTD00300:第四種事業にかかる課税売上高(6.24%)
            SetSingleElementValue(xElement, "CTD00300", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_4, "MONEY")
            ''CTD00310:第四種事業にかかる課税売上高(7.8%)
            SetSingleElementValue(xElement, "CTD00310", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_4, "MONEY")
            ''CTD00330:第四種事業にかかる課税売上高(その他)
            SetSingleElementValue(xElement, "CTD00330", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_4, "MONEY")
            ''CTD00360:第五種事業にかかる課税売上高(合計)
            SetSingleElementValue(xElement, "CTD00360", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_kazeiuriage_5, "MONEY")
            ''CTD00370:第五種事業にかかる課税売上高(6.24%)
            SetSingleElementValue(xElement, "CTD00370", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_5, "MONEY")
            ''CTD00380:第五種事業にかかる課税売上高(7.8%)
            SetSingleElementValue(xElement, "CTD00380", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_5, "MONEY")
            ''CTD00400:第五種事業にかかる課税売上高(その他)
            SetSingleElementValue(xElement, "CTD00400", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_5, "MONEY")
            ''CTD00430:第六種事業にかかる課税売上高(合計)
            SetSingleElementValue(xElement, "CTD00430", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_kazeiuriage_6, "MONEY")
            ''CTD00440:第六種事業にかかる課税売上高(6.24%)
            SetSingleElementValue(xElement, "CTD00440", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_kazeiuriage_6, "MONEY")
            ''CTD00450:第六種事業にかかる課税売上高(7.8%)
            SetSingleElementValue(xElement, "CTD00450", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_kazeiuriage_6, "MONEY")
            ''CTD00470:第六種事業にかかる課税売上高(その他)
            SetSingleElementValue(xElement, "CTD00470", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_kazeiuriage_6, "MONEY")
            ''CTD00510:第一種事業にかかる支払対価に係る消費税額(合計)
            SetSingleElementValue(xElement, "CTD00510", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_shohi_zei_gaku_gokei, "MONEY")
            ''CTD00520:第一種事業にかかる支払対価に係る消費税額(6.24%)
            SetSingleElementValue(xElement, "CTD00520", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_gokei, "MONEY")
            ''CTD00530:第一種事業にかかる支払対価に係る消費税額(7.8%)
            SetSingleElementValue(xElement, "CTD00530", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_gokei, "MONEY")
            ''CTD00540:第一種事業にかかる支払対価に係る消費税額(その他)
            SetSingleElementValue(xElement, "CTD00540", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_gokei, "MONEY")
            ''CTD00560:第一種事業にかかる支払対価に係る消費税額(合計)
            SetSingleElementValue(xElement, "CTD00560", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_shohi_zei_gaku_1, "MONEY")
            ''CTD00570:第一種事業にかかる支払対価に係る消費税額(6.24%)
            SetSingleElementValue(xElement, "CTD00570", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_1, "MONEY")
            ''CTD00580:第一種事業にかかる支払対価に係る消費税額(7.8%)
            SetSingleElementValue(xElement, "CTD00580", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_1, "MONEY")
            ''CTD00590:第一種事業にかかる支払対価に係る消費税額(その他)
            SetSingleElementValue(xElement, "CTD00590", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_1, "MONEY")
            ''CTD00610:第二種事業にかかる支払対価に係る消費税額(合計)
            SetSingleElementValue(xElement, "CTD00610", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_shohi_zei_gaku_2, "MONEY")
            ''CTD00620:第二種事業にかかる支払対価に係る消費税額(6.24%)
            SetSingleElementValue(xElement, "CTD00620", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_2, "MONEY")
            ''CTD00630:第二種事業にかかる支払対価に係る消費税額(7.8%)
            SetSingleElementValue(xElement, "CTD00630", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_2, "MONEY")
            ''CTD00640:第二種事業にかかる支払対価に係る消費税額(その他)
            SetSingleElementValue(xElement, "CTD00640", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_2, "MONEY")
            ''CTD00660:第三種事業にかかる支払対価に係る消費税額(合計)
            SetSingleElementValue(xElement, "CTD00660", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_shohi_zei_gaku_3, "MONEY")
            ''CTD00670:第三種事業にかかる支払対価に係る消費税額(6.24%)
            SetSingleElementValue(xElement, "CTD00670", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_3, "MONEY")
            ''CTD00680:第三種事業にかかる支払対価に係る消費税額(7.8%)
            SetSingleElementValue(xElement, "CTD00680", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_3, "MONEY")
            ''CTD00690:第三種事業にかかる支払対価に係る消費税額(その他)
            SetSingleElementValue(xElement, "CTD00690", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_3, "MONEY")
            ''CTD00710:第四種事業にかかる支払対価に係る消費税額(合計)
            SetSingleElementValue(xElement, "CTD00710", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_shohi_zei_gaku_4, "MONEY")
            ''CTD00720:第四種事業にかかる支払対価に係る消費税額(6.24%)
            SetSingleElementValue(xElement, "CTD00720", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_4, "MONEY")
            ''CTD00730:第四種事業にかかる支払対価に係る消費税額(7.8%)
            SetSingleElementValue(xElement, "CTD00730", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_4, "MONEY")
            ''CTD00740:第四種事業にかかる支払対価に係る消費税額(その他)
            SetSingleElementValue(xElement, "CTD00740", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_4, "MONEY")
            ''CTD00760:第五種事業にかかる支払対価に係る消費税額(合計)
            SetSingleElementValue(xElement, "CTD00760", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_shohi_zei_gaku_5, "MONEY")
            ''CTD00770:第五種事業にかかる支払対価に係る消費税額(6.24%)
            SetSingleElementValue(xElement, "CTD00770", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_5, "MONEY")
            ''CTD00780:第五種事業にかかる支払対価に係る消費税額(7.8%)
            SetSingleElementValue(xElement, "CTD00780", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_5, "MONEY")
            ''CTD00790:第五種事業にかかる支払対価に係る消費税額(その他)
            SetSingleElementValue(xElement, "CTD00790", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_5, "MONEY")
            ''CTD00810:第六種事業にかかる支払対価に係る消費税額(合計)
            SetSingleElementValue(xElement, "CTD00810", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Jigyo_kubun_shohi_zei_gaku_6, "MONEY")
            ''CTD00820:第六種事業にかかる支払対価に係る消費税額(6.24%)
            SetSingleElementValue(xElement, "CTD00820", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Jigyo_kubun_shohi_zei_gaku_6, "MONEY")
            ''CTD00830:第六種事業にかかる支払対価に係る消費税額(7.8%)
            SetSingleElementValue(xElement, "CTD00830", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Jigyo_kubun_shohi_zei_gaku_6, "MONEY")
            ''CTD00840:第六種事業にかかる支払対価に係る消費税額(その他)
            SetSingleElementValue(xElement, "CTD00840", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Jigyo_kubun_shohi_zei_gaku_6, "MONEY")

        Catch
            ' As above, the bare Throw rethrows the original exception with its stack trace
            ' intact, so the caller sees whichever lookup or write failed first.
            Throw
        Finally
            ' The end marker is logged on success and on failure alike, which closes the start
            ' entry from the beginning of this routine.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
#End Region

End Module
End Namespace
