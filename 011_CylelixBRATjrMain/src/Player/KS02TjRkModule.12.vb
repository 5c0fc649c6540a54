' Fills tags of an XML element tree from records held in module-level fields (_t214snkb3kbksms21,
' _t215snkb3kbksms22, _t209snkb3kbksms1, _t210snkb3fhy, _t200snkb1), which must be loaded before
' these methods run. Repeating tables are built in the same way each time. Three parallel lists
' describe the columns: element name, repeat count and check type. A list of rows holds one value
' per column in the same order. The container element and these lists go to SetElementValueList,
' and single values go to SetSingleElementValue. The module field _jushKbn is shared scratch space
' for code conversions. Each method logs a start and end entry through _logger, and the end entry
' is written even when an exception is rethrown.
Option Strict Off
Option Explicit On

Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.NumberFormat
Imports Cylelix.BRA.TJRCommon
Imports Cylelix.BRA.Common
Imports System.Reflection
Imports Cylelix.BRA.Common.CloneConverter

Namespace Player
Partial Public Module KS02TjRkModule

    ''' <summary>
    ''' KOC080(取引関係分類) おまかせNAVIタグ設定
    ''' </summary>
    ''' <param name="xElement">おまかせNAVIタグ</param>
    ''' <remarks>出力に関するタグの設定を宣言する</remarks>
    Private Sub SetEleKOC080_2(ByRef xElement As XElement)

        ' The current method name comes from reflection, so the start and end log entries carry
        ' the right name without a hard-coded string.
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        ' The only use of this instance is formatting dates and amounts in the A-2-2 loop below.
        Dim commonPLayer As New KS02CommonPLayer
        Try

            'メソッドの開始ログ
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            '----------------------------------------
            ' EHQ00010 Ａ－２－１表
            '----------------------------------------
            ' 空要素List 一覧
            Dim elements_1 = New List(Of String)
            ' 空要素List 型一覧
            Dim checkTypes_1 = New List(Of String)
            ' 繰り返しリスト
            Dim repeatTimes_1 = New List(Of Short)

            ' 繰り返しデータリスト用オブジェクト
            Dim lists_1 As New List(Of List(Of Object))
            ' リスト用オブジェクト
            Dim list_1 As New List(Of Object)

            ' ------------------------------
            '  空要素設定
            ' ------------------------------
            elements_1.Add("EHQ00020")
            ' Entry i of elements_1, repeatTimes_1 and checkTypes_1 describes the same column, and
            ' every row built in the loop must add its values in this same order. Adding or moving
            ' a column therefore means changing all three lists and the loop together. Each repeat
            ' count here is 0 and is passed unchanged to SetElementValueList.
            repeatTimes_1.Add(0)
            ' The check type string (FLAG, WORD, MONEY or DATE) is handed to SetElementValueList
            ' for the column at the same index.
            checkTypes_1.Add("FLAG")
            elements_1.Add("EHQ00040")
            repeatTimes_1.Add(0)
            checkTypes_1.Add("WORD")
            elements_1.Add("EHQ00050")
            repeatTimes_1.Add(0)
            checkTypes_1.Add("FLAG")
            elements_1.Add("EHQ00060")
            repeatTimes_1.Add(0)
            checkTypes_1.Add("WORD")
            elements_1.Add("EHQ00070")
            repeatTimes_1.Add(0)
            checkTypes_1.Add("WORD")
            elements_1.Add("EHQ00080")
            repeatTimes_1.Add(0)
            checkTypes_1.Add("FLAG")
            elements_1.Add("EHQ00090")
            repeatTimes_1.Add(0)
            checkTypes_1.Add("WORD")
            elements_1.Add("EHQ00100")
            repeatTimes_1.Add(0)
            checkTypes_1.Add("MONEY")
            elements_1.Add("EHQ00110")
            repeatTimes_1.Add(0)
            checkTypes_1.Add("MONEY")
            elements_1.Add("EHQ00120")
            repeatTimes_1.Add(0)
            checkTypes_1.Add("MONEY")
            elements_1.Add("EHQ00130")
            repeatTimes_1.Add(0)
            checkTypes_1.Add("MONEY")

            ' -------------------------
            '  要素設定
            ' -------------------------
            For Each _t214sub In _t214snkb3kbksms21
                ' _jushKbn is a module field reused as scratch, so it is cleared first. Without
                ' this, a code left over from the previous record or column would be written for
                ' an unmatched value.
                _jushKbn = Nothing
                ' Koza_kbn 1 becomes "1" and 2 becomes "2". Any other value, for example 3, leaves
                ' Nothing in the EHQ00020 column.
                Select Case _t214sub.Koza_kbn
                    Case 1 ''口座区分=1の場合、”１”を設定する
                        _jushKbn = "1"
                    Case 2 ''口座区分=2の場合、”２”を設定する
                        _jushKbn = "2"
                End Select
                'ＥＨＱ０００２０
                list_1.Add(_jushKbn)

                'ＥＨＱ０００４０　取引先名
                list_1.Add(_t214sub.Trhksk_mei)

                ''業種区分出力項目設定　開始
                _jushKbn = Nothing
                ''業種区分=1～3の場合、同じ値を設定する
                ''上記以外の場合、設定しない
                If _t214sub.Trhksk_gyosya_kbn IsNot Nothing Then
                    ' The IsNot Nothing test above keeps a missing value away from CInt. A value
                    ' CInt cannot convert raises an exception, which is rethrown by the Catch
                    ' below.
                    Dim setgyosyanKbn = CInt(_t214sub.Trhksk_gyosya_kbn)
                    ' Only 1 to 3 are copied. A value such as 4 or 0 leaves _jushKbn as Nothing,
                    ' so the column is empty.
                    Select Case setgyosyanKbn
                        Case 1
                            _jushKbn = "1"
                        Case 2
                            _jushKbn = "2"
                        Case 3
                            _jushKbn = "3"
                    End Select
                End If
                ''ＥＨＱ０００５０　業種区分
                list_1.Add(_jushKbn)

                '' ＥＨＱ０００６０　業種名称
                list_1.Add(_t214sub.Trhksk_gyosya_kbn_mei)

                '' ＥＨＱ０００７０　本支店名称
                list_1.Add(_t214sub.Trhksk_honshiten_mei)

                ' The field still holds the business-type code set above, so it is cleared before
                ' the branch-type conversion.
                _jushKbn = Nothing
                ''本支店区分=1～4の場合、同じ値を設定する
                ''上記以外の場合、設定しない
                If _t214sub.Trhksk_honshiten_kbn IsNot Nothing Then
                    Dim settougyoutenkbn = CInt(_t214sub.Trhksk_honshiten_kbn)
                    ' Codes 1 to 4 are copied as text. For example, 5 leaves Nothing in the
                    ' EHQ00080 column.
                    Select Case settougyoutenkbn
                        Case 1
                            _jushKbn = "1"
                        Case 2
                            _jushKbn = "2"
                        Case 3
                            _jushKbn = "3"
                        Case 4
                            _jushKbn = "4"
                    End Select
                End If

                '' ＥＨＱ０００８０　本支店区分
                list_1.Add(_jushKbn)

                '' ＥＨＱ０００９０　本支店区分名称
                list_1.Add(_t214sub.Trhksk_honshiten_kbn_mei)

                '' ＥＨＱ００１００
                list_1.Add(_t214sub.Jototaika_kngk)

                '' ＥＨＱ００１１０
                list_1.Add(_t214sub.Sytk_jythi_kngk)

                '' ＥＨＱ００１２０
                list_1.Add(_t214sub.Sshhk_kngk)

                '' ＥＨＱ００１３０
                list_1.Add(_t214sub.Gnsn_chsh_kngk)

                ' lists_1 keeps a reference to the row, so a new list is created instead of
                ' calling Clear. Clear would also empty the row just added.
                lists_1.Add(list_1)
                list_1 = New List(Of Object)
            Next

            ' エレメント設定
            Dim _aataPtn = xElement.Element("EHQ00010")
            ' The EHQ00010 container is looked up as a direct child of xElement. If there are no
            ' records, lists_1 is empty but the column lists are still passed.
            SetElementValueList(_aataPtn, elements_1, repeatTimes_1, checkTypes_1, lists_1)

            ' EHQ00150 Tktkoza_joto_tik_gk
            SetSingleElementValue(xElement, "EHQ00150", 0, _t209snkb3kbksms1.Tktkoza_joto_tik_gk_kngk, "MONEY")
            ' EHQ00160 Tktkoza_sytkh_jotohiyo_gk
            SetSingleElementValue(xElement, "EHQ00160", 0, _t209snkb3kbksms1.Tktkoza_sytkh_jotohiyo_gk_kngk, "MONEY")
            ' EHQ00170 Tktkoza_sshhk_gk
            SetSingleElementValue(xElement, "EHQ00170", 0, _t209snkb3kbksms1.Tktkoza_sshhk_gk_kngk, "MONEY")
            ' EHQ00180 Tktkoza_gnsntysyzi_gk
            SetSingleElementValue(xElement, "EHQ00180", 0, _t209snkb3kbksms1.Tktkoza_gnsntysyzi_gk_kngk, "MONEY")

            '' ------------------------------------
            ''　EHE00110 Ａ－２－２表
            '' ------------------------------------

            ' 空要素List 一覧
            Dim elements_2 = New List(Of String)
            ' 空要素List 型一覧
            Dim checkTypes_2 = New List(Of String)
            ' 繰り返しリスト
            Dim repeatTimes_2 = New List(Of Short)

            ' 繰り返しデータリスト用オブジェクト
            Dim lists_2 As New List(Of List(Of Object))
            ' リスト用オブジェクト
            Dim list_2 As New List(Of Object)

            ' ------------------------------
            '  空要素設定
            ' ------------------------------
            elements_2.Add("EHE00120")
            ' The A-2-2 table has ten columns, and their order follows the row built in the loop,
            ' not tag-number order. EHE00350 comes fourth, and EHE00200 and EHE00210 come before
            ' EHE00180 and EHE00190.
            repeatTimes_2.Add(0)
            checkTypes_2.Add("FLAG")
            elements_2.Add("EHE00130")
            repeatTimes_2.Add(0)
            checkTypes_2.Add("DATE")
            elements_2.Add("EHE00140")
            repeatTimes_2.Add(0)
            checkTypes_2.Add("WORD")
            elements_2.Add("EHE00350")
            repeatTimes_2.Add(0)
            checkTypes_2.Add("WORD")
            elements_2.Add("EHE00160")
            repeatTimes_2.Add(0)
            checkTypes_2.Add("WORD")
            elements_2.Add("EHE00170")
            repeatTimes_2.Add(0)
            checkTypes_2.Add("MONEY")
            elements_2.Add("EHE00200")
            repeatTimes_2.Add(0)
            checkTypes_2.Add("MONEY")
            elements_2.Add("EHE00210")
            repeatTimes_2.Add(0)
            checkTypes_2.Add("MONEY")
            elements_2.Add("EHE00180")
            repeatTimes_2.Add(0)
            checkTypes_2.Add("DATE")
            elements_2.Add("EHE00190")
            repeatTimes_2.Add(0)
            checkTypes_2.Add("DATE")

            ' -------------------------
            '  要素設定
            ' -------------------------
            Dim kbskKbn As String
            ' kbskKbn is declared outside the loop but reset at the start of each pass, so one
            ' record's code never carries into the next.
            For Each _t215sub In _t215snkb3kbksms22
                ' 口座区分
                kbskKbn = Nothing
                ' Kbsk_kbn 1 and 2 become "1" and "2". Any other value leaves Nothing in the
                ' EHE00120 column.
                Select Case _t215sub.Kbsk_kbn
                    Case 1
                        kbskKbn = "1"
                    Case 2
                        kbskKbn = "2"
                End Select
                list_2.Add(kbskKbn)

                ' 口座設定日
                Dim kbskJoutDate As String = Nothing
                If _t215sub.Kbsk_jot_date IsNot Nothing Then
                    ' The value is turned into text with CStr and then reformatted by EditYMD from
                    ' the "yyyy/M/d" pattern to the "gjjMMdd" pattern. A missing date skips the
                    ' call, and the DATE column receives Nothing.
                    kbskJoutDate = commonPLayer.EditYMD("yyyy/M/d", CStr(_t215sub.Kbsk_jot_date), "gjjMMdd")
                End If
                list_2.Add(kbskJoutDate)

                ' 口座設定目的名
                list_2.Add(_t215sub.Kbsk_jot_mei)

                ' 預り資産額
                Dim jotSu As String = Nothing
                If _t215sub.Kbsk_jot_su IsNot Nothing Then
                    ' EditKingaku formats the amount into a string ahead of time, which is why
                    ' this column's check type is WORD rather than MONEY.
                    jotSu = commonPLayer.EditKingaku(_t215sub.Kbsk_jot_su)
                End If
                list_2.Add(jotSu)

                ' 預け入れ先
                list_2.Add(_t215sub.Kbsk_jot_sak_mei)

                ' 現在額
                list_2.Add(_t215sub.Kbsk_jot_shny_kngk)

                ' 増・増減額
                list_2.Add(_t215sub.Kbsk_sytkh)

                ' 増・増減用途内訳
                list_2.Add(_t215sub.Kbsk_jot_itk_tsry)

                ' 元本償還予定日
                Dim shtkJdnDate As String = Nothing
                If _t215sub.Kbsk_shtk_jdn_date IsNot Nothing Then
                    ' Same conversion as the setting date. Nothing stays Nothing, and a present
                    ' value goes through CStr and EditYMD.
                    shtkJdnDate = commonPLayer.EditYMD("yyyy/M/d", CStr(_t215sub.Kbsk_shtk_jdn_date), "gjjMMdd")
                End If
                list_2.Add(shtkJdnDate)

                ' 満期返済期限
                Dim shtkKdnDate As String = Nothing
                If _t215sub.Kbsk_shtk_kdn_date IsNot Nothing Then
                    ' Same date handling for the last column, EHE00190.
                    shtkKdnDate = commonPLayer.EditYMD("yyyy/M/d", CStr(_t215sub.Kbsk_shtk_kdn_date), "gjjMMdd")
                End If
                list_2.Add(shtkKdnDate)

                ' A fresh list is created for the same reason as in the A-2-1 loop: lists_2 holds
                ' the row by reference.
                lists_2.Add(list_2)
                list_2 = New List(Of Object)
            Next

            ' エレメント設定
            Dim _aataPtn2 = xElement.Element("EHE00110")
            ' The A-2-2 rows are written under the EHE00110 child of xElement.
            SetElementValueList(_aataPtn2, elements_2, repeatTimes_2, checkTypes_2, lists_2)

            ' The first group of three totals from the summary record is written as single MONEY
            ' values at index 0.
            SetSingleElementValue(xElement, "EHR00020", 0, _t209snkb3kbksms1.Mkki_joto_syny_gk_kngk, "MONEY")
            SetSingleElementValue(xElement, "EHR00030", 0, _t209snkb3kbksms1.Mkki_sytkh_gk_kngk, "MONEY")
            SetSingleElementValue(xElement, "EHR00040", 0, _t209snkb3kbksms1.Mkki_joto_itktsry_gk_kngk, "MONEY")

            ' The second group of three totals comes from the same summary record, with the same
            ' index and type.
            SetSingleElementValue(xElement, "EHR00060", 0, _t209snkb3kbksms1.Jojo_joto_syny_gk_kngk, "MONEY")
            SetSingleElementValue(xElement, "EHR00070", 0, _t209snkb3kbksms1.Jojo_sytkh_gk_kngk, "MONEY")
            SetSingleElementValue(xElement, "EHR00080", 0, _t209snkb3kbksms1.Jojo_joto_itktsry_gk_kngk, "MONEY")


        Catch ex As Exception
            ' Throw without an argument keeps the original stack trace. The Finally block still
            ' writes METHOD_END.
            Throw
        Finally
            'メソッドの終了ログ
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try


    End Sub


    ''' <summary>
    ''' KOA090（不払い等）のタグ設定を行う
    ''' </summary>
    ''' <param name="xElement">おまかせNAVIタグ</param>
    ''' <remarks>出力に関するタグの設定を宣言する</remarks>
    Private Sub SetEleKOA090_1(ByRef xElement As XElement)


        ' The method name from reflection is again used only as the log key.
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try


            'メソッドの開始ログ
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            ' Jush_kbn 2 maps to "5" and 0 maps to "6". Every other value sets an empty string,
            ' not Nothing as in the KOC080 conversions.
            If _t210snkb3fhy.Jush_kbn = 2 Then
                _jushKbn = "5"
            ElseIf _t210snkb3fhy.Jush_kbn = 0 Then
                _jushKbn = "6"
            Else
                _jushKbn = ""
            End If
            ' The code is written as a FLAG value in AHF00010.
            SetSingleElementValue(xElement, "AHF00010", 0, _jushKbn, "FLAG")

            ''住所２行目を設定する
            ''住所名と同じ場合は「同上」を設定する
            Dim jushMei As String
            ' A second address line is produced only when _t200snkb1.Jush_kbn is 0 or 2. Otherwise
            ' an empty string is written.
            If _t200snkb1.Jush_kbn = 0 OrElse _t200snkb1.Jush_kbn = 2 Then
                ' In Visual Basic, comparing a String with Nothing treats Nothing as an empty
                ' string. Both names must therefore be non-empty to reach the comparison.
                If _t200snkb1.Jush_mei <> Nothing AndAlso _t200snkb1.Jush_kdn_mei <> Nothing Then
                    ' String.Equals is ordinal and case-sensitive. Only identical text is replaced
                    ' by 「同上」.
                    If String.Equals(_t200snkb1.Jush_mei, _t200snkb1.Jush_kdn_mei) Then
                        jushMei = "同上"
                    Else
                        jushMei = _t200snkb1.Jush_kdn_mei
                    End If
                Else
                    ' If either name is empty, Jush_kdn_mei is written as it is, even when it is
                    ' itself empty.
                    jushMei = _t200snkb1.Jush_kdn_mei
                End If
            Else
                jushMei = ""
            End If

            SetSingleElementValue(xElement, "AHF00030", 0, jushMei, "WORD")

            'AHG00020
            SetSingleElementValue(xElement, "AHG00020", 0, _t210snkb3fhy.Kbsk_jotshtk_kngk, "MONEY")
            'AHG00030
            SetSingleElementValue(xElement, "AHG00030", 0, _t210snkb3fhy.Jojokbsk_jotsnshts_kngk, "MONEY")
            'AHG00040
            SetSingleElementValue(xElement, "AHG00040", 0, _t210snkb3fhy.Hnnn_snektsn_mae_jojokbsk_jotsnshts_kngk, "MONEY")
            ' ------------------------------
            '　不払総額内訳等
            ' ------------------------------
            ' 空要素List 一覧
            Dim elements = New List(Of String)
            ' 空要素List 型一覧
            Dim checkTypes = New List(Of String)
            ' 繰り返しリスト
            Dim repeatTimes = New List(Of Short)

            ' 繰り返しデータリスト用オブジェクト
            Dim lists As New List(Of List(Of Object))
            ' リスト用オブジェクト
            Dim list As New List(Of Object)

            ' ------------------------------
            '  空要素設定
            ' ------------------------------
            elements.Add("AHG00070")
            ' The breakdown table has three columns: name (WORD), then two amounts (MONEY). The
            ' row values below follow this order.
            repeatTimes.Add(0)
            checkTypes.Add("WORD")

            elements.Add("AHG00080")
            repeatTimes.Add(0)
            checkTypes.Add("MONEY")

            elements.Add("AHG00090")
            repeatTimes.Add(0)
            checkTypes.Add("MONEY")

            ' -------------------------
            '  要素設定
            ' -------------------------

            ' 1件目
            list.Add(_t210snkb3fhy.Bnrkz_hito_shtkshzr_bsh1_mei)'AHG00070
            ' The record stores up to five breakdown entries as numbered fields. Exactly five rows
            ' are always built, even when some fields are empty.
            list.Add(_t210snkb3fhy.Bnrkz_hito_shny1_kngk)'AHG00080
            list.Add(_t210snkb3fhy.Bnrkz_hito_fsirsh1_kngk)'AHG00090
            lists.Add(list)

            ' 2件目
            list = New List(Of Object)
            ' A new list is created before each row because lists already holds the previous row
            ' by reference.
            list.Add(_t210snkb3fhy.Bnrkz_hito_shtkshzr_bsh2_mei)
            list.Add(_t210snkb3fhy.Bnrkz_hito_shny2_kngk)
            list.Add(_t210snkb3fhy.Bnrkz_hito_fsirsh2_kngk)
            lists.Add(list)

            ' 3件目
            list = New List(Of Object)
            list.Add(_t210snkb3fhy.Bnrkz_hito_shtkshzr_bsh3_mei)
            list.Add(_t210snkb3fhy.Bnrkz_hito_shny3_kngk)
            list.Add(_t210snkb3fhy.Bnrkz_hito_fsirsh3_kngk)
            lists.Add(list)

            ' 4件目
            list = New List(Of Object)
            list.Add(_t210snkb3fhy.Bnrkz_hito_shtkshzr_bsh4_mei)
            list.Add(_t210snkb3fhy.Bnrkz_hito_shny4_kngk)
            list.Add(_t210snkb3fhy.Bnrkz_hito_fsirsh4_kngk)
            lists.Add(list)

            ' 5件目
            list = New List(Of Object)
            list.Add(_t210snkb3fhy.Bnrkz_hito_shtkshzr_bsh5_mei)
            list.Add(_t210snkb3fhy.Bnrkz_hito_shny5_kngk)
            list.Add(_t210snkb3fhy.Bnrkz_hito_fsirsh5_kngk)
            lists.Add(list)

            ' エレメント設定
            'AHG00060
            Dim _bsh_tsr_itk_ctn = xElement.Element("AHG00060")
            ' The five rows are written under the AHG00060 child of xElement.
            SetElementValueList(_bsh_tsr_itk_ctn, elements, repeatTimes, checkTypes, lists)



        Catch ex As Exception
            ' The exception is rethrown unchanged, and the end log entry is still written.
            Throw
        Finally
            'メソッドの終了ログ
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try


    End Sub

    ''' <summary>
    ''' KOA090（不払い等）のタグ設定を行う
    ''' </summary>
    ''' <param name="xElement">おまかせNAVIタグ</param>
    ''' <remarks>出力に関するタグの設定を宣言する</remarks>
    Private Sub SetEleKOA090_2(ByRef xElement As XElement)
        ' Nine totals from _t210snkb3fhy are written one by one as MONEY values at index 0. No
        ' table lists are built here.
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Try


            'メソッドの開始ログ
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            'AHH00030
            SetSingleElementValue(xElement, "AHH00030", 0, _t210snkb3fhy.Znnn_krks_jojokbsk_jotsnshts_3nenA_kngk, "MONEY")
            'AHH00040
            SetSingleElementValue(xElement, "AHH00040", 0, _t210snkb3fhy.Hnnn_sshk_jojokbsk_jotsnshts_3nenD_kbsk_kngk, "MONEY")
            'AHH00050
            SetSingleElementValue(xElement, "AHH00050", 0, _t210snkb3fhy.Hnnn_sshk_jojokbsk_jotsnshts_3nenE_hito_kngk, "MONEY")
            'AHH00080
            SetSingleElementValue(xElement, "AHH00080", 0, _t210snkb3fhy.Znnn_krks_jojokbsk_jotsnshts_2nenB_kngk, "MONEY")
            'AHH00090
            SetSingleElementValue(xElement, "AHH00090", 0, _t210snkb3fhy.Hnnn_sshk_jojokbsk_jotsnshts_2nenF_kbsk_kngk, "MONEY")
            'AHH00100
            SetSingleElementValue(xElement, "AHH00100", 0, _t210snkb3fhy.Hnnn_sshk_jojokbsk_jotsnshts_2nenG_hito_kngk, "MONEY")
            'AHH00140
            SetSingleElementValue(xElement, "AHH00140", 0, _t210snkb3fhy.Znnn_krks_jojokbsk_jotsnshts_2nenC_kngk, "MONEY")
            'AHH00150
            SetSingleElementValue(xElement, "AHH00150", 0, _t210snkb3fhy.Hnnn_sshk_jojokbsk_jotsnshts_1nenH_kbsk_kngk, "MONEY")
            'AHH00160
            SetSingleElementValue(xElement, "AHH00160", 0, _t210snkb3fhy.Hnnn_sshk_jojokbsk_jotsnshts_1nenI_hito_kngk, "MONEY")


        Catch ex As Exception
            Throw
        Finally
            'メソッドの終了ログ
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try


    End Sub

End Module
End Namespace
