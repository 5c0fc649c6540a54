' Reads sections of an XML document into module-level models: each SetModel routine locates one
' section element, creates a fresh model when it is present, and fills it from that section's
' child elements. Single values go through convertString or convertInt64, and repeated groups
' become lists of rows, with one row per REPEAT element. When a section is absent, the matching
' model is set to Nothing, so a later reader can tell a missing section from an empty one. The
' routines share no state with each other beyond the model each one assigns, so they can be called
' in any order.
Imports System.Xml.Serialization
Imports System.Xml.Linq
Imports BRAString
Imports BRAStringUtil

Partial Module KS02TjRkModule

#Region "SetModel"

    ''' <summary>
    ''' Unlike the other routines, this one treats the passed element itself as the section, so the
    ''' caller must already have navigated to it; a Nothing argument takes the Else branch and
    ''' clears the model.
    ''' </summary>
    Private Sub SetModel_KOC020_2(ByRef xElement As XElement)
        Dim choiceElm As XElement = xElement
        ' A new model is created on every call, so values from an earlier call never carry over
        ' into a later one.
        If choiceElm IsNot Nothing Then
            _iryouhimeisai_koc020_2model = New IryouhiMeisai_KOC020_2Model()

            ' If EBH00020 is absent, the loop below is skipped and the model still receives an
            ' empty list, not Nothing.
            Dim groupElm_買換_交換_代替資産_取得資産_買換資産等 As XElement = choiceElm.Element("EBH00020")
            Dim newList_買換_交換_代替資産_取得資産_買換資産等 As New List(Of Object)
            Dim newListTotal_買換_交換_代替資産_取得資産_買換資産等 As New List(Of List(Of Object))
            If groupElm_買換_交換_代替資産_取得資産_買換資産等 IsNot Nothing Then
                ' Descendants matches REPEAT elements at any depth below the group, not only its
                ' direct children, and visits them in document order. Each one yields a row of
                ' seven string values, always in the order EBH00030 to EBH00090, so consumers must
                ' read the columns by position.
                For Each item In groupElm_買換_交換_代替資産_取得資産_買換資産等.Descendants("REPEAT")
                    newList_買換_交換_代替資産_取得資産_買換資産等.Add(convertString(item.Element("EBH00030")))
                    newList_買換_交換_代替資産_取得資産_買換資産等.Add(convertString(item.Element("EBH00040")))
                    newList_買換_交換_代替資産_取得資産_買換資産等.Add(convertString(item.Element("EBH00050")))
                    newList_買換_交換_代替資産_取得資産_買換資産等.Add(convertString(item.Element("EBH00060")))
                    newList_買換_交換_代替資産_取得資産_買換資産等.Add(convertString(item.Element("EBH00070")))
                    newList_買換_交換_代替資産_取得資産_買換資産等.Add(convertString(item.Element("EBH00080")))
                    newList_買換_交換_代替資産_取得資産_買換資産等.Add(convertString(item.Element("EBH00090")))
                    newListTotal_買換_交換_代替資産_取得資産_買換資産等.Add(newList_買換_交換_代替資産_取得資産_買換資産等)
                    ' A new list is needed after each Add because the outer list keeps a reference
                    ' to the row. Reusing one list would make every row the same object, holding
                    ' all values appended together.
                    newList_買換_交換_代替資産_取得資産_買換資産等 = New List(Of Object)

                Next
            End If
            _iryouhimeisai_koc020_2model.買換_交換_代替資産_取得資産_買換資産等_買換資産等 = newListTotal_買換_交換_代替資産_取得資産_買換資産等
            ' Each row here has five values: four strings, then EBH00270 as an Int64 at index 4.
            ' For example, three REPEAT elements give three rows of five values each.
            Dim groupElm_買換_交換_代替資産_取得資産_購入代金_取得資産の購入代金等 As XElement = choiceElm.Element("EBH00210")
            Dim newList_買換_交換_代替資産_取得資産_購入代金_取得資産の購入代金等 As New List(Of Object)
            Dim newListTotal_買換_交換_代替資産_取得資産_購入代金_取得資産の購入代金等 As New List(Of List(Of Object))
            If groupElm_買換_交換_代替資産_取得資産_購入代金_取得資産の購入代金等 IsNot Nothing Then
                For Each item In groupElm_買換_交換_代替資産_取得資産_購入代金_取得資産の購入代金等.Descendants("REPEAT")
                    newList_買換_交換_代替資産_取得資産_購入代金_取得資産の購入代金等.Add(convertString(item.Element("EBH00220")))
                    newList_買換_交換_代替資産_取得資産_購入代金_取得資産の購入代金等.Add(convertString(item.Element("EBH00240")))
                    newList_買換_交換_代替資産_取得資産_購入代金_取得資産の購入代金等.Add(convertString(item.Element("EBH00250")))
                    newList_買換_交換_代替資産_取得資産_購入代金_取得資産の購入代金等.Add(convertString(item.Element("EBH00260")))
                    newList_買換_交換_代替資産_取得資産_購入代金_取得資産の購入代金等.Add(convertInt64(item.Element("EBH00270")))
                    newListTotal_買換_交換_代替資産_取得資産_購入代金_取得資産の購入代金等.Add(newList_買換_交換_代替資産_取得資産_購入代金_取得資産の購入代金等)
                    newList_買換_交換_代替資産_取得資産_購入代金_取得資産の購入代金等 = New List(Of Object)

                Next
            End If
            _iryouhimeisai_koc020_2model.買換_交換_代替資産_取得資産_購入代金_取得資産の購入代金等 = newListTotal_買換_交換_代替資産_取得資産_購入代金_取得資産の購入代金等
            ' The fields from here on are read directly from the section, not from REPEAT rows, so
            ' each holds one value.
            _iryouhimeisai_koc020_2model.買換_交換_代替資産_取得資産_購入代金_買換_交換取得_代替資産の取得価額の合計額 = convertInt64(choiceElm.Element("EBH00280"))
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_短期_長期の区分 = convertString(choiceElm.Element("EBI00020"))
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_上段_条1 = convertInt64(choiceElm.Element("EBI00030"))
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_上段_条2 = convertInt64(choiceElm.Element("EBI00040"))
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_下段_条1 = convertInt64(choiceElm.Element("EBI00050"))
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_下段_条2 = convertInt64(choiceElm.Element("EBI00060"))
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_収入金額 = convertInt64(choiceElm.Element("EBI00070"))
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_必要経費_上段 = convertString(choiceElm.Element("EBI00090"))
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_必要経費_中段 = convertString(choiceElm.Element("EBI00100"))
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_必要経費_下段 = convertInt64(choiceElm.Element("EBI00110"))
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_差引金額 = convertInt64(choiceElm.Element("EBI00120"))
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_特別控除額 = convertInt64(choiceElm.Element("EBI00130"))
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_譲渡所得金額 = convertInt64(choiceElm.Element("EBI00140"))
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_短期_長期の区分 = convertString(choiceElm.Element("EBI00210"))
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_特例適用条文の区分_所法 = convertString(choiceElm.Element("EBI00220"))
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_特例適用条文の区分_措法 = convertString(choiceElm.Element("EBI00230"))
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_上段_条1 = convertInt64(choiceElm.Element("EBI00240"))
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_下段_条1 = convertInt64(choiceElm.Element("EBI00250"))
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_収入金額 = convertInt64(choiceElm.Element("EBI00260"))
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_必要経費_上段 = convertString(choiceElm.Element("EBI00280"))
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_必要経費_中段 = convertString(choiceElm.Element("EBI00290"))
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_必要経費_下段 = convertInt64(choiceElm.Element("EBI00300"))
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_差引金額 = convertInt64(choiceElm.Element("EBI00310"))
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_特別控除額 = convertInt64(choiceElm.Element("EBI00320"))
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_譲渡所得金額 = convertInt64(choiceElm.Element("EBI00330"))
        Else
            ' Clearing the model keeps an earlier call's data from being read as if the section
            ' were present.
            _iryouhimeisai_koc020_2model = Nothing
        End If
    End Sub

	Private Sub SetModel_KOB560(ByRef xElement As XElement)
		' Only a missing KOB560 child leads to the Nothing branch; the IRYOUHI parent must exist,
		' because the chained Element call is made on whatever the first lookup returns.
		Dim choiceElm As XElement = xElement.Element("IRYOUHI").Element("KOB560")
		If choiceElm IsNot Nothing Then
			_iryouhimeisai_kob560model = New IryouhiMeisai_KOB560Model()
			_iryouhimeisai_kob560model.医療費通知に関する事項_医療費の額 = convertInt64(choiceElm.Element("DHE00010"))
			_iryouhimeisai_kob560model.医療費通知に関する事項_その年中に実際に支払った医療費の額 = convertInt64(choiceElm.Element("DHE00020"))
			_iryouhimeisai_kob560model.医療費通知に関する事項_生命保険や社会保険などで補填される金額 = convertInt64(choiceElm.Element("DHE00030"))
			' Rows from DHC00010 have eight positions: indexes 0 to 5 hold strings, and indexes 6
			' and 7 hold Int64 values from DHC00080 and DHC00090. The XML names do not follow the
			' column order, so DHC00050 comes at index 1 even though it sorts after DHC00020.
			Dim groupElm_医療費の明細_明細 As XElement = choiceElm.Element("DHC00010")
			Dim newList_医療費の明細_明細 As New List(Of Object)
			Dim newListTotal_医療費の明細_明細 As New List(Of List(Of Object))
			If groupElm_医療費の明細_明細 IsNot Nothing Then
				For Each item In groupElm_医療費の明細_明細.Descendants("REPEAT")
					newList_医療費の明細_明細.Add(convertString(item.Element("DHC00020")))
					newList_医療費の明細_明細.Add(convertString(item.Element("DHC00050")))
					newList_医療費の明細_明細.Add(convertString(item.Element("DHC00230")))
					newList_医療費の明細_明細.Add(convertString(item.Element("DHC00240")))
					newList_医療費の明細_明細.Add(convertString(item.Element("DHC00250")))
					newList_医療費の明細_明細.Add(convertString(item.Element("DHC00260")))
					newList_医療費の明細_明細.Add(convertInt64(item.Element("DHC00080")))
					newList_医療費の明細_明細.Add(convertInt64(item.Element("DHC00090")))
					newListTotal_医療費の明細_明細.Add(newList_医療費の明細_明細)
					' A fresh row list is started for each REPEAT element, so every row in the
					' total list is a separate object.
					newList_医療費の明細_明細 = New List(Of Object)

				Next
			End If
			' This is an empty list when DHC00010 is missing or has no REPEAT elements.
			_iryouhimeisai_kob560model.医療費の明細_明細 = newListTotal_医療費の明細_明細
			' These two totals sit outside the repeated group and are read once per section.
			_iryouhimeisai_kob560model.控除額の計算_所得金額の合計額 = convertInt64(choiceElm.Element("DHD00040"))
			_iryouhimeisai_kob560model.控除額の計算_Eと10万円のいずれか少ない方の金額 = convertInt64(choiceElm.Element("DHD00060"))
		Else
			_iryouhimeisai_kob560model = Nothing
		End If
	End Sub

	Private Sub SetModel_KOB565(ByRef xElement As XElement)
		' This routine has the same requirement for the IRYOUHI parent as SetModel_KOB560, but the
		' section carries only the repeated detail group and no single values.
		Dim choiceElm As XElement = xElement.Element("IRYOUHI").Element("KOB565")
		If choiceElm IsNot Nothing Then
			_iryouhimeisai_kob565model = New IryouhiMeisai_KOB565Model()
			Dim groupElm_医療費の明細つづき_明細 As XElement = choiceElm.Element("KLC00010")
			Dim newList_医療費の明細つづき_明細 As New List(Of Object)
			Dim newListTotal_医療費の明細つづき_明細 As New List(Of List(Of Object))
			If groupElm_医療費の明細つづき_明細 IsNot Nothing Then
				' Each row has eight values: six strings from KLC00020 to KLC00080, then two Int64
				' values from KLC00090 and KLC00100 at indexes 6 and 7.
				For Each item In groupElm_医療費の明細つづき_明細.Descendants("REPEAT")
					newList_医療費の明細つづき_明細.Add(convertString(item.Element("KLC00020")))
					newList_医療費の明細つづき_明細.Add(convertString(item.Element("KLC00030")))
					newList_医療費の明細つづき_明細.Add(convertString(item.Element("KLC00050")))
					newList_医療費の明細つづき_明細.Add(convertString(item.Element("KLC00060")))
					newList_医療費の明細つづき_明細.Add(convertString(item.Element("KLC00070")))
					newList_医療費の明細つづき_明細.Add(convertString(item.Element("KLC00080")))
					newList_医療費の明細つづき_明細.Add(convertInt64(item.Element("KLC00090")))
					newList_医療費の明細つづき_明細.Add(convertInt64(item.Element("KLC00100")))
					newListTotal_医療費の明細つづき_明細.Add(newList_医療費の明細つづき_明細)
					newList_医療費の明細つづき_明細 = New List(Of Object)

				Next
			End If
			' When KLC00010 is absent, the model exists but its list is empty.
			_iryouhimeisai_kob565model.医療費の明細つづき_明細 = newListTotal_医療費の明細つづき_明細
		Else
			_iryouhimeisai_kob565model = Nothing
		End If
	End Sub

	Private Sub SetModel_KOB570(ByRef xElement As XElement)
		' Both this routine and SetModel_KOB575 look under SELF_MEDICATION rather than IRYOUHI,
		' and that parent must exist for the chained lookup to succeed.
		Dim choiceElm As XElement = xElement.Element("SELF_MEDICATION").Element("KOB570")
		If choiceElm IsNot Nothing Then
			_iryouhimeisai_kob570model = New IryouhiMeisai_KOB570Model()
			' Each item in this block is read as a separate string field; the code does not
			' combine or check them against one another.
			_iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_健康診査 = convertString(choiceElm.Element("KMC00020"))
			_iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_予防接種 = convertString(choiceElm.Element("KMC00030"))
			_iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_定期健康診断 = convertString(choiceElm.Element("KMC00040"))
			_iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_特定健康診査 = convertString(choiceElm.Element("KMC00050"))
			_iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_がん検診 = convertString(choiceElm.Element("KMC00060"))
			_iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_その他取組内容_区分 = convertString(choiceElm.Element("KMC00080"))
			_iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_その他取組内容_取組内容 = convertString(choiceElm.Element("KMC00090"))
			_iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_発行者名 = convertString(choiceElm.Element("KMC00100"))
			' Rows from KMD00010 have four positions: strings at indexes 0 and 1, and Int64 values
			' from KMD00040 and KMD00050 at indexes 2 and 3.
			Dim groupElm_特定一般用医薬品等購入費の明細_明細 As XElement = choiceElm.Element("KMD00010")
			Dim newList_特定一般用医薬品等購入費の明細_明細 As New List(Of Object)
			Dim newListTotal_特定一般用医薬品等購入費の明細_明細 As New List(Of List(Of Object))
			If groupElm_特定一般用医薬品等購入費の明細_明細 IsNot Nothing Then
				For Each item In groupElm_特定一般用医薬品等購入費の明細_明細.Descendants("REPEAT")
					newList_特定一般用医薬品等購入費の明細_明細.Add(convertString(item.Element("KMD00020")))
					newList_特定一般用医薬品等購入費の明細_明細.Add(convertString(item.Element("KMD00030")))
					newList_特定一般用医薬品等購入費の明細_明細.Add(convertInt64(item.Element("KMD00040")))
					newList_特定一般用医薬品等購入費の明細_明細.Add(convertInt64(item.Element("KMD00050")))
					newListTotal_特定一般用医薬品等購入費の明細_明細.Add(newList_特定一般用医薬品等購入費の明細_明細)
					newList_特定一般用医薬品等購入費の明細_明細 = New List(Of Object)

				Next
			End If
			' An absent KMD00010 group still results in an empty list being assigned.
			_iryouhimeisai_kob570model.特定一般用医薬品等購入費の明細_明細 = newListTotal_特定一般用医薬品等購入費の明細_明細
		Else
			_iryouhimeisai_kob570model = Nothing
		End If
	End Sub

	Private Sub SetModel_KOB575(ByRef xElement As XElement)
		' This follows the same pattern as SetModel_KOB570, but reads only the KNC00010 repeated
		' group.
		Dim choiceElm As XElement = xElement.Element("SELF_MEDICATION").Element("KOB575")
		If choiceElm IsNot Nothing Then
			_iryouhimeisai_kob575model = New IryouhiMeisai_KOB575Model()
			Dim groupElm_特定一般用医薬品等購入費の明細つづき_明細 As XElement = choiceElm.Element("KNC00010")
			Dim newList_特定一般用医薬品等購入費の明細つづき_明細 As New List(Of Object)
			Dim newListTotal_特定一般用医薬品等購入費の明細つづき_明細 As New List(Of List(Of Object))
			If groupElm_特定一般用医薬品等購入費の明細つづき_明細 IsNot Nothing Then
				For Each item In groupElm_特定一般用医薬品等購入費の明細つづき_明細.Descendants("REPEAT")
					newList_特定一般用医薬品等購入費の明細つづき_明細.Add(convertString(item.Element("KNC00020")))
					newList_特定一般用医薬品等購入費の明細つづき_明細.Add(convertString(item.Element("KNC00030")))
					' The row layout matches KMD00010: two strings, then two Int64 values, so both
					' lists can be read with the same indexes.
					newList_特定一般用医薬品等購入費の明細つづき_明細.Add(convertInt64(item.Element("KNC00040")))
					newList_特定一般用医薬品等購入費の明細つづき_明細.Add(convertInt64(item.Element("KNC00050")))
					newListTotal_特定一般用医薬品等購入費の明細つづき_明細.Add(newList_特定一般用医薬品等購入費の明細つづき_明細)
					newList_特定一般用医薬品等購入費の明細つづき_明細 = New List(Of Object)

				Next
			End If
			' Two REPEAT elements under KNC00010, for example, give a list holding two rows of
			' four values each.
			_iryouhimeisai_kob575model.特定一般用医薬品等購入費の明細つづき_明細 = newListTotal_特定一般用医薬品等購入費の明細つづき_明細
		Else
			' Setting the model to Nothing here, rather than leaving it as it was, means the
			' result always reflects only the element passed in this call.
			_iryouhimeisai_kob575model = Nothing
		End If
	End Sub

#End Region

End Module
