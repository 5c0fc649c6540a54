' Fills the XML elements of the KOA220 rent, deposit, key money and guarantee section from data
' the module already holds: `_t109ksn1fdsn` for rent items, `_t113fdsnuwk` for expense records and
' `_t110ksn2fdsn` for loan items. Scalar items go through `SetSingleElementValue` with sequence 0
' and a type tag such as WORD, DATE, MONEY or NUMBER. Repeating rows go through
' `SetElementValueList`. That call takes three parallel per-column lists (element name, sequence,
' type) and one list of rows, where each row is a value list in the same column order. Dates are
' assembled as text and reformatted with `KS02CommonPLayer.EditYMD` before being stored. Both
' methods log start and end and rethrow any exception.
Imports System.Reflection
Imports System.Text
Imports Cylelix.BRA.Common.Common

Partial Public Module KS02TjRkModule
    '共通クラス
    '家賃情報
    'ローン情報
    '経費情報

#Region "KOA220:家賃・敷金・権利金・保証金（１ー１）"

    ''' <summary>
    ''' KOA220:家賃・敷金・権利金・保証金用タグの項目をセット(1/2)
    ''' </summary>
    ''' <param name="xElement">データを挿入する要素</param>
    Private Sub SetEleKOA220_1(ByRef xElement As XElement)
        ' The running method's name is read through reflection so that the start and end log
        ' entries carry it without a hard-coded string.
        Dim lngMtdNm As String = MethodInfo.GetCurrentMethod().Name

        ' `Finally` writes METHOD_END whether the body succeeds or fails, and the bare `Throw`
        ' passes any exception on to the caller unchanged.
        Try
            ' メソッド開始ログ
            _logger.WriteInfoLog(lngMtdNm, "METHOD_START", Nothing, Nothing)

            '----------------------------------------------------------------------
            ' 物件情報－部屋番号
            '----------------------------------------------------------------------
            SetSingleElementValue(xElement, "ANH00000", 0, _t109ksn1fdsn.Zmsh_use_ran_mei, "WORD")

            '----------------------------------------------------------------------
            ' 家賃等の初回改定日(開始）
            '----------------------------------------------------------------------
            Dim wkstrDate As String
            ' Both parts must be present to build a date. If either is missing, the element still
            ' receives Nothing in place of a partial value.
            If _t109ksn1fdsn.Kaik_kkn_str_yy Is Nothing OrElse _t109ksn1fdsn.Kaik_kkn_str_dd Is Nothing Then
                wkstrDate = Nothing
            Else
                ' The yy field fills the first slot and the dd field the second slot of the M/d
                ' pattern given to `EditYMD`; for example 4 and 1 give the text "4/1".
                Dim wkstrYMD As New StringBuilder
                wkstrYMD.Append(CStr(_t109ksn1fdsn.Kaik_kkn_str_yy))
                wkstrYMD.Append("/")
                wkstrYMD.Append(CStr(_t109ksn1fdsn.Kaik_kkn_str_dd))
                Dim commonPLayer As New KS02CommonPLayer
                ' `EditYMD` is called with the pattern M/d matching the text just built and with
                ' MMdd as its other pattern, and its result is what gets stored.
                wkstrDate = commonPLayer.EditYMD("M/d", wkstrYMD.ToString(), "MMdd")
            End If

            ' `wkstrDate` is set on both branches above, so a missing year or day reaches the DATE
            ' element as Nothing.
            SetSingleElementValue(xElement, "ANF00030", 0, wkstrDate, "DATE")

            '----------------------------------------------------------------------
            ' 家賃等の初回改定日(終了）
            '----------------------------------------------------------------------
            If _t109ksn1fdsn.Kaik_kkn_end_yy Is Nothing OrElse _t109ksn1fdsn.Kaik_kkn_end_dd Is Nothing Then
                ' The end date follows the same rule as the start date: a missing part yields
                ' Nothing.
                wkstrDate = Nothing
            Else
                Dim wkstrYMD As New StringBuilder
                wkstrYMD.Append(CStr(_t109ksn1fdsn.Kaik_kkn_end_yy))
                wkstrYMD.Append("/")
                wkstrYMD.Append(CStr(_t109ksn1fdsn.Kaik_kkn_end_dd))
                ' A new `KS02CommonPLayer` is created for each conversion, and the same M/d and
                ' MMdd patterns are used as for the start date.
                Dim commonPLayer As New KS02CommonPLayer
                wkstrDate = commonPLayer.EditYMD("M/d", wkstrYMD.ToString(), "MMdd")

            End If

            ' Same handling as ANF00030, but for the end of the first revision period.
            SetSingleElementValue(xElement, "ANF00040", 0, wkstrDate, "DATE")

            '----------------------------------------------------------------------
            ' 家賃等の改定一年目適用月
            '----------------------------------------------------------------------
            SetSingleElementValue(xElement, "ANF00050", 0, _t109ksn1fdsn.Kmk_shny1_lvl_mei, "WORD")

            '----------------------------------------------------------------------
            ' 家賃等の賃借料(月額)
            '----------------------------------------------------------------------
            SetSingleElementValue(xElement, "ANF00080", 0, _t109ksn1fdsn.Chinti_kngk, "MONEY")

            '----------------------------------------------------------------------
            ' 家賃等の礼金・契約更新料（月額）
            '----------------------------------------------------------------------
            SetSingleElementValue(xElement, "ANF00090", 0, _t109ksn1fdsn.Rkn_skkn_kosn_kngk, "MONEY")

            '----------------------------------------------------------------------
            ' 家賃等の償却費
            '----------------------------------------------------------------------
            SetSingleElementValue(xElement, "ANF00100", 0, _t109ksn1fdsn.Shny1_kngk, "MONEY")

            '----------------------------------------------------------------------
            ' 家賃等の組織費（月額）
            '----------------------------------------------------------------------
            SetSingleElementValue(xElement, "ANF00130", 0, _t109ksn1fdsn.Soz_kok_kngk, "MONEY")

            '----------------------------------------------------------------------
            ' 家賃等の損保掛金
            '----------------------------------------------------------------------
            SetSingleElementValue(xElement, "ANF00140", 0, _t109ksn1fdsn.Sonpo_kngk, "MONEY")

            '----------------------------------------------------------------------
            ' 家賃等の生命保険料（月額）
            '----------------------------------------------------------------------
            SetSingleElementValue(xElement, "ANF00150", 0, _t109ksn1fdsn.Shzn_kngk, "MONEY")

            '----------------------------------------------------------------------
            ' 家賃等の減価償却費（月額）
            '----------------------------------------------------------------------
            SetSingleElementValue(xElement, "ANF00160", 0, _t109ksn1fdsn.Gnk_shkyk_kngk, "MONEY")

            '----------------------------------------------------------------------
            ' 家賃等の連帯保証料
            '----------------------------------------------------------------------
            SetSingleElementValue(xElement, "ANF00170", 0, _t109ksn1fdsn.Rsh_krir_kngk, "MONEY")

            '----------------------------------------------------------------------
            ' 家賃等の自動車駐車（月額）
            '----------------------------------------------------------------------
            SetSingleElementValue(xElement, "ANF00180", 0, _t109ksn1fdsn.Jidi_ychn_kngk, "MONEY")

            '----------------------------------------------------------------------
            ' 家賃等の共益費（月額）
            '----------------------------------------------------------------------
            SetSingleElementValue(xElement, "ANF00190", 0, _t109ksn1fdsn.Kyr_chng_kngk, "MONEY")

            '----------------------------------------------------------------------
            ' 家賃等の家賃等科目（その他）内訳書
            '----------------------------------------------------------------------
            Dim lstElementName = New List(Of String)
            ' `lstElementName`, `lstSequences` and `lstCriteria` describe the columns and must
            ' grow together, one entry per column. `lstValues` holds one row per item, each row
            ' listing values in that same column order.
            Dim lstCriteria = New List(Of String)
            Dim lstSequences = New List(Of Short)
            Dim lstValues = New List(Of List(Of Object))
            Dim wkValues = New List(Of Object)
            '科目
            lstElementName.Add("ANF00060")
            ' Each column uses sequence 0.
            lstSequences.Add(0)
            lstCriteria.Add("WORD")
            wkValues.Add(_t109ksn1fdsn.Kmk1_lvl_mei)
            '金額（月額）
            lstElementName.Add("ANF00200")
            lstSequences.Add(0)
            lstCriteria.Add("MONEY")
            wkValues.Add(_t109ksn1fdsn.Keh1_kngk)
            ' The first row is added together with the column definitions. The four rows after it
            ' only add values and reuse these two column entries.
            lstValues.Add(wkValues)

            'Element値格納-------------------------------------
            '科目
            wkValues = New List(Of Object)
            ' `wkValues` is replaced with a new list for each row rather than cleared. `lstValues`
            ' keeps a reference to every row already added, so clearing the list would wipe those
            ' rows.
            wkValues.Add(_t109ksn1fdsn.Kmk2_lvl_mei)
            '金額（月額）
            wkValues.Add(_t109ksn1fdsn.Keh2_kngk)
            lstValues.Add(wkValues)

            'Element値格納-------------------------------------
            '科目
            wkValues = New List(Of Object)
            wkValues.Add(_t109ksn1fdsn.Kmk3_lvl_mei)
            '金額（月額）
            wkValues.Add(_t109ksn1fdsn.Keh3_kngk)
            lstValues.Add(wkValues)
            'Element値格納-------------------------------------
            '科目
            wkValues = New List(Of Object)
            wkValues.Add(_t109ksn1fdsn.Kmk4_lvl_mei)
            '金額（月額）
            wkValues.Add(_t109ksn1fdsn.Keh4_kngk)
            lstValues.Add(wkValues)
            'Element値格納-------------------------------------
            '科目
            wkValues = New List(Of Object)
            wkValues.Add(_t109ksn1fdsn.Kmk5_lvl_mei)
            '金額（月額）
            wkValues.Add(_t109ksn1fdsn.Keh5_kngk)
            lstValues.Add(wkValues)

            ' All five item rows are written beneath the ANF00195 child of the section element,
            ' not directly beneath the section element. `Element` returns Nothing if no such child
            ' exists.
            Dim xEleKJMK As XElement = xElement.Element("ANF00195")
            ' Five rows of two columns each are passed. Fields left Nothing are passed on
            ' unchanged.
            SetElementValueList(xEleKJMK, lstElementName, lstSequences, lstCriteria, lstValues)

            '----------------------------------------------------------------------
            ' 家賃等の家賃等科目（その他）小計（月額）
            '----------------------------------------------------------------------
            SetSingleElementValue(xElement, "ANF00210", 0, _t109ksn1fdsn.Keh_oth_kngk, "MONEY")

            '----------------------------------------------------------------------
            ' 家賃等の新聞代（月額）
            '----------------------------------------------------------------------
            SetSingleElementValue(xElement, "ANF00240", 0, _t109ksn1fdsn.Snjsh_kyy_kngk, "MONEY")

            '----------------------------------------------------------------------
            ' 家賃等の店舗アイ・アイシャドー設備（月額）
            '----------------------------------------------------------------------
            SetSingleElementValue(xElement, "ANF00260", 0, _t109ksn1fdsn.Aoir_shnkok_koj_kngk, "MONEY")

            '----------------------------------------------------------------------
            ' 家賃等の店舗改修工事（月額）
            '----------------------------------------------------------------------
            SetSingleElementValue(xElement, "ANF00280", 0, _t109ksn1fdsn.Tchshtk_fsirish_kngk, "MONEY")

            '----------------------------------------------------------------------
            ' 家賃等の貸付資産償却時耐用年数
            '----------------------------------------------------------------------
            SetSingleElementValue(xElement, "ANF00282", 0, _t109ksn1fdsn.Shtk_ksn_tkri_mei, "WORD")

        Catch ex As Exception
            ' 例外のスロー
            Throw
        Finally
            ' メソッド終了ログ
            _logger.WriteInfoLog(lngMtdNm, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' KOA220:家賃・敷金・権利金・保証金用タグの項目をセット(2/2)
    ''' </summary>
    ''' <param name="xElement">データを挿入する要素</param>
    Private Sub SetEleKOA220_2(ByRef xElement As XElement)
        ' Same logging pattern as `SetEleKOA220_1`.
        Dim lngMtdNm As String = MethodInfo.GetCurrentMethod().Name

        Try
            ' メソッド開始ログ
            _logger.WriteInfoLog(lngMtdNm, "METHOD_START", Nothing, Nothing)

            '----------------------------------------------------------------------
            ' 家賃・敷金・権利金・保証金用（イ）家賃・権利金・保証金等の状況
            '----------------------------------------------------------------------
            Dim lstElementName = New List(Of String)
            Dim lstCriteria = New List(Of String)
            Dim lstSequences = New List(Of Short)
            Dim lstValues = New List(Of List(Of Object))
            Dim wkValues = New List(Of Object)
            ' `strMemo` is refilled on every pass of the record loop before it is added.
            Dim strMemo As String
            ' `kbn_seireki` is the exact text compared against a built S-prefixed year/month. Only
            ' this combination is reformatted through the longer pattern with a day.
            Dim kbn_seireki As String = "S1/12"
            ' `kbn_wareki` plays the same role for the H-prefixed text. Only an exact match on
            ' this string triggers the special handling.
            Dim kbn_wareki As String = "H1/1"
            ' `wkstrDate` and `wkendDate` are assigned on every branch inside the loop before use,
            ' so values from an earlier record never carry over.
            Dim wkstrDate, wkendDate As String

            ' The 14 columns are declared once in the order below. Each record row in the loop
            ' adds exactly 14 values in this same order, as the inline comments there mark.
            lstElementName.Add("ANF00350")
            lstSequences.Add(0)
            lstCriteria.Add("WORD")

            lstElementName.Add("ANF00355")
            lstSequences.Add(0)
            lstCriteria.Add("WORD")

            lstElementName.Add("ANF00360")
            lstSequences.Add(0)
            lstCriteria.Add("WORD")

            lstElementName.Add("ANF00380")
            lstSequences.Add(0)
            lstCriteria.Add("WORD")

            ' The two DATE columns receive the converted contract-period texts built in the loop.
            lstElementName.Add("ANF00410")
            lstSequences.Add(0)
            lstCriteria.Add("DATE")

            lstElementName.Add("ANF00420")
            lstSequences.Add(0)
            lstCriteria.Add("DATE")

            lstElementName.Add("ANF00430")
            lstSequences.Add(0)
            lstCriteria.Add("WORD")

            ' The monetary columns are ANF00470 through ANF00550.
            lstElementName.Add("ANF00470")
            lstSequences.Add(0)
            lstCriteria.Add("MONEY")

            lstElementName.Add("ANF00500")
            lstSequences.Add(0)
            lstCriteria.Add("MONEY")

            lstElementName.Add("ANF00510")
            lstSequences.Add(0)
            lstCriteria.Add("MONEY")

            lstElementName.Add("ANF00520")
            lstSequences.Add(0)
            lstCriteria.Add("MONEY")

            lstElementName.Add("ANF00530")
            lstSequences.Add(0)
            lstCriteria.Add("MONEY")

            lstElementName.Add("ANF00540")
            lstSequences.Add(0)
            lstCriteria.Add("MONEY")

            lstElementName.Add("ANF00550")
            lstSequences.Add(0)
            lstCriteria.Add("MONEY")

            ' Each record in `_t113fdsnuwk` becomes one row. With no records, `lstValues` stays
            ' empty and only the column definitions are passed on.
            For Each rec In _t113fdsnuwk
                ' 経費情報．科目（名称）を格納 
                wkValues.Add(rec.Ksy_ksch_mei)   'lstValues内ANF00350

                ' 経費情報．用途（名称）を格納 
                wkValues.Add(rec.Yot_mei)    'lstValues内ANF00355

                ' 経費情報．取引先を格納 
                wkValues.Add(rec.Fdsn_shzich_mei)    'lstValues内ANF00360

                ' 経費情報．支払頻度を格納 
                wkValues.Add(rec.Tishknn_jumei_mei)  'lstValues内ANF00380

                ' 経費情報．契約期間（自）の元号区分が３の時 
                If (rec.Tishk_kkn_str_gng_kbn = 3) Then

                    ' 経費情報．契約期間（自）年、月いずれかが設定されていない時、
                    ' 結果をNothingにする 
                    If (rec.Tishk_kkn_str_yy Is Nothing OrElse
                        rec.Tishk_kkn_str_mm Is Nothing) Then

                        ' A missing year or month gives Nothing for the start date, not a partial
                        ' era date.
                        wkstrDate = Nothing

                    Else

                        ' The text has the form era letter, year, slash, month; for example year
                        ' 12 and month 3 give "S12/3".
                        Dim wkstrYMD As New StringBuilder
                        wkstrYMD.Append("S")
                        wkstrYMD.Append(CStr(rec.Tishk_kkn_str_yy))
                        wkstrYMD.Append("/")
                        wkstrYMD.Append(CStr(rec.Tishk_kkn_str_mm))
                        Dim commonPLayer As New KS02CommonPLayer
                        ' Only the exact text "S1/12" takes this branch, because it is reformatted
                        ' with a day and the gjjMMdd pattern instead of gj/M.
                        If wkstrYMD.ToString() = kbn_seireki Then
                            ' Trace of "S1/12": `Remove(2,1)` drops the slash, giving "S112".
                            ' `Insert(1,"0")` gives "S0112". Appending "25" gives "S011225", which
                            ' matches the gjjMMdd pattern.
                            wkstrYMD.Remove(2, 1)
                            wkstrYMD.Insert(1, "0")
                            wkstrYMD.Append("25")
                            ' The gjjMM pattern is used as the other pattern in both the special
                            ' and the normal branch.
                            wkstrDate = commonPLayer.EditYMD("gjjMMdd", wkstrYMD.ToString(), "gjjMM")
                        Else
                            ' Every other S-prefixed text is passed in its built form with the
                            ' gj/M pattern; for example "S12/3".
                            wkstrDate = commonPLayer.EditYMD("gj/M", wkstrYMD.ToString(), "gjjMM")
                        End If
                    End If

                    ' 経費情報．契約期間（自）の元号区分が４の時 
                ElseIf (rec.Tishk_kkn_str_gng_kbn = 4) Then
                    ' 経費情報．契約期間（自）年、月いずれかが設定されていない時、
                    ' 結果をNothingにする

                    If (rec.Tishk_kkn_str_yy Is Nothing OrElse
                        rec.Tishk_kkn_str_mm Is Nothing) Then

                        wkstrDate = Nothing
                    Else
                        Dim wkstrYMD As New StringBuilder
                        wkstrYMD.Append("H")
                        wkstrYMD.Append(CStr(rec.Tishk_kkn_str_yy))
                        wkstrYMD.Append("/")
                        wkstrYMD.Append(CStr(rec.Tishk_kkn_str_mm))
                        Dim commonPLayer As New KS02CommonPLayer
                        ' Only the exact text "H1/1" takes this branch. All other H-prefixed
                        ' values use the gj/M path.
                        If wkstrYMD.ToString() = kbn_wareki Then
                            ' Trace of "H1/1": removing the slash gives "H11". `Insert(1,"0")`
                            ' gives "H011". `Insert(3,"0")` gives "H0101". Appending "08" gives
                            ' "H010108", which fits gjjMMdd.
                            wkstrYMD.Remove(2, 1)
                            wkstrYMD.Insert(1, "0")
                            wkstrYMD.Insert(3, "0")
                            wkstrYMD.Append("08")
                            wkstrDate = commonPLayer.EditYMD("gjjMMdd", wkstrYMD.ToString(), "gjjMM")
                        Else
                            wkstrDate = commonPLayer.EditYMD("gj/M", wkstrYMD.ToString(), "gjjMM")
                        End If
                    End If

                    ' 経費情報．契約期間（自）の元号区分が５の時 
                ElseIf (rec.Tishk_kkn_str_gng_kbn = 5) Then
                    ' 経費情報．契約期間（自）年、月いずれかが設定されていない時、
                    ' 結果をNothingにする 
                    If (rec.Tishk_kkn_str_yy Is Nothing OrElse
                        rec.Tishk_kkn_str_mm Is Nothing) Then

                        wkstrDate = Nothing
                    Else
                        Dim wkstrYMD As New StringBuilder
                        ' The R prefix has no special-case text and is always reformatted with
                        ' gj/M.
                        wkstrYMD.Append("R")
                        wkstrYMD.Append(CStr(rec.Tishk_kkn_str_yy))
                        wkstrYMD.Append("/")
                        wkstrYMD.Append(CStr(rec.Tishk_kkn_str_mm))
                        Dim commonPLayer As New KS02CommonPLayer
                        wkstrDate = commonPLayer.EditYMD("gj/M", wkstrYMD.ToString(), "gjjMM")
                    End If
                Else
                    ' An era code other than 3, 4 or 5, including Nothing, gives no start date.
                    wkstrDate = Nothing
                End If
                ' This value is added even when it is Nothing, so that the later values still line
                ' up with their columns.
                wkValues.Add(wkstrDate)     'lstValues内ANF00410

                ' 経費情報．契約期間（至）の元号区分が３の時 
                If (rec.Tishk_kkn_end_gng_kbn = 3) Then
                    ' 経費情報．契約期間（至）年、月いずれかが設定されていない時、
                    ' 結果をNothingにする 
                    If (rec.Tishk_kkn_end_yy Is Nothing OrElse
                        rec.Tishk_kkn_end_mm Is Nothing) Then

                        wkendDate = Nothing
                    Else
                        ' The end date is built exactly like the start date: same prefix per era
                        ' code and the same special texts.
                        Dim wkendYMD As New StringBuilder
                        wkendYMD.Append("S")
                        wkendYMD.Append(CStr(rec.Tishk_kkn_end_yy))
                        wkendYMD.Append("/")
                        wkendYMD.Append(CStr(rec.Tishk_kkn_end_mm))
                        Dim commonPLayer As New KS02CommonPLayer

                        ' Same "S1/12" trace as for the start date, giving "S011225".
                        If wkendYMD.ToString() = kbn_seireki Then
                            wkendYMD.Remove(2, 1)
                            wkendYMD.Insert(1, "0")
                            wkendYMD.Append("25")
                            wkendDate = commonPLayer.EditYMD("gjjMMdd", wkendYMD.ToString(), "gjjMM")
                        Else
                            wkendDate = commonPLayer.EditYMD("gj/M", wkendYMD.ToString(), "gjjMM")
                        End If

                    End If
                    ' 経費情報．契約期間（至）の元号区分が４の時 
                ElseIf (rec.Tishk_kkn_end_gng_kbn = 4) Then
                    ' 経費情報．契約期間（至）年、月いずれかが設定されていない時、
                    ' 結果をNothingにする 
                    If (rec.Tishk_kkn_end_yy Is Nothing OrElse
                        rec.Tishk_kkn_end_mm Is Nothing) Then
                        wkendDate = Nothing

                    Else
                        Dim wkendYMD As New StringBuilder
                        wkendYMD.Append("H")
                        wkendYMD.Append(CStr(rec.Tishk_kkn_end_yy))
                        wkendYMD.Append("/")
                        wkendYMD.Append(CStr(rec.Tishk_kkn_end_mm))
                        Dim commonPLayer As New KS02CommonPLayer

                        ' Same "H1/1" trace as for the start date, giving "H010108".
                        If wkendYMD.ToString() = kbn_wareki Then
                            wkendYMD.Remove(2, 1)
                            wkendYMD.Insert(1, "0")
                            wkendYMD.Insert(3, "0")
                            wkendYMD.Append("08")
                            wkendDate = commonPLayer.EditYMD("gjjMMdd", wkendYMD.ToString(), "gjjMM")
                        Else
                            wkendDate = commonPLayer.EditYMD("gj/M", wkendYMD.ToString(), "gjjMM")
                        End If
                    End If

                ElseIf (rec.Tishk_kkn_end_gng_kbn = 5) Then
                    ' 経費情報．契約期間（至）年、月いずれかが設定されていない時、
                    ' 結果をNothingにする 
                    If (rec.Tishk_kkn_end_yy Is Nothing OrElse
                        rec.Tishk_kkn_end_mm Is Nothing) Then
                        wkendDate = Nothing

                    Else
                        Dim wkendYMD As New StringBuilder
                        wkendYMD.Append("R")
                        wkendYMD.Append(CStr(rec.Tishk_kkn_end_yy))
                        wkendYMD.Append("/")
                        wkendYMD.Append(CStr(rec.Tishk_kkn_end_mm))
                        Dim commonPLayer As New KS02CommonPLayer
                        wkendDate = commonPLayer.EditYMD("gj/M", wkendYMD.ToString(), "gjjMM")
                    End If

                Else
                    ' As for the start date, an unrecognised era code yields Nothing.
                    wkendDate = Nothing
                End If
                ' The end date fills the ANF00420 column. This keeps each row at its fixed
                ' position count.
                wkValues.Add(wkendDate)     'lstValues内ANF00420

                ' 経費情報．摘要を格納 
                If Not (rec.Kstk_mnsk_mei Is Nothing) Then
                    ' A non-null `Kstk_mnsk_mei` is copied as is. Both branches give the same
                    ' value the field already has.
                    strMemo = rec.Kstk_mnsk_mei
                Else
                    strMemo = Nothing
                End If

                wkValues.Add(strMemo)     'lstValues内ANF00430

                ' 経費情報．月額賃借料を格納 
                wkValues.Add(rec.Gtgk_kngk)     'lstValues内ANF00470

                ' 経費情報．年額賃借料を格納 
                wkValues.Add(rec.Nngk_kngk)     'lstValues内ANF00500

                ' 経費情報．礼金・契約更新料の連区分が１の時 
                If (rec.Rek_kenrkn_ksnry_kbn = 1) Then
                    ' `Rek_kenrkn_ksnry_kbn` decides which one of ANF00510, ANF00520 and ANF00530
                    ' gets the amount. With code 2, for example, the row holds Nothing, the
                    ' amount, Nothing. Any other code leaves all three as Nothing.
                    wkValues.Add(rec.Rek_kenrkn_ksnry)     'lstValues内ANF00510
                Else
                    ' Nothing is still added here so that the row keeps exactly 14 entries.
                    wkValues.Add(Nothing)     'lstValues内ANF00510
                End If

                ' 経費情報．礼金・契約更新料の連区分が２の時 
                If (rec.Rek_kenrkn_ksnry_kbn = 2) Then
                    wkValues.Add(rec.Rek_kenrkn_ksnry)     'lstValues内ANF00520
                Else
                    wkValues.Add(Nothing)     'lstValues内ANF00520
                End If
                ' 経費情報．礼金・契約更新料の連区分が３の時 
                If (rec.Rek_kenrkn_ksnry_kbn = 3) Then
                    wkValues.Add(rec.Rek_kenrkn_ksnry)     'lstValues内ANF00530
                Else
                    wkValues.Add(Nothing)     'lstValues内ANF00530
                End If

                ' 経費情報．未償却その他金額を格納 
                wkValues.Add(rec.Mgsh_kkke_oth_kngk)     'lstValues内ANF00540

                ' 経費情報．本社計上額金額を格納
                wkValues.Add(rec.Hsh_skkn_kmt_kngk)     'lstValues内ANF00550

                ' The finished row for this record is added. Its 14 entries match `lstElementName`
                ' one for one.
                lstValues.Add(wkValues)      'lstValues内経費の1レコードのエレメントを追加
                ' A new list is created for the next record because the row just added is still
                ' referenced from `lstValues`.
                wkValues = New List(Of Object)      '1レコード分のエレメントの格納用のlistの初期化

            Next
            '経費の文字出力
            Dim xEleFDSN As XElement = xElement.Element("ANF00340")
            ' All expense rows are written beneath the ANF00340 child of the section element.
            SetElementValueList(xEleFDSN, lstElementName, lstSequences, lstCriteria, lstValues)

            '----------------------------------------------------------------------
            ' 家賃・敷金・権利金・保証金用（ロ）ローンの状況用２
            '----------------------------------------------------------------------
            'SetElementValueList用の初期化
            lstElementName = New List(Of String)
            lstCriteria = New List(Of String)
            lstSequences = New List(Of Short)
            lstValues = New List(Of List(Of Object))
            wkValues = New List(Of Object)      '1レコード分のエレメントの格納用のlistの初期化

            '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
            ' ローンの状況－今年の（イ）借入れ金及び支払利息等の内訳書
            '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－

            '借入先名称
            lstElementName.Add("ANF00630")
            lstSequences.Add(0)
            lstCriteria.Add("WORD")
            ' The loan rows use fields with suffix 1 for the first row and suffix 2 for the
            ' second, in the column order declared here.
            wkValues.Add(_t110ksn2fdsn.Kyr_shme1_mei)

            '種類
            lstElementName.Add("ANF00640")
            lstSequences.Add(0)
            lstCriteria.Add("NUMBER")
            wkValues.Add(_t110ksn2fdsn.Kyr_nnr1_su)

            '返済期間
            lstElementName.Add("ANF00650")
            lstSequences.Add(0)
            lstCriteria.Add("NUMBER")
            wkValues.Add(_t110ksn2fdsn.Kyr_juj_tsk1_su)

            '元金償還金額
            lstElementName.Add("ANF00670")
            lstSequences.Add(0)
            lstCriteria.Add("MONEY")
            wkValues.Add(_t110ksn2fdsn.Kyr_chngn1_kngk)

            ' 支払利息額
            lstElementName.Add("ANF00680")
            lstSequences.Add(0)
            lstCriteria.Add("MONEY")
            wkValues.Add(_t110ksn2fdsn.Kyr_shoy1_kngk)

            '限度額又は極度額
            lstElementName.Add("ANF00700")
            lstSequences.Add(0)
            lstCriteria.Add("MONEY")
            wkValues.Add(_t110ksn2fdsn.Kyr_gnsn1_kngk)

            ' The first loan row is added along with the column definitions. The second row below
            ' only adds its values.
            lstValues.Add(wkValues) 'lstValues内ANF00620の1レコードのエレメントを追加
            ' A fresh list is needed here so the second row does not share storage with the first.
            wkValues = New List(Of Object)

            'Element値格納-------------------------------------
            '借入先名称
            wkValues.Add(_t110ksn2fdsn.Kyr_shme2_mei)

            '種類
            wkValues.Add(_t110ksn2fdsn.Kyr_nnr2_su)

            '返済期間
            wkValues.Add(_t110ksn2fdsn.Kyr_juj_tsk2_su)

            '元金償還金額
            wkValues.Add(_t110ksn2fdsn.Kyr_chngn2_kngk)

            ' 支払利息額
            wkValues.Add(_t110ksn2fdsn.Kyr_shoy2_kngk)

            '限度額又は極度額
            wkValues.Add(_t110ksn2fdsn.Kyr_gnsn2_kngk)

            lstValues.Add(wkValues) 'lstValues内ANF00620の1レコードのエレメントを追加

            'ローン状況（今年の（イ）借入れ金及び支払利息等の内訳書）の文字出力
            Dim xEleKARIIRE As XElement = xElement.Element("ANF00620")
            ' Exactly two rows of six columns are written beneath ANF00620. Fields left Nothing
            ' are passed through.
            SetElementValueList(xEleKARIIRE, lstElementName, lstSequences, lstCriteria, lstValues)

            '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
            ' ローンの状況－新たにした（ロ）その他の借入金
            '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
            '借入先名称
            SetSingleElementValue(xElement, "ANF00790", 0, _t110ksn2fdsn.Snjkyr_shme_mei, "WORD")

            '種類
            SetSingleElementValue(xElement, "ANF00800", 0, _t110ksn2fdsn.Snjkyr_zkgr_mei, "WORD")

            '返済期間
            SetSingleElementValue(xElement, "ANF00810", 0, _t110ksn2fdsn.Snjkyr_nnr_su, "NUMBER")

            '元金償還金額
            SetSingleElementValue(xElement, "ANF00820", 0, _t110ksn2fdsn.Snjkyr_juj_tsk_su, "NUMBER")

            ' 支払利息額
            SetSingleElementValue(xElement, "ANF00840", 0, _t110ksn2fdsn.Snjkyr_chngn_kngk, "MONEY")

            '限度額又は極度額
            SetSingleElementValue(xElement, "ANF00850", 0, _t110ksn2fdsn.Snjkyr_shoy_kngk, "MONEY")

            '期末残高
            SetSingleElementValue(xElement, "ANF00870", 0, _t110ksn2fdsn.Snjkyr_gnsn_kngk, "MONEY")

        Catch ex As Exception
            ' 例外のスロー
            Throw
        Finally
            ' メソッド終了ログ
            _logger.WriteInfoLog(lngMtdNm, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
#End Region


End Module
