' Reads and updates the T023_denchou_tekiyou_info table, which the code treats as holding exactly
' one row. The read uses Single on a context from DBConnection.GetConnection. The update finds
' that row with SingleOrDefault on a context bound to the constructor's transaction and copies two
' columns onto it. Both methods log start and end, and any failure is rethrown as
' BRASystemException ZZM499E.
Imports System.Data.SqlClient
Imports Cylelix.BRA.Common.Common.Bean
Imports Cylelix.BRA.Common.Common
Imports System.Data.SQLite

Namespace Dlayer

    Public Class T023dentekiDLayer

        ''' <summary>
        ''' The transaction is used only by UpdateT023denteki; a null one fails there at its
        ''' Connection property.
        ''' </summary>
        Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLiteTransaction)
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub

        Dim _logger As New BRALogger(GetType(T023dentekiDLayer).Name)
        Dim _formId As String = ""
        Dim _dbTransaction As SQLiteTransaction

        ''' <summary>
        ''' 電帳法情報テーブル抽出処理
        ''' </summary>
        ''' <param name="inParam">検索条件</param>
        ''' <returns>T023dentekiDLayer_SelectT023dentekiOut:抽出パラメータ</returns>
        ''' <remarks></remarks>
        Public Function SelectT023denteki(ByVal inParam As T023dentekiDLayer_SelectT023dentekiIn) As T023dentekiDLayer_SelectT023dentekiOut
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim retParam As New T023dentekiDLayer_SelectT023dentekiOut
            Try
                _logger.WriteInfoLog(methodName, ComConsts.LOG_KBN.METHOD_START_LOG)

                Dim bra As New BRADataContext(DBConnection.GetConnection)
                ' Single throws when the table has zero rows or more than one, so either case
                ' reaches the caller as BRASystemException.
                Dim rec = Aggregate denchou_tekiyou_info In bra.T023_denchou_tekiyou_info
                          Select denchou_tekiyou_info
                          Into [Single]()
                retParam.T023_denchou_tekiyou_info = rec

                Return retParam
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, ComConsts.E_CODE.ZZM499E)
                Throw New BRASystemException(ComConsts.E_CODE.ZZM499E)
            Finally
                _logger.WriteInfoLog(methodName, ComConsts.LOG_KBN.METHOD_END_LOG)
            End Try
        End Function

        Public Sub UpdateT023denteki(inParam As T023dentekiDLayer_UpdateT023dentekiIn)
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Try
                _logger.WriteInfoLog(methodName, ComConsts.LOG_KBN.METHOD_START_LOG)

                Dim bra As New BRADataContext(_dbTransaction.Connection)
                bra.Transaction = _dbTransaction

                Using outputWriter As New OutputWriter()

                    bra.Log = outputWriter
                    ' With no row, SingleOrDefault returns Nothing and the assignments below fail
                    ' with NullReferenceException; with several rows it throws. Both cases become
                    ' BRASystemException.
                    Dim upddenchou_tekiyou_info = (From q In bra.T023_denchou_tekiyou_info
                                                 Select q).SingleOrDefault
                    ' Only Shinsei_umu and Tekiyou_kaishi_yyyy are copied. Other columns of the
                    ' tracked row stay as loaded, and SubmitChanges writes only the changed values
                    ' inside the caller's transaction.
                    upddenchou_tekiyou_info.Shinsei_umu = inParam.T023_denchou_tekiyou_info.Shinsei_umu
                    upddenchou_tekiyou_info.Tekiyou_kaishi_yyyy = inParam.T023_denchou_tekiyou_info.Tekiyou_kaishi_yyyy
                    bra.SubmitChanges()
                    _logger.WriteOperaLog(methodName, outputWriter.GetLog(), _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, ComConsts.E_CODE.ZZM499E)
                Throw New BRASystemException(ComConsts.E_CODE.ZZM499E)
            Finally
                _logger.WriteInfoLog(methodName, ComConsts.LOG_KBN.METHOD_END_LOG)
            End Try
        End Sub

    End Class
End Namespace
