' Builds the list of subject master rows whose Kmk_cd appears in any of the twenty subject-code
' columns of some T108_ksn4ngy row. It leaves out the caller's own Kmk_cd and keeps only rows
' whose Hj_kmk_cd equals the input Hj_kmk_cd left-padded with spaces to three characters: "7"
' becomes "  7", and longer values stay as they are. The cross join over both tables would repeat
' a subject once for each matching T108 row, so Distinct removes those repeats before sorting by
' main, sub, subject and Hj codes. The query runs only when ToList is called inside the Try.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Namespace Dlayer
Partial Public Class T002knjkmkDLayer

    ''' <summary>
    ''' 科目マスタから関連する科目の一覧を取得する
    ''' </summary>
    ''' <param name="inParam">科目マスタ抽出条件</param>
    ''' <returns>科目マスタ一覧</returns>
    Public Function SelectT002knjkmk11JList(ByVal inParam As T002knjkmkDLayer_SelectT002knjkmk11JListIn) As T002knjkmkDLayer_SelectT002knjkmk11JListOut
        '関数名を取得
        Dim S As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
        ' Created before the Try so this same object is returned once its list is filled.
        Dim outParam As New T002knjkmkDLayer_SelectT002knjkmk11JListOut
        Try
            ' Paired with the end log in Finally, so each call writes both a start and an end
            ' entry.
            _logger.WriteInfoLog(S, "METHOD_START", Nothing, Nothing)

            '科目マスタのデータコンテクストを作成
            Dim dbContext As New BRADataContext(DBConnection.GetConnection())


            '科目マスタ(T002_knjkmk)と紐づく情報から条件に一致するレコードを抽出
            Dim qResult = (From knjkmk As T002_knjkmk
                          In dbContext.T002_knjkmk
                          From ksn4ngy As T108_ksn4ngy
                          In dbContext.T108_ksn4ngy
                          Where (knjkmk.Kmk_cd = ksn4ngy.Kmk11_cd Or
                          knjkmk.Kmk_cd = ksn4ngy.Kmk12_cd Or
                          knjkmk.Kmk_cd = ksn4ngy.Kmk13_cd Or
                          knjkmk.Kmk_cd = ksn4ngy.Kmk14_cd Or
                          knjkmk.Kmk_cd = ksn4ngy.Kmk15_cd Or
                          knjkmk.Kmk_cd = ksn4ngy.Kmk21_cd Or
                          knjkmk.Kmk_cd = ksn4ngy.Kmk22_cd Or
                          knjkmk.Kmk_cd = ksn4ngy.Kmk23_cd Or
                          knjkmk.Kmk_cd = ksn4ngy.Kmk24_cd Or
                          knjkmk.Kmk_cd = ksn4ngy.Kmk25_cd Or
                          knjkmk.Kmk_cd = ksn4ngy.Kmk26_cd Or
                          knjkmk.Kmk_cd = ksn4ngy.Kmk27_cd Or
                          knjkmk.Kmk_cd = ksn4ngy.Kmk28_cd Or
                          knjkmk.Kmk_cd = ksn4ngy.Kmk31_cd Or
                          knjkmk.Kmk_cd = ksn4ngy.Kmk32_cd Or
                          knjkmk.Kmk_cd = ksn4ngy.Kmk33_cd Or
                          knjkmk.Kmk_cd = ksn4ngy.Kmk34_cd Or
                          knjkmk.Kmk_cd = ksn4ngy.Kmk35_cd Or
                          knjkmk.Kmk_cd = ksn4ngy.Kmk365_cd Or
                          knjkmk.Kmk_cd = ksn4ngy.Kmk37_cd) AndAlso
                          knjkmk.Kmk_cd <> inParam.Kmk_cd AndAlso
                          knjkmk.Hj_kmk_cd = inParam.Hj_kmk_cd.PadLeft(3)
                          Select knjkmk
                          Distinct
                          Order By knjkmk.Kmk_main_cd,
                          knjkmk.Kmk_sub_cd,
                          knjkmk.Kmk_cd,
                          knjkmk.Hj_kmk_cd)

            '重複レコードは除く
            outParam.T002_knjkmklist = qResult.ToList

            ' Finally still runs after this Return, so the end log follows a successful result.
            Return outParam

        Catch ex As Exception
            ' The original exception is logged here because the exception thrown next carries only
            ' the message code, not ex.
            _logger.WriteErrorLog(S, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            ' Runs on success and on failure alike, closing the log pair opened at method start.
            _logger.WriteInfoLog(S, "METHOD_END", Nothing, Nothing)
        End Try


    End Function

End Class
End Namespace
