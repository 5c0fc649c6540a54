' Rounds Decimal values to a given number of fractional digits in four modes: away from zero,
' toward zero, half away from zero and half to even. RoundUp and RoundDown work on the value's
' string form. They strip the sign and locate the '.', then either pad short fractions with zeros
' or cut the digit array at the scale position, and reparse. RoundUp also carries a one leftward
' when a dropped digit is nonzero. The two half modes delegate to Math.Round, and each method
' reformats its result to carry exactly scale fractional digits.
Option Strict On
Option Explicit On

Imports Cylelix.BRA.BRABox.Common

''' <summary>
''' <para>Round処理機能を支援するUtilityクラス</para>
''' </summary>
Public Class BRANumberRound
    ''' <summary>
    ''' <para>デフォルトコンストラクタ</para>
    ''' <para>すべてのメソッドがSharedなのでPrivateで生成</para>
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' <para>切り上げ処理を行う</para>
    ''' </summary>
    ''' <param name="decimalValue">    変換元数値</param>
    ''' <param name="scale">           有効小数点以下桁数</param>
    ''' <returns>                      変換後数値</returns>
    ''' <exception cref="BRARuntimeException">
    ''' <para>BRARuntimeException</para>
    ''' <para>    演算中に演算誤差が発生した場合。エラーコード=803</para>
    ''' <para>【解除方法】プログラム再確認を行う</para>
    ''' </exception>
    Public Shared Function RoundUp(ByVal decimalValue As Decimal, ByVal scale As Integer) As Decimal
        ' upOn records a carry that ran past the leftmost digit; dotNonZero records whether any
        ' dropped digit is nonzero, which decides between incrementing and plain truncation.
        Dim upOn As Boolean = False
        Dim newValue As String = ""
        Dim dotNonZero As Boolean = False

        Try
            ' Decimal holds at most 28 fractional digits, so scale is limited to 0 through 28 and
            ' anything else is rejected with code 801.
            If scale < 0 OrElse scale >= 29 Then
                Throw New BRAIllegalArgumentException(801)
            End If

            ' The sign is removed and remembered so the digit logic works on the magnitude, which
            ' makes this rounding move away from zero: -1.231 at scale 2 becomes -1.24.
            Dim value As String = decimalValue.ToString().Replace("+", "")
            Dim sign As Boolean
            If value.Substring(0, 1) = "-" Then
                sign = True
                value = value.Substring(1, value.Length - 1)
            Else
                sign = False
            End If
            Dim cValue() As Char = value.ToCharArray
            Dim length As Integer = value.Length
            upOn = False

            Dim posDot As Integer = value.IndexOf("."c)
            Dim intDigit As Integer
            Dim decimalsDigit As Integer
            If posDot = -1 Then
                intDigit = length
                decimalsDigit = 0
            Else
                intDigit = posDot
                decimalsDigit = length - posDot - 1
            End If

            ' When nothing would be dropped, zeros are appended up to exactly scale digits, so 1.2
            ' at scale 3 parses back from "1.200"; a value without a dot gets "." first.
            If decimalsDigit <= scale Then
                newValue = decimalValue.ToString()
                If posDot = -1 Then
                    newValue &= "."
                    For count As Integer = decimalsDigit To scale - 1
                        newValue &= "0"
                    Next
                    Return Decimal.Parse(newValue)
                Else
                    For count As Integer = decimalsDigit To scale - 1
                        newValue &= "0"
                    Next
                    Return Decimal.Parse(newValue)
                End If
            End If

            ' checkPos is the index of the last character kept: for "1.234" at scale 2 the dot is
            ' at 1, so checkPos is 3, the '3'. At scale 0 it lands on the dot itself.
            Dim checkPos = If(posDot <> -1, posDot + scale, intDigit - scale)
            ' A single nonzero character after checkPos means the kept part must rise by one unit
            ' in its last place.
            For count As Integer = checkPos + 1 To length - 1
                If cValue(count) <> "0"c AndAlso cValue(count) <> "."c Then
                    dotNonZero = True
                    Exit For
                End If
            Next

            If dotNonZero Then
                ' Adds one at checkPos and carries leftward. For 9.99 at scale 1, the '9' at index
                ' 2 becomes '0', the dot is passed, the '9' at index 0 becomes '0', and i reaches
                ' -1.
                For i As Integer = checkPos To -1 Step -1
                    If i = -1 Then
                        upOn = True
                        Exit For
                    Else

                        Select Case cValue(i)
                            Case "0"c
                                cValue(i) = "1"c
                                Exit For
                            Case "1"c
                                cValue(i) = "2"c
                                Exit For
                            Case "2"c
                                cValue(i) = "3"c
                                Exit For
                            Case "3"c
                                cValue(i) = "4"c
                                Exit For
                            Case "4"c
                                cValue(i) = "5"c
                                Exit For
                            Case "5"c
                                cValue(i) = "6"c
                                Exit For
                            Case "6"c
                                cValue(i) = "7"c
                                Exit For
                            Case "7"c
                                cValue(i) = "8"c
                                Exit For
                            Case "8"c
                                cValue(i) = "9"c
                                Exit For
                            ' No Exit For here, so the carry moves on to the next character to the
                            ' left.
                            Case "9"c
                                cValue(i) = "0"c
                            ' An empty case keeps the loop going, passing the carry across the
                            ' decimal point.
                            Case "."c
                            Case Else
                                Exit For
                        End Select
                    End If
                Next

                For decimalVal As Integer = checkPos + 1 To length - 1
                    If cValue(decimalVal) <> "."c Then
                        cValue(decimalVal) = "0"c
                    End If
                Next

                ' checkPos becomes a count so the copy loop takes characters 0 through the old
                ' checkPos inclusive.
                If sign Then
                    newValue = "-"
                    checkPos = checkPos + 1
                Else
                    newValue = ""
                    checkPos = checkPos + 1
                End If
                ' A carry out of the leftmost digit needs a new leading 1, turning the "0.0" left
                ' from 9.99 into "10.0".
                If upOn Then
                    newValue &= "1"
                End If

                If scale >= 0 Then
                    For i As Integer = 0 To checkPos - 1
                        newValue = newValue + cValue(i).ToString
                    Next
                End If

                ' The F format round trip fixes the result's scale; at scale 0 the kept text ends
                ' in the dot, as "2." from 1.5, and F0 yields 2. A failure here is raised as code
                ' 804.
                Try
                    Dim parseNewValue As Decimal = Decimal.Parse(newValue)
                    Dim formatOut As String = String.Format("{0:F" & scale & "}", parseNewValue)
                    Return Convert.ToDecimal(formatOut)
                Catch ex As Exception
                    Throw New BRARuntimeException(804, Nothing, ex)
                End Try

            Else
                ' With every dropped character zero the value is already exact, so it is only cut
                ' after checkPos: 1.2300 at scale 2 gives "1.23".
                If sign Then
                    newValue = "-"
                    checkPos = checkPos + 1
                Else
                    newValue = ""
                    checkPos = checkPos + 1
                End If

                For i As Integer = 0 To checkPos - 1
                    newValue = newValue + cValue(i).ToString
                Next

                Return Decimal.Parse(newValue)
            End If

        Catch ex As BRAException
            ' Exceptions of type BRAException pass through unchanged so their codes survive; any
            ' other failure is wrapped as code 803 with the original as inner exception.
            Throw
        Catch ex As Exception
            Throw New BRARuntimeException(803, Nothing, ex)
        End Try

    End Function

    ''' <summary>
    ''' <para>切り捨て処理を行う</para>
    ''' </summary>
    ''' <param name="decimalValue">    変換元数値</param>
    ''' <param name="scale">           有効小数点以下桁数</param>
    ''' <returns>                      変換後数値</returns>
    ''' <exception cref="BRARuntimeException">
    ''' <para>BRARuntimeException</para>
    ''' <para>    演算中に演算誤差が発生した場合。エラーコード=803</para>
    ''' <para>【解除方法】プログラム再確認を行う</para>
    ''' </exception>
    Public Shared Function RoundDown(ByVal decimalValue As Decimal, ByVal scale As Integer) As Decimal

        ' This check sits outside the Try, so the 801 error reaches the caller without passing
        ' through the 803 wrapper below.
        If scale < 0 OrElse scale >= 29 Then
            Throw New BRAIllegalArgumentException(801)
        End If

        Try
            Dim value As String = decimalValue.ToString().Replace("+", "")
            Dim sign As Boolean
            If value.Substring(0, 1) = "-" Then
                sign = True
                value = value.Substring(1, value.Length - 1)
            Else
                sign = False
            End If
            Dim cValue() As Char = value.ToCharArray
            Dim length As Integer = value.Length

            Dim posDot As Integer = value.IndexOf("."c)
            Dim intDigit As Integer
            Dim decimalsDigit As Integer
            If posDot = -1 Then
                intDigit = length
                decimalsDigit = 0
            Else
                intDigit = posDot
                decimalsDigit = length - posDot - 1
            End If

            ' The test is strict: when the fractional digits equal scale, checkPos below equals
            ' length and the whole string is copied unchanged.
            If decimalsDigit < scale Then
                Dim newValue = decimalValue.ToString()
                If posDot = -1 Then
                    newValue = newValue + "."
                    For count As Integer = decimalsDigit To scale - 1 Step +1
                        newValue = newValue + "0"
                    Next
                    Return Decimal.Parse(newValue)

                Else
                    For count As Integer = decimalsDigit To scale - 1 Step +1
                        newValue = newValue + "0"
                    Next
                    Return Decimal.Parse(newValue)
                End If
            End If

            ' checkPos here is the first dropped character, one past RoundUp's position: "1.239"
            ' at scale 2 gives 1 + 2 + 1 = 4, so "1.23" is kept.
            Dim checkPos As Integer = If(posDot <> -1, posDot + scale + 1, intDigit - scale)
            For decimalVal As Integer = checkPos To length - 1 Step +1
                If cValue(decimalVal) <> "."c Then
                    cValue(decimalVal) = "0"c
                End If
            Next

            ' Putting the sign back on the truncated magnitude makes this truncation toward zero:
            ' -1.239 becomes -1.23.
            Dim newValue2 As String = If(sign <> True, "", "-")

            If scale >= 0 Then
                For i As Integer = 0 To checkPos - 1
                    newValue2 = newValue2 + cValue(i).ToString
                Next
            End If


            ' At scale 0 the kept text ends in the dot, as "1." from 1.9; the F0 round trip gives
            ' 1, and other scales get exactly scale fractional digits.
            Dim decimalValueTrim As Decimal = Decimal.Parse(newValue2)
            Dim formatOut As String = String.Format("{0:F" & scale & "}", decimalValueTrim)
            Dim truncateValue As Decimal = Convert.ToDecimal(formatOut)

            Return truncateValue

        Catch ex As Exception
            ' Every failure inside this Try, whatever its type, is rewrapped as code 803.
            Throw New BRARuntimeException(803, Nothing, ex)
        End Try
    End Function

    ''' <summary>
    ''' <para>四捨五入処理を行う</para>
    ''' </summary>
    ''' <param name="decimalValue">    変換元数値</param>
    ''' <param name="scale">           有効小数点以下桁数</param>
    ''' <returns>                      変換後数値</returns>
    ''' <exception cref="BRARuntimeException">
    ''' <para>BRARuntimeException</para>
    ''' <para>    演算中に演算誤差が発生した場合。エラーコード=803</para>
    ''' <para>【解除方法】プログラム再確認を行う</para>
    ''' </exception>
    Public Shared Function RoundHalfUp(ByVal decimalValue As Decimal, ByVal scale As Integer) As Decimal

        Try
            ' Scale 0 to 28 is also the range Math.Round accepts for a Decimal.
            If scale < 0 OrElse scale >= 29 Then
                Throw New BRAIllegalArgumentException(801)
            End If

            Dim roundHalfUpValue As Decimal
            Try
                ' Midpoints move away from zero: 2.345 at scale 2 gives 2.35 and -2.345 gives
                ' -2.35. An OverflowException becomes code 804.
                roundHalfUpValue = Math.Round(decimalValue, scale, MidpointRounding.AwayFromZero)
            Catch ex As OverflowException
                Throw New BRARuntimeException(804, Nothing, ex)
            End Try
            ' The F format round trip pads the result so its scale is exactly scale: 2.5 at scale
            ' 2 comes back as 2.50.
            Dim formatOutHalfUp As String = String.Format("{0:F" & scale & "}", roundHalfUpValue)
            Return Convert.ToDecimal(formatOutHalfUp)
        Catch ex As BRAException
            Throw
        Catch ex As Exception
            Throw New BRARuntimeException(803, Nothing, ex)
        End Try

    End Function

    ''' <summary>
    ''' <para>偶数丸め処理を行う</para>
    ''' </summary>
    ''' <param name="decimalValue">    変換元数値</param>
    ''' <param name="scale">           有効小数点以下桁数</param>
    ''' <returns>                      変換後数値</returns>
    ''' <exception cref="BRARuntimeException">
    ''' <para>BRARuntimeException</para>
    ''' <para>    演算中に演算誤差が発生した場合。エラーコード=803</para>
    ''' <para>【解除方法】プログラム再確認を行う</para>
    ''' </exception>
    Public Shared Function RoundHalfEven(ByVal decimalValue As Decimal, ByVal scale As Integer) As Decimal

        Try
            If scale < 0 OrElse scale >= 29 Then
                Throw New BRAIllegalArgumentException(801)
            End If

            Dim roundHalfEvenValue As Decimal
            Try
                ' Midpoints go to the even neighbour: 2.345 at scale 2 gives 2.34 while 2.355
                ' gives 2.36; values off the midpoint round to the nearer one.
                roundHalfEvenValue = Math.Round(decimalValue, scale, MidpointRounding.ToEven)
            Catch ex As OverflowException
                Throw New BRARuntimeException(804, Nothing, ex)
            End Try
            ' As in RoundHalfUp, the format round trip fixes exactly scale fractional digits
            ' before returning.
            Dim formatOutHalfEven As String = String.Format("{0:F" & scale & "}", roundHalfEvenValue)
            Return Convert.ToDecimal(formatOutHalfEven)
        Catch ex As BRAException
            Throw
        Catch ex As Exception
            Throw New BRARuntimeException(803, Nothing, ex)
        End Try

    End Function

End Class
