' Converts between Gregorian dates and era-based date strings (an era code, symbol or name
' followed by a year within the era) and validates such strings. Every public entry point first
' reads Kaik_nend from the first T000 row. Below BRACommonConst.ERA_CHANGE_YEAR it delegates to
' BRABox.Util.BRADateFormat; otherwise it uses the *Base methods. Those methods work from an era
' table that LoadXml builds once from BRADateConfig.xml and two T006 code lists. The
' GetDateDefinitionBy* lookups copy the matching era's bounds, name, symbol and code into shared
' fields, which the validators, ParseBase and FormatBase then read, so a lookup must run before
' them in the same call. ParseBase meets this by calling Check first, and FormatBase and
' GetEraBase by looking up the era of the date itself.
Imports Cylelix.BRA.Common
Imports Cylelix.BRA
Imports Cylelix.BRA.BRABox.Util
Imports System.Text
Imports System.Xml
Imports System.IO
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Imports Cylelix.BRA.Common.Dlayer

Namespace Global.Cylelix.BRA
''' <summary>
'''  日付に関するユーティリティクラス
''' </summary>
Public NotInheritable Class BRADateUtil
    '相対パスはカレントフォルダになっている

    Private Shared xml As XmlDocument
    ''' <summary>
    ''' Parallel lists taken from the configuration by tag name in document order. Item i of each
    ''' list describes the same era, and every lookup indexes all of them with one shared i.
    ''' </summary>
    Private Shared codeNode As XmlNodeList
    Private Shared startYearNode As XmlNodeList
    Private Shared endYearNode As XmlNodeList
    Private Shared startMonthNode As XmlNodeList
    Private Shared endMonthNode As XmlNodeList
    Private Shared startDayNode As XmlNodeList
    Private Shared endDayNode As XmlNodeList
    ''' <summary>
    ''' Era symbols (code list "102") and names (code list "101") are added in configuration order.
    ''' Index i lines up with the node lists only while each era code has exactly one row in each
    ''' code list.
    ''' </summary>
    Private Shared symbolList As List(Of String)
    Private Shared nameList As List(Of String)
    ''' <summary>
    ''' State of the era found by the most recent successful GetDateDefinitionBy* call; a failed
    ''' lookup leaves the previous era's values in place. Validate*, ParseBase, FormatBase and
    ''' GetEraBase read these values, and all callers of the class share them.
    ''' </summary>
    Private Shared startYear As Integer
    Private Shared endYear As Integer
    Private Shared startMonth As Integer
    Private Shared endMonth As Integer
    Private Shared startDay As Integer
    Private Shared endDay As Integer
    Private Shared eraName As String
    Private Shared eraSymbol As String
    Private Shared eraCode As Integer

    ''' <summary>
    ''' Only shared members exist, so the private constructor keeps the class from being
    ''' instantiated.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' 日付チェック
    ''' </summary>
    ''' <param name="format">フォーマット</param>
    ''' <param name="data">比較対象文字列</param>
    ''' <returns>チェック結果</returns>
    Public Shared Function Check(ByRef format As String, ByRef data As String) As Boolean


        ' Kaik_nend decides which implementation runs. It is read again on every call, so the same
        ' input can take the other path once that value changes.
        If LoadT000().Kaik_nend < BRACommonConst.ERA_CHANGE_YEAR Then
            Return BRABox.Util.BRADateFormat.Check(format, data, BRABox.Util.BRADateFormatAttribute.DEFAULT)
        Else
            Return CheckBase(format, data)
        End If
    End Function

    ''' <summary>
    ''' 日付を変換する
    ''' </summary>
    ''' <param name="format">フォーマット</param>
    ''' <param name="data">比較対象文字列</param>
    ''' <returns>チェック結果</returns>
    Public Shared Function Parse(ByRef format As String, ByRef data As String) As Date

        ' In the era-table branch, ParseBase throws ArgumentException when the check rejects the
        ' input and never returns a flag, so callers that need a Boolean should call Check first.
        If LoadT000().Kaik_nend < BRACommonConst.ERA_CHANGE_YEAR Then
            Return BRABox.Util.BRADateFormat.Parse(format, data, BRABox.Util.BRADateFormatAttribute.DEFAULT)
        Else
            Return ParseBase(format, data)
        End If
    End Function

    ''' <summary>
    ''' 指定したフォーマットの文字列を返す
    ''' </summary>
    ''' <param name="form">フォーマット</param>
    ''' <param name="data">比較対象文字列</param>
    ''' <returns>チェック結果</returns>
    Public Shared Function Format(ByRef form As String, ByRef data As Date) As String

        ' In the era-table branch, FormatBase throws ArgumentException when the date lies in no
        ' configured era or when the format is not one of its cases.
        If LoadT000().Kaik_nend < BRACommonConst.ERA_CHANGE_YEAR Then
            Return BRABox.Util.BRADateFormat.Format(form, data, BRABox.Util.BRADateFormatAttribute.DEFAULT)
        Else
            Return FormatBase(form, data)
        End If
    End Function

    ''' <summary>
    ''' 日付文字列のフォーマットを変換する
    ''' </summary>
    ''' <param name="fromFormat">変換元フォーマット</param>
    ''' <param name="data">変換元データ</param>
    ''' <param name="toFormat">変換先フォーマット</param>
    ''' <returns>変換先データ</returns>
    Public Shared Function ChangeFormat(ByRef fromFormat As String, ByRef data As String, ByRef toFormat As String) As String
        ' Loads the era table up front; Parse and Format each run the T000 query again, so one
        ' conversion queries it twice. In the era-table branch, fromFormat must be a format
        ' CheckBase accepts, while toFormat may also be one only FormatBase knows, such as "MMdd".
        LoadXml()
        Dim d As Date = Parse(fromFormat, data)
        Return Format(toFormat, d)
    End Function

    ''' <summary>
    ''' 年号コードを返す
    ''' </summary>
    ''' <param name="time">時間</param>
    ''' <returns>年号コード</returns>
    Public Shared Function GetEra(ByVal time As Date) As Integer

        If LoadT000().Kaik_nend < BRACommonConst.ERA_CHANGE_YEAR Then
            ' Only the first character of the library's "ggjj" text is read as the era code, and
            ' CInt turns that character into the returned integer.
            Return CInt(BRABox.Util.BRADateFormat.Format("ggjj", time, BRABox.Util.BRADateFormatAttribute.DEFAULT).Substring(0, 1))
        Else
            ' The result is the era-code value of the era containing the date, not its position in
            ' the configuration.
            Return GetEraBase(time)
        End If
    End Function

    ''' <summary>
    ''' 年を返す
    ''' </summary>
    ''' <param name="time">時間</param>
    ''' <returns>年</returns>
    Public Shared Function GetYear(ByVal time As Date) As Integer

        ' The year-in-era text from Format is converted to the Integer result; for example, a date
        ' in the third year of its era gives "3" and returns 3.
        Return Format("jj", time)
    End Function

    ''' <summary>
    ''' 月を返す
    ''' </summary>
    ''' <param name="time">時間</param>
    ''' <returns>月</returns>
    Public Shared Function GetMonth(ByVal time As Date) As Integer

        ' Month and day need no era conversion: they come straight from the Gregorian Date, which
        ' is also what FormatBase prints for them.
        Return time.Month
    End Function

    ''' <summary>
    ''' 日を返す
    ''' </summary>
    ''' <param name="time">時間</param>
    ''' <returns>日</returns>
    Public Shared Function GetDayofMonth(ByVal time As Date) As Integer

        Return time.Day
    End Function

    ''' <summary>
    ''' Date型に変換する
    ''' </summary>
    ''' <param name="year">年</param>
    ''' <param name="month">月</param>
    ''' <param name="day">日</param>
    ''' <param name="hour">時</param>
    ''' <param name="minute">分</param>
    ''' <param name="second">秒</param>
    ''' <param name="millisecond">ミリ秒</param>
    ''' <param name="era">年号コード</param>
    ''' <returns>変換後date</returns>
    Public Shared Function ToDateTime(ByVal year As Integer, ByVal month As Integer, ByVal day As Integer, _
                                      ByVal hour As Integer, ByVal minute As Integer, ByVal second As Integer, _
                                      ByVal millisecond As Integer, ByVal era As Integer) As Date
        ' year is the year within the era and era its code. Both paths turn them into a Gregorian
        ' year and then add month, day and time.
        If LoadT000().Kaik_nend < BRACommonConst.ERA_CHANGE_YEAR Then
            '西暦変換
            Const ggjj_FORMAT As String = "ggjj"
            Const YEAR_FORMAT As String = "yyyy"
            Dim y As Integer 'yyyy

            ''★データチェック★
            Dim target As String = era & year.ToString().PadLeft(2, "0")
            ' target joins the era code with the two-digit year, so era 4 and year 5 give "405".
            ' ChangeFormat reads it as "ggjj" and returns the Gregorian year as text, which the
            ' assignment converts to Integer y.
            y = ChangeFormat(ggjj_FORMAT, target, YEAR_FORMAT)
            ' DateTime's constructor throws ArgumentOutOfRangeException for an out-of-range month,
            ' day or time value.
            Return New DateTime(y, month, day, hour, minute, second, millisecond)
        End If
        '和暦変換
        LoadXml()

        ' era is used as a 1-based position in the configuration, not matched against era-code. A
        ' position past the last entry returns Nothing, which for a Date is its default minimum
        ' value.
        If startYearNode.Count < era Then
            Return Nothing
        End If
        ' Gregorian year = start-year of that entry + year - 1, so start-year 2000 and year 3 give
        ' 2002.
        Dim y2 As String = CInt(startYearNode.Item(era - 1).InnerText) + year - 1
        ' Time parts are range-checked before the text is built, so a bad hour or minute raises
        ' ArgumentException here instead of a FormatException from DateTime.Parse.
        If DateParseCheck(hour, minute, second, millisecond) = False Then
            Throw New ArgumentException
        End If
        ' Month and day are not checked here; DateTime.Parse rejects impossible values such as
        ' month 13 with a FormatException.
        Dim sb As New StringBuilder
        sb.Append(y2)
        sb.Append("/")
        sb.Append(month)
        sb.Append("/")
        sb.Append(day)
        sb.Append(" ")
        sb.Append(hour)
        sb.Append(":")
        sb.Append(minute)
        sb.Append(":")
        sb.Append(second)
        sb.Append(".")
        ' Milliseconds are padded to three digits because the text after "." is read as a
        ' fraction: 5 ms must become ".005", since ".5" would parse as 500 ms.
        sb.Append(millisecond.ToString().PadLeft(3, "0"))
        Return DateTime.Parse(sb.ToString())
    End Function

    ''' <summary>
    ''' 現在時刻による
    ''' 処理区分によって日付チェックメッセージ変更されたため追加
    ''' </summary>
    ''' <returns></returns>
    Public Shared Function GetDateErrorMessageID() As String
        ' Chooses the date-error message ID by the same Kaik_nend comparison as the conversions,
        ' so the message matches whichever checker ran.
        If LoadT000().Kaik_nend < BRACommonConst.ERA_CHANGE_YEAR Then
            Return "ZZM008E"
        End If
        Return "ZZM007E"
    End Function


    ''' <summary>
    ''' 日付チェック
    ''' </summary>
    ''' <param name="format">フォーマット</param>
    ''' <param name="data">比較対象文字列</param>
    ''' <returns>チェック結果</returns>
    Public Shared Function CheckBase(ByRef format As String, ByRef data As String) As Boolean
        ' Every case looks up an era in the table, so the table must be loaded first. Each
        ' successful lookup also leaves that era in the shared fields, which ParseBase relies on.
        LoadXml()
        ' Format names are matched exactly and case-sensitively; an unknown one throws
        ' ArgumentException instead of returning False.
        Select Case format
            ' Layout is era-code digit, two-digit year, month, day: "4030115" is era code 4, year
            ' 03, month 01, day 15.
            Case "ggjjMMdd"
                If data.Length <> 7 Then
                    Return False
                End If

                ' The code lookup tests IsNumeric before Integer.Parse, so a non-digit first
                ' character returns False instead of throwing.
                If GetDateDefinitionByEraCode(data.Substring(0, 1)) = False Then
                    Return False
                End If

                ' ValidateYYMMDD checks the numbers against the era just selected, so it must
                ' follow the lookup.
                If ValidateYYMMDD(data.Substring(1, 2), data.Substring(3, 2), data.Substring(5, 2)) = False Then
                    Return False
                End If

            ' Same layout as "ggjjMMdd", except that the first character is the era symbol from
            ' code list "102".
            Case "gjjMMdd"
                If data.Length <> 7 Then
                    Return False
                End If

                If GetDateDefinitionByEraSymbol(data.Substring(0, 1)) = False Then
                    Return False
                End If

                If ValidateYYMMDD(data.Substring(1, 2), data.Substring(3, 2), data.Substring(5, 2)) = False Then
                    Return False
                End If

            ' Three characters: era symbol and two-digit year, checked only against the era's
            ' length in years.
            Case "gjj"
                If data.Length <> 3 Then
                    Return False
                End If

                If GetDateDefinitionByEraSymbol(data.Substring(0, 1)) = False Then
                    Return False
                End If

                If ValidateYY(data.Substring(1, 2)) = False Then
                    Return False
                End If

            ' Layout is a two-character era name, a two-digit year, then "/MM/dd", so the slashes
            ' must sit at index 4 and 7 of the 10 characters.
            Case "ggggjj/MM/dd"
                If data.Length <> 10 Then Return False
                If data.Substring(4, 1) <> "/" OrElse data.Substring(7, 1) <> "/" Then
                    Return False
                End If
                If GetDateDefinitionByEraName(data.Substring(0, 2)) = False Then
                    Return False
                End If

                If ValidateYYMMDD(data.Substring(2, 2), data.Substring(5, 2), data.Substring(8, 2)) = False Then
                    Return False
                End If
            ' Year and month may each have one or more digits. The split must give exactly two
            ' parts; the first character of the first part is the symbol and the rest is the year.
            Case "gj/M"
                Dim sp() = data.Split("/"c)
                If sp.Count <> 2 Then
                    Return False
                End If
                If GetDateDefinitionByEraSymbol(data.Substring(0, 1)) = False Then
                    Return False
                End If
                ' Remove(0, 1) drops the symbol so that only the year digits reach ValidateYYMM.
                If ValidateYYMM(sp(0).Remove(0, 1), sp(1)) = False Then
                    Return False
                End If

            ' Layout is symbol, two-digit year, two-digit month: five characters.
            Case "gjjMM"
                If data.Length <> 5 Then
                    Return False
                End If
                If GetDateDefinitionByEraSymbol(data.Substring(0, 1)) = False Then
                    Return False
                End If

                If ValidateYYMM(data.Substring(1, 2), data.Substring(3, 2)) = False Then
                    Return False
                End If

            ' Layout is a two-character era name, a two-digit year, "/" at index 4 and a two-digit
            ' month: seven characters in all.
            Case "ggggjj/MM"
                If data.Length <> 7 Then Return False
                If data.Substring(4, 1) <> "/" Then
                    Return False
                End If
                If GetDateDefinitionByEraName(data.Substring(0, 2)) = False Then
                    Return False
                End If

                If ValidateYYMM(data.Substring(2, 2), data.Substring(5, 2)) = False Then
                    Return False
                End If
            ' Three characters: era-code digit and two-digit year.
            Case "ggjj"
                If data.Length <> 3 Then Return False
                If GetDateDefinitionByEraCode(data.Substring(0, 1)) = False Then
                    Return False
                End If
                If ValidateYY(data.Substring(1, 2)) = False Then
                    Return False
                End If
            Case "yyyy"
                ' Accepted when 1 January of that Gregorian year lies inside a configured era; see
                ' GetDateDefinitionByAd.
                If GetDateDefinitionByAd(data) = False Then
                    Return False
                End If
            ' Month and day may have one or two digits; the parts are rejoined with "/" and
            ' parsed. A valid date outside every era throws ArgumentException rather than
            ' returning False.
            Case "yyyy/M/d"  'yyyy/M/d (yyyy/MM/dd)
                Dim times As DateTime
                Dim sb As New StringBuilder
                Dim sp() = data.Split("/"c)
                If sp.Count = 3 Then
                    sb.Append(sp(0))
                    sb.Append("/")
                    sb.Append(sp(1))
                    sb.Append("/")
                    sb.Append(sp(2))
                    ' TryParse returns False for dates that do not exist, such as day 30 of month
                    ' 2; the following Parse only repeats the successful conversion.
                    If DateTime.TryParse(sb.ToString(), times) = False Then
                        Return False
                    End If
                    times = DateTime.Parse(sb.ToString())
                    If GetDateDefinitionByDate(times) = False Then
                        Throw New ArgumentException
                    End If
                Else
                    Return False
                End If
            Case "yyyy/MM/dd"  'yyyy/MM/dd
                Dim times As DateTime
                Dim sb As New StringBuilder
                ' Fixed positions: input shorter than 10 characters returns False.
                If data.Length < 10 Then Return False
                ' Year, month and day are rejoined with "/" so that TryParse sees one known
                ' separator.
                sb.Append(data.Substring(0, 4))
                sb.Append("/")
                sb.Append(data.Substring(5, 2))
                sb.Append("/")
                sb.Append(data.Substring(8, 2))
                If DateTime.TryParse(sb.ToString(), times) = False Then
                    Return False
                End If
                times = DateTime.Parse(sb.ToString())
                If GetDateDefinitionByDate(times) = False Then
                    Throw New ArgumentException
                End If
            ' Eight digits such as "20000115" become "2000/01/15" before parsing.
            Case "yyyyMMdd"  '2016/01/01
                Dim times As DateTime
                If data.Length < 8 Then Return False
                Dim sb As New StringBuilder
                sb.Append(data.Substring(0, 4))
                sb.Append("/")
                sb.Append(data.Substring(4, 2))
                sb.Append("/")
                sb.Append(data.Substring(6, 2))
                If DateTime.TryParse(sb.ToString(), times) = False Then
                    Return False
                End If
                times = DateTime.Parse(sb.ToString())
                If GetDateDefinitionByDate(times) = False Then
                    Throw New ArgumentException
                End If
            ' With only month and day, DateTime.TryParse fills in the current year, so the era
            ' lookup is made for that day in the current year.
            Case "M/d"  'M/d
                Dim times As DateTime
                Dim sb As New StringBuilder
                Dim sp() = data.Split("/"c)
                If sp.Count = 2 Then
                    sb.Append(sp(0))
                    sb.Append("/")
                    sb.Append(sp(1))
                    If DateTime.TryParse(sb.ToString(), times) = False Then
                        Return False
                    End If
                    times = DateTime.Parse(sb.ToString())
                    If GetDateDefinitionByDate(times) = False Then
                        Throw New ArgumentException
                    End If
                Else
                    Return False
                End If
            Case Else
                Throw New ArgumentException
        End Select

        ' Reaching here means the era lookup and the range checks passed, and the shared era
        ' fields hold the matched era.
        Return True
    End Function

    ''' <summary>
    ''' 文字列をDate型に変換する
    ''' </summary>
    ''' <param name="format">フォーマット</param>
    ''' <param name="data">変換する文字列</param>
    ''' <returns>変換後のDateオブジェクト</returns>
    Public Shared Function ParseBase(ByRef format As String, ByRef data As String) As Date
        LoadXml()
        ' Check validates the input and, through its era lookup, sets startYear, startMonth and
        ' startDay, which every era case below reads. Check takes the CheckBase path only while
        ' Kaik_nend is at or above ERA_CHANGE_YEAR.
        If Check(format, data) = False Then
            Throw New ArgumentException
        End If
        Dim S As StringBuilder

        ' Every format missing from this Select, such as "MMdd", ends in ArgumentException, raised
        ' either by Check or by Case Else.
        Select Case format
            Case "ggjjMMdd"
                S = New StringBuilder
                ' The two-digit year text is added to the Integer startYear by implicit
                ' conversion, so start-year 2000 and "05" give 2004.
                S.Append(startYear + data.Substring(1, 2) - 1)
                S.Append("/")
                S.Append(data.Substring(3, 2))
                S.Append("/")
                S.Append(data.Substring(5, 2))
                ParseBase = DateTime.Parse(S.ToString)
            Case "gjjMMdd"
                S = New StringBuilder
                S.Append(startYear + data.Substring(1, 2) - 1)
                S.Append("/")
                S.Append(data.Substring(3, 2))
                S.Append("/")
                S.Append(data.Substring(5, 2))
                ParseBase = DateTime.Parse(S.ToString)
            Case "gjj"
                S = New StringBuilder
                ' Year 1 of an era begins on the era's own first day, so that month and day are
                ' used. Any later year begins on 1 January, so year 02 gives 1 January of
                ' startYear + 1.
                If Integer.Parse(data.Substring(1, 2)) = 1 Then
                    S.Append(startYear + data.Substring(1, 2) - 1)
                    S.Append("/")
                    S.Append(startMonth)
                    S.Append("/")
                    S.Append(startDay)
                Else
                    S.Append(startYear + data.Substring(1, 2) - 1)
                    S.Append("/")
                    S.Append("01")
                    S.Append("/")
                    S.Append("01")
                End If
                ParseBase = DateTime.Parse(S.ToString)
            Case "ggjj"
                S = New StringBuilder
                ' Same rule as "gjj", with an era code in place of the symbol.
                If Integer.Parse(data.Substring(1, 2)) = 1 Then
                    S.Append(startYear + data.Substring(1, 2) - 1)
                    S.Append("/")
                    S.Append(startMonth)
                    S.Append("/")
                    S.Append(startDay)
                Else
                    S.Append(startYear + data.Substring(1, 2) - 1)
                    S.Append("/")
                    S.Append("01")
                    S.Append("/")
                    S.Append("01")
                End If
                ParseBase = DateTime.Parse(S.ToString)
            Case "ggggjj/MM/dd"
                S = New StringBuilder
                ' The year sits after the two-character era name, at index 2.
                S.Append(startYear + data.Substring(2, 2) - 1)
                S.Append("/")
                S.Append(data.Substring(5, 2))
                S.Append("/")
                S.Append(data.Substring(8, 2))
                ParseBase = DateTime.Parse(S.ToString)
            Case "gjjMM"
                S = New StringBuilder
                ' Only the first month of the era's first year can begin mid-month, so that case
                ' uses startDay; every other year and month maps to day 1.
                If Integer.Parse(data.Substring(1, 2)) = 1 And Integer.Parse(data.Substring(3, 2)) = startMonth Then
                    S.Append(startYear + data.Substring(1, 2) - 1)
                    S.Append("/")
                    S.Append(startMonth)
                    S.Append("/")
                    S.Append(startDay)
                Else
                    S.Append(startYear + data.Substring(1, 2) - 1)
                    S.Append("/")
                    S.Append(data.Substring(3, 2))
                    S.Append("/")
                    S.Append("01")
                End If

                ParseBase = DateTime.Parse(S.ToString)
            Case "yyyy"
                S = New StringBuilder
                ' Gregorian year only, resolved to 1 January.
                S.Append(data)
                S.Append("/")
                S.Append("01")
                S.Append("/")
                S.Append("01")
                ParseBase = DateTime.Parse(S.ToString)
            Case "yyyy/M/d"
                S = New StringBuilder
                Dim sp() = data.Split("/"c)
                S.Append(sp(0))
                S.Append("/")
                S.Append(sp(1))
                S.Append("/")
                S.Append(sp(2))
                ParseBase = DateTime.Parse(S.ToString)
            Case "gj/M"
                Dim sp() = data.Split("/"c)
                S = New StringBuilder
                ' The year may have any number of digits after the symbol; Integer.Parse reads
                ' "12" as readily as "3".
                S.Append(startYear + Integer.Parse(sp(0).Remove(0, 1)) - 1)
                S.Append("/")
                S.Append(sp(1))
                S.Append("/")
                S.Append("01")
                ParseBase = DateTime.Parse(S.ToString)
            Case "yyyyMMdd"
                S = New StringBuilder
                S.Append(Integer.Parse(data.Substring(0, 4)))
                S.Append("/")
                S.Append(data.Substring(4, 2))
                S.Append("/")
                S.Append(data.Substring(6, 2))
                ParseBase = DateTime.Parse(S.ToString)
            Case "yyyy/MM/dd"
                ' The text is parsed as given; CheckBase has already confirmed that the date lies
                ' in an era.
                ParseBase = DateTime.Parse(data.ToString)
            Case "ggggjj/MM"
                S = New StringBuilder
                ' Same first-month rule as "gjjMM", with the year after the era name at index 2
                ' and the month at index 5.
                If Integer.Parse(data.Substring(2, 2)) = 1 And Integer.Parse(data.Substring(5, 2)) = startMonth Then
                    S.Append(startYear + data.Substring(2, 2) - 1)
                    S.Append("/")
                    S.Append(startMonth)
                    S.Append("/")
                    S.Append(startDay)
                Else
                    S.Append(startYear + data.Substring(2, 2) - 1)
                    S.Append("/")
                    S.Append(data.Substring(5, 2))
                    S.Append("/")
                    S.Append("01")
                End If

                ParseBase = DateTime.Parse(S.ToString)
            Case "M/d"
                ' DateTime.Parse supplies the current year, matching the year CheckBase checked.
                ParseBase = DateTime.Parse(data.ToString)
            Case Else
                Throw New ArgumentException
        End Select

    End Function

    ''' <summary>
    ''' 指定したフォーマットの文字列を返す
    ''' </summary>
    ''' <param name="form">フォーマット</param>
    ''' <param name="data">比較対象文字列</param>
    ''' <returns>チェック結果</returns>
    Public Shared Function FormatBase(ByRef form As String, ByRef data As Date) As String
        LoadXml()
        ' Looks up the era containing the date, which sets eraCode, eraSymbol and startYear for
        ' the cases below. A date in no configured era throws ArgumentException, even for plain
        ' "d" or "yyyy".
        If GetDateDefinitionByDate(data) = False Then
            Throw New ArgumentException
        End If


        Select Case form

            ' "d" and "M" return unpadded numbers converted to text, while "dd" and "MM" pad to
            ' two digits.
            Case "d"
                FormatBase = data.Day
            Case "dd"
                FormatBase = data.Day.ToString.PadLeft(2, "0")
            Case "M"
                FormatBase = data.Month
            Case "MM"
                FormatBase = data.Month.ToString.PadLeft(2, "0")
            Case "ggjjMMdd"
                Dim S As New StringBuilder
                ' Year in era = data.Year - startYear + 1, so a date in 2002 in an era starting in
                ' 2000 gives "03" after padding.
                S.Append(eraCode)
                S.Append((data.Year - startYear + 1).ToString().ToString.PadLeft(2, "0"))
                S.Append((data.Month).ToString.PadLeft(2, "0"))
                S.Append((data.Day).ToString.PadLeft(2, "0"))
                FormatBase = S.ToString
            Case "gjj"
                FormatBase = eraSymbol & (data.Year - startYear + 1).ToString.PadLeft(2, "0")
            Case "jj"
                ' Unpadded: the third year of an era gives "3".
                FormatBase = (data.Year - startYear + 1).ToString()
            Case "gjjMM"
                FormatBase = eraSymbol & (data.Year - startYear + 1).ToString.PadLeft(2, "0") & data.Month.ToString.PadLeft(2, "0")
            Case "yyyy/M/d", "yyyy/MM/dd"
                Dim S As New StringBuilder
                S.Append(data.Year)
                S.Append("/")
                ' Month and day are zero-padded for "yyyy/M/d" too, so the output looks like
                ' "2021/03/05" and such strings compare in date order.
                S.Append(data.Month.ToString.PadLeft(2, "0"))
                S.Append("/")
                S.Append(data.Day.ToString.PadLeft(2, "0"))
                FormatBase = S.ToString
            Case "MMdd"
                FormatBase = data.Month.ToString.PadLeft(2, "0") & data.Day.ToString.PadLeft(2, "0")
            Case "gjjMMdd"
                ' Same text as "ggjjMMdd", but led by the era symbol instead of the code;
                ' ParseBase reads it back through the symbol lookup.
                FormatBase = eraSymbol & (data.Year - startYear + 1).ToString.PadLeft(2, "0") & data.Month.ToString.PadLeft(2, "0") & data.Day.ToString.PadLeft(2, "0")
            Case "yyyy"
                FormatBase = data.Year.ToString()
            Case Else
                Throw New ArgumentException
        End Select

    End Function

    ''' <summary>
    ''' 年号コードを取得する
    ''' </summary>
    ''' <param name="time">時間</param>
    ''' <returns>年号コード</returns>
    Public Shared Function GetEraBase(ByVal time As Date) As Integer
        LoadXml()

        ' The Date passes through CStr and CDate before the lookup, and the lookup sets eraCode,
        ' the value returned.
        If GetDateDefinitionByDate(CDate(CStr(time))) = False Then
            Throw New ArgumentException
        End If

        Return eraCode

    End Function

    ''' <summary>
    ''' 年号記号によるデータ定義取得処理
    ''' </summary>
    ''' <param name="data">日付文字列</param>
    ''' <returns>日付定義の存在チェック</returns>
    Private Shared Function GetDateDefinitionByEraSymbol(ByVal data As String) As Boolean
        ' Scans every era without stopping at the first match, so if two eras share a symbol, the
        ' later one's values stay in the shared fields.
        Dim result As Boolean = False

        For i = 0 To symbolList.Count - 1
            If symbolList(i) = data Then
                ' XML text is converted to Integer implicitly; non-numeric text throws
                ' InvalidCastException.
                startYear = startYearNode.Item(i).InnerText
                endYear = endYearNode.Item(i).InnerText
                startMonth = startMonthNode.Item(i).InnerText
                endMonth = endMonthNode.Item(i).InnerText
                startDay = startDayNode.Item(i).InnerText
                endDay = endDayNode.Item(i).InnerText
                eraName = nameList(i)
                eraSymbol = symbolList(i)
                eraCode = codeNode.Item(i).InnerText
                result = True
            End If
        Next
        ' False leaves the shared fields as the previous lookup set them.
        Return result
    End Function

    ''' <summary>
    ''' 年号コードによるデータ定義取得処理
    ''' </summary>
    ''' <param name="data">日付文字列</param>
    ''' <returns>日付定義の存在チェック</returns>
    Private Shared Function GetDateDefinitionByEraCode(ByVal data As String) As Boolean
        Dim result As Boolean = False
        ' IsNumeric guards Integer.Parse, so a symbol character passed here returns False instead
        ' of throwing.
        If IsNumeric(data) = False Then
            Return False
        End If

        For i = 0 To codeNode.Count - 1
            ' Comparing String with Integer is numeric, so era-code text "04" matches input "4".
            If codeNode.Item(i).InnerText = Integer.Parse(data) Then
                startYear = startYearNode.Item(i).InnerText
                endYear = endYearNode.Item(i).InnerText
                startMonth = startMonthNode.Item(i).InnerText
                endMonth = endMonthNode.Item(i).InnerText
                startDay = startDayNode.Item(i).InnerText
                endDay = endDayNode.Item(i).InnerText
                eraName = nameList(i)
                eraSymbol = symbolList(i)
                eraCode = codeNode.Item(i).InnerText
                result = True
            End If
        Next

        Return result
    End Function

    ''' <summary>
    ''' 年号名によるデータ定義取得処理
    ''' </summary>
    ''' <param name="data">日付文字列</param>
    ''' <returns>日付定義の存在チェック</returns>
    Private Shared Function GetDateDefinitionByEraName(ByVal data As String) As Boolean
        Dim result As Boolean = False


        ' nameList entries come from code list "101" in XML order, and the two-character input
        ' must equal a name exactly.
        For i = 0 To Integer.Parse(nameList.Count) - 1
            If nameList(i) = data Then
                startYear = startYearNode.Item(i).InnerText
                endYear = endYearNode.Item(i).InnerText
                startMonth = startMonthNode.Item(i).InnerText
                endMonth = endMonthNode.Item(i).InnerText
                startDay = startDayNode.Item(i).InnerText
                endDay = endDayNode.Item(i).InnerText
                eraName = nameList(i)
                eraSymbol = symbolList(i)
                eraCode = codeNode.Item(i).InnerText
                result = True
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' 西暦年によるデータ定義取得処理
    ''' </summary>
    ''' <param name="data">日付文字列</param>
    ''' <returns>日付定義の存在チェック</returns>
    Private Shared Function GetDateDefinitionByAd(ByVal data As String) As Boolean
        Dim result As Boolean = False
        ' Uses the era of 1 January of the given year, so in a year where a new era begins after
        ' January, the earlier era is selected.
        Dim S As New StringBuilder
        S.Append(data)
        S.Append("/")
        S.Append("01")
        S.Append("/")
        S.Append("01")
        Dim adDate As DateTime
        ' Text that does not form a date once "/01/01" is appended, such as letters, returns
        ' False.
        If DateTime.TryParse(S.ToString, adDate) = False Then
            Return False
        End If

        For i = 0 To Integer.Parse(startYearNode.Count) - 1
            Dim YYYYstart As New StringBuilder
            YYYYstart.Append(startYearNode.Item(i).InnerText)
            YYYYstart.Append("/")
            YYYYstart.Append(startMonthNode.Item(i).InnerText)
            YYYYstart.Append("/")
            YYYYstart.Append(startDayNode.Item(i).InnerText)
            Dim YYYYend As New StringBuilder
            YYYYend.Append(endYearNode.Item(i).InnerText)
            YYYYend.Append("/")
            YYYYend.Append(endMonthNode.Item(i).InnerText)
            YYYYend.Append("/")
            YYYYend.Append(endDayNode.Item(i).InnerText)

            ' Both bounds are inclusive and compared without time of day. Because the loop does
            ' not stop, eras that overlap resolve to the last one in the file.
            If DateTime.Compare(DateTime.Parse(YYYYstart.ToString), DateTime.Parse(S.ToString)) <= 0 And _
               DateTime.Compare(DateTime.Parse(S.ToString), DateTime.Parse(YYYYend.ToString)) <= 0 Then

                startYear = startYearNode.Item(i).InnerText
                endYear = endYearNode.Item(i).InnerText
                startMonth = startMonthNode.Item(i).InnerText
                endMonth = endMonthNode.Item(i).InnerText
                startDay = startDayNode.Item(i).InnerText
                endDay = endDayNode.Item(i).InnerText
                eraName = nameList(i)
                eraSymbol = symbolList(i)
                eraCode = codeNode.Item(i).InnerText
                result = True
            End If
        Next

        Return result
    End Function


    ''' <summary>
    ''' 日付によるデータ定義取得処理
    ''' </summary>
    ''' <param name="data">日付</param>
    ''' <returns>日付定義の存在チェック</returns>
    Private Shared Function GetDateDefinitionByDate(ByVal data As Date) As Boolean
        Dim result As Boolean = False
        ' Dates earlier than this fixed date are moved up to it before the scan, so they match
        ' whichever era contains that date.
        Dim date18680908 As Date = DateTime.Parse("1868/9/8")
        If DateTime.Compare(data, date18680908) < 0 Then
            data = date18680908
        End If

        For i = 0 To Integer.Parse(startYearNode.Count) - 1
            Dim YYYYstart As New StringBuilder
            YYYYstart.Append(startYearNode.Item(i).InnerText)
            YYYYstart.Append("/")
            YYYYstart.Append(startMonthNode.Item(i).InnerText)
            YYYYstart.Append("/")
            YYYYstart.Append(startDayNode.Item(i).InnerText)
            ' Start is midnight and end is 23:59:59, so a Date with a time of day on the end day
            ' still counts as inside the era.
            YYYYstart.Append(" 00:00:00")
            Dim YYYYend As New StringBuilder
            YYYYend.Append(endYearNode.Item(i).InnerText)
            YYYYend.Append("/")
            YYYYend.Append(endMonthNode.Item(i).InnerText)
            YYYYend.Append("/")
            YYYYend.Append(endDayNode.Item(i).InnerText)
            YYYYend.Append(" 23:59:59")


            ' If two eras share a boundary day, both match and the later entry's values remain.
            If DateTime.Compare(DateTime.Parse(YYYYstart.ToString), data) <= 0 And _
               DateTime.Compare(data, DateTime.Parse(YYYYend.ToString)) <= 0 Then

                startYear = startYearNode.Item(i).InnerText
                endYear = endYearNode.Item(i).InnerText
                startMonth = startMonthNode.Item(i).InnerText
                endMonth = endMonthNode.Item(i).InnerText
                startDay = startDayNode.Item(i).InnerText
                endDay = endDayNode.Item(i).InnerText
                eraSymbol = symbolList(i)
                eraCode = codeNode.Item(i).InnerText
                eraName = nameList(i)
                result = True
            End If
        Next

        Return result
    End Function

    ''' <summary>
    ''' 年月日チェック
    ''' </summary>
    ''' <param name="YY"> 年 </param>
    ''' <param name="MM"> 月 </param>
    ''' <param name="DD"> 日 </param>
    ''' <returns> チェック結果(True：OK / False：NG) </returns>
    Private Shared Function ValidateYYMMDD(ByVal YY As String, ByVal MM As String, ByVal DD As String) As Boolean

        ' IsNumeric runs first, so the implicit String-to-number comparisons below cannot throw.
        If IsNumeric(YY) = False OrElse IsNumeric(MM) = False OrElse IsNumeric(DD) = False Then
            Return False
        End If

        ' YY must lie between 1 and the era's length in years, 1 + endYear - startYear; start 2000
        ' and end 2004 allow 1 to 5.
        If YY < 1 Then
            Return False
        End If

        If YY > 1 + endYear - startYear Then
            Return False
        End If

        ' In the era's first year, days before its start month and day are rejected; in its last
        ' year, days after its end month and day are rejected.
        If YY = 1 Then
            If startMonth > MM Then
                Return False
            ElseIf startMonth = MM Then
                If startDay > DD Then
                    Return False
                End If
            End If
        ElseIf YY = 1 + endYear - startYear Then
            If endMonth < MM Then
                Return False
            ElseIf endMonth = MM Then
                If endDay < DD Then
                    Return False
                End If
            End If
        End If

        ' Builds the Gregorian date so that TryParse rejects days that do not exist, such as day
        ' 31 in a 30-day month; CDbl turns "04" into 4.
        Dim S As New StringBuilder
        S.Append(startYear + YY - 1)
        S.Append("/")
        S.Append(CDbl(MM))
        S.Append("/")
        S.Append(DD)
        Dim time As DateTime

        If DateTime.TryParse(S.ToString(), time) = False Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' 年月チェック
    ''' </summary>
    ''' <param name="YY"> 年 </param>
    ''' <param name="MM"> 月 </param>
    ''' <returns> チェック結果(True：OK / False：NG) </returns>
    Private Shared Function ValidateYYMM(ByVal YY As String, ByVal MM As String) As Boolean

        ' Same rules as ValidateYYMMDD without the day: in the first and last years, only the
        ' month is compared with the era bounds.
        If IsNumeric(YY) = False OrElse IsNumeric(MM) = False Then
            Return False
        End If

        If YY < 1 Then
            Return False
        End If

        If YY > 1 + endYear - startYear Then
            Return False
        End If

        If YY = 1 Then
            If startMonth > MM Then
                Return False
            End If
        ElseIf YY = 1 + endYear - startYear Then
            If endMonth < MM Then
                Return False
            End If
        End If

        ' TryParse on the year/month text catches months that do not exist, such as 13.
        Dim S As New StringBuilder
        S.Append(startYear + YY - 1)
        S.Append("/")
        S.Append(MM)
        Dim time As DateTime

        If DateTime.TryParse(S.ToString(), time) = False Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' 年チェック
    ''' </summary>
    ''' <param name="YY"> 年 </param>
    ''' <returns> チェック結果(True：OK / False：NG) </returns>
    Private Shared Function ValidateYY(ByVal YY As String) As Boolean

        If IsNumeric(YY) = False Then
            Return False
        End If

        ' Only the range 1 to 1 + endYear - startYear is checked, with no month or day.
        If YY < 1 Then
            Return False
        End If

        If YY > 1 + endYear - startYear Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' XMLをロードする
    ''' </summary>
    Private Shared Sub LoadXml()
        ' Loads once per process. xml is set only after every step succeeds, so a failed load is
        ' repeated in full on the next call.
        If IsNothing(xml) = False Then Exit Sub
        Dim configPath = Path.Combine(Environment.CurrentDirectory, "BRADateConfig.xml")
        If File.Exists(configPath) = False Then
            ' A missing configuration file raises a bare SystemException.
            Throw New SystemException
        End If
        Dim doc As New XmlDocument()
        doc.Load(configPath)
        Dim root As XmlElement = doc.DocumentElement
        ' GetElementsByTagName searches the whole document, so element order in the file defines
        ' era index i in all seven lists.
        codeNode = root.GetElementsByTagName("era-code")
        startYearNode = root.GetElementsByTagName("start-year")
        endYearNode = root.GetElementsByTagName("end-year")
        startMonthNode = root.GetElementsByTagName("start-month")
        endMonthNode = root.GetElementsByTagName("end-month")
        startDayNode = root.GetElementsByTagName("start-day")
        endDayNode = root.GetElementsByTagName("end-day")
        nameList = New List(Of String)
        symbolList = New List(Of String)
        ' Two queries on the T006 code table: category "101" supplies each era's name and "102"
        ' its symbol, matched by In_cd against era-code.
        Dim t006 = New T006cdDLayer(Nothing, Nothing)
        Dim T006cdDbean = New T006cdDLayer_SelectT006cdListIn
        T006cdDbean.Code_kbn = "101"
        Dim T006List = t006.SelectT006cdList(T006cdDbean)
        Dim bean_sym = New T006cdDLayer_SelectT006cdListIn
        bean_sym.Code_kbn = "102"
        Dim Symlist = t006.SelectT006cdList(bean_sym)
        ' The outer loop over XML eras keeps nameList and symbolList in the same order as the node
        ' lists. An era code with no matching row adds nothing, which shifts every later index.
        For i = 0 To codeNode.Count - 1
            For n = 0 To T006List.T006_cdlist.Count - 1
                ' In_cd is trimmed but InnerText is not, so the XML era-code must be written
                ' without surrounding spaces to match.
                If T006List.T006_cdlist(n).In_cd.Trim = codeNode.Item(i).InnerText Then
                    nameList.Add(T006List.T006_cdlist(n).Out_cd)
                End If
            Next
            For n = 0 To Symlist.T006_cdlist.Count - 1
                If Symlist.T006_cdlist(n).In_cd.Trim = codeNode.Item(i).InnerText Then
                    symbolList.Add(Symlist.T006_cdlist(n).Out_cd)
                End If
            Next
        Next
        xml = doc
    End Sub


    ''' <summary>
    ''' Range check for the time parts that ToDateTime passes to DateTime.Parse: hour 0–23, minute
    ''' and second 0–59, millisecond 0–999.
    ''' </summary>
    Private Shared Function DateParseCheck(ByVal hour As Integer, ByVal minute As Integer, ByVal second As Integer, ByVal millisecond As Integer) As Boolean
        If (0 <= hour And hour <= 23) = False OrElse (0 <= minute And minute <= 59) = False OrElse (0 <= second And second <= 59) = False OrElse (0 <= millisecond And millisecond <= 999) = False Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Returns the first row of the T000 list. It queries on every call with no caching, and each
    ''' public method calls it before choosing a path.
    ''' </summary>
    Private Shared Function LoadT000() As T000_khnjh
        Dim Dlayer = New T000khnjhDLayer(Nothing, Nothing)
        Dim bean As New T000khnjhDLayer_SelectT000khnjh01ListOut

        bean = Dlayer.SelectT000khnjh01List()
        Return bean.T000_khnjhlist(0)
    End Function
End Class
End Namespace
