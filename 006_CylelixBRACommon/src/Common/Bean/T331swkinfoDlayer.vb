' Two data carriers for table T331_swkinfo: one wraps one record for insertion, and the other
' carries the selected records back as a list.
Namespace Common.Bean

#Region "T331_swkinfoの1件登録"
    ''' <summary>
    ''' 申告所得税及び復興特別所得税の確定申告書 第一表ファイル長テーブルT331_swkinfoのデータ1件登録
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T331swkinfoDlayer_InsertT331swkinfo01In

        ''' <summary>
        ''' This is implicitly Public and is the single record to insert. It stays Nothing until
        ''' assigned.
        ''' </summary>
        Property T331_swkinfo As T331_swk_info

    End Class
#End Region
#Region "T331_swkinfoの1件以上存在確認"
    ''' <summary>
    ''' 申告所得税及び復興特別所得税の確定申告書 第一表ファイル長データ取得
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T331swkinfoDlayer_SelectT331swkinfo01ListOut
        ''' <summary>
        ''' This auto-property starts as Nothing, so it must be assigned before it is iterated.
        ''' </summary>
        Public Property T331_swkinfolist As List(Of T331_swk_info)
    End Class
#End Region

End Namespace
