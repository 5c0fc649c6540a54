' Loads one filer's records through a single KS02FLayer into module-level fields, then edits a
' TAXRETURN XML template and returns it as bytes. GetKsSkData has to run before EditRenkeiFile,
' because SetEleSystemValue reads _t000khnjh, _t006cd and _jgynusiMei, which only GetKsSkData
' assigns. EditRenkeiFile parses two CDATA payloads out of the template and has the SetEle*
' methods edit them and the SYSTEM element. It then writes the edited payloads back into the
' template. Every method logs METHOD_START and METHOD_END and rethrows any exception.
Imports Cylelix.BRA.BRABox
Imports Cylelix.BRA.TjrMain.Common
Imports Cylelix.BRA.TjrMain.Flayer
Imports System.Xml.Linq
Imports System.IO
Imports Cylelix.BRA.BRABox.Util

Namespace Player
Partial Public Module KS02TjRkModule

    ''' <summary>
    ''' Chooses which searches to run from fields of the T000 record and from _shohzKbn. Tables for
    ''' a section that is not selected keep whatever value they already had, so a later reader must
    ''' not assume they were refreshed.
    ''' </summary>
    Private Sub GetKsSkData()
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Dim encodeStr As String = Nothing
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            ' One KS02FLayer instance serves every search below, and no search takes a filer key
            ' except the T305/T302/T307 calls, which pass Kaik_nend.
            Dim flayer As New KS02FLayer()
            _t000khnjh = New Cylelix.BRA.Common.Common.T000_khnjh
            _t000khnjh = flayer.SearchT000khnjh()
            _jgynusiMei = _t000khnjh.Jgynusi_mei

            ' Only a non-empty name is converted. If the converted text contains "?",
            ' _flgFileNameError is set; nothing here ever resets it to False.
            If IsNothing(_t000khnjh.Jgynusi_mei) = False AndAlso "".Equals(_t000khnjh.Jgynusi_mei) = False Then
                encodeStr = convUnicodeToSjis(_t000khnjh.Jgynusi_mei)
                If encodeStr.Contains("?") Then
                    _flgFileNameError = True
                End If
            End If

            _t006cd = New List(Of Cylelix.BRA.Common.Common.T006_cd)
            _t006cd = flayer.SearchT006cd()

            Dim t200_snkb1 As List(Of Cylelix.BRA.Common.Common.T200_snkb1)
            Dim t362ShohizeiOldtaxrateTransactionExistenseIppan As Cylelix.BRA.Common.Common.T362_shohizei_oldtaxrate_transaction_existence
            Dim t362ShohizeiOldtaxrateTransactionExistenseKani As Cylelix.BRA.Common.Common.T362_shohizei_oldtaxrate_transaction_existence
            Dim t362ShohizeiOldtaxrateTransactionExistense As Cylelix.BRA.Common.Common.T362_shohizei_oldtaxrate_transaction_existence

            ' IsNullOrEmpty is tested first so Trim is never called on Nothing. A value of only
            ' spaces counts as absent, so this whole T100–T114 block is skipped for it.
            If String.IsNullOrEmpty(_t000khnjh.Kssnsh_ver_no) = False _
                AndAlso "".Equals(_t000khnjh.Kssnsh_ver_no.Trim()) = False Then
                '経過措置T100_ASNKST
                _t100asnkst = flayer.SearchT100asnkst()
                ' The two nested tests load the T101–T104 and T118–T120 tables only when Gysh_kbn
                ' is neither 8 nor 9.
                If _t000khnjh.Gysh_kbn <> 8 Then
                    If _t000khnjh.Gysh_kbn <> 9 Then
                        '経過措置T101_KSN1_IPN
                        _t101ksn1ipn = flayer.SearchT101ksn1ipn()
                        '経過措置T102_KSN2_IPN
                        _t102ksn2ipn = flayer.SearchT102ksn2ipn()
                        '経過措置T103_KSN3_IPN
                        _t103ksn3ipn = flayer.SearchT103ksn3ipn()
                        '経過措置T104_KSN4_IPN
                        _t104ksn4ipn = flayer.SearchT104ksn4ipn()
                        '経過措置T118_JDYCHUWK 
                        _t118jdychuwk = flayer.SearchT118jdychuwk()
                        '経過措置T119_URAGKNGK 
                        _t119uragkngk = flayer.SearchT119uragkngk()
                        '経過措置T120_SIRKNGK 
                        _t120sirkngk = flayer.SearchT120sirkngk()
                    End If
                End If

                '経過措置T101_KSN1_FDSN
                '経過措置T102_KSN2_FDSN
                '経過措置T103_KSN3_FDSN
                '経過措置T104_KSN4_FDSN
                '経過措置T113_FDSNUWK
                If _t000khnjh.Gysh_kbn = 8 OrElse _t000khnjh.Fdsnchntikng_flg = True Then
                    ' These run for Gysh_kbn 8, and also for any other Gysh_kbn whose
                    ' Fdsnchntikng_flg is set. For example, Gysh_kbn 3 with that flag loads both
                    ' the general tables above and these.
                    _t109ksn1fdsn = flayer.SearchT109ksn1fdsn()
                    _t110ksn2fdsn = flayer.SearchT110ksn2fdsn()
                    _t111ksn3fdsn = flayer.SearchT111ksn3fdsn()
                    _t112ksn4fdsn = flayer.SearchT112ksn4fdsn()
                    _t113fdsnuwk = flayer.SearchT113fdsnuwk()
                End If

                '経過措置T105_KSN1_NGY
                '経過措置T106_KSN2_NGY
                '経過措置T107_KSN3_NGY
                '経過措置T108_KSN4_NGY
                If _t000khnjh.Gysh_kbn = 9 OrElse _t000khnjh.Nogykng_flg = True Then
                    ' Same pattern as above for Gysh_kbn 9 or Nogykng_flg. A filer with both flags
                    ' and Gysh_kbn 3 gets all three groups.
                    _t105ksn1ngy = flayer.SearchT105ksn1ngy()
                    _t106ksn2ngy = flayer.SearchT106ksn2ngy()
                    _t107ksn3ngy = flayer.SearchT107ksn3ngy()
                    _t108ksn4ngy = flayer.SearchT108ksn4ngy()
                End If

                ' T114_GNKSSN
                _t114gnkssn = New List(Of Cylelix.BRA.Common.Common.T114_gnkssn)
                ' T114 is loaded whenever the version check above passes, whatever Gysh_kbn is.
                _t114gnkssn = flayer.SearchT114gnkssn()

            End If

            If String.IsNullOrEmpty(_t000khnjh.Snkksh_shotk_ver_no) = False _
                AndAlso "".Equals(_t000khnjh.Snkksh_shotk_ver_no.Trim()) = False Then
                t200_snkb1 = New List(Of Cylelix.BRA.Common.Common.T200_snkb1)

                '個人の場合
                _t200snkb1 = New Cylelix.BRA.Common.Common.T200_snkb1
                ' SearchT200snkb1 returns a list, but only its first row is kept. An empty list
                ' leaves _t200snkb1 as Nothing, which skips the flag-driven loads at the end of
                ' this block.
                t200_snkb1 = flayer.SearchT200snkb1()
                If t200_snkb1.Count = 0 Then
                    _t200snkb1 = Nothing
                Else
                    _t200snkb1 = t200_snkb1(0)
                End If

                '法人の場合
                _t201snkb2 = New Cylelix.BRA.Common.Common.T201_snkb2
                ' These assignments overwrite the objects created on the line before, so each
                ' field ends up holding whatever the search returns.
                _t201snkb2 = flayer.SearchT201snkb2()
                _t202synkngksytkngk = New Cylelix.BRA.Common.Common.T202_synkngksytkngk
                _t202synkngksytkngk = flayer.SearchT202synkngksytkngk()
                _t203sytkj1 = New Cylelix.BRA.Common.Common.T203_sytkj1
                _t203sytkj1 = flayer.SearchT203sytkj1()
                _t204sytkj2 = New Cylelix.BRA.Common.Common.T204_sytkj2
                _t204sytkj2 = flayer.SearchT204sytkj2()
                '個人・法人共通
                _t207snkknr = New Cylelix.BRA.Common.Common.T207_snkknr
                _t207snkknr = flayer.SearchT207snkknr()

                _t211snkb2sytms = New List(Of Cylelix.BRA.Common.Common.T211_snkb2sytms)
                _t211snkb2sytms = flayer.SearchT211snkb2sytms()
                _t212snkb2jgsms = New List(Of Cylelix.BRA.Common.Common.T212_snkb2jgsms)
                _t212snkb2jgsms = flayer.SearchT212snkb2jgsms()
                _t213sytkj2fysms = New List(Of Cylelix.BRA.Common.Common.T213_sytkj2fysms)
                _t213sytkj2fysms = flayer.SearchT213sytkj2fysms()
                _t217snkb2fyszkms = New List(Of Cylelix.BRA.Common.Common.T217_snkb2fyszkms)
                _t217snkb2fyszkms = flayer.SearchT217snkb2fyszkms()

                ' T205/T206 depend on Snkk_snshts_flg and T208 on Snkk_bnri_flg. T209, T210, T214
                ' and T215 load when either flag is set, so bnri alone still loads them.
                If _t200snkb1 IsNot Nothing Then
                    If _t200snkb1.Snkk_snshts_flg = True Then
                        _t205snkb41 = flayer.SearchT205snkb41()
                        _t206snkb42 = flayer.SearchT206snkb42()
                    End If
                    If _t200snkb1.Snkk_bnri_flg = True Then
                        _t208snkb3 = flayer.SearchT208snkb3()
                    End If
                    If _t200snkb1.Snkk_bnri_flg = True OrElse _t200snkb1.Snkk_snshts_flg = True Then
                        _t209snkb3kbksms1 = flayer.SearchT209snkb3kbksms1()
                        _t210snkb3fhy = flayer.SearchT210snkb3fhy()
                        _t214snkb3kbksms21 = flayer.SearchT214snkb3kbksms21()
                        _t215snkb3kbksms22 = flayer.SearchT215snkb3kbksms22()
                    End If
                End If

            End If

            '2024/02/05 #46085 Add Start
            If String.IsNullOrEmpty(_t000khnjh.Snkksh_shoh_ver_no) = False _
                AndAlso "".Equals(_t000khnjh.Snkksh_shoh_ver_no.Trim()) = False Then

                ' _shohzKbn selects one of four layouts ("1" to "4"). Any other value loads no
                ' consumption-tax tables even when the version number is present.
                If "1".Equals(_shohzKbn) Then
                    _t305ipnsnk = flayer.SearchT305ipnsnk(_t000khnjh.Kaik_nend, "SYSTEM")
                    _t352_shohizei_ippan_shinkokusho_dai2hyo = flayer.SearchT352ipnsnk()

                    t362ShohizeiOldtaxrateTransactionExistenseIppan = flayer.SearchT362shohizeiOldtaxrateTransactionExistenseIppan()

                    ' When Torihiki_umu is true, the 1_1, 1, 2_1 and 2_2 schedules and their
                    ' per-rate dictionaries are loaded. Otherwise only the 1_3 and 2_3 schedules
                    ' are loaded.
                    If t362ShohizeiOldtaxrateTransactionExistenseIppan.Torihiki_umu = True Then
                        _t353_shohizei_ippan_fuhyo1_1 = flayer.SearchT353shohizeiIppanFuhyo1_1()
                        _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic = flayer.SearchT354shohizeiIppanFuhyo1Zeiritsubetsu()
                        _t336_shohizei_ippan_fuhyo1 = flayer.SearchT336shohizeiIppanFuhyo1()
                        _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic = flayer.SearchT337shohizeiIppanFuhyo1Zeiritsubetsu()
                        _t355_shohizei_ippan_fuhyo2_1 = flayer.SearchT355shohizeiIppanFuhyo2_1()
                        _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic = flayer.SearchT356shohizeiIppanFuhyo2_1Zeiritsubetsu()
                        _t338_shohizei_ippan_fuhyo2_2 = flayer.SearchT338shohizeiIppanFuhyo2_2()
                        _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic = flayer.SearchT339shohizeiIppanFuhyo2_2Zeiritsubetsu()

                    Else
                        _t374_shohizei_ippan_fuhyo1_3 = flayer.SearchT374shohizeiIppanFuhyo1_3()
                        _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic = flayer.SearchT375shohizeiIppanFuhyo1_3Zeiritsubetsu()
                        _t376_shohizei_ippan_fuhyo2_3 = flayer.SearchT376shohizeiIppanFuhyo2_3()
                        _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic = flayer.SearchT377shohizeiIppanFuhyo2_3Zeiritsubetsu()

                    End If

                    ' T307 is loaded in both Torihiki_umu cases.
                    _t307ipnsrms = flayer.SearchT307ipnsrms(_t000khnjh.Kaik_nend, "SYSTEM")
                ElseIf "2".Equals(_shohzKbn) Then
                    ' Layout "2" mirrors "1" using the T302/T347/T379 tables. Its Torihiki_umu
                    ' test picks between the 4_1/4/5_1/5_2 schedules and the 4_3/5_3 schedules.
                    _t302knisnk = flayer.SearchT302knisnk(_t000khnjh.Kaik_nend, "SYSTEM")
                    _t347_shohizei_kani_shinkokusho_dai2hyo = flayer.SearchT347ipnsnk()
                    _t379_shzsnkst = flayer.SearchT379shzsnkst()
                    t362ShohizeiOldtaxrateTransactionExistenseKani = flayer.SearchT362shohizeiOldtaxrateTransactionExistenseKani()

                    If t362ShohizeiOldtaxrateTransactionExistenseKani.Torihiki_umu = True Then
                        _t348_shohizei_kani_fuhyo4_1 = flayer.SearchT348shohizeiKaniFuhyo4_1()
                        _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic = flayer.SearchT349shohizeiKaniFuhyo4_1Zeiritsubetsu()
                        _t332_shohizei_kani_fuhyo4 = flayer.SearchT332shohizeiKaniFuhyo4()
                        _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic = flayer.SearchT333shohizeiKaniFuhyo4Zeiritsubetsu()
                        _t350_shohizei_kani_fuhyo5_1 = flayer.SearchT350shohizeiKaniFuhyo5_1()
                        _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic = flayer.SearchT351shohizeiKaniFuhyo5_1Zeiritsubetsu()
                        _t334_shohizei_kani_fuhyo5_2 = flayer.SearchT334shohizeiKaniFuhyo5_2()
                        _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic = flayer.SearchT335shohizeiKaniFuhyo5_2Zeiritsubetsu()
                    Else
                        _t370_shohizei_kani_fuhyo4_3 = flayer.SearchT370shohizeiKaniFuhyo4_3()
                        _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic = flayer.SearchT371shohizeiKaniFuhyo4_3Zeiritsubetsu()
                        _t372_shohizei_kani_fuhyo5_3 = flayer.SearchT372shohizeiKaniFuhyo5_3()
                        _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic = flayer.SearchT373shohizeiKaniFuhyo5_3Zeiritsubetsu()

                    End If
                ElseIf "3".Equals(_shohzKbn) Then
                    '消費税 2号様式の場合
                    _t305ipnsnk = flayer.SearchT305ipnsnk(_t000khnjh.Kaik_nend, "SYSTEM")
                    ' Layout "3" reuses the T305/T352 pair from layout "1" and adds the T380/T381
                    ' schedule. It makes no T362 check.
                    _t352_shohizei_ippan_shinkokusho_dai2hyo = flayer.SearchT352ipnsnk()
                    _t380_shohizei_fuhyo6 = flayer.SearchT380shohizeifuhyo6()
                    _t381_shohizei_fuhyo6_zeiritsubetsuDic = flayer.SearchT381shohizeifuhyo6zeiritsubetsu()

                ElseIf "4".Equals(_shohzKbn) Then
                    '消費税 4号様式の場合
                    _t302knisnk = flayer.SearchT302knisnk(_t000khnjh.Kaik_nend, "SYSTEM")
                    _t347_shohizei_kani_shinkokusho_dai2hyo = flayer.SearchT347ipnsnk()
                    _t379_shzsnkst = flayer.SearchT379shzsnkst()

                    ' Layout "4" uses the same T362 search as layout "2". When Torihiki_umu is
                    ' true it loads the same schedules as layout "2". When it is false it loads
                    ' the T380/T381 schedule used by layout "3" instead of the 4_3/5_3 tables.
                    t362ShohizeiOldtaxrateTransactionExistense = flayer.SearchT362shohizeiOldtaxrateTransactionExistenseKani()
                    If t362ShohizeiOldtaxrateTransactionExistense.Torihiki_umu = True Then
                        _t348_shohizei_kani_fuhyo4_1 = flayer.SearchT348shohizeiKaniFuhyo4_1()
                        _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic = flayer.SearchT349shohizeiKaniFuhyo4_1Zeiritsubetsu()
                        _t332_shohizei_kani_fuhyo4 = flayer.SearchT332shohizeiKaniFuhyo4()
                        _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic = flayer.SearchT333shohizeiKaniFuhyo4Zeiritsubetsu()
                        _t350_shohizei_kani_fuhyo5_1 = flayer.SearchT350shohizeiKaniFuhyo5_1()
                        _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic = flayer.SearchT351shohizeiKaniFuhyo5_1Zeiritsubetsu()
                        _t334_shohizei_kani_fuhyo5_2 = flayer.SearchT334shohizeiKaniFuhyo5_2()
                        _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic = flayer.SearchT335shohizeiKaniFuhyo5_2Zeiritsubetsu()
                    Else
                        ' Only in this case does layout "4" fill the T380/T381 fields; the fields
                        ' from the true branch keep their earlier values.
                        _t380_shohizei_fuhyo6 = flayer.SearchT380shohizeifuhyo6()
                        _t381_shohizei_fuhyo6_zeiritsubetsuDic = flayer.SearchT381shohizeifuhyo6zeiritsubetsu()

                    End If

                End If

            End If
            '2024/02/05 #46085 Add End

            If String.IsNullOrEmpty(_t000khnjh.Snkksh_shotk_ver_no) = False _
                AndAlso "".Equals(_t000khnjh.Snkksh_shotk_ver_no.Trim()) = False Then
                ' Runs under the same condition as the earlier T200–T217 block and loads T203
                ' again after the consumption-tax section. It also fills T216 and T222. Both of
                ' those come from T216-named search calls, with different method names.
                _t203sytkj1 = flayer.SearchT203sytkj1()
                _t216sytkj1jsnhknms = flayer.SearchT216sytkj1jsnhknms()
                _t222sytkj1seimeihokenmeisai = flayer.SearchT222sytkj1jsnhknms()

            End If

        Catch ex As Exception
            ' Rethrows the exception with its stack intact. The Finally block below still writes
            ' METHOD_END, so a failure is logged as a normal end without the error.
            Throw
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Produces the bytes of the edited template. It reads module fields through the SetEle* calls,
    ''' so GetKsSkData must already have run.
    ''' </summary>
    Private Function EditRenkeiFile() As Byte()
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            Dim xdocRenmeiFile As XDocument
            ' The relative path is resolved against the process's current directory, not the
            ' assembly's folder.
            xdocRenmeiFile = XDocument.Load(".\TmpRenkeiFile.xml")

            Dim xcData As XCData
            Dim xcDataKEYINFO As XCData
            ' The first child of DATA/XML and of DATA/KEYINFO must be a CDATA section, because it
            ' is taken as XCData. Each payload is a complete XML document stored as text inside
            ' the outer template.
            xcData = xdocRenmeiFile.Element("TAXRETURN").Element("DATA").Element("XML").FirstNode
            xcDataKEYINFO = xdocRenmeiFile.Element("TAXRETURN").Element("DATA").Element("KEYINFO").FirstNode
            ' The payload text is parsed into a separate document so that its elements can be
            ' edited. Edits made there reach the template only through the write-back below.
            Dim xdocXml As XDocument = XDocument.Parse(xcData.Value)
            Dim xdocKEYINFO As XDocument = XDocument.Parse(xcDataKEYINFO.Value)

            ' 「SYSTEM」エレメント設定
            Dim eleSys As XElement = xdocRenmeiFile.Element("TAXRETURN").Element("SYSTEM")
            ' SYSTEM lives in the outer document itself, so SetEleSystemValue edits it in place
            ' and needs no write-back.
            SetEleSystemValue(eleSys)

            ' 「KEYINFO」エレメント設定
            Dim eleKeyInfo As XElement = xdocKEYINFO.Element("KEYINFO")
            SetEleKeyInfoValue(eleKeyInfo)

            ' 「RENKEIDATA」エレメント設定
            Dim eleXml As XElement = xdocXml.Element("RENKEIDATA")
            SetEleXmlValue(eleXml)

            ' The edited inner documents are serialized as declaration, CRLF, root and placed back
            ' into the same CDATA nodes. Each payload must therefore carry an XML declaration, or
            ' Declaration is Nothing and the call fails.
            xcData.Value = xdocXml.Declaration.ToString() + vbCrLf + xdocXml.Root.ToString()
            xcDataKEYINFO.Value = xdocKEYINFO.Declaration.ToString() + vbCrLf + xdocKEYINFO.Root.ToString()

            Dim bytes As Byte()
            ' The whole template, now holding the rewritten CDATA, is saved to memory, and the
            ' stream's array is returned. Nothing is written back to the template file.
            Using dest As New MemoryStream
                xdocRenmeiFile.Save(dest)
                bytes = dest.ToArray
            End Using
            Return bytes

        Catch ex As Exception
            Throw
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Function

    ''' <summary>
    ''' The element is edited in place. The ByRef is not needed for that, since the method changes
    ''' the element's children and never reassigns the reference.
    ''' </summary>
    Private Sub SetEleSystemValue(ByRef xElement As XElement)

        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            ' The PARAM list is captured once and reused by the three loops below. Each PARAM is
            ' matched on the value of its first attribute, so that attribute must exist and must
            ' be the identifying one.
            Dim listParam As List(Of XElement) = xElement.Elements("ADDINFO").Elements("PARAM").ToList
            ' FILEVERSION and PREFIX are written through SetSingleElementValue with position 1 and
            ' type "WORD".
            SetSingleElementValue(xElement, "FILEVERSION", 1, "1.0.0", "WORD")
            SetSingleElementValue(xElement, "PREFIX", 1, ETAXConst.ETAX_PREFIX_TRXX, "WORD")
            Dim i As Integer
            For i = 0 To listParam.Count - 1
                ' For a RENDO_IDKEY entry, the call is made on ADDINFO with the name "PARAM" and
                ' position 1, rather than on the matched element listParam(i).
                If listParam(i).FirstAttribute.Value = "RENDO_IDKEY" Then
                    SetSingleElementValue(xElement.Element("ADDINFO"), "PARAM", 1, "CYLELIX", "WORD")
                End If
            Next

            'ヘッダー情報の暗号化
            Dim macAddress As String = getMacAddress()
            Dim commonPlayer As KS02CommonPLayer = New KS02CommonPLayer()
            ' The code comes from the "001" key, Gysh_kbn as text and the T006 rows loaded by
            ' GetKsSkData.
            Dim outCode As String = commonPlayer.GetOutCode("001", _t000khnjh.Gysh_kbn.ToString(), _t006cd)

            Dim strCombine As String
            ' With no MAC address, the string to encrypt is just the business name followed by the
            ' out code. Otherwise the MAC is prefixed, with colons changed to hyphens, so
            ' "00:1A:2B" becomes "00-1A-2B".
            If macAddress Is Nothing Then
                strCombine = _jgynusiMei + outCode
            Else
                macAddress = macAddress.Replace(":", "-")
                strCombine = macAddress + _jgynusiMei + outCode
            End If

            ' The combined string is encrypted with a fixed key literal. Any change to the parts,
            ' their order or the separator changes the resulting DATA_IDKEY value.
            Dim encodeStr As String = Encrypt(strCombine, "ABCDEFGH")

            Dim i1 As Integer
            For i1 = 0 To listParam.Count - 1
                If listParam(i1).FirstAttribute.Value = "DATA_IDKEY" Then
                    ' Before storage, the encrypted text goes through BRAString, which converts
                    ' half-width katakana to full-width. The stored value is that converted text,
                    ' not the raw Encrypt output.
                    Dim editTmp As New Cylelix.BRA.BRABox.Util.BRAString(encodeStr)
                    editTmp.ConvertKatakanaHankakuToZenkaku()

                    listParam(i1).Value = editTmp.ToString()
                End If
            Next

            Dim i2 As Integer
            For i2 = 0 To listParam.Count - 1
                ' Every PARAM whose first attribute is FILETYPE has its value set to "1", so
                ' duplicates are all overwritten.
                If listParam(i2).FirstAttribute.Value = "FILETYPE" Then
                    listParam(i2).Value = "1"
                End If
            Next

        Catch ex As Exception
            Throw
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub


End Module
End Namespace
