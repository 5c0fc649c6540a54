' Builds the contents of a passed XElement from the fields of the module-level record
' _t307ipnsrms. Classification values become flag codes, money and word fields are copied through,
' and two repeating groups of five rows each are assembled. Single fields go through
' SetSingleElementValue and repeating groups through SetElementValueList; each is given a
' child-element name, a minimum-count value and a type tag such as WORD, MONEY, DATE or FLAG.
' SetDirectElementValue shows how such a tag decides the final element text: a missing value
' removes the element or leaves it empty depending on the minimum count, WORD text is
' round-tripped through Shift-JIS, and the tag "-" removes the element. _t307ipnsrms must be
' loaded before SetEleSHC025_2 runs, and both methods log their start and end through _logger.
Imports BRACommon
Imports Cylelix.BRA.BRABox.DataAccess
Imports Cylelix.BRA.BRABox.Util
Imports Cylelix.BRA.BRABox.ZenginNet.Common
Imports Cylelix.BRA.BRABox.ZenginNet.DataBank.JFDataBank
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.TjrMain
Imports BRACommon.BRAMessageDialog
Imports Cylelix.BRA.BRABox
Imports Cylelix.BRA.BRABox.DataBank
Imports Cylelix.BRA.BRABox.Util.CustomEncode
Imports Cylelix.BRA.BRABox.Util.Data
Imports Cylelix.BRA.BRABox.Util.Date
Imports System.IO.Ports
Imports System.Text

Partial Public Module KS02TjRkModule


#Region "ログファイル名指定"

#End Region
#Region "他社振込"

#Region "処理ブロック10:他社振込(依頼人自署)設定処理"

    ''' <summary>
    ''' Writes the block's fields in a fixed order, reading only from _t307ipnsrms, so the element's
    ''' final shape depends on which values are Nothing or empty when they are handed to the
    ''' helpers.
    ''' </summary>
    Private Sub SetEleSHC025_2(ByRef xElement As XElement)
        Const METHOD_NAME As String = NameOf(SetEleSHC025_2)
        Try

            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            Dim strTUKSKHSTKISH_UMU1 As String = Nothing
            Dim strTUKSKHSTKISH_UMU2 As String = Nothing
            Dim strTUKSKHSTKISH_UMU3 As String = Nothing

            Dim strJUCHUU_SHINKI_SS_KB As String = Nothing

            '取引序数部（申込）
            Dim strTRHKJS_MEI1 As String = Nothing
            Dim strTRHKJS_MEI2 As String = Nothing
            Dim strTRHKJS_MEI3 As String = Nothing
            Dim strTRHKJS_MEI4 As String = Nothing
            Dim strTRHKJS_MEI5 As String = Nothing

            Dim strKETUGOUSAKI1_POSTAL As String = Nothing

            'validationチェック必須項目可変処理
            If _t307ipnsrms.Kri_kbn = 0 Then
                strJUCHUU_SHINKI_SS_KB = "1"
            ElseIf _t307ipnsrms.Kri_kbn = 1 Then
                strJUCHUU_SHINKI_SS_KB = "2"
            Else
                strJUCHUU_SHINKI_SS_KB = ""
            End If
            ' Kri_kbn is mapped to a flag code: 0 gives "1", 1 gives "2", and any other value
            ' gives an empty string, which is still passed on with the FLAG tag rather than
            ' skipped. The same three-way mapping is repeated below for Tngz_kri_kbn and
            ' Ktsn_kri_kbn.
            SetSingleElementValue(xElement, "CJD00020", 0, strJUCHUU_SHINKI_SS_KB, "FLAG")

            '取引金額（新たに生じる再振替手数料）
            '振込金額部
            SetSingleElementValue(xElement, "CJD00050", 0, _t307ipnsrms.Jgy_shir_ksnshtk_kngk, "MONEY")
            '（実勢）追加部
            '他行宛振込部
            '給与振込部
            SetSingleElementValue(xElement, "CJD00060", 0, _t307ipnsrms.Jgy_shir_kzgai_sir_kngk, "MONEY")
            '普通預金
            '給与（手数料部）
            SetSingleElementValue(xElement, "CJD00090", 0, _t307ipnsrms.Jgy_keh_ksnshtk_kngk, "MONEY")
            '給与（金額部）
            SetSingleElementValue(xElement, "CJD00100", 0, _t307ipnsrms.Jgy_keh_kzgai_sir_kngk, "MONEY")
            '特殊（手数料部）
            SetSingleElementValue(xElement, "CJD00130", 0, _t307ipnsrms.Jgy_ktssn_ksnshtk_kngk, "MONEY")
            '特殊（金額部）
            SetSingleElementValue(xElement, "CJD00140", 0, _t307ipnsrms.Jgy_ktssn_kzgai_sir_kngk, "MONEY")

            '賞与振込部
            '普通預金
            '給与（手数料部）
            SetSingleElementValue(xElement, "CJD00220", 0, _t307ipnsrms.Fdsn_keh_ksnshtk_kngk, "MONEY")
            '給与（金額部）
            SetSingleElementValue(xElement, "CJD00230", 0, _t307ipnsrms.Fdsn_keh_kzgai_sir_kngk, "MONEY")
            '特殊（手数料部）
            SetSingleElementValue(xElement, "CJD00260", 0, _t307ipnsrms.Fdsn_ktssn_ksnshtk_kngk, "MONEY")
            '特殊（金額部）
            SetSingleElementValue(xElement, "CJD00270", 0, _t307ipnsrms.Fdsn_ktssn_kzgai_sir_kngk, "MONEY")

            'ＮＮＳ振込部
            'ＮＮＳ事業所名
            SetSingleElementValue(xElement, "CJD00340", 0, _t307ipnsrms.Nni_jgy_mei, "WORD")
            '普通預金
            '給与（手数料部）
            SetSingleElementValue(xElement, "CJD00360", 0, _t307ipnsrms.Nni_shir_ksnshtk_kngk, "MONEY")
            '給与（金額部）
            SetSingleElementValue(xElement, "CJD00370", 0, _t307ipnsrms.Nni_shir_kzgai_sir_kngk, "MONEY")
            '特殊（手数料部）
            SetSingleElementValue(xElement, "CJD00400", 0, _t307ipnsrms.Nni_keh_ksnshtk_kngk, "MONEY")
            '特殊（金額部）
            SetSingleElementValue(xElement, "CJD00410", 0, _t307ipnsrms.Nni_keh_kzgai_sir_kngk, "MONEY")

            '総合振込部
            '普通預金
            '給与（手数料部）
            SetSingleElementValue(xElement, "CJD00440", 0, _t307ipnsrms.Nni_ktssn_ksnshtk_kngk, "MONEY")
            '給与（金額部）
            SetSingleElementValue(xElement, "CJD00450", 0, _t307ipnsrms.Nni_ktssn_kzgai_sir_kngk, "MONEY")

            'デジタル金額部 修正
            SetSingleElementValue(xElement, "CJD00520", 0, _t307ipnsrms.Sjrkojz_kngk, "MONEY")

            ''取引序数部【申込】
            If _t307ipnsrms.Tngz_kri_kbn = 0 Then
                strTUKSKHSTKISH_UMU1 = "1"
            ElseIf _t307ipnsrms.Tngz_kri_kbn = 1 Then
                strTUKSKHSTKISH_UMU1 = "2"
            Else
                strTUKSKHSTKISH_UMU1 = ""
            End If
            ' Tngz_kri_kbn uses the same mapping. The UMU1 variable is reused here and for later
            ' rows, which works because each value is added to its list before the variable is
            ' overwritten.
            SetSingleElementValue(xElement, "CJD00540", 0, strTUKSKHSTKISH_UMU1, "FLAG")

            '繰返部情報
            Dim aryElements As New List(Of String)
            ' These lists describe one repeating group. aryElements, aryMinKaisu and
            ' aryAttributeNames are parallel column definitions, and aryElementValues holds one
            ' inner list per row whose entries must follow the same column order.
            Dim aryAttributeNames As New List(Of String)
            Dim aryMinKaisu As New List(Of Short)
            Dim aryElementValues As New List(Of List(Of Object))
            Dim arrValue As New List(Of Object)

            ' Column definitions are added only while the first row is filled, giving seven
            ' columns from CJD00560 to CJD00610. Rows two to five add values alone, so adding or
            ' reordering a column means changing every row.
            aryElements.Add("CJD00560")
            aryMinKaisu.Add(0)
            aryAttributeNames.Add("WORD")
            arrValue.Add(_t307ipnsrms.Tngz_d1_ssn_shri_mei)
            ' A date of 99999999 or Nothing leaves the date column Nothing; any other value is
            ' reformatted by EditYMD from the yyyyMMdd pattern into the gjjMMdd pattern.
            If _t307ipnsrms.Tngz_d1_ssn_shtk_date = 99999999 OrElse _
                    _t307ipnsrms.Tngz_d1_ssn_shtk_date Is Nothing Then
                strTUKSKHSTKISH_UMU2 = Nothing
            Else
                strTUKSKHSTKISH_UMU2 = (New KS02CommonPLayer).EditYMD("yyyyMMdd",
                                                                    _t307ipnsrms.Tngz_d1_ssn_shtk_date, "gjjMMdd")
            End If
            aryElements.Add("CJD00570")
            aryMinKaisu.Add(0)
            aryAttributeNames.Add("DATE")
            arrValue.Add(strTUKSKHSTKISH_UMU2)
            ' The 99999999 case is carried by the next column instead: it receives the literal
            ' "継続" while the date column stays Nothing, and a real date leaves this column
            ' Nothing. So 99999999 yields (Nothing, "継続"), and a yyyyMMdd value yields (formatted
            ' date, Nothing).
            If _t307ipnsrms.Tngz_d1_ssn_shtk_date = 99999999 Then
                strTRHKJS_MEI1 = "継続"
            Else
                strTRHKJS_MEI1 = Nothing
            End If
            aryElements.Add("CJD00580")
            aryMinKaisu.Add(0)
            aryAttributeNames.Add("WORD")
            arrValue.Add(strTRHKJS_MEI1)
            aryElements.Add("CJD00590")
            aryMinKaisu.Add(0)
            aryAttributeNames.Add("MONEY")
            arrValue.Add(_t307ipnsrms.Tngz_d1_ssn_trhk_kngk)
            aryElements.Add("CJD00595")
            aryMinKaisu.Add(0)
            aryAttributeNames.Add("WORD")
            arrValue.Add(_t307ipnsrms.Tngz_d1_ssn_trk_no)
            aryElements.Add("CJD00600")
            aryMinKaisu.Add(0)
            aryAttributeNames.Add("WORD")
            arrValue.Add(_t307ipnsrms.Tngz_d1_ssn_mei)
            aryElements.Add("CJD00610")
            aryMinKaisu.Add(0)
            aryAttributeNames.Add("WORD")
            arrValue.Add(_t307ipnsrms.Tngz_d1_ssn_shzi_mei)
            aryElementValues.Add(arrValue)
            ' A fresh list starts each row; adding to the old one would alter the row already
            ' stored in aryElementValues, since that list object is referenced there.
            arrValue = New List(Of Object)
            arrValue.Add(_t307ipnsrms.Tngz_d2_ssn_shri_mei)
            If _t307ipnsrms.Tngz_d2_ssn_shtk_date = 99999999 OrElse _
                    _t307ipnsrms.Tngz_d2_ssn_shtk_date Is Nothing Then
                strTUKSKHSTKISH_UMU1 = Nothing
            Else
                strTUKSKHSTKISH_UMU1 = (New KS02CommonPLayer).EditYMD("yyyyMMdd",
                                                                    _t307ipnsrms.Tngz_d2_ssn_shtk_date, "gjjMMdd")
            End If
            arrValue.Add(strTUKSKHSTKISH_UMU1)
            If _t307ipnsrms.Tngz_d2_ssn_shtk_date = 99999999 Then
                strTRHKJS_MEI2 = "継続"
            Else
                strTRHKJS_MEI2 = Nothing
            End If
            arrValue.Add(strTRHKJS_MEI2)
            arrValue.Add(_t307ipnsrms.Tngz_d2_ssn_trhk_kngk)
            arrValue.Add(_t307ipnsrms.Tngz_d2_ssn_trk_no)
            arrValue.Add(_t307ipnsrms.Tngz_d2_ssn_mei)
            arrValue.Add(_t307ipnsrms.Tngz_d2_ssn_shzi_mei)
            aryElementValues.Add(arrValue)
            arrValue = New List(Of Object)
            arrValue.Add(_t307ipnsrms.Tngz_d3_ssn_shri_mei)
            If _t307ipnsrms.Tngz_d3_ssn_shtk_date = 99999999 OrElse _
                    _t307ipnsrms.Tngz_d3_ssn_shtk_date Is Nothing Then
                strTUKSKHSTKISH_UMU3 = Nothing
            Else
                strTUKSKHSTKISH_UMU3 = (New KS02CommonPLayer).EditYMD("yyyyMMdd",
                                                                    _t307ipnsrms.Tngz_d3_ssn_shtk_date, "gjjMMdd")
            End If
            arrValue.Add(strTUKSKHSTKISH_UMU3)
            If _t307ipnsrms.Tngz_d3_ssn_shtk_date = 99999999 Then
                strTRHKJS_MEI3 = "継続"
            Else
                strTRHKJS_MEI3 = Nothing
            End If
            arrValue.Add(strTRHKJS_MEI3)
            arrValue.Add(_t307ipnsrms.Tngz_d3_ssn_trhk_kngk)
            arrValue.Add(_t307ipnsrms.Tngz_d3_ssn_trk_no)
            arrValue.Add(_t307ipnsrms.Tngz_d3_ssn_mei)
            arrValue.Add(_t307ipnsrms.Tngz_d3_ssn_shzi_mei)
            aryElementValues.Add(arrValue)
            arrValue = New List(Of Object)
            arrValue.Add(_t307ipnsrms.Tngz_d4_ssn_shri_mei)
            If _t307ipnsrms.Tngz_d4_ssn_shtk_date = 99999999 OrElse _
                    _t307ipnsrms.Tngz_d4_ssn_shtk_date Is Nothing Then
                strTUKSKHSTKISH_UMU1 = Nothing
            Else
                strTUKSKHSTKISH_UMU1 = (New KS02CommonPLayer).EditYMD("yyyyMMdd",
                                                                    _t307ipnsrms.Tngz_d4_ssn_shtk_date, "gjjMMdd")
            End If
            arrValue.Add(strTUKSKHSTKISH_UMU1)
            If _t307ipnsrms.Tngz_d4_ssn_shtk_date = 99999999 Then
                strTRHKJS_MEI4 = "継続"
            Else
                strTRHKJS_MEI4 = Nothing
            End If
            arrValue.Add(strTRHKJS_MEI4)
            arrValue.Add(_t307ipnsrms.Tngz_d4_ssn_trhk_kngk)
            arrValue.Add(_t307ipnsrms.Tngz_d4_ssn_trk_no)
            arrValue.Add(_t307ipnsrms.Tngz_d4_ssn_mei)
            arrValue.Add(_t307ipnsrms.Tngz_d4_ssn_shzi_mei)
            aryElementValues.Add(arrValue)
            arrValue = New List(Of Object)
            arrValue.Add(_t307ipnsrms.Tngz_d5_ssn_shri_mei)
            If _t307ipnsrms.Tngz_d5_ssn_shtk_date = 99999999 OrElse _
                    _t307ipnsrms.Tngz_d5_ssn_shtk_date Is Nothing Then
                strTUKSKHSTKISH_UMU3 = Nothing
            Else
                strTUKSKHSTKISH_UMU3 = (New KS02CommonPLayer).EditYMD("yyyyMMdd",
                                                                    _t307ipnsrms.Tngz_d5_ssn_shtk_date, "gjjMMdd")
            End If
            arrValue.Add(strTUKSKHSTKISH_UMU3)
            If _t307ipnsrms.Tngz_d5_ssn_shtk_date = 99999999 Then
                strTRHKJS_MEI5 = "継続"
            Else
                strTRHKJS_MEI5 = Nothing
            End If
            arrValue.Add(strTRHKJS_MEI5)
            arrValue.Add(_t307ipnsrms.Tngz_d5_ssn_trhk_kngk)
            arrValue.Add(_t307ipnsrms.Tngz_d5_ssn_trk_no)
            arrValue.Add(_t307ipnsrms.Tngz_d5_ssn_mei)
            arrValue.Add(_t307ipnsrms.Tngz_d5_ssn_shzi_mei)
            aryElementValues.Add(arrValue)
            ' The five collected rows are written under the CJD00550 child; xElement.Element
            ' returns Nothing if no such child exists.
            SetElementValueList(xElement.Element("CJD00550"), aryElements, aryMinKaisu, aryAttributeNames, _
                                                aryElementValues)

            '結果連絡依頼部
            If _t307ipnsrms.Ktsn_kri_kbn = 0 Then
                strKETUGOUSAKI1_POSTAL = "1"
            ElseIf _t307ipnsrms.Ktsn_kri_kbn = 1 Then
                strKETUGOUSAKI1_POSTAL = "2"
            Else
                strKETUGOUSAKI1_POSTAL = ""
            End If
            ' Ktsn_kri_kbn follows the same 0 to "1", 1 to "2", otherwise empty mapping as the
            ' other classification flags.
            SetSingleElementValue(xElement, "CJD00630", 0, strKETUGOUSAKI1_POSTAL, "FLAG")

            ''依頼人名 同様
            aryElements = New List(Of String)
            aryAttributeNames = New List(Of String)
            aryMinKaisu = New List(Of Short)
            aryElementValues = New List(Of List(Of Object))
            arrValue = New List(Of Object)
            '依頼人名１
            aryElements.Add("CJD00650")
            aryMinKaisu.Add(0)
            aryAttributeNames.Add("WORD")
            arrValue.Add(_t307ipnsrms.D1_ssn_shri_mei)
            ' This group has six columns and no literal column. A date is converted only when it
            ' is not Nothing, and 99999999 gets no special handling here, so it is passed to
            ' EditYMD like any other value.
            If _t307ipnsrms.D1_ssn_shtk_date IsNot Nothing Then
                strTUKSKHSTKISH_UMU1 = (New KS02CommonPLayer).EditYMD("yyyyMMdd",
                                                _t307ipnsrms.D1_ssn_shtk_date, "gjjMMdd")
            Else
                strTUKSKHSTKISH_UMU1 = Nothing
            End If
            aryElements.Add("CJD00660")
            aryMinKaisu.Add(0)
            aryAttributeNames.Add("DATE")
            arrValue.Add(strTUKSKHSTKISH_UMU1)

            aryElements.Add("CJD00670")
            aryMinKaisu.Add(0)
            aryAttributeNames.Add("MONEY")
            arrValue.Add(_t307ipnsrms.D1_ssn_trhk_kngk)

            aryElements.Add("CJD00675")
            aryMinKaisu.Add(0)
            aryAttributeNames.Add("WORD")
            arrValue.Add(_t307ipnsrms.D1_ssn_trk_no)

            aryElements.Add("CJD00680")
            aryMinKaisu.Add(0)
            aryAttributeNames.Add("WORD")
            arrValue.Add(_t307ipnsrms.D1_ssn_mei)

            aryElements.Add("CJD00690")
            aryMinKaisu.Add(0)
            aryAttributeNames.Add("WORD")
            arrValue.Add(_t307ipnsrms.D1_ssn_shzi_mei)
            ' Only this first row defines columns, CJD00650 to CJD00690; rows two to five below
            ' must add their six values in the same order.
            aryElementValues.Add(arrValue)

            '依頼人名２
            arrValue = New List(Of Object)
            arrValue.Add(_t307ipnsrms.D2_ssn_shri_mei)
            If _t307ipnsrms.D2_ssn_shtk_date IsNot Nothing Then
                strTUKSKHSTKISH_UMU2 = (New KS02CommonPLayer).EditYMD("yyyyMMdd",
                                                _t307ipnsrms.D2_ssn_shtk_date, "gjjMMdd")
            Else
                strTUKSKHSTKISH_UMU2 = Nothing
            End If
            arrValue.Add(strTUKSKHSTKISH_UMU2)
            arrValue.Add(_t307ipnsrms.D2_ssn_trhk_kngk)
            arrValue.Add(_t307ipnsrms.D2_ssn_trk_no)
            arrValue.Add(_t307ipnsrms.D2_ssn_mei)
            arrValue.Add(_t307ipnsrms.D2_ssn_shzi_mei)
            aryElementValues.Add(arrValue)

            '依頼人名３
            arrValue = New List(Of Object)
            arrValue.Add(_t307ipnsrms.D3_ssn_shri_mei)
            If _t307ipnsrms.D3_ssn_shtk_date IsNot Nothing Then
                strTUKSKHSTKISH_UMU3 = (New KS02CommonPLayer).EditYMD("yyyyMMdd",
                                                _t307ipnsrms.D3_ssn_shtk_date, "gjjMMdd")
            Else
                strTUKSKHSTKISH_UMU3 = Nothing
            End If
            arrValue.Add(strTUKSKHSTKISH_UMU3)
            arrValue.Add(_t307ipnsrms.D3_ssn_trhk_kngk)
            arrValue.Add(_t307ipnsrms.D3_ssn_trk_no)
            arrValue.Add(_t307ipnsrms.D3_ssn_mei)
            arrValue.Add(_t307ipnsrms.D3_ssn_shzi_mei)
            aryElementValues.Add(arrValue)

            '依頼人名４
            arrValue = New List(Of Object)
            arrValue.Add(_t307ipnsrms.D4_ssn_shri_mei)
            If _t307ipnsrms.D4_ssn_shtk_date IsNot Nothing Then
                strTUKSKHSTKISH_UMU1 = (New KS02CommonPLayer).EditYMD("yyyyMMdd",
                                                _t307ipnsrms.D4_ssn_shtk_date, "gjjMMdd")
            Else
                strTUKSKHSTKISH_UMU1 = Nothing
            End If
            arrValue.Add(strTUKSKHSTKISH_UMU1)
            arrValue.Add(_t307ipnsrms.D4_ssn_trhk_kngk)
            arrValue.Add(_t307ipnsrms.D4_ssn_trk_no)
            arrValue.Add(_t307ipnsrms.D4_ssn_mei)
            arrValue.Add(_t307ipnsrms.D4_ssn_shzi_mei)
            aryElementValues.Add(arrValue)

            '依頼人名５
            arrValue = New List(Of Object)
            arrValue.Add(_t307ipnsrms.D5_ssn_shri_mei)
            If _t307ipnsrms.D5_ssn_shtk_date IsNot Nothing Then
                strTUKSKHSTKISH_UMU3 = (New KS02CommonPLayer).EditYMD("yyyyMMdd",
                                                _t307ipnsrms.D5_ssn_shtk_date, "gjjMMdd")
            Else
                strTUKSKHSTKISH_UMU3 = Nothing
            End If
            arrValue.Add(strTUKSKHSTKISH_UMU3)
            arrValue.Add(_t307ipnsrms.D5_ssn_trhk_kngk)
            arrValue.Add(_t307ipnsrms.D5_ssn_trk_no)
            arrValue.Add(_t307ipnsrms.D5_ssn_mei)
            arrValue.Add(_t307ipnsrms.D5_ssn_shzi_mei)
            aryElementValues.Add(arrValue)

            ' Rows two to five reuse the column definitions built while the first row was filled;
            ' all five rows are written under the CJD00640 child.
            SetElementValueList(xElement.Element("CJD00640"), aryElements, aryMinKaisu, aryAttributeNames, _
                                aryElementValues)

            '重複対象日付
            If _t307ipnsrms.Tksh_jjo_date IsNot Nothing Then
                ' "1231" is appended so that the value fits the yyyyMMdd input pattern, which
                ' means Tksh_jjo_date is expected to supply the four-digit year alone: a year yyyy
                ' becomes yyyy1231 before EditYMD formats it with the gjj pattern.
                ' strJUCHUU_SHINKI_SS_KB is reused here only to hold that result.
                strJUCHUU_SHINKI_SS_KB = (New KS02CommonPLayer).EditYMD("yyyyMMdd", _t307ipnsrms.Tksh_jjo_date &
                    "1231", "gjj")
            Else
                strJUCHUU_SHINKI_SS_KB = Nothing
            End If
            SetSingleElementValue(xElement, "CJE00010", 0, strJUCHUU_SHINKI_SS_KB, "DATE")
            '重複対象事業所名
            SetSingleElementValue(xElement, "CJE00020", 0, _t307ipnsrms.Tksh_jjo_mei, "WORD")

        Catch
            ' The bare Throw keeps the original stack trace, and Finally still logs METHOD_END.
            Throw
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
#End Region

#End Region
#Region "変換関連共通ロジック"
    ''' <summary>
    ''' 電文要素への直接取込処理
    ''' </summary>
    ''' <param name="xElement">設定対象となる要素</param>
    ''' <param name="minKaisu">電文上転送必要となる個所</param>
    ''' <param name="nodeValue">その要素に設定する値</param>
    ''' <param name="nodeType">その要素が保持する型</param>
    Private Sub SetDirectElementValue(ByRef xElement As XElement, ByVal minKaisu As Short,
                                                      ByVal nodeValue As Object, Optional ByVal nodeType As String = "-")

        ' Sets one element's text from nodeValue according to nodeType. minKaisu decides what an
        ' absent value does: 0 removes the element from its parent, and any other value keeps it
        ' with empty text. A tag not listed in the Select Case leaves the element untouched.
        Const METHOD_NAME As String = NameOf(SetDirectElementValue)
        Dim sjisByte As Byte()
        Dim braStr As BRAString
        Dim commonPLayer As KS02CommonPLayer
        ' The encoding is built on each call. Characters that cannot be encoded are replaced by
        ' the replacement fallback, while invalid bytes on decoding raise an exception through
        ' DecoderExceptionFallback.
        Dim decExcep As DecoderExceptionFallback = New DecoderExceptionFallback
        Dim encoderfallback1 As EncoderFallback = EncoderFallback.ReplacementFallback
        Dim encGrobal As Encoding = System.Text.Encoding.GetEncoding("shift-jis", encoderfallback1, decExcep)

        Try

            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            ' Nothing is handled before the type switch, so this rule applies to every tag,
            ' including MONEY and DATE, which have no empty-string check of their own.
            If nodeValue Is Nothing Then
                ' XElement.Remove detaches the node from its parent and throws if the element has
                ' none, so callers must pass an attached element.
                If minKaisu = 0 Then
                    '繰り返し条件が完全であればもし値が無ければ削除
                    xElement.Remove()
                Else
                    '空欄を設置する
                    xElement.Value = ""
                End If
                Exit Sub
            End If

            Select Case nodeType
                Case "WORD"
                    ' An empty string is treated like Nothing only when minKaisu is 0; with a
                    ' nonzero count the empty text is written. "".Equals returns False for
                    ' non-string values, so an empty value of another type never triggers removal.
                    If "".Equals(nodeValue) AndAlso minKaisu = 0 Then
                        '繰り返し条件が完全であればもし値が無ければ削除
                        xElement.Remove()
                        Exit Sub
                    End If
                    '新コード帳票文字不正文字チェック
                    Call check_IllCharacters(nodeValue)

                    ' The wrapper is built after check_IllCharacters has run on the original
                    ' object, and ConvertKatakanaHankakuToZenkaku changes this wrapper before its
                    ' text is encoded.
                    braStr = New BRAString(nodeValue)
                    ' Clearing first means that if a later step throws, the element is left empty
                    ' rather than holding its previous text.
                    xElement.Value = ""
                    ''日付から専俉紙ダメだったので再変換処理
                    braStr.ConvertKatakanaHankakuToZenkaku()   '半角カナから全角カナに変換 date:20180517

                    ' Encoding to Shift-JIS and decoding back turns each character the encoding
                    ' cannot represent into the fallback's replacement text. As a result, only
                    ' Shift-JIS-representable characters reach the element.
                    sjisByte = encGrobal.GetBytes(braStr.ToString())
                    xElement.Value = encGrobal.GetString(sjisByte)

                Case "WORD_MONEY"
                    If "".Equals(nodeValue) AndAlso minKaisu = 0 Then
                        '繰り返し条件が完全であればもし値が無ければ削除
                        xElement.Remove()
                        Exit Sub
                    End If
                    ' WORD_MONEY text comes from EditKingaku on a new KS02CommonPLayer, so the
                    ' formatting rules live there.
                    commonPLayer = New KS02CommonPLayer
                    xElement.Value = commonPLayer.EditKingaku(nodeValue)

                ' TELNUMBER, POSTAL_CD, FLAG and NUMBER share one rule: an empty string with
                ' minKaisu 0 removes the element; otherwise the value is assigned as given.
                Case "TELNUMBER"
                    If "".Equals(nodeValue) AndAlso minKaisu = 0 Then
                        '繰り返し条件が完全であればもし値が無ければ削除
                        xElement.Remove()
                        Exit Sub
                    End If
                    xElement.Value = nodeValue

                Case "POSTAL_CD"
                    If "".Equals(nodeValue) AndAlso minKaisu = 0 Then
                        '繰り返し条件が完全であればもし値が無ければ削除
                        xElement.Remove()
                        Exit Sub
                    End If
                    xElement.Value = nodeValue

                ' MONEY and DATE are written as given with no empty-string check, so an empty
                ' string remains as an empty element even when minKaisu is 0.
                Case "MONEY"
                    xElement.Value = nodeValue

                Case "DATE"
                    xElement.Value = nodeValue

                Case "FLAG"
                    If "".Equals(nodeValue) AndAlso minKaisu = 0 Then
                        '繰り返し条件が完全であればもし値が無ければ削除
                        xElement.Remove()
                        Exit Sub
                    End If
                    xElement.Value = nodeValue

                Case "NUMBER"
                    If "".Equals(nodeValue) AndAlso minKaisu = 0 Then
                        '繰り返し条件が完全であればもし値が無ければ削除
                        xElement.Remove()
                        Exit Sub
                    End If
                    xElement.Value = nodeValue

                ' "-" is the default when nodeType is omitted, and it removes the element
                ' regardless of nodeValue or minKaisu.
                Case "-"
                    ''他フォーマッタに処理を行わせれるために削除する 2007/01/27
                    xElement.Remove()
                    Exit Sub
            End Select

        Catch
            ' Exceptions propagate unchanged; the Finally block still logs the end and clears the
            ' locals.
            Throw
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
            sjisByte = Nothing
            braStr = Nothing
            commonPLayer = Nothing
        End Try

    End Sub

#End Region

End Module
