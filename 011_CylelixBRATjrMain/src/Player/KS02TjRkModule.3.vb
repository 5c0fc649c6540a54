' Fills the passed XElement in place with user-category, user-code and save-date values, then
' either strips or fills the DATA children whose first attribute is "SYOTOKU" or "SYOHI". Every
' value comes from module-level state such as _braUserno, _sinkokuNo, _t000khnjh and the _t*
' record fields, so that state must be loaded before the call. An address and a tax-office name
' are each picked from the first record in a priority chain that has one. Both DATA branches then
' use those two values.
Option Strict Off
Option Explicit On

Imports Cylelix.BRA.BRABox.Util
Imports Cylelix.BRA.Common.Common
Imports System.Text

Namespace Player
    Partial Public Module KS02TjRkModule

        ''' <summary>
        ''' エレメント内容情報属性設定処理
        ''' </summary>
        Private Sub SetEleKeyInfoValue(ByRef xElement As XElement)
            ' The reflected method name tags both the METHOD_START and METHOD_END log entries.
            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim commonPLayer As KS02CommonPLayer = New KS02CommonPLayer()

            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                ' The first two parts are fixed by three literal user numbers, and any other
                ' number gives "1_1". For example, _braUserno "888888" with _sinkokuNo "5" yields
                ' "0_1_888888_5", and "123456" yields "1_1_123456_" followed by _sinkokuNo.
                Dim userCategoryCodeValue As StringBuilder = New StringBuilder()
                If "777777".Equals(_braUserno) Then
                    userCategoryCodeValue.Append("0")
                    userCategoryCodeValue.Append("_")
                    userCategoryCodeValue.Append("0")
                ElseIf "888888".Equals(_braUserno) Then
                    userCategoryCodeValue.Append("0")
                    userCategoryCodeValue.Append("_")
                    userCategoryCodeValue.Append("1")
                ElseIf "999999".Equals(_braUserno) Then
                    userCategoryCodeValue.Append("1")
                    userCategoryCodeValue.Append("_")
                    userCategoryCodeValue.Append("0")
                Else
                    userCategoryCodeValue.Append("1")
                    userCategoryCodeValue.Append("_")
                    userCategoryCodeValue.Append("1")
                End If
                userCategoryCodeValue.Append("_")
                userCategoryCodeValue.Append(_braUserno)
                userCategoryCodeValue.Append("_")
                userCategoryCodeValue.Append(_sinkokuNo)

                ' The category and user code go on index 0, and the save date on index 1.
                SetSingleElementValue(xElement, "USER_CATEGORY_CODE", 0,
                                      userCategoryCodeValue.ToString(), "WORD")
                SetSingleElementValue(xElement, "USER_CODE", 0, _t000khnjh.Kain_no,
                                      "WORD")
                ' With Option Strict Off, the DateTime is implicitly converted to a string in the
                ' current culture's format.
                Dim savedate As String = DateTime.Now
                SetSingleElementValue(xElement, "SAVEDATE", 1, savedate,
                                      "WORD")

                ' ToList takes a snapshot, so removing an element from the XML tree leaves the
                ' list's indexes and count unchanged. Each DATA element must have at least one
                ' attribute, or FirstAttribute is Nothing and the comparisons below throw.
                Dim lstDataElm As List(Of XElement) = xElement.Elements("DATA").ToList()

                ' In VB, "<> Nothing" on a String also treats an empty string as missing, so the
                ' address comes from the first source in this order whose value is non-empty.
                Dim jushoValue As String = Nothing
                ' A residence name equal to "同上" is passed over, and the search falls through to
                ' the later sources.
                If _t200snkb1 IsNot Nothing AndAlso _t200snkb1.Jush_mei <> Nothing AndAlso _t200snkb1.Jush_mei <> "同上" Then
                    jushoValue = _t200snkb1.Jush_mei
                ElseIf _t305ipnsnk IsNot Nothing AndAlso _t305ipnsnk.Nozch_mei <> Nothing Then
                    jushoValue = _t305ipnsnk.Nozch_mei
                ElseIf _t302knisnk IsNot Nothing AndAlso _t302knisnk.Nozch_mei <> Nothing Then
                    jushoValue = _t302knisnk.Nozch_mei
                ElseIf _t101ksn1ipn IsNot Nothing AndAlso _t101ksn1ipn.Jush_mei <> Nothing Then
                    jushoValue = _t101ksn1ipn.Jush_mei
                ElseIf _t109ksn1fdsn IsNot Nothing AndAlso _t109ksn1fdsn.Jush_mei <> Nothing Then
                    jushoValue = _t109ksn1fdsn.Jush_mei
                ElseIf _t105ksn1ngy IsNot Nothing AndAlso _t105ksn1ngy.Jush_mei <> Nothing Then
                    jushoValue = _t105ksn1ngy.Jush_mei
                End If

                ' This fallback tests only "Is Nothing", so an empty Zmsho_mei stops the chain and
                ' the empty value is kept.
                Dim zeimushoValue As String = Nothing
                If _t200snkb1 IsNot Nothing Then
                    zeimushoValue = _t200snkb1.Zmsho_mei
                End If
                If zeimushoValue Is Nothing Then
                    If _t305ipnsnk IsNot Nothing Then
                        zeimushoValue = _t305ipnsnk.Zmshcho_mei
                    End If
                End If
                If zeimushoValue Is Nothing Then
                    If _t302knisnk IsNot Nothing Then
                        zeimushoValue = _t302knisnk.Zmshcho_mei
                    End If
                End If

                ' Without a version number, every SYOTOKU block is dropped from the output.
                If _t000khnjh.Kssnsh_ver_no Is Nothing Then
                    For i As Integer = 0 To lstDataElm.Count - 1 Step 1
                        If lstDataElm.Item(i).FirstAttribute.Value = "SYOTOKU" Then
                            lstDataElm.Item(i).Remove()
                        End If
                    Next
                Else
                    For i As Integer = 0 To lstDataElm.Count - 1 Step 1
                        If lstDataElm.Item(i).FirstAttribute.Value = "SYOTOKU" Then
                            Dim ele As XElement
                            ele = lstDataElm.Item(i)
                            SetSingleElementValue(ele, "STATUS", 0,
                                                   "0",
                                                   "WORD")

                            ' Each call writes a different child into the same DATA element, so
                            ' the repeated reassignment does not change the target.
                            ele = lstDataElm.Item(i)
                            ' The identifier is the only value here sent with the "NUMBER" type.
                            ' It is passed even when empty.
                            SetSingleElementValue(ele, "NOZEISHA_ID", 0,
                                                   _userIdentify, "NUMBER")

                            ele = lstDataElm.Item(i)
                            SetSingleElementValue(ele, "NOZEISHA_NM", 0,
                                                   _t000khnjh.Jgynusi_mei, "WORD")

                            ele = lstDataElm.Item(i)
                            SetSingleElementValue(ele, "NOZEISHA_NM_KN", 0,
                                                   _t000khnjh.Jgynusi_kana, "WORD")

                            ele = lstDataElm.Item(i)
                            SetSingleElementValue(ele, "NOZEISHA_ADR", 0,
                                                   jushoValue, "WORD")

                            ele = lstDataElm.Item(i)
                            SetSingleElementValue(ele, "ZEIMUSHO_NM", 0,
                                                   zeimushoValue, "WORD")
                        End If
                    Next
                End If


                ' When _shohzKbn is "0", every SYOHI block is removed.
                If "0".Equals(_shohzKbn) Then
                    For i As Integer = 0 To lstDataElm.Count - 1 Step 1
                        If lstDataElm.Item(i).FirstAttribute.Value = "SYOHI" Then
                            lstDataElm.Item(i).Remove()
                        End If
                    Next
                Else
                    For i As Integer = 0 To lstDataElm.Count - 1 Step 1
                        If lstDataElm.Item(i).FirstAttribute.Value = "SYOHI" Then
                            ' Values are written straight into existing children here. STATUS and
                            ' each child touched below must be present in the template, or Element
                            ' returns Nothing and the access throws.
                            lstDataElm.Item(i).Element("STATUS").Value = "0"
                            ' An empty or missing value removes the child element instead of
                            ' writing an empty one. The same rule applies to the name, kana,
                            ' address and tax-office fields below.
                            If _userIdentify Is Nothing OrElse "".Equals(_userIdentify) Then
                                lstDataElm.Item(i).Element("NOZEISHA_ID").Remove()
                            Else
                                ' The identifier is wrapped in BRAString, and that object's
                                ' ToString text is stored.
                                Dim idnNo As BRAString = New BRAString(_userIdentify)
                                lstDataElm.Item(i).Element("NOZEISHA_ID").Value = idnNo.ToString()
                            End If
                            If _t000khnjh.Jgynusi_mei Is Nothing OrElse "".Equals(_t000khnjh.Jgynusi_mei) Then
                                lstDataElm.Item(i).Element("NOZEISHA_NM").Remove()
                            Else
                                ' SYOHI text values go through convUnicodeToSjis, whereas the
                                ' SYOTOKU branch hands raw strings to SetSingleElementValue.
                                lstDataElm.Item(i).Element("NOZEISHA_NM").Value = convUnicodeToSjis(_t000khnjh.Jgynusi_mei)
                            End If
                            If _t000khnjh.Jgynusi_kana Is Nothing OrElse "".Equals(_t000khnjh.Jgynusi_kana) Then
                                lstDataElm.Item(i).Element("NOZEISHA_NM_KN").Remove()
                            Else
                                lstDataElm.Item(i).Element("NOZEISHA_NM_KN").Value = convUnicodeToSjis(_t000khnjh.Jgynusi_kana)
                            End If
                            If jushoValue Is Nothing OrElse "".Equals(jushoValue) Then
                                lstDataElm.Item(i).Element("NOZEISHA_ADR").Remove()
                            Else
                                lstDataElm.Item(i).Element("NOZEISHA_ADR").Value = convUnicodeToSjis(jushoValue)
                            End If
                            If zeimushoValue Is Nothing OrElse "".Equals(zeimushoValue) Then
                                lstDataElm.Item(i).Element("ZEIMUSHO_NM").Remove()
                            Else
                                lstDataElm.Item(i).Element("ZEIMUSHO_NM").Value = convUnicodeToSjis(zeimushoValue)
                            End If
                        End If
                    Next
                End If
            Catch
                ' A bare Throw rethrows the exception with its original stack trace.
                Throw
            Finally
                ' Runs on both success and failure, so every START log entry is paired with an END
                ' entry.
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

    End Module
End Namespace
