' Reads records from many tables and returns them as single entities, lists or dictionaries keyed
' by Zeiritsu_kubun. The D-layer readers build a D-layer object with "KS02" and Nothing, call its
' Select method, and return the first row, the whole list, Nothing or an output property. The
' context readers open a BRADataContext on DBConnection.GetConnection and end a LINQ query in
' SingleOrDefault or ToDictionary. Besides the logger field, the methods share no state, so they
' can run in any order and each call reads again. Every method logs start and end, and unexpected
' failures become BRASystemException ZZM499E.
Imports Cylelix.BRA.TjrMain.Player
Imports System.Reflection
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Imports Cylelix.BRA.Common.Dlayer

Namespace Global.Cylelix.BRA.TjrMain.Flayer
    ''' <summary>
    ''' Every public method creates its own D-layer object or data context, so one instance can
    ''' serve any number of reads. The two groups handle errors differently. D-layer readers rethrow
    ''' a BRASystemException unchanged and wrap other errors without an inner exception. Context
    ''' readers catch every exception, including BRASystemException, and wrap it with the caught
    ''' exception as inner exception. A caller that inspects the message code or the inner exception
    ''' therefore sees different results depending on which reader failed.
    ''' </summary>
    Public Class KS02FLayer
        ''' <summary>
        ''' The logger is named after the declaring type, found through reflection, so entries from
        ''' every method carry this class's name. The per-method name is passed separately on each
        ''' write.
        ''' </summary>
        Private _logger As New BRALogger(MethodBase.GetCurrentMethod.DeclaringType.Name)

        Public Function SearchT000khnjh() As T000_khnjh
            ' The running method's name is read through reflection and passed as the first
            ' argument of every log write below. Start, end and error entries of one call
            ' therefore share the same name. Renaming the method changes what appears in the log.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Try
                ' This write sits inside the Try, so an exception raised by the logger itself is
                ' handled by the Catch clauses below like any other failure.
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                ' Every D-layer in this class is built with the same two arguments, "KS02" and
                ' Nothing. The Select called next takes no parameters, so this class passes no
                ' search condition to it.
                Dim lDLayer_T000 As New T000khnjhDLayer("KS02", Nothing)
                Dim lDLayerOut_T000 As New T000khnjhDLayer_SelectT000khnjh01ListOut '検索結果格納用
                ' The returned output replaces the instance created on the line above. Only the
                ' returned object is read afterwards.
                lDLayerOut_T000 = lDLayer_T000.SelectT000khnjh01List()
                Dim T000 As New T000_khnjh

                ' Only the first row is kept. If the Select yields three rows, the row at index 0
                ' is returned and the other two are dropped, and which row is first depends on the
                ' order the D-layer returns. An empty list yields Nothing, so callers must test
                ' for Nothing before reading any field.
                If lDLayerOut_T000.T000_khnjhlist.Count <> 0 Then
                    T000 = lDLayerOut_T000.T000_khnjhlist(0)
                Else
                    T000 = Nothing
                End If

                ' Both branches leave through this single Return, and the Finally block still runs
                ' after it.
                Return T000
            Catch ex As BRASystemException
                ' A BRASystemException already carries its own message code. Throw with no operand
                ' rethrows it, keeping the original stack trace and code instead of turning it
                ' into ZZM499E.
                Throw
            Catch ex As Exception
                ' Any other exception is logged here with ZZM499E and then replaced. The new
                ' BRASystemException is built without the caught exception, so this log entry is
                ' the only place the original error and its stack survive.
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' This runs after a successful Return, after the rethrow and after the wrapped
                ' throw. Every METHOD_START entry therefore gets a matching METHOD_END entry.
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>
        ''' Returns every T006 row the D-layer yields rather than only the first. Unlike the
        ''' single-record readers there is no count check, so an empty result is not turned into
        ''' Nothing here.
        ''' </summary>
        Public Function SearchT006cd() As List(Of T006_cd)
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T006 As New T006cdDLayer("KS02", Nothing)
                Dim lDLayerOut_T006 As New T006cdDLayer_SelectT006cd01ListOut '検索結果格納用
                lDLayerOut_T006 = lDLayer_T006.SelectT006cd01List()
                Dim T006 As New List(Of T006_cd)

                ' The empty list created above is replaced by the output's list. The caller
                ' receives whatever list object the output exposes, with no copy or filtering done
                ' in this method.
                T006 = lDLayerOut_T006.T006_cdlist

                Return T006
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>
        ''' Applies the same first-row rule as SearchT000khnjh, written with early returns. A result
        ''' with at least one row returns element 0, and an empty one returns Nothing.
        ''' </summary>
        Public Function SearchT100asnkst() As T100_asnkst
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T100 As New T100asnkstDLayer("KS02", Nothing)
                ' Declared without New because the Select result is assigned straight after, so no
                ' throwaway output instance is built.
                Dim lDLayerOut_T100 As T100asnkstDLayer_SelectT100asnkst01ListOut
                lDLayerOut_T100 = lDLayer_T100.SelectT100asnkst01List()

                ' This Count > 0 test and the Count <> 0 test in SearchT000khnjh pick the same
                ' branch, because a list count is never negative.
                If lDLayerOut_T100.T100_asnkstlist.Count > 0 Then
                    Return lDLayerOut_T100.T100_asnkstlist(0)
                Else
                    Return Nothing
                End If
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' Reads T101 through its D-layer and returns the first row or Nothing. The readers for
        ''' T101 to T104 have one shape and differ only in table and type, so a change to the
        ''' first-row rule must be repeated in each.
        ''' </summary>
        Public Function SearchT101ksn1ipn() As T101_ksn1ipn
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T101 As New T101ksn1ipnDLayer("KS02", Nothing)
                Dim lDLayerOut_T101 As T101ksn1ipnDLayer_SelectT101ksn1ipn01ListOut
                lDLayerOut_T101 = lDLayer_T101.SelectT101ksn1ipn01List()

                If lDLayerOut_T101.T101_ksn1ipnlist.Count > 0 Then
                    Return lDLayerOut_T101.T101_ksn1ipnlist(0)
                Else
                    Return Nothing
                End If
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' T102 reader: returns the first row of the D-layer result, or Nothing when the result is
        ''' empty. The caller never sees a second or later row.
        ''' </summary>
        Public Function SearchT102ksn2ipn() As T102_ksn2ipn
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T102 As New T102ksn2ipnDLayer("KS02", Nothing)
                Dim lDLayerOut_T102 As T102ksn2ipnDLayer_SelectT102ksn2ipn01ListOut
                lDLayerOut_T102 = lDLayer_T102.SelectT102ksn2ipn01List()

                If lDLayerOut_T102.T102_ksn2ipnlist.Count > 0 Then
                    Return lDLayerOut_T102.T102_ksn2ipnlist(0)
                Else
                    Return Nothing
                End If
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' T103 reader with the same first-row rule. A failure inside the D-layer that is not a
        ''' BRASystemException reaches the caller as ZZM499E with no inner exception.
        ''' </summary>
        Public Function SearchT103ksn3ipn() As T103_ksn3ipn
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T103 As New T103ksn3ipnDLayer("KS02", Nothing)
                Dim lDLayerOut_T103 As T103ksn3ipnDLayer_SelectT103ksn3ipn01ListOut
                lDLayerOut_T103 = lDLayer_T103.SelectT103ksn3ipn01List()

                If lDLayerOut_T103.T103_ksn3ipnlist.Count > 0 Then
                    Return lDLayerOut_T103.T103_ksn3ipnlist(0)
                Else
                    Return Nothing
                End If
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' T104 reader. A result of one row returns that row, and a result of zero rows returns
        ''' Nothing. A result of two rows returns only the row at index 0.
        ''' </summary>
        Public Function SearchT104ksn4ipn() As T104_ksn4ipn
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T104 As New T104ksn4ipnDLayer("KS02", Nothing)
                Dim lDLayerOut_T104 As T104ksn4ipnDLayer_SelectT104ksn4ipn01ListOut
                lDLayerOut_T104 = lDLayer_T104.SelectT104ksn4ipn01List()

                If lDLayerOut_T104.T104_ksn4ipnlist.Count > 0 Then
                    Return lDLayerOut_T104.T104_ksn4ipnlist(0)
                Else
                    Return Nothing
                End If
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>
        ''' Reads T109 and returns its first row or Nothing. T109 to T112 share this shape with
        ''' different tables. Each call builds its own D-layer, so no result is shared between calls
        ''' or between these readers.
        ''' </summary>
        Public Function SearchT109ksn1fdsn() As T109_ksn1fdsn
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T109 As New T109ksn1fdsnDLayer("KS02", Nothing)
                Dim lDLayerOut_T109 As T109ksn1fdsnDLayer_SelectT109ksn1fdsn01ListOut
                lDLayerOut_T109 = lDLayer_T109.SelectT109ksn1fdsn01List()

                If lDLayerOut_T109.T109_ksn1fdsnlist.Count > 0 Then
                    Return lDLayerOut_T109.T109_ksn1fdsnlist(0)
                Else
                    Return Nothing
                End If
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>
        ''' T110 reader: returns element 0 of the D-layer result, or Nothing for an empty result.
        ''' </summary>
        Public Function SearchT110ksn2fdsn() As T110_ksn2fdsn
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T110 As New T110ksn2fdsnDLayer("KS02", Nothing)
                Dim lDLayerOut_T110 As T110ksn2fdsnDLayer_SelectT110ksn2fdsn01ListOut
                lDLayerOut_T110 = lDLayer_T110.SelectT110ksn2fdsn01List()

                If lDLayerOut_T110.T110_ksn2fdsnlist.Count > 0 Then
                    Return lDLayerOut_T110.T110_ksn2fdsnlist(0)
                Else
                    Return Nothing
                End If
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>
        ''' T111 reader. The Try also covers the D-layer construction, so an error while building it
        ''' is logged and wrapped the same way as an error in the Select.
        ''' </summary>
        Public Function SearchT111ksn3fdsn() As T111_ksn3fdsn
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T111 As New T111ksn3fdsnDLayer("KS02", Nothing)
                Dim lDLayerOut_T111 As T111ksn3fdsnDLayer_SelectT111ksn3fdsn01ListOut
                lDLayerOut_T111 = lDLayer_T111.SelectT111ksn3fdsn01List()

                If lDLayerOut_T111.T111_ksn3fdsnlist.Count > 0 Then
                    Return lDLayerOut_T111.T111_ksn3fdsnlist(0)
                Else
                    Return Nothing
                End If
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>
        ''' T112 reader. METHOD_END is logged whether the first row, Nothing or an exception leaves
        ''' the method.
        ''' </summary>
        Public Function SearchT112ksn4fdsn() As T112_ksn4fdsn
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T112 As New T112ksn4fdsnDLayer("KS02", Nothing)
                Dim lDLayerOut_T112 As T112ksn4fdsnDLayer_SelectT112ksn4fdsn01ListOut
                lDLayerOut_T112 = lDLayer_T112.SelectT112ksn4fdsn01List()

                If lDLayerOut_T112.T112_ksn4fdsnlist.Count > 0 Then
                    Return lDLayerOut_T112.T112_ksn4fdsnlist(0)
                Else
                    Return Nothing
                End If
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>
        ''' Returns every T113 row. The Select call and the list access are chained in one
        ''' expression, so no output variable is kept. There is no count check, so an empty result
        ''' reaches the caller as the list the output holds.
        ''' </summary>
        Public Function SearchT113fdsnuwk() As List(Of T113_fdsnuwk)
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T113 As New T113fdsnuwkDLayer("KS02", Nothing)
                ' Select is written without parentheses, which Visual Basic accepts for a call
                ' with no arguments. The list property of its output is returned directly.
                Return lDLayer_T113.SelectT113fdsnuwk01List.T113_fdsnuwklist
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' T105 reader: returns the first row of the D-layer result or Nothing. T105 to T108 share
        ''' this shape, and extra rows are discarded without notice.
        ''' </summary>
        Public Function SearchT105ksn1ngy() As T105_ksn1ngy
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T105 As New T105ksn1ngyDLayer("KS02", Nothing)
                Dim lDLayerOut_T105 As T105ksn1ngyDLayer_SelectT105ksn1ngy01ListOut
                lDLayerOut_T105 = lDLayer_T105.SelectT105ksn1ngy01List()

                If lDLayerOut_T105.T105_ksn1ngylist.Count > 0 Then
                    Return lDLayerOut_T105.T105_ksn1ngylist(0)
                Else
                    Return Nothing
                End If
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' T106 reader. As with the other single-row readers, rows after the first are dropped
        ''' rather than reported, so a duplicate in the source goes unnoticed here.
        ''' </summary>
        Public Function SearchT106ksn2ngy() As T106_ksn2ngy
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T106 As New T106ksn2ngyDLayer("KS02", Nothing)
                Dim lDLayerOut_T106 As T106ksn2ngyDLayer_SelectT106ksn2ngy01ListOut
                lDLayerOut_T106 = lDLayer_T106.SelectT106ksn2ngy01List()

                If lDLayerOut_T106.T106_ksn2ngylist.Count > 0 Then
                    Return lDLayerOut_T106.T106_ksn2ngylist(0)
                Else
                    Return Nothing
                End If
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' T107 reader. A BRASystemException raised in the D-layer keeps its own code instead of
        ''' becoming ZZM499E, while any other failure is logged and wrapped.
        ''' </summary>
        Public Function SearchT107ksn3ngy() As T107_ksn3ngy
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T107 As New T107ksn3ngyDLayer("KS02", Nothing)
                Dim lDLayerOut_T107 As T107ksn3ngyDLayer_SelectT107ksn3ngy01ListOut
                lDLayerOut_T107 = lDLayer_T107.SelectT107ksn3ngy01List()

                If lDLayerOut_T107.T107_ksn3ngylist.Count > 0 Then
                    Return lDLayerOut_T107.T107_ksn3ngylist(0)
                Else
                    Return Nothing
                End If
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' T108 reader, the last of its group. Its logging and error handling match the T105 to
        ''' T107 readers.
        ''' </summary>
        Public Function SearchT108ksn4ngy() As T108_ksn4ngy
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T108 As New T108ksn4ngyDLayer("KS02", Nothing)
                Dim lDLayerOut_T108 As T108ksn4ngyDLayer_SelectT108ksn4ngy01ListOut
                lDLayerOut_T108 = lDLayer_T108.SelectT108ksn4ngy01List()

                If lDLayerOut_T108.T108_ksn4ngylist.Count > 0 Then
                    Return lDLayerOut_T108.T108_ksn4ngylist(0)
                Else
                    Return Nothing
                End If
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>
        ''' Returns every T114 row through a chained Select and list access. An empty result is not
        ''' converted to Nothing, unlike in the single-row readers.
        ''' </summary>
        Public Function SearchT114gnkssn() As List(Of T114_gnkssn)
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T114 As New T114gnkssnDlayer("KS02", Nothing)
                Return lDLayer_T114.SelectT114gnkssn01List.T114_gnkssnlist
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>
        ''' T118 reader: returns element 0 of the D-layer result, or Nothing when the result is
        ''' empty.
        ''' </summary>
        Public Function SearchT118jdychuwk() As T118_jdychuwk
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T118 As New T118jdychuwkDLayer("KS02", Nothing)
                Dim lDLayerOut_T118 As T118jdychuwkDLayer_SelectT118jdychuwk01ListOut
                lDLayerOut_T118 = lDLayer_T118.SelectT118jdychuwk01List()

                If lDLayerOut_T118.T118_jdychuwklist.Count > 0 Then
                    Return lDLayerOut_T118.T118_jdychuwklist(0)
                Else
                    Return Nothing
                End If
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' T119 reader with the same first-row rule. Callers get at most one entity.
        ''' </summary>
        Public Function SearchT119uragkngk() As T119_uragkngk
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T119 As New T119uragkngkDLayer("KS02", Nothing)
                Dim lDLayerOut_T119 As T119uragkngkDLayer_SelectT119uragkngk01ListOut
                lDLayerOut_T119 = lDLayer_T119.SelectT119uragkngk01List()

                If lDLayerOut_T119.T119_uragkngklist.Count > 0 Then
                    Return lDLayerOut_T119.T119_uragkngklist(0)
                Else
                    Return Nothing
                End If
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' T120 reader. It returns only the first row even when the D-layer yields more.
        ''' </summary>
        Public Function SearchT120sirkngk() As T120_sirkngk
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T120 As New T120sirkngkDLayer("KS02", Nothing)
                Dim lDLayerOut_T120 As T120sirkngkDLayer_SelectT120sirkngk01ListOut
                lDLayerOut_T120 = lDLayer_T120.SelectT120sirkngk01List()

                If lDLayerOut_T120.T120_sirkngklist.Count > 0 Then
                    Return lDLayerOut_T120.T120_sirkngklist(0)
                Else
                    Return Nothing
                End If
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' T207 reader. The output variable is created before the Try and then replaced by the
        ''' Select result, so the first-row check reads the returned object.
        ''' </summary>
        Public Function SearchT207snkknr() As T207_snkknr
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' This constructor runs outside the Try. An exception from it is not logged with
            ' ZZM499E, and no METHOD_START or METHOD_END entry is written for that call.
            Dim T207 As New T207snkknrDLayer_SelectT207snkknr01ListOut
            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T207 As New T207snkknrDLayer("KS02", Nothing)
                T207 = lDLayer_T207.SelectT207snkknr01List()

                ' Returns the row at index 0 when the result is not empty, and Nothing otherwise.
                If T207.T207_snkknrlist.Count > 0 Then
                    Return T207.T207_snkknrlist(0)
                Else
                    Return Nothing
                End If
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' Returns every T200 row from the D-layer in one expression. Callers receive the list
        ''' itself and must handle an empty one, since Nothing is not substituted here.
        ''' </summary>
        Public Function SearchT200snkb1() As List(Of T200_snkb1)
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T200 As New T200snkb1DLayer("KS02", Nothing)
                Return lDLayer_T200.SelectT200snkb101List.T200_snkb1list
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>
        ''' T201 reader: returns the first row or Nothing, using a local output variable declared
        ''' without New.
        ''' </summary>
        Public Function SearchT201snkb2() As T201_snkb2
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T201 As New T201snkb2DLayer("KS02", Nothing)
                Dim lDLayerOut_T201 As T201snkb2DLayer_SelectT201snkb201ListOut
                lDLayerOut_T201 = lDLayer_T201.SelectT201snkb201List()

                If lDLayerOut_T201.T201_snkb2list.Count > 0 Then
                    Return lDLayerOut_T201.T201_snkb2list(0)
                Else
                    Return Nothing
                End If
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' T202 reader laid out like the T207 reader. The output object is built before the Try and
        ''' replaced by the Select result, then the first row or Nothing is returned.
        ''' </summary>
        Public Function SearchT202synkngksytkngk() As T202_synkngksytkngk
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim T202 As New T202synkngksytkngkDLayer_SelectT202synkngksytkngk01ListOut

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T202 As New T202synkngksytkngkDLayer("KS02", Nothing)
                T202 = lDLayer_T202.SelectT202synkngksytkngk01List()

                If T202.T202_synkngksytkngklist.Count > 0 Then
                    Return T202.T202_synkngksytkngklist(0)
                Else
                    Return Nothing
                End If
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' T203 reader following the T202 layout. Only element 0 of the result reaches the caller.
        ''' </summary>
        Public Function SearchT203sytkj1() As T203_sytkj1
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim T203 As New T203sytkj1DLayer_SelectT203sytkj101ListOut

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T203 As New T203sytkj1DLayer("KS02", Nothing)
                T203 = lDLayer_T203.SelectT203sytkj101List()

                If T203.T203_sytkj1list.Count > 0 Then
                    Return T203.T203_sytkj1list(0)
                Else
                    Return Nothing
                End If
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' T204 reader following the same layout. An empty result gives Nothing, and a larger one
        ''' gives its first row.
        ''' </summary>
        Public Function SearchT204sytkj2() As T204_sytkj2
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim T204 As New T204sytkj2DLayer_SelectT204sytkj201ListOut

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T204 As New T204sytkj2DLayer("KS02", Nothing)
                T204 = lDLayer_T204.SelectT204sytkj201List()

                If T204.T204_sytkj2list.Count > 0 Then
                    Return T204.T204_sytkj2list(0)
                Else
                    Return Nothing
                End If
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>
        ''' Returns every T211 row. This reader calls the 02 Select of its D-layer rather than an 01
        ''' Select, and the resulting list is returned straight from the chained call.
        ''' </summary>
        Public Function SearchT211snkb2sytms() As List(Of T211_snkb2sytms)
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim T211 As New T211snkb2sytmsDLayer_SelectT211snkb2sytms02ListOut

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T211 As New T211snkb2sytmsDLayer("KS02", Nothing)
                Return lDLayer_T211.SelectT211snkb2sytms02List.T211_snkb2sytmslist
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>
        ''' Returns every T212 row from its D-layer's 02 Select, with no count check and no
        ''' reduction to one row.
        ''' </summary>
        Public Function SearchT212snkb2jgsms() As List(Of T212_snkb2jgsms)
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim T212 As New T212snkb2jgsmsDLayer_SelectT212snkb2jgsms02ListOut

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T212 As New T212snkb2jgsmsDLayer("KS02", Nothing)
                Return lDLayer_T212.SelectT212snkb2jgsms02List.T212_snkb2jgsmslist
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>
        ''' Returns every T213 row from the 02 Select. An empty result passes through as the list
        ''' the output holds.
        ''' </summary>
        Public Function SearchT213sytkj2fysms() As List(Of T213_sytkj2fysms)
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim T213 As New T213sytkj2fysmsDLayer_SelectT213sytkj2fysms02ListOut

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T213 As New T213sytkj2fysmsDLayer("KS02", Nothing)
                Return lDLayer_T213.SelectT213sytkj2fysms02List.T213_sytkj2fysmslist
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' T205 reader: returns the first row of the result or Nothing.
        ''' </summary>
        Public Function SearchT205snkb41() As T205_snkb41
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim T205 As New T205snkb41DLayer_SelectT205snkb4101ListOut

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T205 As New T205snkb41DLayer("KS02", Nothing)
                T205 = lDLayer_T205.SelectT205snkb4101List()

                If T205.T205_snkb41list.Count > 0 Then
                    Return T205.T205_snkb41list(0)
                Else
                    Return Nothing
                End If
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>
        ''' T206 reader: returns the first row of the result or Nothing. As in the T205 reader, the
        ''' output object is replaced by the Select result.
        ''' </summary>
        Public Function SearchT206snkb42() As T206_snkb42
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim T206 As New T206snkb42DLayer_SelectT206snkb4201ListOut

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T206 As New T206snkb42DLayer("KS02", Nothing)
                T206 = lDLayer_T206.SelectT206snkb4201List()

                If T206.T206_snkb42list.Count > 0 Then
                    Return T206.T206_snkb42list(0)
                Else
                    Return Nothing
                End If
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>
        ''' T208 reader written with a result variable and one Return, like SearchT000khnjh.
        ''' </summary>
        Public Function SearchT208snkb3() As T208_snkb3
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim lDLayerOut_T208 As T208snkb3DLayer_SelectT208snkb301ListOut
            ' The variable starts as Nothing and is set to element 0 only when the result holds a
            ' row, so the Else branch leaves the same value.
            Dim T208 As T208_snkb3 = Nothing

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T208 As New T208snkb3DLayer("KS02", Nothing)
                lDLayerOut_T208 = lDLayer_T208.SelectT208snkb301List()

                ' With two rows the variable takes the first of them. With zero rows it keeps
                ' Nothing.
                If lDLayerOut_T208.T208_snkb3list.Count > 0 Then
                    T208 = lDLayerOut_T208.T208_snkb3list(0)
                Else
                    T208 = Nothing
                End If

                Return T208
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Function

        ''' <summary>
        ''' T209 reader: returns the first row of the 01 Select result or Nothing.
        ''' </summary>
        Public Function SearchT209snkb3kbksms1() As T209_snkb3kbksms1
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim T209 As New T209snkb3kbksms1DLayer_SelectT209snkb3kbksms101ListOut
            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T209 As New T209snkb3kbksms1DLayer("KS02", Nothing)
                T209 = lDLayer_T209.SelectT209snkb3kbksms101List()

                If T209.T209_snkb3kbksms1list.Count > 0 Then
                    Return T209.T209_snkb3kbksms1list(0)
                Else
                    Return Nothing
                End If
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>
        ''' T210 reader: returns the first row of the 01 Select result or Nothing.
        ''' </summary>
        Public Function SearchT210snkb3fhy() As T210_snkb3fhy
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim T210 As New T210snkb3fhyDLayer_SelectT210snkb3fhy01ListOut
            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T210 As New T210snkb3fhyDLayer("KS02", Nothing)
                T210 = lDLayer_T210.SelectT210snkb3fhy01List()

                If T210.T210_snkb3fhylist.Count > 0 Then
                    Return T210.T210_snkb3fhylist(0)
                Else
                    Return Nothing
                End If
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' Returns all T214 rows from the 02 Select without reducing them to one.
        ''' </summary>
        Public Function SearchT214snkb3kbksms21() As List(Of T214_snkb3kbksms21)
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim T214 As New T214snkb3kbksms21DLayer_SelectT214snkb3kbksms2102ListOut

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T214 As New T214snkb3kbksms21DLayer("KS02", Nothing)
                Return lDLayer_T214.SelectT214snkb3kbksms2102List.T214_snkb3kbksms21list
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>
        ''' Returns all T215 rows from the 02 Select without reducing them to one.
        ''' </summary>
        Public Function SearchT215snkb3kbksms22() As List(Of T215_snkb3kbksms22)
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim T215 As New T215snkb3kbksms22DLayer_SelectT215snkb3kbksms2202ListOut

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T215 As New T215snkb3kbksms22DLayer("KS02", Nothing)
                Return lDLayer_T215.SelectT215snkb3kbksms2202List.T215_snkb3kbksms22list
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' Returns all T217 rows from the 01 Select. The property read here ends in a capital L,
        ''' and Visual Basic resolves names without regard to case.
        ''' </summary>
        Public Function SearchT217snkb2fyszkms() As List(Of T217_snkb2fyszkms)
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim T217 As New T217snkb2fyszkmsDLayer_SelectT217snkb2fyszkms01ListOut

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T217 As New T217snkb2fyszkmsDLayer("KS02", Nothing)
                Return lDLayer_T217.SelectT217snkb2fyszkms01List.T217_snkb2fyszkmsList
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' Returns all T216 rows from the 02 Select, with no count check.
        ''' </summary>
        Public Function SearchT216sytkj1jsnhknms() As List(Of T216_sytkj1jsnhknms)
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim T216 As New T216sytkj1jsnhknmsDLayer_SelectT216sytkj1jsnhknms02ListOut

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T216 As New T216sytkj1jsnhknmsDLayer("KS02", Nothing)
                Return lDLayer_T216.SelectT216sytkj1jsnhknms02List.T216_sytkj1jsnhknmslist
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>
        ''' Returns all T222 rows from the 02 Select. The output property read here has no list
        ''' suffix in its name but is returned as the list type declared on the method.
        ''' </summary>
        Public Function SearchT222sytkj1jsnhknms() As List(Of T222_sytkj1seimeihokenmeisai)
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim T222 As New T222sytkj1seimeihokenmeisaiDLayer_SelectT222sytkj1seimeihokenmeisai02ListOut

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T222 As New T222sytkj1seimeihokenmeisaiDLayer("KS02", Nothing)
                Return lDLayer_T222.SelectT222sytkj1seimeihokenmeisai02List.T222_sytkj1seimeihokenmeisai
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>
        ''' Returns all T223 rows from the 02 Select. As with T222, the rows come from an output
        ''' property named without a list suffix.
        ''' </summary>
        Public Function SearchT223_sytkj1kifukinkojomeisai() As List(Of T223_sytkj1kifukinkojomeisai)
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim T223 As New T223sytkj1kifukinkojomeisaiDLayer_SelectT223sytkj1kifukinkojomeisai02ListOut

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayer_T223 As New T223sytkj1kifukinkojomeisaiDLayer("KS02", Nothing)
                Return lDLayer_T223.SelectT223sytkj1kifukinkojomeisai02List.T223_sytkj1kifukinkojomeisai
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>法人消費税申告書マスタから取得するやつ</summary>
        ''' <param name="kaiknend">会計年度</param>
        ''' <param name="jgynusimei">事業年度始期</param>
        Public Function SearchT305ipnsnk(ByVal kaiknend As Integer, ByVal jgynusimei As String) As T305_ipnsnk
            ' Unlike the readers above, this one passes conditions. Both arguments are placed in
            ' an input object that the D-layer's Select receives.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' This input object is built before the Try, so its constructor runs outside the error
            ' logging and wrapping.
            Dim lDLayerIn_T305 As New T305ipnsnkDlayer_SelectT305ipnsnkIn '条件句

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayerOut_T305 As T305ipnsnkDlayer_SelectT305ipnsnkOut '検索結果格納用
                Dim lDLayer_T305 As New T305ipnsnkDlayer("KS02", Nothing)
                ' Both conditions are set before the Select call. These two assignments are the
                ' only values this method places in the input object.
                lDLayerIn_T305.Kaik_nen_date = kaiknend
                lDLayerIn_T305.Jgynusi_mei = jgynusimei

                ' The filled input object is the single argument, so whatever filtering happens is
                ' decided inside the D-layer from these two fields.
                lDLayerOut_T305 = lDLayer_T305.SelectT305ipnsnk(lDLayerIn_T305) '検索結果

                ' The output's T305 property is returned as it stands, with no count check here.
                ' If the D-layer leaves it Nothing, the caller gets Nothing.
                Return lDLayerOut_T305.T305_ipnsnk
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' Reads the T352 row through LINQ on the data context instead of a D-layer, with no
        ''' condition. The table is therefore expected to hold at most one row.
        ''' </summary>
        Public Function SearchT352ipnsnk() As T352_shohizei_ippan_shinkokusho_dai2hyo
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)


                ' A new context is opened for each call on the connection from
                ' DBConnection.GetConnection. Using disposes it when the Return leaves the block,
                ' and SingleOrDefault has already run the query by then.
                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    ' SingleOrDefault returns Nothing for an empty table and the row for a one-row
                    ' table. With two rows it throws InvalidOperationException, which the Catch
                    ' below turns into ZZM499E, so the call fails instead of returning either row.
                    Return (From w In ctx.T352_shohizei_ippan_shinkokusho_dai2hyo).SingleOrDefault

                End Using

            Catch ex As Exception
                ' No BRASystemException clause comes before this Catch. Any exception, including
                ' one that already carries a code, is logged and rewrapped as ZZM499E.
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                ' The caught exception is passed as the inner exception, unlike in the D-layer
                ' readers, so the original cause stays reachable from the thrown exception.
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function


        ''' <summary>法人消費税申告書マスタから取得するやつ</summary>
        ''' <param name="kaiknend">会計年度</param>
        ''' <param name="jgynusimei">事業年度始期</param>
        Public Function SearchT307ipnsrms(ByVal kaiknend As Integer, ByVal jgynusimei As String) As T307_ipnsrms
            ' T307 reader with the same two-condition input as SearchT305ipnsnk. The arguments
            ' fill the input object, the D-layer Select runs, and the output's T307 property is
            ' returned without a count check.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' This input object is created outside the Try, like the T305 input object.
            Dim lDLayerIn_T307 As New T307ipnsrmsDlayer_SelectT307ipnsrmsIn '条件句

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayerOut_T307 As T307ipnsrmsDlayer_SelectT307ipnsrmsOut '検索結果格納用
                Dim lDLayer_T307 As New T307ipnsrmsDlayer("KS02", Nothing)
                lDLayerIn_T307.Kaik_nen_date = kaiknend
                lDLayerIn_T307.Jgynusi_mei = jgynusimei

                lDLayerOut_T307 = lDLayer_T307.SelectT307ipnsrms(lDLayerIn_T307) '検索結果

                Return lDLayerOut_T307.T307_ipnsrms
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' T302 reader built like the T305 and T307 readers. The Integer and String arguments go
        ''' into the input object, and the output's T302 property is returned as is.
        ''' </summary>
        Public Function SearchT302knisnk(ByVal kaiknend As Integer, ByVal jgynusimei As String) As T302_knisnk
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim lDLayerIn_T302 As New T302knisnkDLayer_SelectT302knisnkIn '条件句

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)
                Dim lDLayerOut_T302 As T302knisnkDLayer_SelectT302knisnkOut '検索結果格納用
                Dim lDLayer_T302 As New T302knisnkDLayer("KS02", Nothing)
                lDLayerIn_T302.Kaik_nen_date = kaiknend
                lDLayerIn_T302.Jgynusi_mei = jgynusimei

                lDLayerOut_T302 = lDLayer_T302.SelectT302knisnk(lDLayerIn_T302) '検索結果

                Return lDLayerOut_T302.T302_knisnk
            Catch ex As BRASystemException
                Throw
            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>法人消費税申告書マスタから取得するやつ</summary>
        Public Function SearchT347ipnsnk() As T347_shohizei_kani_shinkokusho_dai2hyo
            ' Reads the T347 row through the data context with no filter. Zero rows give Nothing,
            ' and more than one raise an error that leaves as ZZM499E.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    ' SingleOrDefault forces the query to run while the context is still open
                    ' inside the Using block.
                    Return (From w In ctx.T347_shohizei_kani_shinkokusho_dai2hyo).SingleOrDefault

                End Using


            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>消費税申告書付表１－１</summary>
        Public Function SearchT353shohizeiIppanFuhyo1_1() As T353_shohizei_ippan_fuhyo1_1

            ' Reads the single T353 row. An empty table returns Nothing, and two or more rows
            ' raise the error that becomes ZZM499E.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    Return (From w In ctx.T353_shohizei_ippan_fuhyo1_1).SingleOrDefault
                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>消費税申告書付表１－１税率別</summary>
        Public Function SearchT354shohizeiIppanFuhyo1Zeiritsubetsu() As Dictionary(Of Byte, T354_shohizei_ippan_fuhyo1_1_zeiritsubetsu)

            ' Reads every T354 row and indexes them by Zeiritsu_kubun, so callers can look up an
            ' entry per key value without scanning a list.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    ' ToDictionary runs the query and builds the dictionary while the context is
                    ' open. Each row needs a distinct Zeiritsu_kubun. Rows holding 1 and 2 give
                    ' two entries, but two rows both holding 1 make ToDictionary throw
                    ' ArgumentException, which the Catch reports as ZZM499E.
                    Dim lDic As Dictionary(Of Byte, T354_shohizei_ippan_fuhyo1_1_zeiritsubetsu) =
                       (From w In ctx.T354_shohizei_ippan_fuhyo1_1_zeiritsubetsu).ToDictionary(Function(lrecord) lrecord.Zeiritsu_kubun)

                    ' An empty table returns Nothing rather than an empty dictionary. Callers
                    ' therefore test for Nothing instead of Count, and returning the empty
                    ' dictionary would change that contract.
                    If lDic.Count = 0 Then
                        Return Nothing
                    Else
                        Return lDic
                    End If

                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>消費税申告書付表１</summary>
        Public Function SearchT336shohizeiIppanFuhyo1() As T336_shohizei_ippan_fuhyo1

            ' Reads the single T336 row or Nothing. If the table holds more than one row, the call
            ' fails with ZZM499E.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    Return (From w In ctx.T336_shohizei_ippan_fuhyo1).SingleOrDefault
                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>消費税申告書付表１税率別</summary>
        Public Function SearchT337shohizeiIppanFuhyo1Zeiritsubetsu() As Dictionary(Of Byte, T337_shohizei_ippan_fuhyo1_zeiritsubetsu)

            ' Builds a dictionary of all T337 rows keyed by Zeiritsu_kubun. It returns Nothing
            ' when the table is empty, and fails with ZZM499E when two rows share a key.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    ' The dictionary's Byte key type is fixed by this declaration and by the
                    ' method's return type. The key selector supplies each row's Zeiritsu_kubun.
                    Dim lDic As Dictionary(Of Byte, T337_shohizei_ippan_fuhyo1_zeiritsubetsu) =
                       (From w In ctx.T337_shohizei_ippan_fuhyo1_zeiritsubetsu).ToDictionary(Function(lrecord) lrecord.Zeiritsu_kubun)

                    If lDic.Count = 0 Then
                        Return Nothing
                    Else
                        Return lDic
                    End If

                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>消費税申告書付表１－３</summary>
        Public Function SearchT374shohizeiIppanFuhyo1_3() As T374_shohizei_ippan_fuhyo1_3

            ' Reads the single T374 row. SingleOrDefault chooses between Nothing, the row and an
            ' error from the row count of the whole table.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    Return (From w In ctx.T374_shohizei_ippan_fuhyo1_3).SingleOrDefault
                End Using


            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>消費税申告書付表１－３税率別</summary>
        Public Function SearchT375shohizeiIppanFuhyo1_3Zeiritsubetsu() As Dictionary(Of Byte, T375_shohizei_ippan_fuhyo1_3_zeiritsubetsu)

            ' Returns a dictionary of all T375 rows keyed by Zeiritsu_kubun, or Nothing for an
            ' empty table.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    Dim lDic As Dictionary(Of Byte, T375_shohizei_ippan_fuhyo1_3_zeiritsubetsu) =
                       (From w In ctx.T375_shohizei_ippan_fuhyo1_3_zeiritsubetsu).ToDictionary(Function(lrecord) lrecord.Zeiritsu_kubun)

                    ' Three rows with distinct keys give Count 3, and the dictionary is returned.
                    ' Zero rows give Count 0, and Nothing is returned.
                    If lDic.Count = 0 Then
                        Return Nothing
                    Else
                        Return lDic
                    End If

                End Using


            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' Reads the single T355 row with no condition, following the same count rule as the other
        ''' single-row context readers.
        ''' </summary>
        Public Function SearchT355shohizeiIppanFuhyo2_1() As T355_shohizei_ippan_fuhyo2_1
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    Return (From w In ctx.T355_shohizei_ippan_fuhyo2_1).SingleOrDefault
                End Using


            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        Public Function SearchT356shohizeiIppanFuhyo2_1Zeiritsubetsu() As Dictionary(Of Byte, T356_shohizei_ippan_fuhyo2_1_zeiritsubetsu)

            ' Returns a dictionary of all T356 rows keyed by Zeiritsu_kubun. A repeated key ends
            ' in ZZM499E, and an empty table gives Nothing.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    Dim lDic As Dictionary(Of Byte, T356_shohizei_ippan_fuhyo2_1_zeiritsubetsu) =
                       (From w In ctx.T356_shohizei_ippan_fuhyo2_1_zeiritsubetsu).ToDictionary(Function(lrecord) lrecord.Zeiritsu_kubun)

                    If lDic.Count = 0 Then
                        Return Nothing
                    Else
                        Return lDic
                    End If

                End Using


            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>消費税申告書付表２－２</summary>
        Public Function SearchT338shohizeiIppanFuhyo2_2() As T338_shohizei_ippan_fuhyo2_2

            ' Reads the single T338 row or Nothing. A second row anywhere in the table makes the
            ' call fail.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    Return (From w In ctx.T338_shohizei_ippan_fuhyo2_2).SingleOrDefault

                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>消費税申告書付表２－２税率別</summary>
        Public Function SearchT339shohizeiIppanFuhyo2_2Zeiritsubetsu() As Dictionary(Of Byte, T339_shohizei_ippan_fuhyo2_2_zeiritsubetsu)

            ' Returns a dictionary of all T339 rows keyed by Zeiritsu_kubun, or Nothing when the
            ' table has no rows.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    Dim lDic As Dictionary(Of Byte, T339_shohizei_ippan_fuhyo2_2_zeiritsubetsu) =
                       (From w In ctx.T339_shohizei_ippan_fuhyo2_2_zeiritsubetsu).ToDictionary(Function(lrecord) lrecord.Zeiritsu_kubun)

                    If lDic.Count = 0 Then
                        Return Nothing
                    Else
                        Return lDic
                    End If

                End Using


            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>消費税申告書付表２－３</summary>
        Public Function SearchT376shohizeiIppanFuhyo2_3() As T376_shohizei_ippan_fuhyo2_3

            ' Reads the single T376 row or Nothing. The whole table is queried without a Where
            ' clause.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    Return (From w In ctx.T376_shohizei_ippan_fuhyo2_3).SingleOrDefault

                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>消費税申告書付表２－３税率別</summary>
        Public Function SearchT377shohizeiIppanFuhyo2_3Zeiritsubetsu() As Dictionary(Of Byte, T377_shohizei_ippan_fuhyo2_3_zeiritsubetsu)

            ' Returns a dictionary of all T377 rows keyed by Zeiritsu_kubun, or Nothing when the
            ' table is empty.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    Dim lDic As Dictionary(Of Byte, T377_shohizei_ippan_fuhyo2_3_zeiritsubetsu) =
                       (From w In ctx.T377_shohizei_ippan_fuhyo2_3_zeiritsubetsu).ToDictionary(Function(lrecord) lrecord.Zeiritsu_kubun)

                    If lDic.Count = 0 Then
                        Return Nothing
                    Else
                        Return lDic
                    End If

                End Using


            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>消費税申告書付表４－１</summary>
        Public Function SearchT348shohizeiKaniFuhyo4_1() As T348_shohizei_kani_fuhyo4_1

            ' Reads the single T348 row or Nothing. More than one row raises the error that
            ' becomes ZZM499E.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    Return (From w In ctx.T348_shohizei_kani_fuhyo4_1).SingleOrDefault
                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>消費税申告書付表４－１税率別</summary>
        Public Function SearchT349shohizeiKaniFuhyo4_1Zeiritsubetsu() As Dictionary(Of Byte, T349_shohizei_kani_fuhyo4_1_zeiritsubetsu)

            ' Returns a dictionary of all T349 rows keyed by Zeiritsu_kubun, or Nothing when the
            ' table is empty. A duplicate key fails the call.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    Dim lDic As Dictionary(Of Byte, T349_shohizei_kani_fuhyo4_1_zeiritsubetsu) =
                       (From w In ctx.T349_shohizei_kani_fuhyo4_1_zeiritsubetsu).ToDictionary(Function(lrecord) lrecord.Zeiritsu_kubun)

                    If lDic.Count = 0 Then
                        Return Nothing
                    Else
                        Return lDic
                    End If

                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        Public Function SearchT332shohizeiKaniFuhyo4() As T332_shohizei_kani_fuhyo4

            ' Reads the single T332 row. The whole table is queried, so a second row anywhere in
            ' it makes the call fail.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    Return (From w In ctx.T332_shohizei_kani_fuhyo4).SingleOrDefault

                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        Public Function SearchT333shohizeiKaniFuhyo4Zeiritsubetsu() As Dictionary(Of Byte, T333_shohizei_kani_fuhyo4_zeiritsubetsu)

            ' Returns a dictionary of all T333 rows keyed by Zeiritsu_kubun. It returns Nothing on
            ' an empty table and fails with ZZM499E on a duplicate key.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    Dim lDic As Dictionary(Of Byte, T333_shohizei_kani_fuhyo4_zeiritsubetsu) =
                       (From w In ctx.T333_shohizei_kani_fuhyo4_zeiritsubetsu).ToDictionary(Function(lrecord) lrecord.Zeiritsu_kubun)

                    If lDic.Count = 0 Then
                        Return Nothing
                    Else
                        Return lDic
                    End If

                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        Public Function SearchT370shohizeiKaniFuhyo4_3() As T370_shohizei_kani_fuhyo4_3

            ' Reads the single T370 row or Nothing, with no condition on the query.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    Return (From w In ctx.T370_shohizei_kani_fuhyo4_3).SingleOrDefault

                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        Public Function SearchT371shohizeiKaniFuhyo4_3Zeiritsubetsu() As Dictionary(Of Byte, T371_shohizei_kani_fuhyo4_3_zeiritsubetsu)

            ' Returns a dictionary of all T371 rows keyed by Zeiritsu_kubun, or Nothing when there
            ' are none.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    Dim lDic As Dictionary(Of Byte, T371_shohizei_kani_fuhyo4_3_zeiritsubetsu) =
                       (From w In ctx.T371_shohizei_kani_fuhyo4_3_zeiritsubetsu).ToDictionary(Function(lrecord) lrecord.Zeiritsu_kubun)

                    If lDic.Count = 0 Then
                        Return Nothing
                    Else
                        Return lDic
                    End If

                End Using


            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>消費税申告書付表５－１</summary>
        Public Function SearchT350shohizeiKaniFuhyo5_1() As T350_shohizei_kani_fuhyo5_1

            ' Reads the single T350 row or Nothing. Two or more rows end in ZZM499E.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    Return (From w In ctx.T350_shohizei_kani_fuhyo5_1).SingleOrDefault
                End Using


            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>消費税申告書付表５－１税率別</summary>
        Public Function SearchT351shohizeiKaniFuhyo5_1Zeiritsubetsu() As Dictionary(Of Byte, T351_shohizei_kani_fuhyo5_1_zeiritsubetsu)

            ' Returns a dictionary of all T351 rows keyed by Zeiritsu_kubun, or Nothing when the
            ' table is empty.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    Dim lDic As Dictionary(Of Byte, T351_shohizei_kani_fuhyo5_1_zeiritsubetsu) =
                       (From w In ctx.T351_shohizei_kani_fuhyo5_1_zeiritsubetsu).ToDictionary(Function(lrecord) lrecord.Zeiritsu_kubun)

                    If lDic.Count = 0 Then
                        Return Nothing
                    Else
                        Return lDic
                    End If

                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>消費税申告書付表５－２</summary>
        Public Function SearchT334shohizeiKaniFuhyo5_2() As T334_shohizei_kani_fuhyo5_2

            ' Reads the single T334 row or Nothing, with no condition on the query.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    Return (From w In ctx.T334_shohizei_kani_fuhyo5_2).SingleOrDefault
                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>消費税申告書付表５－２税率別</summary>
        Public Function SearchT335shohizeiKaniFuhyo5_2Zeiritsubetsu() As Dictionary(Of Byte, T335_shohizei_kani_fuhyo5_2_zeiritsubetsu)

            ' Returns a dictionary of all T335 rows keyed by Zeiritsu_kubun, or Nothing. Two rows
            ' with the same key make the call fail.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    Dim lDic As Dictionary(Of Byte, T335_shohizei_kani_fuhyo5_2_zeiritsubetsu) =
                       (From w In ctx.T335_shohizei_kani_fuhyo5_2_zeiritsubetsu).ToDictionary(Function(lrecord) lrecord.Zeiritsu_kubun)

                    If lDic.Count = 0 Then
                        Return Nothing
                    Else
                        Return lDic
                    End If

                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        Public Function SearchT372shohizeiKaniFuhyo5_3() As T372_shohizei_kani_fuhyo5_3

            ' Reads the single T372 row or Nothing. More than one row raises the error that
            ' becomes ZZM499E.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    Return (From w In ctx.T372_shohizei_kani_fuhyo5_3).SingleOrDefault
                End Using


            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try

        End Function

        Public Function SearchT373shohizeiKaniFuhyo5_3Zeiritsubetsu() As Dictionary(Of Byte, T373_shohizei_kani_fuhyo5_3_zeiritsubetsu)

            ' Returns a dictionary of all T373 rows keyed by Zeiritsu_kubun, or Nothing when the
            ' table is empty.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    Dim lDic As Dictionary(Of Byte, T373_shohizei_kani_fuhyo5_3_zeiritsubetsu) =
                       (From w In ctx.T373_shohizei_kani_fuhyo5_3_zeiritsubetsu).ToDictionary(Function(lrecord) lrecord.Zeiritsu_kubun)

                    If lDic.Count = 0 Then
                        Return Nothing
                    Else
                        Return lDic
                    End If

                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        Public Function SearchT380shohizeifuhyo6() As T380_shohizei_fuhyo6

            ' Reads the single T380 row or Nothing, with no condition on the query.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    Return (From w In ctx.T380_shohizei_fuhyo6).SingleOrDefault
                End Using


            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        Public Function SearchT381shohizeifuhyo6zeiritsubetsu() As Dictionary(Of Byte, T381_shohizei_fuhyo6_zeiritsubetsu)

            ' Returns a dictionary of all T381 rows keyed by Zeiritsu_kubun, or Nothing. A
            ' duplicate key ends in ZZM499E.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    Dim lDic As Dictionary(Of Byte, T381_shohizei_fuhyo6_zeiritsubetsu) =
                       (From w In ctx.T381_shohizei_fuhyo6_zeiritsubetsu).ToDictionary(Function(lrecord) lrecord.Zeiritsu_kubun)

                    If lDic.Count = 0 Then
                        Return Nothing
                    Else
                        Return lDic
                    End If

                End Using


            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>
        ''' Unlike the other single-row context readers, this one reads only part of its table,
        ''' chosen by a Where clause, so the single-row rule applies to the filtered rows.
        ''' </summary>
        Public Function SearchT362shohizeiOldtaxrateTransactionExistenseIppan() As T362_shohizei_oldtaxrate_transaction_existence
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    ' T362 is shared by the Ippan and Kanni readers, and this query keeps only
                    ' rows whose Kazei_houshiki equals 1 (一般, Ippan). The Where is
                    ' part of the query, so the filter is applied before SingleOrDefault sees any
                    ' rows. At most one Ippan row may exist. A second Ippan row fails this method
                    ' with ZZM499E while the Kanni reader can still succeed. A missing row gives
                    ' Nothing.
                    Return (From k In ctx.T362_shohizei_oldtaxrate_transaction_existence Where k.Kazei_houshiki = 1).SingleOrDefault
                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
        ''' <summary>
        ''' This is the counterpart reader on the same T362 table. Each call opens its own context,
        ''' so a caller needing both rows runs two separate queries.
        ''' </summary>
        Public Function SearchT362shohizeiOldtaxrateTransactionExistenseKani() As T362_shohizei_oldtaxrate_transaction_existence
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    ' Mirror of the Ippan reader, filtered on Kazei_houshiki 2 (簡易, Kanni). The
                    ' same one-row rule applies per Kazei_houshiki value, not per table, so one
                    ' Ippan row and one Kanni row together are valid.
                    Return (From k In ctx.T362_shohizei_oldtaxrate_transaction_existence Where k.Kazei_houshiki = 2).SingleOrDefault
                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        Public Function SearchT379shzsnkst() As T379_shzsnkst

            ' Reads the single T379 row with no condition. An empty table gives Nothing, and more
            ' than one row gives ZZM499E.
            Dim lMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try
                _logger.WriteInfoLog(lMethodName, "METHOD_START", Nothing, Nothing)

                Using ctx As New BRADataContext(DBConnection.GetConnection)

                    Return (From w In ctx.T379_shzsnkst).SingleOrDefault
                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(lMethodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", ex, Nothing)
            Finally
                _logger.WriteInfoLog(lMethodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Function
    End Class
End Namespace
