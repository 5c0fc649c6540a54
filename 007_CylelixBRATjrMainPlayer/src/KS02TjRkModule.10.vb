' Copies values from module-level records into named child elements of an XElement for the
' tax-return form print. The four SetEleKOA020 methods fill successive sections of one form from
' _t206snkb42, plus one note from _t200snkb1, while SetEleKOB560 fills a medical-expense notice
' statement from _iryouhimeisai_kob560model. Every value goes out with a type tag ("MONEY",
' "WORD", "DATE" or "FLAG"), mostly through checkSonstuSnsaiFlg together with a Boolean local
' owned by the calling method, and otherwise through SetSingleElementValue or, for detail rows,
' SetElementValueList. Dates pass through KS02CommonPLayer.EditYMD and two-way choices become
' "1"/"2" flag text before writing. The methods only read the module fields, so those must hold
' the current record before any of them runs.
Imports System.Reflection
Imports SS = System.String


Partial Public Module KS02TjRkModule

#Region "確定申告書帳票印刷（医療費控除の明細書）データセットエレメント"

#Region "SetEleKOA020_5設定:確定申告書帳票印刷（医療費控除の明細書）データセットエレメント"
    ''' <summary>
    ''' 確定申告書帳票印刷データセットエレメント設定（40-5）
    ''' </summary>
    ''' <param name="xElement"></param>
    Private Sub SetEleKOA020_5(ByRef xElement As XElement)
        ' The reflected name of the running method, here "SetEleKOA020_5", tags both the
        ' METHOD_START and METHOD_END log lines so the two can be paired in the log.
        Dim METHOD_NAME As String = MethodBase.GetCurrentMethod().Name
        ' This one variable is handed to every checkSonstuSnsaiFlg call below; it starts at False
        ' here, whereas SetEleKOA020_6, _7 and _8 start theirs at True, so the helper begins this
        ' section with a different value.
        Dim sonstuSnsaiFlg As Boolean = False

        ' Any exception from a write is rethrown by the Catch, and the Finally still logs
        ' METHOD_END, so the end log line appears on success and failure alike.
        Try
            ' The writes below run in ascending element-code order, ABP00020 up to ABP01540. Many
            ' of the same _t206snkb42 fields are written again by SetEleKOA020_6 to _8 under ABU
            ' and ABW codes, so changing what a source field holds affects several sections of the
            ' form at once.
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)
            '------------------------------------------------------------
            ' 「その他の事項」欄
            '------------------------------------------------------------

            'その他参考事項項目
            '「基礎控除額の計算に関する事項」該当バイト数0
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00020", 0, _
                _t206snkb42.Aoir_snshts_kngk, "MONEY")
            '「勤務先名」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00080", 0, _
                _t206snkb42.Eingy_hsijgyssn_mei, "WORD")
            '「再交付通知」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00090", 0, _
                _t206snkb42.Eingy_saigi_gnin_mei, "WORD")
            '「発行日」
            Dim songiDate As SS
            ' A missing issue date is written as Nothing instead of being formatted, because
            ' reading .Value on an absent date would fail.
            If _t206snkb42.Eingy_songi_date Is Nothing Then
                songiDate = Nothing
            Else
                ' A fresh KS02CommonPLayer is built for each date conversion in this method;
                ' SetEleKOA020_6 instead builds one up front and reuses it for both of its dates.
                Dim commonPLayer As New KS02CommonPLayer
                ' CStr turns the stored date into text, which EditYMD receives between the
                ' patterns "yyyy/M/d" and "gjjMMdd"; the result is kept as a String, not a Date,
                ' by the time it is written.
                songiDate = commonPLayer.EditYMD("yyyy/M/d", _
                    CStr(_t206snkb42.Eingy_songi_date.Value), "gjjMMdd")
            End If
            ' Written under the "DATE" tag even though songiDate is already text; an absent date
            ' reaches the same call as Nothing.
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00100", 0, songiDate, "DATE")
            '「本人社保合計額」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00110", 0, _
                _t206snkb42.Eingy_saigi_kngk, "MONEY")
            '「本人支払補てん額（保険金額等）」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00120", 0, _
                _t206snkb42.Eingy_saigi_htn_kngk, "MONEY")
            '「勤務先名」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00150", 0, _
                _t206snkb42.Fdsn_hsijgyssn_mei, "WORD")
            '「再交付通知」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00160", 0, _
                _t206snkb42.Fdsn_saigi_gnin_mei, "WORD")
            '「発行日」
            Dim songiDate2 As SS
            ' Same null guard as the first issue date, applied to the Fdsn_ date that feeds
            ' ABP00170.
            If _t206snkb42.Fdsn_songi_date Is Nothing Then
                songiDate2 = Nothing
            Else
                Dim commonPLayer As New KS02CommonPLayer
                songiDate2 = commonPLayer.EditYMD("yyyy/M/d", _
                    CStr(_t206snkb42.Fdsn_songi_date.Value), "gjjMMdd")
            End If
            ' Next come six groups, A1 to A3 and B1 to B3. Each writes its blu_sanrinigi,
            ' wht_hendshtk, wht_sanrinigi and zts amounts in that order, for example ABP00500,
            ' ABP00530, ABP00550 and ABP00580 for A1. The last two amounts, ABP01530 and ABP01540,
            ' go through SetSingleElementValue and so are never passed sonstuSnsaiFlg.
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00170", 0, songiDate2, "DATE")
            '「控除対象者社保合計額」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00180", 0, _
                _t206snkb42.Fdsn_saigi_kngk, "MONEY")
            '「控除額人支払保険金等」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00190", 0, _
                _t206snkb42.Fdsn_saigi_htn_kngk, "MONEY")
            '「旧長期損害保険料【A】」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00500", 0, _
                _t206snkb42.Krks_blu_sanrinigi_snshts_A1_kngk, "MONEY")
            '「旧一時払い損害保険料【A】」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00530", 0, _
                _t206snkb42.Krks_wht_hendshtk_snshts_A1_kngk, "MONEY")
            '「旧長期損害保険料【A】」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00550", 0, _
                _t206snkb42.Krks_wht_sanrinigi_snshts_A1_kngk, "MONEY")
            '「【A】小計」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00580", 0, _
                _t206snkb42.Krks_zts_snshts_A1_kngk, "MONEY")
            '「【B】旧長期損害保険料【A】」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00620", 0, _
                _t206snkb42.Krks_blu_sanrinigi_snshts_A2_kngk, "MONEY")
            '「【B】旧一時払い損害保険料【A】」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00650", 0, _
                _t206snkb42.Krks_wht_hendshtk_snshts_A2_kngk, "MONEY")
            '「【B】旧長期損害保険料【A】」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00670", 0, _
                _t206snkb42.Krks_wht_sanrinigi_snshts_A2_kngk, "MONEY")
            '「【B】小計」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00700", 0, _
                _t206snkb42.Krks_zts_snshts_A2_kngk, "MONEY")
            '「【C】旧長期損害保険料【A】」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00740", 0, _
                _t206snkb42.Krks_blu_sanrinigi_snshts_A3_kngk, "MONEY")
            '「【C】旧一時払い損害保険料【A】」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00770", 0, _
                _t206snkb42.Krks_wht_hendshtk_snshts_A3_kngk, "MONEY")
            '「【C】旧長期損害保険料【A】」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00790", 0, _
                _t206snkb42.Krks_wht_sanrinigi_snshts_A3_kngk, "MONEY")
            '「【C】小計」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00820", 0, _
                _t206snkb42.Krks_zts_snshts_A3_kngk, "MONEY")
            '「【D】旧長期損害保険料【B】」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00870", 0, _
                _t206snkb42.Krks_blu_sanrinigi_snshts_B1_kngk, "MONEY")
            '「【D】旧一時払い損害保険料【B】」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00900", 0, _
                _t206snkb42.Krks_wht_hendshtk_snshts_B1_kngk, "MONEY")
            '「【D】旧長期損害保険料【B】」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00920", 0, _
                _t206snkb42.Krks_wht_sanrinigi_snshts_B1_kngk, "MONEY")
            '「【D】小計」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00950", 0, _
                _t206snkb42.Krks_zts_snshts_B1_kngk, "MONEY")
            '「【E】旧長期損害保険料【B】」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP00990", 0, _
                _t206snkb42.Krks_blu_sanrinigi_snshts_B2_kngk, "MONEY")
            '「【E】旧一時払い損害保険料【B】」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP01020", 0, _
                _t206snkb42.Krks_wht_hendshtk_snshts_B2_kngk, "MONEY")
            '「【E】旧長期損害保険料【B】」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP01040", 0, _
                _t206snkb42.Krks_wht_sanrinigi_snshts_B2_kngk, "MONEY")
            '「【E】小計」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP01070", 0, _
                _t206snkb42.Krks_zts_snshts_B2_kngk, "MONEY")
            '「【F】旧長期損害保険料【B】」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP01110", 0, _
                _t206snkb42.Krks_blu_sanrinigi_snshts_B3_kngk, "MONEY")
            '「【F】旧一時払い損害保険料【B】」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP01140", 0, _
                _t206snkb42.Krks_wht_hendshtk_snshts_B3_kngk, "MONEY")
            '「【F】旧長期損害保険料【B】」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP01160", 0, _
                _t206snkb42.Krks_wht_sanrinigi_snshts_B3_kngk, "MONEY")
            '「【F】小計」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP01190", 0, _
                _t206snkb42.Krks_zts_snshts_B3_kngk, "MONEY")
            '「地方国保の場合の後期高齢者医療制度料」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP01194", 0, _
                _t206snkb42.Hnnn_kbsk_jotshtk_sshk_snshts_kngk, "MONEY")
            '「地方国保の場合の後期高齢者医療制度料」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP01195", 0, _
                _t206snkb42.Hnnn_kbsk_hitoshtk_sshk_snshts_kngk, "MONEY")
            '「地方国保の場合の先期取崩金額」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP01197", 0, _
                _t206snkb42.Hnnn_sakimono_ztshtk_sshk_snshts_kngk, "MONEY")
            '「ひとり親控除」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP01445", 0, _
                _t206snkb42.Ztsson_iry_kfkn_koj_ksan_shtk_gk_kngk, "MONEY")
            '「障害者控除」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABP01520", 0, _
                _t206snkb42.Krks_ztsson_kngk, "MONEY")
            '「寄附金控除」
            SetSingleElementValue(xElement, "ABP01530", 0, _
                _t206snkb42.Krks_jot_snshts_kngk, "MONEY")
            '「源泉所得税」
            SetSingleElementValue(xElement, "ABP01540", 0, _
                _t206snkb42.Krks_sakimono_snshts_kngk, "MONEY")
        Catch
            ' Throw with no argument rethrows the same exception with its original stack trace.
            Throw
        Finally
            ' Runs whether the method returned normally or threw, so every METHOD_START has a
            ' matching METHOD_END.
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
#End Region

#Region "SetEleKOA020_6設定:確定申告書帳票印刷（医療費控除の明細書）データセットエレメント"
    ''' <summary>
    ''' 確定申告書帳票印刷データセットエレメント設定（40-6）
    ''' </summary>
    ''' <param name="xElement"></param>
    Private Sub SetEleKOA020_6(ByRef xElement As XElement)
        Dim METHOD_NAME As String = MethodBase.GetCurrentMethod().Name
        ' One converter instance serves both issue-date conversions in this method.
        Dim commonPLayer As New KS02CommonPLayer
        ' Starts True, unlike SetEleKOA020_5. The same variable is handed to every
        ' checkSonstuSnsaiFlg call in this method, including those for the address note and the
        ' dates.
        Dim sonstuSnsaiFlg As Boolean = True

        Try
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            '------------------------------------------------------------
            ' 主たる給与などの収入金額
            '------------------------------------------------------------

            '「特記事項」
            Dim tki_jku As SS = Nothing
            ' Chooses the special-note text for ABT10070 from the address kind. Only Jush_kbn 0, 1
            ' or 2 can produce a value; every other kind leaves the note as Nothing.
            Select Case _t200snkb1.Jush_kbn
                ' Case Is = 0, 1, 2 matches any of the three listed values, since each bare value
                ' after the comma is also an equality test.
                Case Is = 0, 1, 2
                    ' In VB, comparing a String with <> Nothing treats an empty string the same as
                    ' Nothing, so this branch needs both names to be non-empty.
                    If (_t200snkb1.Jush_mei <> Nothing) AndAlso _
                            (_t200snkb1.Jush_kdn_mei <> Nothing) Then
                        ' String.Equals is ordinal and case-sensitive. For example, Jush_mei "A-1"
                        ' with Jush_kdn_mei "A-1" gives "同上", while "A-1" with "a-1" falls to the
                        ' Else and copies Jush_kdn_mei.
                        If String.Equals(_t200snkb1.Jush_mei, _t200snkb1.Jush_kdn_mei) Then
                            ' The fixed text "同上" replaces the second name when the two names
                            ' match exactly.
                            tki_jku = "同上"
                        Else
                            tki_jku = _t200snkb1.Jush_kdn_mei
                        End If
                    Else
                        ' If either name is empty or Nothing, Jush_kdn_mei is copied unchanged, so
                        ' the note itself may be empty or Nothing. For example, an empty Jush_mei
                        ' with Jush_kdn_mei "B" gives "B".
                        tki_jku = _t200snkb1.Jush_kdn_mei
                    End If
                Case Else
                    tki_jku = Nothing
            End Select
            ' tki_jku is written here before it is reused below for the issue dates, so that reuse
            ' does not disturb this value.
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABT10070", 0, tki_jku, "WORD")
            '「収入金額」（ア）（計）
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABU10630", 0, _
                _t206snkb42.Jgy_tktisigi_snshts_kngk, "MONEY")
            '「所得金額」（ア- (ア'+（ア"×1/2)）（計）
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABU10640", 0, _
                _t206snkb42.Jgy_jgyktissn_kei_kngk, "MONEY")
            '「総収入金額", "所得金額」の所得者の申告要否（計）
            Dim flg_str As SS = Nothing
            ' Builds the flag for ABU10650: Jgy_krkskoj_tkri_gito True gives "1",
            ' Jgy_krkskoj_tkri_hgito True gives "2", and a False or unset value in both leaves
            ' Nothing.
            If _t206snkb42.Jgy_krkskoj_tkri_gito = True Then
                flg_str = "1"
            End If
            ' This test runs after the first one, so when both booleans are True the result is
            ' "2"; swapping the two Ifs would turn that case into "1".
            If _t206snkb42.Jgy_krkskoj_tkri_hgito = True Then
                flg_str = "2"
            End If
            ' Written with the "FLAG" tag through SetSingleElementValue, so this value bypasses
            ' sonstuSnsaiFlg, as does ABU10690 below.
            SetSingleElementValue(xElement, "ABU10650", 0, flg_str, "FLAG")
            '「収入金額」（ア）（再）
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABU10670", 0, _
                _t206snkb42.Fdsn_tktisigi_snshts_kngk, "MONEY")
            '「所得金額」（ア- (ア'+（ア"×1/2)）（再）
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABU10680", 0, _
                _t206snkb42.Fdsn_jgyktissn_kei_kngk, "MONEY")
            '「総収入金額", "所得金額」の所得者の申告要否（再）
            Dim flg_str2 As SS = Nothing
            ' Same rule for the Fdsn_ pair feeding ABU10690: "1" for gito, "2" for hgito (which
            ' wins when both are True), and Nothing otherwise.
            If _t206snkb42.Fdsn_krkskoj_tkri_gito = True Then
                flg_str2 = "1"
            End If
            If _t206snkb42.Fdsn_krkskoj_tkri_hgito = True Then
                flg_str2 = "2"
            End If
            SetSingleElementValue(xElement, "ABU10690", 0, flg_str2, "FLAG")

            '------------------------------------------------------------
            ' 本人等の医療費の額（補てん金額を除く）
            '------------------------------------------------------------

            '「保険金等の補てん金額 (ア)」左
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABU10160", 0, _
                _t206snkb42.Aoir_snshts_hgito_hsijnsnshts_igi_kngk, "MONEY")
            '「保険金等の補てん金額 (ア)」内数
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABU10165", 0, _
                _t206snkb42.Aoir_snshts_hgito_hsijnsnshts_shtkzh_kngk, "MONEY")
            '「保険金等の補てん金額 (ア)」右
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABU10170", 0, _
                _t206snkb42.Aoir_snshts_hgito_hsijnsnshts_kngk, "MONEY")
            '「保険金等の補てん金額 (ア-1)」左
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABU10175", 0, _
                _t206snkb42.Aoir_snshts_gito_tktihjsigijnsnshts_kngk, "MONEY")

            '------------------------------------------------------------
            ' 本人の医療費の額（補てん金額を除く）
            '------------------------------------------------------------

            '「勤務先　名称」左
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABU10250", 0, _
                _t206snkb42.Eingy_hsijgyssn_mei, "WORD")
            '「再交付　等の区分」左
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABU10260", 0, _
                _t206snkb42.Eingy_saigi_gnin_mei, "WORD")
            '「発行日」左
            If _t206snkb42.Eingy_songi_date Is Nothing Then
                ' tki_jku is recycled to hold the formatted date. Its special-note value was
                ' already written to ABT10070, and a missing date resets it to Nothing, so no
                ' earlier text reaches ABU10270.
                tki_jku = Nothing
            Else
                ' Same EditYMD call and patterns as in SetEleKOA020_5, using the shared
                ' commonPLayer.
                tki_jku = commonPLayer.EditYMD("yyyy/M/d", _
                    CStr(_t206snkb42.Eingy_songi_date.Value), "gjjMMdd")
            End If
            ' The Eingy_ fields written from ABU10250 to ABU10290 are the same ones SetEleKOA020_5
            ' sends to ABP00080 to ABP00120.
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABU10270", 0, tki_jku, "DATE")
            '「支払った医療費の額」左
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABU10280", 0, _
                _t206snkb42.Eingy_saigi_kngk, "MONEY")
            '「補てん金額」左
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABU10290", 0, _
                _t206snkb42.Eingy_saigi_htn_kngk, "MONEY")
            '「うち生命保険や社会保険などで補てんされる」額（その他の保険金等分）
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABU10303", 0, _
                _t206snkb42.Eingy_saigi_sshk_uti_tnors_tktisigi_kngk, "MONEY")
            '「うち生命保険や社会保険などで補てんされる」額（既支払分のうち）
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABU10306", 0, _
                _t206snkb42.Eingy_saigi_sshk_uti_ktissn_tktisigi_kngk, "MONEY")
            '「うち生命保険や社会保険などで補てんされる」額（その他の保険金等分）
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABU10310", 0, _
                _t206snkb42.Eingy_saigi_sshk_uti_tnors_kngk, "MONEY")
            '「うち生命保険や社会保険などで補てんされる」額（既支払分のうち）
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABU10320", 0, _
                _t206snkb42.Eingy_saigi_sshk_uti_ktissn_kngk, "MONEY")

            '------------------------------------------------------------
            ' 本人の医療費の額（補てん金額を除く）
            '------------------------------------------------------------

            '「勤務先　名称」右
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABU10340", 0, _
                _t206snkb42.Fdsn_hsijgyssn_mei, "WORD")
            '「再交付　等の区分」右
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABU10350", 0, _
                _t206snkb42.Fdsn_saigi_gnin_mei, "WORD")
            '「発行日」右
            If _t206snkb42.Fdsn_songi_date Is Nothing Then
                ' Reset to Nothing for a missing right-hand date. Without this, the left-hand date
                ' still held in tki_jku from ABU10270 would be written again to ABU10360.
                tki_jku = Nothing
            Else
                tki_jku = commonPLayer.EditYMD("yyyy/M/d", _
                    CStr(_t206snkb42.Fdsn_songi_date.Value), "gjjMMdd")
            End If
            ' The Fdsn_ name, reason, date and amount fields here mirror those SetEleKOA020_5
            ' writes to ABP00150 to ABP00190.
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABU10360", 0, tki_jku, "DATE")
            '「支払った医療費の額」右
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABU10370", 0, _
                _t206snkb42.Fdsn_saigi_kngk, "MONEY")
            '「補てん金額」右
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABU10380", 0, _
                _t206snkb42.Fdsn_saigi_htn_kngk, "MONEY")
            '「うち生命保険や社会保険などで補てんされる」額（その他の保険金等分）
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABU10395", 0, _
                _t206snkb42.Fdsn_saigi_sshk_uti_ktissn_tktisigi_kngk, "MONEY")
            '「うち生命保険や社会保険などで補てんされる」額（既支払分のうち）
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABU10400", 0, _
                _t206snkb42.Fdsn_saigi_sshk_uti_ktissn_kngk, "MONEY")

        Catch
            ' Rethrows the same exception unchanged.
            Throw
        Finally
            ' Logged even when an exception is being rethrown.
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
#End Region

#Region "SetEleKOA020_7設定:確定申告書帳票印刷（医療費控除の明細書）データセットエレメント"
    ''' <summary>
    ''' 確定申告書帳票印刷データセットエレメント設定（40-7）
    ''' </summary>
    ''' <param name="xElement"></param>
    Private Sub SetEleKOA020_7(ByRef xElement As XElement)
        Dim METHOD_NAME As String = MethodBase.GetCurrentMethod().Name
        ' Starts True; every write in this method goes through checkSonstuSnsaiFlg with this one
        ' variable.
        Dim sonstuSnsaiFlg As Boolean = True

        Try
            ' Writes the 5-year and 4-year A amounts (ABW14310 to ABW14380) and then the A1 group,
            ' and repeats that layout for B (ABW14920 to ABW15160). The A1 and B1 Krks_ amounts
            ' are the same fields that SetEleKOA020_5 sends to ABP00500 to ABP00580 and ABP00870
            ' to ABP00950.
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            '------------------------------------------------------------
            ' 表の項目
            '------------------------------------------------------------
            'イ 保険金等による補てん金額（5年以上のもの）
            '「被災事業用資産の損失額 (オ)」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW14310", 0, _
                _t206snkb42.Hsijsnst_aosr_5nen_A_kngk, "MONEY")
            '「保険金等の補てん金額    (2-1-2)内数」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW14330", 0, _
                _t206snkb42.Krks_zts_snshts_tkti_5nen_A_kngk, "MONEY")
            '「被災事業用資産の損失額 (オ)」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW14360", 0, _
                _t206snkb42.Hsijsnst_aosr_4nen_A_kngk, "MONEY")
            '「保険金等の補てん金額    (2-1-2)内数」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW14380", 0, _
                _t206snkb42.Krks_zts_snshts_tkti_4nen_A_kngk, "MONEY")

            '「旧長期掲害保険料の掲害金額A」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW14420", 0, _
                _t206snkb42.Krks_blu_sanrinigi_snshts_A1_kngk, "MONEY")
            '「旧一時払損害保険料の掲害金額A」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW14450", 0, _
                _t206snkb42.Krks_wht_hendshtk_snshts_A1_kngk, "MONEY")
            '「旧長期積立損害保険料の掲害金額A」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW14470", 0, _
                _t206snkb42.Krks_wht_sanrinigi_snshts_A1_kngk, "MONEY")
            '「被災事業用資産の損失金額A」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW14500", 0, _
                _t206snkb42.Hsijsnst_aosr_A1_kngk, "MONEY")
            '「雑損控除額A」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW14540", 0, _
                _t206snkb42.Krks_zts_snshts_A1_kngk, "MONEY")
            '「保険金等の補てん金額A」内数上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW14550", 0, _
                _t206snkb42.Krks_zts_snshts_tkti_A1_kngk, "MONEY")

            'ロ 保険金等による補てん金額（5年未満のもの）
            '「被災事業用資産の損失額 (オ)」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW14920", 0, _
                _t206snkb42.Hsijsnst_aosr_5nen_B_kngk, "MONEY")
            '「保険金等の補てん金額    (2-1-2)内数」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW14940", 0, _
                _t206snkb42.Krks_zts_snshts_tkti_5nen_B_kngk, "MONEY")
            '「被災事業用資産の損失額 (オ)」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW14970", 0, _
                _t206snkb42.Hsijsnst_aosr_4nen_B_kngk, "MONEY")
            '「保険金等の補てん金額    (2-1-2)内数」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW14990", 0, _
                _t206snkb42.Krks_zts_snshts_tkti_4nen_B_kngk, "MONEY")

            '「旧長期掲害保険料の掲害金額A」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW15030", 0, _
                _t206snkb42.Krks_blu_sanrinigi_snshts_B1_kngk, "MONEY")
            '「旧一時払損害保険料の掲害金額A」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW15060", 0, _
                _t206snkb42.Krks_wht_hendshtk_snshts_B1_kngk, "MONEY")
            '「旧長期積立損害保険料の掲害金額A」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW15080", 0, _
                _t206snkb42.Krks_wht_sanrinigi_snshts_B1_kngk, "MONEY")
            '「被災事業用資産の損失金額A」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW15110", 0, _
                _t206snkb42.Hsijsnst_aosr_B1_kngk, "MONEY")
            '「雑損控除額A」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW15150", 0, _
                _t206snkb42.Krks_zts_snshts_B1_kngk, "MONEY")
            '「保険金等の補てん金額A」内数上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW15160", 0, _
                _t206snkb42.Krks_zts_snshts_tkti_B1_kngk, "MONEY")

        Catch
            ' Rethrows the same exception unchanged.
            Throw
        Finally
            ' Logged on both normal and exceptional exit.
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
#End Region

#Region "SetEleKOA020_8設定:確定申告書帳票印刷（医療費控除の明細書）データセットエレメント"
    ''' <summary>
    ''' 確定申告書帳票印刷データセットエレメント設定（40-8）
    ''' </summary>
    ''' <param name="xElement"></param>
    Private Sub SetEleKOA020_8(ByRef xElement As XElement)
        Dim METHOD_NAME As String = MethodBase.GetCurrentMethod().Name
        ' Starts True; no write in this method bypasses checkSonstuSnsaiFlg.
        Dim sonstuSnsaiFlg As Boolean = True

        Try
            ' Continues with the A2, A3, B2 and B3 groups. A3 and B3 each add two shtkzh amounts
            ' that A2 and B2 lack (ABW20334 and ABW20395, ABW20724 and ABW20785). These are
            ' followed by the Hnnn_, Ztsson_ and Krks_ztsson amounts that SetEleKOA020_5 also
            ' writes, under ABP01194 to ABP01520.
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            '------------------------------------------------------------
            ' 表の項目
            '------------------------------------------------------------
            'ロ 保険金等による補てん金額（5年未満のもの）
            '「旧長期掲害保険料の掲害金額A」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20070", 0, _
                _t206snkb42.Krks_blu_sanrinigi_snshts_A2_kngk, "MONEY")
            '「旧一時払損害保険料の掲害金額A」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20100", 0, _
                _t206snkb42.Krks_wht_hendshtk_snshts_A2_kngk, "MONEY")
            '「旧長期積立損害保険料の掲害金額A」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20120", 0, _
                _t206snkb42.Krks_wht_sanrinigi_snshts_A2_kngk, "MONEY")
            '「被災事業用資産の損失金額A」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20160", 0, _
                _t206snkb42.Hsijsnst_aosr_A2_kngk, "MONEY")
            '「雑損控除額A」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20200", 0, _
                _t206snkb42.Krks_zts_snshts_A2_kngk, "MONEY")
            '「保険金等の補てん金額A」内数上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20210", 0, _
                _t206snkb42.Krks_zts_snshts_tkti_A2_kngk, "MONEY")

            '「旧長期掲害保険料の掲害金額A」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20260", 0, _
                _t206snkb42.Krks_blu_sanrinigi_snshts_A3_kngk, "MONEY")
            '「旧一時払損害保険料の掲害金額A」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20290", 0, _
                _t206snkb42.Krks_wht_hendshtk_snshts_A3_kngk, "MONEY")
            '「旧長期積立損害保険料の掲害金額A」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20310", 0, _
                _t206snkb42.Krks_wht_sanrinigi_snshts_A3_kngk, "MONEY")
            '「被災事業用資産の損失金額A」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20334", 0, _
                _t206snkb42.Hsijsnst_aosr_shtkzh_A3_kngk, "MONEY")
            '「被災事業用資産の損失金額A」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20350", 0, _
                _t206snkb42.Hsijsnst_aosr_A3_kngk, "MONEY")
            '「雑損控除額A」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20390", 0, _
                _t206snkb42.Krks_zts_snshts_A3_kngk, "MONEY")
            '「保険金等の補てん金額A」内数上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20395", 0, _
                _t206snkb42.Krks_zts_snshts_tkti_shtkzh_A3_kngk, "MONEY")
            '「保険金等の補てん金額A」内数上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20400", 0, _
                _t206snkb42.Krks_zts_snshts_tkti_A3_kngk, "MONEY")

            'ハ 保険金等による補てん金額（5年超のもの又は生活に通常必要でない資産に係るもの）
            '「旧長期掲害保険料の掲害金額B」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20460", 0, _
                _t206snkb42.Krks_blu_sanrinigi_snshts_B2_kngk, "MONEY")
            '「旧一時払損害保険料の掲害金額B」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20490", 0, _
                _t206snkb42.Krks_wht_hendshtk_snshts_B2_kngk, "MONEY")
            '「旧長期積立損害保険料の掲害金額B」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20510", 0, _
                _t206snkb42.Krks_wht_sanrinigi_snshts_B2_kngk, "MONEY")
            '「被災事業用資産の損失金額B」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20550", 0, _
                _t206snkb42.Hsijsnst_aosr_B2_kngk, "MONEY")
            '「雑損控除額B」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20590", 0, _
                _t206snkb42.Krks_zts_snshts_B2_kngk, "MONEY")
            '「保険金等の補てん金額B」内数上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20600", 0, _
                _t206snkb42.Krks_zts_snshts_tkti_B2_kngk, "MONEY")

            '「旧長期掲害保険料の掲害金額B」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20650", 0, _
                _t206snkb42.Krks_blu_sanrinigi_snshts_B3_kngk, "MONEY")
            '「旧一時払損害保険料の掲害金額B」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20680", 0, _
                _t206snkb42.Krks_wht_hendshtk_snshts_B3_kngk, "MONEY")
            '「旧長期積立損害保険料の掲害金額B」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20700", 0, _
                _t206snkb42.Krks_wht_sanrinigi_snshts_B3_kngk, "MONEY")
            '「被災事業用資産の損失金額B」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20724", 0, _
                _t206snkb42.Hsijsnst_aosr_shtkzh_B3_kngk, "MONEY")
            '「被災事業用資産の損失金額B」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20740", 0, _
                _t206snkb42.Hsijsnst_aosr_B3_kngk, "MONEY")
            '「雑損控除額B」上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20780", 0, _
                _t206snkb42.Krks_zts_snshts_B3_kngk, "MONEY")
            '「保険金等の補てん金額B」内数上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20785", 0, _
                _t206snkb42.Krks_zts_snshts_tkti_shtkzh_B3_kngk, "MONEY")
            '「保険金等の補てん金額B」内数上段
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20790", 0, _
                _t206snkb42.Krks_zts_snshts_tkti_B3_kngk, "MONEY")

            'ニ 地方公共団体が条例で指定した寄附金等　
            '「地方国保の場合の国民健康保険税（料）額」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20800", 0, _
                _t206snkb42.Hnnn_kbsk_jotshtk_sshk_snshts_kngk, "MONEY")
            '「地方国保の場合の国民健康保険税（料）額」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20810", 0, _
                _t206snkb42.Hnnn_kbsk_hitoshtk_sshk_snshts_kngk, "MONEY")
            '「地方国保の場合の国民健康保険税（料）額」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW20820", 0, _
                _t206snkb42.Hnnn_sakimono_ztshtk_sshk_snshts_kngk, "MONEY")

            'ホ ひとり親控除
            '「ひとり親控除」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW21220", 0, _
                _t206snkb42.Ztsson_iry_kfkn_koj_ksan_shtk_gk_kngk, "MONEY")

            'ヘ 障害者控除
            '「障害者控除」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW21240", 0, _
                _t206snkb42.Krks_ztsson_kngk, "MONEY")
            'ヘ 障害者控除
            '「障害者控除（特定親族）」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW21250", 0, _
                _t206snkb42.Krks_tkti_ztsson_shtkzh_kngk, "MONEY")
            'ヘ 障害者控除
            '「障害者控除（特定親族）」
            Call checkSonstuSnsaiFlg(sonstuSnsaiFlg, xElement, "ABW21260", 0, _
                _t206snkb42.Krks_tkti_ztsson_kngk, "MONEY")

        Catch
            ' Rethrows the same exception unchanged.
            Throw
        Finally
            ' Logged on both normal and exceptional exit.
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
#End Region

#End Region

#Region "医療費通知に関する明細書(KOB560)帳票印刷データセットエレメント"

#Region "SetEleKOB560_設定:医療費通知に関する明細書(KOB560)帳票印刷データセットエレメント"
    ''' <summary>
    ''' 確定申告書帳票印刷データセットエレメント設定（KOB560）
    ''' </summary>
    ''' <param name="xElement"></param>
    Private Sub SetEleKOB560(ByRef xElement As XElement)
        Dim METHOD_NAME As String = MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            ' The three notice amounts are written with SetSingleElementValue, so this method uses
            ' no sonstuSnsaiFlg at all.
            Call SetSingleElementValue(xElement, "DHE00010", 0, _
                _iryouhimeisai_kob560model.医療費通知に関する事項_医療費の額, "MONEY")
            Call SetSingleElementValue(xElement, "DHE00020", 0, _
                _iryouhimeisai_kob560model.医療費通知に関する事項_その年中に実際に支払った医療費の額, "MONEY")
            Call SetSingleElementValue(xElement, "DHE00030", 0, _
                _iryouhimeisai_kob560model.医療費通知に関する事項_生命保険や社会保険などで補填される金額, "MONEY")

            '医療費の明細
            Dim eles As New List(Of SS)
            ' eles, types and digits are parallel lists: index i of each describes one column of a
            ' detail row. For example, index 2 is DHC00230, typed "FLAG", with digit 0; all eight
            ' digit entries are 0.
            Dim types As New List(Of SS)
            Dim digits As New List(Of Short)
            ' The columns run two WORD, four FLAG, then two MONEY, and the codes are not in
            ' numeric order (DHC00230 to DHC00260 come before DHC00080). Position alone pairs each
            ' name with its type, so a new column needs an entry at the same index in all three
            ' lists.
            eles.Add("DHC00020") : types.Add("WORD") : digits.Add(0)
            eles.Add("DHC00050") : types.Add("WORD") : digits.Add(0)
            eles.Add("DHC00230") : types.Add("FLAG") : digits.Add(0)
            eles.Add("DHC00240") : types.Add("FLAG") : digits.Add(0)
            eles.Add("DHC00250") : types.Add("FLAG") : digits.Add(0)
            eles.Add("DHC00260") : types.Add("FLAG") : digits.Add(0)
            eles.Add("DHC00080") : types.Add("MONEY") : digits.Add(0)
            eles.Add("DHC00090") : types.Add("MONEY") : digits.Add(0)
            ' Element returns the direct child named DHC00010, or Nothing if there is none. The
            ' arguments pass digits before types, which differs from the Add order above, and the
            ' rows come from the model's 医療費の明細_明細.
            Call SetElementValueList(xElement.Element("DHC00010"), _
                eles, digits, types, _iryouhimeisai_kob560model.医療費の明細_明細)

            ' The deduction totals are written after the detail rows, again as single "MONEY"
            ' values taken from the model.
            Call SetSingleElementValue(xElement, "DHD00040", 0, _
                _iryouhimeisai_kob560model.控除額の計算_所得金額の合計額, "MONEY")
            ' The amount for DHD00060 is taken as the model already holds it; no comparison with
            ' any limit is made here.
            Call SetSingleElementValue(xElement, "DHD00060", 0, _
                _iryouhimeisai_kob560model.控除額の計算_Eと10万円のいずれか少ない方の金額, "MONEY")
        Catch ex As Exception
            ' Rethrows the caught exception unchanged; ex itself is never read.
            Throw
        Finally
            ' Logged on both normal and exceptional exit.
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
#End Region
#End Region

End Module
