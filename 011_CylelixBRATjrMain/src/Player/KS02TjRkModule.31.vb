Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.BRALogger
Imports Cylelix.BRA.Common.Common.Description
Imports Cylelix.BRA.Common.Common.PRPDataManager
Imports Cylelix.BRA.Common.Common.PRPDataManager.PropertyNames
Imports Cylelix.BRA.DB.DataAccess

Namespace Player
Partial Public Module KS02TjRkModule

    ''' <summary>
    ''' SHB067_2
    ''' </summary>
    Private Sub SetEleSHB067_2(ByRef xElement As XElement)
        ' The method name is taken by reflection so the start and end log lines always match the
        ' running method, even if it is renamed.
        Dim strMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        ' Every field write sits inside this Try, so the Finally below logs METHOD_END whether the
        ' writes finish or one of them throws partway. Writes made before a failure are not undone
        ' by this method.
        Try
            ' The start entry is logged inside the Try, so even if this logging call fails, the
            ' Finally still writes a METHOD_END entry.
            _logger.WriteInfoLog(strMethod, "METHOD_START", Nothing, Nothing)
            '原則計算対象仕入税額(３％)
            SetSingleElementValue(xElement, "DVE00020", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Gensokukeisan_kojo_taisho_shiire_zei_gaku, "MONEY")
            '原則計算対象仕入税額(６．３％)
            SetSingleElementValue(xElement, "DVE00030", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Gensokukeisan_kojo_taisho_shiire_zei_gaku, "MONEY")

            '原則計算対象仕入税額(合計)
            SetSingleElementValue(xElement, "DVE00040", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Gensokukeisan_kojo_taisho_shiire_zei_gaku, "MONEY")

            ' A new KS02CommonPLayer is created on every call and is used only for the
            ' KeisanZeigaku check below. No other member of it is touched here.
            Dim commonPlayer As New KS02CommonPLayer
            ' 簡易課税の消費税を計算できるか
            Dim ckanikazeiCheck = commonPlayer.KeisanZeigaku(_t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Kiso_shohi_zei_gaku, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_1jigyo_75pc)
            ' The flag comes from the key 0 row alone: its Kiso_shohi_zei_gaku and
            ' Tokureikeisan_1jigyo_75pc. Changes to the rate rows do not reach it.
            SetSingleElementValue(xElement, "DVE00070", 0, ckanikazeiCheck, "FLAG")

            '軽減対象資産の譲渡等と災害の売上げ等に係る消費税額の特例計算の対象となる課税売上げに係る消費税額(３％)
            SetSingleElementValue(xElement, "DVE00080", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_1jigyo_75pc, "MONEY")
            '軽減対象資産の譲渡等と災害の売上げ等に係る消費税額の特例計算の対象となる課税売上げに係る消費税額(６．３％)
            SetSingleElementValue(xElement, "DVE00090", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_1jigyo_75pc, "MONEY")

            '軽減対象資産の譲渡等と災害の売上げ等に係る消費税額の特例計算の対象となる課税売上げに係る消費税額(小売等事業)
            SetSingleElementValue(xElement, "DVE00100", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_1jigyo_75pc, "MONEY")


            ' From here on, each property fills three fields in key order 18, 10, 0. Within a
            ' group the codes step by 10, and the next group starts 20 after the last code. For
            ' example, 00130/00140/00150 is followed by 00170. The codes in between are not
            ' written by this method.
            SetSingleElementValue(xElement, "DVE00130", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_1_2_75pc, "MONEY")
            ' Within each group the key 18 value takes the first code, key 10 the middle and key 0
            ' the last. This matches DVE00080 to DVE00100 above, whose Japanese labels mark 3%,
            ' 6.3% and 小売等事業.
            SetSingleElementValue(xElement, "DVE00140", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_1_2_75pc, "MONEY")

            ' The key 0 value closes each group. DVE00150 here ends the 1_2 group, so DVE00160 is
            ' skipped.
            SetSingleElementValue(xElement, "DVE00150", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_1_2_75pc, "MONEY")

            ' Tokureikeisan_1_2 through Tokureikeisan_5_6 give 15 properties, one for every pair
            ' drawn from 1 to 6. Keep the pair order and the code offsets in step when adding or
            ' removing one.
            SetSingleElementValue(xElement, "DVE00170", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_1_3_75pc, "MONEY")
            ' Each group's first code is 00130 plus 40 for every pair before it. For 1_3, the
            ' second pair, that is 130 + 40 = 170, followed by 180 and 190 for keys 10 and 0.
            SetSingleElementValue(xElement, "DVE00180", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_1_3_75pc, "MONEY")

            SetSingleElementValue(xElement, "DVE00190", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_1_3_75pc, "MONEY")


            ' Pair 1_4 is the third in order, so its first code is 130 + 2 × 40 = 210.
            SetSingleElementValue(xElement, "DVE00210", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_1_4_75pc, "MONEY")
            SetSingleElementValue(xElement, "DVE00220", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_1_4_75pc, "MONEY")

            ' Every field in these groups is passed 0 as the third argument and "MONEY" as the
            ' format, the same as the fixed fields above.
            SetSingleElementValue(xElement, "DVE00230", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_1_4_75pc, "MONEY")


            SetSingleElementValue(xElement, "DVE00250", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_1_5_75pc, "MONEY")
            SetSingleElementValue(xElement, "DVE00260", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_1_5_75pc, "MONEY")

            SetSingleElementValue(xElement, "DVE00270", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_1_5_75pc, "MONEY")


            ' Pair 1_6 closes the run of pairs that start with 1. The next group, 2_3 at 00330,
            ' keeps the same 40 stride from 00290.
            SetSingleElementValue(xElement, "DVE00290", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_1_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "DVE00300", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_1_6_75pc, "MONEY")

            SetSingleElementValue(xElement, "DVE00310", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_1_6_75pc, "MONEY")


            ' Worked check: 2_3 is the sixth pair in order (after 1_2 to 1_6), so its first code
            ' is 130 + 5 × 40 = 330.
            SetSingleElementValue(xElement, "DVE00330", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_2_3_75pc, "MONEY")
            SetSingleElementValue(xElement, "DVE00340", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_2_3_75pc, "MONEY")

            SetSingleElementValue(xElement, "DVE00350", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_2_3_75pc, "MONEY")


            SetSingleElementValue(xElement, "DVE00370", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_2_4_75pc, "MONEY")
            ' Pair 2_4 is the seventh: 130 + 6 × 40 = 370, with keys 18, 10 and 0 on consecutive
            ' codes 370, 380 and 390.
            SetSingleElementValue(xElement, "DVE00380", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_2_4_75pc, "MONEY")

            SetSingleElementValue(xElement, "DVE00390", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_2_4_75pc, "MONEY")


            SetSingleElementValue(xElement, "DVE00410", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_2_5_75pc, "MONEY")
            SetSingleElementValue(xElement, "DVE00420", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_2_5_75pc, "MONEY")

            SetSingleElementValue(xElement, "DVE00430", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_2_5_75pc, "MONEY")


            SetSingleElementValue(xElement, "DVE00450", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_2_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "DVE00460", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_2_6_75pc, "MONEY")

            SetSingleElementValue(xElement, "DVE00470", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_2_6_75pc, "MONEY")


            ' Pair 3_4 is the tenth, after the five pairs starting with 1 and the four starting
            ' with 2: 130 + 9 × 40 = 490.
            SetSingleElementValue(xElement, "DVE00490", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_3_4_75pc, "MONEY")
            SetSingleElementValue(xElement, "DVE00500", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_3_4_75pc, "MONEY")

            SetSingleElementValue(xElement, "DVE00510", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_3_4_75pc, "MONEY")


            SetSingleElementValue(xElement, "DVE00530", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_3_5_75pc, "MONEY")
            SetSingleElementValue(xElement, "DVE00540", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_3_5_75pc, "MONEY")

            SetSingleElementValue(xElement, "DVE00550", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_3_5_75pc, "MONEY")


            ' Pair 3_6 is the twelfth: 130 + 11 × 40 = 570.
            SetSingleElementValue(xElement, "DVE00570", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_3_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "DVE00580", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_3_6_75pc, "MONEY")

            SetSingleElementValue(xElement, "DVE00590", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_3_6_75pc, "MONEY")


            ' Pair 4_5 is the thirteenth: 130 + 12 × 40 = 610.
            SetSingleElementValue(xElement, "DVE00610", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_4_5_75pc, "MONEY")
            SetSingleElementValue(xElement, "DVE00620", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_4_5_75pc, "MONEY")

            SetSingleElementValue(xElement, "DVE00630", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_4_5_75pc, "MONEY")


            ' Pair 4_6 is the fourteenth: 130 + 13 × 40 = 650.
            SetSingleElementValue(xElement, "DVE00650", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_4_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "DVE00660", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_4_6_75pc, "MONEY")

            SetSingleElementValue(xElement, "DVE00670", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_4_6_75pc, "MONEY")


            ' Pair 5_6 is the fifteenth and last: 130 + 14 × 40 = 690, so this group ends at
            ' 00710.
            SetSingleElementValue(xElement, "DVE00690", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Tokureikeisan_5_6_75pc, "MONEY")
            SetSingleElementValue(xElement, "DVE00700", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Tokureikeisan_5_6_75pc, "MONEY")

            SetSingleElementValue(xElement, "DVE00710", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Tokureikeisan_5_6_75pc, "MONEY")



            ' This last group uses Kojo_taisho_shiire_zei_gaku, not the Gensokukeisan property
            ' written to DVE00020-00040, even though both groups follow the 18, 10, 0 layout.
            SetSingleElementValue(xElement, "DVE00730", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(18).Kojo_taisho_shiire_zei_gaku, "MONEY")
            ' The Kojo group starts at 00730, 40 after 00690, so the stride runs on past the
            ' Tokureikeisan pairs. As elsewhere, key 10 takes the middle code.
            SetSingleElementValue(xElement, "DVE00740", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(10).Kojo_taisho_shiire_zei_gaku, "MONEY")


            ' This is the last write. Any field added after it should stay inside the Try so that
            ' its failure also passes through the Catch and Finally.
            SetSingleElementValue(xElement, "DVE00750", 0, _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic(0).Kojo_taisho_shiire_zei_gaku, "MONEY")

        Catch
            ' A bare Throw keeps the original stack trace. The Finally block still logs
            ' METHOD_END, so an end entry alone does not mean the fields were filled.
            Throw
        Finally
            ' Finally runs after both the normal path and the rethrow, so each METHOD_START is
            ' matched by one METHOD_END under the same reflected name.
            _logger.WriteInfoLog(strMethod, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' SHB070
    ''' </summary>
    Private Sub SetEleSHB070(ByRef xElement As XElement)
        ' This uses the same logging pattern as SetEleSHB067_2. The name is read at run time, so
        ' both log entries carry this method's name.
        Dim strMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        ' Unlike SetEleSHB067_2, this method reads _t381_shohizei_fuhyo6_zeiritsubetsuDic and
        ' makes no calculation call. Each value is passed straight from a row to an AYB, AYC or
        ' AYD code with format "MONEY".
        Try
            ' The key 18 fields start at 00020 and step by 40 (00020, 00060, 00100, 00140, 00180).
            ' The code 10 above each one (00030 to 00190) takes the key 10 value of the same
            ' property.
            _logger.WriteInfoLog(strMethod, "METHOD_START", Nothing, Nothing)

            '課税資産の譲渡等の対価の額（３％）
            SetSingleElementValue(xElement, "AYB00020", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(18).Kazei_shisan_joto_gaku, "MONEY")
            '課税資産の譲渡等の対価の額（6.3％）
            SetSingleElementValue(xElement, "AYB00030", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(10).Kazei_shisan_joto_gaku, "MONEY")
            '課税標準額（３％）
            SetSingleElementValue(xElement, "AYB00060", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(18).Kazeihyojun_gaku, "MONEY")
            '課税標準額（6.3％）
            SetSingleElementValue(xElement, "AYB00070", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(10).Kazeihyojun_gaku, "MONEY")
            '課税標準に対する消費税額（３％）
            SetSingleElementValue(xElement, "AYB00100", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(18).Kazeihyojun_shohi_zei_gaku, "MONEY")
            '課税標準に対する消費税額（6.3％）
            SetSingleElementValue(xElement, "AYB00110", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(10).Kazeihyojun_shohi_zei_gaku, "MONEY")
            '貸倒れに係る消費税額（３％）
            SetSingleElementValue(xElement, "AYB00140", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(18).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")
            '貸倒れに係る消費税額（6.3％）
            SetSingleElementValue(xElement, "AYB00150", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(10).Kashidaore_kaishu_shohi_zei_gaku, "MONEY")

            '売上返還等に係る消費税額
            SetSingleElementValue(xElement, "AYB00180", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(18).Urag_hnkn_shohi_zei_gaku, "MONEY")
            ' The comment above covers both fields. The key 10 row goes to AYB00190, paired with
            ' the key 18 row at AYB00180.
            SetSingleElementValue(xElement, "AYB00190", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(10).Urag_hnkn_shohi_zei_gaku, "MONEY")

            '控除対象仕入税額
            SetSingleElementValue(xElement, "AYB00240", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(0).Koj_shiire_shohi_zei_gaku, "MONEY")

            '特定課税仕入れに係る消費税額
            SetSingleElementValue(xElement, "AYC00040", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(0).Tkbt_koj_zei_gaku, "MONEY")

            ' AYD00020/00030 take Kashidaore_zei_gaku. That is a different property from the
            ' Kashidaore_kaishu_shohi_zei_gaku written to AYB00140/00150, so the two must not be
            ' swapped.
            SetSingleElementValue(xElement, "AYD00020", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(18).Kashidaore_zei_gaku, "MONEY")
            ' The key 0 row is read only for AYB00240 and AYC00040. Like the AYB pairs, the AYD
            ' pair takes keys 18 and 10 only and has no key 0 field.
            SetSingleElementValue(xElement, "AYD00030", 0, _t381_shohizei_fuhyo6_zeiritsubetsuDic(10).Kashidaore_zei_gaku, "MONEY")

        Catch
            ' The error is rethrown unchanged, and the caller receives it after METHOD_END has
            ' been logged.
            Throw
        Finally
            ' As in SetEleSHB067_2, this is logged in Finally for both outcomes. The Catch writes
            ' nothing to the log itself.
            _logger.WriteInfoLog(strMethod, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
End Module
End Namespace
