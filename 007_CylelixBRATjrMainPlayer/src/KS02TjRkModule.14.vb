' Copies values from two module-level records, _t102ksn2ipn and _t118jdychuwk, into child elements
' of the passed XML element. Single fields are written one by one through SetSingleElementValue,
' each with index 0 and a type tag such as MONEY or NUMBER. Repeating rows are handled
' differently: three tables are each built as parallel column lists plus a list of rows, and each
' table is handed to SetElementValueList under its parent child element. Both records must be
' loaded before the method is called, because it reads nothing else. Option Strict Off lets the
' Object row values and the late-bound code comparisons compile without casts.
Option Strict Off
Option Explicit On

Imports Cylelix.BRA.Common.Common


Partial Public Module KS02TjRkModule

    ''' <summary>
    ''' 調査完了届情報 + 所得税　還付請求書情報をセットする
    ''' </summary>
    Private Sub SetEleKOA210_2(ByRef xElement As XElement)

        ' The name comes from reflection, so the start and end log entries carry this method's own
        ' name without a hard-coded string. It is computed outside the Try so the Finally block
        ' can still use it.
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        ' Every write sits inside this Try, so the Finally that logs METHOD_END runs whether the
        ' element is filled completely or a call fails partway through.
        Try

            ' The start entry is logged inside the Try, so the end entry in Finally pairs with it
            ' even when a later write throws.
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            '売上（収入）金額－売上のうち軽減税率対象売上に係る消費税額等（２％）
            SetSingleElementValue(xElement, "AMF00600", 0, _t102ksn2ipn.Urag_1g_kngk, "MONEY")
            '仕入金額－仕入れのうち軽減税率対象仕入額に係る消費税額等（２％）
            SetSingleElementValue(xElement, "AMF00610", 0, _t102ksn2ipn.Sir_1g_kngk, "MONEY")
            '売上（収入）金額－売上のうち軽減税率対象売上に係る消費税額等（３％）
            SetSingleElementValue(xElement, "AMF00630", 0, _t102ksn2ipn.Urag_2g_kngk, "MONEY")
            '仕入金額－仕入れのうち軽減税率対象仕入額に係る消費税額等（３％）
            SetSingleElementValue(xElement, "AMF00640", 0, _t102ksn2ipn.Sir_2g_kngk, "MONEY")
            '売上（収入）金額－売上のうち軽減税率対象売上に係る消費税額等（４％）
            SetSingleElementValue(xElement, "AMF00660", 0, _t102ksn2ipn.Urag_3g_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '仕入金額－仕入れのうち軽減税率対象仕入額に係る消費税額等（４％）
            SetSingleElementValue(xElement, "AMF00670", 0, _t102ksn2ipn.Sir_3g_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '売上（収入）金額－売上のうち軽減税率対象売上に係る消費税額等（６．２四）
            SetSingleElementValue(xElement, "AMF00690", 0, _t102ksn2ipn.Urag_4g_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '仕入金額－仕入れのうち軽減税率対象仕入額に係る消費税額等（６．２四）
            SetSingleElementValue(xElement, "AMF00700", 0, _t102ksn2ipn.Sir_4g_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '売上（収入）金額－売上のうち軽減税率対象売上に係る消費税額等（７．３１）
            SetSingleElementValue(xElement, "AMF00720", 0, _t102ksn2ipn.Urag_5g_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '仕入金額－仕入れのうち軽減税率対象仕入額に係る消費税額等（７．３１）
            SetSingleElementValue(xElement, "AMF00730", 0, _t102ksn2ipn.Sir_5g_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '売上（収入）金額－売上のうち軽減税率対象売上に係る消費税額等（７．６１）
            SetSingleElementValue(xElement, "AMF00750", 0, _t102ksn2ipn.Urag_6g_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '仕入金額－仕入れのうち軽減税率対象仕入額に係る消費税額等（７．６１）
            SetSingleElementValue(xElement, "AMF00760", 0, _t102ksn2ipn.Sir_6g_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '売上（収入）金額－売上のうち軽減税率対象売上に係る消費税額等（８．３％）
            SetSingleElementValue(xElement, "AMF00780", 0, _t102ksn2ipn.Urag_7g_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '仕入金額－仕入れのうち軽減税率対象仕入額に係る消費税額等（８．３％）
            SetSingleElementValue(xElement, "AMF00790", 0, _t102ksn2ipn.Sir_7g_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '売上（収入）金額－売上のうち軽減税率対象売上に係る消費税額等（軽減１０．４％）
            SetSingleElementValue(xElement, "AMF00810", 0, _t102ksn2ipn.Urag_8g_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '仕入金額－仕入れのうち軽減税率対象仕入額に係る消費税額等（軽減１０．４％）
            SetSingleElementValue(xElement, "AMF00820", 0, _t102ksn2ipn.Sir_8g_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '売上（収入）金額－売上のうち軽減税率対象売上に係る消費税額等（４．８％）
            SetSingleElementValue(xElement, "AMF00840", 0, _t102ksn2ipn.Urag_9g_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '仕入金額－仕入れのうち軽減税率対象仕入額に係る消費税額等（４．８％）
            SetSingleElementValue(xElement, "AMF00850", 0, _t102ksn2ipn.Sir_9g_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '売上（収入）金額－売上のうち軽減税率対象売上に係る消費税額等（６．６％）
            SetSingleElementValue(xElement, "AMF00870", 0, _t102ksn2ipn.Urag_10g_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '仕入金額－仕入れのうち軽減税率対象仕入額に係る消費税額等（６．６％）
            SetSingleElementValue(xElement, "AMF00880", 0, _t102ksn2ipn.Sir_10g_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '売上（収入）金額－売上のうち軽減税率対象売上に係る消費税額等その他
            SetSingleElementValue(xElement, "AMF00900", 0, _t102ksn2ipn.Urag_11g_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '仕入金額－仕入れのうち軽減税率対象仕入額に係る消費税額等その他
            SetSingleElementValue(xElement, "AMF00910", 0, _t102ksn2ipn.Sir_11g_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '売上（収入）金額－売上のうち軽減税率対象売上に係る消費税額等合計
            SetSingleElementValue(xElement, "AMF00930", 0, _t102ksn2ipn.Urag_12g_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '仕入金額－仕入れのうち軽減税率対象仕入額に係る消費税額等合計
            SetSingleElementValue(xElement, "AMF00940", 0, _t102ksn2ipn.Sir_12g_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '軽減税率の適用を受けない課税対象売上金額
            SetSingleElementValue(xElement, "AMF00950", 0, _t102ksn2ipn.Kjshoh_etc_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '消費税等（その他の税額）
            SetSingleElementValue(xElement, "AMF00960", 0, _t102ksn2ipn.Ztsshyn_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            'うち軽減税率の適用がある売上金額を15の計算上適用する税率別に区分
            SetSingleElementValue(xElement, "AMF00995", 0, _t102ksn2ipn.Uriage_keigen_zeiritsu_kingaku, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            'うち軽減税率の適用がある仕入額を17の計算上適用する税率別に区分
            SetSingleElementValue(xElement, "AMF00997", 0, _t102ksn2ipn.Shire_keigen_zeiritsu_kingaku, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '翌課税期間への繰越しの金額で外書きの金額
            SetSingleElementValue(xElement, "AMF01010", 0, _t102ksn2ipn.Kbthyk_hnnb_krir_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '一括比例配分方式により控除する課税仕入れ等の税額
            SetSingleElementValue(xElement, "AMF01030", 0, _t102ksn2ipn.Ikkthyk_ksdr_hkat_krir_chngn_gk_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '控除対象仕入税額
            SetSingleElementValue(xElement, "AMF01040", 0, _t102ksn2ipn.Hnnb_krir_gnd_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '翌課税期間への繰越額
            SetSingleElementValue(xElement, "AMF01050", 0, _t102ksn2ipn.Hnnb_krir_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            ' 控除不十分額
            Dim detailChildElementNames As New List(Of String)
            ' The three column lists are parallel. Index i in the names, max lengths and types
            ' together describes column i, and every row in detailData must hold its values in
            ' that same order. The first table gets six columns and five rows.
            Dim detailChildElementTypes As New List(Of String)
            ' Every column in all three tables is given 0 as its max length. How that 0 is
            ' interpreted is left to SetElementValueList.
            Dim detailChildMaxLen As New List(Of Short)
            ' Each entry is one row's value list, so the outer list's count is the number of
            ' repeated rows passed for the table.
            Dim detailData As New List(Of List(Of Object))

            ' Row 1 is filled in step with the column definitions. Each Add to data sits next to
            ' the name and type it belongs to.
            Dim data As New List(Of Object)

            '控除不十分額（行1）
            '中小企業者の簡易課税による控除不足額の計算（計算制度）名称
            detailChildElementNames.Add("AMF01090")
            detailChildMaxLen.Add(0)
            detailChildElementTypes.Add("WORD")
            ' Column definitions are added only while building row 1. Later rows append values
            ' alone, so they rely on the order fixed here: name, two counts, then three amounts.
            data.Add(_t102ksn2ipn.Kyr_shme1_mei)
            '中小企業者の簡易課税による控除不足額の計算（計算制度）旧みなし事業区分名称
            detailChildElementNames.Add("AMF01100")
            detailChildMaxLen.Add(0)
            detailChildElementTypes.Add("NUMBER")
            data.Add(_t102ksn2ipn.Kyr_nnr1_su)
            '中小企業者の簡易課税による控除不足額の計算（計算制度）事業区分納税地の数
            detailChildElementNames.Add("AMF01110")
            detailChildMaxLen.Add(0)
            detailChildElementTypes.Add("NUMBER")
            data.Add(_t102ksn2ipn.Kyr_juj_tsk1_su)
            '中小企業者の簡易課税による控除不足額の計算（計算制度）事業区分別の課税売上高から控除する消費税額等
            detailChildElementNames.Add("AMF01130")
            detailChildMaxLen.Add(0)
            detailChildElementTypes.Add("MONEY")
            data.Add(_t102ksn2ipn.Kyr_chngn1_kngk)
            '中小企業者の簡易課税による控除不足額の計算（計算制度）事業区分別の課税売上高
            detailChildElementNames.Add("AMF01140")
            detailChildMaxLen.Add(0)
            detailChildElementTypes.Add("MONEY")
            data.Add(_t102ksn2ipn.Kyr_shoy1_kngk)
            '中小企業者の簡易課税による控除不足額の計算（計算制度）事業区分別の課税売上高から控除する消費税額等の合計額
            detailChildElementNames.Add("AMF01160")
            detailChildMaxLen.Add(0)
            detailChildElementTypes.Add("MONEY")
            data.Add(_t102ksn2ipn.Kyr_gnsn1_kngk)
            ' detailData stores a reference to this list. data is then pointed at a new list
            ' rather than cleared, because clearing would also empty the row just stored.
            detailData.Add(data)

            '控除不十分額（行2）
            data = New List(Of Object)
            ' Rows 2 to 5 repeat the six-value order of row 1. Swapping two Adds would place a
            ' value under the wrong element name and type, for example a name string under the
            ' NUMBER column AMF01100.
            data.Add(_t102ksn2ipn.Kyr_shme2_mei)
            data.Add(_t102ksn2ipn.Kyr_nnr2_su)
            data.Add(_t102ksn2ipn.Kyr_juj_tsk2_su)
            data.Add(_t102ksn2ipn.Kyr_chngn2_kngk)
            data.Add(_t102ksn2ipn.Kyr_shoy2_kngk)
            data.Add(_t102ksn2ipn.Kyr_gnsn2_kngk)
            detailData.Add(data)

            '控除不十分額（行3）
            data = New List(Of Object)
            data.Add(_t102ksn2ipn.Kyr_shme3_mei)
            data.Add(_t102ksn2ipn.Kyr_nnr3_su)
            data.Add(_t102ksn2ipn.Kyr_juj_tsk3_su)
            data.Add(_t102ksn2ipn.Kyr_chngn3_kngk)
            data.Add(_t102ksn2ipn.Kyr_shoy3_kngk)
            data.Add(_t102ksn2ipn.Kyr_gnsn3_kngk)
            detailData.Add(data)

            '控除不十分額（行4）
            data = New List(Of Object)
            data.Add(_t102ksn2ipn.Kyr_shme4_mei)
            data.Add(_t102ksn2ipn.Kyr_nnr4_su)
            data.Add(_t102ksn2ipn.Kyr_juj_tsk4_su)
            data.Add(_t102ksn2ipn.Kyr_chngn4_kngk)
            data.Add(_t102ksn2ipn.Kyr_shoy4_kngk)
            data.Add(_t102ksn2ipn.Kyr_gnsn4_kngk)
            detailData.Add(data)


            '控除不十分額（行5）
            data = New List(Of Object)
            data.Add(_t102ksn2ipn.Kyr_shme5_mei)
            data.Add(_t102ksn2ipn.Kyr_nnr5_su)
            data.Add(_t102ksn2ipn.Kyr_juj_tsk5_su)
            data.Add(_t102ksn2ipn.Kyr_chngn5_kngk)
            data.Add(_t102ksn2ipn.Kyr_shoy5_kngk)
            data.Add(_t102ksn2ipn.Kyr_gnsn5_kngk)
            detailData.Add(data)


            ' Passes five rows of six values to SetElementValueList under child AMF01080.
            ' XElement.Element returns Nothing when no child with that name exists.
            SetElementValueList(xElement.Element("AMF01080"), detailChildElementNames, detailChildMaxLen,
                                detailChildElementTypes, detailData)

            '控除不十分額（行6）
            SetSingleElementValue(xElement, "AMF01180", 0, _t102ksn2ipn.Othe_nn_su, "NUMBER")
            '   MASK:ZZ9
            '    LEN:3
            '  『その他』の事業区分納税地の数
            SetSingleElementValue(xElement, "AMF01190", 0, _t102ksn2ipn.Kyr_juj_tsk6_su, "NUMBER")
            '   MASK:ZZ9
            '    LEN:3
            '  『その他』の事業区分別の課税売上高から控除する消費税額等
            SetSingleElementValue(xElement, "AMF01210", 0, _t102ksn2ipn.Kyr_chngn6_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '  『その他』の事業区分別の課税売上高
            SetSingleElementValue(xElement, "AMF01220", 0, _t102ksn2ipn.Kyr_shoy6_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '  『その他』の事業区分別の課税売上高から控除する消費税額等の合計額
            SetSingleElementValue(xElement, "AMF01240", 0, _t102ksn2ipn.Kyr_gnsn6_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11


            detailChildElementNames = New List(Of String)
            ' Fresh lists start the second table's columns at index 0. Appending to the old lists
            ' instead would leave the first table's six names in front of the seven new ones,
            ' misaligned with seven-value rows.
            detailChildElementTypes = New List(Of String)
            detailChildMaxLen = New List(Of Short)
            detailData = New List(Of List(Of Object))

            ' This table has seven columns: two WORD, two NUMBER and three MONEY, in that order.
            ' The extra WORD column AMF01350 follows the first name.
            data = New List(Of Object)

            '順次控除の計算を適用している旧事業区分とみなされる事業区分の名称（行1）の中小企業者の簡易課税による控除不足額の計算（計算制度）旧みなし事業区分名称
            detailChildElementNames.Add("AMF01340")
            detailChildMaxLen.Add(0)
            detailChildElementTypes.Add("WORD")
            data.Add(_t102ksn2ipn.Snjkyr_shme1_mei)
            '順次控除の計算を適用している旧事業区分とみなされる事業区分の名称（行1）の中小企業者の簡易課税による控除不足額の計算（計算制度）旧みなし事業区分の事業種類名称
            detailChildElementNames.Add("AMF01350")
            detailChildMaxLen.Add(0)
            detailChildElementTypes.Add("WORD")
            data.Add(_t102ksn2ipn.Snjkyr_zkgr1_mei)
            '順次控除の計算を適用している旧事業区分とみなされる事業区分の名称（行1）の中小企業者の簡易課税による控除不足額の計算（計算制度）旧みなし事業区分の事業区分納税地の数
            detailChildElementNames.Add("AMF01360")
            detailChildMaxLen.Add(0)
            detailChildElementTypes.Add("NUMBER")
            ' Two consecutive NUMBER columns, AMF01360 and AMF01370, take the two separate count
            ' fields of the row.
            data.Add(_t102ksn2ipn.Snjkyr_nnr1_su)
            '順次控除の計算を適用している旧事業区分とみなされる事業区分の名称（行1）の中小企業者の簡易課税による控除不足額の計算（計算制度）旧みなし事業区分の事業区分納税地の数
            detailChildElementNames.Add("AMF01370")
            detailChildMaxLen.Add(0)
            detailChildElementTypes.Add("NUMBER")
            data.Add(_t102ksn2ipn.Snjkyr_juj_tsk1_su)
            '順次控除の計算を適用している旧事業区分とみなされる事業区分の名称（行1）の中小企業者の簡易課税による控除不足額の計算（計算制度）旧みなし事業区分別の課税売上額から控除する消費税額等
            detailChildElementNames.Add("AMF01390")
            detailChildMaxLen.Add(0)
            detailChildElementTypes.Add("MONEY")
            data.Add(_t102ksn2ipn.Snjkyr_chngn1_kngk)
            '順次控除の計算を適用している旧事業区分とみなされる事業区分の名称（行1）の中小企業者の簡易課税による控除不足額の計算（計算制度）旧みなし事業区分別の課税売上額
            detailChildElementNames.Add("AMF01400")
            detailChildMaxLen.Add(0)
            detailChildElementTypes.Add("MONEY")
            data.Add(_t102ksn2ipn.Snjkyr_shoy1_kngk)
            '順次控除の計算を適用している旧事業区分とみなされる事業区分の名称（行1）の中小企業者の簡易課税による控除不足額の計算（計算制度）旧みなし事業区分別の控除税額の合計額
            detailChildElementNames.Add("AMF01420")
            detailChildMaxLen.Add(0)
            detailChildElementTypes.Add("MONEY")
            data.Add(_t102ksn2ipn.Snjkyr_gnsn1_kngk)
            ' Row 1 is complete with seven values, matching the seven column names added above.
            detailData.Add(data)

            '順次控除の計算を適用している旧事業区分とみなされる事業区分の名称（行2）
            data = New List(Of Object)
            ' Rows 2 to 5 add seven values each in the row-1 order, taking the fields numbered 2
            ' to 5 of the same record.
            data.Add(_t102ksn2ipn.Snjkyr_shme2_mei)
            data.Add(_t102ksn2ipn.Snjkyr_zkgr2_mei)
            data.Add(_t102ksn2ipn.Snjkyr_nnr2_su)
            data.Add(_t102ksn2ipn.Snjkyr_juj_tsk2_su)
            data.Add(_t102ksn2ipn.Snjkyr_chngn2_kngk)
            data.Add(_t102ksn2ipn.Snjkyr_shoy2_kngk)
            data.Add(_t102ksn2ipn.Snjkyr_gnsn2_kngk)
            detailData.Add(data)

            '順次控除の計算を適用している旧事業区分とみなされる事業区分の名称（行3）
            data = New List(Of Object)
            data.Add(_t102ksn2ipn.Snjkyr_shme3_mei)
            data.Add(_t102ksn2ipn.Snjkyr_zkgr3_mei)
            data.Add(_t102ksn2ipn.Snjkyr_nnr3_su)
            data.Add(_t102ksn2ipn.Snjkyr_juj_tsk3_su)
            data.Add(_t102ksn2ipn.Snjkyr_chngn3_kngk)
            data.Add(_t102ksn2ipn.Snjkyr_shoy3_kngk)
            data.Add(_t102ksn2ipn.Snjkyr_gnsn3_kngk)
            detailData.Add(data)

            '順次控除の計算を適用している旧事業区分とみなされる事業区分の名称（行4）
            data = New List(Of Object)
            data.Add(_t102ksn2ipn.Snjkyr_shme4_mei)
            data.Add(_t102ksn2ipn.Snjkyr_zkgr4_mei)
            data.Add(_t102ksn2ipn.Snjkyr_nnr4_su)
            data.Add(_t102ksn2ipn.Snjkyr_juj_tsk4_su)
            data.Add(_t102ksn2ipn.Snjkyr_chngn4_kngk)
            data.Add(_t102ksn2ipn.Snjkyr_shoy4_kngk)
            data.Add(_t102ksn2ipn.Snjkyr_gnsn4_kngk)
            detailData.Add(data)

            '順次控除の計算を適用している旧事業区分とみなされる事業区分の名称（行5）
            data = New List(Of Object)
            data.Add(_t102ksn2ipn.Snjkyr_shme5_mei)
            data.Add(_t102ksn2ipn.Snjkyr_zkgr5_mei)
            data.Add(_t102ksn2ipn.Snjkyr_nnr5_su)
            data.Add(_t102ksn2ipn.Snjkyr_juj_tsk5_su)
            data.Add(_t102ksn2ipn.Snjkyr_chngn5_kngk)
            data.Add(_t102ksn2ipn.Snjkyr_shoy5_kngk)
            data.Add(_t102ksn2ipn.Snjkyr_gnsn5_kngk)
            detailData.Add(data)

            ' Five rows of seven values go under child AMF01330.
            SetElementValueList(xElement.Element("AMF01330"), detailChildElementNames, detailChildMaxLen,
                                detailChildElementTypes, detailData)

            '貸付け、譲渡等における延納、分割払、割賦販売等の場合のリース譲渡収入（消費税、地方消費税）の年額計算の特例による延払基準により計上した消費税額等の調整
            detailChildElementNames = New List(Of String)
            ' The third table reads _t118jdychuwk instead of _t102ksn2ipn. It has six columns and
            ' only two rows.
            detailChildElementTypes = New List(Of String)
            detailChildMaxLen = New List(Of Short)
            detailData = New List(Of List(Of Object))

            data = New List(Of Object)

            '貸付け、譲渡等における延納、分割払、割賦販売等の場合のリース譲渡収入（消費税、地方消費税）の年額計算の特例による延払基準により計上した消費税額等の調整の（１）の事業所等の名称の事業所名称
            detailChildElementNames.Add("AMF02140")
            detailChildMaxLen.Add(0)
            detailChildElementTypes.Add("WORD")
            ' The row is built from the second record, starting with two WORD values: a name, then
            ' an address name.
            data.Add(_t118jdychuwk.Jdych_shrsak_jshme1_mei)

            '貸付け、譲渡等における延納、分割払、割賦販売等の場合のリース譲渡収入（消費税、地方消費税）の年額計算の特例による延払基準により計上した消費税額等の調整の（１）の事業所等の所在地名称の番地名称
            detailChildElementNames.Add("AMF02160")
            detailChildMaxLen.Add(0)
            detailChildElementTypes.Add("WORD")
            data.Add(_t118jdychuwk.Jdych_chnshk_bkkn1_mei)

            ' Declared as Object so that an amount that does not apply can be stored in the row as
            ' Nothing. A numeric type would turn Nothing into 0.
            Dim kngkForKbn01 As Object
            Dim kngkForKbn2 As Object

            ' The code field picks which of the two MONEY columns receives the amount. Codes 0 and
            ' 1 send it to AMF02180. For example, code 1 with amount 12000 gives the row 12000 in
            ' AMF02180 and Nothing in AMF02190.
            If _t118jdychuwk.Jdych_knrksn1_kbn = 1 OrElse _t118jdychuwk.Jdych_knrksn1_kbn = 0 Then
                kngkForKbn01 = _t118jdychuwk.Jdych_knrksn1_kngk
            Else
                ' Any code other than 0 or 1 leaves this column without a value.
                kngkForKbn01 = Nothing
            End If

            '貸付け、譲渡等における延納、分割払、割賦販売等の場合のリース譲渡収入（消費税、地方消費税）の年額計算の特例による延払基準により計上した消費税額等の調整の（１）を有しない法人の本店所在地の市町村名
            detailChildElementNames.Add("AMF02180")
            detailChildMaxLen.Add(0)
            detailChildElementTypes.Add("MONEY")
            data.Add(kngkForKbn01)

            ' Code 2 sends the amount to AMF02190 instead. The two tests are exclusive, so the
            ' amount never appears in both columns. A code outside 0 to 2, such as 3, leaves both
            ' Nothing, and the amount is not carried into the row at all.
            If _t118jdychuwk.Jdych_knrksn1_kbn = 2 Then
                kngkForKbn2 = _t118jdychuwk.Jdych_knrksn1_kngk
            Else
                ' Reassigned on every path, so a value from an earlier row can never remain in
                ' this variable.
                kngkForKbn2 = Nothing
            End If

            '貸付け、譲渡等における延納、分割払、割賦販売等の場合のリース譲渡収入（消費税、地方消費税）の年額計算の特例による延払基準により計上した消費税額等の調整の（１）を有しない法人の本店所在地の市町村名
            detailChildElementNames.Add("AMF02190")
            detailChildMaxLen.Add(0)
            detailChildElementTypes.Add("MONEY")
            data.Add(kngkForKbn2)

            '貸付け、譲渡等における延納、分割払、割賦販売等の場合のリース譲渡収入（消費税、地方消費税）の年額計算の特例による延払基準により計上した消費税額等の調整の（１）を有しない法人の本店所在地及びに本店を有しない法人のその 法人課税信託の受託者の納税地「納税地」「方法」名称
            detailChildElementNames.Add("AMF02200")
            detailChildMaxLen.Add(0)
            detailChildElementTypes.Add("MONEY")
            ' AMF02200 and AMF02210 take their amounts directly, whatever the code value is.
            data.Add(_t118jdychuwk.Jdych_chnshak1_kngk)

            '貸付け、譲渡等における延納、分割払、割賦販売等の場合のリース譲渡収入（消費税、地方消費税）の年額計算の特例による延払基準により計上した消費税額等の調整の（１）に係る所得税、住民税及び事業税の金額
            detailChildElementNames.Add("AMF02210")
            detailChildMaxLen.Add(0)
            detailChildElementTypes.Add("MONEY")
            data.Add(_t118jdychuwk.Jdych_htyokh_snny1_kngk)

            ' Row 1 ends with six values, one for each of the six columns defined above.
            detailData.Add(data)

            '貸付け、譲渡等における延納、分割払、割賦販売等の場合のリース譲渡収入（消費税、地方消費税）の年額計算の特例による延払基準により計上した消費税額等の調整の（２）の事業所等の名称の事業所名称
            data = New List(Of Object)
            ' Row 2 follows the same order as row 1: name, address name, the code 0/1 amount, the
            ' code 2 amount, then two direct amounts.
            data.Add(_t118jdychuwk.Jdych_shrsak_jshme2_mei)

            '貸付け、譲渡等における延納、分割払、割賦販売等の場合のリース譲渡収入（消費税、地方消費税）の年額計算の特例による延払基準により計上した消費税額等の調整の（２）の事業所等の所在地名称の番地名称
            data.Add(_t118jdychuwk.Jdych_chnshk_bkkn2_mei)

            ' The same split is applied using the row-2 code and amount. Both variables are reset
            ' in each branch, so row 1's choice does not leak into row 2.
            If _t118jdychuwk.Jdych_knrksn2_kbn = 1 OrElse _t118jdychuwk.Jdych_knrksn2_kbn = 0 Then
                kngkForKbn01 = _t118jdychuwk.Jdych_knrksn2_kngk
            Else
                ' A code of 2 or an unexpected code stores Nothing here for row 2.
                kngkForKbn01 = Nothing
            End If

            '貸付け、譲渡等における延納、分割払、割賦販売等の場合のリース譲渡収入（消費税、地方消費税）の年額計算の特例による延払基準により計上した消費税額等の調整の（２）を有しない法人の本店所在地の市町村名
            data.Add(kngkForKbn01)

            ' Row 2's amount goes to AMF02190 only when its own code is 2, independent of row 1's
            ' code.
            If _t118jdychuwk.Jdych_knrksn2_kbn = 2 Then
                kngkForKbn2 = _t118jdychuwk.Jdych_knrksn2_kngk
            Else
                kngkForKbn2 = Nothing
            End If

            '貸付け、譲渡等における延納、分割払、割賦販売等の場合のリース譲渡収入（消費税、地方消費税）の年額計算の特例による延払基準により計上した消費税額等の調整の（２）を有しない法人の本店所在地の市町村名
            data.Add(kngkForKbn2)

            '貸付け、譲渡等における延納、分割払、割賦販売等の場合のリース譲渡収入（消費税、地方消費税）の年額計算の特例による延払基準により計上した消費税額等の調整の（２）を有しない法人の本店所在地及びに本店を有しない法人のその 法人課税信託の受託者の納税地「納税地」「方法」名称
            data.Add(_t118jdychuwk.Jdych_chnshak2_kngk)

            '貸付け、譲渡等における延納、分割払、割賦販売等の場合のリース譲渡収入（消費税、地方消費税）の年額計算の特例による延払基準により計上した消費税額等の調整の（２）に係る所得税、住民税及び事業税の金額
            data.Add(_t118jdychuwk.Jdych_htyokh_snny2_kngk)

            ' This table is finished with two rows.
            detailData.Add(data)

            ' Two rows of six values go under child AMF02120.
            SetElementValueList(xElement.Element("AMF02120"), detailChildElementNames, detailChildMaxLen,
                                detailChildElementTypes, detailData)

            '控除対象仕入れ等に係る消費税額等と訂正消費税額の差額（国から支払いを受けるもの）
            SetSingleElementValue(xElement, "AMF01510", 0, _t102ksn2ipn.Hnnb_fdsn_shtk_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            '売上（収入）金額の返還等に伴う控除対象仕入れ等に係る消費税額等の
            SetSingleElementValue(xElement, "AMF01520", 0, _t102ksn2ipn.Aoir_shnkok_koj_mae_shotk_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            'ロ（22欄の（1））の金額の計算上控除する金額6.3%適用分
            SetSingleElementValue(xElement, "AMF01540", 0, _t102ksn2ipn.Yen65mn_sknihu_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            'ロ（22欄の（2））の金額の計算上控除する金額6.3%適用分
            SetSingleElementValue(xElement, "AMF01550", 0, _t102ksn2ipn.Yen65mn_aoir_shnkok_koj_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            'ロ（22欄の（1））の金額の計算上控除する金額7.8%+2.2%(Transition)適用分
            SetSingleElementValue(xElement, "AMF01570", 0, _t102ksn2ipn.Yen10mn_sknihu_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11
            'ロ（22欄の（2））の金額の計算上控除する金額7.8%+2.2%(Transition)適用分
            SetSingleElementValue(xElement, "AMF01580", 0, _t102ksn2ipn.Yen10mn_aoir_shnkok_koj_kngk, "MONEY")
            '   MASK:ZZ,ZZZ,ZZZ,ZZ9
            '    LEN:11

        Catch ex As Exception
            ' A bare Throw rethrows the same exception with its original stack trace, so the
            ' caller sees the real failure point after Finally runs.
            Throw
        Finally
            ' Runs after success or failure, so each start entry gets an end entry. Nothing here
            ' undoes elements already written before a failure.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

End Module
