' Reads, inserts and deletes rows of the T005_mnnyryk table through a BRADataContext. The read
' opens its own context on DBConnection.GetConnection(), while each write builds a context on the
' connection of the transaction given to the constructor and enlists in it, so the caller decides
' when writes commit or roll back. Writes capture the context's SQL log in an OutputWriter and
' record it as an operation log tagged with the form id. Every method logs its start and end, and
' on failure logs the original exception and throws a BRASystemException with code ZZM499E
' instead.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Imports System.Reflection

Namespace Dlayer
    ''' <summary>
    ''' [MBLayer]請求名簿テーブルに関連するDBLayer
    ''' </summary>
    Public Class T005mnnyrykDLayer
        '■■■ 部品共通 ■■■
        Private _logger As BRALogger = New BRALogger(MethodBase.GetCurrentMethod.DeclaringType.Name)
        ''' <summary>
        ''' Form id passed to WriteOperaLog, so each write's operation log is tied to the calling
        ''' screen.
        ''' </summary>
        Private _formId As String = ""

        ''' <summary>
        ''' Transaction owned by the caller: this class only enlists in it and never commits or
        ''' rolls it back, and the insert and delete methods need it to be set.
        ''' </summary>
        Private _dbTransaction As System.Data.SQLite.SQLiteTransaction

        ''' <summary>
        '''Constractor
        ''' </summary>
        Public Sub New(formId As String, sqliteTransaction As System.Data.SQLite.SQLiteTransaction)
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' 07.職員名簿情報を取得する
        ''' </summary>
        ''' <returns name="SelectT005mnnyryk01ListOut">職員名簿テーブル取得クラス</returns>
        Public Function SelectT005mnnyryk01List() As T005mnnyrykDLayer_SelectT005mnnyryk01ListOut
            '■■■ 部品共通 ■■■
            Dim METHOD_NAME As String = MethodBase.GetCurrentMethod().Name
            'OUTパラメタ
            Dim outParam As New T005mnnyrykDLayer_SelectT005mnnyryk01ListOut

            ' Return inside Try still runs Finally, so METHOD_END is logged on success and failure
            ' alike; the caller only ever sees ZZM499E, not the original exception.
            Try
                '■■■ 部品開始処理 ■■■
                Me._logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(DBConnection.GetConnection())

                ' Sorted by the three Trhk columns in turn, e.g. keys (1,2,1), (1,1,3), (1,1,1)
                ' come back as (1,1,1), (1,1,3), (1,2,1); an empty table yields an empty list.
                Dim lstT005mnnyryk = (From mnnyryk In db.T005_mnnyryk _
                                      Order By mnnyryk.Trhk_br_no, mnnyryk.Trhk_ny_no, mnnyryk.Trhk_dtl_no _
                                      Select mnnyryk).ToList

                '取得したレコードをT005_mnnyryk(請求名簿テーブル)リストへ格納後リターンする
                outParam.T005_mnnyryklist = lstT005mnnyryk

                Return outParam

                '■■■ 部品 例外処理 ■■■
            Catch ex As Exception
                'ログ出力
                Me._logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                '例外をスロー
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                '■■■ 部品終了処理 ■■■
                Me._logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' 08.登録対象レコードを職員名簿テーブル(T005_mnnyryk)に対してINSERTする
        ''' </summary>
        Public Sub InsertT005mnnyryk(inParam As T005mnnyrykDLayer_InsertT005mnnyrykIn)
            '■■■ 部品共通 ■■■
            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                '■■■ 部品開始処理 ■■■
                Me._logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(Me._dbTransaction.Connection)

                ' Enlisting the context in the caller's transaction makes the insert commit or
                ' roll back together with the caller's other work.
                db.Transaction = Me._dbTransaction

                Using writer As New OutputWriter()
                    ' The context writes the SQL it issues into writer, which is read back after
                    ' SubmitChanges for the operation log.
                    db.Log = writer

                    db.T005_mnnyryk.InsertOnSubmit(inParam.T005_mnnyryk)

                    ' Nothing reaches the database until SubmitChanges; if it fails, control jumps
                    ' to Catch, so no operation log is written for the failed insert.
                    db.SubmitChanges()

                    '操作ログ出力
                    Me._logger.WriteOperaLog(METHOD_NAME, writer.GetLog(), Me._formId)
                End Using

                '■■■ 部品 例外処理 ■■■
            Catch ex As Exception
                'ログ出力
                Me._logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                '例外をスロー
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                '■■■ 部品終了処理 ■■■
                Me._logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' 06.登録対象レコードを職員名簿テーブル(T005_mnnyryk)に対してDELETEする
        ''' </summary>
        Public Sub DeleteT005mnnyryk01(inParam As T005mnnyrykDLayer_DeleteT005mnnyryk01In)
            '■■■ 部品共通 ■■■
            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                '■■■ 部品開始処理 ■■■

                Me._logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(Me._dbTransaction.Connection)

                db.Transaction = Me._dbTransaction

                Using writer As New OutputWriter()
                    db.Log = writer

                    ' Rows must match both Krkt_kmk_cd and Kskt_kmk_cd and are loaded into memory
                    ' first, because DeleteAllOnSubmit works on entity objects; if none match,
                    ' SubmitChanges has no delete to send.
                    Dim lstQuery = (From q As T005_mnnyryk In db.T005_mnnyryk _
                                    Where q.Krkt_kmk_cd.Equals(inParam.Krkt_kmk_cd) _
                                     AndAlso q.Kskt_kmk_cd.Equals(inParam.Kskt_kmk_cd) _
                                    Select q).ToList

                    'データを取得する(検索する)LinqのSQLでSELECT SQL（DB→ローカル）
                    'データを削除する
                    db.T005_mnnyryk.DeleteAllOnSubmit(lstQuery)

                    db.SubmitChanges()

                    '操作ログ出力
                    Me._logger.WriteOperaLog(METHOD_NAME, writer.GetLog(), Me._formId)
                End Using

                '■■■ 部品 例外処理 ■■■
            Catch ex As Exception
                'ログ出力
                Me._logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                '例外をスロー
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                '■■■ 部品終了処理 ■■■
                Me._logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' 28.データを削除する(09.請求名簿テーブル(T005_mnnyryk)の全件)
        ''' </summary>
        Public Sub DeleteT005mnnyryk02()
            '■■■ 部品共通 ■■■
            Dim METHOD_NAME As String = MethodBase.GetCurrentMethod().Name

            Try
                '■■■ 部品開始処理 ■■■
                Me._logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(Me._dbTransaction.Connection)

                db.Transaction = Me._dbTransaction

                Using writer As New OutputWriter()
                    db.Log = writer

                    ' No filter: every row is loaded and then deleted inside the caller's
                    ' transaction, so the work grows with the table size; an empty table leaves
                    ' nothing to submit.
                    Dim lstQuery = (From q In db.T005_mnnyryk Select q).ToList
                    'データを取得する(検索する)LinqのSQLでSELECT SQL（DB→ローカル）
                    'データを内部で削除する
                    db.T005_mnnyryk.DeleteAllOnSubmit(lstQuery)

                    ' 内部の格納リストのキャッシュがデータベース反映されます。
                    db.SubmitChanges()

                    '操作ログ出力
                    Me._logger.WriteOperaLog(METHOD_NAME, writer.GetLog(), Me._formId)
                End Using

                '■■■ 部品 例外処理 ■■■
            Catch ex As Exception
                'ログ出力
                Me._logger.WriteErrorLog(METHOD_NAME, ex, "ZZM499E", Nothing)
                '例外をスロー
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                '■■■ 部品終了処理 ■■■
                Me._logger.WriteInfoLog(METHOD_NAME, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

    End Class
End Namespace
