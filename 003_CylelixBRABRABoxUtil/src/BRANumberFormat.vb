' Formats Decimal values as text, and parses or validates text back to Decimal, using a picture
' pattern such as "#,##0.00" with optional prefix and suffix characters for sign, currency, unit
' and literal text, under an 8-character symbol set. GetInstance splits the pattern once and
' records its settings in fields: the digit limits, the grouping size, the sign, currency and unit
' settings, and a parse regex built from prefix, number and suffix pieces. Instances are cached
' per pattern and symbol set and reused. Format shifts the value by the unit exponent, rounds it
' to the allowed decimals and writes digits, separators and the positive or negative affixes.
' Parse and Check match the whole text against the parse regex and verify digit counts and sign
' markers; Parse then shifts the result back by the unit exponent. ChangeFormat chains a Parse
' under one pattern with a Format under another.
Option Strict On

Imports Cylelix.BRA.BRABox.Common

Public Class BRANumberFormat
  ''' <summary>
  ''' Symbol sets are exactly 8 characters, read by position: plus, minus, secondary minus, grouping
  ''' separator, decimal separator, currency symbol, monetary grouping separator and monetary
  ''' decimal separator. With the parenthesis set, the pattern "-#,##0-" uses "(" as minus and ")"
  ''' as secondary minus, so -1234 is written "(1,234)".
  ''' </summary>
  Public Const DEFAULT_SYMBOLS As String = "+--,.\,."
  Public Const MINUS_TRIANGLE_SYMBOLS As String = "+▲ ,.\,."
  Public Const MINUS_PARENTHESIS_SYMBOLS As String = "+(),.\,."

  ''' <summary>
  ''' These four rounding modes are the only ones Format accepts; any other value raises 545. They
  ''' apply only when a value has more decimals than the pattern allows.
  ''' </summary>
  Public Const ROUND_UP As Integer = 0
  Public Const ROUND_DOWN As Integer = 1
  Public Const ROUND_HALF_UP As Integer = 4
  Public Const ROUND_HALF_EVEN As Integer = 6

  ''' <summary>
  ''' Group 1 is the prefix, group 5 the numeric picture and group 14 the suffix; these indices
  ''' count every opening parenthesis in this regex. The integer picture needs at least one 0, with
  ''' any # before the zeros. After "." it takes zeros followed by #, or a single # followed by more
  ''' #. Affixes may not hold an unquoted #, 0, "." or ",".
  ''' </summary>
  Private Const Format_PATTERN As String = "^((('[^']+')|('')|[^'#0\.,])*)(((#+,)*#*)(0+,)*0+(\.(0+(,0+)*|#)(#*(,#+)*))?)((('[^']+')|('')|[^'#0\.,])*)$"
  Private Const PREFIX As Integer = 1
  Private Const NUMBER As Integer = 5
  Private Const SUFFIX As Integer = 14

  ''' <summary>
  ''' The groups are: 1 a doubled quote, 2 quoted literal text, 3 "$" for currency, 4 a sign marker
  ''' (+, - or *), 5 a unit letter (U for any unit, otherwise a fixed power of ten), and 6 any run
  ''' of other characters. The constants below name these group numbers.
  ''' </summary>
  Private Const PREFIX_SUFFIX_PATTERN As String = "('')|('[^']+')|(\$)|([\+\-\*])|([UPTGMkmunp%％‰μ])|([^'\$UPTGMkmunp%％‰μ\+\-\*]+)"
  Private Const SINGLE_QUOTATION As Integer = 1
  Private Const ESCAPE As Integer = 2
  Private Const CURRENCY As Integer = 3
  Private Const SIGN As Integer = 4
  Private Const UNIT As Integer = 5
  Private Const NOMAL_STRING As Integer = 6

  Private Const EMPTY As String = ""
  Private Const YEN As String = "\"

  ''' <summary>
  ''' These hold the default symbol set until the constructor overwrites them from its symbols
  ''' argument.
  ''' </summary>
  Private plus As Char = "+"c
  Private minus As Char = "-"c
  Private minusSub As Char = "-"c
  Private groupingSeparator As Char = ","c
  Private decimalSeparator As Char = "."c
  Private currencySymbol As Char = "\"c
  Private monetaryGroupingSeparator As Char = ","c
  Private monetaryDecimalSeparator As Char = "."c
  ''' <summary>
  ''' maxDigit counts the # and 0 places in the integer picture, and minDigit counts the places from
  ''' its first 0 to the end. The decimal limits count all decimal places and the places up to the
  ''' last 0. Format, Parse and Check all enforce these limits.
  ''' </summary>
  Private maxDigit As Integer = 0
  Private decimalMaxDigit As Integer = 0
  Private minDigit As Integer = 0
  Private decimalMinDigit As Integer = 0
  Private groupingSize As Integer = 0
  ''' <summary>
  ''' Power of ten set by a fixed unit letter; Format divides by it and Parse multiplies by it. It
  ''' stays 0 for a pattern with "U" or with no unit.
  ''' </summary>
  Private exponent As Integer = 0
  Private ParsePatternObj As System.Text.RegularExpressions.Regex = Nothing
  Private positivePrefixString As String = Nothing
  Private positiveSuffixString As String = Nothing
  Private negativePrefixString As String = Nothing
  Private negativeSuffixString As String = Nothing
  ''' <summary>
  ''' Shared regexes for splitting patterns into pieces, created once for the type.
  ''' </summary>
  Private Shared FormatPatternObj As System.Text.RegularExpressions.Regex = New System.Text.RegularExpressions.Regex(Format_PATTERN)
  Private Shared searchPatternObj As System.Text.RegularExpressions.Regex = New System.Text.RegularExpressions.Regex(PREFIX_SUFFIX_PATTERN)
  ''' <summary>
  ''' Capture group indices into ParsePatternObj, or -1 when the pattern has no such group. They are
  ''' numbered in the order the groups appear in the parse regex, which is why groupCounter starts
  ''' at 1: group 0 is the whole match.
  ''' </summary>
  Private signGroupNo As Integer = -1
  Private numericalGroupNo As Integer = -1
  Private unitGroupNo As Integer = -1
  Private minusSubGroupNo As Integer = -1
  ''' <summary>
  ''' These flags are set while the prefix and then the suffix are scanned. They reject a second
  ''' currency marker, a third sign marker or a second unit marker.
  ''' </summary>
  Private currencyFlag As Boolean = False
  Private signFlag As Boolean = False
  Private signSubFlag As Boolean = False
  Private unitFlag As Boolean = False
  Private groupCounter As Integer = 1
  ''' <summary>
  ''' Cache of instances, keyed by the pattern text followed by the symbol text; entries are added
  ''' and never removed.
  ''' </summary>
  Private Shared instanceMap As System.Collections.Hashtable = New System.Collections.Hashtable()

  ''' <summary>
  ''' Hidden so that instances come only from GetInstance.
  ''' </summary>
  Private Sub New()
  End Sub

  ''' <summary>
  ''' The symbol set is applied before Initialize, because Initialize reads the separators and the
  ''' currency character when it builds the affixes and the regex; Nothing keeps the default set.
  ''' The separators in each pair must differ, or digits could not be split into integer and decimal
  ''' parts.
  ''' </summary>
  Private Sub New(ByVal Format As String, ByVal symbols As String)
    If symbols IsNot Nothing Then
      If symbols.Length <> 8 Then
        Throw New BRAIllegalArgumentException(546, "記号指定文字列に過不足があります。")
      End If
      plus = symbols.Chars(0)
      minus = symbols.Chars(1)
      minusSub = symbols.Chars(2)
      groupingSeparator = symbols.Chars(3)
      decimalSeparator = symbols.Chars(4)
      currencySymbol = symbols.Chars(5)
      monetaryGroupingSeparator = symbols.Chars(6)
      monetaryDecimalSeparator = symbols.Chars(7)
      If groupingSeparator = decimalSeparator Then
        Throw New BRAIllegalArgumentException(546, "桁区切り文字と小数区切り文字に同じ記号が使用されています。")
      End If
      If monetaryGroupingSeparator = monetaryDecimalSeparator Then
        Throw New BRAIllegalArgumentException(546, "金額用表示用の桁区切り文字と小数区切り文字に同じ記号が使用されています。")
      End If
    End If
    Initialize(Format)
  End Sub

  ''' <summary>
  ''' Treats any exception from GetInstance as an invalid pattern; a valid pattern is cached as a
  ''' side effect.
  ''' </summary>
  Public Shared Function CheckFormat(ByVal Format As String) As Boolean
    Dim ret As Boolean = True
    Try
      GetInstance(Format)
    Catch e As Exception
      ret = False
    End Try
    Return ret
  End Function

  Public Shared Function CheckFormat(ByVal Format As String, ByVal symbols As String) As Boolean
    Dim ret As Boolean = True
    Try
      GetInstance(Format, symbols)
    Catch e As Exception
      ret = False
    End Try
    Return ret
  End Function

  Public Shared Function GetInstance(ByVal Format As String) As BRANumberFormat
    Return GetInstance(Format, Nothing)
  End Function

  ''' <summary>
  ''' Looks up the cache without locking. On a miss it repeats the lookup inside a lock on the type,
  ''' so concurrent first calls for one key build and store a single instance. A Nothing pattern
  ''' raises 540, and a Nothing symbol set uses the pattern alone as the key.
  ''' </summary>
  Public Shared Function GetInstance(ByVal Format As String, ByVal symbols As String) As BRANumberFormat
    If Format Is Nothing Then
      Throw New BRAIllegalArgumentException(540, "フォーマットとしてnullを許容しておりません。")
    End If
    Dim ret As BRANumberFormat
    Dim builder As New System.Text.StringBuilder(Format)
    If symbols IsNot Nothing Then
      builder.Append(symbols)
    End If

    Dim key As String = builder.ToString()
    ret = DirectCast(instanceMap(key), BRANumberFormat)
    If ret Is Nothing Then
      SyncLock GetType(BRANumberFormat)
        ret = DirectCast(instanceMap(key), BRANumberFormat)
        If ret Is Nothing Then
          ret = New BRANumberFormat(Format, symbols)
          instanceMap(key) = ret
        End If
      End SyncLock
    End If
    Return ret
  End Function

  ''' <summary>
  ''' The prefix is scanned first, then 5 group numbers are reserved for the number, then the suffix
  ''' is scanned. The numeric regex is built last, because either affix may set the currency flag
  ''' that picks the monetary separators.
  ''' </summary>
  Private Sub Initialize(ByVal FormatStr As String)
    If FormatStr.Equals("") Then
      Throw New BRAIllegalArgumentException(540, "フォーマットとして空文字列を許容しておりません。")
    End If
    ' A failed match means an unquoted #, 0, "." or "," sits in an affix, or the numeric picture
    ' is malformed.
    Dim match As System.Text.RegularExpressions.Match = FormatPatternObj.Match(FormatStr)
    If Not match.Success Then
      Throw New BRAIllegalArgumentException(540, "特定の文字列が認められていない位置に配置されている、もしくは必要な文字列が欠落しています。")
    End If
    Dim prefixStr, numberStr, suffixStr As String

    prefixStr = match.Groups(PREFIX).Value
    numberStr = match.Groups(NUMBER).Value
    suffixStr = match.Groups(SUFFIX).Value

    Dim patternStrBuf As System.Text.StringBuilder = New System.Text.StringBuilder()
    Dim positivePrefixBuf As System.Text.StringBuilder = New System.Text.StringBuilder()
    Dim negativePrefixBuf As System.Text.StringBuilder = New System.Text.StringBuilder()

    Dim positiveSuffixBuf As System.Text.StringBuilder = New System.Text.StringBuilder()
    Dim negativeSuffixBuf As System.Text.StringBuilder = New System.Text.StringBuilder()
    Dim prefixPatternStrBuf As System.Text.StringBuilder = New System.Text.StringBuilder()

    groupCounter = EntryNotNumberElements(prefixStr, positivePrefixBuf, negativePrefixBuf, prefixPatternStrBuf, groupCounter)
    positivePrefixString = positivePrefixBuf.ToString()
    negativePrefixString = negativePrefixBuf.ToString()
    numericalGroupNo = groupCounter
    ' Both forms of the numeric regex built by EntryNumberElement contain exactly five capturing
    ' groups, so the suffix groups start five numbers later. Changing that regex needs this count
    ' changed too.
    groupCounter += 5
    Dim suffixPatternStrBuf As System.Text.StringBuilder = New System.Text.StringBuilder()
    groupCounter = EntryNotNumberElements(suffixStr, positiveSuffixBuf, negativeSuffixBuf, suffixPatternStrBuf, groupCounter)
    positiveSuffixString = positiveSuffixBuf.ToString()
    negativeSuffixString = negativeSuffixBuf.ToString()

    Dim numberPatternStrBuf As System.Text.StringBuilder = New System.Text.StringBuilder()
    EntryNumberElement(numberStr, numberPatternStrBuf)

    patternStrBuf.Append(prefixPatternStrBuf)
    patternStrBuf.Append(numberPatternStrBuf)
    patternStrBuf.Append(suffixPatternStrBuf)

    ParsePatternObj = New System.Text.RegularExpressions.Regex(patternStrBuf.ToString())
  End Sub

  ''' <summary>
  ''' Takes the digit limits and grouping size from the picture. Example "#,##0.00": the last comma
  ''' in "#,##0" has 3 places after it, so groupingSize is 3. "###0" gives maxDigit 4 and minDigit
  ''' 4-3=1, and the decimal part "00" gives decimalMaxDigit 2 and decimalMinDigit 2.
  ''' </summary>
  Private Sub EntryNumberElement(ByVal numberStr As String, ByVal numericPatternStrBuf As System.Text.StringBuilder)
    Dim lastCommaPosition As Integer
    Dim groupingSeparatorText As String = Nothing
    Dim decimalSeparatorText As String = Nothing
    If currencyFlag Then
      groupingSeparatorText = Convert.ToString(monetaryGroupingSeparator)
      decimalSeparatorText = Convert.ToString(monetaryDecimalSeparator)
    Else
      groupingSeparatorText = Convert.ToString(groupingSeparator)
      decimalSeparatorText = Convert.ToString(decimalSeparator)
    End If

    Dim st As SupportClass.Tokenizer = New SupportClass.Tokenizer(numberStr, ".")
    Dim integerPartStr As String = st.NextToken()
    Dim decimalPartStr As String = Nothing
    If st.HasMoreTokens() = True Then
      decimalPartStr = st.NextToken()
    End If

    ' With no comma in the integer part, the grouping size is the position of the first comma in
    ' the decimal part, so ".000,00" gives 3.
    lastCommaPosition = integerPartStr.LastIndexOf(","c)
    If lastCommaPosition <> -1 Then
      groupingSize = (integerPartStr.Length - lastCommaPosition - 1)
    ElseIf decimalPartStr IsNot Nothing Then
      lastCommaPosition = decimalPartStr.IndexOf(","c)
      If lastCommaPosition <> -1 Then
        groupingSize = lastCommaPosition
      End If
    End If

    integerPartStr = integerPartStr.Replace(",", "")
    maxDigit = integerPartStr.Length
    ' The format regex guarantees a 0 in the integer picture, so minDigit is at least 1.
    minDigit = maxDigit - integerPartStr.IndexOf("0"c)
    If decimalPartStr IsNot Nothing Then
      decimalPartStr = decimalPartStr.Replace(",", "")
      decimalMaxDigit = decimalPartStr.Length
      ' Decimal places up to and including the last 0 are required, and # places after it are
      ' optional: "0#" gives min 1 and max 2. With no decimal part, both decimal limits stay 0.
      decimalMinDigit = decimalPartStr.LastIndexOf("0"c) + 1
    End If

    ' Without grouping, the regex takes plain digits with an optional decimal part. With grouping
    ' size n, the integer part is 1 to n digits followed by groups of exactly n. The decimal part
    ' is groups of n, each followed by a separator, then a last group of 1 to n. With n=3,
    ' "1,234.567,8" matches.
    If (groupingSize = 0) Then
      numericPatternStrBuf.Append("((\d)+(" & ToPatternString(decimalSeparatorText) & "((\d))+)?)")
    Else
      numericPatternStrBuf.Append("(\d{1,")
      numericPatternStrBuf.Append(groupingSize)
      numericPatternStrBuf.Append("}(")
      numericPatternStrBuf.Append(ToPatternString(groupingSeparatorText))
      numericPatternStrBuf.Append("\d{")
      numericPatternStrBuf.Append(groupingSize)
      numericPatternStrBuf.Append("})*(")
      numericPatternStrBuf.Append(ToPatternString(decimalSeparatorText))
      numericPatternStrBuf.Append("(\d{")
      numericPatternStrBuf.Append(groupingSize)
      numericPatternStrBuf.Append("}")
      numericPatternStrBuf.Append(ToPatternString(groupingSeparatorText))
      numericPatternStrBuf.Append(")*(\d{1,")
      numericPatternStrBuf.Append(groupingSize)
      numericPatternStrBuf.Append("}))?)")
    End If
  End Sub

  Friend Function ToPatternString(ByVal sourceString As String) As String
    Dim builder As System.Text.StringBuilder = New System.Text.StringBuilder()
    Dim intCount As Integer
    For intCount = 0 To sourceString.Length - 1
      Dim bin As Byte() = System.Text.Encoding.Unicode.GetBytes(sourceString.Chars(intCount).ToString())
      builder.Append("\u")
      Dim temp As String = System.Convert.ToString(bin(1), 16)
      If temp.Length = 1 Then
        builder.Append("0")
      End If
      builder.Append(temp)
      temp = System.Convert.ToString(bin(0), 16)
      If temp.Length = 1 Then
        builder.Append("0")
      End If
      builder.Append(temp)
    Next
    Return builder.ToString()
  End Function

  ''' <summary>
  ''' Scans one affix token by token, appending text to the positive and negative outputs and a
  ''' piece to the parse regex, and returns the updated group counter. Only sign markers and the "U"
  ''' unit add capture groups; literal text, quotes, currency and fixed units add none, which keeps
  ''' numericalGroupNo aligned.
  ''' </summary>
  Private Function EntryNotNumberElements(ByVal notNumberPart As String, ByVal positiveOutBuf As System.Text.StringBuilder, ByVal negativeOutBuf As System.Text.StringBuilder, ByVal patternStrBuf As System.Text.StringBuilder, ByVal groupCounter As Integer) As Integer

    If notNumberPart Is Nothing Then
      Return groupCounter
    End If

    Dim mc As System.Text.RegularExpressions.MatchCollection = searchPatternObj.Matches(notNumberPart)
    Dim s As String = Nothing

    For Each m As System.Text.RegularExpressions.Match In mc
      s = m.Groups(ESCAPE).Value
      If s IsNot Nothing AndAlso s <> "" Then
        ' Drops the enclosing quotes, so "'kg'" is written and matched as kg, and unit letters
        ' inside quotes are not treated as units.
        Dim subStr2 As String = s.Substring(1, s.Length - 1 - 1)
        positiveOutBuf.Append(subStr2)
        negativeOutBuf.Append(subStr2)
        patternStrBuf.Append(ToPatternString(subStr2))
      End If

      ' A doubled quote stands for one quote character, in the output and in the regex alike.
      s = m.Groups(SINGLE_QUOTATION).Value
      If s IsNot Nothing AndAlso s <> EMPTY Then
        positiveOutBuf.Append("'"c)
        negativeOutBuf.Append("'"c)
        patternStrBuf.Append("'"c)
      End If

      ' "$" is replaced by the configured currency character and switches the number separators to
      ' the monetary pair. A second "$" in either affix raises 540.
      s = m.Groups(CURRENCY).Value
      If s IsNot Nothing AndAlso s <> EMPTY Then
        If currencyFlag Then
          Throw New BRAIllegalArgumentException(540, "通貨記号が重複しています。")
        End If
        Dim curChar As Char = Me.currencySymbol
        positiveOutBuf.Append(curChar)
        negativeOutBuf.Append(curChar)
        patternStrBuf.Append(ToPatternString(curChar.ToString()))
        currencyFlag = True
      End If

      s = m.Groups(SIGN).Value
      If s IsNot Nothing AndAlso s <> EMPTY Then
        ' The first sign marker sets how the sign is read and written. "*" accepts an optional
        ' minus or plus and writes nothing for positives. "-" accepts an optional minus. "+"
        ' requires a minus or plus and writes plus for positives. All three write the minus
        ' character for negatives.
        If Not signFlag Then
          Dim minus As Char = Me.minus
          Dim plus As Char = Me.plus
          If s.Equals("*") AndAlso signGroupNo = -1 Then
            patternStrBuf.Append("([").Append(ToPatternString(minus.ToString()))
            patternStrBuf.Append(ToPatternString(plus.ToString())).Append("]?)")
          ElseIf s.Equals("-") Then
            patternStrBuf.Append("(").Append(ToPatternString(minus.ToString())).Append("?)")
          ElseIf s.Equals("+") Then
            positiveOutBuf.Append(Me.plus)
            patternStrBuf.Append("([").Append(ToPatternString(minus.ToString()))
            patternStrBuf.Append(ToPatternString(plus.ToString())).Append("])")
          End If
          negativeOutBuf.Append(Me.minus)

          signGroupNo = groupCounter
          groupCounter += 1
          signFlag = True
        Else
          ' A second sign marker becomes the secondary minus. It is optional in the regex, written
          ' only in negative output, and required or forbidden by Parse according to the first
          ' sign. A third marker raises 540.
          If signSubFlag Then
            Throw New BRAIllegalArgumentException(540, "符号記号が重複しています。")
          End If
          Dim minusSub As Char = Me.minusSub
          patternStrBuf.Append("(").Append(ToPatternString(minusSub.ToString())).Append("?)")
          negativeOutBuf.Append(Me.minusSub)

          minusSubGroupNo = groupCounter
          groupCounter += 1
          signSubFlag = True
        End If
      End If

      s = m.Groups(UNIT).Value
      If s IsNot Nothing AndAlso s <> EMPTY Then
        If unitFlag Then
          Throw New BRAIllegalArgumentException(540, "単位記号が重複しています。")
        End If

        ' "U" accepts one unit letter or none, and Parse reads the exponent per value; Format
        ' writes no unit here, since exponent stays 0. A fixed letter sets the exponent and is
        ' written and matched literally. Every unit letter outside quotes counts, so text such as
        ' mm in an affix raises the duplicate-unit error.
        If s.Equals("U") Then
          patternStrBuf.Append("([PTGMkmunp%％‰μ]?)")
          unitGroupNo = groupCounter
          groupCounter += 1
        Else
          exponent = GetExponent(s)
          patternStrBuf.Append(ToPatternString(s.ToString()))
          positiveOutBuf.Append(s)
          negativeOutBuf.Append(s)
        End If
        unitFlag = True
      End If
      s = m.Groups(NOMAL_STRING).Value
      ' Any other run of characters is copied to both outputs and matched literally.
      If s IsNot Nothing AndAlso s <> EMPTY Then
        positiveOutBuf.Append(s)
        negativeOutBuf.Append(s)
        patternStrBuf.Append(ToPatternString(s))
      End If
    Next
    Return groupCounter
  End Function

  ''' <summary>
  ''' These shortcuts fetch the cached instance and delegate to it. An invalid pattern throws here
  ''' instead of returning False.
  ''' </summary>
  Public Shared Function Check(ByVal Format As String, ByVal data As String) As Boolean
    Return GetInstance(Format).Check(data)
  End Function

  Public Shared Function Check(ByVal Format As String, ByVal symbols As String, ByVal data As String) As Boolean
    Return GetInstance(Format, symbols).Check(data)
  End Function

  ''' <summary>
  ''' Any exception from InnerCheck gives False: unmatched text, a broken digit limit or a wrong
  ''' sign marker. Nothing as data makes Regex.Match throw, so it also gives False.
  ''' </summary>
  Public Overridable Function Check(ByVal data As String) As Boolean
    Dim ret As Boolean = False
    Try
      InnerCheck(data)
      Return True
    Catch e As Exception
      Return False
    End Try
  End Function

  ''' <summary>
  ''' Runs the same validation as Parse, without converting to Decimal or applying the unit
  ''' exponent.
  ''' </summary>
  Private Sub InnerCheck(ByVal data As String)
    ' Regex.Match returns the first match anywhere, and the parse regex has no anchors. Comparing
    ' the matched text with the whole input is what rejects extra leading or trailing characters.
    Dim m As System.Text.RegularExpressions.Match = ParsePatternObj.Match(data)
    Dim dataMatch As String = m.ToString()
    If data <> dataMatch Then
      Throw New BRAIllegalArgumentException(541)
    End If

    Dim val As String = m.Groups(numericalGroupNo).Value
    val = CheckDigits(val)
    If signGroupNo <> -1 Then
      Dim sign As String = m.Groups(signGroupNo).Value
      If sign Is Nothing Then
        sign = ""
      End If
      Dim minusSubIsNothing As Boolean = False
      If m.Groups(minusSubGroupNo).Value Is Nothing Then
        minusSubIsNothing = True
      Else
        minusSubIsNothing = m.Groups(minusSubGroupNo).Value.Equals("")
      End If
      ' Any captured sign other than the plus character means negative. With the parenthesis set,
      ' "(1,234)" captures "(" as the sign and ")" as the secondary minus and passes. "(1,234"
      ' lacks the secondary minus and "1,234)" has an extra one, so both raise 541.
      If Not sign.Equals("") AndAlso Not sign.Equals(Convert.ToString(plus)) Then
        val = "-" + val
        If minusSubGroupNo <> -1 Then
          Dim minusSub As String = m.Groups(minusSubGroupNo).Value
          If minusSub Is Nothing OrElse minusSub.Equals("") Then
            Throw New BRAIllegalArgumentException(541, "マイナスの補助記号がありません。")
          End If
        End If
      ElseIf minusSubGroupNo <> -1 AndAlso Not minusSubIsNothing Then
        Throw New BRAIllegalArgumentException(541, "マイナスの補助記号が余計です。")
      End If
    End If

  End Sub

  Public Shared Function Parse(ByVal Format As String, ByVal data As String) As Decimal
    Return GetInstance(Format).Parse(data)
  End Function

  Public Shared Function Parse(ByVal Format As String, ByVal symbols As String, ByVal data As String) As Decimal
    Return GetInstance(Format, symbols).Parse(data)
  End Function

  ''' <summary>
  ''' A Nothing argument raises 544. Otherwise the text is validated as in InnerCheck, then
  ''' converted and scaled by the unit exponent.
  ''' </summary>
  Public Overridable Function Parse(ByVal data As String) As Decimal
    If data Is Nothing Then
      Throw New BRAIllegalArgumentException(544)
    End If
    Dim m As System.Text.RegularExpressions.Match = ParsePatternObj.Match(data)
    Dim dataMatch As String = m.ToString()
    If data <> dataMatch Then
      Throw New BRAIllegalArgumentException(541)
    End If

    Dim val As String = m.Groups(numericalGroupNo).Value
    ' CheckDigits strips grouping and rewrites the decimal separator as ".", so "1,234.50" reaches
    ' Decimal.Parse as "1234.50", with "-" prepended below for a negative sign.
    val = CheckDigits(val)
    If signGroupNo <> -1 Then
      Dim sign As String = m.Groups(signGroupNo).Value
      If sign Is Nothing Then
        sign = ""
      End If
      Dim minusSubIsNothing As Boolean = False
      If m.Groups(minusSubGroupNo).Value Is Nothing Then
        minusSubIsNothing = True
      Else
        minusSubIsNothing = m.Groups(minusSubGroupNo).Value.Equals("")
      End If
      If Not sign.Equals("") AndAlso Not sign.Equals(Convert.ToString(plus)) Then
        val = "-" + val
        If minusSubGroupNo <> -1 Then
          Dim minusSub As String = m.Groups(minusSubGroupNo).Value
          If minusSub Is Nothing OrElse minusSub.Equals("") Then
            Throw New BRAIllegalArgumentException(541, "マイナスの補助記号がありません。")
          End If
        End If
      ElseIf minusSubGroupNo <> -1 AndAlso Not minusSubIsNothing Then
        Throw New BRAIllegalArgumentException(541, "マイナスの補助記号が余計です。")
      End If
    End If
    Dim value As Decimal = [Decimal].Parse(val, Globalization.NumberStyles.Any)
    Dim exponent As Integer = 0
    ' A "U" pattern takes the exponent of the captured letter, or 0 when none is present;
    ' otherwise the fixed unit's exponent is used. Under "#,##0U", the text "12k" gives 12 scaled
    ' up by 10^3 to 12000.
    If unitGroupNo <> -1 Then
      Dim unitStr As String = m.Groups(unitGroupNo).Value
      exponent = GetExponent(unitStr)
    Else
      exponent = Me.exponent
    End If

    If exponent > 0 Then
      Return SupportClass.MoveDecimalPointRight(value, exponent)
    Else
      exponent = exponent * -1
      Return SupportClass.MoveDecimalPointLeft(value, exponent)
    End If
  End Function

  ''' <summary>
  ''' Removes the grouping separators, splits at the decimal separator and checks the digit counts
  ''' against the picture, using the monetary pair when the pattern has a currency marker. Under
  ''' "#,##0.00", "12,345.00" has 5 integer digits against a maximum of 4, and "1.5" has 1 decimal
  ''' against a minimum of 2; both raise 541.
  ''' </summary>
  Private Function CheckDigits(ByVal valueStr As String) As String
    Dim integerPart As String = Nothing
    Dim decimalPart As String = Nothing
    Dim retStr As String = Nothing
    Dim groupingSeparatorString As String = Nothing
    Dim decimalSeparatorString As String = Nothing
    If currencyFlag Then
      If IsAlphabet(monetaryGroupingSeparator) Then
        groupingSeparatorString = Convert.ToString(monetaryGroupingSeparator)
      Else
        groupingSeparatorString = Convert.ToString(monetaryGroupingSeparator)
      End If
      decimalSeparatorString = Convert.ToString(monetaryDecimalSeparator)
    Else
      If IsAlphabet(groupingSeparator) Then
        groupingSeparatorString = Convert.ToString(groupingSeparator)
      Else
        groupingSeparatorString = Convert.ToString(groupingSeparator)
      End If
      decimalSeparatorString = Convert.ToString(decimalSeparator)
    End If

    retStr = valueStr.Replace(groupingSeparatorString, "")

    Dim st As SupportClass.Tokenizer = New SupportClass.Tokenizer(retStr, decimalSeparatorString)
    integerPart = st.NextToken()

    If st.HasMoreTokens = True Then
      decimalPart = st.NextToken()
      retStr = integerPart + "." + decimalPart
    Else
      decimalPart = ""
    End If

    Dim integerPartLength As Integer = integerPart.Length
    Dim decimalPartLength As Integer = decimalPart.Length

    If integerPartLength > Me.maxDigit Then
      Throw New BRAIllegalArgumentException(541, "整数部の桁数が最大桁数を超えています。")
    End If
    If integerPartLength < Me.minDigit Then
      Throw New BRAIllegalArgumentException(541, "整数部の桁数が最小桁数を下回っています。")
    End If
    If decimalPartLength > Me.decimalMaxDigit Then
      Throw New BRAIllegalArgumentException(541, "小数部の桁数が最大桁数を超えています。")
    End If
    If decimalPartLength < Me.decimalMinDigit Then
      Throw New BRAIllegalArgumentException(541, "小数部の桁数が最小桁数を下回っています。")
    End If

    Return retStr
  End Function

  Public Shared Function Format(ByVal _format As String, ByVal decimalValue As Decimal) As String
    Return GetInstance(_format).Format(decimalValue)
  End Function

  Public Shared Function Format(ByVal _format As String, ByVal symbols As String, ByVal decimalValue As Decimal) As String
    Return GetInstance(_format, symbols).Format(decimalValue)
  End Function

  Public Shared Function Format(ByVal _format As String, ByVal decimalValue As Decimal, ByVal roundingMode As Integer) As String
    Return GetInstance(_format).Format(decimalValue, roundingMode)
  End Function

  Public Shared Function Format(ByVal _format As String, ByVal symbols As String, ByVal decimalValue As Decimal, ByVal roundingMode As Integer) As String
    Return GetInstance(_format, symbols).Format(decimalValue, roundingMode)
  End Function

  Public Overridable Function Format(ByVal decimalValue As Decimal) As String
    ' Uses half-up rounding when no mode is given.
    Return Format(decimalValue, ROUND_HALF_UP)
  End Function

  Public Overridable Function Format(ByVal decimalValue As Decimal, ByVal roundingMode As Integer) As String
    If roundingMode <> ROUND_UP AndAlso roundingMode <> ROUND_DOWN AndAlso roundingMode <> ROUND_HALF_UP AndAlso roundingMode <> ROUND_HALF_EVEN Then
      Throw New BRAIllegalArgumentException(545)
    End If
    Dim tempExponent As Integer = 0
    ' Scales opposite to Parse. Under "#,##0k", 12345 becomes 12.345 here; with no decimal places
    ' allowed, that is rounded to 12 and written as "12k".
    tempExponent = exponent
    If tempExponent > 0 Then
      decimalValue = SupportClass.MoveDecimalPointLeft(decimalValue, tempExponent)
    Else
      tempExponent = tempExponent * -1
      decimalValue = SupportClass.MoveDecimalPointRight(decimalValue, tempExponent)
    End If

    Dim buf As System.Text.StringBuilder = FormatNumber(decimalValue, roundingMode)
    Return buf.ToString()
  End Function

  ''' <summary>
  ''' Counts the decimals the value carries, rounds to the picture's limits and trims surplus zeros.
  ''' It then splits integer and decimal digits, checks or pads the integer width, inserts
  ''' separators and wraps the result in the affixes matching the sign.
  ''' </summary>
  Private Function FormatNumber(ByVal decimalValue As Decimal, ByVal roundingMode As Integer) As System.Text.StringBuilder
    Dim isPositive As Boolean = True
    Dim decimalPartLength As Integer = 0
    Dim MINIMUM_INTEGER_PART_DIGIT As Integer = 2
    Dim absoluteValue As Decimal = System.Math.Abs(decimalValue)
    ' intPart holds the fractional part of the absolute value. Its text, such as "0.25", minus the
    ' two characters "0." gives the decimal count 2. Decimal keeps its scale, so 1.50 counts 2.
    Dim intPart As [Decimal] = [Decimal].Subtract(absoluteValue, [Decimal].Truncate(absoluteValue))
    Dim tempStr As String = intPart.ToString()
    If tempStr.Length <> 0 AndAlso (CInt([Decimal].Compare(intPart, 0D)) <> 0 OrElse Me.decimalMinDigit <> 0) Then
      decimalPartLength = tempStr.Length - MINIMUM_INTEGER_PART_DIGIT
    Else
      decimalPartLength = 0
    End If

    Try
      ' Too few decimals are raised to decimalMinDigit with half-up rounding, whatever the mode.
      ' Too many are cut to decimalMaxDigit using the chosen mode. Arithmetic errors such as
      ' overflow become 543.
      If decimalPartLength < Me.decimalMinDigit Then
        decimalPartLength = Me.decimalMinDigit
        decimalValue = BRANumberRound.RoundHalfUp(decimalValue, decimalPartLength)
      ElseIf decimalPartLength > Me.decimalMaxDigit Then
        decimalPartLength = Me.decimalMaxDigit
        Select Case roundingMode
          Case ROUND_UP
            decimalValue = BRANumberRound.RoundUp(decimalValue, decimalPartLength)
          Case ROUND_DOWN
            decimalValue = BRANumberRound.RoundDown(decimalValue, decimalPartLength)
          Case ROUND_HALF_UP
            decimalValue = BRANumberRound.RoundHalfUp(decimalValue, decimalPartLength)
          Case ROUND_HALF_EVEN
            decimalValue = BRANumberRound.RoundHalfEven(decimalValue, decimalPartLength)
          Case Else
            'デフォルトの型が無いため何もしない
        End Select
      End If
    Catch e As ArithmeticException
      Throw New BRAIllegalArgumentException(543, Nothing, e)
    End Try

    Dim numString As String = decimalValue.ToString()
    Dim lenBeforeCutZero As Integer = numString.Length
    If CInt([Decimal].Compare(intPart, 0D)) = 0 AndAlso (Me.decimalMinDigit = 0) Then
      lenBeforeCutZero -= (tempStr.Length - 1)
    End If
    Dim dotCol As Integer = numString.IndexOf("."c)
    If dotCol <> -1 Then
      Dim integerPart As String = numString.Substring(0, dotCol)
      Dim decimalPart As String = numString.Substring(dotCol + 1)

      ' 末尾のゼロ無し文字列を検索
      Dim lenAfterDot As Integer = decimalPart.Length
      ' Strips trailing zeros, but never below decimalMinDigit: under "0.0#", 1.50 becomes "1.5"
      ' and 1.00 becomes "1.0". lenBeforeCutZero then holds the trimmed length.
      If Me.decimalMinDigit <= lenAfterDot Then
        Dim cutZeroLength As Integer = 0
        For i As Integer = lenAfterDot - 1 To Me.decimalMinDigit Step -1
          If decimalPart.Chars(i) = "0"c Then
            cutZeroLength = cutZeroLength + 1
          Else
            Exit For
          End If
        Next
        decimalPart = decimalPart.Substring(0, (lenAfterDot - cutZeroLength))
        tempStr = decimalPart
        decimalPartLength = tempStr.Length
        If decimalPartLength = 0 Then
          numString = integerPart
        Else
          numString = integerPart & "." & tempStr
        End If
        lenBeforeCutZero = numString.Length
      End If
    End If
    Dim positiveDigit As Integer = 0
    Dim positiveStrBuf As System.Text.StringBuilder = Nothing
    Dim decimalPartStrBuf As System.Text.StringBuilder = Nothing
    ' Splits numString by length arithmetic, skipping the leading "-" of negatives. For -1234.5
    ' the length is 7 with one decimal, so positiveDigit is 7-1-2=4, giving integer "1234" and
    ' decimals "5".
    If System.Math.Sign(decimalValue) = -1 Then
      If decimalPartLength = 0 Then
        positiveDigit = lenBeforeCutZero - decimalPartLength - 1
      Else
        positiveDigit = lenBeforeCutZero - decimalPartLength - 2
        decimalPartStrBuf = New System.Text.StringBuilder(numString.Substring(positiveDigit + 2))
      End If
      positiveStrBuf = New System.Text.StringBuilder(numString.Substring(1, positiveDigit + 1 - 1))
    Else
      If decimalPartLength = 0 Then
        positiveDigit = lenBeforeCutZero
      Else
        positiveDigit = lenBeforeCutZero - decimalPartLength - 1
        decimalPartStrBuf = New System.Text.StringBuilder(numString.Substring(positiveDigit + 1))
      End If
      positiveStrBuf = New System.Text.StringBuilder(numString.Substring(0, positiveDigit))
    End If

    ' More integer digits than the picture has places raises 542, as with 12345 under "#,##0".
    ' Fewer than minDigit are zero-padded, so 7 under "000" gives "007".
    If positiveDigit > Me.maxDigit Then
      Throw New BRAIllegalArgumentException(542)
    End If

    If positiveDigit < Me.minDigit Then
      Dim buf As System.Text.StringBuilder = New System.Text.StringBuilder()
      Dim count As Integer = Me.minDigit - positiveDigit
      For i As Integer = 0 To count - 1
        buf.Append("0"c)
      Next
      buf.Append(positiveStrBuf)
      positiveStrBuf = buf
      positiveDigit = Me.minDigit
    End If

    Dim resultBuf As System.Text.StringBuilder = Nothing
    Dim groupingSeparator As Char = Me.groupingSeparator
    Dim decimalSeparator As Char = Me.decimalSeparator
    ' A currency marker in the pattern switches both separators to the monetary pair, matching the
    ' pair the parse regex was built with.
    If currencyFlag Then
      groupingSeparator = Me.monetaryGroupingSeparator
      decimalSeparator = Me.monetaryDecimalSeparator
    End If
    ' Separators are inserted from the right. Inserting at i leaves the positions to its left
    ' unchanged, so "1234567" with size 3 gets a separator at 4 and then at 1, giving "1,234,567".
    If positiveDigit > Me.groupingSize AndAlso Me.groupingSize <> 0 Then
      Dim i As Integer = positiveDigit - Me.groupingSize
      While i > 0
        positiveStrBuf.Insert(i, groupingSeparator)
        i = i - Me.groupingSize
      End While
    End If
    resultBuf = positiveStrBuf
    If decimalPartStrBuf IsNot Nothing Then
      ' Decimal groups are counted from the decimal separator: with size 3, "12345" becomes
      ' "123,45", the shape the parse regex accepts.
      If decimalPartLength > Me.groupingSize AndAlso Me.groupingSize <> 0 Then
        decimalPartStrBuf = SupportClass.ReverseString(decimalPartStrBuf)
        Dim i As Integer = decimalPartLength - Me.groupingSize
        While i > 0
          decimalPartStrBuf.Insert(i, groupingSeparator)
          i = i - Me.groupingSize
        End While
        decimalPartStrBuf = SupportClass.ReverseString(decimalPartStrBuf)
      End If
      resultBuf.Append(decimalSeparator).Append(decimalPartStrBuf)
    End If
    isPositive = True
    ' The sign of the rounded value picks the affix pair, since the digits above never include a
    ' minus.
    If System.Math.Sign(decimalValue) = -1 Then
      isPositive = False
    End If
    If isPositive = True Then
      Return resultBuf.Insert(0, positivePrefixString).Append(positiveSuffixString)
    Else
      Return resultBuf.Insert(0, negativePrefixString).Append(negativeSuffixString)
    End If
  End Function

  ''' <summary>
  ''' Parses with the source pattern and formats with the target pattern. Overloads without symbols
  ''' use the default set on both sides, and the rounding mode defaults to half-up.
  ''' </summary>
  Public Shared Function ChangeFormat(ByVal fromFormat As String, ByVal data As String, ByVal toFormat As String) As String
    Return GetInstance(toFormat).ChangeFormatFrom(fromFormat, data)
  End Function

  Public Shared Function ChangeFormat(ByVal fromFormat As String, ByVal data As String, ByVal toFormat As String, ByVal roundingMode As Integer) As String
    Return GetInstance(toFormat).ChangeFormatFrom(fromFormat, data, roundingMode)
  End Function

  Public Shared Function ChangeFormat(ByVal fromFormat As String, ByVal fromSymbols As String, ByVal data As String, ByVal toFormat As String, ByVal toSymbols As String) As String
    Return GetInstance(toFormat, toSymbols).ChangeFormatFrom(fromFormat, fromSymbols, data, ROUND_HALF_UP)
  End Function

  Public Shared Function ChangeFormat(ByVal fromFormat As String, ByVal fromSymbols As String, ByVal data As String, ByVal toFormat As String, ByVal toSymbols As String, ByVal roundingMode As Integer) As String
    Dim originalVal As [Decimal] = GetInstance(fromFormat, fromSymbols).Parse(data)
    Return GetInstance(toFormat, toSymbols).Format(originalVal, roundingMode)
  End Function

  ''' <summary>
  ''' The instance this is called on is the target format; the source pattern comes from the cache.
  ''' </summary>
  Public Overridable Function ChangeFormatFrom(ByVal fromFormat As String, ByVal data As String) As String
    Dim originalVal As [Decimal] = GetInstance(fromFormat).Parse(data)
    Return Format(originalVal)
  End Function

  Public Overridable Function ChangeFormatFrom(ByVal fromFormat As String, ByVal data As String, ByVal roundingMode As Integer) As String
    Dim originalVal As [Decimal] = GetInstance(fromFormat).Parse(data)
    Return Format(originalVal, roundingMode)
  End Function

  Public Overridable Function ChangeFormatFrom(ByVal fromFormat As String, ByVal fromSymbols As String, ByVal data As String) As String
    Dim originalVal As [Decimal] = GetInstance(fromFormat, fromSymbols).Parse(data)
    Return Format(originalVal)
  End Function

  Public Overridable Function ChangeFormatFrom(ByVal fromFormat As String, ByVal fromSymbols As String, ByVal data As String, ByVal roundingMode As Integer) As String
    Dim originalVal As [Decimal] = GetInstance(fromFormat, fromSymbols).Parse(data)
    Return Format(originalVal, roundingMode)
  End Function

  ''' <summary>
  ''' True only for ASCII letters a to z and A to Z.
  ''' </summary>
  Private Function IsAlphabet(ByVal c As Char) As Boolean
    If "a"c <= c AndAlso c <= "z"c Then
    ElseIf "A"c <= c AndAlso c <= "Z"c Then
    Else
      Return False
    End If
    Return True
  End Function

  ''' <summary>
  ''' Maps the first character of a unit to a power of ten: percent is -2, per-mille -3, and micro
  ''' is written "u" or "μ". Empty or unrecognized text gives 0.
  ''' </summary>
  Private Function GetExponent(ByVal unitStr As String) As Integer
    Dim exp As Integer = 0
    If unitStr Is Nothing OrElse unitStr.Equals("") Then
      Return exp
    Else
      Select Case unitStr.Chars(0)
        Case "%"c, "％"c
          exp = -2
        Case "k"c
          exp = 3
        Case "M"c
          exp = 6
        Case "G"c
          exp = 9
        Case "T"c
          exp = 12
        Case "P"c
          exp = 15

        Case "m"c
          exp = -3
        Case "u"c, "μ"c
          exp = -6
        Case "n"c
          exp = -9
        Case "p"c
          exp = -12
        Case "‰"c
          exp = -3

      End Select
    End If
    Return exp
  End Function

End Class
