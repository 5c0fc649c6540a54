Imports System.Text
Imports System.Globalization
Imports System.Xml.Linq
Imports BRCommon.Util.Logger
Imports BRCommon.Restriction
Imports BRCommon.Util.XmlReader
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Util
Imports Cylelix.BRA.Common.Restriction
Imports Cylelix.BRA.TjrMain.Player
Imports BRADateFormat

Namespace Player
Partial Module KS02TjRkModule

#Region "KOA210"
    ''' <summary>
    ''' 要素レイアウト：KOA210の要素を設定する
    ''' ロジック説明：対象項目を編集し、同じく出力する
    ''' </summary>
    ''' <param name="xElement">XML要素</param>
    ''' <remarks></remarks>
    Private Sub SetEleKOA210_3(ByRef xElement As XElement)
        'ロジック
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        ' Each table below is built as parallel lists: column element names, lengths and
        ' attributes are added once, and every row list must hold its values in that same column
        ' order.
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            ' sBuf is a scratch buffer shared by every table below. In turn it holds the
            ' T-prefixed numbers, the method label, the useful life and the rate, so each use must
            ' assign it before it is added to a row.
            Dim sBuf As String
            Dim syr_tki_mei As String

            '共通関数クラスの設定
            Dim commonPLayer As KS02CommonPLayer

            ' S_STK1_YMD stays Nothing for flag 3 rows and for rows lacking an era, year or month.
            ' It is then written as the AMF01630 value and also passed to the Western date
            ' conversion.
            Dim S_STK1_YMD As String 'MMDD編集後摘要の一年前年月日
            Dim S_STK2_YMD As String 'MMDD編集後摘要の摘要開始日
            ' This flag is only ever set to False, and is the value Shhnkn_sists_sntk_flg is
            ' compared with.
            Dim FlgS_STK2_YMD As Boolean '①②判定フラグ
            Dim dS_STK2_YMD As Date
            Dim dT_SUM As Date
            ' G is set for every asset row by the era code switch and read again by the flag 3
            ' remark, so the date text and the remark use the same letter.
            Dim G As String = ""
            Dim T_SUM As String

            ' Recreated for each asset, so no text from the previous row carries into the next
            ' date edit.
            Dim S_STK As StringBuilder 'MMDD編集後摘要

            '////////////////////////////////////////////
            'AMF02230
            '////////////////////////////////////////////
            Dim uragskmeiArray As New List(Of String)
            ' The attribute list holds one type word per column, and this method uses WORD, MONEY,
            ' DATE and NUMBER.
            Dim uragAttrArray As New List(Of String)
            Dim uragSetArray As New List(Of Object)
            ' Every length value passed in this method is 0, both for the list columns and for the
            ' single elements.
            Dim uragMaxLenArray As New List(Of Short)
            ' uragGyoSetArray is the list of rows. Each row is one List(Of Object) whose values
            ' line up with the column lists by position.
            Dim uragGyoSetArray As New List(Of List(Of Object))

            ' Only the first row adds to the name, length and attribute lists. Rows 2 to 4 add
            ' values alone, so their order must follow these five columns.
            uragskmeiArray.Add("AMF02240")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("WORD")
            ' Row 1 takes the fields numbered 1 of _t119uragkngk. Rows 2 to 4 take the fields
            ' numbered 2 to 4 in the same column order.
            uragSetArray.Add(_t119uragkngk.Uragskme1_mei)

            uragskmeiArray.Add("AMF02250")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("WORD")
            uragSetArray.Add(_t119uragkngk.Urag_syzch1_mei)

            uragskmeiArray.Add("AMF02270")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("WORD")
            ' A number starting with "T" goes into AMF02270 without the T, and AMF02280 is left
            ' empty. Any other value goes unchanged into AMF02280, and AMF02270 is left empty.
            ' Example: "T123" gives "123" and Nothing. Like treats Nothing as an empty string, so
            ' a missing number takes the second path without error.
            sBuf = _t119uragkngk.Urag_trk1_no
            If sBuf Like "T*" Then
                ' Edge case: a value of exactly "T" matches the pattern and gives an empty string
                ' here, while AMF02280 gets Nothing.
                uragSetArray.Add(sBuf.Substring(1))
            Else
                uragSetArray.Add(Nothing)
            End If
            ' This must stay after the Add above, since it clears sBuf before it is used for
            ' AMF02280.
            If sBuf Like "T*" Then
                sBuf = Nothing
            End If
            uragskmeiArray.Add("AMF02280")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("WORD")
            uragSetArray.Add(sBuf)

            uragskmeiArray.Add("AMF02290")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("MONEY")
            ' AMF02290 is the only MONEY column of this table, and the other four are WORD.
            uragSetArray.Add(_t119uragkngk.Urag1_kngk)

            ' The first row list is stored here by reference, which is why the next row starts
            ' from a new list instead of clearing this one.
            uragGyoSetArray.Add(uragSetArray)
            '/////
            uragSetArray = New List(Of Object)
            ' Rows 2 to 4 add only values, five each, matching the five columns declared in row 1:
            ' two names, the split number pair and the amount.
            uragSetArray.Add(_t119uragkngk.Uragskme2_mei)
            uragSetArray.Add(_t119uragkngk.Urag_syzch2_mei)

            ' Same T-prefix split as row 1, applied to the second number. The two Like tests on
            ' sBuf must keep their order here too.
            sBuf = _t119uragkngk.Urag_trk2_no
            If sBuf Like "T*" Then
                uragSetArray.Add(sBuf.Substring(1))
            Else
                uragSetArray.Add(Nothing)
            End If
            If sBuf Like "T*" Then
                sBuf = Nothing
            End If
            uragSetArray.Add(sBuf)
            uragSetArray.Add(_t119uragkngk.Urag2_kngk)

            uragGyoSetArray.Add(uragSetArray)
            '/////
            uragSetArray = New List(Of Object)
            uragSetArray.Add(_t119uragkngk.Uragskme3_mei)
            uragSetArray.Add(_t119uragkngk.Urag_syzch3_mei)

            sBuf = _t119uragkngk.Urag_trk3_no
            If sBuf Like "T*" Then
                uragSetArray.Add(sBuf.Substring(1))
            Else
                uragSetArray.Add(Nothing)
            End If
            If sBuf Like "T*" Then
                sBuf = Nothing
            End If
            uragSetArray.Add(sBuf)
            uragSetArray.Add(_t119uragkngk.Urag3_kngk)

            ' The third row is stored, and the fourth follows the same pattern.
            uragGyoSetArray.Add(uragSetArray)
            '/////
            uragSetArray = New List(Of Object)
            uragSetArray.Add(_t119uragkngk.Uragskme4_mei)
            uragSetArray.Add(_t119uragkngk.Urag_syzch4_mei)

            sBuf = _t119uragkngk.Urag_trk4_no
            If sBuf Like "T*" Then
                uragSetArray.Add(sBuf.Substring(1))
            Else
                uragSetArray.Add(Nothing)
            End If
            If sBuf Like "T*" Then
                sBuf = Nothing
            End If
            uragSetArray.Add(sBuf)
            uragSetArray.Add(_t119uragkngk.Urag4_kngk)

            ' After four rows the table is passed to SetElementValueList with the AMF02230 child.
            ' The total is written separately to AMF02300 rather than as a row.
            uragGyoSetArray.Add(uragSetArray)
            '////////////////////////////////////////////
            SetElementValueList(xElement.Element("AMF02230"), uragskmeiArray, uragMaxLenArray, uragAttrArray, uragGyoSetArray)
            '計
            'AMF02300
            SetSingleElementValue(xElement, "AMF02300", 0, _t119uragkngk.Jkig_uragsk_kei_kngk, "MONEY")

            '////////////////////////////////////////////
            'AMF02330
            '////////////////////////////////////////////
            uragskmeiArray = New List(Of String)
            ' Each table gets new lists because the previous ones were passed on and never
            ' cleared, so reusing them would append these columns after the AMF02230 columns.
            uragAttrArray = New List(Of String)
            uragSetArray = New List(Of Object)
            uragMaxLenArray = New List(Of Short)
            uragGyoSetArray = New List(Of List(Of Object))

            ' This table mirrors the AMF02230 table: five columns with the same types, filled from
            ' _t120sirkngk fields numbered 1 to 4.
            uragskmeiArray.Add("AMF02340")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("WORD")
            uragSetArray.Add(_t120sirkngk.Sirskme1_mei)
            uragskmeiArray.Add("AMF02350")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("WORD")
            uragSetArray.Add(_t120sirkngk.Sir_syzch1_mei)

            uragskmeiArray.Add("AMF02370")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("WORD")
            ' The same split applies here: a leading T moves the rest into AMF02370 and blanks
            ' AMF02380.
            sBuf = _t120sirkngk.Sir_trk1_no
            If sBuf Like "T*" Then
                uragSetArray.Add(sBuf.Substring(1))
            Else
                uragSetArray.Add(Nothing)
            End If
            If sBuf Like "T*" Then
                sBuf = Nothing
            End If
            uragskmeiArray.Add("AMF02380")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("WORD")
            uragSetArray.Add(sBuf)

            uragskmeiArray.Add("AMF02390")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("MONEY")
            uragSetArray.Add(_t120sirkngk.Sir1_kngk)

            ' First row stored. Rows 2 to 4 follow with values only.
            uragGyoSetArray.Add(uragSetArray)
            '/////
            uragSetArray = New List(Of Object)
            uragSetArray.Add(_t120sirkngk.Sirskme2_mei)
            uragSetArray.Add(_t120sirkngk.Sir_syzch2_mei)

            sBuf = _t120sirkngk.Sir_trk2_no
            If sBuf Like "T*" Then
                uragSetArray.Add(sBuf.Substring(1))
            Else
                uragSetArray.Add(Nothing)
            End If
            If sBuf Like "T*" Then
                sBuf = Nothing
            End If
            uragSetArray.Add(sBuf)
            uragSetArray.Add(_t120sirkngk.Sir2_kngk)

            uragGyoSetArray.Add(uragSetArray)
            '/////
            uragSetArray = New List(Of Object)
            uragSetArray.Add(_t120sirkngk.Sirskme3_mei)
            uragSetArray.Add(_t120sirkngk.Sir_syzch3_mei)

            sBuf = _t120sirkngk.Sir_trk3_no
            If sBuf Like "T*" Then
                uragSetArray.Add(sBuf.Substring(1))
            Else
                uragSetArray.Add(Nothing)
            End If
            If sBuf Like "T*" Then
                sBuf = Nothing
            End If
            uragSetArray.Add(sBuf)
            uragSetArray.Add(_t120sirkngk.Sir3_kngk)

            uragGyoSetArray.Add(uragSetArray)
            '/////
            uragSetArray = New List(Of Object)
            uragSetArray.Add(_t120sirkngk.Sirskme4_mei)
            uragSetArray.Add(_t120sirkngk.Sir_syzch4_mei)

            sBuf = _t120sirkngk.Sir_trk4_no
            If sBuf Like "T*" Then
                uragSetArray.Add(sBuf.Substring(1))
            Else
                uragSetArray.Add(Nothing)
            End If
            If sBuf Like "T*" Then
                sBuf = Nothing
            End If
            uragSetArray.Add(sBuf)
            uragSetArray.Add(_t120sirkngk.Sir4_kngk)

            ' Fourth row stored. As with AMF02230, the total goes to AMF02400 apart from the rows.
            uragGyoSetArray.Add(uragSetArray)
            '/////
            SetElementValueList(xElement.Element("AMF02330"), uragskmeiArray, uragMaxLenArray, uragAttrArray, uragGyoSetArray)
            '計
            'AMF02400
            SetSingleElementValue(xElement, "AMF02400", 0, _t120sirkngk.Jkig_sirsk_kei_kngk, "MONEY")
            '////////////////////////////////////////////

            '気づき番号62対応
            '↓↓ 2013/05/XX UPD 2013年税制
            '////////////////////////////////////////////
            'AMF01600
            '////////////////////////////////////////////
            uragskmeiArray = New List(Of String)
            ' The asset table starts from empty lists. Unlike the fixed tables, its row count
            ' depends on how many assets pass the filter in the loop.
            uragAttrArray = New List(Of String)
            uragSetArray = New List(Of Object)
            uragMaxLenArray = New List(Of Short)
            uragGyoSetArray = New List(Of List(Of Object))

            ' Seventeen columns. The loop below must add exactly one value per column, in this
            ' order, for each asset row.
            uragskmeiArray.Add("AMF01610")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("WORD")
            uragskmeiArray.Add("AMF01620")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("WORD")
            uragskmeiArray.Add("AMF01630")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("DATE")
            ' AMF01630 is the only DATE column and receives S_STK1_YMD, the edited acquisition
            ' month.
            uragskmeiArray.Add("AMF01640")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("MONEY")
            uragskmeiArray.Add("AMF01645")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("MONEY")
            uragskmeiArray.Add("AMF01650")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("MONEY")
            ' AMF01660 receives the method label, AMF01670 the useful life, AMF01690 the rate and
            ' AMF01720 the month count.
            uragskmeiArray.Add("AMF01660")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("WORD")
            uragskmeiArray.Add("AMF01670")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("NUMBER")
            uragskmeiArray.Add("AMF01690")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("NUMBER")
            uragskmeiArray.Add("AMF01720")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("NUMBER")
            uragskmeiArray.Add("AMF01730")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("MONEY")
            uragskmeiArray.Add("AMF01740")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("MONEY")
            uragskmeiArray.Add("AMF01750")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("MONEY")
            ' AMF01760 takes Seny_wr_su, and AMF01790, the last column, takes the remark text.
            uragskmeiArray.Add("AMF01760")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("NUMBER")
            uragskmeiArray.Add("AMF01770")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("MONEY")
            uragskmeiArray.Add("AMF01780")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("MONEY")
            uragskmeiArray.Add("AMF01790")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("WORD")

            'T114値()分ループ
            For Each t114gnkssn In _t114gnkssn
                ' Only assets with Gysh_bnr_cd equal to 1 become rows and all others are skipped.
                ' If none match, the table is passed with no rows.
                If t114gnkssn.Gysh_bnr_cd = 1 Then
                    ' These two values fill AMF01610 and AMF01620.
                    uragSetArray.Add(t114gnkssn.Gnkshkyk_ssn_mei)
                    uragSetArray.Add(t114gnkssn.Mnsk_su)

                    Dim sMM As String
                    Dim sTM As String
                    Dim sSM As String
                    Dim sHM As String

                    ' Each value is the first month of an era in era/year/month text. A date that
                    ' matches one of them gets a fixed day appended instead of the month-only
                    ' edit. sSM holds the T value and sTM the S value, and the branches test them
                    ' in that order.
                    sMM = "M01/09"
                    sSM = "T01/07"
                    sTM = "S01/12"
                    sHM = "H01/01"

                    ' A new helper object is made for each asset, and the date, label, life and
                    ' rate edits for the row all go through it.
                    commonPLayer = New KS02CommonPLayer

                    S_STK = New StringBuilder()
                    ''①
                    Select Case t114gnkssn.Gngo_cd
                        ' The era code maps to one letter: 1 M, 2 T, 3 S, 4 H, 5 R. Any other code
                        ' leaves G empty, which blanks the date and leaves no era letter in the
                        ' flag 3 remark.
                        Case 1
                            G = "M"
                        Case 2
                            G = "T"
                        Case 3
                            G = "S"
                        Case 4
                            G = "H"
                        Case 5
                            G = "R"
                        Case Else
                            G = ""
                    End Select
                    ''②
                    If (t114gnkssn.Shkyk_hoh_flg = 3) Then
                        ' Flag 3 rows never get an acquisition date, whatever their era or year.
                        S_STK1_YMD = Nothing
                    Else
                        ''事前準備
                        If (G = "") Then
                            ' Any of these three missing inputs leaves the date Nothing and S_STK
                            ' empty.
                            S_STK1_YMD = Nothing
                        ElseIf (t114gnkssn.Ssn_shtk_yy Is Nothing) Then
                            S_STK1_YMD = Nothing
                        ElseIf (t114gnkssn.Ssn_shtk_mm Is Nothing) Then
                            S_STK1_YMD = Nothing
                        Else
                            ''▲摘要▲1次編集
                            S_STK.Append(G)
                            ' The year and month are appended as their ToString text with a slash
                            ' between. For example, G "H", year 31 and month 4 give "H31/4", which
                            ' goes to the normal edit.
                            S_STK.Append(t114gnkssn.Ssn_shtk_yy.ToString())
                            S_STK.Append("/")
                            S_STK.Append(t114gnkssn.Ssn_shtk_mm.ToString())
                            ' Any text that matches none of the four values, including every R
                            ' date, takes the normal month-only edit.
                            If Not (S_STK.ToString() = sMM) Then
                                If Not (S_STK.ToString() = sSM) Then
                                    If Not (S_STK.ToString() = sTM) Then
                                        If Not (S_STK.ToString() = sHM) Then
                                            ''▲摘要▲通常パターン
                                            S_STK1_YMD = commonPLayer.EditYMD("gj/M", S_STK.ToString(), "gjjMM")
                                        Else
                                            ''▲摘要▲平成△年△月中
                                            S_STK.Remove(3, 1)
                                            ' Remove drops the slash at index 3, which is always
                                            ' there because the text equals one of the four
                                            ' six-character values. "H01/01" becomes "H0101", then
                                            ' "H010108", read as gjjMMdd.
                                            S_STK.Append("08")
                                            S_STK1_YMD = commonPLayer.EditYMD("gjjMMdd", S_STK.ToString(), "gjjMM")
                                        End If
                                    Else
                                        ''▲摘要▲昭和△年△月中
                                        S_STK.Remove(3, 1)
                                        ' Traced: "S01/12" becomes "S0112" and then "S011225".
                                        S_STK.Append("25")
                                        S_STK1_YMD = commonPLayer.EditYMD("gjjMMdd", S_STK.ToString(), "gjjMM")
                                    End If
                                Else
                                    ''▲摘要▲大正△年△月中
                                    S_STK.Remove(3, 1)
                                    ' Traced: "T01/07" becomes "T0107" and then "T010730".
                                    S_STK.Append("30")
                                    S_STK1_YMD = commonPLayer.EditYMD("gjjMMdd", S_STK.ToString(), "gjjMM")
                                End If
                            Else
                                ''▲摘要▲明治△年△月中
                                S_STK.Remove(3, 1)
                                ' Traced: "M01/09" becomes "M0109" and then "M010908".
                                S_STK.Append("08")
                                S_STK1_YMD = commonPLayer.EditYMD("gjjMMdd", S_STK.ToString(), "gjjMM")
                            End If
                        End If
                    End If
                    ''③
                    uragSetArray.Add(S_STK1_YMD)
                    ' After the date, these three amounts fill AMF01640, AMF01645 and AMF01650.
                    uragSetArray.Add(t114gnkssn.Shtk_kngk)
                    uragSetArray.Add(t114gnkssn.Shkyk_hsho_kngk)
                    uragSetArray.Add(t114gnkssn.Shkyk_kis_kngk)

                    ' The acquisition month is converted to a Western date string. T_SUM is built
                    ' with the same formats, so the two strings can be read as dates and compared
                    ' against each other below.
                    S_STK2_YMD = commonPLayer.EditYMD("gjjMM", S_STK1_YMD, "yyyy/M/d")

                    ' T_SUM is the fixed text "H1904" passed through the same conversion on every
                    ' row, giving the boundary date tested below.
                    T_SUM = commonPLayer.EditYMD("gjjMM", "H1904", "yyyy/M/d")

                    ' Flags 3 and 4 get no method label and flag 5 gets a fixed label. Only the
                    ' other flags reach the date test.
                    If t114gnkssn.Shkyk_hoh_flg = 3 OrElse t114gnkssn.Shkyk_hoh_flg = 4 Then
                        ''範囲外パターン
                        sBuf = ""
                    ElseIf t114gnkssn.Shkyk_hoh_flg = 5 Then
                        sBuf = "その他"
                    Else
                        ' AndAlso stops at the first failed parse. If either string is not a
                        ' yyyy/M/d date, the row goes to the Else branch like an earlier date. A
                        ' date equal to the boundary satisfies >= and takes the first branch.
                        If (Date.TryParseExact(S_STK2_YMD, "yyyy/M/d", CultureInfo.InvariantCulture, DateTimeStyles.None, dS_STK2_YMD) AndAlso Date.TryParseExact(T_SUM, "yyyy/M/d", CultureInfo.InvariantCulture, DateTimeStyles.None, dT_SUM) AndAlso dS_STK2_YMD >= dT_SUM) Then
                            ' Assets on or after T_SUM get the current labels only when
                            ' Shhnkn_sists_sntk_flg is False. Otherwise they are handled like
                            ' earlier assets.
                            FlgS_STK2_YMD = False
                            ' With Shhnkn_sists_sntk_flg True, an asset on or after the boundary
                            ' falls to the old-method labels or a blank.
                            If (t114gnkssn.Shhnkn_sists_sntk_flg = FlgS_STK2_YMD) Then
                                If (t114gnkssn.Shkyk_hoh_flg = 2) Then
                                    ' Flag 2 gives the 定率 label. Any other flag reaching here
                                    ' gives 定額.
                                    sBuf = "定率"
                                Else
                                    sBuf = "定額"
                                End If
                            Else
                                ' When SetLocalvariable returns True, the label is left blank
                                ' instead of an old-method label.
                                If (commonPLayer.SetLocalvariable(t114gnkssn, _t006cd, _t000khnjh) = True) Then
                                    sBuf = ""
                                Else
                                    If (t114gnkssn.Shkyk_hoh_flg = 2) Then
                                        sBuf = "旧定率"
                                    Else
                                        sBuf = "旧定額"
                                    End If
                                End If
                            End If
                        Else

                            ' Dates before the boundary, and dates that did not parse, use the
                            ' same old-method choice as the True-flag case above.
                            If (commonPLayer.SetLocalvariable(t114gnkssn, _t006cd, _t000khnjh) = True) Then
                                sBuf = ""
                            Else
                                If (t114gnkssn.Shkyk_hoh_flg = 2) Then
                                    sBuf = "旧定率"
                                Else
                                    sBuf = "旧定額"
                                End If
                            End If
                        End If
                    End If
                    ' The label fills AMF01660. It is empty for flags 3 and 4 and for rows where
                    ' SetLocalvariable returned True.
                    uragSetArray.Add(sBuf)

                    '耐用年数
                    If commonPLayer.EditGnKssnMeisai(t114gnkssn, _t006cd, _t000khnjh, True) = True Then
                        If t114gnkssn.Tiy_nen_su.HasValue = True Then
                            ' The nullable value is converted to text by the assignment, so a life
                            ' of 8 becomes "8".
                            sBuf = t114gnkssn.Tiy_nen_su
                        Else
                            sBuf = ""
                        End If
                    Else
                        sBuf = ""
                    End If
                    uragSetArray.Add(sBuf)

                    ' The rate column prefers Kit_shkyak_rts_su over Shkyak_rts_su. It is blank
                    ' when this call returns False or both values are missing.
                    If commonPLayer.EditGnKssnMeisai(t114gnkssn, _t006cd, _t000khnjh, False) Then
                        If t114gnkssn.Kit_shkyak_rts_su.HasValue Then
                            sBuf = t114gnkssn.Kit_shkyak_rts_su
                        Else
                            If t114gnkssn.Shkyak_rts_su.HasValue Then
                                sBuf = t114gnkssn.Shkyak_rts_su
                            Else
                                sBuf = ""
                            End If
                        End If
                    Else
                        sBuf = ""
                    End If
                    ' AMF01690 gets the rate text or an empty string.
                    uragSetArray.Add(sBuf)

                    ' Flag 3 never shows the month count. For other flags, a missing count gives
                    ' an empty string.
                    Select Case t114gnkssn.Shkyk_hoh_flg
                        ' Flag 3 also skips the acquisition date and the method label, so these
                        ' rows show none of the three.
                        Case 3
                            syr_tki_mei = ""
                        Case Else
                            ' A count of 0 still shows as "0". Only a missing count gives an empty
                            ' string.
                            If t114gnkssn.Hnnch_shkyk_kkn_mm.HasValue Then
                                syr_tki_mei = t114gnkssn.Hnnch_shkyk_kkn_mm.ToString()
                            Else
                                syr_tki_mei = ""
                            End If
                    End Select
                    uragSetArray.Add(syr_tki_mei)
                    ' These six values fill AMF01730 to AMF01780 in order, after the month count
                    ' in AMF01720.
                    uragSetArray.Add(t114gnkssn.Hnnbn_fts_shkyk_kngk)
                    uragSetArray.Add(t114gnkssn.Wrmsh_tkbt_shkyk_kngk)
                    uragSetArray.Add(t114gnkssn.Hnnbn_shkyk_gk_kngk)
                    uragSetArray.Add(t114gnkssn.Seny_wr_su)
                    uragSetArray.Add(t114gnkssn.Hnnn_htsykh_snny_kngk)
                    uragSetArray.Add(t114gnkssn.Kmt_mshkyk_zndk_kngk)

                    ' A new builder per asset keeps each remark separate.
                    Dim standardBuf As New StringBuilder
                    ''摘要

                    Select Case t114gnkssn.Shkyk_hoh_flg
                        ' For flag 3, the remark starts with 1/3 and the acquisition era and year,
                        ' then Tky_hyz. For example, G "H" and year 5 give "1/3(取得年H5)". A null
                        ' year or Tky_hyz adds nothing.
                        Case 3
                            standardBuf.Append("1/3")
                            standardBuf.Append("(")
                            standardBuf.Append("取得年")
                            standardBuf.Append(G)
                            standardBuf.Append(t114gnkssn.Ssn_shtk_yy)
                            standardBuf.Append(")")
                            ' With an unknown era code G is empty, so year 5 alone gives
                            ' "1/3(取得年5)" before any Tky_hyz text.
                            standardBuf.Append(t114gnkssn.Tky_hyz)

                        Case Else
                            ' Appending an empty string leaves the remark empty, so a Nothing
                            ' Tky_hyz gives an empty AMF01790 value rather than Nothing.
                            If (t114gnkssn.Tky_hyz Is Nothing) Then
                                standardBuf.Append("")
                            Else
                                standardBuf.Append(t114gnkssn.Tky_hyz)
                            End If
                    End Select

                    ' The remark fills AMF01790, the seventeenth and last value of the row.
                    uragSetArray.Add(standardBuf.ToString())

                    ' The row is stored by reference, so a fresh list must be created before the
                    ' next asset.
                    uragGyoSetArray.Add(uragSetArray)
                    uragSetArray = New List(Of Object)
                End If
            Next
            ' The full asset row list is written under AMF01600 once, after the loop has built
            ' every row.
            SetElementValueList(xElement.Element("AMF01600"), uragskmeiArray, uragMaxLenArray, uragAttrArray, uragGyoSetArray)
            ''↑↑ 2013/05/XX UPD 2013年税制
            '
            '気づき番号62対応

            ''////////////////////////////////////////////
            ''AMF01870
            ''////////////////////////////////////////////
            uragskmeiArray = New List(Of String)
            ' New lists again, so the interest payee columns do not follow the asset columns.
            uragAttrArray = New List(Of String)
            uragSetArray = New List(Of Object)
            uragMaxLenArray = New List(Of Short)
            uragGyoSetArray = New List(Of List(Of Object))

            ' The interest payee table has exactly two fixed rows. Each row must give the name and
            ' three amounts in this column order.
            uragskmeiArray.Add("AMF01890")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("WORD")
            uragskmeiArray.Add("AMF01910")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("MONEY")
            uragskmeiArray.Add("AMF01920")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("MONEY")
            uragskmeiArray.Add("AMF01930")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("MONEY")
            ' Row 1 uses the fields numbered 1 of _t103ksn3ipn: the payee name, then three amounts
            ' for AMF01910, AMF01920 and AMF01930.
            uragSetArray.Add(_t103ksn3ipn.Rswb_shrsak_jshme1_mei)
            uragSetArray.Add(_t103ksn3ipn.Rswb_kmtgnzi_krir1_kngk)
            uragSetArray.Add(_t103ksn3ipn.Rswb_hnn_wrbk1_kngk)
            uragSetArray.Add(_t103ksn3ipn.Rswb_htyokh_snny1_kngk)

            uragGyoSetArray.Add(uragSetArray)
            '/////
            uragSetArray = New List(Of Object)

            ' Row 2 takes the fields numbered 2 in the same order.
            uragSetArray.Add(_t103ksn3ipn.Rswb_shrsak_jshme2_mei)
            uragSetArray.Add(_t103ksn3ipn.Rswb_kmtgnzi_krir2_kngk)
            uragSetArray.Add(_t103ksn3ipn.Rswb_hnn_wrbk2_kngk)
            uragSetArray.Add(_t103ksn3ipn.Rswb_htyokh_snny2_kngk)

            uragGyoSetArray.Add(uragSetArray)

            ' Both rows go under AMF01870 in one call.
            SetElementValueList(xElement.Element("AMF01870"), uragskmeiArray, uragMaxLenArray, uragAttrArray, uragGyoSetArray)
            ''////////////////////////////////////////////
            ''AMF02040
            ''////////////////////////////////////////////
            uragskmeiArray = New List(Of String)
            ' New lists for the fee payee table, for the same reason as above.
            uragAttrArray = New List(Of String)
            uragSetArray = New List(Of Object)
            uragMaxLenArray = New List(Of Short)
            uragGyoSetArray = New List(Of List(Of Object))

            ' The fee payee table also has exactly two fixed rows, with the name and three amounts
            ' in this column order.
            uragskmeiArray.Add("AMF02060")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("WORD")
            uragskmeiArray.Add("AMF02080")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("MONEY")
            uragskmeiArray.Add("AMF02090")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("MONEY")
            uragskmeiArray.Add("AMF02100")
            uragMaxLenArray.Add(0)
            uragAttrArray.Add("MONEY")
            ' Row 1 of the fee table holds the payee name, then three amounts for AMF02080,
            ' AMF02090 and AMF02100.
            uragSetArray.Add(_t103ksn3ipn.Hsrk_shrsak_jshme1_mei)
            uragSetArray.Add(_t103ksn3ipn.Hsrk_hnn_hs1_kngk)
            uragSetArray.Add(_t103ksn3ipn.Hsrk_htyokh_snny1_kngk)
            uragSetArray.Add(_t103ksn3ipn.Hsrk_gnsnchsh1_kngk)

            uragGyoSetArray.Add(uragSetArray)
            '/////
            uragSetArray = New List(Of Object)
            ' Row 2 uses the fields numbered 2 in the same order.
            uragSetArray.Add(_t103ksn3ipn.Hsrk_shrsak_jshme2_mei)
            uragSetArray.Add(_t103ksn3ipn.Hsrk_hnn_hs2_kngk)
            uragSetArray.Add(_t103ksn3ipn.Hsrk_htyokh_snny2_kngk)
            uragSetArray.Add(_t103ksn3ipn.Hsrk_gnsnchsh2_kngk)

            uragGyoSetArray.Add(uragSetArray)

            ' Both fee rows go under AMF02040. AMF02110 below is a single WORD element and is not
            ' part of the table.
            SetElementValueList(xElement.Element("AMF02040"), uragskmeiArray, uragMaxLenArray, uragAttrArray, uragGyoSetArray)
            ''////////////////////////////////////////////
            'AMF02110
            SetSingleElementValue(xElement, "AMF02110", 0, _t103ksn3ipn.Hnn_tksh_jjo_mei, "WORD")

        Catch
            ' Rethrows the error unchanged, and the Finally block still logs METHOD_END whether
            ' the method succeeds or fails.
            Throw
        Finally
            ' This runs on both success and failure, so each METHOD_START entry written inside the
            ' Try gets a matching METHOD_END.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub
#End Region

End Module
End Namespace
