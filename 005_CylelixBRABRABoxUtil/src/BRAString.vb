' Holds a mutable text buffer and rewrites it in place between full-width and half-width forms,
' returning how many source characters were converted. Each Convert method locks on the instance,
' so conversions on the same object run one at a time. A method either hands the whole buffer to a
' singleton converter or walks it character by character, trying the alphanumeric, symbol and kana
' converters in a fixed order and rebuilding the text in a scratch builder. A BRARuntimeException
' passes through unchanged, and any other exception is rethrown as BRARuntimeException with code
' 103 and the original message.
Option Strict On
Option Explicit On

Imports System.Text
Imports Cylelix.BRA.BRABox.Util.[String]


Imports Cylelix.BRA.BRABox.Common

< Serializable() > Public Class BRAString

    ''' <summary>
    ''' Backing buffer for every method; both constructors replace the initial Nothing, so the
    ''' methods assume it is set.
    ''' </summary>
    Private braStr As StringBuilder = Nothing

    Public Sub New()
        braStr = New StringBuilder("")
    End Sub

    ''' <summary>
    ''' A null argument is rejected with BRAIllegalArgumentException(442). An empty string is
    ''' accepted, and on it the two character loops below return 0.
    ''' </summary>
    Public Sub New(ByVal str As String)
        If (str Is Nothing) Then
            Throw New BRAIllegalArgumentException(442)
        End If
        braStr = New StringBuilder(str)
    End Sub

    ''' <summary>
    ''' Passes the live builder to the alphabet converter singleton rather than a string, so
    ''' whatever convert changes lands directly in this instance, and its return value becomes the
    ''' count.
    ''' </summary>
    Public Overridable Function ConvertAlphabetZenkakuToHankaku() As Integer
        SyncLock Me
            Try
                Dim converter As BRAStringInvariableConverter = BRAAlphabetZenToHan.Instance
                Dim translateCnt As Integer = converter.convert(braStr)
                Return translateCnt
            Catch e1 As BRARuntimeException
                ' Already-wrapped library errors keep their own code instead of being replaced by
                ' 103.
                Throw e1

            Catch e1 As System.Exception
                Throw New BRARuntimeException(103, e1.Message)
            End Try
        End SyncLock
    End Function


    ''' <summary>
    ''' For each character the alphanumeric converter is tried first, then the symbol converter,
    ''' then the kana converter with types 1 to 2; the first that accepts the character wins, and a
    ''' character none accepts is copied unchanged. The count is the number of source characters
    ''' converted, not output characters: kana results are strings, so the output can be longer than
    ''' the count suggests. For example, a five-character input with two accepted characters returns
    ''' 2.
    ''' </summary>
    Public Overridable Function ConvertZenkakuToHankaku() As Integer
        SyncLock Me
            Try
                Dim i As Integer
                ' 半角英数変換した文字列を一時的にtmpに格納する
                ' 文字数（変換数）は、convCntに格納する
                Dim convCnt As Integer = 0
                ' Output goes to a separate builder so braStr keeps its indices while it is being
                ' read; in-place replacement would shift positions because kana results are
                ' strings, not single chars.
                Dim tmp As StringBuilder = New StringBuilder

                For i = 0 To braStr.Length - 1

                    Dim converted As Boolean = False

                    Dim currentChar As Char
                    currentChar = braStr(i)

                    Dim converter As BRAStringInvariableConverter

                    ' 全角英数字の場合
                    converter = BRAAlphanumericZenToHan.Instance
                    If (converter.check(currentChar)) Then

                        ' 半角文字列への変換を行う
                        Dim CnvHanStr As Char
                        CnvHanStr = converter.getAfterStr(currentChar)

                        ' 半角文字列への変換が行われるため、半角文字列となる
                        tmp.Append(CnvHanStr)
                        converted = True
                    End If

                    ' 半角変換されなかった場合
                    If (converted = False) Then

                        ' 全角記号の場合
                        converter = BRASymbolZenToHan.Instance
                        If (converter.check(currentChar) = True) Then

                            ' 全角記号 → 半角記号 変換する
                            Dim CnvHanStr As Char
                            CnvHanStr = converter.getAfterStr(currentChar)

                            tmp.Append(CnvHanStr)
                            converted = True
                        End If
                    End If

                    ' 半角変換されなかった場合
                    If (converted = False) Then

                        ' 全角カナの場合
                        Dim csStrings As BRAStringZenkanaHankana = BRAStringZenkanaHankana.Instance
                        ' Only the current character matters here. U+0000 fills the nextChar slot
                        ' because full-width kana need no look-ahead, and type 1 selects the
                        ' full-width katakana ranges in BRAStringZenkanaHankana.check.
                        If (csStrings.check(currentChar, ChrW(Nothing), 1, 2) = True) Then

                            ' 全角カナ → 半角カナ 変換する
                            Dim CnvHanStr As String = csStrings.getAfterStr(currentChar, ChrW(Nothing), 1, 2)
                            tmp.Append(CnvHanStr)
                            converted = True
                        End If
                    End If

                    ' 変換された場合
                    If (converted) Then

                        ' 変換カウントを一つ加算する
                        convCnt = convCnt + 1
                    Else
                        ' 変換されなかった場合は、文字を変更せず、そのまま付加する
                        tmp.Append(currentChar)
                    End If
                Next i

                ' 元の文字列を消去し、tmpの値をセットする
                braStr.Remove(0, braStr.Length)
                ' Clearing and appending keeps the same StringBuilder object instead of assigning
                ' a new one.
                braStr.Append(tmp)

                ConvertZenkakuToHankaku = convCnt
            Catch e1 As BRARuntimeException
                Throw e1

            Catch e1 As System.Exception
                Throw New BRARuntimeException(103, e1.Message)
            End Try
        End SyncLock
    End Function

    ''' <summary>
    ''' Works like ConvertZenkakuToHankaku in the other direction, with one difference. A half-width
    ''' kana can be followed by a separate voiced or semi-voiced mark, so each step also looks at
    ''' the next character. When a converted character and its successor form such a pair, both
    ''' source characters are consumed, the count rises by 2 and the loop skips the second one.
    ''' </summary>
    Public Overridable Function ConvertHankakuToZenkaku() As Integer
        SyncLock Me
            Try
                Dim i As Integer
                Dim convCnt As Integer = 0
                Dim tmp As StringBuilder = New StringBuilder

                For i = 0 To braStr.Length - 1
                    Dim converted As Boolean = False
                    Dim currentChar As Char
                    currentChar = braStr(i)
                    ' The last character gets U+0000 as its successor, so the look-ahead never
                    ' indexes past the end of the buffer.
                    Dim nextChar As Char = ChrW(Nothing)


                    If (i < braStr.Length - 1) Then
                        nextChar = braStr(i + 1)

                    End If


                    Dim converter As BRAStringInvariableConverter

                    ' 半角英数字の場合
                    converter = BRAAlphanumericHanToZen.Instance()
                    If (converter.check(currentChar)) Then

                        ' 全角文字列への変換を行う
                        Dim ZenStr As Char
                        ZenStr = converter.getAfterStr(currentChar)

                        ' 全角文字列への変換が行われる
                        tmp.Append(ZenStr)
                        converted = True
                    End If

                    ' 全角変換されなかった場合
                    If (converted = False) Then

                        ' 半角記号の場合
                        converter = BRASymbolHanToZen.Instance
                        If (converter.check(currentChar)) Then

                            ' 半角記号 → 全角記号 変換する
                            Dim ZenStr As Char
                            ZenStr = converter.getAfterStr(currentChar)

                            tmp.Append(ZenStr)
                            converted = True
                        End If
                    End If

                    ' 全角変換されなかった場合
                    If (converted = False) Then

                        ' 半角カナの場合
                        Dim csStrings As BRAStringZenkanaHankana = BRAStringZenkanaHankana.Instance
                        ' Types 2 to 1 select the half-width range U+FF65–U+FF9D in
                        ' BRAStringZenkanaHankana.check. The successor is passed so getAfterStr
                        ' can fold a following U+FF9E or U+FF9F into its result.
                        If (csStrings.check(currentChar, nextChar, 2, 1) = True) Then

                            ' 半角カナ → 全角カナに変換するため、続く濁点・半濁点も考慮する
                            Dim ZenStr As String = csStrings.getAfterStr(currentChar, nextChar, 2, 1)
                            tmp.Append(ZenStr)
                            converted = True
                        End If
                    End If

                    ' 変換された場合
                    If (converted) Then

                        ' 濁点・半濁点付きの場合
                        If (BRAStringVariableConverter.isOutOfByte(currentChar, nextChar, 2, 1)) Then
                            ' 変換数は2文字分とカウントし
                            ' nextChar部分の文字を読み飛ばす（スキップする）
                            convCnt = convCnt + 2
                            ' Visual Basic allows changing the loop variable, and together with
                            ' Next this moves past the mark that getAfterStr already merged.
                            ' Example: U+FF76 followed by U+FF9E yields one TBL_DAKUTEN string,
                            ' the count rises by 2 and the next pass starts after U+FF9E. The loop
                            ' bound was fixed when the loop began, and braStr does not change
                            ' until the loop ends.
                            i = i + 1
                        Else
                            convCnt = convCnt + 1
                        End If
                    Else
                        ' 変換されなかった場合は文字を変更せず、そのまま追加する
                        tmp.Append(currentChar)
                    End If
                Next i

                ' 元の文字列を消去し、tmpの値を元の文字列にセットする
                braStr.Remove(0, braStr.Length)
                braStr.Append(tmp)

                ConvertHankakuToZenkaku = convCnt
            Catch e1 As BRARuntimeException
                Throw e1

            Catch e1 As System.Exception
                Throw New BRARuntimeException(103, e1.Message)
            End Try
        End SyncLock
    End Function

    ''' <summary>
    ''' Hands the whole buffer to the hiragana/half-width kana singleton with type arguments 2 and
    ''' 0. Which characters change, and the count, are decided by that converter's convert.
    ''' </summary>
    Public Overridable Function ConvertHankakuKatakanaToHiragana() As Integer
        SyncLock Me
            Try
                Dim converter As BRAStringVariableConverter = BRAStringHiraganaHankana.Instance
                Dim convCnt As Integer = converter.convert(braStr, 2, 0)
                Return convCnt
            Catch e1 As BRARuntimeException
                Throw e1

            Catch e1 As System.Exception
                Throw New BRARuntimeException(103, e1.Message)
            End Try
        End SyncLock
    End Function

    ''' <summary>
    ''' Same delegation, but to BRAStringZenkanaHankana with types 2 to 1, the half-width to
    ''' full-width direction that class's check and getAfterStr define.
    ''' </summary>
    Public Overridable Function ConvertKatakanaHankakuToZenkaku() As Integer
        SyncLock Me
            Try
                Dim converter As BRAStringVariableConverter = BRAStringZenkanaHankana.Instance
                Dim convCnt As Integer = converter.convert(braStr, 2, 1)
                Return convCnt
            Catch e1 As BRARuntimeException
                Throw e1

            Catch e1 As System.Exception
                Throw New BRARuntimeException(103, e1.Message)
            End Try
        End SyncLock
    End Function

	''' <summary>
	''' Reads the buffer without taking the instance lock that the Convert methods use, and rewraps
	''' any failure as code 103.
	''' </summary>
	Public Overrides Function ToString() As String
		Try
			Return braStr.ToString()
		Catch e1 As System.Exception
			Throw New BRARuntimeException(103, e1.Message)
		End Try
	End Function
End Class
