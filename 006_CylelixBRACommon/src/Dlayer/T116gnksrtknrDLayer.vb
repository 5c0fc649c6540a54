' Reads, clears and inserts rows of the T116_gnksrtknr table through BRADataContext. The two
' select methods open their own context on DBConnection.GetConnection(), outside the constructor's
' transaction, whereas the delete and insert methods work on _dbTransaction's connection and leave
' committing to its owner. Calling the delete and then the insert on the same instance can
' therefore replace the table's contents as one step that is committed or rolled back together.
' Every method logs start and end and turns any exception into BRASystemException code ZZM499E.
Option Explicit On
Option Strict On

#Region " Imports "

Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean
Imports System.Linq.Dynamic
Imports System.Data.Linq.SqlClient
Imports System.Reflection

#End Region

''' <summary>
''' T116gnksrtknrテーブル用のDLayer
''' </summary>
Namespace Dlayer
    Public Class T116gnksrtknrDLayer

        '****************************************************************
        '* フィールド定義
        '****************************************************************

        Private _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name) 'ログ出力用のクラス
        Private _formId As String = "" '画面ID
        ''' <summary>
        ''' Used only by DeleteT116gnksrtknrDLayer and InsertT116gnksrtknr; the two select methods
        ''' never touch it.
        ''' </summary>
        Private _dbTransaction As SQLite.SQLiteTransaction 'DBトランザクション

        '****************************************************************
        '* コンストラクタ
        '****************************************************************

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="formId">画面ID</param>
        ''' <param name="sqliteTransaction">DBトランザクション</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLite.SQLiteTransaction)
            'フィールドの初期化
            _formId = formId
            _dbTransaction = sqliteTransaction
        End Sub

        '****************************************************************
        '* パブリック関数
        '****************************************************************

        ''' <summary>
        ''' 「T116gnksrtknr」を取得する
        ''' </summary>
        Public Function SelectT116gnksrtknr01List() As T116gnksrtknrDlayer_SelectT116gnksrtknr01ListOut

            Dim methodName As String = MethodBase.GetCurrentMethod().Name

            Dim out As New T116gnksrtknrDlayer_SelectT116gnksrtknr01ListOut
            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim dbContext As BRADataContext = New BRADataContext(DBConnection.GetConnection())
                ' ToList executes the query inside the Try, so a read failure is reported as
                ' ZZM499E; an empty table gives an empty list.
                Dim rests = (From gnksrtknr In dbContext.T116_gnksrtknr
                             Select gnksrtknr).ToList()

                'キー検索の実施
                out.T116_gnksrtknrlist = rests

                Return out

            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                ' Runs after both Return and Throw, so each call leaves one start and one end
                ' entry.
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

            End Try

        End Function

        ''' <summary>
        ''' 「T116gnksrtknr」を削除する
        ''' </summary>
        Public Sub DeleteT116gnksrtknrDLayer()

            Dim methodName As String = MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim dbContext As BRADataContext = New BRADataContext(
                                                       _dbTransaction.Connection)
                ' With Transaction set, SubmitChanges issues its deletes inside _dbTransaction and
                ' does not commit it, so a later rollback restores the rows.
                dbContext.Transaction = _dbTransaction

                Using outputWriter As New OutputWriter

                    'ログの出力先を設定
                    dbContext.Log = outputWriter

                    '全件削除を行う
                    Dim results = From q In dbContext.T116_gnksrtknr Select q

                    ' DeleteAllOnSubmit takes entities, so every row is first loaded into memory
                    ' and then marked; SubmitChanges then sends one DELETE per loaded row. On an
                    ' empty table nothing is marked and SubmitChanges sends nothing.
                    dbContext.T116_gnksrtknr.DeleteAllOnSubmit(results.ToList)

                    '変更をコミット
                    dbContext.SubmitChanges()

                    ' Written only when SubmitChanges succeeds; the captured SQL is tagged with
                    ' _formId.
                    _logger.WriteOperaLog(methodName, outputWriter.GetLog, _formId)

                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                ' Only the code reaches the caller; the original exception is kept in the error
                ' log alone.
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

            End Try

        End Sub

        ''' <summary>
        ''' 「T116gnksrtknr」にデータを挿入する
        ''' </summary>
        Public Sub InsertT116gnksrtknr(ByVal inParam As T116gnksrtknrDLayer_InsertT116gnksrtknrIn)

            Dim methodName As String = MethodBase.GetCurrentMethod().Name

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim dbContext As BRADataContext = New BRADataContext(
                                                       _dbTransaction.Connection)
                dbContext.Transaction = _dbTransaction

                Using outputWriter As New OutputWriter

                    'ログの出力先を設定
                    dbContext.Log = outputWriter

                    'データの挿入
                    dbContext.T116_gnksrtknr.InsertOnSubmit(inParam.T116_gnksrtknr)
                    ' The entity from inParam is inserted as given; a constraint violation such as
                    ' a duplicate key makes SubmitChanges throw, which the Catch reports as
                    ' ZZM499E.
                    dbContext.SubmitChanges()

                    _logger.WriteOperaLog(methodName, outputWriter.GetLog, _formId)

                End Using

            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

            End Try

        End Sub

        ''' <summary>
        ''' 「T116gnksrtknr」を取得する
        ''' </summary>
        Public Function SelectT116gnksrtknr(ByVal inParam As T116gnksrtknrDLayer_SelectT116gnksrtknrIn) As T116gnksrtknrDLayer_SelectT116gnksrtknrOut

            Dim methodName As String = MethodBase.GetCurrentMethod().Name

            Dim out As New T116gnksrtknrDLayer_SelectT116gnksrtknrOut

            Try
                _logger.WriteInfoLog(methodName, "METHOD_START", Nothing, Nothing)

                Dim dbContext As BRADataContext = New BRADataContext(DBConnection.GetConnection())

                Dim t116gnksrtknr =
                (From q In dbContext.T116_gnksrtknr
                 Where q.Tiy_nen_su = inParam.Tiy_nen_su
                 Select q).SingleOrDefault()
                ' SingleOrDefault returns Nothing when no row has this Tiy_nen_su, so
                ' out.T116_gnksrtknr may be Nothing and callers must check it; more than one match
                ' throws and becomes ZZM499E.
                out.T116_gnksrtknr = t116gnksrtknr

                Return out

            Catch ex As Exception
                _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing)
                Throw New BRASystemException("ZZM499E", Nothing)

            Finally
                _logger.WriteInfoLog(methodName, "METHOD_END", Nothing, Nothing)

            End Try

        End Function

    End Class

End Namespace
