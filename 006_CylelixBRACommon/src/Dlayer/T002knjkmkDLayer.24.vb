' Updates two amount columns on the account master inside a transaction the caller already holds,
' and reads master rows filtered by a caller-supplied predicate over a connection of its own. The
' update needs _dbTransaction to be open before the call, and it leaves commit or rollback to
' whoever owns that transaction. On failure, each method writes an error log and throws
' BRASystemException with code ZZM499E.
Imports BRALogger
Imports BRAException
Imports BRAMessage
Imports BRADateFormat
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer

    ''' <summary>
    ''' T002_経常口座マスタのＤLAYER
    ''' </summary>
    Partial Public Class T002knjkmkDLayer

        ''' <summary>
        ''' 経常口座マスタを更新
        ''' </summary>
        ''' <param name="inParam"></param>
        ''' <remarks></remarks>
        Public Sub UpdateT002knjkmk04(ByVal inParam As T002knjkmkDLayer_UpdateT002knjkmk04In)

            Dim currentMethodName As String _
            = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try

                _logger.WriteInfoLog(currentMethodName, "METHOD_START", Nothing, Nothing)

                ' The context shares the transaction's connection, and Transaction is set so that
                ' SubmitChanges runs inside that transaction rather than committing alone.
                Dim ctx As New Common.BRADataContext(_dbTransaction.Connection)
                ctx.Transaction = _dbTransaction

                Using writer As New OutputWriter()

                    ' The writer collects the SQL the context issues, which is later written to
                    ' the operation log.
                    ctx.Log = writer

                    ' Rows must match both codes. When no row matches, the loop does nothing and
                    ' SubmitChanges sends no update.
                    Dim list As List(Of T002_knjkmk) = (From q In ctx.T002_knjkmk _
                    Where q.Kmk_main_cd = inParam.Kmk_main_cd _
                    AndAlso q.Kmk_sub_cd = inParam.Kmk_sub_cd _
                    Select q).ToList()

                    ' Every matching row gets the same pair of amounts. For example, three matches
                    ' produce three row updates.
                    For i As Integer = 0 To list.Count - 1 Step +1

                        list.ElementAt(i).Krkt_kaiszndk_kngk = inParam.Krkt_kaiszndk_kngk
                        list.ElementAt(i).Kskt_kaiszndk_kngk = inParam.Kskt_kaiszndk_kngk

                    Next

                    ctx.SubmitChanges()

                    ' This runs only after SubmitChanges succeeds, so the log holds the SQL that
                    ' was sent.
                    _logger.WriteOperaLog(currentMethodName, writer.GetLog(), _formId)

                End Using


            Catch ex As Exception
                'ロギング処理
                _logger.WriteErrorLog(currentMethodName, ex, "ZZM499E" _
                                      , Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(currentMethodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Sub

        ''' <summary>
        ''' 経常口座マスタを検索する
        ''' IQueryableの列挙処理を領域外で実施すると接続がクローズされるため、
        ''' 領域内でリストへの詰め替えを行う
        ''' </summary>
        ''' <param name="condition"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function SelectT002knjkmk(ByVal condition As T002knjkmkDLayer.IsMatchedKanjoKamoku) As List(Of Common.T002_knjkmk)

            Dim currentMethodName As String _
                = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim result As List(Of Common.T002_knjkmk)

            Try

                'DBコンテキストの生成
                Using ctx As New Common.BRADataContext(Common.DBConnection.GetConnection())

                    ' AsEnumerable loads the whole table and applies the delegate in memory,
                    ' because a delegate cannot be turned into SQL. The results are sorted
                    ' ascending by Kmk_cd.
                    result = (From knjkmk In ctx.T002_knjkmk.AsEnumerable() _
                              Where condition.Invoke(knjkmk) _
                              Order By knjkmk.Kmk_cd _
                              Select knjkmk).ToList

                End Using

            Catch ex As Exception
                'ロギング処理
                _logger.WriteErrorLog(currentMethodName, ex, "ZZM499E" _
                                      , Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)

            Finally
                _logger.WriteInfoLog(currentMethodName, "METHOD_END", Nothing, Nothing)
            End Try

            Return result

        End Function

        ''' <summary>
        ''' The predicate returns True for each row to keep.
        ''' </summary>
        Public Delegate Function IsMatchedKanjoKamoku(ByVal kanjokmk As Common.T002_knjkmk) As Boolean

    End Class

End Namespace
