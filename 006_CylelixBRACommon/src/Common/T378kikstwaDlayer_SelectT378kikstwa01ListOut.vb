' Result carrier for T378_kikstwa selections that returns the fetched rows as one list.
Imports System.Data.Linq
Imports System.Drawing

Imports Cylelix.BRA.Common.Common


Namespace Common

#Region "T378_kikstwaの1件以上存在確認"
    ''' <summary>
    ''' T378_kikstwaテーブルのデータ取得
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T378kikstwaDlayer_SelectT378kikstwa01ListOut

        ''' <summary>
        ''' This is implicitly Public and defaults to Nothing, not to an empty list.
        ''' </summary>
        Property T378_kikstwalist As List(Of T378_kikstwa)
    End Class

#End Region

End Namespace
