Imports Cylelix.BRA.Common
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.TjrMain.Player.KS02CommonPLayer
Imports System.Reflection
Imports System.Text

Partial Public Module KS02TjRkModule

#Region "フィールド"

#End Region

#Region "定数"

#End Region
#Region "方式設定用メソッドKOA210_4"
    ''' <summary>
    ''' KOA210_4
    ''' </summary>
    ''' <param name="xElement">対象のXElement</param>
    Private Sub SetEleKOA210_4(ByRef xElement As XElement)
        ' Writes the period dates, the account row groups and the amount fields of the KOA210_4
        ' page into xElement. Only the AMG fields depend on Ksn4men_prt_flg.
        Dim mName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

        ' Every value below is read from the module-level records _t000khnjh, _t101ksn1ipn,
        ' _t104ksn4ipn and _t100asnkst. None of them is checked for Nothing here, so they must be
        ' loaded before this Sub runs. A missing record raises an exception that passes through
        ' the Catch unchanged.
        Try
            ' The start log sits inside the Try, so the Finally writes METHOD_END both on normal
            ' return and when an exception is rethrown.
            _logger.WriteInfoLog(mName, "METHOD_START", Nothing, Nothing)

            ' Read once and passed to every ConditionalSet call below, so all the AMG fields
            ' follow the same setting for the whole call.
            Dim Ksn4men_prt_flg As Boolean = _t100asnkst.Ksn4men_prt_flg

            ' dateString is reused for all five dates. Each If assigns it on both branches before
            ' its setter runs, so no date carries over into the next field. For example, when the
            ' start parts are absent, the Nothing set for AMG00050 replaces the value built for
            ' AMG00010.
            Dim dateString As String
            ' sbYmd serves the one date that includes the year, and sbMd serves the three
            ' month/day dates.
            Dim sbYmd As StringBuilder
            Dim sbMd As StringBuilder

            ' The year comes from _t000khnjh.Kaik_nend and the other two parts from _t101ksn1ipn.
            ' If any of the three has no value, the whole date is left as Nothing rather than a
            ' partial string.
            If Not _t000khnjh.Kaik_nend.HasValue OrElse Not _t101ksn1ipn.Kaik_kkn_end_yy.HasValue OrElse Not _t101ksn1ipn.Kaik_kkn_end_dd.HasValue Then
                dateString = Nothing
            Else
                ' CStr adds no leading zeros, which is why the input pattern is "yyyy/M/d". For
                ' example, 2023, 3 and 5 give "2023/3/5".
                sbYmd = New StringBuilder()
                ' The year part goes first so that the joined text lines up with the yyyy/M/d
                ' input pattern passed to EditYMD with it.
                sbYmd.Append(CStr(_t000khnjh.Kaik_nend.Value))
                sbYmd.Append("/")
                sbYmd.Append(CStr(_t101ksn1ipn.Kaik_kkn_end_yy.Value))
                sbYmd.Append("/")
                sbYmd.Append(CStr(_t101ksn1ipn.Kaik_kkn_end_dd.Value))
                ' The KS02CommonPLayer variable is declared inside the Else block, so its name is
                ' local to that block and each later date block can declare its own.
                Dim commonPLayer As New KS02CommonPLayer()
                ' EditYMD takes the input pattern, the built text and the output pattern. This is
                ' the only date built with a year, and the only one whose output pattern is longer
                ' than MMdd.
                dateString = commonPLayer.EditYMD("yyyy/M/d", sbYmd.ToString(), "gjjMMdd")
            End If
            ' AMG00010 is set directly on xElement with column 0, the same 0 that every
            ' typeColumnslas entry in this Sub carries.
            ConditionalSetSingleElementValue(xElement, "AMG00010", 0, dateString, "DATE", Ksn4men_prt_flg)     '決算期間（至）

            '勘定科目１
            Dim eleNamelas As New List(Of String)
            ' The three column lists run in parallel. Index i of eleNamelas, typeColumnslas and
            ' eleTypelas together describe column i, so a column added to one list must be added
            ' to the other two at the same position.
            Dim eleTypelas As New List(Of String)
            Dim typeColumnslas As New List(Of Short)
            ' eleValuelasList collects one inner list per row. Group 1 ends up with seven rows of
            ' three values each.
            Dim eleValuelasList As New List(Of List(Of Object))
            ' eleNamelas, eleTypelas and typeColumnslas describe the columns and are filled only
            ' while building the first row. Later rows add values only, in the same label, _ksh_,
            ' _kmt_ order, so each row must keep the length and order of eleNamelas.
            Dim eleValueList As New List(Of Object)

            ' Each column is declared next to its first value, so the order of these three blocks
            ' fixes the column order: index 0 is the WORD label, index 1 the _ksh_ MONEY amount
            ' and index 2 the _kmt_ MONEY amount.
            eleNamelas.Add("AMG00030")
            typeColumnslas.Add(0)
            eleTypelas.Add("WORD")
            eleValueList.Add(_t104ksn4ipn.Kmk11_lbl_mei)
            eleNamelas.Add("AMG00220")
            typeColumnslas.Add(0)
            eleTypelas.Add("MONEY")
            eleValueList.Add(_t104ksn4ipn.Kmk11_ksh_kngk)
            eleNamelas.Add("AMG00420")
            typeColumnslas.Add(0)
            eleTypelas.Add("MONEY")
            eleValueList.Add(_t104ksn4ipn.Kmk11_kmt_kngk)
            eleValuelasList.Add(eleValueList)

            ' A new list is needed for each row because eleValuelasList holds a reference to the
            ' previous one. Clearing and refilling that list would overwrite rows already added.
            eleValueList = New List(Of Object)
            ' Rows after the first rely on that order, so here index 0 is Kmk12_lbl_mei, index 1
            ' is Kmk12_ksh_kngk and index 2 is Kmk12_kmt_kngk. Swapping two Add lines would put a
            ' value under the wrong column.
            eleValueList.Add(_t104ksn4ipn.Kmk12_lbl_mei)
            eleValueList.Add(_t104ksn4ipn.Kmk12_ksh_kngk)
            eleValueList.Add(_t104ksn4ipn.Kmk12_kmt_kngk)
            eleValuelasList.Add(eleValueList)

            eleValueList = New List(Of Object)
            eleValueList.Add(_t104ksn4ipn.Kmk13_lbl_mei)
            eleValueList.Add(_t104ksn4ipn.Kmk13_ksh_kngk)
            eleValueList.Add(_t104ksn4ipn.Kmk13_kmt_kngk)
            eleValuelasList.Add(eleValueList)

            eleValueList = New List(Of Object)
            eleValueList.Add(_t104ksn4ipn.Kmk14_lbl_mei)
            eleValueList.Add(_t104ksn4ipn.Kmk14_ksh_kngk)
            eleValueList.Add(_t104ksn4ipn.Kmk14_kmt_kngk)
            eleValuelasList.Add(eleValueList)

            eleValueList = New List(Of Object)
            eleValueList.Add(_t104ksn4ipn.Kmk15_lbl_mei)
            eleValueList.Add(_t104ksn4ipn.Kmk15_ksh_kngk)
            eleValueList.Add(_t104ksn4ipn.Kmk15_kmt_kngk)
            eleValuelasList.Add(eleValueList)

            eleValueList = New List(Of Object)
            eleValueList.Add(_t104ksn4ipn.Kmk16_lbl_mei)
            eleValueList.Add(_t104ksn4ipn.Kmk16_ksh_kngk)
            eleValueList.Add(_t104ksn4ipn.Kmk16_kmt_kngk)
            eleValuelasList.Add(eleValueList)

            eleValueList = New List(Of Object)
            eleValueList.Add(_t104ksn4ipn.Kmk17_lbl_mei)
            eleValueList.Add(_t104ksn4ipn.Kmk17_ksh_kngk)
            eleValueList.Add(_t104ksn4ipn.Kmk17_kmt_kngk)
            ' Adding Kmk17 completes group 1 with seven rows. A further row would need its own new
            ' list, added after this one.
            eleValuelasList.Add(eleValueList)

            ' The row columns AMG00030, AMG00220 and AMG00420 are looked up under the AMG00025
            ' child, not on xElement itself. Rows run from Kmk11 to Kmk17.
            ConditionalSetElementValueList(xElement.Element("AMG00025"), eleNamelas, typeColumnslas, eleTypelas, eleValuelasList, Ksn4men_prt_flg)

            ' This date and the later "M/d" ones carry no year. For example, 4 and 1 give "4/1",
            ' which is passed to EditYMD with the output pattern "MMdd".
            If Not _t101ksn1ipn.Kaik_kkn_str_yy.HasValue OrElse Not _t101ksn1ipn.Kaik_kkn_str_dd.HasValue Then
                dateString = Nothing
            Else
                ' A new StringBuilder is made for each date. Reusing the previous builder without
                ' clearing it would append, for example, 4/1 to the text of the earlier date.
                sbMd = New StringBuilder()
                sbMd.Append(CStr(_t101ksn1ipn.Kaik_kkn_str_yy.Value))
                sbMd.Append("/")
                sbMd.Append(CStr(_t101ksn1ipn.Kaik_kkn_str_dd.Value))
                Dim commonPLayer As New KS02CommonPLayer()
                ' Because the input pattern is M/d and the output pattern is MMdd, no year is
                ' involved, and _t000khnjh.Kaik_nend plays no part in this date.
                dateString = commonPLayer.EditYMD("M/d", sbMd.ToString(), "MMdd")
            End If
            ' The start date AMG00050 comes just before the _ksh_ amounts, and the end date
            ' AMG00250 comes just before the _kmt_ amounts. AMG00500 and AMG00630 repeat this
            ' arrangement for the second section.
            ConditionalSetSingleElementValue(xElement, "AMG00050", 0, dateString, "DATE", Ksn4men_prt_flg)     '決算期間（自）
            ' AMG00060 to AMG00210 take the _ksh_ amounts, and AMG00260 to AMG00410 further down
            ' take the _kmt_ amounts of the same names, numbered 200 higher. For example,
            ' Ksh_gnkn_kngk goes to AMG00060 and Kmt_gnkn_kngk to AMG00260, just as the group 1
            ' row columns AMG00220 and AMG00420 differ by 200.
            ConditionalSetSingleElementValue(xElement, "AMG00060", 0, _t104ksn4ipn.Ksh_gnkn_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00070", 0, _t104ksn4ipn.Ksh_tzyk_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00080", 0, _t104ksn4ipn.Ksh_tkyk_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00090", 0, _t104ksn4ipn.Ksh_othyk_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00100", 0, _t104ksn4ipn.Ksh_uktrtgt_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00110", 0, _t104ksn4ipn.Ksh_urkk_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00120", 0, _t104ksn4ipn.Ksh_ykshkn_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00130", 0, _t104ksn4ipn.Ksh_tnorshsn_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00140", 0, _t104ksn4ipn.Ksh_mebri_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00150", 0, _t104ksn4ipn.Ksh_kstsk_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00160", 0, _t104ksn4ipn.Ksh_ttmn_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00170", 0, _t104ksn4ipn.Ksh_ttmnfzk_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00180", 0, _t104ksn4ipn.Ksh_kkisoch_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00190", 0, _t104ksn4ipn.Ksh_shryunpn_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00200", 0, _t104ksn4ipn.Ksh_kgbihn_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00210", 0, _t104ksn4ipn.Ksh_tch_kngk, "MONEY", Ksn4men_prt_flg)
            ' The same end parts used for AMG00010 are rebuilt here without the year for AMG00250.
            ' An absent part again gives Nothing.
            If Not _t101ksn1ipn.Kaik_kkn_end_yy.HasValue OrElse Not _t101ksn1ipn.Kaik_kkn_end_dd.HasValue Then
                ' This check leaves out _t000khnjh.Kaik_nend, so a missing year blanks AMG00010
                ' but not this field. For example, with no year and end parts 3 and 31, AMG00010
                ' gets Nothing while AMG00250 still gets the EditYMD result for 3/31.
                dateString = Nothing
            Else
                sbMd = New StringBuilder()
                sbMd.Append(CStr(_t101ksn1ipn.Kaik_kkn_end_yy.Value))
                sbMd.Append("/")
                sbMd.Append(CStr(_t101ksn1ipn.Kaik_kkn_end_dd.Value))
                Dim commonPLayer As New KS02CommonPLayer()
                dateString = commonPLayer.EditYMD("M/d", sbMd.ToString(), "MMdd")
            End If
            ConditionalSetSingleElementValue(xElement, "AMG00250", 0, dateString, "DATE", Ksn4men_prt_flg)     '決算期間（至）
            ConditionalSetSingleElementValue(xElement, "AMG00260", 0, _t104ksn4ipn.Kmt_gnkn_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00270", 0, _t104ksn4ipn.Kmt_tzyk_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00280", 0, _t104ksn4ipn.Kmt_tkyk_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00290", 0, _t104ksn4ipn.Kmt_othyk_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00300", 0, _t104ksn4ipn.Kmt_uktrtgt_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00310", 0, _t104ksn4ipn.Kmt_urkk_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00320", 0, _t104ksn4ipn.Kmt_ykshkn_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00330", 0, _t104ksn4ipn.Kmt_tnorshsn_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00340", 0, _t104ksn4ipn.Kmt_mebri_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00350", 0, _t104ksn4ipn.Kmt_kstsk_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00360", 0, _t104ksn4ipn.Kmt_ttmn_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00370", 0, _t104ksn4ipn.Kmt_ttmnfzk_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00380", 0, _t104ksn4ipn.Kmt_kkisoch_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00390", 0, _t104ksn4ipn.Kmt_shryunpn_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00400", 0, _t104ksn4ipn.Kmt_kgbihn_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00410", 0, _t104ksn4ipn.Kmt_tch_kngk, "MONEY", Ksn4men_prt_flg)
            ' AMG00430 takes Jgynusi_ksh_kngk and sits outside the _ksh_/_kmt_ pairing that runs
            ' 200 apart. It is the last AMG field written before group 2.
            ConditionalSetSingleElementValue(xElement, "AMG00430", 0, _t104ksn4ipn.Jgynusi_ksh_kngk, "MONEY", Ksn4men_prt_flg)
            '勘定科目２
            eleNamelas = New List(Of String)
            ' New lists are made for group 2 instead of clearing the group 1 lists, so the lists
            ' already passed to the group 1 call are left as they were.
            eleTypelas = New List(Of String)
            typeColumnslas = New List(Of Short)
            eleValuelasList = New List(Of List(Of Object))
            eleValueList = New List(Of Object)

            ' Group 2 follows the same three-column layout as group 1: the label first, then the
            ' _ksh_ amount, then the _kmt_ amount.
            eleNamelas.Add("AMG00470")
            typeColumnslas.Add(0)
            eleTypelas.Add("WORD")
            eleValueList.Add(_t104ksn4ipn.Kmk21_lbl_mei)
            eleNamelas.Add("AMG00570")
            typeColumnslas.Add(0)
            eleTypelas.Add("MONEY")
            eleValueList.Add(_t104ksn4ipn.Kmk21_ksh_kngk)
            eleNamelas.Add("AMG00700")
            typeColumnslas.Add(0)
            eleTypelas.Add("MONEY")
            eleValueList.Add(_t104ksn4ipn.Kmk21_kmt_kngk)
            eleValuelasList.Add(eleValueList)

            ' Each remaining group 2 row, Kmk22 to Kmk27, gets its own list in the same label,
            ' _ksh_, _kmt_ order.
            eleValueList = New List(Of Object)
            eleValueList.Add(_t104ksn4ipn.Kmk22_lbl_mei)
            eleValueList.Add(_t104ksn4ipn.Kmk22_ksh_kngk)
            eleValueList.Add(_t104ksn4ipn.Kmk22_kmt_kngk)
            eleValuelasList.Add(eleValueList)

            eleValueList = New List(Of Object)
            eleValueList.Add(_t104ksn4ipn.Kmk23_lbl_mei)
            eleValueList.Add(_t104ksn4ipn.Kmk23_ksh_kngk)
            eleValueList.Add(_t104ksn4ipn.Kmk23_kmt_kngk)
            eleValuelasList.Add(eleValueList)

            eleValueList = New List(Of Object)
            eleValueList.Add(_t104ksn4ipn.Kmk24_lbl_mei)
            eleValueList.Add(_t104ksn4ipn.Kmk24_ksh_kngk)
            eleValueList.Add(_t104ksn4ipn.Kmk24_kmt_kngk)
            eleValuelasList.Add(eleValueList)

            eleValueList = New List(Of Object)
            eleValueList.Add(_t104ksn4ipn.Kmk25_lbl_mei)
            eleValueList.Add(_t104ksn4ipn.Kmk25_ksh_kngk)
            eleValueList.Add(_t104ksn4ipn.Kmk25_kmt_kngk)
            eleValuelasList.Add(eleValueList)

            eleValueList = New List(Of Object)
            eleValueList.Add(_t104ksn4ipn.Kmk26_lbl_mei)
            eleValueList.Add(_t104ksn4ipn.Kmk26_ksh_kngk)
            eleValueList.Add(_t104ksn4ipn.Kmk26_kmt_kngk)
            eleValuelasList.Add(eleValueList)

            eleValueList = New List(Of Object)
            eleValueList.Add(_t104ksn4ipn.Kmk27_lbl_mei)
            eleValueList.Add(_t104ksn4ipn.Kmk27_ksh_kngk)
            eleValueList.Add(_t104ksn4ipn.Kmk27_kmt_kngk)
            eleValuelasList.Add(eleValueList)

            ' Group 2 writes its seven rows, Kmk21 to Kmk27, into columns AMG00470, AMG00570 and
            ' AMG00700 under the AMG00465 child.
            ConditionalSetElementValueList(xElement.Element("AMG00465"), eleNamelas, typeColumnslas, eleTypelas, eleValuelasList, Ksn4men_prt_flg)

            '勘定科目３
            eleNamelas = New List(Of String)
            ' Group 3 also starts from fresh lists and keeps the label, _ksh_, _kmt_ column order
            ' of groups 1 and 2.
            eleTypelas = New List(Of String)
            typeColumnslas = New List(Of Short)
            eleValuelasList = New List(Of List(Of Object))
            eleValueList = New List(Of Object)

            eleNamelas.Add("AMG00480")
            typeColumnslas.Add(0)
            eleTypelas.Add("WORD")
            eleValueList.Add(_t104ksn4ipn.Kmk31_lbl_mei)
            eleNamelas.Add("AMG00590")
            typeColumnslas.Add(0)
            eleTypelas.Add("MONEY")
            eleValueList.Add(_t104ksn4ipn.Kmk31_ksh_kngk)
            eleNamelas.Add("AMG00720")
            typeColumnslas.Add(0)
            eleTypelas.Add("MONEY")
            eleValueList.Add(_t104ksn4ipn.Kmk31_kmt_kngk)
            eleValuelasList.Add(eleValueList)

            eleValueList = New List(Of Object)
            eleValueList.Add(_t104ksn4ipn.Kmk32_lbl_mei)
            eleValueList.Add(_t104ksn4ipn.Kmk32_ksh_kngk)
            eleValueList.Add(_t104ksn4ipn.Kmk32_kmt_kngk)
            eleValuelasList.Add(eleValueList)

            eleValueList = New List(Of Object)
            eleValueList.Add(_t104ksn4ipn.Kmk33_lbl_mei)
            eleValueList.Add(_t104ksn4ipn.Kmk33_ksh_kngk)
            eleValueList.Add(_t104ksn4ipn.Kmk33_kmt_kngk)
            eleValuelasList.Add(eleValueList)

            eleValueList = New List(Of Object)
            eleValueList.Add(_t104ksn4ipn.Kmk34_lbl_mei)
            eleValueList.Add(_t104ksn4ipn.Kmk34_ksh_kngk)
            eleValueList.Add(_t104ksn4ipn.Kmk34_kmt_kngk)
            eleValuelasList.Add(eleValueList)

            eleValueList = New List(Of Object)
            eleValueList.Add(_t104ksn4ipn.Kmk35_lbl_mei)
            eleValueList.Add(_t104ksn4ipn.Kmk35_ksh_kngk)
            eleValueList.Add(_t104ksn4ipn.Kmk35_kmt_kngk)
            eleValuelasList.Add(eleValueList)

            eleValueList = New List(Of Object)
            eleValueList.Add(_t104ksn4ipn.Kmk36_lbl_mei)
            eleValueList.Add(_t104ksn4ipn.Kmk36_ksh_kngk)
            eleValueList.Add(_t104ksn4ipn.Kmk36_kmt_kngk)
            eleValuelasList.Add(eleValueList)

            eleValueList = New List(Of Object)
            eleValueList.Add(_t104ksn4ipn.Kmk37_lbl_mei)
            eleValueList.Add(_t104ksn4ipn.Kmk37_ksh_kngk)
            eleValueList.Add(_t104ksn4ipn.Kmk37_kmt_kngk)
            eleValuelasList.Add(eleValueList)

            ' Group 3 writes Kmk31 to Kmk37 into columns AMG00480, AMG00590 and AMG00720 under the
            ' AMG00475 child.
            ConditionalSetElementValueList(xElement.Element("AMG00475"), eleNamelas, typeColumnslas, eleTypelas, eleValuelasList, Ksn4men_prt_flg)

            ' This is built the same way as the start date for AMG00050, this time for AMG00500.
            If Not _t101ksn1ipn.Kaik_kkn_str_yy.HasValue OrElse Not _t101ksn1ipn.Kaik_kkn_str_dd.HasValue Then
                ' Like AMG00050, this date needs only the two start parts, so it is filled even
                ' when _t000khnjh.Kaik_nend has no value.
                dateString = Nothing
            Else
                sbMd = New StringBuilder()
                sbMd.Append(CStr(_t101ksn1ipn.Kaik_kkn_str_yy.Value))
                sbMd.Append("/")
                sbMd.Append(CStr(_t101ksn1ipn.Kaik_kkn_str_dd.Value))
                Dim commonPLayer As New KS02CommonPLayer()
                dateString = commonPLayer.EditYMD("M/d", sbMd.ToString(), "MMdd")
            End If
            ConditionalSetSingleElementValue(xElement, "AMG00500", 0, dateString, "DATE", Ksn4men_prt_flg)     '決算期間（自）
            ' AMG00510 to AMG00600 take the _ksh_ amounts of this section, and AMG00640 to
            ' AMG00740 take the matching _kmt_ ones. Most pairs are 130 apart, for example
            ' Ksh_shritgt_kngk at AMG00510 and Kmt_shritgt_kngk at AMG00640, as are the row
            ' columns AMG00570/AMG00700 and AMG00590/AMG00720. Ksh_mtir_kngk at AMG00600 is the
            ' exception, pairing with Kmt_mtir_kngk at AMG00740.
            ConditionalSetSingleElementValue(xElement, "AMG00510", 0, _t104ksn4ipn.Ksh_shritgt_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00520", 0, _t104ksn4ipn.Ksh_kikke_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00530", 0, _t104ksn4ipn.Ksh_krir_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00540", 0, _t104ksn4ipn.Ksh_mbri_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00550", 0, _t104ksn4ipn.Ksh_maeuk_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00560", 0, _t104ksn4ipn.Ksh_azkr_kngk, "MONEY", Ksn4men_prt_flg)
            ' AMG00570 and AMG00590 are skipped among these single fields because they are row
            ' columns under AMG00465 and AMG00475.
            ConditionalSetSingleElementValue(xElement, "AMG00580", 0, _t104ksn4ipn.Ksh_ksdrhkat_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00600", 0, _t104ksn4ipn.Ksh_mtir_kngk, "MONEY", Ksn4men_prt_flg)
            ' This is built the same way as the end date for AMG00250, this time for AMG00630.
            If Not _t101ksn1ipn.Kaik_kkn_end_yy.HasValue OrElse Not _t101ksn1ipn.Kaik_kkn_end_dd.HasValue Then
                dateString = Nothing
            Else
                sbMd = New StringBuilder()
                sbMd.Append(CStr(_t101ksn1ipn.Kaik_kkn_end_yy.Value))
                sbMd.Append("/")
                sbMd.Append(CStr(_t101ksn1ipn.Kaik_kkn_end_dd.Value))
                Dim commonPLayer As New KS02CommonPLayer()
                ' EditYMD is called here with the same three arguments as for AMG00250, because
                ' both dates come from the same two end parts.
                dateString = commonPLayer.EditYMD("M/d", sbMd.ToString(), "MMdd")
            End If
            ConditionalSetSingleElementValue(xElement, "AMG00630", 0, dateString, "DATE", Ksn4men_prt_flg)     '決算期間（至）
            ConditionalSetSingleElementValue(xElement, "AMG00640", 0, _t104ksn4ipn.Kmt_shritgt_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00650", 0, _t104ksn4ipn.Kmt_kikke_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00660", 0, _t104ksn4ipn.Kmt_krir_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00670", 0, _t104ksn4ipn.Kmt_mbri_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00680", 0, _t104ksn4ipn.Kmt_maeuke_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00690", 0, _t104ksn4ipn.Kmt_azkr_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00710", 0, _t104ksn4ipn.Kmt_ksdrhkat_kngk, "MONEY", Ksn4men_prt_flg)
            ' AMG00730 takes Jgynusi_kri_kngk, which has no _ksh_ partner in this section, so the
            ' _kmt_ fields are not numbered evenly from AMG00640 to AMG00740.
            ConditionalSetSingleElementValue(xElement, "AMG00730", 0, _t104ksn4ipn.Jgynusi_kri_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00740", 0, _t104ksn4ipn.Kmt_mtir_kngk, "MONEY", Ksn4men_prt_flg)
            ConditionalSetSingleElementValue(xElement, "AMG00750", 0, _t104ksn4ipn.Aoir_shnkok_koj_mae_shotk_kngk, "MONEY", Ksn4men_prt_flg)
            ' Unlike the AMG fields above, the AMH fields from here to the end use the
            ' unconditional setters, so they are written whatever Ksn4men_prt_flg holds.
            SetSingleElementValue(xElement, "AMH00030", 0, _t104ksn4ipn.Ksh_gnziry_tnorsh_kngk, "MONEY")
            ' AMH00030 above and AMH00060 below carry the Ksh_ and Kmt_ forms of
            ' gnziry_tnorsh_kngk. The fields between and after them take values with neither
            ' prefix.
            SetSingleElementValue(xElement, "AMH00040", 0, _t104ksn4ipn.Gnziry_shir_kngk, "MONEY")
            SetSingleElementValue(xElement, "AMH00060", 0, _t104ksn4ipn.Kmt_gnziry_tnorsh_kngk, "MONEY")
            SetSingleElementValue(xElement, "AMH00080", 0, _t104ksn4ipn.Rom_kngk, "MONEY")
            SetSingleElementValue(xElement, "AMH00100", 0, _t104ksn4ipn.Gich_kngk, "MONEY")
            SetSingleElementValue(xElement, "AMH00110", 0, _t104ksn4ipn.Denryk_kngk, "MONEY")
            SetSingleElementValue(xElement, "AMH00120", 0, _t104ksn4ipn.Suid_konts_kngk, "MONEY")
            SetSingleElementValue(xElement, "AMH00130", 0, _t104ksn4ipn.Shzen_kngk, "MONEY")
            SetSingleElementValue(xElement, "AMH00140", 0, _t104ksn4ipn.Gnk_shkyk_kngk, "MONEY")
            '勘定科目４
            eleNamelas = New List(Of String)
            ' Group 4 starts from fresh lists, so its two-column layout cannot mix with the
            ' three-column lists passed for group 3.
            eleTypelas = New List(Of String)
            typeColumnslas = New List(Of Short)
            eleValuelasList = New List(Of List(Of Object))
            eleValueList = New List(Of Object)

            ' Group 4 has only two columns, a label and a single _kngk amount, so each of its
            ' eight rows (Kmk41 to Kmk48) holds two values, not three.
            eleNamelas.Add("AMH00010")
            ' The label column stays at index 0 with the WORD type, as in the AMG groups. The
            ' single amount sits at index 1 as AMH00150.
            typeColumnslas.Add(0)
            eleTypelas.Add("WORD")
            eleValueList.Add(_t104ksn4ipn.Kmk41_lbl_mei)
            eleNamelas.Add("AMH00150")
            typeColumnslas.Add(0)
            eleTypelas.Add("MONEY")
            eleValueList.Add(_t104ksn4ipn.Kmk41_kngk)
            eleValuelasList.Add(eleValueList)

            ' Each group 4 row pairs Kmk4n_lbl_mei with Kmk4n_kngk. For example, Kmk42_lbl_mei is
            ' the AMH00010 value of the second row and Kmk42_kngk is its AMH00150 value.
            eleValueList = New List(Of Object)
            eleValueList.Add(_t104ksn4ipn.Kmk42_lbl_mei)
            eleValueList.Add(_t104ksn4ipn.Kmk42_kngk)
            eleValuelasList.Add(eleValueList)

            eleValueList = New List(Of Object)
            eleValueList.Add(_t104ksn4ipn.Kmk43_lbl_mei)
            eleValueList.Add(_t104ksn4ipn.Kmk43_kngk)
            eleValuelasList.Add(eleValueList)

            eleValueList = New List(Of Object)
            eleValueList.Add(_t104ksn4ipn.Kmk44_lbl_mei)
            eleValueList.Add(_t104ksn4ipn.Kmk44_kngk)
            eleValuelasList.Add(eleValueList)

            eleValueList = New List(Of Object)
            eleValueList.Add(_t104ksn4ipn.Kmk45_lbl_mei)
            eleValueList.Add(_t104ksn4ipn.Kmk45_kngk)
            eleValuelasList.Add(eleValueList)

            eleValueList = New List(Of Object)
            eleValueList.Add(_t104ksn4ipn.Kmk46_lbl_mei)
            eleValueList.Add(_t104ksn4ipn.Kmk46_kngk)
            eleValuelasList.Add(eleValueList)

            eleValueList = New List(Of Object)
            eleValueList.Add(_t104ksn4ipn.Kmk47_lbl_mei)
            eleValueList.Add(_t104ksn4ipn.Kmk47_kngk)
            eleValuelasList.Add(eleValueList)

            eleValueList = New List(Of Object)
            eleValueList.Add(_t104ksn4ipn.Kmk48_lbl_mei)
            eleValueList.Add(_t104ksn4ipn.Kmk48_kngk)
            eleValuelasList.Add(eleValueList)

            ' This group goes through SetElementValueList rather than the Conditional variant, so
            ' its eight rows are written even when Ksn4men_prt_flg is False.
            SetElementValueList(xElement.Element("AMH00145"), eleNamelas, typeColumnslas, eleTypelas, eleValuelasList)

            ' AMH00160, AMH00190 and AMH00210 are written on xElement itself after group 4, not
            ' under AMH00145. AMH00190 and AMH00210 carry the Ksh_ and Kmt_ forms of
            ' hnseskkr_tnorsh_kngk.
            SetSingleElementValue(xElement, "AMH00160", 0, _t104ksn4ipn.Zapp_kngk, "MONEY")
            SetSingleElementValue(xElement, "AMH00190", 0, _t104ksn4ipn.Ksh_hnseskkr_tnorsh_kngk, "MONEY")
            SetSingleElementValue(xElement, "AMH00210", 0, _t104ksn4ipn.Kmt_hnseskkr_tnorsh_kngk, "MONEY")
        Catch
            ' Throw with no operand rethrows the caught exception with its original stack trace,
            ' so callers see the failing setter or EditYMD call itself.
            Throw
        Finally
            ' mName comes from GetCurrentMethod, so both log entries carry this method's name
            ' without a hard-coded string.
            _logger.WriteInfoLog(mName, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub
#End Region

End Module
