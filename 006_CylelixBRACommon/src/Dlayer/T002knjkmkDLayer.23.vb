' Data access for the subject-registration table T002_knjkmk: flag rows by code, delete every row,
' and list rows matching one code. The update and delete build a data context on the shared
' _dbTransaction connection, record the generated SQL through an OutputWriter, and write it to the
' operation log after SubmitChanges. The select opens its own context from
' DBConnection.GetConnection and logs no SQL. Each method logs start and end and turns any
' exception into BRASystemException with code ZZM499E.
Option Strict Off
Option Explicit On

Imports Cylelix.BRA.Common.Common

Namespace Dlayer
'----------------------------------------------------------------------
'【科目登録】DBアクセスクラス
'----------------------------------------------------------------------
Partial Public Class T002knjkmkDLayer

    '----------------------------------------------------------------------
    '名称：科目登録（T002_knjkmk）更新
    '機能：指定された科目コードに該当する科目登録（T002_knjkmk）の
    '      「Szgenkaksn_flg」を更新する。
    '引数：inParam：検索キー情報
    '戻値：
    '----------------------------------------------------------------------
    Public Sub UpdateT002knjkmk03(inParam As T002knjkmkDLayer_UpdateT002knjkmk03In)

        Dim methodName As String
        methodName = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            'データコンテキスト作成
            Dim dc As New BRADataContext(_dbTransaction.Connection)
            ' Binding the context to the shared transaction makes SubmitChanges run inside it;
            ' nothing here commits or rolls back, so the caller decides whether the update
            ' persists.
            dc.Transaction = _dbTransaction

            Using wt As New OutputWriter
                dc.Log = wt
                ' The fifteen code slots are ORed, so each matching row loads once even if several
                ' slots hold the same code, and rows matching no slot are left untouched.
                Dim data As List(Of T002_knjkmk) = (From q In dc.T002_knjkmk
                                                    Where q.Kmk_cd.Equals(inParam.Kmk_cd1) Or
                                                          q.Kmk_cd.Equals(inParam.Kmk_cd2) Or
                                                          q.Kmk_cd.Equals(inParam.Kmk_cd3) Or
                                                          q.Kmk_cd.Equals(inParam.Kmk_cd4) Or
                                                          q.Kmk_cd.Equals(inParam.Kmk_cd5) Or
                                                          q.Kmk_cd.Equals(inParam.Kmk_cd6) Or
                                                          q.Kmk_cd.Equals(inParam.Kmk_cd7) Or
                                                          q.Kmk_cd.Equals(inParam.Kmk_cd8) Or
                                                          q.Kmk_cd.Equals(inParam.Kmk_cd9) Or
                                                          q.Kmk_cd.Equals(inParam.Kmk_cd10) Or
                                                          q.Kmk_cd.Equals(inParam.Kmk_cd11) Or
                                                          q.Kmk_cd.Equals(inParam.Kmk_cd12) Or
                                                          q.Kmk_cd.Equals(inParam.Kmk_cd13) Or
                                                          q.Kmk_cd.Equals(inParam.Kmk_cd14) Or
                                                          q.Kmk_cd.Equals(inParam.Kmk_cd15)
                                                    Select q).ToList

                ' Only the loaded rows change in memory; nothing reaches the database until
                ' SubmitChanges below.
                For i As Integer = 0 To data.Count - 1
                    data.ElementAt(i).Szgenkaksn_flg = True
                Next

                dc.SubmitChanges()
                ' The captured SQL is logged only after a successful submit; a failure skips this
                ' and goes to the error log instead.
                _logger.WriteOperaLog(methodName, wt.GetLog(), _formId)
            End Using
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            ' The original exception is replaced, so callers see only the code ZZM499E; its
            ' details survive only in the error log written just above.
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Sub

    '----------------------------------------------------------------------
    '名称：科目登録（T002_knjkmk）削除
    '機能：すべての科目登録（T002_knjkmk）を削除する。
    '引数：
    '戻値：
    '----------------------------------------------------------------------
    Public Sub DeleteT002knjkmk01()

        Dim methodName As String
        methodName = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            'データコンテキスト作成
            Dim dc As New BRADataContext(_dbTransaction.Connection)

            dc.Transaction = _dbTransaction

            Using wt As New OutputWriter
                dc.Log = wt

                ' Every row is first loaded into a list and then queued for deletion; an empty
                ' table queues nothing and the submit still succeeds.
                dc.T002_knjkmk.DeleteAllOnSubmit((From q In dc.T002_knjkmk Select q).ToList)

                dc.SubmitChanges()
                _logger.WriteOperaLog(methodName, wt.GetLog(), _formId)
            End Using
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Sub


    Public Function SelectT002knjkmk39List(inParam As T002knjkmkDLayer_SelectT002knjkmk39ListIn) As T002knjkmkDLayer_SelectT002knjkmk39ListOut

        Dim methodName As String
        methodName = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim outparam As New T002knjkmkDLayer_SelectT002knjkmk39ListOut

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            ' This context gets neither the shared transaction nor a log writer, unlike the update
            ' and delete above.
            Dim knjkmkTable = (New BRADataContext(DBConnection.GetConnection)).T002_knjkmk
            ' PadLeft(3) pads with leading spaces, so "7" is compared as "  7". A code of three or
            ' more characters stays unchanged, and a null Kmk_cd throws here and ends as ZZM499E.
            outparam.T002_knjkmk = (From knjkmk In knjkmkTable
                                    Where knjkmk.Kmk_cd = inParam.Kmk_cd.PadLeft(3)
                                    Select knjkmk).ToList()

            ' No match gives an empty list, not an error; the Finally block still logs the end
            ' after this return.
            Return outparam

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E")
            Throw New BRASystemException("ZZM499E")
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Function

End Class
End Namespace
