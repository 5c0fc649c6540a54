Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
Partial Public Class T002knjkmkDLayer

    '科目マスタ 一覧select
    Public Function SelectT002knjkmk11List(ByVal inParam As T002knjkmkDLayer_SelectT002knjkmk11ListIn) As T002knjkmkDLayer_SelectT002knjkmk11ListOut

        '関数名の取得
        Dim callingMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        ' The output object is created before the Try block, but it reaches the caller only
        ' through the Return inside it; any failure ends in a thrown exception instead of a
        ' partial result.
        Dim outParam As New T002knjkmkDLayer_SelectT002knjkmk11ListOut

        Try
            ' METHOD_START is logged inside the Try, and the matching METHOD_END in Finally, so
            ' every call leaves a start/end pair in the log whether it succeeds or fails.
            _logger.WriteInfoLog(callingMethod, "METHOD_START")

            'DBコネクションの取得
            Dim dbConnection As BRADataContext = New BRADataContext(Common.DBConnection.GetConnection())

            '科目マスタを取得する
            outParam.T002_knjkmklist = (From knjkmk In dbConnection.T002_knjkmk
                                               Where
                                                    ' Finds other rows that share this name and
                                                    ' Hj_kmk_cd: the row whose three-part key equals the
                                                    ' input is excluded, and the rest must match the
                                                    ' padded Hj_kmk_cd and Kmk_mei exactly; an empty
                                                    ' list means no other row matches. PadLeft(3) adds
                                                    ' leading spaces to reach width 3, e.g. "7" becomes
                                                    ' "  7", while values of three or more characters
                                                    ' are unchanged; a Nothing Hj_kmk_cd makes PadLeft
                                                    ' throw, which lands in the Catch below.
                                                    Not (knjkmk.Kmk_main_cd = inParam.Kmk_main_cd AndAlso
                                                    knjkmk.Kmk_sub_cd = inParam.Kmk_sub_cd AndAlso
                                                    knjkmk.Kmk_cd = inParam.Kmk_cd) AndAlso
                                                    knjkmk.Hj_kmk_cd = inParam.Hj_kmk_cd.PadLeft(3) AndAlso
                                                    knjkmk.Kmk_mei = inParam.Kmk_mei
                                               Order By knjkmk.Kmk_main_cd, knjkmk.Kmk_sub_cd, knjkmk.Kmk_cd, knjkmk.Hj_kmk_cd
                                               Select knjkmk).ToList

            '抽出結果を返す
            Return outParam

        Catch ex As Exception
            'ロギング
            _logger.WriteErrorLog(callingMethod, ex, "ZZM499E")
            ' The original exception goes only to the error log; the caller receives a new
            ' exception built from the code "ZZM499E" alone.
            Throw New BRASystemException("ZZM499E")
        Finally
            ' Runs after both Return and Throw, closing the log pair opened at the start.
            _logger.WriteInfoLog(callingMethod, "METHOD_END")
        End Try

    End Function

    '科目マスタ 一覧select
    Public Function SelectT002knjkmk13List(ByVal inParam As T002knjkmkDLayer_SelectT002knjkmk13ListIn) As T002knjkmkDLayer_SelectT002knjkmk13ListOut

        '関数名の取得
        Dim callingMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outParam As New T002knjkmkDLayer_SelectT002knjkmk13ListOut

        Try
            _logger.WriteInfoLog(callingMethod, "METHOD_START")

            'DBコネクションの取得
            Dim dbConnection As BRADataContext = New BRADataContext(Common.DBConnection.GetConnection())

            '科目マスタを取得する
            outParam.T002_knjkmklist = (From knjkmk In dbConnection.T002_knjkmk
                                               Where
                                                    ' Matches rows with the same Kmk_cd and padded
                                                    ' Hj_kmk_cd but a different Kmk_sub_cd; Kmk_main_cd
                                                    ' is not filtered, so rows under any main code
                                                    ' qualify.
                                                    knjkmk.Kmk_sub_cd <> inParam.Kmk_sub_cd AndAlso
                                                    knjkmk.Kmk_cd = inParam.Kmk_cd AndAlso
                                                    knjkmk.Hj_kmk_cd = inParam.Hj_kmk_cd.PadLeft(3)
                                               Order By knjkmk.Kmk_main_cd, knjkmk.Kmk_sub_cd, knjkmk.Kmk_cd, knjkmk.Hj_kmk_cd
                                               Select knjkmk).ToList

            '抽出結果を返す
            Return outParam

        Catch ex As Exception
            'ロギング
            _logger.WriteErrorLog(callingMethod, ex, "ZZM499E")
            ' Every failure inside the query, including a Nothing Hj_kmk_cd, surfaces here as the
            ' same ZZM499E code.
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(callingMethod, "METHOD_END")
        End Try

    End Function

    '科目マスタ 単一行Select
    Public Function SelectT002knjkmk(ByVal inParam As T002knjkmkDLayer_SelectT002knjkmkIn) As T002knjkmkDLayer_SelectT002knjkmkOut

        '関数名の取得
        Dim callingMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        ' T002_knjkmk is left Nothing when no row has the full four-part key.
        Dim outParam As New T002knjkmkDLayer_SelectT002knjkmkOut

        Try
            _logger.WriteInfoLog(callingMethod, "METHOD_START")

            'DBコネクションの取得
            Dim dbConnection As BRADataContext = New BRADataContext(Common.DBConnection.GetConnection())

            '科目マスタを取得する
            outParam.T002_knjkmk = (From knjkmk In dbConnection.T002_knjkmk
                                               Where
                                                    ' SingleOrDefault yields Nothing for zero matches
                                                    ' and throws when more than one row matches, which
                                                    ' the Catch turns into ZZM499E.
                                                    knjkmk.Kmk_main_cd = inParam.Kmk_main_cd AndAlso
                                                    knjkmk.Kmk_sub_cd = inParam.Kmk_sub_cd AndAlso
                                                    knjkmk.Kmk_cd = inParam.Kmk_cd AndAlso
                                                    knjkmk.Hj_kmk_cd = inParam.Hj_kmk_cd.PadLeft(3)
                                                    Select knjkmk).SingleOrDefault()


            '抽出結果を返す
            Return outParam

        Catch ex As Exception
            'ロギング
            _logger.WriteErrorLog(callingMethod, ex, "ZZM499E")
            ' Callers cannot tell a duplicate-key error from a connection failure; both arrive as
            ' ZZM499E.
            Throw New BRASystemException("ZZM499E")
        Finally
            ' As in the other methods, METHOD_END is logged on every exit path.
            _logger.WriteInfoLog(callingMethod, "METHOD_END")
        End Try

    End Function

End Class
End Namespace
