' Copies fields of the module-level record _t307ipnsrms into one XML data block. Single values go
' to named child elements through SetSingleElementValue, each with a type tag: FLAG, MONEY, WORD
' or DATE. Two repeating groups are built as parallel lists of column names, data-type codes, type
' tags and value rows, and handed to SetElementValueList under CJD00550 and CJD00640. Dates stored
' as yyyyMMdd numbers are passed to KS02CommonPLayer.EditYMD with an era-based output format.
' _t307ipnsrms and _logger are shared module state and must be set before SetEleSHC025_2 runs.
Imports System.Reflection

Namespace Player
''' <summary>
''' 受療情報データファイルのデータブロックを編集するモジュール
''' </summary>
Partial Public Module KS02TjRkModule

    ''' <summary>
    ''' SHC025,SHC026
    ''' </summary>
    Private Sub SetEleSHC025_2(ByRef xElement As XElement)

        ' The method name is captured once, so the start and end log entries carry the same label.
        Dim methodName As String = MethodBase.GetCurrentMethod.Name

        ' The Finally block writes METHOD_END whether the block succeeds or throws.
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            Dim commonPLayer As KS02CommonPLayer

            '扱い区分
            Dim handlePart As String = Nothing
            '扱い区分(自己・家族)
            Dim gensaoHantei As String = Nothing
            ' Holds the flag for CJD00540, mapped from Tngz_kri_kbn the same way handlePart is
            ' mapped from Kri_kbn.
            Dim beforeReading As String = Nothing
            ' Holds the era-year text written to CJE00010, or Nothing when Tksh_jjo_date is empty.
            Dim boshi As String = Nothing

            ' jiko_JissuInfo_no1 to no5 hold the formatted dates for rows 1 to 5 of the CJD00640
            ' group.
            Dim jiko_JissuInfo_no1 As String = Nothing
            Dim jiko_JissuInfo_no2 As String = Nothing
            Dim jiko_JissuInfo_no3 As String = Nothing
            Dim jiko_JissuInfo_no4 As String = Nothing
            Dim jiko_JissuInfo_no5 As String = Nothing

            ' These four lists travel together into SetElementValueList. The first three have one
            ' entry per column. ktKunrenDataList has one inner list per repeated row, and its
            ' values must follow the column order.
            Dim ktKunrenInfoListAll As List(Of String)
            Dim ktKunrenInfoTypeListAll As List(Of String)
            Dim ktKunrenDataTypeList As List(Of Short)
            Dim ktKunrenDataList As List(Of List(Of Object))

            ' Holds the values of the row being built. A new list is created for each row, because
            ' the outer list keeps a reference to it.
            Dim ktKunrenInfoList As List(Of Object)

            Dim xe As XElement
            ' Reused comparison value. It is set back to 0 before each of the three 0/1 flag
            ' mappings.
            Dim int2 As Integer = 0

            '扱い区分
            If _t307ipnsrms.Kri_kbn = int2 Then
                ' Code 0 maps to flag "1", code 1 maps to "2", and any other code maps to an empty
                ' string.
                handlePart = "1"
            Else
                ' int2 now holds 1 for the second test; later blocks rely on resetting it to 0
                ' first.
                int2 = 1

                If _t307ipnsrms.Kri_kbn = int2 Then
                    handlePart = "2"
                Else
                    handlePart = ""
                End If
            End If
            ' Every single-value write in this method passes index 0; only the element name, value
            ' and type tag change.
            SetSingleElementValue(xElement, "CJD00020", 0, handlePart, "FLAG")

            '000050                         (自己)総費用額
            SetSingleElementValue(xElement, "CJD00050", 0,
                                  _t307ipnsrms.Jgy_shir_ksnshtk_kngk, "MONEY")
            '000060                         (自己)療養費払い請求額
            SetSingleElementValue(xElement, "CJD00060", 0,
                                  _t307ipnsrms.Jgy_shir_kzgai_sir_kngk, "MONEY")
            '000090                         (家族)総費用額
            SetSingleElementValue(xElement, "CJD00090", 0,
                                  _t307ipnsrms.Jgy_keh_ksnshtk_kngk, "MONEY")
            '000100                         (家族)療養費払い請求額
            SetSingleElementValue(xElement, "CJD00100", 0,
                                  _t307ipnsrms.Jgy_keh_kzgai_sir_kngk, "MONEY")
            '000130                         附課総費用額(他部治)
            SetSingleElementValue(xElement, "CJD00130", 0,
                                  _t307ipnsrms.Jgy_ktssn_ksnshtk_kngk, "MONEY")
            '000140                         附課療養費払い請求額(他部治)
            SetSingleElementValue(xElement, "CJD00140", 0,
                                  _t307ipnsrms.Jgy_ktssn_kzgai_sir_kngk, "MONEY")

            '000220                         (自己)総費用額。２の受診者の(５０)(６０)に入力されている金額を合算する。
            SetSingleElementValue(xElement, "CJD00220", 0,
                                  _t307ipnsrms.Fdsn_keh_ksnshtk_kngk, "MONEY")
            '000230               療養費払い請求額。２の受診者の(９０)(１００)に入力されている金額を合算する。
            SetSingleElementValue(xElement, "CJD00230", 0,
                                  _t307ipnsrms.Fdsn_keh_kzgai_sir_kngk, "MONEY")
            '000260                         附課総費用額(他部治)。２の受診者の(１３０)(１４０)に入力されている金額を合算する。
            SetSingleElementValue(xElement, "CJD00260", 0,
                                  _t307ipnsrms.Fdsn_ktssn_ksnshtk_kngk, "MONEY")
            '000270                         療養費払い請求額。(附課)を記載し、括弧に、２の受診者の (１３０)(１４０)に入力されている金額を合算する。
            SetSingleElementValue(xElement, "CJD00270", 0,
                                  _t307ipnsrms.Fdsn_ktssn_kzgai_sir_kngk, "MONEY")

            '000340                         受診者の属する事業所名
            '新日
            SetSingleElementValue(xElement, "CJD00340", 0,
                                  _t307ipnsrms.Nni_jgy_mei, "WORD")
            '新日
            '000360               総費用額
            SetSingleElementValue(xElement, "CJD00360", 0,
                                  _t307ipnsrms.Nni_shir_ksnshtk_kngk, "MONEY")
            '000370               療養費払い請求額
            SetSingleElementValue(xElement, "CJD00370", 0,
                                  _t307ipnsrms.Nni_shir_kzgai_sir_kngk, "MONEY")
            '000400               総費用額
            SetSingleElementValue(xElement, "CJD00400", 0,
                                  _t307ipnsrms.Nni_keh_ksnshtk_kngk, "MONEY")
            '000410               療養費払い請求額
            SetSingleElementValue(xElement, "CJD00410", 0,
                                  _t307ipnsrms.Nni_keh_kzgai_sir_kngk, "MONEY")
            '000440               総費用額
            SetSingleElementValue(xElement, "CJD00440", 0,
                                  _t307ipnsrms.Nni_ktssn_ksnshtk_kngk, "MONEY")
            '000450               療養費払い請求額
            SetSingleElementValue(xElement, "CJD00450", 0,
                                  _t307ipnsrms.Nni_ktssn_kzgai_sir_kngk, "MONEY")

            '000520                表面の合計欄（被保険者、被扶養者別（附課を除く）の療養の給付、家族療養費、家族移送費の総費用額の合計）
            SetSingleElementValue(xElement, "CJD00520", 0,
                                  _t307ipnsrms.Sjrkojz_kngk, "MONEY")

            '扱い区分
            int2 = 0
            ' Same 0/1/other mapping as the Kri_kbn block above, applied to Tngz_kri_kbn for
            ' CJD00540.
            If _t307ipnsrms.Tngz_kri_kbn = int2 Then
                beforeReading = "1"
            Else
                int2 = 1

                If _t307ipnsrms.Tngz_kri_kbn = int2 Then
                    beforeReading = "2"
                Else
                    beforeReading = ""
                End If
            End If
            ' CJD00540 is written before the group below, which starts at CJD00560.
            SetSingleElementValue(xElement, "CJD00540", 0, beforeReading, "FLAG")

            ' Fresh lists for the CJD00550 group. Column names and types are added only while row
            ' 1 is built; rows 2 to 5 add values only.
            ktKunrenInfoListAll = New List(Of String)
            ktKunrenInfoTypeListAll = New List(Of String)
            ktKunrenDataTypeList = New List(Of Short)
            ktKunrenDataList = New List(Of List(Of Object))


            ktKunrenInfoList = New List(Of Object)

            '1のサービス 償還前支給区分
            ktKunrenInfoListAll.Add("CJD00560")
            ' Every column in both groups gets data-type code 0.
            ktKunrenDataTypeList.Add(0)
            'L = 1 * 25
            ktKunrenInfoTypeListAll.Add("WORD")
            '支給申請(翌)月
            ktKunrenInfoList.Add(_t307ipnsrms.Tngz_d1_ssn_shri_mei)

            '支給申請(翌)処理年月日
            If _t307ipnsrms.Tngz_d1_ssn_shtk_date <> 99999999 AndAlso _t307ipnsrms.Tngz_d1_ssn_shtk_date IsNot Nothing Then
                ' A 99999999 value skips this branch, so no date is formatted from it. The value
                ' is instead flagged by "継続" in CJD00580.
                commonPLayer = New KS02CommonPLayer
                ' The column name, type code and tag are added in both branches, so the column
                ' lists stay aligned with the seven values per row.
                ktKunrenInfoListAll.Add("CJD00570")
                ' 000001
                ktKunrenDataTypeList.Add(0)
                'L = 4 × 1
                ktKunrenInfoTypeListAll.Add("DATE")
                '元号年月日 
                ktKunrenInfoList.Add(commonPLayer.EditYMD("yyyyMMdd", CStr(CType(_t307ipnsrms.Tngz_d1_ssn_shtk_date, Integer)), "gjjMMdd"))
            Else
                ' For 99999999 or an empty date, the column is still defined, but its row-1 value
                ' is Nothing.
                ktKunrenInfoListAll.Add("CJD00570")
                ktKunrenDataTypeList.Add(0)
                ktKunrenInfoTypeListAll.Add("DATE")
                ktKunrenInfoList.Add(Nothing)
            End If
            '1の申請継続支給申立て
            '翌月データが有る場合、"継続"を設定
            ' 000005
            ktKunrenInfoListAll.Add("CJD00580")
            ktKunrenDataTypeList.Add(0)
            '("継続")
            ktKunrenInfoTypeListAll.Add("WORD")
            '"継続"
            If _t307ipnsrms.Tngz_d1_ssn_shtk_date = 99999999 Then
                ' For example, 99999999 gives CJD00570 = Nothing and CJD00580 = "継続". A real date
                ' gives a formatted date and Nothing here. An empty date makes the comparison
                ' yield Nothing, which If treats as False, so Nothing is added.
                ktKunrenInfoList.Add("継続")
            Else
                ktKunrenInfoList.Add(Nothing)
            End If

            '1の申請実(処理)月分合計額 tngz_d1_ssn_trhk_kngk
            ktKunrenInfoListAll.Add("CJD00590")
            ' Column 4 of 7: the amount is passed as stored, and the MONEY tag decides how it is
            ' written.
            ktKunrenDataTypeList.Add(0)
            'L = 7 × 1
            ktKunrenInfoTypeListAll.Add("MONEY")
            '繰り返し  tngz_d1_ssn_trhk_kngk
            ktKunrenInfoList.Add(_t307ipnsrms.Tngz_d1_ssn_trhk_kngk)

            '1の申請整理番号 tngz_d1_ssn_trk_no
            ktKunrenInfoListAll.Add("CJD00595")
            ' Columns 5 to 7 are all tagged WORD and take the raw field values.
            ktKunrenDataTypeList.Add(0)
            'L = 24 × 1
            ktKunrenInfoTypeListAll.Add("WORD")
            ktKunrenInfoList.Add(_t307ipnsrms.Tngz_d1_ssn_trk_no)

            '申請 市、区等の名称 tngz_d1_ssn_mei
            ktKunrenInfoListAll.Add("CJD00600")
            ktKunrenDataTypeList.Add(0)
            'L = 24 × 1
            ktKunrenInfoTypeListAll.Add("WORD")
            ktKunrenInfoList.Add(_t307ipnsrms.Tngz_d1_ssn_mei)

            '1の申請詳しい住所 tngz_d1_ssn_shzi_mei
            ktKunrenInfoListAll.Add("CJD00610")
            ktKunrenDataTypeList.Add(0)
            'L = 40 × 1
            ktKunrenInfoTypeListAll.Add("WORD")
            ktKunrenInfoList.Add(_t307ipnsrms.Tngz_d1_ssn_shzi_mei)

            ' Row 1 is complete with seven values, in the order CJD00560, 570, 580, 590, 595, 600,
            ' 610.
            ktKunrenDataList.Add(ktKunrenInfoList)
            ' A new list is needed here. Reusing the old one would make every row in
            ' ktKunrenDataList the same object.
            ktKunrenInfoList = New List(Of Object)

            '2の申請支給月
            ktKunrenInfoList.Add(_t307ipnsrms.Tngz_d2_ssn_shri_mei)

            '2の申請処理年月日
            If _t307ipnsrms.Tngz_d2_ssn_shtk_date <> 99999999 AndAlso _t307ipnsrms.Tngz_d2_ssn_shtk_date IsNot Nothing Then
                ' Rows 2 to 5 repeat row 1's value logic without adding columns. The order of Add
                ' calls is what places each value under its column.
                commonPLayer = New KS02CommonPLayer
                'L = 4 × 1
                '元号年月日 
                ktKunrenInfoList.Add(commonPLayer.EditYMD("yyyyMMdd", CStr(CType(_t307ipnsrms.Tngz_d2_ssn_shtk_date, Integer)), "gjjMMdd"))
            Else
                ' Nothing keeps the date slot in place, so the later values do not shift left.
                ktKunrenInfoList.Add(Nothing)
            End If

            '2の申請継続支給申立て
            If _t307ipnsrms.Tngz_d2_ssn_shtk_date = 99999999 Then
                ' Same 99999999 rule as row 1: "継続" goes in the CJD00580 position of row 2.
                ktKunrenInfoList.Add("継続")
            Else
                ktKunrenInfoList.Add(Nothing)
            End If

            '2の申請実(処理)月分合計額
            'L = 7 × 1
            '繰り返し
            ktKunrenInfoList.Add(_t307ipnsrms.Tngz_d2_ssn_trhk_kngk)

            '申請整理番号 tngz_d2_ssn_trk_no
            'L = 24 × 1
            ktKunrenInfoList.Add(_t307ipnsrms.Tngz_d2_ssn_trk_no)

            '申請 市、区等の名称 tngz_d2_ssn_mei
            'L = 24 × 1
            ktKunrenInfoList.Add(_t307ipnsrms.Tngz_d2_ssn_mei)

            '2の申請詳しい住所 tngz_d2_ssn_shzi_mei
            'L = 40 × 1
            ktKunrenInfoList.Add(_t307ipnsrms.Tngz_d2_ssn_shzi_mei)
            ' Row 2 closed with seven values; a new list follows for row 3.
            ktKunrenDataList.Add(ktKunrenInfoList)
            ktKunrenInfoList = New List(Of Object)

            '3の申請支給月
            ktKunrenInfoList.Add(_t307ipnsrms.Tngz_d3_ssn_shri_mei)

            '3の申請処理年月日
            If _t307ipnsrms.Tngz_d3_ssn_shtk_date <> 99999999 AndAlso _t307ipnsrms.Tngz_d3_ssn_shtk_date IsNot Nothing Then
                ' Row 3 uses the Tngz_d3 fields, with the same sentinel and empty handling as rows
                ' 1 and 2.
                commonPLayer = New KS02CommonPLayer
                'L = 4 × 1
                '元号年月日 
                ktKunrenInfoList.Add(commonPLayer.EditYMD("yyyyMMdd", CStr(CType(_t307ipnsrms.Tngz_d3_ssn_shtk_date, Integer)), "gjjMMdd"))
            Else
                ktKunrenInfoList.Add(Nothing)
            End If

            '3の申請継続支給申立て
            If _t307ipnsrms.Tngz_d3_ssn_shtk_date = 99999999 Then
                ktKunrenInfoList.Add("継続")
            Else
                ktKunrenInfoList.Add(Nothing)
            End If

            '3の申請実(処理)月分合計額
            'L = 7 × 1
            '繰り返し
            ktKunrenInfoList.Add(_t307ipnsrms.Tngz_d3_ssn_trhk_kngk)

            '申請整理番号 tngz_d3_ssn_trk_no
            'L = 24 × 1
            ktKunrenInfoList.Add(_t307ipnsrms.Tngz_d3_ssn_trk_no)

            '申請 市、区等の名称
            'L = 24 × 1
            ktKunrenInfoList.Add(_t307ipnsrms.Tngz_d3_ssn_mei)

            '3の申請詳しい住所
            'L = 40 × 1
            ktKunrenInfoList.Add(_t307ipnsrms.Tngz_d3_ssn_shzi_mei)
            ' Row 3 closed; rows 4 and 5 follow the same seven-value pattern.
            ktKunrenDataList.Add(ktKunrenInfoList)
            ktKunrenInfoList = New List(Of Object)

            '4の申請支給月
            ktKunrenInfoList.Add(_t307ipnsrms.Tngz_d4_ssn_shri_mei)

            '4の申請処理年月日
            If _t307ipnsrms.Tngz_d4_ssn_shtk_date <> 99999999 AndAlso _t307ipnsrms.Tngz_d4_ssn_shtk_date IsNot Nothing Then
                commonPLayer = New KS02CommonPLayer
                'L = 4 × 1
                '元号年月日 
                ktKunrenInfoList.Add(commonPLayer.EditYMD("yyyyMMdd", CStr(CType(_t307ipnsrms.Tngz_d4_ssn_shtk_date, Integer)), "gjjMMdd"))
            Else
                ktKunrenInfoList.Add(Nothing)
            End If

            '4の申請継続支給申立て 
            If _t307ipnsrms.Tngz_d4_ssn_shtk_date = 99999999 Then
                ktKunrenInfoList.Add("継続")
            Else
                ktKunrenInfoList.Add(Nothing)
            End If

            '4の申請実(処理)月分合計額
            'L = 7 × 1
            '繰り返し
            ktKunrenInfoList.Add(_t307ipnsrms.Tngz_d4_ssn_trhk_kngk)

            '申請整理番号 tngz_d4_ssn_trk_no
            'L = 24 × 1
            ktKunrenInfoList.Add(_t307ipnsrms.Tngz_d4_ssn_trk_no)

            '申請 市、区等の名称
            'L = 24 × 1
            ktKunrenInfoList.Add(_t307ipnsrms.Tngz_d4_ssn_mei)

            '4の申請詳しい住所 
            'L = 40 × 1
            ktKunrenInfoList.Add(_t307ipnsrms.Tngz_d4_ssn_shzi_mei)
            ' Row 4 closed; a new list follows for row 5.
            ktKunrenDataList.Add(ktKunrenInfoList)
            ktKunrenInfoList = New List(Of Object)

            '5の申請支給月
            ktKunrenInfoList.Add(_t307ipnsrms.Tngz_d5_ssn_shri_mei)

            '5の申請処理年月日
            If _t307ipnsrms.Tngz_d5_ssn_shtk_date <> 99999999 AndAlso _t307ipnsrms.Tngz_d5_ssn_shtk_date IsNot Nothing Then
                commonPLayer = New KS02CommonPLayer
                'L = 4 × 1
                '元号年月日 
                ktKunrenInfoList.Add(commonPLayer.EditYMD("yyyyMMdd", CStr(CType(_t307ipnsrms.Tngz_d5_ssn_shtk_date, Integer)), "gjjMMdd"))
            Else
                ktKunrenInfoList.Add(Nothing)
            End If

            '5の申請継続支給申立て
            If _t307ipnsrms.Tngz_d5_ssn_shtk_date = 99999999 Then
                ktKunrenInfoList.Add("継続")
            Else
                ktKunrenInfoList.Add(Nothing)
            End If

            '5の申請実(処理)月分合計額
            'L = 7 × 1
            '繰り返し
            ktKunrenInfoList.Add(_t307ipnsrms.Tngz_d5_ssn_trhk_kngk)

            '申請整理番号 tngz_d5_ssn_trk_no
            'L = 24 × 1
            ktKunrenInfoList.Add(_t307ipnsrms.Tngz_d5_ssn_trk_no)

            '申請 市、区等の名称
            'L = 24 × 1
            ktKunrenInfoList.Add(_t307ipnsrms.Tngz_d5_ssn_mei)

            '5の申請詳しい住所
            'L = 40 × 1
            ktKunrenInfoList.Add(_t307ipnsrms.Tngz_d5_ssn_shzi_mei)
            ' Five rows of seven values each are now in ktKunrenDataList.
            ktKunrenDataList.Add(ktKunrenInfoList)

            ' Element looks only at direct children named CJD00550 and returns the first match.
            ' The group is written under that child, not under xElement itself.
            xe = xElement.Element("CJD00550")
            ' The four lists are passed in the order name, data-type code, type tag, rows.
            SetElementValueList(xe, ktKunrenInfoListAll, ktKunrenDataTypeList, ktKunrenInfoTypeListAll, ktKunrenDataList)

            '自己・家族
            int2 = 0
            ' int2 was left at 1 by the block above, so it is reset to 0 before this third 0/1
            ' mapping, on Ktsn_kri_kbn for CJD00630.
            If _t307ipnsrms.Ktsn_kri_kbn = int2 Then
                gensaoHantei = "1"
            Else
                int2 = 1

                If _t307ipnsrms.Ktsn_kri_kbn = int2 Then
                    gensaoHantei = "2"
                Else
                    gensaoHantei = ""
                End If
            End If
            SetSingleElementValue(xElement, "CJD00630", 0, gensaoHantei, "FLAG")


            ' New lists for the CJD00640 group, which has six columns: CJD00650, 660, 670, 675,
            ' 680 and 690.
            ktKunrenInfoListAll = New List(Of String)
            ktKunrenInfoTypeListAll = New List(Of String)
            ktKunrenDataTypeList = New List(Of Short)
            ktKunrenDataList = New List(Of List(Of Object))


            ktKunrenInfoList = New List(Of Object)

            ' Unlike CJD00550, this group has no "継続" column.
            ktKunrenInfoListAll.Add("CJD00650")
            ktKunrenDataTypeList.Add(0)
            'L = 24 × 1 
            ktKunrenInfoTypeListAll.Add("WORD")
            '施術者(施術所)名
            ktKunrenInfoList.Add(_t307ipnsrms.D1_ssn_shri_mei)

            '1(自己)の診療報酬請求年月
            If _t307ipnsrms.D1_ssn_shtk_date.HasValue Then
                ' Here only an empty date is treated as absent; no 99999999 check is made before
                ' EditYMD is called.
                commonPLayer = New KS02CommonPLayer
                '1(自己)の診療報酬請求年月
                jiko_JissuInfo_no1 = commonPLayer.EditYMD("yyyyMMdd", CStr(CType(_t307ipnsrms.D1_ssn_shtk_date, Integer)), "gjjMMdd")
            Else
                ' An empty date gives Nothing, and the column is still defined below, so the row
                ' keeps six positions.
                jiko_JissuInfo_no1 = Nothing
            End If
            'L = 4 × 1
            '元号年月
            ktKunrenInfoListAll.Add("CJD00660")
            ' The column definition is added after the date is computed. Its position in the
            ' column lists still matches the value's position in the row.
            ktKunrenDataTypeList.Add(0)
            ktKunrenInfoTypeListAll.Add("DATE")
            ktKunrenInfoList.Add(jiko_JissuInfo_no1)

            'L = 7 × 1
            ktKunrenInfoListAll.Add("CJD00670")
            ' Column 3 of 6: the amount, tagged MONEY.
            ktKunrenDataTypeList.Add(0)
            ktKunrenInfoTypeListAll.Add("MONEY")
            ktKunrenInfoList.Add(_t307ipnsrms.D1_ssn_trhk_kngk)

            '1の診療報酬請求
            'L = 24 × 1
            '施術提供者管理番号(委任先)
            ktKunrenInfoListAll.Add("CJD00675")
            ' Columns 4 to 6 are tagged WORD and take the raw D1 fields.
            ktKunrenDataTypeList.Add(0)
            'L = 24 × 1
            ktKunrenInfoTypeListAll.Add("WORD")
            '施術提供者管理番号(委任先)
            ktKunrenInfoList.Add(_t307ipnsrms.D1_ssn_trk_no)

            '委任先の事業所名等
            'L = 24 × 1
            '検診委託先医療機関名
            ktKunrenInfoListAll.Add("CJD00680")
            ktKunrenDataTypeList.Add(0)
            'L = 24 × 1
            ktKunrenInfoTypeListAll.Add("WORD")
            '委任先の事業所名等
            ktKunrenInfoList.Add(_t307ipnsrms.D1_ssn_mei)

            '委任先の住所
            'L = 40 × 1
            '検診委託先医療機関住所
            ktKunrenInfoListAll.Add("CJD00690")
            ktKunrenDataTypeList.Add(0)
            'L = 40 × 1
            ktKunrenInfoTypeListAll.Add("WORD")
            '委任先の住所
            ktKunrenInfoList.Add(_t307ipnsrms.D1_ssn_shzi_mei)

            ' Row 1 is complete with six values, matching the six column entries added above.
            ktKunrenDataList.Add(ktKunrenInfoList)
            ' A new row list, so row 1 is not overwritten by row 2's values.
            ktKunrenInfoList = New List(Of Object)

            '施術者(施術所)名
            ktKunrenInfoList.Add(_t307ipnsrms.D2_ssn_shri_mei)

            '2(自己)の診療報酬請求年月
            If _t307ipnsrms.D2_ssn_shtk_date.HasValue Then
                commonPLayer = New KS02CommonPLayer
                ' Same conversion as row 1: the yyyyMMdd number is passed as text with output
                ' format "gjjMMdd".
                jiko_JissuInfo_no2 = commonPLayer.EditYMD("yyyyMMdd", CStr(CType(_t307ipnsrms.D2_ssn_shtk_date, Integer)), "gjjMMdd")
            Else
                jiko_JissuInfo_no2 = Nothing
            End If
            ' Value 2 of row 2; the positions must match CJD00650 to 690.
            ktKunrenInfoList.Add(jiko_JissuInfo_no2)

            'L = 7 × 1
            ktKunrenInfoList.Add(_t307ipnsrms.D2_ssn_trhk_kngk)

            '２の診療報酬請求
            'L = 24 × 1
            '施術提供者管理番号(委任先)
            ktKunrenInfoList.Add(_t307ipnsrms.D2_ssn_trk_no)

            'L = 24 × 1
            '検診委託先医療機関名
            ktKunrenInfoList.Add(_t307ipnsrms.D2_ssn_mei)

            '２の診療報酬請求
            'L = 40 × 1
            '検診委託先医療機関住所
            ktKunrenInfoList.Add(_t307ipnsrms.D2_ssn_shzi_mei)
            ' Row 2 closed with six values.
            ktKunrenDataList.Add(ktKunrenInfoList)
            ktKunrenInfoList = New List(Of Object)

            '施術者(施術所)名
            ktKunrenInfoList.Add(_t307ipnsrms.D3_ssn_shri_mei)

            '3(自己)の診療報酬請求年月
            If _t307ipnsrms.D3_ssn_shtk_date.HasValue Then
                commonPLayer = New KS02CommonPLayer
                ' Row 3 date, same HasValue rule as rows 1 and 2.
                jiko_JissuInfo_no3 = commonPLayer.EditYMD("yyyyMMdd", CStr(CType(_t307ipnsrms.D3_ssn_shtk_date, Integer)), "gjjMMdd")
            Else
                jiko_JissuInfo_no3 = Nothing
            End If
            ktKunrenInfoList.Add(jiko_JissuInfo_no3)

            'L = 7 × 1
            ktKunrenInfoList.Add(_t307ipnsrms.D3_ssn_trhk_kngk)

            '３の診療報酬請求
            'L = 24 × 1
            '施術提供者管理番号(委任先)
            ktKunrenInfoList.Add(_t307ipnsrms.D3_ssn_trk_no)
            'L = 24 × 1
            '検診委託先医療機関名
            ktKunrenInfoList.Add(_t307ipnsrms.D3_ssn_mei)
            'L = 40 × 1
            '検診委託先医療機関住所
            ktKunrenInfoList.Add(_t307ipnsrms.D3_ssn_shzi_mei)
            ' Row 3 closed; rows 4 and 5 follow the same six-value order.
            ktKunrenDataList.Add(ktKunrenInfoList)
            ktKunrenInfoList = New List(Of Object)

            '施術者(施術所)名
            ktKunrenInfoList.Add(_t307ipnsrms.D4_ssn_shri_mei)

            '4(自己)の診療報酬請求年月
            If _t307ipnsrms.D4_ssn_shtk_date.HasValue Then
                commonPLayer = New KS02CommonPLayer
                jiko_JissuInfo_no4 = commonPLayer.EditYMD("yyyyMMdd", CStr(CType(_t307ipnsrms.D4_ssn_shtk_date, Integer)), "gjjMMdd")
            Else
                jiko_JissuInfo_no4 = Nothing
            End If
            ktKunrenInfoList.Add(jiko_JissuInfo_no4)

            'L = 7 × 1
            ktKunrenInfoList.Add(_t307ipnsrms.D4_ssn_trhk_kngk)

            '４の診療報酬請求
            '施術提供者管理番号(委任先)
            ktKunrenInfoList.Add(_t307ipnsrms.D4_ssn_trk_no)
            ' Column 5 value for row 4, in the CJD00680 position.
            ktKunrenInfoList.Add(_t307ipnsrms.D4_ssn_mei)

            '検診委託先医療機関住所
            ktKunrenInfoList.Add(_t307ipnsrms.D4_ssn_shzi_mei)
            ' Row 4 closed with six values.
            ktKunrenDataList.Add(ktKunrenInfoList)
            ktKunrenInfoList = New List(Of Object)

            '施術者(施術所)名
            ktKunrenInfoList.Add(_t307ipnsrms.D5_ssn_shri_mei)

            '5(自己)の診療報酬請求年月
            If _t307ipnsrms.D5_ssn_shtk_date.HasValue Then
                commonPLayer = New KS02CommonPLayer
                ' Row 5 date, same conversion as the earlier rows.
                jiko_JissuInfo_no5 = commonPLayer.EditYMD("yyyyMMdd", CStr(CType(_t307ipnsrms.D5_ssn_shtk_date, Integer)), "gjjMMdd")
            Else
                jiko_JissuInfo_no5 = Nothing
            End If
            ktKunrenInfoList.Add(jiko_JissuInfo_no5)

            'L = 7 × 1
            ktKunrenInfoList.Add(_t307ipnsrms.D5_ssn_trhk_kngk)

            '５の診療報酬請求
            '施術提供者管理番号(委任先)
            ktKunrenInfoList.Add(_t307ipnsrms.D5_ssn_trk_no)

            '委任先の事業所名等
            ktKunrenInfoList.Add(_t307ipnsrms.D5_ssn_mei)

            '検診委託先医療機関住所
            ktKunrenInfoList.Add(_t307ipnsrms.D5_ssn_shzi_mei)
            ' Five rows of six values each are now in ktKunrenDataList.
            ktKunrenDataList.Add(ktKunrenInfoList)

            ' The second group goes under the direct child CJD00640.
            xe = xElement.Element("CJD00640")
            SetElementValueList(xe, ktKunrenInfoListAll, ktKunrenDataTypeList, ktKunrenInfoTypeListAll, ktKunrenDataList)

            '裏面関連
            '000010                   支給申請書の送付を受けた年月日
            If _t307ipnsrms.Tksh_jjo_date.HasValue Then
                commonPLayer = New KS02CommonPLayer
                ' The field is read as a year. Appending "1231" gives the eight-digit yyyyMMdd
                ' text EditYMD expects as input, and the "gjj" output format asks only for era and
                ' year.
                boshi = commonPLayer.EditYMD("yyyyMMdd", CStr(CType(_t307ipnsrms.Tksh_jjo_date, Integer)) & "1231", "gjj")
            Else
                boshi = Nothing
            End If
            ' Written as a DATE value. When Tksh_jjo_date is empty, boshi stays Nothing.
            SetSingleElementValue(xElement, "CJE00010", 0, boshi, "DATE")
            '000020                   支給申請書の送付を受けた年の施術所の名称
            SetSingleElementValue(xElement, "CJE00020", 0, _t307ipnsrms.Tksh_jjo_mei, "WORD")

        Catch ex As Exception
            ' Rethrows the caught exception unchanged, so the caller sees the original failure
            ' after the Finally log runs.
            Throw
        Finally
            ' Runs on both the success and the failure paths, so every METHOD_START has a matching
            ' METHOD_END.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

End Module
End Namespace
