' Fills one XML section by copying amounts, names and codes from the fields of _t208snkb3 into
' named child elements of the element passed in. Most values go in one at a time through
' SetSingleElementValue. Two repeating groups, under ABL00650 and ABL00730, are built from
' parallel column lists plus one value list per row, then handed to SetElementValueList. The
' method only reads _t208snkb3, so that object must be filled before it runs. Start and end are
' logged through _logger, and the end entry is written even when an exception is rethrown.
Imports System.Reflection
Imports Cylelix.BRA.BRABox.Util
Imports Cylelix.BRA.Common.Common

Partial Module KS02TjRkModule

    ''' <summary>
    ''' XMLF(SJ15)のKOA020-3(自己給付確定申告書 居住者用B 計算表④) のSet情報の設定<br/>
    ''' </summary>
    ''' <param name="xElement">XElement</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub SetEleKOA020_3(ByRef xElement As XElement)
        ' The name from reflection, here "SetEleKOA020_3", tags both log entries so the start and
        ' end entries can be paired.
        Dim strMethodName As String = MethodInfo.GetCurrentMethod().Name
        Try

            ' Written before any element is touched; the Finally block writes the matching end
            ' entry whether or not the copying below fails.
            _logger.WriteInfoLog(strMethodName, "METHOD_START", Nothing, Nothing)

            ' These five lists serve both row groups and are reassigned to new instances before
            ' each group is built. listStr, listSingleVal and listSize hold one entry per column,
            ' while arrList holds one arrRec per row.
            Dim listStr As List(Of String)
            Dim listSize As List(Of String)
            Dim listSingleVal As List(Of Short)
            Dim arrList As List(Of List(Of Object))
            Dim arrRec As List(Of Object)

            '　支払いを受けた場所①課税のみの金額

            '利子所得の所得税が対象
            SetSingleElementValue(xElement, "ABK00065", 0, Nothing, "WORD")
            '　　　　　　イ）受取り額
            SetSingleElementValue(xElement, "ABL00040", 0, _t208snkb3.Shny_bnrtnk_ipn_kngk, "MONEY")
            '　　　　　　ロ）課税所得金額
            SetSingleElementValue(xElement, "ABL00050", 0, _t208snkb3.Shny_bnrtnk_kgn_kngk, "MONEY")
            '　　　　② 課税のみのうち源泉徴収税額のある金額（外貨建等のものは除く）
            '　　　　　　イ）受取り額
            SetSingleElementValue(xElement, "ABL00070", 0, _t208snkb3.Shny_bnrchk_ipn_kngk, "MONEY")
            '　　　　　　ロ）源泉所得税及び復興特別所得税額
            SetSingleElementValue(xElement, "ABL00080", 0, _t208snkb3.Shny_bnrchk_tkti_kngk, "MONEY")
            '　　　　　　ハ）ニ）以外の課税所得金額
            SetSingleElementValue(xElement, "ABL00090", 0, _t208snkb3.Shny_bnrchk_kka_kngk, "MONEY")
            '　　　　③ 課税のみで源泉徴収の税率1.051%適用のある金額
            '　　　　　　 イ）受取り額
            SetSingleElementValue(xElement, "ABL00125", 0, _t208snkb3.Shny_kbsk_mkoki_kngk, "MONEY")
            '　　　　　　ロ）源泉所得税及び復興特別所得税額
            SetSingleElementValue(xElement, "ABL00130", 0, _t208snkb3.Shny_kbsk_jojo_kngk, "MONEY")
            ' COBOL版には無いデータ(要求図091ABL00137到達ﾁｪｯｸ)
            SetSingleElementValue(xElement, "ABL00137", 0, _t208snkb3.Shny_kbsk_jjhito_kngk, "MONEY")

            ' 連携番号301
            SetSingleElementValue(xElement, "ABL00160", 0, _t208snkb3.Shny_bnrskmn_kngk, "MONEY") ' 受取り額の金額
            ' 連携番号303
            SetSingleElementValue(xElement, "ABL00170", 0, _t208snkb3.Shny_snrn_kngk, "MONEY") ' 課税所得金額の金額
            ' 連携番号304
            SetSingleElementValue(xElement, "ABL00180", 0, _t208snkb3.Shny_tishk_kngk, "MONEY") '控除した地方税額の金額

            '　　　支払いを受けた場所 課税のみの金額
            ' 連携番号309
            SetSingleElementValue(xElement, "ABL00220", 0, _t208snkb3.Shtk_bnrtnk_ipn_kngk, "MONEY") '　　　　　　イ）受取り額の金額
            ' 連携番号310
            SetSingleElementValue(xElement, "ABL00230", 0, _t208snkb3.Shtk_bnrtnk_kgn_kngk, "MONEY") '　　　　　　ロ）課税所得金額の金額
            ' 連携番号316
            SetSingleElementValue(xElement, "ABL00250", 0, _t208snkb3.Shtk_bnrchk_ipn_kngk, "MONEY") '　　　　② 課税のみのうち源泉徴収税額のある金額※１（外貨建等のものは除く）　　　　　　イ）受取り額の金額
            ' 連携番号317
            SetSingleElementValue(xElement, "ABL00260", 0, _t208snkb3.Shtk_bnrchk_tkti_kngk, "MONEY") '　　　　　　ロ）源泉所得税及び復興特別所得税額の金額
            ' 連携番号318
            SetSingleElementValue(xElement, "ABL00270", 0, _t208snkb3.Shtk_bnrchk_kka_kngk, "MONEY") '　　　　　　ハ）ニ）以外の課税所得金額の金額
            ' 連携番号323
            SetSingleElementValue(xElement, "ABL00305", 0, _t208snkb3.Shtk_kbsk_mkoki_kngk, "MONEY") '　　　　③ 課税のみで源泉徴収の税率1.051％適用のある金額　　　　　　イ）受取り額の金額
            ' 連携番号324
            SetSingleElementValue(xElement, "ABL00310", 0, _t208snkb3.Shtk_kbsk_jojo_kngk, "MONEY") '　　　　　　ロ）源泉所得税及び復興特別所得税額の金額
            ' COBOL版には無いデータ
            SetSingleElementValue(xElement, "ABL00325", 0, _t208snkb3.Shtk_kbsk_jjhito_kngk, "MONEY") '　　　　　　ロ）源泉所得税及び復興特別所得税額の金額

            ' Each call passes the tag, index 0, the value and a type string. A new field is added
            ' by one more call with its own tag and type.
            SetSingleElementValue(xElement, "ABL00350", 0, _t208snkb3.Shtk_bnrskmn_kngk, "MONEY") ' 連携番号337
            SetSingleElementValue(xElement, "ABL00360", 0, _t208snkb3.Shtk_snrn_kngk, "MONEY") ' 連携番号339
            SetSingleElementValue(xElement, "ABL00410", 0, _t208snkb3.Shtk_tishk_kngk, "MONEY") ' 連携番号340

            'B 源泉分離課税を選択する所得等
            'その計算書⑥　十　申告する給与 所得等
            ' 連携番号409
            SetSingleElementValue(xElement, "ABL00440", 0, _t208snkb3.Zgks_gk_sgkz_kngk, "MONEY")    ' （一時所得を除く）
            SetSingleElementValue(xElement, "ABL00450", 0, _t208snkb3.Zgks_shtk_sshk_kngk, "MONEY")  ' 連携番号420
            '　　　　　　給与所得以外の所得（一時 所得を除く）
            ' 連携番号422
            SetSingleElementValue(xElement, "ABL00470", 0, _t208snkb3.Zgks_kzshtk_sg_kngk, "MONEY")  ' イ）上場株式等の譲渡の所得（源泉分離）
            ' 連携番号423
            SetSingleElementValue(xElement, "ABL00480", 0, _t208snkb3.Zgks_kzshtk_tnk_kngk, "MONEY")  ' ロ）短期 譲渡所得の先物取引以外の分離課税所得金額
            ' 連携番号430
            SetSingleElementValue(xElement, "ABL00490", 0, _t208snkb3.Zgks_kzshtk_chk_kngk, "MONEY")  ' ハ）長期 譲渡所得の先物取引以外の分離課税所得金額
            ' 連携番号431
            SetSingleElementValue(xElement, "ABL00500", 0, _t208snkb3.Zgks_kzshtk_kbsk_kngk, "MONEY")  ' 連携番号438
            SetSingleElementValue(xElement, "ABL00505", 0, _t208snkb3.Zgks_kzshtk_jjhito_kngk, "MONEY")  ' OCRに無いデータ
            SetSingleElementValue(xElement, "ABL00510", 0, _t208snkb3.Zgks_kzshtk_skmn_kngk, "MONEY")  ' ニ）山林所得金額
            ' 連携番号436
            SetSingleElementValue(xElement, "ABL00520", 0, _t208snkb3.Zgks_kzshtk_snrn_kngk, "MONEY")  ' ホ）退職所得金額
            '　　　　　　 　○のうち、(16)の金額から控除した地方税額 連携番号437
            SetSingleElementValue(xElement, "ABL00530", 0, _t208snkb3.Zgks_kzshtk_tishk_kngk, "MONEY")  '　　　　　　へ）特別控除額の計算
            ' 連携番号438
            '　　　　　　　　　　　　　　　　　　　　　　　　（1）総所得金額  (8)+(9)+(13)
            SetSingleElementValue(xElement, "ABL00550", 0, _t208snkb3.Zgks_zgk_sg_kngk, "MONEY")  '　　　　　　　　　　　　　　　　　　　　　　　（2）（1）の内訳
            ' 連携番号439
            SetSingleElementValue(xElement, "ABL00560", 0, _t208snkb3.Zgks_zgk_tnk_kngk, "MONEY")  ' ロ）短期譲渡所得の先物取引以外の分離課税所得金額
            ' 連携番号440
            SetSingleElementValue(xElement, "ABL00570", 0, _t208snkb3.Zgks_zgk_chk_kngk, "MONEY")  ' ハ）長期譲渡所得の先物取引以外の分離課税所得金額
            ' 連携番号441
            SetSingleElementValue(xElement, "ABL00580", 0, _t208snkb3.Ksn_gk_kngk, "MONEY")  '　　　　　　 ニ）山林所得金額
            ' COBOL版には無いデータ
            SetSingleElementValue(xElement, "ABL00585", 0, _t208snkb3.Zgks_zgk_jjhito_kngk, "MONEY")
            ' 連携番号443
            SetSingleElementValue(xElement, "ABL00590", 0, _t208snkb3.Zgks_zgk_skmn_kngk, "MONEY")  '　　　　　　 ホ）退職所得金額
            ' 連携番号444
            SetSingleElementValue(xElement, "ABL00600", 0, _t208snkb3.Zgks_zgk_snrn_kngk, "MONEY")  '　　　　　　 へ）特別控除額  (8)+(9)+(13)-(14)
            ' 連携番号264
            SetSingleElementValue(xElement, "ABL00610", 0, _t208snkb3.Zgks_zgk_tishk_kngk, "MONEY")  '連携番号１６以降の合計額(12)の金額から控除した地方税額 
            SetSingleElementValue(xElement, "ABL00920", 0, _t208snkb3.Othe_kbsk_hnnn_sshk_krks_kngk, "MONEY")  '① 課税のみの金額（外貨建等のものは除く）
            '① 課税のみの金額（外貨建等のものは除く）　　　　　　　　　７ その他参考事項
            ' 連携番号836
            SetSingleElementValue(xElement, "ABL00930", 0, _t208snkb3.Othe_kbsk_yknn_krks_snshts_kngk, "MONEY")   ' ② 課税のみ（外貨建等）の金額
            ' COBOL版には無いデータ
            SetSingleElementValue(xElement, "ABL00937", 0, _t208snkb3.Othe_hito_hnnn_sshk_krks_kngk, "MONEY")  ' ① 課税のみの金額（外貨建等の もの）
            ' 連携番号842
            SetSingleElementValue(xElement, "ABL00950", 0, _t208snkb3.Othe_skmn_hnnn_sshk_krks_kngk, "MONEY") '① 課税のみの金額（外貨建等の もの）
            ' 連携番号843
            SetSingleElementValue(xElement, "ABL00960", 0, _t208snkb3.Othe_skmn_yknn_krks_snshts_kngk, "MONEY") ' ② 課税のみ（外貨建等）の金額
            ' ④ 源泉徴収税額のある配当所得等の金額（外貨建等のものは除く。）に対する税額の計算
            ' 税場所及び金額等
            '連携番号６５
            listStr = New List(Of String)
            ' Column definitions are recorded only while the first row is built. Each later row
            ' must add its values in the same order, the flag and then five values, so that
            ' position n of every arrRec lines up with listStr(n), listSingleVal(n) and
            ' listSize(n).
            listSize = New List(Of String)
            listSingleVal = New List(Of Short)
            arrList = New List(Of List(Of Object))
            arrRec = New List(Of Object)

            '単一レコード出力 区分
            listStr.Add("ABL00660")
            ' Every column uses 0 as its index value, matching the 0 passed to
            ' SetSingleElementValue above.
            listSingleVal.Add(0)
            listSize.Add("FLAG")
            ' Two booleans collapse into one code: only the first set gives "1", only the second
            ' gives "2", both set give "3", and neither gives an empty string. For example,
            ' Tkrtky_jbn_shho_1_flg = True with Tkrtky_jbn_chho_1_flg = False yields "1". Rows 2
            ' and 3 repeat the same mapping, so a change here must be copied there.
            If ((_t208snkb3.Tkrtky_jbn_shho_1_flg = True) And (_t208snkb3.Tkrtky_jbn_chho_1_flg = False)) Then
                arrRec.Add("1")
            ElseIf ((_t208snkb3.Tkrtky_jbn_shho_1_flg = False) And (_t208snkb3.Tkrtky_jbn_chho_1_flg = True)) Then
                arrRec.Add("2")
            ElseIf ((_t208snkb3.Tkrtky_jbn_shho_1_flg = True) And (_t208snkb3.Tkrtky_jbn_chho_1_flg = True)) Then
                arrRec.Add("3")
            Else
                arrRec.Add("")
            End If

            ' Five columns typed "NUMBER" follow the flag column, giving six columns per row in
            ' this group.
            listStr.Add("ABL00670")
            listSingleVal.Add(0)
            listSize.Add("NUMBER")
            arrRec.Add(_t208snkb3.Tkrtky_jbn_jo1_1_mei)

            listStr.Add("ABL00680")
            listSingleVal.Add(0)
            listSize.Add("NUMBER")
            arrRec.Add(_t208snkb3.Tkrtky_jbn_jo2_1_mei)

            listStr.Add("ABL00690")
            listSingleVal.Add(0)
            listSize.Add("NUMBER")
            arrRec.Add(_t208snkb3.Tkrtky_jbn_jo3_1_mei)

            listStr.Add("ABL00700")
            listSingleVal.Add(0)
            listSize.Add("NUMBER")
            arrRec.Add(_t208snkb3.Tkrtky_jbn_ko_1_mei)

            listStr.Add("ABL00710")
            listSingleVal.Add(0)
            listSize.Add("NUMBER")
            arrRec.Add(_t208snkb3.Tkrtky_jbn_go_1_mei)
            ' The first row is complete once its sixth value is added. arrRec is then replaced by
            ' a new list because arrList holds a reference to the list, not a copy. Without the
            ' new instance, the values for rows 2 and 3 would be appended to row 1.
            arrList.Add(arrRec)
            arrRec = New List(Of Object)
            If ((_t208snkb3.Tkrtky_jbn_shho_2_flg = True) And (_t208snkb3.Tkrtky_jbn_chho_2_flg = False)) Then
                arrRec.Add("1")
            ElseIf ((_t208snkb3.Tkrtky_jbn_shho_2_flg = False) And (_t208snkb3.Tkrtky_jbn_chho_2_flg = True)) Then
                arrRec.Add("2")
            ElseIf ((_t208snkb3.Tkrtky_jbn_shho_2_flg = True) And (_t208snkb3.Tkrtky_jbn_chho_2_flg = True)) Then
                arrRec.Add("3")
            Else
                arrRec.Add("")
            End If
            ' Rows 2 and 3 add only values, with no tags or types, in the same column order as row
            ' 1. The _2 or _3 suffix on each field selects the row.
            arrRec.Add(_t208snkb3.Tkrtky_jbn_jo1_2_mei)
            arrRec.Add(_t208snkb3.Tkrtky_jbn_jo2_2_mei)
            arrRec.Add(_t208snkb3.Tkrtky_jbn_jo3_2_mei)
            arrRec.Add(_t208snkb3.Tkrtky_jbn_ko_2_mei)
            arrRec.Add(_t208snkb3.Tkrtky_jbn_go_2_mei)
            arrList.Add(arrRec)

            arrRec = New List(Of Object)
            If ((_t208snkb3.Tkrtky_jbn_shho_3_flg = True) And (_t208snkb3.Tkrtky_jbn_chho_3_flg = False)) Then
                arrRec.Add("1")
            ElseIf ((_t208snkb3.Tkrtky_jbn_shho_3_flg = False) And (_t208snkb3.Tkrtky_jbn_chho_3_flg = True)) Then
                arrRec.Add("2")
            ElseIf ((_t208snkb3.Tkrtky_jbn_shho_3_flg = True) And (_t208snkb3.Tkrtky_jbn_chho_3_flg = True)) Then
                arrRec.Add("3")
            Else
                arrRec.Add("")
            End If

            arrRec.Add(_t208snkb3.Tkrtky_jbn_jo1_3_mei)
            arrRec.Add(_t208snkb3.Tkrtky_jbn_jo2_3_mei)
            arrRec.Add(_t208snkb3.Tkrtky_jbn_jo3_3_mei)
            arrRec.Add(_t208snkb3.Tkrtky_jbn_ko_3_mei)
            arrRec.Add(_t208snkb3.Tkrtky_jbn_go_3_mei)
            arrList.Add(arrRec)
            ' The group is written under the ABL00650 child found with XElement.Element, which
            ' returns Nothing when no child of that name exists. All three rows are passed
            ' together in arrList.
            Call SetElementValueList(xElement.Element("ABL00650"), listStr, listSingleVal, listSize, arrList)

            ' New lists start the second group with no columns and no rows. Reusing the earlier
            ' instances would put the six ABL00650 columns in front of this group's columns.
            listStr = New List(Of String)
            listSize = New List(Of String)
            listSingleVal = New List(Of Short)
            arrList = New List(Of List(Of Object))
            arrRec = New List(Of Object)
            '連携番号６７ 
            listStr.Add("ABL00740")
            listSingleVal.Add(0)
            listSize.Add("WORD")
            ' Only the first column of this group goes through BRAStringUtil.Trim, in both rows.
            ' The other four columns are stored as read.
            arrRec.Add(BRAStringUtil.Trim(_t208snkb3.Bnrtnk_jkkbn1_mei))

            listStr.Add("ABL00750")
            listSingleVal.Add(0)
            listSize.Add("WORD")
            arrRec.Add(_t208snkb3.Bnrtnk_shtkshzr_bsh1_mei)

            ' The tags here jump from ABL00750 to ABL00780 and then to ABL00850. Columns are
            ' matched by position, so each value must sit at the same index as its tag, not in
            ' tag-number order.
            listStr.Add("ABL00780")
            listSingleVal.Add(0)
            listSize.Add("MONEY")
            arrRec.Add(_t208snkb3.Bnrtnk_htsykh1_kngk)

            listStr.Add("ABL00790")
            listSingleVal.Add(0)
            listSize.Add("MONEY")
            arrRec.Add(_t208snkb3.Bnrtnk_sshk1_kngk)

            listStr.Add("ABL00850")
            listSingleVal.Add(0)
            listSize.Add("MONEY")
            arrRec.Add(_t208snkb3.Bnrtnk_tkbtskoj1_kngk)
            arrList.Add(arrRec)

            ' The second row uses the fields ending in 2 and follows the five-column order set by
            ' row 1: trimmed text, text, then three amounts.
            arrRec = New List(Of Object)
            arrRec.Add(BRAStringUtil.Trim(_t208snkb3.Bnrtnk_jkkbn2_mei))
            arrRec.Add(_t208snkb3.Bnrtnk_shtkshzr_bsh2_mei)
            arrRec.Add(_t208snkb3.Bnrtnk_htsykh2_kngk)
            arrRec.Add(_t208snkb3.Bnrtnk_sshk2_kngk)
            arrRec.Add(_t208snkb3.Bnrtnk_tkbtskoj2_kngk)
            arrList.Add(arrRec)
            ' Two rows of five columns each are written under ABL00730.
            Call SetElementValueList(xElement.Element("ABL00730"), listStr, listSingleVal, listSize, arrList)

            ' The method returns to single-element calls here; this call and the ones after it do
            ' not use the lists built above.
            SetSingleElementValue(xElement, "ABL00867", 0, _t208snkb3.Jojo_joto_gensen_zeigaku_gokei, "MONEY")
            '１ 配当及び一般株式等譲渡所得等で所得税及び復興特別所得税の額が控除される金額と還付税額の計算
            '　　　配当等に係る所得税等
            SetSingleElementValue(xElement, "ABL01060", 0, _t208snkb3.Tihshtk_shny_kngk, "MONEY")
            '　　　　源泉所得税及び
            'COBOL版には無いデータ（要求図092ABL01070到達ﾁｪｯｸ）
            SetSingleElementValue(xElement, "ABL01070", 0, _t208snkb3.Tihshtk_koj_kngk, "MONEY")
            '　　　　復興特別所得税額
            SetSingleElementValue(xElement, "ABL01090", 0, _t208snkb3.Tihshtk_tnk_shny_kngk, "MONEY")
            '　　　　源泉所得税及び
            'COBOL版には無いデータ
            SetSingleElementValue(xElement, "ABL01100", 0, _t208snkb3.Tihshtk_tnk_koj_kngk, "MONEY")
            '　　　　復興特別所得税額
            SetSingleElementValue(xElement, "ABL01120", 0, _t208snkb3.Tihshtk_tkti_ykin_shny_kngk, "MONEY")  '　　　上場株式等の譲渡所得等係る所得税等
            ' This is the last value written. Nothing after it touches xElement, so new fields
            ' belong before the Catch.
            SetSingleElementValue(xElement, "ABL01130", 0, _t208snkb3.Tihshtk_tkti_ykin_koj_kngk, "MONEY")  '　源泉所得税及び
            'COBOL版には無いデータ
            '　　　　復興特別所得税額
        Catch
            ' A bare Throw rethrows the original exception with its stack trace intact, so the
            ' caller sees where the failure happened. The method itself does no recovery.
            Throw
        Finally
            ' Runs on both normal exit and exception, so every start entry has a matching end
            ' entry.
            _logger.WriteInfoLog(strMethodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

End Module
