' Reads the T006_cd table through a BRADataContext opened on DBConnection.GetConnection(). One
' method returns the rows of a single Code_kbn ordered by Hj_jun_no, and the other returns all
' rows ordered by Code_kbn and then by Hj_jun_no. Each method logs its start and end, and on any
' failure logs the original exception and throws a BRASystemException with code ZZM499E instead.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Imports System.Reflection

Namespace Dlayer
    ''' <summary>
    ''' [MBLayer]コード管理テーブルに関連するDBLayer
    ''' </summary>
    Public Class T006cdDLayer
        '■■■ 部品共通 ■■■
        Private _logger As BRALogger = New BRALogger(MethodBase.GetCurrentMethod.DeclaringType.Name)
        Private _formId As String = ""

        Private _dbTransaction As System.Data.SQLite.SQLiteTransaction

        ''' <summary>
        '''Constractor
        ''' </summary>
        Public Sub New(formId As String, sqliteTransaction As System.Data.SQLite.SQLiteTransaction)
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>
        ''' 68.コード管理テーブル(T006)から、コード区分コードをキーにデータを取り出す
        ''' </summary>
        ''' <param name="inParam">T006cdDLayer_SelectT006cdListIn</param>
        ''' <returns>SelectT006cdListOut</returns>
        Public Function SelectT006cdList(inParam As T006cdDLayer_SelectT006cdListIn) As T006cdDLayer_SelectT006cdListOut
            'メソッド名を取得
            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            'OUTパラメタ
            Dim outParam As New T006cdDLayer_SelectT006cdListOut

            ' Finally runs even after the Return below, so METHOD_END is logged on success and
            ' failure alike.
            Try
                '■■■ 部品開始処理 ■■■
                Me._logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                ' The context gets its own connection from DBConnection and is not given the
                ' stored transaction.
                Dim db As New BRADataContext(DBConnection.GetConnection())

                ' Keeps only rows whose Code_kbn equals inParam.Code_kbn, ordered by Hj_jun_no:
                ' rows with Hj_jun_no 3, 1, 2 come back as 1, 2, 3, and a Code_kbn with no rows
                ' gives an empty list.
                Dim lstT006cd = (From cd In db.T006_cd _
                                 Where cd.Code_kbn = inParam.Code_kbn _
                                 Order By cd.Hj_jun_no _
                                 Select cd).ToList

                outParam.T006_cdlist = lstT006cd

                Return outParam  '正常終了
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
        ''' 69.コード管理テーブル(T006)から、表示順をキーにデータを全件取り出す
        ''' </summary>
        ''' <returns>SelectT006cd01ListOut</returns>
        Public Function SelectT006cd01List() As T006cdDLayer_SelectT006cd01ListOut
            'メソッド名を取得
            Dim METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            'OUTパラメタ
            Dim outParam As New T006cdDLayer_SelectT006cd01ListOut

            Try
                '■■■ 部品開始処理 ■■■
                Me._logger.WriteInfoLog(METHOD_NAME, "METHOD_START", Nothing, Nothing)

                Dim db As New BRADataContext(DBConnection.GetConnection())

                ' Orders by Code_kbn first and by Hj_jun_no within each Code_kbn, e.g. (B,1),
                ' (A,2), (A,1) come back as (A,1), (A,2), (B,1).
                Dim lstT006cd = (From cd In db.T006_cd _
                                 Order By cd.Code_kbn, cd.Hj_jun_no _
                                 Select cd).ToList

                ' Callers get the whole table in one list, so its size grows with the number of
                ' code rows.
                outParam.T006_cdlist = lstT006cd

                Return outParam  '正常終了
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

    End Class
End Namespace
