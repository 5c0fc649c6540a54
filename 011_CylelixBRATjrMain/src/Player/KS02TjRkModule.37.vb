' Fills the deduction section of an XML element tree. The data comes from a deduction record
' fetched through KS02FLayer and from two module-level detail collections. Each output group is
' described by parallel lists of child item names, lengths and type tags plus a list of value
' rows, and these are passed to SetElementValueList under a named parent element; single totals go
' through SetSingleElementValue instead. Pension slots and three mutual-aid contribution kinds are
' read from fixed slots on the record. Life and earthquake insurance groups are either blanked,
' when the record's flags are set, or spread from the detail items into one group per category
' code. The two functions at the end turn an element's text into a nullable Long or String, with
' blank text becoming Nothing.
Option Explicit On
Imports System.Text
Imports Cylelix.BRA.TjrMain.Flayer
Imports Cylelix.BRA.Common.Common

Namespace Player

Partial Public Module KS02TjRkModule

    ''' <summary>
    ''' 生命保険料控除
    ''' </summary>
    ''' <param name="xElement">更新対象XElement</param>
    ''' <remarks></remarks>
    Private Sub SetEleKOE040(ByRef xElement As XElement)
        ' The name is taken by reflection so the start and end log entries carry this method's
        ' name.
        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod.Name

        Try
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            ' Flayer共有クラス生成
            Dim flayer As New KS02FLayer()

            ' The record returned by SearchT203sytkj1 is stored in the module field _t203sytkj1,
            ' so other members of this partial module that read the field see this fetch
            ' afterwards; every slot read below comes from it.
            _t203sytkj1 = New T203_sytkj1()
            _t203sytkj1 = flayer.SearchT203sytkj1()

            Dim xElementName As String = Nothing
            Dim yElementName As String = Nothing

            Dim commonPLayer As New KS02CommonPLayer()
            Dim c_val As New StringBuilder()
            Dim flg1 As Boolean
            Dim flg2 As Boolean
            Dim flg3 As Boolean

            Dim hknrshi_kbn_sy As String = Nothing '保険会社名
            Dim kngk As Nullable(Of Decimal) = Nothing
            Dim kngk2 As Decimal = 0
            Dim kngk3 As Decimal = 0
            Dim kngk4 As Decimal = 0

            ' The three item lists run in parallel: index n of i_list_itm, i_list_StrLen and
            ' i_list_type describes the nth child item, and each row in i_kmk_list holds one value
            ' per item in the same order, name then amount. kmk_cell is the row being built; it is
            ' replaced by a fresh list after each add so that no two rows share one list.
            Dim i_list_itm As New List(Of String)
            Dim i_list_type As New List(Of String)
            Dim i_list_StrLen As New List(Of Short)
            Dim i_kmk_list As New List(Of List(Of Object))
            Dim kmk_cell As New List(Of Object)

            ' The first group has a WORD column IDC00010 for the slot's kind text and a MONEY
            ' column IDC00020 for its amount, both with length 0.
            i_list_itm.Add("IDC00010")
            i_list_StrLen.Add(0)
            i_list_type.Add("WORD")

            i_list_itm.Add("IDC00020")
            i_list_StrLen.Add(0)
            i_list_type.Add("MONEY")

            hknrshi_kbn_sy = Nothing
            kngk = Nothing

            ' 国民年金
            If _t203sytkj1.Shkihkn_shuri1_kbn IsNot Nothing AndAlso _t203sytkj1.Shkihkn_shuri1_kbn.IndexOf("国民年金") <> -1 Then
                kmk_cell.Add(_t203sytkj1.Shkihkn_shuri1_kbn)
                kmk_cell.Add(_t203sytkj1.Shkihkn_shri1_kngk)
                i_kmk_list.Add(kmk_cell)
                kmk_cell = New List(Of Object)
            End If
            If _t203sytkj1.Shkihkn_shuri2_kbn IsNot Nothing AndAlso _t203sytkj1.Shkihkn_shuri2_kbn.IndexOf("国民年金") <> -1 Then
                kmk_cell.Add(_t203sytkj1.Shkihkn_shuri2_kbn)
                kmk_cell.Add(_t203sytkj1.Shkihkn_shri2_kngk)
                i_kmk_list.Add(kmk_cell)
                kmk_cell = New List(Of Object)
            End If
            If _t203sytkj1.Shkihkn_shuri3_kbn IsNot Nothing AndAlso _t203sytkj1.Shkihkn_shuri3_kbn.IndexOf("国民年金") <> -1 Then
                kmk_cell.Add(_t203sytkj1.Shkihkn_shuri3_kbn)
                kmk_cell.Add(_t203sytkj1.Shkihkn_shri3_kngk)
                i_kmk_list.Add(kmk_cell)
                kmk_cell = New List(Of Object)
            End If
            ' When no slot matched, a single row of empty text and a Nothing amount is written, so
            ' the list passed for IDC00000 is never empty. Example: if slots 1 and 3 match, two
            ' rows exist and this step adds nothing.
            If i_kmk_list.Count = 0 Then
                kmk_cell.Add("")
                kmk_cell.Add(Nothing)
                i_kmk_list.Add(kmk_cell)
                kmk_cell = New List(Of Object)
            End If

            ' 要素へ設定
            Dim targetElement As XElement = xElement.Element("IDC00000")
            ' targetElement is looked up as a direct child of xElement, and Element returns
            ' Nothing when no such child exists.
            SetElementValueList(targetElement, i_list_itm, i_list_StrLen, i_list_type, i_kmk_list)

            ' Keys "0", "1" and "2" map to the names of contract slots 1, 2 and 3, and the Select
            ' Case on the key picks the matching amount field. Hashtable key order is unspecified,
            ' but each slot only adds into a running total, so the order does not change the
            ' results.
            Dim oDic As Hashtable
            oDic = New Hashtable()
            oDic.Add("0", _t203sytkj1.Kysi_shuri1_mei)
            oDic.Add("1", _t203sytkj1.Kysi_shuri2_mei)
            oDic.Add("2", _t203sytkj1.Kysi_shuri3_mei)

            'IDF00010中小企業基盤整備機構の共済契約の掛金に対する控除額
            'IDF00020個人型年金加入者掛金控除額
            'IDF00030心身障害者扶養共済制度に関する掛金
            kngk = Nothing
            kngk2 = 0
            kngk3 = 0
            kngk4 = 0
            flg1 = False
            flg2 = False
            flg3 = False

            For Each oKey As String In oDic.Keys
                Select Case oKey
                    Case "0"
                        ' A slot whose amount is Nothing is skipped entirely, so its kind raises
                        ' no flag even when the name matches. A name that matches none of the
                        ' three texts is ignored. CDec unwraps the nullable amount for the sum.
                        If _t203sytkj1.Kysi_shri1_kngk IsNot Nothing Then
                            Select Case CStr(oDic(oKey))
                                Case "中小企業基盤整備機構の共済契約の掛金"
                                    kngk2 = kngk2 + CDec(_t203sytkj1.Kysi_shri1_kngk)
                                    flg1 = True
                                Case "個人型年金加入者掛金"
                                    kngk3 = kngk3 + CDec(_t203sytkj1.Kysi_shri1_kngk)
                                    flg2 = True
                                Case "心身障害者扶養共済制度に関する掛金"
                                    kngk4 = kngk4 + CDec(_t203sytkj1.Kysi_shri1_kngk)
                                    flg3 = True
                            End Select
                        End If
                    ' The same rules as for the first slot apply, using the second slot's amount
                    ' field.
                    Case "1"
                        If _t203sytkj1.Kysi_shri2_kngk IsNot Nothing Then
                            Select Case CStr(oDic(oKey))
                                Case "中小企業基盤整備機構の共済契約の掛金"
                                    kngk2 = kngk2 + CDec(_t203sytkj1.Kysi_shri2_kngk)
                                    flg1 = True
                                Case "個人型年金加入者掛金"
                                    kngk3 = kngk3 + CDec(_t203sytkj1.Kysi_shri2_kngk)
                                    flg2 = True
                                Case "心身障害者扶養共済制度に関する掛金"
                                    kngk4 = kngk4 + CDec(_t203sytkj1.Kysi_shri2_kngk)
                                    flg3 = True
                            End Select
                        End If

                    ' The same rules apply to the third slot and its amount field.
                    Case "2"
                        If _t203sytkj1.Kysi_shri3_kngk IsNot Nothing Then
                            Select Case CStr(oDic(oKey))
                                Case "中小企業基盤整備機構の共済契約の掛金"
                                    kngk2 = kngk2 + CDec(_t203sytkj1.Kysi_shri3_kngk)
                                    flg1 = True
                                Case "個人型年金加入者掛金"
                                    kngk3 = kngk3 + CDec(_t203sytkj1.Kysi_shri3_kngk)
                                    flg2 = True
                                Case "心身障害者扶養共済制度に関する掛金"
                                    kngk4 = kngk4 + CDec(_t203sytkj1.Kysi_shri3_kngk)
                                    flg3 = True
                            End Select
                        End If
                End Select
            Next

            ' The flag decides what is written, not the total. A kind that matched with amount 0
            ' writes 0, while a kind that never matched writes Nothing. Example: slot 1 is
            ' 個人型年金加入者掛金 with 1000, slot 3 is the same kind with 2000, and slot 2 has an unmatched
            ' name; then IDF00020 gets 3000, and IDF00010 and IDF00030 get Nothing.
            If flg1 = True Then
                SetSingleElementValue(xElement, "IDF00010", 0, kngk2, "MONEY")
            Else
                SetSingleElementValue(xElement, "IDF00010", 0, Nothing, "MONEY")
            End If
            If flg2 = True Then
                SetSingleElementValue(xElement, "IDF00020", 0, kngk3, "MONEY")
            Else
                SetSingleElementValue(xElement, "IDF00020", 0, Nothing, "MONEY")
            End If
            If flg3 = True Then
                SetSingleElementValue(xElement, "IDF00030", 0, kngk4, "MONEY")
            Else
                SetSingleElementValue(xElement, "IDF00030", 0, Nothing, "MONEY")
            End If


            ' =====生命保険　保険会社名なし
            If _t203sytkj1.Semei_gnsn_flg = True Then
                i_list_itm = New List(Of String)
                i_list_type = New List(Of String)
                i_list_StrLen = New List(Of Short)
                i_kmk_list = New List(Of List(Of Object))
                kmk_cell = New List(Of Object)

                i_list_itm.Add("IDG00160")
                i_list_StrLen.Add(0)
                i_list_type.Add("WORD")
                i_list_itm.Add("IDG00170")
                i_list_StrLen.Add(0)
                i_list_type.Add("MONEY")
                kmk_cell.Add(Nothing)
                kmk_cell.Add(Nothing)
                i_kmk_list.Add(kmk_cell)
                targetElement = xElement.Element("IDG00150")
                SetElementValueList(targetElement, i_list_itm, i_list_StrLen, i_list_type, i_kmk_list)

                ' i_list_StrLen is not rebuilt from here on. Later calls, including the earthquake
                ' groups, reuse the two zero lengths added for IDG00150 in either branch, so that
                ' block must run first if the lengths are ever changed.
                i_list_itm = New List(Of String)
                i_list_type = New List(Of String)
                i_kmk_list = New List(Of List(Of Object))
                kmk_cell = New List(Of Object)

                i_list_itm.Add("IDG00020")
                i_list_type.Add("WORD")
                i_list_itm.Add("IDG00030")
                i_list_type.Add("MONEY")
                kmk_cell.Add(Nothing)
                kmk_cell.Add(Nothing)
                i_kmk_list.Add(kmk_cell)
                targetElement = xElement.Element("IDG00010")
                SetElementValueList(targetElement, i_list_itm, i_list_StrLen, i_list_type, i_kmk_list)

                i_list_itm = New List(Of String)
                i_list_type = New List(Of String)
                i_kmk_list = New List(Of List(Of Object))
                kmk_cell = New List(Of Object)

                i_list_itm.Add("IDG00230")
                i_list_type.Add("WORD")
                i_list_itm.Add("IDG00240")
                i_list_type.Add("MONEY")
                kmk_cell.Add(Nothing)
                kmk_cell.Add(Nothing)
                i_kmk_list.Add(kmk_cell)
                targetElement = xElement.Element("IDG00220")
                SetElementValueList(targetElement, i_list_itm, i_list_StrLen, i_list_type, i_kmk_list)

                i_list_itm = New List(Of String)
                i_list_type = New List(Of String)
                i_kmk_list = New List(Of List(Of Object))
                kmk_cell = New List(Of Object)

                i_list_itm.Add("IDG00090")
                i_list_type.Add("WORD")
                i_list_itm.Add("IDG00100")
                ' The row is built before the MONEY type is added. Only the order within each list
                ' matters, so this still pairs IDG00100 with MONEY.
                kmk_cell.Add(Nothing)
                kmk_cell.Add(Nothing)
                i_kmk_list.Add(kmk_cell)
                i_list_type.Add("MONEY")
                targetElement = xElement.Element("IDG00080")
                SetElementValueList(targetElement, i_list_itm, i_list_StrLen, i_list_type, i_kmk_list)

                i_list_itm = New List(Of String)
                i_list_type = New List(Of String)
                i_kmk_list = New List(Of List(Of Object))
                kmk_cell = New List(Of Object)

                i_list_itm.Add("IDG00300")
                i_list_type.Add("WORD")
                i_list_itm.Add("IDG00310")
                i_list_type.Add("MONEY")
                kmk_cell.Add(Nothing)
                kmk_cell.Add(Nothing)
                i_kmk_list.Add(kmk_cell)
                targetElement = xElement.Element("IDG00290")
                SetElementValueList(targetElement, i_list_itm, i_list_StrLen, i_list_type, i_kmk_list)

            Else
                ' Otherwise each group is filled from the module-level collection
                ' _t222sytkj1seimeihokenmeisai, which this method reads but does not load, so it
                ' must be populated before the call.
                i_list_itm = New List(Of String)
                i_list_type = New List(Of String)
                i_list_StrLen = New List(Of Short)
                i_kmk_list = New List(Of List(Of Object))
                kmk_cell = New List(Of Object)

                i_list_itm.Add("IDG00160")
                i_list_StrLen.Add(0)
                i_list_type.Add("WORD")
                i_list_itm.Add("IDG00170")
                i_list_StrLen.Add(0)
                i_list_type.Add("MONEY")
                ' Every detail item adds one row, whether or not it matches the category, so each
                ' of the five groups has as many rows as the collection has items and rows line up
                ' by position across groups. Example: items with categories 0, 1, 0 give IDG00150
                ' rows (A, a), ("", Nothing), (C, c) and IDG00010 rows ("", Nothing), (B, b), ("",
                ' Nothing). An empty collection gives groups with no rows.
                For Each meisai As T222_sytkj1seimeihokenmeisai In _t222sytkj1seimeihokenmeisai
                    hknrshi_kbn_sy = Nothing
                    kngk = Nothing

                    ' The IsNot Nothing test comes first, so a null category goes to the Else
                    ' branch and produces an empty name with a Nothing amount.
                    If meisai.Hoken_kubun IsNot Nothing AndAlso meisai.Hoken_kubun = 0 Then
                        hknrshi_kbn_sy = meisai.Seimei_hoken_kaishamei
                        kngk = meisai.Seimei_hoken_kingaku
                    Else
                        hknrshi_kbn_sy = ""
                    End If

                    kmk_cell.Add(hknrshi_kbn_sy)
                    kmk_cell.Add(kngk)
                    i_kmk_list.Add(kmk_cell)
                    kmk_cell = New List(Of Object)
                Next
                targetElement = xElement.Element("IDG00150")
                SetElementValueList(targetElement, i_list_itm, i_list_StrLen, i_list_type, i_kmk_list)

                i_list_itm = New List(Of String)
                i_list_type = New List(Of String)
                i_kmk_list = New List(Of List(Of Object))
                kmk_cell = New List(Of Object)

                i_list_itm.Add("IDG00020")
                i_list_type.Add("WORD")
                i_list_itm.Add("IDG00030")
                i_list_type.Add("MONEY")

                ' Category 1 items fill IDG00010, using the same one-row-per-item layout.
                For Each meisai As T222_sytkj1seimeihokenmeisai In _t222sytkj1seimeihokenmeisai
                    hknrshi_kbn_sy = Nothing
                    kngk = Nothing

                    If meisai.Hoken_kubun IsNot Nothing AndAlso meisai.Hoken_kubun = 1 Then
                        hknrshi_kbn_sy = meisai.Seimei_hoken_kaishamei
                        kngk = meisai.Seimei_hoken_kingaku
                    Else
                        hknrshi_kbn_sy = ""
                        kngk = Nothing
                    End If

                    kmk_cell.Add(hknrshi_kbn_sy)
                    kmk_cell.Add(kngk)
                    i_kmk_list.Add(kmk_cell)
                    kmk_cell = New List(Of Object)
                Next
                targetElement = xElement.Element("IDG00010")
                SetElementValueList(targetElement, i_list_itm, i_list_StrLen, i_list_type, i_kmk_list)

                i_list_itm = New List(Of String)
                i_list_type = New List(Of String)
                i_kmk_list = New List(Of List(Of Object))
                kmk_cell = New List(Of Object)

                i_list_itm.Add("IDG00230")
                i_list_type.Add("WORD")
                i_list_itm.Add("IDG00240")
                i_list_type.Add("MONEY")

                ' Category 2 items fill IDG00220.
                For Each meisai As T222_sytkj1seimeihokenmeisai In _t222sytkj1seimeihokenmeisai
                    hknrshi_kbn_sy = Nothing
                    kngk = Nothing

                    If meisai.Hoken_kubun IsNot Nothing AndAlso meisai.Hoken_kubun = 2 Then
                        hknrshi_kbn_sy = meisai.Seimei_hoken_kaishamei
                        kngk = meisai.Seimei_hoken_kingaku
                    Else
                        hknrshi_kbn_sy = ""
                    End If

                    kmk_cell.Add(hknrshi_kbn_sy)
                    kmk_cell.Add(kngk)
                    i_kmk_list.Add(kmk_cell)
                    kmk_cell = New List(Of Object)
                Next
                targetElement = xElement.Element("IDG00220")
                SetElementValueList(targetElement, i_list_itm, i_list_StrLen, i_list_type, i_kmk_list)

                i_list_itm = New List(Of String)
                i_list_type = New List(Of String)
                i_kmk_list = New List(Of List(Of Object))
                kmk_cell = New List(Of Object)

                i_list_itm.Add("IDG00090")
                i_list_type.Add("WORD")
                i_list_itm.Add("IDG00100")
                i_list_type.Add("MONEY")

                ' Category 3 items fill IDG00080.
                For Each meisai As T222_sytkj1seimeihokenmeisai In _t222sytkj1seimeihokenmeisai
                    hknrshi_kbn_sy = Nothing
                    kngk = Nothing

                    If meisai.Hoken_kubun IsNot Nothing AndAlso meisai.Hoken_kubun = 3 Then
                        hknrshi_kbn_sy = meisai.Seimei_hoken_kaishamei
                        kngk = meisai.Seimei_hoken_kingaku
                    Else
                        hknrshi_kbn_sy = ""
                    End If

                    kmk_cell.Add(hknrshi_kbn_sy)
                    kmk_cell.Add(kngk)
                    i_kmk_list.Add(kmk_cell)
                    kmk_cell = New List(Of Object)
                Next
                targetElement = xElement.Element("IDG00080")
                SetElementValueList(targetElement, i_list_itm, i_list_StrLen, i_list_type, i_kmk_list)

                i_list_itm = New List(Of String)
                i_list_type = New List(Of String)
                i_kmk_list = New List(Of List(Of Object))
                kmk_cell = New List(Of Object)

                i_list_itm.Add("IDG00300")
                i_list_type.Add("WORD")
                i_list_itm.Add("IDG00310")
                i_list_type.Add("MONEY")

                ' Category 4 items fill IDG00290. An item with any other category, or none,
                ' appears as a blank row in all five groups.
                For Each meisai As T222_sytkj1seimeihokenmeisai In _t222sytkj1seimeihokenmeisai
                    hknrshi_kbn_sy = Nothing
                    kngk = Nothing

                    If meisai.Hoken_kubun IsNot Nothing AndAlso meisai.Hoken_kubun = 4 Then
                        hknrshi_kbn_sy = meisai.Seimei_hoken_kaishamei
                        kngk = meisai.Seimei_hoken_kingaku
                    Else
                        hknrshi_kbn_sy = ""
                    End If

                    kmk_cell.Add(hknrshi_kbn_sy)
                    kmk_cell.Add(kngk)
                    i_kmk_list.Add(kmk_cell)
                    kmk_cell = New List(Of Object)
                Next
                targetElement = xElement.Element("IDG00290")
                SetElementValueList(targetElement, i_list_itm, i_list_StrLen, i_list_type, i_kmk_list)

            End If

            ' ============地震保険　保険会社名なし
            If _t203sytkj1.Jisn_gnsn_flg = True Then

                i_list_itm = New List(Of String)
                i_list_type = New List(Of String)
                i_kmk_list = New List(Of List(Of Object))
                kmk_cell = New List(Of Object)
                i_list_itm.Add("IDH00020")
                i_list_type.Add("WORD")
                i_list_itm.Add("IDH00030")
                i_list_type.Add("MONEY")
                kmk_cell.Add(Nothing)
                kmk_cell.Add(Nothing)
                i_kmk_list.Add(kmk_cell)
                targetElement = xElement.Element("IDH00010")
                SetElementValueList(targetElement, i_list_itm, i_list_StrLen, i_list_type, i_kmk_list)

                i_list_itm = New List(Of String)
                i_list_type = New List(Of String)
                i_kmk_list = New List(Of List(Of Object))
                kmk_cell = New List(Of Object)
                i_list_itm.Add("IDH00090")
                i_list_type.Add("WORD")
                i_list_itm.Add("IDH00100")
                i_list_type.Add("MONEY")
                kmk_cell.Add(Nothing)
                kmk_cell.Add(Nothing)
                i_kmk_list.Add(kmk_cell)
                targetElement = xElement.Element("IDH00080")
                SetElementValueList(targetElement, i_list_itm, i_list_StrLen, i_list_type, i_kmk_list)
            Else

                i_list_itm = New List(Of String)
                i_list_type = New List(Of String)
                i_kmk_list = New List(Of List(Of Object))
                kmk_cell = New List(Of Object)

                i_list_itm.Add("IDH00020")
                i_list_type.Add("WORD")
                i_list_itm.Add("IDH00030")
                i_list_type.Add("MONEY")

                ' Rows come from the module-level collection _t216sytkj1jsnhknms, one row per item
                ' for each group, so both groups have equal row counts.
                For Each jsnhknms As T216_sytkj1jsnhknms In _t216sytkj1jsnhknms
                    hknrshi_kbn_sy = Nothing
                    kngk = Nothing

                    ' Category 0 or 2 selects an item for IDH00010. With a null category the
                    ' comparison with 2 yields Nothing, which If treats as False, so the row is
                    ' blank. A matching item whose Jshn_hkn_kngk is Nothing keeps its company name
                    ' but has a Nothing amount.
                    If (jsnhknms.Hkn_kbn IsNot Nothing AndAlso jsnhknms.Hkn_kbn = 0) OrElse jsnhknms.Hkn_kbn = 2 Then
                        hknrshi_kbn_sy = jsnhknms.Jishin_hoken_kaishamei
                        If jsnhknms.Jshn_hkn_kngk IsNot Nothing Then
                            kngk = jsnhknms.Jshn_hkn_kngk
                        End If
                    Else
                        hknrshi_kbn_sy = ""
                    End If

                    kmk_cell.Add(hknrshi_kbn_sy)
                    kmk_cell.Add(kngk)
                    i_kmk_list.Add(kmk_cell)
                    kmk_cell = New List(Of Object)
                Next
                targetElement = xElement.Element("IDH00010")
                SetElementValueList(targetElement, i_list_itm, i_list_StrLen, i_list_type, i_kmk_list)

                i_list_itm = New List(Of String)
                i_list_type = New List(Of String)
                i_kmk_list = New List(Of List(Of Object))
                kmk_cell = New List(Of Object)

                i_list_itm.Add("IDH00090")
                i_list_type.Add("WORD")
                i_list_itm.Add("IDH00100")
                i_list_type.Add("MONEY")

                For Each jsnhknms As T216_sytkj1jsnhknms In _t216sytkj1jsnhknms
                    hknrshi_kbn_sy = Nothing
                    kngk = Nothing

                    ' Category 1 or 2 selects an item for IDH00080 with the Kyu_chk_sonpo_kngk
                    ' amount, so a category 2 item appears with its name in both groups, with a
                    ' different amount field in each. Example: categories 0, 1, 2 give IDH00010
                    ' names (A, "", C) and IDH00080 names ("", B, C).
                    If (jsnhknms.Hkn_kbn IsNot Nothing AndAlso jsnhknms.Hkn_kbn = 1) OrElse jsnhknms.Hkn_kbn = 2 Then
                        hknrshi_kbn_sy = jsnhknms.Jishin_hoken_kaishamei
                        If jsnhknms.Kyu_chk_sonpo_kngk IsNot Nothing Then
                            kngk = jsnhknms.Kyu_chk_sonpo_kngk
                        End If
                    Else
                        hknrshi_kbn_sy = ""
                    End If

                    kmk_cell.Add(hknrshi_kbn_sy)
                    kmk_cell.Add(kngk)
                    i_kmk_list.Add(kmk_cell)
                    kmk_cell = New List(Of Object)
                Next
                targetElement = xElement.Element("IDH00080")
                SetElementValueList(targetElement, i_list_itm, i_list_StrLen, i_list_type, i_kmk_list)

            End If

        Catch
            ' Throw with no argument rethrows the same exception with its stack trace intact, and
            ' the Finally block still writes the METHOD_END log entry.
            Throw
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Returns Nothing for a missing element or for text that is empty or only whitespace.
    ''' Otherwise it calls Long.Parse on the untrimmed text, which accepts surrounding whitespace
    ''' and a leading sign by default, so " 42 " gives 42. Text such as "1,000" or "abc" throws
    ''' FormatException, and a number outside the Int64 range throws OverflowException.
    ''' </summary>
    Private Function convertInt64(ByRef xElement As XElement) As Long?
        If xElement Is Nothing OrElse xElement.Value Is Nothing OrElse "".Equals(xElement.Value.Trim) = True Then
            Return Nothing
        Else
            Return Long.Parse(xElement.Value)
        End If
    End Function
    ''' <summary>
    ''' Uses the same blank test as convertInt64, but non-blank text is returned untrimmed, so " abc
    ''' " stays " abc ". Blank text becomes Nothing rather than an empty string.
    ''' </summary>
    Private Function convertString(ByRef xElement As XElement) As String
        If xElement Is Nothing OrElse xElement.Value Is Nothing OrElse "".Equals(xElement.Value.Trim) = True Then
            Return Nothing
        Else
            Return xElement.Value
        End If
    End Function

End Module
End Namespace
