' Reads rows of the T002_knjkmk table through a LINQ to SQL BRADataContext opened on
' DBConnection.GetConnection. Each method filters differently but sorts the same way: by
' Kmk_main_cd, Kmk_sub_cd, Kmk_cd, then Hj_kmk_cd. Each method logs METHOD_START, runs its query
' with ToList, puts the list into its own Out object, and logs METHOD_END in Finally. On any
' exception it logs code ZZM499E and throws a BRASystemException with that code. The methods keep
' no state between calls beyond the shared _logger.
Imports System.Data.Linq
Imports System.Data
Imports System.Data.Linq.SqlClient
Imports System.Reflection
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer

    Partial Public Class T002knjkmkDLayer
        ''' <summary>
        '''  貸借対照表用名称取得
        ''' </summary>
        ''' <param name="inParam">入力条件</param>
        ''' <returns>List形式の表情報</returns>
        ''' <remarks>科目名称マスタテーブルから貸借対照表用名称の情報を取得する</remarks>
        Public Function SelectT002knjkmk33List(ByVal inParam As T002knjkmkDLayer_SelectT002knjkmk33ListIn) As T002knjkmkDLayer_SelectT002knjkmk33ListOut
            ' メソッド名を取得
            Dim methodName As String = MethodBase.GetCurrentMethod().Name
            ' returnValue is created before the Try but is returned only after the query succeeds.
            ' When no rows match, its list is empty rather than Nothing, because ToList always
            ' returns a list.
            Dim returnValue As New T002knjkmkDLayer_SelectT002knjkmk33ListOut
            Try

                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                ' The context only builds the query; no SQL is sent until ToList, so database
                ' errors come up at that call, still inside this Try.
                Dim bradc As New BRADataContext(CType(DBConnection.GetConnection, IDbConnection))

                ' SELECT文の生成
                Dim query = From knjkmk In bradc.T002_knjkmk _
                    Where knjkmk.Kmk_main_cd <> inParam.Kmk_main_cd1 _
                    And knjkmk.Kmk_main_cd <> inParam.Kmk_main_cd2 _
                    And knjkmk.Kmk_main_cd <> inParam.Kmk_main_cd3 _
                    And knjkmk.Kmk_main_cd <> inParam.Kmk_main_cd4 _
                    Select knjkmk _
                    Order By knjkmk.Kmk_main_cd, knjkmk.Kmk_sub_cd, knjkmk.Kmk_cd, knjkmk.Hj_kmk_cd

                ' SQLの発行
                Dim queryList As List(Of T002_knjkmk) = query.ToList()

                ' A row is kept only when its Kmk_main_cd differs from all four input codes. For
                ' example, a row whose main code equals Kmk_main_cd3 fails the third test and is
                ' dropped. If two inputs hold the same code, only three distinct codes are left
                ' out.
                returnValue.T002_knjkmklist = queryList

                Return returnValue
            Catch exp As Exception
                ' The original exception goes only to this log entry; the exception thrown next
                ' carries just the message code.
                _logger.WriteErrorLog(methodName, exp, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' Finally runs after both the Return and the throw, so on failure METHOD_END is
                ' logged after the error entry.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        '''  明細様式(科目明細)用科目取得
        ''' </summary>
        ''' <returns>List形式の表情報</returns>
        ''' <remarks>科目名称マスタテーブルから明細様式(科目明細)用科目の情報を取得する</remarks>
        Public Function SelectT002knjkmk34List() As T002knjkmkDLayer_SelectT002knjkmk34ListOut
            ' メソッド名を取得
            Dim methodName As String = MethodBase.GetCurrentMethod().Name
            Dim returnValue As New T002knjkmkDLayer_SelectT002knjkmk34ListOut
            Try

                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                ' Same connection and sort order as SelectT002knjkmk33List; only the filter
                ' differs, keeping rows whose Fdsnchntikng_flg converts to True.
                Dim bradc As New BRADataContext(CType(DBConnection.GetConnection, IDbConnection))

                ' SELECT文の生成
                Dim query = From knjkmk In bradc.T002_knjkmk _
                    Where CType(knjkmk.Fdsnchntikng_flg, Boolean) = True _
                    Select knjkmk _
                    Order By knjkmk.Kmk_main_cd, knjkmk.Kmk_sub_cd, knjkmk.Kmk_cd, knjkmk.Hj_kmk_cd

                ' SQLの発行
                Dim queryList As List(Of T002_knjkmk) = query.ToList()

                returnValue.T002_knjkmklist = queryList

                Return returnValue
            Catch exp As Exception
                _logger.WriteErrorLog(methodName, exp, "ZZM499E", Nothing)
                ' Callers get a BRASystemException with ZZM499E for any failure here, whatever the
                ' underlying cause.
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        '''  明細様式(科目明細)用納入科目取得
        ''' </summary>
        ''' <returns>List形式の表情報</returns>
        ''' <remarks>科目名称マスタテーブルから明細様式(科目明細)用納入科目の情報を取得する</remarks>
        Public Function SelectT002knjkmk35List() As T002knjkmkDLayer_SelectT002knjkmk35ListOut
            ' メソッド名を取得
            Dim methodName As String = MethodBase.GetCurrentMethod().Name
            Dim returnValue As New T002knjkmkDLayer_SelectT002knjkmk35ListOut
            Try

                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                ' Tests Nogykng_flg alone and ignores Fdsnchntikng_flg, so a row can appear both
                ' here and in SelectT002knjkmk34List.
                Dim bradc As New BRADataContext(CType(DBConnection.GetConnection, IDbConnection))

                ' SELECT文の生成
                Dim query = From knjkmk In bradc.T002_knjkmk _
                    Where CType(knjkmk.Nogykng_flg, Boolean) = True _
                    Select knjkmk _
                    Order By knjkmk.Kmk_main_cd, knjkmk.Kmk_sub_cd, knjkmk.Kmk_cd, knjkmk.Hj_kmk_cd

                ' SQLの発行
                Dim queryList As List(Of T002_knjkmk) = query.ToList()

                returnValue.T002_knjkmklist = queryList

                Return returnValue
            Catch exp As Exception
                _logger.WriteErrorLog(methodName, exp, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        '''  明細様式(科目明細)用科目(納入科目を除く)取得
        ''' </summary>
        ''' <returns>List形式の表情報</returns>
        ''' <remarks>科目名称マスタテーブルから明細様式(科目明細)用科目(納入科目を除く)の情報を取得する</remarks>
        Public Function SelectT002knjkmk36List() As T002knjkmkDLayer_SelectT002knjkmk36ListOut
            ' メソッド名を取得
            Dim methodName As String = MethodBase.GetCurrentMethod().Name
            Dim returnValue As New T002knjkmkDLayer_SelectT002knjkmk36ListOut
            Try

                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                ' A row must have Fdsnchntikng_flg set and Nogykng_flg not set; delivery subjects
                ' are left out.
                Dim bradc As New BRADataContext(CType(DBConnection.GetConnection, IDbConnection))

                ' SELECT文の生成
                Dim query = From knjkmk In bradc.T002_knjkmk _
                    Where CType(knjkmk.Fdsnchntikng_flg, Boolean) = True _
                    And CType(knjkmk.Nogykng_flg, Boolean) = False _
                    Select knjkmk _
                    Order By knjkmk.Kmk_main_cd, knjkmk.Kmk_sub_cd, knjkmk.Kmk_cd, knjkmk.Hj_kmk_cd

                ' SQLの発行
                Dim queryList As List(Of T002_knjkmk) = query.ToList()

                ' This list equals SelectT002knjkmk34List's rows minus those that also appear in
                ' SelectT002knjkmk35List. For example, a row with both flags True is returned by
                ' those two methods but not by this one.
                returnValue.T002_knjkmklist = queryList

                Return returnValue
            Catch exp As Exception
                _logger.WriteErrorLog(methodName, exp, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function


    End Class
End Namespace
