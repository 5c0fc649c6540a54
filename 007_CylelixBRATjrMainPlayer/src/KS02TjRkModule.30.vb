' Fills an XML form element with bank-withdrawal and deposit details taken from the module-level
' record _t307ipnsrms, all through the single routine SetEleSHC025_1. Single fields go out one at
' a time through SetSingleElementValue, with index 0 and a type tag of FLAG, WORD, MONEY or DATE.
' Two repeated blocks of five rows are built as parallel lists and handed to SetElementValueList
' under their parent elements CJC00030 and CJC00110. Coded fields are turned into digit strings
' before writing, dates in the first block are reformatted, and the account number is picked from
' one of two fields. The record must already be loaded, and start and end log entries bracket the
' work even when an exception escapes.
Option Strict Off
Option Explicit On

Imports Cylelix.BRA.Common.Common

Partial Public Module KS02TjRkModule


    ' ************************************************
    ' 機能: 課題管理用 No2更新処理用_銀行引落内容
    '
    ' マルチセグ要素値を設定するサブルーチン
    ' ************************************************
    Private Sub SetEleSHC025_1(ByRef xElement As XElement)

        ' The running method's name is read through reflection, so the start and end log entries
        ' carry it without a hard-coded string.
        Dim strMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        ' The Catch block rethrows every exception, and Finally still writes the METHOD_END entry,
        ' so a failed run logs both markers.
        Try
            ' ログメソッドの開始情報を出力
            _logger.WriteInfoLog(strMethodName, "METHOD_START", Nothing, Nothing)

            ' 単数/複数する項目をListにする
            Dim strElementList As List(Of String)
            ' The lists work in parallel: position i in the element, level-type and type lists
            ' describes column i. Every inner list in strValueListList must hold one value per
            ' column, in that same order.
            Dim strTypeList As List(Of String)
            Dim strLTypeList As List(Of Short)
            Dim strValueListList As List(Of List(Of Object))
            Dim strValueList As List(Of Object)

            ' Intermediate results for date, marker and code conversions start as Nothing.
            ' strKnyu_kkn_ykn_mei_kind depends on this, because it keeps Nothing when no
            ' deposit-type branch matches.
            Dim strKzs_d1_ssn_jyt_date As String = Nothing
            Dim strThrk_d1_ssn_jyt_date As String = Nothing
            Dim strKzs_d2_ssn_jyt_date As String = Nothing
            Dim strThrk_d2_ssn_jyt_date As String = Nothing
            Dim strKzs_d3_ssn_jyt_date As String = Nothing
            Dim strThrk_d3_ssn_jyt_date As String = Nothing
            Dim strKzs_d4_ssn_jyt_date As String = Nothing
            Dim strThrk_d4_ssn_jyt_date As String = Nothing
            Dim strKzs_d5_ssn_jyt_date As String = Nothing
            Dim strThrk_d5_ssn_jyt_date As String = Nothing
            Dim strKnyu_kkn_mei_kind As String = Nothing
            Dim strKnyu_kkn_stn_mei_kind As String = Nothing
            Dim strKnyu_kkn_ykn_mei_kind As String = Nothing
            Dim strYnkn_koza_no As String = Nothing

            ' A Boolean flag becomes text: true gives "1", false gives "2", and if neither
            ' comparison holds, the inner If yields Nothing. Option Strict Off lets these
            ' comparisons compile without explicit conversions.
            SetSingleElementValue(xElement, "CJB00010", 0, If(_t307ipnsrms.Knpsnkk_ktssnk_flg = True, "1",
                                                             If(_t307ipnsrms.Knpsnkk_ktssnk_flg = False, "2", Nothing)), "FLAG")

            SetSingleElementValue(xElement, "CJB00020", 0, If(_t307ipnsrms.Knpsnkk_sirkeh_zok_flg = True, "1",
                                                             If(_t307ipnsrms.Knpsnkk_sirkeh_zok_flg = False, "2", Nothing)), "FLAG")

            '「その他」有のとき「１」を設定。無のとき「２」を設定。
            SetSingleElementValue(xElement, "CJB00040", 0, If(_t307ipnsrms.Knpsnkk_othe_flg = True, "1",
                                                             If(_t307ipnsrms.Knpsnkk_othe_flg = False, "2", Nothing)), "FLAG")

            '名称
            SetSingleElementValue(xElement, "CJB00050", 0, _t307ipnsrms.Knpsnkk_othe_mei, "WORD")
            '----------------------------------------------------------------------------
            ' 「種類」
            '「定期」の場合、「１」を設定
            '「総合」の場合、「２」を設定
            '----------------------------------------------------------------------------
            SetSingleElementValue(xElement, "CJC00020", 0, If(_t307ipnsrms.Kzs_kri_kbn = 0, "1",
                                                             If(_t307ipnsrms.Kzs_kri_kbn = 1, "2", Nothing)), "FLAG")

            ' Fresh lists for the first repeated block, which is written under CJC00030. Column
            ' names and types are added only while row 1 is built. Rows 2 to 5 append values
            ' alone, so their Add order must match the columns exactly.
            strElementList = New List(Of String)
            strTypeList = New List(Of String)
            strLTypeList = New List(Of Short)
            strValueListList = New List(Of List(Of Object))
            strValueList = New List(Of Object)

            ' Column 1 of row 1; every column in both blocks uses level type 0.
            strElementList.Add("CJC00040")
            strLTypeList.Add(CShort(0))
            strTypeList.Add("WORD")
            strValueList.Add(_t307ipnsrms.Kzs_d1_ssn_shri_mei)

            ' The date column gets Nothing when the value is 99999999 or Nothing. Any other value
            ' goes to EditYMD, which converts it from the yyyyMMdd layout to the gjjMMdd layout. A
            ' new KS02CommonPLayer is created for each conversion.
            strKzs_d1_ssn_jyt_date = If(_t307ipnsrms.Kzs_d1_ssn_jyt_date = 99999999 OrElse _t307ipnsrms.Kzs_d1_ssn_jyt_date Is Nothing, Nothing, New KS02CommonPLayer().EditYMD("yyyyMMdd", _t307ipnsrms.Kzs_d1_ssn_jyt_date, "gjjMMdd"))

            strElementList.Add("CJC00050")
            strLTypeList.Add(CShort(0))
            strTypeList.Add("DATE")
            strValueList.Add(strKzs_d1_ssn_jyt_date)

            ' This companion column mirrors the date column. For 99999999, the date stays Nothing
            ' and this column gets the text 継続, giving a row of shri_mei, Nothing, 継続, amount,
            ' mei, shzi_mei. Any real date leaves this column Nothing.
            If _t307ipnsrms.Kzs_d1_ssn_jyt_date = 99999999 Then
                strThrk_d1_ssn_jyt_date = "継続"
            Else
                strThrk_d1_ssn_jyt_date = Nothing
            End If

            strElementList.Add("CJC00060")
            strLTypeList.Add(CShort(0))
            strTypeList.Add("WORD")
            strValueList.Add(strThrk_d1_ssn_jyt_date)

            ' The amount goes in unconverted under the MONEY tag.
            strElementList.Add("CJC00070")
            strLTypeList.Add(CShort(0))
            strTypeList.Add("MONEY")
            strValueList.Add(_t307ipnsrms.Kzs_d1_ssn_trhk_kngk)

            strElementList.Add("CJC00080")
            strLTypeList.Add(CShort(0))
            strTypeList.Add("WORD")
            strValueList.Add(_t307ipnsrms.Kzs_d1_ssn_mei)

            strElementList.Add("CJC00090")
            strLTypeList.Add(CShort(0))
            strTypeList.Add("WORD")
            strValueList.Add(_t307ipnsrms.Kzs_d1_ssn_shzi_mei)

            ' Row 1 is now complete, with six values matching the six columns just declared.
            strValueListList.Add(strValueList)

            ' Row 2 reuses row 1's column definitions and adds values in the same six-position
            ' order: shri_mei, formatted date, marker, trhk_kngk, mei, shzi_mei.
            strValueList = New List(Of Object)

            strValueList.Add(_t307ipnsrms.Kzs_d2_ssn_shri_mei)

            ' Same 99999999-or-Nothing rule as row 1, applied to the d2 date.
            strKzs_d2_ssn_jyt_date = If(_t307ipnsrms.Kzs_d2_ssn_jyt_date = 99999999 OrElse _t307ipnsrms.Kzs_d2_ssn_jyt_date Is Nothing, Nothing, New KS02CommonPLayer().EditYMD("yyyyMMdd", _t307ipnsrms.Kzs_d2_ssn_jyt_date, "gjjMMdd"))
            strValueList.Add(strKzs_d2_ssn_jyt_date)

            If _t307ipnsrms.Kzs_d2_ssn_jyt_date = 99999999 Then
                strThrk_d2_ssn_jyt_date = "継続"
            Else
                strThrk_d2_ssn_jyt_date = Nothing
            End If
            strValueList.Add(strThrk_d2_ssn_jyt_date)

            strValueList.Add(_t307ipnsrms.Kzs_d2_ssn_trhk_kngk)
            strValueList.Add(_t307ipnsrms.Kzs_d2_ssn_mei)
            strValueList.Add(_t307ipnsrms.Kzs_d2_ssn_shzi_mei)

            strValueListList.Add(strValueList)

            ' Rows 3 to 5 repeat the row 2 pattern with the d3, d4 and d5 fields.
            strValueList = New List(Of Object)
            strValueList.Add(_t307ipnsrms.Kzs_d3_ssn_shri_mei)

            strKzs_d3_ssn_jyt_date = If(_t307ipnsrms.Kzs_d3_ssn_jyt_date = 99999999 OrElse _t307ipnsrms.Kzs_d3_ssn_jyt_date Is Nothing, Nothing, New KS02CommonPLayer().EditYMD("yyyyMMdd", _t307ipnsrms.Kzs_d3_ssn_jyt_date, "gjjMMdd"))
            strValueList.Add(strKzs_d3_ssn_jyt_date)

            If _t307ipnsrms.Kzs_d3_ssn_jyt_date = 99999999 Then
                strThrk_d3_ssn_jyt_date = "継続"
            Else
                strThrk_d3_ssn_jyt_date = Nothing
            End If
            strValueList.Add(strThrk_d3_ssn_jyt_date)

            strValueList.Add(_t307ipnsrms.Kzs_d3_ssn_trhk_kngk)
            strValueList.Add(_t307ipnsrms.Kzs_d3_ssn_mei)
            strValueList.Add(_t307ipnsrms.Kzs_d3_ssn_shzi_mei)

            strValueListList.Add(strValueList)

            strValueList = New List(Of Object)
            strValueList.Add(_t307ipnsrms.Kzs_d4_ssn_shri_mei)

            strKzs_d4_ssn_jyt_date = If(_t307ipnsrms.Kzs_d4_ssn_jyt_date = 99999999 OrElse _t307ipnsrms.Kzs_d4_ssn_jyt_date Is Nothing, Nothing, New KS02CommonPLayer().EditYMD("yyyyMMdd", _t307ipnsrms.Kzs_d4_ssn_jyt_date, "gjjMMdd"))
            strValueList.Add(strKzs_d4_ssn_jyt_date)

            If _t307ipnsrms.Kzs_d4_ssn_jyt_date = 99999999 Then
                strThrk_d4_ssn_jyt_date = "継続"
            Else
                strThrk_d4_ssn_jyt_date = Nothing
            End If
            strValueList.Add(strThrk_d4_ssn_jyt_date)

            strValueList.Add(_t307ipnsrms.Kzs_d4_ssn_trhk_kngk)
            strValueList.Add(_t307ipnsrms.Kzs_d4_ssn_mei)
            strValueList.Add(_t307ipnsrms.Kzs_d4_ssn_shzi_mei)

            strValueListList.Add(strValueList)

            strValueList = New List(Of Object)
            strValueList.Add(_t307ipnsrms.Kzs_d5_ssn_shri_mei)

            strKzs_d5_ssn_jyt_date = If(_t307ipnsrms.Kzs_d5_ssn_jyt_date = 99999999 OrElse _t307ipnsrms.Kzs_d5_ssn_jyt_date Is Nothing, Nothing, New KS02CommonPLayer().EditYMD("yyyyMMdd", _t307ipnsrms.Kzs_d5_ssn_jyt_date, "gjjMMdd"))
            strValueList.Add(strKzs_d5_ssn_jyt_date)

            If _t307ipnsrms.Kzs_d5_ssn_jyt_date = 99999999 Then
                strThrk_d5_ssn_jyt_date = "継続"
            Else
                strThrk_d5_ssn_jyt_date = Nothing
            End If
            strValueList.Add(strThrk_d5_ssn_jyt_date)

            strValueList.Add(_t307ipnsrms.Kzs_d5_ssn_trhk_kngk)
            strValueList.Add(_t307ipnsrms.Kzs_d5_ssn_mei)
            strValueList.Add(_t307ipnsrms.Kzs_d5_ssn_shzi_mei)

            ' Five rows now exist, one per d1 to d5 group, and a row is added even when all of its
            ' fields are empty.
            strValueListList.Add(strValueList)

            ' The block is written under the CJC00030 child of xElement. XElement.Element returns
            ' Nothing when no child has that name.
            SetElementValueList(xElement.Element("CJC00030"), strElementList, strLTypeList, strTypeList, strValueListList)

            '----------------------------------------------------------------------------
            ' 預貯金等
            '----------------------------------------------------------------------------
            strElementList = New List(Of String)
            ' New lists for the second block, written under CJC00110. It has five columns and is
            ' built the same way: names and types come from row 1 only.
            strTypeList = New List(Of String)
            strLTypeList = New List(Of Short)
            strValueListList = New List(Of List(Of Object))
            strValueList = New List(Of Object)

            strElementList.Add("CJC00120")
            strLTypeList.Add(CShort(0))
            strTypeList.Add("WORD")
            strValueList.Add(_t307ipnsrms.Ysm_d1_ssn_mei)

            strElementList.Add("CJC00130")
            strLTypeList.Add(CShort(0))
            strTypeList.Add("WORD")
            strValueList.Add(_t307ipnsrms.Ysm_d1_ssn_shzi_mei)

            strElementList.Add("CJC00140")
            strLTypeList.Add(CShort(0))
            strTypeList.Add("MONEY")
            strValueList.Add(_t307ipnsrms.Ysm_d1_ssn_trhk_kngk)

            strElementList.Add("CJC00150")
            strLTypeList.Add(CShort(0))
            strTypeList.Add("WORD")
            strValueList.Add(_t307ipnsrms.Ysm_d1_ssn_shri_mei)

            strElementList.Add("CJC00160")
            strLTypeList.Add(CShort(0))
            strTypeList.Add("WORD")
            ' Unlike the first block, this date goes out as WORD, with no EditYMD conversion and
            ' no 99999999 check, so the stored value is written as is.
            strValueList.Add(_t307ipnsrms.Ysm_d1_ssn_jyt_date)

            strValueListList.Add(strValueList)

            ' Rows 2 to 5 follow row 1's column order: mei, shzi_mei, trhk_kngk, shri_mei,
            ' jyt_date. This order differs from the first block, so values must not be copied
            ' across blocks by position.
            strValueList = New List(Of Object)
            strValueList.Add(_t307ipnsrms.Ysm_d2_ssn_mei)
            strValueList.Add(_t307ipnsrms.Ysm_d2_ssn_shzi_mei)
            strValueList.Add(_t307ipnsrms.Ysm_d2_ssn_trhk_kngk)
            strValueList.Add(_t307ipnsrms.Ysm_d2_ssn_shri_mei)
            strValueList.Add(_t307ipnsrms.Ysm_d2_ssn_jyt_date)

            strValueListList.Add(strValueList)

            strValueList = New List(Of Object)
            strValueList.Add(_t307ipnsrms.Ysm_d3_ssn_mei)
            strValueList.Add(_t307ipnsrms.Ysm_d3_ssn_shzi_mei)
            strValueList.Add(_t307ipnsrms.Ysm_d3_ssn_trhk_kngk)
            strValueList.Add(_t307ipnsrms.Ysm_d3_ssn_shri_mei)
            strValueList.Add(_t307ipnsrms.Ysm_d3_ssn_jyt_date)

            strValueListList.Add(strValueList)

            strValueList = New List(Of Object)
            strValueList.Add(_t307ipnsrms.Ysm_d4_ssn_mei)
            strValueList.Add(_t307ipnsrms.Ysm_d4_ssn_shzi_mei)
            strValueList.Add(_t307ipnsrms.Ysm_d4_ssn_trhk_kngk)
            strValueList.Add(_t307ipnsrms.Ysm_d4_ssn_shri_mei)
            strValueList.Add(_t307ipnsrms.Ysm_d4_ssn_jyt_date)

            strValueListList.Add(strValueList)

            strValueList = New List(Of Object)
            strValueList.Add(_t307ipnsrms.Ysm_d5_ssn_mei)
            strValueList.Add(_t307ipnsrms.Ysm_d5_ssn_shzi_mei)
            strValueList.Add(_t307ipnsrms.Ysm_d5_ssn_trhk_kngk)
            strValueList.Add(_t307ipnsrms.Ysm_d5_ssn_shri_mei)
            strValueList.Add(_t307ipnsrms.Ysm_d5_ssn_jyt_date)

            strValueListList.Add(strValueList)


            ' Writes the five deposit rows under the CJC00110 child.
            SetElementValueList(xElement.Element("CJC00110"), strElementList, strLTypeList, strTypeList, strValueListList)


            '--預入金融機関名称
            SetSingleElementValue(xElement, "CJC00190", 0, _t307ipnsrms.Knyu_kkn_mei, "WORD")
            '----------------------------------------------------------------------------
            ' 「種類」
            '「銀行」の場合、「１」を設定
            '「信用金庫」の場合、「２」を設定
            '「信用組合」の場合、「３」を設定
            '「労働金庫」の場合、「４」を設定
            '「その他」の場合、「５」を設定
            '----------------------------------------------------------------------------
            If _t307ipnsrms.Knyu_kkn_kbn = 0 Then
                ' Codes 0 to 4 map to "1" to "5"; for example, 2 writes "3". Any other code writes
                ' an empty string, not the Nothing used by the flag mappings above.
                strKnyu_kkn_mei_kind = "1"
            ElseIf _t307ipnsrms.Knyu_kkn_kbn = 1 Then
                strKnyu_kkn_mei_kind = "2"
            ElseIf _t307ipnsrms.Knyu_kkn_kbn = 2 Then
                strKnyu_kkn_mei_kind = "3"
            ElseIf _t307ipnsrms.Knyu_kkn_kbn = 3 Then
                strKnyu_kkn_mei_kind = "4"
            ElseIf _t307ipnsrms.Knyu_kkn_kbn = 4 Then
                strKnyu_kkn_mei_kind = "5"
            Else
                strKnyu_kkn_mei_kind = ""
            End If

            SetSingleElementValue(xElement, "CJC00200", 0, strKnyu_kkn_mei_kind, "FLAG")

            'ゆうちょ以外の金融機関の本支店等名称
            SetSingleElementValue(xElement, "CJC00210", 0, _t307ipnsrms.Knyu_kkn_stn_mei, "WORD")
            '----------------------------------------------------------------------------
            ' 「種類」
            '「本店」の場合、「１」を設定
            '「支店」の場合、「２」を設定
            '「出張所」の場合、「３」を設定
            '「営業所」の場合、「４」を設定
            '「その他」の場合、「５」を設定
            '----------------------------------------------------------------------------
            If _t307ipnsrms.Knyu_kkn_hstn_kbn = 0 Then
                ' This mapping is not a plain shift. Codes 0 to 3 give "1" to "4" and 5 gives "5",
                ' while 4 and every other code fall through to the empty string.
                strKnyu_kkn_stn_mei_kind = "1"
            ElseIf _t307ipnsrms.Knyu_kkn_hstn_kbn = 1 Then
                strKnyu_kkn_stn_mei_kind = "2"
            ElseIf _t307ipnsrms.Knyu_kkn_hstn_kbn = 2 Then
                strKnyu_kkn_stn_mei_kind = "3"
            ElseIf _t307ipnsrms.Knyu_kkn_hstn_kbn = 3 Then
                strKnyu_kkn_stn_mei_kind = "4"
            ElseIf _t307ipnsrms.Knyu_kkn_hstn_kbn = 5 Then
                strKnyu_kkn_stn_mei_kind = "5"
            Else
                strKnyu_kkn_stn_mei_kind = ""
            End If

            SetSingleElementValue(xElement, "CJC00220", 0, strKnyu_kkn_stn_mei_kind, "FLAG")

            '----------------------------------------------------------------------------
            ' 「預金の種類」
            '「普通預金」の場合、「１」を設定
            '「当座預金」の場合、「２」を設定
            '「納税準備預金」の場合、「３」を設定
            '「通知預金」の場合、「４」を設定
            '「別段預金」の場合、「５」を設定
            '「貯蓄預金」の場合、「６」を設定
            '「その他」の場合、「９」を設定
            '----------------------------------------------------------------------------
            If _t307ipnsrms.Knyu_kkn_ykn_mei = "普通" Then
                ' The deposit type is matched on its text, not a code. VB's = operator treats
                ' Nothing as equal to an empty string in these comparisons.
                strKnyu_kkn_ykn_mei_kind = "1"
            ElseIf _t307ipnsrms.Knyu_kkn_ykn_mei = "当座" Then
                strKnyu_kkn_ykn_mei_kind = "2"
            ElseIf _t307ipnsrms.Knyu_kkn_ykn_mei = "納税準備" Then
                strKnyu_kkn_ykn_mei_kind = "3"
            ElseIf _t307ipnsrms.Knyu_kkn_ykn_mei = "通知" Then
                strKnyu_kkn_ykn_mei_kind = "4"
            ElseIf _t307ipnsrms.Knyu_kkn_ykn_mei = "別段" Then
                strKnyu_kkn_ykn_mei_kind = "5"
            ElseIf _t307ipnsrms.Knyu_kkn_ykn_mei = "貯蓄" Then
                strKnyu_kkn_ykn_mei_kind = "6"
            ElseIf _t307ipnsrms.Knyu_kkn_ykn_mei <> "" _
                AndAlso _t307ipnsrms.Knyu_kkn_ykn_mei IsNot Nothing Then
                ' Any other non-empty text writes "9". Empty text or Nothing matches no branch, so
                ' the variable keeps its initial Nothing when passed to CJC00230.
                strKnyu_kkn_ykn_mei_kind = "9"
            End If
            SetSingleElementValue(xElement, "CJC00230", 0, strKnyu_kkn_ykn_mei_kind, "FLAG")

            ' String.Equals, unlike VB's = operator, does not treat Nothing as equal to "". The
            ' fallback Knyu_kkn_ychkn_no is therefore used only when all three fields are exactly
            ' empty strings. If any of them is Nothing or holds text, Knyu_kkn_koza_no is written.
            If String.Equals(_t307ipnsrms.Knyu_kkn_mei, "") AndAlso
                String.Equals(_t307ipnsrms.Knyu_kkn_ykn_mei, "") AndAlso
                String.Equals(_t307ipnsrms.Knyu_kkn_koza_no, "") Then
                strYnkn_koza_no = _t307ipnsrms.Knyu_kkn_ychkn_no
            Else
                strYnkn_koza_no = _t307ipnsrms.Knyu_kkn_koza_no
            End If

            '----------------------------------------------------------------------------
            ' 口座番号(記号・番号)
            '----------------------------------------------------------------------------
            SetSingleElementValue(xElement, "CJC00240", 0, strYnkn_koza_no, "WORD")

            '----------------------------------------------------------------------------
            ' 取扱営業所等名称
            '----------------------------------------------------------------------------
            SetSingleElementValue(xElement, "CJC00260", 0, _t307ipnsrms.Tkngys_mei, "WORD")

            '「取扱営業所等の所在地」
            SetSingleElementValue(xElement, "CJC00270", 0, _t307ipnsrms.Tkngys_shzi_mei, "WORD")

        Catch ex As Exception
            ' Throw with no argument rethrows the caught exception and keeps its original stack
            ' trace.
            Throw
        Finally
            ' ログメソッドの終了情報を出力
            _logger.WriteInfoLog(strMethodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

End Module
