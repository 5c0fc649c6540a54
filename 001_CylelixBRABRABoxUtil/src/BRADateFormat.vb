Imports System.Text
Imports Cylelix.BRA.BRABox.Common

''' <summary>
''' 和暦対応の日付書式化・解析・チェック。書式は CommonFunction が解釈するパターン文字
''' (g 元号, j/J 和暦年, y 西暦年, M 月, d 日, E 曜日, a 午前午後, H/K 時, m 分, s 秒, S ミリ秒,
''' B 空白埋め)と固定文字列('で囲むとパターン文字も固定文字)からなる。
''' </summary>
Public NotInheritable Class BRADateFormat

    ''' <summary>
    ''' The private constructor means no instance can be made, so callers use only the shared
    ''' members.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>日付を書式に従って文字列にする。</summary>
    Public Shared Function Format(ByVal pattern As String, ByVal value As DateTime, ByVal attr As BRADateFormatAttribute) As String
        ' The attribute and pattern are validated, and every pattern token is checked for illegal
        ' specifiers, before anything is written.
        Dim formatList As ArrayList = GetCheckedFormatList(pattern, attr, "Format")
        ' This is computed once over the whole pattern and passed to every GetPatternValue call,
        ' so a g, j or J in one token can affect how the specifiers of other tokens render.
        Dim existWareki As Boolean = HasWareki(formatList)
        Dim result As New StringBuilder()
        For Each token As String In formatList
            ' A token whose first character is a format specifier is rendered from the date. Any
            ' other token is a fixed string, and it is output with its single quotes removed.
            If CommonFunction.IsFormatSpecifier(token.Chars(0).ToString()) Then
                ' One pattern token can hold several specifiers. GetSpecifyPatternList splits
                ' them, and each one is rendered in order.
                For Each sp As String In CommonFunction.GetSpecifyPatternList(token)
                    result.Append(CommonFunction.GetPatternValue(value, sp, Nothing, attr, existWareki))
                Next
            Else
                result.Append(CommonFunction.RemoveSingleQuoteFromFixString(token))
            End If
        Next
        Return result.ToString()
    End Function

    ''' <summary>書式に従って文字列を日付にする。書式にない項目は補完規則(ComplementData)で埋める。</summary>
    Public Shared Function Parse(ByVal pattern As String, ByVal data As String, ByVal attr As BRADateFormatAttribute) As DateTime
        ' The pattern and attribute checks run before the null-data check, so a bad pattern or
        ' attribute is reported even when data is also Nothing.
        Dim formatList As ArrayList = GetCheckedFormatList(pattern, attr, "Parse")
        If data Is Nothing Then
            Throw ExceptionManager.GetException(22)
        End If

        ' A value of -1 or Nothing means the input did not supply that item. Every step below
        ' tests these markers to decide which fields came from the data and which ComplementData
        ' must fill.
        Dim era As EraStruct = Nothing
        Dim warekiYear As Integer = -1, yearYY As Integer = -1, yearYYYY As Integer = -1
        Dim month As Integer = -1, day As Integer = -1
        Dim dayOfWeek As Nullable(Of System.DayOfWeek) = Nothing
        Dim isGozen As Nullable(Of Boolean) = Nothing
        Dim hour As Integer = -1, hour12 As Integer = -1, minute As Integer = -1, second As Integer = -1, millisecond As Integer = -1
        ' This is the cursor into data. Fixed strings advance it here, and it is also handed to
        ' GetSpecifyPatternValueList along with the fields it reads.
        Dim dataIndex As Integer = 0

        For i As Integer = 0 To formatList.Count - 1
            Dim token As String = CStr(formatList(i))
            If CommonFunction.IsFormatSpecifier(token.Chars(0).ToString()) Then
                Dim specifyPatternList As ArrayList = CommonFunction.GetSpecifyPatternList(token)
                ' A specifier repeated inside one token is rejected before any data is read for
                ' it.
                CommonFunction.CheckDuplicateVarPattern(specifyPatternList)
                Dim fixPattern As String = Nothing
                ' The token after this one, with its quotes removed, is passed as fixPattern. It
                ' is Nothing when this pattern token is the last one.
                If i + 1 < formatList.Count Then
                    fixPattern = CommonFunction.RemoveSingleQuoteFromFixString(CStr(formatList(i + 1)))
                End If
                CommonFunction.GetSpecifyPatternValueList(specifyPatternList, data, dataIndex, fixPattern, era, warekiYear, yearYY, yearYYYY, month, day, dayOfWeek, isGozen, hour, hour12, minute, second, millisecond)
            Else
                Dim fixString As String = CommonFunction.RemoveSingleQuoteFromFixString(token)
                ' The fixed string must appear exactly at the cursor. The length test comes first
                ' so that Substring cannot run past the end: with data "2024/1", a "/" expected at
                ' index 6 fails here instead of throwing from Substring.
                If dataIndex + fixString.Length > data.Length OrElse data.Substring(dataIndex, fixString.Length) <> fixString Then
                    Throw ExceptionManager.GetException(25)
                End If
                dataIndex += fixString.Length
            End If
        Next
        ' Characters left over after the whole pattern is consumed are an error, so "2024/01/01x"
        ' fails against a pattern that ends at the day.
        If dataIndex < data.Length Then
            Throw ExceptionManager.GetException(26)
        End If

        ' 12時間制の時は午前/午後と対でのみ時刻になる
        If hour12 <> -1 Then
            If isGozen Is Nothing Then
                Throw ExceptionManager.GetException(81)
            End If
            ' For example, hour12 = 3 with 午後 gives 15, and with 午前 gives 3. If a 24-hour value
            ' was also read, it must equal this result.
            Dim hour24 As Integer = hour12 + If(isGozen.Value, 0, 12)
            If hour <> -1 AndAlso hour <> hour24 Then
                Throw ExceptionManager.GetException(60)
            End If
            hour = hour24
        End If

        ' Gengou 属性: 和暦年の元号を固定し、入力の元号はそれと一致しなければならない
        If attr.Gengou IsNot Nothing AndAlso (era IsNot Nothing OrElse warekiYear <> -1) Then
            Dim attrEra As EraStruct = CommonFunction.GetEra(attr.Gengou)
            If attrEra Is Nothing Then
                Throw ExceptionManager.GetException(96, attr.Gengou)
            End If
            If era Is Nothing Then
                era = attrEra
            ElseIf era IsNot attrEra Then
                Throw ExceptionManager.GetException(123, attr.Gengou, era.EraName)
            End If
        End If

        Dim info As New ComplementDateInfo()
        If era IsNot Nothing OrElse warekiYear <> -1 OrElse yearYY <> -1 OrElse yearYYYY <> -1 Then
            ' The Christian year is built from whichever year items were read, with the current
            ' year passed as the reference.
            Dim year As Integer = CommonFunction.GetChristianYear(era, warekiYear, yearYY, yearYYYY, DateTime.Now.Year, False)
            ' 年度指定時、入力の年は年度なので月から暦年に戻す
            If attr.FirstMonthOfFiscalYear <> 0 AndAlso month <> -1 Then
                year = CommonFunction.AdjustFromFiscal(attr.FirstMonthOfFiscalYear, year, month)
            End If
            info.Year = year
        End If
        ' Only the items that were read are set. The others stay empty for ComplementData.
        If month <> -1 Then info.Month = month
        If day <> -1 Then info.Day = day
        If hour <> -1 Then info.Hour = hour
        If minute <> -1 Then info.Minute = minute
        If second <> -1 Then info.Sec = second
        If millisecond <> -1 Then info.Millisec = millisecond

        ' After complementing, every field is read through .Value, so GetComplementedDate must
        ' fill all eight fields.
        info = ComplementData.getInstance().GetComplementedDate(attr.FirstMonthOfFiscalYear, era, info, DateTime.Now)
        ' A day of week read from the input is checked here against the resulting date.
        CommonFunction.CheckValidDate(info.Year.Value, info.Month.Value, info.Day.Value, dayOfWeek, info.Hour.Value, info.Minute.Value, info.Sec.Value, info.Millisec.Value)
        ' The era range check applies only when counting calendar years. With fiscal years it is
        ' skipped.
        If era IsNot Nothing AndAlso attr.FirstMonthOfFiscalYear = 0 Then
            CommonFunction.CheckDate(era, info.Year.Value, info.Month.Value, info.Day.Value)
        End If
        Return ComplementData.MakeDateTime(info)
    End Function

    ''' <summary>
    ''' 文字列が書式に合う実在の日付なら True、合わない・実在しない・値が矛盾するなら False。
    ''' 書式や属性そのものの誤りは例外のまま返す。
    ''' </summary>
    Public Shared Function Check(ByVal pattern As String, ByVal data As String, ByVal attr As BRADateFormatAttribute) As Boolean
        ' Only exceptions with codes 521, 522 or 523 turn into False. Every other exception
        ' propagates, including those for a null attribute or an empty pattern.
        Try
            Parse(pattern, data, attr)
            Return True
        Catch ex As BRAIllegalArgumentException When ex.Code = 521 OrElse ex.Code = 522 OrElse ex.Code = 523
            Return False
        End Try
    End Function

    ''' <summary>書式と属性を検査し、書式をパターン部と固定文字列部に分けて返す。</summary>
    Private Shared Function GetCheckedFormatList(ByVal pattern As String, ByVal attr As BRADateFormatAttribute, ByVal methodName As String) As ArrayList
        ' The calling method's name goes into the error so the message shows whether Format or
        ' Parse was called.
        If attr Is Nothing Then
            Throw ExceptionManager.GetException(132, methodName)
        End If
        If pattern Is Nothing Then
            Throw ExceptionManager.GetException(36)
        End If
        If pattern.Length = 0 Then
            Throw ExceptionManager.GetException(37)
        End If
        Dim formatList As ArrayList = CommonFunction.GetFormatList(pattern)
        For Each token As String In formatList
            If CommonFunction.IsFormatSpecifier(token.Chars(0).ToString()) Then
                CommonFunction.CheckIllegalSpecifyPattern(token)
            End If
        Next
        Return formatList
    End Function

    ''' <summary>
    ''' This returns True if any pattern token contains g, j or J. Fixed-string tokens are skipped,
    ''' so a quoted 'g' does not count.
    ''' </summary>
    Private Shared Function HasWareki(ByVal formatList As ArrayList) As Boolean
        For Each token As String In formatList
            If CommonFunction.IsFormatSpecifier(token.Chars(0).ToString()) AndAlso _
                (token.Contains("g") OrElse token.Contains("j") OrElse token.Contains("J")) Then
                Return True
            End If
        Next
        Return False
    End Function

End Class
