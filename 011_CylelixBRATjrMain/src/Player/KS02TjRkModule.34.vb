Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Security.Cryptography
Imports Cylelix.BRA.BRABox.Util
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Util
Imports Cylelix.BRA.TjrMain.Common

Namespace Player
Partial Public Module KS02TjRkModule
    ''' <summary>
    ''' 値の設定（直下）メソッド
    ''' </summary>
    ''' <param name="xElement">ノード（直下）</param>
    ''' <param name="minKaisu">最低繰り返し数</param>
    ''' <param name="nodeValue">値</param>
    ''' <param name="nodeType">値の型</param>
    Private Sub SetDirectElementValue(ByRef xElement As XElement, ByVal minKaisu As Short, ByVal nodeValue As Object,
                                     Optional ByVal nodeType As String = "-")
        Dim method As String = Reflection.MethodBase.GetCurrentMethod().Name
        ' The encoder replaces any character that Shift-JIS cannot represent with the fallback's
        ' replacement string. The decoder fallback throws, rather than substituting, when it meets
        ' bytes it cannot decode.
        Dim encodingErrorHandlingFallback As New DecoderExceptionFallback
        Dim detectionErrorPoint As EncoderFallback = EncoderFallback.ReplacementFallback
        Dim sjisEnc1 As Encoding = Encoding.GetEncoding("shift-jis", detectionErrorPoint, encodingErrorHandlingFallback)
        Try
            _logger.WriteInfoLog(method, "METHOD_START", Nothing, Nothing)
            '値がない
            If nodeValue Is Nothing Then
                '最低数0の場合
                If minKaisu = 0 Then
                    ' A missing value with a minimum count of 0 detaches the template element from
                    ' its parent, so the optional tag is left out of the output. With a minimum of
                    ' 1 or more the tag stays but is emptied. xElement must not be Nothing here,
                    ' or Remove raises an exception that is rethrown.
                    xElement.Remove()
                    '1以上の場合
                Else
                    xElement.Value = ""
                End If
            Else
                ' A type name not listed matches no Case, so the element keeps whatever content
                ' the template already had. MONEY and DATE skip the empty-string test, so an empty
                ' string with minimum 0 still leaves an empty tag for them.
                Select Case nodeType
                    Case "WORD"  '日付、文字列
                        '空文字列の場合 And 最低数が0の場合は要素を作らない
                        If "".Equals(nodeValue) AndAlso minKaisu = 0 Then
                            xElement.Remove()
                        Else
                            Dim bytes() As Byte
                            ' check_IllCharacters takes nodeValue by reference, so the cleaned and
                            ' possibly trimmed string replaces the local value before it is
                            ' wrapped in BRAString.
                            check_IllCharacters(nodeValue)
                            Dim braStr As New BRAString(CStr(nodeValue))
                            'カナ文字を全角にする
                            braStr.ConvertKatakanaHankakuToZenkaku()
                            ' Encoding to Shift-JIS and decoding back swaps each character outside
                            ' Shift-JIS for the encoder's replacement string. For example, a
                            ' string with one such character among kana comes back with only that
                            ' character substituted and the rest unchanged.
                            bytes = sjisEnc1.GetBytes(braStr.ToString)
                            xElement.Value = sjisEnc1.GetString(bytes)
                        End If
                    Case "WORD_MONEY"  '金額
                        '空文字列の場合 And 最低数が0の場合は要素を作らない
                        If "".Equals(nodeValue) AndAlso minKaisu = 0 Then
                            xElement.Remove()
                        Else
                            ' クラスからの呼び出し
                            Dim commonPLayer As KS02CommonPLayer
                            commonPLayer = New KS02CommonPLayer

                            ' The amount is formatted by EditKingaku on a new KS02CommonPLayer
                            ' instance. MONEY below, by contrast, stores the value's plain string
                            ' form unchanged.
                            xElement.Value = commonPLayer.EditKingaku(nodeValue)
                        End If
                    ' This branch and POSTAL_CD store the string as given, with no separator
                    ' conversion; only the empty-string rule differs from MONEY and DATE.
                    Case "TELNUMBER"  '電話番号  DB(,)⇒XML(-)
                        '空文字列の場合 And 最低数が0の場合は要素を作らない
                        If "".Equals(nodeValue) AndAlso minKaisu = 0 Then
                            xElement.Remove()
                        Else
                            xElement.Value = CType(nodeValue, String)
                        End If

                    Case "POSTAL_CD"  '郵便番号  DB(-)⇒XML(-)
                        '空文字列の場合 And 最低数が0の場合は要素を作らない
                        If "".Equals(nodeValue) AndAlso minKaisu = 0 Then
                            xElement.Remove()
                        Else
                            xElement.Value = CType(nodeValue, String)
                        End If

                    Case "MONEY"        '金額
                        xElement.Value = CType(nodeValue, String)

                    Case "DATE"        '日付
                        xElement.Value = CType(nodeValue, String)

                    Case "FLAG"        '数値(1 or 空)
                        '空文字列の場合 And 最低数が0の場合は要素を作らない
                        If "".Equals(nodeValue) AndAlso minKaisu = 0 Then
                            xElement.Remove()
                        Else
                            xElement.Value = CType(nodeValue, String)
                        End If

                    Case "NUMBER"   '数値
                        '空文字列の場合 And 最低数が0の場合は要素を作らない
                        If "".Equals(nodeValue) AndAlso minKaisu = 0 Then
                            xElement.Remove()
                        Else
                            xElement.Value = CType(nodeValue, String)
                        End If

                    ' The default type "-" removes the element even when a value was passed, so a
                    ' caller that omits nodeType gets the tag dropped.
                    Case "-"  'その他
                        xElement.Remove()
                End Select
            End If
        Catch ex As Exception
            Throw
        Finally
            ' The end log is written in Finally, so it appears both on a normal return and when an
            ' exception is rethrown.
            _logger.WriteInfoLog(method, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
    ' レイアウトに影響がない場合は、nodeTypeは省略可能とする

    ''' <summary>
    ''' 値の設定（要素名）メソッド
    ''' </summary>
    ''' <param name="xElement">ノード（直下）</param>
    ''' <param name="nodeName">要素名</param>
    ''' <param name="minKaisu">最低繰り返し数</param>
    ''' <param name="nodeValue">値</param>
    ''' <param name="nodeType">値の型</param>
    Private Sub SetSingleElementValue(ByRef xElement As XElement, ByVal nodeName As String, ByVal minKaisu As Short,
                                      ByVal nodeValue As Object, Optional ByVal nodeType As String = "-")
        ' Element returns only the first child with this name, or Nothing when there is none.
        ' Every path in SetDirectElementValue touches that child, so the named child must exist.
        ' Removing it in the callee detaches it from xElement.
        Dim xFirstTargetElement As XElement = xElement.Element(nodeName)

        SetDirectElementValue(xFirstTargetElement, minKaisu, nodeValue, nodeType)

    End Sub

    ' レイアウトに影響がない場合は、nodeTypeは省略可能とする

    ''' <summary>
    ''' 値の設定 要素リストの生成
    ''' </summary>
    ''' <param name="xElement">ノード（繰り返し内）</param>
    ''' <param name="nodeNameList">要素名リスト</param>
    ''' <param name="minKaisuList">最低繰り返し数リスト</param>
    ''' <param name="nodeTypeList">値の型リスト</param>
    ''' <param name="nodeValue">値リスト</param>
    Private Sub SetElementValueList(ByRef xElement As XElement, ByVal nodeNameList As List(Of String),
                                    ByVal minKaisuList As List(Of Short), ByVal nodeTypeList As List(Of String),
                                    ByVal nodeValue As List(Of List(Of Object)))
        Dim method As String = Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(method, "METHOD_START", Nothing, Nothing)
            ' The XElement copy constructor deep-copies the first REPEAT child. repeatElement is
            ' the working copy filled for one row, while parentElement stays untouched as the
            ' template for later rows. A missing REPEAT child fails here and the exception is
            ' rethrown.
            Dim repeatElement As XElement = New XElement(xElement.Element("REPEAT"))
            Dim parentElement As XElement = New XElement(repeatElement)

            ' The original template is detached so that only filled rows remain under xElement.
            xElement.Element("REPEAT").Remove()
            '空の繰り返し個数分valueを設定します
            For Each targetElement As List(Of Object) In nodeValue

                ' Names, minimums, types and each row's values are matched by index. Each row list
                ' and the other two lists therefore need at least as many entries as nodeNameList.
                For i As Integer = 0 To nodeNameList.Count - 1

                    SetSingleElementValue(repeatElement, nodeNameList(i), minKaisuList(i), targetElement(i), nodeTypeList(i))
                Next

                ' A row in which every child was removed (all values empty or Nothing with minimum
                ' 0) has no first node and is not appended. For example, three rows with a blank
                ' middle row yield two REPEAT elements.
                If repeatElement.FirstNode IsNot Nothing Then
                    xElement.Add(repeatElement)
                End If
                ' Add attaches repeatElement itself because it has no parent, so a fresh copy of
                ' the template is taken before the next row. Reusing the same instance would
                ' overwrite the row just added.
                repeatElement = New XElement(parentElement)
            Next

            '繰り返し後、子要素が全てない場合親ごと削除
            If xElement.FirstNode Is Nothing Then
                ' With no rows, or only empty rows, and no other children left, the whole group is
                ' detached from its parent as well.
                xElement.Remove()
            End If
        Catch ex As Exception
            Throw
        Finally
            _logger.WriteInfoLog(method, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' MACアドレスの取得メソッド
    ''' </summary>
    ''' <remarks></remarks>
    Private Function getMacAddress() As String
        Dim method As String = Reflection.MethodBase.GetCurrentMethod().Name
        Dim macAddress As String = ""
        Try
            _logger.WriteInfoLog(method, "METHOD_START", Nothing, Nothing)
            ' When the system reports a network, the first interface returned is used, whatever
            ' its type or state. An empty interface list leaves the result as an empty string.
            If (System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable() = True) Then
                Dim AdapterList = System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
                For Each Adapter In AdapterList
                    macAddress = Adapter.GetPhysicalAddress().ToString
                    Exit For
                Next
            Else
                ' Without a network, WMI is queried for adapter configurations that have a MAC
                ' address, and the first one returned is taken.
                Dim query As New System.Management.ManagementObjectSearcher _
                ("SELECT * FROM Win32_NetworkAdapterConfiguration WHERE MACAddress is not null")
                Dim mc As System.Management.ManagementObjectCollection = query.Get()
                For Each item As System.Management.ManagementObject In mc
                    macAddress = CType(item("macaddress"), String)
                    Exit For
                Next
            End If
            getMacAddress = macAddress
        Catch ex As Exception
            ' Any failure in either lookup is swallowed and Nothing is returned. Callers may
            ' therefore receive either Nothing or an empty string when no address is found.
            getMacAddress = Nothing
        Finally
            _logger.WriteInfoLog(method, "METHOD_END", Nothing, Nothing)
        End Try


    End Function

    ''' <summary>
    ''' 暗号化メソッド
    ''' </summary>
    ''' <param name="pToEncrypt">暗号化する文字列</param>
    ''' <param name="sKey">暗号化キー</param>
    ''' <returns>暗号化した文字列</returns>
    ''' <remarks></remarks>
    Private Function Encrypt(ByVal pToEncrypt As String, ByVal sKey As String) As String

        Dim method As String = Reflection.MethodBase.GetCurrentMethod().Name
        Dim des As New System.Security.Cryptography.DESCryptoServiceProvider()

        Dim ms As MemoryStream = New MemoryStream
        Try
            _logger.WriteInfoLog(method, "METHOD_START", Nothing, Nothing)
            ' The plaintext bytes come from Encoding.Default, so the same text can encrypt
            ' differently where that platform encoding differs.
            Dim inputByteArray() As Byte = Encoding.Default.GetBytes(pToEncrypt)

            'Set key and IV
            des.Key = Encoding.ASCII.GetBytes(sKey)
            ' Key and IV are both the ASCII bytes of sKey. DES takes only an 8-byte key, so sKey
            ' needs exactly eight ASCII characters; otherwise the setter throws and the exception
            ' is rethrown.
            des.IV = Encoding.ASCII.GetBytes(sKey)

            'Create stream
            ms = New MemoryStream()
            Dim cs As CryptoStream = New CryptoStream(ms, des.CreateEncryptor(), CryptoStreamMode.Write)

            'Write encrypted data to the MemoryStream
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            ' FlushFinalBlock writes the padded last block; without it the tail of the ciphertext
            ' would be missing from ms. With the provider's default PKCS7 padding, 5 input bytes
            ' become one 8-byte block and 8 input bytes become two blocks.
            cs.FlushFinalBlock()

            Dim ret As StringBuilder = New StringBuilder()
            Dim b As Byte

            ' Each cipher byte becomes two uppercase hex digits. For example, 8 cipher bytes give
            ' a 16-character string, and the byte 0x0A becomes "0A".
            For Each b In ms.ToArray()
                ret.AppendFormat("{0:X2}", b)
            Next

            Return ret.ToString()
        Catch ex As Exception
            Throw
        Finally
            ms.Dispose()
            _logger.WriteInfoLog(method, "METHOD_END", Nothing, Nothing)

        End Try

    End Function

    Private Sub StartKS05()

        Dim METHOD_NAME As String = Reflection.MethodBase.GetCurrentMethod().Name

        Dim titleText As New StringBuilder()

        Try

            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            ' A new form is created on every call and stored in _ks05Form. RefreshKS05Status and
            ' the message boxes in checkIryouhiXml use it as their owner.
            _ks05Form = New KS05Form()

            ' タイトルを表示する
            titleText.Append("連携プログラム  ")
            titleText.Append("(")
            ' The version from _currentVer is placed in parentheses after the program name in the
            ' title.
            titleText.Append(_currentVer)
            titleText.Append(")")
            _ks05Form.Text = titleText.ToString()

            ' Status 0 is set before the form is shown, because ShowDialog blocks until the form
            ' closes.
            Call RefreshKS05Status(0)

            _ks05Form.ShowDialog()

        Catch ex As Exception
            Throw
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)

        End Try

    End Sub

    Private Sub RefreshKS05Status(ByVal statusKbn As Integer)

        Dim METHOD_NAME As String = Reflection.MethodBase.GetCurrentMethod().Name

        Try

            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            ' The Nothing check lets this run before any form exists; the status text below is
            ' still set in that case.
            If _ks05Form IsNot Nothing Then
                ' フォームを常に最前面に表示状態を保持する
                _ks05Form.TopMost = True
            End If

            ' _frequency is reset to 0 on every status change. Both it and _statusText are set
            ' through the KS05Form type name rather than through the _ks05Form instance.
            KS05Form._frequency = 0

            ' Only 0, 1 and 2 have their own text; any other number, negatives included, selects
            ' the last message.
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
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)

        End Try

    End Sub


    ''' <summary>
    ''' 文字チェック
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub check_IllCharacters(ByRef nodeValue As Object)
        Dim method As String = Reflection.MethodBase.GetCurrentMethod().Name
        Dim unicode As Integer
        Dim charX As Char
        Dim unicodeX As String
        Try
            _logger.WriteInfoLog(method, "METHOD_START", Nothing, Nothing)

            ' Each entry of illList is read as a hexadecimal character code, and every occurrence
            ' of that character is removed; for example, an entry "0009" would strip all tabs.
            ' Trim runs only after a match, so surrounding spaces remain when nothing is removed.
            For Each ill_code As String In illList
                Dim ill_codex As String = ill_code
                unicode = Convert.ToInt16(ill_codex, 16)
                charX = Convert.ToChar(unicode)
                unicodeX = charX.ToString
                ' nodeValue must hold a string here; Nothing fails on Contains and the exception
                ' is rethrown.
                If CType(nodeValue, String).Contains(unicodeX) Then
                    nodeValue = CType(nodeValue, String).Replace(unicodeX, "").Trim

                End If

            Next
        Catch ex As Exception
            Throw
        Finally
            _logger.WriteInfoLog(method, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Unicode→ｼﾌﾄJIS変換メソッド
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function convUnicodeToSjis(target As String) As String
        ' The same removal, kana conversion and Shift-JIS round trip as the WORD branch of
        ' SetDirectElementValue, returned as a string instead of written to an element.
        Dim encodingErrorHandlingFallback As New DecoderExceptionFallback
        Dim detectionErrorPoint As EncoderFallback = EncoderFallback.ReplacementFallback
        Dim sjisEnc1 As Encoding = Encoding.GetEncoding("shift-jis", detectionErrorPoint, encodingErrorHandlingFallback)
        Dim bytes() As Byte
        Dim v_targetText As Object

        ' The string is held in an Object variable because check_IllCharacters takes its argument
        ' ByRef As Object.
        v_targetText = target
        check_IllCharacters(v_targetText)

        Dim braStr As New BRAString(CStr(v_targetText))
        'カナ文字を全角にする
        braStr.ConvertKatakanaHankakuToZenkaku()

        bytes = sjisEnc1.GetBytes(braStr.ToString)
        Return sjisEnc1.GetString(bytes)
    End Function

#Region "データ存在チェック系"
    ''' <summary>
    ''' T210作成可能チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function checkT210Snkb3fhy() As Boolean

        Dim method As String = Reflection.MethodBase.GetCurrentMethod().Name

        ' Returns True at the first populated field, so the order only affects how soon it
        ' returns. False means every amount has no value and every name is Nothing or empty.
        If _t210snkb3fhy.Kbsk_jotshtk_kngk.HasValue Then
            Return True
        End If
        If _t210snkb3fhy.Jojokbsk_jotsnshts_kngk.HasValue Then
            Return True
        End If
        If Not String.IsNullOrEmpty(_t210snkb3fhy.Bnrkz_hito_shtkshzr_bsh1_mei) Then
            Return True
        End If
        If Not String.IsNullOrEmpty(_t210snkb3fhy.Bnrkz_hito_shtkshzr_bsh2_mei) Then
            Return True
        End If
        If Not String.IsNullOrEmpty(_t210snkb3fhy.Bnrkz_hito_shtkshzr_bsh3_mei) Then
            Return True
        End If
        If Not String.IsNullOrEmpty(_t210snkb3fhy.Bnrkz_hito_shtkshzr_bsh4_mei) Then
            Return True
        End If
        If Not String.IsNullOrEmpty(_t210snkb3fhy.Bnrkz_hito_shtkshzr_bsh5_mei) Then
            Return True
        End If
        If _t210snkb3fhy.Bnrkz_hito_shny1_kngk.HasValue Then
            Return True
        End If
        If _t210snkb3fhy.Bnrkz_hito_shny2_kngk.HasValue Then
            Return True
        End If
        If _t210snkb3fhy.Bnrkz_hito_shny3_kngk.HasValue Then
            Return True
        End If
        If _t210snkb3fhy.Bnrkz_hito_shny4_kngk.HasValue Then
            Return True
        End If
        If _t210snkb3fhy.Bnrkz_hito_shny5_kngk.HasValue Then
            Return True
        End If
        If _t210snkb3fhy.Bnrkz_hito_fsirsh1_kngk.HasValue Then
            Return True
        End If
        If _t210snkb3fhy.Bnrkz_hito_fsirsh2_kngk.HasValue Then
            Return True
        End If
        If _t210snkb3fhy.Bnrkz_hito_fsirsh3_kngk.HasValue Then
            Return True
        End If
        If _t210snkb3fhy.Bnrkz_hito_fsirsh4_kngk.HasValue Then
            Return True
        End If
        If _t210snkb3fhy.Bnrkz_hito_fsirsh5_kngk.HasValue Then
            Return True
        End If
        If _t210snkb3fhy.Znnn_krks_jojokbsk_jotsnshts_3nenA_kngk.HasValue Then
            Return True
        End If
        If _t210snkb3fhy.Znnn_krks_jojokbsk_jotsnshts_2nenB_kngk.HasValue Then
            Return True
        End If
        If _t210snkb3fhy.Znnn_krks_jojokbsk_jotsnshts_2nenC_kngk.HasValue Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' 『その他の譲渡』の査定フラグをチェックして、コントロールする。
    ''' </summary>
    ''' <returns>処理結果（True:成功/False:失敗）</returns>
    Private Function checkSonstuSnsaiFlg(ByRef Jyoken As Boolean, ByRef xElement As XElement, ByVal nodeName As String, ByVal minKaisu As Short,
                                      ByVal nodeValue As Object, Optional ByVal nodeType As String = "-") As Boolean
        Dim method As String = Reflection.MethodBase.GetCurrentMethod().Name

        ' When the flag on _t200snkb1 equals Jyoken, the named child is filled. Otherwise it is
        ' removed outright, ignoring minKaisu. The child must exist on either path.
        If _t200snkb1.Snkk_snshts_snsi_flg = Jyoken Then
            SetSingleElementValue(xElement, nodeName, minKaisu, nodeValue, nodeType)
        Else
            xElement.Element(nodeName).Remove()
        End If
        ' The result is True on both paths, so callers cannot use it to tell them apart.
        Return True
    End Function

    ''' <summary>
    ''' 値の設定（要素名）メソッド
    ''' </summary>
    ''' <param name="xElement">ノード（直下）</param>
    ''' <param name="nodeName">要素名</param>
    ''' <param name="minKaisu">最低繰り返し数</param>
    ''' <param name="nodeValue">値</param>
    ''' <param name="nodeType">値の型</param>
    Private Sub ConditionalSetSingleElementValue(ByRef xElement As XElement, ByVal nodeName As String, ByVal minKaisu As Short,
                     ByVal nodeValue As Object, ByVal nodeType As String, ByVal settingFlg As Boolean)
        Dim xFirstTargetElement As XElement
        ' With settingFlg False the callee receives minimum 0 and Nothing, which always takes its
        ' removal path. The named child is therefore dropped whatever nodeValue holds.
        If settingFlg Then
            xFirstTargetElement = xElement.Element(nodeName)
            SetDirectElementValue(xFirstTargetElement, minKaisu, nodeValue, nodeType)
        Else
            xFirstTargetElement = xElement.Element(nodeName)
            SetDirectElementValue(xFirstTargetElement, 0, Nothing, nodeType)
        End If
    End Sub

    ''' <summary>
    ''' 値の設定 要素リストの生成
    ''' </summary>
    ''' <param name="xElement">ノード（繰り返し内）</param>
    ''' <param name="nodeNameList">要素名リスト</param>
    ''' <param name="minKaisuList">最低繰り返し数リスト</param>
    ''' <param name="nodeTypeList">値の型リスト</param>
    ''' <param name="nodeValue">値リスト</param>
    Private Sub ConditionalSetElementValueList(ByRef xElement As XElement, ByVal nodeNameList As List(Of String),
                ByVal minKaisuList As List(Of Short), ByVal nodeTypeList As List(Of String),
                ByVal nodeValue As List(Of List(Of Object)), ByVal settingFlg As Boolean)
        If settingFlg Then
            SetElementValueList(xElement, nodeNameList, minKaisuList, nodeTypeList, nodeValue)
        Else
            ' With settingFlg False the whole group element is detached, template included,
            ' without reading any of the lists.
            xElement.Remove()
        End If
    End Sub

    Private Function checkIryouhiXml(ByRef iryouhiXmlStream As Stream, ByVal is医療費控除 As Boolean, ByVal is譲渡所得の内訳該当 As Boolean) As String
        Dim xd As XDocument
        Dim method As String = Reflection.MethodBase.GetCurrentMethod().Name
        ' Return codes, as assigned below: 00 when every requested check passes; 01 for unreadable
        ' XML; 02 for a missing IRYOUHI_MEISAI root; 03 when YEAR is missing or differs from
        ' ETAX_NENDO; 04 when neither deduction amount element exists; 05 for an unparsable or
        ' mismatching amount; 06 for a mismatching deduction kind; 07 for an empty transfer
        ' section.
        checkIryouhiXml = "00"
        Try
            ' Load reads from the stream's current position, so the stream must already be
            ' positioned at the start of the XML.
            xd = XDocument.Load(iryouhiXmlStream)
            Dim xRootElement As XElement = xd.Element("IRYOUHI_MEISAI")
            If xRootElement Is Nothing Then
                Return "02"
            End If

            ' The year is compared as an exact string, so any surrounding whitespace fails with
            ' 03.
            If xRootElement.Element("YEAR") Is Nothing OrElse Not Common.ETAXConst.ETAX_NENDO.Equals(xRootElement.Element("YEAR").Value) Then
                Return "03"
            End If

            '医療費控除データ有無
            If is医療費控除 Then
                Dim blnImportIryouhi As Boolean = True
                '医療費控除指定かつ譲渡所得の内訳指定時
                If is医療費控除 AndAlso is譲渡所得の内訳該当 Then
                    If xRootElement.Element("IRYOUHI") Is Nothing AndAlso xRootElement.Element("SELF_MEDICATION") Is Nothing Then
                        blnImportIryouhi = False
                    ElseIf (xRootElement.Element("IRYOUHI") Is Nothing OrElse xRootElement.Element("IRYOUHI").FirstNode Is Nothing) AndAlso
                           (xRootElement.Element("SELF_MEDICATION") Is Nothing OrElse xRootElement.Element("SELF_MEDICATION").FirstNode Is Nothing) Then
                        blnImportIryouhi = False
                    Else
                        Dim userResponse As DialogResult
                        ' The question is shown only when IRYOUHI or SELF_MEDICATION has a child
                        ' node. Answering No skips the medical import without an error code.
                        userResponse = MessageBox.Show(_ks05Form, "医療費控除データを取り込みますか？", "連携プログラム", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                        If userResponse = DialogResult.No Then
                            blnImportIryouhi = False
                        End If
                    End If
                End If

                If blnImportIryouhi Then
                    'ブランクならNULL
                    Dim iryouhi_MedicationKbn As Nullable(Of Byte) = Nothing
                    Dim strIryouhi As String
                    Dim strSelfMedication As String
                    ' A missing section or a missing amount element counts as Nothing. An element
                    ' that is present but empty gives an empty string, which fails parsing with
                    ' 05.
                    If xRootElement.Element("IRYOUHI") Is Nothing OrElse xRootElement.Element("IRYOUHI").Element("IRYOUHI_KOUJOGAKU") Is Nothing Then
                        strIryouhi = Nothing
                    Else
                        strIryouhi = xRootElement.Element("IRYOUHI").Element("IRYOUHI_KOUJOGAKU").Value
                    End If
                    If xRootElement.Element("SELF_MEDICATION") Is Nothing OrElse xRootElement.Element("SELF_MEDICATION").Element("SELF_KOUJOGAKU") Is Nothing Then
                        strSelfMedication = Nothing
                    Else
                        strSelfMedication = xRootElement.Element("SELF_MEDICATION").Element("SELF_KOUJOGAKU").Value
                    End If

                    Dim iryouhi_Koujogaku As Long
                    ' One amount alone is used directly. When both are present, the larger wins
                    ' and a tie goes to the medical amount. For example, 120000 against 50000
                    ' keeps 120000 with no kind, while 30000 against 50000 takes 50000 with kind
                    ' 1.
                    Try
                        '医療費とセルフメディケーションの両方の場合、大きい金額を設定する
                        If strIryouhi Is Nothing And strSelfMedication Is Nothing Then
                            Return "04"
                        ElseIf strSelfMedication Is Nothing Then
                            iryouhi_Koujogaku = Long.Parse(strIryouhi)
                        ElseIf strIryouhi Is Nothing Then
                            iryouhi_MedicationKbn = 1
                            iryouhi_Koujogaku = Long.Parse(strSelfMedication)
                        Else
                            If (Long.Parse(strIryouhi) - Long.Parse(strSelfMedication)) < 0 Then
                                iryouhi_MedicationKbn = 1
                                iryouhi_Koujogaku = Long.Parse(strSelfMedication)
                            Else
                                iryouhi_Koujogaku = Long.Parse(strIryouhi)
                            End If
                        End If
                    Catch AgExp As ArgumentNullException
                        ' ArgumentNullException, malformed text and values outside Long's range
                        ' all map to 05.
                        Return "05"
                    Catch fex As FormatException
                        Return "05"
                    Catch oex As OverflowException
                        Return "05"
                    End Try

                    ' The chosen amount must equal the stored Iryh_koj_kngk after conversion to
                    ' Long; otherwise 05.
                    If Not (Convert.ToInt64(CDec(_t200snkb1.Iryh_koj_kngk)) = iryouhi_Koujogaku) Then
                        Return "05"
                    End If

                    ' No kind (the medical amount) requires the stored Iryh_koj_kngk_kbn to be
                    ' Nothing. Kind 1 requires it to equal 1. Any mismatch returns 06.
                    If Not iryouhi_MedicationKbn.HasValue Then
                        If _t200snkb1.Iryh_koj_kngk_kbn IsNot Nothing Then
                            Return "06"
                        End If
                    Else
                        If iryouhi_MedicationKbn.Equals(CByte(1)) AndAlso Not iryouhi_MedicationKbn.Equals(_t200snkb1.Iryh_koj_kngk_kbn) Then
                            Return "06"
                        End If
                    End If

                    ' Only one pair of setters runs, each given the whole root element: KOB560 and
                    ' KOB565 when no kind was set, and KOB570 and KOB575 for kind 1.
                    If Not iryouhi_MedicationKbn.HasValue Then
                        'XMLグループ格納
                        SetModel_KOB560(xRootElement) '家業に医療費の金額
                        SetModel_KOB565(xRootElement) '家業に医療費の内容

                    End If
                    If CByte(1).Equals(iryouhi_MedicationKbn) Then
                        SetModel_KOB570(xRootElement) '家業にセルフメディケーションの金額
                        SetModel_KOB575(xRootElement) '家業にセルフメディケーションの内容
                    End If
                End If

            End If

            '譲渡所得の内訳データ有無
            If is譲渡所得の内訳該当 Then
                ' As with the medical import, the prompt and the silent skip apply only when both
                ' flags are set. With only this flag, missing or empty data returns 07 below.
                Dim blnImportJouto_Sougou As Boolean = True
                '医療費控除指定かつ譲渡所得の内訳指定時
                If is医療費控除 AndAlso is譲渡所得の内訳該当 Then

                    If xRootElement.Element("JOUTO_SOUGOU") Is Nothing Then
                        blnImportJouto_Sougou = False
                    Else
                        Dim KOC020_1 As XElement = xRootElement.Element("JOUTO_SOUGOU").Element("KOC020-1")
                        Dim KOC020_2 As XElement = xRootElement.Element("JOUTO_SOUGOU").Element("KOC020-2")

                        If KOC020_1 Is Nothing AndAlso KOC020_2 Is Nothing Then
                            blnImportJouto_Sougou = False
                        ElseIf (KOC020_1 Is Nothing OrElse KOC020_1.FirstNode Is Nothing) AndAlso (KOC020_2 Is Nothing OrElse KOC020_2.FirstNode Is Nothing) Then
                            blnImportJouto_Sougou = False
                        Else
                            Dim userResponse As DialogResult
                            userResponse = MessageBox.Show(_ks05Form, "譲渡所得の内訳書データを取り込みますか？", "連携プログラム", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                            If userResponse = DialogResult.No Then
                                blnImportJouto_Sougou = False
                            End If
                        End If
                    End If
                End If

                ' The medical setters above have already run by this point, so a 07 from here is
                ' returned after they ran.
                If blnImportJouto_Sougou Then
                    '譲渡所得の内訳必須チェック
                    If xRootElement.Element("JOUTO_SOUGOU") Is Nothing Then
                        ' These checks repeat the ones above because this path is also reached
                        ' without the prompt, when is医療費控除 is False.
                        Return "07"
                    End If

                    Dim KOC020_1 As XElement = xRootElement.Element("JOUTO_SOUGOU").Element("KOC020-1")
                    Dim KOC020_2 As XElement = xRootElement.Element("JOUTO_SOUGOU").Element("KOC020-2")

                    If KOC020_1 Is Nothing AndAlso KOC020_2 Is Nothing Then
                        Return "07"
                    ElseIf (KOC020_1 Is Nothing OrElse KOC020_1.FirstNode Is Nothing) AndAlso (KOC020_2 Is Nothing OrElse KOC020_2.FirstNode Is Nothing) Then
                        Return "07"
                    End If

                    ' KOC020-1 and KOC020-2 are each passed to their own setter only if they have
                    ' a child node, so one can be imported while the other is absent.
                    If KOC020_1 IsNot Nothing AndAlso KOC020_1.FirstNode IsNot Nothing Then
                        'XMLグループ格納
                        SetModel_KOC020_1(KOC020_1) '公社債等の譲渡(源泉分離課税分)
                    End If
                    If KOC020_2 IsNot Nothing AndAlso KOC020_2.FirstNode IsNot Nothing Then
                        'XMLグループ格納
                        SetModel_KOC020_2(KOC020_2) '公社債等の譲渡(源泉分離課税分の利子)
                    End If

                End If
            End If

        Catch ex As XmlException
            ' Malformed XML gives 01. Exceptions of other types are not caught and reach the
            ' caller.
            Return "01"
        Finally
            xd = Nothing
        End Try

    End Function
#End Region
End Module
End Namespace
