' Fills the child elements of the given XElement from module-level record fields (_t108ksn4ngy,
' _t105ksn1ngy, _t000khnjh, _t100asnkst), which must already be loaded before SetEleKOA240_4 runs.
' A first block of APF values is written through SetSingleElementValue without any flag. Every APG
' value after it goes through the Conditional variants together with one print flag that is read
' once up front. Dates are assembled as text from nullable parts and reformatted by
' KS02CommonPLayer.EditYMD, and Nothing is passed instead when a part is missing. Three
' repeating-row list elements are filled with rows of three values in the column order WORD,
' MONEY, MONEY.
Imports System.Text
Imports Cylelix.BRA.Common.Common

Namespace Player
Partial Public Module KS02TjRkModule

#Region "プロダクションコード(10400)"

#Region "KOA240-4ファイル要素値を整える"

    ''' <summary>
    ''' KOA240-4ファイル要素値を整える
    ''' </summary>
    ''' <param name="xElement">登録要素値を設定する要素</param>
    ''' <remarks></remarks>
    Private Sub SetEleKOA240_4(
        ByRef xElement As XElement)

        ' A new instance is created for each of the five date conversions below, so no state is
        ' carried from one EditYMD call to the next.
        Dim commonPlayer As KS02CommonPLayer
        ' Reused for every date element; each If/Else assigns it on both paths, including Nothing,
        ' so a value from an earlier date can never reach a later element.
        Dim editDate As String

        'メソッド名称取得
        Dim MY_METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod.Name

        ' The Catch only rethrows with a bare Throw, so the stack trace is kept, while the Finally
        ' makes sure the METHOD_END log is written on success and on failure alike.
        Try

            'ロガー【開始】
            _logger.WriteInfoLog(MY_METHOD_NAME, "METHOD_START", Nothing, Nothing)

            '■科目属性４年度TBL
            SetSingleElementValue(xElement, "APF02770", 0, _t108ksn4ngy.Kbthyk_hnnb_krir_kngk, "MONEY")
            ' Unlike every APG call further down, these APF calls take no print flag, so they are
            ' issued no matter what Ksn4men_prt_flg holds.
            SetSingleElementValue(xElement, "APF02790", 0, _t108ksn4ngy.Ikkthyk_ksdr_hkat_krir_chngn_gk_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF02800", 0, _t108ksn4ngy.Hnnn_krir_gnd_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF02810", 0, _t108ksn4ngy.Hnnb_krir_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF02840", 0, _t108ksn4ngy.Hnnb_fdsn_shtk_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF02850", 0, _t108ksn4ngy.Aoirsnk_jgy_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF02870", 0, _t108ksn4ngy.Izrk_skni_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF02880", 0, _t108ksn4ngy.Aoirsnk65_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF02900", 0, _t108ksn4ngy.Aoirsnk10_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF02910", 0, _t108ksn4ngy.Aoirsnk_other_kngk, "MONEY")
            ' This is the only text value in the APF block, so it is tagged "WORD"; every other
            ' APF value is tagged "MONEY".
            SetSingleElementValue(xElement, "APF02920", 0, _t108ksn4ngy.Hnn_tksh_jjo_mei, "WORD")

            ' Rebuilt from scratch in each date branch rather than cleared, so no text from an
            ' earlier date is appended to a later one.
            Dim sbDate As StringBuilder
            Dim listElement As XElement
            ' Read once here and handed unchanged to every Conditional call and list helper in the
            ' rest of the method; how the flag gates the output is decided inside those helpers.
            Dim printFlag As Boolean = _t100asnkst.Ksn4men_prt_flg

            ' Both the _yy and _dd parts must have values; if either is missing, the whole date is
            ' skipped and Nothing is passed. Kaik_nend is appended without any HasValue check.
            If _t105ksn1ngy.Kaik_kkn_end_yy.HasValue AndAlso _t105ksn1ngy.Kaik_kkn_end_dd.HasValue Then
                sbDate = New StringBuilder()
                ' This is the only date that gets a year prefix; the string is built to match the
                ' "yyyy/M/d" input pattern, with Kaik_kkn_end_yy filling the M slot and
                ' Kaik_kkn_end_dd the d slot, for example yy=3 and dd=31 after the Kaik_nend value
                ' gives "<Kaik_nend>/3/31".
                sbDate.Append(CStr(_t000khnjh.Kaik_nend))
                sbDate.Append("/")
                sbDate.Append(CStr(_t105ksn1ngy.Kaik_kkn_end_yy))
                sbDate.Append("/")
                sbDate.Append(CStr(_t105ksn1ngy.Kaik_kkn_end_dd))
                commonPlayer = New KS02CommonPLayer()
                ' EditYMD is told both the input pattern and the output pattern "gjjMMdd"; this
                ' differs from the later date elements, which use "M/d" in and "MMdd" out.
                editDate = commonPlayer.EditYMD("yyyy/M/d", sbDate.ToString(), "gjjMMdd")
            Else
                ' With no date, Nothing goes to the helper for APG00010 in place of a formatted
                ' string.
                editDate = Nothing
            End If
            ' Tagged "DATE" so the helper treats editDate as a date value rather than as money or
            ' text.
            ConditionalSetSingleElementValue(xElement, "APG00010", 0, editDate, "DATE", printFlag)

            ' XElement.Element returns Nothing when xElement has no direct child with this name,
            ' and that Nothing is passed straight into ConditionalSetElementValueList.
            listElement = xElement.Element("APG00025")
            ' The three lists of names, Short values and type tags are parallel, with one entry
            ' per column (APG00030, APG00240, APG00460), and each row list holds its values in the
            ' same order. Here there are five rows, Kmk11 through Kmk15. Adding a column means
            ' extending all three lists and every row together.
            ConditionalSetElementValueList(listElement, _
                          New List(Of String) From {"APG00030", _
                                                    "APG00240", _
                                                    "APG00460"}, _
                          New List(Of Short) From {0, 0, 0}, _
                          New List(Of String) From {"WORD", "MONEY", "MONEY"}, _
                          New List(Of List(Of Object)) From {New List(Of Object) From {_t108ksn4ngy.Kmk11_lvl_mei, _
                                                                                       _t108ksn4ngy.Kmk11_ksh_kngk, _
                                                                                       _t108ksn4ngy.Kmk11_kmt_kngk}, _
                                                             New List(Of Object) From {_t108ksn4ngy.Kmk12_lvl_mei, _
                                                                                       _t108ksn4ngy.Kmk12_ksh_kngk, _
                                                                                       _t108ksn4ngy.Kmk12_kmt_kngk}, _
                                                             New List(Of Object) From {_t108ksn4ngy.Kmk13_lvl_mei, _
                                                                                       _t108ksn4ngy.Kmk13_ksh_kngk, _
                                                                                       _t108ksn4ngy.Kmk13_kmt_kngk}, _
                                                             New List(Of Object) From {_t108ksn4ngy.Kmk14_lvl_mei, _
                                                                                       _t108ksn4ngy.Kmk14_ksh_kngk, _
                                                                                       _t108ksn4ngy.Kmk14_kmt_kngk}, _
                                                             New List(Of Object) From {_t108ksn4ngy.Kmk15_lvl_mei, _
                                                                                       _t108ksn4ngy.Kmk15_ksh_kngk, _
                                                                                       _t108ksn4ngy.Kmk15_kmt_kngk}}, _
                          printFlag)

            ' Same HasValue rule as above, but this start date has no year: Kaik_kkn_str_yy and
            ' Kaik_kkn_str_dd build an "M/d" string such as "4/1", which is turned into the "MMdd"
            ' output pattern.
            If _t105ksn1ngy.Kaik_kkn_str_yy.HasValue AndAlso _t105ksn1ngy.Kaik_kkn_str_dd.HasValue Then
                sbDate = New StringBuilder()
                sbDate.Append(CStr(_t105ksn1ngy.Kaik_kkn_str_yy))
                sbDate.Append("/")
                sbDate.Append(CStr(_t105ksn1ngy.Kaik_kkn_str_dd))
                commonPlayer = New KS02CommonPLayer()
                editDate = commonPlayer.EditYMD("M/d", sbDate.ToString(), "MMdd")
            Else
                editDate = Nothing
            End If
            ' This start date is computed again, in the same way, at APG00540 further down;
            ' changing the rule here means changing it there as well.
            ConditionalSetSingleElementValue(xElement, "APG00050", 0, editDate, "DATE", printFlag)
            ' The Ksh_ run fills APG00060 through APG00230 in steps of ten with 18 fields, and the
            ' Kmt_ run after the end date fills APG00280 through APG00450 with the same 18 field
            ' suffixes in the same order, so the two runs line up column by column.
            ConditionalSetSingleElementValue(xElement, "APG00060", 0, _t108ksn4ngy.Ksh_gnkn_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00070", 0, _t108ksn4ngy.Ksh_ftyk_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00080", 0, _t108ksn4ngy.Ksh_tkyk_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00090", 0, _t108ksn4ngy.Ksh_othyk_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00100", 0, _t108ksn4ngy.Ksh_urkk_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00110", 0, _t108ksn4ngy.Ksh_msh_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00120", 0, _t108ksn4ngy.Ksh_ykshkn_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00130", 0, _t108ksn4ngy.Ksh_nsbt_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00140", 0, _t108ksn4ngy.Ksh_mshkk_nsbt_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00150", 0, _t108ksn4ngy.Ksh_msiksi_kjgyba_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00160", 0, _t108ksn4ngy.Ksh_hry_chzhn_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00170", 0, _t108ksn4ngy.Ksh_mebri_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00180", 0, _t108ksn4ngy.Ksh_kstsk_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00190", 0, _t108ksn4ngy.Ksh_knchk_kozo_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00200", 0, _t108ksn4ngy.Ksh_nokg_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00210", 0, _t108ksn4ngy.Ksh_kjgyba_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00220", 0, _t108ksn4ngy.Ksh_tch_kngk, "MONEY", printFlag)
            ' This is the last Ksh_ field of the run; APG00240, the next code, is not written here
            ' because it is the second column of the APG00025 list.
            ConditionalSetSingleElementValue(xElement, "APG00230", 0, _t108ksn4ngy.Ksh_tchkaijgy_ftn_kngk, "MONEY", printFlag)

            ' Unlike the first end date, this one is built without the Kaik_nend year and is
            ' formatted as "M/d" to "MMdd", for example yy=3, dd=31 gives "3/31".
            If _t105ksn1ngy.Kaik_kkn_end_yy.HasValue AndAlso _t105ksn1ngy.Kaik_kkn_end_dd.HasValue Then
                sbDate = New StringBuilder()
                sbDate.Append(CStr(_t105ksn1ngy.Kaik_kkn_end_yy))
                sbDate.Append("/")
                sbDate.Append(CStr(_t105ksn1ngy.Kaik_kkn_end_dd))
                commonPlayer = New KS02CommonPLayer()
                editDate = commonPlayer.EditYMD("M/d", sbDate.ToString(), "MMdd")
            Else
                editDate = Nothing
            End If
            ' This date comes before the Kmt_ run, just as APG00050 comes before the Ksh_ run.
            ConditionalSetSingleElementValue(xElement, "APG00270", 0, editDate, "DATE", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00280", 0, _t108ksn4ngy.Kmt_gnkn_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00290", 0, _t108ksn4ngy.Kmt_ftyk_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00300", 0, _t108ksn4ngy.Kmt_tkyk_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00310", 0, _t108ksn4ngy.Kmt_othyk_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00320", 0, _t108ksn4ngy.Kmt_urkk_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00330", 0, _t108ksn4ngy.Kmt_msh_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00340", 0, _t108ksn4ngy.Kmt_ykshkn_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00350", 0, _t108ksn4ngy.Kmt_nsbt_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00360", 0, _t108ksn4ngy.Kmt_mshkk_nsbt_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00370", 0, _t108ksn4ngy.Kmt_msiksi_kjgyba_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00380", 0, _t108ksn4ngy.Kmt_hry_chzhn_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00390", 0, _t108ksn4ngy.Kmt_mebri_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00400", 0, _t108ksn4ngy.Kmt_kstsk_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00410", 0, _t108ksn4ngy.Kmt_knchk_kozo_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00420", 0, _t108ksn4ngy.Kmt_nokg_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00430", 0, _t108ksn4ngy.Kmt_kjgyba_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00440", 0, _t108ksn4ngy.Kmt_tch_kngk, "MONEY", printFlag)
            ' The Kmt_ run stops at APG00450; APG00460 is the third column of the APG00025 list
            ' filled earlier.
            ConditionalSetSingleElementValue(xElement, "APG00450", 0, _t108ksn4ngy.Kmt_tchkaijgy_ftn_kngk, "MONEY", printFlag)
            ' This is written after the Kmt_ run and sits just past the APG00460 list column in
            ' code order.
            ConditionalSetSingleElementValue(xElement, "APG00470", 0, _t108ksn4ngy.Jgynusi_ksh_kngk, "MONEY", printFlag)

            ' This is a second list with the same parallel-list layout, eight rows Kmk21 through
            ' Kmk28, and columns APG00510, APG00600 and APG00720; the same Nothing-child behaviour
            ' of Element applies.
            listElement = xElement.Element("APG00505")
            ConditionalSetElementValueList(listElement, _
                          New List(Of String) From {"APG00510", _
                                                    "APG00600", _
                                                    "APG00720"}, _
                          New List(Of Short) From {0, 0, 0}, _
                          New List(Of String) From {"WORD", "MONEY", "MONEY"}, _
                          New List(Of List(Of Object)) From {New List(Of Object) From {_t108ksn4ngy.Kmk21_lvl_mei, _
                                                                                       _t108ksn4ngy.Kmk21_ksh_kngk, _
                                                                                       _t108ksn4ngy.Kmk21_kmt_kngk}, _
                                                             New List(Of Object) From {_t108ksn4ngy.Kmk22_lvl_mei, _
                                                                                       _t108ksn4ngy.Kmk22_ksh_kngk, _
                                                                                       _t108ksn4ngy.Kmk22_kmt_kngk}, _
                                                             New List(Of Object) From {_t108ksn4ngy.Kmk23_lvl_mei, _
                                                                                       _t108ksn4ngy.Kmk23_ksh_kngk, _
                                                                                       _t108ksn4ngy.Kmk23_kmt_kngk}, _
                                                             New List(Of Object) From {_t108ksn4ngy.Kmk24_lvl_mei, _
                                                                                       _t108ksn4ngy.Kmk24_ksh_kngk, _
                                                                                       _t108ksn4ngy.Kmk24_kmt_kngk}, _
                                                             New List(Of Object) From {_t108ksn4ngy.Kmk25_lvl_mei, _
                                                                                       _t108ksn4ngy.Kmk25_ksh_kngk, _
                                                                                       _t108ksn4ngy.Kmk25_kmt_kngk}, _
                                                             New List(Of Object) From {_t108ksn4ngy.Kmk26_lvl_mei, _
                                                                                       _t108ksn4ngy.Kmk26_ksh_kngk, _
                                                                                       _t108ksn4ngy.Kmk26_kmt_kngk}, _
                                                             New List(Of Object) From {_t108ksn4ngy.Kmk27_lvl_mei, _
                                                                                       _t108ksn4ngy.Kmk27_ksh_kngk, _
                                                                                       _t108ksn4ngy.Kmk27_kmt_kngk}, _
                                                             New List(Of Object) From {_t108ksn4ngy.Kmk28_lvl_mei, _
                                                                                       _t108ksn4ngy.Kmk28_ksh_kngk, _
                                                                                       _t108ksn4ngy.Kmk28_kmt_kngk}}, _
                          printFlag)

            ' This is a third list, seven rows Kmk31 through Kmk37, and columns APG00520, APG00620
            ' and APG00740; the row count differs from the other two lists, so each list must be
            ' edited on its own.
            listElement = xElement.Element("APG00515")
            ConditionalSetElementValueList(listElement, _
                          New List(Of String) From {"APG00520", _
                                                    "APG00620", _
                                                    "APG00740"}, _
                          New List(Of Short) From {0, 0, 0}, _
                          New List(Of String) From {"WORD", "MONEY", "MONEY"}, _
                          New List(Of List(Of Object)) From {New List(Of Object) From {_t108ksn4ngy.Kmk31_lvl_mei, _
                                                                                       _t108ksn4ngy.Kmk31_ksh_kngk, _
                                                                                       _t108ksn4ngy.Kmk31_kmt_kngk}, _
                                                             New List(Of Object) From {_t108ksn4ngy.Kmk32_lvl_mei, _
                                                                                       _t108ksn4ngy.Kmk32_ksh_kngk, _
                                                                                       _t108ksn4ngy.Kmk32_kmt_kngk}, _
                                                             New List(Of Object) From {_t108ksn4ngy.Kmk33_lvl_mei, _
                                                                                       _t108ksn4ngy.Kmk33_ksh_kngk, _
                                                                                       _t108ksn4ngy.Kmk33_kmt_kngk}, _
                                                             New List(Of Object) From {_t108ksn4ngy.Kmk34_lvl_mei, _
                                                                                       _t108ksn4ngy.Kmk34_ksh_kngk, _
                                                                                       _t108ksn4ngy.Kmk34_kmt_kngk}, _
                                                             New List(Of Object) From {_t108ksn4ngy.Kmk35_lvl_mei, _
                                                                                       _t108ksn4ngy.Kmk35_ksh_kngk, _
                                                                                       _t108ksn4ngy.Kmk35_kmt_kngk}, _
                                                             New List(Of Object) From {_t108ksn4ngy.Kmk36_lvl_mei, _
                                                                                       _t108ksn4ngy.Kmk36_ksh_kngk, _
                                                                                       _t108ksn4ngy.Kmk36_kmt_kngk}, _
                                                             New List(Of Object) From {_t108ksn4ngy.Kmk37_lvl_mei, _
                                                                                       _t108ksn4ngy.Kmk37_ksh_kngk, _
                                                                                       _t108ksn4ngy.Kmk37_kmt_kngk}}, _
                          printFlag)

            ' This is the same start-date conversion as at APG00050, recomputed from _t105ksn1ngy
            ' with the "M/d" to "MMdd" patterns.
            If _t105ksn1ngy.Kaik_kkn_str_yy.HasValue AndAlso _t105ksn1ngy.Kaik_kkn_str_dd.HasValue Then
                sbDate = New StringBuilder()
                sbDate.Append(CStr(_t105ksn1ngy.Kaik_kkn_str_yy))
                sbDate.Append("/")
                sbDate.Append(CStr(_t105ksn1ngy.Kaik_kkn_str_dd))
                commonPlayer = New KS02CommonPLayer()
                editDate = commonPlayer.EditYMD("M/d", sbDate.ToString(), "MMdd")
            Else
                editDate = Nothing
            End If
            ConditionalSetSingleElementValue(xElement, "APG00540", 0, editDate, "DATE", printFlag)
            ' This second Ksh_ run skips APG00600 and APG00620, which are columns of the APG00505
            ' and APG00515 lists, so APG00610 and APG00630 are written individually around them.
            ConditionalSetSingleElementValue(xElement, "APG00550", 0, _t108ksn4ngy.Ksh_kikk_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00560", 0, _t108ksn4ngy.Ksh_krir_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00570", 0, _t108ksn4ngy.Ksh_mbri_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00580", 0, _t108ksn4ngy.Ksh_meuk_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00590", 0, _t108ksn4ngy.Ksh_azkr_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00610", 0, _t108ksn4ngy.Ksh_ksdr_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00630", 0, _t108ksn4ngy.Ksh_mtir_kngk, "MONEY", printFlag)

            ' This is the same end-date conversion as at APG00270, repeated for the second group.
            If _t105ksn1ngy.Kaik_kkn_end_yy.HasValue AndAlso _t105ksn1ngy.Kaik_kkn_end_dd.HasValue Then
                sbDate = New StringBuilder()
                sbDate.Append(CStr(_t105ksn1ngy.Kaik_kkn_end_yy))
                sbDate.Append("/")
                sbDate.Append(CStr(_t105ksn1ngy.Kaik_kkn_end_dd))
                commonPlayer = New KS02CommonPLayer()
                editDate = commonPlayer.EditYMD("M/d", sbDate.ToString(), "MMdd")
            Else
                editDate = Nothing
            End If
            ConditionalSetSingleElementValue(xElement, "APG00660", 0, editDate, "DATE", printFlag)
            ' This second Kmt_ run follows the Ksh_ order above (kikk, krir, mbri, meuk, azkr,
            ' ksdr, mtir) but skips APG00720 and APG00740, the list columns, and puts
            ' Jgynusi_kri_kngk at APG00750 before Kmt_mtir_kngk.
            ConditionalSetSingleElementValue(xElement, "APG00670", 0, _t108ksn4ngy.Kmt_kikk_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00680", 0, _t108ksn4ngy.Kmt_krir_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00690", 0, _t108ksn4ngy.Kmt_mbri_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00700", 0, _t108ksn4ngy.Kmt_meuk_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00710", 0, _t108ksn4ngy.Kmt_azkr_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00730", 0, _t108ksn4ngy.Kmt_ksdr_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00750", 0, _t108ksn4ngy.Jgynusi_kri_kngk, "MONEY", printFlag)
            ConditionalSetSingleElementValue(xElement, "APG00760", 0, _t108ksn4ngy.Kmt_mtir_kngk, "MONEY", printFlag)
            ' This is the last element written; the Finally block then logs METHOD_END whether or
            ' not any earlier call threw.
            ConditionalSetSingleElementValue(xElement, "APG00770", 0, _t108ksn4ngy.Aoirsnk_sytk_kngk, "MONEY", printFlag)

        Catch

            '有ればスロー
            Throw

        Finally

            'ロガー【終了】
            _logger.WriteInfoLog(MY_METHOD_NAME, "METHOD_END", Nothing, Nothing)

        End Try

    End Sub

#End Region

#End Region

End Module
End Namespace
