' Copies the fields of the module-level record _t101ksn1ipn into the child items of one XML
' element. Scalar fields go one at a time through SetSingleElementValue, each with a type tag:
' WORD, TELNUMBER, DATE or MONEY. Phone numbers and month/day dates are first assembled from split
' parts through KS02CommonPLayer. Three repeating groups are written as rows under their enclosing
' elements through SetElementValueList. The record must already be set before SetEleKOA210_1 runs,
' and the start and end of the method are logged around all of this work.
Imports System.Text
Imports System.Xml.Linq
Imports BRCommon.InputCheck
Imports BRCommon.Common
Imports BRCommon.Db.Sql
Imports BRCommon.ExceptionHandling
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.BRALogger
Imports Cylelix.BRA.Common.Common.KS02Common
Imports Cylelix.BRA.Common.Common.CommonResource
Imports Cylelix.BRA.Common.Const.AMcreJdgConst
Imports Cylelix.BRA.TjrMain.Player.CResetTjrMain

Namespace Player
Partial Module KS02TjRkModule

#Region "フィールド変数"

#End Region

#Region "Privateメソッド"

#Region "個別取引区分別本文データ判定入力制御メソッド"

#Region "単一要素値更新メソッド"

    ''' <summary>
    ''' 単一要素にデータを設定する処理
    ''' </summary>
    ''' <param name="xElement">設定する要素</param>
    Private Sub SetEleKOA210_1(ByRef xElement As XElement)

        ' The method name is read by reflection so that the METHOD_START and METHOD_END log lines
        ' name this method without a hard-coded string.
        Dim cMethodNm As String = System.Reflection.MethodBase.GetCurrentMethod.Name


        ' The Finally block writes the end log whether the fill completes or throws, so every
        ' start entry has a matching end entry.
        Try

            'メソッドスタートのログ出力
            _logger.WriteInfoLog(cMethodNm, "METHOD_START", Nothing, Nothing)

            '指示種類
            SetSingleElementValue(xElement, "AMI00000", 0, _t101ksn1ipn.Zmsh_use_ran_mei, "WORD")

            '情報区分
            SetSingleElementValue(xElement, "AMB00010", 0, _t101ksn1ipn.Jush_mei, "WORD")

            '債務者住所
            SetSingleElementValue(xElement, "AMB00050", 0, _t101ksn1ipn.Jgysh_shzi_mei, "WORD")

            '債務者関係電話番号(1)
            Dim commonPLayer As New KS02CommonPLayer
            ' The three Jtk phone parts are joined by EditTelNum into one string, which is then
            ' written with the TELNUMBER tag rather than as a plain word.
            Dim cTelNumBuf As String = commonPLayer.EditTelNum(_t101ksn1ipn.Jtk_tel1_no, _t101ksn1ipn.Jtk_tel2_no, _t101ksn1ipn.Jtk_tel3_no)
            SetSingleElementValue(xElement, "AMB00070", 0, cTelNumBuf, "TELNUMBER")

            '債務者電話番号
            commonPLayer = New KS02CommonPLayer
            ' The buffer variable is reused for the Jgysh phone parts; the earlier value is safe
            ' to overwrite because it has already been written to AMB00070.
            cTelNumBuf = commonPLayer.EditTelNum(_t101ksn1ipn.Jgysh_tel1_no, _t101ksn1ipn.Jgysh_tel2_no, _t101ksn1ipn.Jgysh_tel3_no)
            SetSingleElementValue(xElement, "AMB00080", 0, cTelNumBuf, "TELNUMBER")

            '債務者区分
            SetSingleElementValue(xElement, "AMB00110", 0, _t101ksn1ipn.Kany_dnti_mei, "WORD")

            '開始年月日
            Dim cStartDate As String
            ' A start date is built only when both the yy and dd parts are present. If either part
            ' is Nothing, Nothing is passed on, so no partial date is written.
            If _t101ksn1ipn.Kaik_kkn_str_yy IsNot Nothing AndAlso _t101ksn1ipn.Kaik_kkn_str_dd IsNot Nothing Then
                Dim cStartDateBuf As New StringBuilder
                cStartDateBuf.Append(CStr(_t101ksn1ipn.Kaik_kkn_str_yy))
                cStartDateBuf.Append("/")
                ' For example, parts 3 and 7 produce the text "3/7", which matches the M/d input
                ' pattern handed to EditYMD on the next lines.
                cStartDateBuf.Append(CStr(_t101ksn1ipn.Kaik_kkn_str_dd))
                commonPLayer = New KS02CommonPLayer
                ' EditYMD receives the joined text with input pattern M/d and output pattern MMdd,
                ' and its result is written as the start date.
                cStartDate = commonPLayer.EditYMD("M/d", cStartDateBuf.ToString, "MMdd")
            Else
                cStartDate = Nothing
            End If
            ' The DATE tag is used here even when cStartDate is Nothing.
            SetSingleElementValue(xElement, "AMF00030", 0, cStartDate, "DATE")

            '終了年月日
            Dim cEndtDate As String
            ' The end date follows the same rule as the start date: both Kaik_kkn_end parts must
            ' be non-Nothing, otherwise Nothing is written.
            If _t101ksn1ipn.Kaik_kkn_end_yy IsNot Nothing AndAlso _t101ksn1ipn.Kaik_kkn_end_dd IsNot Nothing Then
                Dim cEndtDateBuf As New StringBuilder
                cEndtDateBuf.Append(CStr(_t101ksn1ipn.Kaik_kkn_end_yy))
                cEndtDateBuf.Append("/")
                cEndtDateBuf.Append(CStr(_t101ksn1ipn.Kaik_kkn_end_dd))
                commonPLayer = New KS02CommonPLayer
                ' The same M/d input and MMdd output patterns are used as for the start date.
                cEndtDate = commonPLayer.EditYMD("M/d", cEndtDateBuf.ToString, "MMdd")
            Else
                cEndtDate = Nothing
            End If
            SetSingleElementValue(xElement, "AMF00040", 0, cEndtDate, "DATE")

            '予定最終回数
            SetSingleElementValue(xElement, "AMF00100", 0, _t101ksn1ipn.Urag_kngk, "MONEY")

            '既払通常返済額
            SetSingleElementValue(xElement, "AMF00120", 0, _t101ksn1ipn.Kish_tnor_zndk_kngk, "MONEY")

            '資金
            SetSingleElementValue(xElement, "AMF00130", 0, _t101ksn1ipn.Shir_kngk, "MONEY")

            '今回通常返済額
            SetSingleElementValue(xElement, "AMF00150", 0, _t101ksn1ipn.Kimz_tnor_zndk_kngk, "MONEY")

            '総額
            SetSingleElementValue(xElement, "AMF00190", 0, _t101ksn1ipn.Soz_kok_kngk, "MONEY")

            '内訳内入金
            SetSingleElementValue(xElement, "AMF00200", 0, _t101ksn1ipn.Nzkr_unch_kngk, "MONEY")

            '随意繰上返済額
            SetSingleElementValue(xElement, "AMF00210", 0, _t101ksn1ipn.Suid_knets_kngk, "MONEY")

            '諸費用金額
            SetSingleElementValue(xElement, "AMF00220", 0, _t101ksn1ipn.Ryoh_kots_kngk, "MONEY")

            '通信費
            SetSingleElementValue(xElement, "AMF00230", 0, _t101ksn1ipn.Tsshn_kngk, "MONEY")

            '口座振替手数料
            SetSingleElementValue(xElement, "AMF00240", 0, _t101ksn1ipn.Kok_send_kngk, "MONEY")

            '設定広告費
            SetSingleElementValue(xElement, "AMF00250", 0, _t101ksn1ipn.Setti_kosi_kngk, "MONEY")

            '損保金額　損保の金額項目にデータが存在する場合、設定します
            SetSingleElementValue(xElement, "AMF00260", 0, _t101ksn1ipn.Sonpo_kngk, "MONEY")

            '新規契約時に支払う金額(実質金利)
            SetSingleElementValue(xElement, "AMF00270", 0, _t101ksn1ipn.Shzn_kngk, "MONEY")

            '新規申込時、発生する費用の額(抵当権設定登記関連の金額)　新規申込時、発生する費用の額の項目にデータが存在する場合、設定します
            SetSingleElementValue(xElement, "AMF00280", 0, _t101ksn1ipn.Shmo_kngk, "MONEY")

            '現在の借入額
            SetSingleElementValue(xElement, "AMF00290", 0, _t101ksn1ipn.Gnk_shkyk_kngk, "MONEY")

            '不足金額
            SetSingleElementValue(xElement, "AMF00300", 0, _t101ksn1ipn.Fkr_kose_kngk, "MONEY")

            '矯正金額
            SetSingleElementValue(xElement, "AMF00310", 0, _t101ksn1ipn.Kyr_chng_kngk, "MONEY")

            '過払い金額
            SetSingleElementValue(xElement, "AMF00320", 0, _t101ksn1ipn.Gich_koch_kngk, "MONEY")

            '利息分を上限とした随意繰上返済額
            SetSingleElementValue(xElement, "AMF00330", 0, _t101ksn1ipn.Rish_wrbk_kngk, "MONEY")

            '次回抽籤判定年月　変更する場合、設定します
            SetSingleElementValue(xElement, "AMF00340", 0, _t101ksn1ipn.Jidi_ychn_kngk, "MONEY")

            '借入申込時に一時的に立て替えておく返済資金
            SetSingleElementValue(xElement, "AMF00350", 0, _t101ksn1ipn.Ksdr_kngk, "MONEY")

            '返済資金内訳繰上返済区分(1)
            Dim cKariList As New List(Of String)
            ' A repeating group is described column by column. Three parallel lists hold each
            ' child name, a Short value (0 here) and a type tag. cNestList holds one row per
            ' repetition, and each row is a list of values in column order.
            Dim cKachiList As New List(Of String)
            Dim cKetaList As New List(Of Short)
            Dim cNestList As New List(Of List(Of Object))
            Dim cElmntList As New List(Of Object)

            ' The column lists are filled only while the first row is built. Later rows add values
            ' only, so each row must supply exactly two values, a WORD and then a MONEY, in that
            ' order.
            cKariList.Add("AMF00060")
            cKetaList.Add(0)
            cKachiList.Add("WORD")
            cElmntList.Add(_t101ksn1ipn.Kmk1_lvl_mei)

            cKariList.Add("AMF00360")
            cKetaList.Add(0)
            cKachiList.Add("MONEY")
            cElmntList.Add(_t101ksn1ipn.Keh1_kngk)
            ' The first row is added to cNestList only after both of its column entries are
            ' defined.
            cNestList.Add(cElmntList)

            '返済資金内訳繰上返済区分(2)
            cElmntList = New List(Of Object)
            ' Each row gets its own new list because cNestList keeps references. Clearing and
            ' reusing one list would change every row already added.
            cElmntList.Add(_t101ksn1ipn.Kmk2_lvl_mei)
            cElmntList.Add(_t101ksn1ipn.Keh2_kngk)
            cNestList.Add(cElmntList)

            '返済資金内訳繰上返済区分(3)
            cElmntList = New List(Of Object)
            cElmntList.Add(_t101ksn1ipn.Kmk3_lvl_mei)
            cElmntList.Add(_t101ksn1ipn.Keh3_kngk)
            cNestList.Add(cElmntList)

            '返済資金内訳繰上返済区分(4)
            cElmntList = New List(Of Object)
            cElmntList.Add(_t101ksn1ipn.Kmk4_lvl_mei)
            cElmntList.Add(_t101ksn1ipn.Keh4_kngk)
            cNestList.Add(cElmntList)

            '返済資金内訳繰上返済区分(5)
            cElmntList = New List(Of Object)
            cElmntList.Add(_t101ksn1ipn.Kmk5_lvl_mei)
            cElmntList.Add(_t101ksn1ipn.Keh5_kngk)
            cNestList.Add(cElmntList)

            '返済資金内訳繰上返済区分(6)
            cElmntList = New List(Of Object)
            cElmntList.Add(_t101ksn1ipn.Kmk6_lvl_mei)
            cElmntList.Add(_t101ksn1ipn.Keh6_kngk)
            cNestList.Add(cElmntList)

            ' XElement.Element returns the first child named AMF00355, or Nothing if there is
            ' none. The six rows built above are written beneath it.
            Dim cEnclosElement As XElement = xElement.Element("AMF00355")
            SetElementValueList(cEnclosElement, cKariList, cKetaList, cKachiList, cNestList)

            '前回抽籤時データ　→ 前回抽籤判定月　変更する場合、設定します
            SetSingleElementValue(xElement, "AMF00370", 0, _t101ksn1ipn.Zapi_kngk, "MONEY")

            '借入申込時の繰上返済額
            SetSingleElementValue(xElement, "AMF00420", 0, _t101ksn1ipn.Ksdr_hkat_krmd_kngk, "MONEY")

            '借入申込時の繰上返済内訳(1)
            cKariList = New List(Of String)
            ' The lists are replaced with new ones rather than cleared, which leaves the lists
            ' already handed to SetElementValueList unchanged.
            cKachiList = New List(Of String)
            cKetaList = New List(Of Short)
            cNestList = New List(Of List(Of Object))
            cElmntList = New List(Of Object)

            ' This group has the same two-column shape as the previous one, a WORD name and a
            ' MONEY amount, but it has only two rows.
            cKariList.Add("AMF00070")
            cKetaList.Add(0)
            cKachiList.Add("WORD")
            cElmntList.Add(_t101ksn1ipn.Kmk_krmd1_lvl_mei)

            cKariList.Add("AMF00430")
            cKetaList.Add(0)
            cKachiList.Add("MONEY")
            cElmntList.Add(_t101ksn1ipn.Krmd1_kngk)
            cNestList.Add(cElmntList)

            '借入申込時の繰上返済内訳(2)
            cElmntList = New List(Of Object)
            cElmntList.Add(_t101ksn1ipn.Kmk_krmd2_lvl_mei)
            cElmntList.Add(_t101ksn1ipn.Krmd2_kngk)
            cNestList.Add(cElmntList)

            ' The two rows are written under the AMF00425 child, using the column names defined
            ' just above.
            cEnclosElement = xElement.Element("AMF00425")
            SetElementValueList(cEnclosElement, cKariList, cKetaList, cKachiList, cNestList)

            '筆借入申込時の切り上げ利息の金額
            SetSingleElementValue(xElement, "AMF00460", 0, _t101ksn1ipn.Snjsh_kyy_kngk, "MONEY")

            '借入申込時の期間
            SetSingleElementValue(xElement, "AMF00470", 0, _t101ksn1ipn.Ksdr_hkat_krir_kngk, "MONEY")

            '借入申込時の期間内訳(1)
            cKariList = New List(Of String)
            ' The lists are reset once more for the third group, which has the same two-column,
            ' two-row shape.
            cKachiList = New List(Of String)
            cKetaList = New List(Of Short)
            cNestList = New List(Of List(Of Object))
            cElmntList = New List(Of Object)

            cKariList.Add("AMF00080")
            cKetaList.Add(0)
            cKachiList.Add("WORD")
            cElmntList.Add(_t101ksn1ipn.Kmk_krir1_lvl_mei)

            cKariList.Add("AMF00480")
            cKetaList.Add(0)
            cKachiList.Add("MONEY")
            cElmntList.Add(_t101ksn1ipn.Krir1_kngk)
            cNestList.Add(cElmntList)

            '借入申込時の期間内訳(2)
            cElmntList = New List(Of Object)
            cElmntList.Add(_t101ksn1ipn.Kmk_krir2_lvl_mei)
            cElmntList.Add(_t101ksn1ipn.Krir2_kngk)
            cNestList.Add(cElmntList)

            ' The AMF00475 child encloses the rows built from the Kmk_krir and Krir fields.
            cEnclosElement = xElement.Element("AMF00475")
            SetElementValueList(cEnclosElement, cKariList, cKetaList, cKachiList, cNestList)

            '返済アプリケーション種類コード
            SetSingleElementValue(xElement, "AMF00510", 0, _t101ksn1ipn.Aoir_shnkok_koj_kngk, "MONEY")

            '商品コード１(本店システム)
            SetSingleElementValue(xElement, "AMF00520", 0, _t101ksn1ipn.Shtk_ksn_tkri1_mei, "WORD")

            '商品コード２(本店システム)
            SetSingleElementValue(xElement, "AMF00532", 0, _t101ksn1ipn.Shtk_ksn_tkri2_mei, "WORD")

        Catch ex As Exception

            ' A bare Throw rethrows the same exception with its original stack trace. The Finally
            ' block still logs METHOD_END before the exception leaves the method.
            Throw

        Finally

            'メソッドエンドのログ出力
            _logger.WriteInfoLog(cMethodNm, "METHOD_END", Nothing, Nothing)

        End Try

    End Sub

#End Region

#End Region

#End Region

End Module
End Namespace
