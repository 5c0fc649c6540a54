' A singleton that maps full-width and typographic symbols to half-width characters, the reverse
' of BRASymbolHanToZen. check lists the accepted characters as ranges plus a set of single code
' points. getAfterStr gives each accepted character a row in 0–36, using the row numbering
' BRASymbolHanToZen uses, and returns column 1 of that row. BRAString tries it after the
' alphanumeric converter and before the kana converter.
Option Strict On
Option Explicit On

Imports Cylelix.BRA.BRABox.Common

Namespace [String]

    ''' <summary>
    '''     全角記号文字 → 半角記号文字 変換クラス
    ''' </summary>
    ''' <remarks></remarks>
    <Serializable()> Public NotInheritable Class BRASymbolZenToHan
        Inherits BRAStringSymbol

        ' インスタンスを生成時に初期化
        Private Shared _instance As BRASymbolZenToHan = Nothing

        ' プロパティでインスタンスを返す
        Public Shared ReadOnly Property Instance() As BRASymbolZenToHan
            Get
                ' Locks only while the instance is missing and re-checks inside the lock before
                ' creating it.
                If _instance Is Nothing Then
                    SyncLock GetType(BRASymbolZenToHan)
                        If _instance Is Nothing Then
                            _instance = New BRASymbolZenToHan()
                        End If
                    End SyncLock
                End If

                Return _instance
            End Get
        End Property

        ' コンストラクタをプライベートにしてインスタンスの生成を禁止
        Private Sub New()

        End Sub

        ''' <summary>
        '''     全角記号かどうか判定する
        ''' </summary>
        ''' <param name="inputChar">判定対象文字</param>
        ''' <returns>
        '''     BooleanTrue:  全角記号
        '''     Booleanfalse: 全角記号以外
        ''' </returns>
        ''' <remarks></remarks>
        Public Overrides Function check(ByVal inputChar As Char) As Boolean
            ' Besides full-width forms, the accepted set includes the ideographic space U+3000,
            ' the curly quotes U+2018, U+2019, U+201C and U+201D, and the CJK punctuation U+3001,
            ' U+3002, U+300C and U+300D.
            If inputChar = ChrW(&H3000) Then '　
                Return True
            End If
            If inputChar = ChrW(&HFF01) Then '！
                Return True
            End If
            If inputChar = ChrW(&H201C) OrElse inputChar = ChrW(&H201D) Then '“ ”
                Return True
            End If
            If inputChar >= ChrW(&HFF03) And inputChar <= ChrW(&HFF06) Then '# $ % &
                Return True
            End If
            If inputChar >= ChrW(&HFF08) And inputChar <= ChrW(&HFF0F) Then ' ( ) * + , - . /
                Return True
            End If
            If inputChar >= ChrW(&HFF1A) And inputChar <= ChrW(&HFF20) Then ' : ; < = > ? @
                Return True
            End If
            If inputChar >= ChrW(&HFF3D) And inputChar <= ChrW(&HFF3F) Then ' ] ^ _
                Return True
            End If
            If inputChar >= ChrW(&HFF5B) And inputChar <= ChrW(&HFF5E) Then '{|}~
                Return True
            End If
            ' getAfterStr gives these single characters fixed rows: U+2019 is 7, U+FF3B 23, U+FFE5
            ' 24, U+2018 28, U+3002 33, U+300C 34, U+300D 35 and U+3001 36.
            Select Case inputChar
                Case ChrW(&H2019), ChrW(&HFF3B), ChrW(&HFFE5), ChrW(&H2018), ChrW(&H3002), ChrW(&H300C), ChrW(&H300D), ChrW(&H3001) ' ’ ［ ￥ ‘ 。 「 」 、
                    Return True
            End Select
            Return False
        End Function

        ''' <summary>
        '''     変換
        ''' </summary>
        ''' <param name="inputChar">変換対象文字</param>
        ''' <returns>変換後の文字</returns>
        ''' <remarks></remarks>
        Public Overrides Function getAfterStr(ByVal inputChar As Char) As Char
            Dim iAscW As Integer = convAscW(inputChar)
            Try
                ' idx is set only by a matching branch; BRAString calls this only after check has
                ' returned True.
                Dim idx As Integer = -1
                If inputChar = ChrW(&H3000) Then '　
                    idx = CInt(0)
                ElseIf inputChar = ChrW(&HFF01) Then '!
                    idx = CInt(1)
                ElseIf inputChar = ChrW(&H201C) OrElse inputChar = ChrW(&H201D) Then '“ ”
                    ' Both curly double quotes share row 2, so they convert to the same character.
                    idx = CInt(2)
                ElseIf inputChar >= ChrW(&HFF03) And inputChar <= ChrW(&HFF06) Then '# $ % &
                    ' A range row is the offset from the range start plus the row of its first
                    ' member. Example: U+FF05 gives (0xFF05 - 0xFF03) + 3 = 5.
                    idx = CInt(iAscW - &HFF03 + &H3)
                ElseIf inputChar = ChrW(&H2019) Then
                    ' U+2019 takes row 7, the row BRASymbolHanToZen reaches from 0x27, between the
                    ' ranges ending at row 6 and starting at row 8.
                    idx = CInt(&H7)
                ElseIf inputChar >= ChrW(&HFF08) And inputChar <= ChrW(&HFF0F) Then ' ( ) * + , - . /
                    idx = CInt(iAscW - &HFF08 + &H8)
                ElseIf inputChar >= ChrW(&HFF1A) And inputChar <= ChrW(&HFF20) Then ' : ; < = > ? @
                    idx = CInt(iAscW - &HFF1A + &H10)
                ElseIf inputChar = ChrW(&HFF3B) Then
                    ' Rows 23–28 are filled by U+FF3B, U+FFE5, U+FF3D–U+FF3F and U+2018, the same
                    ' rows BRASymbolHanToZen assigns to 0x5B–0x60.
                    idx = CInt(&H17)
                ElseIf inputChar = ChrW(&HFFE5) Then
                    idx = CInt(&H18)
                ElseIf inputChar >= ChrW(&HFF3D) And inputChar <= ChrW(&HFF3F) Then ' ] ^ _
                    idx = CInt(iAscW - &HFF3D + &H19)
                ElseIf inputChar = ChrW(&H2018) Then
                    idx = CInt(&H1C)
                ElseIf inputChar >= ChrW(&HFF5B) And inputChar <= ChrW(&HFF5E) Then '{|}~
                    idx = CInt(iAscW - &HFF5B + &H1D)
                ElseIf inputChar = ChrW(&H3002) Then
                    ' Rows 33–36 here are the rows BRASymbolHanToZen gives U+FF61–U+FF64; for
                    ' example, U+300C gives row 0x22 (34), which is also the row for U+FF62.
                    idx = CInt(&H21)
                ElseIf inputChar >= ChrW(&H300C) And inputChar <= ChrW(&H300D) Then
                    idx = CInt(iAscW - &H300C + &H22)
                ElseIf inputChar = ChrW(&H3001) Then
                    idx = CInt(&H24)
                End If
                ' Column 1 holds the result for this direction; BRASymbolHanToZen reads column 0
                ' of the same row.
                getAfterStr = TBL_SYMBOL(idx)(1)
            Catch e As System.Exception
                Throw New BRARuntimeException(104, Nothing, e)
            End Try
        End Function

        '---------------------------------------------------------------------
        '	Function:
        '		Unicode→Asciiコード 変換関数
        '	Parameters:
        '		char  inputChar  : Unicode 変換文字
        '	Return:
        '		int ： Asciiコード値
        '---------------------------------------------------------------------
        Private Function convAscW(ByVal inputChar As Char) As Integer
            ' Returns the character's UTF-16 code unit, from which getAfterStr subtracts the range
            ' starts.
            Dim iAscW_tmp As Integer
            iAscW_tmp = AscW(inputChar)
            Return iAscW_tmp
        End Function

    End Class

End Namespace
