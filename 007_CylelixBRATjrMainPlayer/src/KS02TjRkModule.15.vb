' Copies values from module-level records into the child elements of one XML form element, writing
' tables through SetElementValueList and single fields through SetSingleElementValue.
' SetEleKOA210_3 fills five tables in order: four rows of sold assets from _t119uragkngk, four
' rows of purchased assets from _t120sirkngk, one depreciation row for each qualifying entry of
' _t114gnkssn, and two-row acquired and transferred asset tables from _t103ksn3ipn. Before each
' table it builds new paramList, lengthList, typeList and elementValueList, so no values carry
' from one table to the next. The records and _t006cd and _t000khnjh are read from module state,
' so they must be set before the call.
Imports System.Reflection
Imports System.Text
Imports System.Xml.Linq
Imports Cylelix.BRA.Common.Common

Partial Public Module KS02TjRkModule

#Region "メンバー変数"

#End Region

#Region "PDFキャッシュ再編集処理(画面物件・書類明細)"

    ''' <summary>
    ''' 要素の値リスト設定処理(画面物件・書類明細)
    ''' </summary>
    ''' <param name="xElement">要素</param>
    ''' <remarks></remarks>
    Private Sub SetEleKOA210_3(ByRef xElement As XElement)

        ' メソッド名取得
        Dim methodName As String = MethodBase.GetCurrentMethod.Name

        ' Because of the Finally block, METHOD_END is logged even when a step throws, and Catch
        ' rethrows so the caller still sees the error.
        Try
            ' メソッドスタートログ
            _logger.WriteInfoLog(methodName, "METHOD_START")

            '''''''''''''''''''''''''''''''''''''''''''''''''''
            ' 時価売上ページ　譲渡・売上資産　設定
            '''''''''''''''''''''''''''''''''''''''''''''''''''

            ' パラメータリスト
            Dim paramList As New List(Of String)
            ' Element names, lengths and type codes are added only while row 1 is built. Rows 2 to
            ' 4 add values only, so each row must add its values in the same order and count as
            ' these column lists.
            Dim typeList As New List(Of String)
            Dim lengthList As New List(Of Short)
            Dim elementValueList As New List(Of List(Of Object))
            Dim items As New List(Of Object)

            ' パラメータリスト作成

            ' 譲渡・売上資産 1行目
            ' 資産の種類・名称
            paramList.Add("AMF02240")
            ' Every column here gets length 0 and a type code such as "WORD" or "MONEY". These go
            ' to SetElementValueList with the element name at the same index.
            lengthList.Add(0)
            typeList.Add("WORD")
            items.Add(_t119uragkngk.Uragskme1_mei)

            ' 資産の所在・用途
            paramList.Add("AMF02250")
            lengthList.Add(0)
            typeList.Add("WORD")
            items.Add(_t119uragkngk.Urag_syzch1_mei)

            ' 地目 数量
            Dim strChimokuSuryo As String = _t119uragkngk.Urag_trk1_no
            ' Urag_trk1_no feeds two columns. A value starting with "T" puts the text after the
            ' "T" into the quantity column, so "T150" gives "150". Any other value, and Nothing,
            ' which Like treats as an empty string, leaves the quantity Nothing.
            If strChimokuSuryo Like "T*" Then
                strChimokuSuryo = strChimokuSuryo.Substring(1)
            Else
                strChimokuSuryo = Nothing
            End If
            paramList.Add("AMF02270")
            lengthList.Add(0)
            typeList.Add("WORD")
            items.Add(strChimokuSuryo)

            ' 数量単位
            Dim strChimokuSuryoTani As String = _t119uragkngk.Urag_trk1_no
            ' The unit column is the other half of the same split. A "T" value gives Nothing here,
            ' and any other value, including Nothing, passes through unchanged. For example "X2"
            ' stays "X2" while its quantity is Nothing.
            If strChimokuSuryoTani Like "T*" Then
                strChimokuSuryoTani = Nothing
            ElseIf strChimokuSuryoTani Is Nothing Then
                strChimokuSuryoTani = Nothing
            End If
            paramList.Add("AMF02280")
            lengthList.Add(0)
            typeList.Add("WORD")
            items.Add(strChimokuSuryoTani)

            ' 価額
            paramList.Add("AMF02290")
            lengthList.Add(0)
            ' The amount column is the only "MONEY" column in this table, and the total is written
            ' separately after the table.
            typeList.Add("MONEY")
            items.Add(_t119uragkngk.Urag1_kngk)

            ' Row 1 is finished. A new list is started so later Add calls do not append to the row
            ' already stored.
            elementValueList.Add(items)
            items = New List(Of Object)

            ' 譲渡・売上資産 2行目
            ' 資産の種類・名称2
            items.Add(_t119uragkngk.Uragskme2_mei)

            ' 資産の所在・用途2
            items.Add(_t119uragkngk.Urag_syzch2_mei)

            ' 地目2 数量
            Dim strChimokuSuryo2 As String = _t119uragkngk.Urag_trk2_no
            ' Same "T" split as row 1, applied to Urag_trk2_no for the quantity column.
            If strChimokuSuryo2 Like "T*" Then
                strChimokuSuryo2 = strChimokuSuryo2.Substring(1)
            Else
                strChimokuSuryo2 = Nothing
            End If
            items.Add(strChimokuSuryo2)

            ' 数量単位2
            Dim strChimokuSuryoTani2 As String = _t119uragkngk.Urag_trk2_no
            ' Unit half of the row 2 split. Values are added in the column order fixed by row 1.
            If strChimokuSuryoTani2 Like "T*" Then
                strChimokuSuryoTani2 = Nothing
            ElseIf strChimokuSuryoTani2 Is Nothing Then
                strChimokuSuryoTani2 = Nothing
            End If
            items.Add(strChimokuSuryoTani2)

            ' 価額2
            items.Add(_t119uragkngk.Urag2_kngk)

            ' Row 2 is stored. The next row uses the fields numbered 3.
            elementValueList.Add(items)
            items = New List(Of Object)

            ' 譲渡・売上資産 3行目
            ' 資産の種類・名称3
            items.Add(_t119uragkngk.Uragskme3_mei)

            ' 資産の所在・用途3
            items.Add(_t119uragkngk.Urag_syzch3_mei)

            ' 地目3 数量
            Dim strChimokuSuryo3 As String = _t119uragkngk.Urag_trk3_no
            ' Same "T" split, on Urag_trk3_no.
            If strChimokuSuryo3 Like "T*" Then
                strChimokuSuryo3 = strChimokuSuryo3.Substring(1)
            Else
                strChimokuSuryo3 = Nothing
            End If
            items.Add(strChimokuSuryo3)

            ' 数量単位3
            Dim strChimokuSuryoTani3 As String = _t119uragkngk.Urag_trk3_no
            If strChimokuSuryoTani3 Like "T*" Then
                strChimokuSuryoTani3 = Nothing
            ElseIf strChimokuSuryoTani3 Is Nothing Then
                strChimokuSuryoTani3 = Nothing
            End If
            items.Add(strChimokuSuryoTani3)

            ' 価額3
            items.Add(_t119uragkngk.Urag3_kngk)

            elementValueList.Add(items)
            items = New List(Of Object)

            ' 譲渡・売上資産 4行目
            ' 資産の種類・名称4
            items.Add(_t119uragkngk.Uragskme4_mei)

            ' 資産の所在・用途4
            items.Add(_t119uragkngk.Urag_syzch4_mei)

            ' 地目4 数量
            Dim strChimokuSuryo4 As String = _t119uragkngk.Urag_trk4_no
            ' Same "T" split, on Urag_trk4_no, for the last row of the table.
            If strChimokuSuryo4 Like "T*" Then
                strChimokuSuryo4 = strChimokuSuryo4.Substring(1)
            Else
                strChimokuSuryo4 = Nothing
            End If
            items.Add(strChimokuSuryo4)

            ' 数量単位4
            Dim strChimokuSuryoTani4 As String = _t119uragkngk.Urag_trk4_no
            If strChimokuSuryoTani4 Like "T*" Then
                strChimokuSuryoTani4 = Nothing
            ElseIf strChimokuSuryoTani4 Is Nothing Then
                strChimokuSuryoTani4 = Nothing
            End If
            items.Add(strChimokuSuryoTani4)

            ' 価額4
            items.Add(_t119uragkngk.Urag4_kngk)

            ' Row 4 is the last sold-asset row. items is not reset here because the next section
            ' builds all new lists before using them.
            elementValueList.Add(items)

            ' 要素の値リスト設定
            SetElementValueList(xElement.Element("AMF02230"), paramList, lengthList, typeList, elementValueList)

            ' 合計・売上資産 価額
            SetSingleElementValue(xElement, "AMF02300", 0, _t119uragkngk.Jkig_uragsk_kei_kngk, "MONEY")

            '''''''''''''''''''''''''''''''''''''''''''''''''''
            ' 時価売上ページ　譲受・仕入資産　設定
            '''''''''''''''''''''''''''''''''''''''''''''''''''

            ' パラメータリスト
            paramList = New List(Of String)
            ' New lists for the purchased-asset table. The old ones have already been passed to
            ' SetElementValueList.
            typeList = New List(Of String)
            lengthList = New List(Of Short)
            elementValueList = New List(Of List(Of Object))
            items = New List(Of Object)

            ' パラメータリスト作成

            ' 譲受・仕入資産 1行目
            ' 資産の種類・名称
            paramList.Add("AMF02340")
            lengthList.Add(0)
            typeList.Add("WORD")
            items.Add(_t120sirkngk.Sirskme1_mei)

            ' 資産の所在・用途
            paramList.Add("AMF02350")
            lengthList.Add(0)
            typeList.Add("WORD")
            items.Add(_t120sirkngk.Sir_syzch1_mei)

            ' 地目 数量
            Dim strChimokuSuryo_J As String = _t120sirkngk.Sir_trk1_no
            ' Same "T" split as the sold-asset rows, on Sir_trk1_no: values starting with "T" fill
            ' the quantity column, and any other value fills the unit column.
            If strChimokuSuryo_J Like "T*" Then
                strChimokuSuryo_J = strChimokuSuryo_J.Substring(1)
            Else
                strChimokuSuryo_J = Nothing
            End If
            paramList.Add("AMF02370")
            lengthList.Add(0)
            typeList.Add("WORD")
            items.Add(strChimokuSuryo_J)

            ' 数量単位
            Dim strChimokuSuryoTani_J As String = _t120sirkngk.Sir_trk1_no
            If strChimokuSuryoTani_J Like "T*" Then
                strChimokuSuryoTani_J = Nothing
            ElseIf strChimokuSuryoTani_J Is Nothing Then
                strChimokuSuryoTani_J = Nothing
            End If
            paramList.Add("AMF02380")
            lengthList.Add(0)
            typeList.Add("WORD")
            items.Add(strChimokuSuryoTani_J)

            ' 価額
            paramList.Add("AMF02390")
            lengthList.Add(0)
            typeList.Add("MONEY")
            items.Add(_t120sirkngk.Sir1_kngk)

            ' Row 1 of the purchased assets is stored. Rows 2 to 4 repeat the same five values
            ' from the fields numbered 2 to 4.
            elementValueList.Add(items)
            items = New List(Of Object)

            ' 譲受・仕入資産 2行目
            ' 資産の種類・名称2
            items.Add(_t120sirkngk.Sirskme2_mei)

            ' 資産の所在・用途2
            items.Add(_t120sirkngk.Sir_syzch2_mei)

            ' 地目2 数量
            Dim strChimokuSuryo2_J As String = _t120sirkngk.Sir_trk2_no
            ' Same "T" split, on Sir_trk2_no.
            If strChimokuSuryo2_J Like "T*" Then
                strChimokuSuryo2_J = strChimokuSuryo2_J.Substring(1)
            Else
                strChimokuSuryo2_J = Nothing
            End If
            items.Add(strChimokuSuryo2_J)

            ' 数量単位2
            Dim strChimokuSuryoTani2_J As String = _t120sirkngk.Sir_trk2_no
            If strChimokuSuryoTani2_J Like "T*" Then
                strChimokuSuryoTani2_J = Nothing
            ElseIf strChimokuSuryoTani2_J Is Nothing Then
                strChimokuSuryoTani2_J = Nothing
            End If
            items.Add(strChimokuSuryoTani2_J)

            ' 価額2
            items.Add(_t120sirkngk.Sir2_kngk)

            elementValueList.Add(items)
            items = New List(Of Object)

            ' 譲受・仕入資産 3行目
            ' 資産の種類・名称3
            items.Add(_t120sirkngk.Sirskme3_mei)

            ' 資産の所在・用途3
            items.Add(_t120sirkngk.Sir_syzch3_mei)

            ' 地目3 数量
            Dim strChimokuSuryo3_J As String = _t120sirkngk.Sir_trk3_no
            ' Same "T" split, on Sir_trk3_no.
            If strChimokuSuryo3_J Like "T*" Then
                strChimokuSuryo3_J = strChimokuSuryo3_J.Substring(1)
            Else
                strChimokuSuryo3_J = Nothing
            End If
            items.Add(strChimokuSuryo3_J)

            ' 数量単位3
            Dim strChimokuSuryoTani3_J As String = _t120sirkngk.Sir_trk3_no
            If strChimokuSuryoTani3_J Like "T*" Then
                strChimokuSuryoTani3_J = Nothing
            ElseIf strChimokuSuryoTani3_J Is Nothing Then
                strChimokuSuryoTani3_J = Nothing
            End If
            items.Add(strChimokuSuryoTani3_J)

            ' 価額3
            items.Add(_t120sirkngk.Sir3_kngk)

            elementValueList.Add(items)
            items = New List(Of Object)

            ' 譲受・仕入資産 4行目
            ' 資産の種類・名称4
            items.Add(_t120sirkngk.Sirskme4_mei)

            ' 資産の所在・用途4
            items.Add(_t120sirkngk.Sir_syzch4_mei)

            ' 地目4 数量
            Dim strChimokuSuryo4_J As String = _t120sirkngk.Sir_trk4_no
            ' Same "T" split, on Sir_trk4_no.
            If strChimokuSuryo4_J Like "T*" Then
                strChimokuSuryo4_J = strChimokuSuryo4_J.Substring(1)
            Else
                strChimokuSuryo4_J = Nothing
            End If
            items.Add(strChimokuSuryo4_J)

            ' 数量単位4
            Dim strChimokuSuryoTani4_J As String = _t120sirkngk.Sir_trk4_no
            If strChimokuSuryoTani4_J Like "T*" Then
                strChimokuSuryoTani4_J = Nothing
            ElseIf strChimokuSuryoTani4_J Is Nothing Then
                strChimokuSuryoTani4_J = Nothing
            End If
            items.Add(strChimokuSuryoTani4_J)

            ' 価額4
            items.Add(_t120sirkngk.Sir4_kngk)

            ' Four purchased-asset rows in all, one for each numbered group of fields.
            elementValueList.Add(items)

            ' 要素の値リスト設定
            SetElementValueList(xElement.Element("AMF02330"), paramList, lengthList, typeList, elementValueList)

            ' 合計・仕入資産 価額
            SetSingleElementValue(xElement, "AMF02400", 0, _t120sirkngk.Jkig_sirsk_kei_kngk, "MONEY")

            ' パラメータリスト
            paramList = New List(Of String)
            ' Depreciation table. All 17 columns are declared first with no values, because the
            ' rows come from the loop over _t114gnkssn below.
            typeList = New List(Of String)
            lengthList = New List(Of Short)
            elementValueList = New List(Of List(Of Object))
            items = New List(Of Object)

            ' パラメータリスト作成
            ' 減価償却等の計算書ページ 計算対象データ

            paramList.Add("AMF01610")
            lengthList.Add(0)
            typeList.Add("WORD")

            paramList.Add("AMF01620")
            lengthList.Add(0)
            typeList.Add("WORD")

            ' 取得(支出)年月日
            paramList.Add("AMF01630")
            ' The only "DATE" column. Its value is the "gjjMM" text built in the loop, or Nothing.
            lengthList.Add(0)
            typeList.Add("DATE")

            ' 取得(支出)価額
            paramList.Add("AMF01640")
            lengthList.Add(0)
            typeList.Add("MONEY")

            paramList.Add("AMF01645")
            lengthList.Add(0)
            typeList.Add("MONEY")

            paramList.Add("AMF01650")
            lengthList.Add(0)
            typeList.Add("MONEY")

            ' 償却方法
            paramList.Add("AMF01660")
            lengthList.Add(0)
            typeList.Add("WORD")

            ' 耐用年数
            paramList.Add("AMF01670")
            lengthList.Add(0)
            typeList.Add("NUMBER")

            ' 償却率
            paramList.Add("AMF01690")
            lengthList.Add(0)
            typeList.Add("NUMBER")

            ' 本年中の償却期間
            paramList.Add("AMF01720")
            lengthList.Add(0)
            typeList.Add("NUMBER")

            paramList.Add("AMF01730")
            lengthList.Add(0)
            typeList.Add("MONEY")

            paramList.Add("AMF01740")
            lengthList.Add(0)
            typeList.Add("MONEY")

            paramList.Add("AMF01750")
            lengthList.Add(0)
            typeList.Add("MONEY")

            paramList.Add("AMF01760")
            lengthList.Add(0)
            typeList.Add("NUMBER")

            paramList.Add("AMF01770")
            lengthList.Add(0)
            typeList.Add("MONEY")

            paramList.Add("AMF01780")
            lengthList.Add(0)
            typeList.Add("MONEY")

            ' 摘要
            paramList.Add("AMF01790")
            lengthList.Add(0)
            typeList.Add("WORD")

            ' One row is added per entry with Gysh_bnr_cd = 1, in collection order. Other entries
            ' are skipped, so the table can end up with no rows. Each row adds exactly 17 values,
            ' matching the 17 columns above.
            For Each data As T114_gnkssn In _t114gnkssn

                If data.Gysh_bnr_cd = 1 Then

                    items.Add(data.Gnkshkyk_ssn_mei)
                    items.Add(data.Mnsk_su)

                    ' Era year-1 month strings in the "gj/M" layout that get special handling
                    ' below. They match only when year and month are held as two-character text.
                    Dim mmDD29 As String = "M01/09"
                    Dim ttDD29 As String = "T01/07"
                    Dim ssDD29 As String = "S01/12"
                    Dim hhDD29 As String = "H01/01"

                    ' A new helper is created for each row. It provides the date conversions and
                    ' the checks that decide whether method, useful life and rate are shown.
                    Dim commonPLayer As New KS02CommonPLayer
                    Dim datetmp As New StringBuilder

                    ' 元号
                    Dim strGengo As String
                    ' Gngo_cd values 1 to 5 map to the era letters M, T, S, H and R. Any other
                    ' code gives "", which later leaves the date Nothing.
                    If data.Gngo_cd = 1 Then
                        strGengo = "M"
                    Else
                        If data.Gngo_cd = 2 Then
                            strGengo = "T"
                        Else
                            If data.Gngo_cd = 3 Then
                                strGengo = "S"
                            Else
                                If data.Gngo_cd = 4 Then
                                    strGengo = "H"
                                Else
                                    If data.Gngo_cd = 5 Then
                                        strGengo = "R"
                                    Else
                                        strGengo = ""
                                    End If
                                End If
                            End If
                        End If
                    End If

                    ' 取得年月
                    Dim strDate As String
                    ' The acquisition date is left Nothing when Shkyk_hoh_flg is 3, when the era
                    ' code is unknown, or when year or month is missing.
                    If data.Shkyk_hoh_flg = 3 Then
                        strDate = Nothing
                    ElseIf strGengo = "" OrElse data.Ssn_shtk_yy Is Nothing OrElse data.Ssn_shtk_mm Is Nothing Then
                        strDate = Nothing
                    Else
                        ' Builds era letter, year, "/" and month. For example, era 3, year "45"
                        ' and month "06" give "S45/06".
                        datetmp.Append(strGengo)
                        datetmp.Append(data.Ssn_shtk_yy.ToString)
                        datetmp.Append("/")
                        datetmp.Append(data.Ssn_shtk_mm.ToString)
                        ' The four strings above are converted with a day added instead of the
                        ' plain "gj/M" layout. Every other value, such as "S45/06", goes to the
                        ' final Else branch.
                        If datetmp.ToString = mmDD29 Then
                            ' Index 3 is the "/" when the year has two characters. So "H01/01"
                            ' becomes "H0101" and then "H010108" for the "gjjMMdd" parse. The
                            ' output format is "gjjMM" in every branch.
                            datetmp.Remove(3, 1)
                            datetmp.Append("08")
                            strDate = commonPLayer.EditYMD("gjjMMdd", datetmp.ToString, "gjjMM")
                        ElseIf datetmp.ToString = ttDD29 Then
                            datetmp.Remove(3, 1)
                            datetmp.Append("30")
                            strDate = commonPLayer.EditYMD("gjjMMdd", datetmp.ToString, "gjjMM")
                        ElseIf datetmp.ToString = ssDD29 Then
                            datetmp.Remove(3, 1)
                            datetmp.Append("25")
                            strDate = commonPLayer.EditYMD("gjjMMdd", datetmp.ToString, "gjjMM")
                        ElseIf datetmp.ToString = hhDD29 Then
                            datetmp.Remove(3, 1)
                            datetmp.Append("08")
                            strDate = commonPLayer.EditYMD("gjjMMdd", datetmp.ToString, "gjjMM")
                        Else
                            ' Ordinary case: parses "gj/M" text and reformats it as "gjjMM".
                            strDate = commonPLayer.EditYMD("gj/M", datetmp.ToString, "gjjMM")
                        End If
                    End If

                    ' These values must follow the column order: date, then the amounts for
                    ' AMF01640, AMF01645 and AMF01650.
                    items.Add(strDate)
                    items.Add(data.Shtk_kngk)
                    items.Add(data.Shkyk_hsho_kngk)
                    items.Add(data.Shkyk_kis_kngk)

                    ' 新定額減価償却期間があるチェック
                    Dim hikakuSTR As String = commonPLayer.EditYMD("gjjMM", strDate, "yyyy/MM/dd")
                    ' Both the row date and the fixed month H1904 are turned into "yyyy/MM/dd"
                    ' text. Fixed-width text in that layout sorts in date order, so the string
                    ' compare below tells whether the asset was acquired in or after that month.
                    Dim hikakuSTR2 As String = commonPLayer.EditYMD("gjjMM", "H1904", "yyyy/MM/dd")
                    Dim wkSHKYKK As String
                    ' Label rules: flag 3 or 4 gives "", and flag 5 gives "その他". Otherwise flag 2
                    ' gives the 定率 form and any other flag the 定額 form. The "旧" prefix is used for
                    ' dates before H1904 or when Shhnkn_sists_sntk_flg is set. On those "旧" paths,
                    ' SetLocalvariable returning True leaves the label blank instead.
                    If data.Shkyk_hoh_flg = 3 OrElse data.Shkyk_hoh_flg = 4 Then
                        wkSHKYKK = ""
                    ElseIf data.Shkyk_hoh_flg = 5 Then
                        wkSHKYKK = "その他"
                    ElseIf String.Compare(hikakuSTR, hikakuSTR2) >= 0 Then
                        If Not data.Shhnkn_sists_sntk_flg Then
                            If data.Shkyk_hoh_flg = 2 Then
                                wkSHKYKK = "定率"
                            Else
                                wkSHKYKK = "定額"
                            End If
                        ElseIf commonPLayer.SetLocalvariable(data, _t006cd, _t000khnjh) Then
                            wkSHKYKK = ""
                        Else
                            If data.Shkyk_hoh_flg = 2 Then
                                wkSHKYKK = "旧定率"
                            Else
                                wkSHKYKK = "旧定額"
                            End If
                        End If
                    ElseIf commonPLayer.SetLocalvariable(data, _t006cd, _t000khnjh) Then
                        wkSHKYKK = ""
                    Else
                        If data.Shkyk_hoh_flg = 2 Then
                            wkSHKYKK = "旧定率"
                        Else
                            wkSHKYKK = "旧定額"
                        End If
                    End If
                    items.Add(wkSHKYKK)

                    Dim wkTY As String
                    ' Useful life is shown only when EditGnKssnMeisai, called with True, accepts
                    ' the row and Tiy_nen_su has a value. It is passed as text although the column
                    ' type is "NUMBER".
                    If commonPLayer.EditGnKssnMeisai(data, _t006cd, _t000khnjh, True) AndAlso data.Tiy_nen_su.HasValue Then
                        wkTY = CStr(data.Tiy_nen_su.Value)
                    Else
                        wkTY = ""
                    End If
                    items.Add(wkTY)

                    Dim wkSHKYAKRTS As String
                    ' The same check, called with False, controls the rate. Kit_shkyak_rts_su
                    ' takes priority over Shkyak_rts_su, so when both are set the Kit_ value is
                    ' used, and when neither is set the result is "".
                    If commonPLayer.EditGnKssnMeisai(data, _t006cd, _t000khnjh, False) Then
                        If data.Kit_shkyak_rts_su.HasValue Then
                            wkSHKYAKRTS = CStr(data.Kit_shkyak_rts_su.Value)
                        ElseIf data.Shkyak_rts_su.HasValue Then
                            wkSHKYAKRTS = CStr(data.Shkyak_rts_su.Value)
                        Else
                            wkSHKYAKRTS = ""
                        End If
                    Else
                        wkSHKYAKRTS = ""
                    End If
                    items.Add(wkSHKYAKRTS)

                    Dim wkHNNCHSHKYKKKN As String
                    ' Months of depreciation in the year are blank for flag 3 rows, as the date is
                    ' for those rows, and also when the value is missing.
                    If data.Shkyk_hoh_flg = 3 OrElse Not data.Hnnch_shkyk_kkn_mm.HasValue Then
                        wkHNNCHSHKYKKKN = ""
                    Else
                        wkHNNCHSHKYKKKN = data.Hnnch_shkyk_kkn_mm.ToString
                    End If
                    items.Add(wkHNNCHSHKYKKKN)

                    ' Six values in column order AMF01730 to AMF01780. Seny_wr_su lands in
                    ' AMF01760, the "NUMBER" column among them.
                    items.Add(data.Hnnbn_fts_shkyk_kngk)
                    items.Add(data.Wrmsh_tkbt_shkyk_kngk)
                    items.Add(data.Hnnbn_shkyk_gk_kngk)
                    items.Add(data.Seny_wr_su)
                    items.Add(data.Hnnn_htsykh_snny_kngk)
                    items.Add(data.Kmt_mshkyk_zndk_kngk)

                    ' メモ
                    Dim strMemo As New StringBuilder
                    ' Flag 3 rows get a prefix holding the acquisition era and year ahead of the
                    ' remark. For example, era "H", year "20" and remark "abc" give
                    ' "1/3(取得年H20)abc". StringBuilder.Append adds nothing for a Nothing remark.
                    If data.Shkyk_hoh_flg = 3 Then
                        strMemo.Append("1/3")
                        strMemo.Append("(")
                        strMemo.Append("取得年")
                        strMemo.Append(strGengo)
                        strMemo.Append(data.Ssn_shtk_yy)
                        strMemo.Append(")")
                        strMemo.Append(data.Tky_hyz)
                    ElseIf data.Tky_hyz Is Nothing Then
                        strMemo.Append("")
                    Else
                        strMemo.Append(data.Tky_hyz)
                    End If
                    items.Add(strMemo.ToString)

                    ' The row is stored and a new list is started before the next qualifying
                    ' entry.
                    elementValueList.Add(items)
                    items = New List(Of Object)

                End If
            Next

            ' 減価償却費の計算明細書 要素の値リスト設定
            SetElementValueList(xElement.Element("AMF01600"), paramList, lengthList, typeList, elementValueList)

            ' パラメータリスト
            paramList = New List(Of String)
            ' New lists for the acquired-asset table: two rows taken from the fields numbered 1
            ' and 2 of _t103ksn3ipn.
            typeList = New List(Of String)
            lengthList = New List(Of Short)
            elementValueList = New List(Of List(Of Object))
            items = New List(Of Object)

            ' パラメータリスト作成
            ' 取得・譲渡等を行った資産の明細書ページ 譲受資産

            ' 資産の種類・名称１段目
            paramList.Add("AMF01890")
            ' Column layout: one "WORD" name column followed by three "MONEY" columns, AMF01910 to
            ' AMF01930.
            lengthList.Add(0)
            typeList.Add("WORD")
            items.Add(_t103ksn3ipn.Rswb_shrsak_jshme1_mei)

            paramList.Add("AMF01910")
            lengthList.Add(0)
            typeList.Add("MONEY")
            items.Add(_t103ksn3ipn.Rswb_kmtgnzi_krir1_kngk)

            paramList.Add("AMF01920")
            lengthList.Add(0)
            typeList.Add("MONEY")
            items.Add(_t103ksn3ipn.Rswb_hnn_wrbk1_kngk)

            paramList.Add("AMF01930")
            lengthList.Add(0)
            typeList.Add("MONEY")
            items.Add(_t103ksn3ipn.Rswb_htyokh_snny1_kngk)

            ' Row 1 is stored. Row 2 repeats the four values from the fields numbered 2.
            elementValueList.Add(items)
            items = New List(Of Object)

            ' 譲受資産 ２段目
            items.Add(_t103ksn3ipn.Rswb_shrsak_jshme2_mei)
            ' Row 2 values follow row 1's column order: name, then three amounts.
            items.Add(_t103ksn3ipn.Rswb_kmtgnzi_krir2_kngk)
            items.Add(_t103ksn3ipn.Rswb_hnn_wrbk2_kngk)
            items.Add(_t103ksn3ipn.Rswb_htyokh_snny2_kngk)

            elementValueList.Add(items)

            ' 譲受資産 要素の値リスト設定
            SetElementValueList(xElement.Element("AMF01870"), paramList, lengthList, typeList, elementValueList)

            ' パラメータリスト
            paramList = New List(Of String)
            ' New lists for the transferred-asset table, built the same way: one name column,
            ' three amount columns and two rows.
            typeList = New List(Of String)
            lengthList = New List(Of Short)
            elementValueList = New List(Of List(Of Object))
            items = New List(Of Object)

            ' パラメータリスト作成
            ' 取得・譲渡等を行った資産の明細書ページ 譲渡資産

            ' 資産の種類・名称１段目
            paramList.Add("AMF02060")
            ' AMF02060 takes the name. AMF02080 to AMF02100 take the three amounts, in the order
            ' they are added for both rows.
            lengthList.Add(0)
            typeList.Add("WORD")
            items.Add(_t103ksn3ipn.Hsrk_shrsak_jshme1_mei)

            paramList.Add("AMF02080")
            lengthList.Add(0)
            typeList.Add("MONEY")
            items.Add(_t103ksn3ipn.Hsrk_hnn_hs1_kngk)

            paramList.Add("AMF02090")
            lengthList.Add(0)
            typeList.Add("MONEY")
            items.Add(_t103ksn3ipn.Hsrk_htyokh_snny1_kngk)

            paramList.Add("AMF02100")
            lengthList.Add(0)
            typeList.Add("MONEY")
            items.Add(_t103ksn3ipn.Hsrk_gnsnchsh1_kngk)

            ' Row 1 is stored. Row 2 reads the same fields with suffix 2, in the same order.
            elementValueList.Add(items)
            items = New List(Of Object)

            ' 譲渡資産 ２段目
            items.Add(_t103ksn3ipn.Hsrk_shrsak_jshme2_mei)
            items.Add(_t103ksn3ipn.Hsrk_hnn_hs2_kngk)
            items.Add(_t103ksn3ipn.Hsrk_htyokh_snny2_kngk)
            items.Add(_t103ksn3ipn.Hsrk_gnsnchsh2_kngk)

            ' Both transferred-asset rows are stored. The free-text field is written separately as
            ' a single element after this table.
            elementValueList.Add(items)

            ' 譲渡資産 要素の値リスト設定
            SetElementValueList(xElement.Element("AMF02040"), paramList, lengthList, typeList, elementValueList)

            ' 譲渡資産　その他
            SetSingleElementValue(xElement, "AMF02110", 0, _t103ksn3ipn.Hnn_tksh_jjo_mei, "WORD")

        Catch ex As Exception

            ' Throw with no argument rethrows the caught exception with its original stack trace.
            ' The Finally block still logs METHOD_END.
            Throw

        Finally

            ' メソッド終了ログ
            _logger.WriteInfoLog(methodName, "METHOD_END")

        End Try

    End Sub

#End Region

End Module
