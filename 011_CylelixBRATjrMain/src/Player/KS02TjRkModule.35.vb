' Fills the module-level model for form KOC020_1 from one XML element, setting one property per
' child element code (EBD…, EBE…, EBF…, EBG…) and reading text with convertString and amounts with
' convertInt64. Three repeating groups (EBD00320, EBE00080 and EBF00010) become lists of rows, and
' each row is a positional List(Of Object) built from one REPEAT element. Every call builds a new
' model, so nothing carries over from an earlier element, and a Nothing input clears the model.
' Because the module is Partial, other parts of it share the model field this routine writes.
Option Strict Off
Option Explicit On

Imports BRCommon.Util
Imports BRCommon.Validation
Imports BRCommon.FileIO
Imports BRCommon.DB

Imports BRADateFormat.BRADateFormat
Imports BRAStringUtil.BRAStringUtil

Imports System.Resources
Imports System.Reflection
Imports System.Linq.Enumerable

Namespace Player
Partial Public Module KS02TjRkModule

    ''' <summary>
    ''' The element is taken ByRef but never reassigned, so the caller's reference is unchanged; the
    ''' only output is the module-level model field, which later code reads after this call.
    ''' </summary>
    Private Sub SetModel_KOC020_1(ByRef xElement As XElement)

        ' A Nothing element means there is no form data, and the Else branch then clears the model
        ' rather than keeping one built from an earlier call.
        If xElement IsNot Nothing Then
            ' A new instance on each call means no property keeps an old value; a property whose
            ' child element is missing gets whatever the converters return for Nothing, since
            ' XElement.Element returns Nothing when no child has that name.
            _iryouhimeisai_koc020_1model = New IryouhiMeisai_KOC020_1Model

            ' Property names and element codes do not always follow one pattern (EBD00160 fills
            ' .登記の年月日 and EBE00040 fills .項目名_上段), so when editing, match each property to its
            ' element code rather than to its neighbours' names.
            With _iryouhimeisai_koc020_1model

                '譲渡_売却された資産_譲渡された資産_名称
                .譲渡_売却された資産_譲渡された資産_名称 = convertString(xElement.Element("EBD00020"))
                '譲渡_売却された資産_譲渡された資産_種類
                .譲渡_売却された資産_譲渡された資産_種類 = convertString(xElement.Element("EBD00030"))
                '譲渡_売却された資産_譲渡された資産_利用状況
                .譲渡_売却された資産_譲渡された資産_利用状況 = convertString(xElement.Element("EBD00040"))
                '譲渡_売却された資産_譲渡された資産_数量
                .譲渡_売却された資産_譲渡された資産_数量 = convertString(xElement.Element("EBD00050"))
                '譲渡_売却された資産_譲渡された資産_所在地等
                .譲渡_売却された資産_譲渡された資産_所在地等 = convertString(xElement.Element("EBD00060"))
                '譲渡_売却された資産_譲渡先_買主_住所_所在地
                .譲渡_売却された資産_譲渡先_買主_住所_所在地 = convertString(xElement.Element("EBD00110"))
                '譲渡_売却された資産_譲渡先_買主_氏名_名称
                .譲渡_売却された資産_譲渡先_買主_氏名_名称 = convertString(xElement.Element("EBD00120"))
                '譲渡_売却された資産_譲渡先_買主_職業
                .譲渡_売却された資産_譲渡先_買主_職業 = convertString(xElement.Element("EBD00130"))
                '譲渡_売却された資産_譲渡先_買主_売買契約の日
                .譲渡_売却された資産_譲渡先_買主_売買契約の日 = convertString(xElement.Element("EBD00140"))
                '譲渡_売却された資産_譲渡先_買主_引き渡した日
                .譲渡_売却された資産_譲渡先_買主_引き渡した日 = convertString(xElement.Element("EBD00150"))
                '譲渡_売却された資産_譲渡先_買主_登記の年月日
                .登記の年月日 = convertString(xElement.Element("EBD00160"))
                '譲渡_売却された資産_参考事項_売却理由_買主から頼まれたため
                .譲渡_売却された資産_参考事項_売却理由_買主から頼まれたため = convertString(xElement.Element("EBD00220"))
                '譲渡_売却された資産_参考事項_売却理由_他の資産を購入するため
                .譲渡_売却された資産_参考事項_売却理由_他の資産を購入するため = convertString(xElement.Element("EBD00230"))
                '譲渡_売却された資産_参考事項_売却理由_事業資金を捻出するため
                .譲渡_売却された資産_参考事項_売却理由_事業資金を捻出するため = convertString(xElement.Element("EBD00240"))
                '譲渡_売却された資産_参考事項_売却理由_借入金を返済するため
                .譲渡_売却された資産_参考事項_売却理由_借入金を返済するため = convertString(xElement.Element("EBD00250"))
                '譲渡_売却された資産_参考事項_売却理由_その他
                .譲渡_売却された資産_参考事項_売却理由_その他 = convertString(xElement.Element("EBD00260"))
                '譲渡_売却された資産_参考事項_売却理由_その他_理由
                .譲渡_売却された資産_参考事項_売却理由_その他_理由 = convertString(xElement.Element("EBD00300"))
                ' Container for the payment-receipt rows; when it is absent the row list below
                ' stays empty.
                Dim EBD00320 As XElement = xElement.Element("EBD00320")
                Dim irec1 As XElement

                ' Row buffer that holds one REPEAT's values until the row is added to allXml9.
                Dim xml9 As New List(Of Object)
                ' Rows in document order; each row is [text from EBD00330, Int64 from EBD00340],
                ' so index 0 holds the text and index 1 the amount.
                Dim allXml9 As New List(Of List(Of Object))

                ' This guard is needed because calling Descendants on Nothing would throw a
                ' NullReferenceException when the container is missing.
                If EBD00320 IsNot Nothing Then
                    ' Descendants returns REPEAT elements at any depth below the container, not
                    ' only direct children, so a nested REPEAT would add a row of its own.
                    For Each irec1 In EBD00320.Descendants("REPEAT")
                        '譲渡_売却された資産_参考事項_代金の受領状況_代金の受領_内容
                        xml9.Add(convertString(irec1.Element("EBD00330")))
                        '譲渡_売却された資産_参考事項_代金の受領状況_代金の受領_値
                        xml9.Add(convertInt64(irec1.Element("EBD00340")))
                        ' The list is added by reference, so the next line must start a new
                        ' buffer; if the same list were reused, every row would point to one list
                        ' that keeps growing.
                        allXml9.Add(xml9)
                        ' Example: two REPEAT elements give allXml9 two separate two-item lists,
                        ' [[t1, v1], [t2, v2]].
                        xml9 = New List(Of Object)
                    Next
                End If
                ' Assigned even when no REPEAT was found, so the property then holds an empty
                ' list, not Nothing; the full field name refers to the same object the With block
                ' uses.
                _iryouhimeisai_koc020_1model.譲渡_売却された資産_参考事項_代金の受領状況_代金の受領 = allXml9
                '譲渡_売却された資産_参考事項_代金の受領状況_未収金_年月日
                .譲渡_売却された資産_参考事項_代金の受領状況_未収金_年月日 = convertString(xElement.Element("EBD00360"))
                '譲渡_売却された資産_参考事項_代金の受領状況_未収金_金額
                .譲渡_売却された資産_参考事項_代金の受領状況_未収金_金額 = convertInt64(xElement.Element("EBD00370"))
                '譲渡_売却された資産_譲渡価額
                .譲渡_売却された資産_譲渡価額 = convertInt64(xElement.Element("EBD00400"))
                '譲渡_売却された資産の購入代金_購入に要した費用_追加項目_項目名_上段
                .項目名_上段 = convertString(xElement.Element("EBE00040"))
                '譲渡_売却された資産の購入代金_購入に要した費用_追加項目_項目名_下段
                .項目名_下段 = convertString(xElement.Element("EBE00050"))
                '譲渡_売却された資産の購入代金_購入に要した費用_追加項目_内容
                .内容 = convertString(xElement.Element("EBE00060"))
                '譲渡_売却された資産の購入代金_購入に要した費用_追加項目_値
                .値 = convertInt64(xElement.Element("EBE00070"))
                ' Container for the extra purchase-cost rows, handled like EBD00320 but with five
                ' values per row.
                Dim EBE00080 As XElement = xElement.Element("EBE00080")
                Dim irec2 As XElement

                Dim xml12 As New List(Of Object)
                ' Each row is [EBE00090, EBE00110, EBE00120, EBE00130 as text, EBE00140 as Int64];
                ' code reading these rows depends on the positions, so inserting a value moves
                ' every later index.
                Dim allXml12 As New List(Of List(Of Object))

                ' Same guard as for EBD00320; without it a missing EBE00080 would throw instead of
                ' giving an empty list.
                If EBE00080 IsNot Nothing Then
                    ' Every REPEAT yields exactly five items, even if some child codes are
                    ' missing, because all five Adds run on each pass and a missing child's slot
                    ' holds the converter's result for Nothing.
                    For Each irec2 In EBE00080.Descendants("REPEAT")
                        '譲渡_売却された資産の購入代金_購入に要した費用_追加項目分_項目名_左
                        xml12.Add(convertString(irec2.Element("EBE00090")))
                        '譲渡_売却された資産の購入代金_購入に要した費用_追加項目分_項目名_右
                        xml12.Add(convertString(irec2.Element("EBE00110")))
                        '譲渡_売却された資産の購入代金_購入に要した費用_追加項目分_内容_左
                        xml12.Add(convertString(irec2.Element("EBE00120")))
                        '譲渡_売却された資産の購入代金_購入に要した費用_追加項目分_内容_右
                        xml12.Add(convertString(irec2.Element("EBE00130")))
                        '譲渡_売却された資産の購入代金_購入に要した費用_追加項目分_値
                        xml12.Add(convertInt64(irec2.Element("EBE00140")))
                        allXml12.Add(xml12)
                        ' A new buffer for each row, for the same reason as with xml9.
                        xml12 = New List(Of Object)
                    Next
                End If
                ' Holds an empty list, not Nothing, when EBE00080 is missing or has no REPEAT
                ' elements.
                _iryouhimeisai_koc020_1model.譲渡_売却された資産の購入代金_購入に要した費用_追加項目分 = allXml12
                '譲渡_売却された資産の購入代金_購入に要した費用_小計
                .譲渡_売却された資産の購入代金_購入に要した費用_小計 = convertInt64(xElement.Element("EBE00150"))
                '譲渡_売却された資産の購入代金_取得費_資産の購入価額
                .譲渡_売却された資産の購入代金_取得費_資産の購入価額 = convertInt64(xElement.Element("EBE00210"))
                '譲渡_売却された資産の購入代金_取得費_償却費相当額
                .譲渡_売却された資産の購入代金_取得費_償却費相当額 = convertInt64(xElement.Element("EBE00220"))
                '譲渡_売却された資産の購入代金_取得費_取得費_上段
                .譲渡_売却された資産の購入代金_取得費_取得費_上段 = convertString(xElement.Element("EBE00240"))
                '譲渡_売却された資産の購入代金_取得費_取得費_下段
                .譲渡_売却された資産の購入代金_取得費_取得費_下段 = convertInt64(xElement.Element("EBE00250"))
                ' Container for the sale-expense rows, with the same five-position layout:
                ' EBF00020, EBF00040, EBF00050 and EBF00060 as text, and EBF00070 as Int64 at
                ' index 4.
                Dim EBF00010 As XElement = xElement.Element("EBF00010")
                Dim irec4 As XElement

                Dim xml15 As New List(Of Object)
                Dim allXml15 As New List(Of List(Of Object))

                ' Same Nothing guard as for the other two containers.
                If EBF00010 IsNot Nothing Then
                    For Each irec4 In EBF00010.Descendants("REPEAT")
                        '譲渡_売却するために支払った費用_譲渡に要した費用_項目名_左
                        xml15.Add(convertString(irec4.Element("EBF00020")))
                        '譲渡_売却するために支払った費用_譲渡に要した費用_項目名_右
                        xml15.Add(convertString(irec4.Element("EBF00040")))
                        '譲渡_売却するために支払った費用_譲渡に要した費用_内容_左
                        xml15.Add(convertString(irec4.Element("EBF00050")))
                        '譲渡_売却するために支払った費用_譲渡に要した費用_内容_右
                        xml15.Add(convertString(irec4.Element("EBF00060")))
                        '譲渡_売却するために支払った費用_譲渡に要した費用_値
                        xml15.Add(convertInt64(irec4.Element("EBF00070")))
                        ' Example: three REPEAT elements produce three five-item rows, each with
                        ' its amount at index 4.
                        allXml15.Add(xml15)
                        ' A new buffer keeps each row separate; removing this line would merge all
                        ' rows into one shared list.
                        xml15 = New List(Of Object)
                    Next
                End If
                ' The EBF00080 total on the next line is read from its own element and is not
                ' summed from these rows, so the rows and the total can differ if the XML does.
                _iryouhimeisai_koc020_1model.譲渡_売却するために支払った費用_譲渡に要した費用 = allXml15
                '譲渡_売却するために支払った費用_譲渡費用
                .譲渡_売却するために支払った費用_譲渡費用 = convertInt64(xElement.Element("EBF00080"))
                '譲渡所得金額の計算_短期_特例適用条文_特例適用条文の区分_所法
                .譲渡所得金額の計算_短期_特例適用条文_特例適用条文の区分_所法 = convertString(xElement.Element("EBG00030"))
                '譲渡所得金額の計算_短期_特例適用条文_特例適用条文の区分_措法
                .譲渡所得金額の計算_短期_特例適用条文_特例適用条文の区分_措法 = convertString(xElement.Element("EBG00040"))
                '譲渡所得金額の計算_短期_特例適用条文_上段_条１
                .譲渡所得金額の計算_短期_特例適用条文_上段_条1 = convertInt64(xElement.Element("EBG00050"))
                '譲渡所得金額の計算_短期_特例適用条文_上段_条２
                .譲渡所得金額の計算_短期_特例適用条文_上段_条2 = convertInt64(xElement.Element("EBG00060"))
                '譲渡所得金額の計算_短期_特例適用条文_下段_条１
                .譲渡所得金額の計算_短期_特例適用条文_下段_条1 = convertInt64(xElement.Element("EBG00070"))
                '譲渡所得金額の計算_短期_特例適用条文_下段_条２
                .譲渡所得金額の計算_短期_特例適用条文_下段_条2 = convertInt64(xElement.Element("EBG00080"))
                '譲渡所得金額の計算_短期_譲渡所得金額_収入金額_本書き
                .譲渡所得金額の計算_短期_譲渡所得金額_収入金額_本書き = convertInt64(xElement.Element("EBG00100"))
                '譲渡所得金額の計算_短期_譲渡所得金額_必要経費_上段
                .譲渡所得金額の計算_短期_譲渡所得金額_必要経費_上段 = convertString(xElement.Element("EBG00120"))
                '譲渡所得金額の計算_短期_譲渡所得金額_必要経費_下段
                .譲渡所得金額の計算_短期_譲渡所得金額_必要経費_下段 = convertInt64(xElement.Element("EBG00130"))
                '譲渡所得金額の計算_短期_譲渡所得金額_差引金額_本書き
                .譲渡所得金額の計算_短期_譲渡所得金額_差引金額_本書き = convertInt64(xElement.Element("EBG00140"))
                '譲渡所得金額の計算_短期_譲渡所得金額_特別控除額_本書き
                .譲渡所得金額の計算_短期_譲渡所得金額_特別控除額_本書き = convertInt64(xElement.Element("EBG00150"))
                '譲渡所得金額の計算_短期_譲渡所得金額_譲渡所得金額_本書き
                .譲渡所得金額の計算_短期_譲渡所得金額_譲渡所得金額_本書き = convertInt64(xElement.Element("EBG00160"))
                '譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_収入金額_本書き
                .譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_収入金額_本書き = convertInt64(xElement.Element("EBG00170"))
                '譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_必要経費_上段
                .譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_必要経費_上段 = convertString(xElement.Element("EBG00178"))
                '譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_必要経費_下段
                .譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_必要経費_下段 = convertInt64(xElement.Element("EBG00180"))
                '譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_差引金額_本書き
                .譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_差引金額_本書き = convertInt64(xElement.Element("EBG00185"))
                '譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_特別控除額_本書き
                .譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_特別控除額_本書き = convertInt64(xElement.Element("EBG00190"))
                '譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_譲渡所得金額_本書き
                .譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_譲渡所得金額_本書き = convertInt64(xElement.Element("EBG00195"))
                '譲渡所得金額の計算_長期_特例適用条文_特例適用条文の区分_所法
                .譲渡所得金額の計算_長期_特例適用条文_特例適用条文の区分_所法 = convertString(xElement.Element("EBG00220"))
                '譲渡所得金額の計算_長期_特例適用条文_特例適用条文の区分_措法
                .譲渡所得金額の計算_長期_特例適用条文_特例適用条文の区分_措法 = convertString(xElement.Element("EBG00230"))
                '譲渡所得金額の計算_長期_特例適用条文_上段_条１
                .譲渡所得金額の計算_長期_特例適用条文_上段_条1 = convertInt64(xElement.Element("EBG00240"))
                '譲渡所得金額の計算_長期_特例適用条文_上段_条２
                .譲渡所得金額の計算_長期_特例適用条文_上段_条2 = convertInt64(xElement.Element("EBG00250"))
                '譲渡所得金額の計算_長期_特例適用条文_下段_条１
                .譲渡所得金額の計算_長期_特例適用条文_下段_条1 = convertInt64(xElement.Element("EBG00260"))
                '譲渡所得金額の計算_長期_特例適用条文_下段_条２
                .譲渡所得金額の計算_長期_特例適用条文_下段_条2 = convertInt64(xElement.Element("EBG00270"))
                '譲渡所得金額の計算_長期_譲渡所得金額_収入金額_本書き
                .譲渡所得金額の計算_長期_譲渡所得金額_収入金額_本書き = convertInt64(xElement.Element("EBG00290"))
                '譲渡所得金額の計算_長期_譲渡所得金額_必要経費_上段
                .譲渡所得金額の計算_長期_譲渡所得金額_必要経費_上段 = convertString(xElement.Element("EBG00310"))
                '譲渡所得金額の計算_長期_譲渡所得金額_必要経費_下段
                .譲渡所得金額の計算_長期_譲渡所得金額_必要経費_下段 = convertInt64(xElement.Element("EBG00320"))
                '譲渡所得金額の計算_長期_譲渡所得金額_差引金額_本書き
                .譲渡所得金額の計算_長期_譲渡所得金額_差引金額_本書き = convertInt64(xElement.Element("EBG00330"))
                '譲渡所得金額の計算_長期_譲渡所得金額_特別控除額_本書き
                .譲渡所得金額の計算_長期_譲渡所得金額_特別控除額_本書き = convertInt64(xElement.Element("EBG00340"))
                '譲渡所得金額の計算_長期_譲渡所得金額_譲渡所得金額_本書き
                .譲渡所得金額の計算_長期_譲渡所得金額_譲渡所得金額_本書き = convertInt64(xElement.Element("EBG00350"))
                '譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_収入金額_本書き
                .譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_収入金額_本書き = convertInt64(xElement.Element("EBG00370"))
                '譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_必要経費_上段
                .譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_必要経費_上段 = convertString(xElement.Element("EBG00390"))
                '譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_必要経費_下段
                .譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_必要経費_下段 = convertInt64(xElement.Element("EBG00400"))
                '譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_差引金額_本書き
                .譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_差引金額_本書き = convertInt64(xElement.Element("EBG00410"))
                '譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_特別控除額_本書き
                .譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_特別控除額_本書き = convertInt64(xElement.Element("EBG00420"))
                '譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_譲渡所得金額_本書き
                .譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_譲渡所得金額_本書き = convertInt64(xElement.Element("EBG00430"))
            End With
        Else
            ' Clearing the field means code that reads the model later sees Nothing for a missing
            ' element, instead of data from an earlier call.
            _iryouhimeisai_koc020_1model = Nothing
        End If
    End Sub
End Module
End Namespace
