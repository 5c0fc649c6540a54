' Reads rows of the T002_knjkmk table for four kinds of lookup and returns them wrapped in
' per-method out objects. Each method logs METHOD_START, opens a new data context on
' DBConnection.GetConnection, and runs one filtered, ordered query. ToList puts the result into
' the out object's T002_knjkmklist. Any exception is logged as ZZM499E and replaced by a
' BRASystemException, and METHOD_END is logged in Finally on both paths.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean


Namespace Dlayer
Partial Public Class T002knjkmkDLayer
#Region "SelectT002knjkmk29ListIn"
    ''' <summary>
    ''' 科目マスタ取得（本科目コード３桁用）
    ''' </summary>
    ''' <param name="inParam">T002knjkmkDLayer_SelectT002knjkmk29ListIn</param>
    ''' <returns>T002knjkmkDLayer_SelectT002knjkmk29ListOut</returns>
    Public Function SelectT002knjkmk29List(ByVal inParam As T002knjkmkDLayer_SelectT002knjkmk29ListIn) As T002knjkmkDLayer_SelectT002knjkmk29ListOut

        'メソッド名を取得
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

        ' When no rows match, ToList yields an empty list rather than Nothing, so callers can walk
        ' T002_knjkmklist without a null check.
        Dim outParam As New T002knjkmkDLayer_SelectT002knjkmk29ListOut
        ' Rows must match the main, sub and detail codes exactly. Their Hj_kmk_cd must also differ
        ' from the input value left-padded with spaces to three characters, so "7" becomes "  7"
        ' and "123" stays as is. Results are ordered by Hj_kmk_cd only, because the filter fixes
        ' the other three keys.
        Try

            ' A Nothing Hj_kmk_cd makes PadLeft throw inside this Try, so it surfaces as ZZM499E
            ' rather than as an empty list.
            _logger.WriteInfoLog(methodName, "METHOD_START")

            ' データコンテキストクラスを作成
            Dim dataContext As BRADataContext = New BRADataContext(DBConnection.GetConnection)

            'SQL発行
            outParam.T002_knjkmklist = (From knjkmk In dataContext.T002_knjkmk _
                       Where _
                       (knjkmk.Kmk_main_cd = inParam.Kmk_main_cd AndAlso _
                       knjkmk.Kmk_sub_cd = inParam.Kmk_sub_cd AndAlso _
                       knjkmk.Kmk_cd = inParam.Kmk_cd AndAlso _
                       knjkmk.Hj_kmk_cd <> inParam.Hj_kmk_cd.PadLeft(3)) _
                       Order By knjkmk.Hj_kmk_cd _
                       Select knjkmk).ToList()

            '処理結果返却
            Return outParam

        Catch ex As System.Exception
            ' The full exception goes only to the error log, so the root cause is kept here and
            ' nowhere else.
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            ' Callers get only the message code, not the original exception, so handling upstream
            ' must key on ZZM499E.
            Throw New BRASystemException("ZZM499E")
        Finally
            ' Runs on both the return and the throw path, so every METHOD_START in the log is
            ' paired with a METHOD_END.
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Function
#End Region

#Region "SelectT002knjkmk30ListIn"
    ''' <summary>
    ''' 科目マスタ一覧取得
    ''' </summary>
    ''' <param name="inParam">T002knjkmkDLayer_SelectT002knjkmk30ListIn</param>
    ''' <returns>T002knjkmkDLayer_SelectT002knjkmk30ListOut</returns>
    Public Function SelectT002knjkmk30List(ByVal inParam As T002knjkmkDLayer_SelectT002knjkmk30ListIn) As T002knjkmkDLayer_SelectT002knjkmk30ListOut


        'メソッド名を取得
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

        ' Filters on Fdsnchntikng_flg alone and sorts by Kmk_main_cd, Kmk_sub_cd, Kmk_cd,
        ' Hj_kmk_cd, so rows come back grouped by main code and then by each narrower code.
        Dim outParam As New T002knjkmkDLayer_SelectT002knjkmk30ListOut
        Try

            _logger.WriteInfoLog(methodName, "METHOD_START")

            ' データコンテキストクラスを作成
            Dim dataContext As BRADataContext = New BRADataContext(DBConnection.GetConnection)

            'SQL発行
            outParam.T002_knjkmklist = (From knjkmk In dataContext.T002_knjkmk _
                       Where _
                       knjkmk.Fdsnchntikng_flg = inParam.Fdsnchntikng_flg _
                       Order By knjkmk.Kmk_main_cd, knjkmk.Kmk_sub_cd, knjkmk.Kmk_cd, knjkmk.Hj_kmk_cd _
                       Select knjkmk).ToList()

            '処理結果返却
            Return outParam

        Catch ex As System.Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Function
#End Region

#Region "SelectT002knjkmk31ListIn"
    ''' <summary>
    ''' 科目マスタ一覧取得
    ''' </summary>
    ''' <param name="inParam">T002knjkmkDLayer_SelectT002knjkmk31ListIn</param>
    ''' <returns>T002knjkmkDLayer_SelectT002knjkmk31ListOut</returns>
    Public Function SelectT002knjkmk31List(ByVal inParam As T002knjkmkDLayer_SelectT002knjkmk31ListIn) As T002knjkmkDLayer_SelectT002knjkmk31ListOut


        'メソッド名を取得
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

        ' Same shape as the previous method, but the only filter is Nogykng_flg. A flag value with
        ' no matching rows gives an empty list, not an error.
        Dim outParam As New T002knjkmkDLayer_SelectT002knjkmk31ListOut
        Try

            _logger.WriteInfoLog(methodName, "METHOD_START")

            ' データコンテキストクラスを作成
            Dim dataContext As BRADataContext = New BRADataContext(DBConnection.GetConnection)

            'SQL発行
            outParam.T002_knjkmklist = (From knjkmk In dataContext.T002_knjkmk _
                       Where _
                       knjkmk.Nogykng_flg = inParam.Nogykng_flg _
                       Order By knjkmk.Kmk_main_cd, knjkmk.Kmk_sub_cd, knjkmk.Kmk_cd, knjkmk.Hj_kmk_cd _
                       Select knjkmk).ToList()

            '処理結果返却
            Return outParam

        Catch ex As System.Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Function
#End Region

#Region "SelectT002knjkmk32ListIn"
    ''' <summary>
    ''' 科目マスタ一覧取得
    ''' </summary>
    ''' <param name="inParam">T002knjkmkDLayer_SelectT002knjkmk32ListIn</param>
    ''' <returns>T002knjkmkDLayer_SelectT002knjkmk32ListOut</returns>
    Public Function SelectT002knjkmk32List(ByVal inParam As T002knjkmkDLayer_SelectT002knjkmk32ListIn) As T002knjkmkDLayer_SelectT002knjkmk32ListOut


        'メソッド名を取得
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

        ' Filters on Szgenkaksn_flg only and uses the same four-column sort as the other flag
        ' lookups, so all three flag methods return rows in the same key order.
        Dim outParam As New T002knjkmkDLayer_SelectT002knjkmk32ListOut
        Try

            _logger.WriteInfoLog(methodName, "METHOD_START")

            ' データコンテキストクラスを作成
            Dim dataContext As BRADataContext = New BRADataContext(DBConnection.GetConnection)

            'SQL発行
            outParam.T002_knjkmklist = (From knjkmk In dataContext.T002_knjkmk _
                       Where _
                       knjkmk.Szgenkaksn_flg = inParam.Szgenkaksn_flg _
                       Order By knjkmk.Kmk_main_cd, knjkmk.Kmk_sub_cd, knjkmk.Kmk_cd, knjkmk.Hj_kmk_cd _
                       Select knjkmk).ToList()

            '処理結果返却
            Return outParam

        Catch ex As System.Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Function
#End Region

End Class
End Namespace
