' A singleton that converts between full-width katakana and half-width kana, working on one source
' character, or one half-width character plus its mark, at a time. check uses beforeType to decide
' which code-point ranges count as input. getAfterStr turns an accepted character into a string
' from column 2 of shared lookup tables, and throws code 104 for any input check would reject, so
' BRAString calls check first with the same arguments. BRAString uses it with types 1 to 2 and 2
' to 1, and also through the inherited convert.
Option Strict On
Option Explicit On

Imports Cylelix.BRA.BRABox.Common

Namespace [String]

    ''' <summary>
    '''     全角カナ・半角カナ 文字列単位で変換するクラス
    ''' </summary>
    ''' <remarks></remarks>
    <Serializable()> Public NotInheritable Class BRAStringZenkanaHankana
        Inherits BRAStringVariableConverter

        ' インスタンスを生成時に初期化
        Private Shared _instance As BRAStringZenkanaHankana = Nothing

        ' プロパティでインスタンスを返す
        Public Shared ReadOnly Property Instance() As BRAStringZenkanaHankana
            Get
                ' The outer test skips locking once the instance exists; the inner test, inside
                ' the lock, stops a thread that waited on the lock from building a second
                ' instance.
                If _instance Is Nothing Then
                    SyncLock GetType(BRAStringZenkanaHankana)
                        If _instance Is Nothing Then
                            _instance = New BRAStringZenkanaHankana()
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
        '''     全角カナ または 半角カナ か判定する
        ''' </summary>
        ''' <param name="currentChar">変換対象文字</param>
        ''' <param name="nextChar">currentCharに続く文字</param>
        ''' <param name="beforeType">変換前の文字種別</param>
        ''' <param name="afterType">変換後の文字種別</param>
        ''' <returns>BooleanTrue: 全角カナ/半角カナ Booleanfalse: 全角カナ/半角カナ 以外</returns>
        ''' <remarks></remarks>
        Public Overrides Function check(ByVal currentChar As Char, ByVal nextChar As Char, ByVal beforeType As Integer, ByVal afterType As Integer) As Boolean
            ' beforeType 1 accepts full-width U+30A1–U+30ED, U+30EF, U+30F2–U+30F4 and
            ' U+30FB–U+30FC. beforeType 2 accepts half-width U+FF65–U+FF9D. Any other value
            ' returns False, and nextChar and afterType never affect the result.
            Select Case beforeType
                Case 1
                    If currentChar >= ChrW(&H30A1) And currentChar <= ChrW(&H30ED) Then '全角カナ
                        Return True
                    End If
                    If currentChar = ChrW(&H30EF) Then
                        Return True
                    End If
                    If currentChar >= ChrW(&H30F2) And currentChar <= ChrW(&H30F4) Then
                        Return True
                    End If
                    If currentChar >= ChrW(&H30FB) And currentChar <= ChrW(&H30FC) Then
                        Return True
                    End If

                Case 2
                    If currentChar >= ChrW(&HFF65) And currentChar <= ChrW(&HFF9D) Then '半角カナ
                        Return True
                    End If
                Case Else
            End Select
            Return False
        End Function

        ''' <summary>
        '''     変換
        ''' </summary>
        ''' <param name="currentChar">変換対象文字</param>
        ''' <param name="nextChar">currentCharに続く文字</param>
        ''' <param name="beforeType">変換前の文字種別</param>
        ''' <param name="afterType">変換後の文字種別</param>
        ''' <returns>変換後の文字列</returns>
        ''' <remarks></remarks>
        Public Overrides Function getAfterStr(ByVal currentChar As Char, ByVal nextChar As Char, ByVal beforeType As Integer, ByVal afterType As Integer) As String
            Dim iAscW As Integer = AscW(currentChar)
            Try
                Select Case beforeType
                    Case 1
                        '入力された文字が全角カナ・のどこかの時

                        If currentChar >= ChrW(&H30A1) And currentChar <= ChrW(&H30ED) Then
                            ' The row is the code point minus U+30A1; for example, U+30AB gives
                            ' row 10.
                            Return TBL_HIRAGANA_KATAKANA(iAscW - &H30A1)(2)
                        End If
                        If currentChar = ChrW(&H30EF) Then
                            ' The offset still equals the code point minus U+30A1: U+30EF gives
                            ' row 0x4E (78), and the next branch gives rows 81–83 for
                            ' U+30F2–U+30F4.
                            Return TBL_HIRAGANA_KATAKANA(iAscW - &H30EF + &H4E)(2)
                        End If
                        If currentChar >= ChrW(&H30F2) And currentChar <= ChrW(&H30F4) Then
                            Return TBL_HIRAGANA_KATAKANA(iAscW - &H30F2 + &H51)(2)
                        End If
                        If currentChar >= ChrW(&H30FB) And currentChar <= ChrW(&H30FC) Then
                            ' This block is shifted down by four: U+30FB gives row 0x56 (86) and
                            ' U+30FC row 0x57 (87), where the plain offset would give 90 and 91.
                            Return TBL_HIRAGANA_KATAKANA(iAscW - &H30FB + &H56)(2)
                        End If
                    Case 2
                        ' Without a following mark, the half-width character maps to TBL_KATAKANA
                        ' at its code point minus U+FF65, so U+FF71 gives row 12. A pair instead
                        ' reads TBL_DAKUTEN, with the mark in nextChar choosing the row block.
                        If Not isOutOfByte(currentChar, nextChar, beforeType, afterType) Then
                            '入力された文字が半角カナ・濁点なしのどこかの時
                            If currentChar >= ChrW(&HFF65) And currentChar <= ChrW(&HFF9D) Then
                                Return TBL_KATAKANA(iAscW - &HFF65)(2)
                            End If
                        Else
                            ' 入力された文字が半角カナ + (濁点または半濁点)で出来ている時
                            Select Case nextChar
                                Case ChrW(&HFF9E)
                                    '入力された文字が半角カナ + 濁点の時
                                    If currentChar = ChrW(&HFF73) Then
                                        Return TBL_DAKUTEN(0)(2)
                                    End If
                                    If currentChar >= ChrW(&HFF76) And currentChar <= ChrW(&HFF84) Then
                                        ' TBL_DAKUTEN rows: 0 for U+FF73 with U+FF9E, 1–15 for
                                        ' U+FF76–U+FF84 with U+FF9E, 16–20 for U+FF8A–U+FF8E with
                                        ' U+FF9E, and 21–25 for those same five characters with
                                        ' U+FF9F. Example: U+FF76 with U+FF9E gives row 1.
                                        Return TBL_DAKUTEN(iAscW - &HFF76 + 1)(2)
                                    End If
                                    If currentChar >= ChrW(&HFF8A) And currentChar <= ChrW(&HFF8E) Then
                                        Return TBL_DAKUTEN(iAscW - &HFF8A + &H10)(2)
                                    End If
                                Case ChrW(&HFF9F)
                                    '入力された文字が半角カナ + 半濁点の時
                                    If currentChar >= ChrW(&HFF8A) And currentChar <= ChrW(&HFF8E) Then
                                        Return TBL_DAKUTEN(iAscW - &HFF8A + &H15)(2)
                                    End If
                                Case Else
                            End Select
                        End If
                    Case Else
                End Select
            Catch e As System.Exception
                ' Exceptions raised by the table lookups are rethrown as code 104 with the cause
                ' attached as the inner exception.
                Throw New BRARuntimeException(104, Nothing, e)
            End Try

            ' Reached when no branch returns, such as an unknown beforeType, a character outside
            ' the accepted ranges, or a base character that takes no such mark; this throw carries
            ' no inner exception.
            Throw New BRARuntimeException(104)
        End Function

    End Class

End Namespace
