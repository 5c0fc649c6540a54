' Fills the child elements of one form page's XML with values from two module-level records,
' _t102ksn2ipn and _t118jdychuwk, which the rest of the partial module must load before
' SetEleKOA210_2 runs. Scalar fields are written one at a time through SetSingleElementValue,
' always with column 0 and a value-type tag of MONEY, NUMBER or WORD. Three repeating groups are
' written as tables instead. For each table, parallel lists of element IDs, columns and value
' types describe the columns once, and a list of row lists carries the values. All of these go to
' SetElementValueList together with the table's parent element. The start and end of the work are
' logged through the shared _logger.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Reflection
Imports Cylelix.BRA.Common.Common

Namespace Player
Partial Public Module KS02TjRkModule


#Region "宣言部"
    '***************************************
    ' BRAロガー
    '***************************************
    '***************************************
    ' Ｔ１０２仮差押情報データテーブルクラス
    '***************************************
    '***************************************
    ' Ｔ１１８情報更新履歴１データテーブルクラス
    '***************************************
#End Region

#Region "要素設定処理（仮差押解放申立書：第二表）"
    '**********************************************************************************
    ' プロシージャ名：要素設定処理（仮差押解放申立書：第二表）
    ' 処理概要      ：要素設定処理
    ' 生成日時      ：2024/05/07
    '**********************************************************************************
    Private Sub SetEleKOA210_2(ByRef xElement As XElement)
        ' The method name is read by reflection once and reused for both log entries, so the start
        ' and end records always carry the same name.
        Dim methodName As String = MethodBase.GetCurrentMethod.Name
        ' Any exception from the setters is rethrown unchanged to the caller. The Finally block
        ' still writes the end entry, so a run that fails part way leaves both a start and an end
        ' record.
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            ' The twelve line pairs follow a fixed ID pattern: the two IDs within a line differ by
            ' 10, and the first ID of each line is 30 above the previous one (AMF00600, AMF00630,
            ' AMF00660 … AMF00930). The second ID of each line is likewise 10 above its first
            ' (AMF00610, AMF00640 …).
            SetSingleElementValue(xElement, "AMF00600", 0, _t102ksn2ipn.Urag_1g_kngk, "MONEY") '売掛額_1行_金額
            SetSingleElementValue(xElement, "AMF00610", 0, _t102ksn2ipn.Sir_1g_kngk, "MONEY") '仕入額_1行_金額
            SetSingleElementValue(xElement, "AMF00630", 0, _t102ksn2ipn.Urag_2g_kngk, "MONEY") '売掛額_2行_金額
            SetSingleElementValue(xElement, "AMF00640", 0, _t102ksn2ipn.Sir_2g_kngk, "MONEY") '仕入額_2行_金額
            SetSingleElementValue(xElement, "AMF00660", 0, _t102ksn2ipn.Urag_3g_kngk, "MONEY") '売掛額_3行_金額
            SetSingleElementValue(xElement, "AMF00670", 0, _t102ksn2ipn.Sir_3g_kngk, "MONEY") '仕入額_3行_金額
            SetSingleElementValue(xElement, "AMF00690", 0, _t102ksn2ipn.Urag_4g_kngk, "MONEY") '売掛額_4行_金額
            SetSingleElementValue(xElement, "AMF00700", 0, _t102ksn2ipn.Sir_4g_kngk, "MONEY") '仕入額_4行_金額
            SetSingleElementValue(xElement, "AMF00720", 0, _t102ksn2ipn.Urag_5g_kngk, "MONEY") '売掛額_5行_金額
            SetSingleElementValue(xElement, "AMF00730", 0, _t102ksn2ipn.Sir_5g_kngk, "MONEY") '仕入額_5行_金額
            SetSingleElementValue(xElement, "AMF00750", 0, _t102ksn2ipn.Urag_6g_kngk, "MONEY") '売掛額_6行_金額
            SetSingleElementValue(xElement, "AMF00760", 0, _t102ksn2ipn.Sir_6g_kngk, "MONEY") '仕入額_6行_金額
            SetSingleElementValue(xElement, "AMF00780", 0, _t102ksn2ipn.Urag_7g_kngk, "MONEY") '売掛額_7行_金額
            SetSingleElementValue(xElement, "AMF00790", 0, _t102ksn2ipn.Sir_7g_kngk, "MONEY") '仕入額_7行_金額
            SetSingleElementValue(xElement, "AMF00810", 0, _t102ksn2ipn.Urag_8g_kngk, "MONEY") '売掛額_8行_金額
            SetSingleElementValue(xElement, "AMF00820", 0, _t102ksn2ipn.Sir_8g_kngk, "MONEY") '仕入額_8行_金額
            SetSingleElementValue(xElement, "AMF00840", 0, _t102ksn2ipn.Urag_9g_kngk, "MONEY") '売掛額_9行_金額
            SetSingleElementValue(xElement, "AMF00850", 0, _t102ksn2ipn.Sir_9g_kngk, "MONEY") '仕入額_9行_金額
            SetSingleElementValue(xElement, "AMF00870", 0, _t102ksn2ipn.Urag_10g_kngk, "MONEY") '売掛額_10行_金額
            SetSingleElementValue(xElement, "AMF00880", 0, _t102ksn2ipn.Sir_10g_kngk, "MONEY") '仕入額_10行_金額
            SetSingleElementValue(xElement, "AMF00900", 0, _t102ksn2ipn.Urag_11g_kngk, "MONEY") '売掛額_11行_金額
            SetSingleElementValue(xElement, "AMF00910", 0, _t102ksn2ipn.Sir_11g_kngk, "MONEY") '仕入額_11行_金額
            SetSingleElementValue(xElement, "AMF00930", 0, _t102ksn2ipn.Urag_12g_kngk, "MONEY") '売掛額_12行_金額
            SetSingleElementValue(xElement, "AMF00940", 0, _t102ksn2ipn.Sir_12g_kngk, "MONEY") '仕入額_12行_金額
            ' After the twelfth pair the IDs leave the 30-step pattern, so from here each ID has
            ' to be read from its own call rather than worked out from its neighbours.
            SetSingleElementValue(xElement, "AMF00950", 0, _t102ksn2ipn.Kjshoh_etc_kngk, "MONEY") 'コメント部品_その他_金額
            SetSingleElementValue(xElement, "AMF00960", 0, _t102ksn2ipn.Ztsshyn_kngk, "MONEY") '増加商品_金額

            ' These two IDs sit only 2 apart (AMF00995 and AMF00997), unlike the 10-step spacing
            ' used elsewhere.
            SetSingleElementValue(xElement, "AMF00995", 0, _t102ksn2ipn.Uriage_keigen_zeiritsu_kingaku, "MONEY") '売上軽減税率_金額
            SetSingleElementValue(xElement, "AMF00997", 0, _t102ksn2ipn.Shire_keigen_zeiritsu_kingaku, "MONEY") '仕入軽減税率_金額
            SetSingleElementValue(xElement, "AMF01010", 0, _t102ksn2ipn.Kbthyk_hnnb_krir_kngk, "MONEY") '仮払消費税_計算欄_差引額（損税）_金額
            SetSingleElementValue(xElement, "AMF01030", 0, _t102ksn2ipn.Ikkthyk_ksdr_hkat_krir_chngn_gk_kngk, "MONEY") '（一括表示）課税売上割合変更ケース含む_金額
            SetSingleElementValue(xElement, "AMF01040", 0, _t102ksn2ipn.Hnnb_krir_gnd_kngk, "MONEY") '消費税_計算過程_差引額（損税）_金額
            SetSingleElementValue(xElement, "AMF01050", 0, _t102ksn2ipn.Hnnb_krir_kngk, "MONEY") '消費税_差引額（損税）_金額

            '***************************************
            ' 4.共有持分比率按分の計算
            '***************************************
            Dim elementIds As New List(Of String)
            ' The three descriptor lists and every row list are parallel. Position i of each row
            ' is written to elementIds(i), with valueTypes(i) as its type and colDatas(i) as its
            ' column. Only the first row fills the descriptors; later rows add values alone. Each
            ' later row must therefore add exactly as many values, in the same order, as there are
            ' IDs.
            Dim valueTypes As New List(Of String)
            Dim colDatas As New List(Of Short)
            Dim rowDatas As New List(Of List(Of Object))
            Dim rowData As New List(Of Object)

            ' Each statement chains four Adds with colons, so an ID, its column, its type and the
            ' first row's value are added together and stay aligned. The S suffix makes the column
            ' a Short literal to match colDatas.
            elementIds.Add("AMF01090") : colDatas.Add(0S) : valueTypes.Add("WORD") : rowData.Add(_t102ksn2ipn.Kyr_shme1_mei) '共有者_氏名_名称1
            elementIds.Add("AMF01100") : colDatas.Add(0S) : valueTypes.Add("NUMBER") : rowData.Add(_t102ksn2ipn.Kyr_nnr1_su) '共有者_年率_数
            elementIds.Add("AMF01110") : colDatas.Add(0S) : valueTypes.Add("NUMBER") : rowData.Add(_t102ksn2ipn.Kyr_juj_tsk1_su) '共有者_受継仮差押申立人_数
            elementIds.Add("AMF01130") : colDatas.Add(0S) : valueTypes.Add("MONEY") : rowData.Add(_t102ksn2ipn.Kyr_chngn1_kngk) '共有者_持分金額_金額
            elementIds.Add("AMF01140") : colDatas.Add(0S) : valueTypes.Add("MONEY") : rowData.Add(_t102ksn2ipn.Kyr_shoy1_kngk) '共有者_所有_金額
            elementIds.Add("AMF01160") : colDatas.Add(0S) : valueTypes.Add("MONEY") : rowData.Add(_t102ksn2ipn.Kyr_gnsn1_kngk) '共有者_現存_金額
            ' This closes row one of five; each row in this table holds six values, one per ID
            ' above.
            rowDatas.Add(rowData)

            ' A new List is created for each row rather than clearing the old one. rowDatas
            ' already holds a reference to the previous row, so clearing it would also empty that
            ' row.
            rowData = New List(Of Object)
            rowData.Add(_t102ksn2ipn.Kyr_shme2_mei) '共有者_氏名_名称2
            rowData.Add(_t102ksn2ipn.Kyr_nnr2_su) '共有者_年率_数
            rowData.Add(_t102ksn2ipn.Kyr_juj_tsk2_su) '共有者_受継仮差押申立人_数
            rowData.Add(_t102ksn2ipn.Kyr_chngn2_kngk) '共有者_持分金額_金額
            rowData.Add(_t102ksn2ipn.Kyr_shoy2_kngk) '共有者_所有_金額
            rowData.Add(_t102ksn2ipn.Kyr_gnsn2_kngk) '共有者_現存_金額
            rowDatas.Add(rowData)

            rowData = New List(Of Object)
            rowData.Add(_t102ksn2ipn.Kyr_shme3_mei) '共有者_氏名_名称3
            rowData.Add(_t102ksn2ipn.Kyr_nnr3_su) '共有者_年率_数
            rowData.Add(_t102ksn2ipn.Kyr_juj_tsk3_su) '共有者_受継仮差押申立人_数
            rowData.Add(_t102ksn2ipn.Kyr_chngn3_kngk) '共有者_持分金額_金額
            rowData.Add(_t102ksn2ipn.Kyr_shoy3_kngk) '共有者_所有_金額
            rowData.Add(_t102ksn2ipn.Kyr_gnsn3_kngk) '共有者_現存_金額
            rowDatas.Add(rowData)

            rowData = New List(Of Object)
            rowData.Add(_t102ksn2ipn.Kyr_shme4_mei) '共有者_氏名_名称4
            rowData.Add(_t102ksn2ipn.Kyr_nnr4_su) '共有者_年率_数
            rowData.Add(_t102ksn2ipn.Kyr_juj_tsk4_su) '共有者_受継仮差押申立人_数
            rowData.Add(_t102ksn2ipn.Kyr_chngn4_kngk) '共有者_持分金額_金額
            rowData.Add(_t102ksn2ipn.Kyr_shoy4_kngk) '共有者_所有_金額
            rowData.Add(_t102ksn2ipn.Kyr_gnsn4_kngk) '共有者_現存_金額
            rowDatas.Add(rowData)

            rowData = New List(Of Object)
            rowData.Add(_t102ksn2ipn.Kyr_shme5_mei) '共有者_氏名_名称5
            rowData.Add(_t102ksn2ipn.Kyr_nnr5_su) '共有者_年率_数
            rowData.Add(_t102ksn2ipn.Kyr_juj_tsk5_su) '共有者_受継仮差押申立人_数
            rowData.Add(_t102ksn2ipn.Kyr_chngn5_kngk) '共有者_持分金額_金額
            rowData.Add(_t102ksn2ipn.Kyr_shoy5_kngk) '共有者_所有_金額
            rowData.Add(_t102ksn2ipn.Kyr_gnsn5_kngk) '共有者_現存_金額
            rowDatas.Add(rowData)

            '要素設定処理(表形式)
            Dim elementA As XElement = xElement.Element("AMF01080")
            ' XElement.Element returns Nothing when no child has that name, and that result is
            ' passed to SetElementValueList as it is. The table receives the five co-owner rows
            ' collected above, written against the six descriptors.
            SetElementValueList(elementA, elementIds, colDatas, valueTypes, rowDatas)

            ' A sixth co-owner entry is not part of the table. Its figures are written as single
            ' elements, and its first field is Othe_nn_su, a count, rather than a name.
            SetSingleElementValue(xElement, "AMF01180", 0, _t102ksn2ipn.Othe_nn_su, "NUMBER") 'その他_年率_数
            SetSingleElementValue(xElement, "AMF01190", 0, _t102ksn2ipn.Kyr_juj_tsk6_su, "NUMBER") '共有者_受継仮差押申立人_数
            SetSingleElementValue(xElement, "AMF01210", 0, _t102ksn2ipn.Kyr_chngn6_kngk, "MONEY") '共有者_持分金額_金額
            SetSingleElementValue(xElement, "AMF01220", 0, _t102ksn2ipn.Kyr_shoy6_kngk, "MONEY") '共有者_所有_金額
            SetSingleElementValue(xElement, "AMF01240", 0, _t102ksn2ipn.Kyr_gnsn6_kngk, "MONEY") '共有者_現存_金額


            '***************************************
            ' 5-2.寸借人又は保証人が有する仮差押解放金供託請求権の共有持分比率按分の計算
            '***************************************
            elementIds = New List(Of String)
            ' The lists are replaced with new instances instead of being cleared. This leaves the
            ' lists already handed over for the first table exactly as they were, and the second
            ' table starts with no descriptors.
            valueTypes = New List(Of String)
            colDatas = New List(Of Short)
            rowDatas = New List(Of List(Of Object))

            rowData = New List(Of Object)

            ' This table has seven columns, one more than the first, because each person also
            ' carries a Snjkyr_zkgr name. Each of its five rows must add seven values in this
            ' order.
            elementIds.Add("AMF01340") : colDatas.Add(0S) : valueTypes.Add("WORD") : rowData.Add(_t102ksn2ipn.Snjkyr_shme1_mei) '寸借人又は保証人_共有者_氏名_名称1
            elementIds.Add("AMF01350") : colDatas.Add(0S) : valueTypes.Add("WORD") : rowData.Add(_t102ksn2ipn.Snjkyr_zkgr1_mei) '寸借人又は保証人_共有者_属性_名称1
            elementIds.Add("AMF01360") : colDatas.Add(0S) : valueTypes.Add("NUMBER") : rowData.Add(_t102ksn2ipn.Snjkyr_nnr1_su) '寸借人又は保証人_共有者_年率_数
            elementIds.Add("AMF01370") : colDatas.Add(0S) : valueTypes.Add("NUMBER") : rowData.Add(_t102ksn2ipn.Snjkyr_juj_tsk1_su) '寸借人又は保証人_共有者_受継債権者_数
            elementIds.Add("AMF01390") : colDatas.Add(0S) : valueTypes.Add("MONEY") : rowData.Add(_t102ksn2ipn.Snjkyr_chngn1_kngk) '寸借人又は保証人_共有者_持分金額_金額
            elementIds.Add("AMF01400") : colDatas.Add(0S) : valueTypes.Add("MONEY") : rowData.Add(_t102ksn2ipn.Snjkyr_shoy1_kngk) '寸借人又は保証人_共有者_所有_金額
            elementIds.Add("AMF01420") : colDatas.Add(0S) : valueTypes.Add("MONEY") : rowData.Add(_t102ksn2ipn.Snjkyr_gnsn1_kngk) '寸借人又は保証人_共有者_現存_金額
            rowDatas.Add(rowData)

            rowData = New List(Of Object)
            rowData.Add(_t102ksn2ipn.Snjkyr_shme2_mei) '寸借人又は保証人_共有者_氏名_名称2
            rowData.Add(_t102ksn2ipn.Snjkyr_zkgr2_mei) '寸借人又は保証人_共有者_属性_名称2
            rowData.Add(_t102ksn2ipn.Snjkyr_nnr2_su) '寸借人又は保証人_共有者_年率_数
            rowData.Add(_t102ksn2ipn.Snjkyr_juj_tsk2_su) '寸借人又は保証人_共有者_受継債権者_数
            rowData.Add(_t102ksn2ipn.Snjkyr_chngn2_kngk) '寸借人又は保証人_共有者_持分金額_金額
            rowData.Add(_t102ksn2ipn.Snjkyr_shoy2_kngk) '寸借人又は保証人_共有者_所有_金額
            rowData.Add(_t102ksn2ipn.Snjkyr_gnsn2_kngk) '寸借人又は保証人_共有者_現存_金額
            rowDatas.Add(rowData)

            rowData = New List(Of Object)
            rowData.Add(_t102ksn2ipn.Snjkyr_shme3_mei) '寸借人又は保証人_共有者_氏名_名称3
            rowData.Add(_t102ksn2ipn.Snjkyr_zkgr3_mei) '寸借人又は保証人_共有者_属性_名称3
            rowData.Add(_t102ksn2ipn.Snjkyr_nnr3_su) '寸借人又は保証人_共有者_年率_数
            rowData.Add(_t102ksn2ipn.Snjkyr_juj_tsk3_su) '寸借人又は保証人_共有者_受継債権者_数
            rowData.Add(_t102ksn2ipn.Snjkyr_chngn3_kngk) '寸借人又は保証人_共有者_持分金額_金額
            rowData.Add(_t102ksn2ipn.Snjkyr_shoy3_kngk) '寸借人又は保証人_共有者_所有_金額
            rowData.Add(_t102ksn2ipn.Snjkyr_gnsn3_kngk) '寸借人又は保証人_共有者_現存_金額
            rowDatas.Add(rowData)

            rowData = New List(Of Object)
            rowData.Add(_t102ksn2ipn.Snjkyr_shme4_mei) '寸借人又は保証人_共有者_氏名_名称4
            rowData.Add(_t102ksn2ipn.Snjkyr_zkgr4_mei) '寸借人又は保証人_共有者_属性_名称4
            rowData.Add(_t102ksn2ipn.Snjkyr_nnr4_su) '寸借人又は保証人_共有者_年率_数
            rowData.Add(_t102ksn2ipn.Snjkyr_juj_tsk4_su) '寸借人又は保証人_共有者_受継債権者_数
            rowData.Add(_t102ksn2ipn.Snjkyr_chngn4_kngk) '寸借人又は保証人_共有者_持分金額_金額
            rowData.Add(_t102ksn2ipn.Snjkyr_shoy4_kngk) '寸借人又は保証人_共有者_所有_金額
            rowData.Add(_t102ksn2ipn.Snjkyr_gnsn4_kngk) '寸借人又は保証人_共有者_現存_金額
            rowDatas.Add(rowData)

            rowData = New List(Of Object)
            rowData.Add(_t102ksn2ipn.Snjkyr_shme5_mei) '寸借人又は保証人_共有者_氏名_名称5
            rowData.Add(_t102ksn2ipn.Snjkyr_zkgr5_mei) '寸借人又は保証人_共有者_属性_名称5
            rowData.Add(_t102ksn2ipn.Snjkyr_nnr5_su) '寸借人又は保証人_共有者_年率_数
            rowData.Add(_t102ksn2ipn.Snjkyr_juj_tsk5_su) '寸借人又は保証人_共有者_受継債権者_数
            rowData.Add(_t102ksn2ipn.Snjkyr_chngn5_kngk) '寸借人又は保証人_共有者_持分金額_金額
            rowData.Add(_t102ksn2ipn.Snjkyr_shoy5_kngk) '寸借人又は保証人_共有者_所有_金額
            rowData.Add(_t102ksn2ipn.Snjkyr_gnsn5_kngk) '寸借人又は保証人_共有者_現存_金額
            rowDatas.Add(rowData)


            '要素設定処理(表形式)
            Dim elementS As XElement = xElement.Element("AMF01330")
            ' The second table is written under AMF01330 in the same way as the first, using its
            ' own five rows of seven values.
            SetElementValueList(elementS, elementIds, colDatas, valueTypes, rowDatas)


            '***************************************
            ' 7.仮差押解放金供託請求権の共有者による按分額の仮差押解放金の供託による変更（仮差押解放金を分ける場合）
            '***************************************
            elementIds = New List(Of String)
            ' The third table draws from _t118jdychuwk instead of _t102ksn2ipn. It has only two
            ' rows, each of six values.
            valueTypes = New List(Of String)
            colDatas = New List(Of Short)
            rowDatas = New List(Of List(Of Object))

            rowData = New List(Of Object)

            elementIds.Add("AMF02140") : colDatas.Add(0S) : valueTypes.Add("WORD") : rowData.Add(_t118jdychuwk.Jdych_shrsak_jshme1_mei) '情報更新_仕入先_寸借人_氏名_名称1
            elementIds.Add("AMF02160") : colDatas.Add(0S) : valueTypes.Add("WORD") : rowData.Add(_t118jdychuwk.Jdych_chnshk_bkkn1_mei) '情報更新_仲介口座_取引金融機関_名称1
            ' One stored amount is routed to one of two columns by its division code. With code 0
            ' or 1, the amount goes to AMF02180 and AMF02190 stays Nothing. With code 2, it goes
            ' to AMF02190 and AMF02180 stays Nothing. With any other code, both cells are Nothing.
            ' For example, code 2 with amount 5000 gives Nothing and 5000.
            elementIds.Add("AMF02180") : colDatas.Add(0S) : valueTypes.Add("MONEY") : rowData.Add(If(_t118jdychuwk.Jdych_knrksn1_kbn = 1 OrElse _t118jdychuwk.Jdych_knrksn1_kbn = 0, If(_t118jdychuwk.Jdych_knrksn1_kngk IsNot Nothing, CType(_t118jdychuwk.Jdych_knrksn1_kngk, Decimal?), Nothing), Nothing)) '情報更新_寄託金額_金額1
            ' The inner IsNot Nothing test keeps a missing amount as Nothing instead of converting
            ' it. The If expression therefore yields a Decimal?, and the row holds either a
            ' Decimal value or Nothing.
            elementIds.Add("AMF02190") : colDatas.Add(0S) : valueTypes.Add("MONEY") : rowData.Add(If(_t118jdychuwk.Jdych_knrksn1_kbn = 2, If(_t118jdychuwk.Jdych_knrksn1_kngk IsNot Nothing, CType(_t118jdychuwk.Jdych_knrksn1_kngk, Decimal?), Nothing), Nothing)) '情報更新_寄託金額_金額1
            ' The fee and refund amounts are added as stored, without depending on the division
            ' code.
            elementIds.Add("AMF02200") : colDatas.Add(0S) : valueTypes.Add("MONEY") : rowData.Add(_t118jdychuwk.Jdych_chnshak1_kngk) '情報更新_仲介手数料_金額1
            elementIds.Add("AMF02210") : colDatas.Add(0S) : valueTypes.Add("MONEY") : rowData.Add(_t118jdychuwk.Jdych_htyokh_snny1_kngk) '情報更新_返還報酬_金額_所得税1
            rowDatas.Add(rowData)

            rowData = New List(Of Object)
            rowData.Add(_t118jdychuwk.Jdych_shrsak_jshme2_mei) '情報更新_仕入先_寸借人_氏名_名称2
            rowData.Add(_t118jdychuwk.Jdych_chnshk_bkkn2_mei) '情報更新_仲介口座_取引金融機関_名称2
            ' Row two repeats the same routing with its own code and amount. Because the
            ' conditions 0 or 1 and 2 cannot both hold, the two amount cells of a row are never
            ' both filled.
            rowData.Add(If(_t118jdychuwk.Jdych_knrksn2_kbn = 1 OrElse _t118jdychuwk.Jdych_knrksn2_kbn = 0, If(_t118jdychuwk.Jdych_knrksn2_kngk IsNot Nothing, CType(_t118jdychuwk.Jdych_knrksn2_kngk, Decimal?), Nothing), Nothing)) '情報更新_寄託金額_金額2
            rowData.Add(If(_t118jdychuwk.Jdych_knrksn2_kbn = 2, If(_t118jdychuwk.Jdych_knrksn2_kngk IsNot Nothing, CType(_t118jdychuwk.Jdych_knrksn2_kngk, Decimal?), Nothing), Nothing)) '情報更新_寄託金額_金額2
            rowData.Add(_t118jdychuwk.Jdych_chnshak2_kngk) '情報更新_仲介手数料_金額2
            rowData.Add(_t118jdychuwk.Jdych_htyokh_snny2_kngk) '情報更新_返還報酬_金額_所得税2
            rowDatas.Add(rowData)

            '要素設定処理(表形式)
            Dim elementG As XElement = xElement.Element("AMF02120")
            ' The two rows of the third table are written under AMF02120.
            SetElementValueList(elementG, elementIds, colDatas, valueTypes, rowDatas)


            ' The remaining scalar amounts are written after the three tables, each into column 0
            ' of its own element, in the same way as the amounts at the start.
            SetSingleElementValue(xElement, "AMF01510", 0, _t102ksn2ipn.Hnnb_fdsn_shtk_kngk, "MONEY") '消費税_不動産取得_金額
            SetSingleElementValue(xElement, "AMF01520", 0, _t102ksn2ipn.Aoir_shnkok_koj_mae_shotk_kngk, "MONEY") '青色申告個人_前所得_金額
            ' The Yen65mn and Yen10mn fields come as pairs of two amounts each, again spaced 10
            ' apart within a pair and 30 apart between pairs.
            SetSingleElementValue(xElement, "AMF01540", 0, _t102ksn2ipn.Yen65mn_sknihu_kngk, "MONEY") '65万円未満_納付_金額
            SetSingleElementValue(xElement, "AMF01550", 0, _t102ksn2ipn.Yen65mn_aoir_shnkok_koj_kngk, "MONEY") '65万円未満_青色申告個人_金額
            SetSingleElementValue(xElement, "AMF01570", 0, _t102ksn2ipn.Yen10mn_sknihu_kngk, "MONEY") '10万円未満_納付_金額
            SetSingleElementValue(xElement, "AMF01580", 0, _t102ksn2ipn.Yen10mn_aoir_shnkok_koj_kngk, "MONEY") '10万円未満_青色申告個人_金額

        Catch
            Throw
        Finally
            ' This end entry pairs with the start entry written when the method begins.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
#End Region

End Module
End Namespace
