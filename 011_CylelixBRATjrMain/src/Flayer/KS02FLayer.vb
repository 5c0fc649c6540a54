' Read-only access layer for the KS02 tables. Each public Search method fetches rows from one
' table and returns one of three things: a single row, the full row list, or a dictionary keyed by
' the Byte Zeiritsu_kubun. When no rows are found, the single-row and dictionary forms return
' Nothing. The older methods call a per-table Dlayer class built with BRAConst.KS02, and the later
' ones query a BRADataContext over DBConnection.GetConnection directly through LINQ. All methods
' share one logger: they write METHOD_START on entry and METHOD_END in a Finally block, and they
' turn unexpected exceptions into BRASystemException with code ZZM499E. The class keeps no state
' between calls apart from the logger, so the methods can be called in any order.
Imports Cylelix.BRA.Common
Imports Cylelix.BRA.Common.Common
Imports System.Data.Linq
Imports Cylelix.BRA.Common.Common.Bean
Imports System.Reflection

Namespace Flayer

    ''' <summary>
    ''' Its only field is the logger. Each Search call builds its own Dlayer object or
    ''' BRADataContext, so one instance can serve many calls, one after another.
    ''' </summary>
    Public Class KS02FLayer

        ''' <summary>
        ''' Set once in the constructor and never reassigned, so every start, end and error entry
        ''' from an instance carries the same class name.
        ''' </summary>
        Private _logger As BRALogger

        Public Sub New()
            ' Inside the constructor, GetCurrentMethod yields the constructor itself, and its
            ' DeclaringType is this class. The logger is therefore named after KS02FLayer without
            ' a hard-coded string, even when the class is renamed.
            _logger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod.DeclaringType.Name)
        End Sub

        ''' <summary>
        ''' T000_khnjhテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T000_khnjh</returns>
        ''' <remarks>T000_khnjhテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT000khnjh() As T000_khnjh

            ' The reflected name of the running method, here SearchT000khnjh, tags the start,
            ' error and end log entries so that the three can be matched in the log.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                ' Logged inside the Try, so the METHOD_END written by the Finally below pairs with
                ' this entry even when the query fails.
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' Every Dlayer in this class is built with the same BRAConst.KS02 argument. Only
                ' the Dlayer type and the Select method called on it change from one method to the
                ' next.
                Dim lT000khnjhDLayer As New Dlayer.T000khnjhDLayer(BRAConst.KS02)

                Dim lOutBean As New T000khnjhDLayer_SelectT000khnjh01ListOut()
                ' The bean created with New on the line above is replaced by the bean the Dlayer
                ' returns, so only the returned bean's list is read.
                lOutBean = lT000khnjhDLayer.SelectT000khnjh01List()

                Dim ret As New T000_khnjh
                ' First-row rule: if T000_khnjhlist holds three rows, the row at index 0 is
                ' returned and the other two are dropped, in whatever order the Dlayer produced
                ' them. With zero rows the result is Nothing, so callers must test for Nothing
                ' before reading fields.
                If lOutBean.T000_khnjhlist.Count <> 0 Then
                    ret = lOutBean.T000_khnjhlist(0)
                Else
                    ' 零件が０件の場合はnullで返す
                    ret = Nothing
                End If
                ' A Return inside the Try still passes through the Finally below before control
                ' reaches the caller.
                Return ret

            Catch ex As BRASystemException
                ' A BRASystemException raised by the Dlayer is rethrown with a bare Throw. This
                ' keeps its own message code and stack trace, and it is not logged again here.
                Throw
            Catch ex As Exception
                ' Any other exception is logged with its details under ZZM499E first, because the
                ' exception thrown next does not carry the original as an inner exception.
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                ' Callers therefore see only BRASystemException from this method. Its code is
                ' ZZM499E for every failure that was not already a BRASystemException.
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' Runs on every exit, whether a normal return or a throw, so each METHOD_START
                ' entry gets a matching METHOD_END.
                _logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T006_cdテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T006_cd</returns>
        ''' <remarks>T006_cdテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT006cd() As List(Of T006_cd)

            ' Unlike the single-row searches, SearchT006cd hands back every row the Dlayer
            ' produced, not just the first.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' Same Dlayer construction pattern as SearchT000khnjh, with the KS02 constant
                ' passed in.
                Dim lT006cdDLayer As New Dlayer.T006cdDLayer(BRAConst.KS02)

                Dim lOutBean As New T006cdDLayer_SelectT006cd01ListOut()
                lOutBean = lT006cdDLayer.SelectT006cd01List()

                Dim ret As New List(Of T006_cd)
                ' The empty list created on the line above is discarded. The caller receives the
                ' very list object held by the bean, with no count check, so zero rows are not
                ' turned into Nothing here.
                ret = lOutBean.T006_cdlist
                ' Because no copy is made, anything the caller adds to or removes from the
                ' returned list changes that same list object.
                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                ' Error path as in SearchT000khnjh: log under ZZM499E, then throw a fresh
                ' BRASystemException without the original attached.
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                _logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T100_asnkstテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T100_asnkst</returns>
        ''' <remarks>T100_asnkstテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT100asnkst() As T100_asnkst

            ' SearchT100asnkst follows the first-row pattern of SearchT000khnjh. A
            ' BRASystemException raised below passes through untouched, and any other failure
            ' becomes ZZM499E.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                Dim lT100asnkstDLayer As New Dlayer.T100asnkstDLayer(BRAConst.KS02)

                ' Declared without New, unlike SearchT000khnjh. The variable is filled only by the
                ' Dlayer call on the next line.
                Dim lOutBean As T100asnkstDLayer_SelectT100asnkst01ListOut
                lOutBean = lT100asnkstDLayer.SelectT100asnkst01List()

                Dim ret As T100_asnkst
                ' A Count > 0 test behaves the same as the <> 0 test in SearchT000khnjh because a
                ' count cannot be negative: one or more rows yields row 0, and none yields
                ' Nothing.
                If lOutBean.T100_asnkstlist.Count > 0 Then
                    ret = lOutBean.T100_asnkstlist(0)
                Else
                    ' 零件が０件の場合はnullで返す
                    ret = Nothing
                End If
                ' Returns either the first row or Nothing. Extra rows beyond index 0 are never
                ' visible to the caller.
                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                ' The original exception survives only in this log entry. The BRASystemException
                ' thrown next carries just the ZZM499E code.
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                _logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T101_ksn1ipnテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T101_ksn1ipn</returns>
        ''' <remarks>T101_ksn1ipnテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT101ksn1ipn() As T101_ksn1ipn

            ' Single-row search over T101_ksn1ipn, built exactly like SearchT100asnkst: one Dlayer
            ' call, then a first-row pick.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                Dim lT101ksn1ipnDLayer As New Dlayer.T101ksn1ipnDLayer(BRAConst.KS02)

                Dim lOutBean As T101ksn1ipnDLayer_SelectT101ksn1ipn01ListOut
                ' Select01List takes no arguments, so any filtering or ordering of T101_ksn1ipn
                ' rows is decided inside the Dlayer.
                lOutBean = lT101ksn1ipnDLayer.SelectT101ksn1ipn01List()

                Dim ret As T101_ksn1ipn
                ' With rows present, index 0 is taken. For example, a two-row list returns only
                ' its first entry.
                If lOutBean.T101_ksn1ipnlist.Count > 0 Then
                    ret = lOutBean.T101_ksn1ipnlist(0)
                Else
                    ' 零件が０件の場合はnullで返す
                    ret = Nothing
                End If
                Return ret

            Catch ex As BRASystemException
                ' The Dlayer's own BRASystemException keeps its original code rather than being
                ' replaced with ZZM499E.
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                _logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T102_ksn2ipnテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T102_ksn2ipn</returns>
        ''' <remarks>T102_ksn2ipnテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT102ksn2ipn() As T102_ksn2ipn

            ' Single-row search over T102_ksn2ipn using the same first-row rule as the other
            ' ksn-ipn searches.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                Dim lT102ksn2ipnDLayer As New Dlayer.T102ksn2ipnDLayer(BRAConst.KS02)

                Dim lOutBean As T102ksn2ipnDLayer_SelectT102ksn2ipn01ListOut
                ' The Dlayer is created fresh for this call and is not kept after the method
                ' returns.
                lOutBean = lT102ksn2ipnDLayer.SelectT102ksn2ipn01List()

                Dim ret As T102_ksn2ipn
                ' Zero rows leads to the Nothing branch below, so callers cannot tell an empty
                ' table from a missing row.
                If lOutBean.T102_ksn2ipnlist.Count > 0 Then
                    ret = lOutBean.T102_ksn2ipnlist(0)
                Else
                    ' 零件が０件の場合はnullで返す
                    ret = Nothing
                End If
                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' Runs after the Return value has been fixed, so logging here cannot change what
                ' the caller receives.
                _logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T103_ksn3ipnテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T103_ksn3ipn</returns>
        ''' <remarks>T103_ksn3ipnテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT103ksn3ipn() As T103_ksn3ipn

            ' Single-row search over T103_ksn3ipn, with the same logging and exception wrapping as
            ' SearchT101ksn1ipn.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                Dim lT103ksn3ipnDLayer As New Dlayer.T103ksn3ipnDLayer(BRAConst.KS02)

                Dim lOutBean As T103ksn3ipnDLayer_SelectT103ksn3ipn01ListOut
                ' The returned bean replaces the unassigned variable declared above. Its list is
                ' then read once.
                lOutBean = lT103ksn3ipnDLayer.SelectT103ksn3ipn01List()

                Dim ret As T103_ksn3ipn
                ' One or more rows gives row 0. An empty list gives Nothing through the Else
                ' branch.
                If lOutBean.T103_ksn3ipnlist.Count > 0 Then
                    ret = lOutBean.T103_ksn3ipnlist(0)
                Else
                    ' 零件が０件の場合はnullで返す
                    ret = Nothing
                End If
                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                ' Logged here because this is the only place the original exception's details are
                ' written before the ZZM499E wrapper hides them.
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                _logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function


        ''' <summary>
        ''' T104_ksn4ipnテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T104_ksn4ipn</returns>
        ''' <remarks>T104_ksn4ipnテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT104ksn4ipn() As T104_ksn4ipn

            ' Single-row search over T104_ksn4ipn, the last of the four ksn-ipn variants, which
            ' differ only in table and Dlayer type.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                Dim lT104ksn4ipnDLayer As New Dlayer.T104ksn4ipnDLayer(BRAConst.KS02)

                Dim lOutBean As T104ksn4ipnDLayer_SelectT104ksn4ipn01ListOut
                ' No input bean is passed, so the Dlayer decides which T104_ksn4ipn rows come
                ' back.
                lOutBean = lT104ksn4ipnDLayer.SelectT104ksn4ipn01List()

                Dim ret As T104_ksn4ipn
                ' First-row pick: for example, a list of four rows yields the first one only.
                If lOutBean.T104_ksn4ipnlist.Count > 0 Then
                    ret = lOutBean.T104_ksn4ipnlist(0)
                Else
                    ' 零件が０件の場合はnullで返す
                    ret = Nothing
                End If
                Return ret

            Catch ex As BRASystemException
                ' A bare Throw keeps the Dlayer's own BRASystemException and its stack trace
                ' intact.
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                _logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T109_ksn1fdsnテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T109_ksn1fdsn</returns>
        ''' <remarks>T109_ksn1fdsnテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT109ksn1fdsn() As T109_ksn1fdsn

            ' Single-row search over T109_ksn1fdsn, built on the same first-row pattern as the
            ' ksn-ipn methods.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                Dim lT109ksn1fdsnDLayer As New Dlayer.T109ksn1fdsnDLayer(BRAConst.KS02)

                Dim lOutBean As T109ksn1fdsnDLayer_SelectT109ksn1fdsn01ListOut
                ' The output bean's T109_ksn1fdsnlist is the only part of the result used below.
                lOutBean = lT109ksn1fdsnDLayer.SelectT109ksn1fdsn01List()

                Dim ret As T109_ksn1fdsn
                ' Any count above zero selects index 0. A count of zero returns Nothing.
                If lOutBean.T109_ksn1fdsnlist.Count > 0 Then
                    ret = lOutBean.T109_ksn1fdsnlist(0)
                Else
                    ' 零件が０件の場合はnullで返す
                    ret = Nothing
                End If
                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' Writes METHOD_END whether the method returned a row, returned Nothing or threw.
                _logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T110_ksn2fdsnテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T110_ksn2fdsn</returns>
        ''' <remarks>T110_ksn2fdsnテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT110ksn2fdsn() As T110_ksn2fdsn

            ' Single-row search over T110_ksn2fdsn, with the same first-row rule as
            ' SearchT109ksn1fdsn.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                Dim lT110ksn2fdsnDLayer As New Dlayer.T110ksn2fdsnDLayer(BRAConst.KS02)

                Dim lOutBean As T110ksn2fdsnDLayer_SelectT110ksn2fdsn01ListOut
                ' The Dlayer call runs inside the Try, so its failures reach the two Catch clauses
                ' below.
                lOutBean = lT110ksn2fdsnDLayer.SelectT110ksn2fdsn01List()

                Dim ret As T110_ksn2fdsn
                ' With rows present, index 0 is returned. For example, with three rows the second
                ' and third are ignored.
                If lOutBean.T110_ksn2fdsnlist.Count > 0 Then
                    ret = lOutBean.T110_ksn2fdsnlist(0)
                Else
                    ' 零件が０件の場合はnullで返す
                    ret = Nothing
                End If
                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                _logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T111_ksn3fdsnテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T111_ksn3fdsn</returns>
        ''' <remarks>T111_ksn3fdsnテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT111ksn3fdsn() As T111_ksn3fdsn

            ' Single-row search over T111_ksn3fdsn, built like the other fdsn searches.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                Dim lT111ksn3fdsnDLayer As New Dlayer.T111ksn3fdsnDLayer(BRAConst.KS02)

                Dim lOutBean As T111ksn3fdsnDLayer_SelectT111ksn3fdsn01ListOut
                ' Takes no parameters, so any selection of rows is fixed inside the Dlayer.
                lOutBean = lT111ksn3fdsnDLayer.SelectT111ksn3fdsn01List()

                Dim ret As T111_ksn3fdsn
                ' Zero rows falls through to Nothing. Otherwise the first list entry is the
                ' result.
                If lOutBean.T111_ksn3fdsnlist.Count > 0 Then
                    ret = lOutBean.T111_ksn3fdsnlist(0)
                Else
                    ' 零件が０件の場合はnullで返す
                    ret = Nothing
                End If
                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                _logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function


        ''' <summary>
        ''' T112_ksn4fdsnテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T112_ksn4fdsn</returns>
        ''' <remarks>T112_ksn4fdsnテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT112ksn4fdsn() As T112_ksn4fdsn

            ' Single-row search over T112_ksn4fdsn, the last of the four fdsn variants.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                Dim lT112ksn4fdsnDLayer As New Dlayer.T112ksn4fdsnDLayer(BRAConst.KS02)

                Dim lOutBean As T112ksn4fdsnDLayer_SelectT112ksn4fdsn01ListOut
                ' The returned bean supplies the list checked on the next statement.
                lOutBean = lT112ksn4fdsnDLayer.SelectT112ksn4fdsn01List()

                Dim ret As T112_ksn4fdsn
                ' First-row rule: if the Dlayer returns rows, index 0 wins. Otherwise the result
                ' is Nothing.
                If lOutBean.T112_ksn4fdsnlist.Count > 0 Then
                    ret = lOutBean.T112_ksn4fdsnlist(0)
                Else
                    ' 零件が０件の場合はnullで返す
                    ret = Nothing
                End If
                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                _logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T113_fdsnuwkテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T113_fdsnuwk</returns>
        ''' <remarks>T113_fdsnuwkテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT113fdsnuwk() As List(Of T113_fdsnuwk)

            ' Returns the whole T113_fdsnuwk row list rather than a single row, like SearchT006cd.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                Dim lT113fdsnuwkDLayer As New Dlayer.T113fdsnuwkDLayer(BRAConst.KS02)

                Dim lOutBean As T113fdsnuwkDLayer_SelectT113fdsnuwk01ListOut
                ' The out bean's list is handed on directly, with no count check or first-row
                ' selection.
                lOutBean = lT113fdsnuwkDLayer.SelectT113fdsnuwk01List()

                ' The list reference is returned as is. An empty list stays an empty list, and the
                ' caller shares the object held by the bean.
                Dim ret As List(Of T113_fdsnuwk) = lOutBean.T113_fdsnuwklist()
                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                _logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T105_ksn1ngyテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T105_ksn1ngy</returns>
        ''' <remarks>T105_ksn1ngyテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT105ksn1ngy() As T105_ksn1ngy

            ' Single-row search over T105_ksn1ngy, using the same first-row rule as the ksn-ipn
            ' and ksn-fdsn searches.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                Dim lT105ksn1ngyDLayer As New Dlayer.T105ksn1ngyDLayer(BRAConst.KS02)

                Dim lOutBean As T105ksn1ngyDLayer_SelectT105ksn1ngy01ListOut
                ' The Dlayer call is the only data access in this method, and its result bean is
                ' used once.
                lOutBean = lT105ksn1ngyDLayer.SelectT105ksn1ngy01List()

                Dim ret As T105_ksn1ngy
                ' Index 0 of T105_ksn1ngylist is taken when the count is positive. An empty list
                ' yields Nothing.
                If lOutBean.T105_ksn1ngylist.Count > 0 Then
                    ret = lOutBean.T105_ksn1ngylist(0)
                Else
                    ' 零件が０件の場合はnullで返す
                    ret = Nothing
                End If
                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                _logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T106_ksn2ngyテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T106_ksn2ngy</returns>
        ''' <remarks>T106_ksn2ngyテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT106ksn2ngy() As T106_ksn2ngy

            ' Single-row search over T106_ksn2ngy, built the same way as SearchT105ksn1ngy.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                Dim lT106ksn2ngyDLayer As New Dlayer.T106ksn2ngyDLayer(BRAConst.KS02)

                Dim lOutBean As T106ksn2ngyDLayer_SelectT106ksn2ngy01ListOut
                ' Failures here are logged under ZZM499E unless they are already
                ' BRASystemException.
                lOutBean = lT106ksn2ngyDLayer.SelectT106ksn2ngy01List()

                Dim ret As T106_ksn2ngy
                ' A count of zero returns Nothing. Otherwise only the first row of the list is
                ' returned.
                If lOutBean.T106_ksn2ngylist.Count > 0 Then
                    ret = lOutBean.T106_ksn2ngylist(0)
                Else
                    ' 零件が０件の場合はnullで返す
                    ret = Nothing
                End If
                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                _logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T107_ksn3ngyテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T107_ksn3ngy</returns>
        ''' <remarks>T107_ksn3ngyテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT107ksn3ngy() As T107_ksn3ngy

            ' Single-row search over T107_ksn3ngy, following the ksn-ngy pattern.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                Dim lT107ksn3ngyDLayer As New Dlayer.T107ksn3ngyDLayer(BRAConst.KS02)

                Dim lOutBean As T107ksn3ngyDLayer_SelectT107ksn3ngy01ListOut
                ' The bean returned here replaces the variable declared without New above.
                lOutBean = lT107ksn3ngyDLayer.SelectT107ksn3ngy01List()

                Dim ret As T107_ksn3ngy
                ' First-row pick: with two rows present, the second is dropped.
                If lOutBean.T107_ksn3ngylist.Count > 0 Then
                    ret = lOutBean.T107_ksn3ngylist(0)
                Else
                    ' 零件が０件の場合はnullで返す
                    ret = Nothing
                End If
                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                _logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function


        ''' <summary>
        ''' T108_ksn4ngyテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T108_ksn4ngy</returns>
        ''' <remarks>T108_ksn4ngyテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT108ksn4ngy() As T108_ksn4ngy

            ' Single-row search over T108_ksn4ngy, the last of the four ksn-ngy variants.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                Dim lT108ksn4ngyDLayer As New Dlayer.T108ksn4ngyDLayer(BRAConst.KS02)

                Dim lOutBean As T108ksn4ngyDLayer_SelectT108ksn4ngy01ListOut
                ' No argument is passed, so the set of rows depends entirely on the Dlayer's
                ' query.
                lOutBean = lT108ksn4ngyDLayer.SelectT108ksn4ngy01List()

                Dim ret As T108_ksn4ngy
                ' Positive count gives index 0. Zero gives Nothing, which callers must guard
                ' against.
                If lOutBean.T108_ksn4ngylist.Count > 0 Then
                    ret = lOutBean.T108_ksn4ngylist(0)
                Else
                    ' 零件が０件の場合はnullで返す
                    ret = Nothing
                End If
                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                _logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T114_gnkssnテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T114_gnkssn</returns>
        ''' <remarks>T114_gnkssnテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT114gnkssn() As List(Of T114_gnkssn)

            ' Returns the whole T114_gnkssn list. The Dlayer type here is spelled
            ' T114gnkssnDlayer, with a lowercase l.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' Constructed with the same KS02 constant as every other Dlayer in this class.
                Dim lT114gnkssnDlayer As New Dlayer.T114gnkssnDlayer(BRAConst.KS02)

                Dim lOutBean As T114gnkssnDlayer_SelectT114gnkssn01ListOut
                lOutBean = lT114gnkssnDlayer.SelectT114gnkssn01List()

                ' Hands back the bean's list object unchanged and unchecked. Zero rows come back
                ' as whatever list the bean holds, not as Nothing.
                Dim ret As List(Of T114_gnkssn) = lOutBean.T114_gnkssnlist()
                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                _logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T118_jdychuwkテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T118_jdychuwk</returns>
        ''' <remarks>T118_jdychuwkテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT118jdychuwk() As T118_jdychuwk

            ' Single-row search over T118_jdychuwk, using the first-row rule of the earlier
            ' searches.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                Dim lT118jdychuwkDLayer As New Dlayer.T118jdychuwkDLayer(BRAConst.KS02)

                Dim lOutBean As T118jdychuwkDLayer_SelectT118jdychuwk01ListOut
                ' The result bean is used only for its list on the next statement.
                lOutBean = lT118jdychuwkDLayer.SelectT118jdychuwk01List()

                Dim ret As T118_jdychuwk
                ' One or more rows returns the first row. None returns Nothing.
                If lOutBean.T118_jdychuwklist.Count > 0 Then
                    ret = lOutBean.T118_jdychuwklist(0)
                Else
                    ' 零件が０件の場合はnullで返す
                    ret = Nothing
                End If
                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                _logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function
        ''' <summary>
        ''' T119_uragkngkテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T119_uragkngk</returns>
        ''' <remarks>T119_uragkngkテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT119uragkngk() As T119_uragkngk

            ' Same first-row result as SearchT118jdychuwk, but ret starts as Nothing and is
            ' overwritten only when a row exists, so no Else branch is needed.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try

                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' T119_uragkngkデータレイヤー
                Dim lT119_uragkngkDLayer As New Dlayer.T119uragkngkDLayer(BRAConst.KS02)

                ' 条件はすべてがマッチのため、なし
                Dim lOutBean As T119uragkngkDLayer_SelectT119uragkngk01ListOut = lT119_uragkngkDLayer.SelectT119uragkngk01List()

                ' Starting at Nothing means the empty-list case returns Nothing without any
                ' further assignment.
                Dim ret As T119_uragkngk = Nothing

                ' レコードが見つかった場合
                If lOutBean.T119_uragkngklist.Count > 0 Then
                    ' Item(0) is the same element as indexing with (0). It is reached only when
                    ' the count check passed, so it cannot be out of range.
                    ret = lOutBean.T119_uragkngklist.Item(0)
                End If

                ' Returns either the first row or the initial Nothing. METHOD_END is logged by the
                ' Finally after this.
                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T120_sirkngkテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T120_sirkngk</returns>
        ''' <remarks>T120_sirkngkテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT120sirkngk() As T120_sirkngk

            ' Single-row search over T120_sirkngk, built exactly like SearchT119uragkngk.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try

                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' T120_sirkngkデータレイヤー
                Dim lT120_sirkngkDLayer As New Dlayer.T120sirkngkDLayer(BRAConst.KS02)

                ' 条件はすべてがマッチのため、なし
                Dim lOutBean As T120sirkngkDLayer_SelectT120sirkngk01ListOut = lT120_sirkngkDLayer.SelectT120sirkngk01List()

                ' Nothing is the default answer. It survives when the Dlayer returns an empty
                ' list.
                Dim ret As T120_sirkngk = Nothing

                ' レコードが見つかった場合
                If lOutBean.T120_sirkngklist.Count > 0 Then
                    ' Only reached with at least one row. For example, with five rows the first is
                    ' returned and four are ignored.
                    ret = lOutBean.T120_sirkngklist.Item(0)
                End If

                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function


        ''' <summary>
        ''' T207_snkknrテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T207_snkknr</returns>
        ''' <remarks>T207_snkknrテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT207snkknr() As T207_snkknr

            ' Single-row search over T207_snkknr. The bean and Dlayer variables are declared
            ' outside the Try, but nothing in the Catch or Finally reads them.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' The bean built here is replaced by the Dlayer's result inside the Try and is never
            ' read before that.
            Dim lOutBean As New T207snkknrDLayer_SelectT207snkknr01ListOut()
            ' Starts as Nothing and is assigned inside the Try, so a failure in the Dlayer
            ' constructor still lands in the Catch clauses.
            Dim lT207_snkknrDLayer As Dlayer.T207snkknrDLayer = Nothing

            Try

                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' T207_snkknrデータレイヤー
                lT207_snkknrDLayer = New Dlayer.T207snkknrDLayer(BRAConst.KS02)


                ' The Dlayer's bean replaces the one constructed at declaration.
                lOutBean = lT207_snkknrDLayer.SelectT207snkknr01List()

                Dim ret As T207_snkknr = Nothing

                ' レコードが見つかった場合
                If lOutBean.T207_snkknrlist.Count > 0 Then
                    ' Taken only when the list has rows. Otherwise ret keeps its initial Nothing.
                    ret = lOutBean.T207_snkknrlist.Item(0)
                End If

                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T200_snkb1テーブルから情報を取得する
        ''' </summary>
        ''' <returns>T200_snkb1</returns>
        ''' <remarks>T200_snkb1テーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT200snkb1() As List(Of T200_snkb1)

            ' Returns the full T200_snkb1 list, like SearchT006cd, with the first-row logic not
            ' applied.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' Qualified as Bean.T200snkb1DLayer_SelectT200snkb101ListOut. It starts as Nothing
            ' until the Dlayer call fills it.
            Dim lOutBean As Bean.T200snkb1DLayer_SelectT200snkb101ListOut = Nothing
            Dim lT200_snkb1DLayer As Dlayer.T200snkb1DLayer = Nothing

            Try

                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' T200_snkb1データレイヤー
                lT200_snkb1DLayer = New Dlayer.T200snkb1DLayer(BRAConst.KS02)

                ' If this call throws, lOutBean stays Nothing, but nothing reads it on the error
                ' path.
                lOutBean = lT200_snkb1DLayer.SelectT200snkb101List()

                ' The bean's list is returned directly, so the caller gets that list object and an
                ' empty result is not converted to Nothing.
                Dim ret As List(Of T200_snkb1) = lOutBean.T200_snkb1list

                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function


        ''' <summary>
        ''' T201_snkb2テーブルから情報を取得する
        ''' </summary>
        ''' <returns>T201_snkb2</returns>
        ''' <remarks>T201_snkb2テーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT201snkb2() As T201_snkb2

            ' Single-row search over T201_snkb2, declaring the Dlayer variable before the Try and
            ' the bean inside it.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim lT201_snkb2DLayer As Dlayer.T201snkb2DLayer = Nothing

            Try

                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' T201_snkb2データレイヤー
                lT201_snkb2DLayer = New Dlayer.T201snkb2DLayer(BRAConst.KS02)


                ' The bean is declared and filled in one statement from the Dlayer result.
                Dim lOutBean As T201snkb2DLayer_SelectT201snkb201ListOut = lT201_snkb2DLayer.SelectT201snkb201List()

                ' Nothing remains the result unless the count check below finds a row.
                Dim ret As T201_snkb2 = Nothing

                ' レコードが見つかった場合
                If lOutBean.T201_snkb2list.Count > 0 Then
                    ' First-row pick from T201_snkb2list. For example, three rows return the first
                    ' only.
                    ret = lOutBean.T201_snkb2list.Item(0)
                End If

                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T202_synkngksytkngkテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T202_synkngksytkngk</returns>
        ''' <remarks>T202_synkngksytkngkテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT202synkngksytkngk() As T202_synkngksytkngk

            ' Single-row search over T202_synkngksytkngk, with both the Dlayer and bean variables
            ' declared before the Try.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim lT202_synkngksytkngkDLayer As Dlayer.T202synkngksytkngkDLayer = Nothing
            ' This freshly built bean is discarded when the Dlayer result is assigned inside the
            ' Try.
            Dim lOutBean As New Bean.T202synkngksytkngkDLayer_SelectT202synkngksytkngk01ListOut()

            Try

                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' T202_synkngksytkngkデータレイヤー
                lT202_synkngksytkngkDLayer = New Dlayer.T202synkngksytkngkDLayer(BRAConst.KS02)

                ' The returned bean's T202_synkngksytkngklist is the only thing read afterwards.
                lOutBean = lT202_synkngksytkngkDLayer.SelectT202synkngksytkngk01List()

                Dim ret As T202_synkngksytkngk = Nothing

                ' レコードが見つかった場合
                If lOutBean.T202_synkngksytkngklist.Count > 0 Then
                    ' Index 0 is returned when at least one row exists. Otherwise the Nothing
                    ' assigned above stays.
                    ret = lOutBean.T202_synkngksytkngklist.Item(0)
                End If

                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T203_sytkj1テーブルから情報を取得する
        ''' </summary>
        ''' <returns>T203_sytkj1</returns>
        ''' <remarks>T203_sytkj1テーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT203sytkj1() As T203_sytkj1

            ' Single-row search over T203_sytkj1, with the same layout as SearchT207snkknr.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim lOutBean As New T203sytkj1DLayer_SelectT203sytkj101ListOut()
            Dim lT203_sytkj1DLayer As Dlayer.T203sytkj1DLayer = Nothing

            Try

                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' T203_sytkj1データレイヤー
                lT203_sytkj1DLayer = New Dlayer.T203sytkj1DLayer(BRAConst.KS02)

                ' The Dlayer result replaces the placeholder bean created at declaration.
                lOutBean = lT203_sytkj1DLayer.SelectT203sytkj101List()

                Dim ret As T203_sytkj1 = Nothing

                ' レコードが見つかった場合
                If lOutBean.T203_sytkj1list.Count > 0 Then
                    ' With rows present the first one is chosen. An empty list leaves the result
                    ' at Nothing.
                    ret = lOutBean.T203_sytkj1list.Item(0)
                End If

                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T204_sytkj2テーブルから情報を取得する
        ''' </summary>
        ''' <returns>T204_sytkj2</returns>
        ''' <remarks>T204_sytkj2テーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT204sytkj2() As T204_sytkj2

            ' Single-row search over T204_sytkj2, mirroring SearchT203sytkj1 for the second table
            ' of that pair.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim lOutBean As New T204sytkj2DLayer_SelectT204sytkj201ListOut()
            Dim lT204_sytkj2DLayer As Dlayer.T204sytkj2DLayer = Nothing

            Try

                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' T204_sytkj2データレイヤー
                lT204_sytkj2DLayer = New Dlayer.T204sytkj2DLayer(BRAConst.KS02)

                ' Runs inside the Try, so any exception here goes through the BRASystemException
                ' check first and then the general Catch.
                lOutBean = lT204_sytkj2DLayer.SelectT204sytkj201List()

                Dim ret As T204_sytkj2 = Nothing

                ' レコードが見つかった場合
                If lOutBean.T204_sytkj2list.Count > 0 Then
                    ' First-row rule: for example, two rows in T204_sytkj2list give back only the
                    ' first.
                    ret = lOutBean.T204_sytkj2list.Item(0)
                End If

                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function


        ''' <summary>
        ''' T211_snkb2sytmsテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T211_snkb2sytms</returns>
        ''' <remarks>T211_snkb2sytmsテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT211snkb2sytms() As List(Of T211_snkb2sytms)

            ' Returns the full T211_snkb2sytms list through the 02 variant of the Dlayer's select
            ' method.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim lT211_snkb2sytmsDLayer As Dlayer.T211snkb2sytmsDLayer = Nothing
            Dim lOutBean As New T211snkb2sytmsDLayer_SelectT211snkb2sytms02ListOut()

            Try

                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' T211_snkb2sytmsデータレイヤー
                lT211_snkb2sytmsDLayer = New Dlayer.T211snkb2sytmsDLayer(BRAConst.KS02)

                ' This calls SelectT211snkb2sytms02List, not an 01 method. The Dlayer decides what
                ' rows that select returns.
                lOutBean = lT211_snkb2sytmsDLayer.SelectT211snkb2sytms02List()

                ' Returned as the same list object the bean holds, with no count test, so an empty
                ' list is passed on as is.
                Dim ret As List(Of T211_snkb2sytms) = lOutBean.T211_snkb2sytmslist

                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function


        ''' <summary>
        ''' T212_snkb2jgsmsテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T212_snkb2jgsms</returns>
        ''' <remarks>T212_snkb2jgsmsテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT212snkb2jgsms() As List(Of T212_snkb2jgsms)

            ' Returns the full T212_snkb2jgsms list, built the same way as SearchT211snkb2sytms.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim lT212_snkb2jgsmsDLayer As Dlayer.T212snkb2jgsmsDLayer = Nothing
            Dim lOutBean As New T212snkb2jgsmsDLayer_SelectT212snkb2jgsms02ListOut()

            Try

                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' T212_snkb2jgsmsデータレイヤー
                lT212_snkb2jgsmsDLayer = New Dlayer.T212snkb2jgsmsDLayer(BRAConst.KS02)

                ' Again the 02 select method of the Dlayer is used. No arguments are passed.
                lOutBean = lT212_snkb2jgsmsDLayer.SelectT212snkb2jgsms02List()

                ' The caller shares this list object with the now-discarded bean. No first-row
                ' selection or empty check is applied.
                Dim ret As List(Of T212_snkb2jgsms) = lOutBean.T212_snkb2jgsmslist

                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T213_sytkj2fysmsテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T213_sytkj2fysms</returns>
        ''' <remarks>T213_sytkj2fysmsテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT213sytkj2fysms() As List(Of T213_sytkj2fysms)

            ' Returns the full T213_sytkj2fysms list, following the list pattern of
            ' SearchT212snkb2jgsms.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim lT213_sytkj2fysmsDLayer As Dlayer.T213sytkj2fysmsDLayer = Nothing
            Dim lOutBean As New T213sytkj2fysmsDLayer_SelectT213sytkj2fysms02ListOut()

            Try

                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' T213_sytkj2fysmsデータレイヤー
                lT213_sytkj2fysmsDLayer = New Dlayer.T213sytkj2fysmsDLayer(BRAConst.KS02)

                ' Uses the 02 select method, so any filtering or ordering comes from the Dlayer.
                lOutBean = lT213_sytkj2fysmsDLayer.SelectT213sytkj2fysms02List()

                ' An empty result is returned as the bean's list, not as Nothing, unlike the
                ' single-row searches.
                Dim ret As List(Of T213_sytkj2fysms) = lOutBean.T213_sytkj2fysmslist

                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T205_snkb41テーブルから情報を取得する
        ''' </summary>
        ''' <returns>T205_snkb41</returns>
        ''' <remarks>T205_snkb41テーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT205snkb41() As T205_snkb41

            ' Single-row search over T205_snkb41, built like SearchT202synkngksytkngk.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim lT205_snkb41DLayer As Dlayer.T205snkb41DLayer = Nothing
            Dim lOutBean As New Bean.T205snkb41DLayer_SelectT205snkb4101ListOut()

            Try

                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' T205_snkb41データレイヤー
                lT205_snkb41DLayer = New Dlayer.T205snkb41DLayer(BRAConst.KS02)

                ' The Dlayer's bean replaces the one created before the Try.
                lOutBean = lT205_snkb41DLayer.SelectT205snkb4101List()

                Dim ret As T205_snkb41 = Nothing

                ' レコードが見つかった場合
                If lOutBean.T205_snkb41list.Count > 0 Then
                    ' Only the first of any returned rows is kept. Zero rows leave ret at Nothing.
                    ret = lOutBean.T205_snkb41list.Item(0)
                End If

                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T206_snkb42テーブルから情報を取得する
        ''' </summary>
        ''' <returns>T206_snkb42</returns>
        ''' <remarks>T206_snkb42テーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT206snkb42() As T206_snkb42

            ' Single-row search over T206_snkb42, the companion of SearchT205snkb41.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim lT206_snkb42DLayer As Dlayer.T206snkb42DLayer = Nothing
            Dim lOutBean As New Bean.T206snkb42DLayer_SelectT206snkb4201ListOut()

            Try

                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' T206_snkb42データレイヤー
                lT206_snkb42DLayer = New Dlayer.T206snkb42DLayer(BRAConst.KS02)

                ' No input is passed, so the Dlayer alone determines which rows come back.
                lOutBean = lT206_snkb42DLayer.SelectT206snkb4201List()

                Dim ret As T206_snkb42 = Nothing

                ' レコードが見つかった場合
                If lOutBean.T206_snkb42list.Count > 0 Then
                    ' Index 0 is returned when the count is positive. For example, four rows yield
                    ' the first.
                    ret = lOutBean.T206_snkb42list.Item(0)
                End If

                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T208_snkb3テーブルから情報を取得する
        ''' </summary>
        ''' <returns>T208_snkb3</returns>
        ''' <remarks>T208_snkb3テーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT208snkb3() As T208_snkb3

            ' Single-row search over T208_snkb3, declaring the Dlayer and bean inside the Try as
            ' SearchT119uragkngk does.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try

                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' T208_snkb3データレイヤー
                Dim lT208_snkb3DLayer As New Dlayer.T208snkb3DLayer(BRAConst.KS02)

                ' The bean is created by the Dlayer call itself. No placeholder instance is built
                ' first.
                Dim lOutBean As Bean.T208snkb3DLayer_SelectT208snkb301ListOut = lT208_snkb3DLayer.SelectT208snkb301List()

                Dim ret As T208_snkb3 = Nothing

                ' レコードが見つかった場合
                If lOutBean.T208_snkb3list.Count > 0 Then
                    ' Reached only with at least one row. The first element becomes the result.
                    ret = lOutBean.T208_snkb3list.Item(0)
                End If

                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T209_snkb3kbksms1テーブルから情報を取得する
        ''' </summary>
        ''' <returns>T209_snkb3kbksms1</returns>
        ''' <remarks>T209_snkb3kbksms1テーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT209snkb3kbksms1() As T209_snkb3kbksms1

            ' Single-row search over T209_snkb3kbksms1, declaring the variables before the Try.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim lT209_snkb3kbksms1DLayer As Dlayer.T209snkb3kbksms1DLayer = Nothing
            Dim lOutBean As New Bean.T209snkb3kbksms1DLayer_SelectT209snkb3kbksms101ListOut()

            Try

                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' T209_snkb3kbksms1データレイヤー
                lT209_snkb3kbksms1DLayer = New Dlayer.T209snkb3kbksms1DLayer(BRAConst.KS02)

                ' The Dlayer result replaces the empty bean from the declaration.
                lOutBean = lT209_snkb3kbksms1DLayer.SelectT209snkb3kbksms101List()

                Dim ret As T209_snkb3kbksms1 = Nothing

                ' レコードが見つかった場合
                If lOutBean.T209_snkb3kbksms1list.Count > 0 Then
                    ' First-row pick: any rows after index 0 in T209_snkb3kbksms1list are ignored.
                    ret = lOutBean.T209_snkb3kbksms1list.Item(0)
                End If

                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T210_snkb3fhyテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T210_snkb3fhy</returns>
        ''' <remarks>T210_snkb3fhyテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT210snkb3fhy() As T210_snkb3fhy

            ' Single-row search over T210_snkb3fhy, with the same structure as
            ' SearchT209snkb3kbksms1.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim lT210_snkb3fhyDLayer As Dlayer.T210snkb3fhyDLayer = Nothing
            Dim lOutBean As New Bean.T210snkb3fhyDLayer_SelectT210snkb3fhy01ListOut()

            Try

                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' T210_snkb3fhyデータレイヤー
                lT210_snkb3fhyDLayer = New Dlayer.T210snkb3fhyDLayer(BRAConst.KS02)

                ' The returned bean's list drives the count check below.
                lOutBean = lT210_snkb3fhyDLayer.SelectT210snkb3fhy01List()

                Dim ret As T210_snkb3fhy = Nothing

                ' レコードが見つかった場合
                If lOutBean.T210_snkb3fhylist.Count > 0 Then
                    ' If the list has rows, the first is returned. Otherwise Nothing goes back to
                    ' the caller.
                    ret = lOutBean.T210_snkb3fhylist.Item(0)
                End If

                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T214_snkb3kbksms21テーブルから情報を取得する
        ''' </summary>
        ''' <returns>T214_snkb3kbksms21</returns>
        ''' <remarks>T214_snkb3kbksms21テーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT214snkb3kbksms21() As List(Of T214_snkb3kbksms21)

            ' Returns the full T214_snkb3kbksms21 list through the Dlayer's 02 select method.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim lT214_snkb3kbksms21DLayer As Dlayer.T214snkb3kbksms21DLayer = Nothing
            Dim lOutBean As New T214snkb3kbksms21DLayer_SelectT214snkb3kbksms2102ListOut()

            Try

                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' T214_snkb3kbksms21データレイヤー
                lT214_snkb3kbksms21DLayer = New Dlayer.T214snkb3kbksms21DLayer(BRAConst.KS02)

                ' The 02 select method takes no arguments, so the row set is fixed by the Dlayer.
                lOutBean = lT214_snkb3kbksms21DLayer.SelectT214snkb3kbksms2102List()

                ' Passed back as the bean's own list, with no count test, so zero rows yield an
                ' empty list, not Nothing.
                Dim ret As List(Of T214_snkb3kbksms21) = lOutBean.T214_snkb3kbksms21list

                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T215_snkb3kbksms22テーブルから情報を取得する
        ''' </summary>
        ''' <returns>T215_snkb3kbksms22</returns>
        ''' <remarks>T215_snkb3kbksms22テーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT215snkb3kbksms22() As List(Of T215_snkb3kbksms22)

            ' Returns the full T215_snkb3kbksms22 list, built like SearchT214snkb3kbksms21.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim lT215_snkb3kbksms22DLayer As Dlayer.T215snkb3kbksms22DLayer = Nothing
            Dim lOutBean As New T215snkb3kbksms22DLayer_SelectT215snkb3kbksms2202ListOut()

            Try

                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' T215_snkb3kbksms22データレイヤー
                lT215_snkb3kbksms22DLayer = New Dlayer.T215snkb3kbksms22DLayer(BRAConst.KS02)

                ' The 02 select method is used here as well.
                lOutBean = lT215_snkb3kbksms22DLayer.SelectT215snkb3kbksms2202List()

                ' The same list object the bean holds is returned. The caller should treat an
                ' empty list as "no rows".
                Dim ret As List(Of T215_snkb3kbksms22) = lOutBean.T215_snkb3kbksms22list

                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function


        ''' <summary>
        ''' T217_snkb2fyszkmsテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T217_snkb2fyszkms</returns>
        ''' <remarks>T217_snkb2fyszkmsテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT217snkb2fyszkms() As List(Of T217_snkb2fyszkms)

            ' Returns the full T217_snkb2fyszkms list using the 01 select method.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim lT217_snkb2fyszkmsDLayer As Dlayer.T217snkb2fyszkmsDLayer = Nothing
            Dim lOutBean As New T217snkb2fyszkmsDLayer_SelectT217snkb2fyszkms01ListOut()

            Try

                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' T217_snkb2fyszkmsデータレイヤー
                lT217_snkb2fyszkmsDLayer = New Dlayer.T217snkb2fyszkmsDLayer(BRAConst.KS02)

                ' Here the 01 select method is used, not the 02 method used by the neighbouring
                ' list searches.
                lOutBean = lT217_snkb2fyszkmsDLayer.SelectT217snkb2fyszkms01List()

                ' The bean property is spelled T217_snkb2fyszkmsList, with a capital L. Its list
                ' object is returned unchanged.
                Dim ret As List(Of T217_snkb2fyszkms) = lOutBean.T217_snkb2fyszkmsList

                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function


        ''' <summary>
        ''' T216_sytkj1jsnhknmsテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T216_sytkj1jsnhknms</returns>
        ''' <remarks>T216_sytkj1jsnhknmsテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT216sytkj1jsnhknms() As List(Of T216_sytkj1jsnhknms)

            ' Returns the full T216_sytkj1jsnhknms list through the 02 select method.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim lT216_sytkj1jsnhknmsDLayer As Dlayer.T216sytkj1jsnhknmsDLayer = Nothing
            Dim lOutBean As New T216sytkj1jsnhknmsDLayer_SelectT216sytkj1jsnhknms02ListOut()

            Try

                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' T216_sytkj1jsnhknmsデータレイヤー
                lT216_sytkj1jsnhknmsDLayer = New Dlayer.T216sytkj1jsnhknmsDLayer(BRAConst.KS02)

                ' No argument is passed, so any selection of T216 rows is made inside the Dlayer.
                lOutBean = lT216_sytkj1jsnhknmsDLayer.SelectT216sytkj1jsnhknms02List()

                ' Returned as is, with no check for empty, in the same way as the other list
                ' searches.
                Dim ret As List(Of T216_sytkj1jsnhknms) = lOutBean.T216_sytkj1jsnhknmslist

                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T222_sytkj1seimeihokenmeisaiテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T222_sytkj1seimeihokenmeisai</returns>
        ''' <remarks>T222_sytkj1seimeihokenmeisaiテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT222sytkj1jsnhknms() As List(Of T222_sytkj1seimeihokenmeisai)

            ' SearchT222sytkj1jsnhknms returns a T222_sytkj1seimeihokenmeisai list even though its
            ' name matches the T216 search. Callers pick it by this exact name.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim lT222_sytkj1seimeihokenmeisaiDLayer As Dlayer.T222sytkj1seimeihokenmeisaiDLayer = Nothing
            Dim lOutBean As New T222sytkj1seimeihokenmeisaiDLayer_SelectT222sytkj1seimeihokenmeisai02ListOut()

            Try

                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' T222_sytkj1seimeihokenmeisaiデータレイヤー
                lT222_sytkj1seimeihokenmeisaiDLayer = New Dlayer.T222sytkj1seimeihokenmeisaiDLayer(BRAConst.KS02)

                ' Uses the Dlayer's 02 select method for T222, with no arguments.
                lOutBean = lT222_sytkj1seimeihokenmeisaiDLayer.SelectT222sytkj1seimeihokenmeisai02List()

                ' The bean property here has no list suffix. Its value is returned unchanged,
                ' without a count check.
                Dim ret As List(Of T222_sytkj1seimeihokenmeisai) = lOutBean.T222_sytkj1seimeihokenmeisai

                Return ret

            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T305_ipnsnkテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T305_ipnsnk</returns>
        ''' <remarks>T305_ipnsnkテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT305ipnsnk(ByVal kaiknend As Integer, jgynusimei As String) As T305_ipnsnk

            ' Unlike the earlier Dlayer searches, this one takes two arguments and passes them to
            ' the Dlayer in an input bean. The result is read from a single-object property, not
            ' from a list.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' The input bean is created before the Try and filled inside it, so it exists even if
            ' the Dlayer constructor fails.
            Dim lInBean As New T305ipnsnkDlayer_SelectT305ipnsnkIn()
            Dim lOutBean As T305ipnsnkDlayer_SelectT305ipnsnkOut = Nothing

            Try
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' T305_ipnsnkデータレイヤー
                Dim lT305_ipnsnkDLayer As New Dlayer.T305ipnsnkDlayer(BRAConst.KS02)

                ' kaiknend goes into Kaik_nen_date and jgynusimei into Jgynusi_mei. The parameters
                ' have no other use in this method, so any filtering by them happens in the
                ' Dlayer.
                lInBean.Kaik_nen_date = kaiknend
                lInBean.Jgynusi_mei = jgynusimei

                ' SelectT305ipnsnk takes the input bean and returns a single-object out bean, not
                ' a list bean.
                lOutBean = lT305_ipnsnkDLayer.SelectT305ipnsnk(lInBean)

                ' The property is returned as is, with no first-row selection or Nothing
                ' substitution, so the caller gets exactly what the Dlayer stored.
                Dim ret As T305_ipnsnk = lOutBean.T305_ipnsnk
                Return ret
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                ' As in the other Dlayer searches, the thrown exception does not include the
                ' original, which appears only in the log entry above.
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function
        ''' <summary>
        ''' T352_shohizei_ippan_shinkokusho_dai2hyoテーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T352_shohizei_ippan_shinkokusho_dai2hyoテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT352ipnsnk() As T352_shohizei_ippan_shinkokusho_dai2hyo

            ' Queries T352_shohizei_ippan_shinkokusho_dai2hyo directly through a BRADataContext
            ' instead of a Dlayer, and expects the table to hold at most one row.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            ' The single Catch for this Try takes every exception type. Even a BRASystemException
            ' is logged and wrapped again, this time with the original kept as the inner
            ' exception.
            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)


                ' ----- T352_shohizei_ippan_shinkokusho_dai2hyoテーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' SingleOrDefault returns Nothing for zero rows and the row for one row. With
                    ' two or more rows it throws InvalidOperationException, which the Catch turns
                    ' into BRASystemException with ZZM499E.
                    Dim lT352_shohizei_ippan_shinkokusho_dai2hyo As T352_shohizei_ippan_shinkokusho_dai2hyo = lBRADataContext.T352_shohizei_ippan_shinkokusho_dai2hyo.SingleOrDefault()
                    ' Returning inside the Using disposes the DataContext as control leaves the
                    ' block. The outer Finally then logs METHOD_END.
                    Return lT352_shohizei_ippan_shinkokusho_dai2hyo

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                ' Runs after the DataContext has been disposed by the Using block, whether the
                ' method returned or threw.
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function
        ''' <summary>
        ''' T307_ipnsrmsテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T307_ipnsrms</returns>
        ''' <remarks>T307_ipnsrmsテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT307ipnsrms(ByVal kaiknend As Integer, jgynusimei As String) As T307_ipnsrms

            ' Takes the same two arguments as SearchT305ipnsnk and returns the T307_ipnsrms object
            ' from a single-object out bean.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim lInBean As New T307ipnsrmsDlayer_SelectT307ipnsrmsIn()
            Dim lOutBean As T307ipnsrmsDlayer_SelectT307ipnsrmsOut = Nothing

            Try
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' T307_ipnsrmsデータレイヤー
                Dim lT307_ipnsrmsDLayer As New Dlayer.T307ipnsrmsDlayer(BRAConst.KS02)

                ' The two arguments are copied into the input bean's Kaik_nen_date and
                ' Jgynusi_mei, which is their only use here.
                lInBean.Kaik_nen_date = kaiknend
                lInBean.Jgynusi_mei = jgynusimei

                ' The Dlayer call receives the filled input bean. Any lookup by those values takes
                ' place there.
                lOutBean = lT307_ipnsrmsDLayer.SelectT307ipnsrms(lInBean)

                ' The out bean's T307_ipnsrms property is handed back unchanged, with no Nothing
                ' handling added here.
                Dim ret As T307_ipnsrms = lOutBean.T307_ipnsrms
                Return ret
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function

        ''' <summary>
        ''' T302_knisnkテーブルから情報を取得する
        ''' </summary>
        ''' <returns>T302_knisnk</returns>
        ''' <remarks>T302_knisnkテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT302knisnk(ByVal kaiknend As Integer, jgynusimei As String) As T302_knisnk

            ' Parameterised search for T302_knisnk, structured exactly like SearchT307ipnsrms.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim lInBean As New T302knisnkDLayer_SelectT302knisnkIn()
            Dim lOutBean As T302knisnkDLayer_SelectT302knisnkOut = Nothing

            Try
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' T302_knisnkデータレイヤー
                Dim lT302_knisnkDLayer As New Dlayer.T302knisnkDLayer(BRAConst.KS02)

                ' Kaik_nen_date and Jgynusi_mei are the only inputs the Dlayer receives from this
                ' method.
                lInBean.Kaik_nen_date = kaiknend
                lInBean.Jgynusi_mei = jgynusimei

                ' Must run after both properties are set, since the Dlayer reads them from
                ' lInBean.
                lOutBean = lT302_knisnkDLayer.SelectT302knisnk(lInBean)

                ' Returned unchanged from the out bean. This method applies no count or Nothing
                ' logic.
                Dim ret As T302_knisnk = lOutBean.T302_knisnk

                Return ret
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)
                Throw New BRASystemException(BRALogger.ZZM499E)
            Finally
                ' ログ出力
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)
            End Try

        End Function


        ''' <summary>
        ''' T347_shohizei_kani_shinkokusho_dai2hyoテーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T347_shohizei_kani_shinkokusho_dai2hyoテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT347ipnsnk() As T347_shohizei_kani_shinkokusho_dai2hyo

            ' Direct BRADataContext query for the single T347_shohizei_kani_shinkokusho_dai2hyo
            ' row, built the same way as SearchT352ipnsnk.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)


                ' ----- T347_shohizei_kani_shinkokusho_dai2hyoテーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' Zero rows gives Nothing and one row gives that row. More than one raises
                    ' InvalidOperationException, which is logged and rethrown as ZZM499E with the
                    ' original inside.
                    Dim lT347_shohizei_kani_shinkokusho_dai2hyo As T347_shohizei_kani_shinkokusho_dai2hyo = lBRADataContext.T347_shohizei_kani_shinkokusho_dai2hyo.SingleOrDefault()
                    ' The DataContext is disposed when this Return leaves the Using block, before
                    ' the Finally logs METHOD_END.
                    Return lT347_shohizei_kani_shinkokusho_dai2hyo

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

        ''' <summary>
        ''' T353_shohizei_ippan_fuhyo1_1テーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T353_shohizei_ippan_fuhyo1_1テーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT353shohizeiIppanFuhyo1_1() As T353_shohizei_ippan_fuhyo1_1

            ' Direct query for the single T353_shohizei_ippan_fuhyo1_1 row, following the
            ' SingleOrDefault pattern.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)


                ' ----- T353_shohizei_ippan_fuhyo1_1テーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' Expects at most one row. A second row makes SingleOrDefault throw, and the
                    ' caller sees BRASystemException with ZZM499E.
                    Dim lT353_shohizei_ippan_fuhyo1_1 As T353_shohizei_ippan_fuhyo1_1 = lBRADataContext.T353_shohizei_ippan_fuhyo1_1.SingleOrDefault()

                    ' Nothing here means the table had no row, not that the query failed, because
                    ' failures are thrown instead.
                    Return lT353_shohizei_ippan_fuhyo1_1

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

        ''' <summary>
        ''' T354_shohizei_ippan_fuhyo1_1_zeiritsubetsuテーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T354_shohizei_ippan_fuhyo1_1_zeiritsubetsuテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT354shohizeiIppanFuhyo1Zeiritsubetsu() As Dictionary(Of Byte, T354_shohizei_ippan_fuhyo1_1_zeiritsubetsu)

            ' Loads every T354_shohizei_ippan_fuhyo1_1_zeiritsubetsu row into a dictionary keyed
            ' by Zeiritsu_kubun, so callers can look up one row per kubun value.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                ' Logged before the DataContext opens, so a connection failure is still bracketed
                ' by start and end entries.
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' ----- T354_shohizei_ippan_fuhyo1_1_zeiritsubetsuテーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' ToDictionary runs the query immediately, inside the Using block, so all rows
                    ' are fetched before the DataContext is disposed. For example, rows with kubun
                    ' 1 and 2 produce keys 1 and 2. Two rows sharing a kubun make ToDictionary
                    ' throw ArgumentException, which becomes ZZM499E.
                    Dim lT354_shohizei_ippan_fuhyo1_1_zeiritsubetsus As Dictionary(Of Byte, T354_shohizei_ippan_fuhyo1_1_zeiritsubetsu) _
                                               = lBRADataContext.T354_shohizei_ippan_fuhyo1_1_zeiritsubetsu.ToDictionary(Of Byte) _
                                                 (Function(lrecord As T354_shohizei_ippan_fuhyo1_1_zeiritsubetsu) lrecord.Zeiritsu_kubun)

                    ' An empty table yields an empty dictionary, which is turned into Nothing
                    ' here. Callers therefore get Nothing or a dictionary with at least one entry,
                    ' never an empty one.
                    If lT354_shohizei_ippan_fuhyo1_1_zeiritsubetsus.Count = 0 Then
                        Return Nothing
                    End If

                    ' The dictionary is built in memory, so it stays usable after the DataContext
                    ' is disposed on leaving the Using block.
                    Return lT354_shohizei_ippan_fuhyo1_1_zeiritsubetsus

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                ' Logs METHOD_END after any return path, including the Nothing returned for an
                ' empty table.
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function
        ''' <summary>
        ''' T336_shohizei_ippan_fuhyo1テーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T336_shohizei_ippan_fuhyo1テーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT336shohizeiIppanFuhyo1() As T336_shohizei_ippan_fuhyo1

            ' Direct query for the single T336_shohizei_ippan_fuhyo1 row, using the same
            ' SingleOrDefault pattern as SearchT353shohizeiIppanFuhyo1_1.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)


                ' ----- T336_shohizei_ippan_fuhyo1テーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' One row returns it, zero returns Nothing, and several rows throw, which
                    ' surfaces as BRASystemException carrying the InvalidOperationException
                    ' inside.
                    Dim lT336_shohizei_ippan_fuhyo1 As T336_shohizei_ippan_fuhyo1 = lBRADataContext.T336_shohizei_ippan_fuhyo1.SingleOrDefault()
                    Return lT336_shohizei_ippan_fuhyo1

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

        ''' <summary>
        ''' T337_shohizei_ippan_fuhyo1_zeiritsubetsuテーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T337_shohizei_ippan_fuhyo1_zeiritsubetsuテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT337shohizeiIppanFuhyo1Zeiritsubetsu() As Dictionary(Of Byte, T337_shohizei_ippan_fuhyo1_zeiritsubetsu)

            ' Builds a Zeiritsu_kubun-keyed dictionary of T337_shohizei_ippan_fuhyo1_zeiritsubetsu
            ' rows, in the same way as the T354 search.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' ----- T337_shohizei_ippan_fuhyo1_zeiritsubetsuテーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' Each row's Zeiritsu_kubun becomes its Byte key. A duplicate kubun stops the
                    ' build with ArgumentException, reported to callers as ZZM499E.
                    Dim lT337_shohizei_ippan_fuhyo1_zeiritsubetsus As Dictionary(Of Byte, T337_shohizei_ippan_fuhyo1_zeiritsubetsu) _
                                               = lBRADataContext.T337_shohizei_ippan_fuhyo1_zeiritsubetsu.ToDictionary(Of Byte) _
                                                 (Function(lrecord As T337_shohizei_ippan_fuhyo1_zeiritsubetsu) lrecord.Zeiritsu_kubun)

                    ' Zero rows leads to Nothing rather than an empty dictionary, matching the
                    ' other zeiritsubetsu searches.
                    If lT337_shohizei_ippan_fuhyo1_zeiritsubetsus.Count = 0 Then
                        Return Nothing
                    End If

                    Return lT337_shohizei_ippan_fuhyo1_zeiritsubetsus

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function
        ''' <summary>
        ''' T374_shohizei_ippan_fuhyo1_3テーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T374_shohizei_ippan_fuhyo1_3テーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT374shohizeiIppanFuhyo1_3() As T374_shohizei_ippan_fuhyo1_3

            ' Direct query for the single T374_shohizei_ippan_fuhyo1_3 row, with the same
            ' at-most-one-row expectation.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)


                ' ----- T374_shohizei_ippan_fuhyo1_3テーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' SingleOrDefault gives Nothing for an empty table. A second row causes an
                    ' exception that is logged and wrapped with the original attached.
                    Dim lT374_shohizei_ippan_fuhyo1_3 As T374_shohizei_ippan_fuhyo1_3 = lBRADataContext.T374_shohizei_ippan_fuhyo1_3.SingleOrDefault()
                    Return lT374_shohizei_ippan_fuhyo1_3

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

        ''' <summary>
        ''' T375_shohizei_ippan_fuhyo1_3_zeiritsubetsuテーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T375_shohizei_ippan_fuhyo1_3_zeiritsubetsuテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT375shohizeiIppanFuhyo1_3Zeiritsubetsu() As Dictionary(Of Byte, T375_shohizei_ippan_fuhyo1_3_zeiritsubetsu)

            ' Dictionary of T375_shohizei_ippan_fuhyo1_3_zeiritsubetsu rows keyed by
            ' Zeiritsu_kubun, fetched in one query.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' ----- T375_shohizei_ippan_fuhyo1_3_zeiritsubetsuテーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' Materialised by ToDictionary before the Using ends. For example, three rows
                    ' with kubun 0, 1 and 2 give a three-entry dictionary.
                    Dim lT375_shohizei_ippan_fuhyo1_3_zeiritsubetsus As Dictionary(Of Byte, T375_shohizei_ippan_fuhyo1_3_zeiritsubetsu) _
                                               = lBRADataContext.T375_shohizei_ippan_fuhyo1_3_zeiritsubetsu.ToDictionary(Of Byte) _
                                                 (Function(lrecord As T375_shohizei_ippan_fuhyo1_3_zeiritsubetsu) lrecord.Zeiritsu_kubun)

                    ' An empty table makes the method return Nothing. Callers should test for
                    ' Nothing before calling ContainsKey or indexing.
                    If lT375_shohizei_ippan_fuhyo1_3_zeiritsubetsus.Count = 0 Then
                        Return Nothing
                    End If

                    Return lT375_shohizei_ippan_fuhyo1_3_zeiritsubetsus

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

        ''' <summary>
        ''' T355_shohizei_ippan_fuhyo2_1テーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T355_shohizei_ippan_fuhyo2_1テーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT355shohizeiIppanFuhyo2_1() As T355_shohizei_ippan_fuhyo2_1

            ' Direct query for the single T355_shohizei_ippan_fuhyo2_1 row.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)


                ' ----- T355_shohizei_ippan_fuhyo2_1テーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' Expects zero or one row. Nothing for zero, the row for one, and ZZM499E for
                    ' more than one.
                    Dim lT355_shohizei_ippan_fuhyo2_1 As T355_shohizei_ippan_fuhyo2_1 = lBRADataContext.T355_shohizei_ippan_fuhyo2_1.SingleOrDefault()
                    Return lT355_shohizei_ippan_fuhyo2_1

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

        ''' <summary>
        ''' T356_shohizei_ippan_fuhyo2_1_zeiritsubetsuテーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T356_shohizei_ippan_fuhyo2_1_zeiritsubetsuテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT356shohizeiIppanFuhyo2_1Zeiritsubetsu() As Dictionary(Of Byte, T356_shohizei_ippan_fuhyo2_1_zeiritsubetsu)

            ' Zeiritsu_kubun-keyed dictionary of T356_shohizei_ippan_fuhyo2_1_zeiritsubetsu rows.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' ----- T356_shohizei_ippan_fuhyo2_1_zeiritsubetsuテーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' All rows are read at once. Keys must be unique per Zeiritsu_kubun, or
                    ' ToDictionary throws and the caller gets BRASystemException.
                    Dim lT356_shohizei_ippan_fuhyo2_1_zeiritsubetsus As Dictionary(Of Byte, T356_shohizei_ippan_fuhyo2_1_zeiritsubetsu) _
                                               = lBRADataContext.T356_shohizei_ippan_fuhyo2_1_zeiritsubetsu.ToDictionary(Of Byte) _
                                                 (Function(lrecord As T356_shohizei_ippan_fuhyo2_1_zeiritsubetsu) lrecord.Zeiritsu_kubun)

                    ' Count 0 is reported as Nothing, so a dictionary the caller receives has at
                    ' least one entry.
                    If lT356_shohizei_ippan_fuhyo2_1_zeiritsubetsus.Count = 0 Then
                        Return Nothing
                    End If

                    Return lT356_shohizei_ippan_fuhyo2_1_zeiritsubetsus

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

        ''' <summary>
        ''' T338_shohizei_ippan_fuhyo2_2テーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T338_shohizei_ippan_fuhyo2_2テーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT338shohizeiIppanFuhyo2_2() As T338_shohizei_ippan_fuhyo2_2

            ' Direct query for the single T338_shohizei_ippan_fuhyo2_2 row.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)


                ' ----- T338_shohizei_ippan_fuhyo2_2テーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' A table with several rows makes SingleOrDefault throw. The Catch logs it and
                    ' rethrows it wrapped under ZZM499E.
                    Dim lT338_shohizei_ippan_fuhyo2_2 As T338_shohizei_ippan_fuhyo2_2 = lBRADataContext.T338_shohizei_ippan_fuhyo2_2.SingleOrDefault()
                    Return lT338_shohizei_ippan_fuhyo2_2

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

        ''' <summary>
        ''' T339_shohizei_ippan_fuhyo2_2_zeiritsubetsuテーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T339_shohizei_ippan_fuhyo2_2_zeiritsubetsuテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT339shohizeiIppanFuhyo2_2Zeiritsubetsu() As Dictionary(Of Byte, T339_shohizei_ippan_fuhyo2_2_zeiritsubetsu)

            ' Zeiritsu_kubun-keyed dictionary of T339_shohizei_ippan_fuhyo2_2_zeiritsubetsu rows,
            ' built as in the other zeiritsubetsu searches.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' ----- T339_shohizei_ippan_fuhyo2_2_zeiritsubetsuテーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' The key selector reads Zeiritsu_kubun from each fetched row. Since the key
                    ' type is Byte, at most 256 distinct keys can exist.
                    Dim lT339_shohizei_ippan_fuhyo2_2_zeiritsubetsus As Dictionary(Of Byte, T339_shohizei_ippan_fuhyo2_2_zeiritsubetsu) _
                                               = lBRADataContext.T339_shohizei_ippan_fuhyo2_2_zeiritsubetsu.ToDictionary(Of Byte) _
                                                 (Function(lrecord As T339_shohizei_ippan_fuhyo2_2_zeiritsubetsu) lrecord.Zeiritsu_kubun)

                    ' Empty result becomes Nothing here instead of an empty dictionary.
                    If lT339_shohizei_ippan_fuhyo2_2_zeiritsubetsus.Count = 0 Then
                        Return Nothing
                    End If

                    Return lT339_shohizei_ippan_fuhyo2_2_zeiritsubetsus

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

        ''' <summary>
        ''' T376_shohizei_ippan_fuhyo2_3テーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T376_shohizei_ippan_fuhyo2_3テーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT376shohizeiIppanFuhyo2_3() As T376_shohizei_ippan_fuhyo2_3

            ' Direct query for the single T376_shohizei_ippan_fuhyo2_3 row.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)


                ' ----- T376_shohizei_ippan_fuhyo2_3テーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' SingleOrDefault executes at once inside the Using. The returned entity is an
                    ' object already fetched, not a pending query.
                    Dim lT376_shohizei_ippan_fuhyo2_3 As T376_shohizei_ippan_fuhyo2_3 = lBRADataContext.T376_shohizei_ippan_fuhyo2_3.SingleOrDefault()
                    Return lT376_shohizei_ippan_fuhyo2_3

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

        ''' <summary>
        ''' T377_shohizei_ippan_fuhyo2_3_zeiritsubetsuテーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T377_shohizei_ippan_fuhyo2_3_zeiritsubetsuテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT377shohizeiIppanFuhyo2_3Zeiritsubetsu() As Dictionary(Of Byte, T377_shohizei_ippan_fuhyo2_3_zeiritsubetsu)

            ' Zeiritsu_kubun-keyed dictionary of T377_shohizei_ippan_fuhyo2_3_zeiritsubetsu rows.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' ----- T377_shohizei_ippan_fuhyo2_3_zeiritsubetsuテーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' Rows are fetched and keyed in one step. For example, a duplicate kubun 1
                    ' among the rows makes ToDictionary throw ArgumentException, surfaced as
                    ' ZZM499E.
                    Dim lT377_shohizei_ippan_fuhyo2_3_zeiritsubetsus As Dictionary(Of Byte, T377_shohizei_ippan_fuhyo2_3_zeiritsubetsu) _
                                               = lBRADataContext.T377_shohizei_ippan_fuhyo2_3_zeiritsubetsu.ToDictionary(Of Byte) _
                                                 (Function(lrecord As T377_shohizei_ippan_fuhyo2_3_zeiritsubetsu) lrecord.Zeiritsu_kubun)

                    ' Nothing is returned when no rows exist, consistent with the other dictionary
                    ' searches.
                    If lT377_shohizei_ippan_fuhyo2_3_zeiritsubetsus.Count = 0 Then
                        Return Nothing
                    End If

                    Return lT377_shohizei_ippan_fuhyo2_3_zeiritsubetsus

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

        ''' <summary>
        ''' T348_shohizei_kani_fuhyo4_1テーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T348_shohizei_kani_fuhyo4_1テーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT348shohizeiKaniFuhyo4_1() As T348_shohizei_kani_fuhyo4_1

            ' Direct query for the single T348_shohizei_kani_fuhyo4_1 row, the kani counterpart of
            ' the ippan single-row searches.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)


                ' ----- T348_shohizei_kani_fuhyo4_1テーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' Zero rows gives Nothing and one row gives that row. Extra rows cause an
                    ' exception that the Catch wraps with the original as inner exception.
                    Dim lT348_shohizei_kani_fuhyo4_1 As T348_shohizei_kani_fuhyo4_1 = lBRADataContext.T348_shohizei_kani_fuhyo4_1.SingleOrDefault()
                    Return lT348_shohizei_kani_fuhyo4_1

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

        ''' <summary>
        ''' T349_shohizei_kani_fuhyo4_1_zeiritsubetsuテーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T349_shohizei_kani_fuhyo4_1_zeiritsubetsuテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT349shohizeiKaniFuhyo4_1Zeiritsubetsu() As Dictionary(Of Byte, T349_shohizei_kani_fuhyo4_1_zeiritsubetsu)

            ' Zeiritsu_kubun-keyed dictionary of T349_shohizei_kani_fuhyo4_1_zeiritsubetsu rows.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' ----- T349_shohizei_kani_fuhyo4_1_zeiritsubetsuテーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' Built entirely in memory before the DataContext closes, so the caller can
                    ' use it freely afterwards.
                    Dim lT349_shohizei_kani_fuhyo4_1_zeiritsubetsus As Dictionary(Of Byte, T349_shohizei_kani_fuhyo4_1_zeiritsubetsu) _
                                               = lBRADataContext.T349_shohizei_kani_fuhyo4_1_zeiritsubetsu.ToDictionary(Of Byte) _
                                                 (Function(lrecord As T349_shohizei_kani_fuhyo4_1_zeiritsubetsu) lrecord.Zeiritsu_kubun)

                    ' Turns an empty dictionary into Nothing. A non-empty one is returned as
                    ' built.
                    If lT349_shohizei_kani_fuhyo4_1_zeiritsubetsus.Count = 0 Then
                        Return Nothing
                    End If

                    Return lT349_shohizei_kani_fuhyo4_1_zeiritsubetsus

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

        ''' <summary>
        ''' T332_shohizei_kani_fuhyo4テーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T332_shohizei_kani_fuhyo4テーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT332shohizeiKaniFuhyo4() As T332_shohizei_kani_fuhyo4

            ' Direct query for the single T332_shohizei_kani_fuhyo4 row.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)


                ' ----- T332_shohizei_kani_fuhyo4テーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' More than one row in T332 is treated as an error by SingleOrDefault. Zero
                    ' rows returns Nothing.
                    Dim lT332_shohizei_kani_fuhyo4 As T332_shohizei_kani_fuhyo4 = lBRADataContext.T332_shohizei_kani_fuhyo4.SingleOrDefault()
                    Return lT332_shohizei_kani_fuhyo4

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

        ''' <summary>
        ''' T333_shohizei_kani_fuhyo4_zeiritsubetsuテーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T333_shohizei_kani_fuhyo4_zeiritsubetsuテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT333shohizeiKaniFuhyo4Zeiritsubetsu() As Dictionary(Of Byte, T333_shohizei_kani_fuhyo4_zeiritsubetsu)

            ' Zeiritsu_kubun-keyed dictionary of T333_shohizei_kani_fuhyo4_zeiritsubetsu rows.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' ----- T333_shohizei_kani_fuhyo4_zeiritsubetsuテーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' Each Zeiritsu_kubun must appear once. Otherwise the duplicate-key exception
                    ' is logged and rethrown as BRASystemException.
                    Dim lT333_shohizei_kani_fuhyo4_zeiritsubetsus As Dictionary(Of Byte, T333_shohizei_kani_fuhyo4_zeiritsubetsu) _
                                               = lBRADataContext.T333_shohizei_kani_fuhyo4_zeiritsubetsu.ToDictionary(Of Byte) _
                                                 (Function(lrecord As T333_shohizei_kani_fuhyo4_zeiritsubetsu) lrecord.Zeiritsu_kubun)

                    ' Callers receive Nothing when the table is empty, never an empty dictionary.
                    If lT333_shohizei_kani_fuhyo4_zeiritsubetsus.Count = 0 Then
                        Return Nothing
                    End If

                    Return lT333_shohizei_kani_fuhyo4_zeiritsubetsus

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function


        ''' <summary>
        ''' T370_shohizei_kani_fuhyo4_3テーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T370_shohizei_kani_fuhyo4_3テーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT370shohizeiKaniFuhyo4_3() As T370_shohizei_kani_fuhyo4_3

            ' Direct query for the single T370_shohizei_kani_fuhyo4_3 row.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)


                ' ----- T370_shohizei_kani_fuhyo4_3テーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' Expects at most one row. Nothing signals an empty table, and an exception
                    ' signals extra rows or a failed query.
                    Dim lT370_shohizei_kani_fuhyo4_3 As T370_shohizei_kani_fuhyo4_3 = lBRADataContext.T370_shohizei_kani_fuhyo4_3.SingleOrDefault()
                    Return lT370_shohizei_kani_fuhyo4_3

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

        ''' <summary>
        ''' T371_shohizei_kani_fuhyo4_3_zeiritsubetsuテーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T371_shohizei_kani_fuhyo4_3_zeiritsubetsuテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT371shohizeiKaniFuhyo4_3Zeiritsubetsu() As Dictionary(Of Byte, T371_shohizei_kani_fuhyo4_3_zeiritsubetsu)

            ' Zeiritsu_kubun-keyed dictionary of T371_shohizei_kani_fuhyo4_3_zeiritsubetsu rows.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' ----- T371_shohizei_kani_fuhyo4_3_zeiritsubetsuテーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' For example, rows with kubun 1 and 2 produce a two-entry dictionary that
                    ' callers index by those Byte values.
                    Dim lT371_shohizei_kani_fuhyo4_3_zeiritsubetsus As Dictionary(Of Byte, T371_shohizei_kani_fuhyo4_3_zeiritsubetsu) _
                                               = lBRADataContext.T371_shohizei_kani_fuhyo4_3_zeiritsubetsu.ToDictionary(Of Byte) _
                                                 (Function(lrecord As T371_shohizei_kani_fuhyo4_3_zeiritsubetsu) lrecord.Zeiritsu_kubun)

                    ' Zero rows is reported as Nothing instead of an empty dictionary.
                    If lT371_shohizei_kani_fuhyo4_3_zeiritsubetsus.Count = 0 Then
                        Return Nothing
                    End If

                    Return lT371_shohizei_kani_fuhyo4_3_zeiritsubetsus

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

        ''' <summary>
        ''' T350_shohizei_kani_fuhyo5_1テーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T350_shohizei_kani_fuhyo5_1テーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT350shohizeiKaniFuhyo5_1() As T350_shohizei_kani_fuhyo5_1

            ' Direct query for the single T350_shohizei_kani_fuhyo5_1 row.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)


                ' ----- T350_shohizei_kani_fuhyo5_1テーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' Nothing for no row, the row for one. Two or more rows raise an exception
                    ' wrapped under ZZM499E.
                    Dim lT350_shohizei_kani_fuhyo5_1 As T350_shohizei_kani_fuhyo5_1 = lBRADataContext.T350_shohizei_kani_fuhyo5_1.SingleOrDefault()
                    Return lT350_shohizei_kani_fuhyo5_1

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

        ''' <summary>
        ''' T351_shohizei_kani_fuhyo5_1_zeiritsubetsuテーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T351_shohizei_kani_fuhyo5_1_zeiritsubetsuテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT351shohizeiKaniFuhyo5_1Zeiritsubetsu() As Dictionary(Of Byte, T351_shohizei_kani_fuhyo5_1_zeiritsubetsu)

            ' Zeiritsu_kubun-keyed dictionary of T351_shohizei_kani_fuhyo5_1_zeiritsubetsu rows.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' ----- T351_shohizei_kani_fuhyo5_1_zeiritsubetsuテーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' Fetches all rows and keys them by Zeiritsu_kubun before the Using block
                    ' disposes the DataContext.
                    Dim lT351_shohizei_kani_fuhyo5_1_zeiritsubetsus As Dictionary(Of Byte, T351_shohizei_kani_fuhyo5_1_zeiritsubetsu) _
                                               = lBRADataContext.T351_shohizei_kani_fuhyo5_1_zeiritsubetsu.ToDictionary(Of Byte) _
                                                 (Function(lrecord As T351_shohizei_kani_fuhyo5_1_zeiritsubetsu) lrecord.Zeiritsu_kubun)

                    ' An empty table yields Nothing, so callers must check before looking up a
                    ' kubun.
                    If lT351_shohizei_kani_fuhyo5_1_zeiritsubetsus.Count = 0 Then
                        Return Nothing
                    End If

                    Return lT351_shohizei_kani_fuhyo5_1_zeiritsubetsus

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

        ''' <summary>
        ''' T334_shohizei_kani_fuhyo5_2テーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T334_shohizei_kani_fuhyo5_2テーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT334shohizeiKaniFuhyo5_2() As T334_shohizei_kani_fuhyo5_2

            ' Direct query for the single T334_shohizei_kani_fuhyo5_2 row.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)


                ' ----- T334_shohizei_kani_fuhyo5_2テーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' SingleOrDefault with no predicate treats the whole table as the candidate
                    ' set, so the table must hold zero or one row.
                    Dim lT334_shohizei_kani_fuhyo5_2 As T334_shohizei_kani_fuhyo5_2 = lBRADataContext.T334_shohizei_kani_fuhyo5_2.SingleOrDefault()
                    Return lT334_shohizei_kani_fuhyo5_2

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

        ''' <summary>
        ''' T335_shohizei_kani_fuhyo5_2_zeiritsubetsuテーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T335_shohizei_kani_fuhyo5_2_zeiritsubetsuテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT335shohizeiKaniFuhyo5_2Zeiritsubetsu() As Dictionary(Of Byte, T335_shohizei_kani_fuhyo5_2_zeiritsubetsu)

            ' Zeiritsu_kubun-keyed dictionary of T335_shohizei_kani_fuhyo5_2_zeiritsubetsu rows.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)


                ' ----- T335_shohizei_kani_fuhyo5_2_zeiritsubetsuテーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' Duplicate Zeiritsu_kubun values stop the build with ArgumentException, which
                    ' is logged and wrapped with the original attached.
                    Dim lT335_shohizei_kani_fuhyo5_2_zeiritsubetsus As Dictionary(Of Byte, T335_shohizei_kani_fuhyo5_2_zeiritsubetsu) _
                                               = lBRADataContext.T335_shohizei_kani_fuhyo5_2_zeiritsubetsu.ToDictionary(Of Byte) _
                                                 (Function(lrecord As T335_shohizei_kani_fuhyo5_2_zeiritsubetsu) lrecord.Zeiritsu_kubun)

                    ' Nothing is returned when the table has no rows.
                    If lT335_shohizei_kani_fuhyo5_2_zeiritsubetsus.Count = 0 Then
                        Return Nothing
                    End If

                    Return lT335_shohizei_kani_fuhyo5_2_zeiritsubetsus

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

        ''' <summary>
        ''' T372_shohizei_kani_fuhyo5_3テーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T372_shohizei_kani_fuhyo5_3テーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT372shohizeiKaniFuhyo5_3() As T372_shohizei_kani_fuhyo5_3

            ' Direct query for the single T372_shohizei_kani_fuhyo5_3 row.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' ----- T372_shohizei_kani_fuhyo5_3テーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' Zero rows returns Nothing. More than one makes SingleOrDefault throw, and
                    ' the caller sees BRASystemException with ZZM499E.
                    Dim lT372_shohizei_kani_fuhyo5_3 As T372_shohizei_kani_fuhyo5_3 = lBRADataContext.T372_shohizei_kani_fuhyo5_3.SingleOrDefault()
                    Return lT372_shohizei_kani_fuhyo5_3

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

        ''' <summary>
        ''' T373_shohizei_kani_fuhyo5_3_zeiritsubetsuテーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T373_shohizei_kani_fuhyo5_3_zeiritsubetsuテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT373shohizeiKaniFuhyo5_3Zeiritsubetsu() As Dictionary(Of Byte, T373_shohizei_kani_fuhyo5_3_zeiritsubetsu)

            ' Zeiritsu_kubun-keyed dictionary of T373_shohizei_kani_fuhyo5_3_zeiritsubetsu rows.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' ----- T373_shohizei_kani_fuhyo5_3_zeiritsubetsuテーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' Runs the query once and keys each row by its Byte Zeiritsu_kubun. For
                    ' example, kubun values 1 and 2 become two dictionary entries.
                    Dim lT373_shohizei_kani_fuhyo5_3_zeiritsubetsus As Dictionary(Of Byte, T373_shohizei_kani_fuhyo5_3_zeiritsubetsu) _
                                               = lBRADataContext.T373_shohizei_kani_fuhyo5_3_zeiritsubetsu.ToDictionary(Of Byte) _
                                                 (Function(lrecord As T373_shohizei_kani_fuhyo5_3_zeiritsubetsu) lrecord.Zeiritsu_kubun)

                    ' Empty result becomes Nothing, matching every other zeiritsubetsu search in
                    ' this class.
                    If lT373_shohizei_kani_fuhyo5_3_zeiritsubetsus.Count = 0 Then
                        Return Nothing
                    End If

                    Return lT373_shohizei_kani_fuhyo5_3_zeiritsubetsus

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

        ''' <summary>
        ''' T380_shohizei_fuhyo6テーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T380_shohizei_fuhyo6テーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT380shohizeifuhyo6() As T380_shohizei_fuhyo6

            ' Direct query for the single T380_shohizei_fuhyo6 row, which has no ippan or kani
            ' split in its name.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)


                ' ----- T380_shohizei_fuhyo6テーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' Nothing for an empty table, the row for one row, and an exception, wrapped
                    ' as ZZM499E, for several rows.
                    Dim lT380_shohizei_fuhyo6 As T380_shohizei_fuhyo6 = lBRADataContext.T380_shohizei_fuhyo6.SingleOrDefault()
                    Return lT380_shohizei_fuhyo6

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

        ''' <summary>
        ''' T381_shohizei_fuhyo6_zeiritsubetsuテーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T381_shohizei_fuhyo6_zeiritsubetsuテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT381shohizeifuhyo6zeiritsubetsu() As Dictionary(Of Byte, T381_shohizei_fuhyo6_zeiritsubetsu)

            ' Zeiritsu_kubun-keyed dictionary of T381_shohizei_fuhyo6_zeiritsubetsu rows, the
            ' dictionary companion of SearchT380shohizeifuhyo6.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)

                ' ----- T381_shohizei_fuhyo6_zeiritsubetsuテーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' All rows are read and keyed at once. A kubun appearing twice makes
                    ' ToDictionary throw ArgumentException.
                    Dim lT381_shohizei_fuhyo6_zeiritsubetsus As Dictionary(Of Byte, T381_shohizei_fuhyo6_zeiritsubetsu) _
                                               = lBRADataContext.T381_shohizei_fuhyo6_zeiritsubetsu.ToDictionary(Of Byte) _
                                                 (Function(lrecord As T381_shohizei_fuhyo6_zeiritsubetsu) lrecord.Zeiritsu_kubun)

                    ' Returns Nothing instead of an empty dictionary when no rows exist.
                    If lT381_shohizei_fuhyo6_zeiritsubetsus.Count = 0 Then
                        Return Nothing
                    End If

                    Return lT381_shohizei_fuhyo6_zeiritsubetsus

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

        ''' <summary>
        ''' T362_shohizei_oldtaxrate_transaction_existenceテーブル(一般)から情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T362_shohizei_oldtaxrate_transaction_existenceテーブル(一般)から情報を取得する。
        ''' </remarks>
        Public Function SearchT362shohizeiOldtaxrateTransactionExistenseIppan() As T362_shohizei_oldtaxrate_transaction_existence

            ' Reads the T362_shohizei_oldtaxrate_transaction_existence row whose Kazei_houshiki is
            ' 1. SearchT362shohizeiOldtaxrateTransactionExistenseKani reads the same table with
            ' the value 2.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)


                ' ----- T362_shohizei_oldtaxrate_transaction_existenceテーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' The predicate limits SingleOrDefault to rows with Kazei_houshiki = 1. No
                    ' such row gives Nothing, and two such rows throw InvalidOperationException,
                    ' which becomes ZZM499E. Rows with other values do not affect the result.
                    Dim lT362_shohizei_oldtaxrate_transaction_existence As T362_shohizei_oldtaxrate_transaction_existence =
                        lBRADataContext.T362_shohizei_oldtaxrate_transaction_existence.SingleOrDefault(
                        Function(k) k.Kazei_houshiki = 1)
                    ' The DataContext is disposed as this Return leaves the Using block, and then
                    ' METHOD_END is logged.
                    Return lT362_shohizei_oldtaxrate_transaction_existence

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

        ''' <summary>
        ''' T362_shohizei_oldtaxrate_transaction_existenceテーブル(簡易)から情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T362_shohizei_oldtaxrate_transaction_existenceテーブル(簡易)から情報を取得する。
        ''' </remarks>
        Public Function SearchT362shohizeiOldtaxrateTransactionExistenseKani() As T362_shohizei_oldtaxrate_transaction_existence

            ' Same table and structure as the Ippan method, but it selects the row whose
            ' Kazei_houshiki is 2.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)


                ' ----- T362_shohizei_oldtaxrate_transaction_existenceテーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' Only rows with Kazei_houshiki = 2 are candidates. For example, a table
                    ' holding one row with value 1 and one with value 2 returns the second row
                    ' here and the first from the Ippan method.
                    Dim lT362_shohizei_oldtaxrate_transaction_existence As T362_shohizei_oldtaxrate_transaction_existence =
                        lBRADataContext.T362_shohizei_oldtaxrate_transaction_existence.SingleOrDefault(
                        Function(k) k.Kazei_houshiki = 2)
                    Return lT362_shohizei_oldtaxrate_transaction_existence

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

        ''' <summary>
        ''' T379_shzsnkstテーブルから情報を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>T379_shzsnkstテーブルから情報を取得する。
        ''' </remarks>
        Public Function SearchT379shzsnkst() As T379_shzsnkst

            ' Direct query for the single T379_shzsnkst row, with the last table in this class
            ' following the SingleOrDefault pattern.
            Dim lmethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_START)


                ' ----- T379_shzsnkstテーブル
                Using lBRADataContext As New BRADataContext(DBConnection.GetConnection)

                    ' Zero rows returns Nothing and one row returns it. More rows raise an
                    ' exception that the Catch logs and rethrows with ZZM499E and the original
                    ' inside.
                    Dim lT379_shzsnkst As T379_shzsnkst = lBRADataContext.T379_shzsnkst.SingleOrDefault()
                    Return lT379_shzsnkst

                End Using

            Catch ex As Exception
                ' ----- 例外が発生した場合、出力してオリジナルの例外をスロー
                _logger.WriteErrorLog(lmethodName, ex, BRALogger.ZZM499E)

                ' ----- 例外をスロー
                Throw New BRASystemException(BRALogger.ZZM499E, ex)

            Finally
                ' Final METHOD_END for this search, written after the DataContext is disposed, on
                ' every exit path.
                Me._logger.WriteInfoLog(lmethodName, BRALogger.METHOD_END)

            End Try

        End Function

    End Class

End Namespace
