' Formats Decimal values as text and parses text back to Decimal, following a picture string such
' as "-#,##0.00" with an optional prefix and suffix, and an eight-character set of sign and
' separator symbols. GetInstance keeps one instance per format-plus-symbols key. The constructor
' stores the symbols, then Initialize splits the picture into prefix, number and suffix. It
' records digit limits and the sign, currency and unit settings in fields, and compiles a parse
' regex whose capture-group numbers it keeps. Parse and Check match input against that regex,
' strip separators, enforce the digit limits and the pairing of the sign marks. Format rounds,
' trims and pads the digits, inserts separators and wraps the result in the prefix and suffix. No
' public method writes a field after construction, so each cached instance is shared by every
' caller using the same key.
Imports System.Text
Imports System.Text.RegularExpressions
Imports Cylelix.BRA.BRABox.Common

Public Class BRANumberFormatNC
    
    Private Sub New()
    End Sub
    
    '/**
    ' * このクラスのインスタンスを生成します．
    ' *
    ' * @param Format 数値をフォーマットするための書式設定文字列
    ' */
    Private Sub New(ByVal Format As String, _
                    ByVal symbols As String)
        
        ' 記号指定文字列チェックルーチン
        If symbols IsNot Nothing Then
            ' symbols must be exactly eight characters. By position they are: plus, minus, second
            ' (closing) minus, grouping separator, decimal separator, currency symbol, monetary
            ' grouping separator and monetary decimal separator. With Nothing the field defaults
            ' are kept; they equal DEFAULT_SYMBOLS. For example, MINUS_PARENTHESIS_SYMBOLS sets
            ' minus to "(" and minusSub to ")".
            If symbols.Length <> 8 Then
                Throw New BRAIllegalArgumentException(546, symbols + ": 記号指定文字列に過不足があります。")
            Else
                plus                     = symbols.Chars(0)
                minus                    = symbols.Chars(1)
                minusSub                 = symbols.Chars(2)
                groupingSeparator        = symbols.Chars(3)
                decimalSeparator         = symbols.Chars(4)
                currencySymbol           = symbols.Chars(5)
                monetaryGroupingSeparator= symbols.Chars(6)
                monetaryDecimalSeparator = symbols.Chars(7)
                
                ' CheckDigits removes every grouping separator before it splits on the decimal
                ' separator. If both were the same character, the decimal point would already be
                ' gone, so such sets are rejected here.
                If groupingSeparator = decimalSeparator Then
                    Throw New BRAIllegalArgumentException(546, symbols + ": 桁区切り文字と小数区切り文字に同じ記号が使用されています。")
                ElseIf monetaryGroupingSeparator = monetaryDecimalSeparator Then
                    Throw New BRAIllegalArgumentException(546, symbols + ": 金額用表示用の桁区切り文字と小数区切り文字に同じ記号が使用されています。")
                End If
            End If
        End If
        
        ' Must run after the symbol fields are set, because the prefix and suffix texts and the
        ' parse regex built there contain these characters.
        Initialize(Format)
    End Sub
    
    ''' <summary>
    ''' The regex is anchored at both ends. The prefix and suffix are made of quoted text, doubled
    ''' quotes or any character other than quote, '#', '0', '.' and ','. The number part needs at
    ''' least one '0' in the integer part and allows ',' only there. Its optional fraction starts
    ''' with '0's or a single '#' and may be followed by more '#'s. For example "#,##0.00" and
    ''' "'No.'000" match, while "#.00" fails because no '0' comes before the point.
    ''' </summary>
    Private Const Format_PATTERN As String =
        "^((('[^']+')|('')|[^'#0\.,])*)" &             ' Prefix
        "(((#+,)*#*)(0+,)*0+(\.(0+|#)(#*))?)" &        ' formatPattern
        "((('[^']+')|('')|[^'#0\.,])*)$"               ' Suffix
    
    Private Shared FormatPatternObj As Regex = New Regex(Format_PATTERN)
        
    ''' <summary>
    ''' Group numbers inside Format_PATTERN: 1 is the whole prefix, 5 the whole number part and 12
    ''' the whole suffix. The gaps are the nested groups, four in the prefix and seven in the number
    ''' part, counting the part itself.
    ''' </summary>
    Private Const PREFIX  As Integer = 1
    Private Const NUMBER  As Integer = PREFIX + 4
    Private Const SUFFIX  As Integer = NUMBER + 7
    
    ''' <summary>
    ''' Splits a prefix or suffix into tokens; each alternative is one capture group: a doubled
    ''' quote, a quoted literal, '$', a sign '+', '-' or '*', one unit letter, or a run of other
    ''' text. Unit letters are excluded from plain text, so any of them outside quotes counts as a
    ''' unit. Text such as "mm" must therefore be quoted, or the second letter is rejected as a
    ''' duplicate unit.
    ''' </summary>
    Private Const PREFIX_SUFFIX_PATTERN As String = "('')|('[^']+')|(\$)|([\+\-\*])|([UPTGMkmunp%％‰μ])|([^'\$UPTGMkmunp%％‰μ\+\-\*]+)"
    
    Private Shared searchPatternObj As Regex = New Regex(PREFIX_SUFFIX_PATTERN)
        
    ''' <summary>
    ''' Group numbers of the alternatives in PREFIX_SUFFIX_PATTERN, in the order they appear there.
    ''' </summary>
    Private Const SINGLE_QUOTATION As Integer =  1
    Private Const ESCAPE           As Integer =  2
    Private Const CURRENCY         As Integer =  3
    Private Const SIGN             As Integer =  4
    Private Const UNIT             As Integer =  5
    Private Const NOMAL_STRING     As Integer =  6
        
    Private Const EMPTY As String = ""
    Private Const YEN   As String = "\"
    
    ''' <summary>
    ''' Cache of built instances, keyed by the format with the symbols appended; entries are never
    ''' removed.
    ''' </summary>
    Private Shared instanceMap As Hashtable = New Hashtable
    
    ''' <summary>
    ''' Symbol characters, overwritten by the constructor from a symbols string. The monetary pair
    ''' replaces the plain separators when the format contains '$'.
    ''' </summary>
    Private plus                      As Char = "+"c
    Private minus                     As Char = "-"c
    Private minusSub                  As Char = "-"c
    Private groupingSeparator         As Char = ","c
    Private decimalSeparator          As Char = "."c
    Private currencySymbol            As Char = "\"c

    Private monetaryGroupingSeparator As Char = ","c
    Private monetaryDecimalSeparator  As Char = "."c

    ''' <summary>
    ''' Limits taken from the number part. maxDigit counts every '#' and '0' of the integer part;
    ''' minDigit counts the positions from its first '0' on. The decimal pair holds the fraction
    ''' length and the position after its last '0'. groupingSize is the digit count after the last
    ''' ','. exponent is the power of ten of a fixed unit letter, 0 if there is none.
    ''' </summary>
    Private maxDigit                  As Integer = 0
    Private decimalMaxDigit           As Integer = 0
    Private minDigit                  As Integer = 0
    Private decimalMinDigit           As Integer = 0
    Private groupingSize              As Integer = 0
    Private exponent                  As Integer = 0
    ''' <summary>
    ''' Built by Initialize; it is not anchored, so Parse and InnerCheck compare the match with the
    ''' whole input.
    ''' </summary>
    Private ParsePatternObj           As Regex = Nothing
    
    ''' <summary>
    ''' Texts placed around the formatted digits. The negative ones differ from the positive ones
    ''' only by the sign characters.
    ''' </summary>
    Private positivePrefixString      As String = Nothing
    Private positiveSuffixString      As String = Nothing
    Private negativePrefixString      As String = Nothing
    Private negativeSuffixString      As String = Nothing
    
    ''' <summary>
    ''' Capture-group numbers in ParsePatternObj for the first sign, the number, a 'U' unit and the
    ''' second minus. A value of -1 means the format has no such element.
    ''' </summary>
    Private signGroupNo               As Integer = -1
    Private numericalGroupNo          As Integer = -1
    Private unitGroupNo               As Integer = -1
    Private minusSubGroupNo           As Integer = -1
    
    ''' <summary>
    ''' Set while the prefix and then the suffix are read, and shared by both. So the whole format
    ''' may hold one currency mark, one unit and at most two sign characters.
    ''' </summary>
    Private currencyFlag              As Boolean = False
    Private signFlag                  As Boolean = False
    Private signSubFlag               As Boolean = False
    Private unitFlag                 As Boolean = False

    ''' <summary>
    ''' Next free group number while Initialize builds ParsePatternObj. It starts at 1 because group
    ''' 0 is the whole match.
    ''' </summary>
    Private groupCounter              As Integer = 1

    '/**
    ' * 書式設定文字列が正しいかどうかを判定します．
    ' *
    ' * @param Format 数値をフォーマットするための書式設定文字列
    ' * @return 書式設定文字列が正しい場合は True
    ' */
    Public Shared Function CheckFormat(ByVal Format As String) As Boolean
        Dim returnFlg As Boolean = True
        ' Any exception counts as invalid, including a null or empty format and a bad symbols
        ' string. A valid format stays in the cache afterwards.
        Try
            GetInstance(Format)
        Catch ex As Exception
            returnFlg = False
        End Try
        Return returnFlg
    End Function
    
    Public Shared Function CheckFormat(ByVal Format As String, _
                                       ByVal symbols As String) As Boolean
        Dim returnFlg As Boolean = True
        Try
            GetInstance(Format, symbols)
        Catch ex As Exception
            returnFlg = False
        End Try
        Return returnFlg
    End Function

    Public Shared Function GetInstance(ByVal Format As String) As BRANumberFormatNC
        ' Nothing keeps the default characters, but it is a different cache key from passing
        ' DEFAULT_SYMBOLS, so the two calls build separate but equal instances.
        Return GetInstance(Format, Nothing)
    End Function
    
    Public Shared Function GetInstance(ByVal Format As String, _
                                       ByVal symbols As String) As BRANumberFormatNC
        ' フォーマット文字列チェック
        If Format Is Nothing Then Throw New BRAIllegalArgumentException(540, "フォーマットとしてnullを許容しておりません。")
        
        ' The key is the format followed by the symbols, if any; "#,##0" with "+--,.\,." gives
        ' "#,##0+--,.\,.".
        Dim __tmpBuf As StringBuilder = New StringBuilder(Format)
        If symbols IsNot Nothing Then
            __tmpBuf.Append(symbols)
        End If
        
        Dim tmpStr As String = __tmpBuf.ToString
        ' The first lookup takes no lock. Hashtable supports reads alongside a single writer, and
        ' every write happens inside the SyncLock below.
        Dim __instance As BRANumberFormatNC = CType(instanceMap(tmpStr), BRANumberFormatNC)
        
        '
        '  ロジック解説
        '  (1) 例えばフォーマット文字列に対するインスタンスが既にインスタンスマップにある場合、
        '       __instanceは null以外の値を持つことになるので、synchronized直後にelse内のロジックが取り出されてしまう
        '         -> この場合は何もロジックが実行されることなく__instanceが返されることになる
        '  (2) synchronizedブロックに対する割り込みが発生したとき
        '       a) 別のインスタンスがインスタンスマップにない場合（つまり＊初めての生成指示時＊真ん中のelse内が実行されるタイミング[if母体]）、
        '           Aスレッドのsynchronizedブロック内が完全に実行され、インスタンスがインスタンスマップに登録された後と
        '           Bスレッドのsynchronizedブロック内が実行され始まるまでの間に処理を同作→この辺でちょこっとおかしなことがおきそう
        '             例）Aスレッドの生成指示とBスレッドの生成指示が同時に発生した場合、Bスレッドはインスタンスマップにインスタンスが
        '                 なにも登録されていないにも関わらず、インスタンスマップから同じインスタンスをもつオブジェクトを取り出してしまう
        '       b) 多重割り込みが発生した場合
        '           例) (2a)のケースにおいて、Aスレッドの生成指示とBスレッドの生成指示が発生した後でCスレッドの生成指示が
        '               発行された場合。
        '           2つの可能性が発生する
        '           a)は既にインスタンスマップにインスタンスが登録されたあとに1つめのifにより取り出される可能性もある
        '           b)は呼ばれた２つ目以降のスレッドはインスタンスマップにインスタンスが登録されていないにも関わらず、インスタンス生成を停止する
        '               そして最終的にインスタンスマップにはインスタンスが２つ以上存在することになる
        '
        '         この問題を解決するためには、synchronizedブロック内に先ほどのif文を置いて再チェックをすればよい
        If __instance Is Nothing Then    ' 1つめのif
            ' Construction and insertion happen together under the lock, so a constructor that
            ' throws leaves nothing in the map and the exception reaches the caller.
            SyncLock GetType(BRANumberFormatNC)
                __instance = CType(instanceMap(tmpStr), BRANumberFormatNC)
                If __instance Is Nothing Then    ' 2つめのif   
                    __instance = New BRANumberFormatNC(Format, symbols)
                    instanceMap(tmpStr) = __instance
                End If
            End SyncLock
        End If
        
        Return __instance
    End Function
    
    '/**
    ' * 指定された書式文字列について初期化を行います
    ' *
    ' * @param FormatStr フォーマットの書式文字列
    ' */
    Private Sub Initialize(ByVal FormatStr As String)
        '設定文字列チェック
        
        If FormatStr.Equals(EMPTY) Then
            Throw New BRAIllegalArgumentException(540, "フォーマットとして空文字列を許容しておりません。")
        End If
        
        ' A format that does not match Format_PATTERN as a whole is rejected with the format
        ' itself as the message.
        Dim FormatPatternMatch As Match = FormatPatternObj.Match(FormatStr)
        If Not FormatPatternMatch.Success Then
            Throw New BRAIllegalArgumentException(540, FormatStr)
        End If

        ' For "'Rate'0.00%" this gives prefix "'Rate'", number "0.00" and suffix "%".
        Dim prefixStr  As String = FormatPatternMatch.Groups(PREFIX).Value
        Dim numberStr  As String = FormatPatternMatch.Groups(NUMBER).Value
        Dim suffixStr  As String = FormatPatternMatch.Groups(SUFFIX).Value
        
        Dim parsePatternStrBuf As New StringBuilder
        Dim positivePrefixStrBuf As New StringBuilder
        Dim negativePrefixStrBuf As New StringBuilder
        Dim positiveSuffixStrBuf As New StringBuilder
        Dim negativeSuffixStrBuf As New StringBuilder
        Dim prefixPatternBuf As New StringBuilder
        Dim suffixPatternBuf As New StringBuilder
        
        Dim numberPaternStrBuf  As New StringBuilder

        '変数を初期化
        groupCounter = EntryNotNumberElements(prefixStr,positivePrefixStrBuf,negativePrefixStrBuf,prefixPatternBuf, groupCounter)
        positivePrefixString = positivePrefixStrBuf.ToString
        negativePrefixString = negativePrefixStrBuf.ToString
        ' The number part gets the next group. Its regex adds five groups: the whole number, the
        ' integer digits or repeated separator block, the fraction wrapper, the fraction digits
        ' and a single digit. The suffix groups therefore start five later.
        numericalGroupNo = groupCounter
        groupCounter = groupCounter + 5
        groupCounter = EntryNotNumberElements(suffixStr,positiveSuffixStrBuf,negativeSuffixStrBuf,suffixPatternBuf, groupCounter)
        positiveSuffixString = positiveSuffixStrBuf.ToString
        negativeSuffixString = negativeSuffixStrBuf.ToString
        ' Runs after both the prefix and the suffix, so currencyFlag already reflects a '$' in
        ' either part and picks the monetary separators for the number regex.
        Call EntryNumberElement(numberStr, numberPaternStrBuf)

        ' The order must match the group numbers given above: prefix groups, then the number, then
        ' the suffix.
        parsePatternStrBuf.Append(prefixPatternBuf)
        parsePatternStrBuf.Append(numberPaternStrBuf)
        parsePatternStrBuf.Append(suffixPatternBuf)
        
        ParsePatternObj = New Regex(parsePatternStrBuf.ToString)

    End Sub

    '/**
    ' *数値部を設定する
    ' *
    ' * @param numberStr 書式設定文字列
    ' * @param numericPatternStrBuf 正規表現文字列を格納するバッファ
    ' */
    Private Sub EntryNumberElement(ByVal numberStr As String, _
                                     ByVal numericPatternStrBuf As StringBuilder)
        
        '小数点と区切り文字の判定
        Dim groupSpuatorStr  As String = Nothing
        Dim decimalStr   As String  = Nothing

        ' A '$' anywhere in the format switches this number to the monetary separators;
        ' CheckDigits and FormatNumber make the same choice.
        If currencyFlag Then
            groupSpuatorStr = Convert.ToString(monetaryGroupingSeparator)
            decimalStr = Convert.ToString(monetaryDecimalSeparator)
        Else
            groupSpuatorStr = Convert.ToString(groupingSeparator)
            decimalStr = Convert.ToString(decimalSeparator)
        End If

        Dim numberWholeStr    As String
        Dim numberDecimalStr  As String

        ' The text before the '.' is the integer part, and the text after it, if any, is the
        ' fraction.
        Dim st As New SupportClass.Tokenizer(numberStr, ".")
        numberWholeStr   = st.NextToken
        numberDecimalStr = Nothing
        If st.HasMoreTokens Then
           numberDecimalStr = st.NextToken
        End If

        '桁区切りの桁数を求める
        Dim IndexLast        As Integer

        ' "#,##0" gives 5 - 1 - 1 = 3. Without a comma, groupingSize stays 0 and the integer
        ' accepts any run of digits.
        IndexLast = numberWholeStr.LastIndexOf(","c)
        If IndexLast <> -1 Then
           groupingSize = numberWholeStr.Length - IndexLast - 1
        End If

        '整数部と小数部の桁数を決める
        numberWholeStr = numberWholeStr.Replace(",", "")

        ' For "#,##0" this gives maxDigit 4 and minDigit 4 - 3 = 1; "000" gives 3 and 3.
        maxDigit    = numberWholeStr.Length
        minDigit    = maxDigit - numberWholeStr.IndexOf("0"c)

        If numberDecimalStr IsNot Nothing Then
            numberDecimalStr = numberDecimalStr.Replace(",", "")
            decimalMaxDigit = numberDecimalStr.Length
            ' ".00##" gives a maximum of 4 and a minimum of 2. ".#" gives 1 and 0, since
            ' LastIndexOf returns -1.
            decimalMinDigit = numberDecimalStr.LastIndexOf("0"c) + 1
        End If

        '正規表現文字列の作成

        numericPatternStrBuf.Append("(")

        If groupingSize = 0 Then
           numericPatternStrBuf.Append("(\d+)")
        Else
           ' Appends groupingSize - 1 optional digits, so the first block has from one to
           ' groupingSize digits.
           For i As Integer = 0 To groupingSize - 1 - 1
               numericPatternStrBuf.Append("\d?")
           Next
           numericPatternStrBuf.Append("\d(")
           numericPatternStrBuf.Append(ToPatternString(groupSpuatorStr))
           numericPatternStrBuf.Append("\d{")
           numericPatternStrBuf.Append(groupingSize)
           numericPatternStrBuf.Append("})*")
        End If


        ' The fraction accepts any number of digits; CheckDigits enforces the limits afterwards.
        numericPatternStrBuf.Append("(")
        numericPatternStrBuf.Append(ToPatternString(decimalStr))
        numericPatternStrBuf.Append("((\d)+))?)")
    End Sub


    '/**
    ' *文字列をシリアル化された正規表現文字列に変換
    ' *
    ' * @param sourceString 変換する文字列
    ' * @return シリアル化された正規表現文字列
    ' */
    Friend Function ToPatternString(ByVal sourceString As String) As String
        Dim patternString     As New StringBuilder

        For i As Integer = 0 To sourceString.Length - 1
            Dim bytes As Byte() = System.Text.Encoding.Unicode.GetBytes(sourceString.Chars(i).ToString)
            patternString.Append("\u")
            Dim strTmp   As String = Convert.ToString(bytes(1), 16)
            If strTmp.Length = 1 Then
               patternString.Append("0")
            End If
            patternString.Append(strTmp)
            strTmp = Convert.ToString(bytes(0), 16)
            If strTmp.Length = 1 Then
               patternString.Append("0")
            End If
            patternString.Append(strTmp)

        Next

        Return patternString.ToString
    End Function

    '/**
    ' * フォーマット文字列を設定する
    ' *
    ' * @param notNumberPart 書式設定文字列
    ' * @param positiveOutBuf  プラス書式文字列を格納するバッファ
    ' * @param negativeOutBuf  マイナス書式文字列を格納するバッファ
    ' * @param PatternStrBuf  正規表現文字列を格納するバッファ
    ' * @param groupCounter  グループカウンタ
    ' * @return 指定されているグループ数の合計
    ' */
    Private Function EntryNotNumberElements(ByVal notNumberPart As String, _
                                              ByVal positiveOutBuf As StringBuilder, _
                                              ByVal negativeOutBuf As StringBuilder, _
                                              ByVal PatternStrBuf As StringBuilder, _
                                              ByVal groupCounter As Integer) As Integer

        '書式設定文字列がnullの場合、何もせず返す
        If notNumberPart Is Nothing Then
            Return groupCounter
        End If
        ' Each token fills exactly one of the six groups. The blocks below test them in turn, add
        ' output text to both buffers and an escaped piece to the regex, and advance groupCounter
        ' only for capture groups they add.
        Dim mc As MatchCollection = searchPatternObj.Matches(notNumberPart)

        Dim _groupStr As String = Nothing

        Dim literal   As String
        Dim sign      As Char

        For Each m0 As Match In mc

            '前置引用符を処理
            _groupStr = m0.Groups(ESCAPE).Value
            If (_groupStr IsNot Nothing) AndAlso (_groupStr <> EMPTY) Then
                ' Strips the surrounding quotes: "'No.'" puts "No." in both outputs and the
                ' pattern.
                literal = _groupStr.Substring(1, _groupStr.Length - 1 - 1)
                positiveOutBuf.Append(literal)
                negativeOutBuf.Append(literal)
                PatternStrBuf.Append(ToPatternString(literal))
            End If

            '一重引用符を処理
            _groupStr = m0.Groups(SINGLE_QUOTATION).Value
            If (_groupStr IsNot Nothing) AndAlso (_groupStr <> EMPTY) Then
                ' A doubled quote stands for one literal quote. It goes into the regex unescaped
                ' because a quote has no regex meaning.
                positiveOutBuf.Append("'"c)
                negativeOutBuf.Append("'"c)
                PatternStrBuf.Append("'"c)
            End If

            '通貨フラグ内容の変換
            _groupStr = m0.Groups(CURRENCY).Value
            If (_groupStr IsNot Nothing) AndAlso (_groupStr <> EMPTY) Then
                If currencyFlag Then
                    Throw New BRAIllegalArgumentException(540, "通貨記号が重複しています。")
                Else
                    ' '$' is replaced by currencySymbol (by default "\"), and currencyFlag makes
                    ' the number part use the monetary separators.
                    sign = currencySymbol
                    positiveOutBuf.Append(sign)
                    negativeOutBuf.Append(sign)
                    PatternStrBuf.Append(ToPatternString(sign.ToString))
                    currencyFlag = True

                End If
            End If

            '符号を処理

            _groupStr = m0.Groups(SIGN).Value
            If (_groupStr IsNot Nothing) AndAlso (_groupStr <> EMPTY) Then
                ' For the first sign character: '*' accepts an optional minus or plus and shows
                ' nothing for positives. '-' accepts an optional minus. '+' requires a minus or
                ' plus and shows plus for positives. All three show minus for negatives and add
                ' one capture group.
                If Not signFlag Then
                    Dim _minus As Char = minus
                    Dim _plus  As Char = plus
                    If _groupStr.Equals("*") AndAlso signGroupNo = -1 Then
                        PatternStrBuf.Append("([").Append(ToPatternString(_minus.ToString))
                        PatternStrBuf.Append(ToPatternString(_plus.ToString)).Append("]?)")
                    ElseIf _groupStr.Equals("-") Then
                        PatternStrBuf.Append("(").Append(ToPatternString(_minus.ToString)).Append("?)")
                    ElseIf _groupStr.Equals("+") Then
                        positiveOutBuf.Append(plus)
                        PatternStrBuf.Append("([").Append(ToPatternString(_minus.ToString))
                        PatternStrBuf.Append(ToPatternString(_plus.ToString)).Append("])")
                    End If
                    negativeOutBuf.Append(minus)
                    signGroupNo = groupCounter
                    groupCounter = groupCounter + 1
                    signFlag = True
                Else
                    ' A second sign character becomes the optional closing mark minusSub, shown
                    ' only for negatives. For example, "-#,##0-" with MINUS_PARENTHESIS_SYMBOLS
                    ' formats -1234 as "(1,234)". A third sign character is rejected.
                    If signSubFlag Then
                        Throw New BRAIllegalArgumentException(540, "符号記号が重複しています。")
                    Else
                        Dim _minusSub As Char = minusSub
                        PatternStrBuf.Append("(").Append(ToPatternString(_minusSub.ToString)).Append("?)")
                        negativeOutBuf.Append(minusSub)
                        minusSubGroupNo = groupCounter
                        groupCounter = groupCounter + 1
                        signSubFlag = True
                    End If
                End If
            End If

            '単位文字処理
            _groupStr = m0.Groups(UNIT).Value
            If (_groupStr IsNot Nothing) AndAlso (_groupStr <> EMPTY) Then
                If unitFlag Then
                    Throw New BRAIllegalArgumentException(540, "単位記号が重複しています。")
                Else
                    ' 'U' accepts any unit letter on input and captures it so Parse can scale by
                    ' it; it shows nothing in output and leaves exponent at 0. Any other unit
                    ' letter is literal in both directions and fixes exponent; for example "k"
                    ' gives 3.
                    If _groupStr.Equals("U") Then
                        PatternStrBuf.Append("([PTGMkmunp%％‰μ]?)")
                        unitGroupNo = groupCounter
                        groupCounter = groupCounter + 1
                    Else
                        'ここはきびしいチェックしないので
                        '以外フォマートチェックエラーが出さない
                        exponent = GetExponent(_groupStr)
                        PatternStrBuf.Append(ToPatternString(_groupStr.ToString))
                        positiveOutBuf.Append(_groupStr)
                        negativeOutBuf.Append(_groupStr)
                    End If
                    unitFlag = True
                End If
            End If


            '通常文字処理
            _groupStr = m0.Groups(NOMAL_STRING).Value
            If (_groupStr IsNot Nothing) AndAlso (_groupStr <> EMPTY) Then
                ' Plain text is copied to both outputs and matched literally.
                positiveOutBuf.Append(_groupStr)
                negativeOutBuf.Append(_groupStr)
                PatternStrBuf.Append(ToPatternString(_groupStr))
            End If
        Next m0

        ' The updated counter lets Initialize continue numbering groups for the next part.
        Return groupCounter
    End Function


    Public Shared Function Check(ByVal Format As String, ByVal data As String) As Boolean
        ' An invalid format still throws from GetInstance, because only the data check is wrapped;
        ' only problems with the data become False.
        Return GetInstance(Format).Check(data)
    End Function
    
    Public Shared Function Check(ByVal Format As String, ByVal symbols As String, ByVal data As String) As Boolean
        Return GetInstance(Format, symbols).Check(data)
    End Function
    
    Public Overridable Function Check(ByVal data As String) As Boolean
        Dim returnFlag As Boolean = False
        Try
            ' Any exception, including a null data argument reaching Regex.Match, gives False.
            InnerCheck(data)
            returnFlag = True
        Catch ex As Exception
            returnFlag = False
        End Try
        Return returnFlag
    End Function

    Private Sub InnerCheck(ByVal data As String)

        ' Runs the same checks as Parse, up to but not including the conversion to Decimal.
        Dim m0 As Match = ParsePatternObj.Match(data)

        Dim _str As String = m0.ToString

        ' The regex is not anchored, so the whole input must equal the first match. A failed match
        ' gives empty text, which differs from any non-empty input.
        If data <> _str Then
            'マッチしていない
            Throw New BRAIllegalArgumentException(541, data)
        End If

        ' The digit text still holds separators. CheckDigits throws when the digit limits are
        ' broken; its result is not used here.
        Dim number    As String = m0.Groups(numericalGroupNo).Value

        Dim signStr   As String
        number = CheckDigits(number)

        '符号をチェックしない場合、
        If signGroupNo = -1 Then
            Exit Sub
        End If

        signStr = m0.Groups(signGroupNo).Value
        If signStr Is Nothing Then
           signStr = EMPTY
        End If

        ' When minusSubGroupNo is -1, Groups returns an unmatched group whose Value is empty, so
        ' signSubIsNull becomes True.
        Dim signSubIsNull As Boolean = False
        If m0.Groups(minusSubGroupNo).Value Is Nothing Then
           signSubIsNull = True
        Else
           signSubIsNull = m0.Groups(minusSubGroupNo).Value.Equals(EMPTY)
        End If


        ' Any captured sign other than plus means negative, and then a closing mark, if the format
        ' has one, must be present. A closing mark without a minus is rejected. With parenthesis
        ' symbols, "(1,234)" passes, while "(1,234" and "1,234)" fail.
        If Not signStr.Equals(EMPTY) AndAlso Not signStr.Equals(Convert.ToString(plus)) Then
           number = "-" & number
           If minusSubGroupNo <> -1 Then
              Dim _tmp As String = m0.Groups(minusSubGroupNo).Value
              If _tmp Is Nothing OrElse _tmp.Equals(EMPTY) Then
                 Throw New BRAIllegalArgumentException(541, data)
              End If
           End If
        ElseIf minusSubGroupNo <> -1 AndAlso Not signSubIsNull Then
               Throw New BRAIllegalArgumentException(541, data)
        End If

    End Sub

    Public Shared Function Parse(ByVal Format As String, ByVal data As String) As Decimal
        Return GetInstance(Format).Parse(data)
    End Function
    
    Public Shared Function Parse(ByVal Format As String, ByVal symbols As String, ByVal data As String) As Decimal
        Return GetInstance(Format, symbols).Parse(data)
    End Function
    
    Public Overridable Function Parse(ByVal data As String) As Decimal

        'データがnullの場合、例外
        If data is Nothing Then
            ' A null data argument is rejected before the regex is used.
            Throw New BRAIllegalArgumentException(544)
        End If

        Dim m0 As Match = ParsePatternObj.Match(data)

        Dim _str As String = m0.ToString

        If data <> _str Then
            'マッチしていない
            Throw New BRAIllegalArgumentException(541, data)
        End If

        Dim number   As String = m0.Groups(numericalGroupNo).Value

        ' Returns the digits without grouping separators and with '.' as the point; "1,234.50"
        ' becomes "1234.50".
        number = CheckDigits(number)

        If signGroupNo <> -1 Then
            Dim signStr   As String = m0.Groups(signGroupNo).Value
            If signStr Is Nothing Then
               signStr = EMPTY
            End If

            Dim signSubIsNull As Boolean = False
            If m0.Groups(minusSubGroupNo).Value Is Nothing Then
               signSubIsNull = True
            Else
               signSubIsNull = m0.Groups(minusSubGroupNo).Value.Equals(EMPTY)
            End If


            ' Same sign rule as InnerCheck. A negative result is passed to Decimal.Parse by
            ' putting '-' in front of the digit text.
            If Not signStr.Equals(EMPTY) AndAlso Not signStr.Equals(Convert.ToString(plus)) Then
               number = "-" & number
               If minusSubGroupNo <> -1 Then
                  Dim _tmp As String = m0.Groups(minusSubGroupNo).Value
                  If _tmp Is Nothing OrElse _tmp.Equals(EMPTY) Then
                     Throw New BRAIllegalArgumentException(541, data)
                  End If
               End If
            ElseIf minusSubGroupNo <> -1 AndAlso Not signSubIsNull Then
                   Throw New BRAIllegalArgumentException(541, data)
            End If

        End If

        Dim ret As Decimal = Decimal.Parse(number, Globalization.NumberStyles.Any)

        Dim ex        As Integer   = 0

        ' A 'U' format scales by the captured letter, or by 0 when none was given; other formats
        ' use the fixed unit. "12.5%" under "0.0%" parses to 12.5 with exponent -2, so the point
        ' moves left two places to give 0.125. "3k" under "0U" gives 3000.
        If unitGroupNo <> -1 Then
            Dim unitStr    As String = m0.Groups(unitGroupNo).Value
            ex = GetExponent(unitStr)
        Else
            ex = exponent
        End If
        If ex > 0 Then
           Return SupportClass.MoveDecimalPointRight(ret, ex)
        Else
           ex = ex * -1
           Return SupportClass.MoveDecimalPointLeft(ret, ex)
        End If

    End Function

    Private Function CheckDigits(ByVal valueStr As String) As String

        Dim retStr    As String = Nothing
        Dim wholeStr  As String = Nothing
        Dim decimalStr As String  = Nothing

        Dim groupSpuatorStr  As String = Nothing
        Dim decimalSpuatorStr As String  = Nothing

        ' The same separator choice as in EntryNumberElement, so the stripping matches what the
        ' regex accepted.
        If currencyFlag Then
           groupSpuatorStr = If(IsAlphabet(monetaryGroupingSeparator), _
                                Convert.ToString(monetaryGroupingSeparator), _
                                Convert.ToString(monetaryGroupingSeparator))
           decimalSpuatorStr = Convert.ToString(monetaryDecimalSeparator)
        Else
           groupSpuatorStr = If(IsAlphabet(groupingSeparator), _
                                Convert.ToString(groupingSeparator), _
                                Convert.ToString(groupingSeparator))
           decimalSpuatorStr = Convert.ToString(decimalSeparator)
        End If

        ' Removes grouping separators, then splits on the decimal separator. When there is a
        ' fraction, the number is rebuilt with '.' as the point.
        retStr = valueStr.Replace(groupSpuatorStr, "")

        Dim st As New SupportClass.Tokenizer(retStr, decimalSpuatorStr)
        wholeStr = st.NextToken
        decimalStr = Nothing
        If st.HasMoreTokens Then
           decimalStr = st.NextToken
           retStr = wholeStr & "." & decimalStr
        Else
           decimalStr = ""
        End If

        ' _maxDigit holds the integer digit count and _minDigit the fraction digit count. Under
        ' "#,##0.0#", "12,345.6" fails with 5 integer digits against a maximum of 4, and "1.234"
        ' fails with 3 fraction digits against a maximum of 2.
        Dim _maxDigit  As Integer = wholeStr.Length
        Dim _minDigit  As Integer = decimalStr.Length

        If _maxDigit > maxDigit Then
           Throw New BRAIllegalArgumentException(541, valueStr + ": 整数部の桁数が最大桁数を超えています。")
        End If
        If _maxDigit < minDigit Then
           Throw New BRAIllegalArgumentException(541, valueStr + ": 整数部の桁数が最小桁数を下回っています。")
        End If
        If _minDigit > decimalMaxDigit Then
           Throw New BRAIllegalArgumentException(541, valueStr + ": 小数部の桁数が最大桁数を超えています。")
        End If
        If _minDigit < decimalMinDigit Then
           Throw New BRAIllegalArgumentException(541, valueStr + ": 小数部の桁数が最小桁数を下回っています。")
        End If

        Return retStr

    End Function

    Public Shared Function Format(ByVal _format As String, ByVal decimalValue As Decimal) As String
        Return GetInstance(_format).Format(decimalValue)
    End Function
    
    Public Shared Function Format(ByVal _format As String, ByVal symbols As String, ByVal decimalValue As Decimal) As String
        Return GetInstance(_format, symbols).Format(decimalValue)
    End Function
    
    Public Shared Function Format(ByVal _format As String, _
                                  ByVal decimalValue As Decimal, _
                                  ByVal roundingMode As Integer) As String
        Return GetInstance(_format).Format(decimalValue, roundingMode)
    End Function
    
    Public Shared Function Format(ByVal _format As String, _
                                  ByVal symbols As String, _
                                  ByVal decimalValue As Decimal, _
                                  ByVal roundingMode As Integer) As String
        Return GetInstance(_format, symbols).Format(decimalValue, roundingMode)
    End Function
    
    ''' <summary>
    ''' Ready-made symbol sets in constructor order. The triangle set shows negatives with "▲" and
    ''' uses a space as the second minus. The parenthesis set wraps negatives in "(" and ")". Each
    ''' second mark appears only when the format has a second sign character.
    ''' </summary>
    Public Const DEFAULT_SYMBOLS         As String = "+--,.\,."
    Public Const MINUS_TRIANGLE_SYMBOLS  As String = "+▲ ,.\,."
    Public Const MINUS_PARENTHESIS_SYMBOLS As String = "+(),.\,."
    
    ''' <summary>
    ''' The only rounding codes Format accepts; any other value throws 545.
    ''' </summary>
    Public Const ROUND_UP As Integer = 0
    Public Const ROUND_DOWN As Integer = 1
    Public Const ROUND_HALF_UP As Integer = 4
    Public Const ROUND_HALF_EVEN As Integer = 6

    Public Overridable Function Format(ByVal decimalValue As Decimal) As String
        ' Formats with half-up rounding.
        Return Format(decimalValue, ROUND_HALF_UP)
    End Function

    Public Overridable Function Format(ByVal decimalValue As Decimal, _
                                       ByVal roundingMode As Integer) As String
        If (roundingMode <> ROUND_UP) AndAlso _
           (roundingMode <> ROUND_DOWN) AndAlso _
           (roundingMode <> ROUND_HALF_UP) AndAlso _
           (roundingMode <> ROUND_HALF_EVEN) Then
            ' 丸めモードが不正な場合
            Throw New BRAIllegalArgumentException(545, roundingMode.ToString)
        End If

        Dim objFormat    As StringBuilder = FormatNumber(decimalValue, roundingMode)

        Return objFormat.ToString
    End Function


    '/**
    ' * フォーマットされた文字列を返します．
    ' *
    ' * @param decimalValue 10進数
    ' * @param roundingMode 丸めモード
    ' * @return フォーマットされた文字列
    ' * @exception BRAIllegalArgumentException 整数部の桁数がフォーマットで指定された最大桁数を超えるとき
    ' * @exception BRAIllegalArgumentException 丸め処理で算術エラーが発生したとき
    ' */
    Private Function FormatNumber(ByVal decimalValue As Decimal, _
                                  ByVal roundingMode As Integer) As StringBuilder
        ' The original value's text is kept for error messages.
        Dim decStr As String = decimalValue.ToString

        ' decimalValue　を量の大きさを10の乗数の形で表記する
        Dim ex  As Integer = 0

        ' Scales in the opposite direction to Parse. "0.0%" turns 0.125 into 12.5, and "0k" turns
        ' 1234 into 1.234 before the digits are handled. 'U' formats keep exponent at 0, so they
        ' are not scaled.
        ex = exponent
        If ex > 0 Then
            decimalValue = SupportClass.MoveDecimalPointLeft(decimalValue, ex)
        Else
            ex = ex * -1
            decimalValue = SupportClass.MoveDecimalPointRight(decimalValue, ex)
        End If

        Dim decimalLength  As Integer
        Dim cmpNumericText As Integer
        Dim decimalStr     As String = Nothing

        '小数点以下を取り込む
        decimalLength  = 0
        ' 2 is the length of the leading "0." in the fraction's text, so decimalLength counts
        ' fraction digits: 0.125 gives "0.125" and so 3.
        cmpNumericText = 2

        Dim decValue As Decimal = System.Math.Abs(decimalValue)
        Dim decPart As Decimal = Decimal.Subtract(decValue, Decimal.Truncate(decValue))

        ' 小数部分の文字列
        Dim decimalPartStr As String = decPart.ToString()
        If decimalPartStr.Length <> 0 Then
           ' A zero fraction with no required decimals counts as 0 digits, so a trailing scale
           ' such as the zeros of 5.00 is not treated as digits to round.
           If decPart <> Decimal.Zero OrElse decimalMinDigit <> 0 Then
              decimalLength = decimalPartStr.Length - cmpNumericText
           Else
              decimalLength = 0
           End If
        End If

        Try
            ' With fewer fraction digits than the minimum, the value goes through RoundHalfUp at
            ' the minimum, whatever the mode. With more than the maximum, it is rounded at the
            ' maximum in the requested mode; 1.23456 under ".00##" has 5 digits and is rounded at
            ' 4 places. The digits shown later are read from decimalValue's text.
            If decimalLength < decimalMinDigit Then
               '小数部の桁数が最小桁数に満たない場合、
               decimalLength = decimalMinDigit
               decimalValue = BRANumberRound.RoundHalfUp(decimalValue, decimalLength)
            ElseIf decimalLength > decimalMaxDigit Then
               decimalLength = decimalMaxDigit

               Select Case roundingMode
                   Case ROUND_UP
                       decimalValue = BRANumberRound.RoundUp(decimalValue, decimalLength)
                   Case ROUND_DOWN
                       decimalValue = BRANumberRound.RoundDown(decimalValue, decimalLength)
                   Case ROUND_HALF_UP
                       decimalValue = BRANumberRound.RoundHalfUp(decimalValue, decimalLength)
                   Case ROUND_HALF_EVEN
                       decimalValue = BRANumberRound.RoundHalfEven(decimalValue, decimalLength)
               End Select
            End If
        Catch ex0 As ArithmeticException
            ' Arithmetic failures while rounding become 543, carrying the original value's text.
            Throw New BRAIllegalArgumentException(543, decStr, ex0)
        End Try

        Dim decValStr As String = decimalValue.ToString
        Dim decValStrLength As Integer = decValStr.Length

        '小数点以下が０の場合、その分の長さを除く
        If decPart = Decimal.Zero AndAlso decimalMinDigit = 0 Then
           decValStrLength = decValStrLength - decimalPartStr.Length + 1
        End If

        Dim DecValStrIndex  As Integer = decValStr.IndexOf("."c)

        Dim alignStr As String

        ' decValStr は 整数部と小数部を含む
        If DecValStrIndex <> -1 Then
           '小数点を整数部と小数部で分かる
           alignStr = decValStr.Substring(0, DecValStrIndex)
           decimalStr = decValStr.Substring(DecValStrIndex + 1)
           Dim stringSize As Integer = decimalStr.Length
           ' Trailing zeros past decimalMinDigit are removed, but never below it: with a minimum
           ' of 1, "2500" becomes "25"; with a minimum of 2, "00" stays. If the text has fewer
           ' decimals than the minimum, nothing is trimmed here.
           If decimalMinDigit <= stringSize Then

               '0を削除するの回数
               Dim deleteCount  As Integer = 0
               '0の削除
               Dim lengthCount As Integer = stringSize - 1
               While lengthCount >= decimalMinDigit

                  If decimalStr.Chars(lengthCount) <> "0"c Then
                     Exit While
                  Else
                     deleteCount = deleteCount + 1
                  End If
                  lengthCount = lengthCount - 1

               End While

               decimalStr = decimalStr.Substring(0, stringSize - deleteCount)

               '小数の長さと小数を取り直す
               decimalPartStr = decimalStr
               decimalLength = decimalPartStr.Length

               If decimalLength <> 0 Then
                  decValStr = alignStr + "." + decimalPartStr
               Else
                  decValStr = alignStr
               End If

               ' 新しいdecValStrの長さをとる
               decValStrLength = decValStr.Length
           End If
        End If

        Dim intLength As Integer = 0
        Dim wholeStr       As StringBuilder = Nothing
        Dim positiveDataSign As StringBuilder = Nothing
        Dim ds As Boolean  = True
        ' Splits the text by lengths into integer digits (positiveDataSign, without the sign) and
        ' fraction digits (wholeStr). For negatives, one is subtracted for '-' and one for '.'.
        ' For example, "-1234.5" has length 7 and decimalLength 1, giving intLength 4, fraction
        ' "5" and integer "1234".
        If System.Math.Sign(decimalValue) = -1 Then
           If decimalLength = 0 Then
              intLength = decValStrLength - decimalLength - 1
           Else
              intLength = decValStrLength - decimalLength - 2
              wholeStr = New StringBuilder(decValStr.Substring(intLength + 2))
           End If
           positiveDataSign = New StringBuilder(decValStr.Substring(1, (intLength + 1) - 1))
        Else
           If decimalLength = 0 Then
              intLength = decValStrLength
           Else
              intLength = decValStrLength - decimalLength - 1
              wholeStr = New StringBuilder(decValStr.Substring(intLength + 1))
           End If
           positiveDataSign = New StringBuilder(decValStr.Substring(0, intLength))
        End If


        ' 桁数が最大値を越えた場合、フォマートエラーを返す
        If intLength > maxDigit Then
           Throw New BRAIllegalArgumentException(542, decStr)
        End If

        ' 桁数が値を越えた場合、0を保管
        Dim miss      As Integer
        Dim missDigit As StringBuilder
        ' Pads with leading zeros up to minDigit: 7 under "000" becomes "007".
        If intLength < minDigit Then
           missDigit = New StringBuilder
           miss      = minDigit - intLength
           For i As Integer = 0 To miss - 1
               missDigit.Append("0"c)
           Next
           missDigit.Append(positiveDataSign)
           positiveDataSign = missDigit
           intLength = minDigit
        End If
        Dim strRet As StringBuilder = Nothing
        Dim _groupingSeparator As Char  = groupingSeparator
        Dim _decimalSeparator  As Char  = decimalSeparator

        If currencyFlag Then
            _groupingSeparator = monetaryGroupingSeparator
            _decimalSeparator = monetaryDecimalSeparator
        End If
        'integer部のフォマート処理
        If intLength > groupingSize AndAlso groupingSize <> 0 Then
            Dim tmp As Integer = intLength - groupingSize
            While tmp > 0
                positiveDataSign.Insert(tmp, _groupingSeparator)
                tmp -= groupingSize
            End While
        End If
        strRet = positiveDataSign
        'decimal部のフォマート
        If wholeStr IsNot Nothing Then
            ' Appends the fraction digits after the chosen decimal separator.
            strRet.Append(_decimalSeparator).Append(wholeStr)
        End If

        'マイナス符号の場合、
        ds = True
        ' Negatives take the negative prefix and suffix. When the format has no sign character
        ' these equal the positive ones, so the minus is not shown.
        If System.Math.Sign(decimalValue) = -1 Then ds = False

        'プレフックスとサフフックスの挿入
        If ds Then
            Return strRet.Insert(0, positivePrefixString).Append(positiveSuffixString)
        Else
            Return strRet.Insert(0, negativePrefixString).Append(negativeSuffixString)
        End If

    End Function


    Public Shared Function ChangeFormat(ByVal fromFormat As String, _
                                        ByVal data As String, _
                                        ByVal toFormat As String) As String
        ' Parses with fromFormat and the default symbols, then formats with toFormat using half-up
        ' rounding.
        Return GetInstance(toFormat).ChangeFormatFrom(fromFormat, data)
    End Function
    
    Public Shared Function ChangeFormat(ByVal fromFormat As String, _
                                        ByVal data As String, _
                                        ByVal toFormat As String, _
                                        ByVal roundingMode As Integer) As String
        Return GetInstance(toFormat).ChangeFormatFrom(fromFormat, data, roundingMode)
    End Function
    
    Public Shared Function ChangeFormat(ByVal fromFormat As String, _
                                        ByVal fromSymbols As String, _
                                        ByVal data As String, _
                                        ByVal toFormat As String, _
                                        ByVal toSymbols As String) As String
        ' Parses with the source symbols, then formats with the target instance using half-up
        ' rounding.
        Return GetInstance(toFormat, toSymbols).ChangeFormatFrom(fromFormat, fromSymbols, data, ROUND_HALF_UP)
    End Function
    
    Public Shared Function ChangeFormat(ByVal fromFormat As String, _
                                        ByVal fromSymbols As String, _
                                        ByVal data As String, _
                                        ByVal toFormat As String, _
                                        ByVal toSymbols As String, _
                                        ByVal roundingMode As Integer) As String
        ' Uses two cached instances, one for reading and one for writing.
        Dim decValue As Decimal = GetInstance(fromFormat, fromSymbols).Parse(data)
        Return GetInstance(toFormat, toSymbols).Format(decValue, roundingMode)
    End Function

    Public Overridable Function ChangeFormatFrom(ByVal fromFormat As String, _
                                        ByVal data As String) As String
        ' This instance is the target format; the source format is read through its own cached
        ' instance.
        Dim decValue As Decimal = GetInstance(fromFormat).Parse(data)
        Return Format(decValue)
    End Function
    
    Public Overridable Function ChangeFormatFrom(ByVal fromFormat As String, _
                                        ByVal data As String, _
                                        ByVal roundingMode As Integer) As String
        Dim decValue As Decimal = GetInstance(fromFormat).Parse(data)
        Return Format(decValue, roundingMode)
    End Function
    
    Public Overridable Function ChangeFormatFrom(ByVal fromFormat As String, _
                                        ByVal fromSymbols As String, _
                                        ByVal data As String) As String
        Dim decValue As Decimal = GetInstance(fromFormat, fromSymbols).Parse(data)
        Return Format(decValue)
    End Function
    
    Public Overridable Function ChangeFormatFrom(ByVal fromFormat As String, _
                                        ByVal fromSymbols As String, _
                                        ByVal data As String, _
                                        ByVal roundingMode As Integer) As String
        Dim decValue As Decimal = GetInstance(fromFormat, fromSymbols).Parse(data)
        Return Format(decValue, roundingMode)
    End Function


    Private Function IsAlphabet(ByVal c As Char) As Boolean
        ' Only the ASCII letters count.
        If ("a"c <= c AndAlso c <= "z"c) OrElse _
           ("A"c <= c AndAlso c <= "Z"c) Then
            Return True
        End If
        Return False
    End Function

    '/**
    ' * 単位文字を指数へ変換
    ' */
    Private Function GetExponent(ByVal unitStr As String ) As Integer
        Dim ex        As Integer   = 0

        ' An empty or null unit means no scaling.
        If unitStr Is Nothing OrElse unitStr.Equals(EMPTY) Then
            Return ex
        End If
        ' Only the first character is read. Letters not listed, including 'U', give 0; "‰" gives
        ' -3, the same as "m".
        Select Case unitStr.Chars(0)
            Case "%"c, "％"c
                 ex = -2
            Case "k"c
                 ex = 3
            Case "M"c
                 ex = 6
            Case "G"c
                 ex = 9
            Case "T"c
                 ex = 12
            Case "P"c
                 ex = 15
            Case "m"c
                 ex = -3
            Case "u"c, ChrW(956)
                 ex = -6
            Case "n"c
                 ex = -9
            Case "p"c
                 ex = -12
            Case "‰"c
                 ex = -3
        End Select
        Return ex
    End Function

End Class
