' Fills one XML form section from the module-level record _t208snkb3. Scalar amounts are written
' one element at a time through SetSingleElementValue. Two repeating groups are written as tables
' through SetElementValueList. Each table is described by three parallel lists (item name, sInfo
' value and type tag per column) and by a list of rows whose values follow that same column order.
' Every value is read from _t208snkb3, so that field must hold the source record before the call.
' Start and end are logged through _logger, and the end entry is written even when a call throws.
Imports System.Xml.Linq
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.CommonConstants
Imports Cylelix.BRA.BRABox.Util.BRADateUtil
Imports Cylelix.BRA.BRABox.Util.BRANumberFormat
Imports Cylelix.BRA.BRABox.Util
Imports Cylelix.BRA.Numeric
Imports Cylelix.BRA.ReportData.Models
Imports System.Reflection

Namespace Player
Partial Public Module KS02TjRkModule

    ''' <summary>
    ''' Writes the scalar items and the two grouped tables of this section into the given element,
    ''' in a fixed order. Any exception from a helper propagates to the caller.
    ''' </summary>
    Private Sub SetEleKOA020_3(ByRef xElement As XElement)
        ' The method name is taken by reflection, so both log entries carry the current name of
        ' the method.
        Dim METHOD_NAME As String = MethodBase.GetCurrentMethod().Name


        Try
            ' The start entry is logged inside the Try, so the Finally block pairs it with an end
            ' entry on every path.
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            ' ABK00065 gets Nothing as its value rather than a field of _t208snkb3. Whatever that
            ' element ends up holding is decided by SetSingleElementValue.
            Dim strBlank As String = Nothing
            SetSingleElementValue(xElement, "ABK00065", 0, strBlank, "WORD")


            ' Each call below pairs one element name with one _t208snkb3 amount and the MONEY type
            ' tag. The zero before the value is passed the same way to every scalar call in this
            ' method.
            SetSingleElementValue(xElement, "ABL00040", 0, _t208snkb3.Shny_bnrtnk_ipn_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00050", 0, _t208snkb3.Shny_bnrtnk_kgn_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00070", 0, _t208snkb3.Shny_bnrchk_ipn_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00080", 0, _t208snkb3.Shny_bnrchk_tkti_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00090", 0, _t208snkb3.Shny_bnrchk_kka_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00125", 0, _t208snkb3.Shny_kbsk_mkoki_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00130", 0, _t208snkb3.Shny_kbsk_jojo_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00137", 0, _t208snkb3.Shny_kbsk_jjhito_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00160", 0, _t208snkb3.Shny_bnrskmn_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00170", 0, _t208snkb3.Shny_snrn_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00180", 0, _t208snkb3.Shny_tishk_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00220", 0, _t208snkb3.Shtk_bnrtnk_ipn_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00230", 0, _t208snkb3.Shtk_bnrtnk_kgn_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00250", 0, _t208snkb3.Shtk_bnrchk_ipn_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00260", 0, _t208snkb3.Shtk_bnrchk_tkti_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00270", 0, _t208snkb3.Shtk_bnrchk_kka_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00305", 0, _t208snkb3.Shtk_kbsk_mkoki_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00310", 0, _t208snkb3.Shtk_kbsk_jojo_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00325", 0, _t208snkb3.Shtk_kbsk_jjhito_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00350", 0, _t208snkb3.Shtk_bnrskmn_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00360", 0, _t208snkb3.Shtk_snrn_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00410", 0, _t208snkb3.Shtk_tishk_kngk, "MONEY")

            ' The element names are in ascending order. Each property follows the prefix group of
            ' the ones before it, apart from Ksn_gk_kngk, which is placed between the Zgks_zgk_
            ' amounts.
            SetSingleElementValue(xElement, "ABL00440", 0, _t208snkb3.Zgks_gk_sgkz_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00450", 0, _t208snkb3.Zgks_shtk_sshk_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00470", 0, _t208snkb3.Zgks_kzshtk_sg_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00480", 0, _t208snkb3.Zgks_kzshtk_tnk_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00490", 0, _t208snkb3.Zgks_kzshtk_chk_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00500", 0, _t208snkb3.Zgks_kzshtk_kbsk_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00505", 0, _t208snkb3.Zgks_kzshtk_jjhito_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00510", 0, _t208snkb3.Zgks_kzshtk_skmn_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00520", 0, _t208snkb3.Zgks_kzshtk_snrn_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00530", 0, _t208snkb3.Zgks_kzshtk_tishk_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00550", 0, _t208snkb3.Zgks_zgk_sg_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00560", 0, _t208snkb3.Zgks_zgk_tnk_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00570", 0, _t208snkb3.Zgks_zgk_chk_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00580", 0, _t208snkb3.Ksn_gk_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00585", 0, _t208snkb3.Zgks_zgk_jjhito_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00590", 0, _t208snkb3.Zgks_zgk_skmn_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00600", 0, _t208snkb3.Zgks_zgk_snrn_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00610", 0, _t208snkb3.Zgks_zgk_tishk_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00920", 0, _t208snkb3.Othe_kbsk_hnnn_sshk_krks_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00930", 0, _t208snkb3.Othe_kbsk_yknn_krks_snshts_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00937", 0, _t208snkb3.Othe_hito_hnnn_sshk_krks_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00950", 0, _t208snkb3.Othe_skmn_hnnn_sshk_krks_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL00960", 0, _t208snkb3.Othe_skmn_yknn_krks_snshts_kngk, "MONEY")

            ' These lists drive SetElementValueList for one table. itemNames, sInfo and dType
            ' describe the columns and must stay the same length. arrys holds one row per entry,
            ' each row listing its values in the same order as itemNames.
            Dim itemNames As New List(Of String)
            Dim dType As New List(Of String)
            Dim sInfo As New List(Of Short)
            ' The lists are allocated here and reallocated before the second table, so nothing
            ' carries over from one table into the next.
            Dim arrys As New List(Of List(Of Object))
            Dim arry As New List(Of Object)
            Dim xElement3 As XElement
            Dim flgTura As Boolean

            ''TAX_YEAR
            itemNames.Add("ABL00660")
            sInfo.Add(0)
            dType.Add("FLAG")
            ' flgTura is set to True and never changed, so each comparison against it is a test
            ' for True.
            flgTura = True
            Dim keyStr As String
            ' Two booleans are turned into one code. shho only gives "1", chho only gives "2", and
            ' both give "3". Example: shho_1 True and chho_1 False gives "1", while both False
            ' reaches the Else branch and gives "".
            If _t208snkb3.Tkrtky_jbn_shho_1_flg = flgTura AndAlso _t208snkb3.Tkrtky_jbn_chho_1_flg = False Then
                keyStr = "1"
            ElseIf _t208snkb3.Tkrtky_jbn_shho_1_flg = False AndAlso _t208snkb3.Tkrtky_jbn_chho_1_flg = flgTura Then
                keyStr = "2"
            ElseIf _t208snkb3.Tkrtky_jbn_shho_1_flg = True AndAlso _t208snkb3.Tkrtky_jbn_chho_1_flg = flgTura Then
                keyStr = "3"
            Else
                keyStr = ""
            End If
            ' The code is the first value of row 1, matching ABL00660, the first column added
            ' above.
            arry.Add(keyStr)
            ''JLK00181
            itemNames.Add("ABL00670")
            sInfo.Add(0)
            dType.Add("NUMBER")
            ' Columns are declared only while row 1 is built. The later rows add values alone and
            ' depend on this exact order.
            arry.Add(_t208snkb3.Tkrtky_jbn_jo1_1_mei)

            ''JLK00182
            itemNames.Add("ABL00680")
            sInfo.Add(0)
            dType.Add("NUMBER")
            arry.Add(_t208snkb3.Tkrtky_jbn_jo2_1_mei)

            ''JLK00183
            itemNames.Add("ABL00690")
            sInfo.Add(0)
            dType.Add("NUMBER")
            arry.Add(_t208snkb3.Tkrtky_jbn_jo3_1_mei)

            ''JLK00184
            itemNames.Add("ABL00700")
            sInfo.Add(0)
            dType.Add("NUMBER")
            arry.Add(_t208snkb3.Tkrtky_jbn_ko_1_mei)
            ''JLK00185
            itemNames.Add("ABL00710")
            sInfo.Add(0)
            dType.Add("NUMBER")
            arry.Add(_t208snkb3.Tkrtky_jbn_go_1_mei)
            ' Row 1 is now complete with six values for the six declared columns.
            arrys.Add(arry)

            '2個目
            arry = New List(Of Object)
            ' The second and third rows repeat the flag-to-code rule on the _2 and _3 fields. The
            ' third branch here compares against flgTura instead of the literal True used for row
            ' 1, which gives the same result.
            flgTura = True
            If _t208snkb3.Tkrtky_jbn_shho_2_flg = flgTura AndAlso _t208snkb3.Tkrtky_jbn_chho_2_flg = False Then
                keyStr = "1"
            ElseIf _t208snkb3.Tkrtky_jbn_shho_2_flg = False AndAlso _t208snkb3.Tkrtky_jbn_chho_2_flg = flgTura Then
                keyStr = "2"
            ElseIf _t208snkb3.Tkrtky_jbn_shho_2_flg = flgTura AndAlso _t208snkb3.Tkrtky_jbn_chho_2_flg = flgTura Then
                keyStr = "3"
            Else
                keyStr = ""
            End If
            arry.Add(keyStr)
            ' The values are added in column order (ABL00670 to ABL00710) with no per-column
            ' setup, because the column lists were fixed while row 1 was built.
            arry.Add(_t208snkb3.Tkrtky_jbn_jo1_2_mei)
            arry.Add(_t208snkb3.Tkrtky_jbn_jo2_2_mei)
            arry.Add(_t208snkb3.Tkrtky_jbn_jo3_2_mei)
            arry.Add(_t208snkb3.Tkrtky_jbn_ko_2_mei)
            arry.Add(_t208snkb3.Tkrtky_jbn_go_2_mei)
            arrys.Add(arry)

            '3個目
            arry = New List(Of Object)
            flgTura = True
            If _t208snkb3.Tkrtky_jbn_shho_3_flg = flgTura AndAlso _t208snkb3.Tkrtky_jbn_chho_3_flg = False Then
                keyStr = "1"
            ElseIf _t208snkb3.Tkrtky_jbn_shho_3_flg = False AndAlso _t208snkb3.Tkrtky_jbn_chho_3_flg = flgTura Then
                keyStr = "2"
            ElseIf _t208snkb3.Tkrtky_jbn_shho_3_flg = flgTura AndAlso _t208snkb3.Tkrtky_jbn_chho_3_flg = flgTura Then
                keyStr = "3"
            Else
                keyStr = ""
            End If
            arry.Add(keyStr)
            arry.Add(_t208snkb3.Tkrtky_jbn_jo1_3_mei)
            arry.Add(_t208snkb3.Tkrtky_jbn_jo2_3_mei)
            arry.Add(_t208snkb3.Tkrtky_jbn_jo3_3_mei)
            arry.Add(_t208snkb3.Tkrtky_jbn_ko_3_mei)
            arry.Add(_t208snkb3.Tkrtky_jbn_go_3_mei)
            arrys.Add(arry)
            ' XElement.Element returns the first child with this name, or Nothing when there is
            ' none. The table is written under that child, not under xElement itself.
            xElement3 = xElement.Element("ABL00650")
            ' The three rows are written in the order they were added.
            SetElementValueList(xElement3, itemNames, sInfo, dType, arrys)

            '''BNRTNK_SIRH---------------------------'
            itemNames = New List(Of String)
            dType = New List(Of String)
            sInfo = New List(Of Short)
            arrys = New List(Of List(Of Object))
            arry = New List(Of Object)

            ''JLK00285
            itemNames.Add("ABL00740")
            sInfo.Add(0)
            dType.Add("WORD")
            ' The first column is trimmed with BRAStringUtil.Trim before it is stored. The second
            ' text column is passed exactly as held in _t208snkb3.
            arry.Add(BRAStringUtil.Trim(_t208snkb3.Bnrtnk_jkkbn1_mei))

            ''JLK00286
            itemNames.Add("ABL00750")
            sInfo.Add(0)
            dType.Add("WORD")
            arry.Add(_t208snkb3.Bnrtnk_shtkshzr_bsh1_mei)
            ''JLK00289
            itemNames.Add("ABL00780")
            sInfo.Add(0)
            dType.Add("MONEY")
            arry.Add(_t208snkb3.Bnrtnk_htsykh1_kngk)

            ''JLK00290
            itemNames.Add("ABL00790")
            sInfo.Add(0)
            dType.Add("MONEY")
            arry.Add(_t208snkb3.Bnrtnk_sshk1_kngk)

            ''JLK00295
            itemNames.Add("ABL00850")
            sInfo.Add(0)
            dType.Add("MONEY")
            arry.Add(_t208snkb3.Bnrtnk_tkbtskoj1_kngk)

            ' Row 1 holds five values, which matches the five columns declared for this table.
            arrys.Add(arry)
            '2個目
            arry = New List(Of Object)
            ' Row 2 repeats row 1 in the same order from the fields numbered 2, including the trim
            ' on the first column.
            arry.Add(BRAStringUtil.Trim(_t208snkb3.Bnrtnk_jkkbn2_mei))
            arry.Add(_t208snkb3.Bnrtnk_shtkshzr_bsh2_mei)
            arry.Add(_t208snkb3.Bnrtnk_htsykh2_kngk)
            arry.Add(_t208snkb3.Bnrtnk_sshk2_kngk)
            arry.Add(_t208snkb3.Bnrtnk_tkbtskoj2_kngk)
            arrys.Add(arry)
            ' The second table is written under the ABL00730 child.
            xElement3 = xElement.Element("ABL00730")
            ''T208_snkb3===================================================

            SetElementValueList(xElement3, itemNames, sInfo, dType, arrys)

            ''JLK00594
            SetSingleElementValue(xElement, "ABL00867", 0, _t208snkb3.Jojo_joto_gensen_zeigaku_gokei, "MONEY")

            ' The remaining scalar amounts go straight to xElement, after both tables have been
            ' written.
            SetSingleElementValue(xElement, "ABL01060", 0, _t208snkb3.Tihshtk_shny_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL01070", 0, _t208snkb3.Tihshtk_koj_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL01090", 0, _t208snkb3.Tihshtk_tnk_shny_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL01100", 0, _t208snkb3.Tihshtk_tnk_koj_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL01120", 0, _t208snkb3.Tihshtk_tkti_ykin_shny_kngk, "MONEY")

            SetSingleElementValue(xElement, "ABL01130", 0, _t208snkb3.Tihshtk_tkti_ykin_koj_kngk, "MONEY")

        Catch
            ' Throw rethrows the caught exception unchanged, so callers see the original error
            ' after Finally has run.
            Throw
        Finally

            ' The end entry is written whether the method returns normally or by exception.
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

End Module
End Namespace
