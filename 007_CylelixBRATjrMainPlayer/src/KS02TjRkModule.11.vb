' Copies values from module-level model objects into child fields of XML elements, one section per
' method. KOB565 and KOB575 each fill a single group of repeating rows. KOB570 sets single fields,
' then one row group. KOC020_1 mixes many single fields with three row groups. Each method wraps
' its work in the same start/end logging. The models and the target XElement must be prepared
' before a method is called, because each method only reads the model and passes its values on.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Dao
Imports Cylelix.BRA.TjrMain.Common
Imports Cylelix.BRA.TjrMain.Dao
Imports Cylelix.BRA.AString

Partial Public Module KS02TjRkModule

#Region "医療費の明細つづき"
    ''' <summary>医療費の明細つづき</summary>
    Private Sub SetEleKOB565(ByRef xElement As XElement)
        ' The running method's name is taken through reflection, so the START and END log entries
        ' always name the method that wrote them, even after a rename; the other three methods
        ' follow the same pattern.
        Dim THIS_METHOD As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            ' START is logged inside Try, and END is logged in Finally. END is therefore written
            ' whether the body finishes normally or throws, so each START entry has a matching
            ' END.
            _logger.WriteInfoLog(THIS_METHOD, "METHOD_START", Nothing, Nothing)
            ' These three lists run in parallel: entry n of each describes one column of every
            ' row, giving its field name, its type keyword and its decimal count. Each field Add
            ' is followed at once by its type and decimal Add, so the indexes stay aligned; adding
            ' or removing an entry in only one list would pair fields with the wrong type.
            Dim listFields As New List(Of String)
            Dim listTypes As New List(Of String)
            Dim listDecimals As New List(Of Short)

            listFields.Add("KLC00020")
            listTypes.Add("WORD") : listDecimals.Add(0)

            listFields.Add("KLC00030")
            listTypes.Add("WORD") : listDecimals.Add(0)

            listFields.Add("KLC00050")
            ' These four columns are typed FLAG, while the first two are WORD and the last two are
            ' MONEY.
            listTypes.Add("FLAG") : listDecimals.Add(0)

            listFields.Add("KLC00060")
            listTypes.Add("FLAG") : listDecimals.Add(0)

            listFields.Add("KLC00070")
            listTypes.Add("FLAG") : listDecimals.Add(0)

            listFields.Add("KLC00080")
            listTypes.Add("FLAG") : listDecimals.Add(0)

            listFields.Add("KLC00090")
            ' Money columns pass 0 as the decimal count, as every entry in this module does.
            listTypes.Add("MONEY") : listDecimals.Add(0)

            listFields.Add("KLC00100")
            listTypes.Add("MONEY") : listDecimals.Add(0)

            ' XElement.Element returns the first direct child with that name, or Nothing if there
            ' is none. The rows come from the model's 明細 collection, and the column lists describe
            ' each row.
            SetElementValueList(xElement.Element("KLC00010"), listFields, listDecimals, listTypes, _iryouhimeisai_kob565model.医療費の明細つづき_明細)

        Catch ex As Exception
            ' Throw rethrows the same exception with its stack trace kept, and ex is not used. The
            ' caller sees the original error after Finally has logged END.
            Throw
        Finally
            _logger.WriteInfoLog(THIS_METHOD, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
#End Region

#Region "特定一般用医薬品等購入費の明細・つづき"
    ''' <summary>特定一般用医薬品等購入費の明細</summary>
    Private Sub SetEleKOB570(ByRef xElement As XElement)
        Dim THIS_METHOD As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(THIS_METHOD, "METHOD_START", Nothing, Nothing)
            ' Single-value fields are named relative to xElement itself, not to a group child. The
            ' last argument is the type keyword, and the decimal count is 0.
            SetSingleElementValue(xElement, "KMC00020", 0, _iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_健康診査, "FLAG")
            SetSingleElementValue(xElement, "KMC00030", 0, _iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_予防接種, "FLAG")
            SetSingleElementValue(xElement, "KMC00040", 0, _iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_定期健康診断, "FLAG")
            SetSingleElementValue(xElement, "KMC00050", 0, _iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_特定健康診査, "FLAG")
            SetSingleElementValue(xElement, "KMC00060", 0, _iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_がん検診, "FLAG")
            ' The 区分 flag and its free-text 取組内容 are separate fields, typed FLAG and WORD, so each
            ' is passed on its own.
            SetSingleElementValue(xElement, "KMC00080", 0, _iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_その他取組内容_区分, "FLAG")
            SetSingleElementValue(xElement, "KMC00090", 0, _iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_その他取組内容_取組内容, "WORD")
            SetSingleElementValue(xElement, "KMC00100", 0, _iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_発行者名, "WORD")
            ' After the single fields, the repeating rows under KMD00010 get their own column
            ' lists.
            Dim listFields As New List(Of String)
            Dim listTypes As New List(Of String)
            Dim listDecimals As New List(Of Short)

            listFields.Add("KMD00020")
            listTypes.Add("WORD") : listDecimals.Add(0)

            listFields.Add("KMD00030")
            listTypes.Add("WORD") : listDecimals.Add(0)

            listFields.Add("KMD00040")
            listTypes.Add("MONEY") : listDecimals.Add(0)

            listFields.Add("KMD00050")
            listTypes.Add("MONEY") : listDecimals.Add(0)

            ' This group has four columns: two WORD, then two MONEY.
            SetElementValueList(xElement.Element("KMD00010"), listFields, listDecimals, listTypes, _iryouhimeisai_kob570model.特定一般用医薬品等購入費の明細_明細)
        Catch ex As Exception
            Throw
        Finally
            _logger.WriteInfoLog(THIS_METHOD, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

#End Region

#Region "特定一般用医薬品等購入費の明細つづき"
    ''' <summary>特定一般用医薬品等購入費の明細つづき</summary>
    Private Sub SetEleKOB575(ByRef xElement As XElement)
        Dim THIS_METHOD As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(THIS_METHOD, "METHOD_START", Nothing, Nothing)
            ' The column shape matches the KMD group in SetEleKOB570 (WORD, WORD, MONEY, MONEY),
            ' but it uses KNC names under KNC00010 and rows from the 明細つづき collection.
            Dim listFields As New List(Of String)
            Dim listTypes As New List(Of String)
            Dim listDecimals As New List(Of Short)

            listFields.Add("KNC00020")
            listTypes.Add("WORD") : listDecimals.Add(0)

            listFields.Add("KNC00030")
            listTypes.Add("WORD") : listDecimals.Add(0)

            listFields.Add("KNC00040")
            listTypes.Add("MONEY") : listDecimals.Add(0)

            listFields.Add("KNC00050")
            listTypes.Add("MONEY") : listDecimals.Add(0)

            SetElementValueList(xElement.Element("KNC00010"), listFields, listDecimals, listTypes, _iryouhimeisai_kob575model.特定一般用医薬品等購入費の明細つづき_明細)

        Catch ex As Exception
            Throw
        Finally
            _logger.WriteInfoLog(THIS_METHOD, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
#End Region

#Region "譲渡所得の内訳書（総合譲渡・一時所得用）１"
    ''' <summary>譲渡所得の内訳書（総合譲渡・一時所得用）１</summary>
    Private Sub SetEleKOC020_1(ByRef xElement As XElement)
        Dim THIS_METHOD As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try
            _logger.WriteInfoLog(THIS_METHOD, "METHOD_START", Nothing, Nothing)
            ' This method fills asset, buyer, sale-reason, payment, purchase-cost, transfer-cost,
            ' and short-term and long-term computation fields in that order, all from
            ' _iryouhimeisai_koc020_1model.
            SetSingleElementValue(xElement, "EBD00020", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_譲渡された資産_名称, "WORD")
            SetSingleElementValue(xElement, "EBD00030", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_譲渡された資産_種類, "WORD")
            SetSingleElementValue(xElement, "EBD00040", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_譲渡された資産_利用状況, "WORD")
            SetSingleElementValue(xElement, "EBD00050", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_譲渡された資産_数量, "WORD")
            SetSingleElementValue(xElement, "EBD00060", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_譲渡された資産_所在地等, "WORD")
            SetSingleElementValue(xElement, "EBD00110", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_譲渡先_買主_住所_所在地, "WORD")
            SetSingleElementValue(xElement, "EBD00120", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_譲渡先_買主_氏名_名称, "WORD")
            SetSingleElementValue(xElement, "EBD00130", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_譲渡先_買主_職業, "WORD")
            ' The three buyer date fields are typed DATE. The name, address and occupation fields
            ' before them are WORD.
            SetSingleElementValue(xElement, "EBD00140", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_譲渡先_買主_売買契約の日, "DATE")
            SetSingleElementValue(xElement, "EBD00150", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_譲渡先_買主_引き渡した日, "DATE")
            SetSingleElementValue(xElement, "EBD00160", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_譲渡先_買主_登記_登録等の日, "DATE")
            ' Each sale reason is its own FLAG field, so more than one can be set. The free-text
            ' reason for その他 follows as WORD under EBD00300.
            SetSingleElementValue(xElement, "EBD00220", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_参考事項_売却理由_買主から頼まれたため, "FLAG")
            SetSingleElementValue(xElement, "EBD00230", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_参考事項_売却理由_他の資産を購入するため, "FLAG")
            SetSingleElementValue(xElement, "EBD00240", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_参考事項_売却理由_事業資金を捻出するため, "FLAG")
            SetSingleElementValue(xElement, "EBD00250", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_参考事項_売却理由_借入金を返済するため, "FLAG")
            SetSingleElementValue(xElement, "EBD00260", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_参考事項_売却理由_その他, "FLAG")
            SetSingleElementValue(xElement, "EBD00300", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_参考事項_売却理由_その他_理由, "WORD")

            Dim listFields As New List(Of String)
            Dim listTypes As New List(Of String)
            Dim listDecimals As New List(Of Short)

            listFields.Add("EBD00330")
            listTypes.Add("DATE") : listDecimals.Add(0)

            listFields.Add("EBD00340")
            listTypes.Add("MONEY") : listDecimals.Add(0)

            ' Each payment-receipt row has two columns, a DATE and a MONEY, taken from the 代金の受領
            ' collection.
            SetElementValueList(xElement.Element("EBD00320"), listFields, listDecimals, listTypes, _iryouhimeisai_koc020_1model.譲渡_売却された資産_参考事項_代金の受領状況_代金の受領)

            '追加項目呼び出し
            SetSingleElementValue(xElement, "EBD00370", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_参考事項_代金の受領状況_未収金_金額, "MONEY")
            SetSingleElementValue(xElement, "EBD00360", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_参考事項_代金の受領状況_未収金_年月日, "DATE")

            'EBD00370,EBD00360,EBD00400
            SetSingleElementValue(xElement, "EBD00400", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産_譲渡価額, "MONEY")

            ' The purchase source's address and name are WORD, its payment date is DATE, and its
            ' amount is MONEY. These fill the single first purchase entry, and further entries
            ' come from the row group below.
            SetSingleElementValue(xElement, "EBE00040", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産の購入代金_購入に要した費用_購入代金_購入先_支払先等_住所_所在地, "WORD")
            SetSingleElementValue(xElement, "EBE00050", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産の購入代金_購入に要した費用_購入代金_購入先_支払先等_氏名_名称, "WORD")
            SetSingleElementValue(xElement, "EBE00060", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産の購入代金_購入に要した費用_購入代金_購入_支払年月日, "DATE")
            SetSingleElementValue(xElement, "EBE00070", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産の購入代金_購入に要した費用_購入代金_購入_支払価額, "MONEY")

            ' Fresh list instances are created here instead of clearing the old ones. The lists
            ' already passed for EBD00320 stay unchanged, and the new group starts empty.
            listFields = New List(Of String)
            listTypes = New List(Of String)
            listDecimals = New List(Of Short)
            listFields.Add("EBE00090")
            listTypes.Add("WORD") : listDecimals.Add(0)

            listFields.Add("EBE00110")
            listTypes.Add("WORD") : listDecimals.Add(0)

            listFields.Add("EBE00120")
            listTypes.Add("WORD") : listDecimals.Add(0)

            listFields.Add("EBE00130")
            listTypes.Add("DATE") : listDecimals.Add(0)

            listFields.Add("EBE00140")
            listTypes.Add("MONEY") : listDecimals.Add(0)

            ' The extra purchase-cost rows have five columns: three WORD, one DATE and one MONEY.
            ' Their subtotal follows as a single MONEY field taken as-is from the model, with no
            ' computing done here.
            SetElementValueList(xElement.Element("EBE00080"), listFields, listDecimals, listTypes, _iryouhimeisai_koc020_1model.譲渡_売却された資産の購入代金_購入に要した費用_追加項目分)
            SetSingleElementValue(xElement, "EBE00150", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産の購入代金_購入に要した費用_小計, "MONEY")

            SetSingleElementValue(xElement, "EBE00210", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産の購入代金_取得費_資産の購入価額, "MONEY")
            SetSingleElementValue(xElement, "EBE00220", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産の購入代金_取得費_償却費相当額, "MONEY")
            ' sub1 only receives the output of Decimal.TryParse and is never read. It is reused by
            ' every check below, so its value carries no meaning between checks.
            Dim sub1 As Decimal
            ' The upper line of acquisition cost is text. If it parses as a decimal, it is passed
            ' as WORD_MONEY; otherwise it is passed as WORD. For example, "250000" parses and goes
            ' as WORD_MONEY, while Nothing, an empty string, or text with letters fails and goes
            ' as WORD. Decimal.TryParse uses the current culture, so with a Japanese or English
            ' culture "1,200" also parses.
            If Decimal.TryParse(_iryouhimeisai_koc020_1model.譲渡_売却された資産の購入代金_取得費_取得費_上段, sub1) Then
                SetSingleElementValue(xElement, "EBE00240", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産の購入代金_取得費_取得費_上段, "WORD_MONEY")
            Else
                SetSingleElementValue(xElement, "EBE00240", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産の購入代金_取得費_取得費_上段, "WORD")
            End If

            ' The lower line has no such check and is always MONEY.
            SetSingleElementValue(xElement, "EBE00250", 0, _iryouhimeisai_koc020_1model.譲渡_売却された資産の購入代金_取得費_取得費_下段, "MONEY")

            ' Transfer-cost rows use the same five-column shape as the purchase rows (WORD, WORD,
            ' WORD, DATE, MONEY) but take EBF names under EBF00010.
            listFields = New List(Of String)
            listTypes = New List(Of String)
            listDecimals = New List(Of Short)
            listFields.Add("EBF00020")
            listTypes.Add("WORD") : listDecimals.Add(0)

            listFields.Add("EBF00040")
            listTypes.Add("WORD") : listDecimals.Add(0)

            listFields.Add("EBF00050")
            listTypes.Add("WORD") : listDecimals.Add(0)

            listFields.Add("EBF00060")
            listTypes.Add("DATE") : listDecimals.Add(0)

            listFields.Add("EBF00070")
            listTypes.Add("MONEY") : listDecimals.Add(0)

            SetElementValueList(xElement.Element("EBF00010"), listFields, listDecimals, listTypes, _iryouhimeisai_koc020_1model.譲渡_売却するために支払った費用_譲渡に要した費用)
            ' The transfer-cost total is written as a single MONEY field taken directly from the
            ' model.
            SetSingleElementValue(xElement, "EBF00080", 0, _iryouhimeisai_koc020_1model.譲渡_売却するために支払った費用_譲渡費用, "MONEY")

            ' The short-term block starts with two FLAG fields, one per law-code choice. Four
            ' NUMBER fields follow for the upper and lower article numbers.
            SetSingleElementValue(xElement, "EBG00030", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_特例適用条文_特例適用条文の区分_所法, "FLAG")
            SetSingleElementValue(xElement, "EBG00040", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_特例適用条文_特例適用条文の区分_措法, "FLAG")
            SetSingleElementValue(xElement, "EBG00050", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_特例適用条文_上段_条1, "NUMBER")
            SetSingleElementValue(xElement, "EBG00060", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_特例適用条文_上段_条2, "NUMBER")
            SetSingleElementValue(xElement, "EBG00070", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_特例適用条文_下段_条1, "NUMBER")
            SetSingleElementValue(xElement, "EBG00080", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_特例適用条文_下段_条2, "NUMBER")

            ' 本書き amounts are always MONEY, and only the 必要経費 upper lines get the TryParse choice.
            SetSingleElementValue(xElement, "EBG00100", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_収入金額_本書き, "MONEY")
            ' The same rule as EBE00240 applies: a parseable upper line for expenses goes as
            ' WORD_MONEY, and anything else goes as WORD.
            If Decimal.TryParse(_iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_必要経費_上段, sub1) Then
                SetSingleElementValue(xElement, "EBG00120", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_必要経費_上段, "WORD_MONEY")
            Else
                SetSingleElementValue(xElement, "EBG00120", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_必要経費_上段, "WORD")
            End If
            SetSingleElementValue(xElement, "EBG00130", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_必要経費_下段, "MONEY")
            SetSingleElementValue(xElement, "EBG00140", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_差引金額_本書き, "MONEY")
            SetSingleElementValue(xElement, "EBG00150", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_特別控除額_本書き, "MONEY")
            SetSingleElementValue(xElement, "EBG00160", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_譲渡所得金額_本書き, "MONEY")

            ' The 上段合計額 set repeats income, expenses, difference, special deduction and income
            ' amount for the combined upper figures under its own EBG names.
            SetSingleElementValue(xElement, "EBG00170", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_収入金額_本書き, "MONEY")

            ' The combined expenses upper line gets the same parse check, writing EBG00178 as
            ' WORD_MONEY or WORD.
            If Decimal.TryParse(_iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_必要経費_上段, sub1) Then
                SetSingleElementValue(xElement, "EBG00178", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_必要経費_上段, "WORD_MONEY")
            Else
                SetSingleElementValue(xElement, "EBG00178", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_必要経費_上段, "WORD")
            End If
            SetSingleElementValue(xElement, "EBG00180", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_必要経費_下段, "MONEY")
            SetSingleElementValue(xElement, "EBG00185", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_差引金額_本書き, "MONEY")
            SetSingleElementValue(xElement, "EBG00190", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_特別控除額_本書き, "MONEY")
            SetSingleElementValue(xElement, "EBG00195", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_譲渡所得金額_本書き, "MONEY")

            ' The long-term block mirrors the short-term one field for field under higher EBG
            ' numbers; for example, the short-term expenses upper line EBG00120 corresponds to
            ' EBG00310 here.
            SetSingleElementValue(xElement, "EBG00220", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_特例適用条文_特例適用条文の区分_所法, "FLAG")
            SetSingleElementValue(xElement, "EBG00230", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_特例適用条文_特例適用条文の区分_措法, "FLAG")
            SetSingleElementValue(xElement, "EBG00240", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_特例適用条文_上段_条1, "NUMBER")
            SetSingleElementValue(xElement, "EBG00250", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_特例適用条文_上段_条2, "NUMBER")
            SetSingleElementValue(xElement, "EBG00260", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_特例適用条文_下段_条1, "NUMBER")
            SetSingleElementValue(xElement, "EBG00270", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_特例適用条文_下段_条2, "NUMBER")

            SetSingleElementValue(xElement, "EBG00290", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_収入金額_本書き, "MONEY")
            ' The parse check is repeated for the long-term expenses upper line. Each of the five
            ' TryParse checks in this method judges its own field, so one field's result never
            ' affects another's type.
            If Decimal.TryParse(_iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_必要経費_上段, sub1) Then
                SetSingleElementValue(xElement, "EBG00310", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_必要経費_上段, "WORD_MONEY")
            Else
                SetSingleElementValue(xElement, "EBG00310", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_必要経費_上段, "WORD")
            End If

            SetSingleElementValue(xElement, "EBG00320", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_必要経費_下段, "MONEY")
            SetSingleElementValue(xElement, "EBG00330", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_差引金額_本書き, "MONEY")
            SetSingleElementValue(xElement, "EBG00340", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_特別控除額_本書き, "MONEY")
            SetSingleElementValue(xElement, "EBG00350", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_譲渡所得金額_本書き, "MONEY")

            SetSingleElementValue(xElement, "EBG00370", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_収入金額_本書き, "MONEY")
            ' This is the last parse check. It decides the type for the combined long-term
            ' expenses upper line, EBG00390.
            If Decimal.TryParse(_iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_必要経費_上段, sub1) Then
                SetSingleElementValue(xElement, "EBG00390", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_必要経費_上段, "WORD_MONEY")
            Else
                SetSingleElementValue(xElement, "EBG00390", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_必要経費_上段, "WORD")
            End If
            SetSingleElementValue(xElement, "EBG00400", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_必要経費_下段, "MONEY")
            SetSingleElementValue(xElement, "EBG00410", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_差引金額_本書き, "MONEY")
            SetSingleElementValue(xElement, "EBG00420", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_特別控除額_本書き, "MONEY")
            ' The combined long-term income amount is the final field written; nothing after it
            ' depends on the fields set above.
            SetSingleElementValue(xElement, "EBG00430", 0, _iryouhimeisai_koc020_1model.譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_譲渡所得金額_本書き, "MONEY")

        Catch ex As Exception
            ' The exception is rethrown unchanged, so a failure partway leaves any fields already
            ' passed on in place, and the caller must handle the error.
            Throw
        Finally
            ' END is logged on both the success and failure paths, as in the other three methods.
            _logger.WriteInfoLog(THIS_METHOD, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
#End Region
End Module
