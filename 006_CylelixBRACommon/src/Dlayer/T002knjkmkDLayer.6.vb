' Four queries read rows of the T002_knjkmk table through a new BRADataContext and return them in
' a method-specific output object. Each keeps rows whose Hj_kbn matches either of two
' caller-supplied values and whose one flag column equals the caller's value; the methods differ
' only in that flag column. Results are always ordered by Kmk_main_cd, Kmk_sub_cd, Kmk_cd, then
' Hj_kmk_cd. The methods share only the class's _logger and follow the same pattern: log the
' start, query, wrap any failure as a BRASystemException with code ZZM499E, and log the end.
Option Strict Off
Option Explicit On

Imports GrapeCity.Win.MultiRow
Imports System.Data.Linq
Imports System.Data.Linq.SqlClient
Imports Cylelix.BRA
Imports Cylelix.BRA.Common.Common.Bean
Imports Cylelix.BRA.Common.Common
Imports System.Linq.Expressions
Imports Cylelix.BRA.Common.Common.Dao
Imports Cylelix.BRA.Common.Common.Dto
Imports Cylelix.BRA.Common.Presen.Bean
Imports Cylelix.BRA.Common.Presen


Namespace Dlayer

    Partial Public Class T002knjkmkDLayer

        ''' <summary>
        ''' SelectT002knjkmk21List
        ''' </summary>
        Public Function SelectT002knjkmk21List(inParam As T002knjkmkDLayer_SelectT002knjkmk21ListIn) As T002knjkmkDLayer_SelectT002knjkmk21ListOut
            ' Reads the running method's name by reflection, so the start, end and error log
            ' entries carry this method's name without a hard-coded string.
            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim methodOutput As New T002knjkmkDLayer_SelectT002knjkmk21ListOut
            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                ' Each call opens its own data context on the shared connection, so no query state
                ' or tracked entities carry over between calls.
                Dim db As New BRADataContext(Cylelix.BRA.Common.Common.DBConnection.GetConnection)

                ' Hj_kbn must equal either Hj_kbn1 or Hj_kbn2; when both are the same value, only
                ' that one class is matched. Only rows whose Rbyo_flg also equals the input flag
                ' pass the filter.
                Dim q21 = From knjkmk In db.T002_knjkmk
                         Where (knjkmk.Hj_kbn = inParam.Hj_kbn1 Or knjkmk.Hj_kbn = inParam.Hj_kbn2) AndAlso
                              knjkmk.Rbyo_flg = inParam.Rbyo_flg
                         Order By knjkmk.Kmk_main_cd, knjkmk.Kmk_sub_cd, knjkmk.Kmk_cd, knjkmk.Hj_kmk_cd
                         Select knjkmk
                ' ToList runs the query here, inside the Try. A deferred query would hit the
                ' database after the method returns, outside this error handling. No matching rows
                ' gives an empty list.
                methodOutput.T002_knjkmklist = q21.ToList

                Return methodOutput
            Catch ex As Exception
                ' The original exception is recorded only in this log entry. The exception thrown
                ' next carries just the message code, so callers cannot see the database error
                ' itself.
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' Finally runs on both the normal return and the rethrow, so every call logs
                ' METHOD_END exactly once.
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' SelectT002knjkmk22List
        ''' </summary>
        Public Function SelectT002knjkmk22List(inParam As T002knjkmkDLayer_SelectT002knjkmk22ListIn) As T002knjkmkDLayer_SelectT002knjkmk22ListOut
            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim methodOutput As New T002knjkmkDLayer_SelectT002knjkmk22ListOut
            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(Cylelix.BRA.Common.Common.DBConnection.GetConnection)

                ' Same match on the two Hj_kbn values as the Rbyo_flg query, but the flag test
                ' uses Unso_flg.
                Dim q22 = From knjkmk In db.T002_knjkmk
                         Where (knjkmk.Hj_kbn = inParam.Hj_kbn1 Or knjkmk.Hj_kbn = inParam.Hj_kbn2) AndAlso
                              knjkmk.Unso_flg = inParam.Unso_flg
                         Order By knjkmk.Kmk_main_cd, knjkmk.Kmk_sub_cd, knjkmk.Kmk_cd, knjkmk.Hj_kmk_cd
                         Select knjkmk
                ' The list is built inside the Try, so database errors are caught and wrapped as
                ' ZZM499E.
                methodOutput.T002_knjkmklist = q22.ToList

                Return methodOutput
            Catch ex As Exception
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' SelectT002knjkmk23List
        ''' </summary>
        Public Function SelectT002knjkmk23List(inParam As T002knjkmkDLayer_SelectT002knjkmk23ListIn) As T002knjkmkDLayer_SelectT002knjkmk23ListOut
            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim methodOutput As New T002knjkmkDLayer_SelectT002knjkmk23ListOut
            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(Cylelix.BRA.Common.Common.DBConnection.GetConnection)

                ' Only the flag column differs here: rows must match Fdsnchnti_flg. The sort order
                ' is the same four-key order used by the other queries.
                Dim q23 = From knjkmk In db.T002_knjkmk
                         Where (knjkmk.Hj_kbn = inParam.Hj_kbn1 Or knjkmk.Hj_kbn = inParam.Hj_kbn2) AndAlso
                              knjkmk.Fdsnchnti_flg = inParam.Fdsnchnti_flg
                         Order By knjkmk.Kmk_main_cd, knjkmk.Kmk_sub_cd, knjkmk.Kmk_cd, knjkmk.Hj_kmk_cd
                         Select knjkmk
                ' The list is built inside the Try, so failures are turned into a
                ' BRASystemException.
                methodOutput.T002_knjkmklist = q23.ToList

                Return methodOutput
            Catch ex As Exception
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' SelectT002knjkmk24List
        ''' </summary>
        Public Function SelectT002knjkmk24List(inParam As T002knjkmkDLayer_SelectT002knjkmk24ListIn) As T002knjkmkDLayer_SelectT002knjkmk24ListOut
            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim methodOutput As New T002knjkmkDLayer_SelectT002knjkmk24ListOut
            Try
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(Cylelix.BRA.Common.Common.DBConnection.GetConnection)

                ' The Nogy_flg variant. For example, with Hj_kbn1 "1" and Hj_kbn2 "2", a row whose
                ' Hj_kbn is "3" is excluded whatever its Nogy_flg.
                Dim q24 = From knjkmk In db.T002_knjkmk
                         Where (knjkmk.Hj_kbn = inParam.Hj_kbn1 Or knjkmk.Hj_kbn = inParam.Hj_kbn2) AndAlso
                              knjkmk.Nogy_flg = inParam.Nogy_flg
                         Order By knjkmk.Kmk_main_cd, knjkmk.Kmk_sub_cd, knjkmk.Kmk_cd, knjkmk.Hj_kmk_cd
                         Select knjkmk
                ' An empty list, not Nothing, is returned when no rows match.
                methodOutput.T002_knjkmklist = q24.ToList

                Return methodOutput
            Catch ex As Exception
                _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' METHOD_END is logged even when the exception above is thrown.
                _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

    End Class

End Namespace
