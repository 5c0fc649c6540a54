' Returns the distinct T002_knjkmk rows whose code pair matches one of six code-pair columns in
' some T109_ksn1fdsn row, leaving out the caller's codes, sorted for display. One LINQ query does
' the work, with start and end logged through the class's shared _logger. Any failure is logged
' and rethrown as BRASystemException with code ZZM499E.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Imports System.Data.Linq

Namespace Dlayer

    Partial Public Class T002knjkmkDLayer

        ''' <summary>
        ''' 科目マスタより表示用（14桁固定）科目リストを取得する
        ''' </summary>
        Public Function SelectT002knjkmk14JList(ByVal inParam As T002knjkmkDLayer_SelectT002knjkmk14JListIn) As T002knjkmkDLayer_SelectT002knjkmk14JListOut

            Const methodName As String = NameOf(SelectT002knjkmk14JList)

            Dim outParam As New T002knjkmkDLayer_SelectT002knjkmk14JListOut

            Try

                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(DBConnection.GetConnection())

                ' A row qualifies when its Kmk_cd and Hj_kmk_cd both match within the same pair.
                ' Both exclusion tests use AndAlso, so a row is dropped if either code equals the
                ' input. PadLeft(3) adds leading spaces, so "7" is compared as "  7". Distinct is
                ' needed because one row can match several T109 rows or pairs.
                Dim T002_knjkmklist = (From knjkmk In db.T002_knjkmk, ksn1fdsn In db.T109_ksn1fdsn
                                       Where ((knjkmk.Kmk_cd = ksn1fdsn.Kmk_shny1_cd And knjkmk.Hj_kmk_cd = ksn1fdsn.Hjkmk_shny1_cd) Or
                                              (knjkmk.Kmk_cd = ksn1fdsn.Kmk1_cd And knjkmk.Hj_kmk_cd = ksn1fdsn.Hjkmk1_cd) Or
                                              (knjkmk.Kmk_cd = ksn1fdsn.Kmk2_cd And knjkmk.Hj_kmk_cd = ksn1fdsn.Hjkmk2_cd) Or
                                              (knjkmk.Kmk_cd = ksn1fdsn.Kmk3_cd And knjkmk.Hj_kmk_cd = ksn1fdsn.Hjkmk3_cd) Or
                                              (knjkmk.Kmk_cd = ksn1fdsn.Kmk4_cd And knjkmk.Hj_kmk_cd = ksn1fdsn.Hjkmk4_cd) Or
                                              (knjkmk.Kmk_cd = ksn1fdsn.Kmk5_cd And knjkmk.Hj_kmk_cd = ksn1fdsn.Hjkmk5_cd)) AndAlso
                                             knjkmk.Kmk_cd <> inParam.Kmk_cd AndAlso
                                             knjkmk.Hj_kmk_cd <> inParam.Hj_kmk_cd.PadLeft(3)
                                       Select
                                       knjkmk
                                       Distinct
                                       Order By
                                       knjkmk.Kmk_main_cd,
                                       knjkmk.Kmk_sub_cd,
                                       knjkmk.Kmk_cd,
                                       knjkmk.Hj_kmk_cd).ToList()

                outParam.T002_knjkmklist = T002_knjkmklist

                Return outParam

            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                ' The original exception is only logged, so callers see just the message code.
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                ' Runs on success and on failure alike.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Function

    End Class

End Namespace
