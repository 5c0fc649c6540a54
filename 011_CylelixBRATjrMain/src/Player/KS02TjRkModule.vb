Imports Cylelix.BRA.Common.Common

Namespace Player
    ''' <summary>Represents a KS02TjRkModule.</summary>
    Partial Public Module KS02TjRkModule

        ''' <summary>
        ''' Module fields are shared across the whole process, not per instance. A second successful
        ''' ParseArgsText call replaces every value set by the first.
        ''' </summary>
        Private _ks05Form As KS05Form

        ''' <summary>ValueType CurrentVer of Type String</summary>
        Dim _currentVer As String


        ''' <summary>Dim _logger of Type BRALogger</summary>
        Private _logger As BRALogger
        ''' <summary>Dim _t000khnjh of Type T000_khnjh</summary>
        Private _t000khnjh As T000_khnjh
        ''' <summary>Dim _t006cd of Type List(Of T006_cd)</summary>
        Private _t006cd As List(Of T006_cd)
        ''' <summary>Dim _t100asnkst of Type T100_asnkst</summary>
        Private _t100asnkst As T100_asnkst
        ''' <summary>Dim _t101ksn1ipn of Type T101_ksn1ipn</summary>
        Private _t101ksn1ipn As T101_ksn1ipn
        ''' <summary>Dim _t102ksn2ipn of Type T102_ksn2ipn</summary>
        Private _t102ksn2ipn As T102_ksn2ipn
        ''' <summary>Dim _t103ksn3ipn of Type T103_ksn3ipn</summary>
        Private _t103ksn3ipn As T103_ksn3ipn
        ''' <summary>Dim _t104ksn4ipn of Type T104_ksn4ipn</summary>
        Private _t104ksn4ipn As T104_ksn4ipn
        ''' <summary>Dim _t109ksn1fdsn of Type T109_ksn1fdsn</summary>
        Private _t109ksn1fdsn As T109_ksn1fdsn
        ''' <summary>Dim _t110ksn2fdsn of Type T110_ksn2fdsn</summary>
        Private _t110ksn2fdsn As T110_ksn2fdsn
        ''' <summary>Dim _t111ksn3fdsn of Type T111_ksn3fdsn</summary>
        Private _t111ksn3fdsn As T111_ksn3fdsn
        ''' <summary>Dim _t112ksn4fdsn of Type T112_ksn4fdsn</summary>
        Private _t112ksn4fdsn As T112_ksn4fdsn
        ''' <summary>Dim _t105ksn1ngy of Type T105_ksn1ngy</summary>
        Private _t105ksn1ngy As T105_ksn1ngy
        ''' <summary>Dim _t106ksn2ngy of Type T106_ksn2ngy</summary>
        Private _t106ksn2ngy As T106_ksn2ngy
        ''' <summary>Dim _t107ksn3ngy of Type T107_ksn3ngy</summary>
        Private _t107ksn3ngy As T107_ksn3ngy
        ''' <summary>Dim _t108ksn4ngy of Type T108_ksn4ngy</summary>
        Private _t108ksn4ngy As T108_ksn4ngy
        ''' <summary>Dim _t113fdsnuwk of Type List(Of T113_fdsnuwk)</summary>
        Private _t113fdsnuwk As List(Of T113_fdsnuwk)
        ''' <summary>Dim _t114gnkssn of Type List(Of T114_gnkssn)</summary>
        Private _t114gnkssn As List(Of T114_gnkssn)
        ''' <summary>Dim _t118jdychuwk of Type T118_jdychuwk</summary>
        Private _t118jdychuwk As T118_jdychuwk
        ''' <summary>源泉徴収票情報の続紙（受給者情報）のデータを扱うオブジェクト</summary>
        Private _t119uragkngk As T119_uragkngk
        ''' <summary>退職所得の源泉徴収票の続紙（受給者情報）のデータを扱うオブジェクト</summary>
        Private _t120sirkngk As T120_sirkngk
        ''' <summary>Dim _t207snkknr of Type T207_snkknr</summary>
        Private _t207snkknr As T207_snkknr
        ''' <summary>Dim _t200snkb1 of Type T200_snkb1</summary>
        Private _t200snkb1 As T200_snkb1
        ''' <summary>Dim _t201snkb2 of Type T201_snkb2</summary>
        Private _t201snkb2 As T201_snkb2
        ''' <summary>Dim _t202synkngksytkngk of Type T202_synkngksytkngk</summary>
        Private _t202synkngksytkngk As T202_synkngksytkngk
        ''' <summary>Dim _t203sytkj1 of Type T203_sytkj1</summary>
        Private _t203sytkj1 As T203_sytkj1

        ''' <summary>Dim _t204sytkj2 of Type T204_sytkj2</summary>
        Private _t204sytkj2 As T204_sytkj2
        ''' <summary>Dim _t211snkb2sytms of Type List(Of T211_snkb2sytms)</summary>
        Dim _t211snkb2sytms As List(Of T211_snkb2sytms)
        ''' <summary>Dim _t212snkb2jgsms of Type List(Of T212_snkb2jgsms)</summary>
        Private _t212snkb2jgsms As List(Of T212_snkb2jgsms)
        ''' <summary>Dim _t213sytkj2fysms of Type List(Of T213_sytkj2fysms)</summary>
        Private _t213sytkj2fysms As List(Of T213_sytkj2fysms)
        ''' <summary>Dim _t205snkb41 of Type T205_snkb41</summary>
        Private _t205snkb41 As T205_snkb41
        ''' <summary>Dim _t206snkb42 of Type T206_snkb42</summary>
        Private _t206snkb42 As T206_snkb42
        ''' <summary>Dim _t208snkb3 of Type T208_snkb3</summary>
        Private _t208snkb3 As T208_snkb3
        ''' <summary>Dim _t209snkb3kbksms1 of Type T209_snkb3kbksms1</summary>
        Private _t209snkb3kbksms1 As T209_snkb3kbksms1
        ''' <summary>Dim _t210snkb3fhy of Type T210_snkb3fhy</summary>
        Private _t210snkb3fhy As T210_snkb3fhy
        ''' <summary>Dim _t214snkb3kbksms21 of Type List(Of T214_snkb3kbksms21)</summary>
        Private _t214snkb3kbksms21 As List(Of T214_snkb3kbksms21)
        ''' <summary>Dim _t215snkb3kbksms22 of Type List(Of T215_snkb3kbksms22)</summary>
        Private _t215snkb3kbksms22 As List(Of T215_snkb3kbksms22)
        ''' <summary>Dim _t217snkb2fyszkms of Type List(Of T217_snkb2fyszkms)</summary>
        Private _t217snkb2fyszkms As List(Of T217_snkb2fyszkms)

        ''' <summary>Dim _t203sytkj1list of Type List(Of T203_sytkj1)</summary>
        Dim _t203sytkj1list As List(Of T203_sytkj1)

        ''' <summary>Dim _t216sytkj1jsnhknms of Type List(Of T216_sytkj1jsnhknms)</summary>
        Private _t216sytkj1jsnhknms As List(Of T216_sytkj1jsnhknms)

        ''' <summary>Dim _t222sytkj1seimeihokenmeisai of Type List(Of T222_sytkj1seimeihokenmeisai)</summary>
        Private _t222sytkj1seimeihokenmeisai As List(Of T222_sytkj1seimeihokenmeisai)

        ''' <summary>Dim _t305ipnsnk of Type T305_ipnsnk</summary>
        Private _t305ipnsnk As T305_ipnsnk
        ''' <summary>Dim _t352_shohizei_ippan_shinkokusho_dai2hyo of Type T352_shohizei_ippan_shinkokusho_dai2hyo</summary>
        ''' <remarks>一般用 申告書第二表 INPUTテーブル</remarks>
        Private _t352_shohizei_ippan_shinkokusho_dai2hyo As T352_shohizei_ippan_shinkokusho_dai2hyo
        ''' <summary>Dim _t353_shohizei_ippan_fuhyo1_1 of Type T353_shohizei_ippan_fuhyo1_1</summary>
        ''' <remarks>一般用 付表1-1 INPUTテーブル</remarks>
        Private _t353_shohizei_ippan_fuhyo1_1 As T353_shohizei_ippan_fuhyo1_1
        ''' <summary>Dim _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic of Type Dictionary(Of Byte, T354_shohizei_ippan_fuhyo1_1_zeiritsubetsu)</summary>
        ''' <remarks>一般用 付表1-1 税率別内訳 INPUTテーブル</remarks>
        Private _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic As Dictionary(Of Byte, T354_shohizei_ippan_fuhyo1_1_zeiritsubetsu)
        ''' <summary>Dim _t336_shohizei_ippan_fuhyo1 of Type T336_shohizei_ippan_fuhyo1</summary>
        ''' <remarks>一般用 付表1 INPUTテーブル</remarks>
        Private _t336_shohizei_ippan_fuhyo1 As T336_shohizei_ippan_fuhyo1
        ''' <summary>Dim _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic of Type Dictionary(Of Byte, T337_shohizei_ippan_fuhyo1_zeiritsubetsu)</summary>
        ''' <remarks>一般用 付表1 税率別内訳 INPUTテーブル</remarks>
        Private _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic As Dictionary(Of Byte, T337_shohizei_ippan_fuhyo1_zeiritsubetsu)
        ''' <summary>Dim _t374_shohizei_ippan_fuhyo1_3 of Type T374_shohizei_ippan_fuhyo1_3</summary>
        ''' <remarks>一般用 付表1-3 INPUTテーブル</remarks>
        Private _t374_shohizei_ippan_fuhyo1_3 As T374_shohizei_ippan_fuhyo1_3
        ''' <summary>Dim _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic of Type Dictionary(Of Byte, T375_shohizei_ippan_fuhyo1_3_zeiritsubetsu)</summary>
        ''' <remarks>一般用 付表1-3 税率別内訳 INPUTテーブル</remarks>
        Private _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic As Dictionary(Of Byte, T375_shohizei_ippan_fuhyo1_3_zeiritsubetsu)
        ''' <summary>Dim _t355_shohizei_ippan_fuhyo2_1 of Type T355_shohizei_ippan_fuhyo2_1</summary>
        ''' <remarks>一般用 付表2-1 INPUTテーブル</remarks>
        Private _t355_shohizei_ippan_fuhyo2_1 As T355_shohizei_ippan_fuhyo2_1
        ''' <summary>Dim _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic of Type Dictionary(Of Byte, T356_shohizei_ippan_fuhyo2_1_zeiritsubetsu)</summary>
        ''' <remarks>一般用 付表2-1 税率別内訳 INPUTテーブル</remarks>
        Private _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic As Dictionary(Of Byte, T356_shohizei_ippan_fuhyo2_1_zeiritsubetsu)
        ''' <summary>Dim _t338_shohizei_ippan_fuhyo2_2 of Type T338_shohizei_ippan_fuhyo2_2</summary>
        ''' <remarks>一般用 付表2-2 INPUTテーブル</remarks>
        Private _t338_shohizei_ippan_fuhyo2_2 As T338_shohizei_ippan_fuhyo2_2
        ''' <summary>Dim _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic of Type Dictionary(Of Byte, T339_shohizei_ippan_fuhyo2_2_zeiritsubetsu)</summary>
        ''' <remarks>一般用 付表2-2 税率別内訳 INPUTテーブル</remarks>
        Private _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic As Dictionary(Of Byte, T339_shohizei_ippan_fuhyo2_2_zeiritsubetsu)
        ''' <summary>Dim _t376_shohizei_ippan_fuhyo2_3 of Type T376_shohizei_ippan_fuhyo2_3</summary>
        ''' <remarks>一般用 付表2-3 INPUTテーブル</remarks>
        Private _t376_shohizei_ippan_fuhyo2_3 As T376_shohizei_ippan_fuhyo2_3
        ''' <summary>Dim _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic of Type Dictionary(Of Byte, T377_shohizei_ippan_fuhyo2_3_zeiritsubetsu)</summary>
        ''' <remarks>一般用 付表2-3 税率別内訳 INPUTテーブル</remarks>
        Private _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic As Dictionary(Of Byte, T377_shohizei_ippan_fuhyo2_3_zeiritsubetsu)
        ''' <summary>Dim _t307ipnsrms of Type T307_ipnsrms</summary>
        Private _t307ipnsrms As T307_ipnsrms
        ''' <summary>Dim _t302knisnk of Type T302_knisnk</summary>
        Private _t302knisnk As T302_knisnk
        ''' <summary>Dim _t347_shohizei_kani_shinkokusho_dai2hyo of Type T347_shohizei_kani_shinkokusho_dai2hyo</summary>
        ''' <remarks>簡易課税用 申告書第二表 INPUTテーブル</remarks>
        Private _t347_shohizei_kani_shinkokusho_dai2hyo As T347_shohizei_kani_shinkokusho_dai2hyo
        ''' <summary>Dim _t348_shohizei_kani_fuhyo4_1 of Type T348_shohizei_kani_fuhyo4_1</summary>
        ''' <remarks>簡易課税用 付表4-1 INPUTテーブル</remarks>
        Private _t348_shohizei_kani_fuhyo4_1 As T348_shohizei_kani_fuhyo4_1
        ''' <summary>Dim _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic of Type Dictionary(Of Byte, T349_shohizei_kani_fuhyo4_1_zeiritsubetsu)</summary>
        ''' <remarks>簡易課税用 付表4-1 税率別内訳 INPUTテーブル</remarks>
        Private _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic As Dictionary(Of Byte, T349_shohizei_kani_fuhyo4_1_zeiritsubetsu)
        ''' <summary>Dim _t332_shohizei_kani_fuhyo4 of Type T332_shohizei_kani_fuhyo4</summary>
        ''' <remarks>簡易課税用 付表4 INPUTテーブル</remarks>
        Private _t332_shohizei_kani_fuhyo4 As T332_shohizei_kani_fuhyo4
        ''' <summary>Dim _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic of Type Dictionary(Of Byte, T333_shohizei_kani_fuhyo4_zeiritsubetsu)</summary>
        ''' <remarks>簡易課税用 付表4 税率別内訳 INPUTテーブル</remarks>
        Private _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic As Dictionary(Of Byte, T333_shohizei_kani_fuhyo4_zeiritsubetsu)
        ''' <summary>Dim _t370_shohizei_kani_fuhyo4_3 of Type T370_shohizei_kani_fuhyo4_3</summary>
        ''' <remarks>簡易課税用 付表4-3 INPUTテーブル</remarks>
        Private _t370_shohizei_kani_fuhyo4_3 As T370_shohizei_kani_fuhyo4_3
        ''' <summary>Dim _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic of Type Dictionary(Of Byte, T371_shohizei_kani_fuhyo4_3_zeiritsubetsu)</summary>
        ''' <remarks>簡易課税用 付表4-3 税率別内訳 INPUTテーブル</remarks>
        Private _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic As Dictionary(Of Byte, T371_shohizei_kani_fuhyo4_3_zeiritsubetsu)
        ''' <summary>Dim _t350_shohizei_kani_fuhyo5_1 of Type T350_shohizei_kani_fuhyo5_1</summary>
        ''' <remarks>簡易課税用 付表5-1 INPUTテーブル</remarks>
        Private _t350_shohizei_kani_fuhyo5_1 As T350_shohizei_kani_fuhyo5_1
        ''' <summary>Dim _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic of Type Dictionary(Of Byte, T351_shohizei_kani_fuhyo5_1_zeiritsubetsu)</summary>
        ''' <remarks>簡易課税用 付表5-1 税率別内訳 INPUTテーブル</remarks>
        Private _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic As Dictionary(Of Byte, T351_shohizei_kani_fuhyo5_1_zeiritsubetsu)
        ''' <summary>Dim _t334_shohizei_kani_fuhyo5_2 of Type T334_shohizei_kani_fuhyo5_2</summary>
        ''' <remarks>簡易課税用 付表5-2 INPUTテーブル</remarks>
        Private _t334_shohizei_kani_fuhyo5_2 As T334_shohizei_kani_fuhyo5_2
        ''' <summary>Dim _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic of Type Dictionary(Of Byte, T335_shohizei_kani_fuhyo5_2_zeiritsubetsu)</summary>
        ''' <remarks>簡易課税用 付表5-2 税率別内訳 INPUTテーブル</remarks>
        Private _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic As Dictionary(Of Byte, T335_shohizei_kani_fuhyo5_2_zeiritsubetsu)
        ''' <summary>Dim _t372_shohizei_kani_fuhyo5_3 of Type T372_shohizei_kani_fuhyo5_3</summary>
        ''' <remarks>簡易課税用 付表5-3 INPUTテーブル</remarks>
        Private _t372_shohizei_kani_fuhyo5_3 As T372_shohizei_kani_fuhyo5_3
        ''' <summary>Dim _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic of Type Dictionary(Of Byte, T373_shohizei_kani_fuhyo5_3_zeiritsubetsu)</summary>
        ''' <remarks>簡易課税用 付表5-3 税率別内訳 INPUTテーブル</remarks>
        Private _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic As Dictionary(Of Byte, T373_shohizei_kani_fuhyo5_3_zeiritsubetsu)
        ''' <summary>Dim _t380_shohizei_fuhyo6 of Type T380_shohizei_fuhyo6</summary>
        ''' <remarks>消費税用 付表6 INPUTテーブル</remarks>
        Private _t380_shohizei_fuhyo6 As T380_shohizei_fuhyo6
        ''' <summary>Dim _t381_shohizei_fuhyo6_zeiritsubetsuDic of Type Dictionary(Of Byte, T381_shohizei_fuhyo6_zeiritsubetsu)</summary>
        ''' <remarks>消費税用 付表6 税率別内訳 INPUTテーブル</remarks>
        Private _t381_shohizei_fuhyo6_zeiritsubetsuDic As Dictionary(Of Byte, T381_shohizei_fuhyo6_zeiritsubetsu)
        ''' <summary>Dim _t379_shzsnkst of Type T379_shzsnkst</summary>
        Private _t379_shzsnkst As T379_shzsnkst

        ''' <summary>Dim _jgynusiMei of Type String</summary>
        Private _jgynusiMei As String
        ''' <summary>Dim _jushKbn of Type String</summary>
        Private _jushKbn As String

        ''' <summary>Dim _iryouhimeisai_kob560model of Type IryouhiMeisai_KOB560Model</summary>
        Private _iryouhimeisai_kob560model As IryouhiMeisai_KOB560Model

        ''' <summary>Dim _iryouhimeisai_kob565model of Type IryouhiMeisai_KOB565Model</summary>
        Private _iryouhimeisai_kob565model As IryouhiMeisai_KOB565Model

        ''' <summary>Dim _iryouhimeisai_kob570model of Type IryouhiMeisai_KOB570Model</summary>
        Private _iryouhimeisai_kob570model As IryouhiMeisai_KOB570Model

        ''' <summary>Dim _iryouhimeisai_kob575model of Type IryouhiMeisai_KOB575Model</summary>
        Private _iryouhimeisai_kob575model As IryouhiMeisai_KOB575Model

        ''' <summary>Dim _iryouhimeisai_koc020_1model of Type IryouhiMeisai_KOC020_1Model</summary>
        Private _iryouhimeisai_koc020_1model As IryouhiMeisai_KOC020_1Model

        ''' <summary>Dim _iryouhimeisai_koc020_2model of Type IryouhiMeisai_KOC020_2Model</summary>
        Private _iryouhimeisai_koc020_2model As IryouhiMeisai_KOC020_2Model

        ''' <summary>ValueType UserIdentify of Type String</summary>
        Private _userIdentify As String

        ''' <summary>
        ''' Set only from the second comma field, ss(1), in ParseArgsText.
        ''' </summary>
        Private _braUserno As String

        ''' <summary>Dim illList of Type List(Of String)</summary>
        Dim illList As List(Of String) = New List(Of String) From {"0x007F"}

        ''' <summary>ValueType SinkokuNo of Type String</summary>
        Private _sinkokuNo As String

        ''' <summary>ValueType ShohzKbn of Type String</summary>
        Private _shohzKbn As String

        ''' <summary>Dim braVersion of Type String</summary>
        Private braVersion As String

        ''' <summary>Dim sdfFilePath of Type String</summary>
        Private sdfFilePath As String

        ''' <summary>
        ''' Set only from the seventh comma field, ss(6), in ParseArgsText. It is read from the same
        ''' text that carries sdfFilePath, so both change together.
        ''' </summary>
        Private _Password As String

        ''' <summary>Dim _MyNumberItems of Type MyNumberItems</summary>
        Private _MyNumberItems As MyNumber.MyNumberItems
        ''' <summary>Dim _flgFileNameError of Type Boolean</summary>
        Dim _flgFileNameError As Boolean = False


        ''' <summary>
        ''' Parses one comma-separated startup argument into the module's session fields and returns
        ''' whether it did. Every False return happens before any field is assigned, so a rejected
        ''' argument leaves values from an earlier call unchanged. On True, all seven leading fields
        ''' and _MyNumberItems have been overwritten.
        ''' </summary>
        Private Function ParseArgsText(args() As String, index As Integer) As Boolean
            ' This must come before the Length check, or a Nothing array would raise
            ' NullReferenceException there.
            If args Is Nothing Then
                Return False
            End If
            ' This guards the indexing on the next line. An index equal to or past the end returns
            ' False instead of throwing IndexOutOfRangeException.
            If args.Length <= index Then
                Return False
            End If
            Dim s = args(index)
            ' An empty or Nothing entry is rejected here. Split would otherwise turn "" into a
            ' single empty field, which then fails the length check anyway.
            If String.IsNullOrEmpty(s) Then
                Return False
            End If
            ' The split has no quoting or escaping, so no field may contain a comma. A comma
            ' inside the database path or the password moves every later field along by one. The
            ' text "u,1,2,3,4,5,6" gives exactly seven fields, ss(0) = "u" through ss(6) = "6".
            Dim ss = s.Split(","c)
            ' Seven is the minimum because ss(0) to ss(6) are read unconditionally below. Empty
            ' fields still count, so ",,,,,," passes this check and stores seven empty strings.
            ' Anything after the seventh field is not read by the assignments below.
            If ss.Length < 7 Then
                Return False
            End If
            ' The field order is fixed by position: user, user number, filing number,
            ' consumption-tax type, version, database path, password. Reordering these assignments
            ' changes which value lands in which field.
            _userIdentify = ss(0)
            _braUserno = ss(1)
            _sinkokuNo = ss(2)
            _shohzKbn = ss(3)
            braVersion = ss(4)
            sdfFilePath = ss(5)
            _Password = ss(6)

            ' This receives the whole unsplit text s, not the ss array, together with 7, which
            ' matches the number of fixed fields consumed above. If this call throws, the seven
            ' fields above have already been overwritten, and _MyNumberItems keeps its previous
            ' value.
            _MyNumberItems = MyNumber.MyNumberItems.FromCommandlineParamText(s, 7)

            ' True only means there were at least seven fields. The contents of each field are not
            ' checked here.
            Return True
        End Function

    End Module
End Namespace
