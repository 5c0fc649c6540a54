' Fills one XML element tree from module-level records (_t201snkb2, _t202synkngksytkngk,
' _t211snkb2sytms, _t212snkb2jgsms, _t213sytkj2fysms and others), which must already be loaded
' before SetEleKOA020_2 runs. Single values go through SetSingleElementValue with a child name,
' index 0 and a type tag such as WORD, MONEY, DATE, FLAG or NUMBER. Repeating tables go through
' SetElementValueList with parallel lists of column names, indexes and type tags, plus one row
' list per record. Personal numbers come from _MyNumberItems, and codes and formatting come from a
' KS02CommonPLayer instance. Start and end entries go to _logger around the whole body.
Imports System.Reflection
Imports System.Text
Imports System.Xml.Linq
Imports Cylelix.BRA.Common
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.MyNumber

Partial Public Module KS02TjRkModule


    ''' <summary>
    ''' 要素なし
    ''' </summary>
    ''' <param name="xElement">データ設定対象要素</param>
    ''' <remarks></remarks>
    Private Sub SetEleKOA020_2(ByRef xElement As XElement)
        ' The method name is captured once, so the start entry in the Try block and the end entry
        ' in the Finally block carry the same label.
        Dim THIS_METHOD_NAME As String = MethodBase.GetCurrentMethod().Name

        Try
            '==処理開始ログ==
            _logger.WriteInfoLog(THIS_METHOD_NAME, "METHOD_START", Nothing, Nothing)

            '一時変数
            Dim strNumber As String = Nothing

            ' This one helper instance does every code lookup (GetOutCode, GetInCode) and every
            ' amount and date conversion (EditKingaku, EditYMD) in this method.
            Dim commonPLayer As New KS02CommonPLayer
            Dim sb As New System.Text.StringBuilder
            ' listOut, lNum and strData are parallel column lists: entry k of each gives the child
            ' name, the index (always 0 here) and the type tag for column k. listList holds one
            ' row per record, and each row's entries follow that same column order.
            Dim listOut As List(Of String)
            Dim strData As List(Of String)
            Dim lNum As List(Of Short)
            Dim listList As List(Of List(Of Object))
            Dim list2 As List(Of Object)
            Dim strValue As String

            '控除対象配偶者
            strValue = Nothing
            ' strValue was set to Nothing just above, so this method always writes Nothing for
            ' ABC00045.
            SetSingleElementValue(xElement, "ABC00045", 0, strValue, "WORD")

            '***  所得の内訳:扶養控除(特定以外) ***'
            'KOD00020:人数(扶養控除等における控除社外額計算用人数)
            'KOD00025:人数(扶養控除等における控除対象外額計算用人数)
            'KOD00030:人数(合計人数)
            'KOD00050:金額(控除額)
            'KOD00060:金額(扶養親族の合計所得額)
            'ここまでは未設定

            '要素の初期化
            listOut = New List(Of String)()
            ' Each table starts from fresh lists; reusing the previous ones would carry the
            ' earlier table's columns and rows into the next SetElementValueList call.
            strData = New List(Of String)()
            lNum = New List(Of Short)()
            listList = New List(Of List(Of Object))()
            list2 = New List(Of Object)()

            ' These are the five columns for ABD00010. Each row built in the loop below supplies
            ' exactly five values in this order, so adding or moving a column needs the same
            ' change in the row-building code.
            listOut.Add("ABD00020")
            lNum.Add(0)
            strData.Add("WORD")
            listOut.Add("ABD00025")
            lNum.Add(0)
            strData.Add("WORD")
            listOut.Add("ABD00030")
            lNum.Add(0)
            strData.Add("WORD")
            listOut.Add("ABD00050")
            lNum.Add(0)
            strData.Add("MONEY")
            listOut.Add("ABD00060")
            lNum.Add(0)
            strData.Add("MONEY")

            For Each record In _t211snkb2sytms
                strValue = Nothing
                ' Only a non-Nothing Shtk_cd from 0 to 13 inclusive is translated through
                ' GetOutCode with table "411" and _t006cd. For example, a Shtk_cd of 14 or Nothing
                ' puts an empty string in the first column instead.
                If record.Shtk_cd IsNot Nothing _
                    AndAlso 0 <= record.Shtk_cd _
                    AndAlso record.Shtk_cd <= 13 Then
                    strValue = commonPLayer.GetOutCode("411", record.Shtk_cd, _t006cd)
                Else
                    strValue = ""
                End If
                list2.Add(strValue)
                list2.Add(record.Shmk)
                list2.Add(record.Shtk_shzr_bsh_mei)
                list2.Add(record.Shny_kngk)
                list2.Add(record.Gnsn_chsh_kngk)
                listList.Add(list2)
                ' A new list is needed after each row because listList keeps a reference to list2,
                ' not a copy; adding to the same list again would alter every row already stored.
                list2 = New List(Of Object)()
            Next

            ' This is called even when _t211snkb2sytms is empty, in which case listList holds no
            ' rows.
            SetElementValueList(xElement.Element("ABD00010"), listOut, lNum, strData, listList)

            listOut = New List(Of String)()
            strData = New List(Of String)()
            lNum = New List(Of Short)()
            listList = New List(Of List(Of Object))()
            list2 = New List(Of Object)()
            '内訳:長期譲渡短期譲渡一時
            'KOD00070:金額（譲渡所得の収入金額計）
            'KOD00080:金額（譲渡所得の必要経費等）
            'KOD00120:金額（譲渡所得の特別控除額）

            listOut.Add("ABX00250")
            ' These five columns for ABX00000 match the five values that each of the three blocks
            ' below adds, in the same order.
            lNum.Add(0)
            strData.Add("WORD")
            listOut.Add("ABX00260")
            lNum.Add(0)
            strData.Add("MONEY")
            listOut.Add("ABX00290")
            lNum.Add(0)
            strData.Add("MONEY")
            listOut.Add("ABX00310")
            lNum.Add(0)
            strData.Add("MONEY")
            listOut.Add("ABX00320")
            lNum.Add(0)
            strData.Add("WORD")

            '内訳(譲渡所得)処理
            list2 = New List(Of Object)()

            ' Each of the three rows is added only when its own result amount (Tnk_sshk_jdn_kngk,
            ' Chk_sshk_jdn_kngk or Ichj_sshk_kngk) is not Nothing. The table therefore holds zero
            ' to three rows, always in the order of the blocks.
            If _t202synkngksytkngk.Tnk_sshk_jdn_kngk IsNot Nothing Then
                '短期譲渡
                list2.Add("譲渡(短期)")           'KOD00250:種目
                list2.Add(_t202synkngksytkngk.Tnk_shny_kngk) 'KOD00260:金額(収入金額)
                list2.Add(_t202synkngksytkngk.Tnk_hitskh_kngk) 'KOD00290:金額(必要経費)
                list2.Add(_t202synkngksytkngk.Tnk_sshk_jdn_kngk) 'KOD00310:金額(所得金額)
                ' EditKingaku formats this deduction amount before it is stored, unlike the three
                ' amounts before it, which are passed as raw field values.
                list2.Add(commonPLayer.EditKingaku(_t202synkngksytkngk.Tnk_sshk_kdn_kngk)) 'KOD00320:金額(調整金額、控除)
                listList.Add(list2)
            End If

            ' The reset happens whether or not the previous block added a row, so a skipped block
            ' never leaves values behind for the next one.
            list2 = New List(Of Object)()

            If _t202synkngksytkngk.Chk_sshk_jdn_kngk IsNot Nothing Then
                '長期譲渡
                list2.Add("譲渡(長期)")           'KOD00250:種目
                list2.Add(_t202synkngksytkngk.Chk_shny_kngk) 'KOD00260:金額(収入金額)
                list2.Add(_t202synkngksytkngk.Chk_hitskh_kngk) 'KOD00290:金額(必要経費)
                list2.Add(_t202synkngksytkngk.Chk_sshk_jdn_kngk) 'KOD00310:金額(所得金額)
                list2.Add(commonPLayer.EditKingaku(_t202synkngksytkngk.Chk_sshk_kdn_kngk)) 'KOD00320:金額(調整金額、控除)
                listList.Add(list2)
            End If

            list2 = New List(Of Object)()

            If _t202synkngksytkngk.Ichj_sshk_kngk IsNot Nothing Then
                '一時
                list2.Add("一時")           'KOD00250:種目
                list2.Add(_t202synkngksytkngk.Ichj_shny_kngk) 'KOD00260:金額(収入金額)
                list2.Add(_t202synkngksytkngk.Ichj_hitskh_kngk) 'KOD00290:金額(必要経費)
                list2.Add(_t202synkngksytkngk.Ichj_sshk_kngk) 'KOD00310:金額(所得金額)
                ' The third row has no adjustment amount, so an empty string fills the fifth
                ' column to keep the row as wide as the column list.
                list2.Add("") 'KOD00320:金額(調整金額、控除)
                listList.Add(list2)
            End If

            ' This is written even when no block added a row.
            SetElementValueList(xElement.Element("ABX00000"), listOut, lNum, strData, listList)

            'KOE00010:被扶養者
            '要素の初期化
            listOut = New List(Of String)()
            strData = New List(Of String)()
            lNum = New List(Of Short)()
            listList = New List(Of List(Of Object))()
            list2 = New List(Of Object)()

            ' These are six columns: the NUMBER column ABE00025 receives the personal number and
            ' the DATE column ABE00030 the converted birth date.
            listOut.Add("ABE00020")
            lNum.Add(0)
            strData.Add("WORD")
            listOut.Add("ABE00025")
            lNum.Add(0)
            strData.Add("NUMBER")
            listOut.Add("ABE00030")
            lNum.Add(0)
            strData.Add("DATE")
            listOut.Add("ABE00040")
            lNum.Add(0)
            strData.Add("WORD")
            listOut.Add("ABE00060")
            lNum.Add(0)
            strData.Add("WORD")
            listOut.Add("ABE00070")
            lNum.Add(0)
            strData.Add("MONEY")

            '内訳(被扶養者)処理
            For Each record In _t212snkb2jgsms
                ' Each record yields one row. The personal number call just below uses
                ' listList.Count as its index, which equals this record's zero-based position
                ' because exactly one row is added per record; for example, the third record looks
                ' up index 2 with kind 3.
                list2.Add(record.Shme_mei)
                '@20190524_MYNO
                strNumber = _MyNumberItems.Getマイナンバー(3, listList.Count)
                ' An empty lookup result is turned into Nothing, so a missing number is written as
                ' Nothing rather than as an empty string; the same rule applies to every number
                ' lookup below.
                strValue = If(String.IsNullOrEmpty(strNumber), Nothing, strNumber)
                list2.Add(strValue)                     'KOE00035:個人番号

                strValue = Nothing
                If record.Birth_date IsNot Nothing Then
                    ' EditYMD is given the input pattern "yyyy/M/d" and the output pattern
                    ' "gjjMMdd". When Birth_date is Nothing, the column stays Nothing.
                    strValue = commonPLayer.EditYMD("yyyy/M/d", record.Birth_date, "gjjMMdd")
                End If

                list2.Add(strValue)                     'KOE00070:生年月日
                list2.Add(record.Stinsh_zkgr_kbn)  'KOE00080:区分(続柄)
                list2.Add(record.Shgto_niyo_mei)   'KOE00090:氏名(フリガナ)
                '@20190319 start
                list2.Add(record.Koj_kngk)
                '@20190319 end
                listList.Add(list2)
                list2 = New List(Of Object)()
            Next

            ' This is written even when _t212snkb2jgsms is empty.
            SetElementValueList(xElement.Element("ABE00010"), listOut, lNum, strData, listList)

            '所得税の所得控除の内訳
            '***  内訳:配偶者特別控除 ***'
            '>>屋号(控除対象配偶者)
            SetSingleElementValue(xElement, "ABF00000", 0, _t201snkb2.Tkri_tkyo_jobn_mei, "WORD")
            '<<

            '>>氏名(源泉対象控除対象配偶者)
            SetSingleElementValue(xElement, "ABH00020", 0, _t201snkb2.Sngi_gnin_mei, "WORD")
            '<<

            strValue = Nothing
            '>>生年月日(源泉対象控除対象配偶者)
            If _t201snkb2.Sngi_hsse_date IsNot Nothing Then
                ' This uses the same conversion as for the dependants; a Nothing Sngi_hsse_date
                ' leaves strValue Nothing for ABH00030.
                strValue = commonPLayer.EditYMD("yyyy/M/d", _t201snkb2.Sngi_hsse_date, "gjjMMdd")
            End If

            SetSingleElementValue(xElement, "ABH00030", 0, strValue, "DATE")
            '<<

            '>>区分(続柄)(源泉対象控除対象配偶者)
            SetSingleElementValue(xElement, "ABH00040", 0, _t201snkb2.Sngi_ssn_shri_mei, "WORD")
            '<<

            '>>金額(源泉徴収対象配偶者の合計所得金額)
            SetSingleElementValue(xElement, "ABH00050", 0, _t201snkb2.Sngi_kngk, "MONEY")
            '<<

            '>>内訳:配偶者特別控除金額(源泉徴収された税額)
            '>>金額(源泉徴収された税額の合計額)
            SetSingleElementValue(xElement, "ABH00060", 0, _t201snkb2.Ztssnkoj_htn_kngk, "MONEY")
            '<<

            '>>金額(差引所得税額等)
            SetSingleElementValue(xElement, "ABH00070", 0, _t201snkb2.Saigi_knrn_shsts_kngk, "MONEY")

            '>>内訳：小計
            listOut = New List(Of String)()
            strData = New List(Of String)()
            lNum = New List(Of Short)()
            listList = New List(Of List(Of Object))()
            list2 = New List(Of Object)()

            ' These are the three columns for ABH00120. Six rows follow unconditionally (three
            ' Shkihkn rows, then three Kysi rows), so the table always has six rows even when
            ' their fields are empty.
            listOut.Add("ABH00130")
            lNum.Add(0)
            strData.Add("WORD")
            listOut.Add("ABH00140")
            lNum.Add(0)
            strData.Add("MONEY")
            listOut.Add("ABH00580")
            lNum.Add(0)
            strData.Add("MONEY")

            '内訳(翌年に繰り越される特定寄附金控除証明の適用額合計)を設定
            list2 = New List(Of Object)()

            ' GetInCode maps the stored name through table "421". A result of "0", "2" or "1"
            ' replaces the name with a fixed label, and any other result, including Nothing, keeps
            ' the stored name. Calling Equals on the literal means a Nothing result simply fails
            ' each test instead of throwing.
            strValue = commonPLayer.GetInCode("421", _t201snkb2.Shkihkn1_shri_mei, _t006cd)
            If "0".Equals(strValue) Then
                list2.Add("小規模企業共済掛金")
            ElseIf "2".Equals(strValue) Then
                list2.Add("心身障害者扶養共済")
            ElseIf "1".Equals(strValue) Then
                list2.Add("個人型年金加入掛金")
            Else
                list2.Add(_t201snkb2.Shkihkn1_shri_mei)
            End If

            ' Columns two and three are the raw Shkihkn1 amount fields. The same three-step
            ' pattern repeats for Shkihkn2 and Shkihkn3 and then Kysi1 to Kysi3.
            list2.Add(_t201snkb2.Shkihkn1_shhri_kngk)
            list2.Add(_t201snkb2.Shkihkn1_nnchigi_kngk)
            listList.Add(list2)

            '内訳(翌年に繰り越される特定寄附金控除証明の適用額合計)を設定
            list2 = New List(Of Object)()

            strValue = commonPLayer.GetInCode("421", _t201snkb2.Shkihkn2_shri_mei, _t006cd)
            If "0".Equals(strValue) Then
                list2.Add("小規模企業共済掛金")
            ElseIf "2".Equals(strValue) Then
                list2.Add("心身障害者扶養共済")
            ElseIf "1".Equals(strValue) Then
                list2.Add("個人型年金加入掛金")
            Else
                list2.Add(_t201snkb2.Shkihkn2_shri_mei)
            End If

            list2.Add(_t201snkb2.Shkihkn2_shhri_kngk)
            list2.Add(_t201snkb2.Shkihkn2_nnchigi_kngk)
            listList.Add(list2)

            '内訳(翌年に繰り越される特定寄附金控除証明の適用額合計)を設定
            list2 = New List(Of Object)()

            strValue = commonPLayer.GetInCode("421", _t201snkb2.Shkihkn3_shri_mei, _t006cd)
            If "0".Equals(strValue) Then
                list2.Add("小規模企業共済掛金")
            ElseIf "2".Equals(strValue) Then
                list2.Add("心身障害者扶養共済")
            ElseIf "1".Equals(strValue) Then
                list2.Add("個人型年金加入掛金")
            Else
                list2.Add(_t201snkb2.Shkihkn3_shri_mei)
            End If

            list2.Add(_t201snkb2.Shkihkn3_shhri_kngk)
            list2.Add(_t201snkb2.Shkihkn3_nnchigi_kngk)
            listList.Add(list2)

            '内訳(翌年以降に控除することができる繰越額)＿追加
            list2 = New List(Of Object)()

            ' Kysi rows pass the Kysi*_kkkn_mei names to the lookup and otherwise follow the same
            ' label mapping as the Shkihkn rows.
            strValue = commonPLayer.GetInCode("421", _t201snkb2.Kysi1_kkkn_mei, _t006cd)
            If "0".Equals(strValue) Then
                list2.Add("小規模企業共済掛金")
            ElseIf "2".Equals(strValue) Then
                list2.Add("心身障害者扶養共済")
            ElseIf "1".Equals(strValue) Then
                list2.Add("個人型年金加入掛金")
            Else
                list2.Add(_t201snkb2.Kysi1_kkkn_mei)
            End If

            list2.Add(_t201snkb2.Kysi1_shhri_kngk)
            list2.Add(_t201snkb2.Kysi1_nnchigi_kngk)
            listList.Add(list2)

            '内訳(翌年以降に控除することができる繰越額)＿追加
            list2 = New List(Of Object)()

            strValue = commonPLayer.GetInCode("421", _t201snkb2.Kysi2_kkkn_mei, _t006cd)
            If "0".Equals(strValue) Then
                list2.Add("小規模企業共済掛金")
            ElseIf "2".Equals(strValue) Then
                list2.Add("心身障害者扶養共済")
            ElseIf "1".Equals(strValue) Then
                list2.Add("個人型年金加入掛金")
            Else
                list2.Add(_t201snkb2.Kysi2_kkkn_mei)
            End If

            list2.Add(_t201snkb2.Kysi2_shhri_kngk)
            list2.Add(_t201snkb2.Kysi2_nnchigi_kngk)
            listList.Add(list2)

            '内訳(翌年以降に控除することができる繰越額)＿追加
            list2 = New List(Of Object)()

            strValue = commonPLayer.GetInCode("421", _t201snkb2.Kysi3_kkkn_mei, _t006cd)
            If "0".Equals(strValue) Then
                list2.Add("小規模企業共済掛金")
            ElseIf "2".Equals(strValue) Then
                list2.Add("心身障害者扶養共済")
            ElseIf "1".Equals(strValue) Then
                list2.Add("個人型年金加入掛金")
            Else
                list2.Add(_t201snkb2.Kysi3_kkkn_mei)
            End If

            list2.Add(_t201snkb2.Kysi3_shhri_kngk)
            list2.Add(_t201snkb2.Kysi3_nnchigi_kngk)
            listList.Add(list2)

            ' The list is written under ABH00120 only after all six rows are in listList.
            SetElementValueList(xElement.Element("ABH00120"), listOut, lNum, strData, listList)
            '<<

            '所得税の所得控除の内訳
            '***  内訳:生命保険料控除 ***'
            '>>金額(一般の生命保険料の金額(源泉徴収分))
            strValue = Nothing
            ' ABH00215 is tagged WORD, so it carries either the fixed label text, when
            ' Semei_gnsn_flg is True, or Gk_shn_ippnhkn_kngk as text from EditKingaku.
            If _t203sytkj1.Semei_gnsn_flg = True Then
                strValue = "源泉徴収分"
            Else
                strValue = commonPLayer.EditKingaku(_t201snkb2.Gk_shn_ippnhkn_kngk)
            End If

            SetSingleElementValue(xElement, "ABH00215", 0, strValue, "WORD")
            '<<

            SetSingleElementValue(xElement, "ABH00217", 0, commonPLayer.EditKingaku(_t201snkb2.Shn_ippnhkn_nnchigi_kngk), "WORD")

            '>>金額(一般の生命保険料の金額)
            SetSingleElementValue(xElement, "ABH00220", 0, commonPLayer.EditKingaku(_t201snkb2.Gk_ippnhkn_kngk), "WORD")
            '<<

            SetSingleElementValue(xElement, "ABH00222", 0, commonPLayer.EditKingaku(_t201snkb2.Ippnhkn_nnchigi_kngk), "WORD")

            '>>金額（介護医療保険料等の金額）
            SetSingleElementValue(xElement, "ABH00225", 0, commonPLayer.EditKingaku(_t201snkb2.Gk_shn_kjnnnkn_kngk), "WORD")
            '>>金額（介護医療保険料等の金額）
            SetSingleElementValue(xElement, "ABH00227", 0, commonPLayer.EditKingaku(_t201snkb2.Shn_kjnnnkn_nnchigi_kngk), "WORD")

            ' These paired amounts are formatted by EditKingaku first and written as WORD, unlike
            ' the MONEY fields elsewhere, which pass the raw value.
            SetSingleElementValue(xElement, "ABH00230", 0, commonPLayer.EditKingaku(_t201snkb2.Gk_kjnnnkn_kngk), "WORD")
            SetSingleElementValue(xElement, "ABH00232", 0, commonPLayer.EditKingaku(_t201snkb2.Kjnnnkn_nnchigi_kngk), "WORD")

            SetSingleElementValue(xElement, "ABH00235", 0, commonPLayer.EditKingaku(_t201snkb2.Gk_kighkn_kngk), "WORD")
            SetSingleElementValue(xElement, "ABH00237", 0, commonPLayer.EditKingaku(_t201snkb2.Kighkn_nnchigi_kngk), "WORD")

            '>>金額(旧長期損害保険料の金額)
            strValue = Nothing
            ' This makes the same choice as for ABH00215: the label text when Jisn_gnsn_flg is
            ' True, otherwise the formatted Gk_jshnhkn_kngk.
            If _t203sytkj1.Jisn_gnsn_flg = True Then
                strValue = "源泉徴収分"
            Else
                strValue = commonPLayer.EditKingaku(_t201snkb2.Gk_jshnhkn_kngk)
            End If

            SetSingleElementValue(xElement, "ABH00250", 0, strValue, "WORD")
            '<<

            SetSingleElementValue(xElement, "ABH00255", 0, commonPLayer.EditKingaku(_t201snkb2.Jshnhkn_nnchigi_kngk), "WORD")

            '>>金額(長期損害保険料の金額)
            SetSingleElementValue(xElement, "ABH00260", 0, commonPLayer.EditKingaku(_t201snkb2.Gk_qchkhkn_kngk), "WORD")
            SetSingleElementValue(xElement, "ABH00265", 0, commonPLayer.EditKingaku(_t201snkb2.Qchkhkn_nnchigi_kngk), "WORD")
            '<<

            '>>損害保険会社等の名称
            SetSingleElementValue(xElement, "ABH00280", 0, _t201snkb2.Kfsk_shozi_meish_mei, "WORD")
            '<<

            '>>金額(還付金額の計)
            SetSingleElementValue(xElement, "ABH00300", 0, _t201snkb2.Kfkn_kngk, "MONEY")
            '<<

            strValue = Nothing
            '控除額が著しく低いことの要件への該当 ABH00350
            If _t201snkb2.Kaf_koj_kngk = True Then
                ' Most FLAG fields from here on follow one rule: "1" when the field is True and
                ' "2" in every other case, so any value that is not True writes "2".
                strValue = "1"
            Else
                strValue = "2"
            End If

            SetSingleElementValue(xElement, "ABH00350", 0, strValue, "FLAG")
            '前年国外居住親族支払い有
            '前年国外居住親族仕送額該当
            strValue = Nothing
            ' These four checks are not exclusive, and each True flag overwrites the one before,
            ' so the last True flag wins. For example, Kaf_koj_sibts_flg and Kaf_koj_mkkn_flg both
            ' True gives "4", and no True flag leaves Nothing.
            If _t201snkb2.Kaf_koj_sibts_flg = True Then
                strValue = "1"
            End If

            If _t201snkb2.Kaf_koj_rkn_flg = True Then
                strValue = "2"
            End If

            If _t201snkb2.Kaf_koj_sesfme_flg = True Then
                strValue = "3"
            End If

            If _t201snkb2.Kaf_koj_mkkn_flg = True Then
                strValue = "4"
            End If

            SetSingleElementValue(xElement, "ABH00360", 0, strValue, "FLAG")

            strValue = Nothing

            If _t201snkb2.Htroy_koj_flg = True Then
                strValue = "1"
            Else
                strValue = "2"
            End If

            SetSingleElementValue(xElement, "ABH00365", 0, strValue, "FLAG")

            strValue = Nothing

            If _t201snkb2.Knrogkse_koj_kngk = True Then
                strValue = "1"
            Else
                strValue = "2"
            End If

            SetSingleElementValue(xElement, "ABH00380", 0, strValue, "FLAG")

            strValue = Nothing
            '着しく低い理由への該当
            If _t201snkb2.Knrogkse_koj_nnchigi_snshgksi_flg = True Then
                strValue = "1"
            Else
                strValue = "2"
            End If

            SetSingleElementValue(xElement, "ABH00600", 0, strValue, "FLAG")

            '***  内訳:障害者控除 ***'
            '>>内訳:障害者控除:所得者の障害者区分(本人)
            strValue = Nothing
            If _t201snkb2.Shgish_flg = True Then
                strValue = "1"
            Else
                strValue = "2"
            End If

            SetSingleElementValue(xElement, "ABH00610", 0, strValue, "FLAG")
            '<<

            '>>内訳:障害者控除:所得者の特別障害者区分(本人)
            strValue = Nothing
            If _t201snkb2.Shgish_tkbt_flg = True Then
                strValue = "1"
            Else
                strValue = "2"
            End If

            SetSingleElementValue(xElement, "ABH00620", 0, strValue, "FLAG")
            '<<

            '***  内訳:寡婦(寡夫)控除 ***'
            SetSingleElementValue(xElement, "ABY00020", 0, _t201snkb2.Higush_shme_mei, "WORD")

            '個人番号
            '@20190812
            strNumber = Nothing
            ' The spouse number comes from a separate getter that takes no index, and an empty
            ' result becomes Nothing.
            strNumber = _MyNumberItems.Get配偶者マイナンバー()
            strValue = If(String.IsNullOrEmpty(strNumber), Nothing, strNumber)
            SetSingleElementValue(xElement, "ABY00030", 0, strValue, "NUMBER")

            strValue = Nothing
            '>>生年月日(寡婦(寡夫)控除の所得者の前年の所得金額をいう。)
            If _t201snkb2.Higush_birth_date IsNot Nothing Then
                strValue = commonPLayer.EditYMD("yyyy/M/d", _t201snkb2.Higush_birth_date, "gjjMMdd")
            End If

            SetSingleElementValue(xElement, "ABY00040", 0, strValue, "DATE")

            strValue = Nothing
            '内訳:寡婦(寡夫)控除の所得者の障害者区分
            If _t201snkb2.Higush_shgish_flg = True Then
                strValue = "1"
            Else
                strValue = "2"
            End If

            SetSingleElementValue(xElement, "ABY00060", 0, strValue, "FLAG")

            strValue = Nothing
            '内訳:寡婦(寡夫)控除の所得者の特別障害者区分
            If _t201snkb2.Higush_shgish_tkbt_flg = True Then
                strValue = "1"
            Else
                strValue = "2"
            End If

            SetSingleElementValue(xElement, "ABY00070", 0, strValue, "FLAG")

            strValue = Nothing
            '寡婦(寡夫)控除の所得者の国外居住親族区分
            If _t201snkb2.Higush_kokugai_kyoju_flg = True Then
                strValue = "1"
            Else
                strValue = "2"
            End If

            SetSingleElementValue(xElement, "ABY00090", 0, strValue, "FLAG")

            strValue = Nothing
            '寡婦(寡夫)控除の所得者の扶養親族区分
            If _t201snkb2.Higush_nencho_flg = True Then
                strValue = "1"
            Else
                strValue = "2"
            End If

            SetSingleElementValue(xElement, "ABY00100", 0, strValue, "FLAG")

            strValue = Nothing

            '同一生計配偶者又は扶養親族区分（住民税）
            If _t201snkb2.Higush_jutk_flg = True Then
                strValue = "1"
            Else
                strValue = "2"
            End If

            SetSingleElementValue(xElement, "ABY00105", 0, strValue, "FLAG")

            '配偶者（本人から見て）の所得金額の要件への該当（住民税）
            strValue = Nothing
            If _t201snkb2.Higush_jumnze_douitsu_flg = True Then
                strValue = "1"
            Else
                strValue = "2"
            End If

            SetSingleElementValue(xElement, "ABY00120", 0, strValue, "FLAG")

            strValue = Nothing

            '別居の場合の扶養親族等（住民税）
            If _t201snkb2.Higush_jumnze_bekkyo_flg = True Then
                strValue = "1"
            Else
                strValue = "2"
            End If

            SetSingleElementValue(xElement, "ABY00130", 0, strValue, "FLAG")

            strValue = Nothing

            '寡婦（寡夫）いずれにも該当
            If _t201snkb2.Higush_other_kbn = 1 Then
                ' Only the values 1 and 2 pass through to ABY00135. Any other Higush_other_kbn,
                ' such as 0, writes an empty string rather than Nothing.
                strValue = "1"
            ElseIf _t201snkb2.Higush_other_kbn = 2 Then
                strValue = "2"
            Else
                strValue = ""
            End If

            SetSingleElementValue(xElement, "ABY00135", 0, strValue, "NUMBER")

            '***  内訳:寡婦(寡夫)控除対象となる子 ***'
            listOut = New List(Of String)()
            ' These are the twelve columns for ABY00150; the row loop further down adds exactly
            ' twelve values per kept record, in this order.
            strData = New List(Of String)()
            lNum = New List(Of Short)()
            listList = New List(Of List(Of Object))()
            list2 = New List(Of Object)()

            listOut.Add("ABY00160")
            lNum.Add(0)
            strData.Add("WORD")
            listOut.Add("ABY00170")
            lNum.Add(0)
            strData.Add("NUMBER")
            listOut.Add("ABY00180")
            lNum.Add(0)
            strData.Add("WORD")
            listOut.Add("ABY00190")
            lNum.Add(0)
            strData.Add("DATE")
            listOut.Add("ABY00210")
            lNum.Add(0)
            strData.Add("FLAG")
            listOut.Add("ABY00220")
            lNum.Add(0)
            strData.Add("FLAG")
            listOut.Add("ABY00235")
            lNum.Add(0)
            strData.Add("NUMBER")
            listOut.Add("ABY00250")
            lNum.Add(0)
            strData.Add("FLAG")
            listOut.Add("ABY00255")
            lNum.Add(0)
            strData.Add("FLAG")

            listOut.Add("ABY00270")
            lNum.Add(0)
            strData.Add("FLAG")
            listOut.Add("ABY00280")
            lNum.Add(0)
            strData.Add("FLAG")
            listOut.Add("ABY00285")
            lNum.Add(0)
            strData.Add("NUMBER")

            '内訳(寡婦(寡夫)控除対象となる子)のデータを作成する
            Dim list3 As New List(Of Tuple(Of Boolean, T213_sytkj2fysms, Integer))
            ' The first pass over _t213sytkj2fysms either drops each record or adds it to list3 as
            ' a tuple of group flag, record and original index. The flag is True for records in
            ' the Chsi_kjo_flg branch and False for the others. Records without a Birth_date are
            ' always dropped, which lets later calls to New Age(yy.Birth_date) run without a
            ' Nothing date.
            For i As Integer = 0 To _t213sytkj2fysms.Count - 1
                Dim yy As T213_sytkj2fysms = _t213sytkj2fysms(i)

                If yy.Birth_date IsNot Nothing Then
                    Dim ageKoufYoshu As New Age(yy.Birth_date)

                    If yy.Chsi_kjo_flg = True Then
                        ' A Chsi_kjo_flg record joins the True group when Kyy_shny_kngk exceeds
                        ' 8,500,000 and either Shgish_kbn is 1 or IsUnder23 holds for Kaik_nend.
                        ' Otherwise it joins only if Jutk_flg is True, and else it is dropped. For
                        ' example, an income of 9,000,000 with Shgish_kbn 1 qualifies even when
                        ' Jutk_flg is False.
                        If _t200snkb1.Kyy_shny_kngk > 8500000D _
                            AndAlso (yy.Shgish_kbn = 1 OrElse ageKoufYoshu.IsUnder23(_t200snkb1.Kaik_nend)) Then

                            list3.Add(Tuple.Create(True, yy, i))
                            Continue For
                        End If

                        If yy.Jutk_flg = True Then
                            list3.Add(Tuple.Create(True, yy, i))
                        End If
                    Else
                        ' A record outside the Chsi_kjo_flg branch joins the False group on the
                        ' first of three tests that passes. The tests are, in order:
                        ' Tigk_gnzi_hgito_flg is Nothing or False; IsUnder16 holds for Kaik_nend;
                        ' Aoir_sn_flg is True or Nencho_tekiyou_bunrui_kojo_gokei is Nothing. If
                        ' none passes, the record is dropped.
                        If IsNothing(yy.Tigk_gnzi_hgito_flg) OrElse Not yy.Tigk_gnzi_hgito_flg Then
                            list3.Add(Tuple.Create(False, yy, i))
                            Continue For
                        End If

                        If ageKoufYoshu.IsUnder16(_t200snkb1.Kaik_nend) Then
                            list3.Add(Tuple.Create(False, yy, i))
                            Continue For
                        End If

                        If _t207snkknr.Aoir_sn_flg OrElse IsNothing(_t204sytkj2.Nencho_tekiyou_bunrui_kojo_gokei) Then
                            list3.Add(Tuple.Create(False, yy, i))
                            Continue For
                        End If
                    End If
                End If
            Next

            ' Unlike the other tables, ABY00150 is written only when at least one record was kept,
            ' so an empty list3 leaves that element untouched by this method.
            If list3.Count > 0 Then
                For iCount As Integer = 0 To list3.Count - 1
                    Dim yy As T213_sytkj2fysms = list3(iCount).Item2
                    Dim blnJutk As Boolean = list3(iCount).Item1
                    ' eIndex is the position in _t213sytkj2fysms, not in list3, so the number
                    ' lookup stays aligned after dropped records. For example, if records 0 and 2
                    ' are kept, the second row asks for index 2.
                    Dim eIndex As Integer = list3(iCount).Item3

                    list2.Add(yy.Shme_mei) 'KOE00130:氏名(フリガナ)

                    ' A True-group record with Jutk_flg not True (one that qualified through the
                    ' income test) gets Nothing as its number without a lookup. Every other row
                    ' looks up kind 2 at eIndex.
                    If blnJutk AndAlso Not yy.Jutk_flg Then
                        list2.Add(Nothing) 'KOE00135:個人番号
                    Else
                        strNumber = Nothing
                        strNumber = _MyNumberItems.Getマイナンバー(2, eIndex)
                        strValue = If(String.IsNullOrEmpty(strNumber), Nothing, strNumber)
                        list2.Add(strValue)                     'KOE00135:個人番号
                    End If

                    list2.Add(yy.Stinsh_zkgr_kbn) '内訳(寡婦(寡夫)控除対象となる子)の続柄区分

                    strValue = Nothing
                    If yy.Birth_date IsNot Nothing Then
                        strValue = commonPLayer.EditYMD("yyyy/M/d", yy.Birth_date, "gjjMMdd")
                    End If
                    list2.Add(strValue)     '内訳(寡婦(寡夫)控除対象となる子)の生年月日

                    ' For the True group both disability columns are fixed at "2". For the False
                    ' group the first is "1" only when Shgish_kbn is 0 and the second is "1" only
                    ' when Shgish_kbn is 1, so Shgish_kbn 1 gives "2" then "1".
                    If blnJutk = True Then
                        list2.Add("2") 'KOE00160:国税の障害者区分
                    Else
                        If yy.Shgish_kbn = 0 Then
                            list2.Add("1") 'KOE00160:国税の障害者区分
                        Else
                            list2.Add("2") 'KOE00160:国税の障害者区分
                        End If
                    End If

                    If blnJutk = True Then
                        list2.Add("2") 'KOE00170:住民税の障害者区分
                    Else
                        If yy.Shgish_kbn = 1 Then
                            list2.Add("1") 'KOE00170:住民税の障害者区分
                        Else
                            list2.Add("2") 'KOE00170:住民税の障害者区分
                        End If
                    End If

                    ' In the True group, "5" is written only when Jutk_flg is True and
                    ' Kokugai_kyoju_kbn is 5; otherwise an empty string is written. In the False
                    ' group, values 1 to 5 are copied as text and any other value, such as 0,
                    ' becomes an empty string.
                    If blnJutk = True Then
                        If yy.Jutk_flg = True Then
                            If yy.Kokugai_kyoju_kbn = 5 Then
                                strValue = "5"
                            Else
                                strValue = ""
                            End If
                            list2.Add(strValue) 'KOE00180:国外居住区分 住民税
                        Else
                            list2.Add("") 'KOE00180:国外居住区分 住民税
                        End If
                    Else
                        If yy.Kokugai_kyoju_kbn = 1 Then
                            strValue = "1"
                        ElseIf yy.Kokugai_kyoju_kbn = 2 Then
                            strValue = "2"
                        ElseIf yy.Kokugai_kyoju_kbn = 3 Then
                            strValue = "3"
                        ElseIf yy.Kokugai_kyoju_kbn = 4 Then
                            strValue = "4"
                        ElseIf yy.Kokugai_kyoju_kbn = 5 Then
                            strValue = "5"
                        Else
                            strValue = ""
                        End If
                        list2.Add(strValue) 'KOE00180:国外居住区分 住民税
                    End If
                    'ニート対応できないため。みなし
                    If blnJutk = True Then
                        ' The True group always writes "2" here; the False group writes "1" only
                        ' when Nnch_flg is True.
                        list2.Add("2")
                    Else
                        If yy.Nnch_flg = True Then
                            strValue = "1"
                        Else
                            strValue = "2"
                        End If
                        list2.Add(strValue)
                    End If

                    ' This column is "1" only for a True-group record whose Jutk_flg is True;
                    ' every False-group record writes "2".
                    If blnJutk = True Then
                        If yy.Jutk_flg = True Then
                            strValue = "1"
                        Else
                            strValue = "2"
                        End If
                        list2.Add(strValue)
                    Else
                        list2.Add("2")
                    End If

                    If blnJutk = True Then
                        list2.Add("2")
                    Else
                        ' Birth_date cannot be Nothing here because the first pass dropped such
                        ' records. A False-group record writes "1" when IsUnder16 holds for
                        ' Kaik_nend.
                        If (New Age(yy.Birth_date)).IsUnder16(_t200snkb1.Kaik_nend) Then '齢計算
                            list2.Add("1")
                        Else
                            list2.Add("2")
                        End If
                    End If

                    ' A Nothing Doky_kbn writes "1", the same as any nonzero value; only an
                    ' explicit 0 writes "2".
                    If yy.Doky_kbn IsNot Nothing Then
                        If yy.Doky_kbn <> 0 Then
                            list2.Add("1")
                        Else
                            list2.Add("2")
                        End If
                    Else
                        list2.Add("1")
                    End If

                    ' The twelfth column defaults to an empty string. For the True group it
                    ' becomes "1" when the same income and age test from the first pass holds, so
                    ' a record kept only through Jutk_flg stays empty. For the False group it
                    ' becomes "2" when Tigk_gnzi_hgito_flg is Nothing or False.
                    strValue = ""

                    '20210214:	イーガブ紙黒 098.障害者控除に該当する寡婦（寡夫）対象子に関する満70歳以上判定の修正
                    '＊＊＊障害と特別障害の場合、「被扶養者に関する事項」が満70歳以上であれば一度「はい」に反転することを促すフラグを立てる処理
                    If blnJutk Then
                        Dim ageKoufYokai As New Age(yy.Birth_date)
                        If _t200snkb1.Kyy_shny_kngk > 8500000D _
                                AndAlso (yy.Shgish_kbn = 1 OrElse ageKoufYokai.IsUnder23(_t200snkb1.Kaik_nend)) Then
                            strValue = "1"
                        End If
                    Else
                        If IsNothing(yy.Tigk_gnzi_hgito_flg) _
                        OrElse Not yy.Tigk_gnzi_hgito_flg Then
                            strValue = "2"
                        End If
                    End If

                    list2.Add(strValue)

                    listList.Add(list2)
                    list2 = New List(Of Object)()
                Next

                'KOZ00140特定扶養親族:人数、KOD00090人数(特定)
                SetElementValueList(xElement.Element("ABY00150"), listOut, lNum, strData, listList)
            End If

            '***  内訳:勤労学生控除 ***'
            strValue = Nothing
            ' If both Jumnze flags are True, the second assignment wins and "2" is written; if
            ' neither is True, ABI00010 gets Nothing.
            If _t201snkb2.Jumnze_tkbts_chsh_kngk = True Then
                strValue = "1"
            End If

            If _t201snkb2.Jumnze_fts_chsh_kngk = True Then
                strValue = "2"
            End If

            SetSingleElementValue(xElement, "ABI00010", 0, strValue, "FLAG")

            '>>内訳:勤労学生控除:勤労学生控除の対象となる所得者(本人)の屋号又は氏名
            SetSingleElementValue(xElement, "ABI00030", 0, _t201snkb2.Bky_koj_shme_mei, "WORD")
            '>>内訳:勤労学生控除:勤労学生控除の対象となる所得者(本人)の事業所・学校名称等
            SetSingleElementValue(xElement, "ABI00040", 0, _t201snkb2.Bky_koj_jush_mei, "WORD")

            ' strValue is not reset before this test, but both branches assign it, so the ABI00010
            ' value cannot carry over into ABI00045.
            If _t201snkb2.Bky_koj_kkgi_kyj = True Then
                strValue = "1"
            Else
                strValue = "2"
            End If
            '<<

            SetSingleElementValue(xElement, "ABI00045", 0, strValue, "FLAG")

            '***  内訳:勤労学生控除の対象となる所得者(本人)の配偶者等 ***'
            '>>内訳:勤労学生控除の対象となる所得者(本人)の配偶者等:氏名
            SetSingleElementValue(xElement, "ABI00060", 0, _t201snkb2.Kojtish_higush_shme_mei, "WORD")
            '<<

            '>>内訳:勤労学生控除の対象となる所得者(本人)の配偶者等:控除対象配偶者又は扶養親族に該当する金額
            SetSingleElementValue(xElement, "ABI00070", 0, _t201snkb2.Kojtish_higush_kyyo_kngk, "MONEY")
            '<<

            '***  内訳:勤労学生控除の対象となる所得者(本人)の事業所得、給与所得、雑所得又は総所得金額に算入される譲渡所得等に係る特別控除額の計 ***'
            '>>内訳:勤労学生控除の対象となる所得者(本人)の上記以外の所得に係る課税の種類:第一種金額
            SetSingleElementValue(xElement, "ABI00090", 0, _t201snkb2.Hito_jumnze_tkri_kngk, "MONEY")
            '<<

            '>>内訳:勤労学生控除の対象となる所得者(本人)の上記以外の所得に係る課税の種類:第二種金額
            SetSingleElementValue(xElement, "ABI00100", 0, _t201snkb2.Hkyjush_tkri_kngk, "MONEY")
            '<<

            SetSingleElementValue(xElement, "ABI00104", 0, _t201snkb2.Hito_wrgk_koj_kngk, "MONEY")
            ' The MONEY fields in this run pass their raw field values straight through, without
            ' EditKingaku.
            SetSingleElementValue(xElement, "ABI00106", 0, _t201snkb2.Kbsk_jotshtk_wrgk_koj_kngk, "MONEY")

            '***  内訳:源泉徴収の対象となる寡婦(寡夫)控除、勤労学生控除及び配偶者特別控除 ***'
            '>>内訳:源泉徴収の対象となる寡婦(寡夫)控除、勤労学生控除及び配偶者特別控除：課税の種類：第一種金額
            SetSingleElementValue(xElement, "ABI00240", 0, _t201snkb2.Kfkn_zegk_koj_tdfkn_kngk, "MONEY")
            '<<

            '>>内訳:源泉徴収の対象となる寡婦(寡夫)控除、勤労学生控除及び配偶者特別控除:課税の種類:第二種金額
            SetSingleElementValue(xElement, "ABI00250", 0, _t201snkb2.Kfkn_zegk_koj_nssk_kngk, "MONEY")
            '<<
            '>>内訳:翌年以降に控除することができる繰越額:第一種
            SetSingleElementValue(xElement, "ABI00270", 0, _t201snkb2.Kfkn_jor_stei_tdfkn_kngk, "MONEY")
            '>>内訳:翌年以降に控除することができる繰越額:第二種
            SetSingleElementValue(xElement, "ABI00280", 0, _t201snkb2.Kfkn_jor_stei_shchsn_kngk, "MONEY")

            '***  内訳:退職所得の場合の障害者控除の適用判定 ***'
            '>>内訳:退職所得の場合の障害者控除の適用判定:所得者（配偶者又は親族）の氏名
            SetSingleElementValue(xElement, "ABI00410", 0, _t201snkb2.Tishkshtk_ar_shnzk_shmi, "WORD")

            '個人番号
            '@20190612:mod_start
            strNumber = Nothing
            ' This number getter also takes no index, and an empty result becomes Nothing before
            ' ABI00420 is written.
            strNumber = _MyNumberItems.Get退職所得親族マイナンバー()
            strValue = If(String.IsNullOrEmpty(strNumber), Nothing, strNumber)
            '@20190612:mod_end

            SetSingleElementValue(xElement, "ABI00420", 0, strValue, "NUMBER")

            '>>内訳:退職所得の場合の障害者控除の適用判定:障害者控除の対象となる者（寡婦（寡夫）の場合その所得者の子）の続柄
            SetSingleElementValue(xElement, "ABI00430", 0, _t201snkb2.Tishkshtk_ar_shnzk_tsdkgr, "WORD")

            strValue = Nothing
            '>>内訳:退職所得の場合の障害者控除の適用判定:障害者控除の対象となる者（寡婦（寡夫）の場合その所得者の子）の生年月日
            If _t201snkb2.Tishkshtk_ar_shnzk_birth_date IsNot Nothing Then
                ' This is the same EditYMD conversion as above; a Nothing birth date writes
                ' Nothing under the DATE tag.
                strValue = commonPLayer.EditYMD("yyyy/M/d", _t201snkb2.Tishkshtk_ar_shnzk_birth_date, "gjjMMdd")
            End If

            SetSingleElementValue(xElement, "ABI00440", 0, strValue, "DATE")

            '>>内訳:退職所得の場合の障害者控除の適用判定:退職所得の場合の障害者控除の対象となる退職所得金額
            SetSingleElementValue(xElement, "ABI00450", 0, _t201snkb2.Tishkshtk_igi_shtk_kngk, "MONEY")

            strValue = Nothing
            '>>内訳:退職所得の場合の障害者控除の適用判定:所得者の障害者区分(本人)
            If _t201snkb2.Tishkshtk_ar_shnzk_shgish_flg = True Then
                strValue = "1"
            Else
                strValue = "2"
            End If

            SetSingleElementValue(xElement, "ABI00470", 0, strValue, "FLAG")

            strValue = Nothing
            '>>内訳:退職所得の場合の障害者控除の適用判定:所得者の障害者区分:所得者の特別障害者区分(本人)
            If _t201snkb2.Tishkshtk_ar_shnzk_shgish_tkbt_flg = True Then
                strValue = "1"
            Else
                strValue = "2"
            End If

            SetSingleElementValue(xElement, "ABI00480", 0, strValue, "FLAG")

            strValue = Nothing
            '内訳:退職所得の場合の障害者控除の適用判定:控除対象となる扶養親族又は配偶者に該当するかどうか(対象年において障害者控除の対象となる者のうち同一生計配偶者及び扶養親族に係る部分の判定に限る)
            If _t201snkb2.Tishkshtk_ar_shnzk_snt_chsi_flg Then
                ' This test and the next use the field directly instead of comparing it with True,
                ' but each still yields "1" or "2".
                strValue = "1"
            Else
                strValue = "2"
            End If

            SetSingleElementValue(xElement, "ABI00490", 0, strValue, "FLAG")

            strValue = Nothing
            '>>内訳:退職所得の場合の障害者控除の適用判定:寡婦（寡夫）に該当するかどうか
            If _t201snkb2.Tishkshtk_ar_shnzk_kf_flg Then
                strValue = "1"
            Else
                strValue = "2"
            End If

            SetSingleElementValue(xElement, "ABI00510", 0, strValue, "FLAG")

            strValue = Nothing
            '内訳:退職所得の場合の障害者控除の適用判定:勤労学生に該当するかどうか
            If _t201snkb2.Tishkshtk_ar_shnzk_htroy_flg = True Then
                strValue = "1"
            Else
                strValue = "2"
            End If

            SetSingleElementValue(xElement, "ABI00520", 0, strValue, "FLAG")

            '控除証明書番号
            SetSingleElementValue(xElement, "ABI00130", 0, _t201snkb2.Hkze_shtk_no, "NUMBER")
            '所得税法等の一部を改正する法律(昭和59年法律第34号)第8条の額
            SetSingleElementValue(xElement, "ABI00140", 0, _t201snkb2.Hkze_shtk_kngk, "MONEY")
            '新契約等に係る旧生命保険料の金額
            SetSingleElementValue(xElement, "ABI00150", 0, _t201snkb2.Snektssn_tkrimae_fdsn_shtk_kngk, "MONEY")
            '順次施行日以後に締結した長期損害保険契約等に係る保険料の合計額
            SetSingleElementValue(xElement, "ABI00170", 0, _t201snkb2.Fdsn_shtk_sshk_aoir_koj_kngk, "MONEY")
            '順次施行日以後に締結した保険契約等に係る保険料の合計額
            SetSingleElementValue(xElement, "ABI00180", 0, _t201snkb2.Jtyssn_jot_snshts_kngk, "MONEY")

            strValue = Nothing
            '前年地震保険料控除の適用判定:最終区分
            If _t201snkb2.Zennnch_jgy_str_flg = True Then
                ' As with the earlier pairs, Zennnch_jgy_end_flg overrides Zennnch_jgy_str_flg
                ' when both are True, giving "2"; if neither is True, ABI00200 gets Nothing.
                strValue = "1"
            End If

            If _t201snkb2.Zennnch_jgy_end_flg = True Then
                strValue = "2"
            End If

            SetSingleElementValue(xElement, "ABI00200", 0, strValue, "FLAG")

            '前年の地震保険料控除の適用判定:最終年月日
            If _t201snkb2.Str_end_date Is Nothing Then
                strValue = Nothing
            Else
                ' Unlike the other dates, the output pattern passed here is "MMdd" rather than
                ' "gjjMMdd"; a Nothing Str_end_date writes Nothing.
                strValue = commonPLayer.EditYMD("yyyy/M/d", _t201snkb2.Str_end_date, "MMdd")
            End If

            SetSingleElementValue(xElement, "ABI00210", 0, strValue, "DATE")

            '非課税所得に係る控除金額の計算書の添付又は提示の有無
            strValue = Nothing
            If _t201snkb2.Othe_tdfkn_jmsh_flg = True Then
                strValue = "1"
            Else
                strValue = "2"
            End If

            SetSingleElementValue(xElement, "ABI00220", 0, strValue, "FLAG")
        Catch
            ' Any exception is rethrown unchanged to the caller, and the Finally block still
            ' writes METHOD_END, so the end entry is logged whether the method completes or fails.
            Throw
        Finally
            '==処理終了ログ==
            _logger.WriteInfoLog(THIS_METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

End Module
