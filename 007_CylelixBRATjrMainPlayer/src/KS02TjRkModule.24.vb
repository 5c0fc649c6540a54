' Copies tax figures from module-level record fields into an XElement, one entity id at a time,
' through SetSingleElementValue, tagging each value as FLAG, DATE, MONEY or NUMBER. SetEleSHA010_1
' and SetEleSHA020_1 read two different records but follow the same pattern. They turn a free-text
' return-type label into the codes 1 to 4, reformat period dates with EditYMD, and derive flags
' from booleans, a negative-total check and account fields. SetEleSHA010_2 reads a third record
' and passes amounts straight through. SetEleSHA020_1 also reads _t379_shzsnkst, which both blanks
' one amount and sets the final flag. Each method needs its source records filled in before it is
' called, logs start and end, and rethrows any failure.
Imports Cylelix.BRA.BRABox.Util
Imports Cylelix.BRA.Common.Common
Imports System.Diagnostics.CodeAnalysis

''' <summary>
''' 共通処理:KS02TjRkModuleの一部
''' </summary>
Partial Public Module KS02TjRkModule

    '消費税申告書第1表 （経過措置対象課税資産の譲渡等がある場合）
    '経過措置適用税額控除しない消費税額計算表
    '消費税及び地方消費税申告書第2表
    '消費税状態

    ''' <summary>
    '''  共通部 消費税集計 SHA010_1のデータを設定
    ''' </summary>
    ''' <param name="xElement"></param>
    ''' <remarks>消費税集計(SHA010_1の要素を設定する</remarks>
    <SuppressMessage("Microsoft.Maintainability", "CA1506:AvoidExcessiveClassCoupling")>
    Private Sub SetEleSHA010_1(ByRef xElement As XElement)

        ' The method name comes from reflection, so the METHOD_START and METHOD_END log entries
        ' always carry this method's real name, even if the code is copied into another method.
        Dim currentMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim strChknnfMngp_shwk As String
        Dim wareki_ymd As String
        Dim wareki_itr_ymd As String
        Dim strC3Kj_DataSrkp As String
        Dim strKSCommonFuncSample As String
        Dim strSnkksh As String
        Dim bl_Kojz_ksn_kobztio_flg As Boolean
        Dim bl_Kojz_ksn_ikazhre_flg As Boolean
        Dim bl_Kojz_ksn_zngkkoj_flg As Boolean
        Dim bl_Zkoj_kikst_nwrtkri_flg As Boolean
        Dim strKS02TypeControl As String
        Dim strGepKjnKbn As String

        ' Every step runs inside Try/Finally, so the end log entry is written whether the element
        ' writes succeed or throw. If a source record such as _t305ipnsnk is Nothing, the first
        ' property access throws a NullReferenceException, and the Catch passes it on to the
        ' caller.
        Try
            _logger.WriteInfoLog(currentMethodName, "METHOD_START", Nothing, Nothing)


            '消費税集計（SHA010_1）の要素を設定する
            'SHA010 モジュール共通部　ID:AAI
            'ENTITY[@id='AAI00115']：1(する)/2(しない)
            If _t305ipnsnk.Frke_kizk_flg = True Then
                ' Only a Frke_kizk_flg equal to True gives "1"; any other value falls to "2", so
                ' AAI00115 always receives one of the two codes.
                strChknnfMngp_shwk = "1"
            Else
                strChknnfMngp_shwk = "2"
            End If
            SetSingleElementValue(xElement, "AAI00115", 0, strChknnfMngp_shwk, "FLAG")

            '（確定）消費税集計表．修正区分
            'ENTITY[@id='AAI00150']：1(確定)/2(中間)/3(修正確定)/4(修正中間)
            If _t305ipnsnk.Snkksh_mei Is Nothing Then
                ' A missing label stays Nothing and matches none of the four labels below, so
                ' AAI00150 is written with Nothing.
                strSnkksh = Nothing
            Else
                ' Trim removes only leading and trailing whitespace. The width conversion and
                ' space removal that follow normalize the inner text, so that spacing or width
                ' variants of the same label still match the comparisons below.
                strSnkksh = _t305ipnsnk.Snkksh_mei.Trim()

                Dim BraStringS As New BRAString(strSnkksh)
                ' 全角を半角に変換する
                BraStringS.ConvertZenkakuToHankaku()
                strSnkksh = BraStringS.ToString()
                ' Replace strips every half-width space left after the conversion. For example,
                ' "修正 確定" becomes "修正確定" and maps to "3", while Trim alone would leave it
                ' unmatched.
                strSnkksh = strSnkksh.Replace(" ", "")

            End If

            ' The comparison is exact and case-sensitive against the normalized text, and the four
            ' labels give codes 1 to 4 in order. Any other text, including a label with extra
            ' words, gives Nothing rather than a default code.
            If strSnkksh = "確定" Then

                strC3Kj_DataSrkp = "1"

            ElseIf strSnkksh = "中間" Then

                strC3Kj_DataSrkp = "2"

            ElseIf strSnkksh = "修正確定" Then

                strC3Kj_DataSrkp = "3"

            ElseIf strSnkksh = "修正中間" Then

                strC3Kj_DataSrkp = "4"


            Else
                strC3Kj_DataSrkp = Nothing
            End If
            ' The same label-to-code table is repeated in SetEleSHA010_2 and SetEleSHA020_1, so a
            ' change to the labels or codes has to be made in all three places to keep the
            ' sections consistent.
            SetSingleElementValue(xElement, "AAI00150", 0, strC3Kj_DataSrkp, "FLAG")

            '（確定）消費税集計表提出書．課税期間 自
            'ENTITY[@id='AAI00170']
            If Not _t305ipnsnk.Chkn_snkk_ji_date.HasValue Then
                wareki_ymd = Nothing
            Else
                ' A new KS02CommonPLayer is created for each conversion. The stored value goes
                ' through CStr and is read with the "yyyyMMdd" pattern, then rendered with the
                ' "gjjMMdd" pattern, so the stored value's text form must fit the input pattern.
                Dim commonPLayer As New KS02CommonPLayer()
                wareki_ymd = commonPLayer.EditYMD("yyyyMMdd", CStr(_t305ipnsnk.Chkn_snkk_ji_date.Value), "gjjMMdd")
            End If
            ' When the start date has no value, Nothing is passed with the DATE tag, and no
            ' conversion is tried.
            SetSingleElementValue(xElement, "AAI00170", 0, wareki_ymd, "DATE")

            '（確定）消費税集計表提出書．課税期間 至
            'ENTITY[@id='AAI00180']
            If Not _t305ipnsnk.Chkn_snkk_itr_date.HasValue Then
                wareki_itr_ymd = Nothing
            Else
                Dim commonPLayer As New KS02CommonPLayer()
                ' The period-end date follows the same conversion as the start date, with the same
                ' input and output patterns.
                wareki_itr_ymd = commonPLayer.EditYMD("yyyyMMdd", CStr(_t305ipnsnk.Chkn_snkk_itr_date.Value), "gjjMMdd")
            End If
            SetSingleElementValue(xElement, "AAI00180", 0, wareki_itr_ymd, "DATE")

            'ENTITY[@id='AAI00250']
            If _t305ipnsnk.Chhoz_chhoshohz_gki_kngk < 0 Then
                ' A "1" comes out only when the total amount is negative, both account-number
                ' fields are Nothing or empty, and the flag is True. For example, -500 with no
                ' account numbers and the flag set gives "1". The same -500 with either account
                ' number filled gives "2", and a total of 0 or more always gives "2".
                If Not String.IsNullOrEmpty(_t305ipnsnk.Knyu_kkn_koza_no) OrElse Not String.IsNullOrEmpty(_t305ipnsnk.Knyu_kkn_ychkn_no) Then '口座情報がある時
                    strKSCommonFuncSample = "2"
                Else 'ない時
                    If _t305ipnsnk.Knyu_kkn_kuknuktr_kuzturk_ryu_flg = True Then
                        strKSCommonFuncSample = "1"
                    Else
                        strKSCommonFuncSample = "2"
                    End If
                End If
            Else
                strKSCommonFuncSample = "2"
            End If
            ' AAI00230 and AAI00240 after this are always written with the fixed code "2",
            ' whatever the record holds.
            SetSingleElementValue(xElement, "AAI00250", 0, strKSCommonFuncSample, "FLAG")


            '[申告区分]
            'ENTITY[@id='AAI00230']
            SetSingleElementValue(xElement, "AAI00230", 0, "2", "FLAG")

            '[修正申告の事由区分]
            'ENTITY[@id='AAI00240']
            SetSingleElementValue(xElement, "AAI00240", 0, "2", "FLAG")

            '(A) 課税資産の譲渡等の対価の額
            'ENTITY[@id='AAJ00010']
            SetSingleElementValue(xElement, "AAJ00010", 0, _t305ipnsnk.Kzhyj_kngk, "MONEY")

            'ENTITY[@id='AAJ00020']
            SetSingleElementValue(xElement, "AAJ00020", 0, _t305ipnsnk.Shohz_kngk, "MONEY")

            'ENTITY[@id='AAJ00030']
            SetSingleElementValue(xElement, "AAJ00030", 0, _t305ipnsnk.Kojkdi_chosz_kngk, "MONEY")

            'ENTITY[@id='AAJ00050']
            SetSingleElementValue(xElement, "AAJ00050", 0, _t305ipnsnk.Koj_tish_sirz_kngk, "MONEY")

            'ENTITY[@id='AAJ00060']
            SetSingleElementValue(xElement, "AAJ00060", 0, _t305ipnsnk.Knpt_tik_kngk, "MONEY")

            'ENTITY[@id='AAJ00070']
            SetSingleElementValue(xElement, "AAJ00070", 0, _t305ipnsnk.Ksdr_kngk, "MONEY")

            '中間納付税額
            'ENTITY[@id='AAJ00110']
            SetSingleElementValue(xElement, "AAJ00110", 0, _t305ipnsnk.Chkn_nfz_kngk, "MONEY")

            'ENTITY[@id='AAJ00150']
            SetSingleElementValue(xElement, "AAJ00150", 0, _t305ipnsnk.K_kktiz_kngk, "MONEY")

            'ENTITY[@id='AAJ00160']
            SetSingleElementValue(xElement, "AAJ00160", 0, _t305ipnsnk.Sshk_nfz_kngk, "MONEY")


            'ENTITY[@id='AAJ00180']
            SetSingleElementValue(xElement, "AAJ00180", 0, _t305ipnsnk.Kzssn_jottaik_kngk, "MONEY")

            'ENTITY[@id='AAJ00190']
            SetSingleElementValue(xElement, "AAJ00190", 0, _t305ipnsnk.Ssn_jottaik_kngk, "MONEY")

            'ENTITY[@id='AAK00020']
            SetSingleElementValue(xElement, "AAK00020", 0, _t305ipnsnk.Chhokoj_fskknpz_kngk, "MONEY")

            'ENTITY[@id='AAK00030']
            SetSingleElementValue(xElement, "AAK00030", 0, _t305ipnsnk.Chho_sshkz_kngk, "MONEY")

            'ENTITY[@id='AAK00050']
            SetSingleElementValue(xElement, "AAK00050", 0, _t305ipnsnk.Chho_knp_kngk, "MONEY")

            'ENTITY[@id='AAK00060']
            SetSingleElementValue(xElement, "AAK00060", 0, _t305ipnsnk.Chho_noz_kngk, "MONEY")

            'ENTITY[@id='AAK00070']
            SetSingleElementValue(xElement, "AAK00070", 0, _t305ipnsnk.Chho_chknnf_jotwr_kngk, "MONEY")

            'ENTITY[@id='AAK00110']
            SetSingleElementValue(xElement, "AAK00110", 0, _t305ipnsnk.Chho_k_kkti_jotwr_kngk, "MONEY")

            'ENTITY[@id='AAK00120']
            SetSingleElementValue(xElement, "AAK00120", 0, _t305ipnsnk.Chho_sshknof_jotwr_kngk, "MONEY")

            'ENTITY[@id='AAL00010']：1/2 以外は出力しない
            strGepKjnKbn = _t305ipnsnk.Gep_kjn_kbn.ToString()
            ' Only the value's text form "1" or "2" lets the original value through. For example,
            ' a 3 gives the text "3" and sends Nothing instead, and the element is still written
            ' in every case.
            If strGepKjnKbn = "1" OrElse strGepKjnKbn = "2" Then
                SetSingleElementValue(xElement, "AAL00010", 0, _t305ipnsnk.Gep_kjn_kbn, "FLAG")
            Else
                SetSingleElementValue(xElement, "AAL00010", 0, Nothing, "FLAG")
            End If

            'ENTITY[@id='AAL00020']
            strGepKjnKbn = _t305ipnsnk.Nbh_kjn_kbn.ToString()
            ' strGepKjnKbn is reused as scratch text for each classification field in turn, so it
            ' never carries a value from one check into the next.
            If strGepKjnKbn = "1" OrElse strGepKjnKbn = "2" Then
                SetSingleElementValue(xElement, "AAL00020", 0, _t305ipnsnk.Nbh_kjn_kbn, "FLAG")
            Else
                SetSingleElementValue(xElement, "AAL00020", 0, Nothing, "FLAG")
            End If

            'ENTITY[@id='AAL00030']
            strGepKjnKbn = _t305ipnsnk.Koj_snkkjn_kbn.ToString()
            ' The same 1-or-2 filter applies here and to the next two classification fields, each
            ' with its own entity id.
            If strGepKjnKbn = "1" OrElse strGepKjnKbn = "2" Then
                SetSingleElementValue(xElement, "AAL00030", 0, _t305ipnsnk.Koj_snkkjn_kbn, "FLAG")
            Else
                SetSingleElementValue(xElement, "AAL00030", 0, Nothing, "FLAG")
            End If

            'ENTITY[@id='AAL00040']
            strGepKjnKbn = _t305ipnsnk.Gnknshg_kaik_kbn.ToString()
            If strGepKjnKbn = "1" OrElse strGepKjnKbn = "2" Then
                SetSingleElementValue(xElement, "AAL00040", 0, _t305ipnsnk.Gnknshg_kaik_kbn, "FLAG")
            Else
                SetSingleElementValue(xElement, "AAL00040", 0, Nothing, "FLAG")
            End If

            'ENTITY[@id='AAM00010']
            strGepKjnKbn = _t305ipnsnk.Snkjkksk_kbn.ToString()
            If strGepKjnKbn = "1" OrElse strGepKjnKbn = "2" Then
                SetSingleElementValue(xElement, "AAM00010", 0, _t305ipnsnk.Snkjkksk_kbn, "FLAG")
            Else
                SetSingleElementValue(xElement, "AAM00010", 0, Nothing, "FLAG")
            End If

            'ENTITY[@id='AAM00020']
            If _t305ipnsnk.Kojz_ksn_kobztio_flg.HasValue Then
                ' Unwrapping each nullable flag makes a missing value count as not set in the
                ' priority chain below.
                bl_Kojz_ksn_kobztio_flg = _t305ipnsnk.Kojz_ksn_kobztio_flg.Value
            Else
                ' Assigning Nothing to a Boolean stores False in VB, so an absent flag acts
                ' exactly like an explicit False.
                bl_Kojz_ksn_kobztio_flg = Nothing
            End If

            If _t305ipnsnk.Kojz_ksn_ikazhre_flg.HasValue Then
                bl_Kojz_ksn_ikazhre_flg = _t305ipnsnk.Kojz_ksn_ikazhre_flg.Value
            Else
                bl_Kojz_ksn_ikazhre_flg = Nothing
            End If

            If _t305ipnsnk.Kojz_ksn_zngkkoj_flg.HasValue Then
                bl_Kojz_ksn_zngkkoj_flg = _t305ipnsnk.Kojz_ksn_zngkkoj_flg.Value
            Else
                bl_Kojz_ksn_zngkkoj_flg = Nothing
            End If

            If _t305ipnsnk.Zkoj_kikst_nwrtkri_flg.HasValue Then
                bl_Zkoj_kikst_nwrtkri_flg = _t305ipnsnk.Zkoj_kikst_nwrtkri_flg.Value
            Else
                bl_Zkoj_kikst_nwrtkri_flg = Nothing
            End If

            ' The flags are checked in a fixed priority, so only the first one that is set decides
            ' AAM00020. Zkoj_kikst_nwrtkri_flg gives "8", ahead of "1", "2" and "3". For example,
            ' with both kobztio and ikazhre True and the first flag False, the result is "1".
            If bl_Zkoj_kikst_nwrtkri_flg Then
                strKS02TypeControl = "8"
                SetSingleElementValue(xElement, "AAM00020", 0, strKS02TypeControl, "FLAG")
            Else
                If (bl_Kojz_ksn_kobztio_flg) Then
                    strKS02TypeControl = "1"
                    SetSingleElementValue(xElement, "AAM00020", 0, strKS02TypeControl, "FLAG")
                Else
                    If (bl_Kojz_ksn_ikazhre_flg) Then
                        strKS02TypeControl = "2"
                        SetSingleElementValue(xElement, "AAM00020", 0, strKS02TypeControl, "FLAG")
                    Else
                        If (bl_Kojz_ksn_zngkkoj_flg) Then
                            strKS02TypeControl = "3"
                            SetSingleElementValue(xElement, "AAM00020", 0, strKS02TypeControl, "FLAG")
                        Else
                            ' When none of the four flags is set, AAM00020 is still written, with
                            ' Nothing, so every path through the chain makes exactly one call for
                            ' it.
                            strKS02TypeControl = Nothing
                            SetSingleElementValue(xElement, "AAM00020", 0, strKS02TypeControl, "FLAG")
                        End If
                    End If
                End If

            End If


            'ENTITY[@id='AAM00030']
            SetSingleElementValue(xElement, "AAM00030", 0, _t305ipnsnk.Kjkkn_kzurag_kngk, "MONEY")


        Catch
            ' A bare Throw rethrows the original exception with its stack trace, and this method
            ' adds no handling of its own.
            Throw

        Finally

            ' This end log is written on both normal exit and exception, so each start entry has a
            ' matching end entry.
            _logger.WriteInfoLog(currentMethodName, "METHOD_END", Nothing, Nothing)

        End Try

    End Sub


    ''' <summary>
    '''  共通部 消費税集計 SHA010_2のデータを設定
    ''' </summary>
    ''' <param name="xElement"></param>
    ''' <remarks>消費税合計(SHA010_2の要素を設定する</remarks>
    <SuppressMessage("Microsoft.Maintainability", "CA1506:AvoidExcessiveClassCoupling")>
    Private Sub SetEleSHA010_2(ByRef xElement As XElement)
        ' Writes the second-table section from _t352_shohizei_ippan_shinkokusho_dai2hyo. It uses
        ' the same label normalization and date conversion as SetEleSHA010_1, then writes the
        ' per-rate breakdown amounts unchanged, with no flags derived.
        Dim currentMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Dim wareki_strkkn_ymd As String
        Dim wareki_enkkn_ymd As String
        Dim strSnkksh As String
        Dim strC3Kj_DataSrkp As String

        ' The Try/Catch/Finally shape matches the other methods: exceptions are rethrown and the
        ' end log is always written.
        Try
            _logger.WriteInfoLog(currentMethodName, "METHOD_START", Nothing, Nothing)


            '（確定）消費税申告書【一般用】第二表．修正区分
            'ENTITY[@id='AAN00120']：1(確定)/2(中間)/3(修正確定)/4(修正中間)
            If _t352_shohizei_ippan_shinkokusho_dai2hyo.Snkksh_mei Is Nothing Then
                strSnkksh = Nothing
            Else
                ' This record's label goes through the same trim, width conversion and space
                ' removal as in SetEleSHA010_1, so the same variants map to the same codes.
                strSnkksh = _t352_shohizei_ippan_shinkokusho_dai2hyo.Snkksh_mei.Trim()

                Dim BraStringS As New BRAString(strSnkksh)
                ' 全角を半角に変換する
                BraStringS.ConvertZenkakuToHankaku()
                strSnkksh = BraStringS.ToString()
                strSnkksh = strSnkksh.Replace(" ", "")

            End If

            ' The four labels give codes 1 to 4 for AAN00120, and any other text or a missing
            ' label gives Nothing.
            If strSnkksh = "確定" Then

                strC3Kj_DataSrkp = "1"

            ElseIf strSnkksh = "中間" Then

                strC3Kj_DataSrkp = "2"

            ElseIf strSnkksh = "修正確定" Then

                strC3Kj_DataSrkp = "3"

            ElseIf strSnkksh = "修正中間" Then

                strC3Kj_DataSrkp = "4"

            Else
                strC3Kj_DataSrkp = Nothing
            End If
            SetSingleElementValue(xElement, "AAN00120", 0, strC3Kj_DataSrkp, "FLAG")

            '（確定）消費税申告書【一般用】第二表．課税期間 自
            'ENTITY[@id='AAN00140']
            If Not _t352_shohizei_ippan_shinkokusho_dai2hyo.Chkn_snkk_str_date.HasValue Then
                wareki_strkkn_ymd = Nothing
            Else
                Dim commonPLayer As New KS02CommonPLayer()
                ' This record names its period fields Chkn_snkk_str_date and Chkn_snkk_end_date,
                ' but the EditYMD patterns are the same as in the other methods.
                wareki_strkkn_ymd = commonPLayer.EditYMD("yyyyMMdd", CStr(_t352_shohizei_ippan_shinkokusho_dai2hyo.Chkn_snkk_str_date.Value), "gjjMMdd")
            End If
            SetSingleElementValue(xElement, "AAN00140", 0, wareki_strkkn_ymd, "DATE")

            '（確定）消費税申告書【一般用】第二表．課税期間 至
            'ENTITY[@id='AAN00150']
            If Not _t352_shohizei_ippan_shinkokusho_dai2hyo.Chkn_snkk_end_date.HasValue Then
                wareki_enkkn_ymd = Nothing
            Else
                Dim commonPLayer As New KS02CommonPLayer()
                wareki_enkkn_ymd = commonPLayer.EditYMD("yyyyMMdd", CStr(_t352_shohizei_ippan_shinkokusho_dai2hyo.Chkn_snkk_end_date.Value), "gjjMMdd")
            End If
            ' Every amount write after this point passes the record's value through with the MONEY
            ' tag and no checks. An empty amount therefore goes straight to SetSingleElementValue.
            SetSingleElementValue(xElement, "AAN00150", 0, wareki_enkkn_ymd, "DATE")

            '●(A) 課税資産の譲渡等の対価の額
            'ENTITY[@id='AAP00000']
            SetSingleElementValue(xElement, "AAP00000", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Kzhyj_kngk, "MONEY")

            '課税資産の譲渡等の対価の額の内訳 3%
            'ENTITY[@id='AAQ00010']
            SetSingleElementValue(xElement, "AAQ00010", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchiwake_kazei_shisan_joto_gaku_3pc, "MONEY")

            '課税資産の譲渡等の対価の額の内訳 4%
            'ENTITY[@id='AAQ00020']
            SetSingleElementValue(xElement, "AAQ00020", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchiwake_kazei_shisan_joto_gaku_4pc, "MONEY")

            '課税資産の譲渡等の対価の額の内訳 6.3%
            'ENTITY[@id='AAQ00030']
            SetSingleElementValue(xElement, "AAQ00030", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchiwake_kazei_shisan_joto_gaku_6p3pc, "MONEY")

            '課税資産の譲渡等の対価の額の内訳 6.24%
            'ENTITY[@id='AAQ00040']
            SetSingleElementValue(xElement, "AAQ00040", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchiwake_kazei_shisan_joto_gaku_6p24pc, "MONEY")

            '課税資産の譲渡等の対価の額の内訳 7.8%
            'ENTITY[@id='AAQ00050']
            SetSingleElementValue(xElement, "AAQ00050", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchiwake_kazei_shisan_joto_gaku_7p8pc, "MONEY")

            '消費税額の内訳 3%
            'ENTITY[@id='AAT00010']
            SetSingleElementValue(xElement, "AAT00010", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchwk_shohz_3pc_kngk, "MONEY")

            '消費税額の内訳 4%
            'ENTITY[@id='AAT00020']
            SetSingleElementValue(xElement, "AAT00020", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchwk_shohz_4pc_kngk, "MONEY")

            '消費税額の内訳 6.3%
            'ENTITY[@id='AAT00030']
            SetSingleElementValue(xElement, "AAT00030", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchiwake_shohi_zei_gaku_6p3pc, "MONEY")

            '消費税額の内訳 6.24%
            'ENTITY[@id='AAT00040']
            SetSingleElementValue(xElement, "AAT00040", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchiwake_shohi_zei_gaku_6p24pc, "MONEY")

            '消費税額の内訳 7.8%
            'ENTITY[@id='AAT00050']
            SetSingleElementValue(xElement, "AAT00050", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchiwake_shohi_zei_gaku_7p8pc, "MONEY")

            'ENTITY[@id='AAV00010']
            SetSingleElementValue(xElement, "AAV00010", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchiwake_knpt_tik_kngk_uriage_henkan_zei_gaku, "MONEY")

            '地方消費税の課税標準となる消費税額 4%
            'ENTITY[@id='AAW00020']
            SetSingleElementValue(xElement, "AAW00020", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchiwake_chiho_kazeihyojun_zei_gaku_4pc, "MONEY")

            '地方消費税の課税標準となる消費税額 6.3%
            'ENTITY[@id='AAW00030']
            SetSingleElementValue(xElement, "AAW00030", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchiwake_chiho_kazeihyojun_zei_gaku_6p3pc, "MONEY")

            '地方消費税の課税標準となる消費税額 6.24%・7.8%
            'ENTITY[@id='AAW00040']
            SetSingleElementValue(xElement, "AAW00040", 0, _t352_shohizei_ippan_shinkokusho_dai2hyo.Uchiwake_chiho_kazeihyojun_zei_gaku_6p24pc_7p8pc, "MONEY")


        Catch
            ' Failures while writing the breakdown amounts reach the caller unchanged.
            Throw

        Finally

            _logger.WriteInfoLog(currentMethodName, "METHOD_END", Nothing, Nothing)

        End Try

    End Sub


    ''' <summary>
    '''  共通部 消費税集計 SHA020_1のデータを設定
    ''' </summary>
    ''' <param name="xElement"></param>
    ''' <remarks>消費税集計(SHA020_1の要素を設定する</remarks>
    <SuppressMessage("Microsoft.Maintainability", "CA1506:AvoidExcessiveClassCoupling")>
    Private Sub SetEleSHA020_1(ByRef xElement As XElement)
        ' Fills the SHA020_1 section from _t302knisnk. It mirrors SetEleSHA010_1, but adds six
        ' business-type sales and ratio pairs plus one extra classification. It also reads
        ' Nwrtkri_tky_flg from _t379_shzsnkst, so that record must be filled in too.
        Dim currentMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim strChknnfMngp_shwk As String
        Dim wareki_ymd As String
        Dim wareki_itr_ymd As String
        Dim strC3Kj_DataSrkp As String
        Dim strSnkksh As String
        Dim strKSCommonFuncSample As String
        Dim strGepKjnKbn As String
        Dim strNwrtkriTkyFlg As String

        Try
            ' Logging and the rethrow-and-finally structure match the other two methods.
            _logger.WriteInfoLog(currentMethodName, "METHOD_START", Nothing, Nothing)

            '消費税集計（SHA020_1）の要素を設定する
            'ENTITY[@id='ABH00115']：1(する)/2(しない)
            If _t302knisnk.Frke_kizk_flg = True Then
                ' As in SetEleSHA010_1, only True gives "1", and anything else gives "2".
                strChknnfMngp_shwk = "1"
            Else
                strChknnfMngp_shwk = "2"
            End If
            SetSingleElementValue(xElement, "ABH00115", 0, strChknnfMngp_shwk, "FLAG")

            '（確定）消費税集計表．修正区分
            'ENTITY[@id='ABH00150']：1(確定)/2(中間)/3(修正確定)/4(修正中間)
            If _t302knisnk.Snkksh_mei Is Nothing Then
                strSnkksh = Nothing
            Else
                ' The label normalization and the code 1 to 4 mapping below are the third copy of
                ' the same logic and must stay in step with the other two.
                strSnkksh = _t302knisnk.Snkksh_mei.Trim()

                Dim BraStringS As New BRAString(strSnkksh)
                ' 全角を半角に変換する
                BraStringS.ConvertZenkakuToHankaku()
                strSnkksh = BraStringS.ToString()
                strSnkksh = strSnkksh.Replace(" ", "")

            End If

            If strSnkksh = "確定" Then

                strC3Kj_DataSrkp = "1"

            ElseIf strSnkksh = "中間" Then

                strC3Kj_DataSrkp = "2"

            ElseIf strSnkksh = "修正確定" Then

                strC3Kj_DataSrkp = "3"

            ElseIf strSnkksh = "修正中間" Then

                strC3Kj_DataSrkp = "4"

            Else
                strC3Kj_DataSrkp = Nothing
            End If
            SetSingleElementValue(xElement, "ABH00150", 0, strC3Kj_DataSrkp, "FLAG")

            '（確定）消費税集計表．課税期間 自
            'ENTITY[@id='ABH00170']
            If Not _t302knisnk.Chkn_snkk_str_date.HasValue Then
                wareki_ymd = Nothing
            Else
                Dim commonPLayer As New KS02CommonPLayer()
                ' The EditYMD conversion is the same as in the other methods, and a date with no
                ' value writes Nothing.
                wareki_ymd = commonPLayer.EditYMD("yyyyMMdd", CStr(_t302knisnk.Chkn_snkk_str_date.Value), "gjjMMdd")
            End If
            SetSingleElementValue(xElement, "ABH00170", 0, wareki_ymd, "DATE")

            '（確定）消費税集計表．課税期間 至
            'ENTITY[@id='ABH00180']
            If Not _t302knisnk.Chkn_snkk_end_date.HasValue Then
                wareki_itr_ymd = Nothing
            Else
                Dim commonPLayer As New KS02CommonPLayer()
                wareki_itr_ymd = commonPLayer.EditYMD("yyyyMMdd", CStr(_t302knisnk.Chkn_snkk_end_date.Value), "gjjMMdd")
            End If
            SetSingleElementValue(xElement, "ABH00180", 0, wareki_itr_ymd, "DATE")

            'ENTITY[@id='ABH00250']
            If _t302knisnk.Chhoz_chhoshohz_gki_kngk < 0 Then
                ' This is the same rule as AAI00250. A "1" needs a negative total, no account
                ' number in either field, and the flag set; every other combination gives "2".
                If Not String.IsNullOrEmpty(_t302knisnk.Knyu_kkn_koza_no) OrElse Not String.IsNullOrEmpty(_t302knisnk.Knyu_kkn_ychkn_no) Then '口座情報がある時
                    strKSCommonFuncSample = "2"
                Else 'ない時
                    If _t302knisnk.Knyu_kkn_kuknuktr_kuzturk_ryu_flg = True Then
                        strKSCommonFuncSample = "1"
                    Else
                        strKSCommonFuncSample = "2"
                    End If
                End If
            Else
                strKSCommonFuncSample = "2"
            End If
            SetSingleElementValue(xElement, "ABH00250", 0, strKSCommonFuncSample, "FLAG")

            '[申告区分]
            'ENTITY[@id='ABH00230']
            SetSingleElementValue(xElement, "ABH00230", 0, "2", "FLAG")

            '[修正申告の事由区分]
            'ENTITY[@id='ABH00240']
            SetSingleElementValue(xElement, "ABH00240", 0, "2", "FLAG")

            '●[(G) 課税資産の譲渡等の対価の額]
            'ENTITY[@id='ABI00010']
            SetSingleElementValue(xElement, "ABI00010", 0, _t302knisnk.Kzhyj_kngk, "MONEY")

            'ENTITY[@id='ABI00020']
            SetSingleElementValue(xElement, "ABI00020", 0, _t302knisnk.Shohz_kngk, "MONEY")

            'ENTITY[@id='ABI00030']
            SetSingleElementValue(xElement, "ABI00030", 0, _t302knisnk.Ksdr_kaish_shohz_kngk, "MONEY")

            'ENTITY[@id='ABI00050']
            SetSingleElementValue(xElement, "ABI00050", 0, _t302knisnk.Koj_tish_sirz_kngk, "MONEY")

            'ENTITY[@id='ABI00060']
            SetSingleElementValue(xElement, "ABI00060", 0, _t302knisnk.Knpt_tik_kngk, "MONEY")

            'ENTITY[@id='ABI00070']
            SetSingleElementValue(xElement, "ABI00070", 0, _t302knisnk.Ksdr_kngk, "MONEY")

            '中間納付税額
            'ENTITY[@id='ABI00110']
            SetSingleElementValue(xElement, "ABI00110", 0, _t302knisnk.Chkn_nfz_kngk, "MONEY")

            'ENTITY[@id='ABI00150']
            SetSingleElementValue(xElement, "ABI00150", 0, _t302knisnk.K_kktiz_kngk, "MONEY")

            'ENTITY[@id='ABI00160']
            SetSingleElementValue(xElement, "ABI00160", 0, _t302knisnk.Sshk_nfz_kngk, "MONEY")

            ' When Nwrtkri_tky_flg is True, ABI00170 is written with Nothing instead of
            ' Kzkkn_kzurag_kngk. ABI00180 below is written from Kjkkn_kzurag_kngk either way.
            If _t379_shzsnkst.Nwrtkri_tky_flg = True Then
                'ENTITY[@id='ABI00170']
                SetSingleElementValue(xElement, "ABI00170", 0, Nothing, "MONEY")
            Else
                'ENTITY[@id='ABI00170']
                SetSingleElementValue(xElement, "ABI00170", 0, _t302knisnk.Kzkkn_kzurag_kngk, "MONEY")
            End If

            'ENTITY[@id='ABI00180']
            SetSingleElementValue(xElement, "ABI00180", 0, _t302knisnk.Kjkkn_kzurag_kngk, "MONEY")


            'ENTITY[@id='ABJ00020']
            SetSingleElementValue(xElement, "ABJ00020", 0, _t302knisnk.Chhokoj_fskknpz_kngk, "MONEY")

            'ENTITY[@id='ABJ00030']
            SetSingleElementValue(xElement, "ABJ00030", 0, _t302knisnk.Chho_sshkz_kngk, "MONEY")

            'ENTITY[@id='ABJ00050']
            SetSingleElementValue(xElement, "ABJ00050", 0, _t302knisnk.Chho_knp_kngk, "MONEY")

            'ENTITY[@id='ABJ00060']
            SetSingleElementValue(xElement, "ABJ00060", 0, _t302knisnk.Chho_noz_kngk, "MONEY")

            'ENTITY[@id='ABJ00070']
            SetSingleElementValue(xElement, "ABJ00070", 0, _t302knisnk.Chho_chknnf_jotwr_kngk, "MONEY")

            'ENTITY[@id='ABJ00110']
            SetSingleElementValue(xElement, "ABJ00110", 0, _t302knisnk.Chho_k_kkti_jotwr_kngk, "MONEY")

            'ENTITY[@id='ABJ00120']
            SetSingleElementValue(xElement, "ABJ00120", 0, _t302knisnk.Chho_sshknof_jotwr_kngk, "MONEY")

            'ENTITY[@id='ABK00010']：1/2 以外は出力しない
            strGepKjnKbn = _t302knisnk.Gep_kjn_kbn.ToString()
            ' Each classification field is filtered to its text form "1" or "2", and other values
            ' send Nothing.
            If strGepKjnKbn = "1" OrElse strGepKjnKbn = "2" Then
                SetSingleElementValue(xElement, "ABK00010", 0, _t302knisnk.Gep_kjn_kbn, "FLAG")
            Else
                SetSingleElementValue(xElement, "ABK00010", 0, Nothing, "FLAG")
            End If

            'ENTITY[@id='ABK00020']
            strGepKjnKbn = _t302knisnk.Nbh_kjn_kbn.ToString()
            If strGepKjnKbn = "1" OrElse strGepKjnKbn = "2" Then
                SetSingleElementValue(xElement, "ABK00020", 0, _t302knisnk.Nbh_kjn_kbn, "FLAG")
            Else
                SetSingleElementValue(xElement, "ABK00020", 0, Nothing, "FLAG")
            End If

            'ENTITY[@id='ABK00030']
            strGepKjnKbn = _t302knisnk.Koj_snkkjn_kbn.ToString()
            If strGepKjnKbn = "1" OrElse strGepKjnKbn = "2" Then
                SetSingleElementValue(xElement, "ABK00030", 0, _t302knisnk.Koj_snkkjn_kbn, "FLAG")
            Else
                SetSingleElementValue(xElement, "ABK00030", 0, Nothing, "FLAG")
            End If

            'ENTITY[@id='ABK00040']
            strGepKjnKbn = _t302knisnk.Gnknshg_kaik_kbn.ToString()
            If strGepKjnKbn = "1" OrElse strGepKjnKbn = "2" Then
                SetSingleElementValue(xElement, "ABK00040", 0, _t302knisnk.Gnknshg_kaik_kbn, "FLAG")
            Else
                SetSingleElementValue(xElement, "ABK00040", 0, Nothing, "FLAG")
            End If

            'ENTITY[@id='ABL00010']
            strGepKjnKbn = _t302knisnk.Snkjkksk_kbn.ToString()
            If strGepKjnKbn = "1" OrElse strGepKjnKbn = "2" Then
                SetSingleElementValue(xElement, "ABL00010", 0, _t302knisnk.Snkjkksk_kbn, "FLAG")
            Else
                SetSingleElementValue(xElement, "ABL00010", 0, Nothing, "FLAG")
            End If

            '第一種事業 課税売上高
            'ENTITY[@id='ABL00040']
            SetSingleElementValue(xElement, "ABL00040", 0, _t302knisnk.D1kzurag_kngk, "MONEY")
            '第一種事業 売上割合
            'ENTITY[@id='ABL00050']
            SetSingleElementValue(xElement, "ABL00050", 0, _t302knisnk.D1urag_wrai_su, "NUMBER")


            '第二種事業 課税売上高
            'ENTITY[@id='ABL00070']
            SetSingleElementValue(xElement, "ABL00070", 0, _t302knisnk.D2kzurag_kngk, "MONEY")
            '第二種事業 売上割合
            'ENTITY[@id='ABL00080']
            SetSingleElementValue(xElement, "ABL00080", 0, _t302knisnk.D2urag_wrai_su, "NUMBER")

            '第三種事業 課税売上高
            'ENTITY[@id='ABL00100']
            SetSingleElementValue(xElement, "ABL00100", 0, _t302knisnk.D3kzurag_kngk, "MONEY")
            '第三種事業 売上割合
            'ENTITY[@id='ABL00110']
            SetSingleElementValue(xElement, "ABL00110", 0, _t302knisnk.D3urag_wrai_su, "NUMBER")

            '第四種事業 課税売上高
            'ENTITY[@id='ABL00130']
            SetSingleElementValue(xElement, "ABL00130", 0, _t302knisnk.D4kzurag_kngk, "MONEY")
            '第四種事業 売上割合
            'ENTITY[@id='ABL00140']
            SetSingleElementValue(xElement, "ABL00140", 0, _t302knisnk.D4urag_wrai_su, "NUMBER")

            '第五種事業 課税売上高
            'ENTITY[@id='ABL00160']
            SetSingleElementValue(xElement, "ABL00160", 0, _t302knisnk.D5kzurag_kngk, "MONEY")
            '第五種事業 売上割合
            'ENTITY[@id='ABL00170']
            SetSingleElementValue(xElement, "ABL00170", 0, _t302knisnk.D5urag_wrai_su, "NUMBER")

            '第六種事業 課税売上高
            'ENTITY[@id='ABL00190']
            SetSingleElementValue(xElement, "ABL00190", 0, _t302knisnk.D6kzurag_kngk, "MONEY")
            '第六種事業 売上割合
            'ENTITY[@id='ABL00200']
            SetSingleElementValue(xElement, "ABL00200", 0, _t302knisnk.D6urag_wrai_su, "NUMBER")

            'ENTITY[@id='ABL00210']
            strGepKjnKbn = _t302knisnk.Tkrksn_kbn.ToString()
            ' Tkrksn_kbn goes through the same 1-or-2 filter as the other classification fields
            ' before ABL00210 is written.
            If strGepKjnKbn = "1" OrElse strGepKjnKbn = "2" Then
                SetSingleElementValue(xElement, "ABL00210", 0, _t302knisnk.Tkrksn_kbn, "FLAG")
            Else
                SetSingleElementValue(xElement, "ABL00210", 0, Nothing, "FLAG")
            End If

            'ENTITY[@id='ABY00000']：1(適用あり)/2(適用なし)
            If _t379_shzsnkst.Nwrtkri_tky_flg = True Then
                ' The same flag that blanked ABI00170 is written here as "1", and any value other
                ' than True gives "2". This ties the two outputs together: ABY00000 "1" always
                ' comes with an empty ABI00170.
                strNwrtkriTkyFlg = "1"
            Else
                strNwrtkriTkyFlg = "2"
            End If
            SetSingleElementValue(xElement, "ABY00000", 0, strNwrtkriTkyFlg, "FLAG")

        Catch
            ' Exceptions from any write are rethrown unchanged.
            Throw

        Finally

            ' The end log runs on every exit path, matching the start entry.
            _logger.WriteInfoLog(currentMethodName, "METHOD_END", Nothing, Nothing)

        End Try

    End Sub

End Module
