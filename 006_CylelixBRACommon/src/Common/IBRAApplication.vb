' Declares what the BRA main application exposes to callers: the path of the database file it has
' open for user editing, events raised before and right after it opens data, and
' FixLegacyBugEffect, which takes a connection and a gamenID string.
Namespace Common
    Public Interface IBRAApplication

        ''' <summary>
        ''' BRA本体で現在開かれているデータベースファイルのパス
        ''' </summary>
        ReadOnly Property OpenedDbFilePathForUserEditing() As String

        ''' <summary>
        ''' BRA本体がデータベースを開こうとするときに発生するイベント。
        ''' このイベントではBRA本体のデータベースファイルを使用しない。このイベントを捕捉したプログラムは、BRA本体のデータベースファイルを開いている場合には閉じなくてはならない。
        ''' </summary>
        Event OpeningDataForUserEditing(sender As Object, e As OpeningDataEventArgs)

        ''' <summary>
        ''' BRA本体がデータベースを開いた直後に発生するイベント
        ''' </summary>
        Event OpenedDataForUserEditing(sender As Object, e As EventArgs)

        Sub FixLegacyBugEffect(dbConn As Data.IDbConnection, gamenID As String)
    End Interface
End Namespace
