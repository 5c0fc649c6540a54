' Fills four list-style child elements of the given XML element with rows taken from loaded record
' data. Under ANF00890 there is one row for each _t114gnkssn record whose Gysh_bnr_cd is 2. Under
' ANF01160, ANF01260 and ANF01330 there are two, three and two fixed rows taken from numbered
' fields of _t111ksn3fdsn. Every section follows the same pattern: parallel lists of item names,
' lengths and type tags describe the columns, each row is a list of values in that column order,
' and SetElementValueList receives the four lists with the child element. Only the first section
' derives values itself, using KS02CommonPLayer for an era date, a text label, two gated counts
' and a remark. Method start and end are logged, and any exception is rethrown after the end log
' is written.
Imports Cylelix.BRA.BRACommon.Configration
Imports Cylelix.BRA.Common
Imports Cylelix.BRA.Common.Common
Imports System.Text
Imports System.Reflection
Imports System.Net.Configuration

Namespace Player
    Partial Public Module KS02TjRkModule

        ''' <summary>
        ''' Reads _t114gnkssn, _t111ksn3fdsn, _t006cd and _t000khnjh, so they must be loaded before
        ''' the call; a Nothing _t114gnkssn makes the For Each throw, and that exception is
        ''' rethrown. Each child of xElement is looked up by name and passed on without a check.
        ''' </summary>
        Private Sub SetEleKOA220_3(ByRef xElement As XElement)
            ' The same name tags both the start and the end log entries.
            Dim methodName As String = MethodBase.GetCurrentMethod.Name

            Try

                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' The three column lists stay index-aligned: position n in each describes the same
                ' column, and each row list must hold its values in that order. For example, the
                ' third column is ANF00920 of type DATE, and the third value of every row is
                ' wkDate2. Every length added in this method is 0.
                Dim aryXMLItem As List(Of String) = New List(Of String)
                Dim aryXMLType As List(Of String) = New List(Of String)
                Dim aryXMLLength As List(Of Short) = New List(Of Short)
                Dim aryXMLValue As List(Of List(Of Object)) = New List(Of List(Of Object))
                Dim aryXMLSingleValue As List(Of Object) = New List(Of Object)

                aryXMLItem.Add("ANF00900")
                aryXMLLength.Add(0)
                aryXMLType.Add("WORD")

                aryXMLItem.Add("ANF00910")
                aryXMLLength.Add(0)
                aryXMLType.Add("WORD")

                aryXMLItem.Add("ANF00920")
                aryXMLLength.Add(0)
                aryXMLType.Add("DATE")

                aryXMLItem.Add("ANF00930")
                aryXMLLength.Add(0)
                aryXMLType.Add("MONEY")

                aryXMLItem.Add("ANF00935")
                aryXMLLength.Add(0)
                aryXMLType.Add("MONEY")

                aryXMLItem.Add("ANF00940")
                aryXMLLength.Add(0)
                aryXMLType.Add("MONEY")

                aryXMLItem.Add("ANF00950")
                aryXMLLength.Add(0)
                aryXMLType.Add("WORD")

                aryXMLItem.Add("ANF00960")
                aryXMLLength.Add(0)
                aryXMLType.Add("NUMBER")

                aryXMLItem.Add("ANF00980")
                aryXMLLength.Add(0)
                aryXMLType.Add("NUMBER")

                aryXMLItem.Add("ANF01010")
                aryXMLLength.Add(0)
                aryXMLType.Add("NUMBER")

                aryXMLItem.Add("ANF01020")
                aryXMLLength.Add(0)
                aryXMLType.Add("MONEY")

                aryXMLItem.Add("ANF01030")
                aryXMLLength.Add(0)
                aryXMLType.Add("MONEY")

                aryXMLItem.Add("ANF01040")
                aryXMLLength.Add(0)
                aryXMLType.Add("MONEY")

                aryXMLItem.Add("ANF01050")
                aryXMLLength.Add(0)
                aryXMLType.Add("NUMBER")

                aryXMLItem.Add("ANF01060")
                aryXMLLength.Add(0)
                aryXMLType.Add("MONEY")

                aryXMLItem.Add("ANF01070")
                aryXMLLength.Add(0)
                aryXMLType.Add("MONEY")

                aryXMLItem.Add("ANF01080")
                aryXMLLength.Add(0)
                aryXMLType.Add("WORD")

                ' This is declared outside the loop but assigned on every branch of each pass, so
                ' no era letter carries over from an earlier record; it is used again for the
                ' remark text near the end of the row.
                Dim wkKoujinKbn As String
                For Each ksk As T114_gnkssn In _t114gnkssn
                    ' Only records with Gysh_bnr_cd 2 become rows. If none match, ANF00890 still
                    ' gets its 17 columns with an empty row list.
                    If ksk.Gysh_bnr_cd = 2 Then

                        aryXMLSingleValue.Add(ksk.Gnkshkyk_ssn_mei)
                        aryXMLSingleValue.Add(ksk.Mnsk_su)

                        ' These literals are compared with the exact text built below, so they
                        ' match only when the year and month render with the same digits, leading
                        ' zeros included.
                        Dim gaigai6 As String = "M01/09"
                        Dim gaigai7 As String = "T01/07"
                        Dim gaigai8 As String = "S01/12"
                        Dim gaigai9 As String = "H01/01"
                        Dim commonPLayer As New KS02CommonPLayer()

                        ' A new builder for each record keeps text from the previous record out of
                        ' the date.
                        Dim wkDate As New System.Text.StringBuilder()
                        ' Era codes 1 to 5 map to a letter. Any other code leaves an empty letter,
                        ' which later makes wkDate2 Nothing.
                        If ksk.Gngo_cd = 1 Then
                            wkKoujinKbn = "M"
                        ElseIf ksk.Gngo_cd = 2 Then
                            wkKoujinKbn = "T"
                        ElseIf ksk.Gngo_cd = 3 Then
                            wkKoujinKbn = "S"
                        ElseIf ksk.Gngo_cd = 4 Then
                            wkKoujinKbn = "H"
                        ElseIf ksk.Gngo_cd = 5 Then
                            wkKoujinKbn = "R"
                        Else
                            wkKoujinKbn = ""
                        End If

                        Dim wkDate2 As String
                        ' Flag 3 yields no date at all, even when the year and month are filled.
                        If ksk.Shkyk_hoh_flg = 3 Then
                            wkDate2 = Nothing
                        Else
                            If wkKoujinKbn <> "" Then
                                If ksk.Ssn_shtk_yy Is Nothing Then
                                    wkDate2 = Nothing
                                ElseIf ksk.Ssn_shtk_mm Is Nothing Then
                                    wkDate2 = Nothing
                                Else
                                    wkDate.Append(wkKoujinKbn)
                                    wkDate.Append(ksk.Ssn_shtk_yy.ToString())
                                    wkDate.Append("/")
                                    wkDate.Append(ksk.Ssn_shtk_mm.ToString())
                                    ' For the four listed patterns, Remove(3, 1) drops the slash
                                    ' that sits after the letter and the two-digit year, and a
                                    ' two-digit day is appended. For example, M01/09 becomes M0109
                                    ' and then M010908, which is handed over with the pattern
                                    ' gjjMMdd.
                                    If wkDate.ToString() = gaigai6 Then
                                        wkDate.Remove(3, 1)
                                        wkDate.Append("08")
                                        wkDate2 = commonPLayer.EditYMD("gjjMMdd", wkDate.ToString(), "gjjMM")
                                    ElseIf wkDate.ToString() = gaigai7 Then
                                        wkDate.Remove(3, 1)
                                        wkDate.Append("30")
                                        wkDate2 = commonPLayer.EditYMD("gjjMMdd", wkDate.ToString(), "gjjMM")
                                    ElseIf wkDate.ToString() = gaigai8 Then
                                        wkDate.Remove(3, 1)
                                        wkDate.Append("25")
                                        wkDate2 = commonPLayer.EditYMD("gjjMMdd", wkDate.ToString(), "gjjMM")
                                    ElseIf wkDate.ToString() = gaigai9 Then
                                        wkDate.Remove(3, 1)
                                        wkDate.Append("08")
                                        wkDate2 = commonPLayer.EditYMD("gjjMMdd", wkDate.ToString(), "gjjMM")
                                    Else
                                        ' Any other value keeps its slash and is handed over with
                                        ' the pattern gj/M. For example, era code 4, year 20 and
                                        ' month 4 give H20/4.
                                        wkDate2 = commonPLayer.EditYMD("gj/M", wkDate.ToString(), "gjjMM")
                                    End If
                                End If
                            Else
                                wkDate2 = Nothing
                            End If
                        End If

                        ' wkDate2 is Nothing for flag 3, for an unmapped era code, or when the
                        ' year or month is Nothing.
                        aryXMLSingleValue.Add(wkDate2)
                        aryXMLSingleValue.Add(ksk.Shtk_kngk)
                        aryXMLSingleValue.Add(ksk.Shkyk_hsho_kngk)
                        aryXMLSingleValue.Add(ksk.Shkyk_kis_kngk)

                        Dim wkKvariable As String, wkBvariable As String
                        Dim wkTekiyou As String

                        ' Both dates are converted to the same yyyy/MM/dd pattern, so that
                        ' String.Compare, which compares text, can order them below. If
                        ' wkKvariable comes back Nothing, String.Compare ranks it below any
                        ' non-Nothing string, so the earlier-date branch runs.
                        wkKvariable = commonPLayer.EditYMD("gjjMM", wkDate2, "yyyy/MM/dd")
                        wkBvariable = commonPLayer.EditYMD("gjjMM", "H1904", "yyyy/MM/dd")

                        ' Flags 3, 4 and 5 are tested first, so those records get their label
                        ' without any date comparison or SetLocalvariable call.
                        If ksk.Shkyk_hoh_flg = 3 OrElse ksk.Shkyk_hoh_flg = 4 Then
                            wkTekiyou = ""
                        ElseIf ksk.Shkyk_hoh_flg = 5 Then
                            wkTekiyou = "その他"
                        ElseIf String.Compare(wkKvariable, wkBvariable) >= 0 Then
                            If ksk.Shhnkn_sists_sntk_flg = False Then

                                If ksk.Shkyk_hoh_flg = 2 Then

                                    wkTekiyou = "定率"

                                Else
                                    wkTekiyou = "定額"
                                End If
                            Else
                                ' A True result blanks the label. Otherwise the "旧" labels are
                                ' chosen by flag 2 versus any other flag.
                                If commonPLayer.SetLocalvariable(ksk, _t006cd, _t000khnjh) = True Then
                                    wkTekiyou = ""
                                Else
                                    If ksk.Shkyk_hoh_flg = 2 Then
                                        wkTekiyou = "旧定率"
                                    Else
                                        wkTekiyou = "旧定額"
                                    End If
                                End If
                            End If
                        Else
                            ' Before the reference date, Shhnkn_sists_sntk_flg is not consulted;
                            ' only SetLocalvariable and the method flag decide.
                            If commonPLayer.SetLocalvariable(ksk, _t006cd, _t000khnjh) = True Then
                                wkTekiyou = ""
                            Else
                                If ksk.Shkyk_hoh_flg = 2 Then
                                    wkTekiyou = "旧定率"
                                Else
                                    wkTekiyou = "旧定額"
                                End If
                            End If
                        End If

                        aryXMLSingleValue.Add(wkTekiyou)

                        Dim wk_gnks_nensu As String
                        ' The True argument gates the years column: a False result or a Nothing
                        ' Tiy_nen_su both give an empty string.
                        If commonPLayer.EditGnKssnMeisai(ksk, _t006cd, _t000khnjh, True) = True Then
                            If ksk.Tiy_nen_su Is Nothing = False Then
                                wk_gnks_nensu = ksk.Tiy_nen_su
                            Else
                                wk_gnks_nensu = ""
                            End If
                        Else
                            wk_gnks_nensu = ""
                        End If
                        aryXMLSingleValue.Add(wk_gnks_nensu)

                        Dim wk_shkyk_rts_su As String
                        ' The same check with False gates the rate column. Kit_shkyak_rts_su is
                        ' preferred, Shkyak_rts_su is the fallback, and an empty string is used
                        ' when both are Nothing.
                        If commonPLayer.EditGnKssnMeisai(ksk, _t006cd, _t000khnjh, False) = True Then
                            If ksk.Kit_shkyak_rts_su Is Nothing = False Then
                                wk_shkyk_rts_su = ksk.Kit_shkyak_rts_su
                            Else
                                If ksk.Shkyak_rts_su Is Nothing = False Then
                                    wk_shkyk_rts_su = ksk.Shkyak_rts_su
                                Else
                                    wk_shkyk_rts_su = ""
                                End If
                            End If
                        Else
                            wk_shkyk_rts_su = ""
                        End If
                        aryXMLSingleValue.Add(wk_shkyk_rts_su)

                        Dim wk_hnnch_shkyk_kkn_mm As String
                        ' Flag 3 also blanks the months column, matching the missing date for that
                        ' flag.
                        If ksk.Shkyk_hoh_flg = 3 Then
                            wk_hnnch_shkyk_kkn_mm = ""
                        Else
                            If ksk.Hnnch_shkyk_kkn_mm Is Nothing = False Then
                                wk_hnnch_shkyk_kkn_mm = ksk.Hnnch_shkyk_kkn_mm
                            Else
                                wk_hnnch_shkyk_kkn_mm = ""
                            End If
                        End If
                        aryXMLSingleValue.Add(wk_hnnch_shkyk_kkn_mm)

                        ' These six values go into columns 11 to 16 unchanged, in the order
                        ' ANF01030 to ANF01070 expects.
                        aryXMLSingleValue.Add(ksk.Hnnbn_fts_shkyk_kngk)
                        aryXMLSingleValue.Add(ksk.Wrmsh_tkbt_shkyk_kngk)
                        aryXMLSingleValue.Add(ksk.Hnnbn_shkyk_gk_kngk)
                        aryXMLSingleValue.Add(ksk.Seny_wr_su)
                        aryXMLSingleValue.Add(ksk.Hnnn_htsykh_snny_kngk)
                        aryXMLSingleValue.Add(ksk.Kmt_mshkyk_zndk_kngk)

                        Dim wkTs As New StringBuilder()
                        ' For flag 3 the remark gets a prefix built from the era letter and the
                        ' raw year. For example, era code 4, year 20 and Tky_hyz "abc" give
                        ' "1/3(取得年H20)abc".
                        If ksk.Shkyk_hoh_flg = 3 Then

                            wkTs.Append("1/3")
                            wkTs.Append("(")
                            wkTs.Append("取得年")
                            wkTs.Append(wkKoujinKbn)
                            wkTs.Append(ksk.Ssn_shtk_yy)
                            wkTs.Append(")")
                            wkTs.Append(ksk.Tky_hyz)
                        Else
                            ' Otherwise the remark is Tky_hyz alone, or empty when it is Nothing,
                            ' so this column always receives a String from ToString.
                            If ksk.Tky_hyz Is Nothing Then
                                wkTs.Append("")
                            Else
                                wkTs.Append(ksk.Tky_hyz)
                            End If
                        End If
                        aryXMLSingleValue.Add(wkTs.ToString())

                        ' The row list is added by reference, so a new list is required before the
                        ' next record. Reusing the same list would make every row share, and keep
                        ' growing, one list.
                        aryXMLValue.Add(aryXMLSingleValue)
                        aryXMLSingleValue = New List(Of Object)
                    End If
                Next

                Dim efname As XElement
                ' Element returns Nothing when no child has that name, and that Nothing is passed
                ' on as is.
                efname = xElement.Element("ANF00890")
                SetElementValueList(efname, aryXMLItem, aryXMLLength, aryXMLType, aryXMLValue)

                ' Fresh lists, rather than clearing the old ones, leave the lists already handed
                ' over for ANF00890 untouched while the next section is built.
                aryXMLItem = New List(Of String)
                aryXMLType = New List(Of String)
                aryXMLLength = New List(Of Short)
                aryXMLValue = New List(Of List(Of Object))
                aryXMLSingleValue = New List(Of Object)

                ' The ANF01160 section has six columns. Row 1 is filled as the columns are
                ' declared, and row 2 must repeat the same order with the fields numbered 2.
                aryXMLItem.Add("ANF01180")
                aryXMLLength.Add(0)
                aryXMLType.Add("WORD")
                aryXMLSingleValue.Add(_t111ksn3fdsn.Jdych_shrsak_jshme1_mei)

                aryXMLItem.Add("ANF01200")
                aryXMLLength.Add(0)
                aryXMLType.Add("WORD")
                aryXMLSingleValue.Add(_t111ksn3fdsn.Jdych_chnshk_bkkn1_mei)

                ' The division code decides which of two columns gets the amount. Codes 0 and 1
                ' put it in ANF01220, code 2 puts it in ANF01230, and any other code leaves both
                ' Nothing. For example, code 2 with amount 5000 gives Nothing and 5000. The amount
                ' is only unwrapped with Value after the IsNot Nothing check.
                Dim wkKnrksnKngk As Object
                If _t111ksn3fdsn.Jdych_knrksn1_kbn = 1 OrElse _t111ksn3fdsn.Jdych_knrksn1_kbn = 0 Then
                    If _t111ksn3fdsn.Jdych_knrksn1_kngk IsNot Nothing Then
                        wkKnrksnKngk = _t111ksn3fdsn.Jdych_knrksn1_kngk.Value
                    Else
                        wkKnrksnKngk = Nothing
                    End If
                Else
                    wkKnrksnKngk = Nothing
                End If

                aryXMLItem.Add("ANF01220")
                aryXMLLength.Add(0)
                aryXMLType.Add("MONEY")
                aryXMLSingleValue.Add(wkKnrksnKngk)

                Dim wkKnrksnSntKngk As Object
                If _t111ksn3fdsn.Jdych_knrksn1_kbn = 2 Then
                    If _t111ksn3fdsn.Jdych_knrksn1_kngk IsNot Nothing Then
                        wkKnrksnSntKngk = _t111ksn3fdsn.Jdych_knrksn1_kngk.Value
                    Else
                        wkKnrksnSntKngk = Nothing
                    End If
                Else
                    wkKnrksnSntKngk = Nothing
                End If

                aryXMLItem.Add("ANF01230")
                aryXMLLength.Add(0)
                aryXMLType.Add("MONEY")
                aryXMLSingleValue.Add(wkKnrksnSntKngk)

                aryXMLItem.Add("ANF01240")
                aryXMLLength.Add(0)
                aryXMLType.Add("MONEY")
                aryXMLSingleValue.Add(_t111ksn3fdsn.Jdych_chnshak1_kngk)

                aryXMLItem.Add("ANF01250")
                aryXMLLength.Add(0)
                aryXMLType.Add("MONEY")
                aryXMLSingleValue.Add(_t111ksn3fdsn.Jdych_htyokh_snny1_kngk)

                ' Row 1 is complete, and a new list is started so row 2 does not alter it.
                aryXMLValue.Add(aryXMLSingleValue)
                aryXMLSingleValue = New List(Of Object)

                aryXMLSingleValue.Add(_t111ksn3fdsn.Jdych_shrsak_jshme2_mei)
                aryXMLSingleValue.Add(_t111ksn3fdsn.Jdych_chnshk_bkkn2_mei)

                ' Row 2 applies the same code-based split to the second amount, with the Nothing
                ' branches assigning the reused variables again so that row 1 values cannot leak
                ' through.
                If _t111ksn3fdsn.Jdych_knrksn2_kbn = 1 OrElse _t111ksn3fdsn.Jdych_knrksn2_kbn = 0 Then
                    If _t111ksn3fdsn.Jdych_knrksn2_kngk IsNot Nothing Then
                        wkKnrksnKngk = _t111ksn3fdsn.Jdych_knrksn2_kngk.Value
                    Else
                        wkKnrksnKngk = Nothing
                    End If
                Else
                    wkKnrksnKngk = Nothing
                End If
                aryXMLSingleValue.Add(wkKnrksnKngk)

                If _t111ksn3fdsn.Jdych_knrksn2_kbn = 2 Then
                    If _t111ksn3fdsn.Jdych_knrksn2_kngk IsNot Nothing Then
                        wkKnrksnSntKngk = _t111ksn3fdsn.Jdych_knrksn2_kngk.Value
                    Else
                        wkKnrksnSntKngk = Nothing
                    End If
                Else
                    wkKnrksnSntKngk = Nothing
                End If
                aryXMLSingleValue.Add(wkKnrksnSntKngk)

                aryXMLSingleValue.Add(_t111ksn3fdsn.Jdych_chnshak2_kngk)
                aryXMLSingleValue.Add(_t111ksn3fdsn.Jdych_htyokh_snny2_kngk)

                ' No new list follows, because this row list is not reused after being added.
                aryXMLValue.Add(aryXMLSingleValue)

                Dim efnen As XElement
                efnen = xElement.Element("ANF01160")
                SetElementValueList(efnen, aryXMLItem, aryXMLLength, aryXMLType, aryXMLValue)

                aryXMLItem = New List(Of String)
                aryXMLType = New List(Of String)
                aryXMLLength = New List(Of Short)
                aryXMLValue = New List(Of List(Of Object))
                aryXMLSingleValue = New List(Of Object)

                ' The ANF01260 section has four columns, and its three rows come from the fields
                ' numbered 1 to 3, in the same column order.
                aryXMLItem.Add("ANF01280")
                aryXMLLength.Add(0)
                aryXMLType.Add("WORD")
                aryXMLSingleValue.Add(_t111ksn3fdsn.Krirsh_shrsak_jshme1_mei)

                aryXMLItem.Add("ANF01300")
                aryXMLLength.Add(0)
                aryXMLType.Add("MONEY")
                aryXMLSingleValue.Add(_t111ksn3fdsn.Krirsh_kmtgnzi_krir1_kngk)

                aryXMLItem.Add("ANF01310")
                aryXMLLength.Add(0)
                aryXMLType.Add("MONEY")
                aryXMLSingleValue.Add(_t111ksn3fdsn.Krirsh_hnn_krirsh1_kngk)

                aryXMLItem.Add("ANF01320")
                aryXMLLength.Add(0)
                aryXMLType.Add("MONEY")
                aryXMLSingleValue.Add(_t111ksn3fdsn.Krirsh_htyokh_snny1_kngk)

                ' Each row is added and then replaced with a new list before the next row is
                ' filled, for the same sharing reason as above.
                aryXMLValue.Add(aryXMLSingleValue)
                aryXMLSingleValue = New List(Of Object)

                aryXMLSingleValue.Add(_t111ksn3fdsn.Krirsh_shrsak_jshme2_mei)
                aryXMLSingleValue.Add(_t111ksn3fdsn.Krirsh_kmtgnzi_krir2_kngk)
                aryXMLSingleValue.Add(_t111ksn3fdsn.Krirsh_hnn_krirsh2_kngk)
                aryXMLSingleValue.Add(_t111ksn3fdsn.Krirsh_htyokh_snny2_kngk)
                aryXMLValue.Add(aryXMLSingleValue)
                aryXMLSingleValue = New List(Of Object)

                aryXMLSingleValue.Add(_t111ksn3fdsn.Krirsh_shrsak_jshme3_mei)
                aryXMLSingleValue.Add(_t111ksn3fdsn.Krirsh_kmtgnzi_krir3_kngk)
                aryXMLSingleValue.Add(_t111ksn3fdsn.Krirsh_hnn_krirsh3_kngk)
                aryXMLSingleValue.Add(_t111ksn3fdsn.Krirsh_htyokh_snn3_kngk)
                aryXMLValue.Add(aryXMLSingleValue)

                Dim efchu As XElement

                efchu = xElement.Element("ANF01260")

                SetElementValueList(efchu, aryXMLItem, aryXMLLength, aryXMLType, aryXMLValue)

                aryXMLItem = New List(Of String)
                aryXMLType = New List(Of String)
                aryXMLLength = New List(Of Short)
                aryXMLValue = New List(Of List(Of Object))
                aryXMLSingleValue = New List(Of Object)

                ' The ANF01330 section has four columns and two rows, built the same way from the
                ' fields numbered 1 and 2.
                aryXMLItem.Add("ANF01350")
                aryXMLLength.Add(0)
                aryXMLType.Add("WORD")
                aryXMLSingleValue.Add(_t111ksn3fdsn.Hsrk_shrsak_jshme1_mei)


                aryXMLItem.Add("ANF01370")
                aryXMLLength.Add(0)
                aryXMLType.Add("MONEY")
                aryXMLSingleValue.Add(_t111ksn3fdsn.Hsrk_hnn_hs1_kngk)

                aryXMLItem.Add("ANF01380")
                aryXMLLength.Add(0)
                aryXMLType.Add("MONEY")
                aryXMLSingleValue.Add(_t111ksn3fdsn.Hsrk_htyokh_snny1_kngk)

                aryXMLItem.Add("ANF01390")
                aryXMLLength.Add(0)
                aryXMLType.Add("MONEY")
                aryXMLSingleValue.Add(_t111ksn3fdsn.Hsrk_gnsnchsh1_kngk)

                aryXMLValue.Add(aryXMLSingleValue)
                aryXMLSingleValue = New List(Of Object)

                aryXMLSingleValue.Add(_t111ksn3fdsn.Hsrk_shrsak_jshme2_mei)
                aryXMLSingleValue.Add(_t111ksn3fdsn.Hsrk_hnn_hs2_kngk)
                aryXMLSingleValue.Add(_t111ksn3fdsn.Hsrk_htyokh_snny2_kngk)
                aryXMLSingleValue.Add(_t111ksn3fdsn.Hsrk_gnsnchsh2_kngk)
                aryXMLValue.Add(aryXMLSingleValue)

                Dim efge As XElement
                efge = xElement.Element("ANF01330")
                SetElementValueList(efge, aryXMLItem, aryXMLLength, aryXMLType, aryXMLValue)

            Catch ex As Exception
                ' Throw without an argument rethrows the same exception with its stack trace, and
                ' Finally writes the end log whether or not an exception occurred.
                Throw
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Sub

    End Module

End Namespace
