' Copies the fields of the module-level record _t106ksn2ngy into the child elements of one XML
' form section, so that record must be loaded before SetEleKOA240_2 runs. The work is split into
' table groups. For each group the method builds parallel lists of column IDs, per-column counts
' and column types, plus a list of rows whose values follow the same column order, then passes
' them with the group's parent child element to SetElementValueList. A few stand-alone values go
' through SetSingleElementValue instead. Nullable quantity fields become two-decimal strings, or
' Nothing when empty, and start and end are logged through _logger.
Imports Cylelix.BRA.BRADateFormat
Imports Cylelix.BRA.Enum.CommonEnum
Imports Cylelix.BRA.Enum.SapMemoryEnum
Imports Cylelix.BRA.NumFormat
Imports Cylelix.BRA.MessageFormat
Imports Cylelix.BRA.TjrMain.XMLData
Imports Cylelix.BRA.TjrMain.XMLData.TjrKhFunc


Partial Public Module KS02TjRkModule


#Region "K.S.02 要素設定モジュール（2）FS＆FGコントローラー ***********************************************************"


    '***********************************************************************************************
    '処理概要: (2)主な指標、残業時間、内職収入、昨年中給与等所得に係るもの、年内の異動状況
    '         　届出事項　を要素設定する（基本の部）
    '引   数: オブジェクト
    '戻 り 値:
    '***********************************************************************************************
    Private Sub SetEleKOA240_2(ByRef xElement As XElement)

        ' The method name is read by reflection, so both log entries carry it without a hard-coded
        ' string. It is declared before the Try so the Finally block can still use it after a
        ' failure.
        Dim sLogFuncName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        ' The Catch only rethrows, so the Try exists for the Finally block: the end log is written
        ' whether all groups are filled or a call fails partway. Nothing here rolls back the
        ' groups already passed to the setters before the failure.
        Try

            ' The start entry is written inside the Try, so it is always paired with the end entry
            ' written in Finally.
            _logger.WriteInfoLog(sLogFuncName, "METHOD_START", Nothing, Nothing)

            ' These lists are recreated for every group. psID_List, plPCNT_List and psCOLTYP_List
            ' are parallel: index i of each describes column i. pvDATASET_List holds one row list
            ' per table line, and item i of every row must be the value for that same column i.
            Dim psID_List As List(Of String)
            Dim psCOLTYP_List As List(Of String)
            Dim plPCNT_List As List(Of Short)
            Dim pvDATASET_List As List(Of List(Of Object))
            ' pvLINE_List is the row being filled. When a row is complete it is appended to
            ' pvDATASET_List and the variable is pointed at a new list, so each stored row is a
            ' distinct object and later additions never land in an earlier row.
            Dim pvLINE_List As List(Of Object)
            ' Scratch slot for formatted nullable quantities. Every If and Else branch assigns it
            ' before it is added, so a value from an earlier field never carries over into the
            ' next one.
            Dim values As String

            ' (2)主な指標、残業時間、内職収入、昨年中給与等所得に係るもの、年内の異動状況

            ' 所得金額の内訳／各種所得の金額とその内訳
            psID_List = New List(Of String)
            ' A fresh set of lists starts each group with no columns and no rows. The same reset
            ' comes before every later group, so no IDs or rows from a previous group are sent
            ' again.
            psCOLTYP_List = New List(Of String)
            plPCNT_List = New List(Of Short)
            pvDATASET_List = New List(Of List(Of Object))
            pvLINE_List = New List(Of Object)

            ' Column metadata is declared only while the first row is filled. Each column adds an
            ' ID, a count of 0 and a type, and its value goes into the first row right away. The
            ' later rows of the group add values only, so they depend on this exact column order.
            psID_List.Add("APF00690")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("WORD")
            ' The label field is queued as it is, with type WORD and no null check or conversion.
            pvLINE_List.Add(_t106ksn2ngy.Shny_kbn1_mei)

            psID_List.Add("APF00700")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("NUMBER")
            ' A nullable quantity is converted only when it holds a value. "#0.00" keeps at least
            ' one integer digit and exactly two decimals, with no grouping separator: 3 gives
            ' "3.00" and 0.5 gives "0.50". The decimal mark follows the current culture. An empty
            ' field becomes Nothing rather than "0.00".
            If _t106ksn2ngy.Shny_sktsk_mnsk1_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_sktsk_mnsk1_su, "#0.00")
            Else
                values = Nothing
            End If
            ' The row always receives an entry, either the string or Nothing, so an empty quantity
            ' still fills the APF00700 slot and the following values stay aligned with their
            ' columns.
            pvLINE_List.Add(values)

            psID_List.Add("APF00710")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("NUMBER")
            If _t106ksn2ngy.Shny_hnnd_sykak1_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_hnnd_sykak1_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)

            psID_List.Add("APF00730")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("NUMBER")
            If _t106ksn2ngy.Shny_ksh_tnorsh1_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_ksh_tnorsh1_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)

            psID_List.Add("APF00740")
            plPCNT_List.Add(0)
            ' MONEY columns receive the raw field, and no formatting is applied here, unlike the
            ' NUMBER quantities above.
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Shny_ksh_tnorsh1_kngk)

            psID_List.Add("APF00750")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Shny_hnbi1_kngk)

            psID_List.Add("APF00760")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Shny_kj_jgyshh1_kngk)

            psID_List.Add("APF00780")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("NUMBER")
            If _t106ksn2ngy.Shny_kmt_tnorsh1_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_kmt_tnorsh1_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)

            psID_List.Add("APF00790")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Shny_kmt_tnorsh1_kngk)

            ' The first row is complete with nine values that match the nine declared columns: one
            ' WORD, four NUMBER and four MONEY.
            pvDATASET_List.Add(pvLINE_List)

            ' Rows 2 to 6 repeat the row-1 sequence with the fields numbered 2 to 6 and add
            ' exactly nine values each in the same order. Adding, dropping or reordering a field
            ' here would shift every later value into the wrong column.
            pvLINE_List = New List(Of Object)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kbn2_mei)
            ' This uses the same conversion as row 1. A missing quantity leaves a Nothing
            ' placeholder, so the row keeps its nine entries.
            If _t106ksn2ngy.Shny_sktsk_mnsk2_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_sktsk_mnsk2_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            If _t106ksn2ngy.Shny_hnnd_sykak2_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_hnnd_sykak2_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            If _t106ksn2ngy.Shny_ksh_tnorsh2_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_ksh_tnorsh2_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            pvLINE_List.Add(_t106ksn2ngy.Shny_ksh_tnorsh2_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Shny_hnbi2_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kj_jgyshh2_kngk)
            If _t106ksn2ngy.Shny_kmt_tnorsh2_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_kmt_tnorsh2_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kmt_tnorsh2_kngk)

            ' Row 2 is stored. The same build-then-append step repeats for rows 3 to 6, each
            ' starting from a new list.
            pvDATASET_List.Add(pvLINE_List)

            pvLINE_List = New List(Of Object)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kbn3_mei)
            If _t106ksn2ngy.Shny_sktsk_mnsk3_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_sktsk_mnsk3_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            If _t106ksn2ngy.Shny_hnnd_sykak3_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_hnnd_sykak3_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            If _t106ksn2ngy.Shny_ksh_tnorsh3_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_ksh_tnorsh3_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            pvLINE_List.Add(_t106ksn2ngy.Shny_ksh_tnorsh3_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Shny_hnbi3_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kj_jgyshh3_kngk)
            If _t106ksn2ngy.Shny_kmt_tnorsh3_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_kmt_tnorsh3_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kmt_tnorsh3_kngk)

            pvDATASET_List.Add(pvLINE_List)

            pvLINE_List = New List(Of Object)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kbn4_mei)
            If _t106ksn2ngy.Shny_sktsk_mnsk4_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_sktsk_mnsk4_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            If _t106ksn2ngy.Shny_hnnd_sykak4_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_hnnd_sykak4_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            If _t106ksn2ngy.Shny_ksh_tnorsh4_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_ksh_tnorsh4_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            pvLINE_List.Add(_t106ksn2ngy.Shny_ksh_tnorsh4_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Shny_hnbi4_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kj_jgyshh4_kngk)
            If _t106ksn2ngy.Shny_kmt_tnorsh4_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_kmt_tnorsh4_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kmt_tnorsh4_kngk)

            pvDATASET_List.Add(pvLINE_List)

            pvLINE_List = New List(Of Object)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kbn5_mei)
            If _t106ksn2ngy.Shny_sktsk_mnsk5_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_sktsk_mnsk5_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            If _t106ksn2ngy.Shny_hnnd_sykak5_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_hnnd_sykak5_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            If _t106ksn2ngy.Shny_ksh_tnorsh5_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_ksh_tnorsh5_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            pvLINE_List.Add(_t106ksn2ngy.Shny_ksh_tnorsh5_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Shny_hnbi5_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kj_jgyshh5_kngk)
            If _t106ksn2ngy.Shny_kmt_tnorsh5_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_kmt_tnorsh5_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kmt_tnorsh5_kngk)

            pvDATASET_List.Add(pvLINE_List)

            pvLINE_List = New List(Of Object)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kbn6_mei)
            If _t106ksn2ngy.Shny_sktsk_mnsk6_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_sktsk_mnsk6_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            If _t106ksn2ngy.Shny_hnnd_sykak6_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_hnnd_sykak6_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            If _t106ksn2ngy.Shny_ksh_tnorsh6_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_ksh_tnorsh6_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            pvLINE_List.Add(_t106ksn2ngy.Shny_ksh_tnorsh6_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Shny_hnbi6_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kj_jgyshh6_kngk)
            If _t106ksn2ngy.Shny_kmt_tnorsh6_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_kmt_tnorsh6_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kmt_tnorsh6_kngk)

            ' After this append the group holds six rows of nine values each.
            pvDATASET_List.Add(pvLINE_List)

            ' The whole table is passed in one call under the child element APF00680 of xElement.
            ' XElement.Element returns Nothing when no child with that name exists, and
            ' SetElementValueList receives whatever it returns.
            Call SetElementValueList(xElement.Element("APF00680"), psID_List, plPCNT_List, psCOLTYP_List, pvDATASET_List)

            ' 主な指標
            psID_List = New List(Of String)
            ' The second group uses the same nine-column layout: a label, four formatted
            ' quantities and four amounts in the same order. It has its own IDs, APF00810 to
            ' APF00910, and reads the fields numbered 7 to 9, giving three rows.
            psCOLTYP_List = New List(Of String)
            plPCNT_List = New List(Of Short)
            pvDATASET_List = New List(Of List(Of Object))
            pvLINE_List = New List(Of Object)

            psID_List.Add("APF00810")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("WORD")
            pvLINE_List.Add(_t106ksn2ngy.Shny_kbn7_mei)

            psID_List.Add("APF00820")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("NUMBER")
            ' For example, a Shny_sktsk_mnsk7_su of 12.3 is queued as "12.30" under APF00820.
            If _t106ksn2ngy.Shny_sktsk_mnsk7_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_sktsk_mnsk7_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)

            psID_List.Add("APF00830")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("NUMBER")
            If _t106ksn2ngy.Shny_hnnd_sykak7_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_hnnd_sykak7_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)

            psID_List.Add("APF00850")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("NUMBER")
            If _t106ksn2ngy.Shny_ksh_tnorsh7_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_ksh_tnorsh7_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)

            psID_List.Add("APF00860")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Shny_ksh_tnorsh7_kngk)

            psID_List.Add("APF00870")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Shny_hnbi7_kngk)

            psID_List.Add("APF00880")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Shny_kj_jgyshh7_kngk)

            psID_List.Add("APF00900")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("NUMBER")
            If _t106ksn2ngy.Shny_kmt_tnorsh7_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_kmt_tnorsh7_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)

            psID_List.Add("APF00910")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Shny_kmt_tnorsh7_kngk)

            pvDATASET_List.Add(pvLINE_List)

            ' Rows 8 and 9 add values only and rely on the column order set while row 7 was built.
            pvLINE_List = New List(Of Object)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kbn8_mei)
            If _t106ksn2ngy.Shny_sktsk_mnsk8_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_sktsk_mnsk8_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            If _t106ksn2ngy.Shny_hnnd_sykak8_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_hnnd_sykak8_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            If _t106ksn2ngy.Shny_ksh_tnorsh8_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_ksh_tnorsh8_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            pvLINE_List.Add(_t106ksn2ngy.Shny_ksh_tnorsh8_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Shny_hnbi8_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kj_jgyshh8_kngk)
            If _t106ksn2ngy.Shny_kmt_tnorsh8_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_kmt_tnorsh8_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kmt_tnorsh8_kngk)

            pvDATASET_List.Add(pvLINE_List)

            pvLINE_List = New List(Of Object)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kbn9_mei)
            If _t106ksn2ngy.Shny_sktsk_mnsk9_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_sktsk_mnsk9_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            If _t106ksn2ngy.Shny_hnnd_sykak9_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_hnnd_sykak9_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            If _t106ksn2ngy.Shny_ksh_tnorsh9_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_ksh_tnorsh9_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            pvLINE_List.Add(_t106ksn2ngy.Shny_ksh_tnorsh9_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Shny_hnbi9_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kj_jgyshh9_kngk)
            If _t106ksn2ngy.Shny_kmt_tnorsh9_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_kmt_tnorsh9_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kmt_tnorsh9_kngk)

            pvDATASET_List.Add(pvLINE_List)

            ' Sent under APF00800. This call is independent of the APF00680 call, but both read
            ' the same record.
            Call SetElementValueList(xElement.Element("APF00800"), psID_List, plPCNT_List, psCOLTYP_List, pvDATASET_List)

            ' 所得金額の内訳／各種所得の金額とその内訳のうち、臨時所得
            psID_List = New List(Of String)
            ' The third group again uses the nine-column layout, with IDs APF00930 to APF01030 and
            ' the fields numbered 10 to 12, giving three rows sent under APF00920.
            psCOLTYP_List = New List(Of String)
            plPCNT_List = New List(Of Short)
            pvDATASET_List = New List(Of List(Of Object))
            pvLINE_List = New List(Of Object)

            psID_List.Add("APF00930")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("WORD")
            pvLINE_List.Add(_t106ksn2ngy.Shny_kbn10_mei)

            psID_List.Add("APF00940")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("NUMBER")
            If _t106ksn2ngy.Shny_sktsk_mnsk10_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_sktsk_mnsk10_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)

            psID_List.Add("APF00950")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("NUMBER")
            If _t106ksn2ngy.Shny_hnnd_sykak10_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_hnnd_sykak10_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)

            psID_List.Add("APF00970")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("NUMBER")
            If _t106ksn2ngy.Shny_ksh_tnorsh10_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_ksh_tnorsh10_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)

            psID_List.Add("APF00980")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Shny_ksh_tnorsh10_kngk)

            psID_List.Add("APF00990")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Shny_hnbi10_kngk)

            psID_List.Add("APF01000")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Shny_kj_jgyshh10_kngk)

            psID_List.Add("APF01020")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("NUMBER")
            If _t106ksn2ngy.Shny_kmt_tnorsh10_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_kmt_tnorsh10_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)

            psID_List.Add("APF01030")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Shny_kmt_tnorsh10_kngk)

            pvDATASET_List.Add(pvLINE_List)

            ' Rows 11 and 12 add the nine values in the order set by row 10.
            pvLINE_List = New List(Of Object)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kbn11_mei)
            If _t106ksn2ngy.Shny_sktsk_mnsk11_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_sktsk_mnsk11_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            If _t106ksn2ngy.Shny_hnnd_sykak11_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_hnnd_sykak11_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            If _t106ksn2ngy.Shny_ksh_tnorsh11_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_ksh_tnorsh11_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            pvLINE_List.Add(_t106ksn2ngy.Shny_ksh_tnorsh11_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Shny_hnbi11_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kj_jgyshh11_kngk)
            If _t106ksn2ngy.Shny_kmt_tnorsh11_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_kmt_tnorsh11_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kmt_tnorsh11_kngk)

            pvDATASET_List.Add(pvLINE_List)

            pvLINE_List = New List(Of Object)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kbn12_mei)
            If _t106ksn2ngy.Shny_sktsk_mnsk12_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_sktsk_mnsk12_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            If _t106ksn2ngy.Shny_hnnd_sykak12_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_hnnd_sykak12_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            If _t106ksn2ngy.Shny_ksh_tnorsh12_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_ksh_tnorsh12_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            pvLINE_List.Add(_t106ksn2ngy.Shny_ksh_tnorsh12_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Shny_hnbi12_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kj_jgyshh12_kngk)
            If _t106ksn2ngy.Shny_kmt_tnorsh12_su.HasValue Then
                values = Format(_t106ksn2ngy.Shny_kmt_tnorsh12_su, "#0.00")
            Else
                values = Nothing
            End If
            pvLINE_List.Add(values)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kmt_tnorsh12_kngk)

            pvDATASET_List.Add(pvLINE_List)

            ' The third table is sent under APF00920.
            Call SetElementValueList(xElement.Element("APF00920"), psID_List, plPCNT_List, psCOLTYP_List, pvDATASET_List)

            ' This quantity is a lone value, not a table row. It is formatted with the same rule
            ' and then written with SetSingleElementValue, using xElement itself as the target, ID
            ' APF01050, count 0 and type NUMBER.
            If _t106ksn2ngy.Nsbtk_sktsk_mnsk_su.HasValue Then
                values = Format(_t106ksn2ngy.Nsbtk_sktsk_mnsk_su, "#0.00")
            Else
                values = Nothing
            End If
            Call SetSingleElementValue(xElement, "APF01050", 0, values, "NUMBER")

            ' 所得金額の内訳／各種所得の金額とその内訳　のうち　一時所得に関する事項
            psID_List = New List(Of String)
            ' The fourth group is a five-column table with IDs APF01110 to APF01150 and the fields
            ' numbered 13 to 15, giving three rows.
            psCOLTYP_List = New List(Of String)
            plPCNT_List = New List(Of Short)
            pvDATASET_List = New List(Of List(Of Object))
            pvLINE_List = New List(Of Object)

            psID_List.Add("APF01110")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("WORD")
            pvLINE_List.Add(_t106ksn2ngy.Shny_kbn13_mei)

            psID_List.Add("APF01120")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("NUMBER")
            ' Unlike the earlier groups, these NUMBER values are queued without a HasValue check
            ' or the "#0.00" conversion, so whatever the fields hold is passed on unchanged.
            pvLINE_List.Add(_t106ksn2ngy.Shny_shik13_su)

            psID_List.Add("APF01130")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("NUMBER")
            pvLINE_List.Add(_t106ksn2ngy.Shny_sesn13_su)

            psID_List.Add("APF01140")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Shny_hnbi13_kngk)

            psID_List.Add("APF01150")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Shny_kj_jgyshh13_kngk)

            pvDATASET_List.Add(pvLINE_List)

            ' Rows 14 and 15 add the same five fields in the column order fixed by row 13.
            pvLINE_List = New List(Of Object)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kbn14_mei)
            pvLINE_List.Add(_t106ksn2ngy.Shny_shik14_su)
            pvLINE_List.Add(_t106ksn2ngy.Shny_sesn14_su)
            pvLINE_List.Add(_t106ksn2ngy.Shny_hnbi14_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kj_jgyshh14_kngk)

            pvDATASET_List.Add(pvLINE_List)

            pvLINE_List = New List(Of Object)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kbn15_mei)
            pvLINE_List.Add(_t106ksn2ngy.Shny_shik15_su)
            pvLINE_List.Add(_t106ksn2ngy.Shny_sesn15_su)
            pvLINE_List.Add(_t106ksn2ngy.Shny_hnbi15_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Shny_kj_jgyshh15_kngk)

            pvDATASET_List.Add(pvLINE_List)

            ' The fourth table is sent under APF01100.
            Call SetElementValueList(xElement.Element("APF01100"), psID_List, plPCNT_List, psCOLTYP_List, pvDATASET_List)


            ' 給与所得の所得金額調整控除の額の計算／給与所得の所得金額調整控除の額
            psID_List = New List(Of String)
            ' The fifth group is a two-column table with a WORD label and a MONEY amount. It has
            ' three rows from the fields numbered 1 to 3 and is sent under APF01200.
            psCOLTYP_List = New List(Of String)
            plPCNT_List = New List(Of Short)
            pvDATASET_List = New List(Of List(Of Object))
            pvLINE_List = New List(Of Object)

            psID_List.Add("APF01210")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("WORD")
            pvLINE_List.Add(_t106ksn2ngy.Ztshny_kbn1_mei)

            psID_List.Add("APF01220")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Ztshny_kbn1_kngk)

            pvDATASET_List.Add(pvLINE_List)

            pvLINE_List = New List(Of Object)
            pvLINE_List.Add(_t106ksn2ngy.Ztshny_kbn2_mei)
            pvLINE_List.Add(_t106ksn2ngy.Ztshny_kbn2_kngk)

            pvDATASET_List.Add(pvLINE_List)

            pvLINE_List = New List(Of Object)
            pvLINE_List.Add(_t106ksn2ngy.Ztshny_kbn3_mei)
            pvLINE_List.Add(_t106ksn2ngy.Ztshny_kbn3_kngk)

            pvDATASET_List.Add(pvLINE_List)

            Call SetElementValueList(xElement.Element("APF01200"), psID_List, plPCNT_List, psCOLTYP_List, pvDATASET_List)


            ' 上場株式等の譲渡所得等の課税の特例／上場株式等の譲渡所得等の課税の特例を受ける際に生じた異動状況
            psID_List = New List(Of String)
            ' The next four blocks each build a one-row, five-column table and send it to its own
            ' parent element: APF01250, APF01330, APF01410 and APF01490. They do not add four rows
            ' to one table, so each block declares its own column IDs.
            psCOLTYP_List = New List(Of String)
            plPCNT_List = New List(Of Short)
            pvDATASET_List = New List(Of List(Of Object))
            pvLINE_List = New List(Of Object)

            psID_List.Add("APF01260")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("WORD")
            pvLINE_List.Add(_t106ksn2ngy.Nsigi_kbn1_mei)

            psID_List.Add("APF01280")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("WORD")
            ' This _su field is declared as a WORD column and queued raw, unlike the _su
            ' quantities of the first groups, which are NUMBER columns formatted to two decimals.
            pvLINE_List.Add(_t106ksn2ngy.Nsigi_ksh_tnorsh1_su)

            psID_List.Add("APF01290")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Nsigi_ksh_tnorsh1_kngk)

            psID_List.Add("APF01310")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("WORD")
            pvLINE_List.Add(_t106ksn2ngy.Nsigi_kmt_tnorsh1_su)

            psID_List.Add("APF01320")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Nsigi_kmt_tnorsh1_kngk)

            pvDATASET_List.Add(pvLINE_List)

            ' The first one-row table is sent under APF01250.
            Call SetElementValueList(xElement.Element("APF01250"), psID_List, plPCNT_List, psCOLTYP_List, pvDATASET_List)

            psID_List = New List(Of String)
            ' The second one-row table uses the fields numbered 2, IDs APF01340 to APF01400, and
            ' the parent APF01330.
            psCOLTYP_List = New List(Of String)
            plPCNT_List = New List(Of Short)
            pvDATASET_List = New List(Of List(Of Object))
            pvLINE_List = New List(Of Object)

            psID_List.Add("APF01340")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("WORD")
            pvLINE_List.Add(_t106ksn2ngy.Nsigi_kbn2_mei)

            psID_List.Add("APF01360")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("WORD")
            pvLINE_List.Add(_t106ksn2ngy.Nsigi_ksh_tnorsh2_su)

            psID_List.Add("APF01370")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Nsigi_ksh_tnorsh2_kngk)

            psID_List.Add("APF01390")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("WORD")
            pvLINE_List.Add(_t106ksn2ngy.Nsigi_kmt_tnorsh2_su)

            psID_List.Add("APF01400")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Nsigi_kmt_tnorsh2_kngk)

            pvDATASET_List.Add(pvLINE_List)

            Call SetElementValueList(xElement.Element("APF01330"), psID_List, plPCNT_List, psCOLTYP_List, pvDATASET_List)

            psID_List = New List(Of String)
            ' The third one-row table uses the fields numbered 3, IDs APF01420 to APF01480, and
            ' the parent APF01410.
            psCOLTYP_List = New List(Of String)
            plPCNT_List = New List(Of Short)
            pvDATASET_List = New List(Of List(Of Object))
            pvLINE_List = New List(Of Object)

            psID_List.Add("APF01420")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("WORD")
            pvLINE_List.Add(_t106ksn2ngy.Nsigi_kbn3_mei)

            psID_List.Add("APF01440")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("WORD")
            pvLINE_List.Add(_t106ksn2ngy.Nsigi_ksh_tnorsh3_su)

            psID_List.Add("APF01450")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Nsigi_ksh_tnorsh3_kngk)

            psID_List.Add("APF01470")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("WORD")
            pvLINE_List.Add(_t106ksn2ngy.Nsigi_kmt_tnorsh3_su)

            psID_List.Add("APF01480")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Nsigi_kmt_tnorsh3_kngk)

            pvDATASET_List.Add(pvLINE_List)

            Call SetElementValueList(xElement.Element("APF01410"), psID_List, plPCNT_List, psCOLTYP_List, pvDATASET_List)

            psID_List = New List(Of String)
            ' The fourth one-row table uses the fields numbered 4, IDs APF01500 to APF01560, and
            ' the parent APF01490.
            psCOLTYP_List = New List(Of String)
            plPCNT_List = New List(Of Short)
            pvDATASET_List = New List(Of List(Of Object))
            pvLINE_List = New List(Of Object)

            psID_List.Add("APF01500")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("WORD")
            pvLINE_List.Add(_t106ksn2ngy.Nsigi_kbn4_mei)

            psID_List.Add("APF01520")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("WORD")
            pvLINE_List.Add(_t106ksn2ngy.Nsigi_ksh_tnorsh4_su)

            psID_List.Add("APF01530")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Nsigi_ksh_tnorsh4_kngk)

            psID_List.Add("APF01550")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("WORD")
            pvLINE_List.Add(_t106ksn2ngy.Nsigi_kmt_tnorsh4_su)

            psID_List.Add("APF01560")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Nsigi_kmt_tnorsh4_kngk)

            pvDATASET_List.Add(pvLINE_List)

            Call SetElementValueList(xElement.Element("APF01490"), psID_List, plPCNT_List, psCOLTYP_List, pvDATASET_List)


            ' 所得金額の内訳／医療費の明細
            psID_List = New List(Of String)
            ' The next group is a five-column table with IDs APF01620 to APF01690. It takes its
            ' three rows from the fields numbered 1 to 3 and is sent under APF01610.
            psCOLTYP_List = New List(Of String)
            plPCNT_List = New List(Of Short)
            pvDATASET_List = New List(Of List(Of Object))
            pvLINE_List = New List(Of Object)

            psID_List.Add("APF01620")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("WORD")
            pvLINE_List.Add(_t106ksn2ngy.Ytnn_shme1_mei)

            psID_List.Add("APF01640")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("NUMBER")
            ' The count column is queued raw with type NUMBER, without the two-decimal conversion.
            pvLINE_List.Add(_t106ksn2ngy.Ytnn_ni1_su)

            psID_List.Add("APF01660")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Ytnn_chngn1_kngk)

            psID_List.Add("APF01670")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Ytnn_gnbts1_kngk)

            psID_List.Add("APF01690")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Ytnn_gnsn1_kngk)

            pvDATASET_List.Add(pvLINE_List)

            pvLINE_List = New List(Of Object)
            pvLINE_List.Add(_t106ksn2ngy.Ytnn_shme2_mei)
            pvLINE_List.Add(_t106ksn2ngy.Ytnn_ni2_su)
            pvLINE_List.Add(_t106ksn2ngy.Ytnn_chngn2_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Ytnn_gnbts2_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Ytnn_gnsn2_kngk)

            pvDATASET_List.Add(pvLINE_List)

            pvLINE_List = New List(Of Object)
            pvLINE_List.Add(_t106ksn2ngy.Ytnn_shme3_mei)
            pvLINE_List.Add(_t106ksn2ngy.Ytnn_ni3_su)
            pvLINE_List.Add(_t106ksn2ngy.Ytnn_chngn3_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Ytnn_gnbts3_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Ytnn_gnsn3_kngk)

            pvDATASET_List.Add(pvLINE_List)

            ' Only the first three sets of these fields go into the APF01610 table.
            Call SetElementValueList(xElement.Element("APF01610"), psID_List, plPCNT_List, psCOLTYP_List, pvDATASET_List)

            ' The fourth set of these fields is not a table row. Each of its five values is
            ' written as a separate single element on xElement, with IDs APF01710 to APF01770 and
            ' the same WORD, NUMBER and MONEY types as the matching table columns.
            Call SetSingleElementValue(xElement, "APF01710", 0, _t106ksn2ngy.Ytnn_shme4_mei, "WORD")
            Call SetSingleElementValue(xElement, "APF01720", 0, _t106ksn2ngy.Ytnn_ni4_su, "NUMBER")
            Call SetSingleElementValue(xElement, "APF01740", 0, _t106ksn2ngy.Ytnn_chngn4_kngk, "MONEY")
            Call SetSingleElementValue(xElement, "APF01750", 0, _t106ksn2ngy.Ytnn_gnbts4_kngk, "MONEY")
            Call SetSingleElementValue(xElement, "APF01770", 0, _t106ksn2ngy.Ytnn_gnsn4_kngk, "MONEY")

            ' 所得金額の内訳／社会保険料／情報なし
            psID_List = New List(Of String)
            ' The last group is a seven-column table with IDs APF01870 to APF01950. It takes four
            ' rows from the fields numbered 1 to 4 and is sent under APF01860.
            psCOLTYP_List = New List(Of String)
            plPCNT_List = New List(Of Short)
            pvDATASET_List = New List(Of List(Of Object))
            pvLINE_List = New List(Of Object)

            psID_List.Add("APF01870")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("WORD")
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_shme1_mei)

            psID_List.Add("APF01880")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("WORD")
            ' Two text columns sit side by side here, and both are queued as WORD without
            ' conversion.
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_zkgr1_mei)

            psID_List.Add("APF01890")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("NUMBER")
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_nnr1_su)

            psID_List.Add("APF01900")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("NUMBER")
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_juj_tsk1_su)

            psID_List.Add("APF01920")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_chngn1_kngk)

            psID_List.Add("APF01930")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_shoy1_kngk)

            psID_List.Add("APF01950")
            plPCNT_List.Add(0)
            psCOLTYP_List.Add("MONEY")
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_gnsn1_kngk)

            pvDATASET_List.Add(pvLINE_List)

            ' Rows 2 to 4 add the seven values in the order set by row 1, so both the field order
            ' and the count of seven must match the declared columns.
            pvLINE_List = New List(Of Object)
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_shme2_mei)
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_zkgr2_mei)
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_nnr2_su)
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_juj_tsk2_su)
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_chngn2_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_shoy2_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_gnsn2_kngk)

            pvDATASET_List.Add(pvLINE_List)

            pvLINE_List = New List(Of Object)
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_shme3_mei)
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_zkgr3_mei)
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_nnr3_su)
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_juj_tsk3_su)
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_chngn3_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_shoy3_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_gnsn3_kngk)

            pvDATASET_List.Add(pvLINE_List)

            pvLINE_List = New List(Of Object)
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_shme4_mei)
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_zkgr4_mei)
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_nnr4_su)
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_juj_tsk4_su)
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_chngn4_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_shoy4_kngk)
            pvLINE_List.Add(_t106ksn2ngy.Snjkyr_gnsn4_kngk)

            pvDATASET_List.Add(pvLINE_List)

            ' This is the last call. After it the method falls through to the Finally block, which
            ' writes the end log.
            Call SetElementValueList(xElement.Element("APF01860"), psID_List, plPCNT_List, psCOLTYP_List, pvDATASET_List)

        Catch ex As Exception
            ' A bare Throw passes the same exception to the caller with its original stack trace.
            ' Throw ex would reset the trace to this line.
            Throw

        Finally

            ' This runs on both success and failure, so each METHOD_START entry for this method is
            ' followed by a METHOD_END entry.
            _logger.WriteInfoLog(sLogFuncName, "METHOD_END", Nothing, Nothing)

        End Try

    End Sub

#End Region


End Module
