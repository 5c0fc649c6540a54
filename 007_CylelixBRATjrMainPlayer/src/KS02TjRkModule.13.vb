' Copies fields of module-level records into named child elements of three sections of an XML
' form. Single values go through SetSingleElementValue with a type tag such as WORD, MONEY, DATE
' or TELNUMBER, and repeated rows go through SetElementValueList using parallel column lists.
' SetEleKOA090_1 reads _t210snkb3fhy and _t200snkb1, SetEleKOA090_2 reads only _t210snkb3fhy, and
' SetEleKOA210_1 reads _t101ksn1ipn, so those records must already be filled when these methods
' run. SetEleKOA090_1 also overwrites the shared _jushKbn field. Each method writes a start log
' and, in Finally, an end log, so the end entry appears even when an exception is rethrown.
Imports System.Text
Imports Cylelix.BRA.Common.Common

Partial Public Module KS02TjRkModule

#Region "変数定義"

#End Region

#Region "SetEleKOA090_1"

    ''' <summary>
    ''' Fills the address flag, the address text, three amounts, and a five-row repeat group under
    ''' AHG00060, taking data from _t210snkb3fhy and the address from _t200snkb1.
    ''' </summary>
    Private Sub SetEleKOA090_1(ByRef xElement As XElement)

        ' Debug.Print is compiled only into builds where DEBUG is defined, so this trace is absent
        ' from release output.
        Debug.Print("KOA090_1")

        'メソッド名をログ出力
        Dim thisMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            '開始ログを出力
            _logger.WriteInfoLog(thisMethod, "METHOD_START")

            ' Maps the record's address kind to the flag code: 2 gives "5", 0 gives "6", and any
            ' other value, such as 1, gives an empty string. The result is stored in the
            ' module-level _jushKbn, so later code that reads it sees this value.
            If _t210snkb3fhy.Jush_kbn = 2 Then
                _jushKbn = "5"
            ElseIf _t210snkb3fhy.Jush_kbn = 0 Then
                _jushKbn = "6"
            Else
                _jushKbn = ""
            End If
            SetSingleElementValue(xElement, "AHF00010", , _jushKbn, "FLAG")

            '住所種別が自宅・その他の場合、入力情報の「自宅住所」をセット
            Dim text As String
            ' This test uses the kind on _t200snkb1, not the _t210snkb3fhy kind used for the flag
            ' above. Only kinds 0 and 2 produce address text, and every other kind writes an empty
            ' string.
            If _t200snkb1.Jush_kbn = 0 OrElse _t200snkb1.Jush_kbn = 2 Then
                ' In VB, comparing a String with Nothing treats Nothing as an empty string, so
                ' this is true only when both names are non-empty.
                If _t200snkb1.Jush_mei <> Nothing AndAlso _t200snkb1.Jush_kdn_mei <> Nothing Then
                    ' String.Equals is ordinal and case-sensitive. If both names are "A町1-2", the
                    ' text becomes "同上". If they differ in any character, the Jush_kdn_mei value
                    ' is written unchanged.
                    text = If(String.Equals(_t200snkb1.Jush_mei, _t200snkb1.Jush_kdn_mei), "同上", _t200snkb1.Jush_kdn_mei)
                Else
                    ' If either name is empty or Nothing, Jush_kdn_mei is passed through as is and
                    ' may itself be empty or Nothing.
                    text = _t200snkb1.Jush_kdn_mei
                End If
            Else
                text = ""
            End If
            SetSingleElementValue(xElement, "AHF00030", , text, "WORD")

            ' These three amounts are passed straight through with the MONEY tag and are not
            ' converted here.
            SetSingleElementValue(xElement, "AHG00020", , _t210snkb3fhy.Kbsk_jotshtk_kngk, "MONEY")
            SetSingleElementValue(xElement, "AHG00030", , _t210snkb3fhy.Jojokbsk_jotsnshts_kngk, "MONEY")
            SetSingleElementValue(xElement, "AHG00040", , _t210snkb3fhy.Hnnn_snektsn_mae_jojokbsk_jotsnshts_kngk, "MONEY")

            ' names, keta and types describe the columns by position, and val_lst holds one list
            ' per row. Each row's values must follow the same order as names: first the name, then
            ' the income amount, then the paid amount.
            Dim names = New List(Of String)()
            Dim types = New List(Of String)()
            Dim keta = New List(Of Short)()
            Dim val_lst = New List(Of List(Of Object))()
            Dim tmp = New List(Of Object)()

            '設定した値をリストにセット
            'キー１つと確認情報１つセットパターン
            names.Add("AHG00070")
            ' Adding Nothing to a List(Of Short) stores 0, so every column here gets a digit count
            ' of 0.
            keta.Add(Nothing)
            types.Add("WORD")
            tmp.Add(_t210snkb3fhy.Bnrkz_hito_shtkshzr_bsh1_mei)
            'キー１つと確認情報１つセットパターン
            names.Add("AHG00080")
            keta.Add(Nothing)
            types.Add("MONEY")
            tmp.Add(_t210snkb3fhy.Bnrkz_hito_shny1_kngk)
            'キー１つと確認情報１つセットパターン
            names.Add("AHG00090")
            keta.Add(Nothing)
            types.Add("MONEY")
            tmp.Add(_t210snkb3fhy.Bnrkz_hito_fsirsh1_kngk)
            ' The first row is added only after all three columns have been declared, because its
            ' values were collected alongside the column definitions.
            val_lst.Add(tmp)
            ' A new list is needed for each row. Re-adding the same list object would make every
            ' row in val_lst point to one shared list.
            tmp = New List(Of Object)()
            'キーと確認情報２つセットパターン
            tmp.Add(_t210snkb3fhy.Bnrkz_hito_shtkshzr_bsh2_mei)
            tmp.Add(_t210snkb3fhy.Bnrkz_hito_shny2_kngk)
            tmp.Add(_t210snkb3fhy.Bnrkz_hito_fsirsh2_kngk)
            val_lst.Add(tmp)
            tmp = New List(Of Object)()
            'キーと確認情報２つセットパターン
            tmp.Add(_t210snkb3fhy.Bnrkz_hito_shtkshzr_bsh3_mei)
            tmp.Add(_t210snkb3fhy.Bnrkz_hito_shny3_kngk)
            tmp.Add(_t210snkb3fhy.Bnrkz_hito_fsirsh3_kngk)
            val_lst.Add(tmp)
            tmp = New List(Of Object)()
            'キーと確認情報２つセットパターン
            tmp.Add(_t210snkb3fhy.Bnrkz_hito_shtkshzr_bsh4_mei)
            tmp.Add(_t210snkb3fhy.Bnrkz_hito_shny4_kngk)
            tmp.Add(_t210snkb3fhy.Bnrkz_hito_fsirsh4_kngk)
            val_lst.Add(tmp)
            tmp = New List(Of Object)()
            'キーと確認情報２つセットパターン
            tmp.Add(_t210snkb3fhy.Bnrkz_hito_shtkshzr_bsh5_mei)
            tmp.Add(_t210snkb3fhy.Bnrkz_hito_shny5_kngk)
            tmp.Add(_t210snkb3fhy.Bnrkz_hito_fsirsh5_kngk)
            val_lst.Add(tmp)
            ' Passes five rows of three values, for slots 1 to 5, to the AHG00060 child.
            ' XElement.Element returns Nothing when that child is missing.
            SetElementValueList(xElement.Element("AHG00060"), names, keta, types, val_lst)

        Catch ex As Exception
            '例外が発生した時の処理
            Throw

        Finally
            '終了ログを出力
            _logger.WriteInfoLog(thisMethod, "METHOD_END")
        End Try

    End Sub

#End Region

#Region "SetEleKOA090_2"

    ''' <summary>
    ''' Copies nine amounts for the three-year, two-year and one-year columns from _t210snkb3fhy
    ''' into the AHH elements, with no branching or conversion.
    ''' </summary>
    Private Sub SetEleKOA090_2(ByRef xElement As XElement)

        Debug.Print("KOA090_2")

        'メソッド名をログ出力
        Dim thisMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            '開始ログを出力
            _logger.WriteInfoLog(thisMethod, "METHOD_START")

            'そのまま
            SetSingleElementValue(xElement, "AHH00030", , _t210snkb3fhy.Znnn_krks_jojokbsk_jotsnshts_3nenA_kngk, "MONEY")
            SetSingleElementValue(xElement, "AHH00040", , _t210snkb3fhy.Hnnn_sshk_jojokbsk_jotsnshts_3nenD_kbsk_kngk, "MONEY")
            SetSingleElementValue(xElement, "AHH00050", , _t210snkb3fhy.Hnnn_sshk_jojokbsk_jotsnshts_3nenE_hito_kngk, "MONEY")
            SetSingleElementValue(xElement, "AHH00080", , _t210snkb3fhy.Znnn_krks_jojokbsk_jotsnshts_2nenB_kngk, "MONEY")
            SetSingleElementValue(xElement, "AHH00090", , _t210snkb3fhy.Hnnn_sshk_jojokbsk_jotsnshts_2nenF_kbsk_kngk, "MONEY")
            SetSingleElementValue(xElement, "AHH00100", , _t210snkb3fhy.Hnnn_sshk_jojokbsk_jotsnshts_2nenG_hito_kngk, "MONEY")
            SetSingleElementValue(xElement, "AHH00140", , _t210snkb3fhy.Znnn_krks_jojokbsk_jotsnshts_2nenC_kngk, "MONEY")
            SetSingleElementValue(xElement, "AHH00150", , _t210snkb3fhy.Hnnn_sshk_jojokbsk_jotsnshts_1nenH_kbsk_kngk, "MONEY")
            SetSingleElementValue(xElement, "AHH00160", , _t210snkb3fhy.Hnnn_sshk_jojokbsk_jotsnshts_1nenI_hito_kngk, "MONEY")


        Catch ex As Exception
            '例外が発生した時の処理
            Throw

        Finally
            '終了ログを出力
            _logger.WriteInfoLog(thisMethod, "METHOD_END")
        End Try

    End Sub

#End Region

#Region "SetEleKOA210_1"

    ''' <summary>
    ''' Fills the account-statement section from _t101ksn1ipn: names and addresses, two phone
    ''' numbers, the period start and end dates, the expense amounts, and three repeat groups.
    ''' </summary>
    Private Sub SetEleKOA210_1(ByRef xElement As XElement)

        Dim thisMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            '開始ログを出力
            _logger.WriteInfoLog(thisMethod, "METHOD_START")

            Dim text As String

            SetSingleElementValue(xElement, "AMI00000", , _t101ksn1ipn.Zmsh_use_ran_mei, "WORD")
            '住所（自宅）
            SetSingleElementValue(xElement, "AMB00010", , _t101ksn1ipn.Jush_mei, "WORD")
            '事業所所在地
            SetSingleElementValue(xElement, "AMB00050", , _t101ksn1ipn.Jgysh_shzi_mei, "WORD")
            '電話番号（自宅）
            Dim commonPLayer As New KS02CommonPLayer
            ' The three parts of the home number are combined by EditTelNum, and the result is
            ' written with the TELNUMBER tag. The office number below uses a separate instance in
            ' the same way.
            text = commonPLayer.EditTelNum(
                _t101ksn1ipn.Jtk_tel1_no,
                _t101ksn1ipn.Jtk_tel2_no,
                _t101ksn1ipn.Jtk_tel3_no)
            SetSingleElementValue(xElement, "AMB00070", , text, "TELNUMBER")
            '電話番号（事業所）
            Dim commonPLayer2 As New KS02CommonPLayer
            text = commonPLayer2.EditTelNum(
                _t101ksn1ipn.Jgysh_tel1_no,
                _t101ksn1ipn.Jgysh_tel2_no,
                _t101ksn1ipn.Jgysh_tel3_no)
            SetSingleElementValue(xElement, "AMB00080", , text, "TELNUMBER")
            '加入団体名
            SetSingleElementValue(xElement, "AMB00110", , _t101ksn1ipn.Kany_dnti_mei, "WORD")
            '開始期間
            If _t101ksn1ipn.Kaik_kkn_str_yy Is Nothing OrElse
               _t101ksn1ipn.Kaik_kkn_str_dd Is Nothing Then
                ' If either part of the start period is missing, the DATE element receives Nothing
                ' instead of a partial date.
                text = Nothing
            Else
                ' CStr of the numeric parts adds no leading zeros. Parts 4 and 1 build "4/1",
                ' which matches the "M/d" input pattern passed to EditYMD together with the "MMdd"
                ' output pattern.
                Dim sb As New StringBuilder()
                sb.Append(CStr(_t101ksn1ipn.Kaik_kkn_str_yy.Value))
                sb.Append("/")
                sb.Append(CStr(_t101ksn1ipn.Kaik_kkn_str_dd.Value))
                Dim commonPLayer3 As New KS02CommonPLayer
                text = commonPLayer3.EditYMD("M/d", sb.ToString(), "MMdd")
            End If
            SetSingleElementValue(xElement, "AMF00030", , text, "DATE")

            '終了期間
            If _t101ksn1ipn.Kaik_kkn_end_yy Is Nothing OrElse
               _t101ksn1ipn.Kaik_kkn_end_dd Is Nothing Then
                ' The end period follows the same rule as the start: a missing month or day part
                ' sends Nothing to AMF00040.
                text = Nothing
            Else
                Dim sb As New StringBuilder()
                sb.Append(CStr(_t101ksn1ipn.Kaik_kkn_end_yy.Value))
                sb.Append("/")
                sb.Append(CStr(_t101ksn1ipn.Kaik_kkn_end_dd.Value))
                Dim commonPLayer3 As New KS02CommonPLayer
                ' This uses the same input and output patterns as the start date, so both period
                ' elements are produced the same way.
                text = commonPLayer3.EditYMD("M/d", sb.ToString(), "MMdd")
            End If
            SetSingleElementValue(xElement, "AMF00040", , text, "DATE")


            '売上・金額
            SetSingleElementValue(xElement, "AMF00100", , _t101ksn1ipn.Urag_kngk, "MONEY")
            '期首・棚卸額
            SetSingleElementValue(xElement, "AMF00120", , _t101ksn1ipn.Kish_tnor_zndk_kngk, "MONEY")
            '仕入・金額
            SetSingleElementValue(xElement, "AMF00130", , _t101ksn1ipn.Shir_kngk, "MONEY")
            '期末・棚卸額
            SetSingleElementValue(xElement, "AMF00150", , _t101ksn1ipn.Kimz_tnor_zndk_kngk, "MONEY")
            '租税公課・金額
            SetSingleElementValue(xElement, "AMF00190", , _t101ksn1ipn.Soz_kok_kngk, "MONEY")
            '荷造り運賃・金額
            SetSingleElementValue(xElement, "AMF00200", , _t101ksn1ipn.Nzkr_unch_kngk, "MONEY")
            '水道光熱費・金額
            SetSingleElementValue(xElement, "AMF00210", , _t101ksn1ipn.Suid_knets_kngk, "MONEY")
            '旅費交通費・金額
            SetSingleElementValue(xElement, "AMF00220", , _t101ksn1ipn.Ryoh_kots_kngk, "MONEY")
            '通信費・金額
            SetSingleElementValue(xElement, "AMF00230", , _t101ksn1ipn.Tsshn_kngk, "MONEY")
            '広告宣伝費・金額
            SetSingleElementValue(xElement, "AMF00240", , _t101ksn1ipn.Kok_send_kngk, "MONEY")
            '接待交際費・金額
            SetSingleElementValue(xElement, "AMF00250", , _t101ksn1ipn.Setti_kosi_kngk, "MONEY")
            '損害保険料・金額
            SetSingleElementValue(xElement, "AMF00260", , _t101ksn1ipn.Sonpo_kngk, "MONEY")
            '修繕費・金額
            SetSingleElementValue(xElement, "AMF00270", , _t101ksn1ipn.Shzn_kngk, "MONEY")
            '消耗品費・金額
            SetSingleElementValue(xElement, "AMF00280", , _t101ksn1ipn.Shmo_kngk, "MONEY")
            '減価償却費・金額
            SetSingleElementValue(xElement, "AMF00290", , _t101ksn1ipn.Gnk_shkyk_kngk, "MONEY")
            '福利厚生費・金額
            SetSingleElementValue(xElement, "AMF00300", , _t101ksn1ipn.Fkr_kose_kngk, "MONEY")
            '給料賃金・金額
            SetSingleElementValue(xElement, "AMF00310", , _t101ksn1ipn.Kyr_chng_kngk, "MONEY")
            '外注工賃・金額
            SetSingleElementValue(xElement, "AMF00320", , _t101ksn1ipn.Gich_koch_kngk, "MONEY")
            '利子割引料・金額
            SetSingleElementValue(xElement, "AMF00330", , _t101ksn1ipn.Rish_wrbk_kngk, "MONEY")
            '地代家賃・金額
            SetSingleElementValue(xElement, "AMF00340", , _t101ksn1ipn.Jidi_ychn_kngk, "MONEY")
            '貸倒金・金額
            SetSingleElementValue(xElement, "AMF00350", , _t101ksn1ipn.Ksdr_kngk, "MONEY")
            ' These lists describe the free-named expense rows: column AMF00060 holds the item
            ' name and AMF00360 holds the amount. Six rows, for items 1 to 6, are written under
            ' AMF00355.
            Dim names = New List(Of String)()
            Dim types = New List(Of String)()
            Dim keta = New List(Of Short)()
            Dim val_lst = New List(Of List(Of Object))()
            Dim tmp = New List(Of Object)()

            'キーと確認情報２つセットパターン
            names.Add("AMF00060")
            ' A Nothing digit count becomes 0 in the Short list, the same as in the other repeat
            ' groups.
            keta.Add(Nothing)
            types.Add("WORD")
            tmp.Add(_t101ksn1ipn.Kmk1_lvl_mei)
            names.Add("AMF00360")
            keta.Add(Nothing)
            types.Add("MONEY")
            tmp.Add(_t101ksn1ipn.Keh1_kngk)
            val_lst.Add(tmp)
            tmp = New List(Of Object)()
            tmp.Add(_t101ksn1ipn.Kmk2_lvl_mei)
            tmp.Add(_t101ksn1ipn.Keh2_kngk)
            val_lst.Add(tmp)
            tmp = New List(Of Object)()
            tmp.Add(_t101ksn1ipn.Kmk3_lvl_mei)
            tmp.Add(_t101ksn1ipn.Keh3_kngk)
            val_lst.Add(tmp)
            tmp = New List(Of Object)()
            tmp.Add(_t101ksn1ipn.Kmk4_lvl_mei)
            tmp.Add(_t101ksn1ipn.Keh4_kngk)
            val_lst.Add(tmp)
            tmp = New List(Of Object)()
            tmp.Add(_t101ksn1ipn.Kmk5_lvl_mei)
            tmp.Add(_t101ksn1ipn.Keh5_kngk)
            val_lst.Add(tmp)
            tmp = New List(Of Object)()
            tmp.Add(_t101ksn1ipn.Kmk6_lvl_mei)
            tmp.Add(_t101ksn1ipn.Keh6_kngk)
            val_lst.Add(tmp)
            ' The six expense rows must be written before the miscellaneous amount below, because
            ' the calls run in the order their elements appear here.
            SetElementValueList(xElement.Element("AMF00355"), names, keta, types, val_lst)
            '雑費・金額
            SetSingleElementValue(xElement, "AMF00370", , _t101ksn1ipn.Zapi_kngk, "MONEY")
            '貸倒引当金繰戻額・金額
            SetSingleElementValue(xElement, "AMF00420", , _t101ksn1ipn.Ksdr_hkat_krmd_kngk, "MONEY")
            '繰戻額等・項目名繰り返し項目
            names = New List(Of String)()
            ' The column lists are rebuilt rather than cleared, so the earlier call keeps its own
            ' objects. This group holds two rows of name and amount, AMF00070 and AMF00430, for
            ' the write-back items under AMF00425.
            types = New List(Of String)()
            keta = New List(Of Short)()
            val_lst = New List(Of List(Of Object))()
            tmp = New List(Of Object)()

            'キーと確認情報２つセットパターン
            names.Add("AMF00070")
            keta.Add(Nothing)
            types.Add("WORD")
            tmp.Add(_t101ksn1ipn.Kmk_krmd1_lvl_mei)
            names.Add("AMF00430")
            keta.Add(Nothing)
            types.Add("MONEY")
            tmp.Add(_t101ksn1ipn.Krmd1_kngk)
            val_lst.Add(tmp)
            tmp = New List(Of Object)()
            tmp.Add(_t101ksn1ipn.Kmk_krmd2_lvl_mei)
            tmp.Add(_t101ksn1ipn.Krmd2_kngk)
            val_lst.Add(tmp)
            ' Only two write-back rows are passed, for items 1 and 2.
            SetElementValueList(xElement.Element("AMF00425"), names, keta, types, val_lst)
            '専従者給与・金額
            SetSingleElementValue(xElement, "AMF00460", , _t101ksn1ipn.Snjsh_kyy_kngk, "MONEY")
            '貸倒引当金繰入額・金額
            SetSingleElementValue(xElement, "AMF00470", , _t101ksn1ipn.Ksdr_hkat_krir_kngk, "MONEY")
            '繰入額等・項目名繰り返し項目
            names = New List(Of String)()
            ' Another fresh set of lists for the provision-item group: two rows of AMF00080 name
            ' and AMF00480 amount under AMF00475.
            types = New List(Of String)()
            keta = New List(Of Short)()
            val_lst = New List(Of List(Of Object))()
            tmp = New List(Of Object)()

            'キーと確認情報２つセットパターン
            names.Add("AMF00080")
            keta.Add(Nothing)
            types.Add("WORD")
            tmp.Add(_t101ksn1ipn.Kmk_krir1_lvl_mei)
            names.Add("AMF00480")
            keta.Add(Nothing)
            types.Add("MONEY")
            tmp.Add(_t101ksn1ipn.Krir1_kngk)
            val_lst.Add(tmp)
            tmp = New List(Of Object)()
            tmp.Add(_t101ksn1ipn.Kmk_krir2_lvl_mei)
            tmp.Add(_t101ksn1ipn.Krir2_kngk)
            val_lst.Add(tmp)
            SetElementValueList(xElement.Element("AMF00475"), names, keta, types, val_lst)
            '青色申告特別控除前の所得金額
            SetSingleElementValue(xElement, "AMF00510", , _t101ksn1ipn.Aoir_shnkok_koj_kngk, "MONEY")
            ' The two free-text special-case names are written as WORD values under AMF00520 and
            ' AMF00532.
            SetSingleElementValue(xElement, "AMF00520", , _t101ksn1ipn.Shtk_ksn_tkri1_mei, "WORD")
            SetSingleElementValue(xElement, "AMF00532", , _t101ksn1ipn.Shtk_ksn_tkri2_mei, "WORD")

        Catch ex As Exception
            '例外が発生した時の処理
            Throw

        Finally
            '終了ログを出力
            _logger.WriteInfoLog(thisMethod, "METHOD_END")
        End Try

    End Sub

#End Region

End Module
