' Reads subject master rows from T002_knjkmk whose code pair matches any of the ten code-pair
' columns of some T101_ksn1ipn row, leaves out rows matching the caller's subject codes, and
' returns them de-duplicated and sorted, logging start and end and turning any failure into a
' BRASystemException.
Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Imports System.Data.SqlClient

Namespace Dlayer
Partial Public Class T002knjkmkDLayer

    ''' <summary>
    ''' 1.テーブルからデータを取得する
    ''' テーブル　→　科目マスタ［T002_knjkmk］
    ''' 取得条件　→　引数
    ''' </summary>
    ''' <param name=inParam></param>
    ''' <returns>SelectT002knjkmk06JListOut</returns>
    Public Function SelectT002knjkmk06JList(ByVal inParam As T002knjkmkDLayer_SelectT002knjkmk06JListIn) As T002knjkmkDLayer_SelectT002knjkmk06JListOut

        '自メソッド名称を取得
        Dim MY_METHOD_NAME As String = System.Reflection.MethodBase.GetCurrentMethod.Name
        ' T002_knjkmklist is the only member set here, and ToList on no matches yields an empty
        ' list rather than Nothing.
        Dim returnValue As New T002knjkmkDLayer_SelectT002knjkmk06JListOut

        ' The query runs inside this Try, so every failure maps to one error code, and the Finally
        ' end log is written whether the method returns or throws.
        Try
            ' A new context over the connection from DBConnection is built on each call; nothing
            ' is kept between calls.
            Dim db As BRADataContext
            '起動時間ログ
            _logger.WriteInfoLog(MY_METHOD_NAME, "METHOD_START", Nothing, Nothing)

            'BRADataContext 取得
            db = New BRADataContext(DBConnection.GetConnection())

            'データ抽出
            Dim w_t002_knjkmk = (From knjkmk In db.T002_knjkmk,
                                      ksn1ipn In db.T101_ksn1ipn
                                 Where
                                    (
                                    (
                                       knjkmk.Kmk_cd = ksn1ipn.Kmk1_cd And
                                       knjkmk.Hj_kmk_cd = ksn1ipn.Hjkmk1_cd
                                    ) Or
                                    (
                                       knjkmk.Kmk_cd = ksn1ipn.Kmk2_cd And
                                       knjkmk.Hj_kmk_cd = ksn1ipn.Hjkmk2_cd
                                    ) Or
                                    (
                                       knjkmk.Kmk_cd = ksn1ipn.Kmk3_cd And
                                       knjkmk.Hj_kmk_cd = ksn1ipn.Hjkmk3_cd
                                    ) Or
                                    (
                                       knjkmk.Kmk_cd = ksn1ipn.Kmk4_cd And
                                       knjkmk.Hj_kmk_cd = ksn1ipn.Hjkmk4_cd
                                    ) Or
                                    (
                                       knjkmk.Kmk_cd = ksn1ipn.Kmk5_cd And
                                       knjkmk.Hj_kmk_cd = ksn1ipn.Hjkmk5_cd
                                    ) Or
                                    (
                                       knjkmk.Kmk_cd = ksn1ipn.Kmk6_cd And
                                       knjkmk.Hj_kmk_cd = ksn1ipn.Hjkmk6_cd
                                    ) Or
                                    (
                                       knjkmk.Kmk_cd = ksn1ipn.Kmk_krmd1_cd And
                                       knjkmk.Hj_kmk_cd = ksn1ipn.Hjkmk_krmd1_cd
                                    ) Or
                                    (
                                       knjkmk.Kmk_cd = ksn1ipn.Kmk_krmd2_cd And
                                       knjkmk.Hj_kmk_cd = ksn1ipn.Hjkmk_krmd2_cd
                                    ) Or
                                    (
                                       knjkmk.Kmk_cd = ksn1ipn.Kmk_krir1_cd And
                                       knjkmk.Hj_kmk_cd = ksn1ipn.Hjkmk_krir1_cd
                                    ) Or
                                    (
                                       knjkmk.Kmk_cd = ksn1ipn.Kmk_krir2_cd And
                                       knjkmk.Hj_kmk_cd = ksn1ipn.Hjkmk_krir2_cd
                                    )
                                    ) AndAlso
                                    knjkmk.Kmk_cd <> inParam.Kmk_cd AndAlso
                                    knjkmk.Hj_kmk_cd <> inParam.Hj_kmk_cd.PadLeft(3)
                                 Select knjkmk
                                 Distinct
                                 Order By knjkmk.Kmk_main_cd,
                                          knjkmk.Kmk_sub_cd,
                                          knjkmk.Kmk_cd,
                                          knjkmk.Hj_kmk_cd
                                )

            ' The LINQ query is deferred, so the SQL executes here at ToList, which is why
            ' database errors surface inside the Try. Distinct is needed because one subject row
            ' can match several ksn1ipn rows, or several pairs on one row. A row is dropped when
            ' either code equals the input: for Hj_kmk_cd "5" the compared value is "  5", since
            ' PadLeft(3) adds leading spaces up to width three, and a row whose Kmk_cd equals
            ' inParam.Kmk_cd is dropped even if its Hj_kmk_cd differs.
            returnValue.T002_knjkmklist = w_t002_knjkmk.ToList()


            ' Returning from inside Try still runs Finally, so METHOD_END is logged after the list
            ' is built.
            Return returnValue

            '例外が発生したら
        Catch exc As Exception
            ' The caught exception is written only to the error log here.
            _logger.WriteErrorLog(MY_METHOD_NAME, exc, "ZZM499E", Nothing)
            ' The new exception is built from the code ZZM499E alone, without exc.
            Throw New BRASystemException("ZZM499E", Nothing)

            'ログ出力
        Finally
            '終了時間ログ
            _logger.WriteInfoLog(MY_METHOD_NAME, "METHOD_END", Nothing, Nothing)
        End Try

    End Function

End Class
End Namespace
