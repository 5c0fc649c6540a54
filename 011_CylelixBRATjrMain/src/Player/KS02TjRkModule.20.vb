' Fills one XML section from the shared record _t105ksn1ngy, writing each field into a named child
' element with a type tag of WORD, DATE or MONEY. Single values go through SetSingleElementValue.
' The two dates are built from separate parts and reformatted before they are written. Three
' repeating groups under APF00375, APF00495 and APF00545 are filled through SetElementValueList
' from parallel lists of column names, sizes, types and rows of values. The record must already be
' loaded before the call, since every value is read from it.
Imports System.Text
Imports Cylelix.BRA.Common.Common
Imports System.Linq
Imports System.Xml.Linq

Namespace Player

    Partial Public Module KS02TjRkModule

#Region "クラス変数"

#End Region

        ''' <summary>
        ''' KOA240_1要素を作成する
        ''' </summary>
        ''' <param name="xElement">XML要素</param>
        Private Sub SetEleKOA240_1(ByRef xElement As XElement)
            'メソッド名称を取得
            Dim methodName = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The Try exists so that the Finally block writes METHOD_END on both normal exit and
            ' failure, which keeps the start and end log entries paired.
            Try
                'ロガー書き込み
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' Every single-value call in this method passes 0 as the third argument, and the
                ' fifth argument names the value type the helper should apply.
                SetSingleElementValue(xElement, "APH00000", 0, _t105ksn1ngy.Zmsh_use_ran_mei, "WORD")

                SetSingleElementValue(xElement, "APB00060", 0, _t105ksn1ngy.Noen_kana, "WORD")

                ' 開始日
                Dim strStart As String = Nothing
                ' Both parts must be non-null, otherwise strStart stays Nothing and Nothing is
                ' passed for APF00030. For example, parts 4 and 1 become the text "4/1", which
                ' EditYMD reads with the pattern "M/d" and is asked to return in "MMdd" form.
                If _t105ksn1ngy.Kaik_kkn_str_yy IsNot Nothing AndAlso _t105ksn1ngy.Kaik_kkn_str_dd IsNot Nothing Then
                    ' A new KS02CommonPLayer is created for each date, only when that date is
                    ' present.
                    Dim commonPlayer As New KS02CommonPLayer()
                    Dim timespan As New StringBuilder
                    timespan.Append(CStr(_t105ksn1ngy.Kaik_kkn_str_yy))
                    timespan.Append("/")
                    timespan.Append(CStr(_t105ksn1ngy.Kaik_kkn_str_dd))
                    strStart = commonPlayer.EditYMD("M/d", timespan.ToString(), "MMdd")
                End If
                ' The call runs whether or not the date was built, so the element is always
                ' written, with Nothing when a part is missing.
                SetSingleElementValue(xElement, "APF00030", 0, strStart, "DATE")

                ' 終了日
                Dim strEnd As String = Nothing
                ' This follows the same rule as the start date: if either end part is null,
                ' Nothing is written to APF00040.
                If _t105ksn1ngy.Kaik_kkn_end_yy IsNot Nothing AndAlso _t105ksn1ngy.Kaik_kkn_end_dd IsNot Nothing Then
                    Dim commonPlayer As New KS02CommonPLayer()
                    Dim span As New StringBuilder
                    span.Append(CStr(_t105ksn1ngy.Kaik_kkn_end_yy))
                    span.Append("/")
                    span.Append(CStr(_t105ksn1ngy.Kaik_kkn_end_dd))
                    strEnd = commonPlayer.EditYMD("M/d", span.ToString(), "MMdd")
                End If
                SetSingleElementValue(xElement, "APF00040", 0, strEnd, "DATE")

                ' From here on, the amount fields are written one by one, each with the MONEY tag,
                ' in the order their elements are listed.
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

                ' 減価償却費
                SetSingleElementValue(xElement, "APF00320", 0, _t105ksn1ngy.Gnk_shkyk_kngk, "MONEY")

                SetSingleElementValue(xElement, "APF00330", 0, _t105ksn1ngy.Nzkr_unch_kngk, "MONEY")

                SetSingleElementValue(xElement, "APF00340", 0, _t105ksn1ngy.Ytinn_kngk, "MONEY")

                SetSingleElementValue(xElement, "APF00350", 0, _t105ksn1ngy.Rish_wrbk_kngk, "MONEY")

                SetSingleElementValue(xElement, "APF00360", 0, _t105ksn1ngy.Jidi_ychn_kngk, "MONEY")

                SetSingleElementValue(xElement, "APF00370", 0, _t105ksn1ngy.Tch_kiry_kngk, "MONEY")

                ' The four lists are parallel. elementLst, sizeLst and typeLst describe the
                ' columns and are filled only once, during the first row. Each inner list of
                ' valueLst is one row whose values must follow the column order, name first and
                ' amount second.
                Dim elementLst As New List(Of String)
                Dim typeLst As New List(Of String)
                Dim sizeLst As New List(Of Short)
                Dim valueLst As New List(Of List(Of Object))

                ' Row 1 is built alongside the column definitions. It is APF00060 (WORD) and
                ' APF00380 (MONEY).
                Dim tmpValue As New List(Of Object)
                elementLst.Add("APF00060")
                sizeLst.Add(0)
                typeLst.Add("WORD")
                tmpValue.Add(_t105ksn1ngy.Kmk1_lvl_mei)
                elementLst.Add("APF00380")
                sizeLst.Add(0)
                typeLst.Add("MONEY")
                tmpValue.Add(_t105ksn1ngy.Keh1_kngk)
                valueLst.Add(tmpValue)

                ' A fresh list is made for each row instead of clearing tmpValue. valueLst keeps a
                ' reference to the list it was given, so clearing it would wipe the row already
                ' added.
                tmpValue = New List(Of Object)
                tmpValue.Add(_t105ksn1ngy.Kmk2_lvl_mei)
                tmpValue.Add(_t105ksn1ngy.Keh2_kngk)
                valueLst.Add(tmpValue)

                tmpValue = New List(Of Object)
                tmpValue.Add(_t105ksn1ngy.Kmk3_lvl_mei)
                tmpValue.Add(_t105ksn1ngy.Keh3_kngk)
                valueLst.Add(tmpValue)

                tmpValue = New List(Of Object)
                tmpValue.Add(_t105ksn1ngy.Kmk4_lvl_mei)
                tmpValue.Add(_t105ksn1ngy.Keh4_kngk)
                valueLst.Add(tmpValue)

                ' Element returns the first child named APF00375, or Nothing if there is none, and
                ' that element is handed to SetElementValueList together with the four rows.
                Dim element = xElement.Element("APF00375")
                ' This group has 4 rows, built from the level names and amounts numbered 1 to 4.
                SetElementValueList(element, elementLst, sizeLst, typeLst, valueLst)

                SetSingleElementValue(xElement, "APF00390", 0, _t105ksn1ngy.Zapi_kngk, "MONEY")

                SetSingleElementValue(xElement, "APF00420", 0, _t105ksn1ngy.Ksh_nskigi_tnorsh_kngk, "MONEY")

                SetSingleElementValue(xElement, "APF00430", 0, _t105ksn1ngy.Kmt_nskigi_tnorsh_kngk, "MONEY")

                SetSingleElementValue(xElement, "APF00440", 0, _t105ksn1ngy.Kju_gyba_iksi_kngk, "MONEY")

                SetSingleElementValue(xElement, "APF00490", 0, _t105ksn1ngy.Ksdr_hkat_krmd_kngk, "MONEY")

                ' The second group follows the same column pattern: APF00070 (WORD) and APF00500
                ' (MONEY), with 2 rows.
                Dim elementLst2 As New List(Of String)
                Dim typeLst2 As New List(Of String)
                Dim sizeLst2 As New List(Of Short)
                Dim valueLst2 As New List(Of List(Of Object))
                Dim tmpValue2 As New List(Of Object)
                elementLst2.Add("APF00070")
                sizeLst2.Add(0)
                typeLst2.Add("WORD")
                tmpValue2.Add(_t105ksn1ngy.Kmk_krmd1_lvl_mei)
                elementLst2.Add("APF00500")
                sizeLst2.Add(0)
                typeLst2.Add("MONEY")
                tmpValue2.Add(_t105ksn1ngy.Krmd1_kngk)
                valueLst2.Add(tmpValue2)

                tmpValue2 = New List(Of Object)
                tmpValue2.Add(_t105ksn1ngy.Kmk_krmd2_lvl_mei)
                tmpValue2.Add(_t105ksn1ngy.Krmd2_kngk)
                valueLst2.Add(tmpValue2)

                ' The rows are written under the APF00495 child.
                Dim element2 = xElement.Element("APF00495")
                SetElementValueList(element2, elementLst2, sizeLst2, typeLst2, valueLst2)

                SetSingleElementValue(xElement, "APF00530", 0, _t105ksn1ngy.Snjsh_kyy_kngk, "MONEY")

                SetSingleElementValue(xElement, "APF00540", 0, _t105ksn1ngy.Ksdr_hkat_krir_kngk, "MONEY")

                ' The third group again uses a WORD column, APF00080, and a MONEY column,
                ' APF00550, with 2 rows.
                Dim elementLst3 As New List(Of String)
                Dim typeLst3 As New List(Of String)
                Dim sizeLst3 As New List(Of Short)
                Dim valueLst3 As New List(Of List(Of Object))
                Dim tmpValue3 As New List(Of Object)
                elementLst3.Add("APF00080")
                sizeLst3.Add(0)
                typeLst3.Add("WORD")
                tmpValue3.Add(_t105ksn1ngy.Kmk_krir1_lvl_mei)
                elementLst3.Add("APF00550")
                sizeLst3.Add(0)
                typeLst3.Add("MONEY")
                tmpValue3.Add(_t105ksn1ngy.Krir1_kngk)
                valueLst3.Add(tmpValue3)

                tmpValue3 = New List(Of Object)
                tmpValue3.Add(_t105ksn1ngy.Kmk_krir2_lvl_mei)
                tmpValue3.Add(_t105ksn1ngy.Krir2_kngk)
                valueLst3.Add(tmpValue3)

                ' The rows are written under the APF00545 child.
                Dim element3 = xElement.Element("APF00545")
                SetElementValueList(element3, elementLst3, sizeLst3, typeLst3, valueLst3)

                ' The remaining fields mix MONEY amounts with WORD names, written in the order
                ' given here.
                SetSingleElementValue(xElement, "APF00580", 0, _t105ksn1ngy.Aoir_shnkok_koj_kngk, "MONEY")

                SetSingleElementValue(xElement, "APF00590", 0, _t105ksn1ngy.Shtk_ksn_tkri1_mei, "WORD")

                SetSingleElementValue(xElement, "APF00610", 0, _t105ksn1ngy.Nikgy_tkri_tkyo_kngk, "MONEY")

                SetSingleElementValue(xElement, "APF00612", 0, _t105ksn1ngy.Shtk_ksn_tkri2_mei, "WORD")

            Catch ex As Exception
                ' A bare Throw rethrows the original exception with its stack trace intact. The
                ' Finally block still runs afterwards and logs METHOD_END.
                Throw
            Finally
                'ロガー書き込み
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

    End Module

End Namespace
