' Fills a declaration XML template in place from the module's shared data fields, then prunes
' every part that has no data. The routine writes program identification into SYSTEM and hands
' BASIC to its own helper. It then walks DATA>PAPER form by form: a sub-form is removed when its
' source field is Nothing, otherwise it goes to its SetEle helper and is removed again if that
' helper left it without child nodes. Group elements are dropped once all their sub-forms are
' gone. Last, single ITEM entries under DATA>OTHER are set or removed, and OTHER is dropped if it
' ends up empty. All the shared fields must already be loaded when this runs.
Option Strict Off
Option Explicit On

Imports System.Xml.Linq
Imports Cylelix.BRA.TjrMain.Common
Imports Cylelix.BRA.BRAString

Partial Public Module KS02TjRkModule


    ''' <summary>
    ''' 申告書等情報設定処理
    ''' </summary>
    ''' <param name="xElement">XML要素</param>
    ''' <remarks></remarks>
    Private Sub SetEleXmlValue(ByRef xElement As XElement)
        ' The method name found by reflection tags both the start and the end log entries, so they
        ' pair up in the log.
        Dim processName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

        ' Every Element lookup below assumes the template holds the named node. A missing node
        ' yields Nothing, and the next Remove or Element call then throws NullReferenceException,
        ' which leaves through the Catch below.
        Try
            _logger.WriteInfoLog(processName, "METHOD_START", Nothing, Nothing)

            'SYSTEM PROGRAMNAME
            SetSingleElementValue(xElement.Element("SYSTEM"), "PROGRAMNAME", 1, "ブルーリターンＡ", "WORD")

            'SYSTEM PROGRAMVER
            SetSingleElementValue(xElement.Element("SYSTEM"), "PROGRAMVER", 1, ETAXConst.ETAX_NENDO, "WORD")

            'BASIC(要素)
            SetEleBasic(xElement.Element("BASIC"))

            'DATA>PAPER(要素)
            Dim paper As XElement = xElement.Element("DATA").Element("PAPER")
            'KOA020-1
            Dim var_KOA020_1 As XElement = paper.Element("KOA020").Element("KOA020-1")
            ' Pattern used for every form below: a Nothing source removes the template element at
            ' once. Otherwise the helper fills the element and an emptiness check follows. The
            ' output therefore never carries a form element with nothing in it.
            If _t200snkb1 Is Nothing Then
                var_KOA020_1.Remove()
            Else
                'var_KOA020_1が存在し、T200_SNKB1=Nothing場合は削除
                SetEleKOA020_1(var_KOA020_1)
                ' FirstNode is Nothing only when the element has no child nodes at all, text nodes
                ' included. For example, if SetEleKOA020_1 writes no fields, KOA020-1 is removed
                ' here even though _t200snkb1 exists.
                If var_KOA020_1.FirstNode Is Nothing Then
                    var_KOA020_1.Remove()
                End If
            End If

            'KOA020-2
            Dim var_KOA020_2 As XElement = paper.Element("KOA020").Element("KOA020-2")
            ' KOA020-2 is decided only by _t201snkb2. What happened to KOA020-1 has no effect on
            ' it.
            If _t201snkb2 Is Nothing Then
                var_KOA020_2.Remove()
            Else
                SetEleKOA020_2(var_KOA020_2)
                If var_KOA020_2.FirstNode Is Nothing Then
                    var_KOA020_2.Remove()
                End If
            End If

            'KOA020-3
            Dim var_KOA020_3 As XElement = paper.Element("KOA020").Element("KOA020-3")
            ' KOA020-3 is decided only by _t208snkb3, in the same remove, fill and recheck order.
            If _t208snkb3 Is Nothing Then
                var_KOA020_3.Remove()
            Else
                SetEleKOA020_3(var_KOA020_3)
                If var_KOA020_3.FirstNode Is Nothing Then
                    var_KOA020_3.Remove()
                End If
            End If

            'KOA020-4
            Dim var_KOA020_4 As XElement = paper.Element("KOA020").Element("KOA020-4")
            ' KOA020-4 takes its data from _t205snkb41.
            If _t205snkb41 Is Nothing Then
                var_KOA020_4.Remove()
            Else
                SetEleKOA020_4(var_KOA020_4)
                If var_KOA020_4.FirstNode Is Nothing Then
                    var_KOA020_4.Remove()
                End If
            End If

            'KOA020-5
            Dim var_KOA020_5 As XElement = paper.Element("KOA020").Element("KOA020-5")
            ' KOA020-5 is the first of four sub-forms that share _t206snkb42 as their source.
            If _t206snkb42 Is Nothing Then
                var_KOA020_5.Remove()
            Else
                SetEleKOA020_5(var_KOA020_5)
                If var_KOA020_5.FirstNode Is Nothing Then
                    var_KOA020_5.Remove()
                End If
            End If


            'KOA020-6
            Dim var_KOA020_6 As XElement = paper.Element("KOA020").Element("KOA020-6")
            ' KOA020-6 also needs Snkk_snshts_snsi_flg on _t200snkb1 to be True. This branch reads
            ' _t200snkb1, so it relies on that field being set whenever _t206snkb42 is. Example:
            ' _t206snkb42 present and the flag False means KOA020-5 can still be written while
            ' this element is removed.
            If _t206snkb42 Is Nothing Then
                var_KOA020_6.Remove()
            ElseIf Not _t200snkb1.Snkk_snshts_snsi_flg Then
                var_KOA020_6.Remove()
            Else
                SetEleKOA020_6(var_KOA020_6)
                If var_KOA020_6.FirstNode Is Nothing Then
                    var_KOA020_6.Remove()
                End If
            End If

            'KOA020-7
            Dim var_KOA020_7 As XElement = paper.Element("KOA020").Element("KOA020-7")
            ' KOA020-7 uses the same two-step test as KOA020-6, so the two are kept or dropped
            ' together, apart from what their helpers write.
            If _t206snkb42 Is Nothing Then
                var_KOA020_7.Remove()
            ElseIf Not _t200snkb1.Snkk_snshts_snsi_flg Then
                var_KOA020_7.Remove()
            Else
                SetEleKOA020_7(var_KOA020_7)
                If var_KOA020_7.FirstNode Is Nothing Then
                    var_KOA020_7.Remove()
                End If
            End If

            'KOA020-8
            Dim var_KOA020_8 As XElement = paper.Element("KOA020").Element("KOA020-8")
            ' KOA020-8 uses the same two-step test as KOA020-6 and KOA020-7.
            If _t206snkb42 Is Nothing Then
                var_KOA020_8.Remove()
            ElseIf Not _t200snkb1.Snkk_snshts_snsi_flg Then
                var_KOA020_8.Remove()
            Else
                SetEleKOA020_8(var_KOA020_8)
                If var_KOA020_8.FirstNode Is Nothing Then
                    var_KOA020_8.Remove()
                End If
            End If

            ' The group check must come after all eight KOA020 children have been decided. For
            ' example, if every source above was Nothing, the childless KOA020 parent is removed
            ' as well.
            If paper.Element("KOA020").FirstNode Is Nothing Then
                paper.Element("KOA020").Remove()
            End If


            'KOB560
            Dim var_KOB560 As XElement = paper.Element("KOB560")
            ' The KOB forms sit directly under PAPER with no group element, so no parent cleanup
            ' follows them.
            If _iryouhimeisai_kob560model Is Nothing Then
                var_KOB560.Remove()
            Else
                SetEleKOB560(var_KOB560)
                If var_KOB560.FirstNode Is Nothing Then
                    var_KOB560.Remove()
                End If
            End If

            'KOB565
            Dim var_KOB565 As XElement = paper.Element("KOB565")
            ' KOB565 is decided only by its own model field.
            If _iryouhimeisai_kob565model Is Nothing Then
                var_KOB565.Remove()
            Else
                SetEleKOB565(var_KOB565)
                If var_KOB565.FirstNode Is Nothing Then
                    var_KOB565.Remove()
                End If
            End If

            'KOB570
            Dim var_KOB570 As XElement = paper.Element("KOB570")
            ' KOB570 follows the same single-source rule.
            If _iryouhimeisai_kob570model Is Nothing Then
                var_KOB570.Remove()
            Else
                SetEleKOB570(var_KOB570)
                If var_KOB570.FirstNode Is Nothing Then
                    var_KOB570.Remove()
                End If
            End If

            'KOB575
            Dim var_KOB575 As XElement = paper.Element("KOB575")
            ' KOB575 follows the same single-source rule.
            If _iryouhimeisai_kob575model Is Nothing Then
                var_KOB575.Remove()
            Else
                SetEleKOB575(var_KOB575)
                If var_KOB575.FirstNode Is Nothing Then
                    var_KOB575.Remove()
                End If
            End If


            'KOC020-1
            Dim var_KOC020_1 As XElement = paper.Element("KOC020").Element("KOC020-1")
            ' KOC020-1 and KOC020-2 each depend on their own model field. Their shared parent is
            ' checked only after both are handled.
            If _iryouhimeisai_koc020_1model Is Nothing Then
                var_KOC020_1.Remove()
            Else
                SetEleKOC020_1(var_KOC020_1)
                If var_KOC020_1.FirstNode Is Nothing Then
                    var_KOC020_1.Remove()
                End If
            End If
            'KOC020-2
            Dim var_KOC020_2 As XElement = paper.Element("KOC020").Element("KOC020-2")
            ' KOC020-2 can survive while KOC020-1 is removed, which keeps the KOC020 parent in
            ' place.
            If _iryouhimeisai_koc020_2model Is Nothing Then
                var_KOC020_2.Remove()
            Else
                SetEleKOC020_2(var_KOC020_2)
                If var_KOC020_2.FirstNode Is Nothing Then
                    var_KOC020_2.Remove()
                End If
            End If

            ' KOC020 is removed only when neither sub-form remains.
            If paper.Element("KOC020").FirstNode Is Nothing Then
                paper.Element("KOC020").Remove()
            End If

            'KOC080-1
            Dim var_KOC080_1 As XElement = paper.Element("KOC080").Element("KOC080-1")
            ' KOC080-1 needs _t209snkb3kbksms1. The same field is also one of three ways KOC080-2
            ' can be kept.
            If _t209snkb3kbksms1 Is Nothing Then
                var_KOC080_1.Remove()
            Else
                SetEleKOC080_1(var_KOC080_1)
                If var_KOC080_1.FirstNode Is Nothing Then
                    var_KOC080_1.Remove()
                End If
            End If

            'KOC080-2
            Dim var_KOC080_2 As XElement = paper.Element("KOC080").Element("KOC080-2")
            ' KOC080-2 is removed only when all three sources are empty: _t209snkb3kbksms1 is
            ' Nothing and each list is Nothing or has Count 0. OrElse keeps Count from being read
            ' on a Nothing list. Example: _t209 Nothing, _t214 holding one entry and _t215 Nothing
            ' make the condition False, so SetEleKOC080_2 runs.
            If _t209snkb3kbksms1 Is Nothing AndAlso (_t214snkb3kbksms21 Is Nothing OrElse _t214snkb3kbksms21.Count = 0) AndAlso (_t215snkb3kbksms22 Is Nothing OrElse _t215snkb3kbksms22.Count = 0) Then
                var_KOC080_2.Remove()
            Else
                SetEleKOC080_2(var_KOC080_2)
                If var_KOC080_2.FirstNode Is Nothing Then
                    var_KOC080_2.Remove()
                End If
            End If

            ' KOC080 goes only when both of its sub-forms were removed above.
            If paper.Element("KOC080").FirstNode Is Nothing Then
                paper.Element("KOC080").Remove()
            End If

            'KOA090-1
            Dim var_KOA090_1 As XElement = paper.Element("KOA090").Element("KOA090-1")
            ' OrElse means checkT210Snkb3fhy is called only when _t210snkb3fhy exists. If that
            ' check returns False, the sub-form is removed even though the record is present.
            If _t210snkb3fhy Is Nothing OrElse Not checkT210Snkb3fhy() Then
                var_KOA090_1.Remove()
            Else
                SetEleKOA090_1(var_KOA090_1)
                If var_KOA090_1.FirstNode Is Nothing Then
                    var_KOA090_1.Remove()
                End If
            End If
            'KOA090-2
            Dim var_KOA090_2 As XElement = paper.Element("KOA090").Element("KOA090-2")
            ' KOA090-2 uses exactly the same test as KOA090-1. The two are kept or removed as a
            ' pair, except when one helper writes nothing.
            If _t210snkb3fhy Is Nothing OrElse Not checkT210Snkb3fhy() Then
                var_KOA090_2.Remove()
            Else
                SetEleKOA090_2(var_KOA090_2)
                If var_KOA090_2.FirstNode Is Nothing Then
                    var_KOA090_2.Remove()
                End If
            End If

            ' KOA090 is removed only when both sub-forms are gone.
            If paper.Element("KOA090").FirstNode Is Nothing Then
                paper.Element("KOA090").Remove()
            End If

            'KOA210-1
            Dim var_KOA210_1 As XElement = paper.Element("KOA210").Element("KOA210-1")
            ' KOA210-1 to KOA210-3 each need only their own record.
            If _t101ksn1ipn Is Nothing Then
                var_KOA210_1.Remove()
            Else
                SetEleKOA210_1(var_KOA210_1)
                If var_KOA210_1.FirstNode Is Nothing Then
                    var_KOA210_1.Remove()
                End If
            End If
            'KOA210-2
            Dim var_KOA210_2 As XElement = paper.Element("KOA210").Element("KOA210-2")
            ' KOA210-2 is decided by _t102ksn2ipn alone.
            If _t102ksn2ipn Is Nothing Then
                var_KOA210_2.Remove()
            Else
                SetEleKOA210_2(var_KOA210_2)
                If var_KOA210_2.FirstNode Is Nothing Then
                    var_KOA210_2.Remove()
                End If
            End If
            'KOA210-3
            Dim var_KOA210_3 As XElement = paper.Element("KOA210").Element("KOA210-3")
            ' KOA210-3 is decided by _t103ksn3ipn alone.
            If _t103ksn3ipn Is Nothing Then
                var_KOA210_3.Remove()
            Else
                SetEleKOA210_3(var_KOA210_3)
                If var_KOA210_3.FirstNode Is Nothing Then
                    var_KOA210_3.Remove()
                End If
            End If

            'KOA210-4
            Dim var_KOA210_4 As XElement = paper.Element("KOA210").Element("KOA210-4")
            ' In this group, only KOA210-4 also needs _t100asnkst. KOA220-4 and KOA240-4 below
            ' carry the same extra requirement. Example: _t104ksn4ipn present with _t100asnkst
            ' Nothing removes this element without calling the helper.
            If _t104ksn4ipn Is Nothing OrElse _t100asnkst Is Nothing Then
                var_KOA210_4.Remove()
            Else
                SetEleKOA210_4(var_KOA210_4)
                If var_KOA210_4.FirstNode Is Nothing Then
                    var_KOA210_4.Remove()
                End If
            End If

            ' KOA210 is dropped once all four of its sub-forms are gone.
            If paper.Element("KOA210").FirstNode Is Nothing Then
                paper.Element("KOA210").Remove()
            End If

            'KOA220-1
            Dim var_KOA220_1 As XElement = paper.Element("KOA220").Element("KOA220-1")
            ' KOA220-1 to KOA220-3 mirror the KOA210 group, each depending on a single record.
            If _t109ksn1fdsn Is Nothing Then
                var_KOA220_1.Remove()
            Else
                SetEleKOA220_1(var_KOA220_1)
                If var_KOA220_1.FirstNode Is Nothing Then
                    var_KOA220_1.Remove()
                End If
            End If

            'KOA220-2
            Dim var_KOA220_2 As XElement = paper.Element("KOA220").Element("KOA220-2")
            ' KOA220-2 is decided by _t110ksn2fdsn alone.
            If _t110ksn2fdsn Is Nothing Then
                var_KOA220_2.Remove()
            Else
                SetEleKOA220_2(var_KOA220_2)
                If var_KOA220_2.FirstNode Is Nothing Then
                    var_KOA220_2.Remove()
                End If
            End If

            'KOA220-3
            Dim var_KOA220_3 As XElement = paper.Element("KOA220").Element("KOA220-3")
            ' KOA220-3 is decided by _t111ksn3fdsn alone.
            If _t111ksn3fdsn Is Nothing Then
                var_KOA220_3.Remove()
            Else
                SetEleKOA220_3(var_KOA220_3)
                If var_KOA220_3.FirstNode Is Nothing Then
                    var_KOA220_3.Remove()
                End If
            End If

            'KOA220-4
            Dim var_KOA220_4 As XElement = paper.Element("KOA220").Element("KOA220-4")
            ' Like KOA210-4, this sub-form also needs _t100asnkst before its helper is called.
            If _t112ksn4fdsn Is Nothing OrElse _t100asnkst Is Nothing Then
                var_KOA220_4.Remove()
            Else
                SetEleKOA220_4(var_KOA220_4)
                If var_KOA220_4.FirstNode Is Nothing Then
                    var_KOA220_4.Remove()
                End If
            End If


            ' KOA220 is removed when none of its four sub-forms survived.
            If paper.Element("KOA220").FirstNode Is Nothing Then
                paper.Element("KOA220").Remove()
            End If

            'KOA240-1
            Dim var_KOA240_1 As XElement = paper.Element("KOA240").Element("KOA240-1")
            ' KOA240-1 to KOA240-3 again depend on one record each.
            If _t105ksn1ngy Is Nothing Then
                var_KOA240_1.Remove()
            Else
                SetEleKOA240_1(var_KOA240_1)
                If var_KOA240_1.FirstNode Is Nothing Then
                    var_KOA240_1.Remove()
                End If
            End If

            'KOA240-2
            Dim var_KOA240_2 As XElement = paper.Element("KOA240").Element("KOA240-2")
            ' KOA240-2 is decided by _t106ksn2ngy alone.
            If _t106ksn2ngy Is Nothing Then
                var_KOA240_2.Remove()
            Else
                SetEleKOA240_2(var_KOA240_2)
                If var_KOA240_2.FirstNode Is Nothing Then
                    var_KOA240_2.Remove()
                End If
            End If

            'KOA240-3
            Dim var_KOA240_3 As XElement = paper.Element("KOA240").Element("KOA240-3")
            ' KOA240-3 is decided by _t107ksn3ngy alone.
            If _t107ksn3ngy Is Nothing Then
                var_KOA240_3.Remove()
            Else
                SetEleKOA240_3(var_KOA240_3)
                If var_KOA240_3.FirstNode Is Nothing Then
                    var_KOA240_3.Remove()
                End If
            End If
            'KOA240-4
            Dim var_KOA240_4 As XElement = paper.Element("KOA240").Element("KOA240-4")
            ' The fourth KOA240 sub-form shares the extra _t100asnkst requirement with KOA210-4
            ' and KOA220-4.
            If _t108ksn4ngy Is Nothing OrElse _t100asnkst Is Nothing Then
                var_KOA240_4.Remove()
            Else
                SetEleKOA240_4(var_KOA240_4)
                If var_KOA240_4.FirstNode Is Nothing Then
                    var_KOA240_4.Remove()
                End If
            End If

            ' KOA240 is removed when all four of its sub-forms are gone.
            If paper.Element("KOA240").FirstNode Is Nothing Then
                paper.Element("KOA240").Remove()
            End If

            'SHA010-1
            Dim var_SHA010_1 As XElement = paper.Element("SHA010").Element("SHA010-1")
            ' _t305ipnsnk decides SHA010-1 here and is also one of the requirements for both
            ' SHC025 sub-forms further down.
            If _t305ipnsnk Is Nothing Then
                var_SHA010_1.Remove()
            Else
                SetEleSHA010_1(var_SHA010_1)
                If var_SHA010_1.FirstNode Is Nothing Then
                    var_SHA010_1.Remove()
                End If
            End If

            'SHA010-2
            Dim var_SHA010_2 As XElement = paper.Element("SHA010").Element("SHA010-2")
            ' SHA010-2 has its own source, so either SHA010 sub-form can exist without the other.
            If _t352_shohizei_ippan_shinkokusho_dai2hyo Is Nothing Then
                var_SHA010_2.Remove()
            Else
                SetEleSHA010_2(var_SHA010_2)
                If var_SHA010_2.FirstNode Is Nothing Then
                    var_SHA010_2.Remove()
                End If
            End If

            ' SHA010 is removed only when both sub-forms are gone.
            If paper.Element("SHA010").FirstNode Is Nothing Then
                paper.Element("SHA010").Remove()
            End If

            'SHA020-1
            Dim var_SHA020_1 As XElement = paper.Element("SHA020").Element("SHA020-1")
            ' SHA020-1 and SHA020-2 follow the SHA010 layout with separate sources.
            If _t302knisnk Is Nothing Then
                var_SHA020_1.Remove()
            Else
                SetEleSHA020_1(var_SHA020_1)
                If var_SHA020_1.FirstNode Is Nothing Then
                    var_SHA020_1.Remove()
                End If
            End If

            'SHA020-2
            Dim var_SHA020_2 As XElement = paper.Element("SHA020").Element("SHA020-2")
            ' SHA020-2 is decided by its own record alone.
            If _t347_shohizei_kani_shinkokusho_dai2hyo Is Nothing Then
                var_SHA020_2.Remove()
            Else
                SetEleSHA020_2(var_SHA020_2)
                If var_SHA020_2.FirstNode Is Nothing Then
                    var_SHA020_2.Remove()
                End If
            End If
            ' SHA020 is removed only when both sub-forms are gone.
            If paper.Element("SHA020").FirstNode Is Nothing Then
                paper.Element("SHA020").Remove()
            End If

            'SHB013
            Dim var_SHB013 As XElement = paper.Element("SHB013")

            ' Each SHB form needs both its main record and its companion dictionary field. Or
            ' evaluates both operands, and both are plain Nothing tests. Example: record present
            ' but dictionary Nothing removes the form.
            If _t353_shohizei_ippan_fuhyo1_1 Is Nothing Or _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic Is Nothing Then
                var_SHB013.Remove()
            Else
                SetEleSHB013(var_SHB013)
                If var_SHB013.FirstNode Is Nothing Then
                    var_SHB013.Remove()
                End If
            End If

            'SHB015
            Dim var_SHB015 As XElement = paper.Element("SHB015")

            ' SHB015 uses the same record-plus-dictionary rule.
            If _t336_shohizei_ippan_fuhyo1 Is Nothing Or _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic Is Nothing Then
                var_SHB015.Remove()
            Else
                SetEleSHB015(var_SHB015)
                If var_SHB015.FirstNode Is Nothing Then
                    var_SHB015.Remove()
                End If
            End If

            'SHB017
            Dim var_SHB017 As XElement = paper.Element("SHB017")

            ' SHB017 uses the same record-plus-dictionary rule.
            If _t374_shohizei_ippan_fuhyo1_3 Is Nothing Or _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic Is Nothing Then
                var_SHB017.Remove()
            Else
                SetEleSHB017(var_SHB017)
                If var_SHB017.FirstNode Is Nothing Then
                    var_SHB017.Remove()
                End If
            End If
            'SHB025
            Dim var_SHB025 As XElement = paper.Element("SHB025")
            ' SHB025 uses the same record-plus-dictionary rule.
            If _t355_shohizei_ippan_fuhyo2_1 Is Nothing Or _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic Is Nothing Then
                var_SHB025.Remove()
            Else
                SetEleSHB025(var_SHB025)
                If var_SHB025.FirstNode Is Nothing Then
                    var_SHB025.Remove()
                End If
            End If

            'SHB030
            Dim var_SHB030 As XElement = paper.Element("SHB030")


            ' SHB030 uses the same record-plus-dictionary rule.
            If _t338_shohizei_ippan_fuhyo2_2 Is Nothing Or _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic Is Nothing Then
                var_SHB030.Remove()
            Else
                SetEleSHB030(var_SHB030)
                If var_SHB030.FirstNode Is Nothing Then
                    var_SHB030.Remove()
                End If
            End If

            'SHB033
            Dim var_SHB033 As XElement = paper.Element("SHB033")

            ' SHB033 uses the same record-plus-dictionary rule.
            If _t376_shohizei_ippan_fuhyo2_3 Is Nothing Or _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic Is Nothing Then
                var_SHB033.Remove()
            Else
                SetEleSHB033(var_SHB033)
                If var_SHB033.FirstNode Is Nothing Then
                    var_SHB033.Remove()
                End If
            End If

            'SHB043
            Dim var_SHB043 As XElement = paper.Element("SHB043")
            ' The SHB043 sources also decide the two SHB043 ITEM entries under OTHER at the end.
            If _t348_shohizei_kani_fuhyo4_1 Is Nothing Or _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic Is Nothing Then
                var_SHB043.Remove()
            Else
                SetEleSHB043(var_SHB043)
                If var_SHB043.FirstNode Is Nothing Then
                    var_SHB043.Remove()
                End If
            End If
            'SHB045
            Dim var_SHB045 As XElement = paper.Element("SHB045")
            ' SHB045 uses the same record-plus-dictionary rule.
            If _t332_shohizei_kani_fuhyo4 Is Nothing Or _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic Is Nothing Then
                var_SHB045.Remove()
            Else
                SetEleSHB045(var_SHB045)
                If var_SHB045.FirstNode Is Nothing Then
                    var_SHB045.Remove()
                End If
            End If
            'SHB047
            Dim var_SHB047 As XElement = paper.Element("SHB047")
            ' SHB047 uses the same record-plus-dictionary rule.
            If _t370_shohizei_kani_fuhyo4_3 Is Nothing Or _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic Is Nothing Then
                var_SHB047.Remove()
            Else
                SetEleSHB047(var_SHB047)
                If var_SHB047.FirstNode Is Nothing Then
                    var_SHB047.Remove()
                End If
            End If

            'SHB055-1
            Dim var_SHB055_1 As XElement = paper.Element("SHB055").Element("SHB055-1")
            ' SHB055-1 and SHB055-2 test the same source pair, so both are filled from the same
            ' data. They can differ only when one helper writes nothing.
            If _t350_shohizei_kani_fuhyo5_1 Is Nothing Or _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic Is Nothing Then
                var_SHB055_1.Remove()
            Else
                SetEleSHB055_1(var_SHB055_1)
                If var_SHB055_1.FirstNode Is Nothing Then
                    var_SHB055_1.Remove()
                End If
            End If

            'SHB055-2
            Dim var_SHB055_2 As XElement = paper.Element("SHB055").Element("SHB055-2")
            ' SHB055-2 uses the identical test to SHB055-1.
            If _t350_shohizei_kani_fuhyo5_1 Is Nothing Or _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic Is Nothing Then
                var_SHB055_2.Remove()
            Else
                SetEleSHB055_2(var_SHB055_2)
                If var_SHB055_2.FirstNode Is Nothing Then
                    var_SHB055_2.Remove()
                End If
            End If

            ' SHB055 is removed when both sub-forms were removed.
            If paper.Element("SHB055").FirstNode Is Nothing Then
                paper.Element("SHB055").Remove()
            End If

            'SHB065-1
            Dim var_SHB065_1 As XElement = paper.Element("SHB065").Element("SHB065-1")
            ' SHB065-1 and SHB065-2 likewise share one source pair.
            If _t334_shohizei_kani_fuhyo5_2 Is Nothing Or _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic Is Nothing Then
                var_SHB065_1.Remove()
            Else
                SetEleSHB065_1(var_SHB065_1)
                If var_SHB065_1.FirstNode Is Nothing Then
                    var_SHB065_1.Remove()
                End If
            End If

            'SHB065-2
            Dim var_SHB065_2 As XElement = paper.Element("SHB065").Element("SHB065-2")
            ' SHB065-2 uses the identical test to SHB065-1.
            If _t334_shohizei_kani_fuhyo5_2 Is Nothing Or _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic Is Nothing Then
                var_SHB065_2.Remove()
            Else
                SetEleSHB065_2(var_SHB065_2)
                If var_SHB065_2.FirstNode Is Nothing Then
                    var_SHB065_2.Remove()
                End If
            End If

            ' SHB065 is removed when both sub-forms were removed.
            If paper.Element("SHB065").FirstNode Is Nothing Then
                paper.Element("SHB065").Remove()
            End If

            'SHB067-1
            Dim var_SHB067_1 As XElement = paper.Element("SHB067").Element("SHB067-1")

            ' SHB067-1 and SHB067-2 share the _t372 and _t373 pair.
            If _t372_shohizei_kani_fuhyo5_3 Is Nothing Or _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic Is Nothing Then
                var_SHB067_1.Remove()
            Else
                SetEleSHB067_1(var_SHB067_1)
                If var_SHB067_1.FirstNode Is Nothing Then
                    var_SHB067_1.Remove()
                End If
            End If

            'SHB067-2
            Dim var_SHB067_2 As XElement = paper.Element("SHB067").Element("SHB067-2")
            ' SHB067-2 uses the identical test to SHB067-1.
            If _t372_shohizei_kani_fuhyo5_3 Is Nothing Or _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic Is Nothing Then
                var_SHB067_2.Remove()
            Else
                SetEleSHB067_2(var_SHB067_2)
                If var_SHB067_2.FirstNode Is Nothing Then
                    var_SHB067_2.Remove()
                End If
            End If

            ' SHB067 is removed when both sub-forms were removed.
            If paper.Element("SHB067").FirstNode Is Nothing Then
                paper.Element("SHB067").Remove()
            End If

            'SHB070
            Dim var_SHB070 As XElement = paper.Element("SHB070")
            ' SHB070 is a single form under PAPER, kept only when both of its sources exist.
            If _t380_shohizei_fuhyo6 Is Nothing Or _t381_shohizei_fuhyo6_zeiritsubetsuDic Is Nothing Then
                var_SHB070.Remove()
            Else
                SetEleSHB070(var_SHB070)
                If var_SHB070.FirstNode Is Nothing Then
                    var_SHB070.Remove()
                End If
            End If

            'SHC025-1
            Dim var_SHC025_1 As XElement = paper.Element("SHC025").Element("SHC025-1")
            ' The SHC025 forms need _t307ipnsrms, _t305ipnsnk and a non-Nothing Kojfsk_knpz_kngk.
            ' OrElse reads that property only after _t305ipnsnk is known to exist.
            If _t307ipnsrms Is Nothing OrElse _t305ipnsnk Is Nothing OrElse _t305ipnsnk.Kojfsk_knpz_kngk Is Nothing Then
                var_SHC025_1.Remove()
            Else
                SetEleSHC025_1(var_SHC025_1)
                If var_SHC025_1.FirstNode Is Nothing Then
                    var_SHC025_1.Remove()
                End If
            End If

            'SHC025-2
            Dim var_SHC025_2 As XElement = paper.Element("SHC025").Element("SHC025-2")
            ' SHC025-2 uses the identical test to SHC025-1, so only helper output can separate the
            ' two.
            If _t307ipnsrms Is Nothing OrElse _t305ipnsnk Is Nothing OrElse _t305ipnsnk.Kojfsk_knpz_kngk Is Nothing Then
                var_SHC025_2.Remove()
            Else
                SetEleSHC025_2(var_SHC025_2)
                If var_SHC025_2.FirstNode Is Nothing Then
                    var_SHC025_2.Remove()
                End If
            End If
            ' SHC025 is removed when both sub-forms were removed.
            If paper.Element("SHC025").FirstNode Is Nothing Then
                paper.Element("SHC025").Remove()
            End If

            'KOE040
            Dim var_KOE040 As XElement = paper.Element("KOE040")
            ' KOE040 is kept only when all three of its sources exist. If any one is Nothing, the
            ' form is removed.
            If _t203sytkj1 Is Nothing Or _t216sytkj1jsnhknms Is Nothing Or _t222sytkj1seimeihokenmeisai Is Nothing Then
                var_KOE040.Remove()
            Else
                SetEleKOE040(var_KOE040)
                If var_KOE040.FirstNode Is Nothing Then
                    var_KOE040.Remove()
                End If
            End If

            'KOE070
            Dim var_KOE070 As XElement = paper.Element("KOE070")
            ' KOE070 depends on a single record.
            If _t223_sytkj1kifukinkojomeisai Is Nothing Then
                var_KOE070.Remove()
            Else
                SetEleKOE070(var_KOE070)
                If var_KOE070.FirstNode Is Nothing Then
                    var_KOE070.Remove()
                End If
            End If

            'DATA>OTHER(要素)

            Dim other As XElement = xElement.Element("DATA").Element("OTHER")
            ' The OTHER item is written only when there is an amount and Sth_sgk_koj_kngk is
            ' non-zero. OrElse stops before any property is read on a Nothing record. Example:
            ' Shotk_kngk holding a value but Sth_sgk_koj_kngk = 0 removes the item.
            ' Element("ITEM") picks the first ITEM child.
            If _t101ksn1ipn Is Nothing OrElse _t101ksn1ipn.Shotk_kngk Is Nothing OrElse _t100asnkst Is Nothing OrElse _t100asnkst.Sth_sgk_koj_kngk = 0 Then
                other.Element("ITEM").Remove()
            Else
                SetSingleElementValue(other, "ITEM", 0, _t101ksn1ipn.Shotk_kngk, "MONEY")
            End If

            'KOA020
            Dim element As XElement = (From xNode As XElement In other.Elements("ITEM") Where xNode.Attribute("ID").Value = "KOA020" AndAlso xNode.Attribute("Level4").Value = "KOA020-1").
                Where(Function(xNode As XElement) xNode.Attribute("TagName").Value = "ABB00555").First()

            ' The query above runs on the ITEM entries left after the previous step. It reads the
            ' ID attribute of every ITEM and uses First, which throws InvalidOperationException
            ' when no match exists. If the version string is Nothing or empty, the matched item is
            ' removed.
            If String.IsNullOrEmpty(_t000khnjh.Snkksh_shotk_ver_no) Then
                element.Remove()
            Else

                ' When Aoir_sn_flg is True, the total from _t200snkb1 is written without further
                ' checks. Otherwise the item survives only if _t204sytkj2's total is not Nothing.
                ' Example: flag False and that total Nothing means the item is removed.
                If _t207snkknr.Aoir_sn_flg Then
                    SetDirectElementValue(element, 0, _t200snkb1.Nencho_tekiyou_bunrui_kojo_gokei, "MONEY")
                Else
                    If _t204sytkj2.Nencho_tekiyou_bunrui_kojo_gokei Is Nothing Then
                        element.Remove()
                    Else
                        SetDirectElementValue(element, 0, _t200snkb1.Nencho_tekiyou_bunrui_kojo_gokei, "MONEY")
                    End If
                End If
            End If

            'SHB013
            element = (From xNode As XElement In other.Elements("ITEM") Where xNode.Attribute("ID").Value = "SHB013" AndAlso String.IsNullOrWhiteSpace(xNode.Attribute("Level4").Value)).
                Where(Function(xNode As XElement) xNode.Attribute("TagName").Value = "CQK00020").First()
            ' The CQK00020 item uses the same test as the SHB013 form. The item can remain even if
            ' the form itself was removed for being empty. Its value comes from the dictionary
            ' entry under key 10.
            If _t353_shohizei_ippan_fuhyo1_1 Is Nothing Or _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic Is Nothing Then
                element.Remove()
            Else
                SetDirectElementValue(element, 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(10).Gokei_sashihiki_chiho_kazeihyojun_zei_gaku, "MONEY")
            End If

            'SHB013
            element = (From xNode As XElement In other.Elements("ITEM") Where xNode.Attribute("ID").Value = "SHB013" AndAlso String.IsNullOrWhiteSpace(xNode.Attribute("Level4").Value)).
                Where(Function(xNode As XElement) xNode.Attribute("TagName").Value = "CQK00030").First()
            ' CQK00030 is decided the same way but takes the entry under key 0.
            If _t353_shohizei_ippan_fuhyo1_1 Is Nothing Or _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic Is Nothing Then
                element.Remove()
            Else
                SetDirectElementValue(element, 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic(0).Gokei_sashihiki_chiho_kazeihyojun_zei_gaku, "MONEY")
            End If

            'SHB043
            element = (From xNode As XElement In other.Elements("ITEM") Where xNode.Attribute("ID").Value = "SHB043" AndAlso String.IsNullOrWhiteSpace(xNode.Attribute("Level4").Value)).
                Where(Function(xNode As XElement) xNode.Attribute("TagName").Value = "CSK00020").First()
            ' CSK00020 mirrors CQK00020 using the SHB043 sources and the key 10 entry.
            If _t348_shohizei_kani_fuhyo4_1 Is Nothing Or _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic Is Nothing Then
                element.Remove()
            Else
                SetDirectElementValue(element, 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(10).Gokei_sashihiki_chiho_kazeihyojun_zei_gaku, "MONEY")
            End If

            'SHB043
            element = (From xNode As XElement In other.Elements("ITEM") Where xNode.Attribute("ID").Value = "SHB043" AndAlso String.IsNullOrWhiteSpace(xNode.Attribute("Level4").Value)).
                Where(Function(xNode As XElement) xNode.Attribute("TagName").Value = "CSK00030").First()

            ' CSK00030 takes the key 0 entry of the SHB043 dictionary.
            If _t348_shohizei_kani_fuhyo4_1 Is Nothing Or _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic Is Nothing Then
                element.Remove()
            Else
                SetDirectElementValue(element, 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic(0).Gokei_sashihiki_chiho_kazeihyojun_zei_gaku, "MONEY")
            End If

            ' This check runs after every ITEM decision. If all ITEM entries were removed, OTHER
            ' itself goes, just as the PAPER groups are cleaned up.
            If other.FirstNode Is Nothing Then
                other.Remove()
            End If

        Catch
            ' Throw without an argument rethrows the original exception, stack trace included.
            Throw
        Finally
            ' The end entry is written on both success and failure, so each start log has a
            ' matching end log.
            _logger.WriteInfoLog(processName, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

End Module
