' Converts record fields and plain values into the string codes and formats used for output, and
' decides a Boolean for each T114_gnkssn row. Small converters turn a Boolean into "1"/"2", format
' amounts, join phone parts, map a ratio to a band code, reformat dates and look codes up in a
' T006_cd list in either direction. Most of them return Nothing for missing input instead of a
' value. EditGnKssnMeisai builds a date through GetOutCode and, for some Shkyk_hoh_flg values,
' calls SetLocalvariable, which picks an amount by comparing that date with the T000_khnjh period
' and tests it against a limit. CNothingTo0 and CvtNothingToBlank fill in missing values along the
' way. The only state is _logger: every method writes METHOD_START, rethrows any exception
' unchanged, and writes METHOD_END in Finally.
Imports System.Reflection
Imports Cylelix.BRA.Common
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.BRABox.Util
Imports Cylelix.BRA.Database
Imports Cylelix.BRA.Database.Query

Namespace Player
Public Class KS02CommonPLayer


    ''' <summary>
    ''' Named after the declaring type through reflection, so every log entry from this class
    ''' carries the class name.
    ''' </summary>
    Private _logger As Global.Cylelix.BRA.Common.Common.BRALogger = New Global.Cylelix.BRA.Common.Common.BRALogger(MethodBase.GetCurrentMethod.DeclaringType.Name)

    ''' <summary>
    ''' Returns "1" when objKbn converts to True, "2" when it converts to False, and Nothing when
    ''' objKbn is Nothing; a value CBool cannot convert throws and is rethrown after the end log.
    ''' </summary>
    Public Function EditShuruiKbn(objKbn As Object) As String

        Dim methodName = MethodBase.GetCurrentMethod.Name

        Dim strResult As String
        Try
            '------------------------------------------
            ' メソッド開始ログ出力 
            '------------------------------------------
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            'NULLの場合
            If objKbn IsNot Nothing Then
                ' CBool accepts Booleans, numbers (non-zero is True) and strings such as "True" or
                ' "False".
                Dim kbn As Boolean = CBool(objKbn)
                '(小規模)の場合
                If kbn = True Then
                    strResult = "1"
                Else
                    strResult = "2"
                End If
            Else
                strResult = Nothing
            End If

            Return strResult

        Catch ex As Exception
            '------------------------------------------
            ' 例外処理 
            '------------------------------------------
            Throw
        Finally
            '------------------------------------------
            ' メソッド終了ログ出力 
            '------------------------------------------
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Returns Nothing for a missing amount; otherwise CDec converts the value, so non-numeric
    ''' input throws, and the Decimal is formatted with the grouped pattern through BRANumberFormat.
    ''' </summary>
    Public Function EditKingaku(ByVal ObjKingaku As Object) As String

        Dim methodName = MethodBase.GetCurrentMethod.Name

        Dim strResult As String

        Try
            '------------------------------------------
            ' メソッド開始ログ出力 
            '------------------------------------------
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            '金額が未入力の場合
            If ObjKingaku Is Nothing Then
                strResult = Nothing
            Else
                strResult = BRANumberFormat.Format("-###,###,###,###,##0", CDec(ObjKingaku))
            End If

            Return strResult

        Catch ex As Exception
            '------------------------------------------
            ' 例外処理 
            '------------------------------------------
            Throw
        Finally
            '------------------------------------------
            ' メソッド終了ログ出力 
            '------------------------------------------
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Trims and joins three phone parts with hyphens, and an empty part keeps its hyphen so
    ''' positions are preserved: ("03", "", "1234") gives "03--1234" and ("03", "1234", "") gives
    ''' "03-1234-".
    ''' </summary>
    Public Function EditTelNum(ByVal strTelNo1 As String, _
                             ByVal strTelNo2 As String, _
                             ByVal strTelNo3 As String) As String

        Dim methodName = MethodBase.GetCurrentMethod.Name

        Dim strResult As String

        Try
            '------------------------------------------
            ' メソッド開始ログ出力 
            '------------------------------------------
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            Dim tmp1 As String = strTelNo1
            Dim tmp2 As String = strTelNo2
            Dim tmp3 As String = strTelNo3

            ' Nothing and "" count as empty; a whitespace-only part passes this test but trims to
            ' "", so it also ends up as a lone "-".
            If strTelNo1 Is Nothing OrElse String.Equals(strTelNo1, "") Then
                tmp1 = "-"
            Else
                tmp1 = Trim(tmp1) & "-"
            End If

            If strTelNo2 Is Nothing OrElse String.Equals(strTelNo2, "") Then
                tmp2 = "-"
            Else
                tmp2 = Trim(tmp2) & "-"
            End If

            If strTelNo3 Is Nothing OrElse String.Equals(strTelNo3, "") Then
                tmp3 = ""
            Else
                tmp3 = Trim(tmp3)
            End If

            ' Nothing is returned only when all three parts are empty after trimming, so a wholly
            ' blank number stays unset instead of becoming "--".
            If String.Equals(tmp1, "-") AndAlso String.Equals(tmp2, "-") AndAlso String.Equals(tmp3, "") Then
                strResult = Nothing
            Else
                strResult = tmp1 & tmp2 & tmp3
            End If

            Return strResult

        Catch ex As Exception
            '------------------------------------------
            ' 例外処理 
            '------------------------------------------
            Throw
        Finally
            '------------------------------------------
            ' メソッド終了ログ出力 
            '------------------------------------------
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Finds the Out_cd for a Code_kbn and In_cd pair in the in-memory code table, returning
    ''' Nothing for blank keys or when no row matches rather than throwing.
    ''' </summary>
    Public Function GetOutCode(ByVal strCdKbn As String, ByVal strIncd As String, ByVal codeTbl As List(Of T006_cd)) As String
        Dim methodName = MethodBase.GetCurrentMethod.Name

        Dim strResult As String

        Try
            '------------------------------------------
            ' メソッド開始ログ出力 
            '------------------------------------------
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            ' Checked before the query because strIncd.Trim() inside the predicate would throw on
            ' Nothing.
            If strCdKbn Is Nothing OrElse String.Equals(strCdKbn, "") OrElse strIncd Is Nothing OrElse String.Equals(strIncd, "") Then
                strResult = Nothing
                Return strResult
            End If

            ' Code_kbn is compared with the trimmed kind exactly as stored, while In_cd is trimmed
            ' on both sides so padded table values still match; a row whose In_cd is Nothing would
            ' throw here.
            Dim result As List(Of T006_cd) = codeTbl.Where(Function(c) c.Code_kbn = Trim(strCdKbn) AndAlso
                                                                        c.In_cd.Trim() = strIncd.Trim()).ToList()

            '対象データなしの場合
            If result.Count = 0 Then
                strResult = Nothing
                Return strResult

            End If

            ' With duplicate matches, the first row in list order wins, and its Out_cd is returned
            ' as stored, without trimming.
            strResult = result(0).Out_cd

            '------------------------------------------
            '戻り値設定 
            '------------------------------------------
            Return strResult

        Catch ex As Exception
            '------------------------------------------
            ' 例外処理 
            '------------------------------------------
            Throw
        Finally
            '------------------------------------------
            ' メソッド終了ログ出力 
            '------------------------------------------
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Reverse of GetOutCode: it matches Out_cd, trimmed on both sides, within a Code_kbn, and
    ''' returns the first row's In_cd trimmed, or Nothing for blank keys or no match.
    ''' </summary>
    Public Function GetInCode(ByVal strCdKbn As String, ByVal strOutcd As String, ByVal codeTbl As List(Of T006_cd)) As String
        Dim methodName = MethodBase.GetCurrentMethod.Name

        Dim strResult As String

        Try
            '------------------------------------------
            ' メソッド開始ログ出力 
            '------------------------------------------
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            If strCdKbn Is Nothing OrElse String.Equals(strCdKbn, "") OrElse strOutcd Is Nothing OrElse String.Equals(strOutcd, "") Then
                strResult = Nothing
                Return strResult
            End If

            Dim result As List(Of T006_cd) = codeTbl.Where(Function(c) c.Code_kbn = Trim(strCdKbn) AndAlso
                                                                        c.Out_cd.Trim() = strOutcd.Trim()).ToList()

            '対象データなしの場合
            If result.Count = 0 Then
                strResult = Nothing
                Return strResult

            End If

            strResult = result(0).In_cd.Trim()

            '------------------------------------------
            '戻り値設定 
            '------------------------------------------
            Return strResult

        Catch ex As Exception
            '------------------------------------------
            ' 例外処理 
            '------------------------------------------
            Throw
        Finally
            '------------------------------------------
            ' メソッド終了ログ出力 
            '------------------------------------------
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Maps the ratio objHJyosu / objJyosu, rounded to tenths, to a band code from 0.9 → "1" down
    ''' to 0.4 → "6"; missing or zero inputs and every other band give Nothing.
    ''' </summary>
    Public Function KeisanZeigaku(ByVal objJyosu As Nullable(Of Decimal), ByVal objHJyosu As Nullable(Of Decimal)) As String
        Dim methodName = MethodBase.GetCurrentMethod.Name

        Dim strResult As String
        Dim decRate As Decimal = 0
        Try
            '------------------------------------------
            ' メソッド開始ログ出力 
            '------------------------------------------
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            ' A zero objJyosu would divide by zero, so it is rejected here, and a zero objHJyosu
            ' is treated as missing as well.
            If objJyosu Is Nothing OrElse objJyosu = 0 OrElse objHJyosu Is Nothing OrElse objHJyosu = 0 Then
                strResult = Nothing
                Return strResult
            End If
            ' Ratio scaled to tenths: 830 / 1000 gives 0.83 × 10 = 8.3.
            decRate = (CDec(objHJyosu) / CDec(objJyosu)) * 10
            ' FormatNumber with 0 decimals rounds to a whole number and CDec parses it back;
            ' multiplying by 10 gives the multiple of ten the cases expect, so 8.3 becomes 8 and
            ' then 80, which maps to "2".
            decRate = CDec(FormatNumber(decRate, 0)) * 10


            Select Case decRate
                Case 90
                    strResult = "1"
                Case 80
                    strResult = "2"
                Case 70
                    strResult = "3"
                Case 60
                    strResult = "4"
                Case 50
                    strResult = "5"
                Case 40
                    strResult = "6"
                ' A full ratio (100), a ratio of 0.3 (30) or anything outside 40 to 90 after
                ' rounding lands here.
                Case Else
                    strResult = Nothing
            End Select
            Return strResult

        Catch ex As Exception
            '------------------------------------------
            ' 例外処理 
            '------------------------------------------
            Throw
        Finally
            '------------------------------------------
            ' メソッド終了ログ出力 
            '------------------------------------------
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Function

#Region ""

    ''' <summary>
    ''' Returns strHiduke rewritten from fromFormat to toFormat through BRADateUtil.ChangeFormat, or
    ''' Nothing when strHiduke is empty or BRADateUtil.Check rejects it for fromFormat.
    ''' </summary>
    Public Function EditYMD(ByVal fromFormat As String, _
                                 ByVal strHiduke As String, _
                                 ByVal toFormat As String) As String

        Dim methodName = MethodBase.GetCurrentMethod.Name
        Dim strResult As String

        Try
            '------------------------------------------
            ' メソッド開始ログ出力 
            '------------------------------------------
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            If String.IsNullOrEmpty(strHiduke) OrElse Not BRADateUtil.Check(fromFormat, strHiduke) Then
                strResult = Nothing
                Return strResult
            End If

            '日付出力処理
            strResult = BRADateUtil.ChangeFormat(fromFormat, strHiduke, toFormat)
            Return strResult


        Catch ex As Exception
            '------------------------------------------
            ' 例外処理 
            '------------------------------------------
            Throw
        Finally
            '------------------------------------------
            ' メソッド終了ログ出力 
            '------------------------------------------
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Function

#End Region

#Region ""

    ''' <summary>
    ''' Decides a Boolean for one T114_gnkssn row from Shkyk_hoh_flg: 3 gives False, 4 gives
    ''' syorKbn, 5 gives True, 1/2/6 apply a date test and SetLocalvariable, and any other value
    ''' keeps the initial True.
    ''' </summary>
    Public Function EditGnKssnMeisai(ByVal i_gnkssn As T114_gnkssn, _
                                         ByVal i_cdTbl As List(Of T006_cd), _
                                         ByVal i_khnjh As T000_khnjh, _
                                         ByVal syorKbn As Boolean) As Boolean
        Dim strGngoCode As String

        Dim methodName = MethodBase.GetCurrentMethod.Name

        Dim blnret As Boolean = True

        Try
            '------------------------------------------
            ' メソッド開始ログ出力 
            '------------------------------------------
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            ' Looks up code kind "102" for Gngo_cd; concatenating "" turns a Nothing Gngo_cd into
            ' "", which GetOutCode treats as blank and answers with Nothing.
            strGngoCode = GetOutCode("102", i_gnkssn.Gngo_cd & "", i_cdTbl)


            '入社時期
            Dim datNyusha As Date = Nothing
            ' When the lookup or the check fails, datNyusha keeps the default Date value
            ' (1/1/0001); otherwise the parsed text is the code plus the padded year and month, so
            ' year "5" and month "4" give code & "0504".
            If Not IsNothing(strGngoCode) Then
                ' The year and the month are both trimmed and padded to two digits; for
                ' example, "4" becomes "04". Checking before Parse keeps an invalid value from
                ' throwing.
                If BRADateUtil.Check("gjjMM", strGngoCode & CvtNothingToBlank(i_gnkssn.Ssn_shtk_yy).PadLeft(2, "0") & (CvtNothingToBlank(i_gnkssn.Ssn_shtk_mm)).Trim().PadLeft(2, "0")) Then
                    datNyusha = BRADateUtil.Parse("gjjMM", strGngoCode & CvtNothingToBlank(i_gnkssn.Ssn_shtk_yy).PadLeft(2, "0") & (CvtNothingToBlank(i_gnkssn.Ssn_shtk_mm)).Trim().PadLeft(2, "0"))
                End If
            End If
            ' Fixed comparison date, parsed from the literal "H1904" with the same "gjjMM" format.
            Dim datkssn As Date = BRADateUtil.Parse("gjjMM", "H1904")

            '所得金額を表示する場合
            '表示　2
            Select Case i_gnkssn.Shkyk_hoh_flg
                Case 3
                    blnret = False
                Case 4
                    ' Equivalent to blnret = syorKbn.
                    If syorKbn = True Then
                        blnret = True
                    Else
                        blnret = False
                    End If
                Case 5
                    ' Returns at once, and the Finally block still writes the end log.
                    Return True
                Case 1, 2, 6
                    ' Only a False Shhnkn_sists_sntk_flg together with a datNyusha on or after
                    ' datkssn gives True without calling SetLocalvariable. A default datNyusha
                    ' always falls to the ElseIf, where a True from SetLocalvariable yields False.
                    If i_gnkssn.Shhnkn_sists_sntk_flg = False AndAlso (datkssn > datNyusha) = False Then
                        '条件に該当しない場合 非表示
                        blnret = True
                    ElseIf SetLocalvariable(i_gnkssn, i_cdTbl, i_khnjh) Then
                        blnret = False
                    Else
                        blnret = True
                    End If
                ' Unlisted flag values leave blnret at its initial True.
                Case Else
            End Select
            Return blnret

        Catch ex As Exception
            '------------------------------------------
            ' 例外処理 
            '------------------------------------------
            Throw
        Finally
            '------------------------------------------
            ' メソッド終了ログ出力 
            '------------------------------------------
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Function

    ''' <summary>
    ''' Returns True when the chosen amount is within a limit derived from Shtk_kngk. The row's date
    ''' is compared with the T000_khnjh period to choose between Shtk_kngk and Ksh_mishkyak_kngk as
    ''' the amount to test.
    ''' </summary>
    Public Function SetLocalvariable(ByVal currentData As T114_gnkssn, _
                                           ByVal codeTbl As List(Of T006_cd), _
                                           ByVal khnjhTbl As T000_khnjh) As Boolean

        Dim strGngoCode As String
        Dim datTaisyokuHiduke As Date = Nothing
        Dim strTaisyokuHiduke As String

        Dim methodName = MethodBase.GetCurrentMethod.Name

        Try
            '------------------------------------------
            ' メソッド開始ログ出力 
            '------------------------------------------
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            strGngoCode = GetOutCode("102", currentData.Gngo_cd & "", codeTbl)
            If Not IsNothing(strGngoCode) Then
                ' Builds the date the same way as EditGnKssnMeisai, but without the extra Trim on
                ' the month; on success the date is reformatted as "yyyyMM" so it can be compared
                ' as text with the period bounds.
                If BRADateUtil.Check("gjjMM", strGngoCode & CvtNothingToBlank(currentData.Ssn_shtk_yy).PadLeft(2, "0") & (CvtNothingToBlank(currentData.Ssn_shtk_mm)).PadLeft(2, "0")) Then
                    datTaisyokuHiduke = BRADateUtil.Parse("gjjMM", strGngoCode & CvtNothingToBlank(currentData.Ssn_shtk_yy).PadLeft(2, "0") & (CvtNothingToBlank(currentData.Ssn_shtk_mm)).PadLeft(2, "0"))
                    strTaisyokuHiduke = BRADateFormat.Format("yyyyMM", datTaisyokuHiduke, BRADateFormatAttribute.DEFAULT)
                Else
                    strTaisyokuHiduke = Nothing
                End If
            Else
                strTaisyokuHiduke = Nothing
            End If

            ' Kaikkknstr_date and Kaikkknend_date must hold values, because .Value on an empty
            ' Nullable throws InvalidOperationException, which is then rethrown.
            Dim strFromDate As String = BRADateFormat.Format("yyyyMM", khnjhTbl.Kaikkknstr_date.Value, BRADateFormatAttribute.DEFAULT)
            Dim strEndDate As String = BRADateFormat.Format("yyyyMM", khnjhTbl.Kaikkknend_date.Value, BRADateFormatAttribute.DEFAULT)

            Dim objKingaku As Nullable(Of Decimal)

            '開業期間と退職日の比較
            If (strFromDate <= strTaisyokuHiduke AndAlso strTaisyokuHiduke <= strEndDate) Then
                objKingaku = CNothingTo0(currentData.Shtk_kngk)
            Else
                objKingaku = CNothingTo0(currentData.Ksh_mishkyak_kngk)
            End If

            Select Case currentData.Shkyk_hoh_flg
                '' 2:75％の場合
                Case 1, 2

                    ' For flags 1 and 2, the limit is 5% of Shtk_kngk rounded down: 1,000,000
                    ' gives 50,000, so an amount of 40,000 returns True and 60,000 returns False.
                    If Math.Floor(CDec(CNothingTo0(currentData.Shtk_kngk) * 0.05D)) >= CNothingTo0(objKingaku) Then
                        Return True
                    Else
                        Return False
                    End If
                Case Else
                    Dim sampleRate As Decimal
                    Dim sampleKingaku As Nullable(Of Decimal)
                    sampleRate = 100
                    ' For other flags, the limit is Znzon_wrai_su percent of Shtk_kngk, capped at
                    ' 100,000 below: 5 and 3,000,000 give 150,000, which becomes 100,000. A
                    ' Nothing value counts as 0 and gives a limit of 0.
                    sampleKingaku = CDec((CNothingTo0(currentData.Znzon_wrai_su) / sampleRate) * CNothingTo0(currentData.Shtk_kngk))
                    If sampleKingaku > 100000 Then
                        sampleKingaku = 100000
                    End If
                    ' Both sides are non-Nothing after CNothingTo0, so the Nullable comparison
                    ' yields a definite result, and equal amounts return True.
                    If objKingaku <= sampleKingaku Then
                        Return True
                    Else
                        Return False
                    End If
            End Select

        Catch ex As Exception
            '------------------------------------------
            ' 例外処理 
            '------------------------------------------
            Throw
        Finally
            '------------------------------------------
            ' メソッド終了ログ出力 
            '------------------------------------------
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Maps Nothing to 0 and otherwise returns x unchanged, so arithmetic and comparisons on the
    ''' result never see Nothing.
    ''' </summary>
    Public Function CNothingTo0(ByVal x As Nullable(Of Decimal)) As Nullable(Of Decimal)
        Dim methodName = MethodBase.GetCurrentMethod.Name
        Try
            '------------------------------------------
            ' メソッド開始ログ出力 
            '------------------------------------------
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            If IsNothing(x) Then
                Return 0
            End If
            If x = 0 Then
                Return 0
            End If

            Return x

        Catch ex As Exception
            '------------------------------------------
            ' 例外処理 
            '------------------------------------------
            Throw
        Finally
            '------------------------------------------
            ' メソッド終了ログ出力 
            '------------------------------------------
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Returns "" for Nothing and the trimmed string otherwise; the method never assigns i_obj, so
    ''' the ByRef argument keeps its value.
    ''' </summary>
    Public Function CvtNothingToBlank(ByRef i_obj As String) As String
        Dim methodName As String = MethodBase.GetCurrentMethod.Name

        Try
            '------------------------------------------
            ' メソッド開始ログ出力 
            '------------------------------------------
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            ' Nothingの場合は""に変換する
            If IsNothing(i_obj) = True Then

                Return ""

            End If

            Return i_obj.Trim

        Catch ex As Exception
            '------------------------------------------
            ' 例外処理 
            '------------------------------------------
            Throw

        Finally
            '------------------------------------------
            ' メソッド終了ログ出力 
            '------------------------------------------
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Function

#End Region

End Class
End Namespace
