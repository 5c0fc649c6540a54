' Copies values from module-level data objects into child elements of a given XElement, tagging
' each value with a type name ("WORD", "MONEY", "FLAG", "DATE") that the shared helpers receive.
' The KOA020 methods read _t200snkb1 and _t206snkb42. They send almost every value through
' checkSonstuSnsaiFlg together with one local flg per method, and they work out a few values
' first: a name or "同上", a "1"/"2" flag, and converted dates. The 医療費の明細 methods read the
' _iryouhimeisai models. They write single values with SetSingleElementValue and repeating rows
' with SetElementValueList, each row described by three parallel lists. These methods only read
' the module fields, so those fields must already hold the data when a method is called. Every
' method logs METHOD_START and METHOD_END through _logger and rethrows any exception unchanged.
Imports System.Reflection
Imports System.Xml.Linq
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.TjrMain.Player

Namespace Player
Partial Public Module KS02TjRkModule


    '=========================================================
    '               メンバー変数
    '=========================================================

#Region "KOA020"
    ''' <summary>
    ''' 要素名 [ABT10070].InnerText を設定する
    ''' </summary>
    ''' <param name="xElement">設定対象</param>
    ''' <remarks></remarks>
    Private Sub SetEleKOA020_6(ByRef xElement As XElement)
        '------------------------ログ用 ------------------------
        '自身のメソッド名を取得
        Dim selfName As String = MethodBase.GetCurrentMethod.Name

        ' A new KS02CommonPLayer is created on each call, and in this method it is used only for
        ' the two EditYMD date conversions below.
        Dim CommonPlayer = New KS02CommonPLayer()

        '-------------------- ローカル変数 --------------------
        Dim flg As Boolean = True
        ' All the work sits inside Try so that the Finally block writes METHOD_END whether filling
        ' the elements finishes or throws.
        Try

            '▽ログ出力対象　INFO
            _logger.WriteInfoLog(selfName, "METHOD_START", Nothing, Nothing)

            ' outStr serves as a scratch value for several derived outputs below, and it is set to
            ' Nothing before each reuse so that one element's value cannot leak into the next.
            Dim outStr As String


            ' Only Jush_kbn values 0, 1 and 2 produce text for ABT10070, and any other value
            ' leaves outStr as Nothing.
            If _t200snkb1.Jush_kbn = 0 OrElse _t200snkb1.Jush_kbn = 1 OrElse _t200snkb1.Jush_kbn = 2 Then
                ' When both names are present and equal, the literal "同上" is written instead of
                ' repeating the name. For example, Jush_mei "A" with Jush_kdn_mei "A" gives "同上",
                ' and "A" with "B" gives "B". If either name is Nothing, Jush_kdn_mei is passed on
                ' unchanged.
                outStr = If(_t200snkb1.Jush_mei = Nothing OrElse _t200snkb1.Jush_kdn_mei = Nothing, _t200snkb1.Jush_kdn_mei,
                            If(String.Equals(_t200snkb1.Jush_mei, _t200snkb1.Jush_kdn_mei), "同上", _t200snkb1.Jush_kdn_mei))
            Else
                outStr = Nothing
            End If
            ' The same local flg, which starts as True, goes to every checkSonstuSnsaiFlg call in
            ' this method, together with the tag name, index 0, the value, and a type name telling
            ' the helper how to treat the value.
            checkSonstuSnsaiFlg(flg, xElement, "ABT10070", 0, outStr, "WORD")
            checkSonstuSnsaiFlg(flg, xElement, "ABU10630", 0, _t206snkb42.Jgy_tktisigi_snshts_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABU10640", 0, _t206snkb42.Jgy_jgyktissn_kei_kngk, "MONEY")

            ' outStr still holds the ABT10070 text at this point, so without this reset the old
            ' text would be written as the ABU10650 flag whenever neither Jgy condition is True.
            outStr = Nothing

            If _t206snkb42.Jgy_krkskoj_tkri_gito Then
                '区分　灌漑及び排水
                outStr = "1"
            End If

            ' This test runs after the "1" test, so when both Jgy values are True the result is
            ' "2". When neither is True the value stays Nothing.
            If _t206snkb42.Jgy_krkskoj_tkri_hgito Then
                '事業⑥該当項目
                outStr = "2"
            End If

            ' This flag is written with SetSingleElementValue directly instead of
            ' checkSonstuSnsaiFlg, so flg plays no part for ABU10650.
            SetSingleElementValue(xElement, "ABU10650", 0, outStr, "FLAG")


            checkSonstuSnsaiFlg(flg, xElement, "ABU10670", 0, _t206snkb42.Fdsn_tktisigi_snshts_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABU10680", 0, _t206snkb42.Fdsn_jgyktissn_kei_kngk, "MONEY")

            ' The ABU10650 result is cleared here so it cannot carry over into ABU10690.
            outStr = Nothing

            If _t206snkb42.Fdsn_krkskoj_tkri_gito Then
                '区分　灌漑及び排水
                outStr = "1"
            End If

            ' The same precedence as the Jgy pair applies: both True gives "2", and neither gives
            ' Nothing.
            If _t206snkb42.Fdsn_krkskoj_tkri_hgito Then
                '事業⑥該当項目
                outStr = "2"
            End If

            ' Like ABU10650, this flag bypasses checkSonstuSnsaiFlg.
            SetSingleElementValue(xElement, "ABU10690", 0, outStr, "FLAG")


            '事業所得

            checkSonstuSnsaiFlg(flg, xElement, "ABU10160", 0, _t206snkb42.Aoir_snshts_hgito_hsijnsnshts_igi_kngk, "MONEY")
            ' These amounts are passed straight from _t206snkb42 with no conversion, and the
            ' "MONEY" type name tells the helper how to treat them.
            checkSonstuSnsaiFlg(flg, xElement, "ABU10165", 0, _t206snkb42.Aoir_snshts_hgito_hsijnsnshts_shtkzh_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABU10170", 0, _t206snkb42.Aoir_snshts_hgito_hsijnsnshts_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABU10175", 0, _t206snkb42.Aoir_snshts_gito_tktihjsigijnsnshts_kngk, "MONEY")
            ' Text fields are passed through as "WORD" without any trimming or checks in this
            ' method.
            checkSonstuSnsaiFlg(flg, xElement, "ABU10250", 0, _t206snkb42.Eingy_hsijgyssn_mei, "WORD")
            checkSonstuSnsaiFlg(flg, xElement, "ABU10260", 0, _t206snkb42.Eingy_saigi_gnin_mei, "WORD")


            ' The date is converted only when it is present, and a missing date is passed on as
            ' Nothing. EditYMD receives the CStr text together with the input pattern "yyyy/M/d"
            ' and the output pattern "gjjMMdd".
            outStr = If(_t206snkb42.Eingy_songi_date Is Nothing,
                        Nothing,
                        CommonPlayer.EditYMD("yyyy/M/d", CStr(_t206snkb42.Eingy_songi_date), "gjjMMdd"))
            ' The helper receives the already converted text under the "DATE" type, not the raw
            ' date value.
            checkSonstuSnsaiFlg(flg, xElement, "ABU10270", 0, outStr, "DATE")

            checkSonstuSnsaiFlg(flg, xElement, "ABU10280", 0, _t206snkb42.Eingy_saigi_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABU10290", 0, _t206snkb42.Eingy_saigi_htn_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABU10303", 0, _t206snkb42.Eingy_saigi_sshk_uti_tnors_tktisigi_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABU10306", 0, _t206snkb42.Eingy_saigi_sshk_uti_ktissn_tktisigi_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABU10310", 0, _t206snkb42.Eingy_saigi_sshk_uti_tnors_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABU10320", 0, _t206snkb42.Eingy_saigi_sshk_uti_ktissn_kngk, "MONEY")


            '不動産所得
            checkSonstuSnsaiFlg(flg, xElement, "ABU10340", 0, _t206snkb42.Fdsn_hsijgyssn_mei, "WORD")
            checkSonstuSnsaiFlg(flg, xElement, "ABU10350", 0, _t206snkb42.Fdsn_saigi_gnin_mei, "WORD")


            ' This is the same conversion applied to Fdsn_songi_date, and it overwrites outStr so
            ' the earlier ABU10270 date is replaced.
            outStr = If(_t206snkb42.Fdsn_songi_date Is Nothing,
                        Nothing,
                        CommonPlayer.EditYMD("yyyy/M/d", CStr(_t206snkb42.Fdsn_songi_date), "gjjMMdd"))
            checkSonstuSnsaiFlg(flg, xElement, "ABU10360", 0, outStr, "DATE")

            ' The Fdsn amounts follow the same direct "MONEY" pattern as the Eingy amounts above.
            checkSonstuSnsaiFlg(flg, xElement, "ABU10370", 0, _t206snkb42.Fdsn_saigi_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABU10380", 0, _t206snkb42.Fdsn_saigi_htn_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABU10395", 0, _t206snkb42.Fdsn_saigi_sshk_uti_ktissn_tktisigi_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABU10400", 0, _t206snkb42.Fdsn_saigi_sshk_uti_ktissn_kngk, "MONEY")

        Catch
            ' The bare Throw rethrows the original exception with its stack trace intact, so the
            ' Catch only lets the Finally logging run on the way out.
            Throw
        Finally

            '▽ログ出力対象　INFO
            _logger.WriteInfoLog(selfName, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' 要素名 [ABW14310].InnerText を設定する
    ''' </summary>
    ''' <param name="xElement">設定対象</param>
    ''' <remarks></remarks>
    Private Sub SetEleKOA020_7(ByRef xElement As XElement)

        '------------------------ログ用 ------------------------
        '自身のメソッド名を取得
        Dim selfName As String = MethodBase.GetCurrentMethod.Name

        '-------------------- ローカル変数 --------------------
        Dim flg As Boolean = True
        ' Nothing is derived in this method. Each of the twenty values from _t206snkb42 goes
        ' straight to checkSonstuSnsaiFlg as "MONEY", and all twenty calls share the same flg.
        Try

            '▽ログ出力対象　INFO
            _logger.WriteInfoLog(selfName, "METHOD_START", Nothing, Nothing)

            ' The calls run in the order written: the A-suffixed fields come first, then the
            ' B-suffixed fields starting at ABW14920.
            checkSonstuSnsaiFlg(flg, xElement, "ABW14310", 0, _t206snkb42.Hsijsnst_aosr_5nen_A_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW14330", 0, _t206snkb42.Krks_zts_snshts_tkti_5nen_A_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW14360", 0, _t206snkb42.Hsijsnst_aosr_4nen_A_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW14380", 0, _t206snkb42.Krks_zts_snshts_tkti_4nen_A_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW14420", 0, _t206snkb42.Krks_blu_sanrinigi_snshts_A1_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW14450", 0, _t206snkb42.Krks_wht_hendshtk_snshts_A1_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW14470", 0, _t206snkb42.Krks_wht_sanrinigi_snshts_A1_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW14500", 0, _t206snkb42.Hsijsnst_aosr_A1_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW14540", 0, _t206snkb42.Krks_zts_snshts_A1_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW14550", 0, _t206snkb42.Krks_zts_snshts_tkti_A1_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW14920", 0, _t206snkb42.Hsijsnst_aosr_5nen_B_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW14940", 0, _t206snkb42.Krks_zts_snshts_tkti_5nen_B_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW14970", 0, _t206snkb42.Hsijsnst_aosr_4nen_B_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW14990", 0, _t206snkb42.Krks_zts_snshts_tkti_4nen_B_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW15030", 0, _t206snkb42.Krks_blu_sanrinigi_snshts_B1_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW15060", 0, _t206snkb42.Krks_wht_hendshtk_snshts_B1_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW15080", 0, _t206snkb42.Krks_wht_sanrinigi_snshts_B1_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW15110", 0, _t206snkb42.Hsijsnst_aosr_B1_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW15150", 0, _t206snkb42.Krks_zts_snshts_B1_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW15160", 0, _t206snkb42.Krks_zts_snshts_tkti_B1_kngk, "MONEY")


        Catch
            Throw
        Finally

            '▽ログ出力対象　INFO
            _logger.WriteInfoLog(selfName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' 要素名 [ABW20070].InnerText を設定する
    ''' </summary>
    ''' <param name="xElement">設定対象</param>
    ''' <remarks></remarks>
    Private Sub SetEleKOA020_8(ByRef xElement As XElement)

        '------------------------ログ用 ------------------------
        '自身のメソッド名を取得
        Dim selfName As String = MethodBase.GetCurrentMethod.Name

        '-------------------- ローカル変数 --------------------
        Dim flg As Boolean = True
        ' This method works like SetEleKOA020_7. Every value comes unchanged from _t206snkb42 as
        ' "MONEY", and one flg, starting as True, is shared by every call.
        Try

            '▽ログ出力対象　INFO
            _logger.WriteInfoLog(selfName, "METHOD_START", Nothing, Nothing)

            ' The A2 and A3 groups come first, then B2 and B3, and each group of six calls reads
            ' the same field pattern with a different suffix.
            checkSonstuSnsaiFlg(flg, xElement, "ABW20070", 0, _t206snkb42.Krks_blu_sanrinigi_snshts_A2_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW20100", 0, _t206snkb42.Krks_wht_hendshtk_snshts_A2_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW20120", 0, _t206snkb42.Krks_wht_sanrinigi_snshts_A2_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW20160", 0, _t206snkb42.Hsijsnst_aosr_A2_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW20200", 0, _t206snkb42.Krks_zts_snshts_A2_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW20210", 0, _t206snkb42.Krks_zts_snshts_tkti_A2_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW20260", 0, _t206snkb42.Krks_blu_sanrinigi_snshts_A3_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW20290", 0, _t206snkb42.Krks_wht_hendshtk_snshts_A3_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW20310", 0, _t206snkb42.Krks_wht_sanrinigi_snshts_A3_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW20350", 0, _t206snkb42.Hsijsnst_aosr_A3_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW20390", 0, _t206snkb42.Krks_zts_snshts_A3_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW20400", 0, _t206snkb42.Krks_zts_snshts_tkti_A3_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW20460", 0, _t206snkb42.Krks_blu_sanrinigi_snshts_B2_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW20490", 0, _t206snkb42.Krks_wht_hendshtk_snshts_B2_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW20510", 0, _t206snkb42.Krks_wht_sanrinigi_snshts_B2_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW20550", 0, _t206snkb42.Hsijsnst_aosr_B2_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW20590", 0, _t206snkb42.Krks_zts_snshts_B2_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW20600", 0, _t206snkb42.Krks_zts_snshts_tkti_B2_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW20650", 0, _t206snkb42.Krks_blu_sanrinigi_snshts_B3_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW20680", 0, _t206snkb42.Krks_wht_hendshtk_snshts_B3_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW20700", 0, _t206snkb42.Krks_wht_sanrinigi_snshts_B3_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW20740", 0, _t206snkb42.Hsijsnst_aosr_B3_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW20780", 0, _t206snkb42.Krks_zts_snshts_B3_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW20790", 0, _t206snkb42.Krks_zts_snshts_tkti_B3_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW20800", 0, _t206snkb42.Hnnn_kbsk_jotshtk_sshk_snshts_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW20810", 0, _t206snkb42.Hnnn_kbsk_hitoshtk_sshk_snshts_kngk, "MONEY")
            '2022訂正

            checkSonstuSnsaiFlg(flg, xElement, "ABW21220", 0, _t206snkb42.Ztsson_iry_kfkn_koj_ksan_shtk_gk_kngk, "MONEY")
            ' These last calls use the same flg as the earlier ones in this method, so they run
            ' after all the A and B groups.
            checkSonstuSnsaiFlg(flg, xElement, "ABW21240", 0, _t206snkb42.Krks_ztsson_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW21250", 0, _t206snkb42.Krks_tkti_ztsson_shtkzh_kngk, "MONEY")
            checkSonstuSnsaiFlg(flg, xElement, "ABW21260", 0, _t206snkb42.Krks_tkti_ztsson_kngk, "MONEY")

        Catch
            Throw
        Finally

            '▽ログ出力対象　INFO
            _logger.WriteInfoLog(selfName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
#End Region

#Region "医療費の明細"

    ''' <summary>
    ''' 要素名 [DHC00020].InnerText を設定する
    ''' </summary>
    ''' <param name="xElement">設定対象</param>
    ''' <remarks></remarks>
    Private Sub SetEleKOB560(ByRef xElement As XElement)
        '------------------------ログ用 ------------------------
        '自身のメソッド名を取得
        Dim selfName As String = MethodBase.GetCurrentMethod.Name

        ' This method has no flg. Every value is written by SetSingleElementValue or
        ' SetElementValueList, so none of it passes through checkSonstuSnsaiFlg.
        Try

            '▽ログ出力対象　INFO
            _logger.WriteInfoLog(selfName, "METHOD_START", Nothing, Nothing)

            ' The three values read from _iryouhimeisai_kob560model are written as single elements
            ' directly under xElement, before the repeating rows.
            SetSingleElementValue(xElement, "DHE00010", 0, _iryouhimeisai_kob560model.医療費通知に関する事項_医療費の額, "MONEY")
            SetSingleElementValue(xElement, "DHE00020", 0, _iryouhimeisai_kob560model.医療費通知に関する事項_その年中に実際に支払った医療費の額, "MONEY")
            SetSingleElementValue(xElement, "DHE00030", 0, _iryouhimeisai_kob560model.医療費通知に関する事項_生命保険や社会保険などで補填される金額, "MONEY")

            ' The three lists are parallel: entry n of tagNames, tagTypSetNames and tagIndexes
            ' together describe one child tag of each row. Every Add must therefore go to all
            ' three lists in the same order, or names would be paired with the wrong type or
            ' index.
            Dim tagNames As List(Of String) = New List(Of String)
            Dim tagTypSetNames As List(Of String) = New List(Of String)
            Dim tagIndexes As List(Of Short) = New List(Of Short)
            ' For example, the first triple is ("DHC00020", "WORD", 0) and the seventh is
            ' ("DHC00080", "MONEY", 0), with eight triples in all.
            tagNames.Add("DHC00020")
            tagTypSetNames.Add("WORD")
            tagIndexes.Add(0)
            tagNames.Add("DHC00050")
            tagTypSetNames.Add("WORD")
            tagIndexes.Add(0)
            tagNames.Add("DHC00230")
            tagTypSetNames.Add("FLAG")
            tagIndexes.Add(0)
            tagNames.Add("DHC00240")
            tagTypSetNames.Add("FLAG")
            tagIndexes.Add(0)
            tagNames.Add("DHC00250")
            tagTypSetNames.Add("FLAG")
            tagIndexes.Add(0)
            tagNames.Add("DHC00260")
            tagTypSetNames.Add("FLAG")
            tagIndexes.Add(0)
            tagNames.Add("DHC00080")
            tagTypSetNames.Add("MONEY")
            tagIndexes.Add(0)
            tagNames.Add("DHC00090")
            tagTypSetNames.Add("MONEY")
            tagIndexes.Add(0)
            ' The rows are filled under the DHC00010 child, not under xElement itself.
            ' XElement.Element returns Nothing when there is no child with that name, and in that
            ' case SetElementValueList receives Nothing.
            SetElementValueList(xElement.Element("DHC00010"), tagNames, tagIndexes, tagTypSetNames, _iryouhimeisai_kob560model.医療費の明細_明細)
            ' These two values are written after the rows, again directly under xElement.
            SetSingleElementValue(xElement, "DHD00040", 0, _iryouhimeisai_kob560model.控除額の計算_所得金額の合計額, "MONEY")
            SetSingleElementValue(xElement, "DHD00060", 0, _iryouhimeisai_kob560model.控除額の計算_Eと10万円のいずれか少ない方の金額, "MONEY")

        Catch ex As Exception
            ' The Catch binds ex without using it, and the bare Throw rethrows the original
            ' exception unchanged.
            Throw

        Finally
            '△ログ出力対象　INFO
            _logger.WriteInfoLog(selfName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' 要素名 [KLC00020].InnerText を設定する
    ''' </summary>
    ''' <param name="xElement">設定対象</param>
    ''' <remarks></remarks>
    Private Sub SetEleKOB565(ByRef xElement As XElement)
        '------------------------ログ用 ------------------------
        '自身のメソッド名を取得
        Dim selfName As String = MethodBase.GetCurrentMethod.Name

        ' This method uses only the row-filling pattern of SetEleKOB560, with no single values.
        ' Eight triples describe the KLC tags, and the rows come from _iryouhimeisai_kob565model.
        Try

            '▽ログ出力対象　INFO
            _logger.WriteInfoLog(selfName, "METHOD_START", Nothing, Nothing)

            Dim tagNames As List(Of String) = New List(Of String)
            Dim tagTypSetNames As List(Of String) = New List(Of String)
            Dim tagIndexes As List(Of Short) = New List(Of Short)
            ' The type sequence matches the DHC rows: two "WORD", then four "FLAG", then two
            ' "MONEY", each at index 0.
            tagNames.Add("KLC00020")
            tagTypSetNames.Add("WORD")
            tagIndexes.Add(0)
            tagNames.Add("KLC00030")
            tagTypSetNames.Add("WORD")
            tagIndexes.Add(0)
            tagNames.Add("KLC00050")
            tagTypSetNames.Add("FLAG")
            tagIndexes.Add(0)
            tagNames.Add("KLC00060")
            tagTypSetNames.Add("FLAG")
            tagIndexes.Add(0)
            tagNames.Add("KLC00070")
            tagTypSetNames.Add("FLAG")
            tagIndexes.Add(0)
            tagNames.Add("KLC00080")
            tagTypSetNames.Add("FLAG")
            tagIndexes.Add(0)
            tagNames.Add("KLC00090")
            tagTypSetNames.Add("MONEY")
            tagIndexes.Add(0)
            tagNames.Add("KLC00100")
            tagTypSetNames.Add("MONEY")
            tagIndexes.Add(0)
            ' The rows go under the KLC00010 child, so the same Nothing case as DHC00010 applies
            ' if that child is absent.
            SetElementValueList(xElement.Element("KLC00010"), tagNames, tagIndexes, tagTypSetNames, _iryouhimeisai_kob565model.医療費の明細つづき_明細)

        Catch ex As Exception
            Throw

        Finally
            '△ログ出力対象　INFO
            _logger.WriteInfoLog(selfName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' 要素名 [KMC00020].InnerText を設定する
    ''' </summary>
    ''' <param name="xElement">設定対象</param>
    ''' <remarks></remarks>
    Private Sub SetEleKOB570(ByRef xElement As XElement)
        '------------------------ログ用 ------------------------
        '自身のメソッド名を取得
        Dim selfName As String = MethodBase.GetCurrentMethod.Name

        ' Eight single values from _iryouhimeisai_kob570model are written first, then a
        ' four-column row list goes under KMD00010.
        Try

            '▽ログ出力対象　INFO
            _logger.WriteInfoLog(selfName, "METHOD_START", Nothing, Nothing)

            ' The first six values are written as "FLAG" and the last two as "WORD", each directly
            ' under xElement at index 0.
            SetSingleElementValue(xElement, "KMC00020", 0, _iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_健康診査, "FLAG")
            SetSingleElementValue(xElement, "KMC00030", 0, _iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_予防接種, "FLAG")
            SetSingleElementValue(xElement, "KMC00040", 0, _iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_定期健康診断, "FLAG")
            SetSingleElementValue(xElement, "KMC00050", 0, _iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_特定健康診査, "FLAG")
            SetSingleElementValue(xElement, "KMC00060", 0, _iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_がん検診, "FLAG")
            SetSingleElementValue(xElement, "KMC00080", 0, _iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_その他取組内容_区分, "FLAG")
            SetSingleElementValue(xElement, "KMC00090", 0, _iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_その他取組内容_取組内容, "WORD")
            SetSingleElementValue(xElement, "KMC00100", 0, _iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_発行者名, "WORD")

            ' Only four triples are built here: two "WORD" followed by two "MONEY", all at index
            ' 0.
            Dim tagNames As List(Of String) = New List(Of String)
            Dim tagTypSetNames As List(Of String) = New List(Of String)
            Dim tagIndexes As List(Of Short) = New List(Of Short)
            tagNames.Add("KMD00020")
            tagTypSetNames.Add("WORD")
            tagIndexes.Add(0)
            tagNames.Add("KMD00030")
            tagTypSetNames.Add("WORD")
            tagIndexes.Add(0)
            tagNames.Add("KMD00040")
            tagTypSetNames.Add("MONEY")
            tagIndexes.Add(0)
            tagNames.Add("KMD00050")
            tagTypSetNames.Add("MONEY")
            tagIndexes.Add(0)
            ' The rows come from the model's row collection and go under the KMD00010 child.
            SetElementValueList(xElement.Element("KMD00010"), tagNames, tagIndexes, tagTypSetNames, _iryouhimeisai_kob570model.特定一般用医薬品等購入費の明細_明細)

        Catch ex As Exception
            Throw

        Finally
            '△ログ出力対象　INFO
            _logger.WriteInfoLog(selfName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' 要素名 [KNC00020].InnerText を設定する
    ''' </summary>
    ''' <param name="xElement">設定対象</param>
    ''' <remarks></remarks>
    Private Sub SetEleKOB575(ByRef xElement As XElement)
        '------------------------ログ用 ------------------------
        '自身のメソッド名を取得
        Dim selfName As String = MethodBase.GetCurrentMethod.Name

        ' The four-column layout of the KMD rows is reused here for the KNC tags, with rows from
        ' _iryouhimeisai_kob575model.
        Try

            '▽ログ出力対象　INFO
            _logger.WriteInfoLog(selfName, "METHOD_START", Nothing, Nothing)

            Dim tagNames As List(Of String) = New List(Of String)
            Dim tagTypSetNames As List(Of String) = New List(Of String)
            Dim tagIndexes As List(Of Short) = New List(Of Short)
            tagNames.Add("KNC00020")
            tagTypSetNames.Add("WORD")
            tagIndexes.Add(0)
            tagNames.Add("KNC00030")
            tagTypSetNames.Add("WORD")
            tagIndexes.Add(0)
            tagNames.Add("KNC00040")
            tagTypSetNames.Add("MONEY")
            tagIndexes.Add(0)
            tagNames.Add("KNC00050")
            tagTypSetNames.Add("MONEY")
            tagIndexes.Add(0)
            ' The rows go under KNC00010, and no single values are written in this method.
            SetElementValueList(xElement.Element("KNC00010"), tagNames, tagIndexes, tagTypSetNames, _iryouhimeisai_kob575model.特定一般用医薬品等購入費の明細つづき_明細)

        Catch ex As Exception
            Throw

        Finally
            '△ログ出力対象　INFO
            _logger.WriteInfoLog(selfName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
#End Region
End Module
End Namespace
