' Fills in the missing parts of a partly known date and time from three configured templates: a
' general date, a fiscal-year date and an era's first date. A single instance is created lazily.
' It reads the templates through ComplementConfig and splits each one into per-part numbers plus a
' ComplementAttribute, which says whether a part is a fixed number, the current time, the fiscal
' month or the era start. It then validates them and keeps the results in Shared fields.
' GetComplementedDate picks a template for a ComplementDateInfo and fills each null part, and
' MakeDateTime turns a completed ComplementDateInfo into a local DateTime.
Imports System.Text.RegularExpressions
Imports Cylelix.BRA.BRABox.Exception

Public Class ComplementData

    ''' <summary>
    ''' These placeholders may stand in a template part in place of digits. setData maps them to
    ''' FISCAL, NOW and START_ERA.
    ''' </summary>
    Private Const SYMBOL_FISCAL As String = "[F]"
    Private Const SYMBOL_NOW As String = "[N]"
    Private Const SYMBOL_START_ERA As String = "[S]"

    ''' <summary>
    ''' The era list is taken from EraManager when the instance is built, and getEraElement scans it
    ''' in list order.
    ''' </summary>
    Private Shared eraInfo As EraStruct()

    ''' <summary>
    ''' These hold the kind of each part of the three parsed templates and pair with the value
    ''' fields below. A value field's number has meaning only where its attribute is NUMBER.
    ''' </summary>
    Friend Shared complementDateAttribute As DateTimeAttribute
    Friend Shared complementFiscalYearAttribute As DateTimeAttribute
    Friend Shared complementFirstDateOfEraAttribute As MonthDateAttribute

    Private Shared complementDateValue As DateTimeValue
    Private Shared complementFiscalYearValue As DateTimeValue
    Private Shared complementFirstDateOfEraValue As MonthDateValue

    Private Shared instance As ComplementData = Nothing
    Private Shared syncObject As Object = New Object()

    ''' <summary>
    ''' Creates the single instance under a lock on the first call. If parsing or validation throws
    ''' in the constructor, instance stays Nothing, so each later call retries and rethrows until
    ''' the configuration is valid.
    ''' </summary>
    Friend Shared Function getInstance() As ComplementData
        SyncLock syncObject
            If instance Is Nothing Then
                instance = New ComplementData()
            End If
            Return instance
        End SyncLock
    End Function

    Private Sub New()
        eraInfo = EraManager.GetEraManager().EraStructList
        parseConfig()
    End Sub

    ''' <summary>
    ''' Parsing must come before validation, because the validate methods read the Shared value and
    ''' attribute fields that parseFull and parseWithoutYear fill through ByRef.
    ''' </summary>
    Private Sub parseConfig()
        Dim configData As ComplementConfig = New ComplementConfig()

        parseFull(configData.ComplementDate, complementDateValue, complementDateAttribute)
        parseFull(configData.ComplementFiscalYear, complementFiscalYearValue, complementFiscalYearAttribute)
        parseWithoutYear(configData.ComplementFirstDateOfEra, complementFirstDateOfEraValue, complementFirstDateOfEraAttribute)

        validateComplementDate(configData.ComplementDate)
        validateComplementFiscalYear(configData.ComplementFiscalYear)
        validateComplementFirstDateOfEra(configData.ComplementFirstDateOfEra)
    End Sub

    ''' <summary>
    ''' Splits "YYYY/MM/DD hh:mm:ss ZONE", where each part is either exact digits (four for the
    ''' year, two for the rest) or one character in brackets. For "[N]/01/01 00:00:00 LOCAL", the
    ''' year becomes NOW and the other parts become NUMBER with values 1, 1, 0, 0 and 0. The fiscal
    ''' template is also parsed here, so its format errors are reported as
    ''' CONFIG_INVALID_COMPLEMENT_DATE too.
    ''' </summary>
    Private Sub parseFull(ByVal source As String, ByRef value As DateTimeValue, ByRef attr As DateTimeAttribute)
        Dim pattern As Regex = New Regex("^(\[.\]|\d\d\d\d)/(\[.\]|\d\d)/(\[.\]|\d\d) (\[.\]|\d\d):(\[.\]|\d\d):(\[.\]|\d\d) (.*)$")
        Dim matches As MatchCollection = pattern.Matches(source)
        Dim match As Match

        ' The pattern is anchored with ^ and $, so a valid string gives exactly one match and any
        ' other text gives none.
        If matches.Count <> 1 Then
            Throw ExceptionManager.GetException(ErrorCode.CONFIG_INVALID_COMPLEMENT_DATE)
        End If

        match = matches.Item(0)

        ' Group 0 is the whole match, so the seven captured parts give a count of eight.
        If match.Groups.Count <> 8 Then
            Throw ExceptionManager.GetException(ErrorCode.CONFIG_INVALID_COMPLEMENT_DATE)
        End If

        setData(match.Groups(1).ToString(), value.year, attr.year)
        setData(match.Groups(2).ToString(), value.month, attr.month)
        setData(match.Groups(3).ToString(), value.day, attr.day)
        setData(match.Groups(4).ToString(), value.hour, attr.hour)
        setData(match.Groups(5).ToString(), value.minute, attr.minute)
        setData(match.Groups(6).ToString(), value.sec, attr.sec)

        ' The zone is upper-cased before the comparison, so "local" passes, and any zone other
        ' than LOCAL throws.
        If match.Groups(7).ToString().ToUpper() <> "LOCAL" Then
            Throw ExceptionManager.GetException(ErrorCode.PARSING_TIME_ZONE_NOT_EXISTE)
        End If

        ' Templates carry no milliseconds. This 0 is used by doComplement and doComplementEra when
        ' the input has no milliseconds.
        value.millisec = 0
    End Sub

    ''' <summary>
    ''' Works like parseFull without the year part, so the five date and time parts plus the zone
    ''' and the whole match make seven groups.
    ''' </summary>
    Private Sub parseWithoutYear(ByVal source As String, ByRef value As MonthDateValue, ByRef attr As MonthDateAttribute)
        Dim pattern As Regex = New Regex("^(\[.\]|\d\d)/(\[.\]|\d\d) (\[.\]|\d\d):(\[.\]|\d\d):(\[.\]|\d\d) (.*)$")
        Dim matches As MatchCollection = pattern.Matches(source)
        Dim match As Match

        If matches.Count <> 1 Then
            Throw ExceptionManager.GetException(ErrorCode.CONFIG_INVALID_COMPLEMENT_MONTH_DATE)
        End If

        match = matches.Item(0)

        If match.Groups.Count <> 7 Then
            Throw ExceptionManager.GetException(ErrorCode.CONFIG_INVALID_COMPLEMENT_MONTH_DATE)
        End If

        setData(match.Groups(1).ToString(), value.month, attr.month)
        setData(match.Groups(2).ToString(), value.day, attr.day)
        setData(match.Groups(3).ToString(), value.hour, attr.hour)
        setData(match.Groups(4).ToString(), value.minute, attr.minute)
        setData(match.Groups(5).ToString(), value.sec, attr.sec)

        If match.Groups(6).ToString().ToUpper() <> "LOCAL" Then
            Throw ExceptionManager.GetException(ErrorCode.PARSING_TIME_ZONE_NOT_EXISTE)
        End If

        value.millisec = 0
    End Sub

    ''' <summary>
    ''' Classifies one captured part. A known placeholder sets its attribute and leaves val
    ''' untouched, while digits set NUMBER and store the parsed value. A bracketed character other
    ''' than F, N or S fails Integer.Parse and becomes OTHER, which every validate method rejects.
    ''' </summary>
    Private Sub setData(ByVal data As String, ByRef val As Integer, ByRef attr As ComplementAttribute)

        If data.Equals(SYMBOL_FISCAL) Then
            attr = ComplementAttribute.FISCAL
            Return
        End If

        If data.Equals(SYMBOL_NOW) Then
            attr = ComplementAttribute.NOW
            Return
        End If

        If data.Equals(SYMBOL_START_ERA) Then
            attr = ComplementAttribute.START_ERA
            Return
        End If

        attr = ComplementAttribute.NUMBER

        Try
            val = Integer.Parse(data)
        Catch ex As FormatException
            attr = ComplementAttribute.OTHER
        End Try
    End Sub

    ''' <summary>
    ''' In the date template every part must be NOW or NUMBER, and the NOW parts must come before
    ''' the first part that is not NOW (checkNRestrictionDTA).
    ''' </summary>
    Private Sub validateComplementDate(ByVal configValue As String)
        checkNRestrictionDTA(complementDateAttribute)

        If complementDateAttribute.year <> ComplementAttribute.NOW AndAlso complementDateAttribute.year <> ComplementAttribute.NUMBER Then
            Throw ExceptionManager.GetException(ErrorCode.CONFIG_INVALID_COMPLEMENT_DATE_YEAR)
        End If

        If complementDateAttribute.month <> ComplementAttribute.NOW AndAlso complementDateAttribute.month <> ComplementAttribute.NUMBER Then
            Throw ExceptionManager.GetException(ErrorCode.CONFIG_INVALID_COMPLEMENT_DATE_MONTH)
        End If

        If complementDateAttribute.day <> ComplementAttribute.NOW AndAlso complementDateAttribute.day <> ComplementAttribute.NUMBER Then
            Throw ExceptionManager.GetException(ErrorCode.CONFIG_INVALID_COMPLEMENT_DATE_DAY)
        End If

        If complementDateAttribute.hour <> ComplementAttribute.NOW AndAlso complementDateAttribute.hour <> ComplementAttribute.NUMBER Then
            Throw ExceptionManager.GetException(ErrorCode.CONFIG_INVALID_COMPLEMENT_DATE_HOUR)
        End If

        If complementDateAttribute.minute <> ComplementAttribute.NOW AndAlso complementDateAttribute.minute <> ComplementAttribute.NUMBER Then
            Throw ExceptionManager.GetException(ErrorCode.CONFIG_INVALID_COMPLEMENT_DATE_MINUTE)
        End If

        If complementDateAttribute.sec <> ComplementAttribute.NOW AndAlso complementDateAttribute.sec <> ComplementAttribute.NUMBER Then
            Throw ExceptionManager.GetException(ErrorCode.CONFIG_INVALID_COMPLEMENT_DATE_SECOND)
        End If

        ' Numeric parts are range-checked by building a trial DateTime with placeholders replaced:
        ' year 2000, month and day 1, time 0. For "[N]/02/30 00:00:00 LOCAL" the trial is year
        ' 2000, month 2, day 30, which throws. Day 29 of month 2 passes, because 2000 is a leap
        ' year, and whether it fits the real year is left to MakeDateTime.
        Dim year As Integer = If(complementDateAttribute.year = ComplementAttribute.NUMBER, complementDateValue.year, 2000)
        Dim month As Integer = If(complementDateAttribute.month <> ComplementAttribute.NUMBER, 1, complementDateValue.month)
        Dim day As Integer = If(complementDateAttribute.day <> ComplementAttribute.NUMBER, 1, complementDateValue.day)
        Dim hour As Integer = If(complementDateAttribute.hour = ComplementAttribute.NUMBER, complementDateValue.hour, 0)
        Dim minute As Integer = If(complementDateAttribute.minute = ComplementAttribute.NUMBER, complementDateValue.minute, 0)
        Dim second As Integer = If(complementDateAttribute.sec = ComplementAttribute.NUMBER, complementDateValue.sec, 0)
        Dim millisec As Integer = 0

        ' The trial DateTime is discarded, since only its constructor's range check matters. Any
        ' exception is reported together with the raw configuration text.
        Try
            Dim dateObj As DateTime = New DateTime(year, month, day, hour, minute, second, millisec)

        Catch ex As System.Exception
            Throw ExceptionManager.GetException(ErrorCode.CONFIG_INCORRECTDATE_TIME_VALUE, configValue)
        End Try
    End Sub

    ''' <summary>
    ''' The fiscal template follows the same rules as the date template, except that the month may
    ''' also be [F], which doComplement replaces with the caller's fiscal month. A FISCAL month
    ''' counts as not NOW, so "[N]/[F]/01 00:00:00 LOCAL" passes the NOW ordering check.
    ''' </summary>
    Private Sub validateComplementFiscalYear(ByVal configValue As String)
        checkNRestrictionDTA(complementFiscalYearAttribute)

        If complementFiscalYearAttribute.year <> ComplementAttribute.NOW AndAlso complementFiscalYearAttribute.year <> ComplementAttribute.NUMBER Then
            Throw ExceptionManager.GetException(ErrorCode.CONFIG_INVALID_COMPLEMENT_FISCAL_YEAR_YEAR)
        End If

        If complementFiscalYearAttribute.month <> ComplementAttribute.NOW AndAlso complementFiscalYearAttribute.month <> ComplementAttribute.FISCAL AndAlso
                complementFiscalYearAttribute.month <> ComplementAttribute.NUMBER Then
            Throw ExceptionManager.GetException(ErrorCode.CONFIG_INVALID_COMPLEMENT_FISCAL_YEAR_MONTH)
        End If

        If complementFiscalYearAttribute.day <> ComplementAttribute.NOW AndAlso complementFiscalYearAttribute.day <> ComplementAttribute.NUMBER Then
            Throw ExceptionManager.GetException(ErrorCode.CONFIG_INVALID_COMPLEMENT_FISCAL_YEAR_DAY)
        End If

        If complementFiscalYearAttribute.hour <> ComplementAttribute.NOW AndAlso complementFiscalYearAttribute.hour <> ComplementAttribute.NUMBER Then
            Throw ExceptionManager.GetException(ErrorCode.CONFIG_INVALID_COMPLEMENT_FISCAL_YEAR_HOUR)
        End If

        If complementFiscalYearAttribute.minute <> ComplementAttribute.NOW AndAlso complementFiscalYearAttribute.minute <> ComplementAttribute.NUMBER Then
            Throw ExceptionManager.GetException(ErrorCode.CONFIG_INVALID_COMPLEMENT_FISCAL_YEAR_MINUTE)
        End If

        If complementFiscalYearAttribute.sec <> ComplementAttribute.NOW AndAlso complementFiscalYearAttribute.sec <> ComplementAttribute.NUMBER Then
            Throw ExceptionManager.GetException(ErrorCode.CONFIG_INVALID_COMPLEMENT_FISCAL_YEAR_SECOND)
        End If

        Dim year As Integer = If(complementFiscalYearAttribute.year = ComplementAttribute.NUMBER, complementFiscalYearValue.year, 2000)
        Dim month As Integer = If(complementFiscalYearAttribute.month <> ComplementAttribute.NUMBER, 1, complementFiscalYearValue.month)
        Dim day As Integer = If(complementFiscalYearAttribute.day <> ComplementAttribute.NUMBER, 1, complementFiscalYearValue.day)
        Dim hour As Integer = If(complementFiscalYearAttribute.hour = ComplementAttribute.NUMBER, complementFiscalYearValue.hour, 0)
        Dim minute As Integer = If(complementFiscalYearAttribute.minute = ComplementAttribute.NUMBER, complementFiscalYearValue.minute, 0)
        Dim second As Integer = If(complementFiscalYearAttribute.sec = ComplementAttribute.NUMBER, complementFiscalYearValue.sec, 0)
        Dim millisec As Integer = 0

        Try
            Dim dateObj As DateTime = New DateTime(year, month, day, hour, minute, second, millisec)

        Catch ex As System.Exception
            Throw ExceptionManager.GetException(ErrorCode.CONFIG_INCORRECTDATE_FISCAL_YEAR_VALUE, configValue)
        End Try
    End Sub

    ''' <summary>
    ''' The era-start template has no year, and its month and day may also be [S], which is taken
    ''' from the matched era's start. The trial DateTime here always uses year 2000.
    ''' </summary>
    Private Sub validateComplementFirstDateOfEra(ByVal configValue As String)
        checkNRestrictionMDA(complementFirstDateOfEraAttribute)

        If complementFirstDateOfEraAttribute.month <> ComplementAttribute.NOW AndAlso complementFirstDateOfEraAttribute.month <> ComplementAttribute.START_ERA AndAlso complementFirstDateOfEraAttribute.month <> ComplementAttribute.NUMBER Then
            Throw ExceptionManager.GetException(ErrorCode.CONFIG_INVALID_COMPLEMENT_DATE_OF_ERA_MONTH)
        End If

        If complementFirstDateOfEraAttribute.day <> ComplementAttribute.NOW AndAlso complementFirstDateOfEraAttribute.day <> ComplementAttribute.START_ERA AndAlso complementFirstDateOfEraAttribute.day <> ComplementAttribute.NUMBER Then
            Throw ExceptionManager.GetException(ErrorCode.CONFIG_INVALID_COMPLEMENT_DATE_OF_ERA_DAY)
        End If

        If complementFirstDateOfEraAttribute.hour <> ComplementAttribute.NOW AndAlso complementFirstDateOfEraAttribute.hour <> ComplementAttribute.NUMBER Then
            Throw ExceptionManager.GetException(ErrorCode.CONFIG_INVALID_COMPLEMENT_DATE_OF_ERA_HOUR)
        End If

        If complementFirstDateOfEraAttribute.minute <> ComplementAttribute.NOW AndAlso complementFirstDateOfEraAttribute.minute <> ComplementAttribute.NUMBER Then
            Throw ExceptionManager.GetException(ErrorCode.CONFIG_INVALID_COMPLEMENT_DATE_OF_ERA_MINUTE)
        End If

        If complementFirstDateOfEraAttribute.sec <> ComplementAttribute.NOW AndAlso complementFirstDateOfEraAttribute.sec <> ComplementAttribute.NUMBER Then
            Throw ExceptionManager.GetException(ErrorCode.CONFIG_INVALID_COMPLEMENT_DATE_OF_ERA_SECOND)
        End If

        ' Having no year part, the era template is always range-checked against year 2000.
        Dim year As Integer = 2000
        Dim month As Integer = If(complementFirstDateOfEraAttribute.month <> ComplementAttribute.NUMBER, 1, complementFirstDateOfEraValue.month)
        Dim day As Integer = If(complementFirstDateOfEraAttribute.day <> ComplementAttribute.NUMBER, 1, complementFirstDateOfEraValue.day)
        Dim hour As Integer = If(complementFirstDateOfEraAttribute.hour = ComplementAttribute.NUMBER, complementFirstDateOfEraValue.hour, 0)
        Dim minute As Integer = If(complementFirstDateOfEraAttribute.minute = ComplementAttribute.NUMBER, complementFirstDateOfEraValue.minute, 0)
        Dim second As Integer = If(complementFirstDateOfEraAttribute.sec = ComplementAttribute.NUMBER, complementFirstDateOfEraValue.sec, 0)
        Dim millisec As Integer = 0

        Try
            Dim dateObj As DateTime = New DateTime(year, month, day, hour, minute, second, millisec)

        Catch ex As System.Exception
            Throw ExceptionManager.GetException(ErrorCode.CONFIG_INCORRECTDATE_FIRST_DATE_OF_ERA_VALUE, configValue)
        End Try
    End Sub

    ''' <summary>
    ''' Collects one NOW flag per part, in order from year to second, and applies the ordering rule.
    ''' </summary>
    Private Sub checkNRestrictionDTA(ByVal dta As DateTimeAttribute)
        Dim compAttrs As Boolean() = {dta.year = ComplementAttribute.NOW, dta.month = ComplementAttribute.NOW, dta.day = ComplementAttribute.NOW,
            dta.hour = ComplementAttribute.NOW, dta.minute = ComplementAttribute.NOW, dta.sec = ComplementAttribute.NOW}

        If checkRestriction(compAttrs) = False Then
            Throw ExceptionManager.GetException(ErrorCode.CONFIG_INVALID_NOW_RESTRICTION)
        End If
    End Sub

    Private Sub checkNRestrictionMDA(ByVal mda As MonthDateAttribute)
        Dim compAttrs As Boolean() = {mda.month = ComplementAttribute.NOW, mda.day = ComplementAttribute.NOW, mda.hour = ComplementAttribute.NOW,
            mda.minute = ComplementAttribute.NOW, mda.sec = ComplementAttribute.NOW}

        If checkRestriction(compAttrs) = False Then
            Throw ExceptionManager.GetException(ErrorCode.CONFIG_INVALID_NOW_RESTRICTION)
        End If
    End Sub

    ''' <summary>
    ''' Returns False as soon as a True follows a False, so the NOW parts must form an unbroken run
    ''' from the first part. {True, True, False, False, False, False} passes, while a fixed year
    ''' followed by a NOW month gives {False, True, ...} and fails. Empty or all-False input returns
    ''' True.
    ''' </summary>
    Private Function checkRestriction(ByVal status As Boolean()) As Boolean
        Dim prev As Boolean = False
        ' isNowPrevPset marks the first element, which only sets prev and is never compared.
        Dim isNowPrevPset As Boolean = True

        For Each bool As Boolean In status
            If isNowPrevPset Then
                prev = bool
                isNowPrevPset = False
            Else
                If prev = False Then
                    If bool Then
                        Return False
                    End If
                End If
                prev = bool
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Returns dateInfo unchanged when every part, including TimeZone, is set. When an era was
    ''' detected, the era template is used only if getEraElement finds that same era instance and
    ''' fiscalMonth is 0. In every other case, fiscalMonth 0 selects the date template and any other
    ''' value selects the fiscal template.
    ''' </summary>
    Friend Function GetComplementedDate(ByVal fiscalMonth As Integer, ByVal detectedEra As EraStruct, ByVal dateInfo As ComplementDateInfo, ByVal nowTime As DateTime) As ComplementDateInfo
        Dim detectedEraElement As EraStruct

        ' On the era path the year must already be known, so a missing year throws a plain
        ' Exception before anything else.
        If detectedEra IsNot Nothing Then
            If dateInfo.Year Is Nothing Then Throw New System.Exception()
        End If

        If isCompleteData(dateInfo) Then Return dateInfo

        If detectedEra IsNot Nothing Then
            detectedEraElement = getEraElement(dateInfo)
            ' Is compares references, so a separate era object with the same data does not count
            ' as a match.
            If detectedEraElement IsNot Nothing AndAlso detectedEraElement Is detectedEra AndAlso fiscalMonth = 0 Then Return doComplementEra(dateInfo, complementFirstDateOfEraValue, complementFirstDateOfEraAttribute, detectedEraElement, nowTime)
        End If

        If fiscalMonth = 0 Then
            Return doComplement(dateInfo, complementDateValue, complementDateAttribute, fiscalMonth, nowTime)
        Else
            Return doComplement(dateInfo, complementFiscalYearValue, complementFiscalYearAttribute, fiscalMonth, nowTime)
        End If
    End Function

    ''' <summary>
    ''' Fills each null part of dateInfo according to the template attribute: NUMBER takes the
    ''' template value, NOW takes nowTime, and FISCAL (month only) takes fiscalMonth, while parts
    ''' that are present are kept. For example, with the fiscal template "[N]/[F]/01 00:00:00
    ''' LOCAL", fiscalMonth 4 and only year 2021 given, the result is 2021/4/1 00:00:00.000. Any
    ''' other attribute throws a plain Exception, and ranges are not checked here.
    ''' </summary>
    Private Function doComplement(ByVal dateInfo As ComplementDateInfo, ByVal val As DateTimeValue, ByVal attr As DateTimeAttribute, ByVal fiscalMonth As Integer, ByVal nowTime As DateTime) As ComplementDateInfo
        Dim year As Integer, month As Integer, day As Integer, hour As Integer, minutes As Integer, sec As Integer

        If dateInfo.Year Is Nothing Then
            Select Case attr.year
                Case ComplementAttribute.NUMBER
                    year = val.year
                Case ComplementAttribute.NOW
                    year = nowTime.Year
                Case Else
                    Throw New System.Exception()
            End Select
        Else
            year = dateInfo.Year.Value
        End If

        If dateInfo.Month Is Nothing Then
            Select Case attr.month
                Case ComplementAttribute.NUMBER
                    month = val.month
                Case ComplementAttribute.FISCAL
                    month = fiscalMonth
                Case ComplementAttribute.NOW
                    month = nowTime.Month
                Case Else
                    Throw New System.Exception()
            End Select
        Else
            month = dateInfo.Month.Value
        End If

        If dateInfo.Day Is Nothing Then
            Select Case attr.day
                Case ComplementAttribute.NUMBER
                    day = val.day
                Case ComplementAttribute.NOW
                    day = nowTime.Day
                Case Else
                    Throw New System.Exception()
            End Select
        Else
            day = dateInfo.Day.Value
        End If

        If dateInfo.Hour Is Nothing Then
            Select Case attr.hour
                Case ComplementAttribute.NUMBER
                    hour = val.hour
                Case ComplementAttribute.NOW
                    hour = nowTime.Hour
                Case Else
                    Throw New System.Exception()
            End Select
        Else
            hour = dateInfo.Hour.Value
        End If

        If dateInfo.Minute Is Nothing Then
            Select Case attr.minute
                Case ComplementAttribute.NUMBER
                    minutes = val.minute
                Case ComplementAttribute.NOW
                    minutes = nowTime.Minute
                Case Else
                    Throw New System.Exception()
            End Select
        Else
            minutes = dateInfo.Minute.Value
        End If

        If dateInfo.Sec Is Nothing Then
            Select Case attr.sec
                Case ComplementAttribute.NUMBER
                    sec = val.sec
                Case ComplementAttribute.NOW
                    sec = nowTime.Second
                Case Else
                    Throw New System.Exception()
            End Select
        Else
            sec = dateInfo.Sec.Value
        End If

        ' Milliseconds fall back to the template's 0. The input TimeZone is not copied, so the
        ' result's zone is always LOCAL.
        Dim newDateInfo As ComplementDateInfo = New ComplementDateInfo(year, month, day, hour, minutes, sec, If(dateInfo.Millisec Is Nothing, val.millisec, dateInfo.Millisec.Value), "LOCAL")
        Return newDateInfo
    End Function

    ''' <summary>
    ''' Fills the parts the same way as doComplement but uses the era-start template, where
    ''' START_ERA takes the month or day from era.StartDateTime. The year is used as given, because
    ''' GetComplementedDate requires it on this path. For example, if the era starts in month 5 on
    ''' day 1 and only the year is known, the default "[S]/[S] 00:00:00 LOCAL" gives month 5, day 1,
    ''' 00:00:00 of that year.
    ''' </summary>
    Private Function doComplementEra(ByVal dateInfo As ComplementDateInfo, ByVal val As MonthDateValue, ByVal attr As MonthDateAttribute, ByVal era As EraStruct, ByVal nowTime As DateTime) As ComplementDateInfo
        Dim year As Integer, month As Integer, day As Integer, hour As Integer, minutes As Integer, sec As Integer

        year = dateInfo.Year.Value

        If dateInfo.Month Is Nothing Then
            Select Case attr.month
                Case ComplementAttribute.NUMBER
                    month = val.month
                Case ComplementAttribute.START_ERA
                    month = era.StartDateTime.Month
                Case ComplementAttribute.NOW
                    month = nowTime.Month
                Case Else
                    Throw New System.Exception()
            End Select
        Else
            month = dateInfo.Month.Value
        End If

        If dateInfo.Day Is Nothing Then
            Select Case attr.day
                Case ComplementAttribute.NUMBER
                    day = val.day
                Case ComplementAttribute.START_ERA
                    day = era.StartDateTime.Day
                Case ComplementAttribute.NOW
                    day = nowTime.Day
                Case Else
                    Throw New System.Exception()
            End Select
        Else
            day = dateInfo.Day.Value
        End If

        If dateInfo.Hour Is Nothing Then
            Select Case attr.hour
                Case ComplementAttribute.NUMBER
                    hour = val.hour
                Case ComplementAttribute.NOW
                    hour = nowTime.Hour
                Case Else
                    Throw New System.Exception()
            End Select
        Else
            hour = dateInfo.Hour.Value
        End If

        If dateInfo.Minute Is Nothing Then
            Select Case attr.minute
                Case ComplementAttribute.NUMBER
                    minutes = val.minute
                Case ComplementAttribute.NOW
                    minutes = nowTime.Minute
                Case Else
                    Throw New System.Exception()
            End Select
        Else
            minutes = dateInfo.Minute.Value
        End If

        If dateInfo.Sec Is Nothing Then
            Select Case attr.sec
                Case ComplementAttribute.NUMBER
                    sec = val.sec
                Case ComplementAttribute.NOW
                    sec = nowTime.Second
                Case Else
                    Throw New System.Exception()
            End Select
        Else
            sec = dateInfo.Sec.Value
        End If

        Dim newDateInfo As ComplementDateInfo = New ComplementDateInfo(year, month, day, hour, minutes, sec, If(dateInfo.Millisec Is Nothing, val.millisec, dateInfo.Millisec.Value), "LOCAL")
        Return newDateInfo
    End Function

    ''' <summary>
    ''' Returns the first era in list order whose start year equals dateInfo's year and, when a
    ''' month is given, whose start month also equals it. It returns Nothing when no era matches,
    ''' and a missing year throws.
    ''' </summary>
    Private Function getEraElement(ByVal dateInfo As ComplementDateInfo) As EraStruct
        If dateInfo.Year Is Nothing Then Throw New System.Exception()

        If dateInfo.Month IsNot Nothing Then
            For Each era As EraStruct In eraInfo
                Dim start As Date = era.StartDateTime

                If start.Year = dateInfo.Year AndAlso start.Month = dateInfo.Month Then
                    Return era
                End If
            Next
        Else
            For Each era As EraStruct In eraInfo
                Dim start As Date = era.StartDateTime

                If start.Year = dateInfo.Year Then
                    Return era
                End If
            Next
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Any part left as Nothing, including TimeZone, counts as missing and sends the data through
    ''' complementing.
    ''' </summary>
    Private Function isCompleteData(ByVal dateInfo As ComplementDateInfo) As Boolean
        If dateInfo.Year Is Nothing Then Return False
        If dateInfo.Month Is Nothing Then Return False
        If dateInfo.Day Is Nothing Then Return False
        If dateInfo.Hour Is Nothing Then Return False
        If dateInfo.Minute Is Nothing Then Return False
        If dateInfo.Sec Is Nothing Then Return False
        If dateInfo.Millisec Is Nothing Then Return False
        If dateInfo.TimeZone Is Nothing Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Builds a Local DateTime from a completed ComplementDateInfo and needs no instance. If a part
    ''' is out of range (such as day 31 in month 4) or still Nothing, the exception raised inside
    ''' the Try is rethrown as PARSING_INCORRECT_DATE_TIME_VALUE with each part passed as text.
    ''' </summary>
    Friend Shared Function MakeDateTime(ByVal dateInfo As ComplementDateInfo) As DateTime
        Try
            Return New DateTime(dateInfo.Year.Value, dateInfo.Month.Value, dateInfo.Day.Value, dateInfo.Hour.Value, dateInfo.Minute.Value, dateInfo.Sec.Value, dateInfo.Millisec.Value, DateTimeKind.Local)

        Catch ex As System.Exception
            Throw ExceptionManager.GetException(ErrorCode.PARSING_INCORRECT_DATE_TIME_VALUE, dateInfo.Year.ToString(), dateInfo.Month.ToString(), dateInfo.Day.ToString(), dateInfo.Hour.ToString(), dateInfo.Minute.ToString(), dateInfo.Sec.ToString(), dateInfo.Millisec.ToString())
        End Try
    End Function

End Class

''' <summary>
''' Holds date and time parts where Nothing marks a part that is not yet known. GetComplementedDate
''' fills these parts, and MakeDateTime needs every numeric part to be set.
''' </summary>
Friend Structure ComplementDateInfo
    Private _year As Integer?
    Private _month As Integer?
    Private _day As Integer?
    Private _hour As Integer?
    Private _minute As Integer?
    Private _sec As Integer?
    Private _millisec As Integer?
    Private _timeZone As String

    Friend Property Year As Integer?
        Get
            Return _year
        End Get
        Set(value As Integer?)
            _year = value
        End Set
    End Property

    Friend Property Month As Integer?
        Get
            Return _month
        End Get
        Set(value As Integer?)
            _month = value
        End Set
    End Property

    Friend Property Day As Integer?
        Get
            Return _day
        End Get
        Set(value As Integer?)
            _day = value
        End Set
    End Property

    Friend Property Hour As Integer?
        Get
            Return _hour
        End Get
        Set(value As Integer?)
            _hour = value
        End Set
    End Property

    Friend Property Minute As Integer?
        Get
            Return _minute
        End Get
        Set(value As Integer?)
            _minute = value
        End Set
    End Property

    Friend Property Sec As Integer?
        Get
            Return _sec
        End Get
        Set(value As Integer?)
            _sec = value
        End Set
    End Property

    Friend Property Millisec As Integer?
        Get
            Return _millisec
        End Get
        Set(value As Integer?)
            _millisec = value
        End Set
    End Property

    Friend Property TimeZone As String
        Get
            Return _timeZone
        End Get
        Set(value As String)
            _timeZone = value
        End Set
    End Property

    Friend Sub New(year As Integer?, month As Integer?, day As Integer?, hour As Integer?, minute As Integer?, sec As Integer?, millisec As Integer?, timeZone As String)
        _year = year
        _month = month
        _day = day
        _hour = hour
        _minute = minute
        _sec = sec
        _millisec = millisec
        _timeZone = timeZone
    End Sub
End Structure
