' Fills several pension payment and exemption history tables inside the given XML element, one
' child element per table, plus one single text value. Each table is described by three parallel
' column lists (name, length, type) and a list of rows, and the finished set is handed to
' SetElementValueList. The first table gets one row for each entry of the module field _t114gnkssn
' whose Gysh_bnr_cd is 3, with several cells derived through KS02CommonPLayer helpers and the
' module fields _t006cd and _t000khnjh. The remaining tables each get exactly two rows from the
' numbered 1 and 2 fields of the single record _t107ksn3ngy. All column and row lists are replaced
' with new ones before each table is built, so no table sees another table's entries.
Imports System.Text
Imports System.Xml.Linq
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common
Imports System.Linq

''' <summary>
''' 共通モジュール
''' </summary>
Partial Public Module KS02TjRkModule



    ' --------------------------------------------------------------------------------
    ' 国民年金保険料納付状況（月別）T11.4
    ' --------------------------------------------------------------------------------
    Private Sub SetEleKOA240_3(ByRef xElement As XElement)

        ' The method name is read once, so the start entry written in the Try block and the end
        ' entry written in the Finally block carry the same label.
        Dim M_METHOD_NAME = System.Reflection.MethodBase.GetCurrentMethod().Name

        ' Any exception is rethrown by the bare Throw in the Catch block, which keeps the original
        ' stack trace for the caller, and the Finally block still writes the end log entry.
        Try


            _logger.WriteInfoLog(M_METHOD_NAME, "METHOD_START", Nothing, Nothing)

            ' These lists describe one output table. Index i of the name, length and type lists
            ' describes the same column, so the three must always be added together. Every row
            ' list in jobRirekin_jobTblPropValue must hold its cells in that same column order.
            Dim jobRirekin_mei As New List(Of String)
            Dim jobRirekin_type As New List(Of String)
            ' Every column in this method is declared with length 0; only the type string (WORD,
            ' DATE, MONEY or NUMBER) differs between columns.
            Dim jobRirekin_length As New List(Of Short)
            Dim jobRirekin_jobTblPropValue As New List(Of List(Of Object))

            ' Holds the cells of the row being built. It is replaced with a new list after each
            ' row is stored.
            Dim sikinhkykssnshukfu_data As New List(Of Object)

            ' APF02050
            jobRirekin_mei.Add("APF02050")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("WORD")

            ' APF02060
            jobRirekin_mei.Add("APF02060")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("WORD")

            ' APF02070
            jobRirekin_mei.Add("APF02070")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("DATE")

            ' APF02080
            jobRirekin_mei.Add("APF02080")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("MONEY")

            ' APF02085
            jobRirekin_mei.Add("APF02085")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("MONEY")

            ' APF02090
            jobRirekin_mei.Add("APF02090")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("MONEY")

            ' APF02100
            jobRirekin_mei.Add("APF02100")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("WORD")

            ' APF02110
            jobRirekin_mei.Add("APF02110")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("NUMBER")

            ' APF02130
            jobRirekin_mei.Add("APF02130")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("NUMBER")

            ' APF02160
            jobRirekin_mei.Add("APF02160")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("NUMBER")

            ' APF02170
            jobRirekin_mei.Add("APF02170")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("MONEY")

            ' APF02180
            jobRirekin_mei.Add("APF02180")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("MONEY")

            ' APF02190
            jobRirekin_mei.Add("APF02190")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("MONEY")

            ' APF02200
            jobRirekin_mei.Add("APF02200")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("NUMBER")

            ' APF02210
            jobRirekin_mei.Add("APF02210")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("MONEY")

            ' APF02220
            jobRirekin_mei.Add("APF02220")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("MONEY")

            ' APF02230
            jobRirekin_mei.Add("APF02230")
            jobRirekin_length.Add(0)
            ' This table declares 17 columns, and each selected record below adds exactly 17 cells
            ' in the same order, from APF02050 through APF02230.
            jobRirekin_type.Add("WORD")

            '国民年金保険料納付状況（月別）
            For Each t114 In _t114gnkssn

                ' Only records with Gysh_bnr_cd equal to 3 become rows. When _t114gnkssn is empty
                ' or no record matches, the row list reaches SetElementValueList empty, with the
                ' columns still declared.
                If t114.Gysh_bnr_cd = 3 Then
                    ' APF02050 種別識別コード
                    ' APF02060 被保険者整理番号
                    ' APF02070 資格取得日
                    ' APF02080 一般保険料減額対象期間_納付月数
                    ' APF02085  一般保険料全額免除対象 学生納付特例適用納付済月数
                    ' APF02090 一般保険料納付金額
                    ' APF02100 納付区分
                    ' APF02110 納付指定月（年度）
                    ' APF02130 継続後期高齢者医療対象者
                    ' APF02160 資格取得事由区分
                    ' APF02170 納付金額(本人)
                    ' APF02180 （再交付等）老齢基礎年金相当額
                    ' APF02190 （再交付等）障害基礎年金相当額
                    ' APF02200 還付金額行数割当
                    ' APF02210 還付金額
                    ' APF02220 保険料控除額
                    ' APF02230 備考

                    'APF02050 種別識別コード
                    sikinhkykssnshukfu_data.Add(t114.Gnkshkyk_ssn_mei)

                    'APF02060 被保険者整理番号
                    sikinhkykssnshukfu_data.Add(t114.Mnsk_su)

                    'APF02070 資格取得日
                    Dim gjyutokukanou_ym As String = "M01/09"
                    ' The built era, year and month string is compared with these four fixed
                    ' values. A match has its slash removed and a fixed two-digit day appended,
                    ' and is then parsed with a day-bearing pattern; any other value is parsed
                    ' without a day.
                    Dim tjyutokukanou_ym As String = "T01/07"
                    Dim sjyutokukanou_ym As String = "S01/12"
                    Dim hjyutokukanou_ym As String = "H01/01"
                    ' A new helper and a new StringBuilder are created for every record, so text
                    ' built for one row never carries over into the next.
                    Dim commonPLayer As New KS02CommonPLayer
                    Dim shtk_yy_mm As New System.Text.StringBuilder
                    Dim gngo_cd As String
                    ' Gngo_cd values 1 to 5 map to the letters M, T, S, H and R. Any other value
                    ' gives an empty letter, which blanks the acquisition date and leaves the
                    ' letter slot empty in the remark.
                    If t114.Gngo_cd = 1 Then
                        gngo_cd = "M"
                    ElseIf t114.Gngo_cd = 2 Then
                        gngo_cd = "T"
                    ElseIf t114.Gngo_cd = 3 Then
                        gngo_cd = "S"
                    ElseIf t114.Gngo_cd = 4 Then
                        gngo_cd = "H"
                    ElseIf t114.Gngo_cd = 5 Then
                        gngo_cd = "R"
                    Else
                        gngo_cd = ""
                    End If

                    Dim shtksyymm As String
                    ' A Shkyk_hoh_flg of 3 blanks the acquisition date whatever the era and year
                    ' fields hold. The same flag also blanks the payment category and APF02160,
                    ' and switches the remark to its 1/3 form.
                    If t114.Shkyk_hoh_flg = 3 Then
                        shtksyymm = Nothing
                    Else
                        '年月が空の時は纏めてブランク
                        If gngo_cd = "" OrElse
                                t114.Ssn_shtk_yy Is Nothing OrElse
                                t114.Ssn_shtk_mm Is Nothing Then
                            shtksyymm = Nothing
                        Else
                            ' Builds era letter, year, slash and month. For example, era S with
                            ' year 45 and month 4 gives S45/4, which matches none of the fixed
                            ' values and is parsed by the gj/M branch.
                            shtk_yy_mm.Append(gngo_cd)
                            shtk_yy_mm.Append(t114.Ssn_shtk_yy.ToString())
                            shtk_yy_mm.Append("/")
                            shtk_yy_mm.Append(t114.Ssn_shtk_mm.ToString())
                            If shtk_yy_mm.ToString() = gjyutokukanou_ym Then
                                ' Remove(3, 1) drops the character at index 3, which is the slash
                                ' in every matched value. For example, M01/09 becomes M0109 and
                                ' then M010908 once 08 is appended, which fits the gjjMMdd input
                                ' pattern.
                                shtk_yy_mm.Remove(3, 1)
                                shtk_yy_mm.Append("08")
                                shtksyymm = commonPLayer.EditYMD("gjjMMdd", shtk_yy_mm.ToString, "gjjMM")
                            ElseIf shtk_yy_mm.ToString() = tjyutokukanou_ym Then
                                shtk_yy_mm.Remove(3, 1)
                                shtk_yy_mm.Append("30")
                                shtksyymm = commonPLayer.EditYMD("gjjMMdd", shtk_yy_mm.ToString, "gjjMM")
                            ElseIf shtk_yy_mm.ToString() = sjyutokukanou_ym Then
                                shtk_yy_mm.Remove(3, 1)
                                shtk_yy_mm.Append("25")
                                shtksyymm = commonPLayer.EditYMD("gjjMMdd", shtk_yy_mm.ToString, "gjjMM")
                            ElseIf shtk_yy_mm.ToString() = hjyutokukanou_ym Then
                                shtk_yy_mm.Remove(3, 1)
                                shtk_yy_mm.Append("08")
                                shtksyymm = commonPLayer.EditYMD("gjjMMdd", shtk_yy_mm.ToString, "gjjMM")
                            Else
                                ' Unmatched values are parsed with the gj/M pattern. Every branch
                                ' asks EditYMD for gjjMM output, and that is the form the payment
                                ' category step converts again.
                                shtksyymm = commonPLayer.EditYMD("gj/M", shtk_yy_mm.ToString, "gjjMM")
                            End If
                        End If
                    End If
                    ' Nothing is stored for APF02070 when the flag is 3 or when the era letter,
                    ' year or month is missing.
                    sikinhkykssnshukfu_data.Add(shtksyymm)

                    'APF02080 一般保険料減額対象期間_納付月数
                    sikinhkykssnshukfu_data.Add(t114.Shtk_kngk)

                    'APF02085  一般保険料全額免除対象 学生納付特例適用納付済月数
                    sikinhkykssnshukfu_data.Add(t114.Shkyk_hsho_kngk)

                    'APF02090 一般保険料納付金額
                    sikinhkykssnshukfu_data.Add(t114.Shkyk_kis_kngk)

                    'APF02100 納付区分
                    Dim shhns_ym As String = commonPLayer.EditYMD("gjjMM", shtksyymm, "yyyy/M/d") '資格取得日の年月を西暦の日付に変換する。
                    ' The fixed reference H1904 goes through the same gjjMM to yyyy/M/d conversion
                    ' as the acquisition date, so both strings have the same shape before they are
                    ' compared.
                    Dim tanetsuke_sikishho_histy As String = commonPLayer.EditYMD("gjjMM", "H1904", "yyyy/M/d") '平成19年4月
                    Dim shhnsDate As Date
                    Dim tanetsukeDate As Date
                    ' String.Compare is only the fallback when either value fails to parse as
                    ' "yyyy/M/d". When both parse, the date comparison replaces it.
                    ' String.Compare ranks Nothing below any string, so a Nothing shhns_ym
                    ' lands in the before-平成19年4月 branch.
                    Dim compareResult As Integer = String.Compare(shhns_ym, tanetsuke_sikishho_histy)
                    ' Parsing uses the invariant culture, so the yyyy/M/d strings are read the
                    ' same way under any machine locale.
                    If Date.TryParseExact(shhns_ym, "yyyy/M/d", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, shhnsDate) AndAlso
                            Date.TryParseExact(tanetsuke_sikishho_histy, "yyyy/M/d", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, tanetsukeDate) Then
                        ' CompareTo is negative when the acquisition date is earlier than the
                        ' reference, zero when equal and positive when later. Zero counts as on or
                        ' after in the branch below.
                        compareResult = shhnsDate.CompareTo(tanetsukeDate)
                    End If
                    Dim nofukbn_nm As String
                    ' Flags 3 and 4 give an empty category and flag 5 gives その他, all without
                    ' consulting the date. Only the remaining flag values reach the date test.
                    If t114.Shkyk_hoh_flg = 3 OrElse t114.Shkyk_hoh_flg = 4 Then
                        nofukbn_nm = ""
                    ElseIf t114.Shkyk_hoh_flg = 5 Then
                        nofukbn_nm = "その他"

                    Else '区分が普通徴収・現年度以外・免除以外の場合
                        If compareResult >= 0 Then '資格取得日が平成19/4月以降の場合か調べる
                            If t114.Shhnkn_sists_sntk_flg = False Then '単一年度納付決定対象者でないか調べる

                                ' In the on-or-after branch for records that are not single-year
                                ' targets, flag 2 gives 定率 and every other remaining flag gives
                                ' 定額.
                                If t114.Shkyk_hoh_flg = 2 Then
                                    nofukbn_nm = "定率"
                                Else '定額
                                    nofukbn_nm = "定額"
                                End If
                            Else
                                ' A single-year target is decided as for dates before the
                                ' reference. A True result from SetLocalvariable blanks the
                                ' category; otherwise flag 2 gives 旧定率 and other flags give 旧定額.
                                Dim result As Boolean
                                result = commonPLayer.SetLocalvariable(t114, _t006cd, _t000khnjh)
                                '中でNothingが返ってきたら処理をとにかく飛ばすために次に進めるようにする。
                                If result Then
                                    nofukbn_nm = ""
                                Else
                                    If t114.Shkyk_hoh_flg = 2 Then
                                        nofukbn_nm = "旧定率"
                                    Else '定額
                                        nofukbn_nm = "旧定額"
                                    End If
                                End If
                            End If
                        Else '平成19年4月より前の場合
                            ' Same evaluation as the single-year branch above: the outcome depends
                            ' first on the Boolean from SetLocalvariable and then on whether the
                            ' flag is 2.
                            Dim result As Boolean
                            result = commonPLayer.SetLocalvariable(t114, _t006cd, _t000khnjh)
                            '中でNothingが返ってきたら処理をとにかく飛ばすために次に進めるようにする。
                            If result Then
                                nofukbn_nm = ""
                            Else
                                If t114.Shkyk_hoh_flg = 2 Then
                                    nofukbn_nm = "旧定率"
                                Else '定額
                                    nofukbn_nm = "旧定額"
                                End If
                            End If
                        End If
                    End If
                    ' Every path above assigns nofukbn_nm, so each row gets exactly one APF02100
                    ' cell.
                    sikinhkykssnshukfu_data.Add(nofukbn_nm)
                    'APF02110 納付指定月（年度）
                    Dim nofu_sitei_nendo As String
                    ' AndAlso calls EditGnKssnMeisai with True first and checks Tiy_nen_su only
                    ' when that call returns True. The year count is written as text, so 3 becomes
                    ' "3"; otherwise an empty string is stored.
                    If commonPLayer.EditGnKssnMeisai(t114, _t006cd, _t000khnjh, True) = True AndAlso t114.Tiy_nen_su IsNot Nothing Then '対象の年度であり、かつ年度がNULLでなければ
                        nofu_sitei_nendo = CStr(t114.Tiy_nen_su)
                    Else
                        nofu_sitei_nendo = ""
                    End If
                    sikinhkykssnshukfu_data.Add(nofu_sitei_nendo)

                    'APF02130 継続後期高齢者医療対象者
                    Dim kzk_kokireisha As String
                    ' With the False argument, a True result selects the first non-Nothing value
                    ' of Kit_shkyak_rts_su and Shkyak_rts_su, in that order. A False result, or
                    ' both values being Nothing, stores an empty string.
                    If commonPLayer.EditGnKssnMeisai(t114, _t006cd, _t000khnjh, False) = True Then '月台帳が免除以外か調べる
                        If (t114.Kit_shkyak_rts_su IsNot Nothing) Then
                            kzk_kokireisha = CStr(t114.Kit_shkyak_rts_su)
                        ElseIf (t114.Shkyak_rts_su IsNot Nothing) Then
                            kzk_kokireisha = CStr(t114.Shkyak_rts_su)
                        Else
                            kzk_kokireisha = ""
                        End If
                    Else
                        kzk_kokireisha = ""
                    End If
                    sikinhkykssnshukfu_data.Add(kzk_kokireisha)
                    'APF02160 資格取得事由区分
                    Dim shktkansyby_kkngk As String
                    ' The flag test comes first, so a flag-3 record stores an empty string even
                    ' when Hnnch_shkyk_kkn_mm has a value.
                    If t114.Shkyk_hoh_flg = 3 OrElse t114.Hnnch_shkyk_kkn_mm Is Nothing Then '一般保険料該当であれば

                        shktkansyby_kkngk = ""

                    Else '一般保険料の該当にならなければ
                        shktkansyby_kkngk = CStr(t114.Hnnch_shkyk_kkn_mm)

                    End If
                    sikinhkykssnshukfu_data.Add(shktkansyby_kkngk)

                    'APF02170 納付金額(本人)
                    sikinhkykssnshukfu_data.Add(t114.Hnnbn_fts_shkyk_kngk)

                    '（再交付等）老齢基礎年金相当額
                    sikinhkykssnshukfu_data.Add(t114.Wrmsh_tkbt_shkyk_kngk)

                    '（再交付等）障害基礎年金相当額
                    sikinhkykssnshukfu_data.Add(t114.Hnnbn_shkyk_gk_kngk)

                    '行数ヲ還付金額ニ割当
                    sikinhkykssnshukfu_data.Add(t114.Seny_wr_su)

                    '還付金額
                    sikinhkykssnshukfu_data.Add(t114.Hnnn_htsykh_snny_kngk)

                    '保険料控除額
                    sikinhkykssnshukfu_data.Add(t114.Kmt_mshkyk_zndk_kngk)

                    '備考
                    Dim biko As New System.Text.StringBuilder
                    ' For flag 3 the remark is 1/3(取得年, the era letter, the acquisition year and a
                    ' closing parenthesis, followed by Tky_hyz. For example, era S, year 45 and
                    ' Tky_hyz abc give 1/3(取得年S45)abc.
                    If t114.Shkyk_hoh_flg = 3 Then
                        biko.Append("1/3")
                        biko.Append("(")
                        biko.Append("取得年")
                        biko.Append(gngo_cd)
                        biko.Append(t114.Ssn_shtk_yy)
                        biko.Append(")")
                        biko.Append(t114.Tky_hyz)
                    ElseIf t114.Tky_hyz Is Nothing Then
                        biko.Append("")
                    Else
                        biko.Append(t114.Tky_hyz)
                    End If
                    ' StringBuilder.ToString returns a string even when nothing was appended, so
                    ' APF02230 never receives Nothing.
                    sikinhkykssnshukfu_data.Add(biko.ToString())

                    ' The row list is stored by reference. A fresh list must therefore be assigned
                    ' before the next record; reusing this one would append the next row's cells
                    ' to the row already stored.
                    jobRirekin_jobTblPropValue.Add(sikinhkykssnshukfu_data)

                    sikinhkykssnshukfu_data = New List(Of Object)

                End If

            Next

            'APF02040 国民年金保険料納付状況（月別）履歴
            SetElementValueList(xElement.Element("APF02040"), jobRirekin_mei, jobRirekin_length, jobRirekin_type, jobRirekin_jobTblPropValue)


            '国民年金学生納付特例状況（月別）履歴
            jobRirekin_mei = New List(Of String)
            ' New lists are assigned instead of clearing the old ones. Clearing would modify the
            ' same list objects that were just passed to SetElementValueList for APF02040.
            jobRirekin_type = New List(Of String)
            jobRirekin_length = New List(Of Short)
            jobRirekin_jobTblPropValue = New List(Of List(Of Object))
            sikinhkykssnshukfu_data = New List(Of Object)

            ' APF02330 学生納付特例 月台帳_交付済適用年度_学生納付最終申請行数
            jobRirekin_mei.Add("APF02330")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("WORD")
            ' This table is not driven by a loop. _t107ksn3ngy supplies exactly two rows, slot 1
            ' and then slot 2, and the six columns are declared only while the first row is
            ' filled.
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Kjgyba_mesh1_mei)

            ' APF02340 政令申請日1
            Dim hhy As String
            Dim shtk_gngg1_gncd As String
            ' Only codes 3, 4 and 5 map here, to S, H and R. Any other code, including 1 and 2
            ' that the first table accepts, gives an empty letter and a Nothing date.
            If _t107ksn3ngy.Kjgyba_shtk_gngg1_kbn = 3 Then
                shtk_gngg1_gncd = "S"
            ElseIf _t107ksn3ngy.Kjgyba_shtk_gngg1_kbn = 4 Then
                shtk_gngg1_gncd = "H"
            ElseIf _t107ksn3ngy.Kjgyba_shtk_gngg1_kbn = 5 Then
                shtk_gngg1_gncd = "R"
            Else
                shtk_gngg1_gncd = ""
            End If
            If shtk_gngg1_gncd = "" OrElse _t107ksn3ngy.Kjgyba_shtk1_date Is Nothing Then
                hhy = Nothing
            Else
                ' The letter is placed directly in front of Kjgyba_shtk1_date with no EditYMD
                ' conversion, unlike the acquisition date in the first table.
                hhy = shtk_gngg1_gncd & _t107ksn3ngy.Kjgyba_shtk1_date
            End If
            jobRirekin_mei.Add("APF02340")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("DATE")
            sikinhkykssnshukfu_data.Add(hhy)


            ' APF02350 許可額1
            jobRirekin_mei.Add("APF02350")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("MONEY")
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Kjgyba_krks1_kngk)

            ' APF02370 半年一括追納額1
            jobRirekin_mei.Add("APF02370")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("MONEY")
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Kjgyba_hnnch_tannae1_kngk)

            ' APF02380 半年一括納付額1
            jobRirekin_mei.Add("APF02380")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("MONEY")
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Kjgyba_hnnch_hiry1_kngk)

            ' APF02400 010保険料を収納月数0に設定1
            jobRirekin_mei.Add("APF02400")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("MONEY")
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Kjgyba_iksi_shny1_kngk)

            ' APF02420 政令申請取消1
            jobRirekin_mei.Add("APF02420")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("MONEY")
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Kjgyba_sejk_shtk1_kngk)

            ' Row 1 holds six cells, matching the six column entries declared above.
            jobRirekin_jobTblPropValue.Add(sikinhkykssnshukfu_data)
            sikinhkykssnshukfu_data = New List(Of Object)

            ' APF02330 学生納付特例 月台帳_交付済適用年度_学生納付最終申請行数 
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Kjgyba_mesh2_mei)


            ' APF02340 政令申請日2
            Dim shtk_gngg2_gncd As String
            ' Slot 2 repeats the slot 1 era mapping, applied to the fields numbered 2.
            If _t107ksn3ngy.Kjgyba_shtk_gngg2_kbn = 3 Then
                shtk_gngg2_gncd = "S"
            ElseIf _t107ksn3ngy.Kjgyba_shtk_gngg2_kbn = 4 Then
                shtk_gngg2_gncd = "H"
            ElseIf _t107ksn3ngy.Kjgyba_shtk_gngg2_kbn = 5 Then
                shtk_gngg2_gncd = "R"
            Else
                shtk_gngg2_gncd = ""
            End If
            ' hhy is reassigned on both branches, so no value from slot 1 carries into slot 2.
            If shtk_gngg2_gncd = "" OrElse _t107ksn3ngy.Kjgyba_shtk2_date Is Nothing Then
                hhy = Nothing
            Else
                hhy = shtk_gngg2_gncd & _t107ksn3ngy.Kjgyba_shtk2_date
            End If
            sikinhkykssnshukfu_data.Add(hhy)

            ' APF02350 許可額2
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Kjgyba_krks2_kngk)

            ' APF02370 半年一括追納額2
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Kjgyba_hnnch_tannae2_kngk)

            ' APF02380 半年一括納付額2
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Kjgyba_hnnch_hiry2_kngk)

            ' APF02400 010保険料を収納月数0に設定2
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Kjgyba_iksi_shny2_kngk)

            ' APF02420 政令申請取消2
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Kjgyba_sejk_shtk2_kngk)

            ' No new row list is assigned after this last row, because every list is replaced
            ' before the next table is built.
            jobRirekin_jobTblPropValue.Add(sikinhkykssnshukfu_data)

            'APF02320 国民年金学生納付特例状況（月別）履歴
            SetElementValueList(xElement.Element("APF02320"), jobRirekin_mei, jobRirekin_length, jobRirekin_type, jobRirekin_jobTblPropValue)

            'APF02540 国民年金保険料免除状況履歴_計算状況
            SetSingleElementValue(xElement, "APF02540", 0, _t107ksn3ngy.Kjgyba_ksnh_txt, "WORD")

            ' APF02570 申請免除 適用年度_全額免除申請理由
            jobRirekin_mei = New List(Of String)
            jobRirekin_type = New List(Of String)
            jobRirekin_length = New List(Of Short)
            jobRirekin_jobTblPropValue = New List(Of List(Of Object))
            sikinhkykssnshukfu_data = New List(Of Object)


            ' The full exemption table has four columns and again two rows, taken from the fields
            ' numbered 1 and 2.
            jobRirekin_mei.Add("APF02570")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("WORD")
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Jdych_shrsak_jshme1_mei)

            ' APF02590 本人申請免除 適用年度_申請発生区分
            jobRirekin_mei.Add("APF02590")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("WORD")
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Jdych_kosk_chnko_bets1_mei)
            ' APF02600 申請免除 適用年度_免除率
            jobRirekin_mei.Add("APF02600")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("NUMBER")
            Dim mnjrtsy As String
            If _t107ksn3ngy.Jdych_mnsk1_su IsNot Nothing Then
                ' The #0.00 pattern always shows two decimals and at least one integer digit, so
                ' 0.5 becomes 0.50 and 1 becomes 1.00. A Nothing rate stays Nothing and is not
                ' formatted.
                mnjrtsy = Format(_t107ksn3ngy.Jdych_mnsk1_su, "#0.00")

            Else
                mnjrtsy = Nothing
            End If
            sikinhkykssnshukfu_data.Add(mnjrtsy)
            ' APF02610 申請免除 適用年度_免除額
            jobRirekin_mei.Add("APF02610")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("MONEY")
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Jdych_shri1_kngk)
            jobRirekin_jobTblPropValue.Add(sikinhkykssnshukfu_data)
            sikinhkykssnshukfu_data = New List(Of Object)

            ' Row 2 adds its four cells without declaring columns again, in the same order as row
            ' 1: reason, category, formatted rate, amount.
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Jdych_shrsak_jshme2_mei)
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Jdych_kosk_chnko_bets2_mei)
            If _t107ksn3ngy.Jdych_mnsk2_su IsNot Nothing Then
                mnjrtsy = Format(_t107ksn3ngy.Jdych_mnsk2_su, "#0.00")
            Else
                mnjrtsy = Nothing
            End If
            sikinhkykssnshukfu_data.Add(mnjrtsy)
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Jdych_shri2_kngk)
            jobRirekin_jobTblPropValue.Add(sikinhkykssnshukfu_data)
            'APF02550 国民年金保険料免除状況履歴_全額免除
            SetElementValueList(xElement.Element("APF02550"), jobRirekin_mei, jobRirekin_length, jobRirekin_type, jobRirekin_jobTblPropValue)

            ' APF02640 半額申請免除 適用年度_社名
            jobRirekin_mei = New List(Of String)
            jobRirekin_type = New List(Of String)
            jobRirekin_length = New List(Of Short)
            jobRirekin_jobTblPropValue = New List(Of List(Of Object))
            sikinhkykssnshukfu_data = New List(Of Object)


            ' The half exemption table follows the same two-row pattern. Only its first column is
            ' WORD; the other three are MONEY.
            jobRirekin_mei.Add("APF02640")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("WORD")
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Rswb_shrsak_jshme1_mei)
            ' APF02660 納付猶予 適用年度_猶予免除理由
            jobRirekin_mei.Add("APF02660")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("MONEY")
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Rswb_kmtgnzi_krir1_kngk)
            ' APF02670 半額納付猶予 適用年度_半額掛金
            jobRirekin_mei.Add("APF02670")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("MONEY")
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Rswb_hnn_wrbk1_kngk)
            ' APF02680 半額納付猶予 適用年度_半額納付猶予額
            jobRirekin_mei.Add("APF02680")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("MONEY")
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Rswb_htyokh_snny1_kngk)
            jobRirekin_jobTblPropValue.Add(sikinhkykssnshukfu_data)
            sikinhkykssnshukfu_data = New List(Of Object)
            ' Row 2 uses the fields numbered 2, in the same order as the four columns declared for
            ' row 1.
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Rswb_shrsak_jshme2_mei)
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Rswb_kmtgnzi_krir2_kngk)
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Rswb_hnn_wrbk2_kngk)
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Rswb_htyokh_snny2_kngk)
            jobRirekin_jobTblPropValue.Add(sikinhkykssnshukfu_data)
            'APF02620 国民年金保険料免除状況履歴_半額免除
            SetElementValueList(xElement.Element("APF02620"), jobRirekin_mei, jobRirekin_length, jobRirekin_type, jobRirekin_jobTblPropValue)

            ' APF02710 法定免除 適用年度_社名
            jobRirekin_mei = New List(Of String)
            jobRirekin_type = New List(Of String)
            jobRirekin_length = New List(Of Short)
            jobRirekin_jobTblPropValue = New List(Of List(Of Object))
            sikinhkykssnshukfu_data = New List(Of Object)


            ' The statutory exemption table again has four columns, one WORD followed by three
            ' MONEY, and two rows.
            jobRirekin_mei.Add("APF02710")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("WORD")
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Hsrk_shrsak_jshme1_mei)
            ' APF02730 本人半額納付猶予 適用年度_半額掛金
            jobRirekin_mei.Add("APF02730")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("MONEY")
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Hsrk_hnn_hs1_kngk)
            ' APF02740 本人半額納付猶予 適用年度_納付猶予額
            jobRirekin_mei.Add("APF02740")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("MONEY")
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Hsrk_htyokh_snny1_kngk)
            ' APF02750 本人半額納付猶予 適用年度_国税徴収法滞納処分免除額
            jobRirekin_mei.Add("APF02750")
            jobRirekin_length.Add(0)
            jobRirekin_type.Add("MONEY")
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Hsrk_gnsnchsh1_kngk)

            jobRirekin_jobTblPropValue.Add(sikinhkykssnshukfu_data)
            sikinhkykssnshukfu_data = New List(Of Object)
            ' Row 2 uses the fields numbered 2, in the same column order as row 1.
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Hsrk_shrsak_jshme2_mei)
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Hsrk_hnn_hs2_kngk)
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Hsrk_htyokh_snny2_kngk)
            sikinhkykssnshukfu_data.Add(_t107ksn3ngy.Hsrk_gnsnchsh2_kngk)
            jobRirekin_jobTblPropValue.Add(sikinhkykssnshukfu_data)
            'APF02690 国民年金保険料免除状況履歴_法定免除
            SetElementValueList(xElement.Element("APF02690"), jobRirekin_mei, jobRirekin_length, jobRirekin_type, jobRirekin_jobTblPropValue)


        Catch ex As Exception

            Throw
        Finally
            ' Runs on both success and failure, so every METHOD_START entry is followed by a
            ' METHOD_END entry.
            _logger.WriteInfoLog(M_METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub


End Module
