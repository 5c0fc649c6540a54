Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports BRALogger

Namespace Common.Bean

#Region "ファイル履歴DBのT500_idxのデータを1件登録"
    ''' <summary>
    ''' ファイル履歴DBのT500_idxのデータを1件登録
    ''' </summary>
    Public Class T500idxSDLayer_InsertT500idxIn
        ''' <summary>
        ''' ファイル履歴DBのT500_idxへの挿入データ
        ''' </summary>
        ''' <remarks></remarks>
        Public Property T500_idx As T500_sqlite_idx


    End Class
#End Region

#Region "特定のIDのファイル履歴DBのT500_idxのデータを1件取得"
    ''' <summary>
    ''' 特定のIDのファイル履歴DBのT500_idxのデータを1件取得
    ''' </summary>
    Public Class T500idxSDLayer_SelectT500idxIn

        ''' <summary>
        ''' 処理対象データのID
        ''' </summary>
        Public Property File_mei As String
        ''' <summary>
        ''' 処理対象データのID
        ''' </summary>
        Public Property Trkm_mei As String

    End Class

    ''' <summary>
    ''' ファイル履歴DBのT500_idxの指定ファイルのデータを一覧取得
    ''' </summary>
    Public Class T500idxSDLayer_SelectT500idx01ListIn
        ''' <summary>
        ''' 処理対象データのID
        ''' </summary>
        Public Property File_mei As String
    End Class

    ''' <summary>
    ''' ファイル履歴DBのT500_idxのデータを一覧取得
    ''' </summary>
    Public Class T500idxSDLayer_SelectT500idx01ListOut


        ''' <summary>
        ''' Same shape as T500idxDLayer_SelectT500idx01ListOut but a distinct type, so history DB
        ''' results cannot be mistaken for in-use DB results at compile time.
        ''' </summary>
        Public Property T500_idxlist As List(Of T500_sqlite_idx)
    End Class
    ''' <summary>
    ''' ファイル履歴DBのT500_idxのデータを一覧取得
    ''' </summary>
    Public Class T500idxSDLayer_SelectT500idx02ListOut


        ''' <summary>
        ''' Nothing until assigned, which is not the same as an empty list.
        ''' </summary>
        Public Property T500_idxlist As List(Of T500_sqlite_idx)
    End Class

    ''' <summary>
    ''' 特定のIDのファイル履歴DBのT500_idxのデータを1件取得
    ''' </summary>
    Public Class T500idxSDLayer_SelectT500idxOut

        ''' <summary>
        ''' Holds a single record, not a list, so this type carries at most one row.
        ''' </summary>
        Public Property T500_idx As T500_sqlite_idx

    End Class
#End Region

#Region "特定のIDのファイル履歴DBのT500_idxのデータを1件更新"
    ''' <summary>
    ''' 特定のIDのファイル履歴DBのT500_idxのデータを1件更新
    ''' </summary>
    Public Class T500idxSDLayer_UpdateT500idxIn
        ''' <summary>
        ''' ファイル履歴DBのT500_idxへの挿入データ
        ''' </summary>
        ''' <remarks></remarks>
        Public Property T500_idx As T500_sqlite_idx
    End Class
#End Region

#Region "特定のIDのファイル履歴DBのT500_idxのデータを1件削除"
    ''' <summary>
    ''' 特定のIDのファイル履歴DBのT500_idxのデータを1件削除
    ''' </summary>
    Public Class T500idxSDLayer_DeleteT500idxIn
        ''' <summary>
        ''' 処理対象データのID
        ''' </summary>
        Public Property File_mei As String
        ''' <summary>
        ''' 処理対象データのID
        ''' </summary>
        Public Property Trkm_mei As String

    End Class
#End Region


End Namespace
