Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer

''' <summary>
''' 分類項目
''' </summary>
''' <remarks></remarks>
Public Class T301knijgysbtDLayer

#Region "メンバー"

    ''' <summary>
    ''' ロガー
    ''' </summary>
    ''' <remarks></remarks>
    Private _logger As BRALogger

    ''' <summary>
    ''' 画面ID
    ''' </summary>
    ''' <remarks></remarks>
    Private _formId As String = ""

    ''' <summary>
    ''' トランザクション
    ''' </summary>
    ''' <remarks></remarks>
    Private _dbTransaction As System.Data.SQLite.SQLiteTransaction

#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="formId">画面ID</param>
    ''' <param name="sqliteTransaction">トランザクション</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal formId As String, ByVal sqliteTransaction As System.Data.SQLite.SQLiteTransaction)
        _logger = New BRALogger(System.Reflection.MethodInfo.GetCurrentMethod.DeclaringType.Name)
        _formId = formId
        _dbTransaction = sqliteTransaction
    End Sub

#End Region

#Region "出力科目マスタ照会"
    ''' <summary>
    ''' 1件取得
    ''' </summary>
    ''' <param name="inParam">1件取得用の入力パラメータ</param>
    ''' <returns>1件取得用の出力パラメータ</returns>
    ''' <remarks></remarks>
    Public Function SelectT301knijgysbt(inParam As Bean.T301knijgysbtDLayer_SelectT301knijgysbtIn) As Bean.T301knijgysbtDLayer_SelectT301knijgysbtOut
        ' メソッド名を取得
        Dim methodName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name

        Dim outParam As New Bean.T301knijgysbtDLayer_SelectT301knijgysbtOut

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
            Dim bradb As New BRADataContext(DBConnection.GetConnection)
            Dim table = bradb.T301_knijgysbt
            Dim data = (From knijgysbt In table _
                    Where knijgysbt.Kaik_nen_date = inParam.Kaik_nen_date AndAlso _
                    knijgysbt.Jgynusi_mei = inParam.Jgynusi_mei _
                    Select knijgysbt).SingleOrDefault()
            outParam.T301_knijgysbt = data
            Return outParam
        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Function
#End Region

#Region "出力科目マスタ更新"
    ''' <summary>
    ''' 出力科目マスタ更新
    ''' </summary>
    ''' <param name="inParam">1件取得用の入力パラメータ</param>
    ''' <remarks></remarks>
    Public Sub UpdateT301knijgysbt(inParam As Bean.T301knijgysbtDLayer_UpdateT301knijgysbtIn)
        ' メソッド名を取得
        Dim methodName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
            Dim bradb As New BRADataContext(_dbTransaction.Connection)
            bradb.Transaction = _dbTransaction
            Using writer As New OutputWriter
                bradb.Log = writer

                Dim updateData = (From q In bradb.T301_knijgysbt _
                                  Where q.Kaik_nen_date = inParam.T301_knijgysbt.Kaik_nen_date AndAlso _
                              q.Jgynusi_mei = inParam.T301_knijgysbt.Jgynusi_mei _
                                  Select q).SingleOrDefault

                updateData.Kz1_jgy_kbn = inParam.T301_knijgysbt.Kz1_jgy_kbn
                updateData.Kz2_jgy_kbn = inParam.T301_knijgysbt.Kz2_jgy_kbn
                updateData.Kz3_jgy_kbn = inParam.T301_knijgysbt.Kz3_jgy_kbn
                updateData.Kz4_jgy_kbn = inParam.T301_knijgysbt.Kz4_jgy_kbn
                updateData.Kz5_jgy_kbn = inParam.T301_knijgysbt.Kz5_jgy_kbn
                updateData.Kz6_jgy_kbn = inParam.T301_knijgysbt.Kz6_jgy_kbn
                updateData.Sishksn_date = inParam.T301_knijgysbt.Sishksn_date
                updateData.Sishksnusr_mei = inParam.T301_knijgysbt.Sishksnusr_mei

                bradb.SubmitChanges()
                _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' 出力科目マスタ追加
    ''' </summary>
    ''' <param name="inParam">1件取得用の入力パラメータ</param>
    ''' <remarks></remarks>
    Public Sub InsertT301knijgysbt(inParam As Bean.T301knijgysbtDLayer_InsertT301knijgysbtIn)
        ' メソッド名を取得
        Dim methodName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            Dim bradb As New BRADataContext(_dbTransaction.Connection)
            bradb.Transaction = _dbTransaction

            Using writer As New OutputWriter
                bradb.Log = writer
                bradb.T301_knijgysbt.InsertOnSubmit(inParam.T301_knijgysbt)
                bradb.SubmitChanges()

                _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>   
    ''' 出力科目マスタ削除（データ全件削除）TRANSACTION型トランザクション
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DeleteT301knijgysbt01()

        ' メソッド名を取得
        Dim methodName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            Dim bradb As New BRADataContext(_dbTransaction.Connection)

            bradb.Transaction = _dbTransaction

            Using writer As New OutputWriter()
                bradb.Log = writer

                bradb.T301_knijgysbt.DeleteAllOnSubmit((From q In bradb.T301_knijgysbt Select q).ToList)

                bradb.SubmitChanges()

                _logger.WriteOperaLog(methodName, writer.GetLog(), _formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' 全件取得
    ''' </summary>
    ''' <returns>全件取得用の出力パラメータ</returns>
    ''' <remarks></remarks>
    Public Function SelectT301knijgysbt01List() As T301knijgysbtDlayer_SelectT301knijgysbt01ListOut

        ' メソッド名を取得
        Dim methodName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name

        Dim outparam As New T301knijgysbtDlayer_SelectT301knijgysbt01ListOut

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

            Dim bradb As New BRADataContext(DBConnection.GetConnection)
            Dim datalist As List(Of T301_knijgysbt) = _
                (From knijgysbt In bradb.T301_knijgysbt _
                Order By knijgysbt.Kaik_nen_date, knijgysbt.Jgynusi_mei _
                Select knijgysbt).ToList

            outparam.T301_knijgysbtlist = datalist

            Return outparam

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
            Throw New BRASystemException("ZZM499E", Nothing)
        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
        End Try
    End Function
#End Region

End Class
End Namespace
