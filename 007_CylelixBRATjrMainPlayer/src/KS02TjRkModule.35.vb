' Fills a passed-in XML element with premium and contribution data. It loads one summary record
' through KS02FLayer into the module field _t203sytkj1, then writes national-pension rows, three
' contribution totals, five life-insurance row groups and two earthquake-insurance row groups.
' Each row group is described by parallel name, kind and type lists plus a list of two-value rows,
' and is handed to SetElementValueList; the single totals go through SetSingleElementValue. The
' life and earthquake groups read the module collections _t222sytkj1seimeihokenmeisai and
' _t216sytkj1jsnhknms, which this method does not load, so they must be filled before it runs.
' When Semei_gnsn_flg or Jisn_gnsn_flg is True, the matching groups get one blank row each instead
' of detail rows.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.BRAString.BRAString
Imports Cylelix.BRA.BRADateFormat.CustomDateFormat
Imports Cylelix.BRA.BRANumberFormat.NumberFormat
Imports System.Text
Imports System.Reflection
Imports Cylelix.BRA.TjrMain.Flayer

Partial Public Module KS02TjRkModule
    ''' <summary>
    ''' 受験者情報エレメント設定
    ''' </summary>
    ''' <param name="xElement">XMLエレメント</param>
    Private Sub SetEleKOE040(ByRef xElement As XElement)

        ' The method name is captured once so that the start and end log entries carry the same
        ' label.
        Dim methodName = MethodBase.GetCurrentMethod.Name

        ' The Catch rethrows unchanged and the Finally still logs the end, so every start entry
        ' gets a matching end entry whether or not the method fails.
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
            Dim F As New KS02FLayer
            _t203sytkj1 = New T203_sytkj1
            ' The module-level record is replaced by the search result, so other members of the
            ' module that read it afterwards see this record; every later read here dereferences
            ' it without a null check.
            _t203sytkj1 = F.SearchT203sytkj1()
            Dim commonPLayer As New KS02CommonPLayer
            Dim sb As New StringBuilder
            ' Each group below is described by four collections: column names, kinds and types
            ' indexed alike, plus one inner list per output row holding one value per column, in
            ' the same column order.
            Dim nameList As List(Of String)
            Dim typeList As List(Of String)
            Dim kindList As List(Of Short)
            Dim valueList As List(Of List(Of Object))
            Dim valueListTemp As List(Of Object)
            ' These two hold the text and amount of the row being built; they are reset before
            ' each row so that a value from an earlier row never carries into the next.
            Dim hknmongb As String = Nothing
            Dim hknkngk As Nullable(Of Decimal) = Nothing
            ' Zero alone cannot tell "no matching contribution" from "contributions that sum to
            ' zero", so the Boolean flags declared further down record whether anything matched.
            Dim shihonKokuIsoKngk = 0D
            Dim kojinKokangkKnikKngk = 0D
            Dim singaiShogaiSyaFuyoumKngk = 0D

            'アイテムで設定すると長ったらしくなるので別に設定
            nameList = New List(Of String)
            typeList = New List(Of String)
            kindList = New List(Of Short)
            valueList = New List(Of List(Of Object))
            valueListTemp = New List(Of Object)

            ' First group: IDC00010 takes the category text as WORD and IDC00020 the amount as
            ' MONEY, both with kind 0.
            nameList.Add("IDC00010")
            kindList.Add(0)
            typeList.Add("WORD")
            nameList.Add("IDC00020")
            kindList.Add(0)
            typeList.Add("MONEY")

            hknmongb = Nothing
            hknkngk = Nothing
            ' Each of the three slots is tested with IndexOf, so any category text that contains
            ' 国民年金 matches, not just an exact value. The slot's own category text becomes the WORD
            ' value and its amount the MONEY value.
            If Not _t203sytkj1.Shkihkn_shuri1_kbn Is Nothing AndAlso _t203sytkj1.Shkihkn_shuri1_kbn.IndexOf("国民年金") <> -1 Then
                valueListTemp.Add(_t203sytkj1.Shkihkn_shuri1_kbn)
                valueListTemp.Add(_t203sytkj1.Shkihkn_shri1_kngk)
                valueList.Add(valueListTemp)
                ' A fresh inner list is needed because valueList keeps a reference to the one just
                ' added; reusing it would merge two rows into one.
                valueListTemp = New List(Of Object)
            End If
            If Not _t203sytkj1.Shkihkn_shuri2_kbn Is Nothing AndAlso _t203sytkj1.Shkihkn_shuri2_kbn.IndexOf("国民年金") <> -1 Then
                valueListTemp.Add(_t203sytkj1.Shkihkn_shuri2_kbn)
                valueListTemp.Add(_t203sytkj1.Shkihkn_shri2_kngk)
                valueList.Add(valueListTemp)
                valueListTemp = New List(Of Object)
            End If
            If Not _t203sytkj1.Shkihkn_shuri3_kbn Is Nothing AndAlso _t203sytkj1.Shkihkn_shuri3_kbn.IndexOf("国民年金") <> -1 Then
                valueListTemp.Add(_t203sytkj1.Shkihkn_shuri3_kbn)
                valueListTemp.Add(_t203sytkj1.Shkihkn_shri3_kngk)
                valueList.Add(valueListTemp)
                valueListTemp = New List(Of Object)
            End If
            ' When no slot matches, the group still gets one row of "" and Nothing, so
            ' SetElementValueList always receives at least one row here. Example: slots 1 and 3
            ' match and slot 2 does not, giving two rows, slot 1 first, then slot 3.
            If valueList.Count = 0 Then
                valueListTemp.Add("")
                valueListTemp.Add(Nothing)
                valueList.Add(valueListTemp)
                valueListTemp = New List(Of Object)
            End If


            'アイテム設定
            SetElementValueList(xElement.Element("IDC00000"), nameList, kindList, typeList, valueList)

            ' Keys "0" to "2" map to the three slots' contribution names. In the loop below, the
            ' name is looked up by key, while the amount is chosen by the Case branch for that
            ' same key.
            Dim KyusyokuShuri As New Hashtable
            KyusyokuShuri.Add("0", _t203sytkj1.Kysi_shuri1_mei)
            KyusyokuShuri.Add("1", _t203sytkj1.Kysi_shuri2_mei)
            KyusyokuShuri.Add("2", _t203sytkj1.Kysi_shuri3_mei)

            '④合計金額
            hknkngk = Nothing
            shihonKokuIsoKngk = 0
            kojinKokangkKnikKngk = 0
            singaiShogaiSyaFuyoumKngk = 0
            Dim BOL1 As Boolean = False
            Dim BOL2 As Boolean = False
            Dim BOL3 As Boolean = False
            ' Hashtable enumeration order is not fixed, but each key only adds into a running
            ' total, so the totals do not depend on that order.
            For Each K As String In KyusyokuShuri.Keys
                Select Case K
                    Case "0"
                        ' A slot whose amount is Nothing is skipped entirely, so its name sets no
                        ' flag even if it matches. Names are compared exactly; a Nothing name or
                        ' any other text matches none of the three labels and is ignored.
                        If _t203sytkj1.Kysi_shri1_kngk Is Nothing = False Then
                            '中小企業基盤整備機構の共済契約の掛金
                            If CStr(KyusyokuShuri(K)) = "中小企業基盤整備機構の共済契約の掛金" Then
                                shihonKokuIsoKngk += _t203sytkj1.Kysi_shri1_kngk.Value
                                BOL1 = True
                                '個人型年金加入者掛金
                            ElseIf CStr(KyusyokuShuri(K)) = "個人型年金加入者掛金" Then
                                kojinKokangkKnikKngk += _t203sytkj1.Kysi_shri1_kngk.Value
                                BOL2 = True
                                '心身障害者扶養共済制度に関する掛金
                            ElseIf CStr(KyusyokuShuri(K)) = "心身障害者扶養共済制度に関する掛金" Then
                                singaiShogaiSyaFuyoumKngk += _t203sytkj1.Kysi_shri1_kngk.Value
                                BOL3 = True
                            End If
                        End If
                    ' Same rule as slot "0", applied to the second slot's name and amount.
                    Case "1"
                        If _t203sytkj1.Kysi_shri2_kngk Is Nothing = False Then
                            '中小企業基盤整備機構の共済契約の掛金
                            If CStr(KyusyokuShuri(K)) = "中小企業基盤整備機構の共済契約の掛金" Then
                                shihonKokuIsoKngk += _t203sytkj1.Kysi_shri2_kngk.Value
                                BOL1 = True
                                '個人型年金加入者掛金
                            ElseIf CStr(KyusyokuShuri(K)) = "個人型年金加入者掛金" Then
                                kojinKokangkKnikKngk += _t203sytkj1.Kysi_shri2_kngk.Value
                                BOL2 = True
                                '心身障害者扶養共済制度に関する掛金
                            ElseIf CStr(KyusyokuShuri(K)) = "心身障害者扶養共済制度に関する掛金" Then
                                singaiShogaiSyaFuyoumKngk += _t203sytkj1.Kysi_shri2_kngk.Value
                                BOL3 = True
                            End If
                        End If
                    ' Same rule again, for the third slot.
                    Case "2"
                        If _t203sytkj1.Kysi_shri3_kngk Is Nothing = False Then
                            '中小企業基盤整備機構の共済契約の掛金
                            If CStr(KyusyokuShuri(K)) = "中小企業基盤整備機構の共済契約の掛金" Then
                                shihonKokuIsoKngk += _t203sytkj1.Kysi_shri3_kngk.Value
                                BOL1 = True
                                '個人型年金加入者掛金
                            ElseIf CStr(KyusyokuShuri(K)) = "個人型年金加入者掛金" Then
                                kojinKokangkKnikKngk += _t203sytkj1.Kysi_shri3_kngk.Value
                                BOL2 = True
                                '心身障害者扶養共済制度に関する掛金
                            ElseIf CStr(KyusyokuShuri(K)) = "心身障害者扶養共済制度に関する掛金" Then
                                singaiShogaiSyaFuyoumKngk += _t203sytkj1.Kysi_shri3_kngk.Value
                                BOL3 = True
                            End If
                        End If
                End Select
            Next

            ' A flagged total is written even when it is 0; an unflagged one is written as
            ' Nothing. Example: slot 0 and slot 2 are both 個人型年金加入者掛金 with 12000 and 6000, and
            ' slot 1 is unmatched. IDF00020 gets 18000, while IDF00010 and IDF00030 get Nothing.
            If BOL1 Then
                SetSingleElementValue(xElement, "IDF00010", 0, shihonKokuIsoKngk, "MONEY")
            Else
                SetSingleElementValue(xElement, "IDF00010", 0, Nothing, "MONEY")
            End If
            If BOL2 Then
                SetSingleElementValue(xElement, "IDF00020", 0, kojinKokangkKnikKngk, "MONEY")
            Else
                SetSingleElementValue(xElement, "IDF00020", 0, Nothing, "MONEY")
            End If
            If BOL3 Then
                SetSingleElementValue(xElement, "IDF00030", 0, singaiShogaiSyaFuyoumKngk, "MONEY")
            Else
                SetSingleElementValue(xElement, "IDF00030", 0, Nothing, "MONEY")
            End If
            '⑤生命保険
            If _t203sytkj1.Semei_gnsn_flg = True Then
                ' With the flag set, each of the five life-insurance groups is written with
                ' exactly one row of two Nothing values, and the detail collection is not read.
                nameList = New List(Of String)
                typeList = New List(Of String)
                kindList = New List(Of Short)
                valueList = New List(Of List(Of Object))
                valueListTemp = New List(Of Object)

                nameList.Add("IDG00160")
                kindList.Add(0)
                typeList.Add("WORD")
                nameList.Add("IDG00170")
                kindList.Add(0)
                typeList.Add("MONEY")

                valueListTemp.Add(Nothing)
                valueListTemp.Add(Nothing)
                valueList.Add(valueListTemp)
                SetElementValueList(xElement.Element("IDG00150"), nameList, kindList, typeList, valueList)

                ' kindList is not rebuilt from here on, so the later groups reuse the two 0
                ' entries added for IDG00160 and IDG00170. Those two entries still line up with
                ' each group's two columns.
                nameList = New List(Of String)
                typeList = New List(Of String)
                valueList = New List(Of List(Of Object))
                valueListTemp = New List(Of Object)
                nameList.Add("IDG00020")
                typeList.Add("WORD")
                nameList.Add("IDG00030")
                typeList.Add("MONEY")
                valueListTemp.Add(Nothing)
                valueListTemp.Add(Nothing)
                valueList.Add(valueListTemp)
                SetElementValueList(xElement.Element("IDG00010"), nameList, kindList, typeList, valueList)

                nameList = New List(Of String)
                typeList = New List(Of String)
                valueList = New List(Of List(Of Object))
                valueListTemp = New List(Of Object)
                nameList.Add("IDG00230")
                typeList.Add("WORD")
                nameList.Add("IDG00240")
                typeList.Add("MONEY")
                valueListTemp.Add(Nothing)
                valueListTemp.Add(Nothing)
                valueList.Add(valueListTemp)
                SetElementValueList(xElement.Element("IDG00220"), nameList, kindList, typeList, valueList)

                nameList = New List(Of String)
                typeList = New List(Of String)
                valueList = New List(Of List(Of Object))
                valueListTemp = New List(Of Object)
                nameList.Add("IDG00090")
                typeList.Add("WORD")
                nameList.Add("IDG00100")
                valueListTemp.Add(Nothing)
                valueListTemp.Add(Nothing)
                valueList.Add(valueListTemp)
                ' Although this MONEY entry is added after the row, typeList still ends up as WORD
                ' then MONEY when SetElementValueList reads it.
                typeList.Add("MONEY")
                SetElementValueList(xElement.Element("IDG00080"), nameList, kindList, typeList, valueList)

                nameList = New List(Of String)
                typeList = New List(Of String)
                valueList = New List(Of List(Of Object))
                valueListTemp = New List(Of Object)
                nameList.Add("IDG00300")
                typeList.Add("WORD")
                nameList.Add("IDG00310")
                typeList.Add("MONEY")
                valueListTemp.Add(Nothing)
                valueListTemp.Add(Nothing)
                valueList.Add(valueListTemp)
                SetElementValueList(xElement.Element("IDG00290"), nameList, kindList, typeList, valueList)
            Else
                ' Without the flag, the detail collection is walked once per group, five times in
                ' all. The Hoken_kubun value 0 to 4 decides which group a detail fills.
                nameList = New List(Of String)
                typeList = New List(Of String)
                kindList = New List(Of Short)
                valueList = New List(Of List(Of Object))
                valueListTemp = New List(Of Object)

                nameList.Add("IDG00160")
                kindList.Add(0)
                typeList.Add("WORD")
                nameList.Add("IDG00170")
                kindList.Add(0)
                typeList.Add("MONEY")
                ' Every detail yields one row in every group. Details of the selected kubun carry
                ' the company name and amount; all others carry "" and Nothing. Example: details
                ' with kubun 0, 1, 1 give IDG00150 one filled row and two blank rows, and IDG00010
                ' one blank row followed by two filled rows. An empty collection yields no rows at
                ' all, unlike the national-pension group.
                For Each seimeiMeisai As T222_sytkj1seimeihokenmeisai In _t222sytkj1seimeihokenmeisai
                    hknmongb = Nothing
                    hknkngk = Nothing
                    Select Case seimeiMeisai.Hoken_kubun
                        Case 0
                            hknmongb = seimeiMeisai.Seimei_hoken_kaishamei
                            hknkngk = seimeiMeisai.Seimei_hoken_kingaku
                        Case Else
                            hknmongb = ""
                    End Select
                    valueListTemp.Add(hknmongb)
                    valueListTemp.Add(hknkngk)
                    valueList.Add(valueListTemp)
                    valueListTemp = New List(Of Object)
                Next
                'アイテム設定
                SetElementValueList(xElement.Element("IDG00150"), nameList, kindList, typeList, valueList)

                ' Group for Hoken_kubun 1, using the same one-row-per-detail layout.
                nameList = New List(Of String)
                typeList = New List(Of String)
                valueList = New List(Of List(Of Object))
                valueListTemp = New List(Of Object)
                nameList.Add("IDG00020")
                typeList.Add("WORD")
                nameList.Add("IDG00030")
                typeList.Add("MONEY")
                For Each seimeiMeisai As T222_sytkj1seimeihokenmeisai In _t222sytkj1seimeihokenmeisai
                    hknmongb = Nothing
                    hknkngk = Nothing
                    Select Case seimeiMeisai.Hoken_kubun
                        Case 1
                            hknmongb = seimeiMeisai.Seimei_hoken_kaishamei
                            hknkngk = seimeiMeisai.Seimei_hoken_kingaku
                        Case Else
                            hknmongb = ""
                            hknkngk = Nothing
                    End Select
                    valueListTemp.Add(hknmongb)
                    valueListTemp.Add(hknkngk)
                    valueList.Add(valueListTemp)
                    valueListTemp = New List(Of Object)
                Next
                'アイテム設定
                SetElementValueList(xElement.Element("IDG00010"), nameList, kindList, typeList, valueList)

                ' Group for Hoken_kubun 2.
                nameList = New List(Of String)
                typeList = New List(Of String)
                valueList = New List(Of List(Of Object))
                valueListTemp = New List(Of Object)
                nameList.Add("IDG00230")
                typeList.Add("WORD")
                nameList.Add("IDG00240")
                typeList.Add("MONEY")
                For Each seimeiMeisai As T222_sytkj1seimeihokenmeisai In _t222sytkj1seimeihokenmeisai
                    hknmongb = Nothing
                    hknkngk = Nothing
                    Select Case seimeiMeisai.Hoken_kubun
                        Case 2
                            hknmongb = seimeiMeisai.Seimei_hoken_kaishamei
                            hknkngk = seimeiMeisai.Seimei_hoken_kingaku
                        Case Else
                            hknmongb = ""
                    End Select
                    valueListTemp.Add(hknmongb)
                    valueListTemp.Add(hknkngk)
                    valueList.Add(valueListTemp)
                    valueListTemp = New List(Of Object)
                Next
                'アイテム設定
                SetElementValueList(xElement.Element("IDG00220"), nameList, kindList, typeList, valueList)

                ' Group for Hoken_kubun 3.
                nameList = New List(Of String)
                typeList = New List(Of String)
                valueList = New List(Of List(Of Object))
                valueListTemp = New List(Of Object)
                nameList.Add("IDG00090")
                typeList.Add("WORD")
                nameList.Add("IDG00100")
                typeList.Add("MONEY")
                For Each seimeiMeisai As T222_sytkj1seimeihokenmeisai In _t222sytkj1seimeihokenmeisai
                    hknmongb = Nothing
                    hknkngk = Nothing
                    Select Case seimeiMeisai.Hoken_kubun
                        Case 3
                            hknmongb = seimeiMeisai.Seimei_hoken_kaishamei
                            hknkngk = seimeiMeisai.Seimei_hoken_kingaku
                        Case Else
                            hknmongb = ""
                    End Select
                    valueListTemp.Add(hknmongb)
                    valueListTemp.Add(hknkngk)
                    valueList.Add(valueListTemp)
                    valueListTemp = New List(Of Object)
                Next
                'アイテム設定
                SetElementValueList(xElement.Element("IDG00080"), nameList, kindList, typeList, valueList)

                ' Group for Hoken_kubun 4; any kubun outside 0 to 4 fills no group and appears
                ' only as blank rows.
                nameList = New List(Of String)
                typeList = New List(Of String)
                valueList = New List(Of List(Of Object))
                valueListTemp = New List(Of Object)
                nameList.Add("IDG00300")
                typeList.Add("WORD")
                nameList.Add("IDG00310")
                typeList.Add("MONEY")
                For Each seimeiMeisai As T222_sytkj1seimeihokenmeisai In _t222sytkj1seimeihokenmeisai
                    hknmongb = Nothing
                    hknkngk = Nothing
                    Select Case seimeiMeisai.Hoken_kubun
                        Case 4
                            hknmongb = seimeiMeisai.Seimei_hoken_kaishamei
                            hknkngk = seimeiMeisai.Seimei_hoken_kingaku
                        Case Else
                            hknmongb = ""
                    End Select
                    valueListTemp.Add(hknmongb)
                    valueListTemp.Add(hknkngk)
                    valueList.Add(valueListTemp)
                    valueListTemp = New List(Of Object)
                Next
                'アイテム設定
                SetElementValueList(xElement.Element("IDG00290"), nameList, kindList, typeList, valueList)
            End If
            '⑥地震保険料控除の対象となる損害保険料
            If _t203sytkj1.Jisn_gnsn_flg = True Then
                ' With the earthquake flag set, both groups get a single row of Nothing values
                ' instead of detail rows.
                nameList = New List(Of String)
                typeList = New List(Of String)
                valueList = New List(Of List(Of Object))
                valueListTemp = New List(Of Object)
                nameList.Add("IDH00020")
                typeList.Add("WORD")
                nameList.Add("IDH00030")
                typeList.Add("MONEY")
                valueListTemp.Add(Nothing)
                valueListTemp.Add(Nothing)
                valueList.Add(valueListTemp)
                SetElementValueList(xElement.Element("IDH00010"), nameList, kindList, typeList, valueList)

                nameList = New List(Of String)
                typeList = New List(Of String)
                valueList = New List(Of List(Of Object))
                valueListTemp = New List(Of Object)
                nameList.Add("IDH00090")
                typeList.Add("WORD")
                nameList.Add("IDH00100")
                typeList.Add("MONEY")
                valueListTemp.Add(Nothing)
                valueListTemp.Add(Nothing)
                valueList.Add(valueListTemp)
                SetElementValueList(xElement.Element("IDH00080"), nameList, kindList, typeList, valueList)
            Else
                ' Without the flag, the earthquake detail collection is walked twice, once per
                ' group, again giving one row per detail in each group.
                nameList = New List(Of String)
                typeList = New List(Of String)
                valueList = New List(Of List(Of Object))
                valueListTemp = New List(Of Object)
                nameList.Add("IDH00020")
                typeList.Add("WORD")
                nameList.Add("IDH00030")
                typeList.Add("MONEY")
                For Each jsnhknms As T216_sytkj1jsnhknms In _t216sytkj1jsnhknms
                    hknmongb = Nothing
                    hknkngk = Nothing
                    ' Hkn_kbn 0 or 2 fills this group. If Hkn_kbn is Nothing, the comparison with
                    ' 2 yields Nothing, which the If treats as False, so such a detail becomes a
                    ' row of "" and Nothing.
                    If (Not jsnhknms.Hkn_kbn Is Nothing AndAlso jsnhknms.Hkn_kbn = 0) OrElse (jsnhknms.Hkn_kbn = 2) Then
                        hknmongb = jsnhknms.Jishin_hoken_kaishamei
                        ' The amount is copied only when present, so a matching detail with no
                        ' amount still shows its company name, with a Nothing amount.
                        If jsnhknms.Jshn_hkn_kngk Is Nothing = False Then
                            hknkngk = jsnhknms.Jshn_hkn_kngk
                        End If
                    Else
                        hknmongb = ""
                    End If
                    valueListTemp.Add(hknmongb)
                    valueListTemp.Add(hknkngk)
                    valueList.Add(valueListTemp)
                    valueListTemp = New List(Of Object)
                Next
                'アイテム設定
                SetElementValueList(xElement.Element("IDH00010"), nameList, kindList, typeList, valueList)

                nameList = New List(Of String)
                typeList = New List(Of String)
                valueList = New List(Of List(Of Object))
                valueListTemp = New List(Of Object)
                nameList.Add("IDH00090")
                typeList.Add("WORD")
                nameList.Add("IDH00100")
                typeList.Add("MONEY")
                For Each jsnhknms As T216_sytkj1jsnhknms In _t216sytkj1jsnhknms
                    hknmongb = Nothing
                    hknkngk = Nothing
                    ' Hkn_kbn 1 or 2 fills this group from Kyu_chk_sonpo_kngk. A detail with kbn 2
                    ' therefore appears filled in both groups, with Jshn_hkn_kngk in IDH00010 and
                    ' Kyu_chk_sonpo_kngk in IDH00080.
                    If (Not jsnhknms.Hkn_kbn Is Nothing AndAlso jsnhknms.Hkn_kbn = 1) OrElse (jsnhknms.Hkn_kbn = 2) Then
                        hknmongb = jsnhknms.Jishin_hoken_kaishamei
                        If jsnhknms.Kyu_chk_sonpo_kngk Is Nothing = False Then
                            hknkngk = jsnhknms.Kyu_chk_sonpo_kngk
                        End If
                    Else
                        hknmongb = ""
                    End If
                    valueListTemp.Add(hknmongb)
                    valueListTemp.Add(hknkngk)
                    valueList.Add(valueListTemp)
                    valueListTemp = New List(Of Object)
                Next
                'アイテム設定
                SetElementValueList(xElement.Element("IDH00080"), nameList, kindList, typeList, valueList)
            End If
        Catch
            ' A bare Throw rethrows the original exception with its stack trace intact.
            Throw
        Finally
            ' Runs on both success and failure, closing the start entry written on entry.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

End Module
