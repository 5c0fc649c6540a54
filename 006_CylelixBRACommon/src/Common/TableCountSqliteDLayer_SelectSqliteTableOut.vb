' Result carrier that holds table record-count entries as a list of TableCountSqliteDLayer_st.
Namespace Common

#Region "テーブルの登録件数を取得"
    ''' <summary>
    ''' テーブル登録件数情報抽出用クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class TableCountSqliteDLayer_SelectSqliteTableOut
        ''' <summary>
        ''' This stays Nothing until the caller assigns a list.
        ''' </summary>
        Public Property TableCountDLayerList As List(Of TableCountSqliteDLayer_st)
    End Class
#End Region

End Namespace
