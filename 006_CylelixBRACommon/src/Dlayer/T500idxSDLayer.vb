' Reads and writes rows of the T500_sqlite_idx table through LINQ to SQL, with each row found by
' the pair File_mei and Trkm_mei. An instance keeps the form ID and SqlTransaction given to its
' constructor for every call. The insert, update and delete methods build their DataContext on
' that transaction's connection. The select methods build theirs on
' DBConnectionServer.GetConnection and attach the same transaction. Each write captures the
' context's SQL log and records it as an operation log tagged with the form ID, and every method
' logs start and end and turns any exception into a BRASystemException with code ZZM499E.
Imports System.Data.SqlClient
Imports System.Reflection
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer
    ''' <summary>
    ''' T500_sqlite_idxテーブル用データレイヤークラス
    ''' </summary>
    Public Class T500idxSDLayer

        ''' <summary>ロガー</summary>
        Private _logger As New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
        ''' <summary>フォームID</summary>
        Private _formId As String = ""
        ''' <summary>SQLトランザクション</summary>
        Private _dbTransaction As SqlTransaction

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New(formId As String, sqlCeTransaction As SqlTransaction)
            ' The form ID is used only to tag the operation logs written after a successful
            ' insert, update or delete.
            _formId = formId
            ' The write methods read the connection from this transaction, so if it is Nothing
            ' each write fails there and surfaces as ZZM499E.
            _dbTransaction = sqlCeTransaction
        End Sub

        ''' <summary>
        ''' データ取得データレイヤー
        ''' </summary>
        Public Function SelectT500idxS(inParam As T500idxSDLayer_SelectT500idxIn) As T500idxSDLayer_SelectT500idxOut

            Dim methodName As String = MethodBase.GetCurrentMethod.Name
            Dim retOut As New T500idxSDLayer_SelectT500idxOut
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START")

                ' コネクションはnewするかにより接続先が変わるので注意
                Dim tbl = New BRAIDXDataContext(DBConnectionServer.GetConnection) With {.Transaction = _dbTransaction}.T500_sqlite_idx

                ' 条件に一致するデータを取得
                retOut.T500_idx = _
                        (From idx In tbl _
                        Where idx.File_mei = inParam.File_mei _
                        And idx.Trkm_mei = inParam.Trkm_mei _
                        Select idx).SingleOrDefault()

                ' SingleOrDefault leaves T500_idx as Nothing when no row has both names and throws
                ' when several do. For example, File_mei "A" with Trkm_mei "B" matching two rows
                ' ends in ZZM499E instead of a result.
                Return retOut
            Catch ex As Exception
                ' The original exception goes only to the error log, and the thrown
                ' BRASystemException carries just the message code. Callers therefore cannot tell
                ' a missing row, a duplicate or a database fault apart.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                ' Runs on success and on failure alike, so each METHOD_START entry is paired with
                ' a METHOD_END entry.
                _logger.WriteInfoLog(methodName, "METHOD_END")
            End Try

        End Function

        ''' <summary>
        ''' 追加データ
        ''' </summary>
        Public Sub InsertT500idxS(inParam As T500idxSDLayer_InsertT500idxIn)
            Dim methodName As String = MethodBase.GetCurrentMethod.Name
            Try

                _logger.WriteInfoLog(methodName, "METHOD_START")

                ' コネクションはnewするかにより接続先が変わるので注意
                Dim context = New BRAIDXDataContext(_dbTransaction.Connection) With {.Transaction = _dbTransaction}
                ' The writer is attached as the DataContext log, so the SQL that SubmitChanges
                ' issues is captured for the operation log.
                Using writer As OutputWriter = New OutputWriter
                    context.Log = writer

                    ' データ作成
                    context.T500_sqlite_idx.InsertOnSubmit(inParam.T500_idx)

                    ' DB更新
                    context.SubmitChanges()
                    ' Reached only when SubmitChanges succeeds, so a rejected insert leaves an
                    ' error log entry but no operation log entry.
                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END")
            End Try
        End Sub

        ''' <summary>
        ''' 更新データレイヤー
        ''' </summary>
        Public Sub UpdateT500idxS(inParam As T500idxSDLayer_UpdateT500idxIn)

            Dim methodName As String = MethodBase.GetCurrentMethod.Name
            Try

                _logger.WriteInfoLog(methodName, "METHOD_START")

                ' コネクションはnewするかにより接続先が変わるので注意
                Dim context = New BRAIDXDataContext(_dbTransaction.Connection) With {.Transaction = _dbTransaction}
                Using writer As OutputWriter = New OutputWriter
                    ' The log is attached before the lookup query runs, so the captured text holds
                    ' the SELECT as well as the UPDATE.
                    context.Log = writer

                    '条件に一致するデータを取得

                    Dim obj = _
                        (From idx In context.T500_sqlite_idx _
                        Where idx.File_mei.Equals(inParam.T500_idx.File_mei) _
                        And idx.Trkm_mei.Equals(inParam.T500_idx.Trkm_mei) _
                        Select idx) _
                        .Single()

                    ' データ設定
                    obj.Kain_no = inParam.T500_idx.Kain_no
                    ' Single above requires exactly one row with the given File_mei and Trkm_mei,
                    ' and zero or several rows throw and end as ZZM499E. The two key columns serve
                    ' only for the lookup and are not reassigned. Each column assigned from
                    ' Kain_no down is overwritten from the input even when the input value is
                    ' Nothing, and any column not assigned keeps its stored value.
                    obj.Jgynusi_mei = inParam.T500_idx.Jgynusi_mei
                    obj.Gysh_kbn = inParam.T500_idx.Gysh_kbn
                    obj.Kaik_nend = inParam.T500_idx.Kaik_nend
                    obj.Update_date = inParam.T500_idx.Update_date
                    obj.Fdsnchntikng_flg = inParam.T500_idx.Fdsnchntikng_flg
                    obj.Nogykng_flg = inParam.T500_idx.Nogykng_flg
                    obj.Ssyswkdnpy_no = inParam.T500_idx.Ssyswkdnpy_no
                    obj.Ssk_cd = inParam.T500_idx.Ssk_cd
                    obj.Ver_cd = inParam.T500_idx.Ver_cd
                    obj.Pswd_flg = inParam.T500_idx.Pswd_flg
                    obj.Ht_flg = inParam.T500_idx.Ht_flg
                    obj.Bk_mei = inParam.T500_idx.Bk_mei
                    obj.Rnkkain_no = inParam.T500_idx.Rnkkain_no
                    obj.Rnkkssn_no = inParam.T500_idx.Rnkkssn_no
                    obj.Rnkkaik_nend = inParam.T500_idx.Rnkkaik_nend
                    obj.Sishksn_date = inParam.T500_idx.Sishksn_date
                    obj.Sishksnusr_mei = inParam.T500_idx.Sishksnusr_mei
                    obj.Ksn_cnt = inParam.T500_idx.Ksn_cnt
                    obj.Ssyswkdnpy_jnd_no = inParam.T500_idx.Ssyswkdnpy_jnd_no
                    obj.Ht_syuc_user_mei = inParam.T500_idx.Ht_syuc_user_mei

                    ' DB更新
                    context.SubmitChanges()
                    ' SubmitChanges writes the changes tracked on the fetched row inside the
                    ' shared transaction. Committing or rolling back is left to whoever owns that
                    ' transaction.
                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)

                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END")
            End Try
        End Sub

        ''' <summary>
        ''' 削除データレイヤー
        ''' </summary>
        Public Sub DeleteT500idxS(inParam As T500idxSDLayer_DeleteT500idxIn)

            Dim methodName As String = MethodBase.GetCurrentMethod.Name
            Try

                _logger.WriteInfoLog(methodName, "METHOD_START")

                ' コネクションはnewするかにより接続先が変わるので注意
                Dim context = New BRAIDXDataContext(_dbTransaction.Connection) With {.Transaction = _dbTransaction}
                Using writer As OutputWriter = New OutputWriter
                    ' As in the update, the log captures both the lookup SELECT and the DELETE.
                    ' The lookup uses Single, so the delete goes ahead only when exactly one row
                    ' matches both names.
                    context.Log = writer

                    '条件に一致するデータを取得
                    Dim obj = _
                        (From idx In context.T500_sqlite_idx _
                        Where idx.File_mei.Equals(inParam.File_mei) _
                        And idx.Trkm_mei.Equals(inParam.Trkm_mei) _
                        Select idx) _
                        .Single()

                    ' データを削除する
                    context.T500_sqlite_idx.DeleteOnSubmit(obj)

                    ' DB更新
                    context.SubmitChanges()
                    ' Written only after the DELETE succeeds, so a failed lookup or delete leaves
                    ' just the error log entry.
                    _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)

                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END")
            End Try
        End Sub

        ''' <summary>
        ''' データ一覧取得データレイヤー
        ''' </summary>
        Public Function SelectT500idxS01List(inParam As T500idxSDLayer_SelectT500idx01ListIn) As T500idxSDLayer_SelectT500idx01ListOut

            Dim methodName As String = MethodBase.GetCurrentMethod.Name
            Dim retOut As New T500idxSDLayer_SelectT500idx01ListOut
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START")

                ' コネクションはnewするかにより接続先が変わるので注意
                Dim tbl = New BRAIDXDataContext(DBConnectionServer.GetConnection) With {.Transaction = _dbTransaction}.T500_sqlite_idx

                ' 条件に一致するデータを取得
                retOut.T500_idxlist = _
                    (From idx In tbl _
                       Where idx.File_mei = inParam.File_mei _
                       Select idx) _
                       .OrderBy(Function(idx) idx.Trkm_mei) _
                       .ToList


                ' The list is filtered by File_mei only and sorted by Trkm_mei, so it holds every
                ' Trkm_mei row for that file. When nothing matches, ToList gives an empty list,
                ' not Nothing.
                Return retOut
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END")
            End Try

        End Function

        ''' <summary>
        ''' データ一覧取得データレイヤー
        ''' </summary>
        Public Function SelectT500idxS02List() As T500idxSDLayer_SelectT500idx02ListOut

            Dim methodName As String = MethodBase.GetCurrentMethod.Name
            Dim retOut As New T500idxSDLayer_SelectT500idx02ListOut
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START")

                ' コネクションはnewするかにより接続先が変わるので注意
                Dim tbl = New BRAIDXDataContext(DBConnectionServer.GetConnection) With {.Transaction = _dbTransaction}.T500_sqlite_idx

                ' 条件に一致するデータを取得
                retOut.T500_idxlist = _
                    (From idx In tbl _
                       Order By idx.File_mei _
                       Select idx).ToList

                ' Returns every row of the table with no filter, sorted by File_mei, and rows
                ' sharing a File_mei come back in no set order.
                Return retOut
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New BRASystemException("ZZM499E")
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END")
            End Try

        End Function

    End Class
End Namespace
