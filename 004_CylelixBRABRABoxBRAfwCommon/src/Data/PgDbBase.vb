' Base class for data-access code that opens database connections by connect key and later ends
' them all together. ConnectDB checks that the key is not yet in systemInfoIn.DbConnectionList.
' ConnectDBImplement then reads the settings through DbConfigurationReader, loads the connector
' assembly, and opens a connection or takes the caller's. It registers the resulting DbConnection
' under the key and makes it systemInfoIn.Connection. Connecting, backup, restore and closing all
' lock on the shared SystemInfoIn, so these calls on the same object run one at a time.
' CloseTransactWithCommit or CloseTransactWithRollback must follow to end transactions, close
' owned connections and free the keys for reuse.
Imports System.ComponentModel

Namespace Data
    ''' <summary>
    ''' データアクセスのレイヤにおける基本クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public MustInherit Class PgDbBase
        Inherits Log.PgLogBase

#Region "フィールド"

        ''' <summary>
        ''' バックアップコネクション
        ''' </summary>
        ''' <remarks></remarks>
        Private _backupConnection As DbConnection

        ''' <summary>
        ''' DB接続文字列
        ''' </summary>
        ''' <remarks></remarks>
        Private connectionString As String

#End Region

#Region "プロパティ"

        ''' <summary>
        ''' DB接続文字列
        ''' </summary>
        ''' <value>DB接続文字列プロパティ</value>
        ''' <returns>DB接続文字列プロパティ</returns>
        ''' <remarks></remarks>
        <EditorBrowsable(EditorBrowsableState.Advanced)>
        Protected Property DbConnectionString As String
            Get
                Return connectionString
            End Get
            Set(value As String)
                ' A value set here replaces the configured connection string for every later
                ' ConnectDB on this instance, whatever the connect key.
                connectionString = value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' コネクションを退避する
        ''' </summary>
        ''' <remarks>
        ''' アプリケーションから、複数のユースケースを呼び出すような場面用に[Connection]プロパティを内部的に
        ''' 保持しておき、複数のユースケースのトランザクションを同時に扱えるようにする。
        ''' </remarks>
        <EditorBrowsable(EditorBrowsableState.Advanced)>
        Protected Sub BackupConnection()
            Util.SystemInfoInNullCheck(Me.systemInfoIn)
            SyncLock systemInfoIn
                ' The backup is a reference to the current DbConnection object, so later changes
                ' to that object show through GetBackupConnection.
                _backupConnection = systemInfoIn.Connection
            End SyncLock

        End Sub

        ''' <summary>
        ''' 退避したコネクションを取得する
        ''' </summary>
        ''' <remarks>
        ''' アプリケーションから、複数のユースケースを呼び出すような場面用に[Connection]プロパティを内部的に
        ''' 保持しておき、複数のユースケースのトランザクションを同時に扱えるようにする。
        ''' </remarks>
        ''' <returns>DBコネクション</returns>
        <EditorBrowsable(EditorBrowsableState.Advanced)>
        Protected Function GetBackupConnection() As DbConnection
            ' Returns Nothing before the first ConnectDB and again after CloseTransact clears it.
            Return _backupConnection

        End Function

        ''' <summary>
        ''' コネクションを復旧する
        ''' </summary>
        ''' <remarks>
        ''' アプリケーションから、複数のユースケースを呼び出すような場面用に[Connection]プロパティを内部的に
        ''' 保持しておき、複数のユースケースのトランザクションを同時に扱えるようにする。
        ''' </remarks>
        <EditorBrowsable(EditorBrowsableState.Advanced)>
        Protected Sub RestoreConnection()
            Util.SystemInfoInNullCheck(Me.systemInfoIn)
            SyncLock systemInfoIn
                ' Only systemInfoIn.Connection is reset; DbConnectionList is left as it is. After
                ' CloseTransact the backup is Nothing, so restoring then clears the current
                ' connection.
                systemInfoIn.Connection = _backupConnection
            End SyncLock

        End Sub

        ''' <summary>
        ''' データベースに接続する
        ''' </summary>
        ''' <param name="dbConnectKey">DB接続キー</param>
        ''' <remarks></remarks>
        <EditorBrowsable(EditorBrowsableState.Advanced)>
        Protected Sub ConnectDB(ByVal dbConnectKey As String)
            Const METHOD_NAME As String = NameOf(ConnectDB)
            Util.SystemInfoInNullCheck(Me.systemInfoIn)
            ' The lock serialises connects with other calls on the same SystemInfoIn. The nested
            ' SyncLock in BackupConnection reenters the lock this thread already holds, so it does
            ' not block.
            SyncLock systemInfoIn
                Util.ArgNullCheck(systemInfoIn, METHOD_NAME, dbConnectKey, NameOf(dbConnectKey))

                Try
                    WriteDebugLog(String.Format("[base.{0}] {0} start : dbConnectKey = {1}", METHOD_NAME, dbConnectKey))

                    dbConnectKey = Util.CorrectDbConnectKey(dbConnectKey)

                    Util.ObjectNullCheck(systemInfoIn, METHOD_NAME, systemInfoIn.DbConnectionList, NameOf(systemInfoIn.DbConnectionList))
                    ' Each corrected key may be connected once per SystemInfoIn until
                    ' CloseTransact clears the list. A second ConnectDB with the same key fails
                    ' with EP0501 before any connection is opened.
                    If systemInfoIn.DbConnectionList.Contains(dbConnectKey) Then
                        Throw Util.CreatePgSystemExceptionWithLog(systemInfoIn, METHOD_NAME,
                                                                  "EP0501", dbConnectKey)
                    End If

                    ' Passing Nothing for connection and transaction makes ConnectDBImplement open
                    ' a connection itself and mark it as owned.
                    Me.ConnectDBImplement(METHOD_NAME, dbConnectKey, systemInfoIn, Nothing, Nothing)

                    ' コネクションのバックアップ
                    Me.BackupConnection()

                    WriteDebugLog(String.Format("[base.{0}] {0} end", METHOD_NAME))

                Catch ex As PgException
                    Throw
                Catch ex As Exception
                    Throw HandleException(ex)
                End Try
            End SyncLock

        End Sub

        ''' <summary>
        ''' データベースに接続する
        ''' </summary>
        ''' <param name="dbConnectKey">DB接続キー</param>
        ''' <param name="connection">DBコネクション</param>
        ''' <param name="transaction">DBトランザクション</param>
        ''' <remarks></remarks>
        <EditorBrowsable(EditorBrowsableState.Advanced)>
        Protected Sub ConnectDB(ByVal dbConnectKey As String,
            ByVal connection As System.Data.IDbConnection, ByVal transaction As System.Data.IDbTransaction)

            Const METHOD_NAME As String = NameOf(ConnectDB)

            Util.SystemInfoInNullCheck(Me.systemInfoIn)
            SyncLock systemInfoIn
                ' The argument check runs inside the lock and before the key is corrected.
                Util.ArgNullCheck(systemInfoIn, METHOD_NAME, dbConnectKey, NameOf(dbConnectKey))

                Try
                    WriteDebugLog(String.Format("[base.{0}] {0} start : dbConnectKey = {1}", METHOD_NAME, dbConnectKey))

                    dbConnectKey = Util.CorrectDbConnectKey(dbConnectKey)

                    Util.ObjectNullCheck(systemInfoIn, METHOD_NAME, systemInfoIn.DbConnectionList, NameOf(systemInfoIn.DbConnectionList))
                    If systemInfoIn.DbConnectionList.Contains(dbConnectKey) Then
                        Throw Util.CreatePgSystemExceptionWithLog(systemInfoIn, METHOD_NAME,
                                                                  "EP0501", dbConnectKey)
                    End If

                    ' A connection handed in is not opened here, so it must already be usable. The
                    ' given transaction is recorded as it is, and CloseTransact later leaves both
                    ' alone.
                    Me.ConnectDBImplement(METHOD_NAME, dbConnectKey, systemInfoIn, connection, transaction)

                    ' コネクションのバックアップ
                    Me.BackupConnection()

                    WriteDebugLog(String.Format("[base.{0}] {0} end", METHOD_NAME))

                Catch ex As PgException
                    Throw
                Catch ex As Exception
                    Throw HandleException(ex)
                End Try
            End SyncLock

        End Sub

        ''' <summary>
        ''' データベースに接続する処理の実装
        ''' </summary>
        ''' <param name="logMethodName">ログ出力用のメソッド名称</param>
        ''' <param name="dbConnectKey">DB接続キー</param>
        ''' <param name="systemInfoIn">内部パラメータ</param>
        Private Sub ConnectDBImplement(ByVal logMethodName As String,
            ByVal dbConnectKey As String, ByVal systemInfoIn As SystemInfoIn,
            ByVal connection As System.Data.IDbConnection, ByVal transaction As System.Data.IDbTransaction)

            Const METHOD_NAME As String = NameOf(ConnectDBImplement)
            Dim myDbConnector As Data.IDbConnector = Nothing
            Dim connInfo As Data.DbConnection = Nothing

            ' All configuration is read before any connection is opened, so a missing or invalid
            ' setting fails without touching the database.
            Try

                ' DBプロバイダタイプ
                Dim providerType As PgDbProviderType = Cylelix.BRA.BRABox.BRAfw.Common.Data.DbConfigurationReader.GetDbTypeConfiguration(Me.systemInfoIn, dbConnectKey)

                ' 環境変数から、接続文字列を取得
                Dim connString As String
                ' VB compares a string with Nothing as if it were an empty string, so both Nothing
                ' and an empty DbConnectionString fall back to the configured string. For example,
                ' setting DbConnectionString to "" still reads the setting for the key.
                If Me.connectionString <> Nothing Then
                    connString = Me.connectionString
                Else
                    connString = Cylelix.BRA.BRABox.BRAfw.Common.Data.DbConfigurationReader.GetDbConnectionStringConfiguration(Me.systemInfoIn, dbConnectKey)
                End If

                ' DBコネクタのロード: the connector assembly, its provider factory class and its
                ' connector class are all named in the configuration.
                Dim connectorAssembly As Reflection.Assembly = Reflection.Assembly.LoadFrom(System.IO.Path.Combine(
                    DbConfigurationReader.GetConnectorAssemblyPathConfiguration(Me.systemInfoIn, METHOD_NAME),
                    DbConfigurationReader.GetConnectorAssemblyNameConfiguration(Me.systemInfoIn, dbConnectKey)))
                ' GetType with True throws when the named class is missing from the assembly, and
                ' Activator.CreateInstance needs a public parameterless constructor. Either
                ' failure reaches the caller through HandleException.
                Dim factory As IDbProviderFactory = CType(Activator.CreateInstance(connectorAssembly.GetType(
                    DbConfigurationReader.GetConnectorProviderFactoryClassPathConfiguration(Me.systemInfoIn, dbConnectKey), True)), IDbProviderFactory)
                myDbConnector = CType(Activator.CreateInstance(connectorAssembly.GetType(
                    DbConfigurationReader.GetConnectorConnectorClassPathConfiguration(Me.systemInfoIn, dbConnectKey), True)), IDbConnector)

                ' A connection handed in by the caller is used as it is; otherwise one is opened here,
                ' with a transaction when this process controls it.
                Dim ownsConnection As Boolean = connection Is Nothing
                ' For an owned connection, a transaction is begun only when TransactCtrl is set;
                ' otherwise transaction stays Nothing and CloseTransact only closes the
                ' connection.
                If ownsConnection Then
                    connection = factory.GetConnection
                    connection.ConnectionString = connString
                    connection.Open()
                    If Me.systemInfoIn.TransactCtrl Then
                        transaction = connection.BeginTransaction()
                    End If
                End If
                Dim command As System.Data.IDbCommand = factory.GetCommand
                command.Connection = connection
                ' The factory decides whether the command is enlisted in the transaction. When it
                ' says no, the transaction is still recorded on connInfo below, and CloseTransact
                ' uses it from there.
                If factory.GetIncludeCommandInTransaction Then
                    command.Transaction = transaction
                End If

                ' コネクション情報の構築
                connInfo = New Data.DbConnection(Me.systemInfoIn)
                ' The stored key is the corrected one, matching the DbConnectionList key used for
                ' the duplicate check.
                connInfo.DbConnectKey = dbConnectKey
                connInfo.PgDbProviderType = providerType
                connInfo.DbConnectionString = connString
                connInfo.DbConnector = myDbConnector
                connInfo.ProviderFactory = factory
                connInfo.Command = command
                connInfo.Transaction = transaction
                ' OwnsConnection is what later lets CloseTransact commit or roll back and close
                ' this connection.
                connInfo.OwnsConnection = ownsConnection

                ' コネクション管理リストにコネクション情報を保持
                Me.systemInfoIn.DbConnectionList.Add(dbConnectKey, connInfo)

                ' コネクションを処理系の内部パラメータにセット
                Me.systemInfoIn.Connection = connInfo
                connInfo.systemInfoIn = Me.systemInfoIn

            Catch ex As PgException
                Throw
            Catch ex As Exception
                Throw HandleException(ex)
            Finally
                ' The info log is written whether the connection succeeded or failed.
                WriteInfoLog(String.Format("[base.{0}] dbConnectKey = {1}", METHOD_NAME, dbConnectKey))
            End Try
        End Sub

        ''' <summary>
        ''' トランザクションをコミットする
        ''' </summary>
        ''' <remarks></remarks>
        <EditorBrowsable(EditorBrowsableState.Advanced)>
        Protected Sub CloseTransactWithCommit()
            CloseTransact(True)
        End Sub

        ''' <summary>
        ''' トランザクションをロールバックする
        ''' </summary>
        ''' <remarks></remarks>
        <EditorBrowsable(EditorBrowsableState.Advanced)>
        Protected Sub CloseTransactWithRollback()
            CloseTransact(False)
        End Sub

        ''' <summary>
        ''' Ends the transaction of every connection the framework opened itself in DbConnectionList
        ''' and closes it; connections handed in by the caller stay as they are. The list is emptied
        ''' so the keys can be connected again.
        ''' </summary>
        Private Sub CloseTransact(ByVal commit As Boolean)
            Util.SystemInfoInNullCheck(Me.systemInfoIn)
            SyncLock systemInfoIn
                Try
                    For Each connInfo As DbConnection In systemInfoIn.DbConnectionList.Values
                        ' Commit or rollback runs before Close, while the transaction's connection
                        ' is still open.
                        If connInfo.OwnsConnection Then
                            If connInfo.Transaction IsNot Nothing Then
                                If commit Then
                                    connInfo.Transaction.Commit()
                                Else
                                    connInfo.Transaction.Rollback()
                                End If
                            End If
                            ' The connection is reached through the command, the only place
                            ' DbConnection keeps it.
                            connInfo.Command.Connection.Close()
                        End If
                    Next
                    ' Entries for caller-supplied connections are removed too, so their keys can
                    ' be connected again even though those connections remain open.
                    systemInfoIn.DbConnectionList.Clear()
                    systemInfoIn.Connection = Nothing
                    _backupConnection = Nothing
                Catch ex As PgException
                    Throw
                Catch ex As Exception
                    Throw HandleException(ex)
                End Try
            End SyncLock
        End Sub

    End Class
End Namespace
