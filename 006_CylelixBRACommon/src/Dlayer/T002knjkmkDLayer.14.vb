Option Strict On
Option Explicit On

Namespace Dlayer
Partial Public Class T002knjkmkDLayer

    ''' <summary>
    ''' SelectT002knjkmk07JList - 国科目１～７(事後)Jのリスト取得
    ''' </summary>
    ''' <param name="inParam">引数Bean</param>
    ''' <returns>戻り値Bean</returns>
    Public Function SelectT002knjkmk07JList(
            ByVal inParam As Common.Bean.T002knjkmkDLayer_SelectT002knjkmk07JListIn
       ) As Common.Bean.T002knjkmkDLayer_SelectT002knjkmk07JListOut

        ' The method name is read once by reflection so that the start, end and error log entries
        ' all carry the same method name.
        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        ' The result object is created before the Try so it can be filled inside it; if the query
        ' fails, the caller gets an exception instead of a partly filled result.
        Dim outParam As New Common.Bean.T002knjkmkDLayer_SelectT002knjkmk07JListOut
        ' The Try covers the context creation and the query, so a connection or query failure also
        ' goes through the error path below.
        Try

            '開始ログ
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START")

            'データコンテキスト取得
            Dim db As New Common.BRADataContext(Common.DBConnection.GetConnection)

            '取得処理
            Dim list = (From knjkmk In db.T002_knjkmk,
                            ksn4ipn In db.T104_ksn4ipn
                        Where
                            (knjkmk.Kmk_cd = ksn4ipn.Kmk41_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk42_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk43_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk44_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk45_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk46_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk47_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk48_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk11_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk12_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk13_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk14_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk15_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk16_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk17_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk21_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk22_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk23_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk24_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk25_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk26_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk27_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk31_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk32_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk33_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk34_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk35cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk36_cd Or
                            knjkmk.Kmk_cd = ksn4ipn.Kmk37_cd) AndAlso
                            knjkmk.Kmk_cd <> inParam.Kmk_cd AndAlso
                            knjkmk.Hj_kmk_cd = inParam.Hj_kmk_cd.PadLeft(3)
                        Select
                            ' A subject row is kept when its Kmk_cd equals any of the 29 code
                            ' columns in any T104_ksn4ipn row, but is not the input Kmk_cd itself.
                            ' Its Hj_kmk_cd must also equal the input padded with leading spaces
                            ' to three characters, so "7" becomes "  7". Only knjkmk is selected
                            ' because one row can match several ksn4ipn rows or columns.
                            knjkmk
                        Distinct
                        Order By
                            ' Distinct removes those repeats first, then the order is main code,
                            ' sub code, subject code and Hj_kmk_cd. No match gives an empty list
                            ' rather than Nothing.
                            knjkmk.Kmk_main_cd,
                            knjkmk.Kmk_sub_cd,
                            knjkmk.Kmk_cd,
                            knjkmk.Hj_kmk_cd
                    ).ToList

            '戻り値設定
            outParam.T002_knjkmklist = list

            Return outParam
        Catch ex As Exception
            ' Any exception, including one from PadLeft when Hj_kmk_cd is Nothing, is logged in
            ' full here.
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E")
            ' The caller receives only the message code ZZM499E, so the cause must be read from
            ' the log.
            Throw New Common.BRASystemException("ZZM499E")
        Finally
            ' Finally runs on both success and failure, so METHOD_END is always logged.
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END")
        End Try

    End Function


End Class
End Namespace
