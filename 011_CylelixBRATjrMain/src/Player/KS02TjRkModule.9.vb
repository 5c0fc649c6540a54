' Copies values from the module-level records _t200snkb1, _t205snkb41 and _t206snkb42 into a
' parent XElement, one field code (ABM/ABN or ABP) at a time, together with a format tag such as
' "MONEY", "WORD_MONEY", "WORD" or "DATE". SetEleKOA020_4 fills the ABM/ABN group and
' SetEleKOA020_5 fills the ABP group. Both read only shared module state and never reassign
' xElement, even though it is passed ByRef. The records must be loaded before either method runs,
' because every value is read straight from them. Each method logs METHOD_START and METHOD_END
' around its work. Option Strict On forbids implicit narrowing, so the date values are converted
' explicitly with CStr.
Option Strict On


Imports Cylelix.BRA.BRABox.Util
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.TjrMain.TjrMain
Imports Cylelix.BRA.TjrMain.TjrMain.Player

Namespace Player
Partial Public Module KS02TjRkModule

    ''' <summary>
    ''' 所得税・復興特別所得税の申告書クラスの設定（第二表）
    ''' </summary>
    ''' <param name="xElement">親エレメント</param>
    Private Sub SetEleKOA020_4(ByRef xElement As XElement)

        ' メソッドの開始をログに出力
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        ' Only the method name is taken outside the Try, so the Finally block can always log it.
        ' The start log is inside the Try, so METHOD_END is still written if writing the start
        ' entry fails.
        Try
            ' The remaining steps only call SetSingleElementValue against the same xElement, and
            ' each call names its own code. Their order decides the order of the writes but not
            ' which value goes to which code. Index 0 is passed throughout, so every value targets
            ' the first occurrence of its code.
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            '個人・世帯情報タブ(配偶者に関する事項)
            '◆ 配偶者の合計所得金額クラスに値を設定する
            '氏名（事業所名等）
            Dim hhkOptIno As String
            ' The ABM00065 text is built only when Jush_kbn is 0, 1 or 2. For any other value,
            ' including one outside that range, Nothing is passed for the field.
            If _t200snkb1.Jush_kbn = 0 OrElse _t200snkb1.Jush_kbn = 1 OrElse _t200snkb1.Jush_kbn = 2 Then
                ' In Visual Basic, comparing a String with Nothing using <> treats Nothing as an
                ' empty string. This test is therefore False when either name is Nothing or "". In
                ' that case the comparison below is skipped.
                If _t200snkb1.Jush_mei <> Nothing AndAlso
                    _t200snkb1.Jush_kdn_mei <> Nothing Then
                    ' String.Equals compares the two names ordinally and is case-sensitive. Names
                    ' that differ only in width or case count as different. For example, "ABC"
                    ' against "abc" falls to the Else branch.
                    If String.Equals(_t200snkb1.Jush_mei, _t200snkb1.Jush_kdn_mei) Then
                        ' When both names are non-empty and identical, the fixed text "同上" is
                        ' written in place of repeating the name. For example, Jush_mei "ABC" and
                        ' Jush_kdn_mei "ABC" produce "同上".
                        hhkOptIno = "同上"
                    Else
                        ' When both names are present but differ, Jush_kdn_mei is written as it
                        ' stands. Jush_mei is only used for the comparison and is never written
                        ' here.
                        hhkOptIno = _t200snkb1.Jush_kdn_mei
                    End If
                Else
                    ' When either name is Nothing or empty, Jush_kdn_mei is passed unchanged and
                    ' may itself be Nothing or "". For example, Jush_mei Nothing with Jush_kdn_mei
                    ' "XYZ" writes "XYZ", not "同上".
                    hhkOptIno = _t200snkb1.Jush_kdn_mei
                End If
            Else
                ' Jush_kbn values other than 0, 1 and 2 lead here, so ABM00065 receives Nothing.
                hhkOptIno = Nothing
            End If
            ' hhkOptIno is assigned on every branch above, so it is always set before this call.
            ' The calls that follow write _t205snkb41 amounts unconditionally, including Nothing
            ' and zero, unlike the guarded blocks further down.
            SetSingleElementValue(xElement, "ABM00065", 0, hhkOptIno, "WORD")

            '配偶者のの合計所得金額(A表_事業)
            SetSingleElementValue(xElement, "ABN00030", 0, _t205snkb41.Kejo_shtk_kngk, "MONEY")
            '所得金額(その他の所得）　次男・三男
            SetSingleElementValue(xElement, "ABN00170", 0, _t205snkb41.Tnk_sgjot_sshk_jdn_kngk, "MONEY")
            '所得金額(その他の所得）　その他の人
            SetSingleElementValue(xElement, "ABN00180", 0, _t205snkb41.Tnk_sgjot_sshk_kdn_kngk, "WORD_MONEY")
            '所得金額(その他の所得）　短期譲渡所得に係る特別控除額
            SetSingleElementValue(xElement, "ABN00190", 0, _t205snkb41.Tnk_sgjot_tkbtkoj_Drets_kngk, "MONEY")
            '所得金額(その他の所得）　新たに住宅を取得した場合の特例額次男・三男
            SetSingleElementValue(xElement, "ABN00200", 0, _t205snkb41.Tnk_sgjot_snshtk_jdn_kngk, "MONEY")
            '所得金額(その他の所得）　新たに住宅を取得した場合の特例額その他の人
            SetSingleElementValue(xElement, "ABN00210", 0, _t205snkb41.Tnk_sgjot_snshtk_kdn_kngk, "WORD_MONEY")
            '所得金額(所得金額調整控除）　次男・三男
            SetSingleElementValue(xElement, "ABN00330", 0, _t205snkb41.Chk_sgjot_sshk_jdn_kngk, "MONEY")
            '所得金額(所得金額調整控除）　その他の人
            SetSingleElementValue(xElement, "ABN00340", 0, _t205snkb41.Chk_sgjot_sshk_kdn_kngk, "WORD_MONEY")
            '所得金額(所得金額調整控除）　短期譲渡所得に係る特別控除額
            SetSingleElementValue(xElement, "ABN00350", 0, _t205snkb41.Chk_sgjot_tkbtkoj_Drets_kngk, "MONEY")
            '所得金額(所得金額調整控除）　新たに住宅を取得した場合の特例額　次男・三男
            SetSingleElementValue(xElement, "ABN00360", 0, _t205snkb41.Chk_sgjot_snshtk_jdn_kngk, "MONEY")
            '所得金額(所得金額調整控除）　新たに住宅を取得した場合の特例額　その他の人
            SetSingleElementValue(xElement, "ABN00370", 0, _t205snkb41.Chk_sgjot_snshtk_kdn_kngk, "WORD_MONEY")
            '所得金額（一時所得）の所得金額　一時所得に係る総所得金額
            SetSingleElementValue(xElement, "ABN00390", 0, _t205snkb41.Ichj_sshk_snshts_kngk, "MONEY")
            '所得金額（一時所得）の所得金額　一時所得に係る特別控除額
            SetSingleElementValue(xElement, "ABN00400", 0, _t205snkb41.Ichj_tkbt_koj_kngk, "MONEY")
            '所得金額（一時所得）の所得金額　新たに住宅を取得した場合の特例額　次男・三男
            SetSingleElementValue(xElement, "ABN00410", 0, _t205snkb41.Ichj_snshtk_jdn_kngk, "MONEY")
            '所得金額（一時所得）の所得金額　新たに住宅を取得した場合の特例額　その他の人
            SetSingleElementValue(xElement, "ABN00420", 0, _t205snkb41.Ichj_snshtk_kdn_kngk, "WORD_MONEY")

            '所得金額（事業所得）の所得金額　事業所得に係る繰越控除できる被災事業用資産の損失額
            SetSingleElementValue(xElement, "ABN01610", 0, _t205snkb41.Kbsk_jot_mkoki_Arets_kngk, "MONEY") 'A
            '所得金額（事業所得）の所得金額
            SetSingleElementValue(xElement, "ABN01620", 0, _t205snkb41.Kbsk_jot_mkoki_snshtk_Erets_kngk, "MONEY") '全額算入
            '所得金額（事業所得）の所得金額　事業所得以外の所得に係る被災事業用資産の損失額
            SetSingleElementValue(xElement, "ABN00620", 0, _t205snkb41.Kbsk_jot_jojo_Arets_kngk, "MONEY") 'A
            '所得金額（事業所得）の所得金額　事業所得以外の所得に係る繰越控除できる被災事業用資産の損失額（全額算入）
            SetSingleElementValue(xElement, "ABN00630", 0, _t205snkb41.Kbsk_jot_jojo_snshtk_Erets_kngk, "MONEY") 'E

            '所得金額（事業所得）の所得金額　本人に係る繰越控除前所得金額（事業所得）
            SetSingleElementValue(xElement, "ABN01540", 0, BRAStringUtil.Trim(_t205snkb41.Jojo_kbsk_hito_mei), "WORD") 'A
            '所得金額（事業所得）の所得金額　本人に係る雑所得・一時所得の順で控除しきれず繰越控除額に充当した金額
            SetSingleElementValue(xElement, "ABN01550", 0, _t205snkb41.Jojo_kbsk_hito_shtk_bsh_mei, "WORD") 'B
            '所得金額（事業所得）の所得金額　本人に係る配偶者控除額
            SetSingleElementValue(xElement, "ABN01560", 0, _t205snkb41.Jojo_kbsk_hito_A_shny_kngk, "MONEY") 'A
            '所得金額（事業所得）の所得金額　本人に係る「青色申告特別控除前の所得金額」から控除した部分
            SetSingleElementValue(xElement, "ABN01570", 0, _t205snkb41.Jojo_kbsk_hito_B_htsyokh_kngk, "MONEY") 'B
            '所得金額（事業所得）の所得金額　本人に係る寡婦（寡夫）控除額
            SetSingleElementValue(xElement, "ABN01580", 0, _t205snkb41.Jojo_kbsk_hito_C_sshk_kngk, "MONEY") 'C
            '所得金額（事業所得）の所得金額　本人に係る翌年以後に繰り越す繰越控除前所得金額（事業所得）
            SetSingleElementValue(xElement, "ABN01590", 0, _t205snkb41.Jojo_kbsk_hito_E_snshtk_kngk, "MONEY") 'E

            '所得金額（事業所得）の所得金額　被災事業用資産の損失額
            SetSingleElementValue(xElement, "ABN00693", 0, _t205snkb41.Bnr_kzi_jot_shtk_tkbts_koj_kngk, "MONEY")
            '所得金額（事業所得）の所得金額　繰越控除すべき所得金額（事業所得）
            SetSingleElementValue(xElement, "ABN00696", 0, _t205snkb41.Jojo_kbsk_jot_shtk_gnsn_kngk, "MONEY")
            '所得金額（事業所得）の所得金額　翌年分へ繰り越す所得金額（事業所得）
            SetSingleElementValue(xElement, "ABN00700", 0, _t205snkb41.Tkri_tkyo_jobn_mei, "WORD")

            '所得金額（その他の所得）の所得金額　寡婦（寡夫）控除をしたことにより住民税における控除しきれない金額を加算した金額
            SetSingleElementValue(xElement, "ABN00810", 0, _t205snkb41.Kejo_shtk_tssnmae_Arets_kngk, "MONEY")
            '所得金額（その他の所得）の所得金額　寡婦（寡夫）控除をしたことにより住民税における控除しきれない金額を加算した金額
            SetSingleElementValue(xElement, "ABN00860", 0, _t205snkb41.Tnk_sgjot_tssnmae_Arets_kngk, "MONEY")
            '所得金額（その他の所得）の所得金額　所得金額調整控除をしたことにより住民税における控除しきれない金額を加算した金額
            SetSingleElementValue(xElement, "ABN00890", 0, _t205snkb41.Chk_sgjot_tssnmae_Arets_kngk, "MONEY")
            '所得金額（その他の所得）の所得金額　所得金額調整控除をしたことにより住民税における控除しきれない金額を加算した金額
            SetSingleElementValue(xElement, "ABN00900", 0, _t205snkb41.Ichj_tssnmae_Arets_kngk, "MONEY")
            '所得金額（その他の所得）の所得金額　寡婦（寡夫）控除をしたことにより住民税における控除しきれない金額を加算した金額
            SetSingleElementValue(xElement, "ABN00930", 0, _t205snkb41.Kejo_shtk_tssngo_Brets_kngk, "MONEY")
            '所得金額（その他の所得）の所得金額　所得金額
            SetSingleElementValue(xElement, "ABN00980", 0, _t205snkb41.Tnk_sgjot_tssngo_BCDrets_kngk, "MONEY")
            '所得金額（その他の所得）の所得金額　所得金額
            SetSingleElementValue(xElement, "ABN01010", 0, _t205snkb41.Chk_sgjot_tssngo_BCDrets_kngk, "MONEY")
            '所得金額（その他の所得）の所得金額　所得金額
            SetSingleElementValue(xElement, "ABN01020", 0, _t205snkb41.Ichj_tssngo_BCDrets_kngk, "MONEY")

            '所得金額（事業所得）の所得金額　表面の「所得金額（本人）」の「所得金額（その他の所得）」の「D　所得金額」欄の金額の計
            If _t205snkb41.Kejo_shtk_tssngo_Brets_kngk IsNot Nothing AndAlso
                _t205snkb41.Kejo_shtk_tssngo_Brets_kngk <> 0 Then
                ' This block runs only when the amount has a value and that value is not zero.
                ' AndAlso short-circuits, so the lifted <> 0 comparison is never evaluated on
                ' Nothing. The same field was already written unconditionally to ABN00930, and it
                ' is written again to ABN01230 below.
                SetSingleElementValue(xElement, "ABN01070", 0, _t205snkb41.Kejo_shtk_tssngo_Brets_kngk, "MONEY")
            Else
                ' Nothing and zero are both mapped to Nothing. A zero amount therefore reaches
                ' ABN01070 as no value rather than as 0. For example, 0 passes Nothing, while
                ' 150000 passes 150000.
                SetSingleElementValue(xElement, "ABN01070", 0, Nothing, "MONEY")
            End If
            '所得金額（事業所得）の所得金額　表面の「所得金額（本人）」の「所得金額（その他の所得）」の「D　所得金額」欄の金額の計
            If _t205snkb41.Tnk_sgjot_tssngo_BCDrets_kngk IsNot Nothing AndAlso
                _t205snkb41.Tnk_sgjot_tssngo_BCDrets_kngk <> 0 Then
                ' This is the same non-null, non-zero guard, applied to
                ' Tnk_sgjot_tssngo_BCDrets_kngk. That field was also written unconditionally to
                ' ABN00980 and is repeated for ABN01280.
                SetSingleElementValue(xElement, "ABN01120", 0, _t205snkb41.Tnk_sgjot_tssngo_BCDrets_kngk, "MONEY")
            Else
                ' A zero or missing amount is sent as Nothing instead of 0.
                SetSingleElementValue(xElement, "ABN01120", 0, Nothing, "MONEY")
            End If
            '所得金額（事業所得）の所得金額　表面の「所得金額（本人）」の「所得金額（その他の所得）」の「D　所得金額」欄の金額の計
            If _t205snkb41.Chk_sgjot_tssngo_BCDrets_kngk IsNot Nothing AndAlso
                _t205snkb41.Chk_sgjot_tssngo_BCDrets_kngk <> 0 Then
                ' This is the same guard for Chk_sgjot_tssngo_BCDrets_kngk, which was written
                ' unguarded to ABN01010 and is guarded again for ABN01310.
                SetSingleElementValue(xElement, "ABN01150", 0, _t205snkb41.Chk_sgjot_tssngo_BCDrets_kngk, "MONEY")
            Else
                ' As in the other guarded blocks, Nothing and 0 both become Nothing for ABN01150.
                SetSingleElementValue(xElement, "ABN01150", 0, Nothing, "MONEY")
            End If
            '所得金額（事業所得）の所得金額　表面の「所得金額（本人）」の「所得金額（その他の所得）」の「D　所得金額」欄の金額の計
            If _t205snkb41.Ichj_tssngo_BCDrets_kngk IsNot Nothing AndAlso
                _t205snkb41.Ichj_tssngo_BCDrets_kngk <> 0 Then
                ' This is the same guard for Ichj_tssngo_BCDrets_kngk, which was written unguarded
                ' to ABN01020 and is guarded again for ABN01320.
                SetSingleElementValue(xElement, "ABN01160", 0, _t205snkb41.Ichj_tssngo_BCDrets_kngk, "MONEY")
            Else
                ' Nothing or 0 is passed as Nothing for ABN01160.
                SetSingleElementValue(xElement, "ABN01160", 0, Nothing, "MONEY")
            End If

            '所得金額（事業所得）の所得金額　表面の「所得金額（本人）」の「所得金額（その他の所得）」の「I　所得金額」欄の金額の計
            If _t205snkb41.Kejo_shtk_tssngo_Brets_kngk IsNot Nothing AndAlso
                _t205snkb41.Kejo_shtk_tssngo_Brets_kngk <> 0 Then
                ' The four fields tested in the blocks from here to ABN01320 are the same four,
                ' tested in the same order, as in the ABN01070–ABN01160 blocks. Each value
                ' therefore lands under two codes with identical null and zero handling. A change
                ' to one group's rule needs the matching change in the other.
                SetSingleElementValue(xElement, "ABN01230", 0, _t205snkb41.Kejo_shtk_tssngo_Brets_kngk, "MONEY")
            Else
                ' When the amount is missing or zero, ABN01230 receives Nothing.
                SetSingleElementValue(xElement, "ABN01230", 0, Nothing, "MONEY")
            End If
            '所得金額（事業所得）の所得金額　表面の「所得金額（本人）」の「所得金額（その他の所得）」の「J　所得金額」欄の金額の計
            If _t205snkb41.Tnk_sgjot_tssngo_BCDrets_kngk IsNot Nothing AndAlso
                _t205snkb41.Tnk_sgjot_tssngo_BCDrets_kngk <> 0 Then
                ' This pairs with the ABN01120 block and uses the same source field and the same
                ' guard.
                SetSingleElementValue(xElement, "ABN01280", 0, _t205snkb41.Tnk_sgjot_tssngo_BCDrets_kngk, "MONEY")
            Else
                ' ABN01280 receives Nothing for a missing or zero amount.
                SetSingleElementValue(xElement, "ABN01280", 0, Nothing, "MONEY")
            End If
            '所得金額（事業所得）の所得金額　表面の「所得金額（本人）」の「所得金額（その他の所得）」の「K　所得金額」欄の金額の計
            If _t205snkb41.Chk_sgjot_tssngo_BCDrets_kngk IsNot Nothing AndAlso
                _t205snkb41.Chk_sgjot_tssngo_BCDrets_kngk <> 0 Then
                ' This pairs with the ABN01150 block and uses the same source field and the same
                ' guard.
                SetSingleElementValue(xElement, "ABN01310", 0, _t205snkb41.Chk_sgjot_tssngo_BCDrets_kngk, "MONEY")
            Else
                ' ABN01310 receives Nothing for a missing or zero amount.
                SetSingleElementValue(xElement, "ABN01310", 0, Nothing, "MONEY")
            End If
            '所得金額（事業所得）の所得金額　表面の「所得金額（本人）」の「所得金額（その他の所得）」の「L　所得金額」欄の金額の計
            If _t205snkb41.Ichj_tssngo_BCDrets_kngk IsNot Nothing AndAlso
                _t205snkb41.Ichj_tssngo_BCDrets_kngk <> 0 Then
                ' This pairs with the ABN01160 block and uses the same source field and the same
                ' guard.
                SetSingleElementValue(xElement, "ABN01320", 0, _t205snkb41.Ichj_tssngo_BCDrets_kngk, "MONEY")
            Else
                ' ABN01320 receives Nothing for a missing or zero amount.
                SetSingleElementValue(xElement, "ABN01320", 0, Nothing, "MONEY")
            End If

            '所得金額（事業所得）の所得金額　表面の「所得金額（本人）」の「所得金額（その他の所得）」の「E　所得金額」欄の金額の計
            If _t205snkb41.Kejo_shtk_snshtk_Erets_kngk IsNot Nothing AndAlso
                _t205snkb41.Kejo_shtk_snshtk_Erets_kngk <> 0 Then
                ' Kejo_shtk_snshtk_Erets_kngk is also written earlier without a guard to ABN00630.
                ' Here a zero or missing value is suppressed before it reaches ABN01390.
                SetSingleElementValue(xElement, "ABN01390", 0, _t205snkb41.Kejo_shtk_snshtk_Erets_kngk, "MONEY")
            Else
                ' Nothing or 0 becomes Nothing for ABN01390.
                SetSingleElementValue(xElement, "ABN01390", 0, Nothing, "MONEY")
            End If
            '所得金額（事業所得）の所得金額　表面の「所得金額（本人）」の「所得金額（その他の所得）」の「F　所得金額」欄の金額の計
            If _t205snkb41.Tnk_sgjot_snshtk_Erets_kngk IsNot Nothing AndAlso
                _t205snkb41.Tnk_sgjot_snshtk_Erets_kngk <> 0 Then
                ' This guard reads Tnk_sgjot_snshtk_Erets_kngk, a field that none of the unguarded
                ' calls above write. It reaches the element only through ABN01440, and only when
                ' it is non-zero.
                SetSingleElementValue(xElement, "ABN01440", 0, _t205snkb41.Tnk_sgjot_snshtk_Erets_kngk, "MONEY")
            Else
                ' Nothing or 0 becomes Nothing for ABN01440.
                SetSingleElementValue(xElement, "ABN01440", 0, Nothing, "MONEY")
            End If
            '所得金額（事業所得）の所得金額　表面の「所得金額（本人）」の「所得金額（その他の所得）」の「G　所得金額」欄の金額の計
            If _t205snkb41.Chk_sgjot_ichj_snshtk_Erets_kngk IsNot Nothing AndAlso
                _t205snkb41.Chk_sgjot_ichj_snshtk_Erets_kngk <> 0 Then
                ' Chk_sgjot_ichj_snshtk_Erets_kngk appears only in this guard, so ABN01470 is the
                ' only place it is written, and only when it is non-zero.
                SetSingleElementValue(xElement, "ABN01470", 0, _t205snkb41.Chk_sgjot_ichj_snshtk_Erets_kngk, "MONEY")
            Else
                ' Nothing or 0 becomes Nothing for ABN01470.
                SetSingleElementValue(xElement, "ABN01470", 0, Nothing, "MONEY")
            End If

            '所得金額（事業所得）の所得金額　収入金額
            SetSingleElementValue(xElement, "ABN01520", 0, _t205snkb41.Gk_snshtk_kngk, "MONEY")

            ' メソッドの終了をログに出力
        Catch ex As Exception
            ' A bare Throw rethrows the caught exception with its original stack trace. The Catch
            ' adds no handling, so callers see the same exception after the Finally block has
            ' logged.
            Throw
        Finally
            ' The Finally block runs on both normal completion and an exception, so every
            ' METHOD_START is matched by a METHOD_END. An exception from this log call would
            ' replace any exception in flight.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' 所得税・復興特別所得税の申告書クラスの設定（第二表）
    ''' その他所得の事業所得の控除対象資産を譲渡した場合の事業所得の金額の内訳
    ''' </summary>
    ''' <param name="xElement">親エレメント</param>
    Private Sub SetEleKOA020_5(ByRef xElement As XElement)

        ' メソッドの開始をログに出力
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        ' The flag starts False on each call and is declared outside the Try. It is passed first
        ' to every checkSonstuSnsaiFlg call, in the order written, so each call receives whatever
        ' value the previous calls left in it. The final ABP01530 write uses SetSingleElementValue
        ' and does not take the flag.
        Dim SonstuSnsaiFlg As Boolean = False
        ' Every ABP entry except ABP01530 goes through checkSonstuSnsaiFlg. The two date entries,
        ' ABP00100 and ABP00170, convert only non-Nothing dates: they apply CStr and then EditYMD
        ' from the "yyyy/M/d" pattern to "gjjMMdd" on a new KS02CommonPLayer. A Nothing date is
        ' passed as Nothing without calling EditYMD. Each call passes index 0, so all writes
        ' target the first occurrence of their code.
        Try
            ' From here, the calls run through the dependant name, date and loss entries. They
            ' then cover three sets of four amounts (A1–A3 and B1–B3 variants), followed by
            ' ABP01194, ABP01195, ABP01445 and ABP01520, in a fixed order. Because the flag is
            ' threaded through them, reordering these calls can change what each one receives.
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            '◆ 国外居住親族に係る控除額の計算書クラスに値を設定する
            ' 扶養親族の情報配列（XMLパラメータ[ABP]配下の情報配列第１から配列第２を算出する）
            '（ABP00020）扶養親族の所得金額の合計額_AORIS
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00020", 0, _t206snkb42.Aoir_snshts_kngk, "MONEY")
            '（ABP00080）扶養親族の氏名_所得者配偶関係_A
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00080", 0, _t206snkb42.Eingy_hsijgyssn_mei, "WORD")
            '（ABP00090）扶養親族の氏名_災害減免法による控除対象者
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00090", 0, _t206snkb42.Eingy_saigi_gnin_mei, "WORD")
            '（ABP00100）扶養親族の生年月日_所得者配偶関係_A
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00100", 0, If(_t206snkb42.Eingy_songi_date Is Nothing, Nothing,
                                                                                New KS02CommonPLayer().EditYMD("yyyy/M/d", CStr(_t206snkb42.Eingy_songi_date), "gjjMMdd")), "DATE")
            '（ABP00110）扶養親族の災害による損失の金額_所得者配偶関係_A
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00110", 0, _t206snkb42.Eingy_saigi_kngk, "MONEY")
            '（ABP00120）扶養親族の損失額のうち保険金等で補てんされる部分の金額_所得者配偶関係_A
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00120", 0, _t206snkb42.Eingy_saigi_htn_kngk, "MONEY")
            '（ABP00150）扶養親族の氏名_災害減免法による控除対象者
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00150", 0, _t206snkb42.Fdsn_hsijgyssn_mei, "WORD")
            '（ABP00160）扶養親族の氏名_被扶養者以外（災害減免法による控除対象者）
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00160", 0, _t206snkb42.Fdsn_saigi_gnin_mei, "WORD")
            '（ABP00170）扶養親族の生年月日_被扶養者以外（災害減免法に）
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00170", 0, If(_t206snkb42.Fdsn_songi_date Is Nothing, Nothing,
                                                                                New KS02CommonPLayer().EditYMD("yyyy/M/d", CStr(_t206snkb42.Fdsn_songi_date), "gjjMMdd")), "DATE")
            '（ABP00180）扶養親族の災害による損失の金額_被扶養者以外(災害減免法)
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00180", 0, _t206snkb42.Fdsn_saigi_kngk, "MONEY")
            '扶養親族の損失額のうち保険金等で補てんされる部分の金額_被扶養者以外(災害減免法)
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00190", 0, _t206snkb42.Fdsn_saigi_htn_kngk, "MONEY")

            '①の所得金額の計算明細　青色申告の分　山林・不動産・譲渡（総合課税に係るもの）
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00500", 0, _t206snkb42.Krks_blu_sanrinigi_snshts_A1_kngk, "MONEY")
            '①の所得金額の計算明細　白色及び青色申告特別控除を適用しない申告の分　配当所得に係る総所得金額とすることとされたもの
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00530", 0, _t206snkb42.Krks_wht_hendshtk_snshts_A1_kngk, "MONEY")
            '①の所得金額の計算明細　白色及び青色申告特別控除を適用しない申告の分　山林・不動産・譲渡（総合課税に係るもの）
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00550", 0, _t206snkb42.Krks_wht_sanrinigi_snshts_A1_kngk, "MONEY")
            '①の所得金額の計算明細　総所得金額
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00580", 0, _t206snkb42.Krks_zts_snshts_A1_kngk, "MONEY")
            '②の所得金額の計算明細　青色申告の分　山林・不動産・譲渡（総合課税に係るもの）
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00620", 0, _t206snkb42.Krks_blu_sanrinigi_snshts_A2_kngk, "MONEY")
            '②の所得金額の計算明細　白色及び青色申告特別控除を適用しない申告の分　配当所得に係る総所得金額とすることとされたもの
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00650", 0, _t206snkb42.Krks_wht_hendshtk_snshts_A2_kngk, "MONEY")
            '②の所得金額の計算明細　白色及び青色申告特別控除を適用しない申告の分　山林・不動産・譲渡（総合課税に係るもの）
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00670", 0, _t206snkb42.Krks_wht_sanrinigi_snshts_A2_kngk, "MONEY")
            '②の所得金額の計算明細　総所得金額
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00700", 0, _t206snkb42.Krks_zts_snshts_A2_kngk, "MONEY")
            '③の所得金額の計算明細　青色申告の分　山林・不動産・譲渡（総合課税に係るもの）
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00740", 0, _t206snkb42.Krks_blu_sanrinigi_snshts_A3_kngk, "MONEY")
            '③の所得金額の計算明細　白色及び青色申告特別控除を適用しない申告の分　配当所得に係る総所得金額とすることとされたもの
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00770", 0, _t206snkb42.Krks_wht_hendshtk_snshts_A3_kngk, "MONEY")
            '③の所得金額の計算明細　白色及び青色申告特別控除を適用しない申告の分　山林・不動産・譲渡（総合課税に係るもの）
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00790", 0, _t206snkb42.Krks_wht_sanrinigi_snshts_A3_kngk, "MONEY")
            '③の所得金額の計算明細　総所得金額
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00820", 0, _t206snkb42.Krks_zts_snshts_A3_kngk, "MONEY")
            '表面の「所得金額（本人）」の「所得金額（その他の所得）」の「A　所得金額」欄の金額の計)_青色申告の分　山林・不動産・譲渡（総合課税に係るもの）
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00870", 0, _t206snkb42.Krks_blu_sanrinigi_snshts_B1_kngk, "MONEY")
            '表面の「所得金額（本人）」の「所得金額（その他の所得）」の「B　所得金額」欄の金額の計)_白色及び青色申告特別控除を適用しない申告の分　配当所得に係る総所得金額とすることとされたもの
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00900", 0, _t206snkb42.Krks_wht_hendshtk_snshts_B1_kngk, "MONEY")
            '表面の「所得金額（本人）」の「所得金額（その他の所得）」の「C　所得金額」欄の金額の計)_白色及び青色申告特別控除を適用しない申告の分　山林・不動産・譲渡（総合課税に係るもの）
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00920", 0, _t206snkb42.Krks_wht_sanrinigi_snshts_B1_kngk, "MONEY")
            '表面の「所得金額（本人）」の「所得金額（その他の所得）」の「D　所得金額」欄の金額の計)_総所得金額
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00950", 0, _t206snkb42.Krks_zts_snshts_B1_kngk, "MONEY")
            '表面の「所得金額（本人）」の「所得金額（その他の所得）」の「E　所得金額」欄の金額の計)_青色申告の分　山林・不動産・譲渡（総合課税に係るもの）
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP00990", 0, _t206snkb42.Krks_blu_sanrinigi_snshts_B2_kngk, "MONEY")
            '表面の「所得金額（本人）」の「所得金額（その他の所得）」の「F　所得金額」欄の金額の計)_白色及び青色申告特別控除を適用しない申告の分　配当所得に係る総所得金額とすることとされたもの
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP01020", 0, _t206snkb42.Krks_wht_hendshtk_snshts_B2_kngk, "MONEY")
            '表面の「所得金額（本人）」の「所得金額（その他の所得）」の「G　所得金額」欄の金額の計)_白色及び青色申告特別控除を適用しない申告の分　山林・不動産・譲渡（総合課税に係るもの）
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP01040", 0, _t206snkb42.Krks_wht_sanrinigi_snshts_B2_kngk, "MONEY")
            '表面の「所得金額（本人）」の「所得金額（その他の所得）」の「H　所得金額」欄の金額の計_総所得金額
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP01070", 0, _t206snkb42.Krks_zts_snshts_B2_kngk, "MONEY")
            '表面の「所得金額（本人）」の「所得金額（その他の所得）」の「I　所得金額」欄の金額の計_青色申告の分　山林・不動産・譲渡（総合課税に係るもの）
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP01110", 0, _t206snkb42.Krks_blu_sanrinigi_snshts_B3_kngk, "MONEY")
            '表面の「所得金額（本人）」の「所得金額（その他の所得）」の「J　所得金額」欄の金額の計_白色及び青色申告特別控除を適用しない申告の分　配当所得に係る総所得金額とすることとされたもの
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP01140", 0, _t206snkb42.Krks_wht_hendshtk_snshts_B3_kngk, "MONEY")
            '表面の「所得金額（本人）」の「所得金額（その他の所得）」の「K　所得金額」欄の金額の計_白色及び青色申告特別控除を適用しない申告の分　山林・不動産・譲渡（総合課税に係るもの）
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP01160", 0, _t206snkb42.Krks_wht_sanrinigi_snshts_B3_kngk, "MONEY")
            '表面の「所得金額（本人）」の「所得金額（その他の所得）」の「L　所得金額」欄の金額の計_総所得金額
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP01190", 0, _t206snkb42.Krks_zts_snshts_B3_kngk, "MONEY")

            '「12　所得金額（事業所得）の所得金額」の「収入金額」の内訳　事業用資産に係る事業収入の金額
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP01194", 0, _t206snkb42.Hnnn_kbsk_jotshtk_sshk_snshts_kngk, "MONEY")
            '「12　所得金額（事業所得）の所得金額」の「収入金額」の内訳　名称等を記載した事業用資産に係る事業収入の金額
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP01195", 0, _t206snkb42.Hnnn_kbsk_hitoshtk_sshk_snshts_kngk, "MONEY")

            '寄付金税額控除に係る住民税料額控除額等の計算明細
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP01445", 0, _t206snkb42.Ztsson_iry_kfkn_koj_ksan_shtk_gk_kngk, "MONEY")
            '●計（②＋③＋④）の金額（（A1の額）＋（A2の額））_国外居住親族に係る控除額の計算書
            checkSonstuSnsaiFlg(SonstuSnsaiFlg, xElement, "ABP01520", 0, _t206snkb42.Krks_ztsson_kngk, "MONEY")
            '扶養親族に係る総所得金額等の合計額（A-B+C+D-E）
            SetSingleElementValue(xElement, "ABP01530", 0, _t206snkb42.Krks_jot_snshts_kngk, "MONEY")

            ' メソッドの終了をログに出力
        Catch ex As Exception
            ' A bare Throw keeps the original stack trace. The end log in Finally still runs
            ' before the exception leaves the method.
            Throw
        Finally
            ' METHOD_END is logged whether the ABP writes complete or throw, which mirrors
            ' SetEleKOA020_4.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub
End Module
End Namespace
