' Reads and writes rows of the T321_ipnkshurggns table through a BRADataContext over SQLite. The
' insert and both deletes build a fresh context on the connection of the transaction passed to the
' constructor and attach that transaction, so their changes commit or roll back together with the
' caller's other work. The select instead opens its own context on DBConnection.GetConnection().
' Every method logs METHOD_START and METHOD_END, and on any failure logs the error and throws
' BRASystemException with code ZZM499E. The write methods also record the context's log output as
' an operation log tagged with the form ID.
Option Explicit On
Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common.Bean
Imports Cylelix.BRA.Common.Common

Namespace Dlayer

    ''' <summary>
    ''' T321ipnkshurggnsのデータレイヤークラス
    ''' </summary>
    Public Class T321ipnkshurggnsDlayer

#Region "変数定義"


        ''' <summary>ロガー</summary>
        Private _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
        ''' <summary>画面ID</summary>
        Private _formId As String = ""

        ''' <summary>トランザクション</summary>
        Private _dbTransaction As SQLiteTransaction

#End Region
#Region "public"
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <remarks>１．クラス間の結合度を下げる為、シングルトンパターンは使わない</remarks>
        Public Sub New(formId As String, sqliteTransaction As SQLiteTransaction)
            ' The form ID is used only to tag the operation logs written after successful changes.
            Me._formId = formId
            ' The transaction is only held here: this class never commits, rolls back or disposes
            ' it, so those steps stay with the caller.
            Me._dbTransaction = sqliteTransaction
        End Sub

        ''' <summary>輸入加工賃明細登録</summary>
        ''' <param name="inParam"></param>
        Public Sub InsertT321ipnkshurggns(ByVal inParam As T321ipnkshurggnsDlayer_InsertT321ipnkshurggnsIn)
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                Dim db As New BRADataContext(_dbTransaction.Connection)
                ' Attaching the caller's transaction makes SubmitChanges run inside it, so the
                ' insert is not final until the caller commits.
                db.Transaction = _dbTransaction
                Using dbLogger As New OutputWriter
                    db.Log = dbLogger
                    ' InsertOnSubmit only queues the entity, and nothing reaches the database
                    ' until SubmitChanges on the next line.
                    db.T321_ipnkshurggns.InsertOnSubmit(inParam.T321_ipnkshurggns)
                    db.SubmitChanges()
                    ' The operation log is reached only after SubmitChanges succeeds; on failure
                    ' the catch block writes an error log instead.
                    _logger.WriteOperaLog(methodName, dbLogger.GetLog(), _formId)
                End Using
            Catch ex As Exception
                ' The cause is recorded here before being replaced, because callers receive only a
                ' BRASystemException with code ZZM499E.
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                ' Finally runs on both success and failure, so every START entry gets a matching
                ' END entry.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>輸入加工賃明細削除</summary>
        ''' <param name="inParam"></param>
        Public Sub DeletetT321ipnkshurggns01(ByVal inParam As T321ipnkshurggnsDlayer_DeletetT321ipnkshurggns01In)
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                Dim db As New BRADataContext(_dbTransaction.Connection)
                db.Transaction = _dbTransaction
                Using dbLogger As New OutputWriter
                    db.Log = dbLogger

                    ' A row is deleted only when both Kaik_nen_date and Jgynusi_mei equal the
                    ' input. The matches are loaded with ToList and queued one by one. When
                    ' nothing matches, SubmitChanges has no work and no error occurs.
                    db.T321_ipnkshurggns.DeleteAllOnSubmit((From q In db.T321_ipnkshurggns
                                                            Where q.Kaik_nen_date = inParam.Kaik_nen_date AndAlso
                                                                q.Jgynusi_mei = inParam.Jgynusi_mei
                                                            Select q).ToList())
                    db.SubmitChanges()
                    _logger.WriteOperaLog(methodName, dbLogger.GetLog(), _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

        ''' <summary>輸入加工賃明細リスト取得01</summary>
        ''' <param name="inParam"></param>
        Public Function SelectT321ipnkshurggns01List(ByVal inParam As T321ipnkshurggnsDlayer_SelectT321ipnkshurggns01ListIn) As T321ipnkshurggnsDlayer_SelectT321ipnkshurggns01ListOut
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' 検索結果オブジェクト
            Dim retOutParam As New T321ipnkshurggnsDlayer_SelectT321ipnkshurggns01ListOut()

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                ' This context is not tied to _dbTransaction, so the read does not take part in
                ' the caller's transaction.
                Dim db As New BRADataContext(DBConnection.GetConnection())

                '検索結果をリストに設定する
                retOutParam.T321_ipnkshurggnslist = (From ipnkshurggns In db.T321_ipnkshurggns
                                                     Where ipnkshurggns.Kaik_nen_date = inParam.Kaik_nen_date AndAlso
                                                           ipnkshurggns.Jgynusi_mei = inParam.Jgynusi_mei
                                                     Order By ipnkshurggns.Gysh_kbn, ipnkshurggns.Hnsh_kmk_kbn
                                                     Select ipnkshurggns).ToList()
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
            ' This line is reached only when no exception occurred, because the catch block always
            ' throws.
            Return retOutParam
        End Function

        ''' <summary>輸入加工賃明細削除01</summary>
        Public Sub DeleteT321ipnkshurggns1()
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)
                Dim db As New BRADataContext(_dbTransaction.Connection)
                db.Transaction = _dbTransaction
                Using dbLogger As New OutputWriter
                    db.Log = dbLogger

                    ' With no Where clause, every row of the table is loaded into memory and then
                    ' queued for deletion within the caller's transaction.
                    db.T321_ipnkshurggns.DeleteAllOnSubmit((From q In db.T321_ipnkshurggns
                                                            Select q).ToList())
                    db.SubmitChanges()
                    _logger.WriteOperaLog(methodName, dbLogger.GetLog(), _formId)
                End Using
            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)
            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)
            End Try
        End Sub

#End Region 'public

    End Class

End Namespace
