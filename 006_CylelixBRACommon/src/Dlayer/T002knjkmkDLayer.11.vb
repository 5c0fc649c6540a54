' Lists T002_knjkmk rows that have matching T114_gnkssn rows, except those whose codes match the
' input, removing duplicates and ordering them by Kmk_main_cd, Kmk_sub_cd, Kmk_cd and Hj_kmk_cd.
' Any error is logged and rethrown as BRASystemException with code ZZM499E. Start and end are
' logged whatever the outcome.
Option Explicit On

Imports System.Reflection
Imports System.Data.SqlClient
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
Partial Public Class T002knjkmkDLayer

#Region "得意先検索＿仮払検索 科目IN用　SelectT002knjkmk04JList(T002knjkmkの検索で無い時) "
    ''' <summary>
    ''' 科目名IN用　SelectT002knjkmk04JList(科目名INで検索)
    ''' </summary>
    ''' <param name="inParam"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectT002knjkmk04JList(inParam As T002knjkmkDLayer_SelectT002knjkmk04JListIn) As T002knjkmkDLayer_SelectT002knjkmk04JListOut
        ' The method name tags every log entry written below.
        Dim Method As String = MethodBase.GetCurrentMethod.Name
        Dim outParam As New T002knjkmkDLayer_SelectT002knjkmk04JListOut

        Try
            Dim queryResult As List(Of T002_knjkmk)
            _logger.WriteInfoLog(Method, LoggerConst.METHOD_START)
            Using db As New BRADataContext(DBConnection.GetConnection)

                'SELECT句
                Dim q = From knjkmk In db.T002_knjkmk _
                        From gnkssn In knjkmk.T114_gnkssn _
                        Where knjkmk.Kmk_cd = gnkssn.Kmk_cd _
                              And knjkmk.Hj_kmk_cd = gnkssn.Hj_kmk_cd _
                              And knjkmk.Kmk_cd <> inParam.Kmk_cd _
                              And knjkmk.Hj_kmk_cd <> inParam.Hj_kmk_cd.PadLeft(3) _
                        Select knjkmk _
                        Distinct _
                        Order By knjkmk.Kmk_main_cd, knjkmk.Kmk_sub_cd, knjkmk.Kmk_cd, knjkmk.Hj_kmk_cd


                ' The query runs here, while the data context is still open. A row passes only if
                ' both its Kmk_cd and its Hj_kmk_cd differ from the input. The input Hj_kmk_cd is
                ' padded with spaces to three characters, so "5" is compared as "  5".
                queryResult = q.ToList

                '検索結果を返す
                outParam.T002_knjkmklist = queryResult

                ' Returning inside the Using block disposes the context, and the Finally block
                ' still logs the end.
                Return outParam

            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(Method, ex, "ZZM499E")
            ' Callers receive only the message code, and the exception details stay in the error
            ' log.
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(Method, LoggerConst.METHOD_END)
        End Try

    End Function
#End Region

End Class
End Namespace
