' Copies values from module-level records into named child elements of an XML form element, one
' routine per form section. Each routine takes a parent XElement. Single values go through
' SetSingleElementValue as an element code, a length, the value and a type tag such as "WORD",
' "MONEY", "DATE", "FLAG" or "NUMBER". Repeating groups go through SetElementValueList, which
' takes three parallel lists (names, lengths, types) and then the row values for the group's
' parent element. The routines read shared fields but do not depend on each other, so they can run
' in any order. Each one logs its start and end under its own method name and rethrows any
' exception.
Imports Cylelix.BRA.Common.Common

Partial Public Module KS02TjRkModule

#Region " Member "

#End Region

#Region " Member "


#Region " 医療費控除の明細書 "

#Region "第一表"

    ''' <summary>
    ''' Fills the section from _iryouhimeisai_koc020_2model, which must be set before the call. A
    ''' Nothing model throws, and the exception is rethrown to the caller. The xElement parameter is
    ''' only read here and is never reassigned. The routine writes two repeating groups first and
    ''' then single elements in two blocks: the replacement or exchange case (EBI00020–EBI00140) and
    ''' the fixed-asset exchange case (EBI00210–EBI00330).
    ''' </summary>
    Private Sub SetEleKOC020_2(ByRef xElement As XElement)

        ' The reflected method name is the tag for both the start log and the end log, so the two
        ' entries always match.
        Dim method As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try

            '開始ログ
            _logger.WriteInfoLog(method, "METHOD_START", Nothing, Nothing)

            '特定の事業用資産の買換え・交換の場合
            Dim element_list As New List(Of String)
            ' The three lists are kept in step: entry i of each list describes the same child
            ' element. A name added without its type and length would shift every later column.
            Dim element_type_list As New List(Of String)
            Dim length_list As New List(Of Short)

            element_list.Add("EBH00030")
            element_type_list.Add("WORD")
            ' Every length passed in this file is 0, both in these lists and in the
            ' SetSingleElementValue calls.
            length_list.Add(0)

            element_list.Add("EBH00040")
            element_type_list.Add("WORD")
            length_list.Add(0)

            element_list.Add("EBH00050")
            element_type_list.Add("WORD")
            length_list.Add(0)

            element_list.Add("EBH00060")
            element_type_list.Add("WORD")
            length_list.Add(0)

            element_list.Add("EBH00070")
            element_type_list.Add("DATE")
            length_list.Add(0)

            element_list.Add("EBH00080")
            element_type_list.Add("DATE")
            length_list.Add(0)

            element_list.Add("EBH00090")
            element_type_list.Add("DATE")
            length_list.Add(0)

            Dim el As XElement
            ' XContainer.Element returns Nothing when no child named EBH00020 exists, and that
            ' result is passed on unchanged.
            el = xElement.Element("EBH00020")
            ' Here the rows come straight from a model property rather than being built in this
            ' routine. Each row's values must follow the list order: EBH00030–EBH00060 as WORD,
            ' then EBH00070–EBH00090 as DATE.
            SetElementValueList(el, element_list, length_list, element_type_list, _
                _iryouhimeisai_koc020_2model.買換_交換_代替資産_取得資産_買換資産等_買換資産等)

            ' New lists are needed because the first group's lists were handed to
            ' SetElementValueList. Adding to them would append EBH00220 and the following names
            ' after EBH00090.
            element_list = New List(Of String)
            element_type_list = New List(Of String)
            length_list = New List(Of Short)
            element_list.Add("EBH00220")
            element_type_list.Add("WORD")
            length_list.Add(0)

            element_list.Add("EBH00240")
            element_type_list.Add("WORD")
            length_list.Add(0)

            element_list.Add("EBH00250")
            element_type_list.Add("WORD")
            length_list.Add(0)

            element_list.Add("EBH00260")
            element_type_list.Add("DATE")
            length_list.Add(0)

            element_list.Add("EBH00270")
            element_type_list.Add("MONEY")
            length_list.Add(0)

            ' The second group has five columns: three WORD, one DATE and one MONEY (EBH00270).
            el = xElement.Element("EBH00210")
            SetElementValueList(el, element_list, length_list, element_type_list, _
                _iryouhimeisai_koc020_2model.買換_交換_代替資産_取得資産_購入代金_取得資産の購入代金等)

            ' The overall total is written as its own element outside the EBH00210 group. It is
            ' taken from the model as is and is not summed from the group rows here.
            SetSingleElementValue(xElement, "EBH00280", 0, _
            _iryouhimeisai_koc020_2model.買換_交換_代替資産_取得資産_購入代金_買換_交換取得_代替資産の取得価額の合計額, "MONEY")


            ' The FLAG, NUMBER and MONEY tags tell the helper how to treat each value. The values
            ' themselves are passed unchanged from the model.
            SetSingleElementValue(xElement, "EBI00020", 0, _
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_短期_長期の区分, "FLAG")

            SetSingleElementValue(xElement, "EBI00030", 0, _
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_上段_条1, "NUMBER")

            SetSingleElementValue(xElement, "EBI00040", 0, _
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_上段_条2, "NUMBER")

            SetSingleElementValue(xElement, "EBI00050", 0, _
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_下段_条1, "NUMBER")

            SetSingleElementValue(xElement, "EBI00060", 0, _
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_下段_条2, "NUMBER")

            SetSingleElementValue(xElement, "EBI00070", 0, _
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_収入金額, "MONEY")

            ' parsedValue is only the out target for TryParse. Its parsed number is never used;
            ' the original string is what gets written.
            Dim parsedValue As Decimal
            ' The type tag depends on whether the text reads as a decimal in the current culture.
            ' For example, "250000" parses and is sent as "WORD_MONEY", while non-numeric text or
            ' Nothing fails and is sent as "WORD". Either way, the same source string is passed.
            If Decimal.TryParse(_iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_必要経費_上段, parsedValue) Then
                SetSingleElementValue(xElement, "EBI00090", 0, _
               _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_必要経費_上段, "WORD_MONEY")
            Else
                SetSingleElementValue(xElement, "EBI00090", 0, _
                _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_必要経費_上段, "WORD")
            End If

            ' The middle expense row gets the same numeric check and picks its tag the same way
            ' for EBI00100.
            If Decimal.TryParse(_iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_必要経費_中段, parsedValue) Then
                SetSingleElementValue(xElement, "EBI00100", 0, _
               _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_必要経費_中段, "WORD_MONEY")
            Else
                SetSingleElementValue(xElement, "EBI00100", 0, _
                _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_必要経費_中段, "WORD")
            End If

            ' The lower expense row has no check and always goes out as "MONEY".
            SetSingleElementValue(xElement, "EBI00110", 0, _
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_必要経費_下段, "MONEY")

            SetSingleElementValue(xElement, "EBI00120", 0, _
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_差引金額, "MONEY")

            SetSingleElementValue(xElement, "EBI00130", 0, _
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_特別控除額, "MONEY")

            SetSingleElementValue(xElement, "EBI00140", 0, _
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_譲渡所得金額, "MONEY")

            '固定資産の交換の場合で収用代替の場合
            SetSingleElementValue(xElement, "EBI00210", 0, _
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_短期_長期の区分, "FLAG")

            ' The two article-category flags are separate elements: EBI00220 is filled from the 所法
            ' field and EBI00230 from the 措法 field.
            SetSingleElementValue(xElement, "EBI00220", 0, _
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_特例適用条文の区分_所法, "FLAG")

            SetSingleElementValue(xElement, "EBI00230", 0, _
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_特例適用条文の区分_措法, "FLAG")

            ' Unlike the first block, which sends two numbers per row (EBI00030–EBI00060), this
            ' block sends one number each for the upper row (EBI00240) and the lower row
            ' (EBI00250).
            SetSingleElementValue(xElement, "EBI00240", 0, _
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_上段_条1, "NUMBER")


            SetSingleElementValue(xElement, "EBI00250", 0, _
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_下段_条1, "NUMBER")


            SetSingleElementValue(xElement, "EBI00260", 0, _
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_収入金額, "MONEY")

            ' This repeats the numeric check used for EBI00090 and EBI00100. Text that parses as a
            ' decimal is tagged "WORD_MONEY", and anything else is tagged "WORD".
            If Decimal.TryParse(_iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_必要経費_上段, parsedValue) Then
                SetSingleElementValue(xElement, "EBI00280", 0, _
               _iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_必要経費_上段, "WORD_MONEY")
            Else
                SetSingleElementValue(xElement, "EBI00280", 0, _
                _iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_必要経費_上段, "WORD")
            End If

            If Decimal.TryParse(_iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_必要経費_中段, parsedValue) Then
                SetSingleElementValue(xElement, "EBI00290", 0, _
               _iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_必要経費_中段, "WORD_MONEY")
            Else
                SetSingleElementValue(xElement, "EBI00290", 0, _
                _iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_必要経費_中段, "WORD")
            End If

            SetSingleElementValue(xElement, "EBI00300", 0, _
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_必要経費_下段, "MONEY")

            SetSingleElementValue(xElement, "EBI00310", 0, _
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_差引金額, "MONEY")

            SetSingleElementValue(xElement, "EBI00320", 0, _
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_特別控除額, "MONEY")

            SetSingleElementValue(xElement, "EBI00330", 0, _
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_固定資産の交換_収用代替の場合_譲渡所得金額, "MONEY")

        Catch ex As Exception

            ' A bare Throw keeps the original stack trace. The Finally block still writes the end
            ' log before the exception leaves the method.
            Throw

        Finally

            '終了ログ
            _logger.WriteInfoLog(method, "METHOD_END", Nothing, Nothing)

        End Try

    End Sub

#End Region

#Region "第二表"

    ''' <summary>
    '''医療費の明細(1枚目)の貼付で、設定対象の要素に値を設定する
    ''' </summary>
    Private Sub SetEleKOC080_1(ByRef xElement As XElement)

        Dim method As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try

            '開始ログ
            _logger.WriteInfoLog(method, "METHOD_START", Nothing, Nothing)

            '名称'
            SetSingleElementValue(xElement, "EHB00020", 0, _t209snkb3kbksms1.Meish_mei, "WORD")

            ' 種             別 
            SetSingleElementValue(xElement, "EHD00010", 0, _t209snkb3kbksms1.Kbsk_niyo1_6_mei, "WORD")

            'マッサージ代(1)
            SetSingleElementValue(xElement, "EHD00050", 0, _t209snkb3kbksms1.Kbsk_mkoki1_1_kngk, "MONEY")
            'マッサージ代(2)
            SetSingleElementValue(xElement, "EHD00060", 0, _t209snkb3kbksms1.Kbsk_mkoki1_2_kngk, "MONEY")
            'マッサージ代(4)
            SetSingleElementValue(xElement, "EHD00090", 0, _t209snkb3kbksms1.Kbsk_mkoki1_4_kngk, "MONEY")
            'マッサージ代(5)
            SetSingleElementValue(xElement, "EHD00100", 0, _t209snkb3kbksms1.Kbsk_mkoki1_5_kngk, "MONEY")
            'マッサージ代(6)
            SetSingleElementValue(xElement, "EHD00110", 0, _t209snkb3kbksms1.Kbsk_mkoki1_6_kngk, "MONEY")
            'マッサージ代(9)
            SetSingleElementValue(xElement, "EHD00140", 0, _t209snkb3kbksms1.Kbsk_mkoki1_9jdn_kngk, "MONEY")
            'マッサージ代(10)
            SetSingleElementValue(xElement, "EHD00150", 0, _t209snkb3kbksms1.Kbsk_mkoki1_10_kngk, "MONEY")
            'マッサージ代(11)
            SetSingleElementValue(xElement, "EHD00160", 0, _t209snkb3kbksms1.Kbsk_mkoki1_11_kngk, "MONEY")
            'マッサージ代(13)
            SetSingleElementValue(xElement, "EHD00180", 0, _t209snkb3kbksms1.Kbsk_mkoki1_13_kngk, "MONEY")

            'あんま1(1)
            SetSingleElementValue(xElement, "EHD00210", 0, _t209snkb3kbksms1.Kbsk_jojo1_1_kngk, "MONEY")
            'あんま1(2)
            SetSingleElementValue(xElement, "EHD00220", 0, _t209snkb3kbksms1.Kbsk_jojo1_2_kngk, "MONEY")
            'あんま1(4)
            SetSingleElementValue(xElement, "EHD00250", 0, _t209snkb3kbksms1.Kbsk_jojo1_4_kngk, "MONEY")
            'あんま1(5)
            SetSingleElementValue(xElement, "EHD00260", 0, _t209snkb3kbksms1.Kbsk_jojo1_5_kngk, "MONEY")
            'あんま1(6)
            SetSingleElementValue(xElement, "EHD00270", 0, _t209snkb3kbksms1.Kbsk_jojo1_6_kngk, "MONEY")
            'マッサージ代(8)
            SetSingleElementValue(xElement, "EHD01160", 0, _t209snkb3kbksms1.Kbsk_mkoki1_8_kngk, "MONEY")
            'あんま1(9)
            SetSingleElementValue(xElement, "EHD00300", 0, _t209snkb3kbksms1.Kbsk_jojo1_9jdn_kngk, "MONEY")
            'あんま1(10)
            SetSingleElementValue(xElement, "EHD00310", 0, _t209snkb3kbksms1.Kbsk_jojo1_10_kngk, "MONEY")
            'あんま1(11)
            SetSingleElementValue(xElement, "EHD00320", 0, _t209snkb3kbksms1.Kbsk_jojo1_11_kngk, "MONEY")
            'あんま1(12)
            SetSingleElementValue(xElement, "EHD00330", 0, _t209snkb3kbksms1.Kbsk_jojo1_12_kngk, "MONEY")

            'あんま1(13)
            'デ－タなし'

            Dim element_list As New List(Of String)
            ' This group has two columns, EHD00360 as NUMBER and EHD00370 as WORD. Its rows are
            ' built here by hand from _t209snkb3kbksms1.
            Dim element_type_list As New List(Of String)
            Dim length_list As New List(Of Short)
            Dim values As New List(Of List(Of Object))
            Dim value As New List(Of Object)

            element_list.Add("EHD00360")
            length_list.Add(0)
            element_type_list.Add("NUMBER")
            ' Index 0 of each row goes to EHD00360 and index 1 goes to EHD00370. The rows carry
            ' only values; the names and types come once from the shared lists.
            value.Add(_t209snkb3kbksms1.Tkrtky_jbn_jo1_su)

            element_list.Add("EHD00370")
            length_list.Add(0)
            element_type_list.Add("WORD")
            value.Add(_t209snkb3kbksms1.Tkrtky_jbn_ko1_mei)

            ' The first row is [Tkrtky_jbn_jo1_su, Tkrtky_jbn_ko1_mei].
            values.Add(value)

            ' A new list is required because values holds a reference to the first row. Adding to
            ' the old list would grow row one to four items instead of creating row two.
            value = New List(Of Object)
            value.Add(_t209snkb3kbksms1.Tkrtky_jbn_jo2_su)
            value.Add(_t209snkb3kbksms1.Tkrtky_jbn_ko2_mei)

            ' The second row is [Tkrtky_jbn_jo2_su, Tkrtky_jbn_ko2_mei], so exactly two rows are
            ' always passed, even when every field is Nothing.
            values.Add(value)

            Dim el As XElement
            ' The rows go under the EHD00350 child of xElement.
            el = xElement.Element("EHD00350")
            SetElementValueList(el, element_list, length_list, element_type_list, values)

        Catch ex As Exception
            'エラーが発生した際に、上の階層のフォームに返すコード'
            Throw

        Finally
            ''終了ログ''
            _logger.WriteInfoLog(method, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Writes two repeating groups with one row per record in _t214snkb3kbksms21 and
    ''' _t215snkb3kbksms22, then adds total amounts from _t209snkb3kbksms1. An empty collection
    ''' produces an empty row list for its group. The totals are copied from the record and are not
    ''' computed from the rows.
    ''' </summary>
    Private Sub SetEleKOC080_2(ByRef xElement As XElement)

        Dim method As String = System.Reflection.MethodBase.GetCurrentMethod().Name


        ' This helper is created once, outside the Try, and is used only in the second loop to
        ' format dates and a quantity.
        Dim commonPLayer As New KS02CommonPLayer()

        Try

            ''開始ログ
            _logger.WriteInfoLog(method, "METHOD_START", Nothing, Nothing)

            ''要素名
            Dim element_list As List(Of String)
            ''要素データタイプ"WORD"
            Dim element_type_list As List(Of String)
            ''要素長さリスト
            Dim length_list As List(Of Short)
            ''中身の値
            Dim values As List(Of List(Of Object))
            Dim value As List(Of Object)

            'T214_snkb3kbksms21の行数分繰り返し'

            element_list = New List(Of String)
            element_type_list = New List(Of String)
            length_list = New List(Of Short)
            values = New List(Of List(Of Object))
            value = New List(Of Object)


            ' There are 11 columns. Each row in the loop adds exactly 11 values in the same order:
            ' a FLAG, two WORDs, a FLAG, two WORDs, a FLAG, a WORD and four MONEY amounts.
            element_list.Add("EHQ00020")
            length_list.Add(0)
            element_type_list.Add("FLAG")

            element_list.Add("EHQ00040")
            length_list.Add(0)
            element_type_list.Add("WORD")

            element_list.Add("EHQ00050")
            length_list.Add(0)
            element_type_list.Add("FLAG")

            element_list.Add("EHQ00060")
            length_list.Add(0)
            element_type_list.Add("WORD")

            element_list.Add("EHQ00070")
            length_list.Add(0)
            element_type_list.Add("WORD")

            element_list.Add("EHQ00080")
            length_list.Add(0)
            element_type_list.Add("FLAG")

            element_list.Add("EHQ00090")
            length_list.Add(0)
            element_type_list.Add("WORD")

            element_list.Add("EHQ00100")
            length_list.Add(0)
            element_type_list.Add("MONEY")

            element_list.Add("EHQ00110")
            length_list.Add(0)
            element_type_list.Add("MONEY")

            element_list.Add("EHQ00120")
            length_list.Add(0)
            element_type_list.Add("MONEY")

            element_list.Add("EHQ00130")
            length_list.Add(0)
            element_type_list.Add("MONEY")

            ' Each record is turned into one row, and value is replaced after every row so that
            ' rows never share a list.
            For Each r In _t214snkb3kbksms21
                Dim Kozakbn As String = Nothing

                ' Only the codes 1 and 2 become the text "1" or "2". A null code or any other
                ' number, for example 3, stays Nothing, and that Nothing still takes up the
                ' EHQ00020 slot.
                If r.Koza_kbn IsNot Nothing Then
                    If r.Koza_kbn = 1 Then
                        Kozakbn = "1"
                    ElseIf r.Koza_kbn = 2 Then
                        Kozakbn = "2"
                    End If
                End If
                value.Add(Kozakbn)

                value.Add(r.Trhksk_mei)

                Dim Yokinkbn As String = Nothing

                ' The codes 1 to 3 map to the text "1" to "3" for EHQ00050. Any other code, or a
                ' null one, is written as Nothing.
                If r.Trhksk_gyosya_kbn IsNot Nothing Then
                    If r.Trhksk_gyosya_kbn = 1 Then
                        Yokinkbn = "1"
                    ElseIf r.Trhksk_gyosya_kbn = 2 Then
                        Yokinkbn = "2"
                    ElseIf r.Trhksk_gyosya_kbn = 3 Then
                        Yokinkbn = "3"
                    End If
                End If
                value.Add(Yokinkbn)

                'BR-00508
                value.Add(r.Trhksk_gyosya_kbn_mei)

                value.Add(r.Trhksk_honshiten_mei)

                Dim etck_hnsy_kbn As String = Nothing
                ' Here the range is 1 to 4, for EHQ00080. A code of 5 or a null code gives
                ' Nothing.
                If r.Trhksk_honshiten_kbn IsNot Nothing Then
                    If r.Trhksk_honshiten_kbn = 1 Then
                        etck_hnsy_kbn = "1"
                    ElseIf r.Trhksk_honshiten_kbn = 2 Then
                        etck_hnsy_kbn = "2"
                    ElseIf r.Trhksk_honshiten_kbn = 3 Then
                        etck_hnsy_kbn = "3"
                    ElseIf r.Trhksk_honshiten_kbn = 4 Then
                        etck_hnsy_kbn = "4"
                    End If
                End If

                value.Add(etck_hnsy_kbn)

                value.Add(r.Trhksk_honshiten_kbn_mei)

                ' The four amounts fill EHQ00100 to EHQ00130 in this order. They are passed raw,
                ' and the MONEY tag is left to the helper.
                value.Add(r.Jototaika_kngk)
                value.Add(r.Sytk_jythi_kngk)
                value.Add(r.Sshhk_kngk)
                value.Add(r.Gnsn_chsh_kngk)

                values.Add(value)

                value = New List(Of Object)
            Next

            Dim el As XElement
            ' All rows built by the loop are written under EHQ00010 in a single call.
            el = xElement.Element("EHQ00010")
            SetElementValueList(el,
                element_list,
                length_list,
                element_type_list,
                values)

            '小計'
            SetSingleElementValue(xElement, "EHQ00150", 0, _t209snkb3kbksms1.Tktkoza_joto_tik_gk_kngk, "MONEY")
            ' The subtotals are single elements placed after the group and come from the summary
            ' record, not from adding up the rows above.
            SetSingleElementValue(xElement, "EHQ00160", 0, _t209snkb3kbksms1.Tktkoza_sytkh_jotohiyo_gk_kngk, "MONEY")
            SetSingleElementValue(xElement, "EHQ00170", 0, _t209snkb3kbksms1.Tktkoza_sshhk_gk_kngk, "MONEY")
            SetSingleElementValue(xElement, "EHQ00180", 0, _t209snkb3kbksms1.Tktkoza_gnsntysyzi_gk_kngk, "MONEY")

            'T215_snkb3kbksms22の行数分繰り返し'
            element_list = New List(Of String)
            element_type_list = New List(Of String)
            length_list = New List(Of Short)
            values = New List(Of List(Of Object))
            value = New List(Of Object)

            ' There are 10 columns, and the list order is not numeric: EHE00350 comes fourth, and
            ' EHE00200 and EHE00210 come before EHE00180 and EHE00190. Values are matched by
            ' position, so the order inside the loop must follow this list and not the element
            ' numbers.
            element_list.Add("EHE00120")
            length_list.Add(0)
            element_type_list.Add("FLAG")

            element_list.Add("EHE00130")
            length_list.Add(0)
            element_type_list.Add("DATE")

            element_list.Add("EHE00140")
            length_list.Add(0)
            element_type_list.Add("WORD")

            element_list.Add("EHE00350")
            length_list.Add(0)
            element_type_list.Add("WORD")

            element_list.Add("EHE00160")
            length_list.Add(0)
            element_type_list.Add("WORD")

            element_list.Add("EHE00170")
            length_list.Add(0)
            element_type_list.Add("MONEY")

            element_list.Add("EHE00200")
            length_list.Add(0)
            element_type_list.Add("MONEY")

            element_list.Add("EHE00210")
            length_list.Add(0)
            element_type_list.Add("MONEY")

            element_list.Add("EHE00180")
            length_list.Add(0)
            element_type_list.Add("DATE")

            element_list.Add("EHE00190")
            length_list.Add(0)
            element_type_list.Add("DATE")

            ' Each record adds 10 values. When a date or a quantity is null, Nothing is added in
            ' its place so that later columns stay aligned.
            For Each r In _t215snkb3kbksms22
                Dim Kbskkbn As String = Nothing

                If r.Kbsk_kbn IsNot Nothing Then
                    If r.Kbsk_kbn = 1 Then
                        Kbskkbn = "1"
                    ElseIf r.Kbsk_kbn = 2 Then
                        Kbskkbn = "2"
                    End If
                End If
                value.Add(Kbskkbn)

                ' 代入文字列 is never assigned, so every null branch in this loop adds Nothing.
                Dim 代入文字列 As String = Nothing
                If r.Kbsk_jot_date Is Nothing Then
                    value.Add(代入文字列)
                Else
                    ' The date is turned into text with CStr. EditYMD receives "yyyy/M/d" as the
                    ' input pattern and "gjjMMdd" as the output pattern, and its result fills the
                    ' DATE column EHE00130.
                    value.Add(commonPLayer.EditYMD("yyyy/M/d", CStr(r.Kbsk_jot_date.Value), "gjjMMdd"))
                End If

                value.Add(r.Kbsk_jot_mei)

                If r.Kbsk_jot_su Is Nothing Then
                    value.Add(代入文字列)
                Else
                    ' Kbsk_jot_su goes through EditKingaku before it is added. Its column is
                    ' EHE00350, which is tagged WORD and not MONEY.
                    value.Add(commonPLayer.EditKingaku(r.Kbsk_jot_su))
                End If
                value.Add(r.Kbsk_jot_sak_mei)
                value.Add(r.Kbsk_jot_shny_kngk)

                value.Add(r.Kbsk_sytkh)
                value.Add(r.Kbsk_jot_itk_tsry)

                ' The last two dates fill EHE00180 and EHE00190. They are formatted the same way
                ' as the first date and get the same Nothing placeholder when null.
                If r.Kbsk_shtk_jdn_date Is Nothing Then
                    value.Add(代入文字列)
                Else
                    value.Add(commonPLayer.EditYMD("yyyy/M/d", CStr(r.Kbsk_shtk_jdn_date.Value), "gjjMMdd"))
                End If

                If r.Kbsk_shtk_kdn_date Is Nothing Then
                    value.Add(代入文字列)
                Else
                    value.Add(commonPLayer.EditYMD("yyyy/M/d", CStr(r.Kbsk_shtk_kdn_date.Value), "gjjMMdd"))
                End If


                ' The finished row is stored, and a new list is started so the next record does
                ' not add to this row.
                values.Add(value)
                value = New List(Of Object)

            Next
            el = xElement.Element("EHE00110")
            SetElementValueList(el,
                element_list,
                length_list,
                element_type_list,
                values)

            ' The six totals are written as single elements from _t209snkb3kbksms1 after the
            ' EHE00110 group. They are not derived from its rows.
            SetSingleElementValue(xElement, "EHR00020", 0, _t209snkb3kbksms1.Mkki_joto_syny_gk_kngk, "MONEY")
            SetSingleElementValue(xElement, "EHR00030", 0, _t209snkb3kbksms1.Mkki_sytkh_gk_kngk, "MONEY")
            SetSingleElementValue(xElement, "EHR00040", 0, _t209snkb3kbksms1.Mkki_joto_itktsry_gk_kngk, "MONEY")
            SetSingleElementValue(xElement, "EHR00060", 0, _t209snkb3kbksms1.Jojo_joto_syny_gk_kngk, "MONEY")
            SetSingleElementValue(xElement, "EHR00070", 0, _t209snkb3kbksms1.Jojo_sytkh_gk_kngk, "MONEY")
            SetSingleElementValue(xElement, "EHR00080", 0, _t209snkb3kbksms1.Jojo_joto_itktsry_gk_kngk, "MONEY")

        Catch ex As Exception
            'エラーが発生した際に、上の階層のフォームに返すコード'
            Throw

        Finally
            ''終了ログ''
            _logger.WriteInfoLog(method, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

#End Region

#End Region

#End Region

End Module
