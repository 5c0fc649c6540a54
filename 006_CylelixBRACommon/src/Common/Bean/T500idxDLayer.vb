Imports System.Data.SQLite
Imports Cylelix.BRA.Common.Common
Imports BRALogger

Namespace Common.Bean

#Region "ファイル使用中DBのT500_idxのデータを1件登録"
    ''' <summary>
    ''' ファイル使用中DBのT500_idxのデータを1件登録
    ''' </summary>
    Public Class T500idxDLayer_InsertT500idxIn
        ''' <summary>
        ''' ファイル使用中DBのT500_idxへの挿入データ
        ''' </summary>
        ''' <remarks></remarks>
        Public Property T500_idx As T500_sqlite_idx
    End Class
#End Region

#Region "特定のIDのファイル使用中DBのT500_idxのデータを1件取得"
    ''' <summary>
    ''' 特定のIDのファイル使用中DBのT500_idxのデータを1件取得
    ''' </summary>
    Public Class T500idxDLayer_SelectT500idxIn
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
    ''' ファイル使用中DBのT500_idxの指定ファイルのデータを一覧取得
    ''' </summary>
    Public Class T500idxDLayer_SelectT500idx01ListIn
        ''' <summary>
        ''' 処理対象データのID
        ''' </summary>
        Public Property File_mei As String
    End Class

    ''' <summary>
    ''' ファイル使用中DBのT500_idxのデータを一覧取得
    ''' </summary>
    Public Class T500idxDLayer_SelectT500idx01ListOut


        ''' <summary>
        ''' Nothing until assigned, which is not an empty list. The 01, 02 and 03 ListOut classes
        ''' share this exact shape, and only the class name shows which query a result belongs to.
        ''' </summary>
        Public Property T500_idxlist As List(Of T500_sqlite_idx)
    End Class
    ''' <summary>
    ''' ファイル使用中DBのT500_idxのデータを一覧取得
    ''' </summary>
    Public Class T500idxDLayer_SelectT500idx02ListOut


        ''' <summary>
        ''' Same property as in the 01 and 03 classes, kept as a separate type.
        ''' </summary>
        Public Property T500_idxlist As List(Of T500_sqlite_idx)
    End Class
    ''' <summary>
    ''' ファイル履歴のデータを一覧取得
    ''' </summary>
    Public Class T500idxDLayer_SelectT500idx03ListOut


        ''' <summary>
        ''' This file-history list lives among the in-use DB carriers, and the SDLayer classes have
        ''' no 03 counterpart.
        ''' </summary>
        Public Property T500_idxlist As List(Of T500_sqlite_idx)
    End Class

    ''' <summary>
    ''' 特定のIDのファイル使用中DBのT500_idxのデータを1件取得
    ''' </summary>
    Public Class T500idxDLayer_SelectT500idxOut

        ''' <summary>
        ''' Holds a single record, not a list, so this type carries at most one row.
        ''' </summary>
        Public Property T500_idx As T500_sqlite_idx
    End Class


#End Region

#Region "特定のIDのファイル使用中DBのT500_idxのデータを1件更新"
    ''' <summary>
    ''' 特定のIDのファイル使用中DBのT500_idxのデータを1件更新
    ''' </summary>
    Public Class T500idxDLayer_UpdateT500idxIn
        ''' <summary>
        ''' ファイル使用中DBのT500_idxへの挿入データ
        ''' </summary>
        ''' <remarks></remarks>
        Public Property T500_idx As T500_sqlite_idx
    End Class
#End Region

#Region "特定のIDのファイル使用中DBのT500_idxのデータを1件削除"
    ''' <summary>
    ''' 特定のIDのファイル使用中DBのT500_idxのデータを1件削除
    ''' </summary>
    Public Class T500idxDLayer_DeleteT500idxIn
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
