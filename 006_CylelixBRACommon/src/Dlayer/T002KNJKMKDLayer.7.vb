' Four lookup methods on the partial T002knjkmkDLayer class read rows from T002_knjkmk through
' LINQ to SQL. Each one keeps rows whose Hj_kbn equals either Hj_kbn1 or Hj_kbn2 from its input
' bean and whose single flag column equals the matching input flag. The rows are sorted by four
' code columns and stored as a list on the output bean. The methods differ only in the flag column
' they test. All four share the same sequence: log the start, query through a new BRADataContext,
' turn any failure into BRASystemException with code ZZM499E, and log the end.
Option Explicit On

Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Imports System.Data.Linq.SqlClient

Namespace Dlayer
    Partial Public Class T002knjkmkDLayer

#Region "変数定義"
#End Region

#Region "(マスタ(借方))科目登録在高集計表用"

#Region "科目リスト取得"

        ''' <summary>
        ''' 【在高】
        ''' 科目リスト取得
        ''' </summary>
        Public Function SelectT002knjkmk25List(ByVal inParam As Bean.T002knjkmkDLayer_SelectT002knjkmk25ListIn) As Bean.T002knjkmkDLayer_SelectT002knjkmk25ListOut

            ' The name comes from reflection, so the start, error and end log entries all carry
            ' the same key without a hard-coded string.
            Dim method_name As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim out_param As New Bean.T002knjkmkDLayer_SelectT002knjkmk25ListOut

            Try
                _logger.WriteInfoLog(method_name, "METHOD_START", Nothing, Nothing)

                ' A new data context is built on every call. The query runs only when ToList
                ' executes, which is inside the Try, so database errors reach the Catch.
                Dim db As New BRADataContext(DBConnection.GetConnection())

                ' The parentheses group the two Hj_kbn tests, so the flag test applies to both. A
                ' row whose Hj_kbn equals Hj_kbn2 but whose Othe_flg differs is excluded. If no
                ' row matches, the list is empty rather than Nothing.
                out_param.T002_knjkmklist = ( _
                    From knjkmk In db.T002_knjkmk _
                    Where (knjkmk.Hj_kbn = inParam.Hj_kbn1 Or knjkmk.Hj_kbn = inParam.Hj_kbn2) AndAlso _
                        knjkmk.Othe_flg = inParam.Othe_flg _
                    Order By knjkmk.Kmk_main_cd, knjkmk.Kmk_sub_cd, knjkmk.Kmk_cd, knjkmk.Hj_kmk_cd _
                    Select knjkmk).ToList()


            Catch ex As Exception

                ' The original exception is only written to the log. The thrown BRASystemException
                ' carries just the message code, so callers cannot see the underlying cause.
                _logger.WriteErrorLog(method_name, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally

                ' Finally runs on both the success path and the error path, so every START entry
                ' is paired with an END entry.
                _logger.WriteInfoLog(method_name, "METHOD_END", Nothing, Nothing)
            End Try

            ' This is reached only on success. On failure the exception leaves before out_param is
            ' returned.
            Return out_param

        End Function

#End Region

#Region "科目リスト取得"

        ''' <summary>
        ''' 【在高】
        ''' 科目リスト取得
        ''' </summary>
        Public Function SelectT002knjkmk26List(ByVal inParam As Bean.T002knjkmkDLayer_SelectT002knjkmk26ListIn) As Bean.T002knjkmkDLayer_SelectT002knjkmk26ListOut

            Dim method_name As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim out_param As New Bean.T002knjkmkDLayer_SelectT002knjkmk26ListOut

            Try
                _logger.WriteInfoLog(method_name, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(DBConnection.GetConnection())

                ' This is the same filter and sort as SelectT002knjkmk25List, but the flag tested
                ' is Fdsnchntikng_flg.
                out_param.T002_knjkmklist = ( _
                    From knjkmk In db.T002_knjkmk _
                    Where (knjkmk.Hj_kbn = inParam.Hj_kbn1 Or knjkmk.Hj_kbn = inParam.Hj_kbn2) AndAlso _
                        knjkmk.Fdsnchntikng_flg = inParam.Fdsnchntikng_flg _
                    Order By knjkmk.Kmk_main_cd, knjkmk.Kmk_sub_cd, knjkmk.Kmk_cd, knjkmk.Hj_kmk_cd _
                    Select knjkmk).ToList()

            Catch ex As Exception

                _logger.WriteErrorLog(method_name, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally

                _logger.WriteInfoLog(method_name, "METHOD_END", Nothing, Nothing)
            End Try

            Return out_param

        End Function

#End Region

#Region "科目リスト取得"

        ''' <summary>
        ''' 【在高】
        ''' 科目リスト取得
        ''' </summary>
        Public Function SelectT002knjkmk27List(ByVal inParam As Bean.T002knjkmkDLayer_SelectT002knjkmk27ListIn) As Bean.T002knjkmkDLayer_SelectT002knjkmk27ListOut

            Dim method_name As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim out_param As New Bean.T002knjkmkDLayer_SelectT002knjkmk27ListOut

            Try
                _logger.WriteInfoLog(method_name, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(DBConnection.GetConnection())

                ' This is the same pattern again, testing Nogykng_flg. Rows tie only when all four
                ' sort columns match.
                out_param.T002_knjkmklist = ( _
                    From knjkmk In db.T002_knjkmk _
                    Where (knjkmk.Hj_kbn = inParam.Hj_kbn1 Or knjkmk.Hj_kbn = inParam.Hj_kbn2) AndAlso _
                        knjkmk.Nogykng_flg = inParam.Nogykng_flg _
                    Order By knjkmk.Kmk_main_cd, knjkmk.Kmk_sub_cd, knjkmk.Kmk_cd, knjkmk.Hj_kmk_cd _
                    Select knjkmk).ToList()


            Catch ex As Exception

                _logger.WriteErrorLog(method_name, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally

                _logger.WriteInfoLog(method_name, "METHOD_END", Nothing, Nothing)
            End Try

            Return out_param

        End Function

#End Region

#Region "科目リスト取得"

        ''' <summary>
        ''' 【在高】
        ''' 科目リスト取得
        ''' </summary>
        Public Function SelectT002knjkmk28List(ByVal inParam As Bean.T002knjkmkDLayer_SelectT002knjkmk28ListIn) As Bean.T002knjkmkDLayer_SelectT002knjkmk28ListOut

            Dim method_name As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim out_param As New Bean.T002knjkmkDLayer_SelectT002knjkmk28ListOut

            Try
                _logger.WriteInfoLog(method_name, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(DBConnection.GetConnection())

                ' This is the same pattern again, testing Szgenkaksn_flg. The results are
                ' materialized here, so the caller gets a list that no longer depends on the data
                ' context.
                out_param.T002_knjkmklist = ( _
                From knjkmk In db.T002_knjkmk _
                Where (knjkmk.Hj_kbn = inParam.Hj_kbn1 Or knjkmk.Hj_kbn = inParam.Hj_kbn2) AndAlso _
                    knjkmk.Szgenkaksn_flg = inParam.Szgenkaksn_flg _
                Order By knjkmk.Kmk_main_cd, knjkmk.Kmk_sub_cd, knjkmk.Kmk_cd, knjkmk.Hj_kmk_cd _
                Select knjkmk).ToList()


            Catch ex As Exception

                _logger.WriteErrorLog(method_name, ex, "ZZM499E", Nothing)
                ' As in the other methods, every exception type, including query translation
                ' errors, is reported under the single code ZZM499E.
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally

                _logger.WriteInfoLog(method_name, "METHOD_END", Nothing, Nothing)
            End Try

            Return out_param

        End Function

#End Region

#End Region

    End Class
End Namespace
