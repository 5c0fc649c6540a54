' Copies the fields of the module-level record _t105ksn1ngy into named children of a given XML
' element: text items, money amounts, two dates built from month and day parts, and three groups
' of repeating rows. Single values go through SetSingleElementValue with an element name, index 0
' and a type tag ("WORD", "MONEY" or "DATE"). Row groups go through SetElementValueList, which
' gets column names, indexes and type tags as parallel lists, plus one value list per row.
' _t105ksn1ngy must be loaded before SetEleKOA240_1 runs, because every value is read from it.
Imports BRACommon
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.BRACommonUtil

Imports System.Text
Imports System.Reflection

Partial Public Module KS02TjRkModule

    ' ロガー


    ''' <summary>
    ''' EleKOA240_1要素セット
    ''' </summary>
    Private Sub SetEleKOA240_1(ByRef xElement As XElement)

        ' The current method's name is used as the caller tag on both the start and the end log
        ' entries.
        Dim c = MethodBase.GetCurrentMethod.Name

        Try

            _logger.WriteInfoLog(c, "METHOD_START", Nothing, Nothing)

            ' Each call names the target child, uses occurrence index 0, and tags the value so
            ' SetSingleElementValue can format it as text, money or date.
            SetSingleElementValue(xElement, "APH00000", 0, _t105ksn1ngy.Zmsh_use_ran_mei, "WORD")
            SetSingleElementValue(xElement, "APB00060", 0, _t105ksn1ngy.Noen_kana, "WORD")
            ' The date stays Nothing unless both parts have values, so a half-filled period never
            ' reaches EditYMD and Nothing is passed on instead.
            Dim sXSTkkn_kainshanen1shiYMD As String = Nothing
            If _t105ksn1ngy.Kaik_kkn_str_yy.HasValue AndAlso _t105ksn1ngy.Kaik_kkn_str_dd.HasValue Then
                Dim commonPLayer As New KS02CommonPLayer
                Dim sbLvl3Meihyou As New StringBuilder()
                ' Kaik_kkn_str_yy goes in the position that the "M/d" pattern reads as the month.
                ' For example, values 4 and 1 give "4/1", which EditYMD receives with output
                ' pattern "MMdd".
                sbLvl3Meihyou.Append(CStr(_t105ksn1ngy.Kaik_kkn_str_yy.Value))
                sbLvl3Meihyou.Append("/")
                sbLvl3Meihyou.Append(CStr(_t105ksn1ngy.Kaik_kkn_str_dd.Value))
                sXSTkkn_kainshanen1shiYMD = commonPLayer.EditYMD("M/d", sbLvl3Meihyou.ToString(), "MMdd")
            End If
            SetSingleElementValue(xElement, "APF00030", 0, sXSTkkn_kainshanen1shiYMD, "DATE")
            ' The end date follows the same both-parts-present rule and "M/d" to "MMdd" conversion
            ' as the start date above.
            Dim sXETkkn_kainshuryoushanen1shiYMD As String = Nothing
            If _t105ksn1ngy.Kaik_kkn_end_yy.HasValue AndAlso _t105ksn1ngy.Kaik_kkn_end_dd.HasValue Then
                Dim commonPLayer As New KS02CommonPLayer
                Dim sbLvl3Meihyou As New StringBuilder()
                sbLvl3Meihyou.Append(CStr(_t105ksn1ngy.Kaik_kkn_end_yy.Value))
                sbLvl3Meihyou.Append("/")
                sbLvl3Meihyou.Append(CStr(_t105ksn1ngy.Kaik_kkn_end_dd.Value))
                sXETkkn_kainshuryoushanen1shiYMD = commonPLayer.EditYMD("M/d", sbLvl3Meihyou.ToString(), "MMdd")
            End If
            SetSingleElementValue(xElement, "APF00040", 0, sXETkkn_kainshuryoushanen1shiYMD, "DATE")
            SetSingleElementValue(xElement, "APF00110", 0, _t105ksn1ngy.Hnbi_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00120", 0, _t105ksn1ngy.Kjshh_jgyshh_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00130", 0, _t105ksn1ngy.Zts_shny_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00160", 0, _t105ksn1ngy.Ksh_nskmts_tnorsh_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00170", 0, _t105ksn1ngy.Kmt_nskmts_tnorsh_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00200", 0, _t105ksn1ngy.Soz_kok_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00210", 0, _t105ksn1ngy.Tannae_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00220", 0, _t105ksn1ngy.Mtchk_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00230", 0, _t105ksn1ngy.Hiry_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00240", 0, _t105ksn1ngy.Shry_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00250", 0, _t105ksn1ngy.Nog_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00260", 0, _t105ksn1ngy.Noyk_eise_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00270", 0, _t105ksn1ngy.Shziry_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00280", 0, _t105ksn1ngy.Shzn_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00290", 0, _t105ksn1ngy.Doryk_knets_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00300", 0, _t105ksn1ngy.Sgyy_iry_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00310", 0, _t105ksn1ngy.Ngy_kysai_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00320", 0, _t105ksn1ngy.Gnk_shkyk_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00330", 0, _t105ksn1ngy.Nzkr_unch_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00340", 0, _t105ksn1ngy.Ytinn_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00350", 0, _t105ksn1ngy.Rish_wrbk_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00360", 0, _t105ksn1ngy.Jidi_ychn_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00370", 0, _t105ksn1ngy.Tch_kiry_kngk, "MONEY")
            ' The three lists at this level are parallel columns: entry i of lCleRate_minami, l
            ' and lCleRate_tousai gives the element name, index and type for position i of every
            ' row list. Each row list in allLst must therefore hold its values in the same order:
            ' name first, then amount.
            Dim lCleRate_minami As New List(Of String)
            Dim lCleRate_tousai As New List(Of String)
            Dim l As New List(Of Short)
            Dim allLst As New List(Of List(Of Object))
            Dim objBefore As New List(Of Object)
            lCleRate_minami.Add("APF00060")
            l.Add(0)
            lCleRate_tousai.Add("WORD")
            objBefore.Add(_t105ksn1ngy.Kmk1_lvl_mei)
            lCleRate_minami.Add("APF00380")
            l.Add(0)
            lCleRate_tousai.Add("MONEY")
            objBefore.Add(_t105ksn1ngy.Keh1_kngk)
            ' Row 1 is complete once its name and amount are added. Rows 2 to 4 reuse the column
            ' definitions and only add their own two values.
            allLst.Add(objBefore)
            objBefore = New List(Of Object)
            objBefore.Add(_t105ksn1ngy.Kmk2_lvl_mei)
            objBefore.Add(_t105ksn1ngy.Keh2_kngk)
            allLst.Add(objBefore)
            objBefore = New List(Of Object)
            objBefore.Add(_t105ksn1ngy.Kmk3_lvl_mei)
            objBefore.Add(_t105ksn1ngy.Keh3_kngk)
            allLst.Add(objBefore)
            objBefore = New List(Of Object)
            objBefore.Add(_t105ksn1ngy.Kmk4_lvl_mei)
            objBefore.Add(_t105ksn1ngy.Keh4_kngk)
            allLst.Add(objBefore)
            ' The four rows are written under the child APF00375, which is looked up with Element.
            ' Column definitions and rows are handed over together in one call.
            SetElementValueList(xElement.Element("APF00375"), lCleRate_minami, l, lCleRate_tousai, allLst)

            SetSingleElementValue(xElement, "APF00390", 0, _t105ksn1ngy.Zapi_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00420", 0, _t105ksn1ngy.Ksh_nskigi_tnorsh_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00430", 0, _t105ksn1ngy.Kmt_nskigi_tnorsh_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00440", 0, _t105ksn1ngy.Kju_gyba_iksi_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00490", 0, _t105ksn1ngy.Ksdr_hkat_krmd_kngk, "MONEY")
            ' New list instances are made here so that entries from the previous group do not
            ' carry into the two rows for APF00495.
            lCleRate_minami = New List(Of String)
            lCleRate_tousai = New List(Of String)
            l = New List(Of Short)
            allLst = New List(Of List(Of Object))
            objBefore = New List(Of Object)
            lCleRate_minami.Add("APF00070")
            l.Add(0)
            lCleRate_tousai.Add("WORD")
            objBefore.Add(_t105ksn1ngy.Kmk_krmd1_lvl_mei)
            lCleRate_minami.Add("APF00500")
            l.Add(0)
            lCleRate_tousai.Add("MONEY")
            objBefore.Add(_t105ksn1ngy.Krmd1_kngk)
            allLst.Add(objBefore)
            objBefore = New List(Of Object)
            objBefore.Add(_t105ksn1ngy.Kmk_krmd2_lvl_mei)
            objBefore.Add(_t105ksn1ngy.Krmd2_kngk)
            allLst.Add(objBefore)
            ' There are two rows in this group, and each pairs a Kmk_krmd name with a Krmd amount.
            SetElementValueList(xElement.Element("APF00495"), lCleRate_minami, l, lCleRate_tousai, allLst)

            SetSingleElementValue(xElement, "APF00530", 0, _t105ksn1ngy.Snjsh_kyy_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00540", 0, _t105ksn1ngy.Ksdr_hkat_krir_kngk, "MONEY")
            ' New lists are made again for the third group, so its columns and rows stay separate
            ' from the groups before it.
            lCleRate_minami = New List(Of String)
            lCleRate_tousai = New List(Of String)
            l = New List(Of Short)
            allLst = New List(Of List(Of Object))
            objBefore = New List(Of Object)
            lCleRate_minami.Add("APF00080")
            l.Add(0)
            lCleRate_tousai.Add("WORD")
            objBefore.Add(_t105ksn1ngy.Kmk_krir1_lvl_mei)
            lCleRate_minami.Add("APF00550")
            l.Add(0)
            lCleRate_tousai.Add("MONEY")
            objBefore.Add(_t105ksn1ngy.Krir1_kngk)
            allLst.Add(objBefore)
            objBefore = New List(Of Object)
            objBefore.Add(_t105ksn1ngy.Kmk_krir2_lvl_mei)
            objBefore.Add(_t105ksn1ngy.Krir2_kngk)
            allLst.Add(objBefore)
            ' There are two rows under APF00545, and each pairs a Kmk_krir name with a Krir
            ' amount.
            SetElementValueList(xElement.Element("APF00545"), lCleRate_minami, l, lCleRate_tousai, allLst)

            SetSingleElementValue(xElement, "APF00580", 0, _t105ksn1ngy.Aoir_shnkok_koj_kngk, "MONEY")
            ' Name fields are tagged "WORD" and amount fields "MONEY", so these alternate between
            ' text and money formatting.
            SetSingleElementValue(xElement, "APF00590", 0, _t105ksn1ngy.Shtk_ksn_tkri1_mei, "WORD")
            SetSingleElementValue(xElement, "APF00610", 0, _t105ksn1ngy.Nikgy_tkri_tkyo_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF00612", 0, _t105ksn1ngy.Shtk_ksn_tkri2_mei, "WORD")

        Catch

            ' The bare Throw passes the original exception on with its stack trace intact, and the
            ' Finally block still runs.
            Throw

        Finally
            ' The end entry is written on success and on failure alike, so every start entry has a
            ' matching end entry.
            _logger.WriteInfoLog(c, "METHOD_END", Nothing, Nothing)

        End Try

    End Sub


End Module
