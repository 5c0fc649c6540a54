' Fills the basic taxpayer fields of a return's XML element, with each value taken from a fixed
' priority order of module-level records (_t101ksn1ipn, _t109ksn1fdsn, _t105ksn1ngy, _t200snkb1,
' _t305ipnsnk, _t302knisnk). Those records, _MyNumberItems, _userIdentify and the code table
' _t006cd must be loaded before SetEleBasic runs; it only reads them. Every field goes through
' SetSingleElementValue with a type tag such as "WORD", "NUMBER", "FLAG", "DATE" or "TELNUMBER".
' Refund bank fields go into the KANPU_KINYUKIKAN child element, and that child is dropped when it
' ends up with no content.
Imports System.Text
Imports System.Reflection
Imports System.Data.SQLite
Imports BRAStringUtil.BRAStringUtil
Imports BRADateFormat.BRADateFormat
Imports Cylelix.BRA.Common.Common

Partial Public Module KS02TjRkModule

    ''' <summary>
    ''' Writes every basic field once, in a fixed order, into xElement. A field with no source value
    ''' is still written, with Nothing. Two kinds of null test appear below, and they behave
    ''' differently. In VB, "&lt;&gt; Nothing" on a String treats Nothing and "" as equal, so an
    ''' empty value falls through to the next source. "Is Nothing" rejects only a null, so an empty
    ''' string from an earlier source stops the fallback.
    ''' </summary>
    Private Sub SetEleBasic(ByRef xElement As XElement)
        Dim ms As String = MethodBase.GetCurrentMethod.Name
        Dim value1 As String
        Dim kigoValue2 As String
        Dim flgValue As Byte
        Dim xElementSub As XElement
        ' Shared helper for the code conversion (GetOutCode), the date reformatting (EditYMD) and
        ' joining phone parts (EditTelNum) below.
        Dim commonPLayer As KS02CommonPLayer = New KS02CommonPLayer()
        ' Used only for the postal code. It is never cleared, so it must stay single-use within a
        ' call.
        Dim zip_sb As StringBuilder = New StringBuilder()
        Try
            ' The matching METHOD_END is logged in Finally, so it is written even when a field
            ' write throws.
            _logger.WriteInfoLog(ms, "METHOD_START", Nothing, Nothing)

            ' -------------------
            ' 本人マイナンバー
            Dim honninMyNumber As String = _MyNumberItems.Get本人マイナンバー
            ' An empty My Number is turned into Nothing, so that empty and missing values reach
            ' SetSingleElementValue in the same form.
            value1 = If(String.IsNullOrEmpty(honninMyNumber), Nothing, honninMyNumber)
            SetSingleElementValue(xElement, "NOZEISHA_BANGO", 0, value1, "NUMBER")

            ' -------------------
            ' フリガナ
            value1 = Nothing
            ' Kana name priority is 101, 109, 105, 200, 305, then 302. The first record that
            ' exists and has a non-empty Shme_kana wins.
            If _t101ksn1ipn IsNot Nothing AndAlso _t101ksn1ipn.Shme_kana <> Nothing Then
                value1 = _t101ksn1ipn.Shme_kana
            ElseIf _t109ksn1fdsn IsNot Nothing AndAlso _t109ksn1fdsn.Shme_kana <> Nothing Then
                value1 = _t109ksn1fdsn.Shme_kana
            ElseIf _t105ksn1ngy IsNot Nothing AndAlso _t105ksn1ngy.Shme_kana <> Nothing Then
                value1 = _t105ksn1ngy.Shme_kana
            ElseIf _t200snkb1 IsNot Nothing AndAlso _t200snkb1.Shme_kana <> Nothing Then
                value1 = _t200snkb1.Shme_kana
            ElseIf _t305ipnsnk IsNot Nothing AndAlso _t305ipnsnk.Shme_kana <> Nothing Then
                value1 = _t305ipnsnk.Shme_kana
            ElseIf _t302knisnk IsNot Nothing AndAlso _t302knisnk.Shme_kana <> Nothing Then
                value1 = _t302knisnk.Shme_kana
            End If
            If (Not String.IsNullOrEmpty(value1)) Then
                value1 = value1.Replace(" ", "　").Trim()
            End If
            SetSingleElementValue(xElement, "NOZEISHA_NM_KN", 0, value1, "WORD")

            ' --------------------
            ' 氏名
            value1 = Nothing
            ' Same source order and the same empty-skipping rule as the kana name, but the name is
            ' passed through without any space conversion.
            If _t101ksn1ipn IsNot Nothing AndAlso _t101ksn1ipn.Shme_mei <> Nothing Then
                value1 = _t101ksn1ipn.Shme_mei
            ElseIf _t109ksn1fdsn IsNot Nothing AndAlso _t109ksn1fdsn.Shme_mei <> Nothing Then
                value1 = _t109ksn1fdsn.Shme_mei
            ElseIf _t105ksn1ngy IsNot Nothing AndAlso _t105ksn1ngy.Shme_mei <> Nothing Then
                value1 = _t105ksn1ngy.Shme_mei
            ElseIf _t200snkb1 IsNot Nothing AndAlso _t200snkb1.Shme_mei <> Nothing Then
                value1 = _t200snkb1.Shme_mei
            ElseIf _t305ipnsnk IsNot Nothing AndAlso _t305ipnsnk.Shme_mei <> Nothing Then
                value1 = _t305ipnsnk.Shme_mei
            ElseIf _t302knisnk IsNot Nothing AndAlso _t302knisnk.Shme_mei <> Nothing Then
                value1 = _t302knisnk.Shme_mei
            End If
            SetSingleElementValue(xElement, "NOZEISHA_NM", 0, value1, "WORD")

            ' ---------------------
            ' 郵便番号
            value1 = Nothing
            ' The postal code comes only from _t200snkb1. Other records are never consulted.
            If _t200snkb1 IsNot Nothing Then
                value1 = _t200snkb1.Post_no
            End If
            ' The "<> Nothing" test rejects both null and "". After Trim, the second check also
            ' drops a value that was only spaces.
            If value1 <> Nothing Then
                value1 = value1.Trim
                If value1 <> "" Then
                    ' A hyphen is inserted after the third character. "1234567" becomes "123-4567"
                    ' and "123" becomes "123-", since Substring(3) of a three-character string is
                    ' "". Shorter input just gets a trailing hyphen, so "12" becomes "12-".
                    If value1.Length < 3 Then
                        value1 = value1 & "-"
                    Else
                        zip_sb.Append(value1.Substring(0, 3))
                        zip_sb.Append("-")
                        zip_sb.Append(value1.Substring(3))
                        value1 = zip_sb.ToString()
                    End If
                End If
            End If
            SetSingleElementValue(xElement, "NOZEISHA_ZIP", 0, value1, "POSTAL_CD")

            ' ----------------------
            ' 住所
            value1 = Nothing
            ' The address from _t200snkb1 is used unless it is empty or is the literal "同上".
            ' Otherwise Nozch_mei from 305, then from 302, is tried, and only after that Jush_mei
            ' from 101, 109 and 105.
            If _t200snkb1 IsNot Nothing AndAlso _t200snkb1.Jush_mei <> Nothing AndAlso _t200snkb1.Jush_mei <> "同上" Then
                value1 = _t200snkb1.Jush_mei
            ElseIf _t305ipnsnk IsNot Nothing AndAlso _t305ipnsnk.Nozch_mei <> Nothing Then
                value1 = _t305ipnsnk.Nozch_mei
            ElseIf _t302knisnk IsNot Nothing AndAlso _t302knisnk.Nozch_mei <> Nothing Then
                value1 = _t302knisnk.Nozch_mei
            ElseIf _t101ksn1ipn IsNot Nothing AndAlso _t101ksn1ipn.Jush_mei <> Nothing Then
                value1 = _t101ksn1ipn.Jush_mei
            ElseIf _t109ksn1fdsn IsNot Nothing AndAlso _t109ksn1fdsn.Jush_mei <> Nothing Then
                value1 = _t109ksn1fdsn.Jush_mei
            ElseIf _t105ksn1ngy IsNot Nothing AndAlso _t105ksn1ngy.Jush_mei <> Nothing Then
                value1 = _t105ksn1ngy.Jush_mei
            End If
            SetSingleElementValue(xElement, "NOZEISHA_ADR", 0, value1, "WORD")
            ' 1月1日現在住所
            value1 = Nothing
            ' The January 1 address has a single source and no fallback.
            If _t200snkb1 IsNot Nothing Then
                value1 = _t200snkb1.Jush_0101_mei
            End If
            SetSingleElementValue(xElement, "ICHIGATSUIPPI_ADR", 0, value1, "WORD")

            ' --------------------------------------
            ' 納税義務者の世帯主氏名
            value1 = Nothing
            If _t200snkb1 IsNot Nothing Then
                value1 = _t200snkb1.Stinsh_shme_mei
            End If
            SetSingleElementValue(xElement, "SETAINUSHI_NM", 0, value1, "WORD")

            ' -------------------------------------
            ' 納税義務者の世帯主納税義務者との続柄
            value1 = Nothing
            ' Only relationship codes 0–7 and 9–10 are converted. Any other value, such as 8, or a
            ' missing record or value, writes "" rather than Nothing. The nullable is checked with
            ' HasValue before the range comparisons.
            If _t200snkb1 IsNot Nothing AndAlso _t200snkb1.Stinsh_zkgr_kbn.HasValue AndAlso
               ((0 <= _t200snkb1.Stinsh_zkgr_kbn AndAlso _t200snkb1.Stinsh_zkgr_kbn <= 7) OrElse
                (9 <= _t200snkb1.Stinsh_zkgr_kbn AndAlso _t200snkb1.Stinsh_zkgr_kbn <= 10)) Then
                ' The stored code is converted as text through GetOutCode against the code table
                ' _t006cd, and the result is written as returned.
                value1 = commonPLayer.GetOutCode("403", _t200snkb1.Stinsh_zkgr_kbn.ToString, _t006cd)
            Else
                value1 = ""
            End If
            SetSingleElementValue(xElement, "SETAINUSHI_ZOKU", 0, value1, "WORD")

            ' ---------------------------------------------
            ' 性別
            value1 = Nothing
            If _t200snkb1 IsNot Nothing AndAlso _t200snkb1.Sex_kbn IsNot Nothing Then
                ' Stored 0 is written as "1" and stored 1 as "2". Any other value leaves Nothing.
                If _t200snkb1.Sex_kbn = 0 Then
                    value1 = "1"
                ElseIf _t200snkb1.Sex_kbn = 1 Then
                    value1 = "2"
                End If
            End If
            SetSingleElementValue(xElement, "SEIBETSU", 0, value1, "FLAG")

            ' --------------------------------------
            ' 生年月日
            value1 = Nothing
            If _t200snkb1 IsNot Nothing Then
                If _t200snkb1.Birth_date IsNot Nothing Then
                    ' The date value is converted to text and then reformatted by EditYMD from the
                    ' "yyyy/M/d" pattern to "gjjMMdd".
                    value1 = _t200snkb1.Birth_date.Value
                    value1 = commonPLayer.EditYMD("yyyy/M/d", value1, "gjjMMdd")
                End If
            End If
            SetSingleElementValue(xElement, "BIRTHDAY", 0, value1, "DATE")

            ' -----------------------------------
            ' 電話番号
            value1 = Nothing
            ' Phone priority is _t200snkb1.Tel_no, then Nozch_tel_no from 305 and 302, then
            ' numbers joined from three parts of 101, 109 and 105. Because the checks use "Is
            ' Nothing", an empty string from an earlier source is kept and stops the search.
            If _t200snkb1 IsNot Nothing Then
                value1 = _t200snkb1.Tel_no
            End If
            If value1 Is Nothing AndAlso _t305ipnsnk IsNot Nothing Then
                value1 = _t305ipnsnk.Nozch_tel_no
            End If
            If value1 Is Nothing AndAlso _t302knisnk IsNot Nothing Then
                value1 = _t302knisnk.Nozch_tel_no
            End If
            If value1 Is Nothing AndAlso _t101ksn1ipn IsNot Nothing Then
                ' EditTelNum builds one value from the three stored parts. Whether it returns
                ' Nothing for empty parts decides whether the next source is tried.
                value1 = commonPLayer.EditTelNum(_t101ksn1ipn.Jtk_tel1_no, _t101ksn1ipn.Jtk_tel2_no, _t101ksn1ipn.Jtk_tel3_no)
            End If
            If value1 Is Nothing AndAlso _t109ksn1fdsn IsNot Nothing Then
                value1 = commonPLayer.EditTelNum(_t109ksn1fdsn.Tel1_no, _t109ksn1fdsn.Tel2_no, _t109ksn1fdsn.Tel3_no)
            End If
            If value1 Is Nothing AndAlso _t105ksn1ngy IsNot Nothing Then
                value1 = commonPLayer.EditTelNum(_t105ksn1ngy.Jtk_tel1_no, _t105ksn1ngy.Jtk_tel2_no, _t105ksn1ngy.Jtk_tel3_no)
            End If
            SetSingleElementValue(xElement, "NOZEISHA_TEL", 0, value1, "TELNUMBER")

            ' ---------------------------------------------------
            ' 税務署名
            value1 = Nothing
            ' Tax office name comes from 200, then 305, then 302. Only a null moves on to the next
            ' source.
            If _t200snkb1 IsNot Nothing Then
                value1 = _t200snkb1.Zmsho_mei
            End If
            If value1 Is Nothing AndAlso _t305ipnsnk IsNot Nothing Then
                value1 = _t305ipnsnk.Zmshcho_mei
            End If
            If value1 Is Nothing AndAlso _t302knisnk IsNot Nothing Then
                value1 = _t302knisnk.Zmshcho_mei
            End If
            SetSingleElementValue(xElement, "ZEIMUSHO_NM", 0, value1, "WORD")

            ' ----------------------------------
            ' 職業
            value1 = Nothing
            ' Occupation uses a different order from most fields: 101, 109, 105, and _t200snkb1
            ' last. The field name differs in 109 and 200 (Shkgy_mei).
            If _t101ksn1ipn IsNot Nothing Then
                value1 = _t101ksn1ipn.Gysh_mei
            End If
            If value1 Is Nothing AndAlso _t109ksn1fdsn IsNot Nothing Then
                value1 = _t109ksn1fdsn.Shkgy_mei
            End If
            If value1 Is Nothing AndAlso _t105ksn1ngy IsNot Nothing Then
                value1 = _t105ksn1ngy.Gysh_mei
            End If
            If value1 Is Nothing AndAlso _t200snkb1 IsNot Nothing Then
                value1 = _t200snkb1.Shkgy_mei
            End If
            SetSingleElementValue(xElement, "SHOKUGYO", 0, value1, "WORD")

            '------------------------
            ' 納税者屋号カナ
            value1 = Nothing
            ' Trade-name kana exists only on 305 and 302.
            If _t305ipnsnk IsNot Nothing Then
                value1 = _t305ipnsnk.Meish_kana
            End If
            If value1 Is Nothing AndAlso _t302knisnk IsNot Nothing Then
                value1 = _t302knisnk.Meish_kana
            End If
            SetSingleElementValue(xElement, "NOZEISHA_YAGO_KN", 0, value1, "WORD")

            '------------------------
            '  納税者屋号
            value1 = Nothing
            ' Trade name prefers 101, then 200, 305 and 302. This order differs from the kana
            ' trade name above, so the two may come from different records.
            If _t101ksn1ipn IsNot Nothing Then
                value1 = _t101ksn1ipn.Meish_mei
            End If
            If value1 Is Nothing AndAlso _t200snkb1 IsNot Nothing Then
                value1 = _t200snkb1.Meish_mei
            End If
            If value1 Is Nothing AndAlso _t305ipnsnk IsNot Nothing Then
                value1 = _t305ipnsnk.Meish_mei
            End If
            If value1 Is Nothing AndAlso _t302knisnk IsNot Nothing Then
                value1 = _t302knisnk.Meish_mei
            End If
            SetSingleElementValue(xElement, "NOZEISHA_YAGO", 0, value1, "WORD")

            ' -------------------------------------
            '  経理責任者氏名
            value1 = Nothing
            ' No source is read for this field, so it is always written with Nothing.
            SetSingleElementValue(xElement, "KEIRI_SEKININSHA", 0, value1, "WORD")

            ' ------------------------
            ' 代理人氏名
            value1 = Nothing
            ' Agent name, address and phone below use only 101, 109 and 105, in that order.
            If _t101ksn1ipn IsNot Nothing Then
                value1 = _t101ksn1ipn.Zrsh_shme_mei
            End If
            If value1 Is Nothing AndAlso _t109ksn1fdsn IsNot Nothing Then
                value1 = _t109ksn1fdsn.Zrsh_shme_mei
            End If
            If value1 Is Nothing AndAlso _t105ksn1ngy IsNot Nothing Then
                value1 = _t105ksn1ngy.Zrsh_shme_mei
            End If
            SetSingleElementValue(xElement, "DAIRI_NM", 0, value1, "WORD")

            ' ------------------------
            ' 代理人住所
            value1 = Nothing
            If _t101ksn1ipn IsNot Nothing Then
                value1 = _t101ksn1ipn.Zrsh_shzi_mei
            End If
            If value1 Is Nothing AndAlso _t109ksn1fdsn IsNot Nothing Then
                value1 = _t109ksn1fdsn.Zrsh_shzi_mei
            End If
            If value1 Is Nothing AndAlso _t105ksn1ngy IsNot Nothing Then
                value1 = _t105ksn1ngy.Zrsh_shzi_mei
            End If
            SetSingleElementValue(xElement, "DAIRI_ADR", 0, value1, "WORD")

            '------------------------------
            ' 代理人電話番号
            value1 = Nothing
            ' Each agent phone number is built by EditTelNum from three parts. The next record is
            ' tried only if the result is Nothing.
            If _t101ksn1ipn IsNot Nothing Then
                value1 = commonPLayer.EditTelNum(_t101ksn1ipn.Zrsh_tel1_no, _t101ksn1ipn.Zrsh_tel2_no, _t101ksn1ipn.Zrsh_tel3_no)
            End If
            If value1 Is Nothing AndAlso _t109ksn1fdsn IsNot Nothing Then
                value1 = commonPLayer.EditTelNum(_t109ksn1fdsn.Zrsh_tel1_no, _t109ksn1fdsn.Zrsh_tel2_no, _t109ksn1fdsn.Zrsh_tel3_no)
            End If
            If value1 Is Nothing AndAlso _t105ksn1ngy IsNot Nothing Then
                value1 = commonPLayer.EditTelNum(_t105ksn1ngy.Zrsh_tel1_no, _t105ksn1ngy.Zrsh_tel2_no, _t105ksn1ngy.Zrsh_tel3_no)
            End If
            SetSingleElementValue(xElement, "DAIRI_TEL", 0, value1, "TELNUMBER")

            ' ====================================================
            ' 還付を受ける預金口座を有する金融機関
            xElementSub = xElement.Element("KANPU_KINYUKIKAN")

            ' 金融機関名
            value1 = Nothing
            ' Every refund-account subsection below applies the same rule. If _t200snkb1 has an
            ' account number or a post office name, it alone supplies the field, and GoTo skips
            ' 305 and 302 even when the chosen field is Nothing. Otherwise 305 is read, then 302
            ' only if the value is still missing.
            If _t200snkb1 IsNot Nothing Then
                ' T200_snkb1がnullでない場合は、T200_snkb1、T305_ipnsnk、T302_knisnkの順で設定する。
                If _t200snkb1.Knyu_kkn_koza_no IsNot Nothing OrElse _t200snkb1.Knyu_kkn_ybnkyk_mei IsNot Nothing Then
                    value1 = _t200snkb1.Knyu_kkn_mei
                    GoTo Ele_Kkn_Kb
                End If
            End If
            ' value1 is still Nothing here, so assigning from 305 without a check cannot overwrite
            ' a value from 200.
            If _t305ipnsnk IsNot Nothing Then
                value1 = _t305ipnsnk.Knyu_kkn_mei
            End If
            If value1 Is Nothing AndAlso _t302knisnk IsNot Nothing Then
                value1 = _t302knisnk.Knyu_kkn_mei
            End If
Ele_Kkn_Kb:
            ' Written into the KANPU_KINYUKIKAN child element, not the main element.
            SetSingleElementValue(xElementSub, "KINYUKIKAN_NM", 0, value1, "WORD")
            value1 = Nothing

            ' -------------------
            ' (還付)金融機関コード
            flgValue = 5
            ' flgValue starts at 5, which marks that no class has been found. A stored class of 5
            ' therefore looks the same as a missing one, and 302 is consulted in either case.
            If _t200snkb1 IsNot Nothing Then
                ' T200_snkb1がnullでない場合は、T200_snkb1、T305_ipnsnk、T302_knisnkの順で設定する。
                If _t200snkb1.Knyu_kkn_koza_no IsNot Nothing OrElse _t200snkb1.Knyu_kkn_ybnkyk_mei IsNot Nothing Then
                    If _t200snkb1.Knyu_kkn_kbn IsNot Nothing Then
                        flgValue = _t200snkb1.Knyu_kkn_kbn
                    End If
                    GoTo Ele_Kkn_Kb_Val
                End If
            End If
            If _t305ipnsnk IsNot Nothing Then
                If _t305ipnsnk.Knyu_kkn_kbn IsNot Nothing Then
                    flgValue = _t305ipnsnk.Knyu_kkn_kbn
                End If
            End If
            ' 本人分で取得できていない場合、家族分で取得する。（家族分は基本的に納付先のデータはない）
            If flgValue = 5 AndAlso _t302knisnk IsNot Nothing Then
                If _t302knisnk.Knyu_kkn_kbn IsNot Nothing Then
                    flgValue = _t302knisnk.Knyu_kkn_kbn
                End If
            End If

Ele_Kkn_Kb_Val:
            ' Classes 0–4 map to "1"–"5"; for example, class 2 is written as "3". Any other value,
            ' including the marker 5, leaves value1 as Nothing.
            If Not flgValue = 5 Then
                Select Case flgValue
                    Case 0
                        value1 = "1"
                    Case 1
                        value1 = "2"
                    Case 2
                        value1 = "3"
                    Case 3
                        value1 = "4"
                    Case 4
                        value1 = "5"
                End Select
            End If
            ' value1 is reset after each write because the next subsection assumes it starts at
            ' Nothing.
            SetSingleElementValue(xElementSub, "KINYUKIKAN_KB", 0, value1, "FLAG")
            value1 = Nothing

            ' -------------------
            ' 支店名
            If _t200snkb1 IsNot Nothing Then
                ' T200_snkb1がnullでない場合は、T200_snkb1、T305_ipnsnk、T302_knisnkの順で設定する。
                If _t200snkb1.Knyu_kkn_koza_no IsNot Nothing OrElse _t200snkb1.Knyu_kkn_ybnkyk_mei IsNot Nothing Then
                    value1 = _t200snkb1.Knyu_kkn_stn_mei
                    GoTo Ele_Stn_Kb
                End If
            End If
            If _t305ipnsnk IsNot Nothing Then
                value1 = _t305ipnsnk.Knyu_kkn_stn_mei
            End If
            If value1 Is Nothing AndAlso _t302knisnk IsNot Nothing Then
                value1 = _t302knisnk.Knyu_kkn_stn_mei
            End If
Ele_Stn_Kb:
            SetSingleElementValue(xElementSub, "SHITEN_NM", 0, value1, "WORD")
            value1 = Nothing

            ' -------------------
            ' 支店分類
            flgValue = 6
            ' The marker here is 6, because 5 is a real branch class that must survive the
            ' fallback checks.
            If _t200snkb1 IsNot Nothing Then
                ' T200_snkb1がnullでない場合は、T200_snkb1、T305_ipnsnk、T302_knisnkの順で設定する。
                If _t200snkb1.Knyu_kkn_koza_no IsNot Nothing OrElse _t200snkb1.Knyu_kkn_ybnkyk_mei IsNot Nothing Then
                    If _t200snkb1.Knyu_kkn_hstn_kbn IsNot Nothing Then
                        flgValue = _t200snkb1.Knyu_kkn_hstn_kbn
                    End If
                    GoTo Ele_Stn_Kb_Val
                End If
            End If
            If _t305ipnsnk IsNot Nothing Then
                If _t305ipnsnk.Knyu_kkn_hstn_kbn IsNot Nothing Then
                    flgValue = _t305ipnsnk.Knyu_kkn_hstn_kbn
                End If
            End If
            If flgValue = 6 AndAlso _t302knisnk IsNot Nothing Then
                If _t302knisnk.Knyu_kkn_hstn_kbn IsNot Nothing Then
                    flgValue = _t302knisnk.Knyu_kkn_hstn_kbn
                End If
            End If

Ele_Stn_Kb_Val:
            If Not flgValue = 6 Then
                ' The branch class maps 0–3 to "1"–"4" and 5 to "5". No case covers 4, so a class
                ' of 4 writes Nothing, as does the marker 6.
                Select Case flgValue
                    Case 0
                        value1 = "1"
                    Case 1
                        value1 = "2"
                    Case 2
                        value1 = "3"
                    Case 3
                        value1 = "4"
                    Case 5
                        value1 = "5"
                End Select
            End If
            SetSingleElementValue(xElementSub, "SHITEN_KB", 0, value1, "FLAG")
            value1 = Nothing

            ' -----------------------
            ' 預金の種類
            If _t200snkb1 IsNot Nothing Then
                ' T200_snkb1がnullでない場合は、T200_snkb1、T305_ipnsnk、T302_knisnkの順で設定する。
                If _t200snkb1.Knyu_kkn_koza_no IsNot Nothing OrElse _t200snkb1.Knyu_kkn_ybnkyk_mei IsNot Nothing Then
                    ' On _t200snkb1 the deposit type is kept as separate flags, tested in this
                    ' order, and the first true flag wins. Under the "other" flag the type name
                    ' picks "4" for "通知", "5" for "別段" and "9" for anything else. No flag set
                    ' writes "".
                    If _t200snkb1.Knyu_kkn_yknshri_fts_flg Then
                        value1 = "1"
                    ElseIf _t200snkb1.Knyu_kkn_yknshri_toz_flg Then
                        value1 = "2"
                    ElseIf _t200snkb1.Knyu_kkn_yknshri_nozjunb_flg Then
                        value1 = "3"
                    ElseIf _t200snkb1.Knyu_kkn_yknshri_chochk_flg Then
                        value1 = "6"
                    ElseIf _t200snkb1.Knyu_kkn_yknshri_othe_flg Then
                        If String.Equals(_t200snkb1.Knyu_kkn_yknshri_othe_mei, "通知") Then
                            value1 = "4"
                        ElseIf String.Equals(_t200snkb1.Knyu_kkn_yknshri_othe_mei, "別段") Then
                            value1 = "5"
                        Else
                            value1 = "9"
                        End If
                    Else
                        value1 = ""
                    End If
                    GoTo Ele_Ykn_Ss
                End If
            End If
            ' On 305 and 302 the deposit type is stored as a name, so the same codes are chosen by
            ' exact text match. Any other non-empty name gives "9", and an empty or null name
            ' leaves value1 untouched.
            If _t305ipnsnk IsNot Nothing Then
                If String.Equals(_t305ipnsnk.Knyu_kkn_ykn_mei, "普通") Then
                    value1 = "1"
                ElseIf String.Equals(_t305ipnsnk.Knyu_kkn_ykn_mei, "当座") Then
                    value1 = "2"
                ElseIf String.Equals(_t305ipnsnk.Knyu_kkn_ykn_mei, "納税準備") Then
                    value1 = "3"
                ElseIf String.Equals(_t305ipnsnk.Knyu_kkn_ykn_mei, "通知") Then
                    value1 = "4"
                ElseIf String.Equals(_t305ipnsnk.Knyu_kkn_ykn_mei, "別段") Then
                    value1 = "5"
                ElseIf String.Equals(_t305ipnsnk.Knyu_kkn_ykn_mei, "貯蓄") Then
                    value1 = "6"
                ElseIf Not String.Equals(_t305ipnsnk.Knyu_kkn_ykn_mei, "") AndAlso _t305ipnsnk.Knyu_kkn_ykn_mei IsNot Nothing Then
                    value1 = "9"
                End If
            End If
            ' "= Nothing" is true for both null and "". The 305 branch only ever sets a non-empty
            ' code, so 302 is read only when 305 gave no code.
            If value1 = Nothing AndAlso _t302knisnk IsNot Nothing Then
                If String.Equals(_t302knisnk.Knyu_kkn_ykn_mei, "普通") Then
                    value1 = "1"
                ElseIf String.Equals(_t302knisnk.Knyu_kkn_ykn_mei, "当座") Then
                    value1 = "2"
                ElseIf String.Equals(_t302knisnk.Knyu_kkn_ykn_mei, "納税準備") Then
                    value1 = "3"
                ElseIf String.Equals(_t302knisnk.Knyu_kkn_ykn_mei, "通知") Then
                    value1 = "4"
                ElseIf String.Equals(_t302knisnk.Knyu_kkn_ykn_mei, "別段") Then
                    value1 = "5"
                ElseIf String.Equals(_t302knisnk.Knyu_kkn_ykn_mei, "貯蓄") Then
                    value1 = "6"
                ElseIf Not String.Equals(_t302knisnk.Knyu_kkn_ykn_mei, "") AndAlso _t302knisnk.Knyu_kkn_ykn_mei IsNot Nothing Then
                    value1 = "9"
                End If
            End If
Ele_Ykn_Ss:
            SetSingleElementValue(xElementSub, "YOKIN", 0, value1, "FLAG")
            value1 = Nothing

            ' -------------------------------------
            ' (還付)預金口座番号
            flgValue = 5
            ' An account number is copied only when the class is 0–4; the "Not flgValue = 5" part
            ' is already implied by that range. With any other class, or no class, KOZA is written
            ' as Nothing, because such numbers go to the KIGOBANGO fields instead.
            If _t200snkb1 IsNot Nothing Then
                ' T200_snkb1がnullでない場合は、T200_snkb1、T305_ipnsnk、T302_knisnkの順で設定する。
                If _t200snkb1.Knyu_kkn_koza_no IsNot Nothing OrElse _t200snkb1.Knyu_kkn_ybnkyk_mei IsNot Nothing Then
                    If _t200snkb1.Knyu_kkn_kbn IsNot Nothing Then
                        flgValue = _t200snkb1.Knyu_kkn_kbn
                        If Not flgValue = 5 AndAlso (0 <= flgValue AndAlso flgValue <= 4) Then
                            value1 = _t200snkb1.Knyu_kkn_koza_no
                        End If
                    End If
                    GoTo Ele_Ykn_Bango
                End If
            End If
            If _t305ipnsnk IsNot Nothing Then
                If _t305ipnsnk.Knyu_kkn_kbn IsNot Nothing Then
                    flgValue = _t305ipnsnk.Knyu_kkn_kbn
                    If Not flgValue = 5 AndAlso (0 <= flgValue AndAlso flgValue <= 4) Then
                        value1 = _t305ipnsnk.Knyu_kkn_koza_no
                    End If
                End If
            End If
            ' 302 is consulted only while flgValue is still 5. If 305 carried an out-of-range
            ' class such as 7, 302 is skipped and KOZA stays Nothing.
            If flgValue = 5 AndAlso _t302knisnk IsNot Nothing Then
                If _t302knisnk.Knyu_kkn_kbn IsNot Nothing Then
                    flgValue = _t302knisnk.Knyu_kkn_kbn
                    If Not flgValue = 5 AndAlso (0 <= flgValue AndAlso flgValue <= 4) Then
                        value1 = _t302knisnk.Knyu_kkn_koza_no
                    End If
                End If
            End If
Ele_Ykn_Bango:
            SetSingleElementValue(xElementSub, "KOZA", 0, value1, "NUMBER")
            value1 = Nothing

            ' ---------------------------
            ' 郵便局名
            If _t200snkb1 IsNot Nothing Then
                ' T200_snkb1がnullでない場合は、T200_snkb1、T305_ipnsnk、T302_knisnkの順で設定する。
                If _t200snkb1.Knyu_kkn_koza_no IsNot Nothing OrElse _t200snkb1.Knyu_kkn_ybnkyk_mei IsNot Nothing Then
                    ' Unlike the fields above, the post office name is written into the same child
                    ' element but no reset follows. The next subsection clears value1 itself.
                    value1 = _t200snkb1.Knyu_kkn_ybnkyk_mei
                    GoTo Ele_Yubinkyoku
                End If
            End If
            If _t305ipnsnk IsNot Nothing Then
                value1 = _t305ipnsnk.Knyu_kkn_ybnkyk_mei
            End If
            If value1 Is Nothing AndAlso _t302knisnk IsNot Nothing Then
                value1 = _t302knisnk.Knyu_kkn_ybnkyk_mei
            End If

Ele_Yubinkyoku:
            SetSingleElementValue(xElementSub, "YUBINKYOKU_NM", 0, value1, "WORD")

            ' ------------------------------------------
            ' ゆうちょ記号番号
            flgValue = 0
            value1 = Nothing
            kigoValue2 = Nothing
            ' Here flgValue starts at 0. Because a Byte cannot be negative, the test amounts to a
            ' class above 4 or a missing class. For example, class 5 qualifies and class 2 does
            ' not. _t200snkb1 uses Knyu_kkn_koza_no for this number, while 305 and 302 use
            ' Knyu_kkn_ychkn_no.
            If _t200snkb1 IsNot Nothing Then
                ' T200_snkb1がnullでない場合は、T200_snkb1、T305_ipnsnk、T302_knisnkの順で設定する。
                If _t200snkb1.Knyu_kkn_koza_no IsNot Nothing OrElse _t200snkb1.Knyu_kkn_ybnkyk_mei IsNot Nothing Then
                    If _t200snkb1.Knyu_kkn_kbn IsNot Nothing Then
                        flgValue = _t200snkb1.Knyu_kkn_kbn
                    End If
                    If (Not flgValue = 0 AndAlso (0 > flgValue OrElse flgValue > 4)) OrElse
                        _t200snkb1.Knyu_kkn_kbn Is Nothing Then
                        value1 = _t200snkb1.Knyu_kkn_koza_no
                        If value1 IsNot Nothing Then
                            ' Every hyphen is removed. The first five characters then go to
                            ' KIGOBANGO1 and the rest to KIGOBANGO2. For example, "12345-6789012"
                            ' becomes "12345" and "6789012". Five characters or fewer all stay in
                            ' value1, and kigoValue2 stays Nothing.
                            Do While (value1.Contains("-"))
                                value1 = value1.Remove(value1.IndexOf("-"), 1)
                            Loop

                            If value1.Length > 5 Then
                                kigoValue2 = value1.Substring(5)
                                value1 = value1.Substring(0, 5)
                            End If
                        End If
                    End If
                    GoTo Ele_Yubinkyokubango
                End If
            End If
            If _t305ipnsnk IsNot Nothing Then
                If _t305ipnsnk.Knyu_kkn_kbn IsNot Nothing Then
                    flgValue = _t305ipnsnk.Knyu_kkn_kbn
                End If
                If (Not flgValue = 0 AndAlso (0 > flgValue OrElse flgValue > 4)) OrElse
                    _t305ipnsnk.Knyu_kkn_kbn Is Nothing Then
                    value1 = _t305ipnsnk.Knyu_kkn_ychkn_no
                    If value1 IsNot Nothing Then
                        Do While (value1.Contains("-"))
                            value1 = value1.Remove(value1.IndexOf("-"), 1)
                        Loop

                        If value1.Length > 5 Then
                            kigoValue2 = value1.Substring(5)
                            value1 = value1.Substring(0, 5)
                        End If
                    End If
                End If
            End If
            ' 302 is tried whenever value1 is still Nothing. This includes the case where 305
            ' qualified but had no number stored. flgValue may still hold the class from 305, but
            ' a missing class on 302 qualifies anyway.
            If value1 Is Nothing AndAlso _t302knisnk IsNot Nothing Then
                If _t302knisnk.Knyu_kkn_kbn IsNot Nothing Then
                    flgValue = _t302knisnk.Knyu_kkn_kbn
                End If
                If (Not flgValue = 0 AndAlso (0 > flgValue OrElse flgValue > 4)) OrElse
                    _t302knisnk.Knyu_kkn_kbn Is Nothing Then
                    value1 = _t302knisnk.Knyu_kkn_ychkn_no
                    If value1 IsNot Nothing Then
                        Do While (value1.Contains("-"))
                            value1 = value1.Remove(value1.IndexOf("-"), 1)
                        Loop

                        If value1.Length > 5 Then
                            kigoValue2 = value1.Substring(5)
                            value1 = value1.Substring(0, 5)
                        End If
                    End If
                End If
            End If

Ele_Yubinkyokubango:
            SetSingleElementValue(xElementSub, "KIGOBANGO1", 0, value1, "NUMBER")
            SetSingleElementValue(xElementSub, "KIGOBANGO2", 0, kigoValue2, "NUMBER")
            ' If no child node remains after the writes above, the whole KANPU_KINYUKIKAN element
            ' is detached, so no empty refund block stays in the output.
            If xElementSub.FirstNode Is Nothing Then
                xElementSub.Remove()
            End If
            value1 = Nothing

            ' ------------------------
            ' 提出年月日
            If _t200snkb1 IsNot Nothing Then
                ' The submission date from _t200snkb1 is read with the "yyyy/M/d" pattern, and the
                ' dates from 305 and 302 with "yyyyMMdd". The output is "gjjMMdd" in every case.
                ' "Not value1 = Nothing" also skips an empty string, and that empty string is then
                ' kept, which blocks the later fallbacks.
                If _t200snkb1.Teshts_date IsNot Nothing Then
                    value1 = _t200snkb1.Teshts_date.Value
                    If Not value1 = Nothing Then
                        value1 = commonPLayer.EditYMD("yyyy/M/d", value1, "gjjMMdd")
                    End If
                End If
            End If
            If value1 Is Nothing AndAlso _t305ipnsnk IsNot Nothing AndAlso _t305ipnsnk.Shnse_date IsNot Nothing Then
                value1 = _t305ipnsnk.Shnse_date.Value
                If Not value1 = Nothing Then
                    value1 = commonPLayer.EditYMD("yyyyMMdd", value1, "gjjMMdd")
                End If
            End If
            If value1 Is Nothing AndAlso _t302knisnk IsNot Nothing AndAlso _t302knisnk.Shnse_date IsNot Nothing Then
                value1 = _t302knisnk.Shnse_date.Value
                If Not value1 = Nothing Then
                    value1 = commonPLayer.EditYMD("yyyyMMdd", value1, "gjjMMdd")
                End If
            End If
            SetSingleElementValue(xElement, "TEISYUTSU_DAY", 0, value1, "DATE")

            ' --------------------------------
            ' ユーザー識別番号
            value1 = Nothing
            ' The user identification number is written only when it is non-empty; otherwise
            ' Nothing is written.
            If Not String.IsNullOrEmpty(_userIdentify) Then
                value1 = _userIdentify
            End If
            SetSingleElementValue(xElement, "NOZEISHA_ID", 0, value1, "NUMBER")
        Catch
            Throw
        Finally
            _logger.WriteInfoLog(ms, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
End Module
