' Fills the basic taxpayer section of an XML element by picking, for each target tag, a value from
' a fixed order of module-level source records and writing it through SetSingleElementValue.
' SetEleBasic reads the shared fields _t101ksn1ipn, _t109ksn1fdsn, _t105ksn1ngy, _t200snkb1,
' _t305ipnsnk and _t302knisnk, each checked for Nothing, plus _t006cd, _MyNumberItems and
' _userIdentify, so these must be loaded before the call. Each section resets value, walks its own
' source order, and writes one tag. Some sections reformat the value first, with a postal-code
' hyphen, date conversion, phone joining or a code lookup. Refund bank tags go into the
' KANPU_KINYUKIKAN child, where _t200snkb1 takes exclusive precedence once it holds any account or
' post office data, and GoTo labels skip the other sources. The child is removed again if it ends
' up empty, and the start and end of the call are logged through _logger.
Option Explicit On

Imports System.Reflection
Imports System.Xml.Linq
Imports BRAString
Imports BRAStringUtil
Imports BRCommon
Imports Cylelix.BRA.TjrMain.IniFileHandler
Imports Cylelix.BRA.TjrMain.Player

Namespace Player
Partial Module KS02TjRkModule

#Region "SetEleの分解"
    ''' <summary>
    '''  基本情報設定のため、xElementの子要素にタグ要素の値を設定する。
    ''' </summary>
    ''' <param name="xElement"></param>
    ''' <remarks></remarks>
    Private Sub SetEleBasic(ByRef xElement As XElement)
        ' The current method's name is looked up by reflection, so the start and end log entries
        ' carry it without a hard-coded string.
        Dim methodName As String = MethodBase.GetCurrentMethod.Name
        ' One helper instance serves every section for the code lookup, date conversion and
        ' phone-number joining, and its results go straight to SetSingleElementValue without
        ' further checks.
        Dim commonPlayer = New KS02CommonPLayer
        ' The builder is touched only by the postal-code formatting, so it is still empty when
        ' that section appends to it; using it in another section as well would need a Clear
        ' first.
        Dim sb As New Text.StringBuilder()

        ' Catch only rethrows, so any failure reaches the caller unchanged, while Finally still
        ' writes the METHOD_END entry on both normal and failing exits.
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            ' kbn is reused as a working kind code in the refund bank sections, and each section
            ' resets it to its own starting value (5, 6 or 0) before reading, so a value left by
            ' an earlier section does not carry into the next.
            Dim kbn As Byte
            Dim value As String
            ' kigobango2 receives the part of a symbol-number beyond its fifth character and stays
            ' Nothing when the number is five characters or shorter.
            Dim kigobango2 As String
            ' Holds the KANPU_KINYUKIKAN child of xElement once it is looked up; all refund bank
            ' tags are written under it rather than directly under xElement.
            Dim xElement_KANPU_KINYUKIKAN As XElement

            '------------------------------------------------------------------------------------------
            '納税者の個人番号
            '------------------------------------------------------------------------------------------
            Dim myNumber As String
            myNumber = _MyNumberItems.Get本人マイナンバー()
            ' An empty number is turned into Nothing, so an empty number and a missing one reach
            ' SetSingleElementValue in the same way.
            value = If(Not String.IsNullOrEmpty(myNumber), myNumber, Nothing)
            SetSingleElementValue(xElement, "NOZEISHA_BANGO", 0, value, "NUMBER")

            '------------------------------------------------------------------------------------------
            '個人納税者_納税者カナ氏名(退職所得含む)
            '------------------------------------------------------------------------------------------
            value = Nothing '個人納税者(カナ)
            ' Sources are tried in the order _t101ksn1ipn, _t109ksn1fdsn, _t105ksn1ngy,
            ' _t200snkb1, _t305ipnsnk, _t302knisnk. The first existing record whose kana name is
            ' neither Nothing nor empty wins, because VB compares a string to Nothing as if it
            ' were an empty string.
            If _t101ksn1ipn IsNot Nothing AndAlso _t101ksn1ipn.Shme_kana <> Nothing Then
                value = _t101ksn1ipn.Shme_kana
            ElseIf _t109ksn1fdsn IsNot Nothing AndAlso _t109ksn1fdsn.Shme_kana <> Nothing Then
                value = _t109ksn1fdsn.Shme_kana
            ElseIf _t105ksn1ngy IsNot Nothing AndAlso _t105ksn1ngy.Shme_kana <> Nothing Then
                value = _t105ksn1ngy.Shme_kana
            ElseIf _t200snkb1 IsNot Nothing AndAlso _t200snkb1.Shme_kana <> Nothing Then
                value = _t200snkb1.Shme_kana
            ElseIf _t305ipnsnk IsNot Nothing AndAlso _t305ipnsnk.Shme_kana <> Nothing Then
                value = _t305ipnsnk.Shme_kana
            ElseIf _t302knisnk IsNot Nothing AndAlso _t302knisnk.Shme_kana <> Nothing Then
                value = _t302knisnk.Shme_kana
            End If
            If Not String.IsNullOrEmpty(value) Then
                '名寄せで作成するファイルの場合、下の名前が入っている。
                '名寄せでは全角スペースを半角スペースに置き換えているので、
                '印刷では全角スペースに置き換える。
                value = value.Replace(" ", "　").Trim()
            End If
            SetSingleElementValue(xElement, "NOZEISHA_NM_KN", 0, value, "WORD")

            '------------------------------------------------------------------------------------------
            '個人納税者_納税者氏名
            '------------------------------------------------------------------------------------------
            value = Nothing '個人納税者
            ' Uses the same source order and emptiness rule as the kana name, but the value is
            ' written as stored, with no space conversion.
            If _t101ksn1ipn IsNot Nothing AndAlso _t101ksn1ipn.Shme_mei <> Nothing Then
                value = _t101ksn1ipn.Shme_mei
            ElseIf _t109ksn1fdsn IsNot Nothing AndAlso _t109ksn1fdsn.Shme_mei <> Nothing Then
                value = _t109ksn1fdsn.Shme_mei
            ElseIf _t105ksn1ngy IsNot Nothing AndAlso _t105ksn1ngy.Shme_mei <> Nothing Then
                value = _t105ksn1ngy.Shme_mei
            ElseIf _t200snkb1 IsNot Nothing AndAlso _t200snkb1.Shme_mei <> Nothing Then
                value = _t200snkb1.Shme_mei
            ElseIf _t305ipnsnk IsNot Nothing AndAlso _t305ipnsnk.Shme_mei <> Nothing Then
                value = _t305ipnsnk.Shme_mei
            ElseIf _t302knisnk IsNot Nothing AndAlso _t302knisnk.Shme_mei <> Nothing Then
                value = _t302knisnk.Shme_mei
            End If
            SetSingleElementValue(xElement, "NOZEISHA_NM", 0, value, "WORD")

            '------------------------------------------------------------------------------------------
            '個人納税者_納税者郵便番号(退職所得含む)
            '------------------------------------------------------------------------------------------
            value = Nothing '個人納税者
            ' Only _t200snkb1 supplies a postal code; when that record is absent the tag receives
            ' Nothing.
            If _t200snkb1 IsNot Nothing Then
                value = _t200snkb1.Post_no
            End If
            '納税者郵便番号がnullでも空文字でもない場合は、
            If value <> Nothing Then
                ' The emptiness check is repeated after Trim because a code of only spaces passes
                ' the first test and would otherwise be given a lone hyphen.
                value = value.Trim()
                If value <> "" Then
                    '  郵便番号の記号前に"-"をセット
                    If value.Length < 3 Then
                        ' A code shorter than three characters just gets the hyphen appended, so
                        ' "12" becomes "12-".
                        value = value & "-"
                    Else
                        ' Otherwise the hyphen goes after the third character: "1234567" becomes
                        ' "123-4567", and exactly three characters give "123-".
                        sb.Append(value.Substring(0, 3))
                        sb.Append("-")
                        sb.Append(value.Substring(3))
                        value = sb.ToString
                    End If
                End If
            End If
            SetSingleElementValue(xElement, "NOZEISHA_ZIP", 0, value, "POSTAL_CD")

            '------------------------------------------------------------------------------------------
            '個人納税者_納税者住所(退職所得含む)
            '------------------------------------------------------------------------------------------
            value = Nothing '個人納税者
            ' The address prefers _t200snkb1 but skips it when the stored address is the literal
            ' 同上. It then falls back to Nozch_mei of _t305ipnsnk and _t302knisnk, and after that
            ' to _t101ksn1ipn, _t109ksn1fdsn and _t105ksn1ngy. This order differs from the name
            ' sections.
            If _t200snkb1 IsNot Nothing AndAlso _t200snkb1.Jush_mei <> Nothing AndAlso _t200snkb1.Jush_mei <> "同上" Then
                value = _t200snkb1.Jush_mei
            ElseIf _t305ipnsnk IsNot Nothing AndAlso _t305ipnsnk.Nozch_mei <> Nothing Then
                value = _t305ipnsnk.Nozch_mei
            ElseIf _t302knisnk IsNot Nothing AndAlso _t302knisnk.Nozch_mei <> Nothing Then
                value = _t302knisnk.Nozch_mei
            ElseIf _t101ksn1ipn IsNot Nothing AndAlso _t101ksn1ipn.Jush_mei <> Nothing Then
                value = _t101ksn1ipn.Jush_mei
            ElseIf _t109ksn1fdsn IsNot Nothing AndAlso _t109ksn1fdsn.Jush_mei <> Nothing Then
                value = _t109ksn1fdsn.Jush_mei
            ElseIf _t105ksn1ngy IsNot Nothing AndAlso _t105ksn1ngy.Jush_mei <> Nothing Then
                value = _t105ksn1ngy.Jush_mei
            End If

            SetSingleElementValue(xElement, "NOZEISHA_ADR", 0, value, "WORD")

            '------------------------------------------------------------------------------------------
            '個人納税者_一月一日の住所(退職所得含む)
            '------------------------------------------------------------------------------------------
            value = Nothing '個人納税者
            ' Only _t200snkb1 supplies this address; a missing record leaves Nothing.
            If _t200snkb1 IsNot Nothing Then
                value = _t200snkb1.Jush_0101_mei
            End If
            SetSingleElementValue(xElement, "ICHIGATSUIPPI_ADR", 0, value, "WORD")

            '------------------------------------------------------------------------------------------
            '個人納税者_世帯主氏名
            '------------------------------------------------------------------------------------------
            value = Nothing '個人納税者
            ' The head-of-household name is also read only from _t200snkb1.
            If _t200snkb1 IsNot Nothing Then
                value = _t200snkb1.Stinsh_shme_mei
            End If
            SetSingleElementValue(xElement, "SETAINUSHI_NM", 0, value, "WORD")

            '------------------------------------------------------------------------------------------
            '個人納税者_世帯員を含む納税者全員の中で最小の世帯主との関係ｺｰﾄﾞ
            '------------------------------------------------------------------------------------------
            value = Nothing '個人納税者
            ' Unlike most sections, a missing record or a missing code sends an empty string here
            ' rather than Nothing.
            If _t200snkb1 IsNot Nothing AndAlso _t200snkb1.Stinsh_zkgr_kbn IsNot Nothing Then
                ' AndAlso binds tighter than OrElse, so the test accepts 0 to 7 or 9 to 10, and 8
                ' or anything above 10 gives an empty string. An accepted code such as 3 is passed
                ' as "3" to GetOutCode together with "403" and the _t006cd table, and the returned
                ' code is written.
                If 0 <= _t200snkb1.Stinsh_zkgr_kbn AndAlso _t200snkb1.Stinsh_zkgr_kbn <= 7 OrElse 9 <= _t200snkb1.Stinsh_zkgr_kbn AndAlso _t200snkb1.Stinsh_zkgr_kbn <= 10 Then
                    value = commonPlayer.GetOutCode("403", _t200snkb1.Stinsh_zkgr_kbn.ToString(), _t006cd)
                Else
                    value = ""
                End If
            Else
                value = ""
            End If
            SetSingleElementValue(xElement, "SETAINUSHI_ZOKU", 0, value, "WORD")

            '------------------------------------------------------------------------------------------
            '個人納税者_性別
            '------------------------------------------------------------------------------------------
            value = Nothing '個人納税者
            If _t200snkb1 IsNot Nothing AndAlso _t200snkb1.Sex_kbn IsNot Nothing Then
                ' The stored code is shifted by one: 0 gives "1", 1 gives "2", and any other code
                ' leaves Nothing.
                If _t200snkb1.Sex_kbn = 0 Then
                    value = "1"
                ElseIf _t200snkb1.Sex_kbn = 1 Then
                    value = "2"
                End If
            End If
            SetSingleElementValue(xElement, "SEIBETSU", 0, value, "FLAG")

            '------------------------------------------------------------------------------------------
            '個人納税者_生年月日
            '------------------------------------------------------------------------------------------
            value = Nothing '個人納税者
            If _t200snkb1 IsNot Nothing AndAlso _t200snkb1.Birth_date IsNot Nothing Then
                value = CStr(_t200snkb1.Birth_date)
                ' The date's string form is handed to EditYMD with "yyyy/M/d" as the input pattern
                ' and "gjjMMdd" as the output pattern. The submission date further down gives each
                ' of its sources its own input pattern.
                value = commonPlayer.EditYMD("yyyy/M/d", value, "gjjMMdd")
            End If
            SetSingleElementValue(xElement, "BIRTHDAY", 0, value, "DATE")

            '------------------------------------------------------------------------------------------
            '個人納税者_電話番号
            '------------------------------------------------------------------------------------------
            value = Nothing '個人納税者
            ' From here on the fallback tests value Is Nothing rather than <> Nothing, so an empty
            ' string from an earlier source stops the chain instead of letting a later source fill
            ' in. The order is _t200snkb1, _t305ipnsnk, _t302knisnk, then the three-part numbers
            ' of _t101ksn1ipn, _t109ksn1fdsn and _t105ksn1ngy.
            If _t200snkb1 IsNot Nothing Then
                '事業
                value = _t200snkb1.Tel_no
            End If
            If value Is Nothing AndAlso _t305ipnsnk IsNot Nothing Then
                '雑所得
                value = _t305ipnsnk.Nozch_tel_no
            End If
            If value Is Nothing AndAlso _t302knisnk IsNot Nothing Then
                '公的年金
                value = _t302knisnk.Nozch_tel_no
            End If
            '個人
            If value Is Nothing AndAlso _t101ksn1ipn IsNot Nothing Then
                ' EditTelNum joins the three number parts, and the next source is tried only if
                ' its result is Nothing.
                value = commonPlayer.EditTelNum(_t101ksn1ipn.Jtk_tel1_no,
                        _t101ksn1ipn.Jtk_tel2_no, _t101ksn1ipn.Jtk_tel3_no)
            End If

            '不動産
            If value Is Nothing AndAlso _t109ksn1fdsn IsNot Nothing Then
                value = commonPlayer.EditTelNum(_t109ksn1fdsn.Tel1_no,
                        _t109ksn1fdsn.Tel2_no, _t109ksn1fdsn.Tel3_no)
            End If

            If value Is Nothing AndAlso _t105ksn1ngy IsNot Nothing Then
                value = commonPlayer.EditTelNum(_t105ksn1ngy.Jtk_tel1_no,
                        _t105ksn1ngy.Jtk_tel2_no, _t105ksn1ngy.Jtk_tel3_no)
            End If

            SetSingleElementValue(xElement, "NOZEISHA_TEL", 0, value, "TELNUMBER")

            '------------------------------------------------------------------------------------------
            '個人納税者_税務署名
            '------------------------------------------------------------------------------------------
            value = Nothing '個人納税者
            ' Uses the same Is Nothing chain as the phone number, limited to _t200snkb1,
            ' _t305ipnsnk and _t302knisnk.
            If _t200snkb1 IsNot Nothing Then
                '事業
                value = _t200snkb1.Zmsho_mei
            End If
            If value Is Nothing AndAlso _t305ipnsnk IsNot Nothing Then
                '雑所得
                value = _t305ipnsnk.Zmshcho_mei
            End If
            If value Is Nothing AndAlso _t302knisnk IsNot Nothing Then
                '公的年金
                value = _t302knisnk.Zmshcho_mei
            End If
            SetSingleElementValue(xElement, "ZEIMUSHO_NM", 0, value, "WORD")

            '------------------------------------------------------------------------------------------
            '個人納税者_職業
            '------------------------------------------------------------------------------------------
            value = Nothing '個人納税者
            ' Occupation reverses the usual precedence: _t101ksn1ipn, _t109ksn1fdsn and
            ' _t105ksn1ngy come first, and _t200snkb1 is the last fallback.
            If _t101ksn1ipn IsNot Nothing Then
                '個人
                value = _t101ksn1ipn.Gysh_mei
            End If
            '不動産
            If value Is Nothing AndAlso _t109ksn1fdsn IsNot Nothing Then
                value = _t109ksn1fdsn.Shkgy_mei
            End If
            If value Is Nothing AndAlso _t105ksn1ngy IsNot Nothing Then
                '農業
                value = _t105ksn1ngy.Gysh_mei
            End If
            If value Is Nothing AndAlso _t200snkb1 IsNot Nothing Then
                '事業
                value = _t200snkb1.Shkgy_mei
            End If
            SetSingleElementValue(xElement, "SHOKUGYO", 0, value, "WORD")

            '------------------------------------------------------------------------------------------
            '個人納税者_納税者屋号カナ(退職所得含む)
            '------------------------------------------------------------------------------------------
            value = Nothing '個人納税者
            ' Only _t305ipnsnk and _t302knisnk carry a kana trade name, tried in that order.
            If _t305ipnsnk IsNot Nothing Then
                value = _t305ipnsnk.Meish_kana
            End If
            If value Is Nothing AndAlso _t302knisnk IsNot Nothing Then
                value = _t302knisnk.Meish_kana
            End If
            SetSingleElementValue(xElement, "NOZEISHA_YAGO_KN", 0, value, "WORD")

            '------------------------------------------------------------------------------------------
            '個人納税者_屋号等
            '------------------------------------------------------------------------------------------
            value = Nothing '個人納税者
            ' The trade name order is _t101ksn1ipn, _t200snkb1, _t305ipnsnk, _t302knisnk.
            If _t101ksn1ipn IsNot Nothing Then
                '個人
                value = _t101ksn1ipn.Meish_mei
            End If
            If value Is Nothing AndAlso _t200snkb1 IsNot Nothing Then
                '事業
                value = _t200snkb1.Meish_mei
            End If
            If value Is Nothing AndAlso _t305ipnsnk IsNot Nothing Then
                '雑所得
                value = _t305ipnsnk.Meish_mei
            End If
            If value Is Nothing AndAlso _t302knisnk IsNot Nothing Then
                '公的年金
                value = _t302knisnk.Meish_mei
            End If
            SetSingleElementValue(xElement, "NOZEISHA_YAGO", 0, value, "WORD")

            '------------------------------------------------------------------------------------------
            '個人納税者_経理責任者氏名
            '------------------------------------------------------------------------------------------
            value = Nothing
            ' No source feeds this tag, so it is always written with Nothing.
            SetSingleElementValue(xElement, "KEIRI_SEKININSHA", 0, value, "WORD")

            '------------------------------------------------------------------------------------------
            '個人納税者_代理者氏名
            '個人納税者_代理者住所
            '個人納税者_代理者電話番号
            '------------------------------------------------------------------------------------------
            value = Nothing '代理者氏名用
            ' Each of the three agent tags runs its own chain over _t101ksn1ipn, _t109ksn1fdsn and
            ' _t105ksn1ngy, so the name, address and phone can come from different records when an
            ' earlier record lacks one field.
            If _t101ksn1ipn IsNot Nothing Then
                '個人
                value = _t101ksn1ipn.Zrsh_shme_mei
            End If
            If value Is Nothing AndAlso _t109ksn1fdsn IsNot Nothing Then
                '不動産
                value = _t109ksn1fdsn.Zrsh_shme_mei
            End If
            If value Is Nothing AndAlso _t105ksn1ngy IsNot Nothing Then
                '農業
                value = _t105ksn1ngy.Zrsh_shme_mei
            End If
            SetSingleElementValue(xElement, "DAIRI_NM", 0, value, "WORD")

            value = Nothing '代理者住所用
            If _t101ksn1ipn IsNot Nothing Then
                '個人
                value = _t101ksn1ipn.Zrsh_shzi_mei
            End If
            If value Is Nothing AndAlso _t109ksn1fdsn IsNot Nothing Then
                '不動産
                value = _t109ksn1fdsn.Zrsh_shzi_mei
            End If
            If value Is Nothing AndAlso _t105ksn1ngy IsNot Nothing Then
                '農業
                value = _t105ksn1ngy.Zrsh_shzi_mei
            End If
            SetSingleElementValue(xElement, "DAIRI_ADR", 0, value, "WORD")

            value = Nothing '代理者電話番号用
            ' The agent's phone parts are joined by EditTelNum in the same way as the taxpayer's
            ' own phone.
            If _t101ksn1ipn IsNot Nothing Then
                '個人
                value = commonPlayer.EditTelNum(_t101ksn1ipn.Zrsh_tel1_no, _t101ksn1ipn.Zrsh_tel2_no, _t101ksn1ipn.Zrsh_tel3_no)
            End If
            If value Is Nothing AndAlso _t109ksn1fdsn IsNot Nothing Then
                '不動産
                value = commonPlayer.EditTelNum(_t109ksn1fdsn.Zrsh_tel1_no, _t109ksn1fdsn.Zrsh_tel2_no, _t109ksn1fdsn.Zrsh_tel3_no)
            End If
            If value Is Nothing AndAlso _t105ksn1ngy IsNot Nothing Then
                '農業
                value = commonPlayer.EditTelNum(_t105ksn1ngy.Zrsh_tel1_no, _t105ksn1ngy.Zrsh_tel2_no, _t105ksn1ngy.Zrsh_tel3_no)
            End If
            SetSingleElementValue(xElement, "DAIRI_TEL", 0, value, "TELNUMBER")

            '------------------------------------------------------------------------------------------
            'KANPU_KINYUKIKAN
            '------------------------------------------------------------------------------------------
            xElement_KANPU_KINYUKIKAN = xElement.Element("KANPU_KINYUKIKAN")

            '------------------------------------------------------------------------------------------
            'KANPU_KINYUKIKAN_金融機関名
            '------------------------------------------------------------------------------------------
            value = Nothing '個人納税者
            ' The refund bank sections share one rule. Once _t200snkb1 has an account number or a
            ' post office name, only its fields are used, even if they are Nothing, and GoTo skips
            ' _t305ipnsnk and _t302knisnk. Otherwise _t305ipnsnk is read, and _t302knisnk fills
            ' only what is still unset.
            If _t200snkb1 IsNot Nothing Then
                If _t200snkb1.Knyu_kkn_koza_no IsNot Nothing OrElse _t200snkb1.Knyu_kkn_ybnkyk_mei IsNot Nothing Then
                    value = _t200snkb1.Knyu_kkn_mei
                    ' Jumping here means a Nothing bank name in _t200snkb1 is written as Nothing
                    ' and is not replaced from the other sources.
                    GoTo JumpFinish1
                End If
            End If
            If _t305ipnsnk IsNot Nothing Then
                value = _t305ipnsnk.Knyu_kkn_mei
            End If
            If value Is Nothing AndAlso _t302knisnk IsNot Nothing Then
                value = _t302knisnk.Knyu_kkn_mei
            End If
JumpFinish1:
            ' The KANPU_KINYUKIKAN child has to exist in xElement, because its FirstNode is read
            ' further down without a Nothing check.
            SetSingleElementValue(xElement_KANPU_KINYUKIKAN, "KINYUKIKAN_NM", 0, value, "WORD")

            '------------------------------------------------------------------------------------------
            'KANPU_KINYUKIKAN_金融機関等の種類
            '------------------------------------------------------------------------------------------
            value = Nothing '個人納税者
            ' 5 marks that no kind was found; a record that stores 5 ends the same way, and both
            ' write no code.
            kbn = 5
            If _t200snkb1 IsNot Nothing Then
                If _t200snkb1.Knyu_kkn_koza_no IsNot Nothing OrElse _t200snkb1.Knyu_kkn_ybnkyk_mei IsNot Nothing Then
                    If _t200snkb1.Knyu_kkn_kbn IsNot Nothing Then
                        kbn = _t200snkb1.Knyu_kkn_kbn.Value
                    End If
                    GoTo JumpFinish2
                End If
            End If
            If _t305ipnsnk IsNot Nothing Then
                If _t305ipnsnk.Knyu_kkn_kbn IsNot Nothing Then
                    kbn = _t305ipnsnk.Knyu_kkn_kbn.Value
                End If
            End If
            ' _t302knisnk is read only while kbn is still 5, that is, when _t305ipnsnk is absent,
            ' has no kind, or stores 5. For example, a _t305ipnsnk kind of Nothing and a
            ' _t302knisnk kind of 2 give kbn 2 and the code "3".
            If kbn = 5 AndAlso _t302knisnk IsNot Nothing Then
                If _t302knisnk.Knyu_kkn_kbn IsNot Nothing Then
                    kbn = _t302knisnk.Knyu_kkn_kbn.Value
                End If
            End If
JumpFinish2:
            ' Stored kinds 0 to 4 map to the codes "1" to "5", while the starting value 5 and any
            ' larger kind leave value Nothing.
            Select Case kbn
                Case 5
                Case 0
                    '1 銀行
                    value = "1"
                Case 1
                    '2 信連
                    value = "2"
                Case 2
                    '3 農協
                    value = "3"
                Case 3
                    '4 農中
                    value = "4"
                Case 4
                    '5 その他
                    value = "5"
            End Select
            SetSingleElementValue(xElement_KANPU_KINYUKIKAN, "KINYUKIKAN_KB", 0, value, "FLAG")

            '------------------------------------------------------------------------------------------
            'KANPU_KINYUKIKAN_支店名
            '------------------------------------------------------------------------------------------
            value = Nothing '個人納税者
            If _t200snkb1 IsNot Nothing Then
                If _t200snkb1.Knyu_kkn_koza_no IsNot Nothing OrElse _t200snkb1.Knyu_kkn_ybnkyk_mei IsNot Nothing Then
                    value = _t200snkb1.Knyu_kkn_stn_mei
                    GoTo JumpFinish5
                End If
            End If
            If _t305ipnsnk IsNot Nothing Then
                value = _t305ipnsnk.Knyu_kkn_stn_mei
            End If
            If value Is Nothing AndAlso _t302knisnk IsNot Nothing Then
                value = _t302knisnk.Knyu_kkn_stn_mei
            End If
JumpFinish5:
            SetSingleElementValue(xElement_KANPU_KINYUKIKAN, "SHITEN_NM", 0, value, "WORD")

            '------------------------------------------------------------------------------------------
            'KANPU_KINYUKIKAN_本支店区分
            '------------------------------------------------------------------------------------------
            value = Nothing '個人納税者
            ' 6 marks that no branch kind was found, because 5 is a stored kind here that maps to
            ' "5".
            kbn = 6
            If _t200snkb1 IsNot Nothing Then
                If _t200snkb1.Knyu_kkn_koza_no IsNot Nothing OrElse _t200snkb1.Knyu_kkn_ybnkyk_mei IsNot Nothing Then
                    If _t200snkb1.Knyu_kkn_hstn_kbn IsNot Nothing Then
                        kbn = _t200snkb1.Knyu_kkn_hstn_kbn.Value
                    End If
                    GoTo JumpFinish3
                End If
            End If
            If _t305ipnsnk IsNot Nothing Then
                If _t305ipnsnk.Knyu_kkn_hstn_kbn IsNot Nothing Then
                    kbn = _t305ipnsnk.Knyu_kkn_hstn_kbn.Value
                End If
            End If
            ' _t302knisnk is consulted only while kbn is still 6.
            If kbn = 6 AndAlso _t302knisnk IsNot Nothing Then
                If _t302knisnk.Knyu_kkn_hstn_kbn IsNot Nothing Then
                    kbn = _t302knisnk.Knyu_kkn_hstn_kbn.Value
                End If
            End If
JumpFinish3:
            ' Kinds 0 to 3 give "1" to "4" and kind 5 gives "5". Kind 4, the starting value 6 and
            ' larger kinds hit an empty Case or none at all, so value stays Nothing.
            Select Case kbn
                Case 6
                Case 0
                    value = "1"
                Case 1
                    value = "2"
                Case 2
                    value = "3"
                Case 3
                    value = "4"
                Case 4
                Case 5
                    value = "5"
            End Select
            SetSingleElementValue(xElement_KANPU_KINYUKIKAN, "SHITEN_KB", 0, value, "FLAG")

            '------------------------------------------------------------------------------------------
            'KANPU_KINYUKIKAN_預金種類
            '------------------------------------------------------------------------------------------
            value = Nothing '個人納税者
            If _t200snkb1 IsNot Nothing Then
                If _t200snkb1.Knyu_kkn_koza_no IsNot Nothing OrElse _t200snkb1.Knyu_kkn_ybnkyk_mei IsNot Nothing Then
                    ',「普通」、「当座」、「納税準備」、「通知」、「貯蓄」の何れかがチェック
                    If _t200snkb1.Knyu_kkn_yknshri_fts_flg Then
                        value = "1"
                        GoTo JumpFinish4
                    End If
                    If _t200snkb1.Knyu_kkn_yknshri_toz_flg Then
                        value = "2"
                        GoTo JumpFinish4
                    End If
                    If _t200snkb1.Knyu_kkn_yknshri_nozjunb_flg Then
                        value = "3"
                        GoTo JumpFinish4
                    End If
                    If _t200snkb1.Knyu_kkn_yknshri_chochk_flg Then
                        value = "6"
                        GoTo JumpFinish4
                    End If
                    '5:その他(通知、別段のいずれかが該当)
                    If _t200snkb1.Knyu_kkn_yknshri_othe_flg Then
                        ' When the other flag is set, the free-text name decides: 通知 gives "4", 別段
                        ' gives "5", and any other text, including Nothing, gives "9".
                        If String.Equals(_t200snkb1.Knyu_kkn_yknshri_othe_mei, "通知") Then
                            value = "4"
                            GoTo JumpFinish4
                        End If

                        If String.Equals(_t200snkb1.Knyu_kkn_yknshri_othe_mei, "別段") Then
                            value = "5"
                            GoTo JumpFinish4
                        Else
                            value = "9"
                            GoTo JumpFinish4
                        End If
                    Else
                        'これをしないとセット・共通部分でパラメータ無しとしてUpdateされてしまう。月次等でも。
                        value = ""
                        GoTo JumpFinish4
                    End If
                End If
            End If
            ' _t305ipnsnk stores the deposit kind as text. The six recognised words map to the
            ' same codes as the flags above, an empty string or Nothing leaves value Nothing, and
            ' any other text gives "9".
            If _t305ipnsnk IsNot Nothing Then
                If String.Equals(_t305ipnsnk.Knyu_kkn_ykn_mei, "普通") Then
                    value = "1"
                ElseIf String.Equals(_t305ipnsnk.Knyu_kkn_ykn_mei, "当座") Then
                    value = "2"
                ElseIf String.Equals(_t305ipnsnk.Knyu_kkn_ykn_mei, "納税準備") Then
                    value = "3"
                ElseIf String.Equals(_t305ipnsnk.Knyu_kkn_ykn_mei, "通知") Then
                    value = "4"
                ElseIf String.Equals(_t305ipnsnk.Knyu_kkn_ykn_mei, "別段") Then
                    value = "5"
                ElseIf String.Equals(_t305ipnsnk.Knyu_kkn_ykn_mei, "貯蓄") Then
                    value = "6"
                ElseIf String.Equals(_t305ipnsnk.Knyu_kkn_ykn_mei, "") Then
                    ' 空文字分岐
                Else
                    If _t305ipnsnk.Knyu_kkn_ykn_mei Is Nothing Then
                        '  nullの場合は空文字を出力しないので無処理
                    Else
                        value = "9"
                    End If
                End If
            End If

            ' value = Nothing is true for both Nothing and an empty string, so _t302knisnk is read
            ' whenever _t305ipnsnk produced no code, using the same word table.
            If value = Nothing AndAlso _t302knisnk IsNot Nothing Then
                If String.Equals(_t302knisnk.Knyu_kkn_ykn_mei, "普通") Then
                    value = "1"
                ElseIf String.Equals(_t302knisnk.Knyu_kkn_ykn_mei, "当座") Then
                    value = "2"
                ElseIf String.Equals(_t302knisnk.Knyu_kkn_ykn_mei, "納税準備") Then
                    value = "3"
                ElseIf String.Equals(_t302knisnk.Knyu_kkn_ykn_mei, "通知") Then
                    value = "4"
                ElseIf String.Equals(_t302knisnk.Knyu_kkn_ykn_mei, "別段") Then
                    value = "5"
                ElseIf String.Equals(_t302knisnk.Knyu_kkn_ykn_mei, "貯蓄") Then
                    value = "6"
                ElseIf String.Equals(_t302knisnk.Knyu_kkn_ykn_mei, "") Then
                Else
                    If _t302knisnk.Knyu_kkn_ykn_mei Is Nothing Then
                        '無処理
                    Else
                        value = "9"
                    End If
                End If
            End If
JumpFinish4:
            SetSingleElementValue(xElement_KANPU_KINYUKIKAN, "YOKIN", 0, value, "FLAG")

            '------------------------------------------------------------------------------------------
            'KANPU_KINYUKIKAN_口座番号
            '------------------------------------------------------------------------------------------
            value = Nothing '個人納税者
            ' The account number is written only when the source's kind is 0 to 4; any other kind
            ' leaves KOZA as Nothing.
            kbn = 5
            If _t200snkb1 IsNot Nothing Then
                If _t200snkb1.Knyu_kkn_koza_no IsNot Nothing OrElse _t200snkb1.Knyu_kkn_ybnkyk_mei IsNot Nothing Then
                    If _t200snkb1.Knyu_kkn_kbn IsNot Nothing Then
                        kbn = _t200snkb1.Knyu_kkn_kbn.Value
                        If kbn <> 5 AndAlso 0 <= kbn AndAlso kbn <= 4 Then
                            value = _t200snkb1.Knyu_kkn_koza_no
                        End If
                    End If
                    ' For _t200snkb1, a missing kind means no account number is written, and the
                    ' other sources are still skipped.
                    GoTo JumpFinish9
                End If
            End If
            If _t305ipnsnk IsNot Nothing Then
                If _t305ipnsnk.Knyu_kkn_kbn IsNot Nothing Then
                    kbn = _t305ipnsnk.Knyu_kkn_kbn.Value
                    If kbn <> 5 AndAlso 0 <= kbn AndAlso kbn <= 4 Then
                        value = _t305ipnsnk.Knyu_kkn_koza_no
                    End If
                End If
            End If
            ' _t302knisnk is reached only while kbn is 5, that is, when _t305ipnsnk is absent, has
            ' no kind, or stores 5. A kind of 6 or more from _t305ipnsnk writes nothing and also
            ' blocks _t302knisnk.
            If kbn = 5 AndAlso _t302knisnk IsNot Nothing Then
                If _t302knisnk.Knyu_kkn_kbn IsNot Nothing Then
                    kbn = _t302knisnk.Knyu_kkn_kbn.Value
                    If kbn <> 5 AndAlso 0 <= kbn AndAlso kbn <= 4 Then
                        value = _t302knisnk.Knyu_kkn_koza_no
                    End If
                End If
            End If
JumpFinish9:
            SetSingleElementValue(xElement_KANPU_KINYUKIKAN, "KOZA", 0, value, "NUMBER")

            '------------------------------------------------------------------------------------------
            'KANPU_KINYUKIKAN_郵便局名
            '------------------------------------------------------------------------------------------
            value = Nothing '個人納税者
            ' The post office name follows the same source pattern as the bank name.
            If _t200snkb1 IsNot Nothing Then ''事業 
                If _t200snkb1.Knyu_kkn_koza_no IsNot Nothing OrElse _t200snkb1.Knyu_kkn_ybnkyk_mei IsNot Nothing Then
                    value = _t200snkb1.Knyu_kkn_ybnkyk_mei
                    GoTo JumpFinish6
                End If
            End If
            If _t305ipnsnk IsNot Nothing Then
                value = _t305ipnsnk.Knyu_kkn_ybnkyk_mei
            End If
            If value Is Nothing AndAlso _t302knisnk IsNot Nothing Then
                value = _t302knisnk.Knyu_kkn_ybnkyk_mei
            End If
JumpFinish6:
            SetSingleElementValue(xElement_KANPU_KINYUKIKAN, "YUBINKYOKU_NM", 0, value, "WORD")

            '------------------------------------------------------------------------------------------
            'KANPU_KINYUKIKAN_記号番号
            '------------------------------------------------------------------------------------------
            kbn = 0
            ' kbn starts at 0 here; when a source has no kind, the test below still takes the
            ' number through its Nothing check, whatever kbn holds.
            value = Nothing '個人納税者
            kigobango2 = Nothing
            If _t200snkb1 IsNot Nothing Then ''事業 
                If _t200snkb1.Knyu_kkn_koza_no IsNot Nothing OrElse _t200snkb1.Knyu_kkn_ybnkyk_mei IsNot Nothing Then
                    If _t200snkb1.Knyu_kkn_kbn IsNot Nothing Then
                        kbn = _t200snkb1.Knyu_kkn_kbn.Value
                    End If
                    ' For a Byte kbn the inner test reduces to kbn <= 4 with a stored kind, so the
                    ' number is taken when the kind is Nothing or above 4, the opposite of KOZA.
                    ' For example, _t200snkb1 with kind Nothing and Knyu_kkn_koza_no "12345-678"
                    ' writes no KOZA, but gives KIGOBANGO1 "12345" and KIGOBANGO2 "678".
                    If Not ((kbn = 0 OrElse 0 <= kbn AndAlso kbn <= 4) AndAlso _t200snkb1.Knyu_kkn_kbn IsNot Nothing) Then
                        value = _t200snkb1.Knyu_kkn_koza_no
                        If value IsNot Nothing Then
                            ' Each hyphen is removed before the split, so where the hyphens sit in
                            ' the stored number has no effect on the result.
                            While value.Contains("-")
                                value = value.Remove(value.IndexOf("-"), 1)
                            End While

                            ' The first five remaining characters go to KIGOBANGO1 and the rest to
                            ' KIGOBANGO2; a number of five characters or fewer stays whole and
                            ' leaves kigobango2 as Nothing.
                            If value.Length > 5 Then
                                kigobango2 = value.Substring(5)
                                value = value.Substring(0, 5)
                            End If
                        End If
                    End If
                    GoTo JumpFinish7
                End If
            End If

            ' _t305ipnsnk and _t302knisnk supply Knyu_kkn_ychkn_no here rather than an account
            ' number, split the same way. When a source has no kind, kbn keeps its earlier value,
            ' but the Nothing check already decides that case.
            If _t305ipnsnk IsNot Nothing Then
                If _t305ipnsnk.Knyu_kkn_kbn IsNot Nothing Then
                    kbn = _t305ipnsnk.Knyu_kkn_kbn.Value
                End If
                If Not ((kbn = 0 OrElse 0 <= kbn AndAlso kbn <= 4) AndAlso _t305ipnsnk.Knyu_kkn_kbn IsNot Nothing) Then
                    value = _t305ipnsnk.Knyu_kkn_ychkn_no
                    If value IsNot Nothing Then
                        While value.Contains("-")
                            value = value.Remove(value.IndexOf("-"), 1)
                        End While

                        If value.Length > 5 Then
                            kigobango2 = value.Substring(5)
                            value = value.Substring(0, 5)
                        End If
                    End If
                End If
            End If
            ' _t302knisnk is used only while value is still Nothing, so a split taken from
            ' _t305ipnsnk is kept together with its kigobango2.
            If value Is Nothing AndAlso _t302knisnk IsNot Nothing Then
                If _t302knisnk.Knyu_kkn_kbn IsNot Nothing Then
                    kbn = _t302knisnk.Knyu_kkn_kbn.Value
                End If
                If Not ((kbn = 0 OrElse 0 <= kbn AndAlso kbn <= 4) AndAlso _t302knisnk.Knyu_kkn_kbn IsNot Nothing) Then
                    value = _t302knisnk.Knyu_kkn_ychkn_no
                    If value IsNot Nothing Then
                        While value.Contains("-")
                            value = value.Remove(value.IndexOf("-"), 1)
                        End While

                        If value.Length > 5 Then
                            kigobango2 = value.Substring(5)
                            value = value.Substring(0, 5)
                        End If
                    End If
                End If
            End If
JumpFinish7:
            SetSingleElementValue(xElement_KANPU_KINYUKIKAN, "KIGOBANGO1", 0, value, "NUMBER")
            SetSingleElementValue(xElement_KANPU_KINYUKIKAN, "KIGOBANGO2", 0, kigobango2, "NUMBER")
            ' When the calls above left no child node in the container, it is detached from
            ' xElement, so no empty bank block remains in the output.
            If xElement_KANPU_KINYUKIKAN.FirstNode Is Nothing Then xElement_KANPU_KINYUKIKAN.Remove()

            '------------------------------------------------------------------------------------------
            '  送信記録ファイル作成日
            '------------------------------------------------------------------------------------------
            value = Nothing '個人納税者
            ' The submission date comes from Teshts_date of _t200snkb1 in "yyyy/M/d" form, or else
            ' from Shnse_date of _t305ipnsnk or _t302knisnk in "yyyyMMdd" form. Each is converted
            ' to "gjjMMdd" by EditYMD, and the next source is tried only while value Is Nothing.
            If _t200snkb1 IsNot Nothing AndAlso _t200snkb1.Teshts_date IsNot Nothing Then
                '事業
                value = CStr(_t200snkb1.Teshts_date)

                ' The <> Nothing test also skips conversion when the date's string form is empty.
                If value <> Nothing Then
                    value = commonPlayer.EditYMD("yyyy/M/d", value, "gjjMMdd")
                End If
            End If
            If value Is Nothing AndAlso _t305ipnsnk IsNot Nothing AndAlso _t305ipnsnk.Shnse_date IsNot Nothing Then
                '雑所得
                value = CStr(_t305ipnsnk.Shnse_date)
                If value <> Nothing Then
                    value = commonPlayer.EditYMD("yyyyMMdd", value, "gjjMMdd")
                End If
            End If
            If value Is Nothing AndAlso _t302knisnk IsNot Nothing AndAlso _t302knisnk.Shnse_date IsNot Nothing Then
                '公的年金
                value = CStr(_t302knisnk.Shnse_date)
                If value <> Nothing Then
                    value = commonPlayer.EditYMD("yyyyMMdd", value, "gjjMMdd")
                End If
            End If
            SetSingleElementValue(xElement, "TEISYUTSU_DAY", 0, value, "DATE")

            '------------------------------------------------------------------------------------------
            'ユーザーID
            '------------------------------------------------------------------------------------------
            value = Nothing
            ' _userIdentify is written only when it has content; an empty identifier becomes
            ' Nothing, like the personal number above.
            If Not String.IsNullOrEmpty(_userIdentify) Then
                value = _userIdentify
            End If
            SetSingleElementValue(xElement, "NOZEISHA_ID", 0, value, "NUMBER")
        Catch
            Throw
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
#End Region

End Module
End Namespace
