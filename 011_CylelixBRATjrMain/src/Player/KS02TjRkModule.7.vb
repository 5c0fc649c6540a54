' Fills a form XElement from the module's shared record fields: _t200snkb1, _t201snkb2,
' _t202synkngksytkngk, _t203sytkj1, _t204sytkj2, _t207snkknr, the _t211, _t212 and _t213 lists,
' and _MyNumberItems. Single values go through SetSingleElementValue as a key, an index, a value
' and a type string. Each repeating group is built as three index-aligned lists of keys, indexes
' and type strings, plus a list of rows. Every row holds one value per key in the same order, and
' the group goes to SetElementValueList under a parent element found by name. Code lookups and
' amount and date formatting go through one KS02CommonPLayer with the code table _t006cd. All
' these shared fields must be loaded before SetEleKOA020_2 runs, because it reads their members
' directly.
Imports Cylelix.BRA.Common
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.MyNumber.MyNumberItems
Imports Cylelix.BRA.Common.Common.MyNumber

Imports System.Reflection
Imports Cylelix.BRA.SystemLib.Systems
Imports System.Text

Namespace Player
Partial Module KS02TjRkModule

    ''' <summary>
    ''' 異動(KOA020_2)要素取得
    ''' </summary>
    ''' <param name="xElement">取得先の要素データ配列</param>
    ''' <remarks></remarks>
    Private Sub SetEleKOA020_2(ByRef xElement As XElement)
        ' The current method name is the log key, so the start and end entries written through
        ' _logger can be paired.
        Dim key As String = MethodBase.GetCurrentMethod.Name

        ' The Catch only rethrows, and the Finally block still writes METHOD_END, so an end entry
        ' is logged whether or not the fill completes.
        Try
            _logger.WriteInfoLog(key, "METHOD_START", Nothing, Nothing)

            Dim inCode As String
            Dim newCode As String = Nothing
            Dim wkString As String = Nothing
            Dim wkMNumber As String = Nothing
            ' This single instance handles every conversion below: GetOutCode and GetInCode
            ' translate codes against _t006cd, EditKingaku formats amounts and EditYMD rewrites
            ' dates.
            Dim commonPLayer As New KS02CommonPLayer
            Dim sb As New StringBuilder
            Dim item As String = Nothing

            '要素：控除対象扶養親族の数
            SetSingleElementValue(xElement, "ABC00045", 0, item, "WORD")

            '要素：控除対象扶養親族
            '繰り返し項目用
            Dim _keys As New List(Of String)
            ' _keys, _cords and _values are parallel lists: entry n of each describes column n of
            ' the current group. Every row in lineDatas must add its values in that same column
            ' order, or values land under the wrong key.
            Dim _values As New List(Of String)
            Dim _cords As New List(Of Short)
            ' lineDatas collects finished rows, and lineData is the row being built.
            Dim lineDatas As New List(Of List(Of Object))
            Dim lineData As New List(Of Object)

            ' The dependent group has five columns, so each row below supplies exactly five values
            ' in this order. Every _cords entry in this method is 0.
            _keys.Add("ABD00020")
            _cords.Add(0)
            _values.Add("WORD")

            _keys.Add("ABD00025")
            _cords.Add(0)
            _values.Add("WORD")

            _keys.Add("ABD00030")
            _cords.Add(0)
            _values.Add("WORD")

            _keys.Add("ABD00050")
            _cords.Add(0)
            _values.Add("MONEY")

            _keys.Add("ABD00060")
            _cords.Add(0)
            _values.Add("MONEY")

            ' There is one row per entry of _t211snkb2sytms, in list order. An empty list yields
            ' an empty row list, which is still passed to SetElementValueList.
            For Each t211Shusei As Common.Common.T211_snkb2sytms In _t211snkb2sytms
                ' item is reset for each entry, so a converted code from the previous entry cannot
                ' carry into this row.
                item = Nothing
                '障害者区分（Shtk_cd）が13以下の場合、コードを変換して設定
                If (t211Shusei.Shtk_cd IsNot Nothing) Then

                    ' Only Shtk_cd values 0 through 13 are converted through table "411". For
                    ' example, Shtk_cd 5 is passed to GetOutCode as "5", while 14 or a negative
                    ' value becomes an empty string.
                    If (0 <= t211Shusei.Shtk_cd AndAlso t211Shusei.Shtk_cd <= 13) Then
                        item = commonPLayer.GetOutCode("411", CStr(t211Shusei.Shtk_cd), _t006cd)
                    Else
                        item = ""
                    End If
                Else
                    ' A missing Shtk_cd also yields an empty string, so the first column is never
                    ' left Nothing.
                    item = ""
                End If

                ' The values go in key order: converted code, Shmk, Shtk_shzr_bsh_mei, Shny_kngk,
                ' Gnsn_chsh_kngk.
                lineData.Add(item)

                lineData.Add(t211Shusei.Shmk)

                lineData.Add(t211Shusei.Shtk_shzr_bsh_mei)

                lineData.Add(t211Shusei.Shny_kngk)

                lineData.Add(t211Shusei.Gnsn_chsh_kngk)
                lineDatas.Add(lineData)
                ' A new list is needed here. Clearing lineData instead would also empty the row
                ' just stored in lineDatas, since that row is the same list instance.
                lineData = New List(Of Object)
            Next t211Shusei

            Dim targetEment As XElement = Nothing
            ' Element looks only at direct children of xElement, so the parent element for the
            ' group must sit one level below it.
            targetEment = xElement.Element("ABD00010")
            SetElementValueList(targetEment, _keys, _cords, _values, lineDatas)

            'パラメータ初期化
            _keys = New List(Of String)()
            _values = New List(Of String)()
            _cords = New List(Of Short)()
            lineDatas = New List(Of List(Of Object))
            lineData = New List(Of Object)

            '要素：所得から差引（短期譲渡所得・長期譲渡所得・一時所得）
            _keys.Add("ABX00250")
            ' The income group has five columns: a label, three amounts as stored, and a fifth
            ' value.
            _cords.Add(0)
            _values.Add("WORD")

            _keys.Add("ABX00260")
            _cords.Add(0)
            _values.Add("MONEY")

            _keys.Add("ABX00290")
            _cords.Add(0)
            _values.Add("MONEY")

            _keys.Add("ABX00310")
            _cords.Add(0)
            _values.Add("MONEY")

            _keys.Add("ABX00320")
            _cords.Add(0)
            _values.Add("WORD")
            lineData = New List(Of Object)

            ' Each of the three rows below is added only when its deciding amount is not Nothing;
            ' the empty Then branch adds nothing. The group therefore holds zero to three rows,
            ' always in the order short, long, one-time.
            If _t202synkngksytkngk.Tnk_sshk_jdn_kngk Is Nothing Then
            Else
                lineData.Add("譲渡(短期)") 'Naiyo7   
                lineData.Add(_t202synkngksytkngk.Tnk_shny_kngk)
                lineData.Add(_t202synkngksytkngk.Tnk_hitskh_kngk)
                lineData.Add(_t202synkngksytkngk.Tnk_sshk_jdn_kngk)
                ' Only the fifth column of the short and long rows goes through EditKingaku; the
                ' other amounts are passed as stored.
                lineData.Add(commonPLayer.EditKingaku(_t202synkngksytkngk.Tnk_sshk_kdn_kngk))
                lineDatas.Add(lineData)
            End If

            lineData = New List(Of Object)
            If _t202synkngksytkngk.Chk_sshk_jdn_kngk Is Nothing Then
            Else
                lineData.Add("譲渡(長期)") 'Naiyo7   
                lineData.Add(_t202synkngksytkngk.Chk_shny_kngk)
                lineData.Add(_t202synkngksytkngk.Chk_hitskh_kngk)
                lineData.Add(_t202synkngksytkngk.Chk_sshk_jdn_kngk)
                lineData.Add(commonPLayer.EditKingaku(_t202synkngksytkngk.Chk_sshk_kdn_kngk))
                lineDatas.Add(lineData)
            End If

            lineData = New List(Of Object)
            If _t202synkngksytkngk.Ichj_sshk_kngk Is Nothing Then
            Else
                lineData.Add("一時") 'Naiyo7   
                lineData.Add(_t202synkngksytkngk.Ichj_shny_kngk)
                lineData.Add(_t202synkngksytkngk.Ichj_hitskh_kngk)
                lineData.Add(_t202synkngksytkngk.Ichj_sshk_kngk)
                ' The one-time row has no fifth amount, so an empty string keeps its column count
                ' at five.
                lineData.Add("")
                lineDatas.Add(lineData)
            End If

            targetEment = xElement.Element("ABX00000")
            SetElementValueList(targetEment, _keys, _cords, _values, lineDatas)

            'パラメータ初期化
            _keys = New List(Of String)()
            _values = New List(Of String)()
            _cords = New List(Of Short)()
            lineDatas = New List(Of List(Of Object))
            lineData = New List(Of Object)

            '要素：控除対象配偶者　その他の控除対象となる親族(1)
            _keys.Add("ABE00020")
            ' The relative group has six columns. Each row adds name, number, birth date,
            ' Stinsh_zkgr_kbn, Shgto_niyo_mei and Koj_kngk in that order.
            _cords.Add(0)
            _values.Add("WORD")

            _keys.Add("ABE00025")
            _cords.Add(0)
            _values.Add("NUMBER")

            _keys.Add("ABE00030")
            _cords.Add(0)
            _values.Add("DATE")

            _keys.Add("ABE00040")
            _cords.Add(0)
            _values.Add("WORD")

            _keys.Add("ABE00060")
            _cords.Add(0)
            _values.Add("WORD")

            _keys.Add("ABE00070")
            _cords.Add(0)
            _values.Add("MONEY")

            ' Rows follow the order of _t212snkb2jgsms.
            For Each t212Shusei As Common.Common.T212_snkb2jgsms In _t212snkb2jgsms
                lineData.Add(t212Shusei.Shme_mei)
                ' lineDatas.Count equals the zero-based position of the row being built, because
                ' the row is appended only after this call. The first entry looks up index 0, the
                ' second index 1, and so on.
                wkMNumber = _MyNumberItems.Getマイナンバー(Kisairan.翌年1月1日, lineDatas.Count)
                ' An empty number is stored as Nothing rather than an empty string.
                item = If(Not String.IsNullOrEmpty(wkMNumber), wkMNumber, Nothing)
                lineData.Add(item)
                item = Nothing
                ' A missing Birth_date leaves the column Nothing. Otherwise EditYMD rewrites the
                ' date from the "yyyy/M/d" input format to the "gjjMMdd" output format.
                If t212Shusei.Birth_date IsNot Nothing Then
                    item = commonPLayer.EditYMD("yyyy/M/d", t212Shusei.Birth_date, "gjjMMdd")
                End If
                lineData.Add(item)
                lineData.Add(t212Shusei.Stinsh_zkgr_kbn)
                lineData.Add(t212Shusei.Shgto_niyo_mei)

                lineData.Add(t212Shusei.Koj_kngk)
                lineDatas.Add(lineData)
                lineData = New List(Of Object)
            Next

            targetEment = xElement.Element("ABE00010")
            SetElementValueList(targetEment, _keys, _cords, _values, lineDatas)

            ' From here single values are sent straight from _t201snkb2, each with its type
            ' string.
            SetSingleElementValue(xElement, "ABF00000", 0, _t201snkb2.Tkri_tkyo_jobn_mei, "WORD")

            SetSingleElementValue(xElement, "ABH00020", 0, _t201snkb2.Sngi_gnin_mei, "WORD")

            item = Nothing
            ' This follows the same date pattern: Nothing stays Nothing, and any other value is
            ' converted by EditYMD.
            If _t201snkb2.Sngi_hsse_date IsNot Nothing Then
                item = commonPLayer.EditYMD("yyyy/M/d", _t201snkb2.Sngi_hsse_date, "gjjMMdd")
            End If
            SetSingleElementValue(xElement, "ABH00030", 0, item, "DATE")

            '要素：提出先
            SetSingleElementValue(xElement, "ABH00040", 0, _t201snkb2.Sngi_ssn_shri_mei, "WORD")

            SetSingleElementValue(xElement, "ABH00050", 0, _t201snkb2.Sngi_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABH00060", 0, _t201snkb2.Ztssnkoj_htn_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABH00070", 0, _t201snkb2.Saigi_knrn_shsts_kngk, "MONEY")

            '要素：掛金の内訳

            _keys = New List(Of String)()
            _values = New List(Of String)()
            _cords = New List(Of Short)()
            lineDatas = New List(Of List(Of Object))
            lineData = New List(Of Object)

            ' The premium breakdown has three columns: a label, then two amounts.
            _keys.Add("ABH00130")
            _cords.Add(0)
            _values.Add("WORD")

            _keys.Add("ABH00140")
            _cords.Add(0)
            _values.Add("MONEY")

            _keys.Add("ABH00580")
            _cords.Add(0)
            _values.Add("MONEY")

            lineData = New List(Of Object)
            ' Each of the six rows below follows the same pattern. The stored name is looked up in
            ' table "421", and inner codes "0", "2" and "1" replace it with a fixed label. Any
            ' other result keeps the stored name, including Nothing, because "0".Equals(Nothing)
            ' is False. All six rows are added even when their fields are empty, so this group
            ' always has six rows.
            inCode = commonPLayer.GetInCode("421", _t201snkb2.Shkihkn1_shri_mei, _t006cd)
            If "0".Equals(inCode) Then

                lineData.Add("小規模企業共済掛金")
            ElseIf "2".Equals(inCode) Then

                lineData.Add("心身障害者扶養共済")
            ElseIf "1".Equals(inCode) Then
                lineData.Add("個人型年金加入掛金")
            Else

                lineData.Add(_t201snkb2.Shkihkn1_shri_mei)
            End If

            lineData.Add(_t201snkb2.Shkihkn1_shhri_kngk)
            lineData.Add(_t201snkb2.Shkihkn1_nnchigi_kngk)
            lineDatas.Add(lineData)

            lineData = New List(Of Object)
            inCode = commonPLayer.GetInCode("421", _t201snkb2.Shkihkn2_shri_mei, _t006cd)
            If "0".Equals(inCode) Then

                lineData.Add("小規模企業共済掛金")
            ElseIf "2".Equals(inCode) Then

                lineData.Add("心身障害者扶養共済")
            ElseIf "1".Equals(inCode) Then

                lineData.Add("個人型年金加入掛金")
            Else

                lineData.Add(_t201snkb2.Shkihkn2_shri_mei)
            End If

            lineData.Add(_t201snkb2.Shkihkn2_shhri_kngk)
            lineData.Add(_t201snkb2.Shkihkn2_nnchigi_kngk)
            lineDatas.Add(lineData)

            lineData = New List(Of Object)
            inCode = commonPLayer.GetInCode("421", _t201snkb2.Shkihkn3_shri_mei, _t006cd)
            If "0".Equals(inCode) Then

                lineData.Add("小規模企業共済掛金")
            ElseIf "2".Equals(inCode) Then

                lineData.Add("心身障害者扶養共済")
            ElseIf "1".Equals(inCode) Then

                lineData.Add("個人型年金加入掛金")
            Else

                lineData.Add(_t201snkb2.Shkihkn3_shri_mei)
            End If

            lineData.Add(_t201snkb2.Shkihkn3_shhri_kngk)
            lineData.Add(_t201snkb2.Shkihkn3_nnchigi_kngk)
            lineDatas.Add(lineData)

            lineData = New List(Of Object)
            ' The last three rows read the Kysi1 to Kysi3 fields but use the same table and labels
            ' as the Shkihkn rows.
            inCode = commonPLayer.GetInCode("421", _t201snkb2.Kysi1_kkkn_mei, _t006cd)
            If "0".Equals(inCode) Then

                lineData.Add("小規模企業共済掛金")
            ElseIf "2".Equals(inCode) Then

                lineData.Add("心身障害者扶養共済")
            ElseIf "1".Equals(inCode) Then

                lineData.Add("個人型年金加入掛金")
            Else

                lineData.Add(_t201snkb2.Kysi1_kkkn_mei)
            End If

            lineData.Add(_t201snkb2.Kysi1_shhri_kngk)
            lineData.Add(_t201snkb2.Kysi1_nnchigi_kngk)
            lineDatas.Add(lineData)

            lineData = New List(Of Object)
            inCode = commonPLayer.GetInCode("421", _t201snkb2.Kysi2_kkkn_mei, _t006cd)
            If "0".Equals(inCode) Then

                lineData.Add("小規模企業共済掛金")
            ElseIf "2".Equals(inCode) Then

                lineData.Add("心身障害者扶養共済")
            ElseIf "1".Equals(inCode) Then

                lineData.Add("個人型年金加入掛金")
            Else

                lineData.Add(_t201snkb2.Kysi2_kkkn_mei)
            End If

            lineData.Add(_t201snkb2.Kysi2_shhri_kngk)
            lineData.Add(_t201snkb2.Kysi2_nnchigi_kngk)
            lineDatas.Add(lineData)

            lineData = New List(Of Object)
            inCode = commonPLayer.GetInCode("421", _t201snkb2.Kysi3_kkkn_mei, _t006cd)
            If "0".Equals(inCode) Then

                lineData.Add("小規模企業共済掛金")
            ElseIf "2".Equals(inCode) Then

                lineData.Add("心身障害者扶養共済")
            ElseIf "1".Equals(inCode) Then

                lineData.Add("個人型年金加入掛金")
            Else

                lineData.Add(_t201snkb2.Kysi3_kkkn_mei)
            End If

            lineData.Add(_t201snkb2.Kysi3_shhri_kngk)
            lineData.Add(_t201snkb2.Kysi3_nnchigi_kngk)
            lineDatas.Add(lineData)

            targetEment = xElement.Element("ABH00120")
            SetElementValueList(targetEment, _keys, _cords, _values, lineDatas)

            item = Nothing

            ' When Semei_gnsn_flg is True, the column gets a fixed label instead of an amount.
            ' Otherwise Gk_shn_ippnhkn_kngk is formatted by EditKingaku. Either way the value is
            ' sent with type "WORD".
            If _t203sytkj1.Semei_gnsn_flg = True Then
                item = "源泉徴収分"
            Else
                item = commonPLayer.EditKingaku(_t201snkb2.Gk_shn_ippnhkn_kngk)

            End If

            SetSingleElementValue(xElement, "ABH00215", 0, item, "WORD")

            ' The amounts that follow are formatted by EditKingaku before sending and use type
            ' "WORD" rather than "MONEY".
            SetSingleElementValue(xElement, "ABH00217", 0, commonPLayer.EditKingaku(_t201snkb2.Shn_ippnhkn_nnchigi_kngk), "WORD")

            SetSingleElementValue(xElement, "ABH00220", 0, commonPLayer.EditKingaku(_t201snkb2.Gk_ippnhkn_kngk), "WORD")

            SetSingleElementValue(xElement, "ABH00222", 0, commonPLayer.EditKingaku(_t201snkb2.Ippnhkn_nnchigi_kngk), "WORD")

            SetSingleElementValue(xElement, "ABH00225", 0, commonPLayer.EditKingaku(_t201snkb2.Gk_shn_kjnnnkn_kngk), "WORD")

            SetSingleElementValue(xElement, "ABH00227", 0, commonPLayer.EditKingaku(_t201snkb2.Shn_kjnnnkn_nnchigi_kngk), "WORD")

            SetSingleElementValue(xElement, "ABH00230", 0, commonPLayer.EditKingaku(_t201snkb2.Gk_kjnnnkn_kngk), "WORD")

            SetSingleElementValue(xElement, "ABH00232", 0, commonPLayer.EditKingaku(_t201snkb2.Kjnnnkn_nnchigi_kngk), "WORD")

            SetSingleElementValue(xElement, "ABH00235", 0, commonPLayer.EditKingaku(_t201snkb2.Gk_kighkn_kngk), "WORD")

            SetSingleElementValue(xElement, "ABH00237", 0, commonPLayer.EditKingaku(_t201snkb2.Kighkn_nnchigi_kngk), "WORD")

            item = Nothing
            ' This is the same choice as for ABH00215, driven by Jisn_gnsn_flg and
            ' Gk_jshnhkn_kngk.
            If _t203sytkj1.Jisn_gnsn_flg = True Then
                item = "源泉徴収分"
            Else
                item = commonPLayer.EditKingaku(_t201snkb2.Gk_jshnhkn_kngk)

            End If

            SetSingleElementValue(xElement, "ABH00250", 0, item, "WORD")

            SetSingleElementValue(xElement, "ABH00255", 0, commonPLayer.EditKingaku(_t201snkb2.Jshnhkn_nnchigi_kngk), "WORD")

            SetSingleElementValue(xElement, "ABH00260", 0, commonPLayer.EditKingaku(_t201snkb2.Gk_qchkhkn_kngk), "WORD")

            SetSingleElementValue(xElement, "ABH00265", 0, commonPLayer.EditKingaku(_t201snkb2.Qchkhkn_nnchigi_kngk), "WORD")

            SetSingleElementValue(xElement, "ABH00280", 0, _t201snkb2.Kfsk_shozi_meish_mei, "WORD")

            ' Unlike the amounts above, Kfkn_kngk is passed unformatted with type "MONEY".
            SetSingleElementValue(xElement, "ABH00300", 0, _t201snkb2.Kfkn_kngk, "MONEY")

            item = Nothing
            ' A True field gives "1" and anything else gives "2". The same pattern repeats for
            ' most yes/no flags below.
            If _t201snkb2.Kaf_koj_kngk = True Then
                item = "1"
            Else
                item = "2"
            End If

            SetSingleElementValue(xElement, "ABH00350", 0, item, "FLAG")


            '要素：区分（1）～（4）項目
            item = Nothing
            ' The four checks run in order and each match overwrites item, so when several flags
            ' are True the last one wins. For example, Kaf_koj_sibts_flg and Kaf_koj_mkkn_flg both
            ' True give "4". With none True, item stays Nothing.
            If _t201snkb2.Kaf_koj_sibts_flg = True Then
                item = "1"
            End If

            If _t201snkb2.Kaf_koj_rkn_flg = True Then
                item = "2"
            End If

            If _t201snkb2.Kaf_koj_sesfme_flg = True Then
                item = "3"
            End If

            If _t201snkb2.Kaf_koj_mkkn_flg = True Then
                item = "4"
            End If

            SetSingleElementValue(xElement, "ABH00360", 0, item, "FLAG")

            item = Nothing
            If _t201snkb2.Htroy_koj_flg = True Then
                item = "1"
            Else
                item = "2"
            End If
            SetSingleElementValue(xElement, "ABH00365", 0, item, "FLAG")

            item = Nothing
            If _t201snkb2.Knrogkse_koj_kngk = True Then
                item = "1"
            Else
                item = "2"
            End If

            SetSingleElementValue(xElement, "ABH00380", 0, item, "FLAG")

            item = Nothing
            If _t201snkb2.Knrogkse_koj_nnchigi_snshgksi_flg = True Then
                item = "1"
            Else
                item = "2"
            End If
            SetSingleElementValue(xElement, "ABH00600", 0, item, "FLAG")

            item = Nothing
            If _t201snkb2.Shgish_flg = True Then
                item = "1"
            Else
                item = "2"
            End If
            SetSingleElementValue(xElement, "ABH00610", 0, item, "FLAG")
            item = Nothing

            If _t201snkb2.Shgish_tkbt_flg = True Then
                item = "1"
            Else
                item = "2"
            End If
            SetSingleElementValue(xElement, "ABH00620", 0, item, "FLAG")

            'ABY00020 氏名
            SetSingleElementValue(xElement, "ABY00020", 0, _t201snkb2.Higush_shme_mei, "WORD")
            wkString = Nothing
            wkMNumber = Nothing
            ' The spouse number has its own getter, and an empty result becomes Nothing as
            ' elsewhere.
            wkMNumber = _MyNumberItems.Get配偶者マイナンバー()
            item = If(Not String.IsNullOrEmpty(wkMNumber), wkMNumber, Nothing)
            SetSingleElementValue(xElement, "ABY00030", 0, item, "NUMBER")

            wkString = Nothing
            item = Nothing
            If _t201snkb2.Higush_birth_date IsNot Nothing Then
                item = commonPLayer.EditYMD("yyyy/M/d", _t201snkb2.Higush_birth_date, "gjjMMdd")
            End If
            SetSingleElementValue(xElement, "ABY00040", 0, item, "DATE")

            item = Nothing
            ' The spouse flags follow the same "1"/"2" rule.
            If _t201snkb2.Higush_shgish_flg = True Then
                item = "1"
            Else
                item = "2"
            End If
            SetSingleElementValue(xElement, "ABY00060", 0, item, "FLAG")

            item = Nothing
            If _t201snkb2.Higush_shgish_tkbt_flg = True Then
                item = "1"
            Else
                item = "2"
            End If
            SetSingleElementValue(xElement, "ABY00070", 0, item, "FLAG")

            item = Nothing
            If _t201snkb2.Higush_kokugai_kyoju_flg = True Then
                item = "1"
            Else
                item = "2"
            End If

            SetSingleElementValue(xElement, "ABY00090", 0, item, "FLAG")

            item = Nothing
            If _t201snkb2.Higush_nencho_flg = True Then
                item = "1"
            Else
                item = "2"
            End If

            SetSingleElementValue(xElement, "ABY00100", 0, item, "FLAG")

            item = Nothing
            If _t201snkb2.Higush_jumnze_douitsu_flg = True Then
                item = "1"
            Else
                item = "2"
            End If

            SetSingleElementValue(xElement, "ABY00120", 0, item, "FLAG")

            item = Nothing
            If _t201snkb2.Higush_jumnze_bekkyo_flg = True Then
                item = "1"
            Else
                item = "2"
            End If

            SetSingleElementValue(xElement, "ABY00130", 0, item, "FLAG")

            item = Nothing
            If _t201snkb2.Higush_jumnze_other_chosei_flg = True Then
                item = "1"
            Else
                item = "2"
            End If

            SetSingleElementValue(xElement, "ABY00140", 0, item, "FLAG")

            '●控除対象扶養親族に関する事項

            _keys = New List(Of String)()
            _values = New List(Of String)()
            _cords = New List(Of Short)()
            lineDatas = New List(Of List(Of Object))
            lineData = New List(Of Object)
            ' The resident-tax dependent group has eleven columns. Each row built in the second
            ' loop adds exactly eleven values in this key order.
            _keys.Add("ABY00160")
            _cords.Add(0)
            _values.Add("WORD")

            _keys.Add("ABY00170")
            _cords.Add(0)
            _values.Add("NUMBER")

            _keys.Add("ABY00180")
            _cords.Add(0)
            _values.Add("WORD")

            _keys.Add("ABY00190")
            _cords.Add(0)
            _values.Add("DATE")

            _keys.Add("ABY00210")
            _cords.Add(0)
            _values.Add("FLAG")

            _keys.Add("ABY00220")
            _cords.Add(0)
            _values.Add("FLAG")

            _keys.Add("ABY00235")
            _cords.Add(0)
            _values.Add("NUMBER")

            _keys.Add("ABY00250")
            _cords.Add(0)
            _values.Add("FLAG")

            _keys.Add("ABY00270")
            _cords.Add(0)
            _values.Add("FLAG")

            _keys.Add("ABY00280")
            _cords.Add(0)
            _values.Add("FLAG")

            _keys.Add("ABY00290")
            _cords.Add(0)
            _values.Add("FLAG")

            '住民税の控除対象扶養親族の判定
            Dim arrUKojo As New List(Of Tuple(Of Boolean, Common.Common.T213_sytkj2fysms, Integer))

            ' The first pass chooses which _t213sytkj2fysms entries become rows. For each, it
            ' records whether the entry is treated as the spouse (Item1), the entry itself (Item2)
            ' and its original index (Item3).
            For i As Integer = 0 To _t213sytkj2fysms.Count - 1

                Dim T213SytKj2FysmsForEach As Common.Common.T213_sytkj2fysms = _t213sytkj2fysms(i)

                '誕生日がない場合
                If T213SytKj2FysmsForEach.Birth_date Is Nothing Then

                    ' Entries without Birth_date are skipped entirely, since the age checks below
                    ' need it.
                    Continue For

                End If

                ' ageInfo serves both the IsUnder23 and the IsUnder16 checks against
                ' _t200snkb1.Kaik_nend.
                Dim ageInfo As New Age(T213SytKj2FysmsForEach.Birth_date)

                '控除対象配偶者の場合
                If T213SytKj2FysmsForEach.Chsi_kjo_flg Then

                    '収入金額が850万円を超える場合
                    If _t200snkb1.Kyy_shny_kngk > 8500000 Then

                        '障害者区分が1、または23歳未満の場合
                        If (T213SytKj2FysmsForEach.Shgish_kbn = 1) OrElse ageInfo.IsUnder23(_t200snkb1.Kaik_nend) Then

                            ' An entry with Chsi_kjo_flg set is kept only when Kyy_shny_kngk
                            ' exceeds 8,500,000 and either Shgish_kbn is 1 or IsUnder23 holds. For
                            ' example, 9,000,000 with Shgish_kbn 1 qualifies, while exactly
                            ' 8,500,000 never does.
                            arrUKojo.Add(Tuple.Create(True, T213SytKj2FysmsForEach, i))

                        End If

                    End If

                Else
                    '16歳未満
                    If ageInfo.IsUnder16(_t200snkb1.Kaik_nend) Then

                        ' An entry without Chsi_kjo_flg is kept when IsUnder16 holds for
                        ' Kaik_nend.
                        arrUKojo.Add(Tuple.Create(False, T213SytKj2FysmsForEach, i))

                    ElseIf _t207snkknr.Aoir_sn_flg = True OrElse IsNothing(_t204sytkj2.Nencho_tekiyou_bunrui_kojo_gokei) Then

                        ' Failing IsUnder16, it is kept only when Aoir_sn_flg is True or
                        ' Nencho_tekiyou_bunrui_kojo_gokei is Nothing. Entries that pass no test
                        ' produce no row.
                        arrUKojo.Add(Tuple.Create(False, T213SytKj2FysmsForEach, i))

                    End If

                End If

            Next

            ' With no selected entries, SetElementValueList is never called for ABY00150. The
            ' earlier groups, by contrast, are written even when empty.
            If arrUKojo.Count > 0 Then


                For i As Integer = 0 To arrUKojo.Count - 1

                    Dim T213SytKj2FysmsForEach As Common.Common.T213_sytkj2fysms = arrUKojo(i).Item2
                    Dim isHaigu As Boolean = arrUKojo(i).Item1
                    ' no is the index in _t213sytkj2fysms, not the row position, so skipped
                    ' entries leave gaps. If entries 1 and 3 qualify, their numbers are looked up
                    ' with 1 and 3.
                    Dim no As Integer = arrUKojo(i).Item3

                    '氏名　必須
                    lineData.Add(T213SytKj2FysmsForEach.Shme_mei)

                    '住民税に関する事項　個人識別番号（マイナンバー）　必須
                    If isHaigu = True Then
                        ' Spouse rows carry Nothing in the number column.
                        lineData.Add(Nothing)
                    Else
                        '扶養親族の数分を取得するように変更
                        wkMNumber = Nothing
                        ' Non-spouse numbers are fetched with the fixed first argument 2 and the
                        ' original index no.
                        wkMNumber = _MyNumberItems.Getマイナンバー(2, no)

                        item = If(Not String.IsNullOrEmpty(wkMNumber), wkMNumber, Nothing)
                        lineData.Add(item)

                    End If

                    '続柄
                    lineData.Add(T213SytKj2FysmsForEach.Stinsh_zkgr_kbn)

                    '生年月日
                    item = Nothing
                    If T213SytKj2FysmsForEach.Birth_date IsNot Nothing Then
                        item = commonPLayer.EditYMD("yyyy/M/d", T213SytKj2FysmsForEach.Birth_date, "gjjMMdd")
                    End If
                    lineData.Add(item)

                    ' In column five, the spouse row always gets "2". Other rows get "1" only when
                    ' Shgish_kbn is 0, so any nonzero value, including 1, gives "2".
                    If isHaigu = True Then
                        lineData.Add("2")
                    Else
                        If T213SytKj2FysmsForEach.Shgish_kbn = 0 Then
                            lineData.Add("1")
                        Else
                            lineData.Add("2")
                        End If
                    End If

                    '住民税に関する事項　障害者　必須
                    If isHaigu = True Then
                        lineData.Add("2")
                    Else
                        ' Column six gives "1" only for Shgish_kbn 1. A value of 2 or higher
                        ' therefore gives "2" in both columns five and six.
                        If T213SytKj2FysmsForEach.Shgish_kbn = 1 Then
                            lineData.Add("1")
                        Else
                            lineData.Add("2")
                        End If
                    End If


                    '国外居住区分
                    If isHaigu = True Then

                        ' Spouse rows leave this column empty. Other rows map Kokugai_kyoju_kbn 1
                        ' through 5 to the same digit, and any other value to an empty string.
                        lineData.Add("")

                    Else
                        Dim wkKokugaiKyojuKbn As Object = Nothing

                        If T213SytKj2FysmsForEach.Kokugai_kyoju_kbn = 1 Then
                            item = "1"
                        ElseIf T213SytKj2FysmsForEach.Kokugai_kyoju_kbn = 2 Then
                            item = "2"
                        ElseIf T213SytKj2FysmsForEach.Kokugai_kyoju_kbn = 3 Then
                            item = "3"
                        ElseIf T213SytKj2FysmsForEach.Kokugai_kyoju_kbn = 4 Then
                            item = "4"
                        ElseIf T213SytKj2FysmsForEach.Kokugai_kyoju_kbn = 5 Then
                            item = "5"
                        Else
                            item = ""
                        End If

                        lineData.Add(item)

                        wkKokugaiKyojuKbn = Nothing

                    End If


                    '住民税に関する事項　同居老親等　必須
                    If isHaigu = True Then
                        lineData.Add("2")
                    Else
                        Dim wkDokyoRoushintou As Object = Nothing
                        ' GetValueOrDefault treats a missing Nnch_flg as False, which gives "2";
                        ' only True gives "1".
                        item = If(Not T213SytKj2FysmsForEach.Nnch_flg.GetValueOrDefault(), "2", "1")
                        lineData.Add(item)

                        wkDokyoRoushintou = Nothing
                    End If


                    '16歳未満の判定
                    If isHaigu = True Then
                        lineData.Add("2")
                    Else
                        Dim wkage As New Age(T213SytKj2FysmsForEach.Birth_date)
                        ' The age is recomputed here from Birth_date. Birth_date cannot be
                        ' Nothing, because such entries were skipped in the first pass.
                        If wkage.IsUnder16(_t200snkb1.Kaik_nend) Then
                            lineData.Add("1")
                        Else
                            lineData.Add("2")
                        End If

                    End If

                    '同居区分
                    If Not IsNothing(T213SytKj2FysmsForEach.Doky_kbn) Then
                        ' A missing Doky_kbn gives "1", the same as a nonzero value; only an
                        ' explicit 0 gives "2". This column also applies to spouse rows.
                        If T213SytKj2FysmsForEach.Doky_kbn <> 0 Then
                            lineData.Add("1")
                        Else
                            lineData.Add("2")
                        End If
                    Else
                        lineData.Add("1")
                    End If

                    '所得者本人の控除対象配偶者
                    If isHaigu = True Then
                        ' The last column marks the spouse row with "1".
                        lineData.Add("1")
                    Else
                        lineData.Add("2")
                    End If

                    '明細
                    lineDatas.Add(lineData)

                    'ラインデータの初期化
                    lineData = New List(Of Object)

                Next i

                'xml設定
                targetEment = xElement.Element("ABY00150")
                ' This call is reached only when at least one row was built.
                SetElementValueList(targetEment, _keys, _cords, _values, lineDatas)

            End If

            item = Nothing
            ' If both flags are True, the second check wins and "2" is sent. With neither True,
            ' Nothing is sent.
            If _t201snkb2.Jumnze_tkbts_chsh_kngk = True Then
                item = "1"
            End If

            If _t201snkb2.Jumnze_fts_chsh_kngk = True Then
                item = "2"
            End If
            SetSingleElementValue(xElement, "ABI00010", 0, item, "FLAG")

            '要素：勤務先　名称
            SetSingleElementValue(xElement, "ABI00030", 0, _t201snkb2.Bky_koj_shme_mei, "WORD")

            '要素：勤務先　所在地
            SetSingleElementValue(xElement, "ABI00040", 0, _t201snkb2.Bky_koj_jush_mei, "WORD")

            '要素：勤務先　区分
            If _t201snkb2.Bky_koj_kkgi_kyj = True Then
                item = "1"
            Else
                item = "2"
            End If

            SetSingleElementValue(xElement, "ABI00045", 0, item, "FLAG")

            SetSingleElementValue(xElement, "ABI00060", 0, _t201snkb2.Kojtish_higush_shme_mei, "WORD")

            SetSingleElementValue(xElement, "ABI00070", 0, _t201snkb2.Kojtish_higush_kyyo_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABI00090", 0, _t201snkb2.Hito_jumnze_tkri_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABI00100", 0, _t201snkb2.Hkyjush_tkri_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABI00104", 0, _t201snkb2.Hito_wrgk_koj_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABI00106", 0, _t201snkb2.Kbsk_jotshtk_wrgk_koj_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABI00240", 0, _t201snkb2.Kfkn_zegk_koj_tdfkn_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABI00250", 0, _t201snkb2.Kfkn_zegk_koj_nssk_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABI00270", 0, _t201snkb2.Kfkn_jor_stei_tdfkn_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABI00280", 0, _t201snkb2.Kfkn_jor_stei_shchsn_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABI00410", 0, _t201snkb2.Tishkshtk_ar_shnzk_shmi, "WORD")

            '要素：親族の個人番号（マイナンバー）
            wkMNumber = Nothing
            ' The number for this relative comes from its own getter and is normalised the same
            ' way, with empty becoming Nothing.
            wkMNumber = _MyNumberItems.Get退職所得親族マイナンバー()
            item = If(Not String.IsNullOrEmpty(wkMNumber), wkMNumber, Nothing)

            SetSingleElementValue(xElement, "ABI00420", 0, item, "NUMBER")

            '要素：続柄
            SetSingleElementValue(xElement, "ABI00430", 0, _t201snkb2.Tishkshtk_ar_shnzk_tsdkgr, "WORD")

            '要素：生年月日
            item = Nothing
            If _t201snkb2.Tishkshtk_ar_shnzk_birth_date IsNot Nothing Then
                ' A missing date leaves item Nothing; otherwise it is converted to "gjjMMdd" like
                ' the other birth dates.
                item = commonPLayer.EditYMD("yyyy/M/d", _t201snkb2.Tishkshtk_ar_shnzk_birth_date, "gjjMMdd")
            End If
            SetSingleElementValue(xElement, "ABI00440", 0, item, "DATE")

            SetSingleElementValue(xElement, "ABI00450", 0, _t201snkb2.Tishkshtk_igi_shtk_kngk, "MONEY")

            item = Nothing

            If _t201snkb2.Tishkshtk_ar_shnzk_shgish_flg = True Then
                item = "1"
            Else
                item = "2"
            End If

            SetSingleElementValue(xElement, "ABI00470", 0, item, "FLAG")

            item = Nothing

            If _t201snkb2.Tishkshtk_ar_shnzk_shgish_tkbt_flg = True Then
                item = "1"
            Else
                item = "2"
            End If

            SetSingleElementValue(xElement, "ABI00480", 0, item, "FLAG")

            item = Nothing
            If _t201snkb2.Tishkshtk_ar_shnzk_snt_chsi_flg = True Then
                item = "1"
            Else
                item = "2"
            End If

            SetSingleElementValue(xElement, "ABI00490", 0, item, "FLAG")

            item = Nothing
            If _t201snkb2.Tishkshtk_ar_shnzk_kf_flg = True Then
                item = "1"
            Else
                item = "2"
            End If

            SetSingleElementValue(xElement, "ABI00510", 0, item, "FLAG")

            item = Nothing
            If _t201snkb2.Tishkshtk_ar_shnzk_htroy_flg = True Then
                item = "1"
            Else
                item = "2"
            End If

            SetSingleElementValue(xElement, "ABI00520", 0, item, "FLAG")


            ' Hkze_shtk_no is sent with type "NUMBER", and the amounts that follow with "MONEY".
            SetSingleElementValue(xElement, "ABI00130", 0, _t201snkb2.Hkze_shtk_no, "NUMBER")
            SetSingleElementValue(xElement, "ABI00140", 0, _t201snkb2.Hkze_shtk_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABI00150", 0, _t201snkb2.Snektssn_tkrimae_fdsn_shtk_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABI00170", 0, _t201snkb2.Fdsn_shtk_sshk_aoir_koj_kngk, "MONEY")
            SetSingleElementValue(xElement, "ABI00180", 0, _t201snkb2.Jtyssn_jot_snshts_kngk, "MONEY")
            item = Nothing

            '要素：異動 1:就職 2:退職
            If _t201snkb2.Zennnch_jgy_str_flg = True Then
                item = "1"
            End If

            ' If both Zennnch_jgy_str_flg and Zennnch_jgy_end_flg are True, "2" is sent. With
            ' neither True, item stays Nothing.
            If _t201snkb2.Zennnch_jgy_end_flg = True Then
                item = "2"
            End If

            SetSingleElementValue(xElement, "ABI00200", 0, item, "FLAG")

            '要素：異動年月日
            item = Nothing
            If _t201snkb2.Str_end_date IsNot Nothing Then
                ' Unlike the other dates, Str_end_date is converted with the output format "MMdd"
                ' instead of "gjjMMdd".
                item = commonPLayer.EditYMD("yyyy/M/d", _t201snkb2.Str_end_date, "MMdd")
            End If

            SetSingleElementValue(xElement, "ABI00210", 0, item, "DATE")

            item = Nothing
            If _t201snkb2.Othe_tdfkn_jmsh_flg = True Then
                item = "1"
            Else
                item = "2"
            End If

            SetSingleElementValue(xElement, "ABI00220", 0, item, "FLAG")

        Catch ex As Exception
            ' Throw without an argument rethrows the caught exception with its original stack
            ' trace.
            Throw
        Finally
            ' This runs on both normal completion and exception, so every METHOD_START entry gets
            ' a matching METHOD_END entry.
            _logger.WriteInfoLog(key, "METHOD_END", Nothing, Nothing)
        End Try

        Exit Sub

    End Sub

End Module
End Namespace
