' Fills a form-shaped XML template in place from data models that are already loaded, and deletes
' every part of the template that gets no data. It first writes the program name and year into
' SYSTEM and hands BASIC to its own helper. It then walks the sections under DATA.PAPER in a fixed
' order. For each child, the element is removed when its source model, or a required companion
' model or flag, is absent. Otherwise the matching SetEle helper fills it, and the element is
' still removed if the helper left no child nodes. Each section wrapper is removed once all its
' children are handled and none remain, and DATA.OTHER is handled last: its ITEM elements are
' found by CODE attribute and TAG text and given single money values, and the _t… models and flags
' read throughout must be populated before this runs.
Option Strict On
Option Explicit On
Imports System.Xml.Linq
Imports Cylelix.BRA.BRACommon
Imports Cylelix.BRA.TjrMain.Common
Imports Cylelix.BRA.TjrMain.Externals
Imports Cylelix.BRA.TjrMain.Models.Collections

Namespace Player
Partial Public Module KS02TjRkModule
    ''' <summary>
    ''' Modifies the caller's XElement tree directly, so on return the template holds only the
    ''' sections and items that received data. Every element and ITEM named below must exist in the
    ''' template. Element returns Nothing for a missing name, and the Remove or member access that
    ''' follows then throws; First throws when no ITEM matches. Either exception leaves through the
    ''' Catch below.
    ''' </summary>
    Private Sub SetEleXmlValue(ByRef xElement As XElement)
        ' Captures the method name once so that the start and end log entries carry the same name.
        Dim _method As String = Reflection.MethodBase.GetCurrentMethod.Name

        Try
            ' The start entry is written inside the Try, so the Finally always writes a matching
            ' end entry, including when an exception ends the method.
            _logger.WriteInfoLog(_method, "METHOD_START", Nothing, Nothing)

            'SYSTEM.PROGRAMNAME
            SetSingleElementValue(xElement.Element("SYSTEM"), "PROGRAMNAME", 1, "ブルーリターンＡ", "WORD")
            'SYSTEM.PROGRAMVER
            SetSingleElementValue(xElement.Element("SYSTEM"), "PROGRAMVER", 1, ETAXConst.ETAX_NENDO, "WORD")
            'BASIC
            SetEleBasic(xElement.Element("BASIC"))

            'DATA.PAPER
            Dim _eleDATAPAPER As XElement = xElement.Element("DATA").Element("PAPER")

            '所得金額調整控除
            'KOA020
            'KOA020-1
            Dim _koa020_1ele As XElement = _eleDATAPAPER.Element("KOA020").Element("KOA020-1")
            ' Each section below follows this pattern. If the source model is Nothing, the element
            ' is dropped without calling the helper, so in this method a helper runs only when its
            ' guarding model exists. If the model exists, the helper fills the element, and the
            ' FirstNode check then drops it if nothing was written. Example: _t200snkb1 is
            ' Nothing, so KOA020-1 is removed. If _t200snkb1 is present but SetEleKOA020_1 leaves
            ' no children, KOA020-1 is removed too.
            If _t200snkb1 Is Nothing Then
                _koa020_1ele.Remove()
            Else
                'KOA020-1の新規項目を設定
                SetEleKOA020_1(_koa020_1ele)
                ' FirstNode is Nothing only when the element has no child node of any kind. A
                ' remaining text, comment or whitespace node counts as content and keeps the
                ' element in the output.
                If _koa020_1ele.FirstNode Is Nothing Then
                    _koa020_1ele.Remove()
                End If
            End If

            'KOA020-2
            Dim _koa020_2ele As XElement = _eleDATAPAPER.Element("KOA020").Element("KOA020-2")
            ' KOA020-2 through KOA020-5 each depend on their own model alone; none of them checks
            ' the flag on _t200snkb1 that KOA020-6 to KOA020-8 require.
            If _t201snkb2 Is Nothing Then
                _koa020_2ele.Remove()
            Else
                'KOA020-2の新規項目を設定
                SetEleKOA020_2(_koa020_2ele)
                If _koa020_2ele.FirstNode Is Nothing Then
                    _koa020_2ele.Remove()
                End If
            End If

            'KOA020-3
            Dim _koa020_3ele As XElement = _eleDATAPAPER.Element("KOA020").Element("KOA020-3")
            If _t208snkb3 Is Nothing Then
                _koa020_3ele.Remove()
            Else
                'KOA020-3の新規項目を設定
                SetEleKOA020_3(_koa020_3ele)
                If _koa020_3ele.FirstNode Is Nothing Then
                    _koa020_3ele.Remove()
                End If
            End If

            'KOA020-4
            Dim _koa020_4ele As XElement = _eleDATAPAPER.Element("KOA020").Element("KOA020-4")
            If _t205snkb41 Is Nothing Then
                _koa020_4ele.Remove()
            Else
                'KOA020-4の新規項目を設定
                SetEleKOA020_4(_koa020_4ele)
                If _koa020_4ele.FirstNode Is Nothing Then
                    _koa020_4ele.Remove()
                End If
            End If

            'KOA020-5
            Dim _koa020_5ele As XElement = _eleDATAPAPER.Element("KOA020").Element("KOA020-5")
            If _t206snkb42 Is Nothing Then
                _koa020_5ele.Remove()
            Else
                'KOA020-5の新規項目を設定
                SetEleKOA020_5(_koa020_5ele)
                If _koa020_5ele.FirstNode Is Nothing Then
                    _koa020_5ele.Remove()
                End If
            End If

            'KOA020-6
            Dim _koa020_6ele As XElement = _eleDATAPAPER.Element("KOA020").Element("KOA020-6")
            ' KOA020-6, -7 and -8 need two things: _t206snkb42 must be present, and _t200snkb1
            ' must be present with Snkk_snshts_snsi_flg True. Example: _t206snkb42 and _t200snkb1
            ' are set but the flag is False. KOA020-5 is still filled from _t206snkb42, while
            ' these three are removed.
            If _t206snkb42 Is Nothing Then
                _koa020_6ele.Remove()
            ElseIf _t200snkb1 Is Nothing OrElse _t200snkb1.Snkk_snshts_snsi_flg = False Then
                _koa020_6ele.Remove()
            Else
                'KOA020_6の新規項目を設定
                SetEleKOA020_6(_koa020_6ele)
                If _koa020_6ele.FirstNode Is Nothing Then
                    _koa020_6ele.Remove()
                End If
            End If

            'KOA020-7
            Dim _koa020_7ele As XElement = _eleDATAPAPER.Element("KOA020").Element("KOA020-7")
            If _t206snkb42 Is Nothing Then
                _koa020_7ele.Remove()
            ElseIf _t200snkb1 Is Nothing OrElse _t200snkb1.Snkk_snshts_snsi_flg = False Then
                _koa020_7ele.Remove()
            Else
                'KOA020_7の新規項目を設定
                SetEleKOA020_7(_koa020_7ele)
                If _koa020_7ele.FirstNode Is Nothing Then
                    _koa020_7ele.Remove()
                End If
            End If

            'KOA020-8
            Dim _koa020_8ele As XElement = _eleDATAPAPER.Element("KOA020").Element("KOA020-8")
            If _t206snkb42 Is Nothing Then
                _koa020_8ele.Remove()
            ElseIf _t200snkb1 Is Nothing OrElse _t200snkb1.Snkk_snshts_snsi_flg = False Then
                _koa020_8ele.Remove()
            Else
                'KOA020_8の新規項目を設定
                SetEleKOA020_8(_koa020_8ele)
                If _koa020_8ele.FirstNode Is Nothing Then
                    _koa020_8ele.Remove()
                End If
            End If

            '所得金額調整控除の要素を削除する。
            If _eleDATAPAPER.Element("KOA020").FirstNode Is Nothing Then
                ' This parent check has to run after all eight KOA020 children are processed. Run
                ' earlier, it would see children that are later removed, and an empty KOA020
                ' wrapper could remain in the output.
                _eleDATAPAPER.Element("KOA020").Remove()
            End If


            '国債等の利子所得等につき源泉徴収をされた所得税及び復興特別所得税の額の計算書
            'KOB560
            Dim _kob560ele As XElement = _eleDATAPAPER.Element("KOB560")
            ' KOB560, KOB565, KOB570 and KOB575 sit directly under DATA.PAPER with no wrapper, so
            ' removing the element itself is the last pruning step for each.
            If _iryouhimeisai_kob560model Is Nothing Then
                _kob560ele.Remove()
            Else
                'KOB560の新規項目を設定
                SetEleKOB560(_kob560ele)
                If _kob560ele.FirstNode Is Nothing Then
                    _kob560ele.Remove()
                End If
            End If

            '源泉分離課税の配当所得等につき配当割額控除の適用を受ける場合
            'KOB565
            Dim _kob565ele As XElement = _eleDATAPAPER.Element("KOB565")
            If _iryouhimeisai_kob565model Is Nothing Then
                _kob565ele.Remove()
            Else
                'KOB565の新規項目を設定
                SetEleKOB565(_kob565ele)
                If _kob565ele.FirstNode Is Nothing Then
                    _kob565ele.Remove()
                End If
            End If

            '源泉分離課税の上場株式等の譲渡による事業所得等（申告分離課税を選択した上場株式等に係る譲渡損失の金額がある場合や、先物取引に係る雑所得等がある場合）
            'KOB570
            Dim _kob570ele As XElement = _eleDATAPAPER.Element("KOB570")
            If _iryouhimeisai_kob570model Is Nothing Then
                _kob570ele.Remove()
            Else
                'KOB570の新規項目を設定
                SetEleKOB570(_kob570ele)
                If _kob570ele.FirstNode Is Nothing Then
                    _kob570ele.Remove()
                End If
            End If

            '源泉分離課税の上場株式等の譲渡による事業所得等（申告分離課税を選択した上場株式等に係る譲渡損失の金額がない場合の合計）
            'KOB575
            Dim _kob575ele As XElement = _eleDATAPAPER.Element("KOB575")
            If _iryouhimeisai_kob575model Is Nothing Then
                _kob575ele.Remove()
            Else
                'KOB575の新規項目を設定
                SetEleKOB575(_kob575ele)
                If _kob575ele.FirstNode Is Nothing Then
                    _kob575ele.Remove()
                End If
            End If

            '先物取引の雑所得等の金額の計算書
            'KOC020
            'KOC020-1
            Dim _koc020_1ele As XElement = _eleDATAPAPER.Element("KOC020").Element("KOC020-1")
            ' KOC020-1 and KOC020-2 depend on separate models, so either one can remain alone
            ' under KOC020. The wrapper is removed only when both are gone.
            If _iryouhimeisai_koc020_1model Is Nothing Then
                _koc020_1ele.Remove()
            Else
                'KOC020-1の新規項目を設定
                SetEleKOC020_1(_koc020_1ele)
                If _koc020_1ele.FirstNode Is Nothing Then
                    _koc020_1ele.Remove()
                End If
            End If

            'KOC020-2
            Dim _koc020_2ele As XElement = _eleDATAPAPER.Element("KOC020").Element("KOC020-2")
            If _iryouhimeisai_koc020_2model Is Nothing Then
                _koc020_2ele.Remove()
            Else
                'KOC020-2の新規項目を設定
                SetEleKOC020_2(_koc020_2ele)
                If _koc020_2ele.FirstNode Is Nothing Then
                    _koc020_2ele.Remove()
                End If
            End If

            '先物取引の雑所得等の金額の計算書の要素を削除する。
            If _eleDATAPAPER.Element("KOC020").FirstNode Is Nothing Then
                _eleDATAPAPER.Element("KOC020").Remove()
            End If

            '上場株式等に係る譲渡損失の損益通算及び繰越控除の計算書
            'KOC080
            'KOC080-1
            Dim _koc080_1ele As XElement = _eleDATAPAPER.Element("KOC080").Element("KOC080-1")
            ' KOC080-1 depends only on _t209snkb3kbksms1. KOC080-2 below has a wider guard, so
            ' KOC080-2 can be kept while KOC080-1 is removed.
            If _t209snkb3kbksms1 Is Nothing Then
                _koc080_1ele.Remove()
            Else
                'KOC080-1の新規項目を設定
                SetEleKOC080_1(_koc080_1ele)
                If _koc080_1ele.FirstNode Is Nothing Then
                    _koc080_1ele.Remove()
                End If
            End If

            'KOC080-2
            Dim _koc080_2ele As XElement = _eleDATAPAPER.Element("KOC080").Element("KOC080-2")
            ' KOC080-2 is removed only when all three sources are empty: _t209snkb3kbksms1 is
            ' Nothing and both lists are Nothing or have Count 0. Example: _t209snkb3kbksms1 is
            ' Nothing, _t214snkb3kbksms21 has Count 0 and _t215snkb3kbksms22 has Count 2. The
            ' element is kept and SetEleKOC080_2 runs even though _t209snkb3kbksms1 is Nothing.
            ' OrElse inside each pair makes Count read only on a non-Nothing list.
            If _t209snkb3kbksms1 Is Nothing _
                AndAlso (_t214snkb3kbksms21 Is Nothing OrElse _t214snkb3kbksms21.Count = 0) _
                AndAlso (_t215snkb3kbksms22 Is Nothing OrElse _t215snkb3kbksms22.Count = 0) Then
                _koc080_2ele.Remove()
            Else
                'KOC080-2の新規項目を設定
                SetEleKOC080_2(_koc080_2ele)
                If _koc080_2ele.FirstNode Is Nothing Then
                    _koc080_2ele.Remove()
                End If
            End If

            '上場株式等に係る譲渡損失の損益通算及び繰越控除の計算書の要素を削除する。
            If _eleDATAPAPER.Element("KOC080").FirstNode Is Nothing Then
                _eleDATAPAPER.Element("KOC080").Remove()
            End If

            '親族関連事項
            'KOA090-1
            Dim _koa090_1ele As XElement = _eleDATAPAPER.Element("KOA090").Element("KOA090-1")
            ' Both KOA090 children use the same guard: _t210snkb3fhy must exist and
            ' checkT210Snkb3fhy must return True. OrElse means the check runs only when the model
            ' exists, and it is called once for each child. If it returns False, both children are
            ' removed without their helpers running, and the KOA090 wrapper is removed below.
            If _t210snkb3fhy Is Nothing OrElse Not checkT210Snkb3fhy() Then
                _koa090_1ele.Remove()
            Else
                'KOA090_1の新規項目を設定
                SetEleKOA090_1(_koa090_1ele)
                If _koa090_1ele.FirstNode Is Nothing Then
                    _koa090_1ele.Remove()
                End If
            End If

            'KOA090-2
            Dim _koa090_2ele As XElement = _eleDATAPAPER.Element("KOA090").Element("KOA090-2")
            If _t210snkb3fhy Is Nothing OrElse Not checkT210Snkb3fhy() Then
                _koa090_2ele.Remove()
            Else
                'KOA090_2の新規項目を設定
                SetEleKOA090_2(_koa090_2ele)
                If _koa090_2ele.FirstNode Is Nothing Then
                    _koa090_2ele.Remove()
                End If
            End If

            '「親族関連事項」の項目が存在しない場合、「親族関連事項」タグを削除する
            If _eleDATAPAPER.Element("KOA090").FirstNode Is Nothing Then
                _eleDATAPAPER.Element("KOA090").Remove()
            End If


            '配当控除額の計算
            'KOA210
            'KOA210-1
            Dim _koa210_1ele As XElement = _eleDATAPAPER.Element("KOA210").Element("KOA210-1")
            ' KOA210-1 to KOA210-3 each need only their own model. KOA210-4 additionally needs
            ' _t100asnkst, and KOA220 and KOA240 below repeat this four-child layout and guard
            ' rule.
            If _t101ksn1ipn Is Nothing Then
                _koa210_1ele.Remove()
            Else
                'KOA210_1の新規項目を設定
                SetEleKOA210_1(_koa210_1ele)
                If _koa210_1ele.FirstNode Is Nothing Then
                    _koa210_1ele.Remove()
                End If
            End If

            'KOA210-2
            Dim _koa210_2ele As XElement = _eleDATAPAPER.Element("KOA210").Element("KOA210-2")
            If _t102ksn2ipn Is Nothing Then
                _koa210_2ele.Remove()
            Else
                'KOA210_2の新規項目を設定
                SetEleKOA210_2(_koa210_2ele)
                If _koa210_2ele.FirstNode Is Nothing Then
                    _koa210_2ele.Remove()
                End If
            End If

            'KOA210-3
            Dim _koa210_3ele As XElement = _eleDATAPAPER.Element("KOA210").Element("KOA210-3")
            If _t103ksn3ipn Is Nothing Then
                _koa210_3ele.Remove()
            Else
                'KOA210_3の新規項目を設定
                SetEleKOA210_3(_koa210_3ele)
                If _koa210_3ele.FirstNode Is Nothing Then
                    _koa210_3ele.Remove()
                End If
            End If

            'KOA210-4
            Dim _koa210_4ele As XElement = _eleDATAPAPER.Element("KOA210").Element("KOA210-4")
            ' The extra _t100asnkst test means KOA210-4 is removed whenever that model is missing,
            ' even if _t104ksn4ipn holds data. Example: _t104ksn4ipn is set and _t100asnkst is
            ' Nothing, so the element is removed and SetEleKOA210_4 is not called.
            If _t104ksn4ipn Is Nothing OrElse _t100asnkst Is Nothing Then
                _koa210_4ele.Remove()
            Else
                'KOA210_4の新規項目を設定
                SetEleKOA210_4(_koa210_4ele)
                If _koa210_4ele.FirstNode Is Nothing Then
                    _koa210_4ele.Remove()
                End If
            End If

            '配当控除額の計算の項目が存在しない場合、配当控除額の計算タグを削除する
            If _eleDATAPAPER.Element("KOA210").FirstNode Is Nothing Then
                ' The wrapper is dropped only after all four KOA210 children are handled. It stays
                ' if any one of them kept content.
                _eleDATAPAPER.Element("KOA210").Remove()
            End If


            '外国税額控除額の計算（計算書名称: KOA220）
            'KOA220
            'KOA220-1
            Dim _koa220_1ele As XElement = _eleDATAPAPER.Element("KOA220").Element("KOA220-1")
            ' The four KOA220 children map one-to-one to _t109ksn1fdsn through _t112ksn4fdsn. As
            ' in KOA210, the fourth also needs _t100asnkst.
            If _t109ksn1fdsn Is Nothing Then
                _koa220_1ele.Remove()
            Else
                'KOA220_1の新規項目を設定
                SetEleKOA220_1(_koa220_1ele)
                If _koa220_1ele.FirstNode Is Nothing Then
                    _koa220_1ele.Remove()
                End If
            End If

            'KOA220-2
            Dim _koa220_2ele As XElement = _eleDATAPAPER.Element("KOA220").Element("KOA220-2")
            If _t110ksn2fdsn Is Nothing Then
                _koa220_2ele.Remove()
            Else
                'KOA220_2の新規項目を設定
                SetEleKOA220_2(_koa220_2ele)
                If _koa220_2ele.FirstNode Is Nothing Then
                    _koa220_2ele.Remove()
                End If
            End If

            'KOA220-3
            Dim _koa220_3ele As XElement = _eleDATAPAPER.Element("KOA220").Element("KOA220-3")
            If _t111ksn3fdsn Is Nothing Then
                _koa220_3ele.Remove()
            Else
                'KOA220_3の新規項目を設定
                SetEleKOA220_3(_koa220_3ele)
                If _koa220_3ele.FirstNode Is Nothing Then
                    _koa220_3ele.Remove()
                End If
            End If

            'KOA220-4
            Dim _koa220_4ele As XElement = _eleDATAPAPER.Element("KOA220").Element("KOA220-4")
            ' Both models must be present before SetEleKOA220_4 runs, so that helper is reached
            ' only when _t112ksn4fdsn and _t100asnkst are both set.
            If _t112ksn4fdsn Is Nothing OrElse _t100asnkst Is Nothing Then
                _koa220_4ele.Remove()
            Else
                'KOA220_4の新規項目を設定
                SetEleKOA220_4(_koa220_4ele)
                If _koa220_4ele.FirstNode Is Nothing Then
                    _koa220_4ele.Remove()
                End If
            End If

            '外国税額控除額の計算の項目が存在しない場合、外国税額控除額の計算タグを削除する
            If _eleDATAPAPER.Element("KOA220").FirstNode Is Nothing Then
                _eleDATAPAPER.Element("KOA220").Remove()
            End If


            '源泉徴収税額の計算（計算書名称: KOA240）
            'KOA240
            'KOA240-1
            Dim _koa240_1ele As XElement = _eleDATAPAPER.Element("KOA240").Element("KOA240-1")
            ' The four KOA240 children map one-to-one to _t105ksn1ngy through _t108ksn4ngy. Again,
            ' only the fourth also needs _t100asnkst.
            If _t105ksn1ngy Is Nothing Then
                _koa240_1ele.Remove()
            Else
                'KOA240_1の新規項目を設定
                SetEleKOA240_1(_koa240_1ele)
                If _koa240_1ele.FirstNode Is Nothing Then
                    _koa240_1ele.Remove()
                End If
            End If

            'KOA240-2
            Dim _koa240_2ele As XElement = _eleDATAPAPER.Element("KOA240").Element("KOA240-2")
            If _t106ksn2ngy Is Nothing Then
                _koa240_2ele.Remove()
            Else
                'KOA240_2の新規項目を設定
                SetEleKOA240_2(_koa240_2ele)
                If _koa240_2ele.FirstNode Is Nothing Then
                    _koa240_2ele.Remove()
                End If
            End If

            'KOA240-3
            Dim _koa240_3ele As XElement = _eleDATAPAPER.Element("KOA240").Element("KOA240-3")
            If _t107ksn3ngy Is Nothing Then
                _koa240_3ele.Remove()
            Else
                'KOA240_3の新規項目を設定
                SetEleKOA240_3(_koa240_3ele)
                If _koa240_3ele.FirstNode Is Nothing Then
                    _koa240_3ele.Remove()
                End If
            End If

            'KOA240-4
            Dim _koa240_4ele As XElement = _eleDATAPAPER.Element("KOA240").Element("KOA240-4")
            ' Both models must be present before SetEleKOA240_4 runs, so that helper is reached
            ' only when _t108ksn4ngy and _t100asnkst are both set.
            If _t108ksn4ngy Is Nothing OrElse _t100asnkst Is Nothing Then
                _koa240_4ele.Remove()
            Else
                'KOA240_4の新規項目を設定
                SetEleKOA240_4(_koa240_4ele)
                If _koa240_4ele.FirstNode Is Nothing Then
                    _koa240_4ele.Remove()
                End If
            End If

            '源泉徴収税額の計算の項目が存在しない場合、源泉徴収税額の計算タグを削除する
            If _eleDATAPAPER.Element("KOA240").FirstNode Is Nothing Then
                _eleDATAPAPER.Element("KOA240").Remove()
            End If


            '所得税の申告書  第二表（計算書名称: SHA010）
            'SHA010
            'SHA010-1
            Dim _sha010_1ele As XElement = _eleDATAPAPER.Element("SHA010").Element("SHA010-1")
            ' SHA010-1 is guarded by _t305ipnsnk, and SHA010-2 by
            ' _t352_shohizei_ippan_shinkokusho_dai2hyo. The two guards are independent, so SHA010
            ' can end up holding either child, both, or neither.
            If _t305ipnsnk Is Nothing Then
                _sha010_1ele.Remove()
            Else
                'SHA010_1の新規項目を設定
                SetEleSHA010_1(_sha010_1ele)
                If _sha010_1ele.FirstNode Is Nothing Then
                    _sha010_1ele.Remove()
                End If
            End If

            'SHA010-2
            Dim _sha010_2ele As XElement = _eleDATAPAPER.Element("SHA010").Element("SHA010-2")
            If _t352_shohizei_ippan_shinkokusho_dai2hyo Is Nothing Then
                _sha010_2ele.Remove()
            Else
                'SHA010_2の新規項目を設定
                SetEleSHA010_2(_sha010_2ele)
                If _sha010_2ele.FirstNode Is Nothing Then
                    _sha010_2ele.Remove()
                End If
            End If

            '所得税の申告書  第二表の項目が存在しない場合、所得税の申告書  第二表タグを削除する
            If _eleDATAPAPER.Element("SHA010").FirstNode Is Nothing Then
                _eleDATAPAPER.Element("SHA010").Remove()
            End If


            '所得税の確定申告書（Ａ）（計算書名称: SHA020）
            'SHA020
            'SHA020-1
            Dim _sha020_1ele As XElement = _eleDATAPAPER.Element("SHA020").Element("SHA020-1")
            ' SHA020 has the same two-child layout as SHA010. SHA020-1 comes from _t302knisnk and
            ' SHA020-2 from _t347_shohizei_kani_shinkokusho_dai2hyo, and each is kept or removed
            ' on its own.
            If _t302knisnk Is Nothing Then
                _sha020_1ele.Remove()
            Else
                'SHA020_1の新規項目を設定
                SetEleSHA020_1(_sha020_1ele)
                If _sha020_1ele.FirstNode Is Nothing Then
                    _sha020_1ele.Remove()
                End If
            End If

            'SHA020-2
            Dim _sha020_2ele As XElement = _eleDATAPAPER.Element("SHA020").Element("SHA020-2")
            If _t347_shohizei_kani_shinkokusho_dai2hyo Is Nothing Then
                _sha020_2ele.Remove()
            Else
                'SHA020_2の新規項目を設定
                SetEleSHA020_2(_sha020_2ele)
                If _sha020_2ele.FirstNode Is Nothing Then
                    _sha020_2ele.Remove()
                End If
            End If

            '所得税の確定申告書（Ａ）の項目が存在しない場合、所得税の確定申告書（Ａ）タグを削除する
            If _eleDATAPAPER.Element("SHA020").FirstNode Is Nothing Then
                _eleDATAPAPER.Element("SHA020").Remove()
            End If


            '消費税及び地方消費税の確定申告書付表《一般用》（その１－個別）
            'SHB013
            Dim _shb013ele As XElement = _eleDATAPAPER.Element("SHB013")
            ' Every SHB section needs both its model and its zeiritsubetsuDic to be non-Nothing;
            ' either one missing removes the section. Or always evaluates both operands, but each
            ' operand is only an Is Nothing test, so no member is read. Example:
            ' _t353_shohizei_ippan_fuhyo1_1 is set and
            ' _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic is Nothing, so SHB013 is removed.
            If _t353_shohizei_ippan_fuhyo1_1 Is Nothing Or _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic Is Nothing Then
                _shb013ele.Remove()
            Else
                'SHB013の新規項目を設定
                SetEleSHB013(_shb013ele)
                If _shb013ele.FirstNode Is Nothing Then
                    _shb013ele.Remove()
                End If
            End If

            '消費税及び地方消費税の確定申告書付表《一般用》（その１）
            'SHB015
            Dim _shb015ele As XElement = _eleDATAPAPER.Element("SHB015")
            ' SHB015, SHB017, SHB025, SHB030 and SHB033 below each pair a model with its own
            ' zeiritsubetsuDic under the same both-present rule.
            If _t336_shohizei_ippan_fuhyo1 Is Nothing Or _t337_shohizei_ippan_fuhyo1_zeiritsubetsuDic Is Nothing Then
                _shb015ele.Remove()
            Else
                'SHB015の新規項目を設定
                SetEleSHB015(_shb015ele)
                If _shb015ele.FirstNode Is Nothing Then
                    _shb015ele.Remove()
                End If
            End If

            '消費税及び地方消費税の確定申告書付表《一般用》（その３）
            'SHB017
            Dim _shb017ele As XElement = _eleDATAPAPER.Element("SHB017")
            If _t374_shohizei_ippan_fuhyo1_3 Is Nothing Or _t375_shohizei_ippan_fuhyo1_3_zeiritsubetsuDic Is Nothing Then
                _shb017ele.Remove()
            Else
                'SHB017の新規項目を設定
                SetEleSHB017(_shb017ele)
                If _shb017ele.FirstNode Is Nothing Then
                    _shb017ele.Remove()
                End If
            End If

            '消費税及び地方消費税の確定申告書付表《一般用》（その２－１－個別）
            'SHB025
            Dim _shb025ele As XElement = _eleDATAPAPER.Element("SHB025")
            If _t355_shohizei_ippan_fuhyo2_1 Is Nothing Or _t356_shohizei_ippan_fuhyo2_1_zeiritsubetsuDic Is Nothing Then
                _shb025ele.Remove()
            Else
                'SHB025の新規項目を設定
                SetEleSHB025(_shb025ele)
                If _shb025ele.FirstNode Is Nothing Then
                    _shb025ele.Remove()
                End If
            End If

            '消費税及び地方消費税の確定申告書付表《一般用》（その２－２）
            'SHB030
            Dim _shb030ele As XElement = _eleDATAPAPER.Element("SHB030")
            If _t338_shohizei_ippan_fuhyo2_2 Is Nothing Or _t339_shohizei_ippan_fuhyo2_2_zeiritsubetsuDic Is Nothing Then
                _shb030ele.Remove()
            Else
                'SHB030の新規項目を設定
                SetEleSHB030(_shb030ele)
                If _shb030ele.FirstNode Is Nothing Then
                    _shb030ele.Remove()
                End If
            End If

            '消費税及び地方消費税の確定申告書付表《一般用》（その２－３）
            'SHB033
            Dim _shb033ele As XElement = _eleDATAPAPER.Element("SHB033")
            If _t376_shohizei_ippan_fuhyo2_3 Is Nothing Or _t377_shohizei_ippan_fuhyo2_3_zeiritsubetsuDic Is Nothing Then
                _shb033ele.Remove()
            Else
                'SHB033の新規項目を設定
                SetEleSHB033(_shb033ele)
                If _shb033ele.FirstNode Is Nothing Then
                    _shb033ele.Remove()
                End If
            End If

            '消費税及び地方消費税の確定申告書付表《簡易課税用》（その４－１－個別）
            'SHB043
            Dim _shb043ele As XElement = _eleDATAPAPER.Element("SHB043")
            ' SHB043, SHB045 and SHB047 follow the same both-present rule with their own model and
            ' dictionary pairs.
            If _t348_shohizei_kani_fuhyo4_1 Is Nothing Or _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic Is Nothing Then
                _shb043ele.Remove()
            Else
                'SHB043の新規項目を設定
                SetEleSHB043(_shb043ele)
                If _shb043ele.FirstNode Is Nothing Then
                    _shb043ele.Remove()
                End If
            End If

            '消費税及び地方消費税の確定申告書付表《簡易課税用》（その４）
            'SHB045
            Dim _shb045ele As XElement = _eleDATAPAPER.Element("SHB045")
            If _t332_shohizei_kani_fuhyo4 Is Nothing Or _t333_shohizei_kani_fuhyo4_zeiritsubetsuDic Is Nothing Then
                _shb045ele.Remove()
            Else
                'SHB045の新規項目を設定
                SetEleSHB045(_shb045ele)
                If _shb045ele.FirstNode Is Nothing Then
                    _shb045ele.Remove()
                End If
            End If

            '消費税及び地方消費税の確定申告書付表《簡易課税用》（その４－３）
            'SHB047
            Dim _shb047ele As XElement = _eleDATAPAPER.Element("SHB047")
            If _t370_shohizei_kani_fuhyo4_3 Is Nothing Or _t371_shohizei_kani_fuhyo4_3_zeiritsubetsuDic Is Nothing Then
                _shb047ele.Remove()
            Else
                'SHB047の新規項目を設定
                SetEleSHB047(_shb047ele)
                If _shb047ele.FirstNode Is Nothing Then
                    _shb047ele.Remove()
                End If
            End If

            '消費税及び地方消費税の確定申告書付表《簡易課税用》（その５－１）
            'SHB055
            'SHB055-1
            Dim _shb055_1ele As XElement = _eleDATAPAPER.Element("SHB055").Element("SHB055-1")
            ' SHB055-1 and SHB055-2 share one guard, so they are kept or removed together. The
            ' only exception is when one helper leaves its element empty and only that child is
            ' dropped.
            If _t350_shohizei_kani_fuhyo5_1 Is Nothing Or _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic Is Nothing Then
                _shb055_1ele.Remove()
            Else
                'SHB055_1の新規項目を設定
                SetEleSHB055_1(_shb055_1ele)
                If _shb055_1ele.FirstNode Is Nothing Then
                    _shb055_1ele.Remove()
                End If
            End If

            'SHB055-2
            Dim _shb055_2ele As XElement = _eleDATAPAPER.Element("SHB055").Element("SHB055-2")
            If _t350_shohizei_kani_fuhyo5_1 Is Nothing Or _t351_shohizei_kani_fuhyo5_1_zeiritsubetsuDic Is Nothing Then
                _shb055_2ele.Remove()
            Else
                'SHB055_2の新規項目を設定
                SetEleSHB055_2(_shb055_2ele)
                If _shb055_2ele.FirstNode Is Nothing Then
                    _shb055_2ele.Remove()
                End If
            End If

            '消費税及び地方消費税の確定申告書付表《簡易課税用》（その５－１）の項目が存在しない場合、タグを削除する
            If _eleDATAPAPER.Element("SHB055").FirstNode Is Nothing Then
                _eleDATAPAPER.Element("SHB055").Remove()
            End If


            '消費税及び地方消費税の確定申告書付表《簡易課税用》（その５－２）
            'SHB065
            'SHB065-1
            Dim _shb065_1ele As XElement = _eleDATAPAPER.Element("SHB065").Element("SHB065-1")
            ' SHB065-1 and SHB065-2 share the _t334/_t335 guard in the same way as the SHB055 pair
            ' above.
            If _t334_shohizei_kani_fuhyo5_2 Is Nothing Or _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic Is Nothing Then
                _shb065_1ele.Remove()
            Else
                'SHB065_1の新規項目を設定
                SetEleSHB065_1(_shb065_1ele)
                If _shb065_1ele.FirstNode Is Nothing Then
                    _shb065_1ele.Remove()
                End If
            End If

            'SHB065-2
            Dim _shb065_2ele As XElement = _eleDATAPAPER.Element("SHB065").Element("SHB065-2")
            If _t334_shohizei_kani_fuhyo5_2 Is Nothing Or _t335_shohizei_kani_fuhyo5_2_zeiritsubetsuDic Is Nothing Then
                _shb065_2ele.Remove()
            Else
                'SHB065_2の新規項目を設定
                SetEleSHB065_2(_shb065_2ele)
                If _shb065_2ele.FirstNode Is Nothing Then
                    _shb065_2ele.Remove()
                End If
            End If

            '消費税及び地方消費税の確定申告書付表《簡易課税用》（その５－２）の項目が存在しない場合、タグを削除する
            If _eleDATAPAPER.Element("SHB065").FirstNode Is Nothing Then
                _eleDATAPAPER.Element("SHB065").Remove()
            End If


            '消費税及び地方消費税の確定申告書付表《簡易課税用》（その５－３）
            'SHB067
            'SHB067-1
            Dim _shb067_1ele As XElement = _eleDATAPAPER.Element("SHB067").Element("SHB067-1")
            ' SHB067-1 and SHB067-2 share the _t372/_t373 guard. The SHB067 wrapper is pruned
            ' below once both children are handled.
            If _t372_shohizei_kani_fuhyo5_3 Is Nothing Or _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic Is Nothing Then
                _shb067_1ele.Remove()
            Else
                'SHB067_1の新規項目を設定
                SetEleSHB067_1(_shb067_1ele)
                If _shb067_1ele.FirstNode Is Nothing Then
                    _shb067_1ele.Remove()
                End If
            End If

            'SHB067-2
            Dim _shb067_2ele As XElement = _eleDATAPAPER.Element("SHB067").Element("SHB067-2")
            If _t372_shohizei_kani_fuhyo5_3 Is Nothing Or _t373_shohizei_kani_fuhyo5_3_zeiritsubetsuDic Is Nothing Then
                _shb067_2ele.Remove()
            Else
                'SHB067_2の新規項目を設定
                SetEleSHB067_2(_shb067_2ele)
                If _shb067_2ele.FirstNode Is Nothing Then
                    _shb067_2ele.Remove()
                End If
            End If

            '消費税及び地方消費税の確定申告書付表《簡易課税用》（その５－３）の項目が存在しない場合、タグを削除する
            If _eleDATAPAPER.Element("SHB067").FirstNode Is Nothing Then
                _eleDATAPAPER.Element("SHB067").Remove()
            End If


            '消費税及び地方消費税の確定申告書付表《税率別消費税額計算表兼地方消費税の課税標準となる消費税額計算表》（その６）
            'SHB070
            Dim _shb070ele As XElement = _eleDATAPAPER.Element("SHB070")
            ' SHB070 is a single element with no wrapper. It needs _t380_shohizei_fuhyo6 and its
            ' dictionary, like the other SHB sections.
            If _t380_shohizei_fuhyo6 Is Nothing Or _t381_shohizei_fuhyo6_zeiritsubetsuDic Is Nothing Then
                _shb070ele.Remove()
            Else
                'SHB070の新規項目を設定
                SetEleSHB070(_shb070ele)
                If _shb070ele.FirstNode Is Nothing Then
                    _shb070ele.Remove()
                End If
            End If


            '所得税の確定申告書付表兼計算明細書（一般用）（分離課税用）（計算書名称: SHC025）
            'SHC025
            'SHC025-1
            Dim _shc025_1ele As XElement = _eleDATAPAPER.Element("SHC025").Element("SHC025-1")
            ' Both SHC025 children need _t307ipnsrms, plus _t305ipnsnk with a value in
            ' Kojfsk_knpz_kngk. OrElse reads HasValue only after _t305ipnsnk is confirmed
            ' non-Nothing. Example: _t305ipnsnk is set but Kojfsk_knpz_kngk has no value, so
            ' SHC025-1 and SHC025-2 are both removed and the SHC025 wrapper then goes too.
            If _t307ipnsrms Is Nothing OrElse _t305ipnsnk Is Nothing OrElse Not _t305ipnsnk.Kojfsk_knpz_kngk.HasValue Then
                _shc025_1ele.Remove()
            Else
                'SHC025_1の新規項目を設定
                SetEleSHC025_1(_shc025_1ele)
                If _shc025_1ele.FirstNode Is Nothing Then
                    _shc025_1ele.Remove()
                End If
            End If

            'SHC025-2
            Dim _shc025_2ele As XElement = _eleDATAPAPER.Element("SHC025").Element("SHC025-2")
            If _t307ipnsrms Is Nothing OrElse _t305ipnsnk Is Nothing OrElse Not _t305ipnsnk.Kojfsk_knpz_kngk.HasValue Then
                _shc025_2ele.Remove()
            Else
                'SHC025_2の新規項目を設定
                SetEleSHC025_2(_shc025_2ele)
                If _shc025_2ele.FirstNode Is Nothing Then
                    _shc025_2ele.Remove()
                End If
            End If

            '所得税の確定申告書付表兼計算明細書（一般用）の項目が存在しない場合、タグを削除する
            If _eleDATAPAPER.Element("SHC025").FirstNode Is Nothing Then
                ' The wrapper check runs after both SHC025 children, so it removes SHC025 only
                ' when both were dropped or emptied.
                _eleDATAPAPER.Element("SHC025").Remove()
            End If


            '医療費通知に関する事項
            'KOE040の項目編集
            Dim _koe040ele As XElement = _eleDATAPAPER.Element("KOE040")
            ' KOE040 needs all three models. If any one of _t203sytkj1, _t216sytkj1jsnhknms or
            ' _t222sytkj1seimeihokenmeisai is Nothing, the element is removed and SetEleKOE040
            ' never runs.
            If _t203sytkj1 Is Nothing Or _t216sytkj1jsnhknms Is Nothing Or _t222sytkj1seimeihokenmeisai Is Nothing Then
                _koe040ele.Remove()
            Else
                'KOE040の新規項目を設定
                SetEleKOE040(_koe040ele)
                If _koe040ele.FirstNode Is Nothing Then
                    _koe040ele.Remove()
                End If
            End If

            '寄付依頼者1
            Dim _firstkff1Model As Object = Nothing
            'DATA.OTHER
            Dim _eleDATAOTHER As XElement = xElement.Element("DATA").Element("OTHER")

            'ITEM
            If _t101ksn1ipn Is Nothing OrElse Not _t101ksn1ipn.Shotk_kngk.HasValue OrElse _t100asnkst Is Nothing OrElse _t100asnkst.Sth_sgk_koj_kngk = 0 Then
                ' The ITEM value is written only when _t101ksn1ipn has a Shotk_kngk value and
                ' _t100asnkst has a non-zero Sth_sgk_koj_kngk. OrElse makes each member read only
                ' after its object is known to be non-Nothing. Element("ITEM") here selects the
                ' first ITEM child in document order. Example: Sth_sgk_koj_kngk is 0, so that
                ' first ITEM is removed.
                _eleDATAOTHER.Element("ITEM").Remove()
            Else
                'ITEMの新規項目を設定
                SetSingleElementValue(_eleDATAOTHER, "ITEM", 0, _t101ksn1ipn.Shotk_kngk, "MONEY")
            End If

            '社会保険料控除額
            '前年の繰越社会保険料控除額
            Dim _eleKOJFSK_KNPZ_KNGK As XElement = _eleDATAOTHER.Elements("ITEM") _
                                       .Where(Function(x) x.Attribute("CODE").Value = "KOJFSK_KNPZ_KNGK") _
                                       .Where(Function(x) x.HasElements) _
                                       .Where(Function(x) x.Element("TAG").Value = "前年の繰越社会保険料控除額") _
                                       .First

            ' The item is found by CODE attribute, a non-empty body and exact TAG text. Every ITEM
            ' scanned must carry a CODE attribute, and every ITEM with child elements must have a
            ' TAG child; otherwise the lambdas throw. If Snkksh_shotk_ver_no is Nothing or empty,
            ' the item is removed before any other source is read.
            If String.IsNullOrEmpty(_t000khnjh.Snkksh_shotk_ver_no) Then
                _eleKOJFSK_KNPZ_KNGK.Remove()
            ElseIf _t207snkknr.Aoir_sn_flg Then
                SetDirectElementValue(_eleKOJFSK_KNPZ_KNGK, 0, _t200snkb1.Nencho_tekiyou_bunrui_kojo_gokei, "MONEY")
            ElseIf _t204sytkj2.Nencho_tekiyou_bunrui_kojo_gokei IsNot Nothing Then
                SetDirectElementValue(_eleKOJFSK_KNPZ_KNGK, 0, _t200snkb1.Nencho_tekiyou_bunrui_kojo_gokei, "MONEY")
            Else
                ' The item is dropped when there is a version number but neither the flag nor the
                ' _t204sytkj2 total selects a value.
                _eleKOJFSK_KNPZ_KNGK.Remove()
            End If

            'DATA.OTHER.ITEM[@CODE='OSHTZK_ZEI_GK']
            Dim _eleOSHTZK_ZEI_GK As XElement = _eleDATAOTHER.Elements("ITEM") _
                                         .Where(Function(x) x.Attribute("CODE").Value = "OSHTZK_ZEI_GK") _
                                         .Where(Function(x) x.HasElements) _
                                         .Where(Function(x) x.Element("TAG").Value = "消費税の確定申告書付表《一般用》（個別）第10項目（内容CD:280）") _
                                         .First

            ' Four ITEMs share CODE OSHTZK_ZEI_GK and differ only in TAG text, so each query must
            ' match its TAG exactly or First throws. This one uses the same guard as SHB013, so it
            ' is present exactly when that section's model and dictionary exist.
            If _t353_shohizei_ippan_fuhyo1_1 Is Nothing Or _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic Is Nothing Then
                _eleOSHTZK_ZEI_GK.Remove()
            Else
                ' The dictionary must hold an entry for shohizei_zeiritsu._10. The value written
                ' is that entry's Gokei_sashihiki_chiho_kazeihyojun_zei_gaku.
                SetDirectElementValue(_eleOSHTZK_ZEI_GK, 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic.Item(shohizei_zeiritsu._10).Gokei_sashihiki_chiho_kazeihyojun_zei_gaku, "MONEY")
            End If

            'DATA.OTHER.ITEM[@CODE='OSHTZK_ZEI_GK']
            Dim _eleOSHTZK_ZEI_GK_0 As XElement = _eleDATAOTHER.Elements("ITEM") _
                                           .Where(Function(x) x.Attribute("CODE").Value = "OSHTZK_ZEI_GK") _
                                           .Where(Function(x) x.HasElements) _
                                           .Where(Function(x) x.Element("TAG").Value = "消費税の確定申告書付表《一般用》（個別）第0項目（内容CD:1）") _
                                           .First

            ' Uses the same guard as the item above, so the _10 and _0 items of the general-use
            ' table are kept or removed together.
            If _t353_shohizei_ippan_fuhyo1_1 Is Nothing Or _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic Is Nothing Then
                _eleOSHTZK_ZEI_GK_0.Remove()
            Else
                ' Reads the shohizei_zeiritsu._0 entry, so the dictionary needs both the _10 and
                ' the _0 keys whenever it is present.
                SetDirectElementValue(_eleOSHTZK_ZEI_GK_0, 0, _t354_shohizei_ippan_fuhyo1_1_zeiritsubetsuDic.Item(shohizei_zeiritsu._0).Gokei_sashihiki_chiho_kazeihyojun_zei_gaku, "MONEY")
            End If

            'DATA.OTHER.ITEM[@CODE='OSHTZK_ZEI_GK']
            Dim _eleOSHTZK_ZEI_GK_1 As XElement = _eleDATAOTHER.Elements("ITEM") _
                                           .Where(Function(x) x.Attribute("CODE").Value = "OSHTZK_ZEI_GK") _
                                           .Where(Function(x) x.HasElements) _
                                           .Where(Function(x) x.Element("TAG").Value = "消費税の確定申告書付表《簡易課税用》（その４－１-個別）第10項目（内容CD:280）") _
                                           .First

            ' Uses the same guard as SHB043, so these two simplified-table items track that
            ' section's model and dictionary, just as the two items above track SHB013.
            If _t348_shohizei_kani_fuhyo4_1 Is Nothing Or _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic Is Nothing Then
                _eleOSHTZK_ZEI_GK_1.Remove()
            Else
                ' Needs the shohizei_zeiritsu._10 entry in
                ' _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic.
                SetDirectElementValue(_eleOSHTZK_ZEI_GK_1, 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic.Item(shohizei_zeiritsu._10).Gokei_sashihiki_chiho_kazeihyojun_zei_gaku, "MONEY")
            End If

            'DATA.OTHER.ITEM[@CODE='OSHTZK_ZEI_GK']
            Dim _eleOSHTZK_ZEI_GK_2 As XElement = _eleDATAOTHER.Elements("ITEM") _
                                           .Where(Function(x) x.Attribute("CODE").Value = "OSHTZK_ZEI_GK") _
                                           .Where(Function(x) x.HasElements) _
                                           .Where(Function(x) x.Element("TAG").Value = "消費税の確定申告書付表《簡易課税用》（その４－１-個別）第0項目（内容CD:1）") _
                                           .First

            If _t348_shohizei_kani_fuhyo4_1 Is Nothing Or _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic Is Nothing Then
                _eleOSHTZK_ZEI_GK_2.Remove()
            Else
                ' Needs the shohizei_zeiritsu._0 entry in the same dictionary, mirroring the
                ' general-use pair above.
                SetDirectElementValue(_eleOSHTZK_ZEI_GK_2, 0, _t349_shohizei_kani_fuhyo4_1_zeiritsubetsuDic.Item(shohizei_zeiritsu._0).Gokei_sashihiki_chiho_kazeihyojun_zei_gaku, "MONEY")
            End If

            'DATA.OTHER
            If _eleDATAOTHER.FirstNode Is Nothing Then
                ' DATA.OTHER is pruned last, after every ITEM decision above. It disappears only
                ' when no child node of any kind is left.
                _eleDATAOTHER.Remove()
            End If

            '寄付依頼者1
            _firstkff1Model = Nothing

            ' Returning from inside the Try still runs the Finally, so the end log entry is
            ' written on the normal path as well.
            Return
        Catch ex As Exception
            ' Rethrows with the original stack trace. Removals and values already applied to the
            ' tree are not rolled back, so the caller gets a partly edited template along with the
            ' exception.
            Throw
        Finally
            ' Runs on both success and failure, so each start entry is matched by an end entry.
            _logger.WriteInfoLog(_method, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

End Module
End Namespace
