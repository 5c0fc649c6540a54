' Fills four repeating-row blocks of an XML form element from module-level data. The first block
' has one row per record of _t114gnkssn whose Gysh_bnr_cd is 2. The other three blocks have fixed
' two- or three-row layouts read from _t111ksn3fdsn. In each block the tag, attribute and type
' lists declare the columns once, and each row is a list of values whose order must match those
' columns; SetElementValueList then writes the rows under the named parent element. For the first
' block, per-record values such as an era-based acquisition month, a method label, life, rate,
' remaining period and a remark are derived with KS02CommonPLayer helpers. Entry and exit are
' logged, and the exit entry is written even when an exception is rethrown.
Imports System.Text
Imports Cylelix.BRA.Common.Common

Partial Public Module KS02TjRkModule

    ''' <summary>
    ''' SetEleKOA220_3
    ''' </summary>
    Private Sub SetEleKOA220_3(ByRef xElement As XElement)
        ' The method name is read by reflection so that the start and end log entries carry it
        ' without a hard-coded string.
        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            '区分付記2：売却情報
            Dim tagList1 As New List(Of String)
            ' The tag, type and attribute lists grow in step, one entry per column, 17 columns in
            ' all. Every row added later must supply 17 values in this same order.
            Dim typelist1 As New List(Of String)
            Dim attributesList1 As New List(Of Short)
            Dim dataList1 As New List(Of List(Of Object))
            Dim valueList1 As New List(Of Object)
            tagList1.Add("ANF00900")
            attributesList1.Add(0)
            typelist1.Add("WORD")
            tagList1.Add("ANF00910")
            attributesList1.Add(0)
            typelist1.Add("WORD")
            tagList1.Add("ANF00920")
            attributesList1.Add(0)
            typelist1.Add("DATE")
            tagList1.Add("ANF00930")
            attributesList1.Add(0)
            typelist1.Add("MONEY")
            tagList1.Add("ANF00935")
            attributesList1.Add(0)
            typelist1.Add("MONEY")
            tagList1.Add("ANF00940")
            attributesList1.Add(0)
            typelist1.Add("MONEY")
            tagList1.Add("ANF00950")
            attributesList1.Add(0)
            typelist1.Add("WORD")
            tagList1.Add("ANF00960")
            attributesList1.Add(0)
            typelist1.Add("NUMBER")
            tagList1.Add("ANF00980")
            attributesList1.Add(0)
            typelist1.Add("NUMBER")
            tagList1.Add("ANF01010")
            attributesList1.Add(0)
            typelist1.Add("NUMBER")
            tagList1.Add("ANF01020")
            attributesList1.Add(0)
            typelist1.Add("MONEY")
            tagList1.Add("ANF01030")
            attributesList1.Add(0)
            typelist1.Add("MONEY")
            tagList1.Add("ANF01040")
            attributesList1.Add(0)
            typelist1.Add("MONEY")
            tagList1.Add("ANF01050")
            attributesList1.Add(0)
            typelist1.Add("NUMBER")
            tagList1.Add("ANF01060")
            attributesList1.Add(0)
            typelist1.Add("MONEY")
            tagList1.Add("ANF01070")
            attributesList1.Add(0)
            typelist1.Add("MONEY")
            tagList1.Add("ANF01080")
            attributesList1.Add(0)
            typelist1.Add("WORD")

            ' These are declared outside the loop, but every branch reassigns them for each
            ' matching record before use, so no value carries from one record to the next.
            Dim jskyk_sntk As String
            Dim sntk_yj As String
            Dim tiy_nen As String
            Dim shkyk_rts As String
            Dim nzn_kkn As String

            ' Only records with Gysh_bnr_cd = 2 produce a row. If none match, dataList1 stays
            ' empty and SetElementValueList receives the columns with no rows.
            For Each t114 As T114_gnkssn In _t114gnkssn

                If t114.Gysh_bnr_cd = 2 Then

                    '2：売却情報
                    valueList1.Add(t114.Gnkshkyk_ssn_mei)
                    valueList1.Add(t114.Mnsk_su)
                    ' These are the keys that get special handling. When the built key equals one
                    ' of them, a fixed day is appended and the value is parsed with a day-aware
                    ' pattern instead of the plain year/month pattern.
                    Dim s As String = "M01/09"
                    Dim t As String = "T01/07"
                    Dim u As String = "S01/12"
                    Dim h As String = "H01/01"
                    Dim commonPLayer As New KS02CommonPLayer
                    Dim strBuilder As New StringBuilder
                    Dim ssn_shtk_gng_yy As String

                    '元号

                    If t114.Gngo_cd = 1 Then
                        jskyk_sntk = "M"
                    Else
                        If t114.Gngo_cd = 2 Then
                            jskyk_sntk = "T"
                        Else
                            If t114.Gngo_cd = 3 Then
                                jskyk_sntk = "S"
                            Else
                                If t114.Gngo_cd = 4 Then
                                    jskyk_sntk = "H"
                                Else
                                    If t114.Gngo_cd = 5 Then
                                        jskyk_sntk = "R"
                                    Else
                                        jskyk_sntk = ""
                                    End If
                                End If
                            End If
                        End If
                    End If

                    '取得年月
                    If t114.Shkyk_hoh_flg = 3 Then
                        ssn_shtk_gng_yy = Nothing
                    ElseIf jskyk_sntk = "" OrElse
                            t114.Ssn_shtk_yy Is Nothing OrElse t114.Ssn_shtk_mm Is Nothing Then
                        ssn_shtk_gng_yy = Nothing
                    Else
                        ' The key is the era letter, the year, a slash and the month. It can match
                        ' the fixed keys only when the year and month render with two digits, as
                        ' in "H01/01".
                        strBuilder.Append(jskyk_sntk)
                        strBuilder.Append(t114.Ssn_shtk_yy.ToString())
                        strBuilder.Append("/")
                        strBuilder.Append(t114.Ssn_shtk_mm.ToString())

                        If strBuilder.ToString() = s Then
                            ' Worked example: in "M01/09" the slash sits at index 3. Remove(3, 1)
                            ' leaves "M0109", and appending "08" gives "M010908", which fits
                            ' gjjMMdd and is re-emitted as gjjMM.
                            strBuilder.Remove(3, 1)
                            strBuilder.Append("08")
                            ssn_shtk_gng_yy = commonPLayer.EditYMD("gjjMMdd", strBuilder.ToString(), "gjjMM")
                        ElseIf strBuilder.ToString() = t Then
                            strBuilder.Remove(3, 1)
                            strBuilder.Append("30")
                            ssn_shtk_gng_yy = commonPLayer.EditYMD("gjjMMdd", strBuilder.ToString(), "gjjMM")
                        ElseIf strBuilder.ToString() = u Then
                            strBuilder.Remove(3, 1)
                            strBuilder.Append("25")
                            ssn_shtk_gng_yy = commonPLayer.EditYMD("gjjMMdd", strBuilder.ToString(), "gjjMM")
                        ElseIf strBuilder.ToString() = h Then
                            strBuilder.Remove(3, 1)
                            strBuilder.Append("08")
                            ssn_shtk_gng_yy = commonPLayer.EditYMD("gjjMMdd", strBuilder.ToString(), "gjjMM")
                        Else
                            ' All other keys keep their slash and are parsed with the gj/M
                            ' pattern, then re-emitted in the same gjjMM form as the special
                            ' cases.
                            ssn_shtk_gng_yy = commonPLayer.EditYMD("gj/M", strBuilder.ToString(), "gjjMM")
                        End If

                    End If
                    valueList1.Add(ssn_shtk_gng_yy)

                    '取得価額
                    valueList1.Add(t114.Shtk_kngk)

                    valueList1.Add(t114.Shkyk_hsho_kngk)

                    valueList1.Add(t114.Shkyk_kis_kngk)

                    '償却方法
                    Dim Ssn_shutoku As String = commonPLayer.EditYMD("gjjMM", ssn_shtk_gng_yy, "yyyy/MM/dd")
                    Dim Ssn_kisei As String = commonPLayer.EditYMD("gjjMM", "H1904", "yyyy/MM/dd")


                    ' Flags 3 and 4 give an empty label and flag 5 gives その他, whatever the date.
                    ' Otherwise, a month on or after the cutoff gets 定率 for flag 2 or 定額 for any
                    ' other flag. The exception is when Shhnkn_sists_sntk_flg is set, in which
                    ' case it follows the same path as earlier months.
                    If t114.Shkyk_hoh_flg = 3 OrElse
                       t114.Shkyk_hoh_flg = 4 Then
                        sntk_yj = ""
                    ElseIf t114.Shkyk_hoh_flg = 5 Then
                        sntk_yj = "その他"
                    ElseIf String.Compare(Ssn_shutoku, Ssn_kisei) >= 0 Then

                        If t114.Shhnkn_sists_sntk_flg = False Then
                            If t114.Shkyk_hoh_flg = 2 Then
                                sntk_yj = "定率"
                            Else
                                sntk_yj = "定額"
                            End If
                        Else
                            ' If SetLocalvariable returns True the label is blank. Otherwise flag
                            ' 2 gives 旧定率 and any other flag gives 旧定額.
                            If commonPLayer.SetLocalvariable(t114, _t006cd, _t000khnjh) Then
                                sntk_yj = ""
                            Else
                                If t114.Shkyk_hoh_flg = 2 Then
                                    sntk_yj = "旧定率"
                                Else
                                    sntk_yj = "旧定額"
                                End If
                            End If
                        End If
                    Else
                        ' Months before the cutoff use the same rule: blank when SetLocalvariable
                        ' returns True, otherwise 旧定率 for flag 2 or 旧定額 for any other flag.
                        If commonPLayer.SetLocalvariable(t114, _t006cd, _t000khnjh) Then
                            sntk_yj = ""
                        Else
                            If t114.Shkyk_hoh_flg = 2 Then
                                sntk_yj = "旧定率"
                            Else
                                sntk_yj = "旧定額"
                            End If
                        End If
                    End If

                    valueList1.Add(sntk_yj)

                    '耐用年数
                    If commonPLayer.EditGnKssnMeisai(t114, _t006cd, _t000khnjh, True) AndAlso
                       t114.Tiy_nen_su IsNot Nothing Then
                        tiy_nen = CStr(t114.Tiy_nen_su)
                    Else
                        tiy_nen = ""
                    End If
                    valueList1.Add(tiy_nen)

                    '償却率
                    If commonPLayer.EditGnKssnMeisai(t114, _t006cd, _t000khnjh, False) Then
                        If t114.Kit_shkyak_rts_su IsNot Nothing Then
                            shkyk_rts = CStr(t114.Kit_shkyak_rts_su)
                        ElseIf t114.Shkyak_rts_su IsNot Nothing Then
                            shkyk_rts = CStr(t114.Shkyak_rts_su)
                        Else
                            shkyk_rts = ""
                        End If
                    Else
                        shkyk_rts = ""
                    End If
                    valueList1.Add(shkyk_rts)

                    '残存期間
                    If t114.Shkyk_hoh_flg = 3 OrElse
                       t114.Hnnch_shkyk_kkn_mm Is Nothing Then
                        nzn_kkn = ""
                    Else
                        nzn_kkn = CStr(t114.Hnnch_shkyk_kkn_mm)
                    End If

                    valueList1.Add(nzn_kkn)
                    ' These six values land in ANF01020 through ANF01070 purely by position, with
                    ' Seny_wr_su in the NUMBER column ANF01050. Inserting or reordering a value
                    ' shifts every later column.
                    valueList1.Add(t114.Hnnbn_fts_shkyk_kngk)
                    valueList1.Add(t114.Wrmsh_tkbt_shkyk_kngk)
                    valueList1.Add(t114.Hnnbn_shkyk_gk_kngk)
                    valueList1.Add(t114.Seny_wr_su)

                    valueList1.Add(t114.Hnnn_htsykh_snny_kngk)

                    valueList1.Add(t114.Kmt_mshkyk_zndk_kngk)

                    '摘要
                    Dim strBuilder2 As New StringBuilder

                    ' For flag 3 the remark is "1/3(取得年", the era letter, the year and ")",
                    ' followed by Tky_hyz. For era H, year 20 and no Tky_hyz this gives
                    ' "1/3(取得年H20)", because appending Nothing adds nothing.
                    If t114.Shkyk_hoh_flg = 3 Then
                        strBuilder2.Append("1/3")
                        strBuilder2.Append("(")
                        strBuilder2.Append("取得年")
                        strBuilder2.Append(jskyk_sntk)
                        strBuilder2.Append(t114.Ssn_shtk_yy)
                        strBuilder2.Append(")")
                        strBuilder2.Append(t114.Tky_hyz)
                    Else
                        ' For other flags the remark is Tky_hyz or an empty string, so the WORD
                        ' column ANF01080 receives a string rather than Nothing.
                        If t114.Tky_hyz Is Nothing Then
                            strBuilder2.Append("")
                        Else
                            strBuilder2.Append(t114.Tky_hyz)
                        End If
                    End If
                    valueList1.Add(strBuilder2.ToString())

                    ' The finished row is stored and valueList1 is replaced rather than cleared,
                    ' because dataList1 holds a reference to the row just added.
                    dataList1.Add(valueList1)
                    valueList1 = New List(Of Object)

                End If
            Next
            ' The rows are written under ANF00890 only after the loop, in one call, in the order
            ' the records appear in _t114gnkssn.
            SetElementValueList(xElement.Element("ANF00890"), tagList1, attributesList1, typelist1, dataList1)

            'ビジネス用資産 個人 建物
            tagList1 = New List(Of String)
            typelist1 = New List(Of String)
            attributesList1 = New List(Of Short)
            dataList1 = New List(Of List(Of Object))
            valueList1 = New List(Of Object)
            tagList1.Add("ANF01180")
            attributesList1.Add(0)
            typelist1.Add("WORD")
            valueList1.Add(_t111ksn3fdsn.Jdych_shrsak_jshme1_mei)
            tagList1.Add("ANF01200")
            attributesList1.Add(0)
            typelist1.Add("WORD")
            valueList1.Add(_t111ksn3fdsn.Jdych_chnshk_bkkn1_mei)
            Dim obj As Object
            Dim obj2 As Object
            ' The amount goes to one of two MONEY columns by its category: 0 or 1 to ANF01220, 2
            ' to ANF01230. For example, category 2 with 50000 gives Nothing, then 50000. Any other
            ' category, or a missing amount, leaves both columns Nothing.
            If (_t111ksn3fdsn.Jdych_knrksn1_kbn = 1 OrElse
                _t111ksn3fdsn.Jdych_knrksn1_kbn = 0) AndAlso
               _t111ksn3fdsn.Jdych_knrksn1_kngk IsNot Nothing Then
                obj = _t111ksn3fdsn.Jdych_knrksn1_kngk.Value
            Else
                obj = Nothing
            End If
            tagList1.Add("ANF01220")
            attributesList1.Add(0)
            typelist1.Add("MONEY")
            valueList1.Add(obj)
            If _t111ksn3fdsn.Jdych_knrksn1_kbn = 2 AndAlso
               _t111ksn3fdsn.Jdych_knrksn1_kngk IsNot Nothing Then
                obj2 = _t111ksn3fdsn.Jdych_knrksn1_kngk.Value
            Else
                obj2 = Nothing
            End If
            tagList1.Add("ANF01230")
            attributesList1.Add(0)
            typelist1.Add("MONEY")
            valueList1.Add(obj2)
            tagList1.Add("ANF01240")
            attributesList1.Add(0)
            typelist1.Add("MONEY")
            valueList1.Add(_t111ksn3fdsn.Jdych_chnshak1_kngk)
            tagList1.Add("ANF01250")
            attributesList1.Add(0)
            typelist1.Add("MONEY")
            valueList1.Add(_t111ksn3fdsn.Jdych_htyokh_snny1_kngk)
            dataList1.Add(valueList1)
            valueList1 = New List(Of Object)
            ' Row 2 repeats the same split with the fields numbered 2. Every branch reassigns obj
            ' and obj2, so row 1's amounts cannot carry over.
            valueList1.Add(_t111ksn3fdsn.Jdych_shrsak_jshme2_mei)
            valueList1.Add(_t111ksn3fdsn.Jdych_chnshk_bkkn2_mei)
            If (_t111ksn3fdsn.Jdych_knrksn2_kbn = 1 OrElse
                _t111ksn3fdsn.Jdych_knrksn2_kbn = 0) AndAlso
               _t111ksn3fdsn.Jdych_knrksn2_kngk IsNot Nothing Then
                obj = _t111ksn3fdsn.Jdych_knrksn2_kngk.Value
            Else
                obj = Nothing
            End If
            valueList1.Add(obj)
            If _t111ksn3fdsn.Jdych_knrksn2_kbn = 2 AndAlso
               _t111ksn3fdsn.Jdych_knrksn2_kngk IsNot Nothing Then
                obj2 = _t111ksn3fdsn.Jdych_knrksn2_kngk.Value
            Else
                obj2 = Nothing
            End If
            valueList1.Add(obj2)
            valueList1.Add(_t111ksn3fdsn.Jdych_chnshak2_kngk)
            valueList1.Add(_t111ksn3fdsn.Jdych_htyokh_snny2_kngk)
            dataList1.Add(valueList1)
            SetElementValueList(xElement.Element("ANF01160"), tagList1, attributesList1, typelist1, dataList1)

            '減価償却内訳書 建物
            tagList1 = New List(Of String)
            typelist1 = New List(Of String)
            attributesList1 = New List(Of Short)
            dataList1 = New List(Of List(Of Object))
            valueList1 = New List(Of Object)
            tagList1.Add("ANF01280")
            attributesList1.Add(0)
            typelist1.Add("WORD")
            valueList1.Add(_t111ksn3fdsn.Krirsh_shrsak_jshme1_mei)
            tagList1.Add("ANF01300")
            attributesList1.Add(0)
            typelist1.Add("MONEY")
            valueList1.Add(_t111ksn3fdsn.Krirsh_kmtgnzi_krir1_kngk)
            tagList1.Add("ANF01310")
            attributesList1.Add(0)
            typelist1.Add("MONEY")
            valueList1.Add(_t111ksn3fdsn.Krirsh_hnn_krirsh1_kngk)
            tagList1.Add("ANF01320")
            attributesList1.Add(0)
            typelist1.Add("MONEY")
            valueList1.Add(_t111ksn3fdsn.Krirsh_htyokh_snny1_kngk)
            dataList1.Add(valueList1)
            valueList1 = New List(Of Object)
            valueList1.Add(_t111ksn3fdsn.Krirsh_shrsak_jshme2_mei)
            valueList1.Add(_t111ksn3fdsn.Krirsh_kmtgnzi_krir2_kngk)
            valueList1.Add(_t111ksn3fdsn.Krirsh_hnn_krirsh2_kngk)
            valueList1.Add(_t111ksn3fdsn.Krirsh_htyokh_snny2_kngk)
            dataList1.Add(valueList1)
            valueList1 = New List(Of Object)
            valueList1.Add(_t111ksn3fdsn.Krirsh_shrsak_jshme3_mei)
            valueList1.Add(_t111ksn3fdsn.Krirsh_kmtgnzi_krir3_kngk)
            valueList1.Add(_t111ksn3fdsn.Krirsh_hnn_krirsh3_kngk)
            valueList1.Add(_t111ksn3fdsn.Krirsh_htyokh_snn3_kngk)
            dataList1.Add(valueList1)
            SetElementValueList(xElement.Element("ANF01260"), tagList1, attributesList1, typelist1, dataList1)

            '減価償却内訳書 構築物
            tagList1 = New List(Of String)
            typelist1 = New List(Of String)
            attributesList1 = New List(Of Short)
            dataList1 = New List(Of List(Of Object))
            valueList1 = New List(Of Object)
            tagList1.Add("ANF01350")
            attributesList1.Add(0)
            typelist1.Add("WORD")
            valueList1.Add(_t111ksn3fdsn.Hsrk_shrsak_jshme1_mei)
            tagList1.Add("ANF01370")
            attributesList1.Add(0)
            typelist1.Add("MONEY")
            valueList1.Add(_t111ksn3fdsn.Hsrk_hnn_hs1_kngk)
            tagList1.Add("ANF01380")
            attributesList1.Add(0)
            typelist1.Add("MONEY")
            valueList1.Add(_t111ksn3fdsn.Hsrk_htyokh_snny1_kngk)
            tagList1.Add("ANF01390")
            attributesList1.Add(0)
            typelist1.Add("MONEY")
            valueList1.Add(_t111ksn3fdsn.Hsrk_gnsnchsh1_kngk)
            dataList1.Add(valueList1)
            valueList1 = New List(Of Object)
            valueList1.Add(_t111ksn3fdsn.Hsrk_shrsak_jshme2_mei)
            valueList1.Add(_t111ksn3fdsn.Hsrk_hnn_hs2_kngk)
            valueList1.Add(_t111ksn3fdsn.Hsrk_htyokh_snny2_kngk)
            valueList1.Add(_t111ksn3fdsn.Hsrk_gnsnchsh2_kngk)
            dataList1.Add(valueList1)
            SetElementValueList(xElement.Element("ANF01330"), tagList1, attributesList1, typelist1, dataList1)

        Catch
            ' The bare Throw rethrows the original exception with its stack trace, and the Finally
            ' block still writes the end log entry.
            Throw
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

End Module
