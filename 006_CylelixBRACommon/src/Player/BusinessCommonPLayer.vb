' Builds the header text shown at the top of screens from the current T000_khnjh record and the
' T006_cd code table. GetKhnjhViewArea produces four fragments and SetKhnjhViewArea joins them
' into the two UserInfo lines, so the array positions are a contract between the two methods.
Imports Cylelix.BRA.Common.Common

Namespace Player
Public Class BusinessCommonPLayer

    ''' <summary>
    ''' 年調画面についての表示文字列を取得する
    ''' 　画面上部に表示するためのもの
    ''' </summary>
    ''' <param name="KhnjhTbl">T000_khnjhレコード</param>
    ''' <param name="CdTbl">T006_cdの全レコード</param>
    ''' <returns>表示する文字列の配列</returns>
    ''' <remarks>data1:事業主名(主たる事業所), data2:会計年度, data3:事業所名, data4:消費税表示</remarks>
    Public Shared Function GetKhnjhViewArea(ByVal KhnjhTbl As Common.T000_khnjh,
                                            ByVal CdTbl As List(Of Common.T006_cd)) As String()

        ' 主たる事業所
        Dim strJgyshoCd As String = String.Empty
        Dim strShzKomoku As String = String.Empty
        ' Only rows with code kind "001" are used; they map Gysh_kbn to the text shown in
        ' parentheses after the owner name.
        Dim lstCd As List(Of T006_cd) = (From cd As T006_cd In CdTbl
                                         Where cd.Code_kbn = "001"
                                         Order By cd.Hj_jun_no
                                         Select cd).ToList

        Dim arrData As String() = New String(3) {}

        arrData(0) = KhnjhTbl.Jgynusi_mei
        ' In_cd is compared as a fixed width of five characters, so for example Gysh_kbn 1 becomes
        ' "1    ". Gysh_kbn must have a value, and SingleOrDefault throws if two rows share the
        ' code. With no match the part reads " ( )".
        Dim strGyshKbn As String = CStr(KhnjhTbl.Gysh_kbn.Value).PadRight(5)
        strJgyshoCd = (From out As T006_cd In lstCd
                       Where out.In_cd = strGyshKbn
                       Select out.Out_cd).SingleOrDefault
        arrData(0) = arrData(0) & " (" & strJgyshoCd & " )"

        ' 消費税
        If KhnjhTbl.Tndshhiz_flg = True Then

            ' 経理方式が一般課税方式の時
            If KhnjhTbl.Tndshhiz_kbn = 1 Then
                strShzKomoku = "一般課税"
            Else
                strShzKomoku = "簡易課税"
            End If

        Else
            strShzKomoku = "消費税対応無"
        End If

        arrData(1) = "会計年:" & KhnjhTbl.Kaik_nend
        arrData(3) = " / " & strShzKomoku
        arrData(2) = KhnjhTbl.Jgysho_mei
        Return arrData

    End Function

    ''' <summary>
    ''' 画面上部の表示文字列をUserInfoに設定する (the base forms show UserInfo.KhnjhViewArea1/2)
    ''' </summary>
    ''' <remarks>Line 1: owner, business code and fiscal year. Line 2: office name and tax label.</remarks>
    Public Shared Sub SetKhnjhViewArea(ByVal KhnjhTbl As Common.T000_khnjh,
                                       ByVal CdTbl As List(Of Common.T006_cd))
        Dim arrData As String() = GetKhnjhViewArea(KhnjhTbl, CdTbl)
        UserInfo.KhnjhViewArea1 = arrData(0) & " " & arrData(1)
        UserInfo.KhnjhViewArea2 = arrData(2) & arrData(3)
    End Sub

End Class
End Namespace
