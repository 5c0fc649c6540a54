' Fills the KOA240_4 portion of the settlement-report application XML by copying amounts, names
' and dates from module-level records into child elements of the element passed in. Most values
' come from _t108ksn4ngy, the period month and day parts from _t105ksn1ngy, the year from
' _t000khnjh and the print flag from _t100asnkst. These fields and _logger belong to the partial
' module and must already be loaded when SetEleKOA240_4 runs. Ten amounts and one name are written
' unconditionally. Everything after the flag is read goes through the Conditional helpers, which
' also receive that flag: dates are joined with slashes and reformatted by
' KS02CommonPLayer.EditYMD, and three repeating row groups are handed over as parallel lists.
Option Strict On
Option Explicit On

Imports System.Text

Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.TjrMain.Common
Imports Cylelix.BRA.TjrMain.Dao

Partial Public Module KS02TjRkModule

    '------------------------------------------------------------------------------------------------------------------------------------------------------

    '申請書（決算報告）のKOA240_4をセット
    Private Sub SetEleKOA240_4(ByRef xElement As XElement)

        ' Shared by all five date elements; each date block sets it to Nothing or to a fresh
        ' string right before its write, so no date can leak into the next element.
        Dim dateStr As String
        ' Used only for the one full year/month/day date, while sbMd is rebuilt for each of the
        ' four month/day dates.
        Dim sbYmd As StringBuilder
        Dim sbMd As StringBuilder
        ' Taken by reflection so the start and end log entries carry this method's own name.
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            ' Logged inside the Try so that the Finally block always pairs it with an end entry,
            ' even when a helper throws.
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            ' These eleven elements (ten MONEY, one WORD) are written without the print flag, so
            ' they are filled whatever Ksn4men_prt_flg holds.
            SetSingleElementValue(xElement, "APF02770", 0, _t108ksn4ngy.Kbthyk_hnnb_krir_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF02790", 0, _t108ksn4ngy.Ikkthyk_ksdr_hkat_krir_chngn_gk_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF02800", 0, _t108ksn4ngy.Hnnn_krir_gnd_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF02810", 0, _t108ksn4ngy.Hnnb_krir_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF02840", 0, _t108ksn4ngy.Hnnb_fdsn_shtk_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF02850", 0, _t108ksn4ngy.Aoirsnk_jgy_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF02870", 0, _t108ksn4ngy.Izrk_skni_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF02880", 0, _t108ksn4ngy.Aoirsnk65_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF02900", 0, _t108ksn4ngy.Aoirsnk10_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF02910", 0, _t108ksn4ngy.Aoirsnk_other_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF02920", 0, _t108ksn4ngy.Hnn_tksh_jjo_mei, "WORD")

            '印刷対象フラグを取得
            Dim OutprtFlg_Bool As Boolean
            ' Read once and passed unchanged to every Conditional call below, so all flagged
            ' elements in this method see the same value.
            OutprtFlg_Bool = _t100asnkst.Ksn4men_prt_flg

            ' Only the month and day parts are checked; if either is Nothing, Nothing is passed as
            ' the date for APG00010. Kaik_nend.Value is read without a check, so it must already
            ' hold a value.
            If _t105ksn1ngy.Kaik_kkn_end_yy Is Nothing OrElse _t105ksn1ngy.Kaik_kkn_end_dd Is Nothing Then
                dateStr = Nothing
            Else
                ' For example, Kaik_nend 2023, Kaik_kkn_end_yy 3 and Kaik_kkn_end_dd 31 build
                ' "2023/3/31". CStr adds no leading zeros, which matches the single-letter M and d
                ' in the input pattern.
                sbYmd = New StringBuilder()
                sbYmd.Append(CStr(_t000khnjh.Kaik_nend.Value))
                sbYmd.Append("/")
                sbYmd.Append(CStr(_t105ksn1ngy.Kaik_kkn_end_yy.Value))
                sbYmd.Append("/")
                sbYmd.Append(CStr(_t105ksn1ngy.Kaik_kkn_end_dd.Value))
                Dim commonPLayer As New KS02CommonPLayer
                ' The first argument describes the text built above and the third is the pattern
                ' passed for the output.
                dateStr = commonPLayer.EditYMD("yyyy/M/d", sbYmd.ToString(), "gjjMMdd")
            End If
            ' Written as a DATE through the conditional helper, so the print flag applies to it.
            ConditionalSetSingleElementValue(xElement, "APG00010", 0, dateStr, "DATE", OutprtFlg_Bool)

            ' Parallel lists for a repeating group: al holds element names, ai1 their indices, alm
            ' their type tags, and aop one row per item; al, ai1 and alm must stay the same
            ' length, and every row must hold its values in the same order as the names.
            Dim al As New List(Of String)
            Dim alm As New List(Of String)
            Dim ai1 As New List(Of Short)
            Dim aop As New List(Of List(Of Object))
            Dim ao As New List(Of Object)

            ' Names, indices and tags are added only alongside the first row; later rows supply
            ' values only, in the order level name, ksh amount, kmt amount.
            al.Add("APG00030")
            ai1.Add(0)
            alm.Add("WORD")
            ao.Add(_t108ksn4ngy.Kmk11_lvl_mei)

            al.Add("APG00240")
            ai1.Add(0)
            alm.Add("MONEY")
            ao.Add(_t108ksn4ngy.Kmk11_ksh_kngk)

            al.Add("APG00460")
            ai1.Add(0)
            alm.Add("MONEY")
            ao.Add(_t108ksn4ngy.Kmk11_kmt_kngk)

            ' The first row (Kmk11) is complete once its three values are in.
            aop.Add(ao)

            ' A new list is required for each row, because aop keeps a reference to the previous
            ' one and further adds would grow that row instead of starting a new one.
            ao = New List(Of Object)
            ao.Add(_t108ksn4ngy.Kmk12_lvl_mei)
            ao.Add(_t108ksn4ngy.Kmk12_ksh_kngk)
            ao.Add(_t108ksn4ngy.Kmk12_kmt_kngk)
            aop.Add(ao)

            ao = New List(Of Object)
            ao.Add(_t108ksn4ngy.Kmk13_lvl_mei)
            ao.Add(_t108ksn4ngy.Kmk13_ksh_kngk)
            ao.Add(_t108ksn4ngy.Kmk13_kmt_kngk)
            aop.Add(ao)

            ao = New List(Of Object)
            ao.Add(_t108ksn4ngy.Kmk14_lvl_mei)
            ao.Add(_t108ksn4ngy.Kmk14_ksh_kngk)
            ao.Add(_t108ksn4ngy.Kmk14_kmt_kngk)
            aop.Add(ao)

            ao = New List(Of Object)
            ao.Add(_t108ksn4ngy.Kmk15_lvl_mei)
            ao.Add(_t108ksn4ngy.Kmk15_ksh_kngk)
            ao.Add(_t108ksn4ngy.Kmk15_kmt_kngk)
            aop.Add(ao)

            ' Sends five rows (Kmk11 to Kmk15) to the APG00025 child; XElement.Element returns
            ' Nothing when no child has that name.
            ConditionalSetElementValueList(xElement.Element("APG00025"), al, ai1, alm, aop, OutprtFlg_Bool)

            ' The start date uses month and day only, for example Kaik_kkn_str_yy 4 and
            ' Kaik_kkn_str_dd 1 build "4/1", parsed with "M/d" and passed with output pattern
            ' "MMdd".
            If _t105ksn1ngy.Kaik_kkn_str_yy Is Nothing OrElse _t105ksn1ngy.Kaik_kkn_str_dd Is Nothing Then
                dateStr = Nothing
            Else
                sbMd = New StringBuilder()
                sbMd.Append(CStr(_t105ksn1ngy.Kaik_kkn_str_yy.Value))
                sbMd.Append("/")
                sbMd.Append(CStr(_t105ksn1ngy.Kaik_kkn_str_dd.Value))
                Dim commonPLayer As New KS02CommonPLayer
                dateStr = commonPLayer.EditYMD("M/d", sbMd.ToString(), "MMdd")
            End If
            ConditionalSetSingleElementValue(xElement, "APG00050", 0, dateStr, "DATE", OutprtFlg_Bool)

            ' Ksh_ series written as APG00060 to APG00230 in steps of ten; the Kmt_ series from
            ' APG00280 repeats the same suffixes in the same order, so a field added to one side
            ' usually needs its twin on the other.
            ConditionalSetSingleElementValue(xElement, "APG00060", 0, _t108ksn4ngy.Ksh_gnkn_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00070", 0, _t108ksn4ngy.Ksh_ftyk_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00080", 0, _t108ksn4ngy.Ksh_tkyk_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00090", 0, _t108ksn4ngy.Ksh_othyk_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00100", 0, _t108ksn4ngy.Ksh_urkk_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00110", 0, _t108ksn4ngy.Ksh_msh_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00120", 0, _t108ksn4ngy.Ksh_ykshkn_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00130", 0, _t108ksn4ngy.Ksh_nsbt_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00140", 0, _t108ksn4ngy.Ksh_mshkk_nsbt_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00150", 0, _t108ksn4ngy.Ksh_msiksi_kjgyba_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00160", 0, _t108ksn4ngy.Ksh_hry_chzhn_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00170", 0, _t108ksn4ngy.Ksh_mebri_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00180", 0, _t108ksn4ngy.Ksh_kstsk_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00190", 0, _t108ksn4ngy.Ksh_knchk_kozo_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00200", 0, _t108ksn4ngy.Ksh_nokg_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00210", 0, _t108ksn4ngy.Ksh_kjgyba_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00220", 0, _t108ksn4ngy.Ksh_tch_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00230", 0, _t108ksn4ngy.Ksh_tchkaijgy_ftn_kngk, "MONEY", OutprtFlg_Bool)

            ' Same check and build as the start date but from the end fields, for example 3 and 31
            ' build "3/31"; if either part is Nothing, Nothing is passed for APG00270.
            If _t105ksn1ngy.Kaik_kkn_end_yy Is Nothing OrElse _t105ksn1ngy.Kaik_kkn_end_dd Is Nothing Then
                dateStr = Nothing
            Else
                sbMd = New StringBuilder()
                sbMd.Append(CStr(_t105ksn1ngy.Kaik_kkn_end_yy.Value))
                sbMd.Append("/")
                sbMd.Append(CStr(_t105ksn1ngy.Kaik_kkn_end_dd.Value))
                Dim commonPLayer As New KS02CommonPLayer
                dateStr = commonPLayer.EditYMD("M/d", sbMd.ToString(), "MMdd")
            End If
            ConditionalSetSingleElementValue(xElement, "APG00270", 0, dateStr, "DATE", OutprtFlg_Bool)

            ' Mirrors the Ksh_ block above field for field, with codes APG00280 to APG00450.
            ConditionalSetSingleElementValue(xElement, "APG00280", 0, _t108ksn4ngy.Kmt_gnkn_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00290", 0, _t108ksn4ngy.Kmt_ftyk_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00300", 0, _t108ksn4ngy.Kmt_tkyk_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00310", 0, _t108ksn4ngy.Kmt_othyk_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00320", 0, _t108ksn4ngy.Kmt_urkk_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00330", 0, _t108ksn4ngy.Kmt_msh_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00340", 0, _t108ksn4ngy.Kmt_ykshkn_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00350", 0, _t108ksn4ngy.Kmt_nsbt_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00360", 0, _t108ksn4ngy.Kmt_mshkk_nsbt_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00370", 0, _t108ksn4ngy.Kmt_msiksi_kjgyba_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00380", 0, _t108ksn4ngy.Kmt_hry_chzhn_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00390", 0, _t108ksn4ngy.Kmt_mebri_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00400", 0, _t108ksn4ngy.Kmt_kstsk_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00410", 0, _t108ksn4ngy.Kmt_knchk_kozo_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00420", 0, _t108ksn4ngy.Kmt_nokg_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00430", 0, _t108ksn4ngy.Kmt_kjgyba_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00440", 0, _t108ksn4ngy.Kmt_tch_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00450", 0, _t108ksn4ngy.Kmt_tchkaijgy_ftn_kngk, "MONEY", OutprtFlg_Bool)

            ' APG00470 follows APG00460, the kmt column name used in the APG00025 group.
            ConditionalSetSingleElementValue(xElement, "APG00470", 0, _t108ksn4ngy.Jgynusi_ksh_kngk, "MONEY", OutprtFlg_Bool)

            ' Fresh lists are needed because the previous ones were already passed for APG00025;
            ' appending to them would mix that group's names and rows into the next group.
            al = New List(Of String)
            alm = New List(Of String)
            ai1 = New List(Of Short)
            aop = New List(Of List(Of Object))
            ao = New List(Of Object)

            ' Same column layout as the first group (level name, ksh amount, kmt amount) under the
            ' codes APG00510, APG00600 and APG00720.
            al.Add("APG00510")
            ai1.Add(0)
            alm.Add("WORD")
            ao.Add(_t108ksn4ngy.Kmk21_lvl_mei)

            al.Add("APG00600")
            ai1.Add(0)
            alm.Add("MONEY")
            ao.Add(_t108ksn4ngy.Kmk21_ksh_kngk)

            al.Add("APG00720")
            ai1.Add(0)
            alm.Add("MONEY")
            ao.Add(_t108ksn4ngy.Kmk21_kmt_kngk)

            aop.Add(ao)

            ao = New List(Of Object)
            ao.Add(_t108ksn4ngy.Kmk22_lvl_mei)
            ao.Add(_t108ksn4ngy.Kmk22_ksh_kngk)
            ao.Add(_t108ksn4ngy.Kmk22_kmt_kngk)
            aop.Add(ao)

            ao = New List(Of Object)
            ao.Add(_t108ksn4ngy.Kmk23_lvl_mei)
            ao.Add(_t108ksn4ngy.Kmk23_ksh_kngk)
            ao.Add(_t108ksn4ngy.Kmk23_kmt_kngk)
            aop.Add(ao)

            ao = New List(Of Object)
            ao.Add(_t108ksn4ngy.Kmk24_lvl_mei)
            ao.Add(_t108ksn4ngy.Kmk24_ksh_kngk)
            ao.Add(_t108ksn4ngy.Kmk24_kmt_kngk)
            aop.Add(ao)

            ao = New List(Of Object)
            ao.Add(_t108ksn4ngy.Kmk25_lvl_mei)
            ao.Add(_t108ksn4ngy.Kmk25_ksh_kngk)
            ao.Add(_t108ksn4ngy.Kmk25_kmt_kngk)
            aop.Add(ao)

            ao = New List(Of Object)
            ao.Add(_t108ksn4ngy.Kmk26_lvl_mei)
            ao.Add(_t108ksn4ngy.Kmk26_ksh_kngk)
            ao.Add(_t108ksn4ngy.Kmk26_kmt_kngk)
            aop.Add(ao)

            ao = New List(Of Object)
            ao.Add(_t108ksn4ngy.Kmk27_lvl_mei)
            ao.Add(_t108ksn4ngy.Kmk27_ksh_kngk)
            ao.Add(_t108ksn4ngy.Kmk27_kmt_kngk)
            aop.Add(ao)

            ao = New List(Of Object)
            ao.Add(_t108ksn4ngy.Kmk28_lvl_mei)
            ao.Add(_t108ksn4ngy.Kmk28_ksh_kngk)
            ao.Add(_t108ksn4ngy.Kmk28_kmt_kngk)
            aop.Add(ao)

            ' Sends eight rows (Kmk21 to Kmk28) to the APG00505 child.
            ConditionalSetElementValueList(xElement.Element("APG00505"), al, ai1, alm, aop, OutprtFlg_Bool)


            ' Reset again for the third group, for the same reason as before the second group.
            al = New List(Of String)
            alm = New List(Of String)
            ai1 = New List(Of Short)
            aop = New List(Of List(Of Object))
            ao = New List(Of Object)

            ' Column names for this group are APG00520, APG00620 and APG00740; they sit in the
            ' gaps between the single-element codes written further down.
            al.Add("APG00520")
            ai1.Add(0)
            alm.Add("WORD")
            ao.Add(_t108ksn4ngy.Kmk31_lvl_mei)

            al.Add("APG00620")
            ai1.Add(0)
            alm.Add("MONEY")
            ao.Add(_t108ksn4ngy.Kmk31_ksh_kngk)

            al.Add("APG00740")
            ai1.Add(0)
            alm.Add("MONEY")
            ao.Add(_t108ksn4ngy.Kmk31_kmt_kngk)

            aop.Add(ao)

            ao = New List(Of Object)
            ao.Add(_t108ksn4ngy.Kmk32_lvl_mei)
            ao.Add(_t108ksn4ngy.Kmk32_ksh_kngk)
            ao.Add(_t108ksn4ngy.Kmk32_kmt_kngk)
            aop.Add(ao)

            ao = New List(Of Object)
            ao.Add(_t108ksn4ngy.Kmk33_lvl_mei)
            ao.Add(_t108ksn4ngy.Kmk33_ksh_kngk)
            ao.Add(_t108ksn4ngy.Kmk33_kmt_kngk)
            aop.Add(ao)

            ao = New List(Of Object)
            ao.Add(_t108ksn4ngy.Kmk34_lvl_mei)
            ao.Add(_t108ksn4ngy.Kmk34_ksh_kngk)
            ao.Add(_t108ksn4ngy.Kmk34_kmt_kngk)
            aop.Add(ao)

            ao = New List(Of Object)
            ao.Add(_t108ksn4ngy.Kmk35_lvl_mei)
            ao.Add(_t108ksn4ngy.Kmk35_ksh_kngk)
            ao.Add(_t108ksn4ngy.Kmk35_kmt_kngk)
            aop.Add(ao)

            ao = New List(Of Object)
            ao.Add(_t108ksn4ngy.Kmk36_lvl_mei)
            ao.Add(_t108ksn4ngy.Kmk36_ksh_kngk)
            ao.Add(_t108ksn4ngy.Kmk36_kmt_kngk)
            aop.Add(ao)

            ao = New List(Of Object)
            ao.Add(_t108ksn4ngy.Kmk37_lvl_mei)
            ao.Add(_t108ksn4ngy.Kmk37_ksh_kngk)
            ao.Add(_t108ksn4ngy.Kmk37_kmt_kngk)
            aop.Add(ao)

            ' Sends seven rows (Kmk31 to Kmk37) to the APG00515 child.
            ConditionalSetElementValueList(xElement.Element("APG00515"), al, ai1, alm, aop, OutprtFlg_Bool)


            ' Start date rebuilt from the same fields as for APG00050; it is rebuilt rather than
            ' reused because dateStr was overwritten by the end date in between.
            If _t105ksn1ngy.Kaik_kkn_str_yy Is Nothing OrElse _t105ksn1ngy.Kaik_kkn_str_dd Is Nothing Then
                dateStr = Nothing
            Else
                sbMd = New StringBuilder()
                sbMd.Append(CStr(_t105ksn1ngy.Kaik_kkn_str_yy.Value))
                sbMd.Append("/")
                sbMd.Append(CStr(_t105ksn1ngy.Kaik_kkn_str_dd.Value))
                Dim commonPLayer As New KS02CommonPLayer
                dateStr = commonPLayer.EditYMD("M/d", sbMd.ToString(), "MMdd")
            End If
            ConditionalSetSingleElementValue(xElement, "APG00540", 0, dateStr, "DATE", OutprtFlg_Bool)

            ' Ksh_ amounts from APG00550 to APG00630, skipping APG00600 and APG00620, which are
            ' column names in the row groups above.
            ConditionalSetSingleElementValue(xElement, "APG00550", 0, _t108ksn4ngy.Ksh_kikk_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00560", 0, _t108ksn4ngy.Ksh_krir_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00570", 0, _t108ksn4ngy.Ksh_mbri_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00580", 0, _t108ksn4ngy.Ksh_meuk_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00590", 0, _t108ksn4ngy.Ksh_azkr_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00610", 0, _t108ksn4ngy.Ksh_ksdr_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00630", 0, _t108ksn4ngy.Ksh_mtir_kngk, "MONEY", OutprtFlg_Bool)


            ' End date rebuilt for APG00660 with the same Nothing check as the earlier end dates.
            If _t105ksn1ngy.Kaik_kkn_end_yy Is Nothing OrElse _t105ksn1ngy.Kaik_kkn_end_dd Is Nothing Then
                dateStr = Nothing
            Else
                sbMd = New StringBuilder()
                sbMd.Append(CStr(_t105ksn1ngy.Kaik_kkn_end_yy.Value))
                sbMd.Append("/")
                sbMd.Append(CStr(_t105ksn1ngy.Kaik_kkn_end_dd.Value))
                Dim commonPLayer As New KS02CommonPLayer
                dateStr = commonPLayer.EditYMD("M/d", sbMd.ToString(), "MMdd")
            End If
            ConditionalSetSingleElementValue(xElement, "APG00660", 0, dateStr, "DATE", OutprtFlg_Bool)

            ' Kmt_ counterparts of the block at APG00550, skipping APG00720 and APG00740, which
            ' are row-group column names. APG00750 comes from the Jgynusi field rather than a Kmt_
            ' field.
            ConditionalSetSingleElementValue(xElement, "APG00670", 0, _t108ksn4ngy.Kmt_kikk_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00680", 0, _t108ksn4ngy.Kmt_krir_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00690", 0, _t108ksn4ngy.Kmt_mbri_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00700", 0, _t108ksn4ngy.Kmt_meuk_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00710", 0, _t108ksn4ngy.Kmt_azkr_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00730", 0, _t108ksn4ngy.Kmt_ksdr_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00750", 0, _t108ksn4ngy.Jgynusi_kri_kngk, "MONEY", OutprtFlg_Bool)
            ConditionalSetSingleElementValue(xElement, "APG00760", 0, _t108ksn4ngy.Kmt_mtir_kngk, "MONEY", OutprtFlg_Bool)

            ' The final element, written after both amount series.
            ConditionalSetSingleElementValue(xElement, "APG00770", 0, _t108ksn4ngy.Aoirsnk_sytk_kngk, "MONEY", OutprtFlg_Bool)

        Catch
            ' Rethrows unchanged so that callers see the original exception and stack trace;
            ' nothing is handled or rolled back here, so elements set before the failure stay set.
            Throw

        Finally
            ' Runs on both normal exit and rethrow, so every start log entry gets a matching end
            ' entry.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

        End Try

    End Sub

    '------------------------------------------------------------------------------------------------------------------------------------------------------

End Module
