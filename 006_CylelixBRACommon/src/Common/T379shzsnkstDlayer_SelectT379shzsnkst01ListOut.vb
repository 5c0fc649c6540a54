' Result carrier for T379_shzsnkst selections that returns the fetched rows as one list.
Imports System.Data.Linq
Imports System.Drawing

Imports Cylelix.BRA.Common.Common


Namespace Common

#Region "T379_shzsnkstの1件以上存在確認"
    ''' <summary>
    ''' T379_shzsnkstテーブルのデータ取得
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T379shzsnkstDlayer_SelectT379shzsnkst01ListOut

        ''' <summary>
        ''' This is implicitly Public and defaults to Nothing, not to an empty list.
        ''' </summary>
        Property T379_shzsnkstlist As List(Of T379_shzsnkst)
    End Class

#End Region

End Namespace
