' Fills one XML element of the consumption-tax schedule with amounts drawn from the module-level
' per-key table `_t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic`, writing each figure through
' `SetSingleElementValue` under a fixed element code. The single `Sub` only reads that table and
' `_logger`, so both must be set up before it runs. Apart from one derived figure, every value is
' copied straight from a table entry. `Option Strict Off` lets the `Object` result of that derived
' figure be passed on without an explicit cast.
Option Strict Off
Option Explicit On

Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.BRACommon2019.Common
Imports Cylelix.BRA.TjrMain.Common
Imports Cylelix.BRA.TjrMain.Player
Imports Cylelix.BRA.BRAString2019.BRAStringFunc
Imports Cylelix.BRA.BRADateFormat2019.DateFormatFunc
Imports Cylelix.BRA.BRANumberFormat2019.NumberFormatFun
Imports System.Data.SQLite
Imports System.Xml.Linq
Imports Cylelix.BRA.Staff

Namespace Player
Partial Public Module KS02TjRkModule

    ' ロガー

#Region "法人税/申告書/添付資料/消費税（簡易課税）/別表五（一）"
    ''' <summary>
    ''' （ＳＨＢ０５５＿２）消費税の確定申告書付表五（一）をセットする
    ''' </summary>
    ''' <param name="xElement">（「第二十九号様式等」下の）「消費税及び地方消費税の確定申告書付表」下の「課税売上割合・控除対象仕入税額等の計算表及び死亡した事業者の消費税及び地方消費税の確定申告明細書」下</param>
    Private Sub SetEleSHB055_2(ByRef xElement As XElement)

        ' メソッド名取得 ※ログ出力用
        Dim procName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

        ' The body repeats one pattern 18 times. For a group, the same property is read from the
        ' entries with keys 99, 18, 10 and 0, in that order, and written to four element codes 10
        ' apart. For example, `Tokureikeisan_2_4_75pc` goes to CTE00450 from key 99, CTE00460 from
        ' key 18, CTE00470 from key 10 and CTE00480 from key 0. The `Tokureikeisan_a_b_75pc`
        ' groups cover each pair a<b from 1 to 6, fifteen in all. To find where a figure lands,
        ' follow the property named in the call rather than the labels above it. Every call passes
        ' 0 as its third argument.
        Try

            ' メソッドスタートログ
            _logger.WriteInfoLog(procName, "METHOD_START", Nothing, Nothing)

            '	この税率を適用する資産の譲渡等（返還等対価に係る譲渡等及びその他の調整対象固定資産に係る課税仕入れ等を除く。）につき控除対象仕入税額の計算の基礎となる消費税額
            '	CTE00020 ←（下表の該当するCS1000100の集計区分に該当する差引税額消費課計
            SetSingleElementValue(xElement, "CTE00020", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Gensokukeisan_kojo_taisho_shiire_zei_gaku, "MONEY")
            'この税率を適用する返還等対価に係る税額
            'CTE00030 ←（下表の該当するCS1000100の集計区分に該当する返還等対価に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00030", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Gensokukeisan_kojo_taisho_shiire_zei_gaku, "MONEY")
            'この税率を適用する売上対価の返還等に係る税額
            'CTE00040 ←（下表の該当するCS1000100の集計区分に該当する売上対価の返還等に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00040", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Gensokukeisan_kojo_taisho_shiire_zei_gaku, "MONEY")
            'この税率を適用する控除対象仕入税額等の計算の基礎となる消費税額
            'CTE00050 ←（下表の該当するCS1000100の集計区分に該当する控除対象仕入税額等の計算の基礎となる消費税額消費課計
            SetSingleElementValue(xElement, "CTE00050", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Gensokukeisan_kojo_taisho_shiire_zei_gaku, "MONEY")

            ' 金額を計算する(消費税課税取引計)の「特例計算(一の事業)」欄の「7.5%適用分」金額を計算
            Dim SB05520010 As Object
            ' A fresh `KS02CommonPLayer` is created on each call, used once and then dropped.
            ' `KeisanZeigaku` takes `Kiso_shohi_zei_gaku` and `Tokureikeisan_1jigyo_75pc`, both
            ' from the key-0 entry. Its result is the only value in this method that is computed
            ' here instead of copied from the table. It is held as `Object`, so whatever type
            ' `KeisanZeigaku` returns is passed on unchanged.
            Dim commonPLayer As New KS02CommonPLayer()
            'SB05520010 ←（下表の該当するCS1000100の集計区分に該当する特例計算(一の事業)_75%適用分消費課計
            SB05520010 = commonPLayer.KeisanZeigaku(_t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Kiso_shohi_zei_gaku, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_1jigyo_75pc)
            ' CTE00080 receives the computed value with the format argument "FLAG". Every other
            ' write in this method uses "MONEY". It is a single element, not one of the four-code
            ' groups around it.
            SetSingleElementValue(xElement, "CTE00080", 0, SB05520010, "FLAG")
            '(4)　控除対象仕入税額の計算の特例（従事割合による計算）
            '			①　第一種事業に係る消費税額
            '			CTE00090 ←（下表の該当するCS1000100の集計区分に該当する第一種事業に係る消費税額消費課計
            SetSingleElementValue(xElement, "CTE00090", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_1jigyo_75pc, "MONEY")
            'この税率を適用する返還等対価に係る税額
            'CTE00100 ←（下表の該当するCS1000100の集計区分に該当する返還等対価に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00100", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_1jigyo_75pc, "MONEY")
            'この税率を適用する売上対価の返還等に係る税額
            'CTE00110 ←（下表の該当するCS1000100の集計区分に該当する売上対価の返還等に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00110", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_1jigyo_75pc, "MONEY")
            'この税率を適用する控除対象仕入税額等の計算の基礎となる消費税額
            'CTE00120 ←（下表の該当するCS1000100の集計区分に該当する控除対象仕入税額等の計算の基礎となる消費税額消費課計
            SetSingleElementValue(xElement, "CTE00120", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_1jigyo_75pc, "MONEY")
            '{②　第二種事業に係る消費税額}------SB05520100(1)  6. 控除対象仕入税額の計算の特例（みなし仕入れ率による計算）の「金額を計算する(消費税課税取引計)」欄の「７．５%適用分」で別途計算

            '			④　第四種事業に係る消費税額
            'CTE00150 ←（下表の該当するCS1000100の集計区分に該当する第四種事業に係る消費税額消費課計
            SetSingleElementValue(xElement, "CTE00150", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_1_2_75pc, "MONEY")
            'この税率を適用する返還等対価に係る税額
            'CTE00160 ←（下表の該当するCS1000100の集計区分に該当する返還等対価に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00160", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_1_2_75pc, "MONEY")
            'この税率を適用する売上対価の返還等に係る税額
            'CTE00170 ←（下表の該当するCS1000100の集計区分に該当する売上対価の返還等に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00170", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_1_2_75pc, "MONEY")
            'この税率を適用する控除対象仕入税額等の計算の基礎となる消費税額
            'CTE00180 ←（下表の該当するCS1000100の集計区分に該当する控除対象仕入税額等の計算の基礎となる消費税額消費課計
            SetSingleElementValue(xElement, "CTE00180", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_1_2_75pc, "MONEY")
            '{⑤　第五種事業に係る消費税額}------SB05520200(1)  6. 控除対象仕入税額の計算の特例（みなし仕入れ率による計算）の「金額を計算する(消費税課税取引計)」欄の「７．５%適用分」で別途計算

            '{⑥　第六種事業に係る消費税額}	------SB05520300(2)  6. 控除対象仕入税額の計算の特例（みなし仕入れ率による計算）の「金額を計算する(消費税課税取引計)」欄の「第六種」の「７．５%適用分」欄の左から　で別途計算
            'CTE00200 ←（下表の該当するCS1000100の集計区分に該当する第六種事業に係る消費税額消費課計
            SetSingleElementValue(xElement, "CTE00200", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_1_3_75pc, "MONEY")
            'この税率を適用する返還等対価に係る税額
            'CTE00210 ←（下表の該当するCS1000100の集計区分に該当する返還等対価に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00210", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_1_3_75pc, "MONEY")
            'この税率を適用する売上対価の返還等に係る税額
            'CTE00220 ←（下表の該当するCS1000100の集計区分に該当する売上対価の返還等に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00220", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_1_3_75pc, "MONEY")
            'この税率を適用する控除対象仕入税額等の計算の基礎となる消費税額
            'CTE00230 ←（下表の該当するCS1000100の集計区分に該当する控除対象仕入税額等の計算の基礎となる消費税額消費課計
            SetSingleElementValue(xElement, "CTE00230", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_1_3_75pc, "MONEY")
            '{⑦　第三種事業に係る消費税額}		------SB05520400(1)  6. 控除対象仕入税額の計算の特例（みなし仕入れ率による計算）の「金額を計算する(消費税課税取引計)」欄の「７．５%適用分」で別途計算
            'CTE00250 ←（下表の該当するCS1000100に該当する第三種事業に係る消費税額消費課計
            SetSingleElementValue(xElement, "CTE00250", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_1_4_75pc, "MONEY")
            'この税率を適用する返還等対価に係る税額
            'CTE00260 ←（下表の該当するCS1000100に該当する返還等対価に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00260", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_1_4_75pc, "MONEY")
            'この税率を適用する売上対価の返還等に係る税額
            'CTE00270 ←（下表の該当するCS1000100の集計区分に該当する売上対価の返還等に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00270", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_1_4_75pc, "MONEY")
            'この税率を適用する控除対象仕入税額等の計算の基礎となる消費税額
            'CTE00280 ←（下表の該当するCS1000100の集計区分に該当する控除対象仕入税額等の計算の基礎となる消費税額消費課計
            SetSingleElementValue(xElement, "CTE00280", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_1_4_75pc, "MONEY")
            '{⑧　第二種事業に係る消費税額}		------SB05520150(1) ③  6. 控除対象仕入税額の計算の特例（みなし仕入れ率による計算）の「金額を計算する(消費税課税取引計)」欄の「７．５%適用分」で別途計算
            'CTE00300 ←（下表の該当するCS1000100の集計区分に該当する第五種事業に係る消費税額消費課計
            SetSingleElementValue(xElement, "CTE00300", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_1_5_75pc, "MONEY")
            'この税率を適用する返還等対価に係る税額
            'CTE00310 ←（下表の該当するCS1000100の集計区分に該当する返還等対価に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00310", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_1_5_75pc, "MONEY")
            'この税率を適用する売上対価の返還等に係る税額
            'CTE00320 ←（下表の該当するCS1000100の集計区分に該当する売上対価の返還等に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00320", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_1_5_75pc, "MONEY")
            'この税率を適用する控除対象仕入税額等の計算の基礎となる消費税額
            'CTE00330 ←（下表の該当するCS1000100の集計区分に該当する控除対象仕入税額等の計算の基礎となる消費税額消費課計
            SetSingleElementValue(xElement, "CTE00330", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_1_5_75pc, "MONEY")
            '{⑨　第六種事業に係る消費税額}		------SB05520300(2) ⑥  6. 控除対象仕入税額の計算の特例（みなし仕入れ率による計算）の「金額を計算する(消費税課税取引計)」欄の「７．５%適用分」の、第六種の右側で別途計算
            'CTE00350 ←（下表の該当するCS1000100の集計区分に該当する第六種事業に係る消費税額消費課計
            SetSingleElementValue(xElement, "CTE00350", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_1_6_75pc, "MONEY")
            'この税率を適用する返還等対価に係る税額
            'CTE00360 ←（下表の該当するCS1000100の集計区分に該当する返還等対価に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00360", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_1_6_75pc, "MONEY")
            'この税率を適用する売上対価の返還等に係る税額
            'CTE00370 ←（下表の該当するCS1000100の集計区分に該当する売上対価の返還等に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00370", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_1_6_75pc, "MONEY")
            'この税率を適用する控除対象仕入税額等の計算の基礎となる消費税額
            'CTE00380 ←（下表の該当するCS1000100の集計区分に該当する控除対象仕入税額等の計算の基礎となる消費税額消費課計
            SetSingleElementValue(xElement, "CTE00380", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_1_6_75pc, "MONEY")
            '	に係る税額の計算（課税資産の譲渡等に係る特例計算）の「金額を計算する(消費税課税取引計)」欄の「特例計算(二の事業)」欄の「7.5%適用分」金額を計算
            '(5)　控除対象仕入税額の計算の特例（みなし仕入れ率による計算）

            '控除対象仕入税額の計算の特例「金額を計算する(消費税課税取引計)」欄の「特例計算(二の事業)」欄「7.5%適用分」金額を計算
            '(第十二種の「みなし仕入れ率」の場合）--------CTE00533
            '			②　第二種事業に係る消費税額
            'CTE00400 ←（下表の該当するCS1000100の集計区分に該当する第二種事業に係る消費税額消費課計
            SetSingleElementValue(xElement, "CTE00400", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_2_3_75pc, "MONEY")
            'この税率を適用する返還等対価に係る税額
            'CTE00410 ←（下表の該当するCS1000100の集計区分に該当する返還等対価に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00410", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_2_3_75pc, "MONEY")
            'この税率を適用する売上対価の返還等に係る税額
            'CTE00420 ←（下表の該当するCS1000100の集計区分に該当する売上対価の返還等に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00420", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_2_3_75pc, "MONEY")
            'この税率を適用する控除対象仕入税額等の計算の基礎となる消費税額
            'CTE00430 ←（下表の該当するCS1000100の集計区分に該当する控除対象仕入税額等の計算の基礎となる消費税額消費課計
            SetSingleElementValue(xElement, "CTE00430", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_2_3_75pc, "MONEY")
            '{②　第二種事業に係る消費税額}
            '（第十三種の「みなし仕入れ率」の場合）-------CTE00534
            '			④　第四種事業に係る消費税額
            'CTE00450 ←（下表の該当するCS1000100の集計区分に該当する第四種事業に係る消費税額消費課計
            SetSingleElementValue(xElement, "CTE00450", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_2_4_75pc, "MONEY")
            'この税率を適用する返還等対価に係る税額
            'CTE00460 ←（下表の該当するCS1000100の集計区分に該当する返還等対価に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00460", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_2_4_75pc, "MONEY")
            'この税率を適用する売上対価の返還等に係る税額
            'CTE00470 ←（下表の該当するCS1000100の集計区分に該当する売上対価の返還等に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00470", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_2_4_75pc, "MONEY")
            'この税率を適用する控除対象仕入税額等の計算の基礎となる消費税額
            'CTE00480 ←（下表の該当するCS1000100の集計区分に該当する控除対象仕入税額等の計算の基礎となる消費税額消費課計
            SetSingleElementValue(xElement, "CTE00480", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_2_4_75pc, "MONEY")
            '{⑤　第五種事業に係る消費税額}
            '（第十六種の「みなし仕入れ率」の場合）-------CTE00535
            'CTE00500 ←（下表の該当するCS1000100の集計区分に該当する第五種事業に係る消費税額消費課計
            SetSingleElementValue(xElement, "CTE00500", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_2_5_75pc, "MONEY")
            'この税率を適用する返還等対価に係る税額
            'CTE00510 ←（下表の該当するCS1000100の集計区分に該当する返還等対価に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00510", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_2_5_75pc, "MONEY")
            'この税率を適用する売上対価の返還等に係る税額
            'CTE00520 ←（下表の該当するCS1000100の集計区分に該当する売上対価の返還等に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00520", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_2_5_75pc, "MONEY")
            'この税率を適用する控除対象仕入税額等の計算の基礎となる消費税額
            'CTE00530 ←（下表の該当するCS1000100の集計区分に該当する控除対象仕入税額等の計算の基礎となる消費税額消費課計
            SetSingleElementValue(xElement, "CTE00530", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_2_5_75pc, "MONEY")
            '{⑥　第三種事業に係る消費税額}
            '（第十四種の「みなし仕入れ率」の場合）-------CTE00536
            'CTE00550 ←（下表の該当するCS1000100の集計区分に該当する第六種事業に係る消費税額消費課計
            SetSingleElementValue(xElement, "CTE00550", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_2_6_75pc, "MONEY")
            'この税率を適用する返還等対価に係る税額
            'CTE00560 ←（下表の該当するCS1000100の集計区分に該当する返還等対価に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00560", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_2_6_75pc, "MONEY")
            'この税率を適用する売上対価の返還等に係る税額
            'CTE00570 ←（下表の該当するCS1000100の集計区分に該当する売上対価の返還等に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00570", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_2_6_75pc, "MONEY")
            'この税率を適用する控除対象仕入税額等の計算の基礎となる消費税額
            'CTE00580 ←（下表の該当するCS1000100の集計区分に該当する控除対象仕入税額等の計算の基礎となる消費税額消費課計
            SetSingleElementValue(xElement, "CTE00580", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_2_6_75pc, "MONEY")

            '	に係る税額の計算（課税資産の譲渡等に係る特例計算）の「金額を計算する(消費税課税取引計)」欄の「特例計算(三の事業)」欄の「7.5%適用分」金額を計算
            '(第十七種の「みなし仕入れ率」の場合）------CTE00600
            'CTE00600 ←（下表の該当するCS1000100の集計区分に該当する第二種事業に係る消費税額消費課計
            SetSingleElementValue(xElement, "CTE00600", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_3_4_75pc, "MONEY")
            'この税率を適用する返還等対価に係る税額
            'CTE00610 ←（下表の該当するCS1000100の集計区分に該当する返還等対価に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00610", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_3_4_75pc, "MONEY")
            'この税率を適用する売上対価の返還等に係る税額
            'CTE00620 ←（下表の該当するCS1000100の集計区分に該当する売上対価の返還等に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00620", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_3_4_75pc, "MONEY")
            'この税率を適用する控除対象仕入税額等の計算の基礎となる消費税額
            'CTE00630 ←（下表の該当するCS1000100の集計区分に該当する控除対象仕入税額等の計算の基礎となる消費税額消費課計
            SetSingleElementValue(xElement, "CTE00630", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_3_4_75pc, "MONEY")
            '{④　第四種事業に係る消費税額}------CTE00601
            '（第十八種の「みなし仕入れ率」の場合）-------CTE00610
            '			⑤　第五種事業に係る消費税額
            'CTE00650 ←（下表の該当するCS1000100の集計区分に該当する第五種事業に係る消費税額消費課計
            SetSingleElementValue(xElement, "CTE00650", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_3_5_75pc, "MONEY")
            'この税率を適用する返還等対価に係る税額
            'CTE00660 ←（下表の該当するCS1000100の集計区分に該当する返還等対価に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00660", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_3_5_75pc, "MONEY")
            'この税率を適用する売上対価の返還等に係る税額
            'CTE00670 ←（下表の該当するCS1000100の集計区分に該当する売上対価の返還等に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00670", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_3_5_75pc, "MONEY")
            'この税率を適用する控除対象仕入税額等の計算の基礎となる消費税額
            'CTE00680 ←（下表の該当するCS1000100の集計区分に該当する控除対象仕入税額等の計算の基礎となる消費税額消費課計
            SetSingleElementValue(xElement, "CTE00680", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_3_5_75pc, "MONEY")
            '{⑥　第六種事業に係る消費税額}
            '（第十九種の「みなし仕入れ率」の場合）-------CTE00620
            'CTE00700 ←（下表の該当するCS1000100の集計区分に該当する第六種事業に係る消費税額消費課計
            SetSingleElementValue(xElement, "CTE00700", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_3_6_75pc, "MONEY")
            'この税率を適用する返還等対価に係る税額
            'CTE00710 ←（下表の該当するCS1000100の集計区分に該当する返還等対価に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00710", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_3_6_75pc, "MONEY")
            'この税率を適用する売上対価の返還等に係る税額
            'CTE00720 ←（下表の該当するCS1000100の集計区分に該当する売上対価の返還等に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00720", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_3_6_75pc, "MONEY")
            'この税率を適用する控除対象仕入税額等の計算の基礎となる消費税額
            'CTE00730 ←（下表の該当するCS1000100の集計区分に該当する控除対象仕入税額等の計算の基礎となる消費税額消費課計
            SetSingleElementValue(xElement, "CTE00730", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_3_6_75pc, "MONEY")

            '	に係る税額の計算（課税資産の譲渡等に係る特例計算）の「金額を計算する(消費税課税取引計)」欄の「特例計算(四の事業)」欄の「7.5%適用分」金額を計算
            '(第二十種の「みなし仕入れ率」の場合）------CTE00750
            '			②　第二種事業に係る消費税額
            'CTE00750 ←（下表の該当するCS1000100の集計区分に該当する第二種事業に係る消費税額消費課計
            SetSingleElementValue(xElement, "CTE00750", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_4_5_75pc, "MONEY")
            'この税率を適用する返還等対価に係る税額
            'CTE00760 ←（下表の該当するCS1000100の集計区分に該当する返還等対価に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00760", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_4_5_75pc, "MONEY")
            'この税率を適用する売上対価の返還等に係る税額
            'CTE00770 ←（下表の該当するCS1000100の集計区分に該当する売上対価の返還等に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00770", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_4_5_75pc, "MONEY")
            'この税率を適用する控除対象仕入税額等の計算の基礎となる消費税額
            'CTE00780 ←（下表の該当するCS1000100の集計区分に該当する控除対象仕入税額等の計算の基礎となる消費税額消費課計
            SetSingleElementValue(xElement, "CTE00780", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_4_5_75pc, "MONEY")
            '{③　第三種事業に係る消費税額}------CTE00751
            '（第二十一種の「みなし仕入れ率」の場合）-------CTE00760
            '			⑥　第六種事業に係る消費税額
            'CTE00800 ←（下表の該当するCS1000100の集計区分に該当する第六種事業に係る消費税額消費課計
            SetSingleElementValue(xElement, "CTE00800", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_4_6_75pc, "MONEY")
            'この税率を適用する返還等対価に係る税額
            'CTE00810 ←（下表の該当するCS1000100の集計区分に該当する返還等対価に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00810", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_4_6_75pc, "MONEY")
            'この税率を適用する売上対価の返還等に係る税額
            'CTE00820 ←（下表の該当するCS1000100の集計区分に該当する売上対価の返還等に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00820", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_4_6_75pc, "MONEY")
            'この税率を適用する控除対象仕入税額等の計算の基礎となる消費税額
            'CTE00830 ←（下表の該当するCS1000100の集計区分に該当する控除対象仕入税額等の計算の基礎となる消費税額消費課計
            SetSingleElementValue(xElement, "CTE00830", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_4_6_75pc, "MONEY")

            '	に係る税額の計算（課税資産の譲渡等に係る特例計算）の「金額を計算する(消費税課税取引計)」欄の「特例計算(五の事業)」欄の「7.5%適用分」金額を計算
            '(第二十二種の「みなし仕入れ率」の場合）------CTE00850
            '			②　第二種事業に係る消費税額
            'CTE00850 ←（下表の該当するCS1000100の集計区分に該当する第二種事業に係る消費税額消費課計
            SetSingleElementValue(xElement, "CTE00850", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Tokureikeisan_5_6_75pc, "MONEY")
            'この税率を適用する返還等対価に係る税額
            'CTE00860 ←（下表の該当するCS1000100の集計区分に該当する返還等対価に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00860", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Tokureikeisan_5_6_75pc, "MONEY")
            'この税率を適用する売上対価の返還等に係る税額
            'CTE00870 ←（下表の該当するCS1000100の集計区分に該当する売上対価の返還等に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00870", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Tokureikeisan_5_6_75pc, "MONEY")
            'この税率を適用する控除対象仕入税額等の計算の基礎となる消費税額
            'CTE00880 ←（下表の該当するCS1000100の集計区分に該当する控除対象仕入税額等の計算の基礎となる消費税額消費課計
            SetSingleElementValue(xElement, "CTE00880", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Tokureikeisan_5_6_75pc, "MONEY")
            '{②　第二種事業に係る消費税額}
            '（第二十三種の「みなし仕入れ率」の場合）-------CTE00861
            'この税率を適用する控除対象仕入税額
            'CTE00900 ←（下表の該当するCS1000100の集計区分に該当する控除対象仕入税額について消費課計
            SetSingleElementValue(xElement, "CTE00900", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(99).Kojo_taisho_shiire_zei_gaku, "MONEY")
            'この税率を適用する返還等対価に係る税額
            'CTE00910 ←（下表の該当するCS1000100の集計区分に該当する返還等対価に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00910", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(18).Kojo_taisho_shiire_zei_gaku, "MONEY")
            'この税率を適用する売上対価の返還等に係る税額
            'CTE00920 ←（下表の該当するCS1000100の集計区分に該当する売上対価の返還等に係る税額消費課計
            SetSingleElementValue(xElement, "CTE00920", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(10).Kojo_taisho_shiire_zei_gaku, "MONEY")
            'この税率を適用する控除対象仕入税額等の計算の基礎となる消費税額
            'CTE00930 ←（下表の該当するCS1000100の集計区分に該当する控除対象仕入税額等の計算の基礎となる消費税額消費課計
            SetSingleElementValue(xElement, "CTE00930", 0, _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic(0).Kojo_taisho_shiire_zei_gaku, "MONEY")

        Catch ex As Exception
            ' A bare `Throw` rethrows the original exception with its stack trace intact, so the
            ' caller sees exactly what a lookup or a write raised. Nothing here undoes the element
            ' writes that finished before the failure.
            Throw

        Finally
            ' The `Finally` block runs on both normal and exceptional exit, so every METHOD_START
            ' entry is matched by a METHOD_END entry even when the method fails.
            _logger.WriteInfoLog(procName, "METHOD_END", Nothing, Nothing)

        End Try

    End Sub
#End Region
End Module
End Namespace
