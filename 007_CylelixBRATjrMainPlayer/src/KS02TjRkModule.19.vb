' Fills a deduction-confirmation form's XML element with values taken from module-level records.
' Dates are built from the account-opening period fields and formatted through
' KS02CommonPLayer.EditYMD. Amounts come straight from _t112ksn4fdsn, and two repeating tables of
' label, amount and amount rows are written under child container elements. Every Conditional*
' call gets the same print flag, read once from _t100asnkst; the last element, ANG00690, goes
' through SetSingleElementValue without that flag. The records and _logger are module state shared
' with the rest of the partial module, so they must be populated before SetEleKOA220_4 is called.
Option Explicit On

Imports Cylelix.BRA.Common.Common
Imports System.Text
Imports Cylelix.BRA.Common

Partial Public Module KS02TjRkModule

    ' ロガー

    ' 帳票記載機能用の情報クラス

    ''' <summary>
    ''' 控除額確認書の項目の設定
    ''' </summary>
    ''' <param name="xElement">xml要素</param>
    Private Sub SetEleKOA220_4(ByRef xElement As XElement)

        ' The name is read through reflection at run time, so the START and END log entries stay
        ' tied to this method under whatever name it currently has.
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        ' The Try wraps the whole body, including the START log call, so the Finally block below
        ' runs no matter which step fails.
        Try
            ' Because this call sits inside the Try, METHOD_END is still written if this call or
            ' any later step throws. The print flag is then read once, and that single value is
            ' passed to every conditional setter in the method.
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            ' 印字フラグ
            Dim Prt_flg As Boolean = _t100asnkst.Ksn4men_prt_flg

            ' This is the scratch value shared by the five date blocks (ANG00010, ANG00050,
            ' ANG00270, ANG00520 and ANG00600). Each block assigns it on both branches before
            ' using it, so a value left by an earlier block never reaches a later element.
            Dim str As String

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_対象年分終了日_年
            ' 口座開設1回目_控除額確認書_対象年分終了日_月
            ' 口座開設1回目_控除額確認書_対象年分終了日_日
            ' 項目名：ANG00010
            '-------------------------------------------------------------------------------
            If _t000khnjh.Kaik_nend Is Nothing OrElse
            _t109ksn1fdsn.Kaik_kkn_end_yy Is Nothing OrElse
            _t109ksn1fdsn.Kaik_kkn_end_dd Is Nothing Then
                ' If any of the three parts is missing, the date is left as Nothing instead of
                ' becoming a string with an empty segment between the slashes. This also means
                ' CStr is never applied to Nothing in this block.
                str = Nothing
            Else
                ' Each date block creates its own KS02CommonPLayer; no instance is shared between
                ' blocks or kept after the block ends.
                Dim commonPLayer As New KS02CommonPLayer
                ' The date text is assembled as year/first/second, matching the three parts of the
                ' "yyyy/M/d" input pattern passed to EditYMD below.
                Dim sb1 As New StringBuilder
                ' Kaik_nend comes from _t000khnjh, not from _t109ksn1fdsn. It fills the yyyy
                ' position, so ANG00010 is the only date here that depends on a second record.
                sb1.Append(CStr(_t000khnjh.Kaik_nend))
                sb1.Append("/")
                ' Kaik_kkn_end_yy sits in the M position of the input pattern, so EditYMD is told
                ' to read this value as the month part.
                sb1.Append(CStr(_t109ksn1fdsn.Kaik_kkn_end_yy))
                sb1.Append("/")
                ' Kaik_kkn_end_dd fills the d position. For example, with end_yy 3 and end_dd 31
                ' the text passed on is the year, then "/3/31".
                sb1.Append(CStr(_t109ksn1fdsn.Kaik_kkn_end_dd))
                ' The first argument describes the layout of the built text and the third the
                ' layout wanted on the form. Whatever EditYMD returns, including Nothing, becomes
                ' the value for ANG00010.
                str = commonPLayer.EditYMD("yyyy/M/d", sb1.ToString, "gjjMMdd")
            End If
            ' The value is written as a DATE at index 0, gated by Prt_flg. When the guard above
            ' set str to Nothing, that Nothing is passed on unchanged.
            ConditionalSetSingleElementValue(xElement, "ANG00010", 0, str, "DATE", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_控除額の内訳_金額_口座_金額_名（仮）
            ' 口座開設1回目_控除額確認書_控除額の内訳_金額_口座_控除額_名（仮）
            ' 口座開設1回目_控除額確認書_控除額の内訳_金額_口座_内金額_名（仮）
            ' 項目名：ANG00460
            '-------------------------------------------------------------------------------
            Dim kkagk_eles1 As New List(Of String)
            ' kkagk_eles1, kkagk_type1 and kkagk_szk1 are parallel lists. Entry i of each
            ' describes column i of the table, and each ends up with exactly three entries.
            Dim kkagk_type1 As New List(Of String)
            ' Every index added to this list is 0, one per column, matching the 0 used for the
            ' single-element calls in this method.
            Dim kkagk_szk1 As New List(Of Short)
            ' Holds one inner list per table row. Five rows are added, taken in order from the
            ' Kmk11 through Kmk15 fields.
            Dim kkagk_nosts1 As New List(Of List(Of Object))
            ' This is the row being filled. After each row is stored in kkagk_nosts1, a new list
            ' replaces it.
            Dim kkagk_nost1 As New List(Of Object)

            ' Column 1 is ANG00030, typed WORD. Because of that, the first value of every row must
            ' be the _lbl_mei label field.
            kkagk_eles1.Add("ANG00030") : kkagk_szk1.Add(0) : kkagk_type1.Add("WORD")
            ' The first row is filled in step with the column definitions, so its three values are
            ' added in the same order as the three columns.
            kkagk_nost1.Add(_t112ksn4fdsn.Kmk11_lbl_mei)
            ' Column 2 is ANG00240, typed MONEY, and it receives each row's _ksh_kngk amount.
            kkagk_eles1.Add("ANG00240") : kkagk_szk1.Add(0) : kkagk_type1.Add("MONEY")
            kkagk_nost1.Add(_t112ksn4fdsn.Kmk11_ksh_kngk)
            ' Column 3 is ANG00460, typed MONEY, and it receives each row's _kmt_kngk amount. This
            ' completes the column list; no later row adds columns.
            kkagk_eles1.Add("ANG00460") : kkagk_szk1.Add(0) : kkagk_type1.Add("MONEY")
            kkagk_nost1.Add(_t112ksn4fdsn.Kmk11_kmt_kngk)
            ' This adds a reference to the current row list, not a copy of its contents.
            kkagk_nosts1.Add(kkagk_nost1)
            ' A new list is needed before filling the next row. Since kkagk_nosts1 holds the same
            ' reference, adding more values to the old instance would change the row just stored.
            kkagk_nost1 = New List(Of Object)
            ' Rows 2 to 5 follow the same label, _ksh_kngk, _kmt_kngk order, so each value lines
            ' up with ANG00030, ANG00240 and ANG00460 respectively.
            kkagk_nost1.Add(_t112ksn4fdsn.Kmk12_lbl_mei)
            kkagk_nost1.Add(_t112ksn4fdsn.Kmk12_ksh_kngk)
            kkagk_nost1.Add(_t112ksn4fdsn.Kmk12_kmt_kngk)
            kkagk_nosts1.Add(kkagk_nost1)
            kkagk_nost1 = New List(Of Object)
            kkagk_nost1.Add(_t112ksn4fdsn.Kmk13_lbl_mei)
            kkagk_nost1.Add(_t112ksn4fdsn.Kmk13_ksh_kngk)
            kkagk_nost1.Add(_t112ksn4fdsn.Kmk13_kmt_kngk)
            ' The fourth entry in kkagk_nosts1 is added next; its position in the list fixes its
            ' position in the table.
            kkagk_nosts1.Add(kkagk_nost1)
            kkagk_nost1 = New List(Of Object)
            kkagk_nost1.Add(_t112ksn4fdsn.Kmk14_lbl_mei)
            kkagk_nost1.Add(_t112ksn4fdsn.Kmk14_ksh_kngk)
            kkagk_nost1.Add(_t112ksn4fdsn.Kmk14_kmt_kngk)
            kkagk_nosts1.Add(kkagk_nost1)
            kkagk_nost1 = New List(Of Object)
            kkagk_nost1.Add(_t112ksn4fdsn.Kmk15_lbl_mei)
            kkagk_nost1.Add(_t112ksn4fdsn.Kmk15_ksh_kngk)
            kkagk_nost1.Add(_t112ksn4fdsn.Kmk15_kmt_kngk)
            ' After this call kkagk_nosts1 holds five rows of three values each, one row for each
            ' of the Kmk11 to Kmk15 field groups.
            kkagk_nosts1.Add(kkagk_nost1)
            ' XElement.Element returns the first direct child named ANG00025, or Nothing if there
            ' is none. The table is handed over with this child as its target, not with xElement
            ' itself.
            Dim xele1 As XElement = xElement.Element("ANG00025")
            ' The column names, indexes and types are passed together with the five rows and
            ' Prt_flg. Each row list must keep the same length and order as kkagk_eles1 for values
            ' to land in the right columns.
            ConditionalSetElementValueList(xele1, kkagk_eles1,
                                        kkagk_szk1, kkagk_type1,
                                        kkagk_nosts1,
                                        Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_適用を受ける控除_控除期間_自_月
            ' 口座開設1回目_控除額確認書_適用を受ける控除_控除期間_自_日
            ' 項目名：ANG00050
            '-------------------------------------------------------------------------------
            If _t109ksn1fdsn.Kaik_kkn_str_yy Is Nothing OrElse
            _t109ksn1fdsn.Kaik_kkn_str_dd Is Nothing Then
                ' The start of the deduction period needs only the _str_yy and _str_dd fields and
                ' no year. If either is missing, ANG00050 gets Nothing.
                str = Nothing
            Else
                ' As in the other date blocks, a separate KS02CommonPLayer is used only for this
                ' one conversion.
                Dim commonPLayer As New KS02CommonPLayer
                Dim sb2 As New StringBuilder
                ' _str_yy fills the M position of the "M/d" input pattern and _str_dd the d
                ' position. For example, 4 and 1 give the text "4/1".
                sb2.Append(CStr(_t109ksn1fdsn.Kaik_kkn_str_yy))
                sb2.Append("/")
                sb2.Append(CStr(_t109ksn1fdsn.Kaik_kkn_str_dd))
                ' The input has no year part, and the output pattern "MMdd" passed to EditYMD asks
                ' for month and day only.
                str = commonPLayer.EditYMD("M/d", sb2.ToString, "MMdd")
            End If
            ' The start-of-period text is written the same way as ANG00010: a DATE at index 0,
            ' gated by Prt_flg.
            ConditionalSetSingleElementValue(xElement, "ANG00050", 0, str, "DATE", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_適用を受ける控除_控除額の内訳_一般の株式等に係る譲渡所得等_控除額_金額
            ' 項目名：ANG00060
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00060", 0, _t112ksn4fdsn.Ksh_gnkn_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_適用を受ける控除_控除額の内訳_上場株式等に係る譲渡所得等_控除額_金額
            ' 項目名：ANG00070
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00070", 0, _t112ksn4fdsn.Ksh_ftsyk_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_適用を受ける控除_控除額の内訳_先物取引に係る雑所得等_控除額_金額
            ' 項目名：ANG00080
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00080", 0, _t112ksn4fdsn.Ksh_tkyk_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_適用を受ける控除_控除額の内訳_その他雑所得_控除額_金額
            ' 項目名：ANG00090
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00090", 0, _t112ksn4fdsn.Ksh_othyk_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_適用を受ける控除_控除額の内訳_特定中小会社が発行した株式に係る譲渡所得等_控除額_金額
            ' 項目名：ANG00100
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00100", 0, _t112ksn4fdsn.Ksh_uktrtgt_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_適用を受ける控除_控除額の内訳_未支払・未交付の配当金_控除額_金額
            ' 項目名：ANG00110
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00110", 0, _t112ksn4fdsn.Ksh_mshchnti_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_適用を受ける控除_控除額の内訳_未支払・未交付の元本の受戻し等の対価の額_控除額_金額
            ' 項目名：ANG00120
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00120", 0, _t112ksn4fdsn.Ksh_msh_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_適用を受ける控除_控除額の内訳_有価証券決済損失_控除額_金額
            ' 項目名：ANG00130
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00130", 0, _t112ksn4fdsn.Ksh_ykshkn_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_適用を受ける控除_控除額の内訳_未払・未交付の元本の戻入金の額_控除額_金額
            ' 項目名：ANG00140
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00140", 0, _t112ksn4fdsn.Ksh_mebri_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_適用を受ける控除_控除額の内訳_取得差金の額_控除額_金額
            ' 項目名：ANG00150
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00150", 0, _t112ksn4fdsn.Ksh_kstsk_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_適用を受ける控除_控除額の内訳_建仮名勘定の額_控除額_金額
            ' 項目名：ANG00160
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00160", 0, _t112ksn4fdsn.Ksh_ttmn_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_適用を受ける控除_控除額の内訳_建仮名勘定の額の不足額_控除額_金額
            ' 項目名：ANG00170
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00170", 0, _t112ksn4fdsn.Ksh_ttmnfzk_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_適用を受ける控除_控除額の内訳_特定口座配当等とみなす額_控除額_金額
            ' 項目名：ANG00180
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00180", 0, _t112ksn4fdsn.Ksh_kchkbts_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_適用を受ける控除_控除額の内訳_信用取引等に係る調整勘定の額_控除額_金額
            ' 項目名：ANG00190
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00190", 0, _t112ksn4fdsn.Ksh_snpk_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_適用を受ける控除_控除額の内訳_個人事業税の事業用資産譲渡損に係る損失の額_控除額_金額
            ' 項目名：ANG00200
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00200", 0, _t112ksn4fdsn.Ksh_kgbihn_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_適用を受ける控除_控除額の内訳_その他の所得に係る控除額_控除額_金額
            ' 項目名：ANG00210
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00210", 0, _t112ksn4fdsn.Ksh_tch_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_適用を受ける控除_控除額の内訳_収入金額から控除する交付金等の額_控除額_金額
            ' 項目名：ANG00220
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00220", 0, _t112ksn4fdsn.Ksh_shkchkn_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_適用を受ける控除_控除額の内訳_経過措置適用のあった所得のみなし譲渡損失の額_控除額_金額
            ' 項目名：ANG00230
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00230", 0, _t112ksn4fdsn.Ksh_kkyshsts_ftn_kngk, "MONEY", Prt_flg)

            'ANG00480は表示されない為設定処理は無し
            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_適用を受ける控除_控除額の内訳_源泉徴収税額_金額
            ' 項目名：ANG00480
            '-------------------------------------------------------------------------------


            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_控除未済額_控除期間_自月
            ' 口座開設1回目_控除額確認書_控除未済額_控除期間_至月
            ' 項目名：ANG00270
            '-------------------------------------------------------------------------------
            If _t109ksn1fdsn.Kaik_kkn_end_yy Is Nothing OrElse
             _t109ksn1fdsn.Kaik_kkn_end_dd Is Nothing Then
                ' This end-of-period date needs only _end_yy and _end_dd. Unlike ANG00010 it does
                ' not read Kaik_nend, so ANG00270 can get a value even when Kaik_nend is Nothing.
                str = Nothing
            Else
                ' This is a separate converter instance, created only when both end fields are
                ' present.
                Dim commonPLayer As New KS02CommonPLayer
                Dim sb3 As New StringBuilder
                ' The end fields fill the same slots as in ANG00010, but the year prefix is left
                ' out. For example, 12 and 31 give "12/31".
                sb3.Append(CStr(_t109ksn1fdsn.Kaik_kkn_end_yy))
                sb3.Append("/")
                sb3.Append(CStr(_t109ksn1fdsn.Kaik_kkn_end_dd))
                ' This uses the same input and output patterns as the start-date block, so both
                ' ends of the period come out in the same layout.
                str = commonPLayer.EditYMD("M/d", sb3.ToString, "MMdd")
            End If
            ' The end-of-period date is written to ANG00270 as a DATE at index 0, gated by
            ' Prt_flg.
            ConditionalSetSingleElementValue(xElement, "ANG00270", 0, str, "DATE", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_控除未済額_一般の株式等に係る譲渡所得等_金額
            ' 項目名：ANG00280
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00280", 0, _t112ksn4fdsn.Kmt_gnkn_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_控除未済額_上場株式等に係る譲渡所得等_金額
            ' 項目名：ANG00290
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00290", 0, _t112ksn4fdsn.Kmt_ftsyk_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_控除未済額_先物取引に係る雑所得等_金額
            ' 項目名：ANG00300
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00300", 0, _t112ksn4fdsn.Kmt_tkyk_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_控除未済額_その他雑所得_金額
            ' 項目名：ANG00310
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00310", 0, _t112ksn4fdsn.Kmt_othyk_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_控除未済額_特定中小会社が発行した株式に係る譲渡所得等_金額
            ' 項目名：ANG00320
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00320", 0, _t112ksn4fdsn.Kmt_uktrtgt_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_控除未済額_未支払・未交付の配当金_金額
            ' 項目名：ANG00330
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00330", 0, _t112ksn4fdsn.Kmt_mshchnti_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_控除未済額_未支払・未交付の元本の受戻し等の対価の額_金額
            ' 項目名：ANG00340
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00340", 0, _t112ksn4fdsn.Kmt_msh_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_控除未済額_有価証券決済損失_金額
            ' 項目名：ANG00350
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00350", 0, _t112ksn4fdsn.Kmt_ykshkn_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_控除未済額_未払・未交付の元本の戻入金の額_金額
            ' 項目名：ANG00360
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00360", 0, _t112ksn4fdsn.Kmt_mebri_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_控除未済額_取得差金の額_金額
            ' 項目名：ANG00370
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00370", 0, _t112ksn4fdsn.Kmt_kstsk_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_控除未済額_建仮名勘定の額_金額
            ' 項目名：ANG00380
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00380", 0, _t112ksn4fdsn.Kmt_ttmn_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_控除未済額_建仮名勘定の額の不足額_金額
            ' 項目名：ANG00390
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00390", 0, _t112ksn4fdsn.Kmt_ttmnfzk_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_控除未済額_特定口座配当等とみなす額_金額
            ' 項目名：ANG00400
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00400", 0, _t112ksn4fdsn.Kmt_kchkbts_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_控除未済額_信用取引等に係る調整勘定の額_金額
            ' 項目名：ANG00410
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00410", 0, _t112ksn4fdsn.Kmt_snpk_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_控除未済額_個人事業税の事業用資産譲渡損に係る損失の額_金額
            ' 項目名：ANG00420
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00420", 0, _t112ksn4fdsn.Kmt_kgbihn_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_控除未済額_その他の所得に係る控除額_金額
            ' 項目名：ANG00430
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00430", 0, _t112ksn4fdsn.Kmt_tch_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_控除未済額_収入金額から控除する交付金等の額_金額
            ' 項目名：ANG00440
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00440", 0, _t112ksn4fdsn.Kmt_shkchkn_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_控除未済額_経過措置適用のあった所得のみなし譲渡損失の額_金額
            ' 項目名：ANG00450
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00450", 0, _t112ksn4fdsn.Kmt_kkyshsts_ftn_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設1回目_控除額確認書_控除未済額__金額
            ' 項目名：ANG00470
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00470", 0, _t112ksn4fdsn.Jgynusi_ksh_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設2回目_控除額確認書_控除額の内訳_金額_口座_金額_名（仮）
            ' 口座開設2回目_控除額確認書_控除額の内訳_金額_口座_控除額_名（仮）
            ' 口座開設2回目_控除額確認書_控除額の内訳_金額_口座_内金額_名（仮）
            ' 項目名：ANG00640
            '-------------------------------------------------------------------------------
            Dim kkagk_eles2 As New List(Of String)
            ' The second table uses the same parallel-list layout as the first: three column
            ' names, three types and three indexes, but eighteen rows.
            Dim kkagk_type2 As New List(Of String)
            ' As in the first table, every column index is 0.
            Dim kkagk_szk2 As New List(Of Short)
            ' One inner list per row. Rows come from the Kmk21 through Kmk218 field groups, in the
            ' order their blocks appear below.
            Dim kkagk_nosts2 As New List(Of List(Of Object))
            ' This is the row being filled, replaced with a new list after each row is stored.
            Dim kkagk_nost2 As New List(Of Object)

            ' Column 1 is ANG00500, typed WORD, so every row must start with its _lbl_mei label.
            kkagk_eles2.Add("ANG00500") : kkagk_szk2.Add(0) : kkagk_type2.Add("WORD")
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk21_lbl_mei)
            ' Column 2 is ANG00560, typed MONEY, and it receives each row's _ksh_kngk amount.
            kkagk_eles2.Add("ANG00560") : kkagk_szk2.Add(0) : kkagk_type2.Add("MONEY")
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk21_ksh_kngk)
            ' Column 3 is ANG00640, typed MONEY, and it receives each row's _kmt_kngk amount.
            kkagk_eles2.Add("ANG00640") : kkagk_szk2.Add(0) : kkagk_type2.Add("MONEY")
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk21_kmt_kngk)
            ' Only a reference to the row list is stored, which is why a new list must be created
            ' before the next row.
            kkagk_nosts2.Add(kkagk_nost2)
            ' Without this new instance, later rows would be appended to the row just stored,
            ' because both variables would point to the same list.
            kkagk_nost2 = New List(Of Object)
            ' Each of the following rows adds label, _ksh_kngk and _kmt_kngk in that order to keep
            ' the values aligned with the three columns.
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk22_lbl_mei)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk22_ksh_kngk)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk22_kmt_kngk)
            kkagk_nosts2.Add(kkagk_nost2)
            kkagk_nost2 = New List(Of Object)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk23_lbl_mei)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk23_ksh_kngk)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk23_kmt_kngk)
            kkagk_nosts2.Add(kkagk_nost2)
            kkagk_nost2 = New List(Of Object)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk24_lbl_mei)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk24_ksh_kngk)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk24_kmt_kngk)
            kkagk_nosts2.Add(kkagk_nost2)
            kkagk_nost2 = New List(Of Object)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk25_lbl_mei)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk25_ksh_kngk)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk25_kmt_kngk)
            kkagk_nosts2.Add(kkagk_nost2)
            kkagk_nost2 = New List(Of Object)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk26_lbl_mei)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk26_ksh_kngk)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk26_kmt_kngk)
            kkagk_nosts2.Add(kkagk_nost2)
            kkagk_nost2 = New List(Of Object)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk27_lbl_mei)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk27_ksh_kngk)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk27_kmt_kngk)
            kkagk_nosts2.Add(kkagk_nost2)
            kkagk_nost2 = New List(Of Object)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk28_lbl_mei)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk28_ksh_kngk)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk28_kmt_kngk)
            kkagk_nosts2.Add(kkagk_nost2)
            kkagk_nost2 = New List(Of Object)
            ' The ninth row comes from the Kmk29 fields; the next group is named Kmk210, not
            ' Kmk30.
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk29_lbl_mei)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk29_ksh_kngk)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk29_kmt_kngk)
            kkagk_nosts2.Add(kkagk_nost2)
            kkagk_nost2 = New List(Of Object)
            ' From here the field names continue as Kmk210 through Kmk218, giving rows 10 to 18 of
            ' the table.
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk210_lbl_mei)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk210_ksh_kngk)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk210_kmt_kngk)
            kkagk_nosts2.Add(kkagk_nost2)
            kkagk_nost2 = New List(Of Object)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk211_lbl_mei)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk211_ksh_kngk)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk211_kmt_kngk)
            kkagk_nosts2.Add(kkagk_nost2)
            kkagk_nost2 = New List(Of Object)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk212_lbl_mei)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk212_ksh_kngk)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk212_kmt_kngk)
            kkagk_nosts2.Add(kkagk_nost2)
            kkagk_nost2 = New List(Of Object)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk213_lbl_mei)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk213_ksh_kngk)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk213_kmt_kngk)
            kkagk_nosts2.Add(kkagk_nost2)
            kkagk_nost2 = New List(Of Object)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk214_lbl_mei)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk214_ksh_kngk)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk214_kmt_kngk)
            kkagk_nosts2.Add(kkagk_nost2)
            kkagk_nost2 = New List(Of Object)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk215_lbl_mei)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk215_ksh_kngk)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk215_kmt_kngk)
            kkagk_nosts2.Add(kkagk_nost2)
            kkagk_nost2 = New List(Of Object)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk216_lbl_mei)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk216_ksh_kngk)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk216_kmt_kngk)
            kkagk_nosts2.Add(kkagk_nost2)
            kkagk_nost2 = New List(Of Object)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk217_lbl_mei)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk217_ksh_kngk)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk217_kmt_kngk)
            kkagk_nosts2.Add(kkagk_nost2)
            kkagk_nost2 = New List(Of Object)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk218_lbl_mei)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk218_ksh_kngk)
            kkagk_nost2.Add(_t112ksn4fdsn.Kmk218_kmt_kngk)
            ' After this call kkagk_nosts2 holds eighteen rows of three values each.
            kkagk_nosts2.Add(kkagk_nost2)
            ' The second table is written under the first direct child named ANG00495. Element
            ' returns Nothing if xElement has no such child.
            Dim xele2 As XElement = xElement.Element("ANG00495")
            ' This takes the same argument shape as the first table call. Only the container, the
            ' three column names and the row count of eighteen differ.
            ConditionalSetElementValueList(xele2, kkagk_eles2,
                                        kkagk_szk2, kkagk_type2,
                                        kkagk_nosts2,
                                        Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設2回目_控除額確認書_適用を受ける控除_控除期間_自_月
            ' 口座開設2回目_控除額確認書_適用を受ける控除_控除期間_自_日
            ' 項目名：ANG00520
            '-------------------------------------------------------------------------------
            If _t109ksn1fdsn.Kaik_kkn_str_yy Is Nothing OrElse
            _t109ksn1fdsn.Kaik_kkn_str_dd Is Nothing Then
                ' This reads the same _t109ksn1fdsn start fields as the ANG00050 block, so
                ' ANG00520 and ANG00050 are always built from identical input. Changing those
                ' fields affects both elements.
                str = Nothing
            Else
                Dim commonPLayer As New KS02CommonPLayer
                Dim sb5 As New StringBuilder
                ' The composition is the same as the first start date: month position first, then
                ' day. For example, 4 and 1 give "4/1".
                sb5.Append(CStr(_t109ksn1fdsn.Kaik_kkn_str_yy))
                sb5.Append("/")
                sb5.Append(CStr(_t109ksn1fdsn.Kaik_kkn_str_dd))
                ' The input and output patterns are the same as in the ANG00050 block, so both
                ' outputs are identical whenever the fields are present.
                str = commonPLayer.EditYMD("M/d", sb5.ToString, "MMdd")
            End If
            ' The start-of-period text for the second table is written to ANG00520 as a DATE,
            ' gated by Prt_flg.
            ConditionalSetSingleElementValue(xElement, "ANG00520", 0, str, "DATE", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設2回目_控除額確認書_適用を受ける控除_控除額の内訳_一般の株式等に係る譲渡所得等_控除額_金額
            ' 項目名：ANG00530
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00530", 0, _t112ksn4fdsn.Ksh_krir_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設2回目_控除額確認書_適用を受ける控除_控除額の内訳_上場株式等に係る譲渡所得等_控除額_金額
            ' 項目名：ANG00540
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00540", 0, _t112ksn4fdsn.Ksh_mbri_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設2回目_控除額確認書_適用を受ける控除_控除額の内訳_先物取引に係る雑所得等_控除額_金額
            ' 項目名：ANG00550
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00550", 0, _t112ksn4fdsn.Ksh_hosh_skkn_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設2回目_控除額確認書_適用を受ける控除_控除額の内訳__控除額_金額
            ' 項目名：ANG00570
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00570", 0, _t112ksn4fdsn.Ksh_mtir_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設2回目_控除額確認書_控除未済額_控除期間_自月
            ' 口座開設2回目_控除額確認書_控除未済額_控除期間_至月
            ' 項目名：ANG00600
            '-------------------------------------------------------------------------------
            If _t109ksn1fdsn.Kaik_kkn_end_yy Is Nothing OrElse
            _t109ksn1fdsn.Kaik_kkn_end_dd Is Nothing Then
                ' This reads the same _end_yy and _end_dd fields as the ANG00270 block. ANG00600
                ' is therefore always built from the same input as ANG00270, and neither depends
                ' on Kaik_nend.
                str = Nothing
            Else
                Dim commonPLayer As New KS02CommonPLayer
                Dim sb7 As New StringBuilder
                ' The end fields are composed as month then day. For example, 12 and 31 give
                ' "12/31".
                sb7.Append(CStr(_t109ksn1fdsn.Kaik_kkn_end_yy))
                sb7.Append("/")
                sb7.Append(CStr(_t109ksn1fdsn.Kaik_kkn_end_dd))
                ' The patterns are the same as in the other month/day blocks, so the same end
                ' fields always give the same output text.
                str = commonPLayer.EditYMD("M/d", sb7.ToString, "MMdd")
            End If
            ' The end-of-period text for the second table is written to ANG00600 as a DATE at
            ' index 0, gated by Prt_flg.
            ConditionalSetSingleElementValue(xElement, "ANG00600", 0, str, "DATE", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設2回目_控除額確認書_控除未済額_一般の株式等に係る譲渡所得等_金額
            ' 項目名：ANG00610
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00610", 0, _t112ksn4fdsn.Kmt_krir_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設2回目_控除額確認書_控除未済額_上場株式等に係る譲渡所得等_金額
            ' 項目名：ANG00620
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00620", 0, _t112ksn4fdsn.Kmt_mbri_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設2回目_控除額確認書_控除未済額_先物取引に係る雑所得等_金額
            ' 項目名：ANG00630
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00630", 0, _t112ksn4fdsn.Kmt_hosh_skkn_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設2回目_控除額確認書_控除未済額__金額
            ' 項目名：ANG00650
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00650", 0, _t112ksn4fdsn.Jgynusi_kri_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設2回目_控除額確認書_控除未済額__金額
            ' 項目名：ANG00660
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00660", 0, _t112ksn4fdsn.Kmt_mtir_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 口座開設2回目_控除額確認書_控除未済額__金額
            ' 項目名：ANG00670
            '-------------------------------------------------------------------------------
            ConditionalSetSingleElementValue(xElement, "ANG00670", 0, _t112ksn4fdsn.Aoir_shnkok_koj_mae_shotk_kngk, "MONEY", Prt_flg)

            '-------------------------------------------------------------------------------
            ' 版管理_メイン帳票（標準）
            ' 項目名：ANG00690
            '-------------------------------------------------------------------------------
            SetSingleElementValue(xElement, "ANG00690", 0, _t112ksn4fdsn.Hnn_tksh_jjo_mei, "WORD")

        Catch ex As Exception
            ' Throw with no argument rethrows the caught exception with its original stack trace.
            ' The caller therefore sees the failure from whichever setter or conversion raised it,
            ' and no later element in the method is written.
            Throw
        Finally
            ' Finally runs after both normal completion and a rethrown exception, so every run
            ' ends with a METHOD_END entry under the same method name as its START entry.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

End Module
