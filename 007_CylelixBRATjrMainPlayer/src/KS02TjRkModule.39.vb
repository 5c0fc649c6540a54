Option Strict On
Option Explicit On

Imports System.Reflection
Imports System.Xml.Linq
Imports Cylelix.BRA.Common.Database.DataReader
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Ban
Imports Cylelix.BRA.TjrMain.Player
Imports Cylelix.BRA.TjrMain.Player.TjrMainCommonModule
Imports Cylelix.BRA.TjrMain.Player.BanPLayer
Imports Cylelix.BRA.TjrMain.Player.KS02CommonPLayer


    Partial Public Module KS02TjRkModule


        ''' <summary>
        ''' 拡張項目(CD)の設定
        ''' </summary>
        ''' <param name="xElement"></param>
        Private Sub SetEleSHB065_1(ByRef xElement As XElement)
            'KS02基本シート
            Dim commonPLayer As KS02CommonPLayer
            '処理名
            Dim methodbase As MethodBase = MethodInfo.GetCurrentMethod()
            '処理名(開始ログ出力用)
            Const M_START As String = "METHOD_START"
            '処理名(終了ログ出力用)
            Const M_END As String = "METHOD_END"

            ' Every line below reads _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic by key, and it
            ' uses only four keys: 標準税率３, 軽減税率３, その他５ and 合計_. The dictionary and _logger must
            ' both be set before this sub runs. All four keys must be present with non-null rows.
            ' A missing key raises KeyNotFoundException in the middle of the run. The elements
            ' written before that point stay in xElement, and the rest are never set. The total
            ' elements (BCB00200, BCC00050 and each fourth BCD line) are read from the 合計_ row and
            ' not summed from the three rate rows. If that row disagrees with the rate rows, the
            ' XML shows the same disagreement. Within each BCD group, the standard, reduced, other
            ' and total rows go to four consecutive codes. The business-type figures use field
            ' suffixes _1 to _5, and the 除外事業 lines use _6. A new row has to keep the same pattern
            ' of row key, field and code.
            Try
                _logger.WriteInfoLog(methodbase.Name, M_START, Nothing, Nothing)

                '④ 課税標準額に対する消費税額		BCB00020		1
                SetSingleElementValue(xElement, "BCB00020", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.標準税率３).Kazeihyojun_gaku_shohi_zei_gaku, "MONEY")
                '⑥ 課税標準額に対する消費税額		BCB00030		2
                SetSingleElementValue(xElement, "BCB00030", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.軽減税率３).Kazeihyojun_gaku_shohi_zei_gaku, "MONEY")
                '⑧ 課税標準額に対する消費税額		BCB00040		3
                SetSingleElementValue(xElement, "BCB00040", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.その他５).Kazeihyojun_gaku_shohi_zei_gaku, "MONEY")
                '④ 売上対価の返還等に係る消費税額		BCB00070		5
                SetSingleElementValue(xElement, "BCB00070", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.標準税率３).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
                '⑥ 売上対価の返還等に係る消費税額		BCB00080		6
                SetSingleElementValue(xElement, "BCB00080", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.軽減税率３).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
                '⑧ 売上対価の返還等に係る消費税額		BCB00090		7
                SetSingleElementValue(xElement, "BCB00090", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.その他５).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
                '④ 売上対価の返還等に係る消費税額		BCB00120		11
                SetSingleElementValue(xElement, "BCB00120", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.標準税率３).Uriagetaika_henkan_shohi_zei_gaku, "MONEY")
                '⑥ 売上対価の返還等に係る消費税額		BCB00130		12
                SetSingleElementValue(xElement, "BCB00130", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.軽減税率３).Uriagetaika_henkan_shohi_zei_gaku, "MONEY")
                '⑧ 売上対価の返還等に係る消費税額		BCB00140		13
                SetSingleElementValue(xElement, "BCB00140", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.その他５).Uriagetaika_henkan_shohi_zei_gaku, "MONEY")
                '控除対象仕入税額の計算の基礎となる消費税額		BCB00200		81
                SetSingleElementValue(xElement, "BCB00200", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.合計_).Kiso_shohi_zei_gaku, "MONEY")
                '返還等対価に係る税額		BCC00010		㉔		False
                commonPLayer = New KS02CommonPLayer
                ' This is the only element written with "FLAG" instead of "MONEY". Its value is
                ' worked out here and is not read straight from a stored field. Both arguments
                ' come from the 合計_ row, so the per-rate rows never affect it. The second
                ' argument, Sengyo_kojo_taisho_shiire_zei_gaku, is the same field that is written
                ' to BCC00050 just below. If the source of BCC00050 changes, this argument has to
                ' change with it, or the flag and the amount it goes with will drift apart. A new
                ' KS02CommonPLayer is created on every call, so no state from an earlier filing
                ' carries over through commonPLayer.
                SetSingleElementValue(xElement, "BCC00010", 0, commonPLayer.KeisanZeigaku(_t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.合計_).Kiso_shohi_zei_gaku, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.合計_).Sengyo_kojo_taisho_shiire_zei_gaku), "FLAG")
                '控除対象仕入税額		BCC00050		84
                SetSingleElementValue(xElement, "BCC00050", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.合計_).Sengyo_kojo_taisho_shiire_zei_gaku, "MONEY")

                '① ・・・・・・・・・ 卸売業		BCD00030		4
                SetSingleElementValue(xElement, "BCD00030", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.標準税率３).Jigyo_kubun_kazeiuriage_gokei, "MONEY")
                '① ・・・・・・・・・ 小売業		BCD00040		33
                SetSingleElementValue(xElement, "BCD00040", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.軽減税率３).Jigyo_kubun_kazeiuriage_gokei, "MONEY")
                '① ・・・・・・・・・ それ以外の事業		BCD00050		62
                SetSingleElementValue(xElement, "BCD00050", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.その他５).Jigyo_kubun_kazeiuriage_gokei, "MONEY")
                '① 事業区分別の合計額		BCD00060		
                SetSingleElementValue(xElement, "BCD00060", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.合計_).Jigyo_kubun_kazeiuriage_gokei, "MONEY")
                '② 第一種事業（卸売業）		BCD00080		5
                SetSingleElementValue(xElement, "BCD00080", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.標準税率３).Jigyo_kubun_kazeiuriage_1, "MONEY")
                '② 第一種事業（小売業）		BCD00090		34
                SetSingleElementValue(xElement, "BCD00090", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.軽減税率３).Jigyo_kubun_kazeiuriage_1, "MONEY")
                '② 第一種事業（それ以外の事業）		BCD00100		63
                SetSingleElementValue(xElement, "BCD00100", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.その他５).Jigyo_kubun_kazeiuriage_1, "MONEY")
                '② 課税売上額の合計額		BCD00110		
                SetSingleElementValue(xElement, "BCD00110", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.合計_).Jigyo_kubun_kazeiuriage_1, "MONEY")
                '③ 第二種事業（卸売業）		BCD00140		6
                SetSingleElementValue(xElement, "BCD00140", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.標準税率３).Jigyo_kubun_kazeiuriage_2, "MONEY")
                '③ 第二種事業（小売業）		BCD00150		35
                SetSingleElementValue(xElement, "BCD00150", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.軽減税率３).Jigyo_kubun_kazeiuriage_2, "MONEY")
                '③ 第二種事業（それ以外の事業）		BCD00160		64
                SetSingleElementValue(xElement, "BCD00160", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.その他５).Jigyo_kubun_kazeiuriage_2, "MONEY")
                '③ 課税売上額の合計額		BCD00170		
                SetSingleElementValue(xElement, "BCD00170", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.合計_).Jigyo_kubun_kazeiuriage_2, "MONEY")
                '④ 第三種事業（卸売業）		BCD00200		7
                SetSingleElementValue(xElement, "BCD00200", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.標準税率３).Jigyo_kubun_kazeiuriage_3, "MONEY")
                '④ 第三種事業（小売業）		BCD00210		36
                SetSingleElementValue(xElement, "BCD00210", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.軽減税率３).Jigyo_kubun_kazeiuriage_3, "MONEY")
                '④ 第三種事業（それ以外の事業）		BCD00220		65
                SetSingleElementValue(xElement, "BCD00220", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.その他５).Jigyo_kubun_kazeiuriage_3, "MONEY")
                '④ 第三種事業　課税売上額の合計額		BCD00230		
                SetSingleElementValue(xElement, "BCD00230", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.合計_).Jigyo_kubun_kazeiuriage_3, "MONEY")
                '⑤ 第四種事業（卸売業）		BCD00260		12
                SetSingleElementValue(xElement, "BCD00260", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.標準税率３).Jigyo_kubun_kazeiuriage_4, "MONEY")
                '⑤ 第四種事業（小売業）		BCD00270		41
                SetSingleElementValue(xElement, "BCD00270", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.軽減税率３).Jigyo_kubun_kazeiuriage_4, "MONEY")
                '⑤ 第四種事業（それ以外の事業）		BCD00280		70
                SetSingleElementValue(xElement, "BCD00280", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.その他５).Jigyo_kubun_kazeiuriage_4, "MONEY")
                '⑤ 第四種事業 課税売上額の合計額		BCD00290		
                SetSingleElementValue(xElement, "BCD00290", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.合計_).Jigyo_kubun_kazeiuriage_4, "MONEY")
                '⑥ 第五種事業（卸売業）		BCD00320		2
                SetSingleElementValue(xElement, "BCD00320", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.標準税率３).Jigyo_kubun_kazeiuriage_5, "MONEY")
                '⑥ 第五種事業（小売業）		BCD00330		31
                SetSingleElementValue(xElement, "BCD00330", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.軽減税率３).Jigyo_kubun_kazeiuriage_5, "MONEY")
                '⑥ 第五種事業（それ以外の事業）		BCD00340		60
                SetSingleElementValue(xElement, "BCD00340", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.その他５).Jigyo_kubun_kazeiuriage_5, "MONEY")
                '⑥ 第五種事業 課税売上額の合計額		BCD00350		
                SetSingleElementValue(xElement, "BCD00350", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.合計_).Jigyo_kubun_kazeiuriage_5, "MONEY")

                '⑥ 除外事業（卸売業）		BCD00690		
                SetSingleElementValue(xElement, "BCD00690", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.標準税率３).Jigyo_kubun_kazeiuriage_6, "MONEY")
                '⑥ 除外事業（小売業）		BCD00700		
                SetSingleElementValue(xElement, "BCD00700", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.軽減税率３).Jigyo_kubun_kazeiuriage_6, "MONEY")
                '⑥ 除外事業（それ以外の事業）		BCD00710		
                SetSingleElementValue(xElement, "BCD00710", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.その他５).Jigyo_kubun_kazeiuriage_6, "MONEY")
                '⑥ 除外事業 課税売上額の合計額		BCD00720		
                SetSingleElementValue(xElement, "BCD00720", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.合計_).Jigyo_kubun_kazeiuriage_6, "MONEY")

                '① 事業区分別の合計額に対する消費税額 (消費税額の計算 　　　　(１)　　　）		BCD00390		10			10
                SetSingleElementValue(xElement, "BCD00390", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.標準税率３).Jigyo_kubun_shohi_zei_gaku_gokei, "MONEY")
                '① 事業区分別の合計額に対する消費税額 (消費税額の計算 　　　　(１)　　　）		BCD00400		39			39
                SetSingleElementValue(xElement, "BCD00400", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.軽減税率３).Jigyo_kubun_shohi_zei_gaku_gokei, "MONEY")
                '① 事業区分別の合計額に対する消費税額 (消費税額の計算 　　　　(１)　　　）		BCD00410		68			68
                SetSingleElementValue(xElement, "BCD00410", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.その他５).Jigyo_kubun_shohi_zei_gaku_gokei, "MONEY")
                '① 事業区分別の合計額に対する消費税額 (消費税額の計算 　　　　(１)　　　）		BCD00420		
                SetSingleElementValue(xElement, "BCD00420", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.合計_).Jigyo_kubun_shohi_zei_gaku_gokei, "MONEY")
                '② 第一種事業	　　消費税額		BCD00440		17			17
                SetSingleElementValue(xElement, "BCD00440", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.標準税率３).Jigyo_kubun_shohi_zei_gaku_1, "MONEY")
                '② 第一種事業	消費税額		BCD00450		46			46
                SetSingleElementValue(xElement, "BCD00450", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.軽減税率３).Jigyo_kubun_shohi_zei_gaku_1, "MONEY")
                '② 第一種事業	消費税額		BCD00460		75			75
                SetSingleElementValue(xElement, "BCD00460", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.その他５).Jigyo_kubun_shohi_zei_gaku_1, "MONEY")
                '② 第一種事業	消費税額		BCD00470		
                SetSingleElementValue(xElement, "BCD00470", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.合計_).Jigyo_kubun_shohi_zei_gaku_1, "MONEY")
                '③ 第二種事業	消費税額		BCD00490
                SetSingleElementValue(xElement, "BCD00490", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.標準税率３).Jigyo_kubun_shohi_zei_gaku_2, "MONEY")
                '③ 第二種事業	消費税額		BCD00500
                SetSingleElementValue(xElement, "BCD00500", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.軽減税率３).Jigyo_kubun_shohi_zei_gaku_2, "MONEY")
                '③ 第二種事業	消費税額		BCD00510
                SetSingleElementValue(xElement, "BCD00510", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.その他５).Jigyo_kubun_shohi_zei_gaku_2, "MONEY")
                '③ 第二種事業	消費税額		BCD00520		
                SetSingleElementValue(xElement, "BCD00520", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.合計_).Jigyo_kubun_shohi_zei_gaku_2, "MONEY")
                '④ 第三種事業	　　消費税額		BCD00540
                SetSingleElementValue(xElement, "BCD00540", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.標準税率３).Jigyo_kubun_shohi_zei_gaku_3, "MONEY")
                '④ 第三種事業	　　消費税額		BCD00550
                SetSingleElementValue(xElement, "BCD00550", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.軽減税率３).Jigyo_kubun_shohi_zei_gaku_3, "MONEY")
                '④ 第三種事業	　　消費税額		BCD00560
                SetSingleElementValue(xElement, "BCD00560", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.その他５).Jigyo_kubun_shohi_zei_gaku_3, "MONEY")
                '④ 第三種事業	　　消費税額		BCD00570		
                SetSingleElementValue(xElement, "BCD00570", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.合計_).Jigyo_kubun_shohi_zei_gaku_3, "MONEY")
                '⑤ 第四種事業	　　消費税額		BCD00590
                SetSingleElementValue(xElement, "BCD00590", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.標準税率３).Jigyo_kubun_shohi_zei_gaku_4, "MONEY")
                '⑤ 第四種事業	　　消費税額		BCD00600
                SetSingleElementValue(xElement, "BCD00600", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.軽減税率３).Jigyo_kubun_shohi_zei_gaku_4, "MONEY")
                '⑤ 第四種事業	　　消費税額		BCD00610
                SetSingleElementValue(xElement, "BCD00610", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.その他５).Jigyo_kubun_shohi_zei_gaku_4, "MONEY")
                '⑤ 第四種事業	　　消費税額		BCD00620		
                SetSingleElementValue(xElement, "BCD00620", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.合計_).Jigyo_kubun_shohi_zei_gaku_4, "MONEY")
                '⑥ 第五種事業	　　消費税額		BCD00640
                SetSingleElementValue(xElement, "BCD00640", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.標準税率３).Jigyo_kubun_shohi_zei_gaku_5, "MONEY")
                '⑥ 第五種事業	　　消費税額		BCD00650
                SetSingleElementValue(xElement, "BCD00650", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.軽減税率３).Jigyo_kubun_shohi_zei_gaku_5, "MONEY")
                '⑥ 第五種事業	　　消費税額		BCD00660
                SetSingleElementValue(xElement, "BCD00660", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.その他５).Jigyo_kubun_shohi_zei_gaku_5, "MONEY")
                '⑥ 第五種事業	　　消費税額		BCD00670		
                SetSingleElementValue(xElement, "BCD00670", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.合計_).Jigyo_kubun_shohi_zei_gaku_5, "MONEY")

                '⑥	除外事業	　　消費税額		BCD00750			
                SetSingleElementValue(xElement, "BCD00750", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.標準税率３).Jigyo_kubun_shohi_zei_gaku_6, "MONEY")
                '⑥	除外事業	　　消費税額		BCD00760			
                SetSingleElementValue(xElement, "BCD00760", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.軽減税率３).Jigyo_kubun_shohi_zei_gaku_6, "MONEY")
                '⑥	除外事業	　　消費税額		BCD00770			
                SetSingleElementValue(xElement, "BCD00770", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.その他５).Jigyo_kubun_shohi_zei_gaku_6, "MONEY")
                '⑥	除外事業	　　消費税額		BCD00780			
                SetSingleElementValue(xElement, "BCD00780", 0, _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic(TaxRate.合計_).Jigyo_kubun_shohi_zei_gaku_6, "MONEY")

            Catch ex As Exception
                ' A bare Throw rethrows the original exception with its stack trace intact, and
                ' nothing is logged or wrapped here. The caller gets the same exception that came
                ' from the dictionary lookup or the element write. Nothing undoes the changes
                ' already made to xElement.
                Throw
            Finally
                ' This runs on both success and failure, so every start log entry gets a matching
                ' end log entry. The end entry does not mean the step succeeded. A failure shows
                ' up only through the exception that is rethrown above. It also shows up in
                ' whatever elements were left unset.
                _logger.WriteInfoLog(methodbase.Name, M_END, Nothing, Nothing)
            End Try
        End Sub

    End Module

