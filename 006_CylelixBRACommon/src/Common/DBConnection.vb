Imports System.Data.SQLite

Namespace Common
    ''' <summary>
    ''' データベース接続管理
    ''' Holds the one shared, open SQLite connection to UserInfo.SdfFilePath. Reads build their
    ''' context on it, and callers begin their transactions on it, so a context built here can take
    ''' the caller's transaction. A module, so its members can be imported and called bare.
    ''' </summary>
    Public Module DBConnection

        ''' <summary>共有接続</summary>
        Private _connection As SQLiteConnection

        ''' <summary>
        ''' 接続取得: opens the connection on first use (or after CloseDB) and returns it open.
        ''' </summary>
        Public Function GetConnection() As SQLiteConnection
            If _connection Is Nothing OrElse _connection.State <> ConnectionState.Open Then
                _connection = New SQLiteConnection(BRACommonConst.SQLCONNECTIONSTRING & UserInfo.SdfFilePath)
                _connection.Open()
            End If
            Return _connection
        End Function

        ''' <summary>
        ''' 接続終了: closes the shared connection; nothing happens when it was never opened.
        ''' </summary>
        Public Sub CloseDB()
            If _connection IsNot Nothing Then
                _connection.Close()
                _connection.Dispose()
                _connection = Nothing
            End If
        End Sub

    End Module
End Namespace
