Imports System.Reflection
Imports System.Data.SQLite
Imports BRCommon
Imports BRADateFormat.DateFormat
Imports BRCommon.XmlFunctions
Imports BRCommon.CommUtil
Imports BRAStringUtil.StrUtil

Namespace Player
Partial Public Module KS02TjRkModule

    ''' <summary>
    ''' 収支内訳書（KOA240）の要素に値を設定する
    ''' </summary>
    ''' <param name="xElement">呼び出し元で作成されたXElement</param>
    ''' <remarks></remarks>
    Private Sub SetEleKOA240_2(ByRef xElement As XElement)

        ' Copies the loaded record _t106ksn2ngy into the KOA240 section of xElement. Each
        ' repeating group is described by parallel lists. names, lengths and types hold one entry
        ' per column, and values holds one list per row, with each row in column order. Every
        ' length passed here is 0, and each type is WORD, NUMBER or MONEY.
        Dim methodName As String = MethodBase.GetCurrentMethod().Name

        ' The Try covers every group, so the Finally block below writes the end log entry whether
        ' the method finishes normally or an exception escapes partway through the groups.
        Try

            ' methodName was read by reflection before the Try, so the start entry here and the
            ' end entry in Finally both carry this method's own name. Both calls pass Nothing for
            ' their two extra arguments.
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            ' All the groups below share these working variables. Each group assigns new list
            ' instances before it adds anything, so one group's column definitions and rows never
            ' carry over into the next.
            Dim names As List(Of String)
            Dim types As List(Of String)
            Dim lengths As List(Of Short)
            ' values is the row table given to SetElementValueList. Its outer list has one entry
            ' per output repetition, and position i of each inner row lines up with names(i),
            ' lengths(i) and types(i).
            Dim values As List(Of List(Of Object))
            Dim vlist As List(Of Object)
            ' tmp holds only the latest formatted decimal. It is added to the current row right
            ' after it is set, so its value never has to last past the next Add.
            Dim tmp As String

            '<APF00680>
            names = New List(Of String)
            ' The variables start as Nothing from their Dim lines. These New assignments must come
            ' before the first Add, or the Add calls would throw a NullReferenceException.
            types = New List(Of String)
            lengths = New List(Of Short)
            values = New List(Of List(Of Object))
            ' vlist collects the first row. It is built alongside the column definitions so that
            ' the two stay aligned index by index.
            vlist = New List(Of Object)

            ' Column definitions are added only while building the first row. The later rows of
            ' this group add values alone, so each of them must add exactly eight values in the
            ' same order as the names, types and lengths set here.
            names.Add("APF00690")
            ' Index 0 of names, lengths and types together describes APF00690, which receives the
            ' first value of every row in this group.
            lengths.Add(0)
            types.Add("WORD")
            ' The label is added unchanged under the WORD type, with no HasValue test. Whatever
            ' the record holds, including Nothing, goes through to the helper.
            vlist.Add(_t106ksn2ngy.Shny_kbn1_mei)
            names.Add("APF00700")
            lengths.Add(0)
            types.Add("NUMBER")
            ' Only present values go through Format. The two-place pattern has no thousands
            ' separator, so 12345.6 becomes "12345.60". A present zero still becomes "0.00",
            ' unlike a missing value.
            If _t106ksn2ngy.Shny_sktsk_mnsk1_su.HasValue Then
                ' Optional decimals are sent as text with exactly two places and at least one
                ' integer digit. For example, 12.5 gives "12.50", 0.3 gives "0.30", and 3.456
                ' rounds to "3.46". A missing value becomes Nothing rather than "0.00", so an
                ' absent value is not written as zero.
                tmp = Format(_t106ksn2ngy.Shny_sktsk_mnsk1_su, "#0.00")
            Else
                tmp = Nothing
            End If
            ' tmp is shared by every optional field, so both branches must assign it. Without the
            ' Else branch, a field with no value would be written with the string left over from
            ' the previous field.
            vlist.Add(tmp)
            ' This is column index 2. The element names in this group are not consecutive: no
            ' APF00720 column is defined, so this method never asks the helper to fill that
            ' element.
            names.Add("APF00710")
            lengths.Add(0)
            types.Add("NUMBER")
            If _t106ksn2ngy.Shny_hnnd_sykak1_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_hnnd_sykak1_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            ' This is column index 3. The quantity here and the amount in APF00740 come from
            ' fields with the same row number.
            names.Add("APF00730")
            lengths.Add(0)
            types.Add("NUMBER")
            If _t106ksn2ngy.Shny_ksh_tnorsh1_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_ksh_tnorsh1_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            ' This is column index 4 and the first MONEY column of the group.
            names.Add("APF00740")
            lengths.Add(0)
            types.Add("MONEY")
            ' Amount fields are passed without formatting, so their output depends only on how the
            ' helper treats the MONEY type.
            vlist.Add(_t106ksn2ngy.Shny_ksh_tnorsh1_kngk)
            names.Add("APF00750")
            lengths.Add(0)
            types.Add("MONEY")
            vlist.Add(_t106ksn2ngy.Shny_hnbi1_kngk)
            names.Add("APF00760")
            lengths.Add(0)
            types.Add("MONEY")
            vlist.Add(_t106ksn2ngy.Shny_kj_jgyshh1_kngk)
            ' This is column index 7. As with APF00720, APF00770 is skipped, so the names jump
            ' from APF00760 to APF00780.
            names.Add("APF00780")
            lengths.Add(0)
            types.Add("NUMBER")
            If _t106ksn2ngy.Shny_kmt_tnorsh1_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_kmt_tnorsh1_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            ' This is column index 8, the last of the nine column definitions for this group. Each
            ' later row must therefore supply nine values.
            names.Add("APF00790")
            lengths.Add(0)
            types.Add("MONEY")
            ' This is the ninth value of row 1. Counting the Add calls gives one label, four
            ' formatted quantities and four amounts.
            vlist.Add(_t106ksn2ngy.Shny_kmt_tnorsh1_kngk)
            ' There is one vlist per row, and values keeps the rows in the order they are added.
            ' Record rows 1 to 6 therefore become the six repetitions of APF00680 in that order.
            values.Add(vlist)

            ' Row 2 needs a new list because values already holds a reference to row 1's list.
            ' Adding to the old list would lengthen row 1 instead of starting a second row.
            vlist = New List(Of Object)
            ' Row 2 repeats the column order of row 1 exactly, using fields whose names differ
            ' only by the row digit. The position in the list, not the field name, decides which
            ' element each value reaches.
            vlist.Add(_t106ksn2ngy.Shny_kbn2_mei)
            ' The formatting rule is the same as in row 1. For example, a stored -1.5 becomes
            ' "-1.50", and the decimal separator comes from Format, which uses the current
            ' culture.
            If _t106ksn2ngy.Shny_sktsk_mnsk2_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_sktsk_mnsk2_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            If _t106ksn2ngy.Shny_hnnd_sykak2_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_hnnd_sykak2_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            If _t106ksn2ngy.Shny_ksh_tnorsh2_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_ksh_tnorsh2_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            vlist.Add(_t106ksn2ngy.Shny_ksh_tnorsh2_kngk)
            vlist.Add(_t106ksn2ngy.Shny_hnbi2_kngk)
            vlist.Add(_t106ksn2ngy.Shny_kj_jgyshh2_kngk)
            If _t106ksn2ngy.Shny_kmt_tnorsh2_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_kmt_tnorsh2_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            vlist.Add(_t106ksn2ngy.Shny_kmt_tnorsh2_kngk)
            ' values now has two rows, and their order in this list decides the order of the
            ' repetitions.
            values.Add(vlist)

            ' Row 3 follows the same nine-value pattern.
            vlist = New List(Of Object)
            vlist.Add(_t106ksn2ngy.Shny_kbn3_mei)
            If _t106ksn2ngy.Shny_sktsk_mnsk3_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_sktsk_mnsk3_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            If _t106ksn2ngy.Shny_hnnd_sykak3_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_hnnd_sykak3_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            If _t106ksn2ngy.Shny_ksh_tnorsh3_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_ksh_tnorsh3_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            vlist.Add(_t106ksn2ngy.Shny_ksh_tnorsh3_kngk)
            vlist.Add(_t106ksn2ngy.Shny_hnbi3_kngk)
            vlist.Add(_t106ksn2ngy.Shny_kj_jgyshh3_kngk)
            If _t106ksn2ngy.Shny_kmt_tnorsh3_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_kmt_tnorsh3_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            vlist.Add(_t106ksn2ngy.Shny_kmt_tnorsh3_kngk)
            values.Add(vlist)

            ' Row 4. A column added to this group would need a new definition in the row 1 block
            ' and a value at the same position in all six row blocks. Otherwise the rows would no
            ' longer match the count of the column lists.
            vlist = New List(Of Object)
            vlist.Add(_t106ksn2ngy.Shny_kbn4_mei)
            If _t106ksn2ngy.Shny_sktsk_mnsk4_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_sktsk_mnsk4_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            If _t106ksn2ngy.Shny_hnnd_sykak4_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_hnnd_sykak4_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            If _t106ksn2ngy.Shny_ksh_tnorsh4_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_ksh_tnorsh4_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            vlist.Add(_t106ksn2ngy.Shny_ksh_tnorsh4_kngk)
            vlist.Add(_t106ksn2ngy.Shny_hnbi4_kngk)
            vlist.Add(_t106ksn2ngy.Shny_kj_jgyshh4_kngk)
            If _t106ksn2ngy.Shny_kmt_tnorsh4_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_kmt_tnorsh4_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            vlist.Add(_t106ksn2ngy.Shny_kmt_tnorsh4_kngk)
            values.Add(vlist)

            ' Row 5 uses the same order. Its optional quantities again set tmp in both branches.
            vlist = New List(Of Object)
            vlist.Add(_t106ksn2ngy.Shny_kbn5_mei)
            If _t106ksn2ngy.Shny_sktsk_mnsk5_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_sktsk_mnsk5_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            If _t106ksn2ngy.Shny_hnnd_sykak5_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_hnnd_sykak5_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            If _t106ksn2ngy.Shny_ksh_tnorsh5_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_ksh_tnorsh5_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            vlist.Add(_t106ksn2ngy.Shny_ksh_tnorsh5_kngk)
            vlist.Add(_t106ksn2ngy.Shny_hnbi5_kngk)
            vlist.Add(_t106ksn2ngy.Shny_kj_jgyshh5_kngk)
            If _t106ksn2ngy.Shny_kmt_tnorsh5_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_kmt_tnorsh5_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            vlist.Add(_t106ksn2ngy.Shny_kmt_tnorsh5_kngk)
            values.Add(vlist)

            ' Row 6 is the last row of this group, so APF00680 receives six repetitions in total.
            vlist = New List(Of Object)
            vlist.Add(_t106ksn2ngy.Shny_kbn6_mei)
            If _t106ksn2ngy.Shny_sktsk_mnsk6_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_sktsk_mnsk6_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            If _t106ksn2ngy.Shny_hnnd_sykak6_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_hnnd_sykak6_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            If _t106ksn2ngy.Shny_ksh_tnorsh6_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_ksh_tnorsh6_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            vlist.Add(_t106ksn2ngy.Shny_ksh_tnorsh6_kngk)
            vlist.Add(_t106ksn2ngy.Shny_hnbi6_kngk)
            vlist.Add(_t106ksn2ngy.Shny_kj_jgyshh6_kngk)
            If _t106ksn2ngy.Shny_kmt_tnorsh6_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_kmt_tnorsh6_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            vlist.Add(_t106ksn2ngy.Shny_kmt_tnorsh6_kngk)
            ' After this Add the row table holds six inner lists of nine values each.
            values.Add(vlist)

            ' Element returns Nothing when xElement has no APF00680 child, and the helper then
            ' receives that Nothing; no check is made here.
            SetElementValueList(xElement.Element("APF00680"), names, lengths, types, values)

            '<APF00800>
            names = New List(Of String)
            ' These are fresh lists again, so the APF00800 columns start at index 0 instead of
            ' following the nine APF00680 columns.
            types = New List(Of String)
            lengths = New List(Of Short)
            values = New List(Of List(Of Object))
            vlist = New List(Of Object)

            ' Record rows 7 to 9 use the same eight-column layout as APF00680 under different
            ' element names. The row number in the record decides which group an entry lands in.
            names.Add("APF00810")
            ' Each element name in this group is the matching APF00680 name plus 120. For example,
            ' APF00690 + 120 gives APF00810 and APF00780 + 120 gives APF00900, so the gaps fall at
            ' APF00840 and APF00890.
            lengths.Add(0)
            types.Add("WORD")
            ' Record row 7 supplies the first repetition here, so in this group the record's row
            ' number is six more than the repetition number.
            vlist.Add(_t106ksn2ngy.Shny_kbn7_mei)
            names.Add("APF00820")
            lengths.Add(0)
            types.Add("NUMBER")
            If _t106ksn2ngy.Shny_sktsk_mnsk7_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_sktsk_mnsk7_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            names.Add("APF00830")
            lengths.Add(0)
            types.Add("NUMBER")
            If _t106ksn2ngy.Shny_hnnd_sykak7_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_hnnd_sykak7_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            names.Add("APF00850")
            lengths.Add(0)
            types.Add("NUMBER")
            If _t106ksn2ngy.Shny_ksh_tnorsh7_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_ksh_tnorsh7_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            names.Add("APF00860")
            lengths.Add(0)
            types.Add("MONEY")
            vlist.Add(_t106ksn2ngy.Shny_ksh_tnorsh7_kngk)
            names.Add("APF00870")
            lengths.Add(0)
            types.Add("MONEY")
            vlist.Add(_t106ksn2ngy.Shny_hnbi7_kngk)
            names.Add("APF00880")
            lengths.Add(0)
            types.Add("MONEY")
            vlist.Add(_t106ksn2ngy.Shny_kj_jgyshh7_kngk)
            names.Add("APF00900")
            lengths.Add(0)
            types.Add("NUMBER")
            If _t106ksn2ngy.Shny_kmt_tnorsh7_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_kmt_tnorsh7_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            names.Add("APF00910")
            lengths.Add(0)
            types.Add("MONEY")
            vlist.Add(_t106ksn2ngy.Shny_kmt_tnorsh7_kngk)
            ' The first row of this group is complete, with nine values.
            values.Add(vlist)

            ' Row 8 supplies values only, in the same nine positions.
            vlist = New List(Of Object)
            vlist.Add(_t106ksn2ngy.Shny_kbn8_mei)
            If _t106ksn2ngy.Shny_sktsk_mnsk8_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_sktsk_mnsk8_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            If _t106ksn2ngy.Shny_hnnd_sykak8_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_hnnd_sykak8_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            If _t106ksn2ngy.Shny_ksh_tnorsh8_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_ksh_tnorsh8_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            vlist.Add(_t106ksn2ngy.Shny_ksh_tnorsh8_kngk)
            vlist.Add(_t106ksn2ngy.Shny_hnbi8_kngk)
            vlist.Add(_t106ksn2ngy.Shny_kj_jgyshh8_kngk)
            If _t106ksn2ngy.Shny_kmt_tnorsh8_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_kmt_tnorsh8_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            vlist.Add(_t106ksn2ngy.Shny_kmt_tnorsh8_kngk)
            values.Add(vlist)

            ' Row 9 is the third and last repetition for APF00800.
            vlist = New List(Of Object)
            vlist.Add(_t106ksn2ngy.Shny_kbn9_mei)
            If _t106ksn2ngy.Shny_sktsk_mnsk9_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_sktsk_mnsk9_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            If _t106ksn2ngy.Shny_hnnd_sykak9_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_hnnd_sykak9_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            If _t106ksn2ngy.Shny_ksh_tnorsh9_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_ksh_tnorsh9_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            vlist.Add(_t106ksn2ngy.Shny_ksh_tnorsh9_kngk)
            vlist.Add(_t106ksn2ngy.Shny_hnbi9_kngk)
            vlist.Add(_t106ksn2ngy.Shny_kj_jgyshh9_kngk)
            If _t106ksn2ngy.Shny_kmt_tnorsh9_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_kmt_tnorsh9_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            vlist.Add(_t106ksn2ngy.Shny_kmt_tnorsh9_kngk)
            values.Add(vlist)

            ' The variables are reassigned right after this call, so this method never adds to
            ' these list instances again once the group has been handed to the helper.
            SetElementValueList(xElement.Element("APF00800"), names, lengths, types, values)

            '<APF00920>
            names = New List(Of String)
            ' The lists are reset for the third group, APF00920.
            types = New List(Of String)
            lengths = New List(Of Short)
            values = New List(Of List(Of Object))
            vlist = New List(Of Object)

            ' Record rows 10 to 12 use the same eight-column layout a third time. This group has
            ' three rows, while APF00680 has six.
            names.Add("APF00930")
            ' These names are again 120 above the previous group's. APF00810 + 120 gives APF00930,
            ' and APF00910 + 120 gives APF01030.
            lengths.Add(0)
            types.Add("WORD")
            ' Record row 10 is the first repetition of APF00920.
            vlist.Add(_t106ksn2ngy.Shny_kbn10_mei)
            names.Add("APF00940")
            lengths.Add(0)
            types.Add("NUMBER")
            If _t106ksn2ngy.Shny_sktsk_mnsk10_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_sktsk_mnsk10_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            names.Add("APF00950")
            lengths.Add(0)
            types.Add("NUMBER")
            If _t106ksn2ngy.Shny_hnnd_sykak10_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_hnnd_sykak10_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            names.Add("APF00970")
            lengths.Add(0)
            types.Add("NUMBER")
            If _t106ksn2ngy.Shny_ksh_tnorsh10_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_ksh_tnorsh10_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            names.Add("APF00980")
            lengths.Add(0)
            types.Add("MONEY")
            vlist.Add(_t106ksn2ngy.Shny_ksh_tnorsh10_kngk)
            names.Add("APF00990")
            lengths.Add(0)
            types.Add("MONEY")
            vlist.Add(_t106ksn2ngy.Shny_hnbi10_kngk)
            names.Add("APF01000")
            lengths.Add(0)
            types.Add("MONEY")
            vlist.Add(_t106ksn2ngy.Shny_kj_jgyshh10_kngk)
            names.Add("APF01020")
            lengths.Add(0)
            types.Add("NUMBER")
            If _t106ksn2ngy.Shny_kmt_tnorsh10_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_kmt_tnorsh10_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            names.Add("APF01030")
            lengths.Add(0)
            types.Add("MONEY")
            vlist.Add(_t106ksn2ngy.Shny_kmt_tnorsh10_kngk)
            ' The first row of APF00920 is complete.
            values.Add(vlist)

            ' Row 11 adds nine values in the column order defined above.
            vlist = New List(Of Object)
            vlist.Add(_t106ksn2ngy.Shny_kbn11_mei)
            If _t106ksn2ngy.Shny_sktsk_mnsk11_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_sktsk_mnsk11_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            If _t106ksn2ngy.Shny_hnnd_sykak11_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_hnnd_sykak11_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            If _t106ksn2ngy.Shny_ksh_tnorsh11_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_ksh_tnorsh11_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            vlist.Add(_t106ksn2ngy.Shny_ksh_tnorsh11_kngk)
            vlist.Add(_t106ksn2ngy.Shny_hnbi11_kngk)
            vlist.Add(_t106ksn2ngy.Shny_kj_jgyshh11_kngk)
            If _t106ksn2ngy.Shny_kmt_tnorsh11_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_kmt_tnorsh11_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            vlist.Add(_t106ksn2ngy.Shny_kmt_tnorsh11_kngk)
            values.Add(vlist)

            ' Row 12 is the last record row that uses the nine-column layout.
            vlist = New List(Of Object)
            vlist.Add(_t106ksn2ngy.Shny_kbn12_mei)
            If _t106ksn2ngy.Shny_sktsk_mnsk12_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_sktsk_mnsk12_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            If _t106ksn2ngy.Shny_hnnd_sykak12_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_hnnd_sykak12_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            If _t106ksn2ngy.Shny_ksh_tnorsh12_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_ksh_tnorsh12_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            vlist.Add(_t106ksn2ngy.Shny_ksh_tnorsh12_kngk)
            vlist.Add(_t106ksn2ngy.Shny_hnbi12_kngk)
            vlist.Add(_t106ksn2ngy.Shny_kj_jgyshh12_kngk)
            If _t106ksn2ngy.Shny_kmt_tnorsh12_su.HasValue Then
                tmp = Format(_t106ksn2ngy.Shny_kmt_tnorsh12_su, "#0.00")
            Else
                tmp = Nothing
            End If
            vlist.Add(tmp)
            vlist.Add(_t106ksn2ngy.Shny_kmt_tnorsh12_kngk)

            ' After this Add, values holds rows 10 to 12. Across the three groups, twelve record
            ' rows have now used the nine-column layout.
            values.Add(vlist)

            SetElementValueList(xElement.Element("APF00920"), names, lengths, types, values)

            '<APF01050>
            If _t106ksn2ngy.Nsbtk_sktsk_mnsk_su.HasValue Then
                ' This single quantity follows the same two-place rule as the grouped quantities.
                ' For example, 7 becomes "7.00", and a missing value passes Nothing.
                tmp = Format(_t106ksn2ngy.Nsbtk_sktsk_mnsk_su, "#0.00")
            Else
                tmp = Nothing
            End If
            ' Unlike the grouped calls, this call passes the parent xElement and the child's name
            ' as a string. SetSingleElementValue locates the element itself.
            SetSingleElementValue(xElement, "APF01050", 0, tmp, "NUMBER")

            '<APF01100>
            names = New List(Of String)
            ' The lists are reset for APF01100, which has five columns instead of nine.
            types = New List(Of String)
            lengths = New List(Of Short)
            values = New List(Of List(Of Object))
            vlist = New List(Of Object)
            ' This group's names rise in steps of ten with no gaps, from APF01110 to APF01150.
            names.Add("APF01110")
            lengths.Add(0)
            types.Add("WORD")
            vlist.Add(_t106ksn2ngy.Shny_kbn13_mei)
            names.Add("APF01120")
            lengths.Add(0)
            types.Add("NUMBER")
            ' Quantities in this group are passed as they are, without the two-place formatting
            ' used for the rows above. Their output depends only on the NUMBER handling in the
            ' helper.
            vlist.Add(_t106ksn2ngy.Shny_shik13_su)
            names.Add("APF01130")
            lengths.Add(0)
            types.Add("NUMBER")
            ' The second quantity is also passed unformatted, under NUMBER.
            vlist.Add(_t106ksn2ngy.Shny_sesn13_su)
            names.Add("APF01140")
            lengths.Add(0)
            types.Add("MONEY")
            ' This group has only two amount columns, against four in the nine-column groups.
            vlist.Add(_t106ksn2ngy.Shny_hnbi13_kngk)
            names.Add("APF01150")
            lengths.Add(0)
            types.Add("MONEY")
            vlist.Add(_t106ksn2ngy.Shny_kj_jgyshh13_kngk)
            ' Row 13 is complete, with five values.
            values.Add(vlist)

            ' Rows 14 and 15 add the same five fields in the same order.
            vlist = New List(Of Object)
            vlist.Add(_t106ksn2ngy.Shny_kbn14_mei)
            vlist.Add(_t106ksn2ngy.Shny_shik14_su)
            vlist.Add(_t106ksn2ngy.Shny_sesn14_su)
            vlist.Add(_t106ksn2ngy.Shny_hnbi14_kngk)
            vlist.Add(_t106ksn2ngy.Shny_kj_jgyshh14_kngk)
            values.Add(vlist)

            vlist = New List(Of Object)
            vlist.Add(_t106ksn2ngy.Shny_kbn15_mei)
            vlist.Add(_t106ksn2ngy.Shny_shik15_su)
            vlist.Add(_t106ksn2ngy.Shny_sesn15_su)
            vlist.Add(_t106ksn2ngy.Shny_hnbi15_kngk)
            vlist.Add(_t106ksn2ngy.Shny_kj_jgyshh15_kngk)
            values.Add(vlist)

            ' APF01100 receives three rows of five values each, taken from record rows 13 to 15.
            SetElementValueList(xElement.Element("APF01100"), names, lengths, types, values)

            '<APF01200>
            names = New List(Of String)
            ' The lists are reset for APF01200, the two-column group built from the Ztshny fields.
            types = New List(Of String)
            lengths = New List(Of Short)
            values = New List(Of List(Of Object))
            vlist = New List(Of Object)
            ' Here each value is added before its column definition. Only the position in each
            ' list matters, so this interleaving changes nothing as long as every list reaches the
            ' same count.
            vlist.Add(_t106ksn2ngy.Ztshny_kbn1_mei)
            ' The label added just above is index 0 of the row, and this line pairs it with
            ' APF01210.
            names.Add("APF01210")
            lengths.Add(0)
            types.Add("WORD")
            ' The amount is index 1 and is paired with APF01220.
            vlist.Add(_t106ksn2ngy.Ztshny_kbn1_kngk)
            names.Add("APF01220")
            lengths.Add(0)
            types.Add("MONEY")
            ' With both columns defined, row 1 is complete. Rows 2 and 3 must each add a label and
            ' then an amount.
            values.Add(vlist)
            ' A new list starts row 2, so row 1 in values keeps its two values.
            vlist = New List(Of Object)
            vlist.Add(_t106ksn2ngy.Ztshny_kbn2_mei)
            vlist.Add(_t106ksn2ngy.Ztshny_kbn2_kngk)
            values.Add(vlist)
            vlist = New List(Of Object)
            vlist.Add(_t106ksn2ngy.Ztshny_kbn3_mei)
            vlist.Add(_t106ksn2ngy.Ztshny_kbn3_kngk)
            values.Add(vlist)

            ' This group has three rows of two values each, a label followed by an amount.
            SetElementValueList(xElement.Element("APF01200"), names, lengths, types, values)

            '<APF01250>
            names = New List(Of String)
            ' The lists are reset for APF01250, the first of four single-row groups built from the
            ' Nsigi fields.
            types = New List(Of String)
            lengths = New List(Of Short)
            values = New List(Of List(Of Object))
            vlist = New List(Of Object)
            ' Each of the four rows in this part goes to its own group as a single row. names is
            ' therefore rebuilt with that group's element names every time instead of being
            ' shared.
            vlist.Add(_t106ksn2ngy.Nsigi_kbn1_mei)
            names.Add("APF01260")
            lengths.Add(0)
            types.Add("WORD")
            ' This quantity is declared with the WORD type, not NUMBER, so it goes through the
            ' helper's WORD handling. The same holds for the other quantity in this group and for
            ' those in the three groups after it.
            vlist.Add(_t106ksn2ngy.Nsigi_ksh_tnorsh1_su)
            names.Add("APF01280")
            lengths.Add(0)
            types.Add("WORD")
            ' Amounts are typed MONEY, as elsewhere in this method.
            vlist.Add(_t106ksn2ngy.Nsigi_ksh_tnorsh1_kngk)
            names.Add("APF01290")
            lengths.Add(0)
            types.Add("MONEY")
            vlist.Add(_t106ksn2ngy.Nsigi_kmt_tnorsh1_su)
            names.Add("APF01310")
            lengths.Add(0)
            types.Add("WORD")
            vlist.Add(_t106ksn2ngy.Nsigi_kmt_tnorsh1_kngk)
            names.Add("APF01320")
            lengths.Add(0)
            types.Add("MONEY")
            ' values holds exactly one row, so APF01250 receives a single repetition.
            values.Add(vlist)

            SetElementValueList(xElement.Element("APF01250"), names, lengths, types, values)

            '<APF01330>
            names = New List(Of String)
            ' The lists are reset for APF01330, which is built from Nsigi row 2.
            types = New List(Of String)
            lengths = New List(Of Short)
            values = New List(Of List(Of Object))
            vlist = New List(Of Object)
            vlist.Add(_t106ksn2ngy.Nsigi_kbn2_mei)
            ' Each Nsigi group's names are 80 above the previous group's. For example, APF01260 +
            ' 80 gives APF01340, and APF01320 + 80 gives APF01400.
            names.Add("APF01340")
            lengths.Add(0)
            types.Add("WORD")
            vlist.Add(_t106ksn2ngy.Nsigi_ksh_tnorsh2_su)
            names.Add("APF01360")
            lengths.Add(0)
            types.Add("WORD")
            vlist.Add(_t106ksn2ngy.Nsigi_ksh_tnorsh2_kngk)
            names.Add("APF01370")
            lengths.Add(0)
            types.Add("MONEY")
            vlist.Add(_t106ksn2ngy.Nsigi_kmt_tnorsh2_su)
            names.Add("APF01390")
            lengths.Add(0)
            types.Add("WORD")
            vlist.Add(_t106ksn2ngy.Nsigi_kmt_tnorsh2_kngk)
            names.Add("APF01400")
            lengths.Add(0)
            types.Add("MONEY")
            values.Add(vlist)

            SetElementValueList(xElement.Element("APF01330"), names, lengths, types, values)

            '<APF01410>
            names = New List(Of String)
            ' The lists are reset for APF01410, built from Nsigi row 3 with the same five-column
            ' pattern.
            types = New List(Of String)
            lengths = New List(Of Short)
            values = New List(Of List(Of Object))
            vlist = New List(Of Object)
            vlist.Add(_t106ksn2ngy.Nsigi_kbn3_mei)
            names.Add("APF01420")
            lengths.Add(0)
            types.Add("WORD")
            vlist.Add(_t106ksn2ngy.Nsigi_ksh_tnorsh3_su)
            names.Add("APF01440")
            lengths.Add(0)
            types.Add("WORD")
            vlist.Add(_t106ksn2ngy.Nsigi_ksh_tnorsh3_kngk)
            names.Add("APF01450")
            lengths.Add(0)
            types.Add("MONEY")
            vlist.Add(_t106ksn2ngy.Nsigi_kmt_tnorsh3_su)
            names.Add("APF01470")
            lengths.Add(0)
            types.Add("WORD")
            vlist.Add(_t106ksn2ngy.Nsigi_kmt_tnorsh3_kngk)
            names.Add("APF01480")
            lengths.Add(0)
            types.Add("MONEY")
            values.Add(vlist)

            SetElementValueList(xElement.Element("APF01410"), names, lengths, types, values)

            '<APF01490>
            names = New List(Of String)
            ' The lists are reset for APF01490, built from Nsigi row 4, the last of the four.
            types = New List(Of String)
            lengths = New List(Of Short)
            values = New List(Of List(Of Object))
            vlist = New List(Of Object)
            vlist.Add(_t106ksn2ngy.Nsigi_kbn4_mei)
            names.Add("APF01500")
            lengths.Add(0)
            types.Add("WORD")
            vlist.Add(_t106ksn2ngy.Nsigi_ksh_tnorsh4_su)
            names.Add("APF01520")
            lengths.Add(0)
            types.Add("WORD")
            vlist.Add(_t106ksn2ngy.Nsigi_ksh_tnorsh4_kngk)
            names.Add("APF01530")
            lengths.Add(0)
            types.Add("MONEY")
            vlist.Add(_t106ksn2ngy.Nsigi_kmt_tnorsh4_su)
            names.Add("APF01550")
            lengths.Add(0)
            types.Add("WORD")
            vlist.Add(_t106ksn2ngy.Nsigi_kmt_tnorsh4_kngk)
            names.Add("APF01560")
            lengths.Add(0)
            types.Add("MONEY")
            values.Add(vlist)

            ' After this call, each of the four Nsigi rows has gone to its own group as a one-row
            ' repetition.
            SetElementValueList(xElement.Element("APF01490"), names, lengths, types, values)

            '<APF01610>
            names = New List(Of String)
            ' The lists are reset for APF01610, the five-column group built from the Ytnn fields.
            types = New List(Of String)
            lengths = New List(Of Short)
            values = New List(Of List(Of Object))
            vlist = New List(Of Object)
            vlist.Add(_t106ksn2ngy.Ytnn_shme1_mei)
            ' The value for each column is added just before its definition, so every row of this
            ' group must supply five values in this order.
            names.Add("APF01620")
            lengths.Add(0)
            types.Add("WORD")
            ' The quantity is added raw under NUMBER, without the two-place formatting used in the
            ' Shny groups.
            vlist.Add(_t106ksn2ngy.Ytnn_ni1_su)
            names.Add("APF01640")
            lengths.Add(0)
            types.Add("NUMBER")
            ' Three MONEY columns follow, filled from Ytnn_chngn, Ytnn_gnbts and Ytnn_gnsn in that
            ' order.
            vlist.Add(_t106ksn2ngy.Ytnn_chngn1_kngk)
            names.Add("APF01660")
            lengths.Add(0)
            types.Add("MONEY")
            vlist.Add(_t106ksn2ngy.Ytnn_gnbts1_kngk)
            names.Add("APF01670")
            lengths.Add(0)
            types.Add("MONEY")
            vlist.Add(_t106ksn2ngy.Ytnn_gnsn1_kngk)
            names.Add("APF01690")
            lengths.Add(0)
            types.Add("MONEY")
            ' Row 1 is complete, with five values.
            values.Add(vlist)

            ' Rows 2 and 3 add the same five fields in the same order.
            vlist = New List(Of Object)
            vlist.Add(_t106ksn2ngy.Ytnn_shme2_mei)
            vlist.Add(_t106ksn2ngy.Ytnn_ni2_su)
            vlist.Add(_t106ksn2ngy.Ytnn_chngn2_kngk)
            vlist.Add(_t106ksn2ngy.Ytnn_gnbts2_kngk)
            vlist.Add(_t106ksn2ngy.Ytnn_gnsn2_kngk)
            values.Add(vlist)

            vlist = New List(Of Object)
            vlist.Add(_t106ksn2ngy.Ytnn_shme3_mei)
            vlist.Add(_t106ksn2ngy.Ytnn_ni3_su)
            vlist.Add(_t106ksn2ngy.Ytnn_chngn3_kngk)
            vlist.Add(_t106ksn2ngy.Ytnn_gnbts3_kngk)
            vlist.Add(_t106ksn2ngy.Ytnn_gnsn3_kngk)
            values.Add(vlist)

            ' APF01610 receives three repetitions, from Ytnn rows 1 to 3.
            SetElementValueList(xElement.Element("APF01610"), names, lengths, types, values)
            ' The fourth row is not part of the APF01610 repetition. Its five values go to
            ' separate single elements directly under xElement, one call per field.
            SetSingleElementValue(xElement, "APF01710", 0, _t106ksn2ngy.Ytnn_shme4_mei, "WORD")
            ' Each of these calls gives its own length of 0 and its own type, because single
            ' elements have no shared column lists. The types match those of the APF01610 columns
            ' for the same fields.
            SetSingleElementValue(xElement, "APF01720", 0, _t106ksn2ngy.Ytnn_ni4_su, "NUMBER")
            SetSingleElementValue(xElement, "APF01740", 0, _t106ksn2ngy.Ytnn_chngn4_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF01750", 0, _t106ksn2ngy.Ytnn_gnbts4_kngk, "MONEY")
            SetSingleElementValue(xElement, "APF01770", 0, _t106ksn2ngy.Ytnn_gnsn4_kngk, "MONEY")

            '<APF01860>
            names = New List(Of String)
            ' The lists are reset for APF01860.
            types = New List(Of String)
            lengths = New List(Of Short)
            values = New List(Of List(Of Object))
            vlist = New List(Of Object)
            ' This group has seven columns. All four rows below must add their values in this same
            ' order, or the values shift into the wrong elements.
            vlist.Add(_t106ksn2ngy.Snjkyr_shme1_mei)
            names.Add("APF01870")
            lengths.Add(0)
            types.Add("WORD")
            ' Two WORD columns come first, so index 0 and index 1 both hold text from the record.
            vlist.Add(_t106ksn2ngy.Snjkyr_zkgr1_mei)
            names.Add("APF01880")
            lengths.Add(0)
            types.Add("WORD")
            ' Indexes 2 and 3 are NUMBER values passed unformatted.
            vlist.Add(_t106ksn2ngy.Snjkyr_nnr1_su)
            names.Add("APF01890")
            lengths.Add(0)
            types.Add("NUMBER")
            vlist.Add(_t106ksn2ngy.Snjkyr_juj_tsk1_su)
            names.Add("APF01900")
            lengths.Add(0)
            types.Add("NUMBER")
            ' Indexes 4 to 6 are MONEY values.
            vlist.Add(_t106ksn2ngy.Snjkyr_chngn1_kngk)
            names.Add("APF01920")
            lengths.Add(0)
            types.Add("MONEY")
            vlist.Add(_t106ksn2ngy.Snjkyr_shoy1_kngk)
            names.Add("APF01930")
            lengths.Add(0)
            types.Add("MONEY")
            vlist.Add(_t106ksn2ngy.Snjkyr_gnsn1_kngk)
            names.Add("APF01950")
            lengths.Add(0)
            types.Add("MONEY")
            ' Row 1 of APF01860 is complete, with seven values.
            values.Add(vlist)

            ' The second to fourth rows add values only and rely on the column definitions made
            ' while building the first row.
            vlist = New List(Of Object)
            vlist.Add(_t106ksn2ngy.Snjkyr_shme2_mei)
            vlist.Add(_t106ksn2ngy.Snjkyr_zkgr2_mei)
            vlist.Add(_t106ksn2ngy.Snjkyr_nnr2_su)
            vlist.Add(_t106ksn2ngy.Snjkyr_juj_tsk2_su)
            vlist.Add(_t106ksn2ngy.Snjkyr_chngn2_kngk)
            vlist.Add(_t106ksn2ngy.Snjkyr_shoy2_kngk)
            vlist.Add(_t106ksn2ngy.Snjkyr_gnsn2_kngk)
            values.Add(vlist)

            ' Row 3 adds its seven values.
            vlist = New List(Of Object)
            vlist.Add(_t106ksn2ngy.Snjkyr_shme3_mei)
            vlist.Add(_t106ksn2ngy.Snjkyr_zkgr3_mei)
            vlist.Add(_t106ksn2ngy.Snjkyr_nnr3_su)
            vlist.Add(_t106ksn2ngy.Snjkyr_juj_tsk3_su)
            vlist.Add(_t106ksn2ngy.Snjkyr_chngn3_kngk)
            vlist.Add(_t106ksn2ngy.Snjkyr_shoy3_kngk)
            vlist.Add(_t106ksn2ngy.Snjkyr_gnsn3_kngk)
            values.Add(vlist)

            ' Row 4 is the last row.
            vlist = New List(Of Object)
            vlist.Add(_t106ksn2ngy.Snjkyr_shme4_mei)
            vlist.Add(_t106ksn2ngy.Snjkyr_zkgr4_mei)
            vlist.Add(_t106ksn2ngy.Snjkyr_nnr4_su)
            vlist.Add(_t106ksn2ngy.Snjkyr_juj_tsk4_su)
            vlist.Add(_t106ksn2ngy.Snjkyr_chngn4_kngk)
            vlist.Add(_t106ksn2ngy.Snjkyr_shoy4_kngk)
            vlist.Add(_t106ksn2ngy.Snjkyr_gnsn4_kngk)
            values.Add(vlist)

            ' This is the last group this method writes. APF01860 receives four repetitions.
            SetElementValueList(xElement.Element("APF01860"), names, lengths, types, values)

        Catch ex As Exception
            ' Throw with no argument rethrows the same exception and keeps its stack trace. Any
            ' failure from a helper or from Format reaches the caller, and the helper calls made
            ' before the failure are not undone here.
            Throw
        Finally
            ' Finally runs after normal completion and after the rethrow alike. METHOD_END is
            ' therefore logged in both cases and does not by itself show that every group was
            ' written.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

End Module
End Namespace
