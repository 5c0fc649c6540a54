' Defines a must-inherit converter that rewrites a StringBuilder between hiragana, wide katakana
' and half-width katakana, one character at a time. convert walks the text, asks the subclass's
' check whether a character (seen together with the one after it) can be converted, takes the
' replacement from the subclass's getAfterStr, and uses the shared isOutOfByte to decide when a
' half-width base and the voiced or semi-voiced mark after it must be consumed as one unit. Three
' shared jagged tables hold the character correspondences for subclasses to read.
' TBL_HIRAGANA_KATAKANA lists hiragana, wide and half forms in that order, which matches the
' values of HIRAGANA, WIDE_KATAKANA and HALF_KATAKANA. TBL_KATAKANA and TBL_DAKUTEN put the
' half-width form first, and an empty string marks a form with no counterpart.
Namespace [String]
    ''' <summary>
    ''' Convert string type.<br/>
    ''' When using it, you must inherit to your class.
    ''' </summary>
    ''' <remarks>
    ''' This class uses <see cref="TBL_HIRAGANA_KATAKANA" />, <see cref="TBL_KATAKANA" />, and <see cref="TBL_DAKUTEN" />.
    ''' You can create new string type by copy from them.
    ''' </remarks>
    <Serializable> Public MustInherit Class BRAStringVariableConverter
        ''' <summary>
        ''' Hiragana
        ''' </summary>
        Public Const HIRAGANA As Integer = 0
        ''' <summary>
        ''' Wide katakana
        ''' </summary>
        Public Const WIDE_KATAKANA As Integer = 1
        ''' <summary>
        ''' Half katakana (JIS X0201)
        ''' </summary>
        Public Const HALF_KATAKANA As Integer = 2
        ''' <summary>
        ''' Half wide katakana
        ''' </summary>
        Public Const HALF_WIDE_KATAKANA As Integer = 3

        ''' <summary>
        ''' Table of exchaging between hiragana and katakana.
        ''' </summary>
        Protected Friend Shared ReadOnly TBL_HIRAGANA_KATAKANA As String()() = {
            New String() {"ぁ", "ァ", "ｧ"},
            New String() {"あ", "ア", "ｱ"},
            New String() {"ぃ", "ィ", "ｨ"},
            New String() {"い", "イ", "ｲ"},
            New String() {"ぅ", "ゥ", "ｩ"},
            New String() {"う", "ウ", "ｳ"},
            New String() {"ぇ", "ェ", "ｪ"},
            New String() {"え", "エ", "ｴ"},
            New String() {"ぉ", "ォ", "ｫ"},
            New String() {"お", "オ", "ｵ"},
            New String() {"か", "カ", "ｶ"},
            New String() {"が", "ガ", "ｶﾞ"},
            New String() {"き", "キ", "ｷ"},
            New String() {"ぎ", "ギ", "ｷﾞ"},
            New String() {"く", "ク", "ｸ"},
            New String() {"ぐ", "グ", "ｸﾞ"},
            New String() {"け", "ケ", "ｹ"},
            New String() {"げ", "ゲ", "ｹﾞ"},
            New String() {"こ", "コ", "ｺ"},
            New String() {"ご", "ゴ", "ｺﾞ"},
            New String() {"さ", "サ", "ｻ"},
            New String() {"ざ", "ザ", "ｻﾞ"},
            New String() {"し", "シ", "ｼ"},
            New String() {"じ", "ジ", "ｼﾞ"},
            New String() {"す", "ス", "ｽ"},
            New String() {"ず", "ズ", "ｽﾞ"},
            New String() {"せ", "セ", "ｾ"},
            New String() {"ぜ", "ゼ", "ｾﾞ"},
            New String() {"そ", "ソ", "ｿ"},
            New String() {"ぞ", "ゾ", "ｿﾞ"},
            New String() {"た", "タ", "ﾀ"},
            New String() {"だ", "ダ", "ﾀﾞ"},
            New String() {"ち", "チ", "ﾁ"},
            New String() {"ぢ", "ヂ", "ﾁﾞ"},
            New String() {"っ", "ッ", "ｯ"},
            New String() {"つ", "ツ", "ﾂ"},
            New String() {"づ", "ヅ", "ﾂﾞ"},
            New String() {"て", "テ", "ﾃ"},
            New String() {"で", "デ", "ﾃﾞ"},
            New String() {"と", "ト", "ﾄ"},
            New String() {"ど", "ド", "ﾄﾞ"},
            New String() {"な", "ナ", "ﾅ"},
            New String() {"に", "ニ", "ﾆ"},
            New String() {"ぬ", "ヌ", "ﾇ"},
            New String() {"ね", "ネ", "ﾈ"},
            New String() {"の", "ノ", "ﾉ"},
            New String() {"は", "ハ", "ﾊ"},
            New String() {"ば", "バ", "ﾊﾞ"},
            New String() {"ぱ", "パ", "ﾊﾟ"},
            New String() {"ひ", "ヒ", "ﾋ"},
            New String() {"び", "ビ", "ﾋﾞ"},
            New String() {"ぴ", "ピ", "ﾋﾟ"},
            New String() {"ふ", "フ", "ﾌ"},
            New String() {"ぶ", "ブ", "ﾌﾞ"},
            New String() {"ぷ", "プ", "ﾌﾟ"},
            New String() {"へ", "ヘ", "ﾍ"},
            New String() {"べ", "ベ", "ﾍﾞ"},
            New String() {"ぺ", "ペ", "ﾍﾟ"},
            New String() {"ほ", "ホ", "ﾎ"},
            New String() {"ぼ", "ボ", "ﾎﾞ"},
            New String() {"ぽ", "ポ", "ﾎﾟ"},
            New String() {"ま", "マ", "ﾏ"},
            New String() {"み", "ミ", "ﾐ"},
            New String() {"む", "ム", "ﾑ"},
            New String() {"め", "メ", "ﾒ"},
            New String() {"も", "モ", "ﾓ"},
            New String() {"ゃ", "ャ", "ｬ"},
            New String() {"や", "ヤ", "ﾔ"},
            New String() {"ゅ", "ュ", "ｭ"},
            New String() {"ゆ", "ユ", "ﾕ"},
            New String() {"ょ", "ョ", "ｮ"},
            New String() {"よ", "ヨ", "ﾖ"},
            New String() {"ら", "ラ", "ﾗ"},
            New String() {"り", "リ", "ﾘ"},
            New String() {"る", "ル", "ﾙ"},
            New String() {"れ", "レ", "ﾚ"},
            New String() {"ろ", "ロ", "ﾛ"},
            New String() {"ゎ", "ヮ", ""},
            New String() {"わ", "ワ", "ﾜ"},
            New String() {"ゐ", "ヰ", ""},
            New String() {"ゑ", "ヱ", ""},
            New String() {"を", "ヲ", "ｦ"},
            New String() {"ん", "ン", "ﾝ"},
            New String() {"", "ヴ", "ｳﾞ"},
            New String() {"ゝ", "ヽ", ""},
            New String() {"ゞ", "ヾ", ""},
            New String() {"", "・", "･"},
            New String() {"", "ー", "ｰ"},
            New String() {"゛", "", "ﾞ"},
            New String() {"゜", "", "ﾟ"}
        }
        ''' <summary>
        ''' Table of exchaging to katakana.
        ''' </summary>
        Protected Friend Shared ReadOnly TBL_KATAKANA As String()() = {
            New String() {"･", "", "・"},
            New String() {"ｦ", "を", "ヲ"},
            New String() {"ｧ", "ぁ", "ァ"},
            New String() {"ｨ", "ぃ", "ィ"},
            New String() {"ｩ", "ぅ", "ゥ"},
            New String() {"ｪ", "ぇ", "ェ"},
            New String() {"ｫ", "ぉ", "ォ"},
            New String() {"ｬ", "ゃ", "ャ"},
            New String() {"ｭ", "ゅ", "ュ"},
            New String() {"ｮ", "ょ", "ョ"},
            New String() {"ｯ", "っ", "ッ"},
            New String() {"ｰ", "", "ー"},
            New String() {"ｱ", "あ", "ア"},
            New String() {"ｲ", "い", "イ"},
            New String() {"ｳ", "う", "ウ"},
            New String() {"ｴ", "え", "エ"},
            New String() {"ｵ", "お", "オ"},
            New String() {"ｶ", "か", "カ"},
            New String() {"ｷ", "き", "キ"},
            New String() {"ｸ", "く", "ク"},
            New String() {"ｹ", "け", "ケ"},
            New String() {"ｺ", "こ", "コ"},
            New String() {"ｻ", "さ", "サ"},
            New String() {"ｼ", "し", "シ"},
            New String() {"ｽ", "す", "ス"},
            New String() {"ｾ", "せ", "セ"},
            New String() {"ｿ", "そ", "ソ"},
            New String() {"ﾀ", "た", "タ"},
            New String() {"ﾁ", "ち", "チ"},
            New String() {"ﾂ", "つ", "ツ"},
            New String() {"ﾃ", "て", "テ"},
            New String() {"ﾄ", "と", "ト"},
            New String() {"ﾅ", "な", "ナ"},
            New String() {"ﾆ", "に", "ニ"},
            New String() {"ﾇ", "ぬ", "ヌ"},
            New String() {"ﾈ", "ね", "ネ"},
            New String() {"ﾉ", "の", "ノ"},
            New String() {"ﾊ", "は", "ハ"},
            New String() {"ﾋ", "ひ", "ヒ"},
            New String() {"ﾌ", "ふ", "フ"},
            New String() {"ﾍ", "へ", "ヘ"},
            New String() {"ﾎ", "ほ", "ホ"},
            New String() {"ﾏ", "ま", "マ"},
            New String() {"ﾐ", "み", "ミ"},
            New String() {"ﾑ", "む", "ム"},
            New String() {"ﾒ", "め", "メ"},
            New String() {"ﾓ", "も", "モ"},
            New String() {"ﾔ", "や", "ヤ"},
            New String() {"ﾕ", "ゆ", "ユ"},
            New String() {"ﾖ", "よ", "ヨ"},
            New String() {"ﾗ", "ら", "ラ"},
            New String() {"ﾘ", "り", "リ"},
            New String() {"ﾙ", "る", "ル"},
            New String() {"ﾚ", "れ", "レ"},
            New String() {"ﾛ", "ろ", "ロ"},
            New String() {"ﾜ", "わ", "ワ"},
            New String() {"ﾝ", "ん", "ン"},
            New String() {"ﾞ", "゛", ""},
            New String() {"ﾟ", "゜", ""}
        }
        ''' <summary>
        ''' Table of exchaging to voiced sound.
        ''' </summary>
        Protected Friend Shared ReadOnly TBL_DAKUTEN As String()() = {
            New String() {"ｳﾞ", "", "ヴ"},
            New String() {"ｶﾞ", "が", "ガ"},
            New String() {"ｷﾞ", "ぎ", "ギ"},
            New String() {"ｸﾞ", "ぐ", "グ"},
            New String() {"ｹﾞ", "げ", "ゲ"},
            New String() {"ｺﾞ", "ご", "ゴ"},
            New String() {"ｻﾞ", "ざ", "ザ"},
            New String() {"ｼﾞ", "じ", "ジ"},
            New String() {"ｽﾞ", "ず", "ズ"},
            New String() {"ｾﾞ", "ぜ", "ゼ"},
            New String() {"ｿﾞ", "ぞ", "ゾ"},
            New String() {"ﾀﾞ", "だ", "ダ"},
            New String() {"ﾁﾞ", "ぢ", "ヂ"},
            New String() {"ﾂﾞ", "づ", "ヅ"},
            New String() {"ﾃﾞ", "で", "デ"},
            New String() {"ﾄﾞ", "ど", "ド"},
            New String() {"ﾊﾞ", "ば", "バ"},
            New String() {"ﾋﾞ", "び", "ビ"},
            New String() {"ﾌﾞ", "ぶ", "ブ"},
            New String() {"ﾍﾞ", "べ", "ベ"},
            New String() {"ﾎﾞ", "ぼ", "ボ"},
            New String() {"ﾊﾟ", "ぱ", "パ"},
            New String() {"ﾋﾟ", "ぴ", "ピ"},
            New String() {"ﾌﾟ", "ぷ", "プ"},
            New String() {"ﾍﾟ", "ぺ", "ペ"},
            New String() {"ﾎﾟ", "ぽ", "ポ"}
        }

        ''' <summary>
        ''' Convert from before to after.
        ''' </summary>
        ''' <param name="strInput">Before string. After string will be added to this.</param>
        ''' <param name="beforeType">Before type.</param>
        ''' <param name="afterType">After type.</param>
        ''' <returns>Number of padding.</returns>
        Public Function convert(strInput As Text.StringBuilder, beforeType As Integer, afterType As Integer) As Integer
            ' Index into strInput; the loop body also advances it to skip the mark of a pair that
            ' has been consumed.
            Dim current As Int32
            ' Counts converted units plus one extra for every two-character pair that is merged,
            ' and becomes the return value.
            Dim padding As Int32

            padding = 0
            Dim strOutput As Text.StringBuilder
            ' Output goes into a separate builder because strInput is still being read by index;
            ' editing in place would shift positions whenever a pair shrinks to one character.
            strOutput = New Text.StringBuilder()

            For current = 0 To strInput.Length - 1 Step 1
                Dim currentChar As Char
                currentChar = strInput(current)
                Dim nextChar As Char
                ' At the last position there is no following character, so the null character is
                ' passed instead; it matches no mark in isOutOfByte, so the final character is
                ' never treated as the start of a pair.
                nextChar = vbNullChar
                If current < strInput.Length - 1 Then
                    nextChar = strInput(current + 1)
                End If

                ' Both the decision and the replacement belong to the subclass; the next character
                ' is passed so that a base followed by a mark can be recognised as one unit.
                If check(currentChar, nextChar, beforeType, afterType) Then
                    Dim afterChars As String
                    afterChars = getAfterStr(currentChar, nextChar, beforeType, afterType)
                    strOutput.Append(afterChars)

                    ' When the pair must be consumed, the mark is skipped by bumping the counter,
                    ' and the For statement then advances it once more. For example, take half to
                    ' wide katakana on "ｶﾞｱ", where the subclass maps ｶﾞ to ガ and ｱ to ア. Index 0
                    ' adds 2 to padding and jumps to 1, and the loop moves on to 2. ｱ adds 1,
                    ' which gives "ガア" and a return of 3.
                    If isOutOfByte(currentChar, nextChar, beforeType, afterType) Then
                        padding += 1
                        current += 1
                    End If

                    ' Each converted unit counts once, whether it was a single character or a
                    ' merged pair.
                    padding += 1
                Else
                    ' Characters the subclass rejects are copied unchanged and leave padding as it
                    ' is.
                    strOutput.Append(currentChar)
                End If
            Next

            ' The caller's builder is cleared and refilled, so the result comes back through the
            ' same object that was passed in.
            strInput.Remove(0, strInput.Length)
            strInput.Append(strOutput)

            Return padding
        End Function

        ''' <summary>
        ''' Return true if the chars are size which is out of byte after convertion.
        ''' </summary>
        ''' <remarks>
        ''' Characters which are supported by half katakana but not supported by it.
        ''' </remarks>
        ''' <returns>true: out of byte</returns>
        Public Shared Function isOutOfByte(currentChar As Char, nextChar As Char, intBefore As Integer, intAfter As Integer) As Boolean
            ' Pairs are only looked for when the source type is half-width; afterType matters only
            ' for the ｳﾞ case further down.
            If intBefore = HALF_KATAKANA OrElse intBefore = HALF_WIDE_KATAKANA Then
                Select Case nextChar
                    Case "ﾟ"c
                        ' A semi-voiced mark after &HFF8A to &HFF8E, the half-width ﾊ through ﾎ,
                        ' makes a pair; these are the same bases that carry ﾟ in TBL_DAKUTEN.
                        If AscW(currentChar) >= &HFF8A AndAlso AscW(currentChar) <= &HFF8E Then
                            Return True
                        End If
                    Case "ﾞ"c
                        ' A voiced mark makes a pair after &HFF76 to &HFF84, the half-width ﾊ's
                        ' earlier rows ｶ through ﾄ, matching the ﾞ rows of TBL_DAKUTEN.
                        If AscW(currentChar) >= &HFF76 AndAlso AscW(currentChar) <= &HFF84 Then
                            Return True
                        End If
                        ' A voiced mark also pairs with ﾊ through ﾎ. Any other base, for example ﾅ
                        ' followed by ﾞ, falls through and stays a single character.
                        If AscW(currentChar) >= &HFF8A AndAlso AscW(currentChar) <= &HFF8E Then
                            Return True
                        End If
                End Select
            End If

            If intBefore = HALF_KATAKANA AndAlso intAfter = WIDE_KATAKANA Then
                ' ｳ followed by ﾞ (&HFF73, &HFF9E) is merged only when converting half-width to
                ' wide katakana. TBL_HIRAGANA_KATAKANA has no hiragana for ヴ, so in any other
                ' direction, or from the half-wide type, the two characters are not consumed
                ' together here.
                If AscW(currentChar) = &HFF73 AndAlso AscW(nextChar) = &HFF9E Then
                    Return True
                End If
            End If

            ' Everything else is a single unit, including a character followed by the null
            ' character at the end of the text.
            Return False
        End Function

        ''' <summary>
        ''' Convert a character.
        ''' </summary>
        ''' <param name="currentChar">Current character</param>
        ''' <param name="nextChar">Next character</param>
        ''' <param name="intBefore">Before type <seealso cref="HIRAGANA" />, <seealso cref="WIDE_KATAKANA" />, <seealso cref="HALF_KATAKANA" />, <seealso cref="HALF_WIDE_KATAKANA" /></param>
        ''' <param name="intAfter">After type <seealso cref="HIRAGANA" />, <seealso cref="WIDE_KATAKANA" />, <seealso cref="HALF_KATAKANA" />, <seealso cref="HALF_WIDE_KATAKANA" /></param>
        ''' <returns>After character</returns>
        Public MustOverride Function getAfterStr(currentChar As Char, nextChar As Char, intBefore As Integer, intAfter As Integer) As String
        ''' <summary>
        ''' Return true if this class can convert the character.
        ''' </summary>
        ''' <param name="inputChar">Current character</param>
        ''' <param name="nextChar">Next character</param>
        ''' <param name="intBefore">Before type <seealso cref="HIRAGANA" />, <seealso cref="WIDE_KATAKANA" />, <seealso cref="HALF_KATAKANA" />, <seealso cref="HALF_WIDE_KATAKANA" /></param>
        ''' <param name="intAfter">After type <seealso cref="HIRAGANA" />, <seealso cref="WIDE_KATAKANA" />, <seealso cref="HALF_KATAKANA" />, <seealso cref="HALF_WIDE_KATAKANA" /></param>
        ''' <returns>Whether new string type can convert</returns>
        Public MustOverride Function check(inputChar As Char, nextChar As Char, intBefore As Integer, intAfter As Integer) As Boolean
    End Class
End Namespace
