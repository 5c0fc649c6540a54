' Fills an XML form element from values held in the module fields _t000khnjh, _t109ksn1fdsn,
' _t112ksn4fdsn and _t100asnkst, which must already hold the current data because the method only
' reads them. It writes five dates built from year, month and day parts, many single amounts
' tagged "MONEY", and two repeating tables whose rows each hold a label and two amounts. Every
' value except the last goes through a Conditional* helper along with one print flag read at the
' start, so that flag governs almost the whole element. Start and end entries in the shared
' _logger bracket the work.
Imports System.Text
Imports Cylelix.BRA.Common.Common

Namespace Player
Partial Public Module KS02TjRkModule

    ''' <summary>
    ''' Writes into xElement itself and into its child elements ANG00025 and ANG00495. It reads
    ''' module fields but assigns none of them, so calling it twice with the same data writes the
    ''' same values.
    ''' </summary>
    Private Sub SetEleKOA220_4(ByRef xElement As XElement)
        ' The name is looked up once and used as the key for both the METHOD_START and METHOD_END
        ' log entries, so the pair always carries the same name.
        Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
        Try
            ' Logged before any field is read, so a failure in the body still follows a START
            ' entry.
            _logger.WriteInfoLog(MethodName, "METHOD_START", Nothing, Nothing)

            ' A new instance is created inside each date block, and only EditYMD is called on it.
            Dim commonPLayer As KS02CommonPLayer
            ' Read once so that every Conditional* call below sees the same flag. The final
            ' ANG00690 call does not take it.
            Dim print_flg As Boolean = _t100asnkst.Ksn4men_prt_flg

            ' WORK_STR is reused for all five date results, which is why every Else branch resets
            ' it to Nothing.
            Dim WORK_STR As String

            '調査開始年 咩謨幾
            If (_t000khnjh.Kaik_nend IsNot Nothing AndAlso _t109ksn1fdsn.Kaik_kkn_end_yy IsNot Nothing AndAlso _t109ksn1fdsn.Kaik_kkn_end_dd IsNot Nothing) = True Then
                ' All three parts must be present. The year comes from _t000khnjh, but the other
                ' two parts come from the end fields of _t109ksn1fdsn.
                commonPLayer = New KS02CommonPLayer()
                Dim tmp As New StringBuilder
                ' CStr turns each part into text before the slashes are joined. For parts 2023, 4
                ' and 1 the buffer becomes "2023/4/1", which matches the "yyyy/M/d" pattern passed
                ' below.
                tmp.Append(CStr(_t000khnjh.Kaik_nend))
                tmp.Append("/")
                tmp.Append(CStr(_t109ksn1fdsn.Kaik_kkn_end_yy))
                tmp.Append("/")
                tmp.Append(CStr(_t109ksn1fdsn.Kaik_kkn_end_dd))
                ' The joined text is passed together with its input pattern and the output pattern
                ' "gjjMMdd". Whatever EditYMD returns becomes the ANG00010 value.
                WORK_STR = commonPLayer.EditYMD("yyyy/M/d", tmp.ToString, "gjjMMdd")
            Else
                ' Without this reset the call below would receive whatever the variable held
                ' before. Here the variable has no earlier value, but the later blocks depend on
                ' the same reset.
                WORK_STR = Nothing
            End If

            ' The value is tagged "DATE". A missing part sends Nothing rather than a partly built
            ' date.
            ConditionalSetSingleElementValue(xElement, "ANG00010", 0, WORK_STR, "DATE", print_flg)

            'M532_01狦礎殺瘟
            Dim itemName As New List(Of String)
            ' Column definitions for the first table. itemName, upper and format are parallel
            ' lists, so index i of each describes the same column.
            Dim format As New List(Of String)
            Dim upper As New List(Of Short)
            ' Each inner list is one table row. The outer list keeps the rows in the order they
            ' were added.
            Dim multi_line_records As New List(Of List(Of Object))
            ' Declared without an instance because each row assigns a fresh list. Reusing one
            ' instance would make every row point at the same values.
            Dim records As List(Of Object)


            '僵-1
            records = New List(Of Object)
            ' Only the first row appends to itemName, upper and format. Those lists therefore end
            ' up with exactly three columns: a label tagged WORD, then a Ksh amount and a Kmt
            ' amount tagged MONEY.
            itemName.Add("ANG00030") : upper.Add(0) : format.Add("WORD") : records.Add(_t112ksn4fdsn.Kmk11_lbl_mei)
            itemName.Add("ANG00240") : upper.Add(0) : format.Add("MONEY") : records.Add(_t112ksn4fdsn.Kmk11_ksh_kngk)
            itemName.Add("ANG00460") : upper.Add(0) : format.Add("MONEY") : records.Add(_t112ksn4fdsn.Kmk11_kmt_kngk)
            ' Rows 2 to 5 add values only. Each must keep the order label, Ksh amount, Kmt amount
            ' to line up with the three column entries.
            multi_line_records.Add(records)
            '僵-2
            records = New List(Of Object) : records.Add(_t112ksn4fdsn.Kmk12_lbl_mei) : records.Add(_t112ksn4fdsn.Kmk12_ksh_kngk) : records.Add(_t112ksn4fdsn.Kmk12_kmt_kngk) : multi_line_records.Add(records)
            '僵-3
            records = New List(Of Object) : records.Add(_t112ksn4fdsn.Kmk13_lbl_mei) : records.Add(_t112ksn4fdsn.Kmk13_ksh_kngk) : records.Add(_t112ksn4fdsn.Kmk13_kmt_kngk) : multi_line_records.Add(records)
            '僵-4
            records = New List(Of Object) : records.Add(_t112ksn4fdsn.Kmk14_lbl_mei) : records.Add(_t112ksn4fdsn.Kmk14_ksh_kngk) : records.Add(_t112ksn4fdsn.Kmk14_kmt_kngk) : multi_line_records.Add(records)
            '僵-5
            records = New List(Of Object) : records.Add(_t112ksn4fdsn.Kmk15_lbl_mei) : records.Add(_t112ksn4fdsn.Kmk15_ksh_kngk) : records.Add(_t112ksn4fdsn.Kmk15_kmt_kngk) : multi_line_records.Add(records)

            ' The child ANG00025 is passed instead of xElement, along with five rows built from
            ' Kmk11 to Kmk15. The column names ANG00030, ANG00240 and ANG00460 are resolved inside
            ' that child.
            ConditionalSetElementValueList(xElement.Element("ANG00025"), itemName, upper, format, multi_line_records, print_flg)


            '糎赽 隣  旰婬謳[龐艇栳:蒲栳鬯觀 - 絢欝|惚夯XO嫺閾]ixjkifs
            If (_t109ksn1fdsn.Kaik_kkn_str_yy IsNot Nothing AndAlso _t109ksn1fdsn.Kaik_kkn_str_dd IsNot Nothing) = True Then
                ' Only month and day are needed here, so no year field is checked. Either part
                ' being Nothing skips the conversion.
                commonPLayer = New KS02CommonPLayer()
                Dim tmp As New StringBuilder
                ' For start parts 4 and 1 the text becomes "4/1", matching the "M/d" input
                ' pattern. The output pattern requested is "MMdd".
                tmp.Append(CStr(_t109ksn1fdsn.Kaik_kkn_str_yy))
                tmp.Append("/")
                tmp.Append(CStr(_t109ksn1fdsn.Kaik_kkn_str_dd))
                WORK_STR = commonPLayer.EditYMD("M/d", tmp.ToString, "MMdd")
            Else
                ' Clears the full date written to ANG00010 so that value is not written again as
                ' ANG00050.
                WORK_STR = Nothing
            End If
            ' The start date comes first, followed by the Ksh_ amounts in ANG00060 to ANG00230.
            ' The end date and the Kmt_ amounts follow the same pattern further down.
            ConditionalSetSingleElementValue(xElement, "ANG00050", 0, WORK_STR, "DATE", print_flg)

            '乂珞首尡弱旰
            ConditionalSetSingleElementValue(xElement, "ANG00060", 0, _t112ksn4fdsn.Ksh_gnkn_kngk, "MONEY", print_flg)
            '乂基僓麺目
            ConditionalSetSingleElementValue(xElement, "ANG00070", 0, _t112ksn4fdsn.Ksh_ftsyk_kngk, "MONEY", print_flg)
            '婬琩
            ConditionalSetSingleElementValue(xElement, "ANG00080", 0, _t112ksn4fdsn.Ksh_tkyk_kngk, "MONEY", print_flg)
            '乂婬
            ConditionalSetSingleElementValue(xElement, "ANG00090", 0, _t112ksn4fdsn.Ksh_othyk_kngk, "MONEY", print_flg)
            '睿殴腐荶
            ConditionalSetSingleElementValue(xElement, "ANG00100", 0, _t112ksn4fdsn.Ksh_uktrtgt_kngk, "MONEY", print_flg)
            '険赽昳寄
            ConditionalSetSingleElementValue(xElement, "ANG00110", 0, _t112ksn4fdsn.Ksh_mshchnti_kngk, "MONEY", print_flg)
            '壱敞
            ConditionalSetSingleElementValue(xElement, "ANG00120", 0, _t112ksn4fdsn.Ksh_msh_kngk, "MONEY", print_flg)
            '赽晩婬
            ConditionalSetSingleElementValue(xElement, "ANG00130", 0, _t112ksn4fdsn.Ksh_ykshkn_kngk, "MONEY", print_flg)
            '桾婬
            ConditionalSetSingleElementValue(xElement, "ANG00140", 0, _t112ksn4fdsn.Ksh_mebri_kngk, "MONEY", print_flg)
            '皓股弱旰
            ConditionalSetSingleElementValue(xElement, "ANG00150", 0, _t112ksn4fdsn.Ksh_kstsk_kngk, "MONEY", print_flg)
            '暢帥旰
            ConditionalSetSingleElementValue(xElement, "ANG00160", 0, _t112ksn4fdsn.Ksh_ttmn_kngk, "MONEY", print_flg)
            '暢帥晩婬旰
            ConditionalSetSingleElementValue(xElement, "ANG00170", 0, _t112ksn4fdsn.Ksh_ttmnfzk_kngk, "MONEY", print_flg)
            '協秋校粗旰
            ConditionalSetSingleElementValue(xElement, "ANG00180", 0, _t112ksn4fdsn.Ksh_kchkbts_kngk, "MONEY", print_flg)
            '儘賠旰
            ConditionalSetSingleElementValue(xElement, "ANG00190", 0, _t112ksn4fdsn.Ksh_snpk_kngk, "MONEY", print_flg)
            '蘸曝閥擴梁
            ConditionalSetSingleElementValue(xElement, "ANG00200", 0, _t112ksn4fdsn.Ksh_kgbihn_kngk, "MONEY", print_flg)
            'TCH旼
            ConditionalSetSingleElementValue(xElement, "ANG00210", 0, _t112ksn4fdsn.Ksh_tch_kngk, "MONEY", print_flg)
            '赽晩羹恂旰
            ConditionalSetSingleElementValue(xElement, "ANG00220", 0, _t112ksn4fdsn.Ksh_shkchkn_kngk, "MONEY", print_flg)
            '乂麺妃膣昳寄旰
            ConditionalSetSingleElementValue(xElement, "ANG00230", 0, _t112ksn4fdsn.Ksh_kkyshsts_ftn_kngk, "MONEY", print_flg)

            '糎赽 椂 旰婬謳[龐艇栳:蒲栳鬯觀 - 絢欝|惚夯XO嫺閾]ixjkifs
            If (_t109ksn1fdsn.Kaik_kkn_end_yy IsNot Nothing AndAlso _t109ksn1fdsn.Kaik_kkn_end_dd IsNot Nothing) = True Then
                ' Uses the same end parts as ANG00010 but drops the year and converts to the
                ' shorter "MMdd" output.
                commonPLayer = New KS02CommonPLayer()
                Dim tmp As New StringBuilder
                tmp.Append(CStr(_t109ksn1fdsn.Kaik_kkn_end_yy))
                tmp.Append("/")
                tmp.Append(CStr(_t109ksn1fdsn.Kaik_kkn_end_dd))
                ' For end parts 3 and 31 the text "3/31" is passed with "M/d" and "MMdd".
                WORK_STR = commonPLayer.EditYMD("M/d", tmp.ToString, "MMdd")
            Else
                ' Prevents the start date from the previous block from being written as the end
                ' date.
                WORK_STR = Nothing
            End If
            ' The end date comes first, followed by the Kmt_ amounts in ANG00280 to ANG00450. Each
            ' of those matches a Ksh_ field in the same position earlier.
            ConditionalSetSingleElementValue(xElement, "ANG00270", 0, WORK_STR, "DATE", print_flg)

            '乂珞首尡弱旰
            ConditionalSetSingleElementValue(xElement, "ANG00280", 0, _t112ksn4fdsn.Kmt_gnkn_kngk, "MONEY", print_flg)
            '乂基僓麺目
            ConditionalSetSingleElementValue(xElement, "ANG00290", 0, _t112ksn4fdsn.Kmt_ftsyk_kngk, "MONEY", print_flg)
            '婬琩
            ConditionalSetSingleElementValue(xElement, "ANG00300", 0, _t112ksn4fdsn.Kmt_tkyk_kngk, "MONEY", print_flg)
            '乂婬
            ConditionalSetSingleElementValue(xElement, "ANG00310", 0, _t112ksn4fdsn.Kmt_othyk_kngk, "MONEY", print_flg)
            '睿殴腐荶
            ConditionalSetSingleElementValue(xElement, "ANG00320", 0, _t112ksn4fdsn.Kmt_uktrtgt_kngk, "MONEY", print_flg)
            '険赽昳寄
            ConditionalSetSingleElementValue(xElement, "ANG00330", 0, _t112ksn4fdsn.Kmt_mshchnti_kngk, "MONEY", print_flg)
            '壱敞
            ConditionalSetSingleElementValue(xElement, "ANG00340", 0, _t112ksn4fdsn.Kmt_msh_kngk, "MONEY", print_flg)
            '赽晩婬
            ConditionalSetSingleElementValue(xElement, "ANG00350", 0, _t112ksn4fdsn.Kmt_ykshkn_kngk, "MONEY", print_flg)
            '桾婬
            ConditionalSetSingleElementValue(xElement, "ANG00360", 0, _t112ksn4fdsn.Kmt_mebri_kngk, "MONEY", print_flg)
            '皓股弱旰
            ConditionalSetSingleElementValue(xElement, "ANG00370", 0, _t112ksn4fdsn.Kmt_kstsk_kngk, "MONEY", print_flg)
            '暢帥旰
            ConditionalSetSingleElementValue(xElement, "ANG00380", 0, _t112ksn4fdsn.Kmt_ttmn_kngk, "MONEY", print_flg)
            '暢帥晩婬旰
            ConditionalSetSingleElementValue(xElement, "ANG00390", 0, _t112ksn4fdsn.Kmt_ttmnfzk_kngk, "MONEY", print_flg)
            '協秋校粗旰
            ConditionalSetSingleElementValue(xElement, "ANG00400", 0, _t112ksn4fdsn.Kmt_kchkbts_kngk, "MONEY", print_flg)
            '儘賠旰
            ConditionalSetSingleElementValue(xElement, "ANG00410", 0, _t112ksn4fdsn.Kmt_snpk_kngk, "MONEY", print_flg)
            '蘸曝閥擴梁
            ConditionalSetSingleElementValue(xElement, "ANG00420", 0, _t112ksn4fdsn.Kmt_kgbihn_kngk, "MONEY", print_flg)
            'TCH旼
            ConditionalSetSingleElementValue(xElement, "ANG00430", 0, _t112ksn4fdsn.Kmt_tch_kngk, "MONEY", print_flg)
            '赽晩羹恂旰
            ConditionalSetSingleElementValue(xElement, "ANG00440", 0, _t112ksn4fdsn.Kmt_shkchkn_kngk, "MONEY", print_flg)
            '乂麺妃膣昳寄旰
            ConditionalSetSingleElementValue(xElement, "ANG00450", 0, _t112ksn4fdsn.Kmt_kkyshsts_ftn_kngk, "MONEY", print_flg)

            '桾禘殴敞
            ConditionalSetSingleElementValue(xElement, "ANG00470", 0, _t112ksn4fdsn.Jgynusi_ksh_kngk, "MONEY", print_flg)

            '----------------------------------------------------------------------------------------------------------------------
            'M532_02
            '----------------------------------------------------------------------------------------------------------------------
            'M532_02狦礎殺瘟
            itemName = New List(Of String)
            ' New instances are created rather than clearing the old ones, so the first table's
            ' three column entries and five rows stay intact in the lists already handed to
            ' ConditionalSetElementValueList.
            format = New List(Of String)
            upper = New List(Of Short)
            multi_line_records = New List(Of List(Of Object))


            '僵-1
            records = New List(Of Object)
            ' As in the first table, only the first row defines the columns: ANG00500 for the
            ' label, ANG00560 for the Ksh amount and ANG00640 for the Kmt amount.
            itemName.Add("ANG00500") : upper.Add(0) : format.Add("WORD") : records.Add(_t112ksn4fdsn.Kmk21_lbl_mei)
            itemName.Add("ANG00560") : upper.Add(0) : format.Add("MONEY") : records.Add(_t112ksn4fdsn.Kmk21_ksh_kngk)
            itemName.Add("ANG00640") : upper.Add(0) : format.Add("MONEY") : records.Add(_t112ksn4fdsn.Kmk21_kmt_kngk)
            ' The next seventeen rows follow the same three-value order. After Kmk29 the field
            ' names continue as Kmk210 to Kmk218.
            multi_line_records.Add(records)
            '僵-2
            records = New List(Of Object) : records.Add(_t112ksn4fdsn.Kmk22_lbl_mei) : records.Add(_t112ksn4fdsn.Kmk22_ksh_kngk) : records.Add(_t112ksn4fdsn.Kmk22_kmt_kngk) : multi_line_records.Add(records)
            '僵-3
            records = New List(Of Object) : records.Add(_t112ksn4fdsn.Kmk23_lbl_mei) : records.Add(_t112ksn4fdsn.Kmk23_ksh_kngk) : records.Add(_t112ksn4fdsn.Kmk23_kmt_kngk) : multi_line_records.Add(records)
            '僵-4
            records = New List(Of Object) : records.Add(_t112ksn4fdsn.Kmk24_lbl_mei) : records.Add(_t112ksn4fdsn.Kmk24_ksh_kngk) : records.Add(_t112ksn4fdsn.Kmk24_kmt_kngk) : multi_line_records.Add(records)
            '僵-5
            records = New List(Of Object) : records.Add(_t112ksn4fdsn.Kmk25_lbl_mei) : records.Add(_t112ksn4fdsn.Kmk25_ksh_kngk) : records.Add(_t112ksn4fdsn.Kmk25_kmt_kngk) : multi_line_records.Add(records)
            '僵-6
            records = New List(Of Object) : records.Add(_t112ksn4fdsn.Kmk26_lbl_mei) : records.Add(_t112ksn4fdsn.Kmk26_ksh_kngk) : records.Add(_t112ksn4fdsn.Kmk26_kmt_kngk) : multi_line_records.Add(records)
            '僵-7
            records = New List(Of Object) : records.Add(_t112ksn4fdsn.Kmk27_lbl_mei) : records.Add(_t112ksn4fdsn.Kmk27_ksh_kngk) : records.Add(_t112ksn4fdsn.Kmk27_kmt_kngk) : multi_line_records.Add(records)
            '僵-8
            records = New List(Of Object) : records.Add(_t112ksn4fdsn.Kmk28_lbl_mei) : records.Add(_t112ksn4fdsn.Kmk28_ksh_kngk) : records.Add(_t112ksn4fdsn.Kmk28_kmt_kngk) : multi_line_records.Add(records)
            '僵-9
            records = New List(Of Object) : records.Add(_t112ksn4fdsn.Kmk29_lbl_mei) : records.Add(_t112ksn4fdsn.Kmk29_ksh_kngk) : records.Add(_t112ksn4fdsn.Kmk29_kmt_kngk) : multi_line_records.Add(records)
            '僵-10
            records = New List(Of Object) : records.Add(_t112ksn4fdsn.Kmk210_lbl_mei) : records.Add(_t112ksn4fdsn.Kmk210_ksh_kngk) : records.Add(_t112ksn4fdsn.Kmk210_kmt_kngk) : multi_line_records.Add(records)
            '僵-11
            records = New List(Of Object) : records.Add(_t112ksn4fdsn.Kmk211_lbl_mei) : records.Add(_t112ksn4fdsn.Kmk211_ksh_kngk) : records.Add(_t112ksn4fdsn.Kmk211_kmt_kngk) : multi_line_records.Add(records)
            '僵-12
            records = New List(Of Object) : records.Add(_t112ksn4fdsn.Kmk212_lbl_mei) : records.Add(_t112ksn4fdsn.Kmk212_ksh_kngk) : records.Add(_t112ksn4fdsn.Kmk212_kmt_kngk) : multi_line_records.Add(records)
            '僵-13
            records = New List(Of Object) : records.Add(_t112ksn4fdsn.Kmk213_lbl_mei) : records.Add(_t112ksn4fdsn.Kmk213_ksh_kngk) : records.Add(_t112ksn4fdsn.Kmk213_kmt_kngk) : multi_line_records.Add(records)
            '僵-14
            records = New List(Of Object) : records.Add(_t112ksn4fdsn.Kmk214_lbl_mei) : records.Add(_t112ksn4fdsn.Kmk214_ksh_kngk) : records.Add(_t112ksn4fdsn.Kmk214_kmt_kngk) : multi_line_records.Add(records)
            '僵-15
            records = New List(Of Object) : records.Add(_t112ksn4fdsn.Kmk215_lbl_mei) : records.Add(_t112ksn4fdsn.Kmk215_ksh_kngk) : records.Add(_t112ksn4fdsn.Kmk215_kmt_kngk) : multi_line_records.Add(records)
            '僵-16
            records = New List(Of Object) : records.Add(_t112ksn4fdsn.Kmk216_lbl_mei) : records.Add(_t112ksn4fdsn.Kmk216_ksh_kngk) : records.Add(_t112ksn4fdsn.Kmk216_kmt_kngk) : multi_line_records.Add(records)
            '僵-17
            records = New List(Of Object) : records.Add(_t112ksn4fdsn.Kmk217_lbl_mei) : records.Add(_t112ksn4fdsn.Kmk217_ksh_kngk) : records.Add(_t112ksn4fdsn.Kmk217_kmt_kngk) : multi_line_records.Add(records)
            '僵-18
            records = New List(Of Object) : records.Add(_t112ksn4fdsn.Kmk218_lbl_mei) : records.Add(_t112ksn4fdsn.Kmk218_ksh_kngk) : records.Add(_t112ksn4fdsn.Kmk218_kmt_kngk) : multi_line_records.Add(records)

            ' Eighteen rows of three values each are written under the child ANG00495, which is
            ' separate from the ANG00025 child used earlier.
            ConditionalSetElementValueList(xElement.Element("ANG00495"), itemName, upper, format, multi_line_records, print_flg)

            '----------------------------------------------------------------------------------------------------------------------
            '糎赽(嚷) 隣  旰婬謳[龐艇栳:蒲栳鬯觀 - 絢欝|惚夯XO嫺閾]ixjkifs
            If (_t109ksn1fdsn.Kaik_kkn_str_yy IsNot Nothing AndAlso _t109ksn1fdsn.Kaik_kkn_str_dd IsNot Nothing) = True Then
                ' The same start-date conversion as for ANG00050, repeated for the second group.
                commonPLayer = New KS02CommonPLayer()
                Dim tmp As New StringBuilder
                tmp.Append(CStr(_t109ksn1fdsn.Kaik_kkn_str_yy))
                tmp.Append("/")
                tmp.Append(CStr(_t109ksn1fdsn.Kaik_kkn_str_dd))
                ' The same "M/d" to "MMdd" conversion as above. Only the target element ANG00520
                ' differs.
                WORK_STR = commonPLayer.EditYMD("M/d", tmp.ToString, "MMdd")
            Else
                ' Without this reset the end date from ANG00270 would be written as this start
                ' date.
                WORK_STR = Nothing
            End If
            ' The Ksh_ amounts for the second group follow in ANG00530 to ANG00570. ANG00560 is
            ' skipped here because it is a table column.
            ConditionalSetSingleElementValue(xElement, "ANG00520", 0, WORK_STR, "DATE", print_flg)

            '乂珞僓麺目
            ConditionalSetSingleElementValue(xElement, "ANG00530", 0, _t112ksn4fdsn.Ksh_krir_kngk, "MONEY", print_flg)
            '乂桾閥
            ConditionalSetSingleElementValue(xElement, "ANG00540", 0, _t112ksn4fdsn.Ksh_mbri_kngk, "MONEY", print_flg)
            '乂猪寄瞬
            ConditionalSetSingleElementValue(xElement, "ANG00550", 0, _t112ksn4fdsn.Ksh_hosh_skkn_kngk, "MONEY", print_flg)
            '赽譛殴敞
            ConditionalSetSingleElementValue(xElement, "ANG00570", 0, _t112ksn4fdsn.Ksh_mtir_kngk, "MONEY", print_flg)

            '糎赽(嚷) 椂 旰婬謳[龐艇栳:蒲栳鬯觀 - 絢欝|惚夯XO嫺閾]ixjkifs
            If (_t109ksn1fdsn.Kaik_kkn_end_yy IsNot Nothing AndAlso _t109ksn1fdsn.Kaik_kkn_end_dd IsNot Nothing) = True Then
                ' The same end-date conversion as for ANG00270, repeated for the second group.
                commonPLayer = New KS02CommonPLayer()
                Dim tmp As New StringBuilder
                tmp.Append(CStr(_t109ksn1fdsn.Kaik_kkn_end_yy))
                tmp.Append("/")
                tmp.Append(CStr(_t109ksn1fdsn.Kaik_kkn_end_dd))
                ' The same input parts give the same text as the ANG00270 date, for example
                ' "3/31".
                WORK_STR = commonPLayer.EditYMD("M/d", tmp.ToString, "MMdd")
            Else
                ' Prevents the start date from ANG00520 from being written as the end date.
                WORK_STR = Nothing
            End If
            ' The Kmt_ amounts and the two trailing amounts follow in ANG00610 to ANG00670.
            ' ANG00640 is skipped because it is a table column.
            ConditionalSetSingleElementValue(xElement, "ANG00600", 0, WORK_STR, "DATE", print_flg)

            '乂珞僓麺目
            ConditionalSetSingleElementValue(xElement, "ANG00610", 0, _t112ksn4fdsn.Kmt_krir_kngk, "MONEY", print_flg)
            '乂桾閥
            ConditionalSetSingleElementValue(xElement, "ANG00620", 0, _t112ksn4fdsn.Kmt_mbri_kngk, "MONEY", print_flg)
            '乂猪寄瞬
            ConditionalSetSingleElementValue(xElement, "ANG00630", 0, _t112ksn4fdsn.Kmt_hosh_skkn_kngk, "MONEY", print_flg)
            '桾禘乂霖謔敞旰
            ConditionalSetSingleElementValue(xElement, "ANG00650", 0, _t112ksn4fdsn.Jgynusi_kri_kngk, "MONEY", print_flg)
            '桾禘殴敞
            ConditionalSetSingleElementValue(xElement, "ANG00660", 0, _t112ksn4fdsn.Kmt_mtir_kngk, "MONEY", print_flg)
            '蛍壱羹恂珊乂昳
            ConditionalSetSingleElementValue(xElement, "ANG00670", 0, _t112ksn4fdsn.Aoir_shnkok_koj_mae_shotk_kngk, "MONEY", print_flg)

            '夯
            SetSingleElementValue(xElement, "ANG00690", 0, _t112ksn4fdsn.Hnn_tksh_jjo_mei, "WORD")

        Catch ex As Exception
            ' A bare Throw rethrows the original exception with its stack trace unchanged, so the
            ' caller sees the failing helper call.
            Throw
        Finally
            ' Runs on both success and failure, so every START entry gets a matching END entry.
            _logger.WriteInfoLog(MethodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

End Module
End Namespace
