' Copies already computed money amounts from module-level records into tagged values under an XML
' element, with one method per form, SHB025 and SHB030. Each method reads fields from a single
' summary record (_t355 or _t338) and from per-key entries of a keyed collection (_t356_… or
' _t339_…). It passes each amount to SetSingleElementValue together with a tag code, the argument
' 0 and the label "MONEY". Nothing is calculated here, so those records and collections, and
' _logger, must be filled before either method runs. Both methods share one shape: log a start
' marker, write their fields in a fixed sequence, rethrow any failure as is, and log an end marker
' in Finally.
Imports Cylelix.BRA.Common.Common

    Partial Public Module KS02TjRkModule

#Region "KSの情報を設定（SHB025 一般用付表２(1)）"

        ''' <summary>
        ''' KSの情報を設定する（SHB025 一般用付表２(1)）
        ''' </summary>
        ''' <param name="xElement">設定先Xmlエレメント</param>
        Private Sub SetEleSHB025(ByRef xElement As XElement)

            '現在のメソッド名を取得
            Dim strCurMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The Try opens before the start log, so the Finally end marker is written even if the
            ' start log call or any write throws, and each METHOD_START entry gets a matching
            ' METHOD_END. In SHB025 the keyed collection is read with keys 99, 18, 10 and 0. Key 0
            ' is used only for CRB00050, and key 99 alone feeds CRE00300. Most other fields come
            ' as a triple of codes read from 99, 18 and 10 in that order; for example, CRE00070,
            ' CRE00080 and CRE00090 take the same property from keys 99, 18 and 10.
            Try
                ' strCurMethod, taken by reflection above, is the log key, so the START and END
                ' lines carry this method's name. The SHB025 writes are not in ascending tag
                ' order: CRE00350 to CRE00420 come before CRE00200, so do not rely on code order
                ' when placing a new field. CRB00060 to CRC00030 read the single _t355 record
                ' rather than the keyed collection, so those six fields need no key entry.
                _logger.WriteInfoLog(strCurMethod, "METHOD_START", Nothing, Nothing)

                'CRB00020 課税資産の譲渡等の対価の額の計
                SetSingleElementValue(xElement, "CRB00020", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(99).Kazeishisan_kazeiuriage_gaku_zeinuki, "MONEY")
                'CRB00030 課税資産の譲渡等の対価の額の計
                SetSingleElementValue(xElement, "CRB00030", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(18).Kazeishisan_kazeiuriage_gaku_zeinuki, "MONEY")
                'CRB00040 課税資産の譲渡等の対価の額の計
                SetSingleElementValue(xElement, "CRB00040", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(10).Kazeishisan_kazeiuriage_gaku_zeinuki, "MONEY")
                'CRB00050 課税資産の譲渡等の対価の額の計
                SetSingleElementValue(xElement, "CRB00050", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(0).Kazeishisan_kazeiuriage_gaku_zeinuki, "MONEY")
                'CRB00060 課税資産の譲渡等の対価の額の計 非課売上
                SetSingleElementValue(xElement, "CRB00060", 0, _t355_shohizei_ippan_fuhyo2_1.Kazeishisan_menzeiuriage_gaku, "MONEY")
                'CRB00070 課税資産の譲渡等の対価の額の計 非課証券
                SetSingleElementValue(xElement, "CRB00070", 0, _t355_shohizei_ippan_fuhyo2_1.Kazeishisan_hikazeishisan_yushutsu_gaku, "MONEY")
                'CRB00080 課税売上対価の額の計　課税資産の譲渡等の対価の額
                SetSingleElementValue(xElement, "CRB00080", 0, _t355_shohizei_ippan_fuhyo2_1.Kazeishisan_jototaika, "MONEY")
                'CRC00010 資産の譲渡等の対価の額の計　課税資産の譲渡等の対価の額
                SetSingleElementValue(xElement, "CRC00010", 0, _t355_shohizei_ippan_fuhyo2_1.Shisan_kazeishisan_jototaika, "MONEY")
                'CRC00020 資産の譲渡等の対価の額の計　非課税売上額
                SetSingleElementValue(xElement, "CRC00020", 0, _t355_shohizei_ippan_fuhyo2_1.Shisan_hikazeiuriage_gaku, "MONEY")
                'CRC00030 資産の譲渡等の対価の額の計　資産の譲渡等の対価の額
                SetSingleElementValue(xElement, "CRC00030", 0, _t355_shohizei_ippan_fuhyo2_1.Shisan_jototaika, "MONEY")
                'CRE00020 課税仕入れに係る支払等の対価の額（税込）のうち非課税取引に係る対価の額
                SetSingleElementValue(xElement, "CRE00020", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(99).Kazeishiire_kazeishiire_gaku, "MONEY")
                'CRE00030 課税仕入れに係る支払等の対価の額（税込）のうち非課税取引に係る対価の額
                SetSingleElementValue(xElement, "CRE00030", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(18).Kazeishiire_kazeishiire_gaku, "MONEY")
                'CRE00040 課税仕入れに係る支払等の対価の額（税込）のうち非課税取引に係る対価の額
                SetSingleElementValue(xElement, "CRE00040", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(10).Kazeishiire_kazeishiire_gaku, "MONEY")
                'CRE00070 課税仕入れに係る消費税額
                SetSingleElementValue(xElement, "CRE00070", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(99).Kazeishiire_kazeishiire_shohi_zei_gaku, "MONEY")
                'CRE00080 課税仕入れに係る消費税額
                SetSingleElementValue(xElement, "CRE00080", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(18).Kazeishiire_kazeishiire_shohi_zei_gaku, "MONEY")
                'CRE00090 課税仕入れに係る消費税額
                SetSingleElementValue(xElement, "CRE00090", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(10).Kazeishiire_kazeishiire_shohi_zei_gaku, "MONEY")
                'CRE00350 区分記載請求書発行事業者以外の者からの課税仕入れに係る税込支払額
                SetSingleElementValue(xElement, "CRE00350", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(99).Kazeishiire_noinvoice_kazeishiire_gaku, "MONEY")
                'CRE00360 区分記載請求書発行事業者以外の者からの課税仕入れに係る税込支払額
                SetSingleElementValue(xElement, "CRE00360", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(18).Kazeishiire_noinvoice_kazeishiire_gaku, "MONEY")
                'CRE00370 区分記載請求書発行事業者以外の者からの課税仕入れに係る税込支払額
                SetSingleElementValue(xElement, "CRE00370", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(10).Kazeishiire_noinvoice_kazeishiire_gaku, "MONEY")
                'CRE00400 区分記載請求書発行事業者以外の者からの課税仕入れに係る消費税額
                SetSingleElementValue(xElement, "CRE00400", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(99).Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku, "MONEY")
                'CRE00410 区分記載請求書発行事業者以外の者からの課税仕入れに係る消費税額
                SetSingleElementValue(xElement, "CRE00410", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(18).Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku, "MONEY")
                'CRE00420 区分記載請求書発行事業者以外の者からの課税仕入れに係る消費税額
                SetSingleElementValue(xElement, "CRE00420", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(10).Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku, "MONEY")
                'CRE00200 調整対象固定資産に係る課税仕入れ
                SetSingleElementValue(xElement, "CRE00200", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(99).Kazeishiire_kazeikamotsu_shohi_zei_gaku, "MONEY")
                'CRE00210 調整対象固定資産に係る課税仕入れ
                SetSingleElementValue(xElement, "CRE00210", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(18).Kazeishiire_kazeikamotsu_shohi_zei_gaku, "MONEY")
                'CRE00220 調整対象固定資産に係る課税仕入れ
                SetSingleElementValue(xElement, "CRE00220", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(10).Kazeishiire_kazeikamotsu_shohi_zei_gaku, "MONEY")
                'CRE00250 仕入れ返品等対価の返還等の金額に係る消費税額の調整額
                SetSingleElementValue(xElement, "CRE00250", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(99).Kazeishiire_nouzeimenjo_chosei_gaku, "MONEY")
                'CRE00260 仕入れ返品等対価の返還等の金額に係る消費税額の調整額
                SetSingleElementValue(xElement, "CRE00260", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(18).Kazeishiire_nouzeimenjo_chosei_gaku, "MONEY")
                'CRE00270 仕入れ返品等対価の返還等の金額に係る消費税額の調整額
                SetSingleElementValue(xElement, "CRE00270", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(10).Kazeishiire_nouzeimenjo_chosei_gaku, "MONEY")
                'CRE00300 仕入れに係る消費税額
                SetSingleElementValue(xElement, "CRE00300", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(99).Kazeishiire_shiire_zei_gaku_gokei, "MONEY")
                'CRF00010 特例計算（課税売上げに係る消費税の額）のうち軽減対象課税売上税額に係る税額
                SetSingleElementValue(xElement, "CRF00010", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(99).Zengakukojotaisho_shiire_zei_gaku, "MONEY")
                'CRF00020 特例計算（課税売上げに係る消費税の額）のうち軽減対象課税売上税額に係る税額
                SetSingleElementValue(xElement, "CRF00020", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(18).Zengakukojotaisho_shiire_zei_gaku, "MONEY")
                'CRF00030 特例計算（課税売上げに係る消費税の額）のうち軽減対象課税売上税額に係る税額
                SetSingleElementValue(xElement, "CRF00030", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(10).Zengakukojotaisho_shiire_zei_gaku, "MONEY")
                'CRG00030 個別対応方式附表五(一)の（１）の合計欄（⑤欄）の金額のうち課税資産の譲渡等にのみ要するもの　に係る課税仕入れ等の消費税額
                SetSingleElementValue(xElement, "CRG00030", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(99).Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku, "MONEY")
                'CRG00040 個別対応方式附表五(一)の（１）の合計欄（⑤欄）の金額のうち課税資産の譲渡等にのみ要するもの　に係る課税仕入れ等の消費税額
                SetSingleElementValue(xElement, "CRG00040", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(18).Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku, "MONEY")
                'CRG00050 個別対応方式附表五(一)の（１）の合計欄（⑤欄）の金額のうち課税資産の譲渡等にのみ要するもの　に係る課税仕入れ等の消費税額
                SetSingleElementValue(xElement, "CRG00050", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(10).Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku, "MONEY")
                'CRG00080 個別対応方式附表五(一)の（１）の合計欄（⑧欄）の金額　に係る課税仕入れ等の消費税額
                SetSingleElementValue(xElement, "CRG00080", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(99).Kobetsutaio_kyotsutaio_shohi_zei_gaku, "MONEY")
                'CRG00090 個別対応方式附表五(一)の（１）の合計欄（⑧欄）の金額　に係る課税仕入れ等の消費税額
                SetSingleElementValue(xElement, "CRG00090", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(18).Kobetsutaio_kyotsutaio_shohi_zei_gaku, "MONEY")
                'CRG00100 個別対応方式附表五(一)の（１）の合計欄（⑧欄）の金額　に係る課税仕入れ等の消費税額
                SetSingleElementValue(xElement, "CRG00100", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(10).Kobetsutaio_kyotsutaio_shohi_zei_gaku, "MONEY")
                'CRG00130 課税売上割合を個別対応方式により計算する場合において控除対象仕入税額 に計算される金額
                SetSingleElementValue(xElement, "CRG00130", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(99).Kobetsutaio_kojo_shohi_zei_gaku, "MONEY")
                'CRG00140 課税売上割合を個別対応方式により計算する場合において控除対象仕入税額 に計算される金額
                SetSingleElementValue(xElement, "CRG00140", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(18).Kobetsutaio_kojo_shohi_zei_gaku, "MONEY")
                'CRG00150 課税売上割合を個別対応方式により計算する場合において控除対象仕入税額 に計算される金額
                SetSingleElementValue(xElement, "CRG00150", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(10).Kobetsutaio_kojo_shohi_zei_gaku, "MONEY")
                'CRG00180 一括比例配分方式により控除する課税仕入れ等の税額　に計算される金額
                SetSingleElementValue(xElement, "CRG00180", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(99).Ikkatsuhireihaibun_kojo_shohi_zei_gaku, "MONEY")
                'CRG00190 一括比例配分方式により控除する課税仕入れ等の税額　に計算される金額
                SetSingleElementValue(xElement, "CRG00190", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(18).Ikkatsuhireihaibun_kojo_shohi_zei_gaku, "MONEY")
                'CRG00200 一括比例配分方式により控除する課税仕入れ等の税額　に計算される金額
                SetSingleElementValue(xElement, "CRG00200", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(10).Ikkatsuhireihaibun_kojo_shohi_zei_gaku, "MONEY")
                'CRH00020 控除税額調整額　税率ごとに区分した課税資産の譲渡等の対価の額の割合の著しい変動に伴う調整額
                SetSingleElementValue(xElement, "CRH00020", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(99).Kojozeigakuchosei_kazeiwariai_hendo, "MONEY")
                'CRH00030 控除税額調整額　税率ごとに区分した課税資産の譲渡等の対価の額の割合の著しい変動に伴う調整額
                SetSingleElementValue(xElement, "CRH00030", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(18).Kojozeigakuchosei_kazeiwariai_hendo, "MONEY")
                'CRH00040 控除税額調整額　税率ごとに区分した課税資産の譲渡等の対価の額の割合の著しい変動に伴う調整額
                SetSingleElementValue(xElement, "CRH00040", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(10).Kojozeigakuchosei_kazeiwariai_hendo, "MONEY")
                'CRH00070 控除税額調整額　特定課税仕入れに係る業務用資産の売却額に伴う調整額
                SetSingleElementValue(xElement, "CRH00070", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(99).Kojozeigakuchosei_gyomutenyo, "MONEY")
                'CRH00080 控除税額調整額　特定課税仕入れに係る業務用資産の売却額に伴う調整額
                SetSingleElementValue(xElement, "CRH00080", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(18).Kojozeigakuchosei_gyomutenyo, "MONEY")
                'CRH00090 控除税額調整額　特定課税仕入れに係る業務用資産の売却額に伴う調整額
                SetSingleElementValue(xElement, "CRH00090", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(10).Kojozeigakuchosei_gyomutenyo, "MONEY")
                'CRH00120 控除税額調整額　特定資産の譲渡対価の臨時返還等に伴う調整額
                SetSingleElementValue(xElement, "CRH00120", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(99).Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku, "MONEY")
                'CRH00130 控除税額調整額　特定資産の譲渡対価の臨時返還等に伴う調整額
                SetSingleElementValue(xElement, "CRH00130", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(18).Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku, "MONEY")
                'CRH00140 控除税額調整額　特定資産の譲渡対価の臨時返還等に伴う調整額
                SetSingleElementValue(xElement, "CRH00140", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(10).Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku, "MONEY")
                'CRI00020 控除対象仕入税額となる課税仕入れ等の税額
                SetSingleElementValue(xElement, "CRI00020", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(99).Kojo_taisho_shiire_zei_gaku, "MONEY")
                'CRI00030 控除対象仕入税額となる課税仕入れ等の税額
                SetSingleElementValue(xElement, "CRI00030", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(18).Kojo_taisho_shiire_zei_gaku, "MONEY")
                'CRI00040 控除対象仕入税額となる課税仕入れ等の税額
                SetSingleElementValue(xElement, "CRI00040", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(10).Kojo_taisho_shiire_zei_gaku, "MONEY")
                'CRI00070 控除過大調整税額
                SetSingleElementValue(xElement, "CRI00070", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(99).Kojokadai_chosei_zei_gaku, "MONEY")
                'CRI00080 控除過大調整税額
                SetSingleElementValue(xElement, "CRI00080", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(18).Kojokadai_chosei_zei_gaku, "MONEY")
                'CRI00090 控除過大調整税額
                SetSingleElementValue(xElement, "CRI00090", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(10).Kojokadai_chosei_zei_gaku, "MONEY")
                'CRJ00010 貸倒れに係る税額
                SetSingleElementValue(xElement, "CRJ00010", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(99).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
                'CRJ00020 貸倒れに係る税額
                SetSingleElementValue(xElement, "CRJ00020", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(18).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
                'CRJ00030 貸倒れに係る税額
                SetSingleElementValue(xElement, "CRJ00030", 0, _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic(10).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")

            Catch ex As System.Exception
                ' A bare Throw rethrows the same exception with its original stack trace, and
                ' nothing is logged or wrapped here. A failed lookup or write therefore stops the
                ' remaining writes, and no code here undoes values already set on xElement by
                ' earlier calls.
                Throw
            Finally
                ' Runs on both normal and exceptional exit, so the end marker appears even for a
                ' failed run. If this log call itself throws, its exception replaces the one being
                ' rethrown.
                _logger.WriteInfoLog(strCurMethod, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

#End Region

#Region "KSの情報を設定（SHB030 一般用付表２(2)）"

        ''' <summary>
        ''' KSの情報を設定する（SHB030 一般用付表２(2)）
        ''' </summary>
        ''' <param name="xElement">設定先Xmlエレメント</param>
        Private Sub SetEleSHB030(ByRef xElement As XElement)

            '現在のメソッド名を取得
            Dim strCurMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Same Try layout as SHB025, with the start log inside the Try so the Finally end
            ' marker pairs with it. Here the data comes from the _t338 summary record and the
            ' keyed _t339 collection, read with keys 3, 5, 8 and 0.
            Try
                ' The reflected method name, here SetEleSHB030, tags both log lines, so runs of
                ' the two methods can be told apart in the log.
                _logger.WriteInfoLog(strCurMethod, "METHOD_START", Nothing, Nothing)

                ' Sales amounts use four keys, one tag per key: AEB00030 reads key 3, AEB00040 key
                ' 5, AEB00045 key 8 and AEB00050 key 0. In this method key 0 is used only in this
                ' group, so the collection needs an entry for 0 as well as for 3, 5 and 8.
                SetSingleElementValue(xElement, "AEB00030", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(3).Kazeishisan_kazeiuriage_gaku_zeinuki, "MONEY")
                ' Tag and key must move together when editing. Swapping 5 and 8 here would put one
                ' key's amount under the other key's tag, and no error would be raised.
                SetSingleElementValue(xElement, "AEB00040", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(5).Kazeishisan_kazeiuriage_gaku_zeinuki, "MONEY")
                ' The code ending in 5 fills the gap between 00040 and 00050 and pairs with key 8.
                ' Most later groups repeat this pattern (AEC00035, AED00025, AEG00075), but
                ' AEC00250, AEC00300 and AEF00140 do not, so check each group rather than deriving
                ' its tags.
                SetSingleElementValue(xElement, "AEB00045", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(8).Kazeishisan_kazeiuriage_gaku_zeinuki, "MONEY")
                ' This is the only tag fed by key 0. Every purchase-side group below stops at key
                ' 8.
                SetSingleElementValue(xElement, "AEB00050", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(0).Kazeishisan_kazeiuriage_gaku_zeinuki, "MONEY")
                ' AEB00080 and AEB00120 come from the single _t338 summary record rather than the
                ' keyed collection, so they do not depend on any key entry. SHB030 writes only
                ' these two summary fields, while SHB025 writes six from _t355.
                SetSingleElementValue(xElement, "AEB00080", 0, _t338_shohizei_ippan_fuhyo2_2.Kazeishisan_jototaika, "MONEY")
                SetSingleElementValue(xElement, "AEB00120", 0, _t338_shohizei_ippan_fuhyo2_2.Shisan_jototaika, "MONEY")

                ' Purchase groups use three keys, 3, 5 and 8, with no key 0. For example,
                ' AEC00020, AEC00030 and AEC00035 all read Kazeishiire_kazeishiire_gaku, each from
                ' its own key.
                SetSingleElementValue(xElement, "AEC00020", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(3).Kazeishiire_kazeishiire_gaku, "MONEY")
                SetSingleElementValue(xElement, "AEC00030", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(5).Kazeishiire_kazeishiire_gaku, "MONEY")
                SetSingleElementValue(xElement, "AEC00035", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(8).Kazeishiire_kazeishiire_gaku, "MONEY")

                ' The next property, Kazeishiire_kazeishiire_shohi_zei_gaku, follows the same
                ' layout: tags step by 10 for keys 3 and 5, and the key-8 tag ends in 5 (AEC00060,
                ' AEC00070, AEC00075).
                SetSingleElementValue(xElement, "AEC00060", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(3).Kazeishiire_kazeishiire_shohi_zei_gaku, "MONEY")
                SetSingleElementValue(xElement, "AEC00070", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(5).Kazeishiire_kazeishiire_shohi_zei_gaku, "MONEY")
                SetSingleElementValue(xElement, "AEC00075", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(8).Kazeishiire_kazeishiire_shohi_zei_gaku, "MONEY")

                ' Here the key-8 tag is AEC00250, a full step of 10 after AEC00240 rather than a
                ' code ending in 5, so the ending-in-5 pattern cannot be used to derive tags in
                ' this group.
                SetSingleElementValue(xElement, "AEC00230", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(3).Kazeishiire_noinvoice_kazeishiire_gaku, "MONEY")
                SetSingleElementValue(xElement, "AEC00240", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(5).Kazeishiire_noinvoice_kazeishiire_gaku, "MONEY")
                SetSingleElementValue(xElement, "AEC00250", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(8).Kazeishiire_noinvoice_kazeishiire_gaku, "MONEY")

                ' Same layout as the group above: keys 3, 5 and 8 map to AEC00280, AEC00290 and
                ' AEC00300.
                SetSingleElementValue(xElement, "AEC00280", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(3).Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku, "MONEY")
                SetSingleElementValue(xElement, "AEC00290", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(5).Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku, "MONEY")
                SetSingleElementValue(xElement, "AEC00300", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(8).Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku, "MONEY")

                ' Only key 8 is written for Kazeishiire_kazeikamotsu_shohi_zei_gaku, under
                ' AEC00115. The entries for keys 3 and 5 of this property are not output, whereas
                ' SHB025 writes the same property for three keys (CRE00200 to CRE00220).
                SetSingleElementValue(xElement, "AEC00115", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(8).Kazeishiire_kazeikamotsu_shohi_zei_gaku, "MONEY")

                ' Back to three keys: AEC00150, AEC00160 and AEC00165 take
                ' Kazeishiire_nouzeimenjo_chosei_gaku from keys 3, 5 and 8.
                SetSingleElementValue(xElement, "AEC00150", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(3).Kazeishiire_nouzeimenjo_chosei_gaku, "MONEY")
                SetSingleElementValue(xElement, "AEC00160", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(5).Kazeishiire_nouzeimenjo_chosei_gaku, "MONEY")
                SetSingleElementValue(xElement, "AEC00165", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(8).Kazeishiire_nouzeimenjo_chosei_gaku, "MONEY")

                ' The AED codes carry Zengakukojotaisho_shiire_zei_gaku. They are written
                ' unconditionally, like the Kobetsutaio and Ikkatsuhireihaibun amounts below, and
                ' this method does not choose among them.
                SetSingleElementValue(xElement, "AED00010", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(3).Zengakukojotaisho_shiire_zei_gaku, "MONEY")
                SetSingleElementValue(xElement, "AED00020", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(5).Zengakukojotaisho_shiire_zei_gaku, "MONEY")
                SetSingleElementValue(xElement, "AED00025", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(8).Zengakukojotaisho_shiire_zei_gaku, "MONEY")

                ' AEE holds two groups under one letter:
                ' Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku here at AEE00030 to AEE00045, then
                ' Kobetsutaio_kyotsutaio_shohi_zei_gaku at AEE00070 to AEE00085.
                SetSingleElementValue(xElement, "AEE00030", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(3).Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku, "MONEY")
                SetSingleElementValue(xElement, "AEE00040", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(5).Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku, "MONEY")
                SetSingleElementValue(xElement, "AEE00045", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(8).Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku, "MONEY")
                ' Second AEE group: keys 3, 5 and 8 map to AEE00070, AEE00080 and AEE00085.
                SetSingleElementValue(xElement, "AEE00070", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(3).Kobetsutaio_kyotsutaio_shohi_zei_gaku, "MONEY")
                SetSingleElementValue(xElement, "AEE00080", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(5).Kobetsutaio_kyotsutaio_shohi_zei_gaku, "MONEY")
                SetSingleElementValue(xElement, "AEE00085", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(8).Kobetsutaio_kyotsutaio_shohi_zei_gaku, "MONEY")

                ' Kobetsutaio_kojo_shohi_zei_gaku goes to AEE00110, AEE00120 and AEE00125.
                SetSingleElementValue(xElement, "AEE00110", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(3).Kobetsutaio_kojo_shohi_zei_gaku, "MONEY")
                SetSingleElementValue(xElement, "AEE00120", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(5).Kobetsutaio_kojo_shohi_zei_gaku, "MONEY")
                SetSingleElementValue(xElement, "AEE00125", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(8).Kobetsutaio_kojo_shohi_zei_gaku, "MONEY")

                ' Ikkatsuhireihaibun_kojo_shohi_zei_gaku goes to AEE00150, AEE00160 and AEE00165,
                ' written unconditionally next to the Kobetsutaio amounts above.
                SetSingleElementValue(xElement, "AEE00150", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(3).Ikkatsuhireihaibun_kojo_shohi_zei_gaku, "MONEY")
                SetSingleElementValue(xElement, "AEE00160", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(5).Ikkatsuhireihaibun_kojo_shohi_zei_gaku, "MONEY")
                SetSingleElementValue(xElement, "AEE00165", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(8).Ikkatsuhireihaibun_kojo_shohi_zei_gaku, "MONEY")

                ' The AEF groups hold the Kojozeigakuchosei_ properties, three tags per property,
                ' starting with Kojozeigakuchosei_kazeiwariai_hendo at AEF00030, AEF00040 and
                ' AEF00045.
                SetSingleElementValue(xElement, "AEF00030", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(3).Kojozeigakuchosei_kazeiwariai_hendo, "MONEY")
                SetSingleElementValue(xElement, "AEF00040", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(5).Kojozeigakuchosei_kazeiwariai_hendo, "MONEY")
                SetSingleElementValue(xElement, "AEF00045", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(8).Kojozeigakuchosei_kazeiwariai_hendo, "MONEY")

                ' Kojozeigakuchosei_gyomutenyo goes to AEF00080, AEF00090 and AEF00095.
                SetSingleElementValue(xElement, "AEF00080", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(3).Kojozeigakuchosei_gyomutenyo, "MONEY")
                SetSingleElementValue(xElement, "AEF00090", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(5).Kojozeigakuchosei_gyomutenyo, "MONEY")
                SetSingleElementValue(xElement, "AEF00095", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(8).Kojozeigakuchosei_gyomutenyo, "MONEY")

                ' Here the key-8 tag is AEF00140, a full step after AEF00130, unlike the codes
                ' ending in 5 in the two AEF groups above.
                SetSingleElementValue(xElement, "AEF00120", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(3).Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku, "MONEY")
                SetSingleElementValue(xElement, "AEF00130", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(5).Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku, "MONEY")
                SetSingleElementValue(xElement, "AEF00140", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(8).Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku, "MONEY")

                ' Kojo_taisho_shiire_zei_gaku goes to AEG00020, AEG00030 and AEG00035.
                SetSingleElementValue(xElement, "AEG00020", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(3).Kojo_taisho_shiire_zei_gaku, "MONEY")
                SetSingleElementValue(xElement, "AEG00030", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(5).Kojo_taisho_shiire_zei_gaku, "MONEY")
                SetSingleElementValue(xElement, "AEG00035", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(8).Kojo_taisho_shiire_zei_gaku, "MONEY")

                ' Kojokadai_chosei_zei_gaku goes to AEG00060, AEG00070 and AEG00075.
                SetSingleElementValue(xElement, "AEG00060", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(3).Kojokadai_chosei_zei_gaku, "MONEY")
                SetSingleElementValue(xElement, "AEG00070", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(5).Kojokadai_chosei_zei_gaku, "MONEY")
                SetSingleElementValue(xElement, "AEG00075", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(8).Kojokadai_chosei_zei_gaku, "MONEY")

                ' Last group: Kashidaore_kaishu_shohi_zei_gaku goes to AEH00010, AEH00020 and
                ' AEH00025. SHB025 writes the same property for its own three keys as CRJ00010 to
                ' CRJ00030.
                SetSingleElementValue(xElement, "AEH00010", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(3).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
                SetSingleElementValue(xElement, "AEH00020", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(5).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
                SetSingleElementValue(xElement, "AEH00025", 0, _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic(8).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")

            Catch ex As System.Exception
                ' As in SHB025, the bare Throw keeps the original exception and stack trace, and
                ' the writes after the failing line are skipped.
                Throw
            Finally
                ' Writes the end marker for SHB030 whether the writes succeeded or an exception is
                ' being rethrown.
                _logger.WriteInfoLog(strCurMethod, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

#End Region
    End Module
