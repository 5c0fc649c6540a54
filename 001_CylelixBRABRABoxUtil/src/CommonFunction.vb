' Shared helpers for formatting and parsing dates with custom patterns of specifier letters: g
' era, j and J wareki year, y, M, d, E weekday, a am/pm, H, K, m, s, and S fraction. A leading B
' asks for space padding in place of zero padding. On the parse side, GetFormatList cuts a format
' into specifier runs and literals, and GetSpecifyPatternList cuts a run into single patterns.
' GetSpecifyPatternValueList then reads each value through GetSpecifyPatternValue and stores it
' with CheckSpecifyPattern into shared ByRef fields, where -1 or Nothing means unset.
' GetPatternValue formats the other way, applying era and fiscal-year settings.
Imports System
Imports Cylelix.BRA.BRABox.Common
Imports System.Collections
Imports System.Text.RegularExpressions

''' <summary>
''' Every member is Shared, so the class works as a static helper module. Era data is fetched from
''' EraManager.GetEraManager() on each use rather than cached. Most failures are raised through
''' ExceptionManager.GetException with a numeric code, so callers see one exception path for format
''' and value errors.
''' </summary>
Public Class CommonFunction

    ''' <summary>
    ''' The private constructor keeps callers from creating instances; everything is reached through
    ''' the class name.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' DateTime構造体でクリスチャン暦の日付として有効であることをチェックする。
    ''' </summary>
    ''' <param name="christianYear">DateTime構造体に指定するクリスチャン暦年。</param>
    ''' <param name="month">DateTime構造体に指定する月。</param>
    ''' <param name="day">DateTime構造体に指定する日。</param>
    ''' <param name="dayOfWeek">曜日(指定されていない場合null)</param>
    ''' <param name="hour">DateTime構造体に指定する時。</param>
    ''' <param name="minute">DateTime構造体に指定する分。</param>
    ''' <param name="second">DateTime構造体に指定する秒。</param>
    ''' <param name="millisecond">DateTime構造体に指定するミリ秒。</param>
    ''' <exception cref="Common.BRAException">書式の値がクリスチャン暦の有効な日付ではない場合。</exception>
    Friend Shared Sub CheckValidDate(ByVal christianYear As Integer, ByVal month As Integer, ByVal day As Integer, ByVal dayOfWeek As Nullable(Of System.DayOfWeek), ByVal hour As Integer, ByVal minute As Integer, ByVal second As Integer, ByVal millisecond As Integer)
        ' Building the DateTime lets the framework judge month lengths and leap years. 2023-02-29
        ' makes the constructor throw, and the catch-all clause reports it as code 29 with every
        ' component as text, while 2024-02-29 passes.
        Try
            Dim _workDateTime As DateTime = New DateTime(christianYear, month, day, hour, minute, second, millisecond)
            ' The weekday is compared with the one the constructor computed, so Sunday given with
            ' 2024-01-01, which is a Monday, throws code 95.
            If dayOfWeek IsNot Nothing Then
                If dayOfWeek <> _workDateTime.DayOfWeek Then
                    Throw ExceptionManager.GetException(95)
                End If
            End If
        Catch ex As BRAException
            Throw
        Catch
            Throw ExceptionManager.GetException(29, christianYear.ToString(), month.ToString(), day.ToString(), hour.ToString(), minute.ToString(), second.ToString(), millisecond.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' クリスチャン暦に該当する年を取得する
    ''' </summary>
    ''' <param name="eraStruct">元号</param>
    ''' <param name="warekiYear">和暦の年の値</param>
    ''' <param name="yearYY">独自指定パターン"yy"に対する値</param>
    ''' <param name="yearYYYY">独自指定パターン"yyyy"に対する値</param>
    ''' <param name="nowYear">現在の西暦年</param>
    ''' <param name="gengouLenient">元号起算日前の日付を指定可能かどうか</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function GetChristianYear(ByVal eraStruct As EraStruct _
                                         , ByVal warekiYear As Integer _
                                         , ByVal yearYY As Integer _
                                         , ByVal yearYYYY As Integer _
                                         , ByVal nowYear As Integer _
                                         , ByVal gengouLenient As Boolean) As Integer
        ' -1 is the "not given" marker for every year input and for the local result, the same
        ' marker CheckSpecifyPattern uses for unset fields.
        Dim christianYear As Integer = -1
        Dim warekiYear4 As Integer = -1
        ' An era and a wareki year must come together: an era without a year, or a year without an
        ' era, throws code 55 before anything else is looked at.
        If eraStruct Is Nothing Then
            If warekiYear <> -1 Then
                Throw ExceptionManager.GetException(55)
            End If
        Else
            If warekiYear = -1 Then
                Throw ExceptionManager.GetException(55)
            End If
        End If
        ' With neither yy nor yyyy given, the year can only come from the era and wareki year, or
        ' from nowYear when no year part was given at all.
        If yearYYYY = -1 AndAlso yearYY = -1 Then
            If eraStruct Is Nothing AndAlso warekiYear = -1 Then Return nowYear
            If eraStruct Is Nothing AndAlso warekiYear <> -1 Then Throw ExceptionManager.GetException(55)
            If Not eraStruct Is Nothing AndAlso warekiYear = -1 Then Throw ExceptionManager.GetException(55)
            ' The era's length in calendar years is EndDateTime.Year - StartDateTime.Year + 1. For
            ' an era running from 2000 to 2009 that is 10, so wareki year 3 gives 2002. Wareki
            ' year 12 throws code 30 unless gengouLenient, in which case it gives 2011. eraStruct
            ' cannot be Nothing here, because the checks above returned or threw for the other
            ' combinations.
            If (warekiYear <= eraStruct.EndDateTime.Year - eraStruct.StartDateTime.Year + 1) OrElse gengouLenient Then
                Return eraStruct.StartDateTime.Year + warekiYear - 1
            End If
            Throw ExceptionManager.GetException(30)
        End If
        ' yyyy, when present, is taken as is; yy is then resolved through the window overload and
        ' must agree with it.
        christianYear = yearYYYY
        If yearYY <> -1 Then
            ' With nowYear 2024, yy 30 gives 2030 and yy 50 gives 1950. If yyyy 1930 was also
            ' parsed alongside yy 30, the mismatch raises the plain Exception below rather than an
            ' ExceptionManager code.
            Dim tmp As Integer = GetChristianYear(yearYY, nowYear)

            If christianYear <> -1 Then
                If christianYear <> tmp Then
                    Throw New Exception
                End If
            Else
                christianYear = tmp
            End If
        End If
        ' When an era and wareki year come with a yy or yyyy value, both must name the same year.
        ' An era starting in 2000 with wareki year 3 requires 2002; anything else throws code 28.
        If Not eraStruct Is Nothing AndAlso warekiYear <> -1 Then
            warekiYear4 = eraStruct.StartDateTime.Year + warekiYear - 1
            If christianYear <> warekiYear4 Then
                Throw ExceptionManager.GetException(28)
            End If
            Return christianYear
        End If
        Return christianYear
    End Function

    ''' <summary>
    ''' Resolves a two-digit year into the window nowYear - 79 to nowYear + 20. It tries the same
    ''' two digits in the previous, current and next century of nowYear and keeps the first that
    ''' fits. With nowYear 2024 the window is 1945 to 2044, so yy 44 gives 2044 and yy 45 gives
    ''' 1945. The window holds 100 consecutive years, so any yy from 0 to 99 finds exactly one
    ''' fitting candidate; -1 is returned only when none fits.
    ''' </summary>
    Friend Shared Function GetChristianYear(ByVal yearYY As Integer, ByVal nowYear As Integer) As Integer
        Dim result As Integer = -1

        ' baseYear is the first year of nowYear's century, for example 2000 for 2024.
        Dim baseYear As Integer = nowYear - (nowYear Mod 100)
        For incCentury As Integer = -1 To 1
            Dim tmp As Integer = baseYear + (incCentury * 100) + yearYY

            If (nowYear - 79) <= tmp AndAlso tmp <= (nowYear + 20) Then
                result = tmp
                Exit For
            End If
        Next incCentury
        Return result
    End Function

    ''' <summary>
    ''' クリスチャン暦のyyyy年MM月dd日の日付の元号名およびその年を取得します。
    ''' </summary>
    ''' <param name="christianYear">クリスチャン暦の年</param>
    ''' <param name="month">月</param>
    ''' <param name="day">日</param>
    ''' <param name="eraName">元号名</param>
    ''' <param name="eraYear">その元号年</param>
    ''' <remarks></remarks>
    Friend Shared Sub GetEraNameEraYear(ByVal christianYear As Integer, ByVal month As Integer, ByVal day As Integer, ByRef eraName As String, ByRef eraYear As Integer)
        ' Validation runs first so that an impossible date is reported as code 29 rather than as
        ' the DateTime constructor's own exception on the next line.
        CheckValidDate(christianYear, month, day, Nothing, 0, 0, 0, 0)
        Dim targetDateTime As DateTime = New DateTime(christianYear, month, day)

        Dim eraStructArray() As EraStruct = EraManager.GetEraManager().EraStructList
        ' Eras are searched in EraStructList order, and the first whose start and end both enclose
        ' the date wins. The starting calendar year counts as year 1, so a date in 2005 in an era
        ' starting in 2000 gives eraYear 6. If no era covers the date, code 43 is thrown and the
        ' ByRef outputs keep their previous values.
        For Each es As EraStruct In eraStructArray
            If es.StartDateTime <= targetDateTime AndAlso targetDateTime <= es.EndDateTime Then
                eraName = es.EraName
                eraYear = (targetDateTime.Year - es.StartDateTime.Year) + 1
                Return
            End If
        Next
        Throw ExceptionManager.GetException(43)
    End Sub

    ''' <summary>
    ''' クリスチャン暦の年の値が4桁であることチェックします。
    ''' </summary>
    ''' <param name="christianYear">クリスチャン暦の年。</param>
    ''' <param name="specifyPattern">独自指定パターン。</param>
    ''' <exception cref="Common.BRAException">クリスチャン暦の年の値が4桁ではない場合。</exception>
    Friend Shared Sub CheckValidYear_yyyy(ByVal christianYear As Integer, ByVal specifyPattern As String)
        ' yyyy accepts 1 to 9999, the year range DateTime supports; anything else is reported with
        ' the pattern text under code 13.
        If 1 <= christianYear AndAlso christianYear <= 9999 Then
            Return
        Else
            Throw ExceptionManager.GetException(13, specifyPattern)
        End If
    End Sub

    ''' <summary>
    ''' クリスチャン暦の年の値が0から99の範囲であることをチェックします。
    ''' </summary>
    ''' <param name="christianYear">クリスチャン暦の年。</param>
    ''' <param name="specifyPattern">独自指定パターン。</param>
    ''' <exception cref="Common.BRAException">クリスチャン暦の年の値が0から99の範囲ではない場合。</exception>
    Friend Shared Sub CheckValidYear_yy(ByVal christianYear As Integer, ByVal specifyPattern As String)
        ' Unlike the wareki check, 0 is valid here, because 00 is a real two-digit year that
        ' GetChristianYear maps into its window.
        If 0 <= christianYear AndAlso christianYear <= 99 Then
            Return
        Else
            Throw ExceptionManager.GetException(12, specifyPattern)
        End If
    End Sub

    ''' <summary>
    ''' 和暦の年の値が1から99の範囲であることをチェックします。
    ''' </summary>
    ''' <param name="warekiYear">チェックする和暦の年の値。</param>
    ''' <param name="specifyPattern">独自指定パターン。</param>
    ''' <exception cref="Common.BRAException">和暦の年の値が1から99の範囲ではない場合。</exception>
    Friend Shared Sub CheckValidWarekiYear(ByVal warekiYear As Integer, ByVal specifyPattern As String)
        ' The pattern's own letter chooses the error: a leading B is skipped, so "j" and "Bj"
        ' report code 10, while "J", "BJ" or any other letter report code 16. The pattern needs at
        ' least one character, and two when it starts with B, or Chars throws.
        If 1 <= warekiYear AndAlso warekiYear <= 99 Then
            Return
        Else
            Dim specifier As String = specifyPattern.Chars(0).ToString()
            If specifier = "B" Then
                specifier = specifyPattern.Chars(1).ToString()
            End If
            If specifier = "j" Then
                Throw ExceptionManager.GetException(10, specifyPattern)
            Else
                Throw ExceptionManager.GetException(16, specifyPattern)
            End If
        End If
    End Sub

    ''' <summary>
    ''' 月の値が1から12の範囲であることをチェックします。
    ''' </summary>
    ''' <param name="month">月。</param>
    ''' <exception cref="Common.BRAException">月の値が1から12の範囲ではない場合。</exception>
    Friend Shared Sub CheckValidMonth(ByVal month As Integer)
        ' Only the calendar range is checked here; whether the month and day form a real date is
        ' left to CheckValidDate.
        If 1 <= month AndAlso month <= 12 Then
            Return
        Else
            Throw ExceptionManager.GetException(67)
        End If
    End Sub

    ''' <summary>
    ''' 日の値が1から31の範囲であることをチェックします。
    ''' </summary>
    ''' <param name="day">日。</param>
    ''' <exception cref="Common.BRAException">日の値が1から31の範囲ではない場合。</exception>
    Friend Shared Sub CheckValidDay(ByVal day As Integer)
        ' The range is 1 to 31 whatever the month, so 31 for April passes here and is caught only
        ' when the full date is built.
        If 1 <= day AndAlso day <= 31 Then
            Return
        Else
            Throw ExceptionManager.GetException(68)
        End If
    End Sub

    ''' <summary>
    ''' 曜日がカルチャに即した英語短縮形であることをチェックする。
    ''' </summary>
    ''' <param name="dayOfTheWeek">チェックする曜日。</param>
    ''' <exception cref="Common.BRAException">カルチャに即した英語短縮形ではない場合。</exception>
    Friend Shared Function CheckValidDayOfTheWeek_E(ByVal dayOfTheWeek As String) As System.DayOfWeek
        ' Matching is exact and case sensitive, so "sun" or "SUN" throws code 74. The returned
        ' DayOfWeek is stored by CheckSpecifyPattern and later compared with the real date by
        ' CheckValidDate.
        Select Case dayOfTheWeek
            Case "Sun"
                Return System.DayOfWeek.Sunday
            Case "Mon"
                Return System.DayOfWeek.Monday
            Case "Tue"
                Return System.DayOfWeek.Tuesday
            Case "Wed"
                Return System.DayOfWeek.Wednesday
            Case "Thu"
                Return System.DayOfWeek.Thursday
            Case "Fri"
                Return System.DayOfWeek.Friday
            Case "Sat"
                Return System.DayOfWeek.Saturday
            Case Else
                Throw ExceptionManager.GetException(74)
        End Select

    End Function

    ''' <summary>
    ''' 曜日がカルチャに即した英語正式表記であることをチェックする。
    ''' </summary>
    ''' <param name="dayOfTheWeek">チェックする曜日。</param>
    ''' <exception cref="Common.BRAException">カルチャに即した英語正式表記ではない場合。</exception>
    Friend Shared Function CheckValidDayOfTheWeek_EE(ByVal dayOfTheWeek As String) As System.DayOfWeek
        ' Full English names must match exactly; these are the same texts GetPatternValue writes
        ' for EE from the DayOfWeek enum name.
        Select Case dayOfTheWeek
            Case "Sunday"
                Return System.DayOfWeek.Sunday
            Case "Monday"
                Return System.DayOfWeek.Monday
            Case "Tuesday"
                Return System.DayOfWeek.Tuesday
            Case "Wednesday"
                Return System.DayOfWeek.Wednesday
            Case "Thursday"
                Return System.DayOfWeek.Thursday
            Case "Friday"
                Return System.DayOfWeek.Friday
            Case "Saturday"
                Return System.DayOfWeek.Saturday
            Case Else
                Throw ExceptionManager.GetException(75)
        End Select
    End Function

    ''' <summary>
    ''' Maps the single Japanese weekday character, which GetPatternValue writes for E patterns of
    ''' length three or more, back to a DayOfWeek. Any other text throws code 76.
    ''' </summary>
    Friend Shared Function CheckValidDayOfTheWeek_EEE(ByVal dayOfTheWeek As String) As System.DayOfWeek
        Select Case dayOfTheWeek
            Case "日"
                Return System.DayOfWeek.Sunday
            Case "月"
                Return System.DayOfWeek.Monday
            Case "火"
                Return System.DayOfWeek.Tuesday
            Case "水"
                Return System.DayOfWeek.Wednesday
            Case "木"
                Return System.DayOfWeek.Thursday
            Case "金"
                Return System.DayOfWeek.Friday
            Case "土"
                Return System.DayOfWeek.Saturday
            Case Else
                Throw ExceptionManager.GetException(76)
        End Select
    End Function

    ''' <summary>
    ''' 午前午後を示す文字が"am"であることをチェックする。
    ''' </summary>
    ''' <param name="gozenGogo">午前午後を示す文字。</param>
    ''' <returns>午前の場合<c>True</c>、午後の場合<c>False</c>を返す。</returns>
    ''' <exception cref="Common.BRAException">"am"ではないなかった場合。</exception>
    Friend Shared Function CheckValidGozenGogo_a(ByVal gozenGogo As String) As Boolean
        ' True means morning. Only lowercase "am" and "pm" are accepted for a single a, matching
        ' what GetPatternValue writes for that length.
        Select Case gozenGogo
            Case "am"
                Return True
            Case "pm"
                Return False
            Case Else
                Throw ExceptionManager.GetException(77)
        End Select
    End Function

    ''' <summary>
    ''' 午前午後を示す文字が"AM"であることをチェックする。
    ''' </summary>
    ''' <param name="gozenGogo">午前午後を示す文字。</param>
    ''' <returns>午前の場合<c>True</c>、午後の場合<c>False</c>を返す。</returns>
    ''' <exception cref="Common.BRAException">"AM"ではないなかった場合。</exception>
    Friend Shared Function CheckValidGozenGogo_aa(ByVal gozenGogo As String) As Boolean
        ' Uppercase counterpart used for aa, so "am" throws code 78 here.
        Select Case gozenGogo
            Case "AM"
                Return True
            Case "PM"
                Return False
            Case Else
                Throw ExceptionManager.GetException(78)
        End Select
    End Function

    ''' <summary>
    ''' 午前午後を示す文字が"午前"であることをチェックする。
    ''' </summary>
    ''' <param name="gozenGogo">午前午後を示す文字。</param>
    ''' <returns>午前の場合<c>True</c>、午後の場合<c>False</c>を返す。</returns>
    ''' <exception cref="Common.BRAException">"午前"ではないなかった場合。</exception>
    Friend Shared Function CheckValidGozenGogo_aaa(ByVal gozenGogo As String) As Boolean
        ' Counterpart for aaa and longer, accepting only the two Japanese forms that
        ' GetPatternValue writes.
        Select Case gozenGogo
            Case "午前"
                Return True
            Case "午後"
                Return False
            Case Else
                Throw ExceptionManager.GetException(79)
        End Select
    End Function

    ''' <summary>
    ''' 時の値が0から23の範囲であることをチェックします。
    ''' </summary>
    ''' <param name="hour">時。</param>
    ''' <exception cref="Common.BRAException">時の値が0から23の範囲ではない場合。</exception>
    Friend Shared Sub CheckValidHour(ByVal hour As Integer)
        ' H is a 24-hour value, so 0 and 23 are the ends of the range.
        If 0 <= hour AndAlso hour <= 23 Then
            Return
        Else
            Throw ExceptionManager.GetException(69)
        End If
    End Sub

    ''' <summary>
    ''' 12時間制の時の値が0から11の範囲であることをチェックします。
    ''' </summary>
    ''' <param name="hour12">時。</param>
    ''' <exception cref="Common.BRAException">時の値が0から11の範囲ではない場合。</exception>
    Friend Shared Sub CheckValidHour12(ByVal hour12 As Integer)
        ' K holds 0 to 11, so twelve o'clock is written as 0, matching the Hour Mod 12 output in
        ' GetPatternValue.
        If 0 <= hour12 AndAlso hour12 <= 11 Then
            Return
        Else
            Throw ExceptionManager.GetException(80)
        End If
    End Sub

    ''' <summary>
    ''' 分の値が0から59の範囲であることをチェックします。
    ''' </summary>
    ''' <param name="minute">分。</param>
    ''' <exception cref="Common.BRAException">分の値が0から59の範囲ではない場合。</exception>
    Friend Shared Sub CheckValidMinute(ByVal minute As Integer)
        ' Minutes are range-checked only after conversion, so padding rules for "05" versus " 5"
        ' are handled separately in CheckSpecifyPattern.
        If 0 <= minute AndAlso minute <= 59 Then
            Return
        Else
            Throw ExceptionManager.GetException(70)
        End If
    End Sub

    ''' <summary>
    ''' 秒の値が0から59の範囲であることをチェックします。
    ''' </summary>
    ''' <param name="second">秒。</param>
    ''' <exception cref="Common.BRAException">秒の値が0から59の範囲ではない場合。</exception>
    Friend Shared Sub CheckValidSecond(ByVal second As Integer)
        ' Seconds share the minute rules; a leap second of 60 is rejected with code 71.
        If 0 <= second AndAlso second <= 59 Then
            Return
        Else
            Throw ExceptionManager.GetException(71)
        End If
    End Sub

    ''' <summary>
    ''' ミリ秒の値が0から999の範囲であることをチェックします。
    ''' </summary>
    ''' <param name="millisecond">ミリ秒。</param>
    ''' <exception cref="Common.BRAException">ミリ秒の値が0から999の範囲ではない場合。</exception>
    Friend Shared Sub CheckValidMilliSecond(ByVal millisecond As Integer)
        ' The check runs after an S value has been padded to three digits, so "5" from a single S
        ' arrives here as 500.
        If 0 <= millisecond AndAlso millisecond <= 999 Then
            Return
        Else
            Throw ExceptionManager.GetException(72)
        End If
    End Sub

    ''' <summary>
    ''' 閉じのシングルクォーテーションの位置を取得します
    ''' </summary>
    ''' <param name="format">書式</param>
    ''' <param name="formatIndex">書式の現在位置</param>
    ''' <returns>閉じのシングルクォーテーションの位置</returns>
    Friend Overloads Shared Function GetEndSingleQuotePosition(ByVal format As String, ByVal formatIndex As Integer) As Integer
        ' formatIndex is the position just after an opening quote. When that quote is the last
        ' character, nothing is left to search and code 38 is thrown. With "HH'at'mm" and
        ' formatIndex 3, the next quote is found at 5 and returned; no closing quote gives code
        ' 39.
        If format.Length < formatIndex + 1 Then
            Throw ExceptionManager.GetException(38)
        End If
        Dim tmp As Integer = format.IndexOf("'", formatIndex)
        If tmp = -1 Then
            Throw ExceptionManager.GetException(39)
        Else
            formatIndex = tmp
        End If
        Return formatIndex
    End Function

    ''' <summary>
    ''' 書式指定文字かどうかを判定します
    ''' </summary>
    ''' <param name="character"></param>
    ''' <returns></returns>
    Friend Shared Function IsFormatSpecifier(ByVal character As String) As Boolean
        ' These fourteen letters start specifier runs in GetFormatList. Every other character
        ' counts as literal text, and so does any string longer than one character.
        Select Case character
            Case "B"
                Return True
            Case "g"
                Return True
            Case "y"
                Return True
            Case "j"
                Return True
            Case "J"
                Return True
            Case "M"
                Return True
            Case "d"
                Return True
            Case "E"
                Return True
            Case "a"
                Return True
            Case "H"
                Return True
            Case "K"
                Return True
            Case "m"
                Return True
            Case "s"
                Return True
            Case "S"
                Return True
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>
    ''' 可変長の値を持つ、独自指定パターンかどうかを返します
    ''' </summary>
    ''' <param name="specifyPattern"></param>
    ''' <returns></returns>
    Friend Shared Function IsVariableLengthNumberSpecifyPattern(ByVal specifyPattern As String) As Boolean
        ' Only the exact one-letter numeric patterns are variable, because a single letter such as
        ' M accepts one or two digits. Doubled forms like MM and B forms have a fixed width and
        ' return False, as do y, g, E, a and S.
        Select Case specifyPattern
            Case "M"
                Return True
            Case "d"
                Return True
            Case "j"
                Return True
            Case "J"
                Return True
            Case "H"
                Return True
            Case "K"
                Return True
            Case "m"
                Return True
            Case "s"
                Return True
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>
    ''' 次の曜日を取得します
    ''' </summary>
    ''' <param name="wdata">現在の曜日</param>
    ''' <returns>次の曜日</returns>
    Friend Shared Function AdvanceDayOfWeek(ByVal wdata As System.DayOfWeek) As System.DayOfWeek
        ' Saturday is the last DayOfWeek value, so it wraps to Sunday; every other day advances by
        ' adding one to the enum value.
        If wdata = System.DayOfWeek.Saturday Then
            Return System.DayOfWeek.Sunday
        End If
        Return CType(wdata + 1, System.DayOfWeek)
    End Function

    ''' <summary>
    ''' 独自指定パターンに対応する日付の値を文字列で取得する。
    ''' </summary>
    ''' <param name="_date">書式化する日付</param>
    ''' <param name="pattern">１つの独自指定パターン</param>
    ''' <param name="gengou">元号</param>
    ''' <param name="attr">書式属性</param>
    ''' <param name="existWareki">書式に和暦の指定があるかどうか</param>
    ''' <returns>独自指定パターンに対応する文字列</returns>
    Friend Shared Function GetPatternValue(ByVal _date As System.DateTime, ByVal pattern As String, ByVal gengou As String, ByVal attr As BRADateFormatAttribute, ByVal existWareki As Boolean) As String
        ' The specifier letter is the first character, or the second when a B prefix asks for
        ' space padding.
        Dim sp As String = pattern.Chars(0).ToString()
        If sp = "B" Then
            sp = pattern.Chars(1).ToString()
        End If
        ' Lengths above four behave like four, so "MMMMM" formats the same as "MMMM".
        Dim patternLength As Integer = pattern.Length
        If patternLength > 4 Then
            patternLength = 4
        End If
        Dim warekiYear As Integer = 0
        Select Case sp
            Case "g"
                Dim es As EraStruct = Nothing
                Dim eraYear As Integer = 0
                Dim eraDay As Integer = 0
                ' Era choice honours attr.Gengou and the fiscal-year setting; the pattern length
                ' then picks which of the era's four names is written.
                es = getFormattedWarekiInfo(eraYear, eraDay, gengou, _date, attr)
                Select Case patternLength
                    Case 1
                        Return es.EraSymbol
                    Case 2
                        Return es.EraCode
                    Case 3
                        Return es.EraShortName
                    Case 4
                        Return es.EraName
                End Select
            Case "y"
                Dim formattedYear As Integer = 0
                Dim formattedDay As Integer = 0
                ' y writes the calendar or fiscal year. Lengths one to three take the last two
                ' digits of the zero-padded four-digit form, so 2024 gives "24" and year 5 gives
                ' "05".
                getFormattedYearInfo(formattedYear, formattedDay, _date, attr)
                Select Case patternLength
                    Case 1, 2, 3
                        Return formattedYear.ToString("0000").Substring(2, 2)
                    Case 4
                        Return formattedYear.ToString("0000")
                End Select
            Case "j"
                Dim formattedDay As Integer = 0
                ' Bj pads a one-digit year with a space, giving " 5". A single j writes "5", while
                ' jj or longer writes "05".
                getFormattedWarekiInfo(warekiYear, formattedDay, gengou, _date, attr)
                If pattern = "Bj" Then
                    Dim value As String = warekiYear.ToString()
                    If value.Length = 1 Then
                        value = " " & value
                    End If
                    Return value
                End If
                Select Case patternLength
                    Case 1
                        Return warekiYear.ToString()
                    Case 2, 3, 4
                        Return warekiYear.ToString("00")
                End Select
            Case "J"
                Dim formattedDay As Integer = 0
                getFormattedWarekiInfo(warekiYear, formattedDay, gengou, _date, attr)
                ' For J, wareki year 1 is written as EraManager's FirstYear text instead of a
                ' number, ahead of any BJ padding. CheckSpecifyPattern maps that text back to 1
                ' when parsing.
                If warekiYear = 1 Then
                    Return EraManager.GetEraManager().FirstYear
                End If
                If pattern = "BJ" Then
                    Dim value As String = warekiYear.ToString()
                    If value.Length = 1 Then
                        value = " " & value
                    End If
                    Return value
                End If
                Select Case patternLength
                    Case 1
                        Return warekiYear.ToString()
                    Case 2, 3, 4
                        Return warekiYear.ToString("00")
                End Select
            Case "M"
                If pattern = "BM" Then
                    Dim value As String = _date.Month.ToString()
                    If value.Length = 1 Then
                        value = " " & value
                    End If
                    Return value
                End If
                Select Case patternLength
                    Case 1
                        Return _date.Month.ToString()
                    Case 2, 3, 4
                        Return _date.Month.ToString("00")
                End Select
            Case "d"
                Dim formattedDay As Integer = 0
                ' The day is the calendar day either way. The wareki or year helper is still
                ' called, so its era and fiscal-year checks run and can throw for this date.
                If existWareki Then
                    Dim eraYear As Integer = 0
                    getFormattedWarekiInfo(eraYear, formattedDay, gengou, _date, attr)
                Else
                    Dim formattedYear As Integer = 0
                    getFormattedYearInfo(formattedYear, formattedDay, _date, attr)
                End If
                If pattern = "Bd" Then
                    Dim value As String = formattedDay.ToString()
                    If value.Length = 1 Then
                        value = " " & value
                    End If
                    Return value
                End If
                Select Case patternLength
                    Case 1
                        Return formattedDay.ToString()
                    Case 2, 3, 4
                        Return formattedDay.ToString("00")
                End Select
            Case "E"
                ' E writes the first three letters of the DayOfWeek enum name, so Sunday gives
                ' "Sun". EE writes the full name, and EEE or longer writes one Japanese character.
                ' These are the texts CheckValidDayOfTheWeek_E, _EE and _EEE accept back.
                Dim dow As System.DayOfWeek = _date.DayOfWeek
                Select Case patternLength
                    Case 1
                        Return dow.ToString().Substring(0, 3)
                    Case 2
                        Return dow.ToString()
                    Case Else
                        Select Case dow
                            Case System.DayOfWeek.Sunday
                                Return "日"
                            Case System.DayOfWeek.Monday
                                Return "月"
                            Case System.DayOfWeek.Tuesday
                                Return "火"
                            Case System.DayOfWeek.Wednesday
                                Return "水"
                            Case System.DayOfWeek.Thursday
                                Return "木"
                            Case System.DayOfWeek.Friday
                                Return "金"
                            Case Else
                                Return "土"
                        End Select
                End Select
            Case "a"
                Select Case patternLength
                    Case 1
                        ' Hours 0 to 11 count as morning and 12 to 23 as afternoon, for all three
                        ' a forms.
                        If _date.Hour <= 11 Then
                            Return "am"
                        End If
                        Return "pm"
                    Case 2
                        If _date.Hour <= 11 Then
                            Return "AM"
                        End If
                        Return "PM"
                    Case Else
                        If _date.Hour <= 11 Then
                            Return "午前"
                        End If
                        Return "午後"
                End Select
            Case "H"
                If pattern = "BH" Then
                    Dim value As String = _date.Hour.ToString()
                    If value.Length = 1 Then
                        value = " " & value
                    End If
                    Return value
                End If
                Select Case patternLength
                    Case 1
                        Return _date.Hour.ToString()
                    Case 2, 3, 4
                        Return _date.Hour.ToString("00")
                End Select
            Case "K"
                If pattern = "BK" Then
                    ' K uses Hour Mod 12, so 00:00 and 12:00 both give 0 and 13:00 gives 1. BK
                    ' pads one digit with a space.
                    Dim value As String = (_date.Hour Mod 12).ToString()
                    If value.Length = 1 Then
                        value = " " & value
                    End If
                    Return value
                End If
                Select Case patternLength
                    Case 1
                        Return (_date.Hour Mod 12).ToString()
                    Case 2, 3, 4
                        Return (_date.Hour Mod 12).ToString("00")
                End Select
            Case "m"
                If pattern = "Bm" Then
                    Dim value As String = _date.Minute.ToString()
                    If value.Length = 1 Then
                        value = " " & value
                    End If
                    Return value
                End If
                Select Case patternLength
                    Case 1
                        Return _date.Minute.ToString()
                    Case 2, 3, 4
                        Return _date.Minute.ToString("00")
                End Select
            Case "s"
                If pattern = "Bs" Then
                    Dim value As String = _date.Second.ToString()
                    If value.Length = 1 Then
                        value = " " & value
                    End If
                    Return value
                End If
                Select Case patternLength
                    Case 1
                        Return _date.Second.ToString()
                    Case 2, 3, 4
                        Return _date.Second.ToString("00")
                End Select
            Case "S"
                Select Case patternLength
                    Case 1
                        ' The millisecond is padded to four digits and the leading zero skipped,
                        ' so 123 gives "1", "12" and "123" for S, SS and SSS. 7 gives "0", "00"
                        ' and "007". Digits are cut, not rounded.
                        Return _date.Millisecond.ToString("0000").Substring(1, 1)
                    Case 2
                        Return _date.Millisecond.ToString("0000").Substring(1, 2)
                    Case 3, 4
                        Return _date.Millisecond.ToString("0000").Substring(1, 3)
                End Select
        End Select
        ' Reached only when the specifier letter matches none of the cases above.
        Throw New Exception
    End Function

    ''' <summary>
    ''' Returns the calendar year, or the fiscal year when attr.FirstMonthOfFiscalYear is non-zero,
    ''' and always the calendar day. With first month 4, 2024-03-15 gives 2023 and 2024-04-01 gives
    ''' 2024.
    ''' </summary>
    Private Shared Sub getFormattedYearInfo(ByRef year As Integer, ByRef day As Integer, ByVal _date As System.DateTime, ByVal attr As BRADateFormatAttribute)
        '西暦年、月日变量取得
        Dim year4 As Integer = _date.Year
        Dim month As Integer = _date.Month
        'FirstMonthOfFiscalYear有効
        Dim firstMonth As Integer = attr.FirstMonthOfFiscalYear

        year = _date.Year
        day = _date.Day

        ' Zero means no fiscal year is configured, so the calendar year stands.
        If firstMonth = 0 Then
            Return
        End If

        year = AdjustToFiscal(firstMonth, year4, month)
    End Sub

    ''' <summary>
    ''' Returns the era used for output and fills year with the wareki year and day with the
    ''' calendar day. There are four cases, depending on whether attr.Gengou names an era and
    ''' whether a fiscal first month is set. dupGengou is passed to GetEraStruct in the two
    ''' non-fiscal cases.
    ''' </summary>
    Private Shared Function getFormattedWarekiInfo(ByRef year As Integer, ByRef day As Integer, ByVal dupGengou As String, ByVal _date As System.DateTime, ByVal attr As BRADateFormatAttribute) As EraStruct
        '西暦年、月日变量取得
        Dim fiscalYear4 As Integer
        Dim year4 As Integer = _date.Year
        Dim month As Integer = _date.Month
        'Gengou有効？
        Dim gengou As String = attr.Gengou
        'FirstMonthOfFiscalYear有効
        Dim firstMonth As Integer = attr.FirstMonthOfFiscalYear

        If gengou Is Nothing Then
            If firstMonth = 0 Then
                '和暦、年度指定なし、Gengou設定なし
                Dim structEra As EraStruct = GetEraStruct(_date.Year, _date.Month, _date.Day, dupGengou)
                year = _date.Year - structEra.StartDateTime.Year + 1
                day = _date.Day
                Return structEra
            End If
            '和暦、年度指定あり、Gengou設定なし
            fiscalYear4 = AdjustToFiscal(firstMonth, _date.Year, _date.Month)
            Dim fiscalEra As EraStruct = GetEraByFiscalYear(fiscalYear4, firstMonth)
            If fiscalEra Is Nothing Then
                Throw ExceptionManager.GetException(30)
            End If
            year = fiscalYear4 - fiscalEra.StartDateTime.Year + 1
            day = _date.Day
            Return fiscalEra
        Else
            If firstMonth = 0 Then
                '和暦、年度指定なし、Gengou設定あり
                Dim sysEra As EraStruct = GetEraStruct(_date.Year, _date.Month, _date.Day, dupGengou)
                Dim expEra As EraStruct = GetEra(gengou)
                If expEra Is Nothing Then
                    Throw ExceptionManager.GetException(96, gengou)
                End If
                ' An explicit era may be applied to dates after its end, giving years past its
                ' length, but not to dates before its start, which throw code 30.
                If _date.Ticks < expEra.StartDateTime.Ticks Then
                    Throw ExceptionManager.GetException(30)
                End If
                year = _date.Year - expEra.StartDateTime.Year + 1
                day = _date.Day
                Return expEra
            End If
            '和暦、年度指定あり、Gengou設定あり
            fiscalYear4 = AdjustToFiscal(firstMonth, _date.Year, _date.Month)
            ' Both the era in force on the fiscal year's first day and the configured era are
            ' needed. A missing configured era gives code 96 and no era on the fiscal start gives
            ' 43. A configured era starting in a later year than the era in force gives 30.
            Dim fiscalSysEra As EraStruct = GetEraByFiscalYear(fiscalYear4, firstMonth)
            Dim fiscalExpEra As EraStruct = GetEra(gengou)
            If fiscalExpEra Is Nothing Then
                Throw ExceptionManager.GetException(96, gengou)
            End If
            If fiscalSysEra Is Nothing Then
                Throw ExceptionManager.GetException(43)
            End If
            If fiscalSysEra.StartDateTime.Year < fiscalExpEra.StartDateTime.Year Then
                Throw ExceptionManager.GetException(30)
            End If
            year = fiscalYear4 - fiscalExpEra.StartDateTime.Year + 1
            day = _date.Day
            Return fiscalExpEra
        End If
    End Function

    ''' <summary>
    ''' 年度Ｙから、年Ｙに変換する
    ''' </summary>
    ''' <param name="firstMonth">年度起始月</param>
    ''' <param name="year">年度Ｙ</param>
    ''' <param name="month">月</param>
    ''' <returns>年Ｙ</returns>
    ''' <exception cref="Common.BRAException">年度に対応する西暦年が範囲外の場合、例外を投げる。</exception>
    Friend Shared Function AdjustFromFiscal(ByVal firstMonth As Integer, ByVal year As Integer, ByVal month As Integer) As Integer
        ' Months before the first month belong to the next calendar year. With first month 4,
        ' fiscal 2023 and month 2 give 2024, while month 4 stays 2023. A result above 9999 throws
        ' code 126.
        Dim result As Integer = year
        If firstMonth > month Then
            result = result + 1
            If result > 9999 Then
                Throw ExceptionManager.GetException(126)
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' 年Ｙから年度Ｙに変換する
    ''' </summary>
    ''' <param name="firstMonth">年度起始月</param>
    ''' <param name="year">年Ｙ</param>
    ''' <param name="month">月</param>
    ''' <returns>年度Ｙ</returns>
    ''' <exception cref="Common.BRAException">年度に対応する西暦年が範囲外の場合、例外を投げる。</exception>
    Friend Shared Function AdjustToFiscal(ByVal firstMonth As Integer, ByVal year As Integer, ByVal month As Integer) As Integer
        ' Months before the first month belong to the previous fiscal year: with first month 4,
        ' 2024-02 gives 2023 and 2024-04 gives 2024. AndAlso short-circuits, so the decrement
        ' happens only in that case. A result below 1 throws code 126. firstMonth 0 or 1 never
        ' changes the year.
        Dim result As Integer = year
        If firstMonth > month AndAlso Threading.Interlocked.Decrement(result) < 1 Then
            Throw ExceptionManager.GetException(126)
        End If
        Return result
    End Function

    ''' <summary>
    ''' 和暦年度で取得する元号
    ''' </summary>
    ''' <param name="year">年度</param>
    ''' <param name="fmonth">年度開始月</param>
    ''' <returns>該当する元号対応式クラス。存在しなければ、null。</returns>
    Friend Shared Function GetEraByFiscalYear(ByVal year As Integer, ByVal fmonth As Integer) As EraStruct
        ' The fiscal year starts on day 1 of fmonth. That date is checked against each era with
        ' both bounds inclusive by ticks, and the first match in EraStructList order is returned.
        ' fmonth must be 1 to 12 and year 1 to 9999, or the Date constructor throws before any era
        ' is checked.
        Dim yearst As New Date(year, fmonth, 1)
        Dim targetDateTime As Long = yearst.Ticks

        Dim eraStructArray() As EraStruct = EraManager.GetEraManager().EraStructList
        For Each es As EraStruct In eraStructArray
            If es.StartDateTime.Ticks <= targetDateTime Then
                If es.EndDateTime.Ticks >= targetDateTime Then
                    Return es
                End If
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' 独自指定パターンの値の入力に必要な桁数を取得する。
    ''' </summary>
    ''' <param name="specifyPattern">１つの独自指定パターン。</param>
    ''' <param name="length">独自指定パターンの値を書式化する時に必要な桁数。不定の場合<c>-1</c>が返される。</param>
    ''' <param name="redLength">独自指定パターンの値の入力に必要な最小桁数。不定の場合<c>-1</c>が返される。</param>
    Friend Shared Sub GetSpecifyPatternValueLength(ByVal specifyPattern As String, ByRef length As Integer, ByRef redLength As Integer)
        ' length is how many characters are read for the value, and redLength how many extra
        ' widths GetSpecifyPatternValueList may try beyond it. -1 in both means the width comes
        ' from matching text instead, as for era names and EE weekday names.
        Dim sp As String = specifyPattern.Chars(0).ToString()
        If sp = "B" Then
            sp = specifyPattern.Chars(1).ToString()
        End If
        Dim patternLength As Integer = specifyPattern.Length
        If patternLength > 4 Then
            patternLength = 4
        End If
        Select Case sp
            Case "g"
                length = -1
                redLength = -1
            Case "y"
                Select Case patternLength
                    ' yy always reads two characters and yyyy four; y and yyy behave like yy.
                    Case 1, 2, 3
                        length = 2
                        redLength = 0
                    Case 4
                        length = 4
                        redLength = 0
                End Select
            Case "j"
                If specifyPattern = "Bj" Then
                    length = 2
                    redLength = 0
                Else
                    Select Case patternLength
                        ' Only the bare letter is variable: j reads 1 character with redLength 1,
                        ' so widths 1 and 2 are tried. jj and Bj always read 2.
                        Case 1
                            length = 1
                            redLength = 1
                        Case 2, 3, 4
                            length = 2
                            redLength = 0
                    End Select
                End If
            Case "J"
                If specifyPattern = "BJ" Then
                    length = 2
                    redLength = 0
                Else
                    Select Case patternLength
                        Case 1
                            length = 1
                            redLength = 1
                        Case 2, 3, 4
                            length = 2
                            redLength = 0
                    End Select
                End If
            Case "M"
                If specifyPattern = "BM" Then
                    length = 2
                    redLength = 0
                Else
                    Select Case patternLength
                        Case 1
                            length = 1
                            redLength = 1
                        Case 2, 3, 4
                            length = 2
                            redLength = 0
                    End Select
                End If
            Case "d"
                If specifyPattern = "Bd" Then
                    length = 2
                    redLength = 0
                Else
                    Select Case patternLength
                        Case 1
                            length = 1
                            redLength = 1
                        Case 2, 3, 4
                            length = 2
                            redLength = 0
                    End Select
                End If
            ' E reads the three-letter English form. EE has no fixed width because full names
            ' differ in length. EEE or longer reads the single Japanese character.
            Case "E"
                Select Case patternLength
                    Case 1
                        length = 3
                        redLength = 0
                    Case 2
                        length = -1
                        redLength = -1
                    Case 3, 4
                        length = 1
                        redLength = 0
                End Select
            ' Every a form is two characters wide, whether it is "am", "AM" or one of the
            ' two-character Japanese forms.
            Case "a"
                Select Case patternLength
                    Case 1, 2, 3, 4
                        length = 2
                        redLength = 0
                End Select
            Case "H"
                If specifyPattern = "BH" Then
                    length = 2
                    redLength = 0
                Else
                    Select Case patternLength
                        Case 1
                            length = 1
                            redLength = 1
                        Case 2, 3, 4
                            length = 2
                            redLength = 0
                    End Select
                End If
            Case "K"
                If specifyPattern = "BK" Then
                    length = 2
                    redLength = 0
                Else
                    Select Case patternLength
                        Case 1
                            length = 1
                            redLength = 1
                        Case 2, 3, 4
                            length = 2
                            redLength = 0
                    End Select
                End If
            Case "m"
                If specifyPattern = "Bm" Then
                    length = 2
                    redLength = 0
                Else
                    Select Case patternLength
                        Case 1
                            length = 1
                            redLength = 1
                        Case 2, 3, 4
                            length = 2
                            redLength = 0
                    End Select
                End If
            Case "s"
                If specifyPattern = "Bs" Then
                    length = 2
                    redLength = 0
                Else
                    Select Case patternLength
                        Case 1
                            length = 1
                            redLength = 1
                        Case 2, 3, 4
                            length = 2
                            redLength = 0
                    End Select
                End If
            ' S, SS and SSS read 1, 2 and 3 digits, which GetSpecifyPatternValue then pads out to
            ' milliseconds.
            Case "S"
                Select Case patternLength
                    Case 1
                        length = 1
                        redLength = 0
                    Case 2
                        length = 2
                        redLength = 0
                    Case 3, 4
                        length = 3
                        redLength = 0
                End Select
            ' Unknown letters get -1, the same as the text-matched widths.
            Case Else
                length = -1
                redLength = -1
        End Select
    End Sub

    ''' <summary>
    ''' 独自指定パターンのListを取得する
    ''' </summary>
    ''' <param name="specifyPattern">独自指定パターン</param>
    ''' <returns>独自指定パターンのList</returns>
    Friend Shared Function GetSpecifyPatternList(ByVal specifyPattern As String) As ArrayList
        ' Splits a run of specifier letters into single patterns. Each maximal run of one repeated
        ' letter becomes one pattern, and B always takes itself plus the next character.
        ' "yyyyMMdd" gives yyyy, MM, dd; "BMdd" gives BM, dd; and "BMM" gives BM, M. A trailing B
        ' makes Substring throw; CheckIllegalSpecifyPattern's B$ alternative matches that case.
        Dim result As New ArrayList
        Dim sp As String
        For i As Integer = 0 To specifyPattern.Length - 1
            sp = specifyPattern.Chars(i).ToString()
            If sp = "B" Then
                result.Add(specifyPattern.Substring(i, 2))
                ' Together with the loop's own step, this skips the character that B consumed.
                i += 1
            Else
                ' j scans forward over copies of the same letter. i is then set to the last
                ' character taken, so Next resumes after the run.
                Dim j As Integer = i + 1
                Do While j <= specifyPattern.Length
                    If j <> specifyPattern.Length Then
                        Dim tmp As String = specifyPattern.Chars(j).ToString()
                        If sp = tmp Then
                            ' The run reaches the end of the string, so the remainder is taken in
                            ' one piece.
                            If j = (specifyPattern.Length - 1) Then
                                result.Add(specifyPattern.Substring(i, specifyPattern.Length - i))
                                i = j
                                Exit Do
                            Else
                                j += 1
                                Continue Do
                            End If
                        Else
                            result.Add(specifyPattern.Substring(i, j - i))
                            i = j - 1
                            Exit Do
                        End If
                    Else
                        result.Add(specifyPattern.Substring(i, j - i))
                        i = j - 1
                        Exit Do
                    End If
                Loop
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' 可変長の値を持つ、独自指定パターンが重複していないことをチェックする
    ''' </summary>
    ''' <param name="specifyPatternList">独自指定パターンを格納したArrayList</param>
    ''' <returns>可変長の変数を持つ独自指定パターンがある場合True、なければFalse </returns>
    ''' <exception cref="ExceptionManager">可変長の値を持つ、独自指定パターンが重複している場合</exception>
    Friend Shared Function CheckDuplicateVarPattern(ByVal specifyPatternList As ArrayList) As Boolean
        ' Only one variable-width pattern may appear. GetSpecifyPatternValueList settles the width
        ' of the first one it meets by trial, while any later one is read at width 1 inside that
        ' trial. A second one, as in the list M, d, throws code 45. The return value tells whether
        ' one exists.
        Dim varSpecifyPattern As Boolean = False
        Dim sp As String
        For index As Integer = 0 To specifyPatternList.Count - 1
            sp = CStr(specifyPatternList(index))
            If IsVariableLengthNumberSpecifyPattern(sp) Then
                If varSpecifyPattern Then
                    Throw ExceptionManager.GetException(45)
                Else
                    varSpecifyPattern = True
                End If
            End If
        Next
        Return varSpecifyPattern
    End Function

    ''' <summary>
    ''' 独自指定パターンに対する値を取得する。
    ''' </summary>
    ''' <param name="specifyPattern">独自指定パターン</param>
    ''' <param name="specifyPatternValueLength">指定パターンの値の入力に必要な最小桁数</param>
    ''' <param name="data">解析対象の文字列</param>
    ''' <param name="dataIndex">解析対象の文字列の処理位置を表す番号</param>
    ''' <param name="dataEraStruct">解析結果</param>
    ''' <param name="dataWarekiYear">解析結果</param>
    ''' <param name="dataYearYY">解析結果</param>
    ''' <param name="dataYearYYYY">解析結果</param>
    ''' <param name="dataMonth">解析結果</param>
    ''' <param name="dataDay">解析結果</param>
    ''' <param name="dataDayOfWeek">解析結果</param>
    ''' <param name="dataIsGozen">解析結果</param>
    ''' <param name="dataHour">解析結果</param>
    ''' <param name="dataHour12">解析結果</param>
    ''' <param name="dataMinute">解析結果</param>
    ''' <param name="dataSecond">解析結果</param>
    ''' <param name="dataMilliSecond">解析結果</param>
    ''' <exception cref="Common.BRAException">解析対象の文字列では、指定パターンに対する値の入力数が不足している場合</exception>
    Friend Shared Function GetSpecifyPatternValue(ByVal specifyPattern As String _
                                                , ByVal specifyPatternValueLength As Integer _
                                                , ByVal data As String _
                                                , ByRef dataIndex As Integer _
                                                , ByRef dataEraStruct As EraStruct _
                                                , ByRef dataWarekiYear As Integer _
                                                , ByRef dataYearYY As Integer _
                                                , ByRef dataYearYYYY As Integer _
                                                , ByRef dataMonth As Integer _
                                                , ByRef dataDay As Integer _
                                                , ByRef dataDayOfWeek As Nullable(Of System.DayOfWeek) _
                                                , ByRef dataIsGozen As Nullable(Of Boolean) _
                                                , ByRef dataHour As Integer _
                                                , ByRef dataHour12 As Integer _
                                                , ByRef dataMinute As Integer _
                                                , ByRef dataSecond As Integer _
                                                , ByRef dataMilliSecond As Integer) As String

        ' Full weekday names, tried in this order for EE, which has no fixed width.
        Dim dayOfWeekArray() As String = {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}
        Dim isError As Boolean = False

        Dim sp As String = specifyPattern.Chars(0).ToString()
        If sp = "B" Then
            sp = specifyPattern.Chars(1).ToString()
        End If

        Dim _specifyPatternLength As Integer = specifyPattern.Length
        If _specifyPatternLength > 4 Then
            _specifyPatternLength = 4
        End If

        Dim result As String
        Select Case sp
            ' Fixed-width values: the next specifyPatternValueLength characters are taken and
            ' validated, and only then is dataIndex advanced. Too few characters left gives code
            ' 24.
            Case "y", "j", "M", "d", "m", "s", "a"
                If specifyPatternValueLength > (data.Length - dataIndex) Then
                    Throw ExceptionManager.GetException(24)
                End If
                result = data.Substring(dataIndex, specifyPatternValueLength)
                ' For minutes and seconds, and for H and K below, a two-character value ending in
                ' a space, such as "5 ", is rejected with code 25. A leading space, as Bm writes
                ' it, is left for CheckSpecifyPattern to judge.
                If sp = "m" OrElse sp = "s" Then
                    If result.Length = 2 AndAlso result(1) = " "c Then
                        Throw ExceptionManager.GetException(25)
                    End If
                End If
                CheckSpecifyPattern(specifyPattern, result, dataEraStruct, dataWarekiYear, dataYearYY, dataYearYYYY, dataMonth, dataDay, dataDayOfWeek, dataIsGozen, dataHour, dataHour12, dataMinute, dataSecond, dataMilliSecond)
                dataIndex += specifyPatternValueLength
            Case "H", "K"
                If specifyPatternValueLength > (data.Length - dataIndex) Then
                    Throw ExceptionManager.GetException(24)
                End If
                result = data.Substring(dataIndex, specifyPatternValueLength)
                If result.Length = 2 AndAlso result(1) = " "c Then
                    Throw ExceptionManager.GetException(25)
                End If
                CheckSpecifyPattern(specifyPattern, result, dataEraStruct, dataWarekiYear, dataYearYY, dataYearYYYY, dataMonth, dataDay, dataDayOfWeek, dataIsGozen, dataHour, dataHour12, dataMinute, dataSecond, dataMilliSecond)
                dataIndex += specifyPatternValueLength

            ' Fraction digits are scaled to milliseconds by right-padding, so "5" becomes "500"
            ' and "12" becomes "120". S thus reads tenths and SS hundredths.
            Case "S"
                If specifyPatternValueLength > (data.Length - dataIndex) Then
                    Throw ExceptionManager.GetException(24)
                End If
                result = data.Substring(dataIndex, specifyPatternValueLength)
                Select Case specifyPatternValueLength
                    Case 1
                        result = result & "00"
                    Case 2
                        result = result & "0"
                End Select
                CheckSpecifyPattern(specifyPattern, result, dataEraStruct, dataWarekiYear, dataYearYY, dataYearYYYY, dataMonth, dataDay, dataDayOfWeek, dataIsGozen, dataHour, dataHour12, dataMinute, dataSecond, dataMilliSecond)
                dataIndex += specifyPatternValueLength

            ' Era text has no fixed width. Eras are tried in EraStructList order, and the first
            ' whose symbol, code, short name or full name (chosen by pattern length) prefixes the
            ' remaining data wins, fixing the width. Empty names are skipped, and list order
            ' decides when one name prefixes another. isError is set True on a match; no match
            ' throws code 7.
            Case "g"
                Dim eraStructArray() As EraStruct = EraManager.GetEraManager().EraStructList
                isError = False
                Select Case _specifyPatternLength
                    Case 1
                        For Each es As EraStruct In eraStructArray
                            If es.EraSymbol <> "" Then
                                If es.EraSymbol.Length <= (data.Length - dataIndex) Then
                                    If data.Substring(dataIndex, es.EraSymbol.Length) = es.EraSymbol Then
                                        specifyPatternValueLength = es.EraSymbol.Length
                                        isError = True
                                        Exit For
                                    End If
                                End If
                            End If
                        Next
                    Case 2
                        For Each es As EraStruct In eraStructArray
                            If es.EraCode <> "" Then
                                If es.EraCode.Length <= (data.Length - dataIndex) Then
                                    If data.Substring(dataIndex, es.EraCode.Length) = es.EraCode Then
                                        specifyPatternValueLength = es.EraCode.Length
                                        isError = True
                                        Exit For
                                    End If
                                End If
                            End If
                        Next
                    Case 3
                        For Each es As EraStruct In eraStructArray
                            If es.EraShortName <> "" Then
                                If es.EraShortName.Length <= (data.Length - dataIndex) Then
                                    If data.Substring(dataIndex, es.EraShortName.Length) = es.EraShortName Then
                                        specifyPatternValueLength = es.EraShortName.Length
                                        isError = True
                                        Exit For
                                    End If
                                End If
                            End If
                        Next
                    Case 4
                        For Each es As EraStruct In eraStructArray
                            If es.EraName <> "" Then
                                If es.EraName.Length <= (data.Length - dataIndex) Then
                                    If data.Substring(dataIndex, es.EraName.Length) = es.EraName Then
                                        specifyPatternValueLength = es.EraName.Length
                                        isError = True
                                        Exit For
                                    End If
                                End If
                            End If
                        Next
                End Select
                If isError Then
                    result = data.Substring(dataIndex, specifyPatternValueLength)
                    CheckSpecifyPattern(specifyPattern, result, dataEraStruct, dataWarekiYear, dataYearYY, dataYearYYYY, dataMonth, dataDay, dataDayOfWeek, dataIsGozen, dataHour, dataHour12, dataMinute, dataSecond, dataMilliSecond)
                    dataIndex += specifyPatternValueLength
                Else
                    Throw ExceptionManager.GetException(7, specifyPattern)
                End If
            ' EE matches full English names the same way, in Sunday-to-Saturday order; E and EEE
            ' read their fixed widths.
            Case "E"
                isError = False
                Select Case _specifyPatternLength
                    Case 2
                        For Each week As String In dayOfWeekArray
                            If week.Length <= (data.Length - dataIndex) Then
                                If data.Substring(dataIndex, week.Length) = week Then
                                    specifyPatternValueLength = week.Length
                                    isError = True
                                    Exit For
                                End If
                            End If
                        Next
                        If isError Then
                            result = data.Substring(dataIndex, specifyPatternValueLength)
                            CheckSpecifyPattern(specifyPattern, result, dataEraStruct, dataWarekiYear, dataYearYY, dataYearYYYY, dataMonth, dataDay, dataDayOfWeek, dataIsGozen, dataHour, dataHour12, dataMinute, dataSecond, dataMilliSecond)
                            dataIndex += specifyPatternValueLength
                        Else
                            Throw ExceptionManager.GetException(75, specifyPattern)
                        End If
                    Case Else
                        If specifyPatternValueLength > (data.Length - dataIndex) Then
                            Throw ExceptionManager.GetException(24)
                        End If
                        result = data.Substring(dataIndex, specifyPatternValueLength)
                        CheckSpecifyPattern(specifyPattern, result, dataEraStruct, dataWarekiYear, dataYearYY, dataYearYYYY, dataMonth, dataDay, dataDayOfWeek, dataIsGozen, dataHour, dataHour12, dataMinute, dataSecond, dataMilliSecond)
                        dataIndex += specifyPatternValueLength
                End Select
            ' This branch serves J and BJ, and any letter not listed above. When the next
            ' character, as a string, equals EraManager's FirstYear, exactly one character is
            ' consumed whatever width was asked. Otherwise the fixed width is read. Here dataIndex
            ' moves before CheckSpecifyPattern runs, so a failing check leaves the ByRef index
            ' already advanced.
            Case Else
                If 1 > data.Length - dataIndex Then
                    Throw ExceptionManager.GetException(24)
                End If
                If data(dataIndex).ToString() = EraManager.GetEraManager().FirstYear Then
                    result = EraManager.GetEraManager().FirstYear
                    dataIndex += 1
                Else
                    If specifyPatternValueLength > (data.Length - dataIndex) Then
                        Throw ExceptionManager.GetException(24)
                    End If
                    result = data.Substring(dataIndex, specifyPatternValueLength)
                    dataIndex += specifyPatternValueLength
                End If
                CheckSpecifyPattern(specifyPattern, result, dataEraStruct, dataWarekiYear, dataYearYY, dataYearYYYY, dataMonth, dataDay, dataDayOfWeek, dataIsGozen, dataHour, dataHour12, dataMinute, dataSecond, dataMilliSecond)
        End Select
        Return result
    End Function

    ''' <summary>
    ''' 文字列が数字で構成されているかチェック
    ''' </summary>
    ''' <param name="data">対象文字列</param>
    ''' <returns>チェック結果</returns>
    Friend Shared Function ValidateNumberString(ByVal data As String) As Boolean
        ' Accepts only the ASCII digits 0 to 9. An empty string returns True, leaving its
        ' rejection to the Convert.ToInt32 call that follows.
        For Each c As Char In data.ToCharArray()
            If c < "0"c OrElse c > "9"c Then
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' 可変長の値を持つ、独自指定パターンに対する値のListを取得する
    ''' </summary>
    ''' <param name="specifyPatternList">独自指定パターンList</param>
    ''' <param name="data">解析対象の文字列</param>
    ''' <param name="dataIndex">解析対象の文字列の処理位置を表す番号。</param>
    ''' <param name="fixPattern">固定値パターン</param>
    ''' <param name="dataEraStruct">解析結果</param>
    ''' <param name="dataWarekiYear">解析結果</param>
    ''' <param name="dataYearYY">解析結果</param>
    ''' <param name="dataYearYYYY">解析結果</param>
    ''' <param name="dataMonth">解析結果</param>
    ''' <param name="dataDay">解析結果</param>
    ''' <param name="dataDayOfWeek">解析結果</param>
    ''' <param name="dataIsGozen">解析結果</param>
    ''' <param name="dataHour">解析結果</param>
    ''' <param name="dataHour12">解析結果</param>
    ''' <param name="dataMinute">解析結果</param>
    ''' <param name="dataSecond">解析結果</param>
    ''' <param name="dataMilliSecond">解析結果</param>
    ''' <returns>List</returns>
    ''' <exception cref="Common.BRAException">解析対象の文字列では、指定パターンに対する値の入力数が不足している場合</exception>
    Friend Shared Function GetSpecifyPatternValueList(ByVal specifyPatternList As ArrayList _
                                                    , ByVal data As String _
                                                    , ByRef dataIndex As Integer _
                                                    , ByVal fixPattern As String _
                                                    , ByRef dataEraStruct As EraStruct _
                                                    , ByRef dataWarekiYear As Integer _
                                                    , ByRef dataYearYY As Integer _
                                                    , ByRef dataYearYYYY As Integer _
                                                    , ByRef dataMonth As Integer _
                                                    , ByRef dataDay As Integer _
                                                    , ByRef dataDayOfWeek As Nullable(Of System.DayOfWeek) _
                                                    , ByRef dataIsGozen As Nullable(Of Boolean) _
                                                    , ByRef dataHour As Integer _
                                                    , ByRef dataHour12 As Integer _
                                                    , ByRef dataMinute As Integer _
                                                    , ByRef dataSecond As Integer _
                                                    , ByRef dataMilliSecond As Integer) As ArrayList

        ' Reads the patterns of one specifier run into the ByRef parse fields and collects the
        ' text read for each. fixPattern is the literal expected right after the run, or Nothing
        ' when the run should end the data.
        Dim result As New ArrayList
        Dim length, redLength As Integer

        length = 0
        redLength = 0
        Dim specifyPattern As String
        For i As Integer = 0 To specifyPatternList.Count - 1
            specifyPattern = CStr(specifyPatternList(i))
            ' Fixed-width patterns are read directly into the caller's fields.
            If Not IsVariableLengthNumberSpecifyPattern(specifyPattern) Then
                GetSpecifyPatternValueLength(specifyPattern, length, redLength)
                Dim tmpStr As String = GetSpecifyPatternValue(specifyPattern, length, data, dataIndex, dataEraStruct, dataWarekiYear, dataYearYY, dataYearYYYY, dataMonth, dataDay, dataDayOfWeek, dataIsGozen, dataHour, dataHour12, dataMinute, dataSecond, dataMilliSecond)
                result.Add(tmpStr)
            Else
                ' A variable-width pattern is resolved by trial. This pattern and every pattern
                ' after it are parsed into copies of the fields, and the first width that ends
                ' exactly at the literal, or at the end of data, wins.
                Dim increased As Boolean = False
                Dim listTemp As ArrayList = Nothing
                Dim specifyPatternEraStruct As EraStruct = Nothing
                Dim specifyPatternWarekiYear As Integer = -1
                Dim specifyPatternYearYY As Integer = -1
                Dim specifyPatternYearYYYY As Integer = -1
                Dim specifyPatternMonth As Integer = -1
                Dim specifyPatternDay As Integer = -1
                Dim specifyPatternDayOfWeek As Nullable(Of System.DayOfWeek) = Nothing
                Dim specifyPatternIsGozen As Nullable(Of Boolean) = Nothing
                Dim specifyPatternIndex As Integer = 0 '変長パターンの start
                Dim specifyPatternHour As Integer = -1
                Dim specifyPatternHour12 As Integer = -1
                Dim specifyPatternMinute As Integer = -1
                Dim specifyPatternSecond As Integer = -1
                Dim specifyPatternMilliSecond As Integer = -1
                GetSpecifyPatternValueLength(specifyPattern, length, redLength)
                ' Widths from length to length + redLength are tried, shortest first, so M tries 1
                ' then 2. For "Mdd" on "1215" with no literal, width 1 reads M 1 and dd 21 but
                ' stops at index 3 of 4. Width 2 then reads M 12 and dd 15, ends at 4, and
                ' succeeds.
                For j As Integer = 0 To redLength
                    Dim temp As Integer = 0
                    Dim temp2 As Integer = 0
                    listTemp = New ArrayList
                    ' Each trial restarts from the committed index and field values, so a failed
                    ' trial leaves nothing behind.
                    specifyPatternIndex = dataIndex
                    specifyPatternEraStruct = dataEraStruct
                    specifyPatternWarekiYear = dataWarekiYear
                    specifyPatternYearYY = dataYearYY
                    specifyPatternYearYYYY = dataYearYYYY
                    specifyPatternMonth = dataMonth
                    specifyPatternDay = dataDay
                    specifyPatternDayOfWeek = dataDayOfWeek
                    specifyPatternIsGozen = dataIsGozen
                    specifyPatternHour = dataHour
                    specifyPatternHour12 = dataHour12
                    specifyPatternMinute = dataMinute
                    specifyPatternSecond = dataSecond
                    specifyPatternMilliSecond = dataMilliSecond
                    ' Any exception inside the Try, from a bad value or an out-of-range Substring,
                    ' is swallowed so that the next width can be tried.
                    Try
                        For m As Integer = i To specifyPatternList.Count - 1
                            Dim _specifyPattern As String
                            If m = i Then
                                _specifyPattern = specifyPattern
                                ' Later patterns use their own widths from
                                ' GetSpecifyPatternValueLength, so a later variable-width pattern
                                ' is read at width 1.
                                temp = length + j
                            Else
                                _specifyPattern = CStr(specifyPatternList(m))
                                GetSpecifyPatternValueLength(_specifyPattern, temp, temp2)
                            End If
                            Dim tmpStr As String = GetSpecifyPatternValue(_specifyPattern, temp, data, specifyPatternIndex, specifyPatternEraStruct, specifyPatternWarekiYear, specifyPatternYearYY, specifyPatternYearYYYY, specifyPatternMonth, specifyPatternDay, specifyPatternDayOfWeek, specifyPatternIsGozen, specifyPatternHour, specifyPatternHour12, specifyPatternMinute, specifyPatternSecond, specifyPatternMilliSecond)
                            listTemp.Add(tmpStr)
                        Next
                        ' If the literal does not fit in the remaining data, Substring throws and
                        ' the Catch counts that as a failed trial.
                        If fixPattern IsNot Nothing Then
                            If fixPattern = data.Substring(specifyPatternIndex, fixPattern.Length) Then
                                increased = True
                                Exit For
                            End If
                        ElseIf data.Length = specifyPatternIndex Then
                            increased = True
                            Exit For
                        End If
                    Catch
                    End Try
                Next
                ' On success the trial's values are appended and its index and fields become the
                ' caller's. The method returns at once, because the trial already parsed every
                ' remaining pattern. If no width works, code 49 is thrown.
                If increased Then
                    For tempIndex As Integer = 0 To listTemp.Count - 1
                        result.Add(listTemp(tempIndex))
                    Next
                    dataIndex = specifyPatternIndex
                    dataEraStruct = specifyPatternEraStruct
                    dataWarekiYear = specifyPatternWarekiYear
                    dataYearYY = specifyPatternYearYY
                    dataYearYYYY = specifyPatternYearYYYY
                    dataMonth = specifyPatternMonth
                    dataDay = specifyPatternDay
                    dataDayOfWeek = specifyPatternDayOfWeek
                    dataIsGozen = specifyPatternIsGozen
                    dataHour = specifyPatternHour
                    dataHour12 = specifyPatternHour12
                    dataMinute = specifyPatternMinute
                    dataSecond = specifyPatternSecond
                    dataMilliSecond = specifyPatternMilliSecond
                    increased = True
                    Return result
                Else
                    Throw ExceptionManager.GetException(49)
                End If
            End If
        Next
        ' Without a variable-width pattern, the literal is checked only after all patterns are
        ' read: it must be present in full at dataIndex, or code 49 is thrown. When fixPattern is
        ' Nothing, leftover data is not checked here.
        If fixPattern IsNot Nothing Then
            If dataIndex >= data.Length Then Throw ExceptionManager.GetException(49)
            If dataIndex + fixPattern.Length > data.Length Then Throw ExceptionManager.GetException(49)
            If fixPattern <> data.Substring(dataIndex, fixPattern.Length) Then
                Throw ExceptionManager.GetException(49)
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' 西暦年、年度でない時の元号名、gengou引数の値の組み合わせから、該当するEraStructオブジェクトを取得する。
    ''' </summary>
    ''' <param name="year">年。</param>
    ''' <param name="month">月。</param>
    ''' <param name="day">日。</param>
    ''' <param name="gengou">元号。</param>
    ''' <returns><c>EraStruct</c>オブジェクト。</returns>
    ''' <remarks>書式の文字列中に元号文字が無く（g、yyの内最小限必要な数）、書式の文字列から判断することは出来ないが、書式の値から計算された年の元号を返す。</remarks>
    Friend Shared Function GetEraStruct(ByVal year As Integer, ByVal month As Integer, ByVal day As Integer, ByVal gengou As String) As EraStruct
        ' Returns the first era in EraStructList order whose range contains the date and, when
        ' gengou is given, which gengou names by any of its four names. Eras that contain the date
        ' but do not match are skipped, so gengou chooses among eras whose ranges share the date.
        ' Otherwise code 43 is thrown.
        Dim structEras() As EraStruct = EraManager.GetEraManager().EraStructList
        ' year, month and day must form a real date, or the DateTime constructor throws before any
        ' era is checked.
        Dim targetTime As New DateTime(year, month, day)
        For Each structEra As EraStruct In structEras
            If structEra.StartDateTime.Ticks <= targetTime.Ticks Then
                ' The end is compared against the day after EndDateTime, so the whole end day
                ' counts even if EndDateTime carries a time of day.
                If targetTime.Ticks < structEra.EndDateTime.AddDays(1).Ticks Then
                    If gengou Is Nothing Then
                        Return structEra
                    Else
                        If gengou.Equals(structEra.EraName) OrElse gengou.Equals(structEra.EraShortName) OrElse gengou.Equals(structEra.EraSymbol) OrElse gengou.Equals(structEra.EraCode) Then
                            Return structEra
                        End If
                    End If
                End If
            End If
        Next
        Throw ExceptionManager.GetException(43)
    End Function

    ''' <summary>
    ''' Looks an era up by any of its four names and returns the first match in EraStructList order,
    ''' or Nothing. Unlike GetEraStruct it ignores dates and does not throw.
    ''' </summary>
    Friend Shared Function GetEra(ByVal id As String) As EraStruct
        Dim structEras() As EraStruct = EraManager.GetEraManager().EraStructList
        For Each structEra As EraStruct In structEras
            If id = structEra.EraName OrElse id = structEra.EraShortName OrElse id = structEra.EraSymbol OrElse id = structEra.EraCode Then
                Return structEra
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' 独自指定パターンと、それに対する値の整合性をチェックする。
    ''' </summary>
    ''' <param name="specifyPattern">１つの独自指定パターン。</param>
    ''' <param name="specifyPatternValue">解析対象の文字列が独自指定パターンに対応する文字列</param>
    ''' <param name="dataEraStruct">解析結果</param>
    ''' <param name="dataWarekiYear"></param>
    ''' <param name="dataYearYY">解析結果</param>
    ''' <param name="dataYearYYYY">解析結果</param>
    ''' <param name="dataMonth">解析結果</param>
    ''' <param name="dataDay">解析結果</param>
    ''' <param name="dataDayOfWeek">解析結果</param>
    ''' <param name="dataIsGozen">解析結果</param>
    ''' <param name="dataHour">解析結果</param>
    ''' <param name="dataHour12">解析結果</param>
    ''' <param name="dataMinute">解析結果</param>
    ''' <param name="dataSecond">解析結果</param>
    ''' <param name="dataMilliSecond">解析結果</param>
    ''' <exception cref="Common.BRAException">整合性がない場合</exception>
    Friend Shared Sub CheckSpecifyPattern(ByVal specifyPattern As String _
                                        , ByVal specifyPatternValue As String _
                                        , ByRef dataEraStruct As EraStruct _
                                        , ByRef dataWarekiYear As Integer _
                                        , ByRef dataYearYY As Integer _
                                        , ByRef dataYearYYYY As Integer _
                                        , ByRef dataMonth As Integer _
                                        , ByRef dataDay As Integer _
                                        , ByRef dataDayOfWeek As Nullable(Of System.DayOfWeek) _
                                        , ByRef dataIsGozen As Nullable(Of Boolean) _
                                        , ByRef dataHour As Integer _
                                        , ByRef dataHour12 As Integer _
                                        , ByRef dataMinute As Integer _
                                        , ByRef dataSecond As Integer _
                                        , ByRef dataMilliSecond As Integer)
        ' Each call validates one pattern value and merges it into the running parse fields, where
        ' -1 or Nothing means not yet seen. When a field appears twice, such as both d and dd in
        ' one format, the second value must equal the first. Otherwise a field-specific code is
        ' thrown, such as 1 for days.
        Dim sp As String = specifyPattern.Chars(0).ToString()
        If sp = "B" Then
            sp = specifyPattern.Chars(1).ToString()
        End If
        Dim _specifyPatternLength As Integer = specifyPattern.Length
        If _specifyPatternLength > 4 Then
            _specifyPatternLength = 4
        End If
        Select Case sp
            Case "g"
                Dim _eraStruct As EraStruct
                Select Case _specifyPatternLength
                    Case 1
                        ' The EraManager lookup goes by symbol, code, short name or full name. An
                        ' era given twice must resolve to the same object, compared by reference,
                        ' or code 4 is thrown.
                        _eraStruct = EraManager.GetEraManager().GetEraStructByEraSymbol(specifyPatternValue, specifyPattern)
                    Case 2
                        _eraStruct = EraManager.GetEraManager().GetEraStructByEraCode(specifyPatternValue, specifyPattern)
                    Case 3
                        _eraStruct = EraManager.GetEraManager().GetEraStructByEraShortName(specifyPatternValue, specifyPattern)
                    Case Else
                        _eraStruct = EraManager.GetEraManager().GetEraStructByEraName(specifyPatternValue, specifyPattern)
                End Select
                If dataEraStruct Is Nothing Then
                    dataEraStruct = _eraStruct
                Else
                    If Not Object.ReferenceEquals(dataEraStruct, _eraStruct) Then
                        Throw ExceptionManager.GetException(4)
                    End If
                End If

            Case "y"
                Dim _dataYearYY As Integer
                Dim _dataYearYYYY As Integer
                Select Case _specifyPatternLength
                    Case 1, 2, 3
                        ' Years must be all digits before conversion, which keeps signs and spaces
                        ' out even though Convert.ToInt32 would accept them. yy must then lie in 0
                        ' to 99 and yyyy in 1 to 9999.
                        If Not ValidateNumberString(specifyPatternValue) Then
                            Throw ExceptionManager.GetException(12, specifyPattern)
                        End If
                        Try
                            _dataYearYY = Convert.ToInt32(specifyPatternValue)
                        Catch
                            Throw ExceptionManager.GetException(12, specifyPattern)
                        End Try
                        CheckValidYear_yy(_dataYearYY, specifyPattern)
                        ' A repeat of the same year pattern must agree. yy and yyyy are stored
                        ' separately and reconciled later by GetChristianYear.
                        If dataYearYY = -1 Then
                            dataYearYY = _dataYearYY
                        ElseIf dataYearYY <> _dataYearYY Then
                            Throw ExceptionManager.GetException(11)
                        End If
                    Case 4
                        If Not ValidateNumberString(specifyPatternValue) Then
                            Throw ExceptionManager.GetException(13, specifyPattern)
                        End If
                        Try
                            _dataYearYYYY = Convert.ToInt32(specifyPatternValue)
                        Catch
                            Throw ExceptionManager.GetException(13, specifyPattern)
                        End Try
                        CheckValidYear_yyyy(_dataYearYYYY, specifyPattern)
                        If dataYearYYYY = -1 Then
                            dataYearYYYY = _dataYearYYYY
                        ElseIf dataYearYYYY <> _dataYearYYYY Then
                            Throw ExceptionManager.GetException(11)
                        End If
                End Select
            Case "j", "J"
                Dim _datawarekiYear As Integer
                ' A J value equal to EraManager's FirstYear means wareki year 1 and skips numeric
                ' parsing. All other values must convert and lie in 1 to 99.
                If Not (sp = "J" AndAlso specifyPatternValue = EraManager.GetEraManager().FirstYear) Then
                    Try
                        _datawarekiYear = Convert.ToInt32(specifyPatternValue)
                    Catch
                        'General "j"
                        If sp = "j" Then
                            Throw ExceptionManager.GetException(10, specifyPattern)
                        Else
                            'Default case "J"
                            Throw ExceptionManager.GetException(16, specifyPattern)
                        End If
                    End Try
                    CheckValidWarekiYear(_datawarekiYear, specifyPattern)

                    ' A two-character value holding a one-digit number must be padded. B forms
                    ' accept "05" or " 5", other forms only "05". Convert.ToInt32 tolerates a
                    ' space or sign, so " 5" under jj gives code 53 and "+5" under Bj gives 52.
                    If _datawarekiYear.ToString().Length = 1 AndAlso specifyPatternValue.Length = 2 Then
                        Dim a As String = specifyPatternValue.Chars(0).ToString()
                        If specifyPattern = "Bj" OrElse specifyPattern = "BJ" Then
                            Select Case specifyPatternValue.Chars(0).ToString()
                                Case "0", " "
                                Case Else
                                    Throw ExceptionManager.GetException(52, specifyPattern)
                            End Select
                        ElseIf a IsNot Nothing AndAlso a <> "0" Then
                            Throw ExceptionManager.GetException(53, specifyPattern)
                        End If
                    End If
                Else
                    _datawarekiYear = 1
                End If
                ' The first j or J value fixes dataWarekiYear; a later one that differs throws
                ' code 8.
                If dataWarekiYear = -1 Then
                    dataWarekiYear = _datawarekiYear

                ElseIf dataWarekiYear <> _datawarekiYear Then
                    Throw ExceptionManager.GetException(8)
                End If
            Case "M"
                Dim _month As Integer
                Try
                    _month = Convert.ToInt32(specifyPatternValue)
                Catch
                    ' A failed conversion reports code 19 for M and 21 for MM and longer. The 1 to
                    ' 12 range check and the padding rule used for wareki years then follow.
                    If _specifyPatternLength = 1 Then
                        Throw ExceptionManager.GetException(19, specifyPattern)
                    End If
                    Throw ExceptionManager.GetException(21, specifyPattern)
                End Try
                CheckValidMonth(_month)

                If _month.ToString().Length = 1 AndAlso specifyPatternValue.Length = 2 Then
                    Dim a As String = specifyPatternValue.Chars(0).ToString()
                    If specifyPattern = "BM" Then
                        Select Case specifyPatternValue.Chars(0).ToString()
                            Case "0", " "
                            Case Else
                                Throw ExceptionManager.GetException(52, specifyPattern)
                        End Select
                    ElseIf a IsNot Nothing AndAlso a <> "0" Then
                        Throw ExceptionManager.GetException(53, specifyPattern)
                    End If
                End If
                If dataMonth = -1 Then
                    dataMonth = _month
                ElseIf dataMonth <> _month Then
                    Throw ExceptionManager.GetException(17)
                End If
            Case "d"
                Dim _day As Integer
                Try
                    _day = Convert.ToInt32(specifyPatternValue)
                Catch
                    ' Days, hours, minutes and seconds share codes 2 and 3 for a failed
                    ' conversion, chosen by whether the pattern is a single letter.
                    If _specifyPatternLength = 1 Then
                        Throw ExceptionManager.GetException(2, specifyPattern)
                    End If
                    Throw ExceptionManager.GetException(3, specifyPattern)
                End Try
                CheckValidDay(_day)

                If _day.ToString().Length = 1 AndAlso specifyPatternValue.Length = 2 Then
                    Dim a As String = specifyPatternValue.Chars(0).ToString()
                    If specifyPattern = "Bd" Then
                        Select Case specifyPatternValue.Chars(0).ToString()
                            Case "0", " "
                            Case Else
                                Throw ExceptionManager.GetException(52, specifyPattern)
                        End Select
                    ElseIf a IsNot Nothing AndAlso a <> "0" Then
                        Throw ExceptionManager.GetException(53, specifyPattern)
                    End If
                End If
                If dataDay = -1 Then
                    dataDay = _day
                ElseIf dataDay <> _day Then
                    Throw ExceptionManager.GetException(1)
                End If
            Case "E"
                Dim _dataDayOfWeek As System.DayOfWeek
                Select Case _specifyPatternLength
                    Case 1
                        _dataDayOfWeek = CheckValidDayOfTheWeek_E(specifyPatternValue)
                    Case 2
                        _dataDayOfWeek = CheckValidDayOfTheWeek_EE(specifyPatternValue)
                    Case Else
                        _dataDayOfWeek = CheckValidDayOfTheWeek_EEE(specifyPatternValue)
                End Select
                ' The weekday is only recorded here; its agreement with the date is checked by
                ' CheckValidDate.
                If dataDayOfWeek Is Nothing Then
                    dataDayOfWeek = _dataDayOfWeek
                ElseIf dataDayOfWeek.Value <> _dataDayOfWeek Then
                    Throw ExceptionManager.GetException(92)
                End If
            Case "a"
                Dim _dataIsGozen As Boolean
                Select Case _specifyPatternLength
                    Case 1
                        _dataIsGozen = CheckValidGozenGogo_a(specifyPatternValue)
                    Case 2
                        _dataIsGozen = CheckValidGozenGogo_aa(specifyPatternValue)
                    Case Else
                        _dataIsGozen = CheckValidGozenGogo_aaa(specifyPatternValue)
                End Select
                ' The am/pm flag is stored as given and is not combined with the K hour in this
                ' method.
                If dataIsGozen Is Nothing Then
                    dataIsGozen = _dataIsGozen
                ElseIf dataIsGozen.Value <> _dataIsGozen Then
                    Throw ExceptionManager.GetException(93)
                End If
            Case "H"
                Dim _dataHour As Integer
                Try
                    _dataHour = Convert.ToInt32(specifyPatternValue)
                Catch
                    If _specifyPatternLength = 1 Then
                        Throw ExceptionManager.GetException(2, specifyPattern)
                    End If
                    Throw ExceptionManager.GetException(3, specifyPattern)
                End Try
                CheckValidHour(_dataHour)

                If _dataHour.ToString().Length = 1 AndAlso specifyPatternValue.Length = 2 Then
                    Dim a As String = specifyPatternValue.Chars(0).ToString()
                    If specifyPattern = "BH" Then
                        Select Case specifyPatternValue.Chars(0).ToString()
                            Case "0", " "
                            Case Else
                                Throw ExceptionManager.GetException(52, specifyPattern)
                        End Select
                    ElseIf a IsNot Nothing AndAlso a <> "0" Then
                        Throw ExceptionManager.GetException(53, specifyPattern)
                    End If
                End If
                If dataHour = -1 Then
                    dataHour = _dataHour
                ElseIf dataHour <> _dataHour Then
                    Throw ExceptionManager.GetException(60)
                End If
            Case "K"
                Dim _dataHour12 As Integer
                Try
                    _dataHour12 = Convert.ToInt32(specifyPatternValue)
                Catch
                    If _specifyPatternLength = 1 Then
                        Throw ExceptionManager.GetException(2, specifyPattern)
                    End If
                    Throw ExceptionManager.GetException(3, specifyPattern)
                End Try
                ' K accepts 0 to 11, the same range GetPatternValue writes.
                CheckValidHour12(_dataHour12)

                If _dataHour12.ToString().Length = 1 AndAlso specifyPatternValue.Length = 2 Then
                    Dim a As String = specifyPatternValue.Chars(0).ToString()
                    If specifyPattern = "BK" Then
                        Select Case specifyPatternValue.Chars(0).ToString()
                            Case "0", " "
                            Case Else
                                Throw ExceptionManager.GetException(52, specifyPattern)
                        End Select
                    ElseIf a IsNot Nothing AndAlso a <> "0" Then
                        Throw ExceptionManager.GetException(53, specifyPattern)
                    End If
                End If
                If dataHour12 = -1 Then
                    dataHour12 = _dataHour12
                ElseIf dataHour12 <> _dataHour12 Then
                    Throw ExceptionManager.GetException(94)
                End If
            Case "m"
                Dim _dataminute As Integer
                Try
                    _dataminute = Convert.ToInt32(specifyPatternValue)
                Catch
                    If _specifyPatternLength = 1 Then
                        Throw ExceptionManager.GetException(2, specifyPattern)
                    End If
                    Throw ExceptionManager.GetException(3, specifyPattern)
                End Try
                CheckValidMinute(_dataminute)

                If _dataminute.ToString().Length = 1 AndAlso specifyPatternValue.Length = 2 Then
                    Dim a As String = specifyPatternValue.Chars(0).ToString()
                    If specifyPattern = "Bm" Then
                        Select Case specifyPatternValue.Chars(0).ToString()
                            Case "0", " "
                            Case Else
                                Throw ExceptionManager.GetException(52, specifyPattern)
                        End Select
                    ElseIf a IsNot Nothing AndAlso a <> "0" Then
                        Throw ExceptionManager.GetException(53, specifyPattern)
                    End If
                End If
                If dataMinute = -1 Then
                    dataMinute = _dataminute
                ElseIf dataMinute <> _dataminute Then
                    Throw ExceptionManager.GetException(61)
                End If
            Case "s"
                Dim _dataSecond As Integer

                Try
                    _dataSecond = Convert.ToInt32(specifyPatternValue)
                Catch
                    If _specifyPatternLength = 1 Then
                        Throw ExceptionManager.GetException(2, specifyPattern)
                    End If
                    Throw ExceptionManager.GetException(3, specifyPattern)
                End Try
                CheckValidSecond(_dataSecond)

                If _dataSecond.ToString().Length = 1 AndAlso specifyPatternValue.Length = 2 Then
                    Dim a As String = specifyPatternValue.Chars(0).ToString()
                    If specifyPattern = "Bs" Then
                        Select Case specifyPatternValue.Chars(0).ToString()
                            Case "0", " "
                            Case Else
                                Throw ExceptionManager.GetException(52, specifyPattern)
                        End Select
                    ElseIf a IsNot Nothing AndAlso a <> "0" Then
                        Throw ExceptionManager.GetException(53, specifyPattern)
                    End If
                End If

                If dataSecond = -1 Then
                    dataSecond = _dataSecond
                ElseIf dataSecond <> _dataSecond Then
                    Throw ExceptionManager.GetException(62)
                End If
            Case "S"
                ' Non-digit text reports code 64, 65 or 66 by pattern length. The value is the
                ' padded three-digit form, so SS reading "12" stores 120 milliseconds.
                If Not ValidateNumberString(specifyPatternValue) Then
                    Select Case _specifyPatternLength
                        Case 1
                            Throw ExceptionManager.GetException(64, specifyPattern)
                        Case 2
                            Throw ExceptionManager.GetException(65, specifyPattern)
                        Case Else
                            Throw ExceptionManager.GetException(66, specifyPattern)
                    End Select
                End If
                Dim _dataMilliSecond As Integer
                Try
                    _dataMilliSecond = Convert.ToInt32(specifyPatternValue)
                Catch
                    Select Case _specifyPatternLength
                        Case 1
                            Throw ExceptionManager.GetException(64, specifyPattern)
                        Case 2
                            Throw ExceptionManager.GetException(65, specifyPattern)
                        Case Else
                            Throw ExceptionManager.GetException(66, specifyPattern)
                    End Select
                End Try
                CheckValidMilliSecond(_dataMilliSecond)
                If dataMilliSecond = -1 Then
                    dataMilliSecond = _dataMilliSecond
                ElseIf dataMilliSecond <> _dataMilliSecond Then
                    Throw ExceptionManager.GetException(63)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' ＢＲＡ書式情報のListを取得する
    ''' </summary>
    ''' <param name="format">ＢＲＡ書式</param>
    ''' <returns>ＢＲＡ書式情報のList</returns>
    Friend Shared Function GetFormatList(ByVal format As String) As ArrayList
        ' Splits a format into tokens. A maximal run of specifier letters of any mix becomes one
        ' token, which GetSpecifyPatternList can split further. The text between runs becomes a
        ' literal token with its quotes kept, so "yyyy/MM/dd" gives yyyy, /, MM, /, dd. "HH'at'mm"
        ' gives HH, 'at', mm, because quoted text is skipped whole and its letters stay literal.
        Dim i As Integer = 0
        Dim result As New ArrayList
        Dim sp As String
        ' i is moved to the last character of each token inside the loop, so Next resumes at the
        ' following token.
        For i = 0 To format.Length - 1
            Dim j As Integer = i
            sp = format.Chars(i).ToString()
            If IsFormatSpecifier(sp) Then
                Dim k As Integer = j + 1
                While k <= format.Length
                    Dim tmp As String
                    If k = format.Length Then
                        tmp = format.Substring(j, k - j)
                        result.Add(tmp)
                        i = k - 1
                        Exit While
                    End If
                    tmp = format.Chars(k).ToString()
                    If IsFormatSpecifier(tmp) Then
                        k = k + 1
                    Else
                        tmp = format.Substring(j, k - j)
                        result.Add(tmp)
                        i = k - 1
                        Exit While
                    End If
                End While
            Else
                ' n runs one past the end, so a literal reaching the end of the format is closed
                ' on the final pass.
                For n As Integer = j To format.Length
                    If n <> format.Length Then
                        Dim ch As String = format.Chars(n).ToString()
                        If ch = "'" Then
                            ' Jumps to the closing quote, and the loop step then moves past it. An
                            ' unclosed quote throws code 39 from GetEndSingleQuotePosition.
                            n = GetEndSingleQuotePosition(format, n + 1)
                            Continue For
                        End If
                        If Not IsFormatSpecifier(ch) Then
                            Continue For
                        End If
                    End If
                    Dim tmp As String = format.Substring(j, n - j)
                    result.Add(tmp)
                    i = n - 1
                    Exit For
                Next
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' 固定値文字列から'を取り除く
    ''' </summary>
    ''' <param name="fixString"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function RemoveSingleQuoteFromFixString(ByVal fixString As String) As String
        ' Walks from the end, so removing a character never shifts the positions still to be
        ' visited. A closing quote is removed, and so is the opening quote, unless it stands right
        ' before that closing quote, where it stays as a literal. So "'at'" gives "at" and "''"
        ' gives "'".
        Dim continuousFlag As Boolean = False
        Dim beginFlag As Boolean = False
        For i As Integer = fixString.Length - 1 To 0 Step -1
            Dim a As Char = fixString.Chars(i)
            If a = "'"c Then
                If beginFlag = False Then
                    fixString = fixString.Remove(i, 1)
                    continuousFlag = True
                    beginFlag = True
                Else
                    If continuousFlag = False Then
                        fixString = fixString.Remove(i, 1)
                    End If
                    continuousFlag = False
                    beginFlag = False
                End If
            Else
                continuousFlag = False
            End If
        Next i
        Return fixString
    End Function

    ''' <summary>
    ''' 書式で不正な独自指定パターンが含まれてないことをチェックする
    ''' </summary>
    ''' <param name="format">書式</param>
    ''' <exception cref="ExceptionManager">不正な独自指定パターンが含まれている場合</exception>
    Friend Shared Sub CheckIllegalSpecifyPattern(ByVal format As String)
        ' Rejects B forms with no meaning: B at the end, BB, and B before E, a, g, y or S. It also
        ' rejects B followed by more than one copy of a numeric letter, such as "BMM". The
        ' leftmost match, cut to four characters, is passed with code 54, so "BMMMMM" is reported
        ' as "BMMM".
        Dim reg As String = "(B$)|(BB)|(Bj(j)+)|(BJ(J)+)|(BM(M)+)|(Bd(d)+)|(BE)|(Ba)|(Bg)|(By)|(BH(H)+)|(BK(K)+)|(Bm(m)+)|(Bs(s)+)|(BS)"
        If Regex.IsMatch(format, reg) Then
            Dim value As String = Regex.Match(format, reg).Value
            Dim sp As String = If(value.Length <= 4, value, value.Substring(0, 4))
            Throw ExceptionManager.GetException(54, sp)
        End If
    End Sub

    ''' <summary>
    ''' 年月日トリムを指定して確認を行う
    ''' </summary>
    ''' <param name="es">元号</param>
    ''' <param name="year">年</param>
    ''' <param name="month">月</param>
    ''' <param name="day">日</param>
    Friend Shared Sub CheckDate(ByVal es As EraStruct, ByVal year As Integer, ByVal month As Integer, ByVal day As Integer)
        ' Only the lower bound is checked: a date before the era's start throws code 30, while
        ' dates past its end are allowed. An impossible date makes the DateTime constructor throw
        ' first.
        Dim targetDateTime As Date = New DateTime(year, month, day)
        If targetDateTime.Ticks < es.StartDateTime.Ticks Then
            Throw ExceptionManager.GetException(30)
        End If
    End Sub
    ''' <summary>
    ''' 年月日トリムを指定して確認を行う
    ''' </summary>
    ''' <param name="es">元号</param>
    ''' <param name="year">年</param>
    Friend Shared Sub CheckYear(ByVal es As EraStruct, ByVal year As Integer)
        ' Year-level version of CheckDate that compares calendar years only, so any date in the
        ' era's starting year passes.
        If year < es.StartDateTime.Year Then
            Throw ExceptionManager.GetException(30)
        End If
    End Sub
End Class
