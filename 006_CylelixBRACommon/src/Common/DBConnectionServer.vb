Imports System.Data.SqlClient

Namespace Common
    ''' <summary>
    ''' サーバーデータベース接続管理
    ''' The server-side (S) data layers' connection: one shared, open SQL Server connection to the
    ''' BRAIDX database on UserInfo.ServerIp.
    ''' </summary>
    Public NotInheritable Class DBConnectionServer

        ''' <summary>共有接続</summary>
        Private Shared _connection As SqlConnection

        ''' <summary>
        ''' 接続取得: opens the connection on first use (or after CloseDB) and returns it open.
        ''' </summary>
        Public Shared Function GetConnection() As SqlConnection
            If _connection Is Nothing OrElse _connection.State <> ConnectionState.Open Then
                _connection = New SqlConnection(BRACommonConst.SQLCONNECTIONSTRING & UserInfo.ServerIp &
                                                ";Initial Catalog=BRAIDX;Integrated Security=True")
                _connection.Open()
            End If
            Return _connection
        End Function

        ''' <summary>
        ''' 接続終了: closes the shared connection; nothing happens when it was never opened.
        ''' </summary>
        Public Shared Sub CloseDB()
            If _connection IsNot Nothing Then
                _connection.Close()
                _connection.Dispose()
                _connection = Nothing
            End If
        End Sub

    End Class
End Namespace
