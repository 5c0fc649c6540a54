Option Explicit On
Imports System.Xml.Linq
Imports System.Text
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.TjrMain.Common

Partial Public Module KS02TjRkModule

#Region "申告書項目"
#End Region

#Region "共通関数"

    ''' <summary>
    ''' 単一エレメント取得
    ''' </summary>
    ''' <param name="xElement"></param>
    ''' <param name="nodeName"></param>
    ''' <param name="minKaisu"></param>
    ''' <param name="nodeValue"></param>
    ''' <param name="nodeType"></param>
    ''' <remarks></remarks>
    Private Sub SetSingleElementValue(ByRef xElement As XElement, nodeName As String, Optional minKaisu As Short = 0, Optional nodeValue As Object = Nothing, Optional nodeType As String = "-")
        Dim element = xElement.Element(nodeName)

        SetDirectElementValue(element, minKaisu, nodeValue, nodeType)
    End Sub

    ''' <summary>
    '''複数エレメントセット用関数
    ''' </summary>
    ''' <param name="xElement"></param>
    ''' <param name="nodeNameList"></param>
    ''' <param name="minKaisuList"></param>
    ''' <param name="nodeTypeList"></param>
    ''' <param name="nodeValue"></param>
    ''' <remarks></remarks>
    Private Sub SetElementValueList(ByRef xElement As XElement,
                                    nodeNameList As List(Of String),
                                    minKaisuList As List(Of Short),
                                    nodeTypeList As List(Of String),
                                    nodeValue As List(Of List(Of Object)))
        Dim funcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
        Try
            _logger.WriteInfoLog(funcName, "METHOD_START")

            Dim oneNodeValue As List(Of Object)
            Dim firstRepeatXElement = New XElement(xElement.Element("REPEAT"))
            Dim repeatXElement = New XElement(firstRepeatXElement)
            xElement.Element("REPEAT").Remove()

            For Each oneNodeValue In nodeValue

                For i As Integer = 0 To nodeNameList.Count - 1
                    SetSingleElementValue(repeatXElement, nodeNameList(i), minKaisuList(i), oneNodeValue(i), nodeTypeList(i))
                Next

                '1レコード目のデータを取得していた場合
                If repeatXElement.FirstNode IsNot Nothing Then
                    xElement.Add(repeatXElement)
                End If

                repeatXElement = New XElement(firstRepeatXElement)
            Next

            '明細ブロックデータが1件も取得できなかった場合
            If xElement.FirstNode Is Nothing Then
                xElement.Remove()
            End If

        Catch ex As Exception
            Throw
        Finally
            _logger.WriteInfoLog(funcName, "METHOD_END")
        End Try
    End Sub

    Private Function getMacAddress() As String
        Dim funcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
        Dim macAddresses As String = ""

        Try
            _logger.WriteInfoLog(funcName, "METHOD_START")

            If System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable() Then
                Dim adapters As System.Net.NetworkInformation.NetworkInterface() =
                System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
                Dim adapter As System.Net.NetworkInformation.NetworkInterface
                For Each adapter In adapters
                    macAddresses = adapter.GetPhysicalAddress().ToString()
                    Exit For
                Next
            Else
                Using management As New System.Management.ManagementObjectSearcher(
                "SELECT * FROM Win32_NetworkAdapterConfiguration WHERE MACAddress is not null"
                )
                    Using collection As System.Management.ManagementObjectCollection = management.Get()
                        Dim obj As System.Management.ManagementObject
                        For Each obj In collection
                            macAddresses = obj("macaddress")

                            Exit For
                        Next
                    End Using
                End Using
            End If

            Return macAddresses
        Catch ex As Exception
            Return Nothing
        Finally
            _logger.WriteInfoLog(funcName, "METHOD_END")
        End Try
    End Function

    Private Function Encrypt(ByVal pToEncrypt As String, ByVal sKey As String) As String
        Dim funcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
        Dim des As New System.Security.Cryptography.DESCryptoServiceProvider()
        Dim inputByteArray() As Byte
        Dim mStream As New System.IO.MemoryStream

        Try
            _logger.WriteInfoLog(funcName, "METHOD_START")

            inputByteArray = System.Text.Encoding.Default.GetBytes(pToEncrypt)
            des.Key = System.Text.Encoding.ASCII.GetBytes(sKey)
            des.IV = System.Text.Encoding.ASCII.GetBytes(sKey)
            mStream = New System.IO.MemoryStream()
            Dim cStream As System.Security.Cryptography.CryptoStream =
                        New System.Security.Cryptography.CryptoStream(
                        mStream,
                        des.CreateEncryptor(),
                        System.Security.Cryptography.CryptoStreamMode.Write)
            cStream.Write(inputByteArray, 0, inputByteArray.Length)
            cStream.FlushFinalBlock()
            Dim sb As New System.Text.StringBuilder()
            For Each crpByte As Byte In mStream.ToArray()
                sb.AppendFormat("{0:X2}", crpByte)
            Next
            Return sb.ToString()
        Catch ex As Exception
            Throw
        Finally
            mStream.Dispose()
            _logger.WriteInfoLog(funcName, "METHOD_END")
        End Try
    End Function
#End Region

#Region "プログラム連携画面処理"
    ''' <summary>
    ''' KS05Form起動
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub StartKS05()
        Dim funcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
        Dim sb As New StringBuilder
        Try
            _logger.WriteInfoLog(funcName, "METHOD_START")

            _ks05Form = New KS05Form()
            AddHandler _ks05Form.Shown, Sub() _ks05Shown.Set()

            sb.Append("連携プログラム  ")
            sb.Append("(")
            sb.Append(_currentVer)
            sb.Append(")")
            _ks05Form.Text = sb.ToString

            'ステータス更新
            RefreshKS05Status(0)
            _ks05Form.ShowDialog()

        Catch ex As Exception
            Throw
        Finally
            _logger.WriteInfoLog(funcName, "METHOD_END")
        End Try
    End Sub

    ''' <summary>
    ''' KS05Formステータス更新
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefreshKS05Status(statusKbn As Integer)
        Dim funcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
        Try
            _logger.WriteInfoLog(funcName, "METHOD_START")
            If _ks05Form IsNot Nothing Then
                ' The form belongs to the status window thread; other threads go through Invoke.
                If _ks05Form.InvokeRequired Then _ks05Form.Invoke(Sub() _ks05Form.TopMost = True) Else _ks05Form.TopMost = True
            End If

            KS05Form._frequency = 0
            Select Case statusKbn
                Case 0
                    KS05Form._statusText = "連携プログラムの更新確認中"
                Case 1
                    KS05Form._statusText = "連携プログラムの更新中"
                Case 2
                    KS05Form._statusText = "申告書データ取得中"
                Case Else
                    KS05Form._statusText = "電子申告データファイル作成中"
            End Select
        Catch ex As Exception
            Throw
        Finally
            _logger.WriteInfoLog(funcName, "METHOD_END")
        End Try
    End Sub
#End Region

#Region "処理関数"
    Private Sub check_IllCharacters(ByRef nodeValue As Object)
        Dim funcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
        Try
            _logger.WriteInfoLog(funcName, "METHOD_START")
            For Each charStr As String In illList
                Dim tmpIllChar As Char = Convert.ToChar(CInt(Convert.ToInt16(charStr, 16)))

                If CType(nodeValue, String).Contains(tmpIllChar) Then
                    nodeValue = CType(nodeValue, String).Replace(tmpIllChar, "").Trim
                End If
            Next

        Catch ex As Exception
            Throw
        Finally
            _logger.WriteInfoLog(funcName, "METHOD_END")
        End Try
    End Sub

    ''' <summary>
    ''' FileMakerから取得した標準仕様のUnicodeの文字列をShift_JISに変換する
    ''' </summary>
    ''' <param name="target">Unicodeで保持されているデータ</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function convUnicodeToSjis(target As String) As String
        Dim dec = New System.Text.DecoderExceptionFallback()
        Dim enc = System.Text.EncoderFallback.ReplacementFallback
        Dim sjisEnc = System.Text.Encoding.GetEncoding("shift-jis", enc, dec)

        '利用不可文字の変換・除外
        Dim tmpStr As Object = target
        check_IllCharacters(tmpStr)

        '半角カナを全角に変換
        Dim braStr As New BRABox.Util.BRAString(CStr(tmpStr))
        braStr.ConvertKatakanaHankakuToZenkaku()

        Dim SenpaiSjisbyte = sjisEnc.GetBytes(braStr.ToString())

        'Unicodeのバイト列をSjisのバイト列へ変換する時に失敗する文字を'?'に変換する
        Return sjisEnc.GetString(SenpaiSjisbyte)
    End Function

    ''' <summary>
    ''' checkT210Snkb3fhy
    ''' </summary>
    ''' <returns>True:データあり　False：データなし</returns>
    ''' <remarks>科目入力チェック</remarks>
    Private Function checkT210Snkb3fhy() As Boolean
        Dim funcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

        If _t210snkb3fhy.Kbsk_jotshtk_kngk.HasValue _
                OrElse _t210snkb3fhy.Jojokbsk_jotsnshts_kngk.HasValue _
                OrElse (Not String.IsNullOrEmpty(_t210snkb3fhy.Bnrkz_hito_shtkshzr_bsh1_mei)) _
                OrElse (Not String.IsNullOrEmpty(_t210snkb3fhy.Bnrkz_hito_shtkshzr_bsh2_mei)) _
                OrElse (Not String.IsNullOrEmpty(_t210snkb3fhy.Bnrkz_hito_shtkshzr_bsh3_mei)) _
                OrElse (Not String.IsNullOrEmpty(_t210snkb3fhy.Bnrkz_hito_shtkshzr_bsh4_mei)) _
                OrElse (Not String.IsNullOrEmpty(_t210snkb3fhy.Bnrkz_hito_shtkshzr_bsh5_mei)) _
                OrElse _t210snkb3fhy.Bnrkz_hito_shny1_kngk.HasValue _
                OrElse _t210snkb3fhy.Bnrkz_hito_shny2_kngk.HasValue _
                OrElse _t210snkb3fhy.Bnrkz_hito_shny3_kngk.HasValue _
                OrElse _t210snkb3fhy.Bnrkz_hito_shny4_kngk.HasValue _
                OrElse _t210snkb3fhy.Bnrkz_hito_shny5_kngk.HasValue _
                OrElse _t210snkb3fhy.Bnrkz_hito_fsirsh1_kngk.HasValue _
                OrElse _t210snkb3fhy.Bnrkz_hito_fsirsh2_kngk.HasValue _
                OrElse _t210snkb3fhy.Bnrkz_hito_fsirsh3_kngk.HasValue _
                OrElse _t210snkb3fhy.Bnrkz_hito_fsirsh4_kngk.HasValue _
                OrElse _t210snkb3fhy.Bnrkz_hito_fsirsh5_kngk.HasValue _
                OrElse _t210snkb3fhy.Znnn_krks_jojokbsk_jotsnshts_3nenA_kngk.HasValue _
                OrElse _t210snkb3fhy.Znnn_krks_jojokbsk_jotsnshts_2nenB_kngk.HasValue _
                OrElse _t210snkb3fhy.Znnn_krks_jojokbsk_jotsnshts_2nenC_kngk.HasValue Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' checkSonstuSnsaiFlg
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>損失をもたらす災害等フラグにより項目セット</remarks>
    Private Function checkSonstuSnsaiFlg(ByRef Jyoken As Boolean, ByRef xElement As XElement, nodeName As String, minKaisu As Short, nodeValue As Object, Optional nodeType As String = "-") As Boolean
        Dim funcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
        If _t200snkb1.Snkk_snshts_snsi_flg = Jyoken Then
            SetSingleElementValue(xElement, nodeName, minKaisu, nodeValue, nodeType)
        Else
            xElement.Element(nodeName).Remove()
        End If
        Return True
    End Function

    ''' <summary>
    ''' ConditionalSetSingleElementValue
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>SetSingleElementValue関数の条件設定版</remarks>
    Private Sub ConditionalSetSingleElementValue(ByRef xElement As XElement, nodeName As String, minKaisu As Short, nodeValue As Object, nodeType As String,
                                                 settingFlg As Boolean)
        Dim element As XElement
        If settingFlg Then
            element = xElement.Element(nodeName)
            SetDirectElementValue(element, minKaisu, nodeValue, nodeType)
        Else
            element = xElement.Element(nodeName)
            SetDirectElementValue(element, 0, Nothing, nodeType)
        End If
    End Sub

    ''' <summary>
    ''' ConditionalSetElementValueList
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>SetElementValueList関数の条件設定版</remarks>
    Private Sub ConditionalSetElementValueList(
                              ByRef xElement As XElement,
                              nodeNameList As List(Of String),
                              minKaisuList As List(Of Short),
                              nodeTypeList As List(Of String),
                              nodeValue As List(Of List(Of Object)),
                              settingFlg As Boolean)
        If settingFlg Then
            SetElementValueList(xElement, nodeNameList, minKaisuList, nodeTypeList, nodeValue)
        Else
            xElement.Remove()
        End If
    End Sub

    ''' <summary>
    ''' 医療費控除・譲渡所得の内訳タブ用処理
    ''' </summary>
    ''' <param name="iryouhiXmlStream"></param>
    ''' <param name="is医療費控除"></param>
    ''' <param name="is譲渡所得の内訳該当"></param>
    ''' <remarks></remarks>
    Private Function checkIryouhiXml(ByRef iryouhiXmlStream As System.IO.Stream, is医療費控除 As Boolean, is譲渡所得の内訳該当 As Boolean) As String
        Dim funcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
        Dim stat As String = "00"

        Try
            Dim xDoc As XDocument = XDocument.Load(iryouhiXmlStream)
            Dim xElement As XElement = xDoc.Element("IRYOUHI_MEISAI")

            If xElement Is Nothing Then Return "02"

            If xElement.Element("YEAR") Is Nothing _
                OrElse (Not Common.ETAXConst.ETAX_NENDO.Equals(xElement.Element("YEAR").Value)) Then
                Return "03"
            End If

            If is医療費控除 Then
                Dim mada = True
                'タブを選択したが医療費控除・譲渡所得の内訳データが取り込み結果0件の場合
                If is医療費控除 Then
                    If is譲渡所得の内訳該当 Then
                        If xElement.Element("IRYOUHI") Is Nothing _
                            AndAlso xElement.Element("SELF_MEDICATION") Is Nothing Then
                            mada = False
                        ElseIf (xElement.Element("IRYOUHI") Is Nothing OrElse xElement.Element("IRYOUHI").FirstNode Is Nothing) _
                            AndAlso (xElement.Element("SELF_MEDICATION") Is Nothing OrElse xElement.Element("SELF_MEDICATION").FirstNode Is Nothing) Then
                            mada = False
                        ElseIf MessageBox.Show(_ks05Form, "医療費控除データを取り込みますか？", "連携プログラム", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) = DialogResult.No Then
                            mada = False
                        End If
                    End If
                End If
                If mada Then
                    Dim updateFlag As Nullable(Of Byte)
                    Dim iryouhiKoujoGaku As String
                    Dim selfKoujoGaku As String
                    Dim total As Long

                    'update_dateを基に判定するため
                    updateFlag = Nothing

                    '医療費控除額の計算
                    If xElement.Element("IRYOUHI") Is Nothing OrElse xElement.Element("IRYOUHI").Element("IRYOUHI_KOUJOGAKU") Is Nothing Then
                        iryouhiKoujoGaku = Nothing
                    Else
                        iryouhiKoujoGaku = xElement.Element("IRYOUHI").Element("IRYOUHI_KOUJOGAKU").Value
                    End If

                    If xElement.Element("SELF_MEDICATION") Is Nothing OrElse xElement.Element("SELF_MEDICATION").Element("SELF_KOUJOGAKU") Is Nothing Then
                        selfKoujoGaku = Nothing
                    Else
                        selfKoujoGaku = xElement.Element("SELF_MEDICATION").Element("SELF_KOUJOGAKU").Value
                    End If

                    Try
                        If (iryouhiKoujoGaku Is Nothing) And (selfKoujoGaku Is Nothing) Then
                            Return "04"
                        ElseIf selfKoujoGaku Is Nothing Then
                            total = Long.Parse(iryouhiKoujoGaku)
                        ElseIf iryouhiKoujoGaku Is Nothing Then
                            updateFlag = 1
                            total = Long.Parse(selfKoujoGaku)
                        ElseIf (Long.Parse(iryouhiKoujoGaku) - Long.Parse(selfKoujoGaku)) < 0 Then
                            updateFlag = 1
                            total = Long.Parse(selfKoujoGaku)
                        Else
                            total = Long.Parse(iryouhiKoujoGaku)
                        End If
                    Catch ex As ArgumentNullException
                        Return "05"
                    Catch ex As FormatException
                        Return "05"
                    Catch ex As OverflowException
                        Return "05"
                    End Try

                    '登録されている医療費控除額と、ファイルに設定されている値のチェック
                    If Convert.ToInt64(_t200snkb1.Iryh_koj_kngk.Value) <> total Then
                        Return "05"
                    End If

                    '医療費控除額区分のチェック
                    If updateFlag Is Nothing Then
                        If Not _t200snkb1.Iryh_koj_kngk_kbn Is Nothing Then
                            Return "06"
                        End If
                    Else
                        If updateFlag.Equals(CByte(1)) Then
                            If Not updateFlag.Equals(_t200snkb1.Iryh_koj_kngk_kbn) Then
                                Return "06"
                            End If
                        End If
                    End If

                    '医療費データの更新
                    If updateFlag Is Nothing Then
                        SetModel_KOB560(xElement)
                        SetModel_KOB565(xElement)
                    End If

                    If CByte(1).Equals(updateFlag) Then
                        SetModel_KOB570(xElement)
                        SetModel_KOB575(xElement)
                    End If
                End If
            End If


            If is譲渡所得の内訳該当 Then
                Dim mada = True
                'タブを選択したが医療費控除・譲渡所得の内訳データが取り込み結果0件の場合
                If is医療費控除 Then
                    If is譲渡所得の内訳該当 Then
                        If xElement.Element("JOUTO_SOUGOU") Is Nothing Then
                            mada = False
                        Else
                            Dim element1 As XElement = xElement.Element("JOUTO_SOUGOU").Element("KOC020-1")
                            Dim element2 As XElement = xElement.Element("JOUTO_SOUGOU").Element("KOC020-2")

                            If element1 Is Nothing AndAlso element2 Is Nothing Then
                                mada = False
                            ElseIf (element1 Is Nothing OrElse element1.FirstNode Is Nothing) _
                                AndAlso (element2 Is Nothing OrElse element2.FirstNode Is Nothing) Then
                                mada = False
                            ElseIf MessageBox.Show(_ks05Form, "譲渡所得の内訳書データを取り込みますか？", "連携プログラム", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) = DialogResult.No Then
                                mada = False
                            End If
                        End If
                    End If
                End If

                If mada Then
                    '譲渡所得の内訳書データがあるかチェック
                    If xElement.Element("JOUTO_SOUGOU") Is Nothing Then
                        Return "07"
                    Else
                        Dim element1 As XElement = xElement.Element("JOUTO_SOUGOU").Element("KOC020-1")
                        Dim element2 As XElement = xElement.Element("JOUTO_SOUGOU").Element("KOC020-2")

                        If element1 Is Nothing AndAlso element2 Is Nothing Then
                            Return "07"
                        ElseIf (element1 Is Nothing OrElse element1.FirstNode Is Nothing) _
                            AndAlso (element2 Is Nothing OrElse element2.FirstNode Is Nothing) Then
                            Return "07"
                        End If

                        '譲渡所得の内訳書データの更新
                        If element1 IsNot Nothing AndAlso Not element1.FirstNode Is Nothing Then
                            SetModel_KOC020_1(element1)
                        End If

                        '譲渡所得の内訳書データの更新
                        If element2 IsNot Nothing AndAlso Not element2.FirstNode Is Nothing Then
                            SetModel_KOC020_2(element2)
                        End If
                    End If
                End If
            End If

        Catch ex1 As System.Xml.XmlException
            Return "01"
        Finally
        End Try
        Return stat
    End Function

#End Region

End Module
