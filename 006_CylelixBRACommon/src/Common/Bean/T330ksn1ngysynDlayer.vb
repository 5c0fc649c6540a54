' Two data carriers for table T330_ksn1ngysyn: one wraps one record for insertion, and the other
' returns the fetched records as a list.
Namespace Common.Bean

#Region "T330_ksn1ngysynの1件登録"
    ''' <summary>
    ''' テーブルT330_ksn1ngysynのデータ1件登録
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T330ksn1ngysynDlayer_InsertT330ksn1ngysyn01In

        ''' <summary>
        ''' This is implicitly Public and holds the one record to insert. It stays Nothing until
        ''' set.
        ''' </summary>
        Property T330_ksn1ngysyn As T330_ksn1ngy_syn

    End Class
#End Region
#Region "T330_ksn1ngysynの1件以上存在確認"
    ''' <summary>
    ''' テーブルT330_ksn1ngysynのデータ取得
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T330ksn1ngysynDlayer_SelectT330ksn1ngysyn01ListOut
        ''' <summary>
        ''' This defaults to Nothing, not an empty list, until the data layer assigns it.
        ''' </summary>
        Public Property T330_ksn1ngysynlist As List(Of T330_ksn1ngy_syn)
    End Class
#End Region

End Namespace
