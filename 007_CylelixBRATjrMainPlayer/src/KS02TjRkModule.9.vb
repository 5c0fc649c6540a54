' Fills one output XML element with consumption tax figures: a name chosen from _t200snkb1 comes
' first, then a long fixed sequence of SetSingleElementValue calls copies amounts, names and flags
' from _t205snkb41 into element codes under xElement. Both records are module-level state that
' must be loaded before SetEleKOA020_4 runs; the routine only reads them. Three rules shape the
' values: selection names become "1"/"2" flags, many amounts are clamped so negatives are written
' as 0, and several ratio amounts are passed as Nothing when zero or missing. An exception stops
' the remaining writes and is rethrown after the end log entry.
Option Strict Off
Option Explicit On

Imports Cylelix.BRA.BRABox.Util
Imports Cylelix.BRA.BRCommon.Ctl
Imports Cylelix.BRA.BRAString
Imports Cylelix.BRA.BRANumberFormat

Partial Public Module KS02TjRkModule

    ''' <summary>
    ''' XML要素のセット_KOA020-4、KOA020-5、KOA020-6、KOA020-8イメージ出力処理
    ''' </summary>
    ''' <param name="xElement">出力XMLのXElement</param>
    Private Sub SetEleKOA020_4(ByRef xElement As XElement)
        ' The method name is resolved at run time so the start and end log entries carry the same
        ' tag without a hard-coded string.
        Dim ThisMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
        ' Flag for the 一般分 selection, reused by two blocks; each block assigns it just before its
        ' own write, so moving a write away from its If would send the other block's flag.
        Dim sIppanForBetuTitle As String = Nothing
        ' Value for ABM00065; stays Nothing when the 課税方法 code is outside 0 to 2.
        Dim sBetuIppan As String = Nothing
        Dim sToku As String = Nothing
        ' sKeigen is reassigned per block in the same way as sIppanForBetuTitle.
        Dim sKeigen As String = Nothing

        Try
            ' Start entry; the matching end entry is in Finally, so it is written even when a
            ' write throws.
            _logger.WriteInfoLog(ThisMethodName, "METHOD_START", Nothing, Nothing)

            '課税方法 0、1、2の場合
            If (_t200snkb1.Jush_kbn) = 0 OrElse (_t200snkb1.Jush_kbn) = 1 OrElse (_t200snkb1.Jush_kbn) = 2 Then
                '課税方法 一般の個別のタイトル ■▲
                If (_t200snkb1.Jush_mei <> Nothing AndAlso _t200snkb1.Jush_kdn_mei <> Nothing) Then
                    '課税事業者届出書名「32:一般」を含む「29:併用」の場合は「同上」を印字
                    If String.Equals(_t200snkb1.Jush_mei, _t200snkb1.Jush_kdn_mei) Then
                        ' String.Equals compares ordinally and case-sensitively. Example: Jush_mei
                        ' and Jush_kdn_mei both "X" gives "同上"; "X" and "Y" gives "Y".
                        sBetuIppan = "同上"
                    Else
                        sBetuIppan = _t200snkb1.Jush_kdn_mei
                    End If
                Else
                    ' When either name fails the <> Nothing test, no 同上 substitution is tried and
                    ' Jush_kdn_mei goes out as it is, which may itself be Nothing.
                    sBetuIppan = _t200snkb1.Jush_kdn_mei
                End If

            Else
                ' Any other code, e.g. 3, leaves ABM00065 with no name.
                sBetuIppan = Nothing

            End If

            ' Written once after the branch, so every path of the If above reaches this call.
            SetSingleElementValue(xElement, "ABM00065", 0, sBetuIppan, "WORD")

            '------「選択する税額計算の方法」----------
            '課税標準額に対する消費税額
            SetSingleElementValue(xElement, "ABN00030", 0, _t205snkb41.Kejo_shtk_kngk, "MONEY")

            '個別対応方式: 一般分（該当ならば1）
            If _t205snkb41.Tnk_brjot_mei = "一般分" Then
                ' Flags use "1" for an exact match and "2" for anything else, including Nothing or
                ' another name.
                sIppanForBetuTitle = "1"
            Else
                sIppanForBetuTitle = "2"
            End If
            SetSingleElementValue(xElement, "ABN00086", 0, sIppanForBetuTitle, "FLAG")

            '個別対応方式: 軽減分（該当ならば1）
            If _t205snkb41.Tnk_brjot_mei = "軽減分" Then
                ' Tested against the same Tnk_brjot_mei, so ABN00086 and ABN00089 are never both
                ' "1": 一般分 gives 1/2, 軽減分 gives 2/1, any other name 2/2.
                sKeigen = "1"
            Else
                sKeigen = "2"
            End If
            SetSingleElementValue(xElement, "ABN00089", 0, sKeigen, "FLAG")

            '個別対応方式該当項目
            SetSingleElementValue(xElement, "ABN00090", 0, _t205snkb41.Tnk_brjot_shtk_bsh_mei, "WORD")
            'Ａ課税仕入れに係る消費税額
            If _t205snkb41.Tnk_brjot_A_shny_kngk < 0 Then
                ' Negative amounts are written as the literal 0; zero and positive values pass
                ' through unchanged. Example: -300 becomes 0, 1500 stays 1500.
                SetSingleElementValue(xElement, "ABN00100", 0, 0, "MONEY")

            Else
                SetSingleElementValue(xElement, "ABN00100", 0, _t205snkb41.Tnk_brjot_A_shny_kngk, "MONEY")
            End If
            'Ｂ課税仕入れに係る消費税額以外の消費税額（控除過大調整額を含む）
            SetSingleElementValue(xElement, "ABN00110", 0, _t205snkb41.Tnk_brjot_B_htsyokh_jdn_kngk, "WORD_MONEY")

            ' Only the second B amount is clamped; the WORD_MONEY field written just before takes
            ' the first B value unchanged.
            If _t205snkb41.Tnk_brjot_B_htsyokh_kdn_kngk < 0 Then
                SetSingleElementValue(xElement, "ABN00115", 0, 0, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN00115", 0, _t205snkb41.Tnk_brjot_B_htsyokh_kdn_kngk, "MONEY")
            End If
            'Ｃ課税売上げに係る消費税額（地方消費税額を除く）
            SetSingleElementValue(xElement, "ABN00120", 0, _t205snkb41.Tnk_brjot_C_sshk_jdn_kngk, "MONEY")
            ' Neither C amount is clamped, so negative values reach the output as they are.
            SetSingleElementValue(xElement, "ABN00130", 0, _t205snkb41.Tnk_brjot_C_sshk_kdn_kngk, "WORD_MONEY")
            'Ｅ［１］既に確定した控除（請求）税額の合計額（還付金額の計算に伴うもの）
            SetSingleElementValue(xElement, "ABN00140", 0, _t205snkb41.Tnk_brjot_E_snshtk_jdn_kngk, "MONEY")
            ' The E and O pairs follow the C pattern: first value with MONEY, second with
            ' WORD_MONEY, no clamp.
            SetSingleElementValue(xElement, "ABN00150", 0, _t205snkb41.Tnk_brjot_E_snshtk_kdn_kngk, "WORD_MONEY")
            'Ｏ［３］既に確定した税額（中間申告税額）の合計額
            SetSingleElementValue(xElement, "ABN00170", 0, _t205snkb41.Tnk_sgjot_sshk_jdn_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABN00180", 0, _t205snkb41.Tnk_sgjot_sshk_kdn_kngk, "WORD_MONEY")

            '一括比例配分方式
            'Ｌ一括比例配分方式の適用により控除されない課税仕入れ等の税額
            SetSingleElementValue(xElement, "ABN00190", 0, _t205snkb41.Tnk_sgjot_tkbtkoj_Drets_kngk, "MONEY")
            'Ｍ［２］既に確定した控除（請求）税額の合計額（還付金額の計算に伴うもの）
            SetSingleElementValue(xElement, "ABN00200", 0, _t205snkb41.Tnk_sgjot_snshtk_jdn_kngk, "MONEY")
            ' Closes the 個別対応方式 block; the Chk_ block below repeats its structure into its own
            ' element codes.
            SetSingleElementValue(xElement, "ABN00210", 0, _t205snkb41.Tnk_sgjot_snshtk_kdn_kngk, "WORD_MONEY")



            '課税売上割合に準ずる割合の適用
            '個別対応方式			一般分（該当ならば1）,軽減分（該当ならば1）
            If _t205snkb41.Chk_brjot_mei = "一般分" Then
                ' Overwrites the earlier flag, which has already been written to ABN00086.
                sIppanForBetuTitle = "1"
            Else
                sIppanForBetuTitle = "2"
            End If
            SetSingleElementValue(xElement, "ABN00244", 0, sIppanForBetuTitle, "FLAG")
            '（特定分）
            If _t205snkb41.Chk_brjot_mei = "特定分" Then
                ' Three flags come from one name, so at most one can be "1". Example:
                ' Chk_brjot_mei = "特定分" gives ABN00244=2, ABN00246=1, ABN00248=2.
                sToku = "1"
            Else
                sToku = "2"
            End If
            SetSingleElementValue(xElement, "ABN00246", 0, sToku, "FLAG")
            '軽課分
            If _t205snkb41.Chk_brjot_mei = "軽課分" Then
                sKeigen = "1"
            Else
                sKeigen = "2"
            End If
            SetSingleElementValue(xElement, "ABN00248", 0, sKeigen, "FLAG")

            '課税売上割合の該当項目
            SetSingleElementValue(xElement, "ABN00250", 0, _t205snkb41.Chk_brjot_shtk_bsh_mei, "WORD")
            'Ａ課税仕入れに係る消費税額
            If _t205snkb41.Chk_brjot_A_shny_kngk < 0 Then
                ' Same negative-to-0 clamp as the A amount of the previous block.
                SetSingleElementValue(xElement, "ABN00260", 0, 0, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN00260", 0, _t205snkb41.Chk_brjot_A_shny_kngk, "MONEY")
            End If

            'Ｂ課税仕入れに係る消費税額以外の消費税額（控除過大調整額を含む）
            SetSingleElementValue(xElement, "ABN00270", 0, _t205snkb41.Chk_brjot_B_htsyokh_jdn_kngk, "WORD_MONEY")

            ' As before, only the second B amount is clamped.
            If _t205snkb41.Chk_brjot_B_htsyokh_kdn_kngk < 0 Then
                SetSingleElementValue(xElement, "ABN00275", 0, 0, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN00275", 0, _t205snkb41.Chk_brjot_B_htsyokh_kdn_kngk, "MONEY")
            End If

            'Ｃ課税売上げに係る消費税額（地方消費税額を除く）
            SetSingleElementValue(xElement, "ABN00280", 0, _t205snkb41.Chk_brjot_C_sshk_jdn_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABN00290", 0, _t205snkb41.Chk_brjot_C_sshk_kdn_kngk, "WORD_MONEY")
            '［１］既に確定した控除（請求）税額の合計額（還付金額の計算に伴うもの）
            'Ｅ課税売上割合の適用を受けない消費税額
            'Ｇ課税売上割合の適用を受けない消費税額
            SetSingleElementValue(xElement, "ABN00300", 0, _t205snkb41.Chk_brjot_E_snshtk_jdn_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABN00310", 0, _t205snkb41.Chk_brjot_E_snshtk_kdn_kngk, "WORD_MONEY")

            'Ｏ［３］既に確定した税額（中間申告税額）の合計額
            SetSingleElementValue(xElement, "ABN00330", 0, _t205snkb41.Chk_sgjot_sshk_jdn_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABN00340", 0, _t205snkb41.Chk_sgjot_sshk_kdn_kngk, "WORD_MONEY")
            'Ｌ一括比例配分方式の適用により控除されない課税仕入れ等の税額
            SetSingleElementValue(xElement, "ABN00350", 0, _t205snkb41.Chk_sgjot_tkbtkoj_Drets_kngk, "MONEY")
            'Ｍ［２］既に確定した控除（請求）税額の合計額（還付金額の計算に伴うもの）
            SetSingleElementValue(xElement, "ABN00360", 0, _t205snkb41.Chk_sgjot_snshtk_jdn_kngk, "MONEY")
            ' The M row closes the Chk_ block with the same MONEY then WORD_MONEY pair.
            SetSingleElementValue(xElement, "ABN00370", 0, _t205snkb41.Chk_sgjot_snshtk_kdn_kngk, "WORD_MONEY")

            'Ｐ（Ｂ－（Ｌ＋Ｏ））
            SetSingleElementValue(xElement, "ABN00390", 0, _t205snkb41.Ichj_sshk_snshts_kngk, "MONEY")
            'Ｑ（Ｌ＋Ｏ－Ｎ）
            SetSingleElementValue(xElement, "ABN00400", 0, _t205snkb41.Ichj_tkbt_koj_kngk, "MONEY")
            'Ｒ（Ｍ－Ｑ）
            SetSingleElementValue(xElement, "ABN00410", 0, _t205snkb41.Ichj_snshtk_jdn_kngk, "MONEY")
            ' The P, Q and R amounts are already computed in _t205snkb41; this routine copies them
            ' and does no arithmetic of its own.
            SetSingleElementValue(xElement, "ABN00420", 0, _t205snkb41.Ichj_snshtk_kdn_kngk, "WORD_MONEY")


            '建設仮勘定の該当項目
            SetSingleElementValue(xElement, "ABN01640", 0, _t205snkb41.Tisk_ipn_shtk_bsh_mei, "WORD")

            'Ａ課税仕入れに係る消費税額
            If _t205snkb41.Tisk_ipn_A_shny_kngk < 0 Then
                ' Every Tisk_ amount from here to ABN00540 is clamped: e.g. -500 is written as 0,
                ' 1200 as 1200.
                SetSingleElementValue(xElement, "ABN01650", 0, 0, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN01650", 0, _t205snkb41.Tisk_ipn_A_shny_kngk, "MONEY")
            End If

            'Ｂ課税仕入れに係る消費税額以外の消費税額（控除過大調整額を含む）
            If _t205snkb41.Tisk_ipn_B_htsyokh_kngk < 0 Then
                SetSingleElementValue(xElement, "ABN01660", 0, 0, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN01660", 0, _t205snkb41.Tisk_ipn_B_htsyokh_kngk, "MONEY")
            End If

            'Ｃ課税売上割合に準ずる割合の適用
            If _t205snkb41.Tisk_ipn_C_sshk_kngk < 0 Then
                SetSingleElementValue(xElement, "ABN01670", 0, 0, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN01670", 0, _t205snkb41.Tisk_ipn_C_sshk_kngk, "MONEY")
            End If

            '建設仮勘定(A＋B＋C)
            SetSingleElementValue(xElement, "ABN01690", 0, _t205snkb41.Tisk_tnk_shtk_bsh_mei, "WORD")
            ' A, B and C are clamped one by one and not summed here, so a negative part becomes 0
            ' without changing the other two.
            If _t205snkb41.Tisk_tnk_A_shny_kngk < 0 Then
                SetSingleElementValue(xElement, "ABN01700", 0, 0, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN01700", 0, _t205snkb41.Tisk_tnk_A_shny_kngk, "MONEY")
            End If
            If _t205snkb41.Tisk_tnk_B_htsyokh_kngk < 0 Then
                SetSingleElementValue(xElement, "ABN01710", 0, 0, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN01710", 0, _t205snkb41.Tisk_tnk_B_htsyokh_kngk, "MONEY")
            End If
            If _t205snkb41.Tisk_tnk_C_sshk_kngk < 0 Then
                SetSingleElementValue(xElement, "ABN01720", 0, 0, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN01720", 0, _t205snkb41.Tisk_tnk_C_sshk_kngk, "MONEY")
            End If
            '建設仮勘定以外の固定資産に係る控除対象仕入れ税額の調整(A＋B＋C)
            SetSingleElementValue(xElement, "ABN01740", 0, _t205snkb41.Tisk_tkt_shtk_bsh_mei, "WORD")
            ' Same three independent clamps for the row of fixed assets other than 建設仮勘定.
            If _t205snkb41.Tisk_tkt_A_shny_kngk < 0 Then
                SetSingleElementValue(xElement, "ABN01750", 0, 0, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN01750", 0, _t205snkb41.Tisk_tkt_A_shny_kngk, "MONEY")
            End If

            If _t205snkb41.Tisk_tkt_B_htsyokh_kngk < 0 Then
                SetSingleElementValue(xElement, "ABN01760", 0, 0, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN01760", 0, _t205snkb41.Tisk_tkt_B_htsyokh_kngk, "MONEY")
            End If

            If _t205snkb41.Tisk_tkt_C_sshk_kngk < 0 Then
                SetSingleElementValue(xElement, "ABN01770", 0, 0, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN01770", 0, _t205snkb41.Tisk_tkt_C_sshk_kngk, "MONEY")
            End If

            'G,H,Iの項目= 今課税期間６ 仕入れに係る消費税額の合計額
            If _t205snkb41.Tisk_E_snshtk_kngk < 0 Then
                ' The total is clamped like its parts.
                SetSingleElementValue(xElement, "ABN00540", 0, 0, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN00540", 0, _t205snkb41.Tisk_E_snshtk_kngk, "MONEY")
            End If

            ' The Kbsk_ amounts and those that follow are passed through without a clamp, so
            ' negative values reach the output.
            SetSingleElementValue(xElement, "ABN01610", 0, _t205snkb41.Kbsk_jot_mkoki_Arets_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABN01620", 0, _t205snkb41.Kbsk_jot_mkoki_snshtk_Erets_kngk, "MONEY")

            'O項目= 前課税期間6 仕入れに係る消費税額の合計額
            SetSingleElementValue(xElement, "ABN00620", 0, _t205snkb41.Kbsk_jot_jojo_Arets_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABN00630", 0, _t205snkb41.Kbsk_jot_jojo_snshtk_Erets_kngk, "MONEY")



            'J～Lの項目
            SetSingleElementValue(xElement, "ABN01540", 0, BRAStringUtil.Trim(_t205snkb41.Jojo_kbsk_hito_mei), "WORD")
            ' Only the heading name above goes through BRAStringUtil.Trim; this name and the
            ' amounts that follow are written unchanged.
            SetSingleElementValue(xElement, "ABN01550", 0, _t205snkb41.Jojo_kbsk_hito_shtk_bsh_mei, "WORD")
            SetSingleElementValue(xElement, "ABN01560", 0, _t205snkb41.Jojo_kbsk_hito_A_shny_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABN01570", 0, _t205snkb41.Jojo_kbsk_hito_B_htsyokh_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABN01580", 0, _t205snkb41.Jojo_kbsk_hito_C_sshk_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABN01590", 0, _t205snkb41.Jojo_kbsk_hito_E_snshtk_kngk, "MONEY")


            'Aのみ
            SetSingleElementValue(xElement, "ABN00680", 0, _t205snkb41.Skmn_trhk_A_shny_kngk, "MONEY")
            'Eのみ
            SetSingleElementValue(xElement, "ABN00690", 0, _t205snkb41.Skmn_trhk_E_snshtk_kngk, "MONEY")

            'N(今課税期間6 Nを別表10(2)ヘ転記することとした金額 )
            SetSingleElementValue(xElement, "ABN00693", 0, _t205snkb41.Bnr_kzi_jot_shtk_tkbts_koj_kngk, "MONEY")

            'N(前課税期間6 Nを別表10(2)ヘ転記することとした金額 )
            SetSingleElementValue(xElement, "ABN00696", 0, _t205snkb41.Jojo_kbsk_jot_shtk_gnsn_kngk, "MONEY")

            '課税売上割合の　課税期 計算式その他の計算明細
            SetSingleElementValue(xElement, "ABN00700", 0, _t205snkb41.Tkri_tkyo_jobn_mei, "WORD")

            '課税売上割合の分母の内訳
            'Aかっこ内
            SetSingleElementValue(xElement, "ABN00810", 0, _t205snkb41.Kejo_shtk_tssnmae_Arets_kngk, "MONEY")
            'Dかっこ内
            SetSingleElementValue(xElement, "ABN00860", 0, _t205snkb41.Tnk_sgjot_tssnmae_Arets_kngk, "MONEY")

            'Kかっこ内
            SetSingleElementValue(xElement, "ABN00880", 0, _t205snkb41.Chk_brjot_tssnmae_Arets_kngk, "MONEY")

            'Oかっこ内
            SetSingleElementValue(xElement, "ABN00890", 0, _t205snkb41.Chk_sgjot_tssnmae_Arets_kngk, "MONEY")

            'R(Pのかっこ内)
            SetSingleElementValue(xElement, "ABN00900", 0, _t205snkb41.Ichj_tssnmae_Arets_kngk, "MONEY")

            'Bのかっこ内　＋　Cのかっこ内　＋　Dのかっこ内
            SetSingleElementValue(xElement, "ABN00930", 0, _t205snkb41.Kejo_shtk_tssngo_Brets_kngk, "MONEY")

            'F（Ｄのかっこ内　＋　Ｅのかっこ内　＋　　Ｆのかっこ内）
            SetSingleElementValue(xElement, "ABN00980", 0, _t205snkb41.Tnk_sgjot_tssngo_BCDrets_kngk, "MONEY")

            'Lのかっこ内
            SetSingleElementValue(xElement, "ABN01000", 0, _t205snkb41.Chk_brjot_tssngo_Brets_kngk, "MONEY")
            '(Ｏのかっこ内　＋　Ｐのかっこ内　＋　　Ｑのかっこ内)
            SetSingleElementValue(xElement, "ABN01010", 0, _t205snkb41.Chk_sgjot_tssngo_BCDrets_kngk, "MONEY")
            ' ABN00930, ABN00980, ABN01010 and ABN01020 receive their amounts without any test;
            ' the same four amounts are written again below under a zero test, so for a zero
            ' amount the two copies differ.
            SetSingleElementValue(xElement, "ABN01020", 0, _t205snkb41.Ichj_tssngo_BCDrets_kngk, "MONEY")


            '課税売上割合の分子の内訳
            'S
            If _t205snkb41.Kejo_shtk_tssngo_Brets_kngk IsNot Nothing AndAlso (_t205snkb41.Kejo_shtk_tssngo_Brets_kngk) <> 0 Then
                ' AndAlso skips the <> 0 comparison when the amount is Nothing. Nothing and 0 both
                ' send Nothing. Example: Kejo_shtk_tssngo_Brets_kngk = 0 writes 0 to ABN00930 but
                ' Nothing to ABN01070 and ABN01230.
                SetSingleElementValue(xElement, "ABN01070", 0, _t205snkb41.Kejo_shtk_tssngo_Brets_kngk, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN01070", 0, Nothing, "MONEY")
            End If

            'T　
            If _t205snkb41.Tnk_sgjot_tssngo_BCDrets_kngk IsNot Nothing AndAlso (_t205snkb41.Tnk_sgjot_tssngo_BCDrets_kngk) <> 0 Then
                ' Same Nothing-or-zero rule for the Tnk_sgjot_ total, repeated later for ABN01280.
                SetSingleElementValue(xElement, "ABN01120", 0, _t205snkb41.Tnk_sgjot_tssngo_BCDrets_kngk, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN01120", 0, Nothing, "MONEY")
            End If
            'U
            SetSingleElementValue(xElement, "ABN01140", 0, _t205snkb41.Chk_brjot_tssngo_Crets_kngk, "MONEY")
            'V	
            If _t205snkb41.Chk_sgjot_tssngo_BCDrets_kngk IsNot Nothing AndAlso (_t205snkb41.Chk_sgjot_tssngo_BCDrets_kngk) <> 0 Then
                ' The Chk_brjot_ amount on the line above has no zero test, so it is written even
                ' when 0.
                SetSingleElementValue(xElement, "ABN01150", 0, _t205snkb41.Chk_sgjot_tssngo_BCDrets_kngk, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN01150", 0, Nothing, "MONEY")
            End If
            '課税売上割合の「計算式 その他計算明細の内訳」のマスタ
            If _t205snkb41.Ichj_tssngo_BCDrets_kngk IsNot Nothing AndAlso (_t205snkb41.Ichj_tssngo_BCDrets_kngk) <> 0 Then             'V
                ' Ichj_tssngo_BCDrets_kngk gets the same test here and again for ABN01320.
                SetSingleElementValue(xElement, "ABN01160", 0, _t205snkb41.Ichj_tssngo_BCDrets_kngk, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN01160", 0, Nothing, "MONEY")
            End If


            '建設仮勘定以外の固定資産に係る控除対象仕入れ税額の調整に加算又は減算する金額(内訳)
            If _t205snkb41.Tisk_tssngo_Crets_kngk < 0 Then
                ' Tisk_ amounts keep the clamp rule, not the zero rule: 0 is written as 0 and only
                ' negatives are replaced.
                SetSingleElementValue(xElement, "ABN01200", 0, 0, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN01200", 0, _t205snkb41.Tisk_tssngo_Crets_kngk, "MONEY")
            End If

            '建設仮勘定に係る消費税額の調整税額に加算又は減算する金額(内訳)
            If _t205snkb41.Kejo_shtk_tssngo_Brets_kngk IsNot Nothing AndAlso (_t205snkb41.Kejo_shtk_tssngo_Brets_kngk) <> 0 Then            'V
                ' Same value and same test as ABN01070, so these two elements receive the same
                ' value.
                SetSingleElementValue(xElement, "ABN01230", 0, _t205snkb41.Kejo_shtk_tssngo_Brets_kngk, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN01230", 0, Nothing, "MONEY")
            End If
            If _t205snkb41.Tnk_sgjot_tssngo_BCDrets_kngk IsNot Nothing AndAlso (_t205snkb41.Tnk_sgjot_tssngo_BCDrets_kngk) <> 0 Then             'V
                SetSingleElementValue(xElement, "ABN01280", 0, _t205snkb41.Tnk_sgjot_tssngo_BCDrets_kngk, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN01280", 0, Nothing, "MONEY")
            End If
            ' Chk_brjot_ amounts here and for ABN01140 and ABN01460 are written without the zero
            ' test, unlike their neighbours.
            SetSingleElementValue(xElement, "ABN01300", 0, _t205snkb41.Chk_brjot_tssngo_Drets_kngk, "MONEY")
            If _t205snkb41.Chk_sgjot_tssngo_BCDrets_kngk IsNot Nothing AndAlso (_t205snkb41.Chk_sgjot_tssngo_BCDrets_kngk) <> 0 Then             'V
                SetSingleElementValue(xElement, "ABN01310", 0, _t205snkb41.Chk_sgjot_tssngo_BCDrets_kngk, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN01310", 0, Nothing, "MONEY")
            End If

            If _t205snkb41.Ichj_tssngo_BCDrets_kngk IsNot Nothing AndAlso (_t205snkb41.Ichj_tssngo_BCDrets_kngk) <> 0 Then             'V
                SetSingleElementValue(xElement, "ABN01320", 0, _t205snkb41.Ichj_tssngo_BCDrets_kngk, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN01320", 0, Nothing, "MONEY")
            End If

            '建設仮勘定以外の固定資産に係る控除対象仕入れ税額の調整に加算又は減算する金額(内訳)
            If _t205snkb41.Tisk_tssngo_Drets_kngk < 0 Then
                ' Clamped like the Tisk_ amount written to ABN01200.
                SetSingleElementValue(xElement, "ABN01360", 0, 0, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN01360", 0, _t205snkb41.Tisk_tssngo_Drets_kngk, "MONEY")
            End If

            '今課税期間のG ?　ABN01390   S38で消費税率7.8%の判定
            If _t205snkb41.Kejo_shtk_snshtk_Erets_kngk IsNot Nothing AndAlso (_t205snkb41.Kejo_shtk_snshtk_Erets_kngk) <> 0 Then            'V
                ' The E amounts of the current period use the same Nothing-or-zero rule as the
                ' ratio amounts above.
                SetSingleElementValue(xElement, "ABN01390", 0, _t205snkb41.Kejo_shtk_snshtk_Erets_kngk, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN01390", 0, Nothing, "MONEY")
            End If
            'H?
            If _t205snkb41.Tnk_sgjot_snshtk_Erets_kngk IsNot Nothing AndAlso (_t205snkb41.Tnk_sgjot_snshtk_Erets_kngk) <> 0 Then             'V
                SetSingleElementValue(xElement, "ABN01440", 0, _t205snkb41.Tnk_sgjot_snshtk_Erets_kngk, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN01440", 0, Nothing, "MONEY")
            End If
            'J?
            SetSingleElementValue(xElement, "ABN01460", 0, _t205snkb41.Chk_brjot_snshtk_Erets_kngk, "MONEY")
            'K?
            If _t205snkb41.Chk_sgjot_ichj_snshtk_Erets_kngk IsNot Nothing AndAlso (_t205snkb41.Chk_sgjot_ichj_snshtk_Erets_kngk) <> 0 Then             'V
                ' Same rule for the Chk_sgjot_ E amount; a zero sends Nothing.
                SetSingleElementValue(xElement, "ABN01470", 0, _t205snkb41.Chk_sgjot_ichj_snshtk_Erets_kngk, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN01470", 0, Nothing, "MONEY")
            End If

            '当課税期間2 仕入れに係る消費税額（地方消費税額を除く。） ?
            If _t205snkb41.Tisk_snshtk_Erets_kngk < 0 Then
                ' Clamped: a negative total is written as 0.
                SetSingleElementValue(xElement, "ABN01510", 0, 0, "MONEY")
            Else
                SetSingleElementValue(xElement, "ABN01510", 0, _t205snkb41.Tisk_snshtk_Erets_kngk, "MONEY")
            End If

            '控除不足還付税額
            SetSingleElementValue(xElement, "ABN01520", 0, _t205snkb41.Gk_snshtk_kngk, "MONEY")

        Catch
            ' A bare Throw rethrows the same exception with its stack trace intact; writes already
            ' made to xElement stay in place, so the caller is left with a partly filled element.
            Throw
        Finally
            ' Runs on success and on failure, pairing with METHOD_START.
            _logger.WriteInfoLog(ThisMethodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

End Module
