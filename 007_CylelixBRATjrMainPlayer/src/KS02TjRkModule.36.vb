' Copies donation-deduction detail records from the module-level collection
' _t223_sytkj1kifukinkojomeisai into four repeating child groups of the passed XML element:
' IGC00000, IGF00000, IGO00000 and IGR00000, one for each Kfkn_kbn value 0, 1, 2 and 3. For each
' group, SetEleKOE070 builds parallel lists of column names, attributes and types, plus one value
' list per qualifying record, and then hands them to SetElementValueList. convertInt64 and
' convertString read an element's text and map a missing element or blank text to Nothing. The
' start and end of SetEleKOE070 are written through the shared _logger.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data.SqlClient
Imports System.Xml.Linq
Imports System.Reflection

Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.TjrMain.Player.KS02CommonModule
Imports Cylelix.BRA.TjrMain.Player.KS02CommonPLayer

Partial Public Module KS02TjRkModule

    ''' <summary>
    ''' IGC00000、IGF00000、IGO00000、IGR00000
    ''' 寄附金控除明細の各要素にデータを設定
    ''' </summary>
    Private Sub SetEleKOE070(ByRef xElement As XElement)

        ' The running method's name is used as the log key for both the start entry and the end
        ' entry.
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

        Try

            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            Dim commonPlayer As KS02CommonPLayer = New KS02CommonPLayer
            ' Holds the current record's amount as a nullable value, so a record with no amount
            ' adds Nothing rather than zero to its row; it is cleared at the top of every pass.
            Dim Kfkn_kngk As Nullable(Of Decimal) = Nothing
            '要素名リスト
            Dim elenames As List(Of String) = New List(Of String)
            '項目定義体タイプリスト
            Dim etypes As List(Of String) = New List(Of String)
            '属性情報リスト
            Dim eattrs As List(Of Short) = New List(Of Short)

            '表示設定リスト
            Dim esValues As List(Of List(Of Object)) = New List(Of List(Of Object))
            '表示設定
            Dim esValue As New List(Of Object)

            '一行追加
            elenames.Add("IGC00010")
            ' The three lists are index-aligned, one entry per column: column 1 is DATE, columns 2
            ' and 3 are WORD, and column 4 is MONEY, all with attribute 0; each row's values must
            ' follow the same order.
            eattrs.Add(0)
            etypes.Add("DATE")
            elenames.Add("IGC00020")
            eattrs.Add(0)
            etypes.Add("WORD")
            elenames.Add("IGC00030")
            eattrs.Add(0)
            etypes.Add("WORD")
            elenames.Add("IGC00040")
            eattrs.Add(0)
            etypes.Add("MONEY")

            ' Every group makes a full pass over the same collection, so each record is visited
            ' four times and lands in at most one group; a record whose Kfkn_kbn is Nothing or
            ' outside 0 to 3 lands in none.
            For Each t As T223_sytkj1kifukinkojomeisai In _t223_sytkj1kifukinkojomeisai

                Dim IGC00010 As String = Nothing
                Dim IGC00020 As String = Nothing
                Dim IGC00030 As String = Nothing
                Kfkn_kngk = Nothing
                If t.Kfkn_kbn IsNot Nothing AndAlso t.Kfkn_kbn = 0 Then
                    ' A record whose date, recipient field and amount are all Nothing yields no
                    ' row, so an empty record never becomes a blank line; if any one of them is
                    ' set, the row is kept and the missing parts are filled below.
                    If t.Kifu_date Is Nothing AndAlso t.Kfsk_shozi Is Nothing AndAlso t.Kfkn_kngk Is Nothing Then
                        Continue For
                    End If
                    If t.Kifu_date IsNot Nothing Then
                        ' EditYMD reformats the date from the "yyyy/M/d" pattern to the "gjjMMdd"
                        ' pattern; a record with no date gets an empty string in this column
                        ' instead of Nothing.
                        IGC00010 = commonPlayer.EditYMD("yyyy/M/d", t.Kifu_date, "gjjMMdd")
                    Else
                        IGC00010 = ""
                    End If
                    IGC00020 = t.Kfsk_shozi
                    ' The third column is written as an empty string in every group.
                    IGC00030 = ""
                    Kfkn_kngk = t.Kfkn_kngk

                    '一行設定
                    esValue.Add(IGC00010)
                    esValue.Add(IGC00020)
                    esValue.Add(IGC00030)
                    esValue.Add(Kfkn_kngk)
                    esValues.Add(esValue)
                    ' A new list is started after each row is stored; reusing the same list would
                    ' make every stored row the same object and pile all the values into it.
                    esValue = New List(Of Object)
                End If
            Next

            ' The group receives every qualifying record in collection order; if none qualified,
            ' esValues is passed empty.
            SetElementValueList(xElement.Element("IGC00000"), elenames, eattrs, etypes, esValues)

            '要素名リスト
            elenames = New List(Of String)
            '項目定義体タイプリスト
            etypes = New List(Of String)
            '属性情報リスト
            eattrs = New List(Of Short)

            '表示設定リスト
            esValues = New List(Of List(Of Object))
            '表示設定
            esValue = New List(Of Object)

            '一行追加
            elenames.Add("IGF00010")
            eattrs.Add(0)
            etypes.Add("DATE")
            elenames.Add("IGF00020")
            eattrs.Add(0)
            etypes.Add("WORD")
            elenames.Add("IGF00030")
            eattrs.Add(0)
            etypes.Add("WORD")
            elenames.Add("IGF00040")
            eattrs.Add(0)
            etypes.Add("MONEY")

            For Each t As T223_sytkj1kifukinkojomeisai In _t223_sytkj1kifukinkojomeisai

                Dim IGF00010 As String = Nothing
                Dim IGF00020 As String = Nothing
                Dim IGF00030 As String = Nothing
                Kfkn_kngk = Nothing
                ' Same steps as the first group, but only for records whose Kfkn_kbn equals 1.
                If t.Kfkn_kbn IsNot Nothing AndAlso t.Kfkn_kbn = 1 Then
                    If t.Kifu_date Is Nothing AndAlso t.Kfsk_shozi Is Nothing AndAlso t.Kfkn_kngk Is Nothing Then
                        Continue For
                    End If
                    If t.Kifu_date IsNot Nothing Then
                        IGF00010 = commonPlayer.EditYMD("yyyy/M/d", t.Kifu_date, "gjjMMdd")
                    Else
                        IGF00010 = ""
                    End If
                    IGF00020 = t.Kfsk_shozi
                    IGF00030 = ""
                    Kfkn_kngk = t.Kfkn_kngk

                    '一行設定
                    esValue.Add(IGF00010)
                    esValue.Add(IGF00020)
                    esValue.Add(IGF00030)
                    esValue.Add(Kfkn_kngk)
                    esValues.Add(esValue)
                    esValue = New List(Of Object)
                End If
            Next

            SetElementValueList(xElement.Element("IGF00000"), elenames, eattrs, etypes, esValues)

            '要素名リスト
            elenames = New List(Of String)
            '項目定義体タイプリスト
            etypes = New List(Of String)
            '属性情報リスト
            eattrs = New List(Of Short)

            '表示設定リスト
            esValues = New List(Of List(Of Object))
            '表示設定
            esValue = New List(Of Object)

            '一行追加
            elenames.Add("IGO00010")
            eattrs.Add(0)
            etypes.Add("DATE")
            elenames.Add("IGO00020")
            eattrs.Add(0)
            etypes.Add("WORD")
            elenames.Add("IGO00030")
            eattrs.Add(0)
            etypes.Add("WORD")
            elenames.Add("IGO00040")
            eattrs.Add(0)
            etypes.Add("MONEY")

            For Each t As T223_sytkj1kifukinkojomeisai In _t223_sytkj1kifukinkojomeisai

                Dim IGO00010 As String = Nothing
                Dim IGO00020 As String = Nothing
                Dim IGO00030 As String = Nothing
                Kfkn_kngk = Nothing
                ' Records whose Kfkn_kbn equals 2 go to IGO00000.
                If t.Kfkn_kbn IsNot Nothing AndAlso t.Kfkn_kbn = 2 Then
                    If t.Kifu_date Is Nothing AndAlso t.Kfsk_shozi Is Nothing AndAlso t.Kfkn_kngk Is Nothing Then
                        Continue For
                    End If
                    If t.Kifu_date IsNot Nothing Then
                        IGO00010 = commonPlayer.EditYMD("yyyy/M/d", t.Kifu_date, "gjjMMdd")
                    Else
                        IGO00010 = ""
                    End If
                    IGO00020 = t.Kfsk_shozi
                    IGO00030 = ""
                    Kfkn_kngk = t.Kfkn_kngk

                    '一行設定
                    esValue.Add(IGO00010)
                    esValue.Add(IGO00020)
                    esValue.Add(IGO00030)
                    esValue.Add(Kfkn_kngk)
                    esValues.Add(esValue)
                    esValue = New List(Of Object)
                End If
            Next

            SetElementValueList(xElement.Element("IGO00000"), elenames, eattrs, etypes, esValues)

            '要素名リスト
            elenames = New List(Of String)
            '項目定義体タイプリスト
            etypes = New List(Of String)
            '属性情報リスト
            eattrs = New List(Of Short)

            '表示設定リスト
            esValues = New List(Of List(Of Object))
            '表示設定
            esValue = New List(Of Object)

            '一行追加
            elenames.Add("IGR00010")
            eattrs.Add(0)
            etypes.Add("DATE")
            elenames.Add("IGR00020")
            eattrs.Add(0)
            etypes.Add("WORD")
            elenames.Add("IGR00030")
            eattrs.Add(0)
            etypes.Add("WORD")
            elenames.Add("IGR00040")
            eattrs.Add(0)
            etypes.Add("MONEY")

            For Each t As T223_sytkj1kifukinkojomeisai In _t223_sytkj1kifukinkojomeisai

                Dim IGR00010 As String = Nothing
                Dim IGR00020 As String = Nothing
                Dim IGR00030 As String = Nothing
                Kfkn_kngk = Nothing
                ' Records whose Kfkn_kbn equals 3 go to IGR00000.
                If t.Kfkn_kbn IsNot Nothing AndAlso t.Kfkn_kbn = 3 Then
                    If t.Kifu_date Is Nothing AndAlso t.Kfsk_shozi Is Nothing AndAlso t.Kfkn_kngk Is Nothing Then
                        Continue For
                    End If
                    If t.Kifu_date IsNot Nothing Then
                        IGR00010 = commonPlayer.EditYMD("yyyy/M/d", t.Kifu_date, "gjjMMdd")
                    Else
                        IGR00010 = ""
                    End If
                    IGR00020 = t.Kfsk_shozi
                    IGR00030 = ""
                    Kfkn_kngk = t.Kfkn_kngk

                    '一行設定
                    esValue.Add(IGR00010)
                    esValue.Add(IGR00020)
                    esValue.Add(IGR00030)
                    esValue.Add(Kfkn_kngk)
                    esValues.Add(esValue)
                    esValue = New List(Of Object)
                End If
            Next

            SetElementValueList(xElement.Element("IGR00000"), elenames, eattrs, etypes, esValues)

        Catch ex As Exception
            ' The bare Throw passes the exception on unchanged with its original stack trace, so
            ' callers see the real failure.
            Throw
        Finally
            ' Runs on both success and failure, so a METHOD_END entry is written whether the
            ' method finishes or throws.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' 引数に格納された値をlongに変換する
    ''' </summary>
    ''' <param name="xElement">要素</param>
    ''' <returns>longに変換された値</returns>
    Private Function convertInt64(ByRef xElement As XElement) As Nullable(Of Long)
        ' A missing element, null text and whitespace-only text all return Nothing, so callers
        ' cannot tell these cases apart.
        If xElement Is Nothing Then
            Return Nothing
        ElseIf xElement.Value Is Nothing Then
            Return Nothing
        ElseIf "".Equals(xElement.Value.Trim()) Then
            Return Nothing
        Else
            ' Long.Parse gets the untrimmed text and accepts surrounding whitespace; text such as
            ' "12a" throws FormatException and a value beyond the Long range throws
            ' OverflowException, and neither is caught here.
            Return Long.Parse(xElement.Value)
        End If
    End Function

    ''' <summary>
    ''' 引数に格納された値をstringに変換する
    ''' </summary>
    ''' <param name="xElement">要素</param>
    ''' <returns>stringに変換された値</returns>
    Private Function convertString(ByRef xElement As XElement) As String
        If xElement Is Nothing Then
            Return Nothing
        ElseIf xElement.Value Is Nothing Then
            Return Nothing
        ElseIf "".Equals(xElement.Value.Trim()) Then
            Return Nothing
        Else
            ' The text is returned untrimmed, so "  ab " comes back with its spaces, even though
            ' the blank check was made on trimmed text.
            Return xElement.Value
        End If
    End Function


End Module
