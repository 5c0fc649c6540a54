' A singleton that maps half-width symbols to full-width forms: the space, ASCII punctuation, and
' U+FF61–U+FF64. check accepts five code-point ranges. getAfterStr folds the same ranges onto
' consecutive TBL_SYMBOL rows 0–36 and returns column 0, while BRASymbolZenToHan reads column 1 of
' the same rows for the reverse direction.
Option Strict On
Option Explicit On

Imports Cylelix.BRA.BRABox.Common

Namespace [String]

    ''' <summary>
    '''     半角記号 → 全角記号変換クラス
    ''' </summary>
    ''' <remarks></remarks>
    <Serializable()> Public NotInheritable Class BRASymbolHanToZen
        Inherits BRAStringSymbol

        ' インスタンスを生成時に初期化
        Private Shared _instance As BRASymbolHanToZen = Nothing

        ' プロパティでインスタンスを返す
        Public Shared ReadOnly Property Instance() As BRASymbolHanToZen
            Get
                ' Locks only while the instance is missing and re-checks inside the lock before
                ' creating it.
                If _instance Is Nothing Then
                    SyncLock GetType(BRASymbolHanToZen)
                        If _instance Is Nothing Then
                            _instance = New BRASymbolHanToZen()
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
        '''     半角記号かどうか判定する
        ''' </summary>
        ''' <param name="inputChar">判定対象文字</param>
        ''' <returns>
        '''     BooleanTrue:  半角記号
        '''     Booleanfalse: 半角記号以外
        ''' </returns>
        ''' <remarks></remarks>
        Public Overrides Function check(ByVal inputChar As Char) As Boolean
            ' Digits 0x30–0x39 and letters 0x41–0x5A and 0x61–0x7A fall in the gaps between these
            ' ranges and are rejected.
            If inputChar >= ChrW(&H20) And inputChar <= ChrW(&H2F) Then
                Return True
            End If
            If inputChar >= ChrW(&H3A) And inputChar <= ChrW(&H40) Then
                Return True
            End If
            If inputChar >= ChrW(&H5B) And inputChar <= ChrW(&H60) Then
                Return True
            End If
            If inputChar >= ChrW(&H7B) And inputChar <= ChrW(&H7E) Then
                Return True
            End If
            If inputChar >= ChrW(&HFF61) And inputChar <= ChrW(&HFF64) Then
                Return True
            End If
            Return False
        End Function

        ''' <summary>
        '''     変換
        ''' </summary>
        ''' <param name="inputChar">変換対象文字</param>
        ''' <returns>変換後の文字</returns>
        ''' <remarks></remarks>
        Public Overrides Function getAfterStr(ByVal inputChar As Char) As Char
            Dim iAscW As Integer = AscW(inputChar)
            Try
                ' idx is set only by a matching range; BRAString calls this only after check has
                ' returned True.
                Dim idx As Integer = -1
                If inputChar >= ChrW(&H20) And inputChar <= ChrW(&H2F) Then
                    ' Rows run on without gaps: 0x20–0x2F give 0–15, 0x3A–0x40 give 16–22,
                    ' 0x5B–0x60 give 23–28, 0x7B–0x7E give 29–32 and U+FF61–U+FF64 give 33–36.
                    ' Example: ':' (0x3A) gives 0 + 0x10 = 16.
                    idx = CInt(iAscW - &H20)
                ElseIf inputChar >= ChrW(&H3A) And inputChar <= ChrW(&H40) Then
                    idx = CInt(iAscW - &H3A + &H10)
                ElseIf inputChar >= ChrW(&H5B) And inputChar <= ChrW(&H60) Then
                    idx = CInt(iAscW - &H5B + &H17)
                ElseIf inputChar >= ChrW(&H7B) And inputChar <= ChrW(&H7E) Then
                    idx = CInt(iAscW - &H7B + &H1D)
                ElseIf inputChar >= ChrW(&HFF61) And inputChar <= ChrW(&HFF64) Then
                    idx = CInt(iAscW - &HFF61 + &H21)
                End If
                getAfterStr = TBL_SYMBOL(idx)(0)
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
            ' Returns the character's UTF-16 code unit as an Integer, so values above 0x7F come
            ' back as they are rather than as ASCII codes.
            Dim iAscW_tmp As Integer
            iAscW_tmp = AscW(inputChar)
            Return iAscW_tmp
        End Function

    End Class

End Namespace
