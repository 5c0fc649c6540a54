' Copies values held in module-level models into XML data-field elements for three form pages: two
' capital-gains computation sheets read from _iryouhimeisai_koc020_1model and
' _iryouhimeisai_koc020_2model, and a third page read from _t209snkb3kbksms1. Each Private Sub
' receives a parent XElement and writes scalar fields through SetSingleElementValue, keyed by a
' FieldNameConstants name and typed by a FieldTypeConstants value. Repeating groups go through
' SetElementValueList on a named child element, described by three index-aligned column lists. The
' models must already hold their data before a sub runs, because every value is read from module
' state rather than passed in. Each sub writes a start log entry first and an end log entry in
' Finally, so the end entry is written even when a call throws and the exception is rethrown.
Imports System.Reflection
Imports System.Xml.Linq
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.budget
Imports Cylelix.BRA.Common.Module.CommonModule
Imports Cylelix.BRA.TjrMain.Models
Imports Cylelix.BRA.TjrMain.Common.Module

Namespace Player
Partial Public Module KS02TjRkModule

    'ログ出力設定

    'プロパティ **************************************


#Region "代金/資産売却_=_KOC020_1"
    ''' <summary>
    ''' <para>
    ''' 機能      : iPad‑KOC020‑1資産の譲渡所得金額の計算書・その他の内訳書データフィールドの設定メソッド
    ''' </para>
    ''' </summary>
    ''' <param name="xElement">データフィールド</param>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Private Sub SetEleKOC020_1(ByRef xElement As XElement)
        'メソッド名取得
        Dim methodName As String = MethodBase.GetCurrentMethod().Name
        ' Try/Finally pairs the start log entry with an end log entry on every exit path. The
        ' Catch only rethrows, so callers still receive the original exception.
        Try
            _logger.WriteInfoLog(methodName, LoggerConst.METHOD_START, Nothing, Nothing)

            ' Sold-asset section. WORD holds free text, DATE holds the contract, delivery and
            ' payment dates, and FLAG holds each sale-reason checkbox. The third argument is 0 in
            ' every SetSingleElementValue call in this file, matching the 0 stored in every
            ' digOfMoneys entry.
            SetSingleElementValue(xElement, FieldNameConstants.EBD00020, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_譲渡された資産_名称, FieldTypeConstants.WORD)
            SetSingleElementValue(xElement, FieldNameConstants.EBD00030, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_譲渡された資産_種類, FieldTypeConstants.WORD)
            SetSingleElementValue(xElement, FieldNameConstants.EBD00040, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_譲渡された資産_利用状況, FieldTypeConstants.WORD)
            SetSingleElementValue(xElement, FieldNameConstants.EBD00050, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_譲渡された資産_数量, FieldTypeConstants.WORD)
            SetSingleElementValue(xElement, FieldNameConstants.EBD00060, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_譲渡された資産_所在地等, FieldTypeConstants.WORD)
            SetSingleElementValue(xElement, FieldNameConstants.EBD00110, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_譲渡先_買主_住所_所在地, FieldTypeConstants.WORD)
            SetSingleElementValue(xElement, FieldNameConstants.EBD00120, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_譲渡先_買主_氏名_名称, FieldTypeConstants.WORD)
            SetSingleElementValue(xElement, FieldNameConstants.EBD00130, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_譲渡先_買主_職業, FieldTypeConstants.WORD)
            ' These three DATE fields are written one by one. The code does not compare them or
            ' check their order against each other.
            SetSingleElementValue(xElement, FieldNameConstants.EBD00140, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_譲渡先_買主_売買契約の日, FieldTypeConstants.DATE)
            SetSingleElementValue(xElement, FieldNameConstants.EBD00150, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_譲渡先_買主_引き渡した日, FieldTypeConstants.DATE)
            SetSingleElementValue(xElement, FieldNameConstants.EBD00160, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_譲渡先_買主_代金を支払った日, FieldTypeConstants.DATE)
            ' The five sale-reason flags are written independently, so the code does not enforce
            ' that only one of them is set.
            SetSingleElementValue(xElement, FieldNameConstants.EBD00220, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_参考事項_売却理由_買主から頼まれたため, FieldTypeConstants.FLAG)
            SetSingleElementValue(xElement, FieldNameConstants.EBD00230, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_参考事項_売却理由_他の資産を購入するため, FieldTypeConstants.FLAG)
            SetSingleElementValue(xElement, FieldNameConstants.EBD00240, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_参考事項_売却理由_事業資金を捻出するため, FieldTypeConstants.FLAG)
            SetSingleElementValue(xElement, FieldNameConstants.EBD00250, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_参考事項_売却理由_借入金を返済するため, FieldTypeConstants.FLAG)
            SetSingleElementValue(xElement, FieldNameConstants.EBD00260, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_参考事項_売却理由_その他, FieldTypeConstants.FLAG)
            ' The free-text reason EBD00300 is written whatever the state of the その他 flag at
            ' EBD00260. Nothing here links the two fields.
            SetSingleElementValue(xElement, FieldNameConstants.EBD00300, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_参考事項_売却理由_その他_理由, FieldTypeConstants.WORD)

            ' Three parallel lists describe the columns of one repeating group. Entry i of
            ' masterNames, fieldTypes and digOfMoneys together define column i, so each column
            ' must add one entry to all three lists or every later column shifts by one.
            Dim masterNames As List(Of String) = New List(Of String)
            Dim fieldTypes As List(Of String) = New List(Of String)
            Dim digOfMoneys As List(Of Short) = New List(Of Short)

            '代金の受領状況_代金の受領 年月日
            masterNames.Add(FieldNameConstants.EBD00330)
            fieldTypes.Add(FieldTypeConstants.DATE)
            digOfMoneys.Add(0)
            '代金の受領状況_代金の受領 金額
            masterNames.Add(FieldNameConstants.EBD00340)
            fieldTypes.Add(FieldTypeConstants.MONEY)
            digOfMoneys.Add(0)

            ' XElement.Element returns Nothing when the parent has no EBD00320 child. The receipt
            ' rows come from the model, with EBD00330 as column 0 (DATE) and EBD00340 as column 1
            ' (MONEY).
            SetElementValueList(xElement.Element(FieldNameConstants.EBD00320), masterNames, digOfMoneys, fieldTypes, _iryouhimeisai_koc020_1model.譲渡_売却された資産_参考事項_代金の受領状況_代金の受領)
            ' The unpaid balance amount (EBD00370) and its date (EBD00360) are single fields
            ' outside the receipt group, so each has only one value rather than one per row.
            SetSingleElementValue(xElement, FieldNameConstants.EBD00370, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_参考事項_代金の受領状況_未収金_金額, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EBD00360, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_参考事項_代金の受領状況_未収金_年月日, FieldTypeConstants.DATE)
            ' The sale price is the last field of the sold-asset section and is typed MONEY.
            SetSingleElementValue(xElement, FieldNameConstants.EBD00400, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_譲渡価額, FieldTypeConstants.MONEY)

            ' Purchase-cost section: the purchased asset's name, location, purchase date and price
            ' as scalar fields.
            SetSingleElementValue(xElement, FieldNameConstants.EBE00040, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産の購入代金_購入した資産_名称, FieldTypeConstants.WORD)
            SetSingleElementValue(xElement, FieldNameConstants.EBE00050, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産の購入代金_購入した資産_所在地等, FieldTypeConstants.WORD)
            SetSingleElementValue(xElement, FieldNameConstants.EBE00060, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産の購入代金_購入年月日, FieldTypeConstants.DATE)
            SetSingleElementValue(xElement, FieldNameConstants.EBE00070, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産の購入代金_購入代金, FieldTypeConstants.MONEY)


            'iPad‑KOC020‑1・資産の購入代金・資産の購入に要した費用　追加項目分
            masterNames = New List(Of String)
            ' New list instances are used rather than Clear. This gives the next group's columns
            ' fresh indexes starting at 0, and it leaves the lists already passed to the previous
            ' SetElementValueList call unchanged.
            fieldTypes = New List(Of String)
            digOfMoneys = New List(Of Short)
            '購入に要した費用_追加項目分 項目
            masterNames.Add(FieldNameConstants.EBE00090)
            fieldTypes.Add(FieldTypeConstants.WORD)
            digOfMoneys.Add(0)
            '購入に要した費用_追加項目分 金額
            masterNames.Add(FieldNameConstants.EBE00110)
            fieldTypes.Add(FieldTypeConstants.WORD)
            digOfMoneys.Add(0)
            '購入に要した費用_追加項目分 金額
            masterNames.Add(FieldNameConstants.EBE00120)
            fieldTypes.Add(FieldTypeConstants.WORD)
            digOfMoneys.Add(0)
            '購入に要した費用_追加項目分 金額
            masterNames.Add(FieldNameConstants.EBE00130)
            fieldTypes.Add(FieldTypeConstants.DATE)
            digOfMoneys.Add(0)
            '購入に要した費用_追加項目分 金額
            masterNames.Add(FieldNameConstants.EBE00140)
            fieldTypes.Add(FieldTypeConstants.MONEY)
            digOfMoneys.Add(0)

            ' Five columns for the additional purchase-expense rows under EBE00080. EBE00090,
            ' EBE00110 and EBE00120 are WORD, EBE00130 is DATE and EBE00140 is MONEY. The columns
            ' are indexed 0 to 4 in the order they were added.
            SetElementValueList(xElement.Element(FieldNameConstants.EBE00080), masterNames, digOfMoneys, fieldTypes, _iryouhimeisai_koc020_1model.譲渡_売却された資産の購入代金_購入に要した費用_追加項目分)

            ' The subtotal, purchase price and depreciation-equivalent amounts are plain MONEY
            ' fields. Only the upper-row acquisition cost below changes its type according to its
            ' content.
            SetSingleElementValue(xElement, FieldNameConstants.EBE00150, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産の購入代金_購入に要した費用_小計, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EBE00210, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産の購入代金_取得費_資産の購入価額, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EBE00220, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産の購入代金_取得費_償却費相当額, FieldTypeConstants.MONEY)
            '取得費_取得費_上段 株の時は数量が格納されている場合あり
            Dim result As Decimal
            ' result is only the out target of TryParse, and the branch result decides the field
            ' type. For example, "1500000" parses, so EBE00240 gets WORD_MONEY. A quantity written
            ' with a unit, such as "100株", fails to parse, and so do Nothing and an empty string;
            ' each of these is stored as WORD.
            If Decimal.TryParse(_iryouhimeisai_koc020_1model.譲渡_売却された資産の購入代金_取得費_取得費_上段, result) = True Then
                ' Both branches pass the same raw string, and only the type argument differs.
                ' Decimal.TryParse uses the current culture and accepts a sign and group
                ' separators, so "1,500,000" also takes this path when the culture groups digits
                ' with commas.
                SetSingleElementValue(xElement, FieldNameConstants.EBE00240, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産の購入代金_取得費_取得費_上段, FieldTypeConstants.WORD_MONEY)
            Else
                SetSingleElementValue(xElement, FieldNameConstants.EBE00240, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産の購入代金_取得費_取得費_上段, FieldTypeConstants.WORD)

            End If
            ' The lower-row acquisition cost does not get the content check and is always written
            ' as MONEY.
            SetSingleElementValue(xElement, FieldNameConstants.EBE00250, 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産の購入代金_取得費_取得費_下段, FieldTypeConstants.MONEY)

            'iPad‑KOC020‑1・譲渡するために支払った費用・譲渡に要した費用
            masterNames = New List(Of String)
            ' Fresh lists for the sale-expense group under EBF00010. It uses the same five-column
            ' shape as the purchase-expense group: three WORD columns, one DATE column and one
            ' MONEY column.
            fieldTypes = New List(Of String)
            digOfMoneys = New List(Of Short)
            '譲渡に要した費用 項目
            masterNames.Add(FieldNameConstants.EBF00020)
            fieldTypes.Add(FieldTypeConstants.WORD)
            digOfMoneys.Add(0)
            '譲渡に要した費用 金額
            masterNames.Add(FieldNameConstants.EBF00040)
            fieldTypes.Add(FieldTypeConstants.WORD)
            digOfMoneys.Add(0)
            '譲渡に要した費用 金額
            masterNames.Add(FieldNameConstants.EBF00050)
            fieldTypes.Add(FieldTypeConstants.WORD)
            digOfMoneys.Add(0)
            '譲渡に要した費用 金額
            masterNames.Add(FieldNameConstants.EBF00060)
            fieldTypes.Add(FieldTypeConstants.DATE)
            digOfMoneys.Add(0)
            '譲渡に要した費用 金額
            masterNames.Add(FieldNameConstants.EBF00070)
            fieldTypes.Add(FieldTypeConstants.MONEY)
            digOfMoneys.Add(0)

            ' The model's 譲渡に要した費用 rows fill this group. Column 0 is EBF00020 and column 4 is
            ' EBF00070.
            SetElementValueList(xElement.Element(FieldNameConstants.EBF00010), masterNames, digOfMoneys, fieldTypes, _iryouhimeisai_koc020_1model.譲渡_売却するために支払った費用_譲渡に要した費用)

            ' EBF00080 holds the total sale expense as a scalar next to the group rows. The code
            ' does not compute it from those rows.
            SetSingleElementValue(xElement, FieldNameConstants.EBF00080, 0, _iryouhimeisai_koc020_1model.譲渡_売却するために支払った費用_譲渡費用, FieldTypeConstants.MONEY)


            ' Short-term computation block. Two FLAG fields hold the statute-type checkboxes,
            ' NUMBER holds the article numbers of the upper and lower rows, and MONEY holds the
            ' amounts. The long-term block starting at EBG00220 repeats this layout with its own
            ' field names.
            SetSingleElementValue(xElement, FieldNameConstants.EBG00030, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_特例適用条文_特例適用条文の区分_所法, FieldTypeConstants.FLAG)
            SetSingleElementValue(xElement, FieldNameConstants.EBG00040, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_特例適用条文_特例適用条文の区分_措法, FieldTypeConstants.FLAG)
            SetSingleElementValue(xElement, FieldNameConstants.EBG00050, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_特例適用条文_上段_条1, FieldTypeConstants.NUMBER)
            SetSingleElementValue(xElement, FieldNameConstants.EBG00060, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_特例適用条文_上段_条2, FieldTypeConstants.NUMBER)
            SetSingleElementValue(xElement, FieldNameConstants.EBG00070, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_特例適用条文_下段_条1, FieldTypeConstants.NUMBER)
            SetSingleElementValue(xElement, FieldNameConstants.EBG00080, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_特例適用条文_下段_条2, FieldTypeConstants.NUMBER)
            SetSingleElementValue(xElement, FieldNameConstants.EBG00100, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_収入金額_本書き, FieldTypeConstants.MONEY)

            '短期 '譲渡所得金額 必要経費_上段 株の時には数量が格納される時あり 
            If Decimal.TryParse(_iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_必要経費_上段, result) = True Then
                ' This uses the same content-dependent choice as EBE00240. Reusing result is
                ' harmless, because TryParse overwrites it on every call, setting it to 0 when
                ' parsing fails.
                SetSingleElementValue(xElement, FieldNameConstants.EBG00120, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_必要経費_上段, FieldTypeConstants.WORD_MONEY)
            Else
                SetSingleElementValue(xElement, FieldNameConstants.EBG00120, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_必要経費_上段, FieldTypeConstants.WORD)
            End If

            ' The lower-row expense, the difference, the special deduction and the gain amount are
            ' all written as MONEY exactly as stored in the model. This code does not recompute
            ' them.
            SetSingleElementValue(xElement, FieldNameConstants.EBG00130, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_必要経費_下段, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EBG00140, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_差引金額_本書き, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EBG00150, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_特別控除額_本書き, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EBG00160, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_譲渡所得金額_本書き, FieldTypeConstants.MONEY)

            ' The upper-row totals (上段合計額) repeat the per-row income, expense, difference,
            ' deduction and gain fields under separate field names.
            SetSingleElementValue(xElement, FieldNameConstants.EBG00170, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_収入金額_本書き, FieldTypeConstants.MONEY)

            'iPad‑KOC020‑1譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_必要経費_上段  株の時は数量が格納される時あり 

            If Decimal.TryParse(_iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_必要経費_上段, result) = True Then
                ' EBG00178 is the totals' upper-row expense, which may hold a share quantity.
                ' Numeric text gets WORD_MONEY and anything else gets WORD.
                SetSingleElementValue(xElement, FieldNameConstants.EBG00178, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_必要経費_上段, FieldTypeConstants.WORD_MONEY)
            Else
                SetSingleElementValue(xElement, FieldNameConstants.EBG00178, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_必要経費_上段, FieldTypeConstants.WORD)
            End If

            SetSingleElementValue(xElement, FieldNameConstants.EBG00180, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_必要経費_下段, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EBG00185, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_差引金額_本書き, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EBG00190, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_特別控除額_本書き, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EBG00195, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_譲渡所得金額_本書き, FieldTypeConstants.MONEY)

            ' The long-term block starts here and mirrors the short-term block field for field.
            SetSingleElementValue(xElement, FieldNameConstants.EBG00220, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_特例適用条文_特例適用条文の区分_所法, FieldTypeConstants.FLAG)
            SetSingleElementValue(xElement, FieldNameConstants.EBG00230, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_特例適用条文_特例適用条文の区分_措法, FieldTypeConstants.FLAG)
            SetSingleElementValue(xElement, FieldNameConstants.EBG00240, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_特例適用条文_上段_条1, FieldTypeConstants.NUMBER)
            SetSingleElementValue(xElement, FieldNameConstants.EBG00250, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_特例適用条文_上段_条2, FieldTypeConstants.NUMBER)
            SetSingleElementValue(xElement, FieldNameConstants.EBG00260, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_特例適用条文_下段_条1, FieldTypeConstants.NUMBER)
            SetSingleElementValue(xElement, FieldNameConstants.EBG00270, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_特例適用条文_下段_条2, FieldTypeConstants.NUMBER)

            SetSingleElementValue(xElement, FieldNameConstants.EBG00290, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_収入金額_本書き, FieldTypeConstants.MONEY)

            '長期 '譲渡所得金額 必要経費_上段  株の時は数量が格納される時あり
            If Decimal.TryParse(_iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_必要経費_上段, result) = True Then
                ' The long-term upper-row expense follows the same rule: parseable text is
                ' WORD_MONEY, otherwise WORD.
                SetSingleElementValue(xElement, FieldNameConstants.EBG00310, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_必要経費_上段, FieldTypeConstants.WORD_MONEY)
            Else
                SetSingleElementValue(xElement, FieldNameConstants.EBG00310, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_必要経費_上段, FieldTypeConstants.WORD)
            End If
            SetSingleElementValue(xElement, FieldNameConstants.EBG00320, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_必要経費_下段, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EBG00330, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_差引金額_本書き, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EBG00340, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_特別控除額_本書き, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EBG00350, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_譲渡所得金額_本書き, FieldTypeConstants.MONEY)

            SetSingleElementValue(xElement, FieldNameConstants.EBG00370, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_収入金額_本書き, FieldTypeConstants.MONEY)

            '長期 '譲渡所得金額 必要経費上段合計額　必要経費_上段　株の時には数量が格納される時あり
            If Decimal.TryParse(_iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_必要経費_上段, result) = True Then
                ' The long-term totals' upper-row expense at EBG00390 makes the same choice. It is
                ' the last content-dependent field of this method.
                SetSingleElementValue(xElement, FieldNameConstants.EBG00390, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_必要経費_上段, FieldTypeConstants.WORD_MONEY)
            Else
                SetSingleElementValue(xElement, FieldNameConstants.EBG00390, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_必要経費_上段, FieldTypeConstants.WORD)
            End If

            SetSingleElementValue(xElement, FieldNameConstants.EBG00400, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_必要経費_下段, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EBG00410, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_差引金額_本書き, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EBG00420, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_特別控除額_本書き, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EBG00430, 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_譲渡所得金額_本書き, FieldTypeConstants.MONEY)

        Catch ex As Exception
            ' A bare Throw rethrows without resetting the exception's stack trace.
            Throw
        Finally
            ' This runs on both normal and exceptional exit, so each start entry written above is
            ' followed by an end entry.
            _logger.WriteInfoLog(methodName, LoggerConst.METHOD_END, Nothing, Nothing)
        End Try

    End Sub
#End Region

#Region "代金/資産交換　等"
    ''' <summary>
    ''' <para>
    ''' 機能      : iPad‑KOC020‑2資産の譲渡所得金額の計算書・特定の事業用資産の買換え・交換の場合データフィールドの設定メソッド
    ''' </para>
    ''' </summary>
    ''' <param name="xElement">データフィールド</param>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Private Sub SetEleKOC020_2(ByRef xElement As XElement)
        'メソッド名取得
        Dim methodName As String = MethodBase.GetCurrentMethod().Name
        ' Same logging wrapper as SetEleKOC020_1. This method fills the replacement-asset group,
        ' then the exchange-acquired-asset group, then scalar computation fields, all from
        ' _iryouhimeisai_koc020_2model.
        Try
            _logger.WriteInfoLog(methodName, LoggerConst.METHOD_START, Nothing, Nothing)
            ' Column lists for the 買換資産 group. A fresh set is declared in this method, so indexes
            ' start at 0.
            Dim masterNames As List(Of String) = New List(Of String)
            Dim fieldTypes As List(Of String) = New List(Of String)
            Dim digOfMoneys As List(Of Short) = New List(Of Short)

            '買換資産 店舗・事務所・工場・倉庫 名称
            masterNames.Add(FieldNameConstants.EBH00030)
            ' There are seven columns in all. The first four are WORD (name and location for each
            ' of two asset kinds), and the last three are DATE.
            fieldTypes.Add(FieldTypeConstants.WORD)
            digOfMoneys.Add(0)
            '買換資産 店舗・事務所・工場・倉庫 所在地等
            masterNames.Add(FieldNameConstants.EBH00040)
            fieldTypes.Add(FieldTypeConstants.WORD)
            digOfMoneys.Add(0)
            '買換資産 りんご園・牧場・養殖場等 名称
            masterNames.Add(FieldNameConstants.EBH00050)
            fieldTypes.Add(FieldTypeConstants.WORD)
            digOfMoneys.Add(0)
            '買換資産 りんご園・牧場・養殖場等 所在地等
            masterNames.Add(FieldNameConstants.EBH00060)
            fieldTypes.Add(FieldTypeConstants.WORD)
            digOfMoneys.Add(0)
            '買換資産 事業用資産を取得した日
            masterNames.Add(FieldNameConstants.EBH00070)
            fieldTypes.Add(FieldTypeConstants.DATE)
            digOfMoneys.Add(0)

            '買換資産 事務所又は居宅として使用した日
            masterNames.Add(FieldNameConstants.EBH00080)
            fieldTypes.Add(FieldTypeConstants.DATE)
            digOfMoneys.Add(0)

            '買換資産 事業の用に供した日
            masterNames.Add(FieldNameConstants.EBH00090)
            fieldTypes.Add(FieldTypeConstants.DATE)
            digOfMoneys.Add(0)

            ' Given the add order above, EBH00030 is column 0 and EBH00090 is column 6 of each
            ' 買換資産 row under EBH00020.
            SetElementValueList(xElement.Element(FieldNameConstants.EBH00020), masterNames, digOfMoneys, fieldTypes, _iryouhimeisai_koc020_2model.買換資産)

            masterNames = New List(Of String)
            ' Fresh lists so that the exchange-acquired-asset columns start again at index 0.
            fieldTypes = New List(Of String)
            digOfMoneys = New List(Of Short)
            '交換取得資産 土地 所在地・地番
            masterNames.Add(FieldNameConstants.EBH00220)
            fieldTypes.Add(FieldTypeConstants.WORD)
            digOfMoneys.Add(0)

            '交換取得資産 土地以外 名称
            masterNames.Add(FieldNameConstants.EBH00240)
            fieldTypes.Add(FieldTypeConstants.WORD)
            digOfMoneys.Add(0)

            '交換取得資産 土地以外 所在地等
            masterNames.Add(FieldNameConstants.EBH00250)
            fieldTypes.Add(FieldTypeConstants.WORD)
            digOfMoneys.Add(0)

            '交換取得資産 交換により取得した日
            masterNames.Add(FieldNameConstants.EBH00260)
            fieldTypes.Add(FieldTypeConstants.DATE)
            digOfMoneys.Add(0)

            '交換取得資産 取得価額
            masterNames.Add(FieldNameConstants.EBH00270)
            fieldTypes.Add(FieldTypeConstants.MONEY)
            digOfMoneys.Add(0)

            ' Five columns under EBH00210: land location, non-land name, non-land location,
            ' acquisition date and acquisition price, typed WORD, WORD, WORD, DATE and MONEY.
            SetElementValueList(xElement.Element(FieldNameConstants.EBH00210), masterNames, digOfMoneys, fieldTypes, _iryouhimeisai_koc020_2model.交換取得資産)

            '交換取得資産 交換取得資産に係る譲渡所得の収入金額とされる金額
            SetSingleElementValue(xElement, FieldNameConstants.EBH00280, 0, _iryouhimeisai_koc020_2model.交換取得資産_交換取得資産に係る譲渡所得の収入金額とされる金額, FieldTypeConstants.MONEY)

            '特_譲渡所得金額の計算_交換の場合_特例適用条文_措法
            SetSingleElementValue(xElement, FieldNameConstants.EBI00020, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_特例適用条文_措法, FieldTypeConstants.FLAG)

            '特_譲渡所得金額の計算_交換の場合_上段_条1
            SetSingleElementValue(xElement, FieldNameConstants.EBI00030, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_上段_条1, FieldTypeConstants.NUMBER)
            '特_譲渡所得金額の計算_交換の場合_上段_条2
            SetSingleElementValue(xElement, FieldNameConstants.EBI00040, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_上段_条2, FieldTypeConstants.NUMBER)
            '特_譲渡所得金額の計算_交換の場合_下段_条1
            SetSingleElementValue(xElement, FieldNameConstants.EBI00050, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_下段_条1, FieldTypeConstants.NUMBER)
            '特_譲渡所得金額の計算_交換の場合_下段_条2
            SetSingleElementValue(xElement, FieldNameConstants.EBI00060, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_下段_条2, FieldTypeConstants.NUMBER)

            '特_譲渡所得金額の計算_交換の場合_収入金額
            SetSingleElementValue(xElement, FieldNameConstants.EBI00070, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_収入金額, FieldTypeConstants.MONEY)

            ' itm holds the text being tested. The branches below still read the same property
            ' again from the model to pass it on.
            Dim itm As String = _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_必要経費_上段
            Dim result As Decimal
            '特_譲渡所得金額の計算_交換の場合_必要経費_上段
            If Decimal.TryParse(itm, result) = True Then
                ' Numeric text becomes WORD_MONEY. Anything else, including Nothing, becomes WORD.
                SetSingleElementValue(xElement, FieldNameConstants.EBI00090, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_必要経費_上段, FieldTypeConstants.WORD_MONEY)
            Else
                SetSingleElementValue(xElement, FieldNameConstants.EBI00090, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_必要経費_上段, FieldTypeConstants.WORD)
            End If
            ' itm is reassigned before each test. Without this, a field's type would be decided by
            ' the previous field's text.
            itm = _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_必要経費_中段
            '特_譲渡所得金額の計算_交換の場合_必要経費_中段
            If Decimal.TryParse(itm, result) = True Then
                ' The middle-row expense EBI00100 uses the same parse rule, while the lower row
                ' EBI00110 below is always MONEY.
                SetSingleElementValue(xElement, FieldNameConstants.EBI00100, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_必要経費_中段, FieldTypeConstants.WORD_MONEY)
            Else
                SetSingleElementValue(xElement, FieldNameConstants.EBI00100, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_必要経費_中段, FieldTypeConstants.WORD)
            End If
            '特_譲渡所得金額の計算_交換の場合_必要経費_下段
            SetSingleElementValue(xElement, FieldNameConstants.EBI00110, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_必要経費_下段, FieldTypeConstants.MONEY)
            '特_譲渡所得金額の計算_交換の場合_差引金額
            SetSingleElementValue(xElement, FieldNameConstants.EBI00120, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_差引金額, FieldTypeConstants.MONEY)
            '特_譲渡所得金額の計算_交換の場合_特別控除額
            SetSingleElementValue(xElement, FieldNameConstants.EBI00130, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_特別控除額, FieldTypeConstants.MONEY)
            '特_譲渡所得金額の計算_交換の場合_譲渡所得金額
            SetSingleElementValue(xElement, FieldNameConstants.EBI00140, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_譲渡所得金額, FieldTypeConstants.MONEY)

            '特_譲渡所得金額の計算_交換の場合_取得資産_条件2－1に適合_チェック
            SetSingleElementValue(xElement, FieldNameConstants.EBI00210, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_取得資産_条件2_1に適合_チェック, FieldTypeConstants.FLAG)
            '特_譲渡所得金額の計算_交換の場合_取得資産_条件2－2に適合_チェック
            SetSingleElementValue(xElement, FieldNameConstants.EBI00220, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_取得資産_条件2_2に適合_チェック, FieldTypeConstants.FLAG)
            '特_譲渡所得金額の計算_交換の場合_取得資産_条件3に適合_チェック

            SetSingleElementValue(xElement, FieldNameConstants.EBI00230, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_取得資産_条件3に適合_チェック, FieldTypeConstants.FLAG)

            ' The requirement 2-3 upper and lower values are NUMBER fields, while the asset value
            ' that follows is MONEY.
            SetSingleElementValue(xElement, FieldNameConstants.EBI00240, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_取得資産_要件2_3_上段, FieldTypeConstants.NUMBER)

            SetSingleElementValue(xElement, FieldNameConstants.EBI00250, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_取得資産_要件2_3_下段, FieldTypeConstants.NUMBER)

            ' EBI00260 closes the requirement 2-3 set, after the three condition checkboxes are
            ' written as FLAG.
            SetSingleElementValue(xElement, FieldNameConstants.EBI00260, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_取得資産_要件2_3_資産の価額, FieldTypeConstants.MONEY)

            '交換譲渡資産_交換取得資産に係る譲渡所得の収入金額とされる金額を差し引く前の収入金額

            itm = _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_譲渡所得の収入金額とされる金額
            ' The income amount before the exchange-acquired amount is deducted may also hold
            ' non-numeric text. It gets the same WORD_MONEY or WORD choice.
            If Decimal.TryParse(itm, result) = True Then
                SetSingleElementValue(xElement, FieldNameConstants.EBI00280, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_譲渡所得の収入金額とされる金額, FieldTypeConstants.WORD_MONEY)
            Else
                SetSingleElementValue(xElement, FieldNameConstants.EBI00280, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_譲渡所得の収入金額とされる金額, FieldTypeConstants.WORD)
            End If

            '交換譲渡資産_その際取得資産の価額とされる金額
            itm = _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_その際取得資産の価額とされる金額
            ' EBI00290, the value treated as the acquired asset's price, makes the same
            ' content-dependent type choice with itm reloaded first.
            If Decimal.TryParse(itm, result) = True Then
                SetSingleElementValue(xElement, FieldNameConstants.EBI00290, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_その際取得資産の価額とされる金額, FieldTypeConstants.WORD_MONEY)
            Else
                SetSingleElementValue(xElement, FieldNameConstants.EBI00290, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_その際取得資産の価額とされる金額, FieldTypeConstants.WORD)
            End If

            '交換譲渡資産 交換譲渡資産の収入金額とされる金額 土地
            SetSingleElementValue(xElement, FieldNameConstants.EBI00300, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_譲渡資産_交換譲渡資産の収入金額とされる金額_土地, FieldTypeConstants.MONEY)
            '交換譲渡資産 交換譲渡資産の収入金額とされる金額 土地以外
            SetSingleElementValue(xElement, FieldNameConstants.EBI00310, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_譲渡資産_交換譲渡資産の収入金額とされる金額_土地以外, FieldTypeConstants.MONEY)

            '取得資産　資産の取得価額とされる金額_土地
            SetSingleElementValue(xElement, FieldNameConstants.EBI00320, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_取得資産_資産の取得価額とされる金額_土地, FieldTypeConstants.MONEY)

            '取得資産　資産の取得価額とされる金額_土地以外
            SetSingleElementValue(xElement, FieldNameConstants.EBI00330, 0, _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_取得資産_資産の取得価額とされる金額_土地以外, FieldTypeConstants.MONEY)

        Catch ex As Exception
            ' A bare Throw passes the exception on with its stack trace intact.
            Throw
        Finally
            ' The end log is written on every exit from SetEleKOC020_2.
            _logger.WriteInfoLog(methodName, LoggerConst.METHOD_END, Nothing, Nothing)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' <para>
    ''' 機能      : メソッド
    ''' </para>
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Private Sub SetEleKOC080_1(ByRef xElement As XElement)
        'メソッド名取得
        Dim methodName As String = MethodBase.GetCurrentMethod().Name

        ' This method writes a name field and the building-type amounts from _t209snkb3kbksms1,
        ' then a two-row group under EHD00350. It uses the same logging wrapper as the other two
        ' methods.
        Try
            _logger.WriteInfoLog(methodName, LoggerConst.METHOD_START, Nothing, Nothing)

            ' The name field uses the EHB series. The remaining scalar fields in this method use
            ' EHD.
            SetSingleElementValue(xElement, FieldNameConstants.EHB00020, 0, _t209snkb3kbksms1.Meish_mei, FieldTypeConstants.WORD)

            '項目用の建物種別毎金額を格納する
            SetSingleElementValue(xElement, FieldNameConstants.EHD00010, 0, _t209snkb3kbksms1.Kbsk_niyo1_6_mei, FieldTypeConstants.WORD)
            ' The Kbsk_mkoki1_* amounts go to EHD00050–EHD00180 and the Kbsk_jojo1_* amounts go to
            ' EHD00210–EHD00330, all as MONEY. The field numbers skip values, so each pair has to
            ' be matched to FieldNameConstants one by one.
            SetSingleElementValue(xElement, FieldNameConstants.EHD00050, 0, _t209snkb3kbksms1.Kbsk_mkoki1_1_kngk, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EHD00060, 0, _t209snkb3kbksms1.Kbsk_mkoki1_2_kngk, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EHD00090, 0, _t209snkb3kbksms1.Kbsk_mkoki1_4_kngk, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EHD00100, 0, _t209snkb3kbksms1.Kbsk_mkoki1_5_kngk, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EHD00110, 0, _t209snkb3kbksms1.Kbsk_mkoki1_6_kngk, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EHD00140, 0, _t209snkb3kbksms1.Kbsk_mkoki1_9jdn_kngk, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EHD00150, 0, _t209snkb3kbksms1.Kbsk_mkoki1_10_kngk, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EHD00160, 0, _t209snkb3kbksms1.Kbsk_mkoki1_11_kngk, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EHD00180, 0, _t209snkb3kbksms1.Kbsk_mkoki1_13_kngk, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EHD00210, 0, _t209snkb3kbksms1.Kbsk_jojo1_1_kngk, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EHD00220, 0, _t209snkb3kbksms1.Kbsk_jojo1_2_kngk, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EHD00250, 0, _t209snkb3kbksms1.Kbsk_jojo1_4_kngk, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EHD00260, 0, _t209snkb3kbksms1.Kbsk_jojo1_5_kngk, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EHD00270, 0, _t209snkb3kbksms1.Kbsk_jojo1_6_kngk, FieldTypeConstants.MONEY)
            ' EHD01160, which is outside the EHD00xxx run, receives the mkoki1 item 8 amount even
            ' though it is written among the jojo1 fields.
            SetSingleElementValue(xElement, FieldNameConstants.EHD01160, 0, _t209snkb3kbksms1.Kbsk_mkoki1_8_kngk, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EHD00300, 0, _t209snkb3kbksms1.Kbsk_jojo1_9jdn_kngk, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EHD00310, 0, _t209snkb3kbksms1.Kbsk_jojo1_10_kngk, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EHD00320, 0, _t209snkb3kbksms1.Kbsk_jojo1_11_kngk, FieldTypeConstants.MONEY)
            SetSingleElementValue(xElement, FieldNameConstants.EHD00330, 0, _t209snkb3kbksms1.Kbsk_jojo1_12_kngk, FieldTypeConstants.MONEY)

            ' Unlike the groups in the KOC020 methods, this group's row data is built locally.
            Dim masterNames As List(Of String) = New List(Of String)
            Dim fieldTypes As List(Of String) = New List(Of String)
            Dim digOfMoneys As List(Of Short) = New List(Of Short)
            ' listList holds one List(Of Object) per row. Each value in a row must sit at the same
            ' index as its column in masterNames.
            Dim listList As List(Of List(Of Object)) = New List(Of List(Of Object))
            Dim rowValues As List(Of Object)

            '所有権移転登記移転先への記録されている土地・建物の持分
            '上段 条数
            masterNames.Add(FieldNameConstants.EHD00360)
            ' Here digOfMoneys is filled before fieldTypes. Because the three lists are separate,
            ' only the per-index alignment matters, and the order of the Add calls within one
            ' column does not.
            digOfMoneys.Add(0)
            fieldTypes.Add(FieldTypeConstants.NUMBER)
            rowValues = New List(Of Object)
            ' Row one starts with the jo1 count in column 0, which is typed NUMBER.
            rowValues.Add(_t209snkb3kbksms1.Tkrtky_jbn_jo1_su)
            '上段 項目
            masterNames.Add(FieldNameConstants.EHD00370)
            digOfMoneys.Add(0)
            fieldTypes.Add(FieldTypeConstants.WORD)
            rowValues.Add(_t209snkb3kbksms1.Tkrtky_jbn_ko1_mei)
            ' Row one is complete once the ko1 name is in column 1 (WORD), and it is added to
            ' listList.
            listList.Add(rowValues)

            '下段 条数 項目
            rowValues = New List(Of Object)
            ' Row two adds values only. The columns are defined once for all rows, so masterNames,
            ' digOfMoneys and fieldTypes get no further entries. For example, listList ends as two
            ' rows, [jo2_su, ko2_mei] following [jo1_su, ko1_mei], over the two columns EHD00360
            ' and EHD00370.
            rowValues.Add(_t209snkb3kbksms1.Tkrtky_jbn_jo2_su)
            rowValues.Add(_t209snkb3kbksms1.Tkrtky_jbn_ko2_mei)
            listList.Add(rowValues)


            ' XElement.Element returns Nothing if xElement has no EHD00350 child. listList is
            ' passed in row order, so the jo1 row comes before the jo2 row.
            SetElementValueList(xElement.Element(FieldNameConstants.EHD00350), masterNames, digOfMoneys, fieldTypes, listList)

        Catch
            ' A Catch without an exception variable rethrows the exception unchanged.
            Throw

        Finally
            ' The end log entry is written whether the group write succeeds or throws.
            _logger.WriteInfoLog(methodName, LoggerConst.METHOD_END, Nothing, Nothing)
        End Try
    End Sub

End Module
End Namespace
