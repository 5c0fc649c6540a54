' Builds the module's shared _iryouhimeisai_koc020_1model field from one XElement by copying each
' child element, named by an EBD, EBE, EBF or EBG code, into an IryouhiMeisai_KOC020_1Model
' property through convertString or convertInt64. Three repeating groups are flattened into lists
' of positional rows, with one row per REPEAT element. The sub writes the field rather than
' returning a value, so callers must read _iryouhimeisai_koc020_1model after calling it. Each call
' replaces whatever model an earlier call left there.
Imports Cylelix.BRA.BRCommon
Imports Cylelix.BRA.BRAString
Imports Cylelix.BRA.BRAStringUtil
Imports System.Reflection
Imports System.Xml.XPath

Partial Public Module KS02TjRkModule

    ''' <summary>
    ''' xElement is passed ByRef but is never reassigned here, so the caller's reference is
    ''' unchanged. Element lookups take only direct children by exact name and return the first
    ''' match. The assignments do not depend on each other's order because each one reads its own
    ''' element.
    ''' </summary>
    Private Sub SetModel_KOC020_1(ByRef xElement As XElement)
        ' A Nothing input clears the shared model instead of keeping the previous one, so later
        ' readers of the field see no data rather than stale values.
        If xElement Is Nothing Then
            _iryouhimeisai_koc020_1model = Nothing
            Exit Sub
        End If
        ' This is a fresh instance on every call, so any property not set below keeps the model's
        ' own default rather than a value from an earlier call.
        _iryouhimeisai_koc020_1model = New IryouhiMeisai_KOC020_1Model()
        With _iryouhimeisai_koc020_1model
            .譲渡_売却された資産_譲渡された資産_名称 = convertString(xElement.Element("EBD00020"))
            .譲渡_売却された資産_譲渡された資産_種類 = convertString(xElement.Element("EBD00030"))
            .譲渡_売却された資産_譲渡された資産_利用状況 = convertString(xElement.Element("EBD00040"))
            .譲渡_売却された資産_譲渡された資産_数量 = convertString(xElement.Element("EBD00050"))
            .譲渡_売却された資産_譲渡された資産_所在地等 = convertString(xElement.Element("EBD00060"))
            .譲渡_売却された資産_譲渡先_買主_住所_所在地 = convertString(xElement.Element("EBD00110"))
            .譲渡_売却された資産_譲渡先_買主_氏名_名称 = convertString(xElement.Element("EBD00120"))
            .譲渡_売却された資産_譲渡先_買主_職業 = convertString(xElement.Element("EBD00130"))
            .譲渡_売却された資産_譲渡先_買主_売買契約の日 = convertString(xElement.Element("EBD00140"))
            .譲渡_売却された資産_譲渡先_買主_引き渡した日 = convertString(xElement.Element("EBD00150"))
            .譲渡_売却された資産_譲渡先_買主_登記_登録等の日 = convertString(xElement.Element("EBD00160"))
            .譲渡_売却された資産_参考事項_売却理由_買主から頼まれたため = convertString(xElement.Element("EBD00220"))
            .譲渡_売却された資産_参考事項_売却理由_他の資産を購入するため = convertString(xElement.Element("EBD00230"))
            .譲渡_売却された資産_参考事項_売却理由_事業資金を捻出するため = convertString(xElement.Element("EBD00240"))
            .譲渡_売却された資産_参考事項_売却理由_借入金を返済するため = convertString(xElement.Element("EBD00250"))
            .譲渡_売却された資産_参考事項_売却理由_その他 = convertString(xElement.Element("EBD00260"))
            .譲渡_売却された資産_参考事項_売却理由_その他_理由 = convertString(xElement.Element("EBD00300"))
            ' First repeat group, with container EBD00320. cRowStruc0010 collects one row and
            ' cRowsStruc0010 collects all rows. When the container is absent the loop is skipped
            ' and the property still receives an empty list, not Nothing.
            Dim cRepeatStruc0010 As XElement, cRowStruc0010 As List(Of Object), cRowsStruc0010 As List(Of List(Of Object))
            cRepeatStruc0010 = xElement.Element("EBD00320")
            cRowStruc0010 = New List(Of Object)()
            cRowsStruc0010 = New List(Of List(Of Object))()
            If Not (cRepeatStruc0010 Is Nothing) Then
                ' Descendants matches REPEAT elements at any depth below the container, in
                ' document order, so a REPEAT nested inside another REPEAT also becomes a row.
                ' Each row holds exactly two items: the EBD00330 string at index 0 and the
                ' EBD00340 Int64 at index 1. Consumers must read these by position.
                For Each wRepeatX As XElement In cRepeatStruc0010.Descendants("REPEAT")
                    cRowStruc0010.Add(convertString(wRepeatX.Element("EBD00330")))
                    cRowStruc0010.Add(convertInt64(wRepeatX.Element("EBD00340")))
                    cRowsStruc0010.Add(cRowStruc0010)
                    ' The new list after each row is required. Without it, every entry in
                    ' cRowsStruc0010 would reference one shared list holding all values. For
                    ' example, two REPEAT elements give two separate two-item lists, not two
                    ' references to one four-item list.
                    cRowStruc0010 = New List(Of Object)()
                Next
            End If
            ' This uses the full field name, which inside this With block targets the same object
            ' as the leading-dot form.
            _iryouhimeisai_koc020_1model.譲渡_売却された資産_参考事項_代金の受領状況_代金の受領 = cRowsStruc0010
            .譲渡_売却された資産_参考事項_代金の受領状況_未収金_年月日 = convertString(xElement.Element("EBD00360"))
            .譲渡_売却された資産_参考事項_代金の受領状況_未収金_金額 = convertInt64(xElement.Element("EBD00370"))
            .譲渡_売却された資産_譲渡価額 = convertInt64(xElement.Element("EBD00400"))
            .譲渡_売却された資産の購入代金_購入に要した費用_購入代金_購入先_支払先等_住所_所在地 = convertString(xElement.Element("EBE00040"))
            .譲渡_売却された資産の購入代金_購入に要した費用_購入代金_購入先_支払先等_氏名_名称 = convertString(xElement.Element("EBE00050"))
            .譲渡_売却された資産の購入代金_購入に要した費用_購入代金_購入_支払年月日 = convertString(xElement.Element("EBE00060"))
            .譲渡_売却された資産の購入代金_購入に要した費用_購入代金_購入_支払価額 = convertInt64(xElement.Element("EBE00070"))
            ' Second repeat group, using the same pattern with container EBE00080. Each row has
            ' five items: the strings from EBE00090, EBE00110, EBE00120 and EBE00130, then the
            ' EBE00140 Int64 at index 4.
            Dim cRepeatStruc0020 As XElement, cRowStruc0020 As List(Of Object), cRowsStruc0020 As List(Of List(Of Object))
            cRepeatStruc0020 = xElement.Element("EBE00080")
            cRowStruc0020 = New List(Of Object)()
            cRowsStruc0020 = New List(Of List(Of Object))()
            If Not (cRepeatStruc0020 Is Nothing) Then
                For Each wRepeatX As XElement In cRepeatStruc0020.Descendants("REPEAT")
                    cRowStruc0020.Add(convertString(wRepeatX.Element("EBE00090")))
                    cRowStruc0020.Add(convertString(wRepeatX.Element("EBE00110")))
                    cRowStruc0020.Add(convertString(wRepeatX.Element("EBE00120")))
                    cRowStruc0020.Add(convertString(wRepeatX.Element("EBE00130")))
                    cRowStruc0020.Add(convertInt64(wRepeatX.Element("EBE00140")))
                    cRowsStruc0020.Add(cRowStruc0020)
                    cRowStruc0020 = New List(Of Object)()
                Next
            End If
            _iryouhimeisai_koc020_1model.譲渡_売却された資産の購入代金_購入に要した費用_追加項目分 = cRowsStruc0020
            .譲渡_売却された資産の購入代金_購入に要した費用_小計 = convertInt64(xElement.Element("EBE00150"))
            .譲渡_売却された資産の購入代金_取得費_資産の購入価額 = convertInt64(xElement.Element("EBE00210"))
            .譲渡_売却された資産の購入代金_取得費_償却費相当額 = convertInt64(xElement.Element("EBE00220"))
            ' The 上段 field is read as a string and the 下段 field as an Int64. The same pairing
            ' recurs for every 必要経費 pair below.
            .譲渡_売却された資産の購入代金_取得費_取得費_上段 = convertString(xElement.Element("EBE00240"))
            .譲渡_売却された資産の購入代金_取得費_取得費_下段 = convertInt64(xElement.Element("EBE00250"))
            ' Third repeat group, with container EBF00010 and the same five-item row shape as the
            ' second group. It reads strings from EBF00020, EBF00040, EBF00050 and EBF00060, then
            ' the EBF00070 Int64 last.
            Dim cRepeatStruc0030 As XElement, cRowStruc0030 As List(Of Object), cRowsStruc0030 As List(Of List(Of Object))
            cRepeatStruc0030 = xElement.Element("EBF00010")
            cRowStruc0030 = New List(Of Object)()
            cRowsStruc0030 = New List(Of List(Of Object))()
            If Not (cRepeatStruc0030 Is Nothing) Then
                For Each wRepeatX As XElement In cRepeatStruc0030.Descendants("REPEAT")
                    cRowStruc0030.Add(convertString(wRepeatX.Element("EBF00020")))
                    cRowStruc0030.Add(convertString(wRepeatX.Element("EBF00040")))
                    cRowStruc0030.Add(convertString(wRepeatX.Element("EBF00050")))
                    cRowStruc0030.Add(convertString(wRepeatX.Element("EBF00060")))
                    cRowStruc0030.Add(convertInt64(wRepeatX.Element("EBF00070")))
                    cRowsStruc0030.Add(cRowStruc0030)
                    cRowStruc0030 = New List(Of Object)()
                Next
            End If
            _iryouhimeisai_koc020_1model.譲渡_売却するために支払った費用_譲渡に要した費用 = cRowsStruc0030
            .譲渡_売却するために支払った費用_譲渡費用 = convertInt64(xElement.Element("EBF00080"))
            ' The 短期 block runs from here through EBG00195, and the 長期 block starts at EBG00220.
            ' The two blocks set parallel properties with the same string or Int64 choice at each
            ' position.
            .譲渡所得金額の計算_短期_特例適用条文_特例適用条文の区分_所法 = convertString(xElement.Element("EBG00030"))
            .譲渡所得金額の計算_短期_特例適用条文_特例適用条文の区分_措法 = convertString(xElement.Element("EBG00040"))
            .譲渡所得金額の計算_短期_特例適用条文_上段_条1 = convertInt64(xElement.Element("EBG00050"))
            .譲渡所得金額の計算_短期_特例適用条文_上段_条2 = convertInt64(xElement.Element("EBG00060"))
            .譲渡所得金額の計算_短期_特例適用条文_下段_条1 = convertInt64(xElement.Element("EBG00070"))
            .譲渡所得金額の計算_短期_特例適用条文_下段_条2 = convertInt64(xElement.Element("EBG00080"))
            .譲渡所得金額の計算_短期_譲渡所得金額_収入金額_本書き = convertInt64(xElement.Element("EBG00100"))
            .譲渡所得金額の計算_短期_譲渡所得金額_必要経費_上段 = convertString(xElement.Element("EBG00120"))
            .譲渡所得金額の計算_短期_譲渡所得金額_必要経費_下段 = convertInt64(xElement.Element("EBG00130"))
            .譲渡所得金額の計算_短期_譲渡所得金額_差引金額_本書き = convertInt64(xElement.Element("EBG00140"))
            .譲渡所得金額の計算_短期_譲渡所得金額_特別控除額_本書き = convertInt64(xElement.Element("EBG00150"))
            .譲渡所得金額の計算_短期_譲渡所得金額_譲渡所得金額_本書き = convertInt64(xElement.Element("EBG00160"))
            .譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_収入金額_本書き = convertInt64(xElement.Element("EBG00170"))
            .譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_必要経費_上段 = convertString(xElement.Element("EBG00178"))
            .譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_必要経費_下段 = convertInt64(xElement.Element("EBG00180"))
            .譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_差引金額_本書き = convertInt64(xElement.Element("EBG00185"))
            .譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_特別控除額_本書き = convertInt64(xElement.Element("EBG00190"))
            .譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_譲渡所得金額_本書き = convertInt64(xElement.Element("EBG00195"))
            .譲渡所得金額の計算_長期_特例適用条文_特例適用条文の区分_所法 = convertString(xElement.Element("EBG00220"))
            .譲渡所得金額の計算_長期_特例適用条文_特例適用条文の区分_措法 = convertString(xElement.Element("EBG00230"))
            .譲渡所得金額の計算_長期_特例適用条文_上段_条1 = convertInt64(xElement.Element("EBG00240"))
            .譲渡所得金額の計算_長期_特例適用条文_上段_条2 = convertInt64(xElement.Element("EBG00250"))
            .譲渡所得金額の計算_長期_特例適用条文_下段_条1 = convertInt64(xElement.Element("EBG00260"))
            .譲渡所得金額の計算_長期_特例適用条文_下段_条2 = convertInt64(xElement.Element("EBG00270"))
            .譲渡所得金額の計算_長期_譲渡所得金額_収入金額_本書き = convertInt64(xElement.Element("EBG00290"))
            .譲渡所得金額の計算_長期_譲渡所得金額_必要経費_上段 = convertString(xElement.Element("EBG00310"))
            .譲渡所得金額の計算_長期_譲渡所得金額_必要経費_下段 = convertInt64(xElement.Element("EBG00320"))
            .譲渡所得金額の計算_長期_譲渡所得金額_差引金額_本書き = convertInt64(xElement.Element("EBG00330"))
            .譲渡所得金額の計算_長期_譲渡所得金額_特別控除額_本書き = convertInt64(xElement.Element("EBG00340"))
            .譲渡所得金額の計算_長期_譲渡所得金額_譲渡所得金額_本書き = convertInt64(xElement.Element("EBG00350"))
            .譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_収入金額_本書き = convertInt64(xElement.Element("EBG00370"))
            .譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_必要経費_上段 = convertString(xElement.Element("EBG00390"))
            .譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_必要経費_下段 = convertInt64(xElement.Element("EBG00400"))
            .譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_差引金額_本書き = convertInt64(xElement.Element("EBG00410"))
            .譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_特別控除額_本書き = convertInt64(xElement.Element("EBG00420"))
            ' This is the last mapped element. Any child of xElement whose name is not listed
            ' above is ignored.
            .譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_譲渡所得金額_本書き = convertInt64(xElement.Element("EBG00430"))
        End With
    End Sub

End Module
