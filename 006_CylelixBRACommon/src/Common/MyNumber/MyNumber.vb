' Holds one twelve-digit number between 0 and Max. The constructor splits it into a zero-padded
' list of digits, most significant first. From that list it derives three four-digit groups and a
' hash, and these never change afterwards. Formatting, indexing, enumeration and the check digit
' all read from the digit list or the groups. Checking the check digit is handed to
' MyNumberUtil.IsValid, which gets the digits as a string with no separators.
Namespace Common.MyNumber
''' <summary>
''' マイナンバーを表すクラスです。
''' </summary>
Public Class MyNumber
    Implements IEnumerable(Of Integer)

#Region "Constructors"

    ''' <summary>
    ''' マイナンバーの区切り文字です(初期値)。
    ''' </summary>
    Public Const DefaultSeparator As String = "-"

    ''' <summary>
    ''' マイナンバーの桁数です。
    ''' </summary>
    Public Const NumberOfDigits As Integer = 12

    ''' <summary>
    ''' Twelve nines, the largest value that fits in NumberOfDigits digits.
    ''' </summary>
    Public Const Max As Long = 999999999999

    ''' <summary>
    ''' Returns Nothing instead of throwing when the text is not an integer or is out of range. Text
    ''' with separators, such as ToString("-") output, fails Long.TryParse and so gives Nothing.
    ''' </summary>
    Public Shared Function Parse(text As String) As MyNumber
        Dim number As Long

        If Not Long.TryParse(text, number) Then
            Return Nothing
        End If
        ' Repeats the constructor's range check so that Parse never reaches its exception.
        If number < 0 OrElse number > Max Then
            Return Nothing
        End If
        Return New MyNumber(number)
    End Function

    Private ReadOnly _myNumer As Long
    Private ReadOnly _digits As List(Of Integer)
    Private ReadOnly _hashCode As Integer

    Private ReadOnly _first As Integer
    Private ReadOnly _second As Integer
    Private ReadOnly _third As Integer

    ' コンストラクタ
    Public Sub New(myNumber As Long)
        If myNumber < 0 OrElse myNumber > Max Then
            Throw New ArgumentOutOfRangeException
        End If

        Me._myNumer = myNumber
        ' Slice returns an empty list for 0, so the padding loop yields twelve zeros. For 123, the
        ' nine zeros come before 1, 2, 3, giving First = 0, Second = 0 and Third = 123.
        Me._digits = Slice(myNumber)
        ' 足りない部分をゼロ埋め
        Do While Me._digits.Count < NumberOfDigits
            Me._digits.Insert(0, 0)
        Loop
        ' Each group has four digits, so it is at most 9999 and fits in an Integer.
        Me._first = Merge(Me._digits, 0, 4)
        Me._second = Merge(Me._digits, 4, 4)
        Me._third = Merge(Me._digits, 8, 4)

        ' ハッシュコードの計算
        Me._hashCode = 0
        ' Base-5 fold over the twelve digits. The largest possible result is about 549 million, so
        ' it does not overflow Integer. Equal values have equal digit lists, which keeps this
        ' consistent with Equals.
        For Each digit In Me._digits
            Me._hashCode *= 5
            Me._hashCode += digit
        Next
    End Sub

#End Region

#Region "Properties"

    Public ReadOnly Property All As Long
        Get
            Return Me._myNumer
        End Get
    End Property

    Public ReadOnly Property First As Integer
        Get
            Return Me._first
        End Get
    End Property

    Public ReadOnly Property Second As Integer
        Get
            Return Me._second
        End Get
    End Property

    Public ReadOnly Property Third As Integer
        Get
            Return Me._third
        End Get
    End Property

    ''' <summary>
    ''' The last element of the padded list, so it is the ones digit of All.
    ''' </summary>
    Public ReadOnly Property CheckDigit As Integer
        Get
            ' 末尾
            Return Me._digits.Item(Me._digits.Count - 1)
        End Get
    End Property

    ''' <summary>
    ''' Index 0 is the leftmost digit, including padding zeros; valid indexes are 0 to 11.
    ''' </summary>
    Default Public ReadOnly Property Item(index As Integer) As Integer
        Get
            Return Me._digits(index)
        End Get
    End Property

#End Region

#Region "Methods"

    Public Function ValidateCheckDigit() As Boolean
        Return MyNumberUtil.IsValid(Me.ToString)
    End Function

    Public Function GetEnumerator() As IEnumerator(Of Integer) Implements IEnumerable(Of Integer).GetEnumerator
        Return Me._digits.GetEnumerator
    End Function

    Public Function GetEnumerator1() As Collections.IEnumerator Implements IEnumerable.GetEnumerator
        Return Me._digits.GetEnumerator
    End Function

    ''' <summary>
    ''' The output does not depend on the number. When separator is Nothing, String.Join treats it
    ''' as empty and returns twelve mask characters in a row.
    ''' </summary>
    Public Function ToMaskedString(
        Optional maskedChar As Char = "*"c,
        Optional separator As String = Nothing) As String
        Dim mask As New String(maskedChar, 4)

        Return String.Join(separator,
                           Enumerable.ToArray(Enumerable.Repeat(Of String)(mask, 3)))
    End Function

    ''' <summary>
    ''' D4 keeps leading zeros in each group, so 123 with "-" gives "0000-0000-0123".
    ''' </summary>
    Public Overloads Function ToString(separator As String) As String
        Return String.Join(separator,
                           Enumerable.ToArray(
                                Enumerable.Select({Me.First, Me.Second, Me.Third},
                                                  Function(item) String.Format("{0:D4}", item))))
    End Function

    Public Overrides Function ToString() As String
        Return Me.ToString(String.Empty)
    End Function

    Public Overrides Function Equals(obj As Object) As Boolean
        Dim anotherMyNumber As MyNumber

        anotherMyNumber = TryCast(obj, MyNumber)
        If anotherMyNumber Is Nothing Then
            Return False
        End If

        Return anotherMyNumber.All = Me.All
    End Function

    Public Overrides Function GetHashCode() As Integer
        Return Me._hashCode
    End Function

#End Region

#Region "Helper Methods"
    ''' <summary>
    ''' Reads digits from left to right, so 1, 2, 3, 4 gives 1234.
    ''' </summary>
    Private Shared Function Merge(digits As IList(Of Integer), index As Integer, length As Integer) As Integer
        Dim number As Integer = 0
        ' Integerを超えるサイズの計算をしない
        For i As Integer = index To index + length - 1
            number = number * 10
            number = number + digits(i)
        Next
        Return number
    End Function

    ''' <summary>
    ''' Inserting at the front builds the list from the most significant digit down.
    ''' </summary>
    Private Shared Function Slice(number As Long) As List(Of Integer)
        Dim digits As New List(Of Integer)
        Dim n As Long = number
        Do While n > 0
            ' 配列に追加(先頭にInsert)
            digits.Insert(0, CInt(n Mod 10))
            n \= 10
        Loop
        Return digits
    End Function

#End Region

End Class
End Namespace
