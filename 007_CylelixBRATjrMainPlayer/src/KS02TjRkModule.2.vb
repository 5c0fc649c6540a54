' Loads the filing data for the current taxpayer into module-level fields, then builds the linkage
' file from a template XML and returns it as bytes. GetKsSkData fills fields such as _t000khnjh,
' _t006cd and _jgynusiMei through KS02FLayer. Which tables it reads depends on version numbers,
' Gysh_kbn, several flags and _shohzKbn. EditRenkeiFile and SetEleSystemValue then read those
' fields, so GetKsSkData must run first. Each method logs METHOD_START and METHOD_END, and passes
' any exception up to its caller unchanged.
Imports System.IO
Imports System.Reflection
Imports System.Security.Cryptography
Imports System.Xml
Imports System.Xml.Linq
Imports Cylelix.BRA.CheckCharacterboxClass
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.TjrMain.Common
Imports Cylelix.BRA.TjrMain.Flayer
Imports Cylelix.BRA.BRABox.Util


Partial Public Module KS02TjRkModule

    ''' <summary>
    ''' 各テーブルのデータを取得
    ''' </summary>
    Private Sub GetKsSkData()
        ' The method's own name is taken by reflection so the start and end log entries name this
        ' method without a hard-coded string.
        Dim loginfo As String = MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(loginfo, "METHOD_START", Nothing, Nothing)

            'インスタンス化
            Dim ks02flayer As New KS02FLayer
            _t000khnjh = New T000_khnjh

            '■T000_khnjh 会社等情報
            _t000khnjh = ks02flayer.SearchT000khnjh()
            ' The name is copied into _jgynusiMei, which SetEleSystemValue later concatenates into
            ' the encrypted DATA_IDKEY value.
            _jgynusiMei = _t000khnjh.Jgynusi_mei

            ' _flgFileNameError is only ever set to True here, never reset. It is set when the
            ' name is non-empty and its Shift_JIS conversion contains "?". That includes a name
            ' that already holds a literal "?".
            If (Not IsNothing(_t000khnjh.Jgynusi_mei) AndAlso Not "".Equals(_t000khnjh.Jgynusi_mei) AndAlso convUnicodeToSjis(_t000khnjh.Jgynusi_mei).Contains("?")) Then
                _flgFileNameError = True
            End If

            '■T006_cd コード情報
            _t006cd = New List(Of T006_cd)
            ' _t006cd is later passed to GetOutCode in SetEleSystemValue when the output code is
            ' derived.
            _t006cd = ks02flayer.SearchT006cd()

            '■貸借対照表
            If (Not String.IsNullOrEmpty(_t000khnjh.Kssnsh_ver_no) _
                AndAlso Not "".Equals(_t000khnjh.Kssnsh_ver_no.Trim())) Then

                ' Everything in this block, including T114 below, is read only when Kssnsh_ver_no
                ' is neither null nor blank after trimming. Otherwise these fields keep whatever
                ' values they held before.
                _t100asnkst = ks02flayer.SearchT100asnkst()

                '科目入力不要の場合
                If ((Not _t000khnjh.Gysh_kbn Is Nothing) AndAlso (_t000khnjh.Gysh_kbn <> 8)) Then
                    '科目入力がある場合
                    If (_t000khnjh.Gysh_kbn <> 9) Then

                        ' Reached only when Gysh_kbn has a value that is neither 8 nor 9. A
                        ' Gysh_kbn of Nothing skips T101–T104 and T118–T120.
                        _t101ksn1ipn = ks02flayer.SearchT101ksn1ipn()
                        _t102ksn2ipn = ks02flayer.SearchT102ksn2ipn()
                        _t103ksn3ipn = ks02flayer.SearchT103ksn3ipn()
                        _t104ksn4ipn = ks02flayer.SearchT104ksn4ipn()

                        '処分の方法
                        _t118jdychuwk = ks02flayer.SearchT118jdychuwk()
                        'その他裏面の記載欄
                        _t119uragkngk = ks02flayer.SearchT119uragkngk()
                        '任意の記載欄1（総括表1の上部）
                        _t120sirkngk = ks02flayer.SearchT120sirkngk()
                    End If

                End If

                '科目の入力が必要
                If _t000khnjh.Gysh_kbn = 8 OrElse
                    _t000khnjh.Fdsnchntikng_flg = True Then

                    ' Read when Gysh_kbn is 8 or Fdsnchntikng_flg is True. This test is
                    ' independent of the block above, so a Gysh_kbn of 1 with the flag set loads
                    ' both T101–T104 and T109–T113.
                    _t109ksn1fdsn = ks02flayer.SearchT109ksn1fdsn()
                    _t110ksn2fdsn = ks02flayer.SearchT110ksn2fdsn()
                    _t111ksn3fdsn = ks02flayer.SearchT111ksn3fdsn()
                    _t112ksn4fdsn = ks02flayer.SearchT112ksn4fdsn()
                    '「負債又は純財産の部」の他裏面に記載の科目及び金額欄
                    _t113fdsnuwk = ks02flayer.SearchT113fdsnuwk()
                End If

                '期間の入力がある
                If _t000khnjh.Gysh_kbn = 9 OrElse
                    _t000khnjh.Nogykng_flg = True Then

                    ' Read when Gysh_kbn is 9 or Nogykng_flg is True, again independently of the
                    ' other two blocks. For example, Gysh_kbn 8 with Nogykng_flg True loads both
                    ' T109–T113 and T105–T108.
                    _t105ksn1ngy = ks02flayer.SearchT105ksn1ngy()
                    _t106ksn2ngy = ks02flayer.SearchT106ksn2ngy()
                    _t107ksn3ngy = ks02flayer.SearchT107ksn3ngy()
                    _t108ksn4ngy = ks02flayer.SearchT108ksn4ngy()
                End If

                '■株主に関する事項
                _t114gnkssn = New List(Of T114_gnkssn)
                ' The shareholder list is read for every Gysh_kbn once the balance-sheet version
                ' is present.
                _t114gnkssn = ks02flayer.SearchT114gnkssn()

            End If

            'その他の明細書
            '■T200_snkb1 その他の明細書（１）
            If (Not String.IsNullOrEmpty(_t000khnjh.Snkksh_shotk_ver_no) _
                AndAlso Not "".Equals(_t000khnjh.Snkksh_shotk_ver_no.Trim())) Then

                ' This section runs only when Snkksh_shotk_ver_no is non-blank after trimming.
                Dim t200snkb1List As New List(Of T200_snkb1)
                _t200snkb1 = New T200_snkb1
                t200snkb1List = ks02flayer.SearchT200snkb1()
                ' Only the first T200 row is kept. An empty result leaves _t200snkb1 as Nothing,
                ' which skips the flag-driven tables further down.
                If (t200snkb1List.Count = 0) Then
                    _t200snkb1 = Nothing
                Else
                    _t200snkb1 = t200snkb1List(0)
                End If

                '■T201_snkb2 その他の明細書（２）
                _t201snkb2 = New T201_snkb2
                _t201snkb2 = ks02flayer.SearchT201snkb2()

                '■T202_synkngksytkngk 損益計算書に関する事項
                _t202synkngksytkngk = New T202_synkngksytkngk
                _t202synkngksytkngk = ks02flayer.SearchT202synkngksytkngk()

                '■T203_sytkj1 所得税の控除対象外及び源泉徴収税額の計算書（１）
                _t203sytkj1 = New T203_sytkj1
                _t203sytkj1 = ks02flayer.SearchT203sytkj1()

                '■T204_sytkj2 所得税の控除対象外及び源泉徴収税額の計算書（２）
                _t204sytkj2 = New T204_sytkj2
                _t204sytkj2 = ks02flayer.SearchT204sytkj2()

                '■T207_snkknr その他の明細のその他の内容
                _t207snkknr = New T207_snkknr
                _t207snkknr = ks02flayer.SearchT207snkknr()

                '■T211_snkb2sytms その他の明細書（２）の種目内訳明細表欄
                _t211snkb2sytms = New List(Of T211_snkb2sytms)
                _t211snkb2sytms = ks02flayer.SearchT211snkb2sytms()

                '■T212_snkb2jgsms その他の明細書（２）の事業所等別収入金額内訳書欄
                _t212snkb2jgsms = New List(Of T212_snkb2jgsms)
                _t212snkb2jgsms = ks02flayer.SearchT212snkb2jgsms()

                '■T213_sytkj2fysms 所得税の控除対象外及び源泉徴収税額の計算書（２）の復興特別所得税欄用内訳欄
                _t213sytkj2fysms = New List(Of T213_sytkj2fysms)
                _t213sytkj2fysms = ks02flayer.SearchT213sytkj2fysms()

                '■T217_snkb2fyszkms その他の明細書（２）の譲渡所得の内訳書（確定申告書付表兼計算明細書）欄
                _t217snkb2fyszkms = New List(Of T217_snkb2fyszkms)
                _t217snkb2fyszkms = ks02flayer.SearchT217snkb2fyszkms()

                ' Tables T205–T215 depend on the flags of the single T200 row, so they are not
                ' read when no T200 row exists.
                If (Not _t200snkb1 Is Nothing) Then
                    '■T205_snkb41 雑所得（業務）の収入金額及び必要経費の内訳書
                    '■T206_snkb42 雑所得（業務以外）の収入金額及び必要経費の内訳書
                    If _t200snkb1.Snkk_snshts_flg = True Then
                        '雑所得（業務）の収入金額及び必要経費の内訳書
                        _t205snkb41 = ks02flayer.SearchT205snkb41()
                        '雑所得（業務以外）の収入金額及び必要経費の内訳書
                        _t206snkb42 = ks02flayer.SearchT206snkb42()
                    End If

                    '【その他の明細書】3．保険期間が10年を超える一時払養老保険など 3．保険期間が10年を超える一時払養老保険など
                    If _t200snkb1.Snkk_bnri_flg = True Then
                        '■T208_snkb3 一時払養老保険等の保険差益
                        _t208snkb3 = ks02flayer.SearchT208snkb3()
                    End If

                    '譲渡所得の内訳書
                    If _t200snkb1.Snkk_bnri_flg = True _
                        OrElse _t200snkb1.Snkk_snshts_flg = True Then

                        '■T209_snkb3kbksms1_1 譲渡所得の内訳書（総合課税用）（１の１）
                        '■T210_snkb3fhy     譲渡所得の内訳書（一時所得用）のうち特定口座内で生じた一時所得用の取引 明細書
                        _t209snkb3kbksms1 = ks02flayer.SearchT209snkb3kbksms1()
                        ' These four tables are read when either Snkk_bnri_flg or Snkk_snshts_flg
                        ' is True. With both True they are still read only once.
                        _t210snkb3fhy = ks02flayer.SearchT210snkb3fhy()
                        '■T214_snkb3kbksms21 譲渡所得（総合課税の分離課税の特例）の内訳書（１）_１
                        '■T215_snkb3kbksms22 譲渡所得（総合課税の分離課税の特例）の内訳書（２）
                        _t214snkb3kbksms21 = ks02flayer.SearchT214snkb3kbksms21()
                        _t215snkb3kbksms22 = ks02flayer.SearchT215snkb3kbksms22()
                    End If

                End If
            End If

            ' The consumption-tax section is chosen by _shohzKbn and runs only when
            ' Snkksh_shoh_ver_no is non-blank. A _shohzKbn other than "1" to "4" loads no
            ' consumption-tax data at all.
            If (Not String.IsNullOrEmpty(_t000khnjh.Snkksh_shoh_ver_no) _
                AndAlso Not "".Equals(_t000khnjh.Snkksh_shoh_ver_no.Trim())) Then

                ' Kind "1" is the general form. The T362 result below picks between the
                ' 1-1/1/2-1/2-2 schedule set and the 1-3/2-3 set.
                If ("1".Equals(_shohzKbn)) Then
                    '■T305ipnsnk 消費税の確定申告用紙（一般用）
                    _t305ipnsnk = ks02flayer.SearchT305ipnsnk(_t000khnjh.Kaik_nend, "SYSTEM")
                    '■消費税の確定申告 2-5-1-0.様式
                    _t352_shohizei_ippan_shinkokusho_dai2hyo = ks02flayer.SearchT352ipnsnk
                    '消費税経過措置経過有無の検索 (no T362 row: no old-rate transactions, as an unset flag)
                    If ks02flayer.SearchT362shohizeiOldtaxrateTransactionExistenseIppan()?.Torihiki_umu = True Then

                        '■別表1-1_様式・別表2-1_様式
                        '■消費税の確定申告   別表1-1
                        _t353_shohizei_ippan_fuhyo1_1 = ks02flayer.SearchT353shohizeiIppanFuhyo1_1
                        ' Each schedule is loaded with a paired per-rate result (the ...Dic
                        ' fields), so a schedule and its per-rate data always come from the same
                        ' branch.
                        _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic = ks02flayer.SearchT354shohizeiIppanFuhyo1Zeiritsubetsu
                        '■消費税の確定申告   別表1
                        _t336_shohizei_ippan_fuhyo1 = ks02flayer.SearchT336shohizeiIppanFuhyo1
                        _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic = ks02flayer.SearchT337shohizeiIppanFuhyo1Zeiritsubetsu
                        '■消費税の確定申告   別表2-1
                        _t355_shohizei_ippan_fuhyo2_1 = ks02flayer.SearchT355shohizeiIppanFuhyo2_1
                        _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic = ks02flayer.SearchT356shohizeiIppanFuhyo2_1Zeiritsubetsu
                        '■消費税の確定申告   別表2-2
                        _t338_shohizei_ippan_fuhyo2_2 = ks02flayer.SearchT338shohizeiIppanFuhyo2_2
                        _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic = ks02flayer.SearchT339shohizeiIppanFuhyo2_2Zeiritsubetsu
                    Else
                        '■消費税の確定申告   別表1-3
                        _t374_shohizei_ippan_fuhyo1_3 = ks02flayer.SearchT374shohizeiIppanFuhyo1_3
                        ' Reached when T362 returns Nothing or Torihiki_umu is not True. The
                        ' null-conditional call yields Nothing, and an If treats Nothing as False.
                        _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic = ks02flayer.SearchT375shohizeiIppanFuhyo1_3Zeiritsubetsu
                        '■消費税の確定申告   別表2-3
                        _t376_shohizei_ippan_fuhyo2_3 = ks02flayer.SearchT376shohizeiIppanFuhyo2_3
                        _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic = ks02flayer.SearchT377shohizeiIppanFuhyo2_3Zeiritsubetsu
                    End If
                    '■T307ipnsrms 消費税用紙（一般用）内訳書（付表 3 及び付表 4 関係）
                    _t307ipnsrms = ks02flayer.SearchT307ipnsrms(_t000khnjh.Kaik_nend, "SYSTEM")

                ElseIf ("2".Equals(_shohzKbn)) Then
                    '■T302knisnk 消費税の確定申告用紙（簡易課税用）
                    _t302knisnk = ks02flayer.SearchT302knisnk(_t000khnjh.Kaik_nend, "SYSTEM")
                    '■消費税の確定申告 4-5-1.様式
                    _t347_shohizei_kani_shinkokusho_dai2hyo = ks02flayer.SearchT347ipnsnk

                    '■消費税の確定申告 別表4_様式_事業区分なし
                    _t379_shzsnkst = ks02flayer.SearchT379shzsnkst

                    '消費税経過措置経過有無の検索
                    If ks02flayer.SearchT362shohizeiOldtaxrateTransactionExistenseKani()?.Torihiki_umu = True Then

                        '■消費税の確定申告 4-1_様式データ_事業区分なし・簡易課税用付表 4-1_様式
                        '■消費税の確定申告 4-1_様式データ_事業区分なし_簡易課税用経過控除用・簡易課税用付表 4-1_様式_経過控除用
                        _t348_shohizei_kani_fuhyo4_1 = ks02flayer.SearchT348shohizeiKaniFuhyo4_1
                        ' Kind "2" is the simplified form. With old-rate transactions, the 4-1,
                        ' 4-2, 5-1 and 5-2 schedules and their per-rate data are loaded. T379 was
                        ' read above regardless of the T362 result.
                        _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic = ks02flayer.SearchT349shohizeiKaniFuhyo4_1Zeiritsubetsu

                        '■消費税の確定申告 4-2_様式データ _事業区分なし_簡易課税用付表 4-2_様式
                        '■消費税の確定申告 4-2_様式データ_事業区分なし_簡易課税用_経過控除用付表 4-2_様式_経過控除用
                        _t332_shohizei_kani_fuhyo4 = ks02flayer.SearchT332shohizeiKaniFuhyo4
                        _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic = ks02flayer.SearchT333shohizeiKaniFuhyo4Zeiritsubetsu

                        '■消費税の確定申告 5-1_様式データ_事業区分なし・簡易課税用_売上割合1_1付表 5-1_様式
                        '■消費税の確定申告 5-1_様式データ_事業区分なし_簡易課税用_売上割合1_1_経過控除用・簡易課税用_売上割合1_1付表 5-1_様式_経過控除用
                        _t350_shohizei_kani_fuhyo5_1 = ks02flayer.SearchT350shohizeiKaniFuhyo5_1
                        _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic = ks02flayer.SearchT351shohizeiKaniFuhyo5_1Zeiritsubetsu
                        '■消費税の確定申告 5-1_様式データ_事業区分なし_2_簡易課税用付表 5-2_様式
                        '■消費税の確定申告 5-1_様式データ_事業区分なし_2_簡易課税用_経過控除用付表5-2_様式_経過控除用
                        _t334_shohizei_kani_fuhyo5_2 = ks02flayer.SearchT334shohizeiKaniFuhyo5_2
                        _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic = ks02flayer.SearchT335shohizeiKaniFuhyo5_2Zeiritsubetsu
                    Else
                        '■消費税の確定申告 4-3_様式データ_事業区分なし・簡易課税用付表４-３_様式
                        _t370_shohizei_kani_fuhyo4_3 = ks02flayer.SearchT370shohizeiKaniFuhyo4_3
                        ' Without old-rate transactions only the 4-3 and 5-3 schedules are loaded.
                        ' The 4-1 to 5-2 fields are left untouched.
                        _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic = ks02flayer.SearchT371shohizeiKaniFuhyo4_3Zeiritsubetsu
                        '■消費税の確定申告 5-3_様式データ_事業区分なし・簡易課税用_売上割合1_1付表 5-3_様式
                        _t372_shohizei_kani_fuhyo5_3 = ks02flayer.SearchT372shohizeiKaniFuhyo5_3
                        _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic = ks02flayer.SearchT373shohizeiKaniFuhyo5_3Zeiritsubetsu
                    End If

                ElseIf ("3".Equals(_shohzKbn)) Then
                    '■T305ipnsnk 消費税用紙（一般用）
                    _t305ipnsnk = ks02flayer.SearchT305ipnsnk(_t000khnjh.Kaik_nend, "SYSTEM")
                    '■消費税の確定申告 2-5-1-0.様式
                    _t352_shohizei_ippan_shinkokusho_dai2hyo = ks02flayer.SearchT352ipnsnk
                    '■消費税の確定申告   別表6---消費税の確定申告   別表6
                    _t380_shohizei_fuhyo6 = ks02flayer.SearchT380shohizeifuhyo6
                    '■消費税の確定申告_又は経過措置の適用の有無_課税標準額_税率別消費税額等の計算 別表６：別表、経過措置の適用の有無、課税標準額、税率別消費税額等の計算（様式）
                    _t381_shohizei_fuhyo6_zeiritsubetsuDic = ks02flayer.SearchT381shohizeifuhyo6zeiritsubetsu

                ElseIf ("4".Equals(_shohzKbn)) Then
                    '■T302knisnk   消費税の確定申告用紙（簡易課税用）
                    _t302knisnk = ks02flayer.SearchT302knisnk(_t000khnjh.Kaik_nend, "SYSTEM")
                    '■消費税の確定申告 4-5-1.様式
                    _t347_shohizei_kani_shinkokusho_dai2hyo = ks02flayer.SearchT347ipnsnk

                    '■消費税の確定申告 別表4_様式_事業区分なし
                    _t379_shzsnkst = ks02flayer.SearchT379shzsnkst

                    '消費税経過措置経過有無の検索
                    If ks02flayer.SearchT362shohizeiOldtaxrateTransactionExistenseKani()?.Torihiki_umu = True Then

                        '■消費税の確定申告 4-1_様式データ_事業区分なし・簡易課税用付表 4-1_様式
                        '■消費税の確定申告 4-1_様式データ_事業区分なし_簡易課税用経過控除用・簡易課税用付表 4-1_様式_経過控除用
                        _t348_shohizei_kani_fuhyo4_1 = ks02flayer.SearchT348shohizeiKaniFuhyo4_1
                        ' Kind "4" repeats kind "2" for the old-rate case. Its other case differs:
                        ' it loads schedule 6 (T380/T381) instead of the 4-3/5-3 schedules.
                        _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic = ks02flayer.SearchT349shohizeiKaniFuhyo4_1Zeiritsubetsu

                        '■消費税の確定申告 4-2_様式データ _事業区分なし_簡易課税用付表 4-2_様式
                        '■消費税の確定申告 4-2_様式データ_事業区分なし_簡易課税用_経過控除用付表 4-2_様式_経過控除用
                        _t332_shohizei_kani_fuhyo4 = ks02flayer.SearchT332shohizeiKaniFuhyo4
                        _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic = ks02flayer.SearchT333shohizeiKaniFuhyo4Zeiritsubetsu

                        '■消費税の確定申告 5-1_様式データ_事業区分なし・簡易課税用_売上割合1_1付表 5-1_様式
                        '■消費税の確定申告 5-1_様式データ_事業区分なし_簡易課税用_売上割合1_1_経過控除用・簡易課税用_売上割合1_1付表 5-1_様式_経過控除用
                        _t350_shohizei_kani_fuhyo5_1 = ks02flayer.SearchT350shohizeiKaniFuhyo5_1
                        _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic = ks02flayer.SearchT351shohizeiKaniFuhyo5_1Zeiritsubetsu

                        '■消費税の確定申告 5-2_様式データ _事業区分なし_簡易課税用付表 5-2_様式
                        '■消費税の確定申告 5-2_様式データ _事業区分なし_簡易課税用_経過控除用付表 5-2_様式_経過控除用
                        _t334_shohizei_kani_fuhyo5_2 = ks02flayer.SearchT334shohizeiKaniFuhyo5_2
                        _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic = ks02flayer.SearchT335shohizeiKaniFuhyo5_2Zeiritsubetsu
                    Else
                        '■消費税の確定申告 別表6-3--消費税の確定申告 別表6-3
                        _t380_shohizei_fuhyo6 = ks02flayer.SearchT380shohizeifuhyo6
                        _t381_shohizei_fuhyo6_zeiritsubetsuDic = ks02flayer.SearchT381shohizeifuhyo6zeiritsubetsu
                    End If

                End If

            End If

            ' This block runs after the consumption-tax section under the same Snkksh_shotk_ver_no
            ' test as the earlier statement block. It reads T203 again, so _t203sytkj1 ends up
            ' holding this second result.
            If (Not String.IsNullOrEmpty(_t000khnjh.Snkksh_shotk_ver_no) _
                AndAlso Not "".Equals(_t000khnjh.Snkksh_shotk_ver_no.Trim())) Then

                '■T203_sytkj1 所得税の控除対象外及び源泉徴収税額の計算書（１）
                _t203sytkj1 = ks02flayer.SearchT203sytkj1()
                '■T216_sytkj1jsnhknms T203_sytkj1の支払を受ける保険等を受け取る場合の主な生命保険金明細書データ
                _t216sytkj1jsnhknms = ks02flayer.SearchT216sytkj1jsnhknms()
                '■T222_sytkj1seimeihokenmeisai T216_sytkj1jsnhknms T203_sytkj1の支払を受ける保険等を受け取る場合の主な生命保険金明細書データを古いバージョンでそのまま使っている場合に呼ぶ
                _t222sytkj1seimeihokenmeisai = ks02flayer.SearchT222sytkj1jsnhknms()
                '■T223_sytkj1kifukinkojomeisai T203_sytkj1の特定寄附金を支払った場合に係る寄附金控除の明細書
                _t223_sytkj1kifukinkojomeisai = ks02flayer.SearchT223_sytkj1kifukinkojomeisai()

            End If

        Catch ex As Exception
            ' The exception is rethrown with its original stack trace, so callers see the failing
            ' data-layer call.
            Throw
        Finally
            ' Runs on both success and failure, so every METHOD_START has a matching METHOD_END.
            _logger.WriteInfoLog(loginfo, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' 連携ファイル作成処理
    ''' </summary>
    Private Function EditRenkeiFile() As Byte()
        ' Produces the linkage file as bytes. The SYSTEM element is edited in place, and the
        ' CDATA-wrapped KEYINFO and RENKEIDATA documents are parsed, edited and re-serialized into
        ' their CDATA nodes before the whole template is saved.
        Dim loginfo As String = MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(loginfo, "METHOD_START", Nothing, Nothing)


            ' The template path is relative, so it resolves against the process's current working
            ' directory. The template file on disk is never modified.
            Dim document As XDocument = XDocument.Load(".\TmpRenkeiFile.xml")
            ' The first child node under XML, and likewise under KEYINFO, must be a CDATA section.
            ' Otherwise DirectCast throws InvalidCastException, as does a missing element path,
            ' which throws a null reference error.
            Dim xmlData As XCData = DirectCast(document.Element("TAXRETURN").Element("DATA").Element("XML").FirstNode, XCData)
            Dim xmlKeyInfo As XCData = DirectCast(document.Element("TAXRETURN").Element("DATA").Element("KEYINFO").FirstNode, XCData)
            ' The CDATA text is itself an XML document, so it is parsed separately. Edits to it
            ' only reach the output once written back into xmlData.Value below.
            Dim documentData = XDocument.Parse(xmlData.Value)
            Dim documentKeyinfo = XDocument.Parse(xmlKeyInfo.Value)

            ' SYSTEM lives directly in the outer document, so the edits in SetEleSystemValue
            ' change the output without any write-back step.
            Dim eleSystem As XElement = document.Element("TAXRETURN").Element("SYSTEM")
            SetEleSystemValue(eleSystem)

            ' KEYINFO and RENKEIDATA are edited on the parsed inner documents, not on the outer
            ' template.
            Dim eleKeyinfo As XElement = documentKeyinfo.Element("KEYINFO")
            SetEleKeyInfoValue(eleKeyinfo)

            Dim eleData As XElement = documentData.Element("RENKEIDATA")
            SetEleXmlValue(eleData)

            ' タグの中身を新しいXmlデータに置き換える
            xmlData.Value = documentData.Declaration.ToString() & vbCrLf & documentData.Root.ToString()
            xmlKeyInfo.Value = documentKeyinfo.Declaration.ToString() & vbCrLf & documentKeyinfo.Root.ToString()

            '対象データをファイルに書き込み
            Using memoryStream As New MemoryStream()
                ' The template and edits are serialized to memory only; the returned bytes are all
                ' the caller receives.
                document.Save(memoryStream)
                Dim documentByte As Byte()
                documentByte = memoryStream.ToArray()
                ' Returning inside Using still disposes the stream. ToArray has already copied the
                ' bytes, so the returned array stays valid.
                Return documentByte
            End Using

        Catch ex As Exception
            '例外をスロー
            Throw
        Finally
            ' Logged even when loading, parsing or any of the Set... steps throws.
            _logger.WriteInfoLog(loginfo, "METHOD_END", Nothing, Nothing)
        End Try

    End Function

    ''' <summary>
    ''' SYSTEMタグの設定
    ''' </summary>
    ''' <param name="xElement">変更するタグ</param>
    Private Sub SetEleSystemValue(ByRef xElement As XElement)
        ' Fills the SYSTEM element: fixed FILEVERSION and PREFIX values, then the RENDO_IDKEY,
        ' DATA_IDKEY and FILETYPE parameters. DATA_IDKEY depends on _jgynusiMei, _t000khnjh and
        ' _t006cd, which GetKsSkData must have loaded.
        Dim loginfo As String = MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(loginfo, "METHOD_START", Nothing, Nothing)
            ' The PARAM list is taken once and reused by the three loops below. Each loop matches
            ' on the value of a PARAM's first attribute, whatever that attribute's name, so every
            ' PARAM needs at least one attribute.
            Dim addInfos = xElement.Elements("ADDINFO").Elements("PARAM").ToList()
            SetSingleElementValue(xElement, "FILEVERSION", 1, "1.0.0", "WORD")
            SetSingleElementValue(xElement, "PREFIX", 1, ETAXConst.ETAX_PREFIX_TRXX, "WORD")
            Dim encData As String
            Dim mac As String
            For i = 0 To addInfos.Count - 1
                ' Every PARAM with this first-attribute value is updated, so duplicates all
                ' receive the same value.
                If addInfos(i).FirstAttribute.Value = "RENDO_IDKEY" Then
                    SetDirectElementValue(addInfos(i), 1, "CYLELIX", "WORD")
                End If
            Next
            ' The MAC address is optional input. When it is Nothing, the string to encrypt is
            ' built from the name and code alone.
            mac = getMacAddress()

            '出力コード末尾２桁
            Dim shtCodeEnd2 = New KS02CommonPLayer().GetOutCode("001", _t000khnjh.Gysh_kbn.ToString, _t006cd)
            '暗号化対象文字列編集
            Dim sUser As String
            ' The string to encrypt is [MAC with hyphens] & business-owner name & the code from
            ' GetOutCode. For a MAC "AA:BB:CC:DD:EE:FF" it begins "AA-BB-CC-DD-EE-FF" followed by
            ' the name.
            If mac Is Nothing Then
                sUser = _jgynusiMei & shtCodeEnd2
            Else
                mac = mac.Replace(":", "-")
                sUser = mac & _jgynusiMei & shtCodeEnd2
            End If
            ' The encrypted result replaces the value of every DATA_IDKEY parameter below.
            encData = Encrypt(sUser, "ABCDEFGH")
            'ID_KEY
            For i = 0 To addInfos.Count - 1
                ' Any half-width katakana in the encrypted string is converted to full-width
                ' before it is stored.
                If addInfos(i).FirstAttribute.Value = "DATA_IDKEY" Then
                    Dim str = New BRAString(encData)
                    str.ConvertKatakanaHankakuToZenkaku()
                    addInfos(i).Value = str.ToString()
                End If
            Next

            'FILETYPE
            For i = 0 To addInfos.Count - 1
                ' FILETYPE is always set to "1", whatever the template held.
                If addInfos(i).FirstAttribute.Value = "FILETYPE" Then
                    addInfos(i).Value = "1"
                End If
            Next

        Catch ex As Exception
            '例外をスロー
            Throw
        Finally
            ' Runs whether or not an exception was rethrown, so the start and end log entries stay
            ' paired.
            _logger.WriteInfoLog(loginfo, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub


End Module
