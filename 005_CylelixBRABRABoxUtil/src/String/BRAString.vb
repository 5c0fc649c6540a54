' Converts characters between half-width and full-width forms. It handles ASCII letters and digits
' in both directions, and hiragana or half-width katakana through tables held by
' BRAStringVariableConverter. The abstract base walks a StringBuilder, asks a converter's check
' whether each character applies, replaces it with getAfterStr, and rewrites the builder in place.
' Letter and digit converters subtract a range start from the character code to get a row in a
' two-column table: column 0 is the full-width form and column 1 the half-width form. The
' alphanumeric converters combine the digit and letter singletons, trying digits first. Each
' concrete converter is reached through a lazily created shared Instance.
Imports System.Text
Imports Cylelix.BRA.BRABox.Common


Namespace [String]
	''' <summary>
	''' BRAStringInvariableConverterクラス
	''' </summary>
	<Serializable()>
	Public MustInherit Class BRAStringInvariableConverter

		''' <summary>
		''' getAfterStr
		''' </summary>
		''' <param name="inputChar">入力文字</param>
		''' <returns>Char</returns>
		Public MustOverride Function getAfterStr(inputChar As Char) As Char

		''' <summary>
		''' check
		''' </summary>
		''' <param name="inputChar">入力文字</param>
		''' <returns>Boolean</returns>
		Public MustOverride Function check(inputChar As Char) As Boolean

		''' <summary>
		''' プロテクテッドコンストラクタ
		''' </summary>
		Protected Sub New()

		End Sub

		''' <summary>
		''' 変換
		''' </summary>
		''' <param name="strInput">入力文字列</param>
		''' <returns>変換した文字数</returns>
		Public Function convert(strInput As StringBuilder) As Integer
			' The result is built in sb and copied back at the end; count grows only for
			' characters whose check returned True.
			Dim i As Integer
			Dim count As Integer = 0
			Dim sb As New StringBuilder()

			' An empty builder skips the loop, stays empty and gives 0. Example with
			' BRAAlphanumericHanToZen on "a1Ｂ": 'a' and '1' pass check and become 'ａ' and '１',
			' while 'Ｂ' fails check and is appended unchanged, so the text becomes "ａ１Ｂ" and the
			' count is 2.
			For i = 0 To strInput.Length - 1
				Dim c As Char = strInput(i)

				' check must pass before getAfterStr is called, because the concrete getAfterStr
				' methods raise BRARuntimeException for characters outside their range.
				If check(c) Then
					c = getAfterStr(c)
					count += 1

				End If

				sb.Append(c)

			Next

			' Clearing and refilling the same StringBuilder leaves the caller's object holding the
			' converted text, so the only return value needed is the count.
			strInput.Remove(0, strInput.Length)
			strInput.Append(sb)

			Return count

		End Function

	End Class

	''' <summary> 英数字全角化クラス </summary>
	<Serializable()>
	Public NotInheritable Class BRAAlphanumericHanToZen
			   Inherits BRAStringInvariableConverter
		''' <summary>
		''' 唯一の実体
		''' </summary>
		Private Shared _instance As BRAAlphanumericHanToZen = Nothing

		''' <summary>
		''' 唯一の実体を返す
		''' </summary>
		''' <value></value>
		Public Shared ReadOnly Property Instance As BRAAlphanumericHanToZen
			Get
				' Double-checked lazy creation. The outer test skips the lock once the singleton
				' exists, and the inner test stops two threads that both saw Nothing from each
				' creating an instance.
				If _instance Is Nothing Then
					SyncLock GetType(BRAAlphanumericHanToZen)
						If _instance Is Nothing Then
							_instance = New BRAAlphanumericHanToZen()

						End If

					End SyncLock

				End If

				Return _instance

			End Get

		End Property

		''' <summary>
		''' プライベートコンストラクタ
		''' </summary>
		Private Sub New()

		End Sub

		''' <summary>
		''' check
		''' </summary>
		''' <param name="inputChar">inputChar</param>
		''' <returns>Boolean</returns>
		Public Overrides Function check(inputChar As Char) As Boolean
			' A character is accepted if either the half-width digit or the half-width letter
			' converter accepts it; the two ranges do not overlap.
			Dim bnzThz As BRAStringInvariableConverter = BRANumberHanToZen.Instance

			If bnzThz.check(inputChar) Then Return True

			Dim batZ As BRAStringInvariableConverter = BRAAlphabetHanToZen.Instance

			Return batZ.check(inputChar)

		End Function

		''' <summary>
		''' getAfterStr
		''' </summary>
		''' <param name="inputChar">inputChar</param>
		''' <returns>Char</returns>
		Public Overrides Function getAfterStr(inputChar As Char) As Char

			' Digits are tried before letters, as in check. A character neither accepts raises
			' BRARuntimeException(104) inside the Try, so the Catch wraps it and callers receive a
			' BRARuntimeException whose inner exception is another one.
			Try
				Dim bnzThz As BRAStringInvariableConverter = BRANumberHanToZen.Instance

				If bnzThz.check(inputChar) Then
					Return bnzThz.getAfterStr(inputChar)

				End If

				Dim batZ As BRAStringInvariableConverter = BRAAlphabetHanToZen.Instance

				If Not batZ.check(inputChar) Then
					Throw New BRARuntimeException(104)

				End If

				Return batZ.getAfterStr(inputChar)

			Catch e As Exception
				Throw New BRARuntimeException(104, Nothing, e)

			End Try

		End Function

	End Class


	''' <summary>
	''' BRAAlphanumericZenToHanクラス
	''' </summary>
	<Serializable()>
	Public NotInheritable Class BRAAlphanumericZenToHan
			   Inherits BRAStringInvariableConverter
		''' <summary>
		''' 唯一の実体
		''' </summary>
		Private Shared _instance As BRAAlphanumericZenToHan = Nothing

		''' <summary>
		''' 唯一の実体を返す
		''' </summary>
		''' <value></value>
		Public Shared ReadOnly Property Instance As BRAAlphanumericZenToHan
			Get
				' Same double-checked creation as the other Instance getters, locking on this
				' type.
				If _instance Is Nothing Then
					SyncLock GetType(BRAAlphanumericZenToHan)
						If _instance Is Nothing Then
							_instance = New BRAAlphanumericZenToHan()

						End If

					End SyncLock

				End If

				Return _instance

			End Get

		End Property

		''' <summary>
		''' プライベートコンストラクタ
		''' </summary>
		Private Sub New()

		End Sub

		''' <summary>
		''' check
		''' </summary>
		''' <param name="inputChar">inputChar</param>
		''' <returns>Boolean</returns>
		Public Overrides Function check(inputChar As Char) As Boolean
			' A character is accepted if either the full-width digit or the full-width letter
			' converter accepts it.
			Dim bnzThz As BRAStringInvariableConverter = BRANumberZenToHan.Instance

			If bnzThz.check(inputChar) Then Return True

			Dim batZ As BRAStringInvariableConverter = BRAAlphabetZenToHan.Instance

			Return batZ.check(inputChar)

		End Function

		''' <summary>
		''' getAfterStr
		''' </summary>
		''' <param name="inputChar">inputChar</param>
		''' <returns>Char</returns>
		Public Overrides Function getAfterStr(inputChar As Char) As Char

			' Same dispatch as the half-to-full direction but with the full-to-half singletons;
			' any failure, including a character neither accepts, surfaces as
			' BRARuntimeException(104).
			Try
				Dim bnzThz As BRAStringInvariableConverter = BRANumberZenToHan.Instance

				If bnzThz.check(inputChar) Then
					Return bnzThz.getAfterStr(inputChar)

				End If

				Dim batZ As BRAStringInvariableConverter = BRAAlphabetZenToHan.Instance

				If Not batZ.check(inputChar) Then
					Throw New BRARuntimeException(104)

				End If

				Return batZ.getAfterStr(inputChar)

			Catch e As Exception
				Throw New BRARuntimeException(104, Nothing, e)

			End Try

		End Function

	End Class
	''' <summary>
	''' BRAStringAlphabetクラス
	''' </summary>
	<Serializable()>
	Public MustInherit Class BRAStringAlphabet
			   Inherits BRAStringInvariableConverter

		''' <summary>
		''' Rows 0–25 are uppercase A–Z and rows 26–51 lowercase a–z, each holding the full-width
		''' form in column 0 and the half-width form in column 1. The subclasses compute a row from
		''' a character code, so this row order must be kept.
		''' </summary>
		Friend Shared ReadOnly TBL_ALPHABET As Char()() = New Char(51)() {
			New Char() {"Ａ"c, "A"c},
			New Char() {"Ｂ"c, "B"c},
			New Char() {"Ｃ"c, "C"c},
			New Char() {"Ｄ"c, "D"c},
			New Char() {"Ｅ"c, "E"c},
			New Char() {"Ｆ"c, "F"c},
			New Char() {"Ｇ"c, "G"c},
			New Char() {"Ｈ"c, "H"c},
			New Char() {"Ｉ"c, "I"c},
			New Char() {"Ｊ"c, "J"c},
			New Char() {"Ｋ"c, "K"c},
			New Char() {"Ｌ"c, "L"c},
			New Char() {"Ｍ"c, "M"c},
			New Char() {"Ｎ"c, "N"c},
			New Char() {"Ｏ"c, "O"c},
			New Char() {"Ｐ"c, "P"c},
			New Char() {"Ｑ"c, "Q"c},
			New Char() {"Ｒ"c, "R"c},
			New Char() {"Ｓ"c, "S"c},
			New Char() {"Ｔ"c, "T"c},
			New Char() {"Ｕ"c, "U"c},
			New Char() {"Ｖ"c, "V"c},
			New Char() {"Ｗ"c, "W"c},
			New Char() {"Ｘ"c, "X"c},
			New Char() {"Ｙ"c, "Y"c},
			New Char() {"Ｚ"c, "Z"c},
			New Char() {"ａ"c, "a"c},
			New Char() {"ｂ"c, "b"c},
			New Char() {"ｃ"c, "c"c},
			New Char() {"ｄ"c, "d"c},
			New Char() {"ｅ"c, "e"c},
			New Char() {"ｆ"c, "f"c},
			New Char() {"ｇ"c, "g"c},
			New Char() {"ｈ"c, "h"c},
			New Char() {"ｉ"c, "i"c},
			New Char() {"ｊ"c, "j"c},
			New Char() {"ｋ"c, "k"c},
			New Char() {"ｌ"c, "l"c},
			New Char() {"ｍ"c, "m"c},
			New Char() {"ｎ"c, "n"c},
			New Char() {"ｏ"c, "o"c},
			New Char() {"ｐ"c, "p"c},
			New Char() {"ｑ"c, "q"c},
			New Char() {"ｒ"c, "r"c},
			New Char() {"ｓ"c, "s"c},
			New Char() {"ｔ"c, "t"c},
			New Char() {"ｕ"c, "u"c},
			New Char() {"ｖ"c, "v"c},
			New Char() {"ｗ"c, "w"c},
			New Char() {"ｘ"c, "x"c},
			New Char() {"ｙ"c, "y"c},
			New Char() {"ｚ"c, "z"c}
		}

		''' <summary>
		''' プロテクテッドコンストラクタ
		''' </summary>
		Protected Friend Sub New()

		End Sub

		''' <summary>
		''' check
		''' </summary>
		''' <param name="inputChar">入力文字</param>
		''' <returns>false</returns>
		Public Overrides Function check(inputChar As Char) As Boolean

			' The base accepts nothing, so a subclass that does not override check leaves every
			' character unchanged in convert.
			Return False

		End Function
		''' <summary>
		''' getAfterStr
		''' </summary>
		''' <param name="inputChar">入力文字</param>
		''' <returns>null</returns>
		Public Overrides Function getAfterStr(inputChar As Char) As Char

			' Nothing as a Char is the character with code 0; convert never reaches this while
			' check returns False.
			Return Nothing

		End Function
	End Class

	''' <summary>
	''' BRAAlphabetHanToZenクラス
	''' </summary>

	<Serializable()>
	Public NotInheritable Class BRAAlphabetHanToZen
			   Inherits BRAStringAlphabet
		''' <summary>
		''' 唯一の実体
		''' </summary>
		Private Shared _Instance As BRAAlphabetHanToZen = Nothing

		''' <summary>
		''' 唯一の実体を返す
		''' </summary>
		''' <value></value>
		Public Shared ReadOnly Property Instance As BRAAlphabetHanToZen
			Get
				' Lazily created under a lock on the type; because the constructor below is
				' Public, other instances can also exist beside this one.
				If _Instance Is Nothing Then
					SyncLock GetType(BRAAlphabetHanToZen)
						If _Instance Is Nothing Then
							_Instance = New BRAAlphabetHanToZen()

						End If

					End SyncLock

				End If

				Return _Instance

			End Get

		End Property

		''' <summary>
		''' コンストラクタ
		''' </summary>
		Public Sub New()

		End Sub

		''' <summary>
		''' check
		''' </summary>
		''' <param name="inputChar">入力文字</param>
		''' <returns>if inputChar is alphabet or not, true/false</returns>
		Public Overrides Function check(inputChar As Char) As Boolean

			' Only ASCII letters qualify; AndAlso binds tighter than OrElse, so this reads as
			' (A–Z) or (a–z).
			If inputChar >= "A"c AndAlso inputChar <= "Z"c OrElse
			   inputChar >= "a"c AndAlso inputChar <= "z"c Then
				Return True

			End If

			Return False

		End Function

		''' <summary>
		''' getAfterStr
		''' </summary>
		''' <param name="inputChar">入力文字</param>
		''' <returns>Char</returns>
		Public Overrides Function getAfterStr(inputChar As Char) As Char
			' Asc returns the ASCII code for these letters, e.g. 'A' gives 65.
			Dim ascStr As Integer = convAsc(inputChar)

			Try
				If inputChar >= "A"c AndAlso inputChar <= "Z"c Then
					' The uppercase row is the code minus &H41 (65): 'C' gives 67 − 65 = 2, row
					' {Ｃ, C}, and column 0 returns 'Ｃ'.
					Return TBL_ALPHABET(ascStr - &H41s)(0)

				End If
				If inputChar >= "a"c AndAlso inputChar <= "z"c Then
					' Lowercase rows start at 26: 'c' gives 99 − 97 + 26 = 28, row {ｃ, c}, so 'ｃ'
					' is returned.
					Return TBL_ALPHABET(ascStr - &H61s + 26)(0)

				End If

				' Reached for non-letters; thrown inside the Try, it is caught and wrapped again
				' below.
				Throw New BRARuntimeException(104)

			Catch e As Exception
				Throw New BRARuntimeException(104, Nothing, e)

			End Try

		End Function

		''' <summary>
		''' convAsc
		''' </summary>
		''' <param name="inputChar">入力文字</param>
		''' <returns>変換コード</returns>
		Private Function convAsc(inputChar As Char) As Integer

			Return Asc(inputChar)

		End Function

	End Class
	''' <summary>
	''' BRAAlphabetZenToHanクラス
	''' </summary>
	<Serializable()>
	Public NotInheritable Class BRAAlphabetZenToHan
			   Inherits BRAStringAlphabet
		''' <summary>
		''' 唯一の実体
		''' </summary>
		Private Shared _instance As BRAAlphabetZenToHan = Nothing

		''' <summary>
		''' 唯一の実体を返す
		''' </summary>
		''' <value></value>
		Public Shared ReadOnly Property Instance As BRAAlphabetZenToHan
			Get
				If _instance Is Nothing Then
					SyncLock GetType(BRAAlphabetZenToHan)
						If _instance Is Nothing Then
							_instance = New BRAAlphabetZenToHan()

						End If
					End SyncLock

				End If

				Return _instance

			End Get

		End Property

		''' <summary>
		''' プライベートコンストラクタ
		''' </summary>
		Private Sub New()

		End Sub

		''' <summary>
		''' check
		''' </summary>
		''' <param name="inputChar">入力文字</param>
		''' <returns>if inputChar is alphabet or not, true/false</returns>
		Public Overrides Function check(inputChar As Char) As Boolean

			' Full-width Ａ–Ｚ and ａ–ｚ are contiguous ranges in Unicode, so these comparisons cover
			' all 52 letters.
			If (inputChar >= "Ａ"c) AndAlso (inputChar <= "Ｚ"c) OrElse
			   (inputChar >= "ａ"c) AndAlso (inputChar <= "ｚ"c) Then
				Return True

			End If

			Return False

		End Function

		''' <summary>
		''' getAfterStr
		''' </summary>
		''' <param name="inputChar">入力文字</param>
		''' <returns>Char</returns>
		Public Overrides Function getAfterStr(inputChar As Char) As Char
			' AscW gives the UTF-16 code unit, needed because full-width letters lie above ASCII
			' (Ａ is &HFF21).
			Dim ascStr As Integer = convAscW(inputChar)

			Try
				If inputChar >= "Ａ"c AndAlso inputChar <= "Ｚ"c Then
					' 'Ｃ' is &HFF23, giving row 2, and column 1 returns the half-width 'C'.
					Return TBL_ALPHABET(ascStr - &HFF21)(1)

				End If
				If inputChar >= "ａ"c AndAlso inputChar <= "ｚ"c Then
					' 'ｃ' is &HFF43: &HFF43 − &HFF41 + 26 = 28, and column 1 returns 'c'.
					Return TBL_ALPHABET(ascStr - &HFF41 + 26)(1)

				End If

				Throw New BRARuntimeException(104)

			Catch e As Exception
				Throw New BRARuntimeException(104, Nothing, e)

			End Try

		End Function

		''' <summary>
		''' convAsc
		''' </summary>
		''' <param name="inputChar">入力文字</param>
		''' <returns>変換コード</returns>
		Private Function convAscW(inputChar As Char) As Integer

			Return AscW(inputChar)

		End Function

	End Class

	''' <summary>
	''' BRAStringNumberクラス
	''' </summary>
	<Serializable()>
	Public MustInherit Class BRAStringNumber
			   Inherits BRAStringInvariableConverter

		''' <summary>
		''' Row n holds full-width digit n in column 0 and half-width digit n in column 1, so a
		''' digit's value is its row index.
		''' </summary>
		Friend Shared ReadOnly TBL_NUMBER As Char()() = New Char(9)() {
			New Char() {"０"c, "0"c},
			New Char() {"１"c, "1"c},
			New Char() {"２"c, "2"c},
			New Char() {"３"c, "3"c},
			New Char() {"４"c, "4"c},
			New Char() {"５"c, "5"c},
			New Char() {"６"c, "6"c},
			New Char() {"７"c, "7"c},
			New Char() {"８"c, "8"c},
			New Char() {"９"c, "9"c}
		}

		''' <summary>
		''' プロテクテッドコンストラクタ
		''' </summary>
		Protected Friend Sub New()

		End Sub

		''' <summary>
		''' check
		''' </summary>
		''' <param name="inputChar">入力文字</param>
		''' <returns>false</returns>
		Public Overrides Function check(inputChar As Char) As Boolean

			Return False

		End Function

		''' <summary>
		''' getAfterStr
		''' </summary>
		''' <param name="inputChar">入力文字</param>
		''' <returns>null</returns>
		Public Overrides Function getAfterStr(inputChar As Char) As Char

			Return Nothing

		End Function
	End Class

	''' <summary>
	''' BRANumberZenToHanクラス
	''' </summary>
	<Serializable()>
	Public NotInheritable Class BRANumberZenToHan
			   Inherits BRAStringNumber
		''' <summary>
		''' 唯一の実体
		''' </summary>
		Private Shared _instance As BRANumberZenToHan = Nothing

		''' <summary>
		''' 唯一の実体を返す
		''' </summary>
		''' <value></value>
		Public Shared ReadOnly Property Instance As BRANumberZenToHan
			Get
				If _instance Is Nothing Then
					SyncLock GetType(BRANumberZenToHan)
						If _instance Is Nothing Then
							_instance = New BRANumberZenToHan()

						End If

					End SyncLock

				End If

				Return _instance

			End Get

		End Property

		''' <summary>
		''' プライベートコンストラクタ
		''' </summary>
		Private Sub New()

		End Sub

		''' <summary>
		''' check
		''' </summary>
		''' <param name="inputChar">入力文字</param>
		''' <returns>if inputChar is number or not, true/false</returns>
		Public Overrides Function check(inputChar As Char) As Boolean

			' Full-width ０–９ run contiguously from &HFF10.
			If inputChar >= "０"c AndAlso inputChar <= "９"c Then
				Return True

			End If

			Return False

		End Function

		''' <summary>
		''' getAfterStr
		''' </summary>
		''' <param name="inputChar">入力文字</param>
		''' <returns>Char</returns>
		Public Overrides Function getAfterStr(inputChar As Char) As Char

			Dim codeStr As Integer = AscW(inputChar)

			Try
				' There is no range check here. '７' (&HFF17) gives row 7 and returns '7', while a
				' character outside ０–９ gives a row outside the table, and the resulting exception
				' is wrapped as BRARuntimeException(104).
				Return TBL_NUMBER(codeStr - &HFF10)(1)

			Catch e As Exception
				Throw New BRARuntimeException(104, Nothing, e)

			End Try

		End Function

	End Class

	''' <summary>
	''' BRANumberHanToZenクラス
	''' </summary>
	Public NotInheritable Class BRANumberHanToZen
			   Inherits BRAStringNumber
		''' <summary>
		''' 唯一の実体
		''' </summary>
		Private Shared _instance As BRANumberHanToZen = Nothing

		''' <summary>
		''' 唯一の実体を返す
		''' </summary>
		''' <value></value>
		Public Shared ReadOnly Property Instance As BRANumberHanToZen
			Get
				If _instance Is Nothing Then
					SyncLock GetType(BRANumberHanToZen)
						If _instance Is Nothing Then
							_instance = New BRANumberHanToZen()

						End If

					End SyncLock

				End If

				Return _instance

			End Get

		End Property

		''' <summary>
		''' プライベートコンストラクタ
		''' </summary>
		Private Sub New()

		End Sub

		''' <summary>
		''' check
		''' </summary>
		''' <param name="inputChar">入力文字</param>
		''' <returns>if inputChar is number or not, true/false</returns>
		Public Overrides Function check(inputChar As Char) As Boolean

			' Only ASCII digits 0–9 qualify.
			If inputChar >= "0"c AndAlso inputChar <= "9"c Then
				Return True

			End If

			Return False

		End Function

		''' <summary>
		''' getAfterStr
		''' </summary>
		''' <param name="inputChar">入力文字</param>
		''' <returns>Char</returns>
		Public Overrides Function getAfterStr(inputChar As Char) As Char

			Dim ascStr As Integer = convAsc(inputChar)

			Try
				' '7' has code 55 and &H30 is 48, so row 7 and column 0 give '７'; other characters
				' index outside the table and are wrapped in BRARuntimeException(104).
				Return TBL_NUMBER(ascStr - &H30s)(0)

			Catch e As Exception
				Throw New BRARuntimeException(104, Nothing, e)

			End Try

		End Function

		''' <summary>
		''' convAsc
		''' </summary>
		''' <param name="inputChar">入力文字</param>
		''' <returns>変換コード</returns>
		Private Function convAsc(inputChar As Char) As Integer

			Return Asc(inputChar)

		End Function

	End Class

	''' <summary>
	''' Converts hiragana or half-width katakana, chosen by beforeType, through
	''' TBL_HIRAGANA_KATAKANA, TBL_KATAKANA and TBL_DAKUTEN from the base class. Unlike the
	''' converters above, it receives the next character and returns a String, and its ﾞ/ﾟ branches
	''' pick a row from the pair of characters.
	''' </summary>
	<Serializable()>
	Public NotInheritable Class BRAStringHiraganaHankana
			   Inherits BRAStringVariableConverter
		''' <summary>
		''' 唯一の実体
		''' </summary>
		Private Shared _instance As BRAStringHiraganaHankana = Nothing

		''' <summary>
		''' 唯一の実体を返す
		''' </summary>
		''' <value></value>
		Public Shared ReadOnly Property Instance As BRAStringHiraganaHankana
			Get
				If _instance Is Nothing Then
					SyncLock GetType(BRAStringHiraganaHankana)
						If _instance Is Nothing Then
							_instance = New BRAStringHiraganaHankana()

						End If

					End SyncLock

				End If

				Return _instance

			End Get

		End Property

		''' <summary>
		''' プライベートコンストラクタ
		''' </summary>
		Private Sub New()

		End Sub

		''' <summary>
		''' チェック
		''' </summary>
		''' <param name="currentChar">入力文字</param>
		''' <param name="nextChar">次の入力文字</param>
		''' <param name="beforeType">前のタイプ</param>
		''' <param name="afterType">後ろのタイプ</param>
		''' <returns>if accord, true, other false</returns>
		Public Overrides Function check(currentChar As Char, nextChar As Char, beforeType As Integer, afterType As Integer) As Boolean

			' Only beforeType selects the accepted set; nextChar and afterType are not consulted
			' here, and any other beforeType value returns False.
			Select Case beforeType
				Case HIRAGANA
					' Accepted hiragana are ぁ through ろ, わ, を and ん (the range を–ん holds just
					' these two), and the marks ゛ and ゜; ゎ, ゐ and ゑ, which lie between ろ and を,
					' are not accepted.
					If currentChar >= "ぁ"c AndAlso currentChar <= "ろ"c Then
						Return True

					End If
					If currentChar = "わ"c Then Return True
					If currentChar >= "を"c AndAlso currentChar <= "ん"c Then Return True
					If currentChar >= "゛"c AndAlso currentChar <= "゜"c Then Return True

				Case HALF_KATAKANA
					' Half-width ｦ–ｯ and ｱ–ﾟ are accepted; ｰ, which lies between them, is not.
					If currentChar >= "ｦ"c AndAlso currentChar <= "ｯ"c Then
						Return True

					End If
					If currentChar >= "ｱ"c AndAlso currentChar <= "ﾟ"c Then
						Return True

					End If

			End Select

			Return False

		End Function

		''' <summary>
		''' 変換
		''' </summary>
		''' <param name="currentChar">入力文字</param>
		''' <param name="nextChar">次の入力文字</param>
		''' <param name="beforeType">前のタイプ</param>
		''' <param name="afterType">後ろのタイプ</param>
		''' <returns></returns>
		Public Overrides Function getAfterStr(currentChar As Char, nextChar As Char, beforeType As Integer, afterType As Integer) As String
			' AscW is used because every accepted character is outside ASCII.
			Dim ascStr As Integer = AscW(currentChar)

			Try
				Select Case beforeType
					Case HIRAGANA

						If currentChar >= "ぁ"c AndAlso currentChar <= "ろ"c Then
							' The row is the offset from ぁ (&H3041), so ぁ gives 0 and ろ (&H308D)
							' gives 76; column 2 of the table is returned.
							Return TBL_HIRAGANA_KATAKANA(ascStr - &H3041s)(2)

						End If
						If currentChar = "わ"c Then
							' わ (&H308F) gives row 78.
							Return TBL_HIRAGANA_KATAKANA(ascStr - &H308Fs + 78)(2)

						End If
						If currentChar = "を"c OrElse currentChar = "ん"c Then
							' を (&H3092) gives row 81 and ん gives 82.
							Return TBL_HIRAGANA_KATAKANA(ascStr - &H3092s + 81)(2)

						End If
						If currentChar >= "゛"c AndAlso currentChar <= "゜"c Then
							' ゛ (&H309B) gives row 88 and ゜ gives 89.
							Return TBL_HIRAGANA_KATAKANA(ascStr - &H309Bs + 88)(2)

						End If

					Case HALF_KATAKANA

						' When isOutOfByte, given all four arguments, returns False, the character
						' is converted alone; otherwise the result depends on whether nextChar is
						' ﾞ or ﾟ.
						If Not isOutOfByte(currentChar, nextChar, beforeType, afterType) Then
							If currentChar >= "ｦ"c AndAlso currentChar <= "ｯ"c Then
								' ｦ (&HFF66) gives row 1 and ｯ gives row 10 of TBL_KATAKANA,
								' column 1.
								Return TBL_KATAKANA(ascStr - &HFF66 + 1)(1)

							End If
							If currentChar >= "ｱ"c AndAlso currentChar <= "ﾟ"c Then
								' ｱ (&HFF71) gives row 12 and ﾟ (&HFF9F) gives 58; row 11 lies
								' between the two ranges and is not produced here.
								Return TBL_KATAKANA(ascStr - &HFF71 + 12)(1)

							End If
						Else
							Select Case nextChar
								Case "ﾞ"c
									If currentChar >= "ｶ"c AndAlso currentChar <= "ﾄ"c Then
										' With ﾞ following, ｶ (&HFF76) gives row 1 and ﾄ (&HFF84)
										' gives row 15 of TBL_DAKUTEN.
										Return TBL_DAKUTEN(ascStr - &HFF76 + 1)(1)

									End If
									If currentChar >= "ﾊ"c AndAlso currentChar <= "ﾎ"c Then
										' With ﾞ following, ﾊ (&HFF8A) gives row 16 and ﾎ gives
										' 20, so the ﾟ rows below start at 21.
										Return TBL_DAKUTEN(ascStr - &HFF8A + 16)(1)

									End If

								Case "ﾟ"c
									' ﾊ gives index 21 and ﾎ gives index 25. Any other character
									' matches no branch and ends at the final throw.
									If currentChar >= "ﾊ"c AndAlso currentChar <= "ﾎ"c Then
										Return TBL_DAKUTEN(ascStr - &HFF8A + 21)(1)

									End If

							End Select

						End If

				End Select

			Catch e As Exception
				' Errors such as an index outside a table are wrapped as BRARuntimeException(104)
				' with the original as inner exception.
				Throw New BRARuntimeException(104, Nothing, e)

			End Try

			' Reached when beforeType matches no case or no branch above returned, for example
			' HALF_KATAKANA with ﾞ after a character outside ｶ–ﾄ and ﾊ–ﾎ. This throw is outside
			' the Try, so it is not wrapped.
			Throw New BRARuntimeException(104)

		End Function

	End Class
End Namespace
