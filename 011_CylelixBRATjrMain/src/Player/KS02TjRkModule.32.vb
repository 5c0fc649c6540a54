' Fills the SHC025 form content by copying fields of the module-level record _t307ipnsrms into
' child elements of the given XElement. Single items go through SetSingleElementValue, and the two
' repeating groups go through SetElementValueList. Flags and division numbers are first turned
' into short code strings. Dates become gjjMMdd text through KS02CommonPLayer.EditYMD, and the
' deposit-kind text becomes a numeric code. Each repeating group is built as parallel lists:
' element names, repeat counts and formats describe the columns once, and each inner value list is
' one row whose items must follow that same column order. The start and end of the method are
' written to _logger, and the end entry is written even when an exception propagates.
Imports System.Reflection
Imports System.Xml.Linq
Imports Cylelix.BRA.Common.Common

Namespace Player

    ''' <summary>
    ''' KS02電子申告印刷提供の処理モジュール
    ''' </summary>
    Partial Module KS02TjRkModule

        '###############################################################################################################################################################
        '###############################################################################################################################################################
        '# *
        '# * 事前準備 
        '# *
        '###############################################################################################################################################################
        '###############################################################################################################################################################


        '***************************************************************************************************************************************************************************************
        '* SHC025様式の要素を設定
        '***************************************************************************************************************************************************************************************
        Private Sub SetEleSHC025_1(ByRef xElement As XElement)
            ' The name is read once by reflection so that the start entry in the Try block and the
            ' end entry in the Finally block carry the same method name.
            Dim methodName As String = MethodBase.GetCurrentMethod().Name
            ' The Catch block only rethrows with a bare Throw, which keeps the original exception
            ' and stack trace for the caller. The Finally block still writes METHOD_END on both
            ' the normal path and the failing path.
            Try
                'メソッドの開始ログ
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                ' Each code starts as Nothing. Every mapping below either sets a code string or
                ' leaves a value that means "no code", and that value is passed unchanged to the
                ' element writer.
                Dim kzs_ssn_flg_cd As String = Nothing
                Dim hkatu_ssn_flg_cd As String = Nothing
                Dim syodo_ssn_flg_cd As String = Nothing
                Dim sinkoku_ssn_flg_cd As String = Nothing
                Dim kzs_kri_kbn_cd As String = Nothing
                Dim km_knyu_kkn_ykn_cd As String = Nothing
                Dim ks_knyu_kkn_hstn_kbn_cd As String = Nothing
                Dim ks_knyu_kkn_kz_kbn_cd As String = Nothing
                Dim ks_knyu_kkn_kz_no As String = Nothing

                '課税方式の元号を設定する①
                If _t307ipnsrms.Knpsnkk_ktssnk_flg = True Then
                    ' True is written as code "1" and False as "2". A flag that compares equal to
                    ' neither ends in the Else branch and leaves the code Nothing. The next two
                    ' flags repeat this mapping for CJB00020 and CJB00040.
                    kzs_ssn_flg_cd = "1"
                ElseIf _t307ipnsrms.Knpsnkk_ktssnk_flg = False Then
                    kzs_ssn_flg_cd = "2"
                Else
                    kzs_ssn_flg_cd = Nothing
                End If
                ' The last argument names the format passed along with the value. FLAG is used for
                ' every code produced by a mapping in this method, while names use WORD and
                ' amounts use MONEY.
                SetSingleElementValue(xElement, "CJB00010", 0, kzs_ssn_flg_cd, "FLAG")

                '課税方式の元号を設定する②
                If _t307ipnsrms.Knpsnkk_sirkeh_zok_flg = True Then
                    hkatu_ssn_flg_cd = "1"
                ElseIf _t307ipnsrms.Knpsnkk_sirkeh_zok_flg = False Then
                    hkatu_ssn_flg_cd = "2"
                Else
                    hkatu_ssn_flg_cd = Nothing
                End If
                SetSingleElementValue(xElement, "CJB00020", 0, hkatu_ssn_flg_cd, "FLAG")

                '課税方式の元号を設定する③
                If _t307ipnsrms.Knpsnkk_othe_flg = True Then
                    syodo_ssn_flg_cd = "1"
                ElseIf _t307ipnsrms.Knpsnkk_othe_flg = False Then
                    syodo_ssn_flg_cd = "2"
                Else
                    syodo_ssn_flg_cd = Nothing
                End If
                SetSingleElementValue(xElement, "CJB00040", 0, syodo_ssn_flg_cd, "FLAG")

                '課税方式の元号を設定する④
                SetSingleElementValue(xElement, "CJB00050", 0, _t307ipnsrms.Knpsnkk_othe_mei, "WORD")

                If _t307ipnsrms.Kzs_kri_kbn = 0 Then
                    ' Division 0 gives "1" and 1 gives "2", so the stored value is shifted up by
                    ' one. Any other number leaves CJC00020 with Nothing.
                    kzs_kri_kbn_cd = "1"
                ElseIf _t307ipnsrms.Kzs_kri_kbn = 1 Then
                    kzs_kri_kbn_cd = "2"
                Else
                    kzs_kri_kbn_cd = Nothing
                End If
                SetSingleElementValue(xElement, "CJC00020", 0, kzs_kri_kbn_cd, "FLAG")

                ' The first three lists are parallel column descriptors: index n of list_element,
                ' list_repeat_count and list_format all describe the same child element.
                ' lists_value holds one inner list per row, and list_value is the row currently
                ' being filled.
                Dim list_element As New List(Of String)()
                Dim list_format As New List(Of String)()
                Dim list_repeat_count As New List(Of Short)()
                Dim lists_value As New List(Of List(Of Object))
                Dim list_value As New List(Of Object)()

                '③譲渡所得等取得した資産名称①
                list_element.Add("CJC00040")
                ' Column descriptors are added only while the first row is built. Later rows
                ' append values alone, so every row must add its six values in exactly this order,
                ' or values land under the wrong element.
                list_repeat_count.Add(0)
                list_format.Add("WORD")
                list_value.Add(_t307ipnsrms.Kzs_d1_ssn_shri_mei)

                '譲渡の年月日
                Dim ys_d1_ssn_jyt_ymd As String = Nothing
                ' A date of 99999999 is a marker rather than a calendar value. It skips conversion
                ' here and instead puts 継続 into CJC00060 below. A date that is Nothing fails the
                ' second test, so both date columns stay Nothing.
                If _t307ipnsrms.Kzs_d1_ssn_jyt_date <> 99999999 AndAlso _
                    _t307ipnsrms.Kzs_d1_ssn_jyt_date IsNot Nothing Then
                    Dim commonPLayer As New KS02CommonPLayer
                    ' The stored number is converted to text and reformatted from the yyyyMMdd
                    ' pattern into the gjjMMdd pattern for the DATE column. A new KS02CommonPLayer
                    ' is created for each row that needs a conversion.
                    ys_d1_ssn_jyt_ymd = commonPLayer.EditYMD("yyyyMMdd", CStr(_t307ipnsrms.Kzs_d1_ssn_jyt_date), "gjjMMdd")
                End If
                list_element.Add("CJC00050")
                list_repeat_count.Add(0)
                list_format.Add("DATE")
                list_value.Add(ys_d1_ssn_jyt_ymd)

                ' Worked case: if Kzs_d1_ssn_jyt_date is 99999999, CJC00050 gets Nothing and
                ' CJC00060 gets 継続. If it holds any other date, CJC00050 gets the converted text
                ' and CJC00060 gets Nothing. So at most one of the two columns is filled.
                Dim ys_d1_ssn_null As String = Nothing
                If _t307ipnsrms.Kzs_d1_ssn_jyt_date = 99999999 Then
                    ys_d1_ssn_null = "継続"
                Else
                    ys_d1_ssn_null = Nothing
                End If
                list_element.Add("CJC00060")
                list_repeat_count.Add(0)
                list_format.Add("WORD")
                list_value.Add(ys_d1_ssn_null)

                list_element.Add("CJC00070")
                list_repeat_count.Add(0)
                list_format.Add("MONEY")
                list_value.Add(_t307ipnsrms.Kzs_d1_ssn_trhk_kngk)

                list_element.Add("CJC00080")
                list_repeat_count.Add(0)
                list_format.Add("WORD")
                list_value.Add(_t307ipnsrms.Kzs_d1_ssn_mei)

                list_element.Add("CJC00090")
                list_repeat_count.Add(0)
                list_format.Add("WORD")
                list_value.Add(_t307ipnsrms.Kzs_d1_ssn_shzi_mei)

                ' Row 1 is now complete with six values. The next step assigns a fresh list
                ' instead of clearing this one, so the row already stored in lists_value stays
                ' intact.
                lists_value.Add(list_value)

                'リストBP一単位
                list_value = New List(Of Object)()
                ' Rows 2 to 5 repeat the row 1 steps for the d2 to d5 fields, giving five rows for
                ' this group. The values are added without descriptors, in the column order fixed
                ' by row 1.
                list_value.Add(_t307ipnsrms.Kzs_d2_ssn_shri_mei)

                '譲渡の年月日
                Dim ys_d2_ssn_jyt_ymd As String = Nothing
                ' This is the same marker and conversion logic as row 1, applied to the second
                ' transfer date.
                If _t307ipnsrms.Kzs_d2_ssn_jyt_date <> 99999999 AndAlso _
                    _t307ipnsrms.Kzs_d2_ssn_jyt_date IsNot Nothing Then
                    Dim commonPLayer As New KS02CommonPLayer
                    ys_d2_ssn_jyt_ymd = commonPLayer.EditYMD("yyyyMMdd", CStr(_t307ipnsrms.Kzs_d2_ssn_jyt_date), "gjjMMdd")
                End If
                list_value.Add(ys_d2_ssn_jyt_ymd)

                Dim ys_d2_ssn_null As String = Nothing
                If _t307ipnsrms.Kzs_d2_ssn_jyt_date = 99999999 Then
                    ys_d2_ssn_null = "継続"
                Else
                    ys_d2_ssn_null = Nothing
                End If
                list_value.Add(ys_d2_ssn_null)
                list_value.Add(_t307ipnsrms.Kzs_d2_ssn_trhk_kngk)
                list_value.Add(_t307ipnsrms.Kzs_d2_ssn_mei)
                list_value.Add(_t307ipnsrms.Kzs_d2_ssn_shzi_mei)

                lists_value.Add(list_value)

                'リストBP一単位
                list_value = New List(Of Object)()
                list_value.Add(_t307ipnsrms.Kzs_d3_ssn_shri_mei)

                '譲渡の年月日
                Dim ys_d3_ssn_jyt_ymd As String = Nothing
                If _t307ipnsrms.Kzs_d3_ssn_jyt_date <> 99999999 AndAlso _
                    _t307ipnsrms.Kzs_d3_ssn_jyt_date IsNot Nothing Then
                    Dim commonPLayer As New KS02CommonPLayer
                    ys_d3_ssn_jyt_ymd = commonPLayer.EditYMD("yyyyMMdd", CStr(_t307ipnsrms.Kzs_d3_ssn_jyt_date), "gjjMMdd")
                End If
                list_value.Add(ys_d3_ssn_jyt_ymd)

                Dim ys_d3_ssn_null As String = Nothing
                If _t307ipnsrms.Kzs_d3_ssn_jyt_date = 99999999 Then
                    ys_d3_ssn_null = "継続"
                Else
                    ys_d3_ssn_null = Nothing
                End If
                list_value.Add(ys_d3_ssn_null)
                list_value.Add(_t307ipnsrms.Kzs_d3_ssn_trhk_kngk)
                list_value.Add(_t307ipnsrms.Kzs_d3_ssn_mei)
                list_value.Add(_t307ipnsrms.Kzs_d3_ssn_shzi_mei)

                ' Row 3 is stored the same way; each row object is distinct because a new list is
                ' assigned before every row.
                lists_value.Add(list_value)

                'リストBP一単位
                list_value = New List(Of Object)()
                list_value.Add(_t307ipnsrms.Kzs_d4_ssn_shri_mei)

                '譲渡の年月日
                Dim ys_d4_ssn_jyt_ymd As String = Nothing
                If _t307ipnsrms.Kzs_d4_ssn_jyt_date <> 99999999 AndAlso _
                    _t307ipnsrms.Kzs_d4_ssn_jyt_date IsNot Nothing Then
                    Dim commonPLayer As New KS02CommonPLayer
                    ys_d4_ssn_jyt_ymd = commonPLayer.EditYMD("yyyyMMdd", CStr(_t307ipnsrms.Kzs_d4_ssn_jyt_date), "gjjMMdd")
                End If
                list_value.Add(ys_d4_ssn_jyt_ymd)

                Dim ys_d4_ssn_null As String = Nothing
                If _t307ipnsrms.Kzs_d4_ssn_jyt_date = 99999999 Then
                    ys_d4_ssn_null = "継続"
                Else
                    ys_d4_ssn_null = Nothing
                End If
                list_value.Add(ys_d4_ssn_null)
                list_value.Add(_t307ipnsrms.Kzs_d4_ssn_trhk_kngk)
                list_value.Add(_t307ipnsrms.Kzs_d4_ssn_mei)
                list_value.Add(_t307ipnsrms.Kzs_d4_ssn_shzi_mei)

                lists_value.Add(list_value)

                'リストBP一単位
                list_value = New List(Of Object)()
                list_value.Add(_t307ipnsrms.Kzs_d5_ssn_shri_mei)

                '譲渡の年月日
                Dim ys_d5_ssn_jyt_ymd As String = Nothing
                If _t307ipnsrms.Kzs_d5_ssn_jyt_date <> 99999999 AndAlso _
                    _t307ipnsrms.Kzs_d5_ssn_jyt_date IsNot Nothing Then
                    Dim commonPLayer As New KS02CommonPLayer
                    ys_d5_ssn_jyt_ymd = commonPLayer.EditYMD("yyyyMMdd", CStr(_t307ipnsrms.Kzs_d5_ssn_jyt_date), "gjjMMdd")
                End If
                list_value.Add(ys_d5_ssn_jyt_ymd)

                Dim ys_d5_ssn_null As String = Nothing
                If _t307ipnsrms.Kzs_d5_ssn_jyt_date = 99999999 Then
                    ys_d5_ssn_null = "継続"
                Else
                    ys_d5_ssn_null = Nothing
                End If
                list_value.Add(ys_d5_ssn_null)
                list_value.Add(_t307ipnsrms.Kzs_d5_ssn_trhk_kngk)
                list_value.Add(_t307ipnsrms.Kzs_d5_ssn_mei)
                list_value.Add(_t307ipnsrms.Kzs_d5_ssn_shzi_mei)

                lists_value.Add(list_value)

                '③譲渡所得等取得した資産名称
                Dim cjc00030Element As XElement = xElement.Element("CJC00030")
                ' The five rows are written with the CJC00030 child of xElement as their parent,
                ' not xElement itself. If that child does not exist, XElement.Element returns
                ' Nothing, and that Nothing is what gets passed on.
                SetElementValueList(cjc00030Element, list_element, list_repeat_count, list_format, lists_value)

                'リストAA
                'CJC00110（配当等）
                list_element = New List(Of String)()
                ' Fresh list objects are created rather than clearing the old ones. This leaves
                ' the lists handed to the CJC00030 call unchanged while the CJC00110 group is
                ' built.
                list_format = New List(Of String)()
                list_repeat_count = New List(Of Short)()
                lists_value = New List(Of List(Of Object))
                'リストBP
                '単位
                list_value = New List(Of Object)()

                ' The CJC00110 group has five columns, again described only while its first row is
                ' built. The amount uses MONEY and every other column uses WORD.
                list_element.Add("CJC00120")
                list_repeat_count.Add(0)
                list_format.Add("WORD")
                list_value.Add(_t307ipnsrms.Ysm_d1_ssn_mei)

                list_element.Add("CJC00130")
                list_repeat_count.Add(0)
                list_format.Add("WORD")
                list_value.Add(_t307ipnsrms.Ysm_d1_ssn_shzi_mei)

                list_element.Add("CJC00140")
                list_repeat_count.Add(0)
                list_format.Add("MONEY")
                list_value.Add(_t307ipnsrms.Ysm_d1_ssn_trhk_kngk)

                list_element.Add("CJC00150")
                list_repeat_count.Add(0)
                list_format.Add("WORD")
                list_value.Add(_t307ipnsrms.Ysm_d1_ssn_shri_mei)

                '支払の年月日
                list_element.Add("CJC00160")
                list_repeat_count.Add(0)
                list_format.Add("WORD")
                ' Unlike the first group, this date is added exactly as stored, with the WORD
                ' format. It gets no EditYMD conversion and no 99999999 check.
                list_value.Add(_t307ipnsrms.Ysm_d1_ssn_jyt_date)

                lists_value.Add(list_value)

                '2個目の（単位）
                list_value = New List(Of Object)()

                ' Rows 2 to 5 add the same five fields for d2 to d5, in the column order set by
                ' row 1: name, location name, amount, second name, then date.
                list_value.Add(_t307ipnsrms.Ysm_d2_ssn_mei)

                list_value.Add(_t307ipnsrms.Ysm_d2_ssn_shzi_mei)

                list_value.Add(_t307ipnsrms.Ysm_d2_ssn_trhk_kngk)

                list_value.Add(_t307ipnsrms.Ysm_d2_ssn_shri_mei)

                '支払の年月日
                list_value.Add(_t307ipnsrms.Ysm_d2_ssn_jyt_date)

                lists_value.Add(list_value)

                '3個目の（単位）
                list_value = New List(Of Object)()

                list_value.Add(_t307ipnsrms.Ysm_d3_ssn_mei)

                list_value.Add(_t307ipnsrms.Ysm_d3_ssn_shzi_mei)

                list_value.Add(_t307ipnsrms.Ysm_d3_ssn_trhk_kngk)

                list_value.Add(_t307ipnsrms.Ysm_d3_ssn_shri_mei)

                '支払の年月日
                list_value.Add(_t307ipnsrms.Ysm_d3_ssn_jyt_date)

                lists_value.Add(list_value)

                '4個目の(単位)
                list_value = New List(Of Object)()

                list_value.Add(_t307ipnsrms.Ysm_d4_ssn_mei)

                list_value.Add(_t307ipnsrms.Ysm_d4_ssn_shzi_mei)

                list_value.Add(_t307ipnsrms.Ysm_d4_ssn_trhk_kngk)

                list_value.Add(_t307ipnsrms.Ysm_d4_ssn_shri_mei)

                '支払の年月日
                list_value.Add(_t307ipnsrms.Ysm_d4_ssn_jyt_date)

                lists_value.Add(list_value)

                '5個目の(単位)
                list_value = New List(Of Object)()

                list_value.Add(_t307ipnsrms.Ysm_d5_ssn_mei)

                list_value.Add(_t307ipnsrms.Ysm_d5_ssn_shzi_mei)

                list_value.Add(_t307ipnsrms.Ysm_d5_ssn_trhk_kngk)

                list_value.Add(_t307ipnsrms.Ysm_d5_ssn_shri_mei)

                '支払の年月日
                list_value.Add(_t307ipnsrms.Ysm_d5_ssn_jyt_date)

                lists_value.Add(list_value)

                ' All five CJC00110 rows are written in one call, with the CJC00110 child of
                ' xElement as the parent.
                SetElementValueList(xElement.Element("CJC00110"), list_element, list_repeat_count, list_format, lists_value)

                '④入金口座の名称
                SetSingleElementValue(xElement, "CJC00190", 0, _t307ipnsrms.Knyu_kkn_mei, "WORD")

                '④入金口座の科目　普通
                If _t307ipnsrms.Knyu_kkn_kbn = 0 Then
                    ' Account kind 0 to 4 becomes "1" to "5". Any other value writes an empty
                    ' string rather than the Nothing used by the flag mappings above.
                    ks_knyu_kkn_kz_kbn_cd = "1"
                    '④入金口座の科目　当座
                ElseIf _t307ipnsrms.Knyu_kkn_kbn = 1 Then
                    ks_knyu_kkn_kz_kbn_cd = "2"
                    '④入金口座の科目　納税準備
                ElseIf _t307ipnsrms.Knyu_kkn_kbn = 2 Then
                    ks_knyu_kkn_kz_kbn_cd = "3"
                    '④入金口座の科目　貯蓄
                ElseIf _t307ipnsrms.Knyu_kkn_kbn = 3 Then
                    ks_knyu_kkn_kz_kbn_cd = "4"
                    '④入金口座の科目　投信
                ElseIf _t307ipnsrms.Knyu_kkn_kbn = 4 Then
                    ks_knyu_kkn_kz_kbn_cd = "5"
                Else
                    ks_knyu_kkn_kz_kbn_cd = ""
                End If
                SetSingleElementValue(xElement, "CJC00200", 0, ks_knyu_kkn_kz_kbn_cd, "FLAG")

                '④入金口座の支店／所　名称
                SetSingleElementValue(xElement, "CJC00210", 0, _t307ipnsrms.Knyu_kkn_stn_mei, "WORD")

                '④入金口座の支店／所　区分　支店
                If _t307ipnsrms.Knyu_kkn_hstn_kbn = 0 Then
                    ' Branch division 0 to 3 becomes "1" to "4", and 5 becomes "5". Every other
                    ' value falls through to the empty string written to CJC00220.
                    ks_knyu_kkn_hstn_kbn_cd = "1"
                ElseIf _t307ipnsrms.Knyu_kkn_hstn_kbn = 1 Then
                    '④入金口座の支店／所　区分　本店
                    ks_knyu_kkn_hstn_kbn_cd = "2"
                ElseIf _t307ipnsrms.Knyu_kkn_hstn_kbn = 2 Then
                    '④入金口座の支店／所　区分　支所
                    ks_knyu_kkn_hstn_kbn_cd = "3"
                ElseIf _t307ipnsrms.Knyu_kkn_hstn_kbn = 3 Then
                    '④入金口座の支店／所　区分　出張所
                    ks_knyu_kkn_hstn_kbn_cd = "4"
                ElseIf _t307ipnsrms.Knyu_kkn_hstn_kbn = 5 Then
                    '④入金口座の支店／所　区分　確認中
                    ks_knyu_kkn_hstn_kbn_cd = "5"
                Else
                    ks_knyu_kkn_hstn_kbn_cd = ""
                End If
                SetSingleElementValue(xElement, "CJC00220", 0, ks_knyu_kkn_hstn_kbn_cd, "FLAG")

                '④入金口座の預金名（科目　名称　コード化）
                If _t307ipnsrms.Knyu_kkn_ykn_mei = "普通" Then
                    ' The deposit-kind text is compared exactly against six names, which map in
                    ' order to "1" through "6".
                    km_knyu_kkn_ykn_cd = "1"
                    '④入金口座の預金名（科目　当座　コード化）
                ElseIf _t307ipnsrms.Knyu_kkn_ykn_mei = "当座" Then
                    km_knyu_kkn_ykn_cd = "2"
                    '④入金口座の預金名（科目　納税準備　コード化）
                ElseIf _t307ipnsrms.Knyu_kkn_ykn_mei = "納税準備" Then
                    km_knyu_kkn_ykn_cd = "3"
                    '④入金口座の預金名（科目　通知　コード化）
                ElseIf _t307ipnsrms.Knyu_kkn_ykn_mei = "通知" Then
                    km_knyu_kkn_ykn_cd = "4"
                    '④入金口座の預金名（科目　別段　コード化）
                ElseIf _t307ipnsrms.Knyu_kkn_ykn_mei = "別段" Then
                    km_knyu_kkn_ykn_cd = "5"
                    '④入金口座の預金名（科目　貯蓄　コード化）
                ElseIf _t307ipnsrms.Knyu_kkn_ykn_mei = "貯蓄" Then
                    km_knyu_kkn_ykn_cd = "6"
                ElseIf _t307ipnsrms.Knyu_kkn_ykn_mei = "" OrElse _t307ipnsrms.Knyu_kkn_ykn_mei Is Nothing Then
                Else
                    '④入金口座の預金名（科目　その他　コード化）
                    km_knyu_kkn_ykn_cd = "9"
                End If
                ' Blank text, meaning Nothing or an empty string (VB string = treats them as
                ' equal), is caught by the empty branch before the Else and leaves the code
                ' Nothing. Any other unlisted, non-blank text becomes "9". For example, 通知 gives
                ' "4" and 外貨 gives "9".
                SetSingleElementValue(xElement, "CJC00230", 0, km_knyu_kkn_ykn_cd, "FLAG")

                '④入金口座の預金名（科目　番号）
                '口座番号を設定する
                If String.Equals(_t307ipnsrms.Knyu_kkn_mei, "") _
                    AndAlso String.Equals(_t307ipnsrms.Knyu_kkn_ykn_mei, "") _
                    AndAlso String.Equals(_t307ipnsrms.Knyu_kkn_koza_no, "") Then
                    ' String.Equals with "" is True only for an actual empty string, not for
                    ' Nothing. So Knyu_kkn_ychkn_no is used only when the name, the deposit-kind
                    ' text and the account number are all empty strings. If any of them is Nothing
                    ' or non-empty, Knyu_kkn_koza_no is used.
                    ks_knyu_kkn_kz_no = _t307ipnsrms.Knyu_kkn_ychkn_no
                Else
                    ks_knyu_kkn_kz_no = _t307ipnsrms.Knyu_kkn_koza_no
                End If
                ' Whichever number was chosen is written to CJC00240 as WORD text. The two items
                ' that follow are also plain single WORD values, taken directly from the record.
                SetSingleElementValue(xElement, "CJC00240", 0, ks_knyu_kkn_kz_no, "WORD")
                '▼===================== 2023/05/10 #84732対応 ADD START =======================
                '（特定口座源泉徴収）銘柄
                SetSingleElementValue(xElement, "CJC00260", 0, _t307ipnsrms.Tkngys_mei, "WORD")

                '（特定口座源泉徴収）株式数等
                SetSingleElementValue(xElement, "CJC00270", 0, _t307ipnsrms.Tkngys_shzi_mei, "WORD")
                '▲===================== 2023/05/10 #84732対応 ADD END   =======================


            Catch ex As Exception
                '例外が発生した時の処理
                Throw
            Finally
                'メソッドの終了ログ
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

    End Module
End Namespace
