' Splits lines read from a StreamReader into string fields, returning one record per ReadLine
' call. A subclass supplies the reader in bufferedReader and releases it through Close. Lenient
' mode splits on the delimiter alone, so quotes stay ordinary characters. Strict mode honours
' quoting: a field opened by a double quote may hold delimiters, doubled quotes and line breaks,
' so it can pull further physical lines into one record. Fields build up in sb and are collected
' in list, both reused across calls.
Imports System.IO
Imports System.Text
Imports Cylelix.BRA.BRABox.Common

Namespace BRABox.Util.Csv

    Public MustInherit Class BRACSVReaderAbstract

#Region "member"
        ''' <summary>
        ''' Must be set before ReadLine is called; continuation lines of a quoted field are read
        ''' from it too.
        ''' </summary>
        Protected Friend bufferedReader As StreamReader = Nothing
        Protected Friend delimiter As Char = COMMA
        Protected Friend lenient As Boolean = False
        ''' <summary>
        ''' Fields of the record being parsed; it is emptied after the record is copied out.
        ''' </summary>
        Protected Friend list As IList = New ArrayList
        ''' <summary>
        ''' Characters of the current field; it is cleared each time a field is moved into list.
        ''' </summary>
        Protected Friend sb As StringBuilder = New StringBuilder
#End Region

#Region "constant"
        ''' <summary>Comma</summary>
        Private Const COMMA As Char = ","c
        ''' <summary>Double quote</summary>
        Private Const DOUBLE_quote As Char = """"c
        ''' <summary>New line character</summary>
        Private Const LF As Char = ChrW(10)
#End Region

#Region "member field"
        ''' <summary>
        ''' True while inside a quoted field; it stays set across continuation lines and is cleared
        ''' only by a closing quote.
        ''' </summary>
        Private inQuote As Boolean
#End Region

#Region "function"
        Public Overridable Function ReadLine() As String()
            Try
                Dim line As String = Me.bufferedReader.ReadLine()
                If line Is Nothing Then
                    Return Nothing
                End If

                '2014/02/21 add Start
                Dim length As Integer = CInt(checktextlength(line))
                '2014/02/21 add End
                If length = 0 Then
                    ' An empty physical line gives a record with one empty field, in both modes.
                    Return New String(0) {""}
                End If

                If Me.lenient Then
                    ' Lenient split: a,,b gives a, empty, b, and a trailing delimiter, as in a,
                    ' adds an empty last field.
                    For i As Integer = 0 To length - 1
                        Dim c As Char = CType(line.Chars(i), Char)
                        If c = Me.delimiter Then
                            '2014/02/21 move Start
                            Me.list.Add(Me.sb.ToString())
                            Me.sb.Remove(0, Me.sb.Length)
                            '2014/02/21 move End
                            If i = length - 1 Then
                                Me.list.Add("")
                            End If
                            Continue For
                        Else
                            Me.sb.Append(c)
                            If i = length - 1 Then
                                Me.list.Add(Me.sb.ToString())
                                Me.sb.Remove(0, Me.sb.Length)
                            End If
                        End If
                    Next
                Else
                    Dim i As Integer = 0
                    Do While i < length
                        Dim c As Char = CType(line.Chars(i), Char)
                        If Me.inQuote Then
                            If c = DOUBLE_quote Then
                                If i = length - 1 Then
                                    Me.inQuote = False
                                    '2014/02/21 add Start
                                    Me.list.Add(Me.sb.ToString())
                                    Me.sb.Remove(0, Me.sb.Length)
                                    '2014/02/21 add End
                                    Exit Do
                                End If
                                ' Inside quotes, a doubled quote stands for one literal quote and
                                ' both characters are consumed. A quote followed by the delimiter
                                ' closes the field and skips the delimiter, and any other
                                ' following character is an error. Example: "a""b",c yields a"b
                                ' and c.
                                If line.Chars(i + 1) = DOUBLE_quote Then
                                    Me.sb.Append(c)
                                    i += 1
                                ElseIf line.Chars(i + 1) = Me.delimiter Then
                                    Me.inQuote = False
                                    '2014/02/21 add Start
                                    Me.list.Add(Me.sb.ToString())
                                    Me.sb.Remove(0, Me.sb.Length)
                                    i += 1
                                    '2014/02/21 add End
                                Else
                                    Throw New BRAInitializerException(603)
                                End If
                            Else
                                If i = length - 1 Then
                                    ' The line ended inside a quoted field, so the last character
                                    ' and a line feed are kept and the next line is read. i
                                    ' becomes -1 so the increment below restarts at 0, and running
                                    ' out of input is an error.
                                    line = Me.bufferedReader.ReadLine()
                                    If line Is Nothing Then
                                        Throw New BRAInitializerException(604)
                                    End If
                                    Me.sb.Append(c)
                                    Me.sb.Append(LF)
                                    length = line.Length
                                    i = -1
                                Else
                                    Me.sb.Append(c)
                                End If
                            End If
                        Else
                            If c = DOUBLE_quote Then
                                ' An opening quote is accepted only at the start of a field; ab"c
                                ' is an error.
                                If Me.sb.Length <> 0 Then
                                    Throw New BRAInitializerException(603)
                                End If
                                Me.inQuote = True
                            ElseIf c = Me.delimiter Then
                                '2014/02/21 add Start
                                Me.list.Add(Me.sb.ToString())
                                Me.sb.Remove(0, Me.sb.Length)
                                '2014/02/21 add End

                                If i = length - 1 Then
                                    Me.list.Add("")
                                    Exit Do
                                End If

                            Else
                                Me.sb.Append(c)
                                ' The last unquoted character ends both the field and the record.
                                If i = length - 1 Then
                                    Me.list.Add(Me.sb.ToString())
                                    Me.sb.Remove(0, Me.sb.Length)
                                    Exit Do
                                End If
                            End If
                        End If
                        i += 1
                        ' A quote still open at the end of a line, as when a field opens as its
                        ' last character or a quoted line is empty, goes on to the next line.
                        Do While i = length AndAlso Me.inQuote
                            line = Me.bufferedReader.ReadLine()
                            If line Is Nothing Then
                                Throw New BRAInitializerException(604)
                            End If
                            Me.sb.Append(LF)
                            length = line.Length
                            i = 0
                        Loop
                    Loop
                End If

                ' The fields are copied into a new array before list is cleared, so later calls
                ' don't change the returned array.
                Dim result(Me.list.Count - 1) As String
                For i As Integer = 0 To Me.list.Count() - 1
                    result(i) = CStr(Me.list.Item(i))
                Next

                Me.list.Clear()


                Return result
            Catch e As IOException
                ' Only read failures are wrapped here; the parse errors thrown above pass through
                ' unchanged.
                Throw New BRAInitializerException(602, Nothing, e)
            End Try
        End Function

        ''' <summary>
        ''' Returns the length boxed as Object; the caller turns it back into an Integer with CInt.
        ''' </summary>
        Private Function checktextlength(text As String) As Object
            Return text.Length
        End Function

#End Region

#Region "abstract function"
        ''' <summary>
        ''' Each subclass releases bufferedReader here.
        ''' </summary>
        Friend MustOverride Function Close() As Boolean
#End Region

    End Class
End Namespace
