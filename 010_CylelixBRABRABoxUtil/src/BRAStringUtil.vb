Option Strict On
Option Explicit On

Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' String Utilities
''' </summary>
Public NotInheritable Class BRAStringUtil
    ' -- Public static fields --
    ''' <summary>
    ''' If the Space is contained in the String , you mean the String is 
    ''' abnormad case.
    ''' </summary>
    Public Const ALLOW_SPACE As Boolean = True
    ''' <summary>
    ''' If the Space is contained in the String , you mean the String is 
    ''' normal case.
    ''' </summary>
    Public Const NOT_ALLOW_SPACE As Boolean = False

    ''' <summary>
    ''' encode space whenever space exist in string
    ''' </summary>
    Public Const ENCODE_SPACE As Boolean = True
    ''' <summary>
    ''' no encode space whenever space exist in string
    ''' </summary>
    Public Const NO_ENCODE_SPACE As Boolean = False

    ''' <summary>
    ''' erase control char in string
    ''' </summary>
    Public Const ERASE_CONTROL_CHARACTER As Boolean = True
    ''' <summary>
    ''' no erase control char in string
    ''' </summary>
    Public Const NO_ERASE_CONTROL_CHARACTER As Boolean = False


    ' Constants of the Kind of Character - For Consist NotConsist Methods
    ''' <summary>
    ''' full width alphabet 
    ''' </summary>
    Public Const F_ALP As Integer = &H1
    ''' <summary>
    ''' full width number character
    ''' </summary>
    Public Const F_NUM As Integer = &H2
    ''' <summary>
    ''' full width space
    ''' </summary>
    Public Const F_SPACE As Integer = &H4
    ''' <summary>
    ''' full width katakana
    ''' </summary>
    Public Const F_KTKN As Integer = &H8
    ''' <summary>
    ''' full width sign
    ''' </summary>
    Public Const F_SIGN As Integer = &H10
    ''' <summary>
    ''' full width hiragana
    ''' </summary>
    Public Const F_HRGN As Integer = &H20
    ''' <summary>
    ''' full width kanji gaiji
    ''' </summary>
    Public Const F_KJGJ As Integer = &H40
    ''' <summary>
    ''' tab
    ''' </summary>
    Public Const TAB As Integer = &H80
    ''' <summary>
    ''' return code
    ''' </summary>
    Public Const RTCD As Integer = &H100
    ''' <summary>
    ''' control character
    ''' </summary>
    Public Const CTRLCHAR As Integer = &H200
    ''' <summary>
    ''' half width alphabet 
    ''' </summary>
    Public Const H_ALP As Integer = &H1000
    ''' <summary>
    ''' half width number character
    ''' </summary>
    Public Const H_NUM As Integer = &H2000
    ''' <summary>
    ''' half width space
    ''' </summary>
    Public Const H_SPACE As Integer = &H4000
    ''' <summary>
    ''' half width katakana
    ''' </summary>
    Public Const H_KTKN As Integer = &H8000
    ''' <summary>
    ''' half width sign
    ''' </summary>
    Public Const H_SIGN As Integer = &H10000
    ''' <summary>
    ''' surrogate
    ''' </summary>
    Public Const SURROGATE As Integer = &H20000
    ' -- Private static fields - character regular expression --
    ' full width space
    Private Const ZENKAKU_SPACE As String = "　"
    ' half width space
    Private Const HANKAKU_SPACE As String = " "

    ' regex of full width space
    Private Shared ReadOnly F_SPACE_REGEXP As String = ZENKAKU_SPACE

    ' full width number character range
    Private Const F_NUM_REGEXP As String = "\uff10-\uff19"
    ' full width alphabet range
    Private Const F_ALP_REGEXP As String = "\uff21-\uff3a\uff41-\uff5a"
    ' full width sign range
    Private Const F_SIGN_REGEXP As String = "\u3001\u3002\uFF0C\uFF0E\u30FB\uFF1A\uFF1B\uFF1F\uFF01\u309B\u309C\u00B4\uFF40\u00A8\uFF3E\uFFE3\uFF3F\u30FD\u30FE\u309D\u309E\u3003\u4EDD\u3006\u3007\u30FC\u2015\u2010\uFF0F\uff3C\uFF5E\u2225\uFF5C\u2026\u2025\u2018\u2019\u201C\u201D\uFF08\uFF09\u3014\u3015\uFF3B\uFF3D\uFF5B\uFF5D\u3008\u3009\u300A\u300B\u300C\u300D\u300E\u300F\u3010\u3011\uFF0B\uff0D\u00B1\u00D7\u00F7\uFF1D\u2260\uFF1C\uFF1E\u2266\u2267\u221E\u2234\u2642\u2640\u00B0\u2032\u2033\u2103\uFFE5\uFF04\uFFE0\uFFE1\uFF05\uFF03\uFF06\uFF0A\uFF20\u00A7\u2606\u2605\u25CB\u25CF\u25CE\u25C7\u25C6\u25A1\u25A0\u25B3\u25B2\u25BD\u25BC\u203B\u3012\u2192\u2190\u2191\u2193\u3013"
    ' full width hiragana  character range
    Private Const F_HRGN_REGEXP As String = "\u3041-\u3094\u309b-\u309e\u30fb\u30fc"
    ' full width katakana character range
    Private Const F_KTKN_REGEXP As String = "\u30a1-\u30f6\u30fb-\u30fe\u309b\u309c"

    ' half width number character range
    Private Const H_NUM_REGEXP As String = "\u0030-\u0039"
    ' half width alphabet range
    Private Const H_ALP_REGEXP As String = "\u0041-\u005a\u0061-\u007a"
    ' half width sign range
    Private Const H_SIGN_REGEXP As String = "\u0021-\u002f\u003a-\u0040\u005b-\u0060\u007b-\u007e"
    ' half width katakana range
    Private Const H_KTKN_REGEXP As String = "\uff61-\uff9f"

    ' half width control char range
    Private Const CTRLCHAR_REGEXP As String = "\u0000-\u0008\u000b\u000c\u000e-\u001f"
    ' return code char
    Private Const RTCD_REGEXP As String = "\u000d\u000a"
    ' tab code
    Private Const TAB_REGEXP As String = "\u0009"

    ' surrogate code range
    Private Const SURROGATE_REGEXP As String = "\ud800-\udfff"

    ' regex of half width space
    Private Shared ReadOnly H_SPACE_REGEXP As String = HANKAKU_SPACE

    ' regex of not Kanji* Gaiji* characters
    Private Shared ReadOnly NOT_KANJI_GAIJI_REGEXP As String = "[" & F_NUM_REGEXP & F_ALP_REGEXP & F_SIGN_REGEXP & F_HRGN_REGEXP & F_KTKN_REGEXP & F_SPACE_REGEXP & H_NUM_REGEXP & H_ALP_REGEXP & H_SIGN_REGEXP & H_SPACE_REGEXP & H_KTKN_REGEXP & CTRLCHAR_REGEXP & TAB_REGEXP & RTCD_REGEXP & SURROGATE_REGEXP & "]"
    ' -- Private static fields - Compiled regexp pattern --
    ' the regexp pattern of NOT_KANJI_GAIJI_REGEXP
    Private Shared ReadOnly NOT_KANJI_GAIJI_REGEXP_PATTERN As Regex = New Regex(NOT_KANJI_GAIJI_REGEXP)
    ' the regexp patter of HANKAKU_REGEXP
    Private Shared ReadOnly HANKAKU_REGEXP As String = "^" & "[" & H_NUM_REGEXP & H_ALP_REGEXP & H_SIGN_REGEXP & H_SPACE_REGEXP & H_KTKN_REGEXP & TAB_REGEXP & RTCD_REGEXP & CTRLCHAR_REGEXP & "]" & "+" & "$"
    ''' <summary>
    ''' Built once and shared by every call. The ^ and $ anchors mean every character must fall
    ''' in the class.
    ''' </summary>
    Private Shared ReadOnly HANKAKU_REGEXP_PATTERN As Regex = New Regex(HANKAKU_REGEXP)

    ''' <summary>
    ''' All members are Shared. The private constructor keeps the class from being instantiated.
    ''' </summary>
    Private Sub New()
    End Sub


    ''' <summary>
    ''' Whether the specified string is half width. <br/>
    ''' if the string is null then the method return false. <br/>
    ''' if the string is not contained H_SPACE_REGEXP either and NOT_ALLOW_SPACE is specified then the method return false. <br/>
    ''' if the string is contained only following characters then the method return true.
    ''' <ul>
    ''' <li>half width katakana</li>
    ''' <li>half width alphabet</li>
    ''' <li>half width number character</li>
    ''' <li>half width sign</li>
    ''' <li>half width white space ALLOW_SPACE is specified</li>
    ''' </ul>
    ''' </summary>
    ''' <param name="strTarget">target string</param>
    ''' <param name="space">if space is true then allow half width space otherwise not allow half width space</param>
    ''' <returns>whether the specified string is half width.</returns>
    Public Shared Function IsHalfWidthCharacter(ByVal strTarget As String, ByVal space As Boolean) As Boolean

        ' Match would throw on Nothing, and an empty string could not satisfy the + in the
        ' pattern.
        If strTarget Is Nothing OrElse strTarget.Equals("") Then
            Return False
        End If


        ' The pattern always admits U+0020, so the space rule is enforced only here. Tabs,
        ' line breaks and control characters still pass. For example, "ab c" gives False, and
        ' gives True when space is True.
        If (Not space) AndAlso strTarget.IndexOf(HANKAKU_SPACE) >= 0 Then
            Return False
        End If

        Dim match As Match = HANKAKU_REGEXP_PATTERN.Match(strTarget)

        Return match.Success

    End Function

    ''' <summary>
    ''' Whether the specified string is half width.
    ''' </summary>
    ''' <param name="strTarget">target string</param>
    ''' <returns>whether the specified string is half width.</returns>
    Public Shared Function IsHalfWidthCharacter(ByVal strTarget As String) As Boolean
        ' Defaults to rejecting the half-width space.
        Return IsHalfWidthCharacter(strTarget, NOT_ALLOW_SPACE)
    End Function


    ''' <summary>
    ''' Trim Left space of specified string.
    ''' </summary>
    ''' <param name="strTarget">target string</param>
    ''' <returns>Trimed Left string</returns>
    Public Shared Function [TrimLeft](ByVal strTarget As String) As String
        If strTarget Is Nothing Then
            Return Nothing
        End If

        Dim start As Integer
        Dim length As Integer = strTarget.Length

        ' The loop stops at the first character above U+0020 other than U+3000, so tabs, CR,
        ' LF and other control characters are trimmed too. When nothing is kept, start ends at
        ' length.
        For start = 0 To length - 1 Step +1
            Dim c As Char = strTarget.Chars(start)
            ' space and zenkaku-space needless
            If c > " "c AndAlso c <> "　"c Then
                Exit For
            End If
        Next

        ' A start equal to length yields "", and so does an empty input.
        Return strTarget.Substring(start)

    End Function

    ''' <summary>
    ''' Trim Right space of specified string.
    ''' </summary>
    ''' <param name="strTarget">target string</param>
    ''' <returns>Trimed Right string</returns>
    Public Shared Function [TrimRight](ByVal strTarget As String) As String

        If strTarget Is Nothing Then
            Return Nothing
        End If


        Dim i As Integer
        Dim length As Integer = strTarget.Length

        ' If every character is trimmed, i ends at -1 and Substring(0, 0) gives "". An empty
        ' input skips the loop with i at -1.
        For i = length - 1 To 0 Step -1
            Dim c As Char = strTarget.Chars(i)
            ' space and zenkaku-space needless
            If c > " "c AndAlso c <> "　"c Then
                Exit For
            End If
        Next

        Return strTarget.Substring(0, i + 1)

    End Function

    ''' <summary>
    ''' Trim both of left right space of specified string.
    ''' </summary>
    ''' <param name="strTarget">target string</param>
    ''' <returns>Trimed string</returns>
    Public Shared Function [Trim](ByVal strTarget As String) As String
        Return [TrimRight]([TrimLeft](strTarget))
    End Function

    ''' <summary>
    ''' Whether the string consist of specified kind of character. <br/>
    ''' character kind is sum of specifield kind constants of character. <br/>
    ''' some character kinds can be specified at simultaneously. <br/>
    ''' While this method judge the kind of character of string, <br/>
    ''' character kind is any order unless judge returns false.
    ''' </summary>
    ''' <param name="strTarget">target string</param>
    ''' <param name="characterKind">kind of Character</param>
    ''' <returns>Whether the string consist of specified kind of character</returns>
    Public Shared Function Consist(ByVal strTarget As String, ByVal characterKind As Integer) As Boolean
        ' Anchored so every character must belong to a chosen kind. DEFAULT_PATTERN is what
        ' createRegexp returns when it adds no range.
        Const HEAD As String = "^" & "["
        Const TAIL As String = "]" & "+" & "$"
        Const DEFAULT_PATTERN As String = HEAD & TAIL

        If strTarget Is Nothing OrElse strTarget.Equals("") Then
            Return False
        End If

        Const VALID_ALL_KIND_MARK As Integer = F_ALP Or F_NUM Or F_SPACE Or F_KTKN Or F_SIGN Or F_HRGN Or F_KJGJ Or TAB Or RTCD Or CTRLCHAR Or H_ALP Or H_NUM Or H_SPACE Or H_KTKN Or H_SIGN Or SURROGATE
        Dim kindAggregated As Integer = characterKind And VALID_ALL_KIND_MARK

        ' Any bit outside the known constants, such as &H400 or a negative value, makes the
        ' answer False instead of being ignored.
        If kindAggregated <> characterKind Then
            Return False
        End If

        ' Kanji and gaiji (whatever NOT_KANJI_GAIJI_REGEXP does not list) are stripped before the
        ' regex runs, because createRegexp adds no range for them.
        If (characterKind And F_KJGJ) = F_KJGJ Then
            Dim kept As New StringBuilder(strTarget.Length)
            For Each c As Char In strTarget
                If NOT_KANJI_GAIJI_REGEXP_PATTERN.IsMatch(c.ToString()) Then
                    kept.Append(c)
                End If
            Next

            strTarget = kept.ToString()
            If strTarget.Length = 0 Then
                Return True
            End If
        End If

        ' Surrogate code units are stripped before the regex runs, because createRegexp adds
        ' no range for them. For example, one astral character followed by "a", checked with
        ' SURROGATE Or H_ALP, leaves "a" to match against the half-width alphabet.
        If (characterKind And SURROGATE) = SURROGATE Then
            Dim sb As New StringBuilder(strTarget.Length)
            For Each c As Char In strTarget
                If (AscW(c) < &HD800) OrElse (&HDFFF < AscW(c)) Then
                    sb.Append(c)
                End If
            Next

            strTarget = sb.ToString()
            ' Empty here means every unit was a surrogate, so the string consists of the
            ' chosen kind.
            If strTarget.Length = 0 Then
                Return True
            End If

            ' Other characters remain and no other kind was chosen, so nothing could match
            ' them.
            If characterKind = SURROGATE Then
                Return False
            End If
        End If


        Dim pattern As String = createRegexp(HEAD, TAIL, characterKind)

        ' No chosen kind added a range, as with characterKind 0 or F_KJGJ alone. The class
        ' would be empty, so the answer is False and that pattern is never built.
        If pattern.Equals(DEFAULT_PATTERN) Then
            Return False
        End If

        Dim regex As Regex = New Regex(pattern)
        Dim match As Match = regex.Match(strTarget)

        Return match.Success

    End Function

    ''' <summary>
    ''' Whether the string contain any character of specified kind. <br/>
    ''' character kind is sum of specifield kind constants of character. <br/>
    ''' some character kinds can be specified at simultaneously.   <br/>
    ''' While this method judge the kind of character of string, <br/>
    ''' character kind is any order unless judge returns true.
    ''' </summary>
    ''' <param name="strTarget">target string</param>
    ''' <param name="characterKind">kind of Character</param>
    ''' <returns>Whether the string contain any character of specified kind.</returns>
    Public Shared Function Contain(ByVal strTarget As String, ByVal characterKind As Integer) As Boolean

        ' [\w\W] matches every character, including line breaks that . would skip. Match is
        ' unanchored, so these wrappers do not narrow the search.
        Const HEAD As String = "[" & "\w\W" & "]" & "*" & "[" ' prefix of pattern
        Const TAIL As String = "]" & "[" & "\w\W" & "]" & "*" ' postfix of pattern
        Const DEFAULT_PATTERN As String = HEAD & TAIL

        ' null string never contain any character
        If strTarget Is Nothing OrElse strTarget.Equals("") Then
            Return False
        End If

        ' characterKind valid? 
        Const VALID_ALL_KIND_MARK As Integer = F_ALP Or F_NUM Or F_SPACE Or F_KTKN Or F_SIGN Or F_HRGN Or F_KJGJ Or TAB Or RTCD Or CTRLCHAR Or H_ALP Or H_NUM Or H_SPACE Or H_KTKN Or H_SIGN Or SURROGATE
        ' characterKind
        Dim masked As Integer = characterKind And VALID_ALL_KIND_MARK
        ' Parameter characterKind corrected and detect unknown consatant
        If masked <> characterKind Then
            Return False
        End If

        If (characterKind And SURROGATE) = SURROGATE Then
            ' Returns on the first surrogate unit found. Otherwise the unchanged string is
            ' searched for the other kinds below.
            For Each c As Char In strTarget
                If (&HD800 <= AscW(c)) AndAlso (AscW(c) <= &HDFFF) Then
                    Return True
                End If
            Next
            ' Only surrogates were asked for and none were found.
            If characterKind = SURROGATE Then
                Return False
            End If
        End If

        If (characterKind And F_KJGJ) = F_KJGJ Then
            For Each c As Char In strTarget
                If Not NOT_KANJI_GAIJI_REGEXP_PATTERN.IsMatch(c.ToString()) Then
                    Return True
                End If
            Next
        End If


        Dim pattern As String = createRegexp(HEAD, TAIL, characterKind)

        If pattern.Equals(DEFAULT_PATTERN) Then
            Return False
        End If

        Dim regex As Regex = New Regex(pattern)
        Dim match As Match = regex.Match(strTarget)

        Return match.Success

    End Function


    ' characterKind regexp
    Private Shared Function createRegexp(ByVal head As String, ByVal tail As String, ByVal characterKind As Integer) As String
        ' pattern that place the character kind by order of
        ' full width alphabet, full width number
        ' full width space, full width katakana, full width sign
        ' full width hiragana and full width

        Dim sb As New StringBuilder
        ' pattern "head"
        sb.Append(head)

        If (characterKind And F_ALP) <> 0 Then
            sb.Append(F_ALP_REGEXP)
        End If

        If (characterKind And F_NUM) <> 0 Then
            sb.Append(F_NUM_REGEXP)
        End If

        If (characterKind And F_SPACE) <> 0 Then
            sb.Append(F_SPACE_REGEXP)
        End If

        If (characterKind And F_KTKN) <> 0 Then
            sb.Append(F_KTKN_REGEXP)
        End If

        If (characterKind And F_SIGN) <> 0 Then
            sb.Append(F_SIGN_REGEXP)
        End If

        If (characterKind And F_HRGN) <> 0 Then
            sb.Append(F_HRGN_REGEXP)
        End If

        If (characterKind And TAB) <> 0 Then
            sb.Append(TAB_REGEXP)
        End If

        If (characterKind And RTCD) <> 0 Then
            sb.Append(RTCD_REGEXP)
        End If


        If (characterKind And H_ALP) <> 0 Then
            sb.Append(H_ALP_REGEXP)
        End If

        If (characterKind And H_NUM) <> 0 Then
            sb.Append(H_NUM_REGEXP)
        End If

        If (characterKind And H_SPACE) <> 0 Then
            sb.Append(H_SPACE_REGEXP)
        End If

        If (characterKind And H_KTKN) <> 0 Then
            sb.Append(H_KTKN_REGEXP)
        End If

        If (characterKind And H_SIGN) <> 0 Then
            sb.Append(H_SIGN_REGEXP)
        End If

        If (characterKind And CTRLCHAR) <> 0 Then
            sb.Append(CTRLCHAR_REGEXP)
        End If

        ' pattern "tail"
        sb.Append(tail)

        ' F_KJGJ and SURROGATE append nothing here, so a kind made only of them returns head
        ' and tail with nothing between.
        Return sb.ToString()
    End Function

End Class
