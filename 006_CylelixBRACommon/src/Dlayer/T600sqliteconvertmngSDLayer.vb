' Reads and writes rows of the T600_sqlite_convert_mng table on SQL Server through a LINQ to SQL
' data context, where each row is identified by the pair File_mei and Trkm_mei. Each method builds
' its own BRAIDXDataContext and attaches the SqlTransaction passed to the constructor, so commit
' and rollback stay with the caller. The insert, update and delete paths send the SQL generated by
' the context into an OutputWriter, then pass that text and the form ID to the operation log.
' Every method writes start and end info entries around its work. Any exception is logged and
' rethrown as a BRASystemException carrying code ZZM499E.
Imports BRAIDX
Imports BRALogger
Imports BRAException
Imports BRAIDX.SqlSvrDBModel
Namespace Dlayer
    ''' <summary>
    ''' [T600sqliteconvertmng]SQL Server用データレイヤー実装クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T600sqliteconvertmngSDLayer

#Region "Privateで宣言されている変数"

        ''' <summary>
        ''' Logger named after the declaring type, so every entry written here carries this class
        ''' name.
        ''' </summary>
        Private _logger As New Common.BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
        ''' <summary>
        ''' Form ID written with each operation log entry; it stays empty until the constructor sets
        ''' it.
        ''' </summary>
        Private _formId As String = ""
        ''' <summary>
        ''' Caller-owned transaction shared by all methods; nothing in this class commits, rolls
        ''' back or disposes it.
        ''' </summary>
        Private _dbTransaction As System.Data.SqlClient.SqlTransaction

#End Region

#Region "Public・Friendで宣言されている変数"

#End Region

#Region "実装したインターフェースのメソッド"

        ''' <summary>
        ''' [T600sqliteconvertmng]SQL Server用データレイヤー実装クラスコンストラクタ
        ''' </summary>
        ''' <param name="formId">フォームID</param>
        ''' <param name="sqlCeTransaction">SQLトランザクション</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal formId As String, ByVal sqlCeTransaction As System.Data.SqlClient.SqlTransaction)
            MyBase.New()
            Me._formId = formId
            ' The transaction is stored as given. The insert, update and delete methods read its
            ' Connection, so passing Nothing makes them fail, and that failure surfaces as
            ' ZZM499E.
            Me._dbTransaction = sqlCeTransaction
        End Sub

        ''' <summary>
        ''' [T600sqliteconvertmng]テーブルからデータを取得する(検索用)
        ''' </summary>
        ''' <param name="inParam">[T600sqliteconvertmng]SQL Server用データレイヤー入力パラメータークラス</param>
        ''' <returns>[T600sqliteconvertmng]SQL Server用データレイヤー出力パラメータークラス</returns>
        ''' <remarks>[T600sqliteconvertmng]テーブルからデータを取得する(検索用)</remarks>
        Public Function SelectT600sqliteconvertmngS(ByVal inParam As Common.Bean.T600sqliteconvertmngSDLayer_SelectT600sqliteconvertmngIn) As Common.Bean.T600sqliteconvertmngSDLayer_SelectT600sqliteconvertmngOut

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Dim outParam As Common.Bean.T600sqliteconvertmngSDLayer_SelectT600sqliteconvertmngOut = New Common.Bean.T600sqliteconvertmngSDLayer_SelectT600sqliteconvertmngOut

            Try

                Me._logger.WriteInfoLog(methodName, "METHOD_START")

                '対象コネクションをオープン
                Dim dbComplex As BRAIDXDataContext = New BRAIDXDataContext(Common.DBConnectionServer.GetConnection())
                ' The new context runs its query under the shared transaction, but it is built on
                ' a connection obtained from DBConnectionServer.GetConnection rather than on the
                ' transaction's own connection.
                dbComplex.Transaction = Me._dbTransaction

                '[T600sqliteconvertmng]テーブルのデータを取得する
                outParam.T600_sqlite_convert_mng = (From idx In dbComplex.T600_sqlite_convert_mng
                                                    Where idx.File_mei = inParam.File_mei _
                                                      AndAlso idx.Trkm_mei = inParam.Trkm_mei).SingleOrDefault()

                ' SingleOrDefault leaves T600_sqlite_convert_mng as Nothing when no row matches
                ' the File_mei and Trkm_mei pair. It throws when more than one row matches, which
                ' ends in ZZM499E.
                Return outParam

            Catch ex As Exception

                ' The original exception goes only to the error log; callers receive just the
                ' ZZM499E code, with no inner exception.
                Me._logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New Common.BRASystemException("ZZM499E")

            Finally

                ' Finally also runs after the Return, so the end entry is written on both success
                ' and failure.
                Me._logger.WriteInfoLog(methodName, "METHOD_END")

            End Try

        End Function

        ''' <summary>
        ''' [T600sqliteconvertmng]テーブルにデータを挿入する
        ''' </summary>
        ''' <param name="inParam">[T600sqliteconvertmng]SQL Server用データレイヤー入力パラメータークラス</param>
        ''' <remarks>[T600sqliteconvertmng]テーブルにデータを挿入する</remarks>
        Public Sub InsertT600sqliteconvertmngS(ByVal inParam As Common.Bean.T600sqliteconvertmngSDLayer_InsertT600sqliteconvertmngIn)

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try

                Me._logger.WriteInfoLog(methodName, "METHOD_START")

                '対象コネクションをオープン
                Dim dbComplex As BRAIDXDataContext = New BRAIDXDataContext(Me._dbTransaction.Connection)
                ' Unlike the select methods, this context is built on the transaction's own
                ' connection, so the insert runs inside the caller's unit of work.
                dbComplex.Transaction = Me._dbTransaction

                Using outputWriter As New Common.OutputWriter

                    ' Pointing the context's Log at the writer captures the SQL text issued by
                    ' SubmitChanges, which becomes the body of the operation log entry.
                    dbComplex.Log = outputWriter

                    '[T600sqliteconvertmng]テーブルにデータを挿入する
                    dbComplex.T600_sqlite_convert_mng.InsertOnSubmit(inParam.T600_sqlite_convert_mng)
                    ' SubmitChanges sends the INSERT for the entity passed in but commits nothing.
                    ' A duplicate key raises an exception that surfaces as ZZM499E.
                    dbComplex.SubmitChanges()

                    ' This entry is written only after a successful submit. A failed insert
                    ' therefore leaves an error log entry but no operation log entry.
                    Me._logger.WriteOperaLog(methodName, outputWriter.GetLog, Me._formId)

                End Using

            Catch ex As Exception

                Me._logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New Common.BRASystemException("ZZM499E")

            Finally

                Me._logger.WriteInfoLog(methodName, "METHOD_END")

            End Try

        End Sub

        ''' <summary>
        ''' [T600sqliteconvertmng]テーブルのデータを更新する
        ''' </summary>
        ''' <param name="inParam">[T600sqliteconvertmng]SQL Server用データレイヤー入力パラメータークラス</param>
        ''' <remarks>[T600sqliteconvertmng]テーブルのデータを更新する</remarks>
        Public Sub UpdateT600sqliteconvertmngS(ByVal inParam As Common.Bean.T600sqliteconvertmngSDLayer_UpdateT600sqliteconvertmngIn)

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try

                Me._logger.WriteInfoLog(methodName, "METHOD_START")

                '対象データコネクションをオープン
                Dim dbComplex As BRAIDXDataContext = New BRAIDXDataContext(Me._dbTransaction.Connection)
                dbComplex.Transaction = Me._dbTransaction

                Using outputWriter As New Common.OutputWriter

                    ' The log is attached before the lookup, so the captured text includes the
                    ' SELECT as well as the UPDATE. Single throws when the key pair matches no row
                    ' or several rows, ending in ZZM499E before any field changes.
                    dbComplex.Log = outputWriter

                    '[T600_sqlite_convert_mng]テーブルの更新対象データを取得
                    Dim updateData As T600_sqlite_convert_mng = (From idx In dbComplex.T600_sqlite_convert_mng
                                                                 Where idx.File_mei = inParam.T600_sqlite_convert_mng.File_mei _
                                                                   AndAlso idx.Trkm_mei = inParam.T600_sqlite_convert_mng.Trkm_mei).Single()

                    '[T600_sqlite_convert_mng]テーブルのデータを更新
                    updateData.Sdf_lastdate = inParam.T600_sqlite_convert_mng.Sdf_lastdate
                    ' Together with the line above, only Sdf_lastdate and Chg_state are copied.
                    ' Other fields on the input entity are ignored, and its key fields serve only
                    ' to find the row.
                    updateData.Chg_state = inParam.T600_sqlite_convert_mng.Chg_state

                    ' The context tracks the loaded row, so SubmitChanges issues an UPDATE only
                    ' when at least one copied value differs from the stored one.
                    dbComplex.SubmitChanges()

                    Me._logger.WriteOperaLog(methodName, outputWriter.GetLog, Me._formId)

                End Using

            Catch ex As Exception

                Me._logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New Common.BRASystemException("ZZM499E")

            Finally

                Me._logger.WriteInfoLog(methodName, "METHOD_END")

            End Try

        End Sub

        ''' <summary>
        ''' [T600sqliteconvertmng]テーブルのデータを削除する
        ''' </summary>
        ''' <param name="inParam">[T600sqliteconvertmng]SQL Server用データレイヤー入力パラメータークラス</param>
        ''' <remarks>[T600sqliteconvertmng]テーブルのデータを削除する</remarks>
        Public Sub DeleteT600sqliteconvertmngS(ByVal inParam As Common.Bean.T600sqliteconvertmngSDLayer_DeleteT600sqliteconvertmngIn)

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Try

                Me._logger.WriteInfoLog(methodName, "METHOD_START")

                '対象コネクションをオープン
                Dim dbComplex As BRAIDXDataContext = New BRAIDXDataContext(Me._dbTransaction.Connection)
                dbComplex.Transaction = Me._dbTransaction

                Using outputWriter As New Common.OutputWriter

                    dbComplex.Log = outputWriter

                    '[T600sqliteconvertmng]テーブルのデータを取得して削除
                    dbComplex.T600_sqlite_convert_mng.DeleteOnSubmit((From idx In dbComplex.T600_sqlite_convert_mng
                                                                      Where idx.File_mei = inParam.File_mei _
                                                                        AndAlso idx.Trkm_mei = inParam.Trkm_mei).Single())
                    ' The Single lookup above throws when the File_mei and Trkm_mei pair matches
                    ' no row or more than one. Deleting a missing row therefore ends in ZZM499E
                    ' instead of doing nothing; otherwise the DELETE is sent within the caller's
                    ' transaction.
                    dbComplex.SubmitChanges()

                    Me._logger.WriteOperaLog(methodName, outputWriter.GetLog, Me._formId)

                End Using

            Catch ex As Exception

                Me._logger.WriteErrorLog(methodName, ex, "ZZM499E")
                Throw New Common.BRASystemException("ZZM499E")

            Finally

                Me._logger.WriteInfoLog(methodName, "METHOD_END")

            End Try

        End Sub

        ''' <summary>
        ''' [T600sqliteconvertmng]テーブルからデータを取得する（一覧取得用）
        ''' </summary>
        ''' <remarks>[T600sqliteconvertmng]テーブルからデータを取得する（一覧取得用）</remarks>
        Public Function SelectT600sqliteconvertmngS01List() As Common.Bean.T600sqliteconvertmngSDLayer_SelectT600sqliteconvertmng01ListOut

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Dim outParam As Common.Bean.T600sqliteconvertmngSDLayer_SelectT600sqliteconvertmng01ListOut = New Common.Bean.T600sqliteconvertmngSDLayer_SelectT600sqliteconvertmng01ListOut

            Try

                ' ロギング
                Me._logger.WriteInfoLog(methodName, "METHOD_START")

                '[T600sqliteconvertmng]テーブルのデータを取得する
                Dim dbComplex As BRAIDXDataContext = New BRAIDXDataContext(Common.DBConnectionServer.GetConnection())
                ' Same setup as the keyed select: a connection from DBConnectionServer with the
                ' shared transaction attached.
                dbComplex.Transaction = Me._dbTransaction
                ' ToList runs the query at once and returns every row ordered by File_mei, or an
                ' empty list when the table has no rows. Rows that share a File_mei come back in
                ' no defined order.
                Dim re As List(Of T600_sqlite_convert_mng) = (From idx In dbComplex.T600_sqlite_convert_mng
                                                     Order By idx.File_mei Select idx).ToList()

                ' 返却データの設定
                outParam.T600_sqlite_convert_mnglist = re

                Return outParam

            Catch ex As Exception

                ' ロギング
                Me._logger.WriteErrorLog(methodName, ex, "ZZM499E")
                ' The exception is rethrown after logging, so the Finally block still writes the
                ' end entry.
                Throw New Common.BRASystemException("ZZM499E")

            Finally

                ' ロギング
                Me._logger.WriteInfoLog(methodName, "METHOD_END")

            End Try

        End Function

#End Region

    End Class

End Namespace
