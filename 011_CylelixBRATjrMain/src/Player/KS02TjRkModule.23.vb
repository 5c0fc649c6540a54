' Copies tax-return values held in module-level records into an XElement, one element code at a
' time, for the SHA010 and SHA020 layouts. SetEleSHA010_1 reads _t305ipnsnk, SetEleSHA010_2 reads
' _t352_shohizei_ippan_shinkokusho_dai2hyo, and SetEleSHA020_1 reads _t302knisnk together with
' _t379_shzsnkst. Each of them passes an element code, index 0, a value and a type tag (FLAG,
' DATE, MONEY or NUMBER) to SetSingleElementValue. Name text is normalized and mapped to numeric
' codes, dates are reformatted through KS02CommonPLayer.EditYMD, and flags are reduced to "1"/"2"
' or a priority code. The records are dereferenced directly without null checks, so they must be
' loaded before these methods run, and each method brackets its work with start and end log
' entries.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.BRABox.Util
Imports System.Reflection
Imports Cylelix.BRA.Common.BRAConst
Imports Cylelix.BRA.Common.BRAUtil

Namespace Player
Partial Public Module KS02TjRkModule


#Region "メンバー変数"

#End Region

#Region "XFASHA010.txt"

    ''' <summary>
    ''' 要素を設定します(XFASHA010.txt)
    ''' </summary>
    Private Sub SetEleSHA010_1(ByRef xElement As XElement)
        ' The current method's name comes from reflection, so the start and end log entries carry
        ' it without a hard-coded string.
        Dim methodName As String = MethodBase.GetCurrentMethod.Name
        ' The Try/Finally pairing means the METHOD_END entry is written whether the element writes
        ' succeed or throw.
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            '='========================================
            '= SHA010.txt
            '='========================================

            '更正の請求書であるか否か
            If _t305ipnsnk.Frke_kizk_flg = True Then
                ' True writes "1". Any value that does not compare equal to True takes the Else
                ' branch and writes "2", so this element always receives one of the two codes.
                SetSingleElementValue(xElement, "AAI00115", 0, "1", "FLAG")
            Else
                SetSingleElementValue(xElement, "AAI00115", 0, "2", "FLAG")
            End If

            '申告書区分
            Dim sinkokusho_kbn As String
            ' shinkokusho_kbn holds the normalized name text, while sinkokusho_kbn holds the code
            ' derived from it. The names differ by one letter, so keep them apart when editing.
            Dim shinkokusho_kbn As String
            ' Checking for Nothing before Trim keeps a missing name from raising a
            ' NullReferenceException. The Nothing then flows through the comparisons below and
            ' yields no code.
            If IsNothing(_t305ipnsnk.Snkksh_mei) Then
                shinkokusho_kbn = Nothing
            Else
                shinkokusho_kbn = _t305ipnsnk.Snkksh_mei.Trim
                ' Normalization runs in three steps: trim the ends, convert full-width characters
                ' to half-width through BRAString, then strip half-width spaces. For example, " 修正
                ' 確定 " ends up as "修正確定" and maps to "3".
                Dim BRAstr As New Cylelix.BRA.BRABox.Util.BRAString(shinkokusho_kbn)
                BRAstr.ConvertZenkakuToHankaku()
                shinkokusho_kbn = BRAstr.ToString
                ' Stripping half-width spaces after the conversion also removes any half-width
                ' spaces present once the conversion has run, so inner spacing cannot block a
                ' match.
                shinkokusho_kbn = shinkokusho_kbn.Replace(" ", "")
            End If
            ' Only these four exact strings produce a code: 確定 → "1", 中間 → "2", 修正確定 → "3", 修正中間 →
            ' "4". Any other text, including Nothing, falls through to the Else branch.
            If shinkokusho_kbn = "確定" Then
                sinkokusho_kbn = "1"
            ElseIf shinkokusho_kbn = "中間" Then
                sinkokusho_kbn = "2"
            ElseIf shinkokusho_kbn = "修正確定" Then
                sinkokusho_kbn = "3"
            ElseIf shinkokusho_kbn = "修正中間" Then
                sinkokusho_kbn = "4"
            Else
                ' An unrecognized or missing name yields Nothing rather than a default code, and
                ' that Nothing is still passed to SetSingleElementValue.
                sinkokusho_kbn = Nothing
            End If
            SetSingleElementValue(xElement, "AAI00150", 0, sinkokusho_kbn, "FLAG")

            '事業年度自
            Dim jigyo_nendo_str_date As String
            ' A missing start date passes Nothing to the element instead of calling EditYMD.
            If IsNothing(_t305ipnsnk.Chkn_snkk_ji_date) Then
                jigyo_nendo_str_date = Nothing
            Else
                Dim commonPLayer As New KS02CommonPLayer
                ' EditYMD receives the input pattern "yyyyMMdd", the stored value and the output
                ' pattern "gjjMMdd". Every date block in this module uses this same call shape.
                jigyo_nendo_str_date = commonPLayer.EditYMD("yyyyMMdd", _t305ipnsnk.Chkn_snkk_ji_date, "gjjMMdd")
            End If
            SetSingleElementValue(xElement, "AAI00170", 0, jigyo_nendo_str_date, "DATE")

            '事業年度至
            Dim jigyo_nendo_end_date As String
            ' The end date goes through the same Nothing check and conversion as the start date,
            ' using its own KS02CommonPLayer instance.
            If IsNothing(_t305ipnsnk.Chkn_snkk_itr_date) Then
                jigyo_nendo_end_date = Nothing
            Else
                Dim commonPLayer As New KS02CommonPLayer
                jigyo_nendo_end_date = commonPLayer.EditYMD("yyyyMMdd", _t305ipnsnk.Chkn_snkk_itr_date, "gjjMMdd")
            End If
            SetSingleElementValue(xElement, "AAI00180", 0, jigyo_nendo_end_date, "DATE")


            '課税売上割合
            Dim kazei_uriage_wrai As Boolean?
            ' The result is True only when the amount is below zero, so a zero or positive amount
            ' leads to "2". If the amount is a nullable value holding Nothing, the lifted
            ' comparison gives Nothing, which also fails the = True test.
            Dim kazei_uriage_exist As Boolean? = _t305ipnsnk.Chhoz_chhoshohz_gki_kngk < 0
            If kazei_uriage_exist = True Then
                ' A non-empty account number or savings number forces False regardless of the
                ' flag. The stored flag decides only when both numbers are Nothing or empty.
                If Not String.IsNullOrEmpty(_t305ipnsnk.Knyu_kkn_koza_no) OrElse Not String.IsNullOrEmpty(_t305ipnsnk.Knyu_kkn_ychkn_no) Then
                    kazei_uriage_wrai = False
                Else
                    ' Example: an amount of -5000 with both numbers empty and the flag True writes
                    ' "1". The same amount with an account number filled in writes "2". An amount
                    ' of 0 writes "2" without looking at the numbers or the flag.
                    kazei_uriage_wrai = _t305ipnsnk.Knyu_kkn_kuknuktr_kuzturk_ryu_flg
                End If
            Else
                kazei_uriage_wrai = False
            End If
            ' Because the test is = True, a False result and a Nothing result both write "2".
            If kazei_uriage_wrai = True Then
                SetSingleElementValue(xElement, "AAI00250", 0, "1", "FLAG")
            Else
                SetSingleElementValue(xElement, "AAI00250", 0, "2", "FLAG")
            End If

            '適用除外規定の適用の有無
            SetSingleElementValue(xElement, "AAI00230", 0, "2", "FLAG")

            '控除の特例の規定の適用の有無
            SetSingleElementValue(xElement, "AAI00240", 0, "2", "FLAG")

            '課税標準額
            SetSingleElementValue(xElement, "AAJ00010", 0, _t305ipnsnk.Kzhyj_kngk, "MONEY")

            '消費税額
            SetSingleElementValue(xElement, "AAJ00020", 0, _t305ipnsnk.Shohz_kngk, "MONEY")

            '貸倒回収に係る消費税額
            SetSingleElementValue(xElement, "AAJ00030", 0, _t305ipnsnk.Kojkdi_chosz_kngk, "MONEY")

            '項目選択指示に基づく算出税額
            SetSingleElementValue(xElement, "AAJ00050", 0, _t305ipnsnk.Koj_tish_sirz_kngk, "MONEY")

            '控除対象仕入税額
            SetSingleElementValue(xElement, "AAJ00060", 0, _t305ipnsnk.Knpt_tik_kngk, "MONEY")

            '返還等対価に係る税額
            SetSingleElementValue(xElement, "AAJ00070", 0, _t305ipnsnk.Ksdr_kngk, "MONEY")

            '貸倒れに係る消費税額
            SetSingleElementValue(xElement, "AAJ00110", 0, _t305ipnsnk.Chkn_nfz_kngk, "MONEY")

            '控除過少調整税額
            SetSingleElementValue(xElement, "AAJ00150", 0, _t305ipnsnk.K_kktiz_kngk, "MONEY")

            '差引税額
            SetSingleElementValue(xElement, "AAJ00160", 0, _t305ipnsnk.Sshk_nfz_kngk, "MONEY")

            '控除不足還付税額
            SetSingleElementValue(xElement, "AAJ00180", 0, _t305ipnsnk.Kzssn_jottaik_kngk, "MONEY")

            '差引（中間）納税額　
            SetSingleElementValue(xElement, "AAJ00190", 0, _t305ipnsnk.Ssn_jottaik_kngk, "MONEY")

            '事前確定届出額（地方税）
            SetSingleElementValue(xElement, "AAK00020", 0, _t305ipnsnk.Chhokoj_fskknpz_kngk, "MONEY")

            '控除用課税仕入れ返還等対価に係る譲渡割額（地方税）
            SetSingleElementValue(xElement, "AAK00030", 0, _t305ipnsnk.Chho_sshkz_kngk, "MONEY")

            '控除対象仕入れ税額（控除不足還付税額）（地方税）　
            SetSingleElementValue(xElement, "AAK00050", 0, _t305ipnsnk.Chho_knp_kngk, "MONEY")

            '返還等対価に係る税額（地方税）
            SetSingleElementValue(xElement, "AAK00060", 0, _t305ipnsnk.Chho_noz_kngk, "MONEY")

            '貸倒れに係る税額（地方税）
            SetSingleElementValue(xElement, "AAK00070", 0, _t305ipnsnk.Chho_chknnf_jotwr_kngk, "MONEY")

            '控除過小調整税額（地方税）
            SetSingleElementValue(xElement, "AAK00110", 0, _t305ipnsnk.Chho_k_kkti_jotwr_kngk, "MONEY")

            '控除不足還付税額（地方税）
            SetSingleElementValue(xElement, "AAK00120", 0, _t305ipnsnk.Chho_sshknof_jotwr_kngk, "MONEY")


            '寄附金額の該当区分
            If _t305ipnsnk.Gep_kjn_kbn.ToString = "1" OrElse _t305ipnsnk.Gep_kjn_kbn.ToString = "2" Then
                ' The value is passed on only when its text form is exactly "1" or "2", and it is
                ' the original value, not its string, that gets written. Anything else, such as
                ' "0" or "3", writes Nothing. Example: a stored 2 prints as "2" and is passed
                ' through as 2.
                SetSingleElementValue(xElement, "AAL00010", 0, _t305ipnsnk.Gep_kjn_kbn, "FLAG")
            Else
                SetSingleElementValue(xElement, "AAL00010", 0, Nothing, "FLAG")
            End If

            '農林中央金庫等への寄附金の該当区分
            If _t305ipnsnk.Nbh_kjn_kbn.ToString = "1" OrElse _t305ipnsnk.Nbh_kjn_kbn.ToString = "2" Then
                ' Same "1"/"2" filter as the element above; any other value writes Nothing.
                SetSingleElementValue(xElement, "AAL00020", 0, _t305ipnsnk.Nbh_kjn_kbn, "FLAG")
            Else
                SetSingleElementValue(xElement, "AAL00020", 0, Nothing, "FLAG")
            End If

            '受贈寄附金の該当区分
            If _t305ipnsnk.Koj_snkkjn_kbn.ToString = "1" OrElse _t305ipnsnk.Koj_snkkjn_kbn.ToString = "2" Then
                ' Same filter again, applied to Koj_snkkjn_kbn.
                SetSingleElementValue(xElement, "AAL00030", 0, _t305ipnsnk.Koj_snkkjn_kbn, "FLAG")
            Else
                SetSingleElementValue(xElement, "AAL00030", 0, Nothing, "FLAG")
            End If

            '現物による寄附等該当区分
            If _t305ipnsnk.Gnknshg_kaik_kbn.ToString = "1" OrElse _t305ipnsnk.Gnknshg_kaik_kbn.ToString = "2" Then
                SetSingleElementValue(xElement, "AAL00040", 0, _t305ipnsnk.Gnknshg_kaik_kbn, "FLAG")
            Else
                SetSingleElementValue(xElement, "AAL00040", 0, Nothing, "FLAG")
            End If

            '仮決算に基づく中間（確定）申告の該当区分
            If _t305ipnsnk.Snkjkksk_kbn.ToString = "1" OrElse _t305ipnsnk.Snkjkksk_kbn.ToString = "2" Then
                ' Same filter for the AAM00010 element.
                SetSingleElementValue(xElement, "AAM00010", 0, _t305ipnsnk.Snkjkksk_kbn, "FLAG")
            Else
                SetSingleElementValue(xElement, "AAM00010", 0, Nothing, "FLAG")
            End If

            '適格請求書発行事業者の課税仕入れに関する経過措置適用区分等
            Dim ksn_kobztio_flg As Boolean = If(_t305ipnsnk.Kojz_ksn_kobztio_flg, True, False)
            ' If(flag, True, False) collapses each flag into a plain Boolean. For a nullable flag,
            ' Nothing is treated as False.
            Dim ksn_ikazhre_flg As Boolean = If(_t305ipnsnk.Kojz_ksn_ikazhre_flg, True, False)
            Dim kojz_ksn_zngkkoj_flg As Boolean = If(_t305ipnsnk.Kojz_ksn_zngkkoj_flg, True, False)
            Dim zkoj_kikst_nwrtkri_flg As Boolean = If(_t305ipnsnk.Zkoj_kikst_nwrtkri_flg, True, False)
            Dim tekikakuseikyu_sn_keiat As String
            ' The branches are checked in priority order. zkoj_kikst_nwrtkri_flg wins over the
            ' other three and yields "8", after which "1", "2" and "3" are tried in turn.
            If zkoj_kikst_nwrtkri_flg Then
                ' Example: if both zkoj_kikst_nwrtkri_flg and ksn_kobztio_flg are True, the code
                ' is "8". Reordering the branches would change it to "1".
                tekikakuseikyu_sn_keiat = "8"
                SetSingleElementValue(xElement, "AAM00020", 0, tekikakuseikyu_sn_keiat, "FLAG")
            ElseIf ksn_kobztio_flg Then
                tekikakuseikyu_sn_keiat = "1"
                SetSingleElementValue(xElement, "AAM00020", 0, tekikakuseikyu_sn_keiat, "FLAG")
            ElseIf ksn_ikazhre_flg Then
                tekikakuseikyu_sn_keiat = "2"
                SetSingleElementValue(xElement, "AAM00020", 0, tekikakuseikyu_sn_keiat, "FLAG")
            ElseIf kojz_ksn_zngkkoj_flg Then
                tekikakuseikyu_sn_keiat = "3"
                SetSingleElementValue(xElement, "AAM00020", 0, tekikakuseikyu_sn_keiat, "FLAG")
            Else
                ' With none of the four flags set, Nothing is written to AAM00020.
                tekikakuseikyu_sn_keiat = Nothing
                SetSingleElementValue(xElement, "AAM00020", 0, tekikakuseikyu_sn_keiat, "FLAG")
            End If

            '限界控除額のうち本店配分額若しくは他店配分額を参考として付す場合の当該限界控除額
            SetSingleElementValue(xElement, "AAM00030", 0, _t305ipnsnk.Kjkkn_kzurag_kngk, "MONEY")

        Catch ex As Exception
            ' The exception is rethrown unchanged with its stack trace, after the Finally block
            ' writes the end log.
            Throw
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Sub

    ''' <summary>
    ''' 要素を設定します(XFASHA010.txt)
    ''' </summary>
    Private Sub SetEleSHA010_2(ByRef xElement As XElement)
        ' Same logging frame as SetEleSHA010_1: reflection supplies the name, and Finally writes
        ' the end entry on every exit.
        Dim methodName As String = MethodBase.GetCurrentMethod.Name
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            '='========================================
            '= SHA010.txt
            '='========================================
            '申告書区分2
            Dim sinkokusho_kbn As String
            Dim shinkokusho_kbn As String
            ' Uses the same Nothing check, normalization and four-way mapping as SetEleSHA010_1,
            ' but reads this record and writes the code to AAN00120.
            If IsNothing(_t352_shohizei_ippan_shinkokusho_dai2hyo.Snkksh_mei) Then
                shinkokusho_kbn = Nothing
            Else
                shinkokusho_kbn = _t352_shohizei_ippan_shinkokusho_dai2hyo.Snkksh_mei.Trim
                Dim BRAstr As New Cylelix.BRA.BRABox.Util.BRAString(shinkokusho_kbn)
                BRAstr.ConvertZenkakuToHankaku()
                shinkokusho_kbn = BRAstr.ToString
                shinkokusho_kbn = shinkokusho_kbn.Replace(" ", "")
            End If
            If shinkokusho_kbn = "確定" Then
                sinkokusho_kbn = "1"
            ElseIf shinkokusho_kbn = "中間" Then
                sinkokusho_kbn = "2"
            ElseIf shinkokusho_kbn = "修正確定" Then
                sinkokusho_kbn = "3"
            ElseIf shinkokusho_kbn = "修正中間" Then
                sinkokusho_kbn = "4"
            Else
                sinkokusho_kbn = Nothing
            End If
            SetSingleElementValue(xElement, "AAN00120", 0, sinkokusho_kbn, "FLAG")

            '課税資産の譲渡等の全体に係る課税標準額に対する消費税額の明細　経過措置の対象となる取引の内容　自
            Dim kikan_str_date As String
            ' Both period dates come from Chkn_snkk_str_date and Chkn_snkk_end_date of the same
            ' record and use the same EditYMD patterns. A missing date writes Nothing.
            If IsNothing(_t352_shohizei_ippan_shinkokusho_dai2hyo.Chkn_snkk_str_date) Then
                kikan_str_date = Nothing
            Else
                Dim commonPLayer As New KS02CommonPLayer
                kikan_str_date = commonPLayer.EditYMD("yyyyMMdd", _t352_shohizei_ippan_shinkokusho_dai2hyo.Chkn_snkk_str_date, "gjjMMdd")
            End If
            SetSingleElementValue(xElement, "AAN00140", 0, kikan_str_date, "DATE")

            '課税資産の譲渡等の全体に係る課税標準額に対する消費税額の明細　経過措置の対象となる取引の内容　至
            Dim kikan_end_date As String
            If IsNothing(_t352_shohizei_ippan_shinkokusho_dai2hyo.Chkn_snkk_end_date) Then
                kikan_end_date = Nothing
            Else
                Dim commonPLayer As New KS02CommonPLayer
                kikan_end_date = commonPLayer.EditYMD("yyyyMMdd", _t352_shohizei_ippan_shinkokusho_dai2hyo.Chkn_snkk_end_date, "gjjMMdd")
            End If
            SetSingleElementValue(xElement, "AAN00150", 0, kikan_end_date, "DATE")

            '課税標準額
            SetSingleElementValue(xElement, "AAP00000", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Kzhyj_kngk, "MONEY")

            '課税資産の譲渡等の全体に係る課税標準額に対する消費税額の明細　(1)6.3%適用分の合計額
            SetSingleElementValue(xElement, "AAQ00010", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchiwake_kazei_shisan_joto_gaku_3pc, "MONEY")

            '課税資産の譲渡等の全体に係る課税標準額に対する消費税額の明細　(2)7.8%適用分の合計額
            SetSingleElementValue(xElement, "AAQ00020", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchiwake_kazei_shisan_joto_gaku_4pc, "MONEY")

            '課税資産の譲渡等の全体に係る課税標準額に対する消費税額の明細　(3)6.24%適用分の合計額
            SetSingleElementValue(xElement, "AAQ00030", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchiwake_kazei_shisan_joto_gaku_6p3pc, "MONEY")

            '課税資産の譲渡等の全体に係る課税標準額に対する消費税額の明細　(3)7.8%適用分の合計額
            SetSingleElementValue(xElement, "AAQ00040", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchiwake_kazei_shisan_joto_gaku_6p24pc, "MONEY")

            '課税資産の譲渡等の全体に係る課税標準額に対する消費税額の明細　税率が異なる場合の課税資産の譲渡等の対価の額の合計額　(4)地方消費税の課税標準となる消費税額　
            SetSingleElementValue(xElement, "AAQ00050", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchiwake_kazei_shisan_joto_gaku_7p8pc, "MONEY")

            '消費税額 課税資産の譲渡等の全体に係る課税標準額に対する消費税額の明細　(1）6.3%適用分の合計額
            SetSingleElementValue(xElement, "AAT00010", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchwk_shohz_3pc_kngk, "MONEY")

            '消費税額 課税資産の譲渡等の全体に係る課税標準額に対する消費税額の明細　(2）7.8%適用分の合計額
            SetSingleElementValue(xElement, "AAT00020", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchwk_shohz_4pc_kngk, "MONEY")

            '消費税額 課税資産の譲渡等の全体に係る課税標準額に対する消費税額の明細　(3）6.24%適用分の合計額
            SetSingleElementValue(xElement, "AAT00030", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchiwake_shohi_zei_gaku_6p3pc, "MONEY")

            '消費税額 課税資産の譲渡等の全体に係る課税標準額に対する消費税額の明細　(3）7.8%適用分の合計額
            SetSingleElementValue(xElement, "AAT00040", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchiwake_shohi_zei_gaku_6p24pc, "MONEY")

            '消費税額 課税資産の譲渡等の全体に係る課税標準額に対する消費税額の明細　（4）地方消費税の課税標準となる消費税額　
            SetSingleElementValue(xElement, "AAT00050", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchiwake_shohi_zei_gaku_7p8pc, "MONEY")

            '返還等に係る消費税額の明細　返還等対価に係る税額
            SetSingleElementValue(xElement, "AAV00010", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchiwake_knpt_tik_kngk_uriage_henkan_zei_gaku, "MONEY")

            '返還等対価に係る消費税額　7.8%適用　課税資産の譲渡等を行った時に領収した対価合計額 自　
            SetSingleElementValue(xElement, "AAW00020", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchiwake_chiho_kazeihyojun_zei_gaku_4pc, "MONEY")

            '返還等対価に係る消費税額　6.24%適用　課税資産の譲渡等を行った時に領収した対価合計額 自　
            SetSingleElementValue(xElement, "AAW00030", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchiwake_chiho_kazeihyojun_zei_gaku_6p3pc, "MONEY")

            '返還等対価に係る消費税額　7.8%適用　課税資産の譲渡等を行った時に領収した対価合計額 自　
            SetSingleElementValue(xElement, "AAW00040", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchiwake_chiho_kazeihyojun_zei_gaku_6p24pc_7p8pc, "MONEY")

        Catch ex As Exception
            ' Propagates the exception unchanged to the caller once the end entry is logged.
            Throw
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Sub

#End Region

#Region "XFASHA020.txt"

    ''' <summary>
    ''' 要素を設定します(XFASHA020.txt)
    ''' </summary>
    Private Sub SetEleSHA020_1(ByRef xElement As XElement)
        ' Fills the SHA020 codes from _t302knisnk and also reads _t379_shzsnkst in two places, so
        ' both records must be loaded before this runs.
        Dim methodName As String = MethodBase.GetCurrentMethod.Name
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            '='=====================================================================
            '= SHA020.txt
            '='=====================================================================
            '確定申告書付表4（2/2項目提出あり）　更正の請求書であるか否かの別
            If _t302knisnk.Frke_kizk_flg = True Then
                ' Same rule as AAI00115: True writes "1", and everything else writes "2".
                SetSingleElementValue(xElement, "ABH00115", 0, "1", "FLAG")
            Else
                SetSingleElementValue(xElement, "ABH00115", 0, "2", "FLAG")
            End If

            '申告書区分
            Dim sinkokusho_kbn As String
            Dim shinkokusho_kbn As String
            ' Same normalization and four-way mapping as in the SHA010 methods, writing the
            ' resulting code to ABH00150.
            If IsNothing(_t302knisnk.Snkksh_mei) Then
                shinkokusho_kbn = Nothing
            Else
                shinkokusho_kbn = _t302knisnk.Snkksh_mei.Trim
                Dim BRAstr As New Cylelix.BRA.BRABox.Util.BRAString(shinkokusho_kbn)
                BRAstr.ConvertZenkakuToHankaku()
                shinkokusho_kbn = BRAstr.ToString
                shinkokusho_kbn = shinkokusho_kbn.Replace(" ", "")
            End If
            If shinkokusho_kbn = "確定" Then
                sinkokusho_kbn = "1"
            ElseIf shinkokusho_kbn = "中間" Then
                sinkokusho_kbn = "2"
            ElseIf shinkokusho_kbn = "修正確定" Then
                sinkokusho_kbn = "3"
            ElseIf shinkokusho_kbn = "修正中間" Then
                sinkokusho_kbn = "4"
            Else
                sinkokusho_kbn = Nothing
            End If
            SetSingleElementValue(xElement, "ABH00150", 0, sinkokusho_kbn, "FLAG")

            '事業年度自
            Dim kikan_str_date As String
            ' Period dates use the same Nothing check and EditYMD patterns as the other date
            ' blocks.
            If IsNothing(_t302knisnk.Chkn_snkk_str_date) Then
                kikan_str_date = Nothing
            Else
                Dim commonPLayer As New KS02CommonPLayer
                kikan_str_date = commonPLayer.EditYMD("yyyyMMdd", _t302knisnk.Chkn_snkk_str_date, "gjjMMdd")
            End If
            SetSingleElementValue(xElement, "ABH00170", 0, kikan_str_date, "DATE")

            '事業年度至
            Dim kikan_end_date As String
            If IsNothing(_t302knisnk.Chkn_snkk_end_date) Then
                kikan_end_date = Nothing
            Else
                Dim commonPLayer As New KS02CommonPLayer
                kikan_end_date = commonPLayer.EditYMD("yyyyMMdd", _t302knisnk.Chkn_snkk_end_date, "gjjMMdd")
            End If
            SetSingleElementValue(xElement, "ABH00180", 0, kikan_end_date, "DATE")

            '課税売上割合
            Dim kazei_uriage_wrai As Boolean?
            ' Same rule as in SetEleSHA010_1. When the amount is negative and both number fields
            ' are empty, the stored flag decides between "1" and "2"; every other case writes "2".
            Dim kazei_uriage_exist As Boolean? = _t302knisnk.Chhoz_chhoshohz_gki_kngk < 0
            If kazei_uriage_exist = True Then
                If Not String.IsNullOrEmpty(_t302knisnk.Knyu_kkn_koza_no) OrElse Not String.IsNullOrEmpty(_t302knisnk.Knyu_kkn_ychkn_no) Then
                    kazei_uriage_wrai = False
                Else
                    kazei_uriage_wrai = _t302knisnk.Knyu_kkn_kuknuktr_kuzturk_ryu_flg
                End If
            Else
                kazei_uriage_wrai = False
            End If
            If kazei_uriage_wrai = True Then
                SetSingleElementValue(xElement, "ABH00250", 0, "1", "FLAG")
            Else
                SetSingleElementValue(xElement, "ABH00250", 0, "2", "FLAG")
            End If

            '適用除外規定の適用の有無
            SetSingleElementValue(xElement, "ABH00230", 0, "2", "FLAG")

            '控除の特例の規定の適用の有無
            SetSingleElementValue(xElement, "ABH00240", 0, "2", "FLAG")

            '課税標準額
            SetSingleElementValue(xElement, "ABI00010", 0, _t302knisnk.Kzhyj_kngk, "MONEY")

            '消費税額
            SetSingleElementValue(xElement, "ABI00020", 0, _t302knisnk.Shohz_kngk, "MONEY")

            '返還等対価に係る税額
            SetSingleElementValue(xElement, "ABI00030", 0, _t302knisnk.Ksdr_kaish_shohz_kngk, "MONEY")

            '項目選択指示に基づく算出税額
            SetSingleElementValue(xElement, "ABI00050", 0, _t302knisnk.Koj_tish_sirz_kngk, "MONEY")

            '控除対象仕入税額
            SetSingleElementValue(xElement, "ABI00060", 0, _t302knisnk.Knpt_tik_kngk, "MONEY")

            '返還等対価に係る税額
            SetSingleElementValue(xElement, "ABI00070", 0, _t302knisnk.Ksdr_kngk, "MONEY")

            '貸倒れに係る消費税額
            SetSingleElementValue(xElement, "ABI00110", 0, _t302knisnk.Chkn_nfz_kngk, "MONEY")

            '控除過少調整税額
            SetSingleElementValue(xElement, "ABI00150", 0, _t302knisnk.K_kktiz_kngk, "MONEY")

            '差引税額
            SetSingleElementValue(xElement, "ABI00160", 0, _t302knisnk.Sshk_nfz_kngk, "MONEY")

            '控除不足還付税額
            If _t379_shzsnkst.Nwrtkri_tky_flg Then
                ' When Nwrtkri_tky_flg is set, Nothing is written here instead of
                ' Kzkkn_kzurag_kngk. The same flag sets ABY00000 to "1" at the end of the method,
                ' so these two elements change together.
                SetSingleElementValue(xElement, "ABI00170", 0, Nothing, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABI00170", 0, _t302knisnk.Kzkkn_kzurag_kngk, "MONEY")
            End If

            '限界控除額のうち本店配分額若しくは他店配分額を参考として付す場合の当該限界控除額 
            SetSingleElementValue(xElement, "ABI00180", 0, _t302knisnk.Kjkkn_kzurag_kngk, "MONEY")

            '事前確定届出額（地方税）
            SetSingleElementValue(xElement, "ABJ00020", 0, _t302knisnk.Chhokoj_fskknpz_kngk, "MONEY")

            '控除用課税仕入れ返還等対価に係る譲渡割額（地方税）
            SetSingleElementValue(xElement, "ABJ00030", 0, _t302knisnk.Chho_sshkz_kngk, "MONEY")

            '控除対象仕入れ税額（引ききれない金額）（地方税）
            SetSingleElementValue(xElement, "ABJ00050", 0, _t302knisnk.Chho_knp_kngk, "MONEY")

            '返還等対価に係る税額（地方税）
            SetSingleElementValue(xElement, "ABJ00060", 0, _t302knisnk.Chho_noz_kngk, "MONEY")

            '貸倒れに係る税額（地方税）
            SetSingleElementValue(xElement, "ABJ00070", 0, _t302knisnk.Chho_chknnf_jotwr_kngk, "MONEY")

            '控除過小調整税額（地方税）
            SetSingleElementValue(xElement, "ABJ00110", 0, _t302knisnk.Chho_k_kkti_jotwr_kngk, "MONEY")

            '控除不足還付税額（地方税）
            SetSingleElementValue(xElement, "ABJ00120", 0, _t302knisnk.Chho_sshknof_jotwr_kngk, "MONEY")

            '寄附金額の該当区分 
            If _t302knisnk.Gep_kjn_kbn.ToString = "1" OrElse _t302knisnk.Gep_kjn_kbn.ToString = "2" Then
                ' Same "1"/"2" filter as in SetEleSHA010_1, now writing the ABK codes; other
                ' values write Nothing.
                SetSingleElementValue(xElement, "ABK00010", 0, _t302knisnk.Gep_kjn_kbn, "FLAG")
            Else
                SetSingleElementValue(xElement, "ABK00010", 0, Nothing, "FLAG")
            End If

            '農林中央金庫等の寄附金の該当区分 
            If _t302knisnk.Nbh_kjn_kbn.ToString = "1" OrElse _t302knisnk.Nbh_kjn_kbn.ToString = "2" Then
                SetSingleElementValue(xElement, "ABK00020", 0, _t302knisnk.Nbh_kjn_kbn, "FLAG")
            Else
                SetSingleElementValue(xElement, "ABK00020", 0, Nothing, "FLAG")
            End If

            '受贈寄附金の該当区分
            If _t302knisnk.Koj_snkkjn_kbn.ToString = "1" OrElse _t302knisnk.Koj_snkkjn_kbn.ToString = "2" Then
                SetSingleElementValue(xElement, "ABK00030", 0, _t302knisnk.Koj_snkkjn_kbn, "FLAG")
            Else
                SetSingleElementValue(xElement, "ABK00030", 0, Nothing, "FLAG")
            End If

            '現物による寄附等該当区分
            If _t302knisnk.Gnknshg_kaik_kbn.ToString = "1" OrElse _t302knisnk.Gnknshg_kaik_kbn.ToString = "2" Then
                SetSingleElementValue(xElement, "ABK00040", 0, _t302knisnk.Gnknshg_kaik_kbn, "FLAG")
            Else
                SetSingleElementValue(xElement, "ABK00040", 0, Nothing, "FLAG")
            End If

            '仮決算に基づく中間（確定）の申告の該当区分
            If _t302knisnk.Snkjkksk_kbn.ToString = "1" OrElse _t302knisnk.Snkjkksk_kbn.ToString = "2" Then
                ' Same filter for the ABL00010 element.
                SetSingleElementValue(xElement, "ABL00010", 0, _t302knisnk.Snkjkksk_kbn, "FLAG")
            Else
                SetSingleElementValue(xElement, "ABL00010", 0, Nothing, "FLAG")
            End If

            '差引地方消費税の課税標準となる消費税額及び納税額の譲渡割額 譲渡割額
            SetSingleElementValue(xElement, "ABL00040", 0, _t302knisnk.D1kzurag_kngk, "MONEY")

            '差引地方消費税の課税標準となる消費税額及び納税額の譲渡割額 納税額
            SetSingleElementValue(xElement, "ABL00050", 0, _t302knisnk.D1urag_wrai_su, "NUMBER")

            '差引地方消費税の課税標準となる消費税額及び納税額の控除不足還付額 小計(　　　　) 譲渡割額
            SetSingleElementValue(xElement, "ABL00070", 0, _t302knisnk.D2kzurag_kngk, "MONEY")

            '差引地方消費税の課税標準となる消費税額及び納税額の控除不足還付額 小計(　　　　) 納税額
            SetSingleElementValue(xElement, "ABL00080", 0, _t302knisnk.D2urag_wrai_su, "NUMBER")

            '差引地方消費税の課税標準となる消費税額及び納税額の控除不足還付額小計(　　　　) 譲渡割額 
            SetSingleElementValue(xElement, "ABL00100", 0, _t302knisnk.D3kzurag_kngk, "MONEY")

            '差引地方消費税の課税標準となる消費税額及び納税額の控除不足還付額小計(　　　　) 納税額
            SetSingleElementValue(xElement, "ABL00110", 0, _t302knisnk.D3urag_wrai_su, "NUMBER")

            '中間納付額 譲渡割額  
            SetSingleElementValue(xElement, "ABL00130", 0, _t302knisnk.D4kzurag_kngk, "MONEY")

            '中間納付額 納税額 
            SetSingleElementValue(xElement, "ABL00140", 0, _t302knisnk.D4urag_wrai_su, "NUMBER")

            '納付税額(５）－（６）又は納付額(８)＋（９）－（１０）の納税額|譲渡割額  
            SetSingleElementValue(xElement, "ABL00160", 0, _t302knisnk.D5kzurag_kngk, "MONEY")

            '納付税額(５）－（６）又は納付額(８)＋（９）－（１０）の納税額|納税額 
            SetSingleElementValue(xElement, "ABL00170", 0, _t302knisnk.D5urag_wrai_su, "NUMBER")

            '譲渡割額納付額（１１）－（１２）（還付額）の納税額 譲渡割額   
            SetSingleElementValue(xElement, "ABL00190", 0, _t302knisnk.D6kzurag_kngk, "MONEY")

            '譲渡割額納付額（１１）－（１２）（還付額）の納税額 税額   
            SetSingleElementValue(xElement, "ABL00200", 0, _t302knisnk.D6urag_wrai_su, "NUMBER")

            '譲渡割額納付額（１１）－（１２）（還付額）の納税額 都道府県  
            If _t302knisnk.Tkrksn_kbn.ToString = "1" OrElse _t302knisnk.Tkrksn_kbn.ToString = "2" Then
                ' Tkrksn_kbn uses the same filter: only "1" or "2" is passed through, and anything
                ' else writes Nothing.
                SetSingleElementValue(xElement, "ABL00210", 0, _t302knisnk.Tkrksn_kbn, "FLAG")
            Else
                SetSingleElementValue(xElement, "ABL00210", 0, Nothing, "FLAG")
            End If

            '付加価値割額に係る課税標準額、消費税額、税額計算及び申告納付額　付加価値割額　更正に（項目提出）
            Dim fukakachikangen_teisei_tky_flg As String
            ' ABY00000 mirrors the flag that blanked ABI00170. It is "1" when the flag is set and
            ' "2" otherwise, so this element is never Nothing.
            If _t379_shzsnkst.Nwrtkri_tky_flg Then
                fukakachikangen_teisei_tky_flg = "1"
            Else
                fukakachikangen_teisei_tky_flg = "2"
            End If
            SetSingleElementValue(xElement, "ABY00000", 0, fukakachikangen_teisei_tky_flg, "FLAG")

        Catch ex As Exception
            ' Rethrown unchanged, after the Finally block logs the end.
            Throw
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Sub

#End Region

End Module
End Namespace
