' Two private routines copy values from module-level record objects into named child elements of a
' caller-supplied XElement. Each value is passed to a helper together with a type tag of WORD,
' DATE, MONEY or NUMBER. SetEleKOA220_1 reads _t109ksn1fdsn, turns two split date pairs into date
' text, and fills one five-row repeating block. SetEleKOA220_2 turns each item of _t113fdsnuwk
' into a fourteen-column row, converting letter-prefixed year/month values, then fills a two-row
' block and single items from _t110ksn2fdsn. Repeating blocks are described by three parallel
' lists (item name, list number, type) plus a list of rows whose values follow that column order,
' and both routines log start and end through _logger.
Option Strict On
Imports System.Reflection
Imports System.Text
Imports System.Xml.Linq
Imports Cylelix.BRA.Common
Imports Cylelix.BRA.Common.Common

Namespace Player
Partial Public Module KS02TjRkModule

    ''' <summary>
    ''' Fills the element from _t109ksn1fdsn, whose members are read without a null check, so that
    ''' field must be set before this is called. The parameter is ByRef but is never reassigned
    ''' here; only its child elements are written through the helper calls.
    ''' </summary>
    Private Sub SetEleKOA220_1(ByRef xElement As XElement)

        ' The name is captured once so the start and end log lines carry the same label, including
        ' when an exception leaves the Try block.
        Dim methodName As String = MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            'ANH00000連番
            SetSingleElementValue(xElement, "ANH00000", 0, _t109ksn1fdsn.Zmsh_use_ran_mei, "WORD")

            '開催期間（自）
            Dim str As String
            ' A null in either part yields Nothing for the date item, instead of a half-built
            ' string such as "4/" reaching the conversion.
            If _t109ksn1fdsn.Kaik_kkn_str_yy Is Nothing _
                OrElse _t109ksn1fdsn.Kaik_kkn_str_dd Is Nothing Then
                str = Nothing
            Else
                Dim ymd As New StringBuilder
                ' The two parts are joined as "first/second" and read with input pattern "M/d", so
                ' the first value is taken as the month and the second as the day; values 4 and 1
                ' give the input "4/1", passed with output pattern "MMdd".
                ymd.Append(CStr(_t109ksn1fdsn.Kaik_kkn_str_yy))
                ymd.Append("/")
                ymd.Append(CStr(_t109ksn1fdsn.Kaik_kkn_str_dd))

                Dim commonPLayer As New KS02CommonPLayer
                str = commonPLayer.EditYMD("M/d", ymd.ToString, "MMdd")
            End If
            ' str is reused for the end date below; both branches above assign it, so no start
            ' value leaks into ANF00040.
            SetSingleElementValue(xElement, "ANF00030", 0, str, "DATE")

            '開催期間（至）
            If _t109ksn1fdsn.Kaik_kkn_end_yy Is Nothing _
                OrElse _t109ksn1fdsn.Kaik_kkn_end_dd Is Nothing Then
                str = Nothing
            Else
                Dim ymd As New StringBuilder
                ymd.Append(CStr(_t109ksn1fdsn.Kaik_kkn_end_yy))
                ymd.Append("/")
                ymd.Append(CStr(_t109ksn1fdsn.Kaik_kkn_end_dd))

                Dim commonPLayer As New KS02CommonPLayer
                str = commonPLayer.EditYMD("M/d", ymd.ToString, "MMdd")
            End If
            SetSingleElementValue(xElement, "ANF00040", 0, str, "DATE")

            '馬主名
            SetSingleElementValue(xElement, "ANF00050", 0, _t109ksn1fdsn.Kmk_shny1_lvl_mei, "WORD")

            '金額（賞金総額）
            SetSingleElementValue(xElement, "ANF00080", 0, _t109ksn1fdsn.Chinti_kngk, "MONEY")

            '金額（連放者控除金額等）
            SetSingleElementValue(xElement, "ANF00090", 0, _t109ksn1fdsn.Rkn_skkn_kosn_kngk, "MONEY")

            '金額（将来賞金基金）
            SetSingleElementValue(xElement, "ANF00100", 0, _t109ksn1fdsn.Shny1_kngk, "MONEY")

            '金額（娯楽施設負担金の納付金の額）
            SetSingleElementValue(xElement, "ANF00130", 0, _t109ksn1fdsn.Soz_kok_kngk, "MONEY")

            '金額（馬主特別会計賞金基金繰越額）
            SetSingleElementValue(xElement, "ANF00140", 0, _t109ksn1fdsn.Sonpo_kngk, "MONEY")

            '金額（その他）
            SetSingleElementValue(xElement, "ANF00150", 0, _t109ksn1fdsn.Shzn_kngk, "MONEY")

            '金額（現金準備額）
            SetSingleElementValue(xElement, "ANF00160", 0, _t109ksn1fdsn.Gnk_shkyk_kngk, "MONEY")

            '金額（施設建設積立額）
            SetSingleElementValue(xElement, "ANF00170", 0, _t109ksn1fdsn.Rsh_krir_kngk, "MONEY")

            '金額（次年度賞金基金）
            SetSingleElementValue(xElement, "ANF00180", 0, _t109ksn1fdsn.Jidi_ychn_kngk, "MONEY")

            '金額（共用積立額)
            SetSingleElementValue(xElement, "ANF00190", 0, _t109ksn1fdsn.Kyr_chng_kngk, "MONEY")

            '反復　ANF00195
            Dim itemNameList As New List(Of String)
            ' The three descriptor lists are parallel: index i of itemNameList, listNo and
            ' typeList together describe column i of the repeating block, so they must grow
            ' together and in the same order.
            Dim typeList As New List(Of String)
            Dim listNo As New List(Of Short)

            '反復(リスト)
            Dim repList As New List(Of List(Of Object))
            ' Each inner list is one row of the repeating block, with its values in the same order
            ' as the column descriptors: the name value first, then the amount.
            Dim rowList As New List(Of Object)

            ' Column descriptors are added only once, alongside the first row; later rows add
            ' values only, so every row must hold exactly two values matching ANF00060 (WORD) and
            ' ANF00200 (MONEY).
            itemNameList.Add("ANF00060")
            listNo.Add(0)
            typeList.Add("WORD")
            rowList.Add(_t109ksn1fdsn.Kmk1_lvl_mei)          '馬主1名
            itemNameList.Add("ANF00200")
            listNo.Add(0)
            typeList.Add("MONEY")
            rowList.Add(_t109ksn1fdsn.Keh1_kngk)         '繰入額1
            repList.Add(rowList)

            ' A new list is created for each row; reusing the previous list would make every entry
            ' of repList the same object holding all the values.
            rowList = New List(Of Object)
            rowList.Add(_t109ksn1fdsn.Kmk2_lvl_mei)          '馬主名2
            rowList.Add(_t109ksn1fdsn.Keh2_kngk)         '繰入額2
            repList.Add(rowList)

            rowList = New List(Of Object)
            rowList.Add(_t109ksn1fdsn.Kmk3_lvl_mei)          '馬主名3
            rowList.Add(_t109ksn1fdsn.Keh3_kngk)         '繰入額3
            repList.Add(rowList)

            rowList = New List(Of Object)
            rowList.Add(_t109ksn1fdsn.Kmk4_lvl_mei)          '馬主名4
            rowList.Add(_t109ksn1fdsn.Keh4_kngk)         '繰入額4
            repList.Add(rowList)

            rowList = New List(Of Object)
            rowList.Add(_t109ksn1fdsn.Kmk5_lvl_mei)          '馬主名5
            rowList.Add(_t109ksn1fdsn.Keh5_kngk)         '繰入額5
            repList.Add(rowList)

            ' XElement.Element returns Nothing when no child named ANF00195 exists, and that
            ' Nothing is passed on to the helper as is.
            Dim ele As XElement = xElement.Element("ANF00195")
            ' Five rows are always written here, one for each numbered field pair 1 to 5, even
            ' when some of those values are Nothing.
            SetElementValueList(ele, itemNameList, listNo, typeList, repList)
            '反復 ここまで

            '金額（その他馬主）
            SetSingleElementValue(xElement, "ANF00210", 0, _t109ksn1fdsn.Keh_oth_kngk, "MONEY")

            '金額（賞金充実基金への繰入額)
            SetSingleElementValue(xElement, "ANF00240", 0, _t109ksn1fdsn.Snjsh_kyy_kngk, "MONEY")

            '金額（蹄鉄寄付への繰入額)
            SetSingleElementValue(xElement, "ANF00260", 0, _t109ksn1fdsn.Aoir_shnkok_koj_kngk, "MONEY")

            '金額（主催者負担金）
            SetSingleElementValue(xElement, "ANF00280", 0, _t109ksn1fdsn.Tchshtk_fsirish_kngk, "MONEY")

            '主催団体名
            SetSingleElementValue(xElement, "ANF00282", 0, _t109ksn1fdsn.Shtk_ksn_tkri_mei, "WORD")

        Catch ex As Exception
            ' Throw without an argument rethrows the same exception with its original stack trace;
            ' the Finally block still logs METHOD_END.
            Throw
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the element from the _t113fdsnuwk collection and the _t110ksn2fdsn record, producing
    ''' two repeating blocks and several single items; both sources are read without null checks.
    ''' </summary>
    Private Sub SetEleKOA220_2(ByRef xElement As XElement)

        Dim methodName As String = MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            ' itemNameList1 holds item names and itemNameList2 holds the matching data types;
            ' together with listNo1 they describe the fourteen columns of block ANF00340.
            Dim itemNameList1 As New List(Of String)
            Dim itemNameList2 As New List(Of String)
            Dim listNo1 As New List(Of Short)

            '反復(リスト)
            Dim repList1 As New List(Of List(Of Object))
            Dim rowList1 As New List(Of Object)

            ' Column order matters. ANF00350 to ANF00380 are text, ANF00410 and ANF00420 take the
            ' converted start and end periods, and ANF00430 is text. ANF00470 to ANF00550 are
            ' money amounts, and the values added for each item below must follow this same order.
            itemNameList1.Add("ANF00350")
            listNo1.Add(0)
            itemNameList2.Add("WORD")
            itemNameList1.Add("ANF00355")
            listNo1.Add(0)
            itemNameList2.Add("WORD")
            itemNameList1.Add("ANF00360")
            listNo1.Add(0)
            itemNameList2.Add("WORD")
            itemNameList1.Add("ANF00380")
            listNo1.Add(0)
            itemNameList2.Add("WORD")
            itemNameList1.Add("ANF00410")
            listNo1.Add(0)
            itemNameList2.Add("DATE")
            itemNameList1.Add("ANF00420")
            listNo1.Add(0)
            itemNameList2.Add("DATE")
            itemNameList1.Add("ANF00430")
            listNo1.Add(0)
            itemNameList2.Add("WORD")
            itemNameList1.Add("ANF00470")
            listNo1.Add(0)
            itemNameList2.Add("MONEY")
            itemNameList1.Add("ANF00500")
            listNo1.Add(0)
            itemNameList2.Add("MONEY")
            itemNameList1.Add("ANF00510")
            listNo1.Add(0)
            itemNameList2.Add("MONEY")
            itemNameList1.Add("ANF00520")
            listNo1.Add(0)
            itemNameList2.Add("MONEY")
            itemNameList1.Add("ANF00530")
            listNo1.Add(0)
            itemNameList2.Add("MONEY")
            itemNameList1.Add("ANF00540")
            listNo1.Add(0)
            itemNameList2.Add("MONEY")
            itemNameList1.Add("ANF00550")
            listNo1.Add(0)
            itemNameList2.Add("MONEY")

            ' One row is built per collection item; an empty collection gives zero rows, and the
            ' empty row list is still passed to SetElementValueList.
            For Each ix As T113_fdsnuwk In _t113fdsnuwk
                rowList1.Add(ix.Ksy_ksch_mei)  '競技会名称
                rowList1.Add(ix.Yot_mei)       '名目
                rowList1.Add(ix.Fdsn_shzich_mei) '負担所属
                rowList1.Add(ix.Tishknn_jumei_mei) '対象年齢

                Dim str1 As String
                ' These locals are declared inside the loop, and VB keeps their values between
                ' iterations; every branch below assigns them, so no value from an earlier item
                ' carries over.
                Dim str, str6 As String
                ' The kind code picks a one-letter prefix for the year: 3 gives "S", 4 gives "H"
                ' and 5 gives "R"; any other code leaves the start period as Nothing.
                Select Case ix.Tishk_kkn_str_gng_kbn

                    Case 3
                        '施行期間（自）
                        If ix.Tishk_kkn_str_yy Is Nothing _
                            OrElse ix.Tishk_kkn_str_mm Is Nothing Then
                            str1 = Nothing
                        Else
                            Dim ymd As New StringBuilder
                            ymd.Append("S")
                            ymd.Append(CStr(ix.Tishk_kkn_str_yy))
                            ymd.Append("/")
                            ymd.Append(CStr(ix.Tishk_kkn_str_mm))

                            Dim commonPLayer As New KS02CommonPLayer
                            ' Year 1 with month 12 under prefix "S" does not go through pattern
                            ' "gj/M"; it is rebuilt with a fixed day and read with pattern
                            ' "gjjMMdd", still asking for "gjjMM" output.
                            If ymd.ToString = "S1/12" Then
                                ' Trace for "S1/12": removing index 2 drops the slash, giving
                                ' "S112"; inserting "0" at index 1 gives "S0112"; appending "25"
                                ' gives "S011225", which has the shape of "gjjMMdd".
                                ymd.Remove(2, 1)
                                ymd.Insert(1, "0")
                                ymd.Append("25")

                                str1 = commonPLayer.EditYMD("gjjMMdd", ymd.ToString, "gjjMM")
                            Else
                                str1 = commonPLayer.EditYMD("gj/M", ymd.ToString, "gjjMM")
                            End If
                        End If

                    Case 4
                        '施行期間（自）
                        If ix.Tishk_kkn_str_yy Is Nothing _
                            OrElse ix.Tishk_kkn_str_mm Is Nothing Then
                            str1 = Nothing
                        Else
                            Dim ymd As New StringBuilder
                            ymd.Append("H")
                            ymd.Append(CStr(ix.Tishk_kkn_str_yy))
                            ymd.Append("/")
                            ymd.Append(CStr(ix.Tishk_kkn_str_mm))

                            Dim commonPLayer As New KS02CommonPLayer
                            ' Year 1 with month 1 under prefix "H" is likewise rebuilt into a full
                            ' day form before it is parsed.
                            If ymd.ToString = "H1/1" Then
                                ' Trace for "H1/1": dropping the slash gives "H11", the two
                                ' inserts pad year and month to "H0101", and appending "08" gives
                                ' "H010108".
                                ymd.Remove(2, 1)
                                ymd.Insert(1, "0")
                                ymd.Insert(3, "0")
                                ymd.Append("08")

                                str1 = commonPLayer.EditYMD("gjjMMdd", ymd.ToString, "gjjMM")
                            Else
                                str1 = commonPLayer.EditYMD("gj/M", ymd.ToString, "gjjMM")
                            End If
                        End If

                    Case 5
                        '施行期間（自）
                        If ix.Tishk_kkn_str_yy Is Nothing _
                            OrElse ix.Tishk_kkn_str_mm Is Nothing Then
                            str1 = Nothing
                        Else
                            Dim ymd As New StringBuilder
                            ymd.Append("R")
                            ymd.Append(CStr(ix.Tishk_kkn_str_yy))
                            ymd.Append("/")
                            ymd.Append(CStr(ix.Tishk_kkn_str_mm))

                            Dim commonPLayer As New KS02CommonPLayer
                            ' Prefix "R" has no year-1 special case; every year/month pair goes
                            ' through pattern "gj/M".
                            str1 = commonPLayer.EditYMD("gj/M", ymd.ToString, "gjjMM")
                        End If

                    Case Else
                        str1 = Nothing

                End Select

                ' The start period always takes one slot in the row, as Nothing when it is not
                ' converted, so later values keep their column positions.
                rowList1.Add(str1)

                '施行期間（至）
                Select Case ix.Tishk_kkn_end_gng_kbn

                    ' The end period follows the same prefix choice and year-1 rebuilds as the
                    ' start period, reading the end kind code and end year/month members into
                    ' str6.
                    Case 3
                        '施行期間（至）
                        If ix.Tishk_kkn_end_yy Is Nothing _
                            OrElse ix.Tishk_kkn_end_mm Is Nothing Then
                            str6 = Nothing
                        Else
                            Dim ymd As New StringBuilder
                            ymd.Append("S")
                            ymd.Append(CStr(ix.Tishk_kkn_end_yy))
                            ymd.Append("/")
                            ymd.Append(CStr(ix.Tishk_kkn_end_mm))

                            Dim commonPLayer As New KS02CommonPLayer
                            If ymd.ToString = "S1/12" Then
                                ymd.Remove(2, 1)
                                ymd.Insert(1, "0")
                                ymd.Append("25")

                                str6 = commonPLayer.EditYMD("gjjMMdd", ymd.ToString, "gjjMM")
                            Else
                                str6 = commonPLayer.EditYMD("gj/M", ymd.ToString, "gjjMM")
                            End If
                        End If

                    Case 4
                        '施行期間（至）
                        If ix.Tishk_kkn_end_yy Is Nothing _
                            OrElse ix.Tishk_kkn_end_mm Is Nothing Then
                            str6 = Nothing
                        Else
                            Dim ymd As New StringBuilder
                            ymd.Append("H")
                            ymd.Append(CStr(ix.Tishk_kkn_end_yy))
                            ymd.Append("/")
                            ymd.Append(CStr(ix.Tishk_kkn_end_mm))

                            Dim commonPLayer As New KS02CommonPLayer
                            If ymd.ToString = "H1/1" Then
                                ymd.Remove(2, 1)
                                ymd.Insert(1, "0")
                                ymd.Insert(3, "0")
                                ymd.Append("08")

                                str6 = commonPLayer.EditYMD("gjjMMdd", ymd.ToString, "gjjMM")
                            Else
                                str6 = commonPLayer.EditYMD("gj/M", ymd.ToString, "gjjMM")
                            End If
                        End If

                    Case 5
                        '施行期間（至）
                        If ix.Tishk_kkn_end_yy Is Nothing _
                            OrElse ix.Tishk_kkn_end_mm Is Nothing Then
                            str6 = Nothing
                        Else
                            Dim ymd As New StringBuilder
                            ymd.Append("R")
                            ymd.Append(CStr(ix.Tishk_kkn_end_yy))
                            ymd.Append("/")
                            ymd.Append(CStr(ix.Tishk_kkn_end_mm))

                            Dim commonPLayer As New KS02CommonPLayer
                            str6 = commonPLayer.EditYMD("gj/M", ymd.ToString, "gjjMM")
                        End If

                    Case Else
                        str6 = Nothing

                End Select

                rowList1.Add(str6)
                ' A null name stays Nothing; otherwise the text fills column ANF00430.
                If Not ix.Kstk_mnsk_mei Is Nothing Then
                    str = ix.Kstk_mnsk_mei
                Else
                    str = Nothing
                End If
                rowList1.Add(str)
                rowList1.Add(ix.Gtgk_kngk)       '外数金額（額）
                rowList1.Add(ix.Nngk_kngk) '内数金額（額）
                ' The record value goes into exactly one of three money columns, ANF00510,
                ' ANF00520 or ANF00530, chosen by code 1, 2 or 3; the other two get Nothing, and
                ' any other code leaves all three as Nothing. For example, code 2 with value 500
                ' gives Nothing, 500, Nothing.
                If ix.Rek_kenrkn_ksnry_kbn = 1 Then
                    rowList1.Add(ix.Rek_kenrkn_ksnry)       '記録（勝馬）
                Else
                    rowList1.Add(Nothing)       '記録（勝馬）
                End If
                If ix.Rek_kenrkn_ksnry_kbn = 2 Then
                    rowList1.Add(ix.Rek_kenrkn_ksnry)       '記録（優勝馬）
                Else
                    rowList1.Add(Nothing)       '記録（優勝馬）
                End If
                If ix.Rek_kenrkn_ksnry_kbn = 3 Then
                    rowList1.Add(ix.Rek_kenrkn_ksnry)       '記録（走破馬）
                Else
                    rowList1.Add(Nothing)       '記録（走破馬）
                End If
                rowList1.Add(ix.Mgsh_kkke_oth_kngk)       '男性馬繰上金額（その他）
                rowList1.Add(ix.Hsh_skkn_kmt_kngk) '賞金(獲得賞金の額)

                ' The row now holds fourteen values, one per column; a new list is started so the
                ' next item does not append to this row.
                repList1.Add(rowList1)
                rowList1 = New List(Of Object)

            Next

            ' Element returns Nothing if ANF00340 is absent, and that value goes straight to the
            ' helper.
            Dim ele1 As XElement = xElement.Element("ANF00340")
            SetElementValueList(ele1, itemNameList1, listNo1, itemNameList2, repList1)

            ' The descriptor and row lists are replaced rather than cleared, so the lists already
            ' handed to SetElementValueList for ANF00340 are left untouched.
            itemNameList1 = New List(Of String)
            itemNameList2 = New List(Of String)
            listNo1 = New List(Of Short)

            '反復(リスト)
            repList1 = New List(Of List(Of Object))
            rowList1 = New List(Of Object)

            ' Block ANF00620 has six columns; as in the first routine, the descriptors are added
            ' with the first row only.
            itemNameList1.Add("ANF00630")
            listNo1.Add(0)
            itemNameList2.Add("WORD")
            rowList1.Add(_t110ksn2fdsn.Kyr_shme1_mei)  '競走馬の名称（称号を含む）
            itemNameList1.Add("ANF00640")
            listNo1.Add(0)
            itemNameList2.Add("NUMBER")
            rowList1.Add(_t110ksn2fdsn.Kyr_nnr1_su)       '競走馬の年齢
            itemNameList1.Add("ANF00650")
            listNo1.Add(0)
            itemNameList2.Add("NUMBER")
            rowList1.Add(_t110ksn2fdsn.Kyr_juj_tsk1_su)       '獲得賞金首位の年度につき獲得した賞金の額
            itemNameList1.Add("ANF00670")
            listNo1.Add(0)
            itemNameList2.Add("MONEY")
            rowList1.Add(_t110ksn2fdsn.Kyr_chngn1_kngk) '獲得賞金総額
            itemNameList1.Add("ANF00680")
            listNo1.Add(0)
            itemNameList2.Add("MONEY")
            rowList1.Add(_t110ksn2fdsn.Kyr_shoy1_kngk) '獲得賞金の額（首位の年度）
            itemNameList1.Add("ANF00700")
            listNo1.Add(0)
            itemNameList2.Add("MONEY")
            rowList1.Add(_t110ksn2fdsn.Kyr_gnsn1_kngk) '獲得賞金の額（現在）

            ' Two rows are always written, built from the members numbered 1 and 2 in the same
            ' column order.
            repList1.Add(rowList1)
            rowList1 = New List(Of Object)

            rowList1.Add(_t110ksn2fdsn.Kyr_shme2_mei)  '競走馬の名称（称号を含む）
            rowList1.Add(_t110ksn2fdsn.Kyr_nnr2_su)       '競走馬の年齢
            rowList1.Add(_t110ksn2fdsn.Kyr_juj_tsk2_su)       '獲得賞金首位の年度につき獲得した賞金の額
            rowList1.Add(_t110ksn2fdsn.Kyr_chngn2_kngk) '獲得賞金総額
            rowList1.Add(_t110ksn2fdsn.Kyr_shoy2_kngk) '獲得賞金の額（首位の年度）
            rowList1.Add(_t110ksn2fdsn.Kyr_gnsn2_kngk) '獲得賞金の額（現在）

            repList1.Add(rowList1)

            Dim ele2 As XElement = xElement.Element("ANF00620")
            SetElementValueList(ele2, itemNameList1, listNo1, itemNameList2, repList1)

            ' The remaining items are single values read directly from _t110ksn2fdsn, each at list
            ' number 0.
            SetSingleElementValue(xElement, "ANF00790", 0, _t110ksn2fdsn.Snjkyr_shme_mei, "WORD")
            SetSingleElementValue(xElement, "ANF00800", 0, _t110ksn2fdsn.Snjkyr_zkgr_mei, "WORD")
            SetSingleElementValue(xElement, "ANF00810", 0, _t110ksn2fdsn.Snjkyr_nnr_su, "NUMBER")
            SetSingleElementValue(xElement, "ANF00820", 0, _t110ksn2fdsn.Snjkyr_juj_tsk_su, "NUMBER")
            SetSingleElementValue(xElement, "ANF00840", 0, _t110ksn2fdsn.Snjkyr_chngn_kngk, "MONEY")
            SetSingleElementValue(xElement, "ANF00850", 0, _t110ksn2fdsn.Snjkyr_shoy_kngk, "MONEY")
            SetSingleElementValue(xElement, "ANF00870", 0, _t110ksn2fdsn.Snjkyr_gnsn_kngk, "MONEY")


        Catch ex As Exception
            ' The exception is rethrown unchanged, and METHOD_END is logged by Finally whether or
            ' not an exception occurred.
            Throw
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

End Module
End Namespace
