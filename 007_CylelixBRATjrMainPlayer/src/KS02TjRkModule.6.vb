' Fills one XElement from record fields held in module-level state, chiefly _t200snkb1, with
' single values or conditions from _t201snkb2, _t202synkngksytkngk and _t207snkknr, through a long
' fixed sequence of SetSingleElementValue calls. Each call names an element code, index 0, a value
' and a type tag of FLAG, WORD, DATE, NUMBER or MONEY. Code-like fields are first mapped to fixed
' digit strings and booleans to "1" or "2", while amount and text fields are passed as they are.
' Those module fields must already be loaded before SetEleKOA020_1 runs, and the method leaves one
' result in the shared field _jushKbn.
Imports System.Xml.Linq
Imports Cylelix.BRA.BRABox.Util
Imports Cylelix.BRA.BRACommon.Service
Imports Cylelix.BRA.BRACommon.Utility
Imports Cylelix.BRA.TjrMain.Common
Partial Public Module KS02TjRkModule

    ''' <summary>
    ''' xElement is taken ByRef but never reassigned here; every change goes through
    ''' SetSingleElementValue on the element it refers to, and nothing is read back from xElement.
    ''' </summary>
    Private Sub SetEleKOA020_1(ByRef xElement As XElement)
        ' The name is taken once by reflection so that the start log line and the end log line
        ' written in Finally carry the same method name.
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        ' Everything after the start log runs inside this Try, so the Finally below pairs each
        ' METHOD_START with a METHOD_END, even when a field read or a SetSingleElementValue call
        ' throws part way through.
        Try
            '■ログ出力（開始）
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            ' tmpData is reused by every mapping below; each branch of each If assigns it before
            ' its SetSingleElementValue call, so no value carries over from one element to the
            ' next.
            Dim tmpData As String

            ' Jush_kbn 2 becomes "5", 0 becomes "6" and any other value becomes "". The result
            ' goes into the module field _jushKbn rather than a local, so it stays readable after
            ' this method returns. Example: Jush_kbn 0 writes "6" to ABA00070.
            If _t200snkb1.Jush_kbn = 2 Then
                _jushKbn = "5"
            ElseIf _t200snkb1.Jush_kbn = 0 Then
                _jushKbn = "6"
            Else
                _jushKbn = ""
            End If
            SetSingleElementValue(xElement, "ABA00070", 0, _jushKbn, "FLAG")

            ' Only Jush_kbn 0 or 2, the same two cases that give _jushKbn a non-empty value,
            ' produce a word for ABA00095; every other value writes "".
            If _t200snkb1.Jush_kbn = 0 OrElse _t200snkb1.Jush_kbn = 2 Then
                ' In Visual Basic, comparing a String with <> Nothing treats Nothing as "", so
                ' this test fails when either name is Nothing or empty, and Jush_kdn_mei is then
                ' written unchanged.
                If _t200snkb1.Jush_mei <> Nothing AndAlso _t200snkb1.Jush_kdn_mei <> Nothing Then
                    ' String.Equals is an ordinal, case-sensitive comparison: Jush_mei "A" with
                    ' Jush_kdn_mei "A" writes the literal "同上", while "A" with "a" writes "a".
                    If String.Equals(_t200snkb1.Jush_mei, _t200snkb1.Jush_kdn_mei) Then
                        tmpData = "同上"
                    Else
                        tmpData = _t200snkb1.Jush_kdn_mei
                    End If
                Else
                    tmpData = _t200snkb1.Jush_kdn_mei
                End If
            Else
                tmpData = ""
            End If
            SetSingleElementValue(xElement, "ABA00095", 0, tmpData, "WORD")

            ' The trimmed value is left-padded with zeros to two characters and prefixed with "R":
            ' " 5 " gives "R05" and "12" gives "R12", and a longer value is not cut. A blank value
            ' sends Nothing to the DATE element, not "".
            If (Not String.IsNullOrEmpty(_t200snkb1.Gngo_0101_mei.Trim())) Then
                tmpData = "R" + _t200snkb1.Gngo_0101_mei.Trim().PadLeft(2, "0"c)
            Else
                tmpData = Nothing
            End If
            SetSingleElementValue(xElement, "ABA00110", 0, tmpData, "DATE")

            ' Each of these boolean fields maps True to "1" and anything else to "2", so the FLAG
            ' elements ABA00225 through ABA00260 receive one of those two values and are never
            ' left empty.
            If _t200snkb1.Frke_kizk_flg = True Then
                tmpData = "1"
            Else
                tmpData = "2"
            End If
            SetSingleElementValue(xElement, "ABA00225", 0, tmpData, "FLAG")

            If _t200snkb1.Snkk_aoir_flg Then
                tmpData = "1"
            Else
                tmpData = "2"
            End If
            SetSingleElementValue(xElement, "ABA00240", 0, tmpData, "FLAG")

            If _t200snkb1.Snkk_bnri_flg Then
                tmpData = "1"
            Else
                tmpData = "2"
            End If
            SetSingleElementValue(xElement, "ABA00250", 0, tmpData, "FLAG")

            If _t200snkb1.Shinkoku_kokushutsu_flg Then
                tmpData = "1"
            Else
                tmpData = "2"
            End If
            SetSingleElementValue(xElement, "ABA00252", 0, tmpData, "FLAG")

            If _t200snkb1.Snkk_snshts_flg Then
                tmpData = "1"
            Else
                tmpData = "2"
            End If
            SetSingleElementValue(xElement, "ABA00253", 0, tmpData, "FLAG")

            If _t200snkb1.Snkk_shusi_flg Then
                tmpData = "1"
            Else
                tmpData = "2"
            End If
            SetSingleElementValue(xElement, "ABA00256", 0, tmpData, "FLAG")

            If _t200snkb1.Tkno_hyj_flg Then
                tmpData = "1"
            Else
                tmpData = "2"
            End If
            SetSingleElementValue(xElement, "ABA00260", 0, tmpData, "FLAG")

            ' Values 1 to 5 are written as their digit string, and anything else, including
            ' Nothing, as "". Example: 3 gives "3" and 6 gives "". Several other guarded *_kbn
            ' fields below follow this pattern, each with its own accepted values.
            If _t200snkb1.Eigy_shny_kbn Is Nothing Then
                tmpData = ""
            Else
                If _t200snkb1.Eigy_shny_kbn = 1 Then
                    tmpData = "1"
                ElseIf _t200snkb1.Eigy_shny_kbn = 2 Then
                    tmpData = "2"
                ElseIf _t200snkb1.Eigy_shny_kbn = 3 Then
                    tmpData = "3"
                ElseIf _t200snkb1.Eigy_shny_kbn = 4 Then
                    tmpData = "4"
                ElseIf _t200snkb1.Eigy_shny_kbn = 5 Then
                    tmpData = "5"
                Else
                    tmpData = ""
                End If

            End If
            SetSingleElementValue(xElement, "ABB00025", 0, tmpData, "NUMBER")
            ' Amount fields such as Eigy_shny_kngk are passed straight to SetSingleElementValue
            ' with the MONEY tag, with no mapping or check here.
            SetSingleElementValue(xElement, "ABB00030", 0, _t200snkb1.Eigy_shny_kngk, "MONEY")

            ' Ngy_shny_kbn accepts the same 1 to 5 range as Eigy_shny_kbn; other values and
            ' Nothing write "".
            If _t200snkb1.Ngy_shny_kbn Is Nothing Then
                tmpData = ""
            Else
                If _t200snkb1.Ngy_shny_kbn = 1 Then
                    tmpData = "1"
                ElseIf _t200snkb1.Ngy_shny_kbn = 2 Then
                    tmpData = "2"
                ElseIf _t200snkb1.Ngy_shny_kbn = 3 Then
                    tmpData = "3"
                ElseIf _t200snkb1.Ngy_shny_kbn = 4 Then
                    tmpData = "4"
                ElseIf _t200snkb1.Ngy_shny_kbn = 5 Then
                    tmpData = "5"
                Else
                    tmpData = ""
                End If
            End If

            SetSingleElementValue(xElement, "ABB00035", 0, tmpData, "NUMBER")
            SetSingleElementValue(xElement, "ABB00040", 0, _t200snkb1.Ngy_shny_kngk, "MONEY")

            ' Fdsn_shny_kbn accepts only 1, while Fdsn_shny_kbn2 below accepts 1 to 5. The two
            ' fields are mapped independently into their own elements, ABB00043 and ABB00046.
            If _t200snkb1.Fdsn_shny_kbn Is Nothing Then
                tmpData = ""
            Else
                If _t200snkb1.Fdsn_shny_kbn = 1 Then
                    tmpData = "1"
                Else
                    tmpData = ""
                End If
            End If
            SetSingleElementValue(xElement, "ABB00043", 0, tmpData, "NUMBER")

            If _t200snkb1.Fdsn_shny_kbn2 Is Nothing Then
                tmpData = ""
            Else
                If _t200snkb1.Fdsn_shny_kbn2 = 1 Then
                    tmpData = "1"
                ElseIf _t200snkb1.Fdsn_shny_kbn2 = 2 Then
                    tmpData = "2"
                ElseIf _t200snkb1.Fdsn_shny_kbn2 = 3 Then
                    tmpData = "3"
                ElseIf _t200snkb1.Fdsn_shny_kbn2 = 4 Then
                    tmpData = "4"
                ElseIf _t200snkb1.Fdsn_shny_kbn2 = 5 Then
                    tmpData = "5"
                Else
                    tmpData = ""
                End If
            End If
            SetSingleElementValue(xElement, "ABB00046", 0, tmpData, "NUMBER")
            SetSingleElementValue(xElement, "ABB00050", 0, _t200snkb1.Fdsn_shny_kngk, "MONEY")

            ' Hito_shny_kngk has no code element paired with it; the amount alone goes to
            ' ABB00070.
            SetSingleElementValue(xElement, "ABB00070", 0, _t200snkb1.Hito_shny_kngk, "MONEY")

            ' Kyy_shny_kbn accepts only 1 to 3, so 4 or 5 writes "" here even though the income
            ' codes above accept them.
            If _t200snkb1.Kyy_shny_kbn Is Nothing Then
                tmpData = ""
            Else
                If _t200snkb1.Kyy_shny_kbn = 1 Then
                    tmpData = "1"
                ElseIf _t200snkb1.Kyy_shny_kbn = 2 Then
                    tmpData = "2"
                ElseIf _t200snkb1.Kyy_shny_kbn = 3 Then
                    tmpData = "3"
                Else
                    tmpData = ""
                End If
            End If
            SetSingleElementValue(xElement, "ABB00075", 0, tmpData, "NUMBER")
            SetSingleElementValue(xElement, "ABB00080", 0, _t200snkb1.Kyy_shny_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00100", 0, _t200snkb1.Zts_nnkn_shny_kngk, "MONEY")

            ' Zts_gyum_shny_kbn accepts only 1; any other value or Nothing writes "".
            If _t200snkb1.Zts_gyum_shny_kbn Is Nothing Then
                tmpData = ""
            Else
                If _t200snkb1.Zts_gyum_shny_kbn = 1 Then
                    tmpData = "1"
                Else
                    tmpData = ""
                End If
            End If
            SetSingleElementValue(xElement, "ABB00103", 0, tmpData, "NUMBER")
            SetSingleElementValue(xElement, "ABB00105", 0, _t200snkb1.Zts_gyum_shny_kngk, "MONEY")

            ' Zts_othe_shny_kbn, like Kyy_shny_kbn, accepts 1 to 3 and writes "" otherwise.
            If _t200snkb1.Zts_othe_shny_kbn Is Nothing Then
                tmpData = ""
            Else
                If _t200snkb1.Zts_othe_shny_kbn = 1 Then
                    tmpData = "1"
                ElseIf _t200snkb1.Zts_othe_shny_kbn = 2 Then
                    tmpData = "2"
                ElseIf _t200snkb1.Zts_othe_shny_kbn = 3 Then
                    tmpData = "3"
                Else
                    tmpData = ""
                End If
            End If
            SetSingleElementValue(xElement, "ABB00107", 0, tmpData, "NUMBER")
            SetSingleElementValue(xElement, "ABB00110", 0, _t200snkb1.Zts_othe_shny_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00130", 0, _t200snkb1.Sgjot_tnk_shny_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00180", 0, _t200snkb1.Sgjot_chk_shny_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00230", 0, _t200snkb1.Ichj_shny_kngk, "MONEY")
            ' The *_tkritkyurn fields go out under the WORD tag, interleaved with the MONEY
            ' elements around them.
            SetSingleElementValue(xElement, "ABB00290", 0, _t200snkb1.Jgyu_eigyutu_tkritkyurn, "WORD")
            SetSingleElementValue(xElement, "ABB00300", 0, _t200snkb1.Eigy_shtk_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00310", 0, _t200snkb1.Jgyu_nugyu_tkritkyurn, "WORD")
            SetSingleElementValue(xElement, "ABB00320", 0, _t200snkb1.Ngy_shtk_kngk, "MONEY")

            ' This choice reads a different record, _t202synkngksytkngk. When its nullable
            ' Fdsn_shtk_kdn_kngk holds any value, even 0, the literal "（不）" is written. Only when
            ' it is empty does Hdusn_tkritkyurn from _t200snkb1 go to ABB00330.
            If _t202synkngksytkngk.Fdsn_shtk_kdn_kngk.HasValue Then
                tmpData = "（不）"
            Else
                tmpData = _t200snkb1.Hdusn_tkritkyurn
            End If
            SetSingleElementValue(xElement, "ABB00330", 0, tmpData, "WORD")
            SetSingleElementValue(xElement, "ABB00340", 0, _t200snkb1.Fdsn_shtk_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00350", 0, _t200snkb1.Rsh_shtk_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00360", 0, _t200snkb1.Hito_shtk_kngk, "MONEY")

            ' Kyy_shtk_kbn is not matched against fixed values; any non-Nothing value goes through
            ' BRAStringUtil.Trim to the NUMBER element, and Nothing writes "".
            If _t200snkb1.Kyy_shtk_kbn Is Nothing Then
                tmpData = ""
            Else
                tmpData = BRAStringUtil.Trim(_t200snkb1.Kyy_shtk_kbn)
            End If
            SetSingleElementValue(xElement, "ABB00365", 0, tmpData, "NUMBER")
            SetSingleElementValue(xElement, "ABB00370", 0, _t200snkb1.Kyy_shtk_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB01060", 0, _t200snkb1.Zts_nnkn_shtk_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB01080", 0, _t200snkb1.Zts_gyum_tkritkyurn, "WORD")
            SetSingleElementValue(xElement, "ABB01090", 0, _t200snkb1.Zts_gyum_shtk_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB01110", 0, _t200snkb1.Zts_othe_tkritkyurn, "WORD")
            SetSingleElementValue(xElement, "ABB01120", 0, _t200snkb1.Zts_othe_shtk_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00400", 0, _t200snkb1.Sgjot_ichj_shtk_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00410", 0, _t200snkb1.Gk_shtk_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00430", 0, _t200snkb1.Ztsson_koj_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00440", 0, _t200snkb1.Iryh_koj_kngk, "MONEY")

            ' Iryh_koj_kngk_kbn accepts only 1, and its code element ABB00435 is written after the
            ' amount element ABB00440.
            If _t200snkb1.Iryh_koj_kngk_kbn Is Nothing Then
                tmpData = ""
            Else
                If _t200snkb1.Iryh_koj_kngk_kbn = 1 Then
                    tmpData = "1"
                Else
                    tmpData = ""
                End If
            End If
            SetSingleElementValue(xElement, "ABB00435", 0, tmpData, "NUMBER")
            ' Kfkn_koj_kngk goes to ABB00490 before the block below writes ABB00450 to ABB00480
            ' and then ABB00495 onward, so the element codes are not written in ascending order.
            SetSingleElementValue(xElement, "ABB00490", 0, _t200snkb1.Kfkn_koj_kngk, "MONEY")

            ' Whichever way _t207snkknr.Aoir_sn_flg goes, the two branches write the same element
            ' codes from the same fields with the same mappings, so the output of this block does
            ' not depend on the flag.
            If _t207snkknr.Aoir_sn_flg Then
                SetSingleElementValue(xElement, "ABB00450", 0, _t200snkb1.Shkihkn_koj_kngk, "MONEY")
                SetSingleElementValue(xElement, "ABB00460", 0, _t200snkb1.Shkbkgy_kysi_koj_kngk, "MONEY")
                SetSingleElementValue(xElement, "ABB00470", 0, _t200snkb1.Semehkn_koj_kngk, "MONEY")
                SetSingleElementValue(xElement, "ABB00480", 0, _t200snkb1.Jshnhkn_koj_kngk, "MONEY")

                ' Kaf_koj_kbn and Higush_tkbts_koj_kbn accept only 1, while Higush_tkbts_koj_kbn2
                ' and Fyo_koj_kbn accept 1 or 2. Each writes "" for any other value or Nothing.
                If _t200snkb1.Kaf_koj_kbn Is Nothing Then
                    tmpData = ""
                Else
                    If _t200snkb1.Kaf_koj_kbn = 1 Then
                        tmpData = "1"
                    Else
                        tmpData = ""
                    End If
                End If
                SetSingleElementValue(xElement, "ABB00495", 0, tmpData, "NUMBER")
                SetSingleElementValue(xElement, "ABB00500", 0, _t200snkb1.Kaf_koj_kngk, "MONEY")
                SetSingleElementValue(xElement, "ABB00510", 0, _t200snkb1.Knrogkse_shgish_koj_kngk, "MONEY")

                If _t200snkb1.Higush_tkbts_koj_kbn Is Nothing Then
                    tmpData = ""
                Else
                    If _t200snkb1.Higush_tkbts_koj_kbn = 1 Then
                        tmpData = "1"
                    Else
                        tmpData = ""
                    End If
                End If
                SetSingleElementValue(xElement, "ABB00515", 0, tmpData, "NUMBER")

                If _t200snkb1.Higush_tkbts_koj_kbn2 Is Nothing Then
                    tmpData = ""
                Else
                    If _t200snkb1.Higush_tkbts_koj_kbn2 = 1 Then
                        tmpData = "1"
                    ElseIf _t200snkb1.Higush_tkbts_koj_kbn2 = 2 Then
                        tmpData = "2"
                    Else
                        tmpData = ""
                    End If
                End If
                SetSingleElementValue(xElement, "ABB00517", 0, tmpData, "NUMBER")
                SetSingleElementValue(xElement, "ABB00520", 0, _t200snkb1.Higush_higushtkbts_koj_kngk, "MONEY")

                If _t200snkb1.Fyo_koj_kbn Is Nothing Then
                    tmpData = ""
                Else
                    If _t200snkb1.Fyo_koj_kbn = 1 Then
                        tmpData = "1"
                    ElseIf _t200snkb1.Fyo_koj_kbn = 2 Then
                        tmpData = "2"
                    Else
                        tmpData = ""
                    End If
                End If
                SetSingleElementValue(xElement, "ABB00535", 0, tmpData, "NUMBER")
                SetSingleElementValue(xElement, "ABB00540", 0, _t200snkb1.Fyo_koj_kngk, "MONEY")
                SetSingleElementValue(xElement, "ABB00550", 0, _t200snkb1.Kis_koj_kngk, "MONEY")
            Else
                ' Field for field, these are the same writes and mappings as in the True branch
                ' above.
                SetSingleElementValue(xElement, "ABB00450", 0, _t200snkb1.Shkihkn_koj_kngk, "MONEY")
                SetSingleElementValue(xElement, "ABB00460", 0, _t200snkb1.Shkbkgy_kysi_koj_kngk, "MONEY")
                SetSingleElementValue(xElement, "ABB00470", 0, _t200snkb1.Semehkn_koj_kngk, "MONEY")
                SetSingleElementValue(xElement, "ABB00480", 0, _t200snkb1.Jshnhkn_koj_kngk, "MONEY")

                If _t200snkb1.Kaf_koj_kbn Is Nothing Then
                    tmpData = ""
                Else
                    If _t200snkb1.Kaf_koj_kbn = 1 Then
                        tmpData = "1"
                    Else
                        tmpData = ""
                    End If
                End If
                SetSingleElementValue(xElement, "ABB00495", 0, tmpData, "NUMBER")
                SetSingleElementValue(xElement, "ABB00500", 0, _t200snkb1.Kaf_koj_kngk, "MONEY")
                SetSingleElementValue(xElement, "ABB00510", 0, _t200snkb1.Knrogkse_shgish_koj_kngk, "MONEY")

                If _t200snkb1.Higush_tkbts_koj_kbn Is Nothing Then
                    tmpData = ""
                Else
                    If _t200snkb1.Higush_tkbts_koj_kbn = 1 Then
                        tmpData = "1"
                    Else
                        tmpData = ""
                    End If
                End If
                SetSingleElementValue(xElement, "ABB00515", 0, tmpData, "NUMBER")

                If _t200snkb1.Higush_tkbts_koj_kbn2 Is Nothing Then
                    tmpData = ""
                Else
                    If _t200snkb1.Higush_tkbts_koj_kbn2 = 1 Then
                        tmpData = "1"
                    ElseIf _t200snkb1.Higush_tkbts_koj_kbn2 = 2 Then
                        tmpData = "2"
                    Else
                        tmpData = ""
                    End If
                End If
                SetSingleElementValue(xElement, "ABB00517", 0, tmpData, "NUMBER")
                SetSingleElementValue(xElement, "ABB00520", 0, _t200snkb1.Higush_higushtkbts_koj_kngk, "MONEY")

                If _t200snkb1.Fyo_koj_kbn Is Nothing Then
                    tmpData = ""
                Else
                    If _t200snkb1.Fyo_koj_kbn = 1 Then
                        tmpData = "1"
                    ElseIf _t200snkb1.Fyo_koj_kbn = 2 Then
                        tmpData = "2"
                    Else
                        tmpData = ""
                    End If
                End If
                SetSingleElementValue(xElement, "ABB00535", 0, tmpData, "NUMBER")
                SetSingleElementValue(xElement, "ABB00540", 0, _t200snkb1.Fyo_koj_kngk, "MONEY")
                SetSingleElementValue(xElement, "ABB00550", 0, _t200snkb1.Kis_koj_kngk, "MONEY")
            End If

            SetSingleElementValue(xElement, "ABB00580", 0, _t200snkb1.Kz_shtk_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABB00590", 0, _t200snkb1.Kz_shtk_zegk_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABB00600", 0, _t200snkb1.Hito_koj_kngk, "MONEY")

            ' Tos_zegk_mei goes through BRAStringUtil.Trim before it is written as a WORD, unlike
            ' the other text fields, which are passed as they are.
            SetSingleElementValue(xElement, "ABB00620", 0, BRAStringUtil.Trim(_t200snkb1.Tos_zegk_mei), "WORD")

            ' Unlike the boolean flags above, Tos_zegk_flg is tested against 1, and anything else
            ' writes "" rather than "2". There is no Is Nothing guard on this field.
            If _t200snkb1.Tos_zegk_flg = 1 Then
                tmpData = "1"
            Else
                tmpData = ""
            End If
            SetSingleElementValue(xElement, "ABB00630", 0, tmpData, "NUMBER")
            SetSingleElementValue(xElement, "ABB00640", 0, _t200snkb1.Tos_zegk_tkbts_koj_kngk, "MONEY")

            ' Jutk_krir_tkbts_koj_kbn accepts only 7, 8 or 9, so 1 writes "" while 8 writes "8".
            If _t200snkb1.Jutk_krir_tkbts_koj_kbn Is Nothing Then
                tmpData = ""
            Else
                If _t200snkb1.Jutk_krir_tkbts_koj_kbn = 7 Then
                    tmpData = "7"
                ElseIf _t200snkb1.Jutk_krir_tkbts_koj_kbn = 8 Then
                    tmpData = "8"
                ElseIf _t200snkb1.Jutk_krir_tkbts_koj_kbn = 9 Then
                    tmpData = "9"
                Else
                    tmpData = ""
                End If
            End If
            SetSingleElementValue(xElement, "ABB00645", 0, tmpData, "NUMBER")

            ' Jutk_krir_tkbts_koj_kbn2 is mapped independently of the field above and accepts only
            ' 1.
            If _t200snkb1.Jutk_krir_tkbts_koj_kbn2 Is Nothing Then
                tmpData = ""
            Else
                If _t200snkb1.Jutk_krir_tkbts_koj_kbn2 = 1 Then
                    tmpData = "1"
                Else
                    tmpData = ""
                End If

            End If
            SetSingleElementValue(xElement, "ABB00647", 0, tmpData, "NUMBER")

            SetSingleElementValue(xElement, "ABB00650", 0, _t200snkb1.Jutk_krir_tkbts_koj_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABB00660", 0, _t200snkb1.Seto_kfkn_tkbts_koj_kngk, "MONEY")

            ' No Is Nothing guard here. Values 1 to 4 map to their digits, and anything else
            ' passes Nothing, not "", to ABB01000, which is written between ABB00660 and ABB00663.
            If _t200snkb1.Jutk_tishn_tkbts_koj_kbn = 1 Then
                tmpData = "1"
            ElseIf _t200snkb1.Jutk_tishn_tkbts_koj_kbn = 2 Then
                tmpData = "2"
            ElseIf _t200snkb1.Jutk_tishn_tkbts_koj_kbn = 3 Then
                tmpData = "3"
            ElseIf _t200snkb1.Jutk_tishn_tkbts_koj_kbn = 4 Then
                tmpData = "4"
            Else
                tmpData = Nothing
            End If
            SetSingleElementValue(xElement, "ABB01000", 0, tmpData, "NUMBER")

            ' The amount in ABB00663 belongs with the code just written to ABB01000.
            SetSingleElementValue(xElement, "ABB00663", 0, _t200snkb1.Jutk_tishn_tkbts_koj_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABB00665", 0, _t200snkb1.Sshksytkzigk_tkritkyurn, "WORD")

            ' Gikk_zegk_koj_kbn accepts 1 to 3. Its amount, Gikk_zegk_koj_kngk, is written later
            ' to ABB01040, after the Riw6 pair.
            If _t200snkb1.Gikk_zegk_koj_kbn Is Nothing Then
                tmpData = ""
            Else
                If _t200snkb1.Gikk_zegk_koj_kbn = 1 Then
                    tmpData = "1"
                ElseIf _t200snkb1.Gikk_zegk_koj_kbn = 2 Then
                    tmpData = "2"
                ElseIf _t200snkb1.Gikk_zegk_koj_kbn = 3 Then
                    tmpData = "3"
                Else
                    tmpData = ""
                End If
            End If
            SetSingleElementValue(xElement, "ABB00676", 0, tmpData, "NUMBER")
            SetSingleElementValue(xElement, "ABB00680", 0, _t200snkb1.Saigi_gnmn_kngk, "MONEY")
            ' Riw6_tkbts_zegk_koj_nnzu is written as its CStr text with no range check, so 2
            ' becomes "2"; Nothing writes "".
            If Not IsNothing(_t200snkb1.Riw6_tkbts_zegk_koj_nnzu) Then
                tmpData = CStr(_t200snkb1.Riw6_tkbts_zegk_koj_nnzu)
            Else
                tmpData = ""
            End If
            SetSingleElementValue(xElement, "ABB00686", 0, tmpData, "NUMBER")
            SetSingleElementValue(xElement, "ABB00688", 0, _t200snkb1.Riw6_tkbts_zegk_koj_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB01040", 0, _t200snkb1.Gikk_zegk_koj_kngk, "MONEY")

            ' ABB00710 is the only element in this method whose value comes from _t201snkb2 rather
            ' than _t200snkb1.
            SetSingleElementValue(xElement, "ABB00710", 0, _t201snkb2.Gk_gnsn_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABB00730", 0, _t200snkb1.Yot_noz_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00775", 0, _t200snkb1.Gk_nnkn_igi_shtk_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00780", 0, _t200snkb1.Gk_higsh_shtk_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABB00790", 0, _t200snkb1.Gk_snjsh_kyy_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00800", 0, _t200snkb1.Aoir_tkbts_koj_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00810", 0, _t200snkb1.Gk_zts_ichj_gnsn_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00820", 0, _t200snkb1.Minof_gnsn_zegk_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00830", 0, _t200snkb1.Hnnn_sshhk_krks_snshts_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00840", 0, _t200snkb1.Hekn_kze_kngk, "MONEY")

            ' Hend_rinj_shtk_kbn maps 1 to 3 to their digits and any other value to Nothing, in
            ' the same way as Jutk_tishn_tkbts_koj_kbn above.
            If _t200snkb1.Hend_rinj_shtk_kbn = 1 Then
                tmpData = "1"
            ElseIf _t200snkb1.Hend_rinj_shtk_kbn = 2 Then
                tmpData = "2"
            ElseIf _t200snkb1.Hend_rinj_shtk_kbn = 3 Then
                tmpData = "3"
            Else
                tmpData = Nothing
            End If
            SetSingleElementValue(xElement, "ABB00860", 0, tmpData, "NUMBER")
            SetSingleElementValue(xElement, "ABB00870", 0, _t200snkb1.Hend_rinj_shtk_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABB00890", 0, _t200snkb1.Shnse_kgn_nof_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABB00900", 0, _t200snkb1.Enno_tdk_kngk, "MONEY")

            ' Both ABZ flags fall back to "2" when Q3_knp_kngk is Nothing, whatever the other
            ' fields hold. With Q3_knp_kngk set, ABZ00000 mirrors
            ' Knyu_kkn_kuknuktr_kuzturk_dui_flg as "1" for True and "2" otherwise.
            If Not IsNothing(_t200snkb1.Q3_knp_kngk) Then
                If _t200snkb1.Knyu_kkn_kuknuktr_kuzturk_dui_flg = True Then
                    tmpData = "1"
                Else
                    tmpData = "2"
                End If
            Else
                tmpData = "2"
            End If
            SetSingleElementValue(xElement, "ABZ00000", 0, tmpData, "FLAG")

            ' ABZ40000 is "1" only when Q3_knp_kngk is set, Knyu_kkn_koza_no is Nothing or empty,
            ' and Knyu_kkn_kuknuktr_kuzturk_ryu_flg is True. Example: with Q3_knp_kngk set and
            ' Knyu_kkn_koza_no "123", the result is "2" even when that flag is True, because the
            ' non-empty Knyu_kkn_koza_no is checked first.
            If Not IsNothing(_t200snkb1.Q3_knp_kngk) Then
                If Not String.IsNullOrEmpty(_t200snkb1.Knyu_kkn_koza_no) Then
                    tmpData = "2"
                Else
                    If _t200snkb1.Knyu_kkn_kuknuktr_kuzturk_ryu_flg = True Then
                        tmpData = "1"
                    Else
                        tmpData = "2"
                    End If
                End If
            Else
                tmpData = "2"
            End If
            SetSingleElementValue(xElement, "ABZ40000", 0, tmpData, "FLAG")
        Catch
            ' The bare Throw rethrows the caught exception with its original stack trace, so the
            ' caller sees the first failure, and the Finally block still logs METHOD_END.
            Throw
        Finally
            '■ログ出力（終了）
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub


End Module
