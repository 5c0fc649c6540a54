' Fills the key-information parts of a filing XML template in place. It builds a composite user
' category code, stamps the user code and save time, then takes a taxpayer address and a tax
' office name from the first loaded record that has one. Those two values, along with the
' corporate name, its reading and the user identifier held in module fields, are written into the
' DATA blocks tagged SYOTOKU and SYOHI. A block is instead detached from the template when there
' is no filing version or the consumption-tax flag is "0". Start and end are logged around the
' work, and errors are rethrown unchanged.
Option Strict Off
Option Explicit On

Imports Cylelix.BRA.BRABox.Util
Imports Cylelix.BRA.BRACodec
Imports Cylelix.BRA.Common.Common.ConstractUtil
Imports Cylelix.BRA.Common.JRMainCommon
Imports Cylelix.BRA.Common.JRMainCommon.JRMAIN01
Imports Cylelix.BRA.Common.JRMainCommon.JRMAIN02

Imports Cylelix.Common.Lang
Imports System.Xml.Linq
Imports Cylelix.BRA.Common.MapperImpl
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.XMLUtil.XMLUtil
Imports Cylelix.BRA.YoushikiFormater
Imports System.Text
Imports Cylelix.BRA.Common.ConvLog

Partial Public Module KS02TjRkModule

    'NPC-A3 確定申告内容

    ''' <summary>
    ''' 基本情報要素の設定
    ''' </summary>
    ''' <param name="xElement"></param>
    Private Sub SetEleKeyInfoValue(ByRef xElement As XElement)
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim commonPLayer = New KS02CommonPLayer
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
            ' The category prefix is two digits joined by "_" and chosen from the user number:
            ' "777777" gives "0_0", "888888" gives "0_1", "999999" gives "1_0", and any other
            ' number gives "1_1". The user number and filing number follow, so user "888888" with
            ' filing "12" yields "0_1_888888_12".
            Dim sb As New System.Text.StringBuilder
            '顧問先か事務所か
            If "777777".Equals(_braUserno) Then
                sb.Append("0")
                sb.Append("_")
                sb.Append("0")
            ElseIf "888888".Equals(_braUserno) Then
                sb.Append("0")
                sb.Append("_")
                sb.Append("1")
            ElseIf "999999".Equals(_braUserno) Then
                sb.Append("1")
                sb.Append("_")
                sb.Append("0")
            Else
                sb.Append("1")
                sb.Append("_")
                sb.Append("1")
            End If
            '納税者ID
            sb.Append("_")
            sb.Append(_braUserno)
            '申告書番号
            sb.Append("_")
            sb.Append(_sinkokuNo)

            SetSingleElementValue(xElement, "USER_CATEGORY_CODE", 0, sb.ToString, "WORD")
            ' _t000khnjh is read here and below with no null check, so that record must be loaded
            ' before this method runs.
            SetSingleElementValue(xElement, "USER_CODE", 0, _t000khnjh.Kain_no, "WORD")
            ' CStr of DateTime.Now formats with the current culture, so the stored text follows
            ' the machine's regional settings.
            SetSingleElementValue(xElement, "SAVEDATE", 1, CStr(DateTime.Now), "WORD")


            ' ToList takes a snapshot of the DATA children, so detaching an element in the loops
            ' below does not shift the indexes they walk through.
            Dim Dataeleiny = xElement.Elements("DATA").ToList
            '2.納税者等事項

            Dim Nozeisyajyusyo As String = Nothing
            Dim Nozeishazeinusimei As String = Nothing
            ' For strings, VB's "<> Nothing" is false for both null and "", so an empty address
            ' falls through to the next source. The first source is also skipped when it holds
            ' "同上" (same as above). The order of this chain sets which record wins.
            If Not IsNothing(_t200snkb1) AndAlso _t200snkb1.Jush_mei <> Nothing AndAlso _t200snkb1.Jush_mei <> "同上" Then
                Nozeisyajyusyo = _t200snkb1.Jush_mei
            ElseIf _t305ipnsnk IsNot Nothing AndAlso _t305ipnsnk.Nozch_mei <> Nothing Then
                Nozeisyajyusyo = _t305ipnsnk.Nozch_mei
            ElseIf _t302knisnk IsNot Nothing AndAlso _t302knisnk.Nozch_mei <> Nothing Then
                Nozeisyajyusyo = _t302knisnk.Nozch_mei
            ElseIf _t101ksn1ipn IsNot Nothing AndAlso _t101ksn1ipn.Jush_mei <> Nothing Then
                Nozeisyajyusyo = _t101ksn1ipn.Jush_mei
            ElseIf _t109ksn1fdsn IsNot Nothing AndAlso _t109ksn1fdsn.Jush_mei <> Nothing Then
                Nozeisyajyusyo = _t109ksn1fdsn.Jush_mei
            ElseIf _t105ksn1ngy IsNot Nothing AndAlso _t105ksn1ngy.Jush_mei <> Nothing Then
                Nozeisyajyusyo = _t105ksn1ngy.Jush_mei
            End If

            ' Unlike the address, the tax office name falls back only while it is still Nothing.
            ' An empty string from the first record is therefore kept, and the SYOHI block later
            ' drops ZEIMUSHO_NM because of it.
            If _t200snkb1 IsNot Nothing Then
                Nozeishazeinusimei = _t200snkb1.Zmsho_mei
            End If
            If Nozeishazeinusimei Is Nothing AndAlso _t305ipnsnk IsNot Nothing Then
                Nozeishazeinusimei = _t305ipnsnk.Zmshcho_mei
            End If
            If Nozeishazeinusimei Is Nothing AndAlso _t302knisnk IsNot Nothing Then
                Nozeishazeinusimei = _t302knisnk.Zmshcho_mei
            End If

            '所得
            If _t000khnjh.Kssnsh_ver_no Is Nothing Then
                '申告バージョン無しは、所得が無い
                For loop4 As Integer = 0 To Dataeleiny.Count - 1
                    ' Blocks are matched by the value of their first attribute, so DATA_ID has to
                    ' be the first attribute on each DATA element.
                    If Dataeleiny(loop4).FirstAttribute.Value = "SYOTOKU" Then '<DATA DATA_ID="SYOTOKU">
                        Dataeleiny(loop4).Remove()
                    End If
                Next
            Else
                '申告バージョン有り-------------------------------------
                For loop4 As Integer = 0 To Dataeleiny.Count - 1
                    ' Here every field is handed to SetSingleElementValue whatever its content,
                    ' whereas the SYOHI branch below drops each child whose source is null or
                    ' empty.
                    If Dataeleiny(loop4).FirstAttribute.Value = "SYOTOKU" Then '<DATA DATA_ID="SYOTOKU">
                        '状態
                        Dim rinataiEle = Dataeleiny(loop4)
                        SetSingleElementValue(rinataiEle, "STATUS", 0, "0", "WORD")
                        '納税者(private) 
                        rinataiEle = Dataeleiny(loop4)
                        ' NOZEISHA_ID is the only field in this block typed "NUMBER"; the others
                        ' are written as "WORD".
                        SetSingleElementValue(rinataiEle, "NOZEISHA_ID", 0, _userIdentify, "NUMBER")
                        '納税者氏名:法人名
                        rinataiEle = Dataeleiny(loop4)
                        SetSingleElementValue(rinataiEle, "NOZEISHA_NM", 0, _t000khnjh.Jgynusi_mei, "WORD")
                        '納税者氏名かな:法人名（フリガナ）
                        rinataiEle = Dataeleiny(loop4)
                        SetSingleElementValue(rinataiEle, "NOZEISHA_NM_KN", 0, _t000khnjh.Jgynusi_kana, "WORD")
                        '納税者住所: 所在地表示
                        rinataiEle = Dataeleiny(loop4)
                        SetSingleElementValue(rinataiEle, "NOZEISHA_ADR", 0, Nozeisyajyusyo, "WORD")
                        '税務署名:
                        rinataiEle = Dataeleiny(loop4)
                        SetSingleElementValue(rinataiEle, "ZEIMUSHO_NM", 0, Nozeishazeinusimei, "WORD")
                    End If
                Next

            End If

            '消費
            If "0".Equals(_shohzKbn) Then
                '消費税区分は含まない
                For loop4 As Integer = 0 To Dataeleiny.Count - 1
                    ' A flag of "0" leaves the SYOHI block out of the output entirely. Any other
                    ' value, including Nothing, causes it to be filled.
                    If Dataeleiny(loop4).FirstAttribute.Value = "SYOHI" Then '消費
                        Dataeleiny(loop4).Remove()
                    End If
                Next
            Else
                '消費税区分は含まれる
                For loop4 As Integer = 0 To Dataeleiny.Count - 1
                    If Dataeleiny(loop4).FirstAttribute.Value = "SYOHI" Then '消費
                        '状態
                        Dataeleiny(loop4).Element("STATUS").Value = "0"

                        '納税者(private) 
                        If _userIdentify Is Nothing OrElse "".Equals(_userIdentify) Then
                            ' Each optional child is removed when its source is null or empty
                            ' rather than keeping template text, so the output carries only fields
                            ' that have data.
                            Dataeleiny(loop4).Element("NOZEISHA_ID").Remove()
                        Else
                            '出力あり
                            Dim bstr = New BRAString(_userIdentify)

                            ' The identifier is wrapped in BRAString before it is stored, while
                            ' the names and the address pass through convUnicodeToSjis instead.
                            Dataeleiny(loop4).Element("NOZEISHA_ID").Value = bstr.ToString
                        End If
                        '納税者氏名:法人名
                        If _t000khnjh.Jgynusi_mei Is Nothing OrElse "".Equals(_t000khnjh.Jgynusi_mei) Then
                            Dataeleiny(loop4).Element("NOZEISHA_NM").Remove()
                        Else
                            '出力あり
                            Dataeleiny(loop4).Element("NOZEISHA_NM").Value = convUnicodeToSjis(_t000khnjh.Jgynusi_mei)
                        End If
                        '納税者氏名かな:法人名（フリガナ）
                        If _t000khnjh.Jgynusi_kana Is Nothing OrElse "".Equals(_t000khnjh.Jgynusi_kana) Then
                            Dataeleiny(loop4).Element("NOZEISHA_NM_KN").Remove()
                        Else
                            Dataeleiny(loop4).Element("NOZEISHA_NM_KN").Value = convUnicodeToSjis(_t000khnjh.Jgynusi_kana)
                        End If

                        '納税者住所: 所在地表示
                        If Nozeisyajyusyo Is Nothing OrElse "".Equals(Nozeisyajyusyo) Then
                            Dataeleiny(loop4).Element("NOZEISHA_ADR").Remove()
                        Else
                            '出力あり
                            Dataeleiny(loop4).Element("NOZEISHA_ADR").Value = convUnicodeToSjis(Nozeisyajyusyo)
                        End If

                        '税務署名:
                        If Nozeishazeinusimei Is Nothing OrElse "".Equals(Nozeishazeinusimei) Then
                            Dataeleiny(loop4).Element("ZEIMUSHO_NM").Remove()
                        Else
                            Dataeleiny(loop4).Element("ZEIMUSHO_NM").Value = convUnicodeToSjis(Nozeishazeinusimei)
                        End If
                    End If

                Next

            End If
        Catch
            ' A bare Throw rethrows the original exception with its stack trace intact.
            Throw
        Finally
            ' METHOD_END is logged on both success and failure, pairing with the METHOD_START
            ' entry.
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub
End Module
