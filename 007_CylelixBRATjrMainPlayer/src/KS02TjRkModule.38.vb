' Fills XML form elements for three consumption tax return sheets with money amounts held in
' module-level data, one private method per sheet. Each method binds fixed tag codes to fields of
' records looked up by key in a per-sheet collection (_t377..., _t349..., _t333...); the first
' method also reads the single record _t376. Each binding is one SetSingleElementValue call with
' the element, a tag code, 0 and "MONEY". The methods share the module's _logger and those data
' fields, and none of them checks that the data is filled, so the data must be populated before a
' method runs. All three follow the same order: log start, write tags in a fixed sequence, rethrow
' any failure, and log end in Finally.
Imports System.Reflection
Imports Cylelix.BRA.Common.Common

Partial Module KS02TjRkModule


#Region "消費税申告書ファイル　設定処理"

    ''' <summary>
    ''' 消費税の確定申告書（一般用）第二表兼付表2-三にデータを設定します
    ''' </summary>
    ''' <param name="xElement">消費税の確定申告書（一般用）第二表兼付表2-三データオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub SetEleSHB033(ByRef xElement As XElement)
        ' GetCurrentMethod resolves the running method through reflection, so thisMethod holds
        ' "SetEleSHB033". Both the start entry and the end entry use this value, which lets the
        ' two entries be matched in the log. The name is not hardcoded, so it follows the method
        ' if the method is renamed. The method never reassigns xElement even though the parameter
        ' is ByRef; every change happens through the calls below.
        Dim thisMethod = MethodBase.GetCurrentMethod().Name

        ' Most tags come in pairs that read the same field from entry 18 and then from entry 10.
        ' For example, DTG00110 takes Kobetsutaio_kojo_shohi_zei_gaku from entry 18 and DTG00120
        ' takes the same field from entry 10. Entry 0 is read only once, for DTB00040. DTB00050
        ' through DTC00030 read plain fields of the single _t376 record, with no key. A new tag
        ' should follow the neighbouring pair's key order. The calls run one after another, so a
        ' throw partway through leaves the earlier writes in place and skips the rest.
        Try
            ' The start entry is written inside the Try. If the logger itself throws here, Finally
            ' still runs and tries to write the end entry. The last two arguments are always
            ' Nothing in this file, so the log carries only the method name and the marker text.
            _logger.WriteInfoLog(thisMethod, "METHOD_START", Nothing, Nothing)

            '/KAZEI_SHISAN_GAKU（TAG:DTB00020）
            SetSingleElementValue(xElement, "DTB00020", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(18).Kazeishisan_kazeiuriage_gaku_zeinuki, "MONEY") '課税売上高（税抜き）
            '/KAZEI_SHISAN_GAKU@kind="3"（TAG:DTB00030）
            SetSingleElementValue(xElement, "DTB00030", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(10).Kazeishisan_kazeiuriage_gaku_zeinuki, "MONEY") '軽減税率対象分 税額
            '/KAZEI_SHISAN_GAKU@kind="kei"（TAG:DTB00040）
            SetSingleElementValue(xElement, "DTB00040", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(0).Kazeishisan_kazeiuriage_gaku_zeinuki, "MONEY") '課税売上高（税抜き 8%＋6.3%）

            '/MENZEI_URIAGE_GAKU（TAG:DTB00050）

            SetSingleElementValue(xElement, "DTB00050", 0, _t376_shohizei_ippan_fuhyo2_3.Kazeishisan_menzeiuriage_gaku, "MONEY") '免税売上額

            '/HIKAZEI_SHISAN_YUSHUTSU_GAKU（TAG:DTB00060）
            SetSingleElementValue(xElement, "DTB00060", 0, _t376_shohizei_ippan_fuhyo2_3.Kazeishisan_hikazeishisan_yushutsu_gaku, "MONEY") '非課税資産の輸出売上額

            '/JOTOTAIKA_KAZEISHISAN（TAG:DTB00070）
            SetSingleElementValue(xElement, "DTB00070", 0, _t376_shohizei_ippan_fuhyo2_3.Kazeishisan_jototaika, "MONEY") '譲渡時対価

            '/JOTOTAIKA_KAZEISHISAN（TAG:DTC00010）
            SetSingleElementValue(xElement, "DTC00010", 0, _t376_shohizei_ippan_fuhyo2_3.Shisan_kazeishisan_jototaika, "MONEY") '取得額

            '/JOTOTAIKA_KAZEISHISAN（TAG:DTC00020）
            SetSingleElementValue(xElement, "DTC00020", 0, _t376_shohizei_ippan_fuhyo2_3.Shisan_hikazeiuriage_gaku, "MONEY") '非課税売上額

            '/JOTOTAIKA_KAZEISHISAN（TAG:DTC00030）
            SetSingleElementValue(xElement, "DTC00030", 0, _t376_shohizei_ippan_fuhyo2_3.Shisan_jototaika, "MONEY") '譲渡対価の額

            '/KAZEI_SHIIRE_GAKU（TAG:DTE00020）
            SetSingleElementValue(xElement, "DTE00020", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(18).Kazeishiire_kazeishiire_gaku, "MONEY") '課税仕入れ

            '/KAZEI_SHIIRE_GAKU@kind="3"（TAG:DTE00030）
            SetSingleElementValue(xElement, "DTE00030", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(10).Kazeishiire_kazeishiire_gaku, "MONEY") '課税仕入れ

            '/SHOHIZEI_GAKU@kind="eight"（TAG:DTE00060）
            SetSingleElementValue(xElement, "DTE00060", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(18).Kazeishiire_kazeishiire_shohi_zei_gaku, "MONEY") '消費税額

            '/SHOHIZEI_GAKU@kind="63"（TAG:DTE00070）
            SetSingleElementValue(xElement, "DTE00070", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(10).Kazeishiire_kazeishiire_shohi_zei_gaku, "MONEY") '消費税額

            '/KAZEI_SHIIRE_GAKU@kind="eight"（TAG:DTE00280）
            SetSingleElementValue(xElement, "DTE00280", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(18).Kazeishiire_noinvoice_kazeishiire_gaku, "MONEY") '税込仕入額（税込み 8%）

            '/KAZEI_SHIIRE_GAKU@kind="63"（TAG:DTE00290）
            SetSingleElementValue(xElement, "DTE00290", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(10).Kazeishiire_noinvoice_kazeishiire_gaku, "MONEY") '税込仕入額（税込み 6.3%）

            '/SHOHIZEI_GAKU@kind="3"（TAG:DTE00320）
            SetSingleElementValue(xElement, "DTE00320", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(18).Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku, "MONEY") '経過措置対象 消費税額（軽減8%）

            '/SHOHIZEI_GAKU@kind="kei"（TAG:DTE00330）
            SetSingleElementValue(xElement, "DTE00330", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(10).Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku, "MONEY") '経過措置対象消費税額（軽減6.3%)

            '/KAZEI_KABUTSU_SHOHIZEI_GAKU@kind="eight"（TAG:DTE00160）
            SetSingleElementValue(xElement, "DTE00160", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(18).Kazeishiire_kazeikamotsu_shohi_zei_gaku, "MONEY") '課税貨物に係る消費税額（8%）

            '/KAZEI_KABUTSU_SHOHIZEI_GAKU@kind="kei"（TAG:DTE00170）
            SetSingleElementValue(xElement, "DTE00170", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(10).Kazeishiire_kazeikamotsu_shohi_zei_gaku, "MONEY") '課税貨物に係る消費税額（6.3%）

            '/NOZEI_MENJO_CHOSEI_GAKU@kind="eight"（TAG:DTE00200）
            SetSingleElementValue(xElement, "DTE00200", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(18).Kazeishiire_nouzeimenjo_chosei_gaku, "MONEY") '「消費税額の調整額」納税猶予税額（8%）

            '/NOZEI_MENJO_CHOSEI_GAKU@kind="kei"（TAG:DTE00210）
            SetSingleElementValue(xElement, "DTE00210", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(10).Kazeishiire_nouzeimenjo_chosei_gaku, "MONEY") '「消費税額の調整額」納税猶予税額（6.3%）

            '/SHIIRE_ZEI_GAKU（TAG:DTF00010）
            SetSingleElementValue(xElement, "DTF00010", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(18).Zengakukojotaisho_shiire_zei_gaku, "MONEY") '全額控除対象仕入額（8％）

            '/SHIIRE_ZEI_GAKU（TAG:DTF00020）
            SetSingleElementValue(xElement, "DTF00020", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(10).Zengakukojotaisho_shiire_zei_gaku, "MONEY") '全額控除対象仕入額（6.3％）

            '/KAZEI_URIAGE_SHOHIZEI_GAKU（TAG:DTG00030）
            SetSingleElementValue(xElement, "DTG00030", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(18).Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku, "MONEY") '課税売上額に対する消費税額（8％）

            '/KAZEI_URIAGE_SHOHIZEI_GAKU（TAG:DTG00040）
            SetSingleElementValue(xElement, "DTG00040", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(10).Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku, "MONEY") '課税売上額に対する消費税額（6.3％）

            '/HIKAZEI_KYOTSU_SHOHIZEI_GAKU（TAG:DTG00070）
            SetSingleElementValue(xElement, "DTG00070", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(18).Kobetsutaio_kyotsutaio_shohi_zei_gaku, "MONEY") '非課税資産の輸出等に課税売上に係る消費税額（8％）

            '/HIKAZEI_KYOTSU_SHOHIZEI_GAKU（TAG:DTG00080）
            SetSingleElementValue(xElement, "DTG00080", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(10).Kobetsutaio_kyotsutaio_shohi_zei_gaku, "MONEY") '非課税資産の輸出等に課税売上に係る消費税額（6.3％）

            '/KOJO_SHOHIZEI_GAKU（TAG:DTG00110）
            SetSingleElementValue(xElement, "DTG00110", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(18).Kobetsutaio_kojo_shohi_zei_gaku, "MONEY") '控除対象仕入額に係る消費税額（8％）

            '/KOJO_SHOHIZEI_GAKU（TAG:DTG00120）
            SetSingleElementValue(xElement, "DTG00120", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(10).Kobetsutaio_kojo_shohi_zei_gaku, "MONEY") '控除対象仕入額に係る消費税額（6.3％）

            '/IKKATSUHIREIHAIBUN_KOJO_SHOHIZEI_GAKU（TAG:DTG00150）
            SetSingleElementValue(xElement, "DTG00150", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(18).Ikkatsuhireihaibun_kojo_shohi_zei_gaku, "MONEY") 'うち一括比例配分方式（8％）

            '/IKKATSUHIREIHAIBUN_KOJO_SHOHIZEI_GAKU（TAG:DTG00160）
            SetSingleElementValue(xElement, "DTG00160", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(10).Ikkatsuhireihaibun_kojo_shohi_zei_gaku, "MONEY") 'うち一括比例配分方式（6.3％）

            '/KOJOZEIGAKUCHOSEI_KAZEIWARIAI_HENDO_GAKU（TAG:DTH00020）
            SetSingleElementValue(xElement, "DTH00020", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(18).Kojozeigakuchosei_kazeiwariai_hendo, "MONEY") '課税売上対割合変動、調整対象固定資産の転用（8％）

            '/KOJOZEIGAKUCHOSEI_KAZEIWARIAI_HENDO_GAKU（TAG:DTH00030）
            SetSingleElementValue(xElement, "DTH00030", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(10).Kojozeigakuchosei_kazeiwariai_hendo, "MONEY") '課税売上対割合変動、調整対象固定資産の転用（6.3％）

            '/KOJOZEIGAKUCHOSEI_GYOMUTENYO_GAKU（TAG:DTH00060）
            SetSingleElementValue(xElement, "DTH00060", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(18).Kojozeigakuchosei_gyomutenyo, "MONEY") '業務供用（8％）

            '/KOJOZEIGAKUCHOSEI_GYOMUTENYO_GAKU（TAG:DTH00070）
            SetSingleElementValue(xElement, "DTH00070", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(10).Kojozeigakuchosei_gyomutenyo, "MONEY") '業務供用（6.3％）

            '/KOJOZEIGAKUCHOSEI_KYOJUYOUCHINTAITATEMONO_KASANGAKU（TAG:DTH00100）
            SetSingleElementValue(xElement, "DTH00100", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(18).Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku, "MONEY") '居住用賃貸建物に係る控除対象仕入税額の調整額の加算額（8％）

            '/KOJOZEIGAKUCHOSEI_KYOJUYOUCHINTAITATEMONO_KASANGAKU（TAG:DTH00110）
            SetSingleElementValue(xElement, "DTH00110", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(10).Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku, "MONEY") '居住用賃貸建物に係る控除対象仕入税額の調整額の加算額（6.3％）

            '/KOJO_TAISHO_SHIIRE_ZEI_GAKU（TAG:DTI00020）
            SetSingleElementValue(xElement, "DTI00020", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(18).Kojo_taisho_shiire_zei_gaku, "MONEY") '控除対象仕入額の計算関係（8％）

            '/KOJO_TAISHO_SHIIRE_ZEI_GAKU（TAG:DTI00030）
            SetSingleElementValue(xElement, "DTI00030", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(10).Kojo_taisho_shiire_zei_gaku, "MONEY") '控除対象仕入額の計算関係（6.3％）

            '/KOJOKADAI_CHOSEI_ZEI_GAKU（TAG:DTI00060）
            SetSingleElementValue(xElement, "DTI00060", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(18).Kojokadai_chosei_zei_gaku, "MONEY") 'うち課税売上割合に準ずる割合の適用（8％）

            '/KOJOKADAI_CHOSEI_ZEI_GAKU（TAG:DTI00070）
            SetSingleElementValue(xElement, "DTI00070", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(10).Kojokadai_chosei_zei_gaku, "MONEY") 'うち課税売上割合に準ずる割合の適用（6.3％）

            '/KASHIDAORE_KAISHU_SHOHIZEI_GAKU（TAG:DTJ00010）
            SetSingleElementValue(xElement, "DTJ00010", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(18).Kashidaore_kaishu_shohi_zei_gaku, "MONEY") '貸倒回収に係る消費税額（8％）

            '/KASHIDAORE_KAISHU_SHOHIZEI_GAKU（TAG:DTJ00020）
            SetSingleElementValue(xElement, "DTJ00020", 0, _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic(10).Kashidaore_kaishu_shohi_zei_gaku, "MONEY") '貸倒回収に係る消費税額（6.3％）
        Catch ex As Exception
            ' Throw without an operand rethrows the caught exception with its original stack
            ' trace, so the caller sees the real source, such as a failed lookup or a failed
            ' write. The exception is not logged here; the caller must record or handle it. This
            ' method's log shows only that it started and ended.
            Throw
        Finally
            ' Finally runs both after normal completion and after the rethrow above. As a result,
            ' every run that entered the Try gets one METHOD_END entry, whether or not all tags
            ' were written. A METHOD_END entry therefore does not prove success. Failure has to be
            ' judged from the exception the caller receives.
            _logger.WriteInfoLog(thisMethod, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub


    ''' <summary>
    ''' 消費税の確定申告書（一般用）第四表兼（経過措置用）付表1にデータを設定します
    ''' </summary>
    ''' <param name="xElement">消費税の確定申告書（一般用）第四表兼（経過措置用）付表1データオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub SetEleSHB043(ByRef xElement As XElement)
        ' thisMethod holds "SetEleSHB043" here. It is read once for the start entry and once in
        ' Finally, so both entries carry the same name even if the body fails partway.
        Dim thisMethod = MethodBase.GetCurrentMethod().Name

        ' Tags CSB through CSF00140 come in groups of three that read one field from entries 99,
        ' 18 and 10 in turn. For example, CSB00010, CSB00020 and CSB00030 all read
        ' Kazeihyojun_gaku from those three entries. Entry 0 supplies the single tags CSF00050,
        ' CSF00200, CSG00040 and CSH00040. The CSJ and CSL tags pair entry 99 with entry 10.
        ' CSK00010 reads only entry 99. The method copies stored values and computes no totals, so
        ' agreement between entry 99 and the per-key entries depends on whoever filled _t349.
        Try
            ' Between this start entry and the end entry, the body reads only _t349 and passes
            ' each value to SetSingleElementValue. Any change to the amounts must therefore be
            ' made in _t349 before the call, not in this method.
            _logger.WriteInfoLog(thisMethod, "METHOD_START", Nothing, Nothing)

            '/KAZEIHYOJUN_GAKU（TAG:CSB00010）課税標準額 合計
            SetSingleElementValue(xElement, "CSB00010", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(99).Kazeihyojun_gaku, "MONEY")
            '/KAZEIHYOJUN_GAKU@kind="eight"（TAG:CSB00020）課税標準額 8%適用分
            SetSingleElementValue(xElement, "CSB00020", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(18).Kazeihyojun_gaku, "MONEY")
            '/KAZEIHYOJUN_GAKU@kind="63"（TAG:CSB00030）課税標準額 6.3%適用分
            SetSingleElementValue(xElement, "CSB00030", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(10).Kazeihyojun_gaku, "MONEY")
            '/UCHIWAKE_KAZEIHYOJUN_GAKU_KAZEI_SHISAN_JOTO_GAKU（TAG:CSC00010）課税標準額に対する消費税額 合計
            SetSingleElementValue(xElement, "CSC00010", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(99).Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, "MONEY")
            '/UCHIWAKE_KAZEIHYOJUN_GAKU_KAZEI_SHISAN_JOTO_GAKU@kind="eight"（TAG:CSC00020）課税標準額に対する消費税額 8%適用分
            SetSingleElementValue(xElement, "CSC00020", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(18).Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, "MONEY")
            '/UCHIWAKE_KAZEIHYOJUN_GAKU_KAZEI_SHISAN_JOTO_GAKU@kind="63"（TAG:CSC00030）課税標準額に対する消費税額 6.3%適用分
            SetSingleElementValue(xElement, "CSC00030", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(10).Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, "MONEY")
            '/SHOHI_ZEI_GAKU（TAG:CSD00010）控除対象仕入税額等 合計
            SetSingleElementValue(xElement, "CSD00010", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(99).Shohi_zei_gaku, "MONEY")
            '/SHOHI_ZEI_GAKU@kind="eight"（TAG:CSD00020）控除対象仕入税額等　8%適用分
            SetSingleElementValue(xElement, "CSD00020", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(18).Shohi_zei_gaku, "MONEY")
            '/SHOHI_ZEI_GAKU@kind="63"（TAG:CSD00030）控除対象仕入税額等　6.3%適用分
            SetSingleElementValue(xElement, "CSD00030", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(10).Shohi_zei_gaku, "MONEY")
            '/KASHIDAORE_KAISHU_SHOHIZEI_GAKU（TAG:CSE00010）貸倒回収に係る消費税額 合計
            SetSingleElementValue(xElement, "CSE00010", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(99).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
            '/KASHIDAORE_KAISHU_SHOHIZEI_GAKU@kind="eight"（TAG:CSE00020）貸倒回収に係る消費税額 8%適用分
            SetSingleElementValue(xElement, "CSE00020", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(18).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
            '/KASHIDAORE_KAISHU_SHOHIZEI_GAKU@kind="63"（TAG:CSE00030）貸倒回収に係る消費税額 6.3%適用分
            SetSingleElementValue(xElement, "CSE00030", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(10).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
            '/KOJO_TAISHO_SHIIRE_ZEI_GAKU（TAG:CSF00020）控除対象仕入税額 合計
            SetSingleElementValue(xElement, "CSF00020", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(99).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")
            '/KOJO_TAISHO_SHIIRE_ZEI_GAKU@kind="eight"（TAG:CSF00030）控除対象仕入税額　8%適用分
            SetSingleElementValue(xElement, "CSF00030", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(18).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")
            '/KOJO_TAISHO_SHIIRE_ZEI_GAKU@kind="63"（TAG:CSF00040）控除対象仕入税額　6.3%適用分
            SetSingleElementValue(xElement, "CSF00040", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(10).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")
            '/KOJO_TAISHO_SHIIRE_ZEI_GAKU@kind="noinvoice_eight"（TAG:CSF00050）控除対象仕入税額　　経過措置　8%適用分
            SetSingleElementValue(xElement, "CSF00050", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(0).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")

            '/HENKAN_TAIKA_ZEI_GAKU（TAG:CSF00070）控除対象仕入税額の内　返還等対価に係る税額 合計
            SetSingleElementValue(xElement, "CSF00070", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(99).Kojozeigaku_henkan_taika_zei_gaku, "MONEY")
            '/HENKAN_TAIKA_ZEI_GAKU@kind="eight"（TAG:CSF00080）控除対象仕入税額の内　返還等対価に係る税額　8%適用分
            SetSingleElementValue(xElement, "CSF00080", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(18).Kojozeigaku_henkan_taika_zei_gaku, "MONEY")
            '/HENKAN_TAIKA_ZEI_GAKU@kind="63"（TAG:CSF00090）控除対象仕入税額の内　返還等対価に係る税額　6.3%適用分
            SetSingleElementValue(xElement, "CSF00090", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(10).Kojozeigaku_henkan_taika_zei_gaku, "MONEY")

            '/KASHIDAORE_ZEI_GAKU（TAG:CSF00120）貸倒れに係る税額
            SetSingleElementValue(xElement, "CSF00120", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(99).Kojozeigaku_kashidaore_zei_gaku, "MONEY")
            '/KASHIDAORE_ZEI_GAKU@kind="eight"（TAG:CSF00130）貸倒れに係る税額　8%適用分
            SetSingleElementValue(xElement, "CSF00130", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(18).Kojozeigaku_kashidaore_zei_gaku, "MONEY")
            '/KASHIDAORE_ZEI_GAKU@kind="63"（TAG:CSF00140）貸倒れに係る税額　6.3%適用分
            SetSingleElementValue(xElement, "CSF00140", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(10).Kojozeigaku_kashidaore_zei_gaku, "MONEY")

            '/KOJO_ZEI_GAKU_SHOKEI（TAG:CSF00170）合計額 合計
            SetSingleElementValue(xElement, "CSF00170", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(99).Kojozeigaku_kojo_zei_gaku_shokei, "MONEY")

            '/KOJO_ZEI_GAKU_SHOKEI（TAG:CSF00200）合計額（経過措置対象） 8%適用分
            SetSingleElementValue(xElement, "CSF00200", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(0).Kojozeigaku_kojo_zei_gaku_shokei, "MONEY")

            '/KOJOFUSOKU_KAMPU_ZEI_GAKU（TAG:CSG00010）控除不足還付税額 合計
            SetSingleElementValue(xElement, "CSG00010", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(99).Kojofusoku_kampu_zei_gaku, "MONEY")

            '/KOJOFUSOKU_KAMPU_ZEI_GAKU（TAG:CSG00040）控除不足還付税額（経過措置対象）　8%適用分
            SetSingleElementValue(xElement, "CSG00040", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(0).Kojofusoku_kampu_zei_gaku, "MONEY")

            '/SASHIHIKI_ZEI_GAKU（TAG:CSH00010）差引税額合計 合計
            SetSingleElementValue(xElement, "CSH00010", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(99).Sashihiki_zei_gaku, "MONEY")

            '/SASHIHIKI_ZEI_GAKU（TAG:CSH00040）差引税額合計（経過措置対象）　8%適用分
            SetSingleElementValue(xElement, "CSH00040", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(0).Sashihiki_zei_gaku, "MONEY")

            '/CHIHO_KAZEIHYOJUN_KOJOFUSOKU_KAMPU_ZEI_GAKU（TAG:CSJ00020）課税標準額に対する消費税額（合計）　及び
            SetSingleElementValue(xElement, "CSJ00020", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(99).Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku, "MONEY")
            '/CHIHO_KAZEIHYOJUN_KOJOFUSOKU_KAMPU_ZEI_GAKU（TAG:CSJ00030）課税標準額に対する消費税額（6.3％） 　　譲渡割額
            SetSingleElementValue(xElement, "CSJ00030", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(10).Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku, "MONEY")

            '/CHIHO_KAZEIHYOJUN_SASHIHIKI_ZEI_GAKU（TAG:CSJ00060）課税標準額に対する消費税額（合計）　及び
            SetSingleElementValue(xElement, "CSJ00060", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(99).Chiho_kazeihyojun_sashihiki_zei_gaku, "MONEY")
            '/CHIHO_KAZEIHYOJUN_SASHIHIKI_ZEI_GAKU（TAG:CSJ00070）課税標準額に対する消費税額（6.3％） 　　譲渡割額
            SetSingleElementValue(xElement, "CSJ00070", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(10).Chiho_kazeihyojun_sashihiki_zei_gaku, "MONEY")

            '/GOKEI_SASHIHIKI_CHIHO_KAZEIHYOJUN_ZEI_GAKU（TAG:CSK00010）合計（地方消費税の課税標準となる消費税額）譲渡割額　差引税額
            SetSingleElementValue(xElement, "CSK00010", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(99).Gokei_sashihiki_chiho_kazeihyojun_zei_gaku, "MONEY")

            '/JOTOWARI_GAKU（TAG:CSL00020）譲渡割額（納税額）合計
            SetSingleElementValue(xElement, "CSL00020", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(99).Jotowari_gaku_kampu_gaku, "MONEY")
            '/JOTOWARI_GAKU@kind="63"（TAG:CSL00030）譲渡割額（納税額）6.3%適用分
            SetSingleElementValue(xElement, "CSL00030", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(10).Jotowari_gaku_kampu_gaku, "MONEY")

            '/JOTOWARI_GAKU（TAG:CSL00060）譲渡割額（納付譲渡割額）合計
            SetSingleElementValue(xElement, "CSL00060", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(99).Jotowari_gaku_nouzei_gaku, "MONEY")
            '/JOTOWARI_GAKU（TAG:CSL00070）譲渡割額（納付譲渡割額）6.3%適用分
            SetSingleElementValue(xElement, "CSL00070", 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(10).Jotowari_gaku_nouzei_gaku, "MONEY")

        Catch ex As Exception
            ' Rethrows the original exception unchanged. This can happen, for example, when a key
            ' among 99, 18, 10 and 0 has no usable entry or when a write fails. Tags written
            ' before the failing call stay in xElement, and tags after it are never written. A
            ' caller that catches the exception and keeps xElement may therefore hold a partly
            ' filled sheet.
            Throw
        Finally
            ' Logs METHOD_END with the same thisMethod value as the start entry. This happens on
            ' both the success path and the rethrow path, so the start and end entries always
            ' appear together for a run that reached the Try.
            _logger.WriteInfoLog(thisMethod, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub


    ''' <summary>
    ''' 消費税の確定申告書（一般用）第五表兼（経過措置用）二の一にデータを設定します
    ''' </summary>
    ''' <param name="xElement">消費税の確定申告書（一般用）第五表兼（経過措置用）二の一データオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub SetEleSHB045(ByRef xElement As XElement)
        ' thisMethod holds "SetEleSHB045", which names both log entries of this method.
        Dim thisMethod = MethodBase.GetCurrentMethod().Name

        ' This sheet reads _t333, whose keys are 3, 5, 8 and 0, not the 99/18/10/0 keys of _t349.
        ' A line copied from SetEleSHB043 therefore needs its key changed as well as its tag. Tags
        ' BBB through BBE00140 come in groups of three over keys 3, 5 and 8. For example,
        ' BBB00010, BBB00020 and BBB00030 read Kazeihyojun_gaku from those entries in that order.
        ' Entry 0 supplies BBE00050, BBE00200, BBF00040 and BBG00040. The BBI and BBJ tags read
        ' only entries 5 and 8. No tag here takes a combined total.
        Try
            ' As in the other two methods, the start entry is inside the Try, so the end entry in
            ' Finally is written even if this call or the first lookup fails.
            _logger.WriteInfoLog(thisMethod, "METHOD_START", Nothing, Nothing)

            '/KAZEIHYOJUN_GAKU（TAG:BBB00010）課税標準額　4%適用分
            SetSingleElementValue(xElement, "BBB00010", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(3).Kazeihyojun_gaku, "MONEY")
            '/KAZEIHYOJUN_GAKU@kind="eight"（TAG:BBB00020）課税標準額 8%適用分
            SetSingleElementValue(xElement, "BBB00020", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(5).Kazeihyojun_gaku, "MONEY")
            '/KAZEIHYOJUN_GAKU@kind="63"（TAG:BBB00030）課税標準額 6.3%適用分
            SetSingleElementValue(xElement, "BBB00030", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(8).Kazeihyojun_gaku, "MONEY")

            '/UCHIWAKE_KAZEIHYOJUN_GAKU_KAZEI_SHISAN_JOTO_GAKU（TAG:BBL00010）課税標準額に対する消費税額　4%適用分
            SetSingleElementValue(xElement, "BBL00010", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(3).Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, "MONEY")
            '/UCHIWAKE_KAZEIHYOJUN_GAKU_KAZEI_SHISAN_JOTO_GAKU@kind="eight"（TAG:BBL00020）課税標準額に対する消費税額 8%適用分
            SetSingleElementValue(xElement, "BBL00020", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(5).Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, "MONEY")
            '/UCHIWAKE_KAZEIHYOJUN_GAKU_KAZEI_SHISAN_JOTO_GAKU@kind="63"（TAG:BBL00030）課税標準額に対する消費税額 6.3%適用分
            SetSingleElementValue(xElement, "BBL00030", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(8).Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, "MONEY")

            '/SHOHI_ZEI_GAKU（TAG:BBC00010）控除対象仕入税額等　4%適用分
            SetSingleElementValue(xElement, "BBC00010", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(3).Shohi_zei_gaku, "MONEY")
            '/SHOHI_ZEI_GAKU@kind="eight"（TAG:BBC00020）控除対象仕入税額等 8%適用分
            SetSingleElementValue(xElement, "BBC00020", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(5).Shohi_zei_gaku, "MONEY")
            '/SHOHI_ZEI_GAKU@kind="63"（TAG:BBC00030）控除対象仕入税額等 6.3%適用分
            SetSingleElementValue(xElement, "BBC00030", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(8).Shohi_zei_gaku, "MONEY")

            '/KASHIDAORE_KAISHU_SHOHIZEI_GAKU（TAG:BBD00010）貸倒回収に係る消費税額　4%適用分
            SetSingleElementValue(xElement, "BBD00010", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(3).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
            '/KASHIDAORE_KAISHU_SHOHIZEI_GAKU@kind="eight"（TAG:BBD00020）貸倒回収に係る消費税額 8%適用分
            SetSingleElementValue(xElement, "BBD00020", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(5).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
            '/KASHIDAORE_KAISHU_SHOHIZEI_GAKU@kind="63"（TAG:BBD00030）貸倒回収に係る消費税額 6.3%適用分
            SetSingleElementValue(xElement, "BBD00030", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(8).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")

            '/KOJO_TAISHO_SHIIRE_ZEI_GAKU（TAG:BBE00020）控除対象仕入税額　4%適用分
            SetSingleElementValue(xElement, "BBE00020", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(3).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")
            '/KOJO_TAISHO_SHIIRE_ZEI_GAKU@kind="eight"（TAG:BBE00030）控除対象仕入税額　8%適用分
            SetSingleElementValue(xElement, "BBE00030", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(5).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")
            '/KOJO_TAISHO_SHIIRE_ZEI_GAKU@kind="63"（TAG:BBE00040）控除対象仕入税額　6.3%適用分
            SetSingleElementValue(xElement, "BBE00040", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(8).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")
            '/KOJO_TAISHO_SHIIRE_ZEI_GAKU@kind="noinvoice_eight"（TAG:BBE00050）控除対象仕入税額　経過措置　8%適用分
            SetSingleElementValue(xElement, "BBE00050", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(0).Kojozeigaku_kojo_taisho_shiire_zei_gaku, "MONEY")

            '/HENKAN_TAIKA_ZEI_GAKU（TAG:BBE00070）控除対象仕入税額のうち返還等対価に係る消費税額　4%適用分
            SetSingleElementValue(xElement, "BBE00070", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(3).Kojozeigaku_henkan_taika_zei_gaku, "MONEY")
            '/HENKAN_TAIKA_ZEI_GAKU@kind="eight"（TAG:BBE00080）控除対象仕入税額のうち返還等対価に係る消費税額 8%適用分
            SetSingleElementValue(xElement, "BBE00080", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(5).Kojozeigaku_henkan_taika_zei_gaku, "MONEY")
            '/HENKAN_TAIKA_ZEI_GAKU@kind="63"（TAG:BBE00090）控除対象仕入税額のうち返還等対価に係る消費税額 6.3%適用分
            SetSingleElementValue(xElement, "BBE00090", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(8).Kojozeigaku_henkan_taika_zei_gaku, "MONEY")

            '/KASHIDAORE_ZEI_GAKU（TAG:BBE00120）貸倒れに係る消費税額　4%適用分
            SetSingleElementValue(xElement, "BBE00120", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(3).Kojozeigaku_kashidaore_zei_gaku, "MONEY")
            '/KASHIDAORE_ZEI_GAKU@kind="eight"（TAG:BBE00130）貸倒れに係る消費税額　8%適用分
            SetSingleElementValue(xElement, "BBE00130", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(5).Kojozeigaku_kashidaore_zei_gaku, "MONEY")
            '/KASHIDAORE_ZEI_GAKU@kind="63"（TAG:BBE00140）貸倒れに係る消費税額　6.3%適用分
            SetSingleElementValue(xElement, "BBE00140", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(8).Kojozeigaku_kashidaore_zei_gaku, "MONEY")

            '/KOJO_ZEI_GAKU_SHOKEI（TAG:BBE00200）控除税額　経過措置対象　8%適用分
            SetSingleElementValue(xElement, "BBE00200", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(0).Kojozeigaku_kojo_zei_gaku_shokei, "MONEY")

            '/KOJOFUSOKU_KAMPU_ZEI_GAKU（TAG:BBF00040）控除不足還付税額　経過措置対象　8%適用分
            SetSingleElementValue(xElement, "BBF00040", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(0).Kojofusoku_kampu_zei_gaku, "MONEY")

            '/SASHIHIKI_ZEI_GAKU（TAG:BBG00040）差引税額　経過措置対象　8%適用分
            SetSingleElementValue(xElement, "BBG00040", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(0).Sashihiki_zei_gaku, "MONEY")

            '/CHIHO_KAZEIHYOJUN_KOJOFUSOKU_KAMPU_ZEI_GAKU（TAG:BBI00020）課税標準額に対する消費税額
            SetSingleElementValue(xElement, "BBI00020", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(5).Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku, "MONEY")
            '/CHIHO_KAZEIHYOJUN_KOJOFUSOKU_KAMPU_ZEI_GAKU（TAG:BBI00030）課税標準額に対する消費税額
            SetSingleElementValue(xElement, "BBI00030", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(8).Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku, "MONEY")

            '/CHIHO_KAZEIHYOJUN_SASHIHIKI_ZEI_GAKU（TAG:BBI00060）課税標準額に対する消費税額
            SetSingleElementValue(xElement, "BBI00060", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(5).Chiho_kazeihyojun_sashihiki_zei_gaku, "MONEY")
            '/CHIHO_KAZEIHYOJUN_SASHIHIKI_ZEI_GAKU（TAG:BBI00070）課税標準額に対する消費税額
            SetSingleElementValue(xElement, "BBI00070", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(8).Chiho_kazeihyojun_sashihiki_zei_gaku, "MONEY")

            '/JOTOWARI_GAKU（TAG:BBJ00020）譲渡割額（納税額）
            SetSingleElementValue(xElement, "BBJ00020", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(5).Jotowari_gaku_kampu_gaku, "MONEY")
            '/JOTOWARI_GAKU（TAG:BBJ00030）譲渡割額（納税額）
            SetSingleElementValue(xElement, "BBJ00030", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(8).Jotowari_gaku_kampu_gaku, "MONEY")

            '/JOTOWARI_GAKU（TAG:BBJ00060）譲渡割額（納付譲渡割額）
            SetSingleElementValue(xElement, "BBJ00060", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(5).Jotowari_gaku_nouzei_gaku, "MONEY")
            '/JOTOWARI_GAKU（TAG:BBJ00070）譲渡割額（納付譲渡割額）
            SetSingleElementValue(xElement, "BBJ00070", 0, _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic(8).Jotowari_gaku_nouzei_gaku, "MONEY")

        Catch ex As Exception
            ' Rethrows with the original stack trace and does no logging or cleanup of its own.
            ' Whatever SetSingleElementValue wrote before the failure remains in xElement. The
            ' caller decides whether to discard the element or use it.
            Throw
        Finally
            ' The end entry is written in Finally whatever the outcome. Its presence in the log
            ' says only that the method was left, not that all of the BB tags were filled.
            _logger.WriteInfoLog(thisMethod, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

#End Region

End Module
