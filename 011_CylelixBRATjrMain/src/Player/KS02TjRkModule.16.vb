' Fills one submission XML element for a past-year form from three shared records (_t000khnjh,
' _t101ksn1ipn, _t104ksn4ipn) and a print flag on _t100asnkst, working top to bottom in
' element-name order. Dates are built as slash-joined strings from nullable parts and reformatted
' through KS02CommonPLayer.EditYMD before being written. Scalar amounts go through
' ConditionalSetSingleElementValue. Each repeating table is handed to
' ConditionalSetElementValueList or SetElementValueList as four parallel lists: element names,
' indexes and type tags for one row's columns, plus one value list per row. The AMG items all
' carry the print flag, while the AMH items at the end are written through the unconditional
' setters.
Namespace Player
  Partial Public Module KS02TjRkModule

#Region "XML帳票要素に値をセットする（過去年度対処分）"

    ''' <summary>提出データの要素に値をセットする（過去年度対処分）</summary>
    Private Sub SetEleKOA210_4(ByRef xElement As System.Xml.Linq.XElement)
      ' The method name is captured once so the start and end log entries in the Try and Finally
      ' blocks carry the same label.
      Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
      Try
        _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)
        ' The flag is read once and passed unchanged to every Conditional* call below, so all AMG
        ' items in one run see the same value. The AMH items later in the method use the setters
        ' that take no flag.
        Dim print_flg As Boolean = _t100asnkst.Ksn4men_prt_flg

        ' AMG00010 needs all three parts. If any one of them is Nothing, the Else branch writes
        ' Nothing rather than a partial date string.
        If _t000khnjh.Kaik_nend IsNot Nothing _
           AndAlso _t101ksn1ipn.Kaik_kkn_end_yy IsNot Nothing _
           AndAlso _t101ksn1ipn.Kaik_kkn_end_dd IsNot Nothing Then
          Dim sb As System.Text.StringBuilder
          sb = New System.Text.StringBuilder
          ' The parts are joined in the order Kaik_nend, Kaik_kkn_end_yy, Kaik_kkn_end_dd, so the
          ' input pattern "yyyy/M/d" reads them as year, month and day. For example, 2020, 3 and
          ' 31 give "2020/3/31".
          sb.Append(CType(_t000khnjh.Kaik_nend, String))
          sb.Append("/")
          sb.Append(CType(_t101ksn1ipn.Kaik_kkn_end_yy, String))
          sb.Append("/")
          sb.Append(CType(_t101ksn1ipn.Kaik_kkn_end_dd, String))
          ' A new KS02CommonPLayer is created in each date block only to call EditYMD. No instance
          ' is kept between blocks.
          Dim commonPLayer As New KS02CommonPLayer
          ' The joined string is parsed with "yyyy/M/d" and re-emitted with the output pattern
          ' "gjjMMdd", and the result is written as a DATE item.
          ConditionalSetSingleElementValue(xElement, "AMG00010", 0, commonPLayer.EditYMD("yyyy/M/d", sb.ToString, "gjjMMdd"), "DATE", print_flg)
        Else
          ' Writing Nothing keeps the call made for the element even when the date is incomplete,
          ' so the item is handled the same way whether or not data exists.
          ConditionalSetSingleElementValue(xElement, "AMG00010", 0, Nothing, "DATE", print_flg)
        End If

        '名称[1]～[7]（繰り返し項目）
        Dim btn As List(Of String)
        ' btn holds element names and btnSo2o their type tags. btnSo2ok holds the per-column
        ' index, and lbn holds one value list per row. All three column lists must stay the same
        ' length and line up position by position.
        Dim btnSo2o As List(Of String)
        Dim btnSo2ok As List(Of Int16)
        Dim lbn As List(Of List(Of Object))
        Dim tmp_lbn As List(Of Object)
        ' 値を設定
        btn = New List(Of String)
        ' Fresh instances are required before each group. Reusing lists that were already passed
        ' to a setter would append this group's names and rows onto the previous group's.
        btnSo2o = New List(Of String)
        btnSo2ok = New List(Of Int16)
        lbn = New List(Of List(Of Object))
        tmp_lbn = New List(Of Object)

        ' Only the first row adds entries to btn, btnSo2ok and btnSo2o. Those three columns (WORD
        ' label, MONEY, MONEY) then serve as the layout for every row in lbn.
        btn.Add("AMG00030") : btnSo2ok.Add(0) : btnSo2o.Add("WORD") : tmp_lbn.Add(_t104ksn4ipn.Kmk11_lbl_mei)
        btn.Add("AMG00220") : btnSo2ok.Add(0) : btnSo2o.Add("MONEY") : tmp_lbn.Add(_t104ksn4ipn.Kmk11_ksh_kngk)
        ' The first row is added to lbn only once its third value is in place, so every row holds
        ' exactly three values in the same order as btn.
        btn.Add("AMG00420") : btnSo2ok.Add(0) : btnSo2o.Add("MONEY") : tmp_lbn.Add(_t104ksn4ipn.Kmk11_kmt_kngk) : lbn.Add(tmp_lbn)
        ' Rows 2 to 7 reuse the column layout from row 1 and add only values, in the order label,
        ' Ksh amount, Kmt amount. A row with a different value count would no longer match the
        ' three entries in btn.
        tmp_lbn = New List(Of Object) : tmp_lbn.Add(_t104ksn4ipn.Kmk12_lbl_mei) : tmp_lbn.Add(_t104ksn4ipn.Kmk12_ksh_kngk) : tmp_lbn.Add(_t104ksn4ipn.Kmk12_kmt_kngk) : lbn.Add(tmp_lbn)
        tmp_lbn = New List(Of Object) : tmp_lbn.Add(_t104ksn4ipn.Kmk13_lbl_mei) : tmp_lbn.Add(_t104ksn4ipn.Kmk13_ksh_kngk) : tmp_lbn.Add(_t104ksn4ipn.Kmk13_kmt_kngk) : lbn.Add(tmp_lbn)
        tmp_lbn = New List(Of Object) : tmp_lbn.Add(_t104ksn4ipn.Kmk14_lbl_mei) : tmp_lbn.Add(_t104ksn4ipn.Kmk14_ksh_kngk) : tmp_lbn.Add(_t104ksn4ipn.Kmk14_kmt_kngk) : lbn.Add(tmp_lbn)
        tmp_lbn = New List(Of Object) : tmp_lbn.Add(_t104ksn4ipn.Kmk15_lbl_mei) : tmp_lbn.Add(_t104ksn4ipn.Kmk15_ksh_kngk) : tmp_lbn.Add(_t104ksn4ipn.Kmk15_kmt_kngk) : lbn.Add(tmp_lbn)
        tmp_lbn = New List(Of Object) : tmp_lbn.Add(_t104ksn4ipn.Kmk16_lbl_mei) : tmp_lbn.Add(_t104ksn4ipn.Kmk16_ksh_kngk) : tmp_lbn.Add(_t104ksn4ipn.Kmk16_kmt_kngk) : lbn.Add(tmp_lbn)
        tmp_lbn = New List(Of Object) : tmp_lbn.Add(_t104ksn4ipn.Kmk17_lbl_mei) : tmp_lbn.Add(_t104ksn4ipn.Kmk17_ksh_kngk) : tmp_lbn.Add(_t104ksn4ipn.Kmk17_kmt_kngk) : lbn.Add(tmp_lbn)

        ' The repeating rows are written inside the child AMG00025, not directly under xElement.
        ' Element returns the first child with that name, or Nothing if there is none.
        Dim wk_xe As Xml.Linq.XElement = xElement.Element("AMG00025")
        ' Seven rows of three columns are passed here. Each row's values pair by position with
        ' AMG00030, AMG00220 and AMG00420.
        ConditionalSetElementValueList(wk_xe, btn, btnSo2ok, btnSo2o, lbn, print_flg)

        ' AMG00050 uses only the start-period month and day, so Kaik_nend is not needed here. The
        ' same pair is used again for AMG00500.
        If _t101ksn1ipn.Kaik_kkn_str_yy IsNot Nothing _
           AndAlso _t101ksn1ipn.Kaik_kkn_str_dd IsNot Nothing Then
          Dim sb As System.Text.StringBuilder
          sb = New System.Text.StringBuilder
          sb.Append(CType(_t101ksn1ipn.Kaik_kkn_str_yy, String))
          sb.Append("/")
          sb.Append(CType(_t101ksn1ipn.Kaik_kkn_str_dd, String))
          Dim commonPLayer As New KS02CommonPLayer
          ' Two parts are parsed as "M/d" and emitted with "MMdd". For example, 4 and 1 form
          ' "4/1". No year is involved in this value.
          ConditionalSetSingleElementValue(xElement, "AMG00050", 0, commonPLayer.EditYMD("M/d", sb.ToString, "MMdd"), "DATE", print_flg)
        Else
          ConditionalSetSingleElementValue(xElement, "AMG00050", 0, Nothing, "DATE", print_flg)
        End If

        ' AMG00060 to AMG00210 are the Ksh-side scalar amounts in element order. Each one passes
        ' index 0 and the MONEY type tag.
        ConditionalSetSingleElementValue(xElement, "AMG00060", 0, _t104ksn4ipn.Ksh_gnkn_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00070", 0, _t104ksn4ipn.Ksh_tzyk_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00080", 0, _t104ksn4ipn.Ksh_tkyk_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00090", 0, _t104ksn4ipn.Ksh_othyk_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00100", 0, _t104ksn4ipn.Ksh_uktrtgt_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00110", 0, _t104ksn4ipn.Ksh_urkk_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00120", 0, _t104ksn4ipn.Ksh_ykshkn_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00130", 0, _t104ksn4ipn.Ksh_tnorshsn_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00140", 0, _t104ksn4ipn.Ksh_mebri_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00150", 0, _t104ksn4ipn.Ksh_kstsk_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00160", 0, _t104ksn4ipn.Ksh_ttmn_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00170", 0, _t104ksn4ipn.Ksh_ttmnfzk_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00180", 0, _t104ksn4ipn.Ksh_kkisoch_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00190", 0, _t104ksn4ipn.Ksh_shryunpn_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00200", 0, _t104ksn4ipn.Ksh_kgbihn_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00210", 0, _t104ksn4ipn.Ksh_tch_kngk, "MONEY", print_flg)

        '事業年度等至
        If _t101ksn1ipn.Kaik_kkn_end_yy IsNot Nothing _
           AndAlso _t101ksn1ipn.Kaik_kkn_end_dd IsNot Nothing Then
          ' AMG00250 uses the same end month and day as AMG00010, without the year part. The
          ' string is rebuilt here rather than reused from that block.
          Dim sb As System.Text.StringBuilder
          sb = New System.Text.StringBuilder
          sb.Append(CType(_t101ksn1ipn.Kaik_kkn_end_yy, String))
          sb.Append("/")
          sb.Append(CType(_t101ksn1ipn.Kaik_kkn_end_dd, String))
          Dim commonPLayer As New KS02CommonPLayer
          ' The end date is written with the same "M/d" to "MMdd" conversion as the start date in
          ' AMG00050.
          ConditionalSetSingleElementValue(xElement, "AMG00250", 0, commonPLayer.EditYMD("M/d", sb.ToString, "MMdd"), "DATE", print_flg)
        Else
          ConditionalSetSingleElementValue(xElement, "AMG00250", 0, Nothing, "DATE", print_flg)
        End If

        ' AMG00260 to AMG00410 are the Kmt-side counterparts of AMG00060 to AMG00210, in the same
        ' order of items.
        ConditionalSetSingleElementValue(xElement, "AMG00260", 0, _t104ksn4ipn.Kmt_gnkn_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00270", 0, _t104ksn4ipn.Kmt_tzyk_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00280", 0, _t104ksn4ipn.Kmt_tkyk_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00290", 0, _t104ksn4ipn.Kmt_othyk_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00300", 0, _t104ksn4ipn.Kmt_uktrtgt_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00310", 0, _t104ksn4ipn.Kmt_urkk_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00320", 0, _t104ksn4ipn.Kmt_ykshkn_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00330", 0, _t104ksn4ipn.Kmt_tnorshsn_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00340", 0, _t104ksn4ipn.Kmt_mebri_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00350", 0, _t104ksn4ipn.Kmt_kstsk_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00360", 0, _t104ksn4ipn.Kmt_ttmn_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00370", 0, _t104ksn4ipn.Kmt_ttmnfzk_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00380", 0, _t104ksn4ipn.Kmt_kkisoch_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00390", 0, _t104ksn4ipn.Kmt_shryunpn_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00400", 0, _t104ksn4ipn.Kmt_kgbihn_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00410", 0, _t104ksn4ipn.Kmt_tch_kngk, "MONEY", print_flg)
        ' AMG00430 sits after AMG00420, the last column of the first repeating group, so it is
        ' written as a scalar next to that group's numbering range.
        ConditionalSetSingleElementValue(xElement, "AMG00430", 0, _t104ksn4ipn.Jgynusi_ksh_kngk, "MONEY", print_flg)

        ' 値を設定
        btn = New List(Of String)
        ' The lists are reset for the second repeating group, which is written into child
        ' AMG00465.
        btnSo2o = New List(Of String)
        btnSo2ok = New List(Of Int16)
        lbn = New List(Of List(Of Object))
        tmp_lbn = New List(Of Object)

        ' The second group's columns are AMG00470, AMG00570 and AMG00700. Its numbering is
        ' interleaved with the third group's AMG00480, AMG00590 and AMG00720.
        btn.Add("AMG00470") : btnSo2ok.Add(0) : btnSo2o.Add("WORD") : tmp_lbn.Add(_t104ksn4ipn.Kmk21_lbl_mei)
        btn.Add("AMG00570") : btnSo2ok.Add(0) : btnSo2o.Add("MONEY") : tmp_lbn.Add(_t104ksn4ipn.Kmk21_ksh_kngk)
        btn.Add("AMG00700") : btnSo2ok.Add(0) : btnSo2o.Add("MONEY") : tmp_lbn.Add(_t104ksn4ipn.Kmk21_kmt_kngk) : lbn.Add(tmp_lbn)
        tmp_lbn = New List(Of Object) : tmp_lbn.Add(_t104ksn4ipn.Kmk22_lbl_mei) : tmp_lbn.Add(_t104ksn4ipn.Kmk22_ksh_kngk) : tmp_lbn.Add(_t104ksn4ipn.Kmk22_kmt_kngk) : lbn.Add(tmp_lbn)
        tmp_lbn = New List(Of Object) : tmp_lbn.Add(_t104ksn4ipn.Kmk23_lbl_mei) : tmp_lbn.Add(_t104ksn4ipn.Kmk23_ksh_kngk) : tmp_lbn.Add(_t104ksn4ipn.Kmk23_kmt_kngk) : lbn.Add(tmp_lbn)
        tmp_lbn = New List(Of Object) : tmp_lbn.Add(_t104ksn4ipn.Kmk24_lbl_mei) : tmp_lbn.Add(_t104ksn4ipn.Kmk24_ksh_kngk) : tmp_lbn.Add(_t104ksn4ipn.Kmk24_kmt_kngk) : lbn.Add(tmp_lbn)
        tmp_lbn = New List(Of Object) : tmp_lbn.Add(_t104ksn4ipn.Kmk25_lbl_mei) : tmp_lbn.Add(_t104ksn4ipn.Kmk25_ksh_kngk) : tmp_lbn.Add(_t104ksn4ipn.Kmk25_kmt_kngk) : lbn.Add(tmp_lbn)
        tmp_lbn = New List(Of Object) : tmp_lbn.Add(_t104ksn4ipn.Kmk26_lbl_mei) : tmp_lbn.Add(_t104ksn4ipn.Kmk26_ksh_kngk) : tmp_lbn.Add(_t104ksn4ipn.Kmk26_kmt_kngk) : lbn.Add(tmp_lbn)
        tmp_lbn = New List(Of Object) : tmp_lbn.Add(_t104ksn4ipn.Kmk27_lbl_mei) : tmp_lbn.Add(_t104ksn4ipn.Kmk27_ksh_kngk) : tmp_lbn.Add(_t104ksn4ipn.Kmk27_kmt_kngk) : lbn.Add(tmp_lbn)

        ' wk_xe is reassigned here and points at the second group's container from now on.
        wk_xe = xElement.Element("AMG00465")
        ' Seven rows of label, Ksh amount and Kmt amount for Kmk21 to Kmk27 are written, all
        ' subject to print_flg.
        ConditionalSetElementValueList(wk_xe, btn, btnSo2ok, btnSo2o, lbn, print_flg)

        ' 値を設定
        btn = New List(Of String)
        ' The lists are reset again so the third group starts with empty column and row lists.
        btnSo2o = New List(Of String)
        btnSo2ok = New List(Of Int16)
        lbn = New List(Of List(Of Object))
        tmp_lbn = New List(Of Object)

        ' The third group has the same three-column shape as the first two. Its rows come from
        ' Kmk31 to Kmk37, and it is written into AMG00475.
        btn.Add("AMG00480") : btnSo2ok.Add(0) : btnSo2o.Add("WORD") : tmp_lbn.Add(_t104ksn4ipn.Kmk31_lbl_mei)
        btn.Add("AMG00590") : btnSo2ok.Add(0) : btnSo2o.Add("MONEY") : tmp_lbn.Add(_t104ksn4ipn.Kmk31_ksh_kngk)
        btn.Add("AMG00720") : btnSo2ok.Add(0) : btnSo2o.Add("MONEY") : tmp_lbn.Add(_t104ksn4ipn.Kmk31_kmt_kngk) : lbn.Add(tmp_lbn)
        tmp_lbn = New List(Of Object) : tmp_lbn.Add(_t104ksn4ipn.Kmk32_lbl_mei) : tmp_lbn.Add(_t104ksn4ipn.Kmk32_ksh_kngk) : tmp_lbn.Add(_t104ksn4ipn.Kmk32_kmt_kngk) : lbn.Add(tmp_lbn)
        tmp_lbn = New List(Of Object) : tmp_lbn.Add(_t104ksn4ipn.Kmk33_lbl_mei) : tmp_lbn.Add(_t104ksn4ipn.Kmk33_ksh_kngk) : tmp_lbn.Add(_t104ksn4ipn.Kmk33_kmt_kngk) : lbn.Add(tmp_lbn)
        tmp_lbn = New List(Of Object) : tmp_lbn.Add(_t104ksn4ipn.Kmk34_lbl_mei) : tmp_lbn.Add(_t104ksn4ipn.Kmk34_ksh_kngk) : tmp_lbn.Add(_t104ksn4ipn.Kmk34_kmt_kngk) : lbn.Add(tmp_lbn)
        tmp_lbn = New List(Of Object) : tmp_lbn.Add(_t104ksn4ipn.Kmk35_lbl_mei) : tmp_lbn.Add(_t104ksn4ipn.Kmk35_ksh_kngk) : tmp_lbn.Add(_t104ksn4ipn.Kmk35_kmt_kngk) : lbn.Add(tmp_lbn)
        tmp_lbn = New List(Of Object) : tmp_lbn.Add(_t104ksn4ipn.Kmk36_lbl_mei) : tmp_lbn.Add(_t104ksn4ipn.Kmk36_ksh_kngk) : tmp_lbn.Add(_t104ksn4ipn.Kmk36_kmt_kngk) : lbn.Add(tmp_lbn)
        tmp_lbn = New List(Of Object) : tmp_lbn.Add(_t104ksn4ipn.Kmk37_lbl_mei) : tmp_lbn.Add(_t104ksn4ipn.Kmk37_ksh_kngk) : tmp_lbn.Add(_t104ksn4ipn.Kmk37_kmt_kngk) : lbn.Add(tmp_lbn)

        wk_xe = xElement.Element("AMG00475")
        ConditionalSetElementValueList(wk_xe, btn, btnSo2ok, btnSo2o, lbn, print_flg)

        ' AMG00500 repeats the start-date logic used for AMG00050, with the same Nothing fallback
        ' when either part is missing.
        If _t101ksn1ipn.Kaik_kkn_str_yy IsNot Nothing _
           AndAlso _t101ksn1ipn.Kaik_kkn_str_dd IsNot Nothing Then
          Dim sb As System.Text.StringBuilder
          sb = New System.Text.StringBuilder
          sb.Append(CType(_t101ksn1ipn.Kaik_kkn_str_yy, String))
          sb.Append("/")
          sb.Append(CType(_t101ksn1ipn.Kaik_kkn_str_dd, String))
          Dim commonPLayer As New KS02CommonPLayer
          ConditionalSetSingleElementValue(xElement, "AMG00500", 0, commonPLayer.EditYMD("M/d", sb.ToString, "MMdd"), "DATE", print_flg)

        Else
          ConditionalSetSingleElementValue(xElement, "AMG00500", 0, Nothing, "DATE", print_flg)
        End If

        ' AMG00510 to AMG00600 fill the Ksh scalars between the repeating-column numbers AMG00570
        ' and AMG00590.
        ConditionalSetSingleElementValue(xElement, "AMG00510", 0, _t104ksn4ipn.Ksh_shritgt_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00520", 0, _t104ksn4ipn.Ksh_kikke_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00530", 0, _t104ksn4ipn.Ksh_krir_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00540", 0, _t104ksn4ipn.Ksh_mbri_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00550", 0, _t104ksn4ipn.Ksh_maeuk_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00560", 0, _t104ksn4ipn.Ksh_azkr_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00580", 0, _t104ksn4ipn.Ksh_ksdrhkat_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00600", 0, _t104ksn4ipn.Ksh_mtir_kngk, "MONEY", print_flg)

        ' AMG00630 repeats the end-date logic of AMG00250 for this second part of the form.
        If _t101ksn1ipn.Kaik_kkn_end_yy IsNot Nothing _
           AndAlso _t101ksn1ipn.Kaik_kkn_end_dd IsNot Nothing Then
          Dim sb As System.Text.StringBuilder
          sb = New System.Text.StringBuilder
          sb.Append(CType(_t101ksn1ipn.Kaik_kkn_end_yy, String))
          sb.Append("/")
          sb.Append(CType(_t101ksn1ipn.Kaik_kkn_end_dd, String))
          Dim commonPLayer As New KS02CommonPLayer
          ConditionalSetSingleElementValue(xElement, "AMG00630", 0, commonPLayer.EditYMD("M/d", sb.ToString, "MMdd"), "DATE", print_flg)
        Else
          ConditionalSetSingleElementValue(xElement, "AMG00630", 0, Nothing, "DATE", print_flg)
        End If

        ' AMG00700 and AMG00720 are skipped here because they are Kmt columns of the repeating
        ' groups. Jgynusi_kri_kngk takes AMG00730, which follows them.
        ConditionalSetSingleElementValue(xElement, "AMG00640", 0, _t104ksn4ipn.Kmt_shritgt_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00650", 0, _t104ksn4ipn.Kmt_kikke_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00660", 0, _t104ksn4ipn.Kmt_krir_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00670", 0, _t104ksn4ipn.Kmt_mbri_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00680", 0, _t104ksn4ipn.Kmt_maeuke_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00690", 0, _t104ksn4ipn.Kmt_azkr_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00710", 0, _t104ksn4ipn.Kmt_ksdrhkat_kngk, "MONEY", print_flg)
        ' Jgynusi_kri_kngk is placed between the Kmt items, at AMG00730, rather than after
        ' AMG00740.
        ConditionalSetSingleElementValue(xElement, "AMG00730", 0, _t104ksn4ipn.Jgynusi_kri_kngk, "MONEY", print_flg)
        ConditionalSetSingleElementValue(xElement, "AMG00740", 0, _t104ksn4ipn.Kmt_mtir_kngk, "MONEY", print_flg)
        ' AMG00750 is the last item that depends on print_flg. Everything after this point is
        ' written unconditionally.
        ConditionalSetSingleElementValue(xElement, "AMG00750", 0, _t104ksn4ipn.Aoir_shnkok_koj_mae_shotk_kngk, "MONEY", print_flg)

        ' From here on, SetSingleElementValue takes no print flag, so the AMH items are set
        ' whatever Ksn4men_prt_flg holds.
        SetSingleElementValue(xElement, "AMH00030", 0, _t104ksn4ipn.Ksh_gnziry_tnorsh_kngk, "MONEY")
        SetSingleElementValue(xElement, "AMH00040", 0, _t104ksn4ipn.Gnziry_shir_kngk, "MONEY")
        SetSingleElementValue(xElement, "AMH00060", 0, _t104ksn4ipn.Kmt_gnziry_tnorsh_kngk, "MONEY")
        SetSingleElementValue(xElement, "AMH00080", 0, _t104ksn4ipn.Rom_kngk, "MONEY")
        SetSingleElementValue(xElement, "AMH00100", 0, _t104ksn4ipn.Gich_kngk, "MONEY")
        SetSingleElementValue(xElement, "AMH00110", 0, _t104ksn4ipn.Denryk_kngk, "MONEY")
        SetSingleElementValue(xElement, "AMH00120", 0, _t104ksn4ipn.Suid_konts_kngk, "MONEY")
        SetSingleElementValue(xElement, "AMH00130", 0, _t104ksn4ipn.Shzen_kngk, "MONEY")
        SetSingleElementValue(xElement, "AMH00140", 0, _t104ksn4ipn.Gnk_shkyk_kngk, "MONEY")

        ' 値を設定
        btn = New List(Of String)
        ' The last group has a different shape from the earlier ones: two columns (label and
        ' amount) instead of three.
        btnSo2o = New List(Of String)
        btnSo2ok = New List(Of Int16)
        lbn = New List(Of List(Of Object))
        tmp_lbn = New List(Of Object)

        ' Only AMH00010 and AMH00150 define columns here. Each row adds just two values to match
        ' them.
        btn.Add("AMH00010") : btnSo2ok.Add(0) : btnSo2o.Add("WORD") : tmp_lbn.Add(_t104ksn4ipn.Kmk41_lbl_mei)
        btn.Add("AMH00150") : btnSo2ok.Add(0) : btnSo2o.Add("MONEY") : tmp_lbn.Add(_t104ksn4ipn.Kmk41_kngk) : lbn.Add(tmp_lbn)
        ' Rows Kmk42 to Kmk48 follow, giving eight rows in total, one more than each AMG group.
        tmp_lbn = New List(Of Object) : tmp_lbn.Add(_t104ksn4ipn.Kmk42_lbl_mei) : tmp_lbn.Add(_t104ksn4ipn.Kmk42_kngk) : lbn.Add(tmp_lbn)
        tmp_lbn = New List(Of Object) : tmp_lbn.Add(_t104ksn4ipn.Kmk43_lbl_mei) : tmp_lbn.Add(_t104ksn4ipn.Kmk43_kngk) : lbn.Add(tmp_lbn)
        tmp_lbn = New List(Of Object) : tmp_lbn.Add(_t104ksn4ipn.Kmk44_lbl_mei) : tmp_lbn.Add(_t104ksn4ipn.Kmk44_kngk) : lbn.Add(tmp_lbn)
        tmp_lbn = New List(Of Object) : tmp_lbn.Add(_t104ksn4ipn.Kmk45_lbl_mei) : tmp_lbn.Add(_t104ksn4ipn.Kmk45_kngk) : lbn.Add(tmp_lbn)
        tmp_lbn = New List(Of Object) : tmp_lbn.Add(_t104ksn4ipn.Kmk46_lbl_mei) : tmp_lbn.Add(_t104ksn4ipn.Kmk46_kngk) : lbn.Add(tmp_lbn)
        tmp_lbn = New List(Of Object) : tmp_lbn.Add(_t104ksn4ipn.Kmk47_lbl_mei) : tmp_lbn.Add(_t104ksn4ipn.Kmk47_kngk) : lbn.Add(tmp_lbn)
        tmp_lbn = New List(Of Object) : tmp_lbn.Add(_t104ksn4ipn.Kmk48_lbl_mei) : tmp_lbn.Add(_t104ksn4ipn.Kmk48_kngk) : lbn.Add(tmp_lbn)

        ' The two-column rows go into child AMH00145. SetElementValueList is used here, so this
        ' group ignores print_flg.
        wk_xe = xElement.Element("AMH00145")
        SetElementValueList(wk_xe, btn, btnSo2ok, btnSo2o, lbn)
        ' AMH00160 to AMH00210 are written last as unconditional scalars after the final repeating
        ' group.
        SetSingleElementValue(xElement, "AMH00160", 0, _t104ksn4ipn.Zapp_kngk, "MONEY")
        SetSingleElementValue(xElement, "AMH00190", 0, _t104ksn4ipn.Ksh_hnseskkr_tnorsh_kngk, "MONEY")
        SetSingleElementValue(xElement, "AMH00210", 0, _t104ksn4ipn.Kmt_hnseskkr_tnorsh_kngk, "MONEY")

      Catch ex As Exception
        ' Throw without an argument rethrows the original exception with its stack intact, so
        ' callers see the failure from inside this method.
        Throw
      Finally
        ' The end log entry is written on both success and failure, so every start entry is paired
        ' with an end entry.
        _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
      End Try
    End Sub

#End Region

  End Module
End Namespace
