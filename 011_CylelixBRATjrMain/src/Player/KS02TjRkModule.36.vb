' Fills the module's shared model fields from sections of a parsed XML form, with one private
' routine per section. Each routine looks up its section element. When the section is present, it
' creates a fresh model and copies scalar fields through convertString or convertInt64; when it is
' absent, it sets that model field to Nothing. Repeating tables are flattened the same way
' everywhere: each REPEAT element under a table's container becomes one List(Of Object) of cells
' in a fixed column order, and those rows are gathered into a List(Of List(Of Object)) on the
' model. SetModel_KOC020_2 receives the section element itself, while the KOB routines take a
' parent and walk down through IRYOUHI or SELF_MEDICATION. Each call replaces whatever an earlier
' call left in its field.
Option Explicit On
Imports Cylelix.BRA.BRALogger
Imports Cylelix.BRA.TjrMain.Player.KS02TjRkDNModule

Namespace Player
Partial Public Module KS02TjRkModule

    ''' <summary>
    ''' Receives the KOC020_2 section element directly rather than a parent. The argument is only
    ''' read here, so ByRef hands nothing back to the caller.
    ''' </summary>
    Private Sub SetModel_KOC020_2(ByRef xElement As XElement)

        Dim _iryouhimeisai_koc020_2 = xElement
        ' A Nothing argument is the only way this routine clears the model. An element that is
        ' present but empty still yields a model, with empty row lists and scalars set to whatever
        ' the converters return for Nothing.
        If _iryouhimeisai_koc020_2 IsNot Nothing Then

            ' A new instance is made on every call, so no values from an earlier parse carry over
            ' into this one.
            _iryouhimeisai_koc020_2model = New IryouhiMeisai_KOC020_2Model

            '明細
            Dim _iryouhimeisai_koc020_2_明細 = _iryouhimeisai_koc020_2.Element("EBH00020")

            '明細 内部DataModel
            Dim _iryouhimeisai_koc020_2_明細_明細 As List(Of Object) = New List(Of Object)

            '明細 Model
            Dim _iryouhimeisai_koc020_2_明細_明細_Model As List(Of List(Of Object)) = New List(Of List(Of Object))

            ' When EBH00020 is missing, the loop is skipped but the model still receives the empty
            ' outer list created above. So 明細_明細 is never Nothing on a model built here.
            If _iryouhimeisai_koc020_2_明細 IsNot Nothing Then

                ' Descendants matches REPEAT elements at any depth under EBH00020, in document
                ' order, so row order follows the XML. For example, two REPEAT elements give an
                ' outer list of two rows, each holding seven strings at indexes 0 to 6 for
                ' EBH00030 through EBH00090.
                For Each d In _iryouhimeisai_koc020_2_明細.Descendants("REPEAT")

                    ' A cell whose child element is absent still takes its slot, because Element
                    ' returns Nothing and that Nothing is passed to the converter. Every row
                    ' therefore keeps the same width, and each index stays tied to its column.
                    _iryouhimeisai_koc020_2_明細_明細.Add(convertString(d.Element("EBH00030")))
                    _iryouhimeisai_koc020_2_明細_明細.Add(convertString(d.Element("EBH00040")))
                    _iryouhimeisai_koc020_2_明細_明細.Add(convertString(d.Element("EBH00050")))
                    _iryouhimeisai_koc020_2_明細_明細.Add(convertString(d.Element("EBH00060")))
                    _iryouhimeisai_koc020_2_明細_明細.Add(convertString(d.Element("EBH00070")))
                    _iryouhimeisai_koc020_2_明細_明細.Add(convertString(d.Element("EBH00080")))
                    _iryouhimeisai_koc020_2_明細_明細.Add(convertString(d.Element("EBH00090")))
                    ' The row list is stored by reference. The fresh list on the next line keeps
                    ' rows apart; without it, the next REPEAT's values would be appended to the
                    ' row already stored.
                    _iryouhimeisai_koc020_2_明細_明細_Model.Add(_iryouhimeisai_koc020_2_明細_明細)
                    _iryouhimeisai_koc020_2_明細_明細 = New List(Of Object)

                Next

            End If

            _iryouhimeisai_koc020_2model.明細_明細 = _iryouhimeisai_koc020_2_明細_明細_Model

            ' The second table is read the same way, from its own container EBH00210, into a
            ' separate pair of lists.
            Dim _iryouhimeisai_koc020_2_明細v2 = _iryouhimeisai_koc020_2.Element("EBH00210")

            '明細　内部DataModel
            Dim _iryouhimeisai_koc020_2_明細v2_明細 As List(Of Object) = New List(Of Object)

            '明細　Model
            Dim _iryouhimeisai_koc020_2_明細v2_明細_Model As List(Of List(Of Object)) = New List(Of List(Of Object))

            If _iryouhimeisai_koc020_2_明細v2 IsNot Nothing Then

                ' Rows here have five cells: indexes 0 to 3 are strings from EBH00220, EBH00240,
                ' EBH00250 and EBH00260, and index 4 is an Int64 from EBH00270. A reader has to
                ' cast each cell by its position.
                For Each d In _iryouhimeisai_koc020_2_明細v2.Descendants("REPEAT")

                    _iryouhimeisai_koc020_2_明細v2_明細.Add(convertString(d.Element("EBH00220")))
                    _iryouhimeisai_koc020_2_明細v2_明細.Add(convertString(d.Element("EBH00240")))
                    _iryouhimeisai_koc020_2_明細v2_明細.Add(convertString(d.Element("EBH00250")))
                    _iryouhimeisai_koc020_2_明細v2_明細.Add(convertString(d.Element("EBH00260")))
                    _iryouhimeisai_koc020_2_明細v2_明細.Add(convertInt64(d.Element("EBH00270")))
                    _iryouhimeisai_koc020_2_明細v2_明細_Model.Add(_iryouhimeisai_koc020_2_明細v2_明細)
                    _iryouhimeisai_koc020_2_明細v2_明細 = New List(Of Object)

                Next

            End If

            ' As with the first table, this is assigned whether or not EBH00210 existed. The
            ' scalar fields that follow are direct children read with Element rather than
            ' Descendants.
            _iryouhimeisai_koc020_2model.明細v2_明細 = _iryouhimeisai_koc020_2_明細v2_明細_Model

            '集計額
            _iryouhimeisai_koc020_2model.集計額 = convertInt64(_iryouhimeisai_koc020_2.Element("EBH00280"))

            '譲渡所得金額の計算（特定の事業用資産の買換え・交換の場合）特例適用条文
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_特例適用条文 = convertString(_iryouhimeisai_koc020_2.Element("EBI00020"))

            '譲渡所得金額の計算（特定の事業用資産の買換え・交換の場合・上段)
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_上段_条1 = convertInt64(_iryouhimeisai_koc020_2.Element("EBI00030"))
            ' The upper and lower rows each hold two Int64 parts read from separate direct
            ' children: EBI00030 and EBI00040 above, EBI00050 and EBI00060 below. A missing child
            ' reaches convertInt64 as Nothing rather than being skipped.
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_上段_条2 = convertInt64(_iryouhimeisai_koc020_2.Element("EBI00040"))

            '譲渡所得金額の計算（特定の事業用資産の買換え・交換の場合・下段)
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_下段_条1 = convertInt64(_iryouhimeisai_koc020_2.Element("EBI00050"))
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_下段_条2 = convertInt64(_iryouhimeisai_koc020_2.Element("EBI00060"))

            '譲渡所得金額の計算　収入金額
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_収入金額 = convertInt64(_iryouhimeisai_koc020_2.Element("EBI00070"))

            '譲渡所得金額の計算　必要経費・上段
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_必要経費_上段 = convertString(_iryouhimeisai_koc020_2.Element("EBI00090"))

            '譲渡所得金額の計算　必要経費・中段
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_必要経費_中段 = convertString(_iryouhimeisai_koc020_2.Element("EBI00100"))

            '譲渡所得金額の計算　必要経費・下段
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_必要経費_下段 = convertInt64(_iryouhimeisai_koc020_2.Element("EBI00110"))

            '差引金額
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_差引金額 = convertInt64(_iryouhimeisai_koc020_2.Element("EBI00120"))

            '特別控除額
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_特別控除額 = convertInt64(_iryouhimeisai_koc020_2.Element("EBI00130"))

            '譲渡所得金額
            _iryouhimeisai_koc020_2model.譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_譲渡所得金額 = convertInt64(_iryouhimeisai_koc020_2.Element("EBI00140"))

            '土地・借地権などの譲渡損失の金額の計算書(1/3)	
            _iryouhimeisai_koc020_2model.土地_借地権などの譲渡損失の金額の計算書1_3 = convertString(_iryouhimeisai_koc020_2.Element("EBI00210"))

            '土地・借地権などの譲渡損失の金額の計算書(2/3)
            _iryouhimeisai_koc020_2model.土地_借地権などの譲渡損失の金額の計算書2_3 = convertString(_iryouhimeisai_koc020_2.Element("EBI00220"))

            '土地・借地権などの譲渡損失の金額の計算書(3/3)	
            _iryouhimeisai_koc020_2model.土地_借地権などの譲渡損失の金額の計算書3_3 = convertString(_iryouhimeisai_koc020_2.Element("EBI00230"))

            '譲渡代金の額 	
            _iryouhimeisai_koc020_2model.譲渡代金の額 = convertInt64(_iryouhimeisai_koc020_2.Element("EBI00240"))

            '差引譲渡損失額
            _iryouhimeisai_koc020_2model.差引譲渡損失額 = convertInt64(_iryouhimeisai_koc020_2.Element("EBI00250"))

            '特別控除額	
            _iryouhimeisai_koc020_2model.特別控除額 = convertInt64(_iryouhimeisai_koc020_2.Element("EBI00260"))

            '①について	
            _iryouhimeisai_koc020_2model.事項1について = convertString(_iryouhimeisai_koc020_2.Element("EBI00280"))

            '②について
            _iryouhimeisai_koc020_2model.事項2について = convertString(_iryouhimeisai_koc020_2.Element("EBI00290"))

            '当年中居住日数
            _iryouhimeisai_koc020_2model.当年中居住日数 = convertInt64(_iryouhimeisai_koc020_2.Element("EBI00300"))

            '合計所得金額
            _iryouhimeisai_koc020_2model.合計所得金額 = convertInt64(_iryouhimeisai_koc020_2.Element("EBI00310"))

            '控除額差20年以上	
            _iryouhimeisai_koc020_2model.控除額差20年以上 = convertInt64(_iryouhimeisai_koc020_2.Element("EBI00320"))

            '控除額差20年未満
            _iryouhimeisai_koc020_2model.控除額差20年未満 = convertInt64(_iryouhimeisai_koc020_2.Element("EBI00330"))

        Else
            ' Clearing here means that a call without the section removes a model built by an
            ' earlier call.
            _iryouhimeisai_koc020_2model = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Unlike SetModel_KOC020_2, this takes the parent and descends through IRYOUHI to KOB560. Only
    ''' KOB560 may be absent; IRYOUHI has to be present, because the second Element call is made on
    ''' whatever the first one returns.
    ''' </summary>
    Private Sub SetModel_KOB560(ByRef xElement As XElement)
        '医療費通知・医療費の明細
        Dim _iryouhimeisai_kob560 = xElement.Element("IRYOUHI").Element("KOB560")
        If _iryouhimeisai_kob560 IsNot Nothing Then
            _iryouhimeisai_kob560model = New IryouhiMeisai_KOB560Model

            '1 医療費通知に関する事項_医療費の額
            _iryouhimeisai_kob560model.医療費通知に関する事項_医療費の額 = convertInt64(_iryouhimeisai_kob560.Element("DHE00010"))

            '2 医療費通知に関する事項_その年中に実際に支払った医療費の額
            _iryouhimeisai_kob560model.医療費通知に関する事項_その年中に実際に支払った医療費の額 = convertInt64(_iryouhimeisai_kob560.Element("DHE00020"))

            '3 医療費通知に関する事項_生命保険や社会保険などで補填される金額
            _iryouhimeisai_kob560model.医療費通知に関する事項_生命保険や社会保険などで補填される金額 = convertInt64(_iryouhimeisai_kob560.Element("DHE00030"))

            ' DHC00010 is the container for the detail table. The three DHE amounts above are read
            ' before it, whether or not it exists.
            Dim _iryouhimeisai_kob560_DHC00010 = _iryouhimeisai_kob560.Element("DHC00010")

            '4 医療費の明細_明細 Data
            Dim _iryouhimeisai_kob560_医療費の明細_明細_DM As List(Of Object) = New List(Of Object)

            '4 医療費の明細_明細 Model
            Dim _iryouhimeisai_kob560_医療費の明細_明細 As List(Of List(Of Object)) = New List(Of List(Of Object))

            If _iryouhimeisai_kob560_DHC00010 IsNot Nothing Then
                ' Each row holds eight cells. Indexes 0 to 5 are strings from DHC00020, DHC00050
                ' and DHC00230 to DHC00260, and indexes 6 and 7 are Int64 values from DHC00080 and
                ' DHC00090, so cell order does not follow tag numbers.
                For Each d In _iryouhimeisai_kob560_DHC00010.Descendants("REPEAT")

                    _iryouhimeisai_kob560_医療費の明細_明細_DM.Add(convertString(d.Element("DHC00020")))
                    _iryouhimeisai_kob560_医療費の明細_明細_DM.Add(convertString(d.Element("DHC00050")))
                    _iryouhimeisai_kob560_医療費の明細_明細_DM.Add(convertString(d.Element("DHC00230")))
                    _iryouhimeisai_kob560_医療費の明細_明細_DM.Add(convertString(d.Element("DHC00240")))
                    _iryouhimeisai_kob560_医療費の明細_明細_DM.Add(convertString(d.Element("DHC00250")))
                    _iryouhimeisai_kob560_医療費の明細_明細_DM.Add(convertString(d.Element("DHC00260")))
                    _iryouhimeisai_kob560_医療費の明細_明細_DM.Add(convertInt64(d.Element("DHC00080")))
                    _iryouhimeisai_kob560_医療費の明細_明細_DM.Add(convertInt64(d.Element("DHC00090")))
                    _iryouhimeisai_kob560_医療費の明細_明細.Add(_iryouhimeisai_kob560_医療費の明細_明細_DM)
                    _iryouhimeisai_kob560_医療費の明細_明細_DM = New List(Of Object)

                Next

            End If

            ' Assigned even when DHC00010 is missing, which leaves an empty list rather than
            ' Nothing. The two DHD totals are read after this.
            _iryouhimeisai_kob560model.医療費の明細_明細 = _iryouhimeisai_kob560_医療費の明細_明細

            '5 控除額の計算_所得金額の合計額
            _iryouhimeisai_kob560model.控除額の計算_所得金額の合計額 = convertInt64(_iryouhimeisai_kob560.Element("DHD00040"))

            '6 控除額の計算_Eと10万円のいずれか少ない方の金額
            _iryouhimeisai_kob560model.控除額の計算_Eと10万円のいずれか少ない方の金額 = convertInt64(_iryouhimeisai_kob560.Element("DHD00060"))

        Else
            _iryouhimeisai_kob560model = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Reads the continuation table under the same IRYOUHI parent as SetModel_KOB560, with the same
    ''' requirement that IRYOUHI exist. This section carries only rows and no scalar fields.
    ''' </summary>
    Private Sub SetModel_KOB565(ByRef xElement As XElement)

        '医療費の明細つづき
        Dim _iryouhimeisai_kob565 = xElement.Element("IRYOUHI").Element("KOB565")
        If _iryouhimeisai_kob565 IsNot Nothing Then
            _iryouhimeisai_kob565model = New IryouhiMeisai_KOB565Model

            Dim _iryouhimeisai_kob565_KLC00010 = _iryouhimeisai_kob565.Element("KLC00010")

            Dim _iryouhimeisai_kob565_医療費の明細つづき_明細_DM As List(Of Object) = New List(Of Object)

            Dim _iryouhimeisai_kob565_医療費の明細つづき_明細 As List(Of List(Of Object)) = New List(Of List(Of Object))

            If _iryouhimeisai_kob565_KLC00010 IsNot Nothing Then
                ' Rows have the same width and types as the SetModel_KOB560 rows: six strings,
                ' then Int64 values at indexes 6 and 7. The source tags are KLC00020, KLC00030 and
                ' KLC00050 to KLC00080, then KLC00090 and KLC00100.
                For Each d In _iryouhimeisai_kob565_KLC00010.Descendants("REPEAT")
                    _iryouhimeisai_kob565_医療費の明細つづき_明細_DM.Add(convertString(d.Element("KLC00020")))
                    _iryouhimeisai_kob565_医療費の明細つづき_明細_DM.Add(convertString(d.Element("KLC00030")))
                    _iryouhimeisai_kob565_医療費の明細つづき_明細_DM.Add(convertString(d.Element("KLC00050")))
                    _iryouhimeisai_kob565_医療費の明細つづき_明細_DM.Add(convertString(d.Element("KLC00060")))
                    _iryouhimeisai_kob565_医療費の明細つづき_明細_DM.Add(convertString(d.Element("KLC00070")))
                    _iryouhimeisai_kob565_医療費の明細つづき_明細_DM.Add(convertString(d.Element("KLC00080")))
                    _iryouhimeisai_kob565_医療費の明細つづき_明細_DM.Add(convertInt64(d.Element("KLC00090")))
                    _iryouhimeisai_kob565_医療費の明細つづき_明細_DM.Add(convertInt64(d.Element("KLC00100")))
                    _iryouhimeisai_kob565_医療費の明細つづき_明細.Add(_iryouhimeisai_kob565_医療費の明細つづき_明細_DM)
                    _iryouhimeisai_kob565_医療費の明細つづき_明細_DM = New List(Of Object)

                Next

            End If

            _iryouhimeisai_kob565model.医療費の明細つづき_明細 = _iryouhimeisai_kob565_医療費の明細つづき_明細

        Else
            ' Absence of KOB565 clears only the continuation model. Neither this routine nor
            ' SetModel_KOB560 looks at the other's result.
            _iryouhimeisai_kob565model = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Walks SELF_MEDICATION to KOB570, so SELF_MEDICATION has to be present for the second Element
    ''' call. All eight KMC fields below are read as strings, including the 区分 entry from KMC00080.
    ''' </summary>
    Private Sub SetModel_KOB570(ByRef xElement As XElement)
        'セルフメディケーション税に関する事項・申告する方の健康の保持増進及び疾病の予防への取組
        Dim _iryouhimeisai_kob570 = xElement.Element("SELF_MEDICATION").Element("KOB570")
        If _iryouhimeisai_kob570 IsNot Nothing Then
            _iryouhimeisai_kob570model = New IryouhiMeisai_KOB570Model

            '1 申告する方の健康の保持増進及び疾病の予防への取組_取組内容_健康診査
            _iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_健康診査 = convertString(_iryouhimeisai_kob570.Element("KMC00020"))

            '2 申告する方の健康の保持増進及び疾病の予防への取組_取組内容_予防接種
            _iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_予防接種 = convertString(_iryouhimeisai_kob570.Element("KMC00030"))

            '3 申告する方の健康の保持増進及び疾病の予防への取組_取組内容_定期健康診断
            _iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_定期健康診断 = convertString(_iryouhimeisai_kob570.Element("KMC00040"))

            '4 申告する方の健康の保持増進及び疾病の予防への取組_取組内容_特定健康診査
            _iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_特定健康診査 = convertString(_iryouhimeisai_kob570.Element("KMC00050"))

            '5 申告する方の健康の保持増進及び疾病の予防への取組_取組内容_がん検診
            _iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_がん検診 = convertString(_iryouhimeisai_kob570.Element("KMC00060"))

            '6 申告する方の健康の保持増進及び疾病の予防への取組_取組内容_その他取組内容_区分
            _iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_その他取組内容_区分 = convertString(_iryouhimeisai_kob570.Element("KMC00080"))

            '7 申告する方の健康の保持増進及び疾病の予防への取組_取組内容_その他取組内容_取組内容
            _iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_取組内容_その他取組内容_取組内容 = convertString(_iryouhimeisai_kob570.Element("KMC00090"))

            '8 申告する方の健康の保持増進及び疾病の予防への取組_発行者名
            _iryouhimeisai_kob570model.申告する方の健康の保持増進及び疾病の予防への取組_発行者名 = convertString(_iryouhimeisai_kob570.Element("KMC00100"))

            ' KMD00010 holds the purchase detail table. It is not required; when it is absent, the
            ' model gets an empty row list.
            Dim _iryouhimeisai_kob570_特定一般用医薬品等購入費の明細_明細_KMD00010 = _iryouhimeisai_kob570.Element("KMD00010")

            '9 特定一般用医薬品等購入費の明細_明細 Data
            Dim _iryouhimeisai_kob570_特定一般用医薬品等購入費の明細_明細_DM As List(Of Object) = New List(Of Object)

            '9 特定一般用医薬品等購入費の明細_明細 Model
            Dim _iryouhimeisai_kob570_特定一般用医薬品等購入費の明細_明細 As List(Of List(Of Object)) = New List(Of List(Of Object))

            If _iryouhimeisai_kob570_特定一般用医薬品等購入費の明細_明細_KMD00010 IsNot Nothing Then
                ' Each row has four cells: strings from KMD00020 and KMD00030 at indexes 0 and 1,
                ' and Int64 values from KMD00040 and KMD00050 at indexes 2 and 3. For example,
                ' three REPEAT elements produce three four-cell rows in document order.
                For Each d In _iryouhimeisai_kob570_特定一般用医薬品等購入費の明細_明細_KMD00010.Descendants("REPEAT")

                    _iryouhimeisai_kob570_特定一般用医薬品等購入費の明細_明細_DM.Add(convertString(d.Element("KMD00020")))
                    _iryouhimeisai_kob570_特定一般用医薬品等購入費の明細_明細_DM.Add(convertString(d.Element("KMD00030")))
                    _iryouhimeisai_kob570_特定一般用医薬品等購入費の明細_明細_DM.Add(convertInt64(d.Element("KMD00040")))
                    _iryouhimeisai_kob570_特定一般用医薬品等購入費の明細_明細_DM.Add(convertInt64(d.Element("KMD00050")))
                    _iryouhimeisai_kob570_特定一般用医薬品等購入費の明細_明細.Add(_iryouhimeisai_kob570_特定一般用医薬品等購入費の明細_明細_DM)
                    _iryouhimeisai_kob570_特定一般用医薬品等購入費の明細_明細_DM = New List(Of Object)

                Next

            End If

            _iryouhimeisai_kob570model.特定一般用医薬品等購入費の明細_明細 = _iryouhimeisai_kob570_特定一般用医薬品等購入費の明細_明細

        Else
            _iryouhimeisai_kob570model = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Continuation of the KOB570 table, read from KOB575 under the same SELF_MEDICATION parent,
    ''' with rows only and no scalars.
    ''' </summary>
    Private Sub SetModel_KOB575(ByRef xElement As XElement)
        'セルフメディケーション税に関する事項・特定一般用医薬品等購入費の明細つづき
        Dim _iryouhimeisai_kob575 = xElement.Element("SELF_MEDICATION").Element("KOB575")
        If _iryouhimeisai_kob575 IsNot Nothing Then
            _iryouhimeisai_kob575model = New IryouhiMeisai_KOB575Model

            Dim _iryouhimeisai_kob575_特定一般用医薬品等購入費の明細つづき_明細_KNC00010 = _iryouhimeisai_kob575.Element("KNC00010")

            Dim _iryouhimeisai_kob575_特定一般用医薬品等購入費の明細つづき_明細_DM As List(Of Object) = New List(Of Object)

            Dim _iryouhimeisai_kob575_特定一般用医薬品等購入費の明細つづき_明細 As List(Of List(Of Object)) = New List(Of List(Of Object))

            If _iryouhimeisai_kob575_特定一般用医薬品等購入費の明細つづき_明細_KNC00010 IsNot Nothing Then
                ' Uses the same four-cell layout as the KOB570 rows, two strings then two Int64
                ' values, taken from KNC00020 to KNC00050 in tag order.
                For Each d In _iryouhimeisai_kob575_特定一般用医薬品等購入費の明細つづき_明細_KNC00010.Descendants("REPEAT")

                    _iryouhimeisai_kob575_特定一般用医薬品等購入費の明細つづき_明細_DM.Add(convertString(d.Element("KNC00020")))
                    _iryouhimeisai_kob575_特定一般用医薬品等購入費の明細つづき_明細_DM.Add(convertString(d.Element("KNC00030")))
                    _iryouhimeisai_kob575_特定一般用医薬品等購入費の明細つづき_明細_DM.Add(convertInt64(d.Element("KNC00040")))
                    _iryouhimeisai_kob575_特定一般用医薬品等購入費の明細つづき_明細_DM.Add(convertInt64(d.Element("KNC00050")))
                    _iryouhimeisai_kob575_特定一般用医薬品等購入費の明細つづき_明細.Add(_iryouhimeisai_kob575_特定一般用医薬品等購入費の明細つづき_明細_DM)
                    _iryouhimeisai_kob575_特定一般用医薬品等購入費の明細つづき_明細_DM = New List(Of Object)

                Next

            End If

            _iryouhimeisai_kob575model.特定一般用医薬品等購入費の明細つづき_明細 = _iryouhimeisai_kob575_特定一般用医薬品等購入費の明細つづき_明細

        Else
            ' Absence of KOB575 clears only this model and leaves the result of SetModel_KOB570
            ' untouched.
            _iryouhimeisai_kob575model = Nothing
        End If

    End Sub

End Module
End Namespace
