' Data-access methods for the T002_knjkmk table, run through LINQ to SQL on a BRADataContext. The
' two read methods each open their own connection through DBConnection.GetConnection and return
' the rows in an output object. The two update methods instead join the shared _dbTransaction, set
' one flag to True on the matching rows and write the generated SQL to the operation log under
' _formId. Every method logs its start and end, and turns any failure into a BRASystemException
' with code ZZM499E.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer

Partial Public Class T002knjkmkDLayer

    'フォームID
    'SQLiteトランザクション

    ''' <summary>
    ''' 科目マスタデータ取得(科目全項目)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Public Function SelectT002knjkmk37List() As T002knjkmkDLayer_SelectT002knjkmk37ListOut

        ' The method name from reflection is the key used for the start, end and error log
        ' entries.
        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Dim dlayerout As New T002knjkmkDLayer_SelectT002knjkmk37ListOut

        Try
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            ' This read uses its own connection, not the shared _dbTransaction that the update
            ' methods join.
            Dim dataContext As New BRADataContext(DBConnection.GetConnection())

            ' Rows are sorted by Kmk_main_cd, Kmk_sub_cd, Kmk_cd and then Hj_kmk_cd. ToList runs
            ' the query at once, so the returned list no longer needs the query to be run again.
            Dim knjkmklist = (From knjkmk In dataContext.T002_knjkmk
                             Order By knjkmk.Kmk_main_cd, knjkmk.Kmk_sub_cd, knjkmk.Kmk_cd, knjkmk.Hj_kmk_cd
                             Select knjkmk).ToList

            dlayerout.T002_knjkmklist = knjkmklist

            Return dlayerout

        Catch ex As Exception
            ' The original exception reaches only the error log; callers get ZZM499E with no inner
            ' exception.
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try

    End Function

    ''' <summary>
    ''' 科目マスタデータ取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Public Function SelectT002knjkmk38List(ByVal inParam As T002knjkmkDLayer_SelectT002knjkmk38ListIn) _
                                                            As T002knjkmkDLayer_SelectT002knjkmk38ListOut

        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Dim dlayerout As New T002knjkmkDLayer_SelectT002knjkmk38ListOut

        Try
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)
            Dim T002_knjkmk As System.Data.Linq.Table(Of T002_knjkmk) = New BRADataContext(DBConnection.GetConnection()).T002_knjkmk  'テーブル情報

            ' PadLeft(3) right-aligns each input code with leading spaces to width three, so "7"
            ' becomes "  7"; values of three or more characters are compared unchanged. Only main
            ' and sub code set the order.
            Dim knjkmklist = (From knjkmk In T002_knjkmk
                                 Where knjkmk.Kmk_cd = inParam.Kmk_cd.PadLeft(3) AndAlso knjkmk.Hj_kmk_cd = inParam.Hj_kmk_cd.PadLeft(3)
                                 Order By knjkmk.Kmk_main_cd, knjkmk.Kmk_sub_cd
                                 Select knjkmk).ToList


            dlayerout.T002_knjkmklist = knjkmklist

            Return dlayerout

        Catch ex As Exception
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try

    End Function

    ''' <summary>
    ''' 科目マスタ更新
    ''' </summary>
    ''' <param name="inParam"></param>
    ''' <remarks>
    ''' </remarks>
    Public Sub UpdateT002knjkmk01(ByVal inParam As T002knjkmkDLayer_UpdateT002knjkmk01In)

        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            ' Precondition: _dbTransaction must already be open. SubmitChanges writes inside it,
            ' and commit or rollback is left to whoever owns the transaction.
            Dim dataContext As New BRADataContext(_dbTransaction.Connection)
            dataContext.Transaction = _dbTransaction

            ' OutputWriter collects the SQL the context generates so it can be copied to the
            ' operation log.
            Using sw As New OutputWriter

                'SQLログ
                dataContext.Log = sw

                ' Matches rows whose main code equals either input. Equal inputs select just that
                ' code's rows, and no match leaves the loop empty, so nothing is changed.
                Dim T002_knjkmks = (From q In dataContext.T002_knjkmk
                                 Where q.Kmk_main_cd.Equals(inParam.Kmk_main_cd1) _
                                 Or q.Kmk_main_cd.Equals(inParam.Kmk_main_cd2)
                                 Select q).ToList

                For i = 0 To T002_knjkmks.Count - 1 Step 1
                    ' The flag is only ever set to True here, never cleared.
                    T002_knjkmks.ElementAt(i).Fdsnchntikng_flg = True
                Next

                ' All changed rows are sent in one call. A failure goes to the catch, where it is
                ' rethrown as ZZM499E.
                dataContext.SubmitChanges()

                ' Runs after SubmitChanges, so only a successful submit has its SQL written to the
                ' operation log.
                _logger.WriteOperaLog(METHOD_NAME, sw.GetLog(), _formId)

            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' 科目マスタ更新
    ''' </summary>
    ''' <param name="inParam"></param>
    ''' <remarks>
    ''' </remarks>
    Public Sub UpdateT002knjkmk02(ByVal inParam As T002knjkmkDLayer_UpdateT002knjkmk02In)

        Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

            Dim dataContext As New BRADataContext(_dbTransaction.Connection)
            dataContext.Transaction = _dbTransaction

            Using sw As New OutputWriter

                'SQLログ
                dataContext.Log = sw

                ' Uses the same two-code match as UpdateT002knjkmk01, but the loop below sets
                ' Nogykng_flg instead.
                Dim T002_knjkmks = (From q In dataContext.T002_knjkmk
                                 Where q.Kmk_main_cd.Equals(inParam.Kmk_main_cd1) _
                                 Or q.Kmk_main_cd.Equals(inParam.Kmk_main_cd2)
                                 Select q).ToList

                For i = 0 To T002_knjkmks.Count - 1 Step 1
                    T002_knjkmks.ElementAt(i).Nogykng_flg = True
                Next

                ' As in UpdateT002knjkmk01, the write happens inside the caller's transaction and
                ' is not committed here.
                dataContext.SubmitChanges()

                _logger.WriteOperaLog(METHOD_NAME, sw.GetLog(), _formId)

            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub


End Class

End Namespace
