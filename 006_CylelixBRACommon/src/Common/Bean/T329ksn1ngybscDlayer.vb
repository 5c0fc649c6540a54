' Two data carriers for table T329_ksn1ngybsc: one passes in one record to insert, and the other
' passes the selected records back as a list.
Namespace Common.Bean

#Region "T329_ksn1ngybscの1件登録"
    ''' <summary>
    ''' テーブルT329_ksn1ngybscのデータ1件登録
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T329ksn1ngybscDlayer_InsertT329ksn1ngybsc01In

        ''' <summary>
        ''' This is implicitly Public and is the single record to insert. It stays Nothing until
        ''' assigned.
        ''' </summary>
        Property T329_ksn1ngybsc As T329_ksn1ngy_bsc

    End Class
#End Region
#Region "T329_ksn1ngybscの1件以上存在確認"
    ''' <summary>
    ''' テーブルT329_ksn1ngybscのデータ取得
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T329ksn1ngybscDlayer_SelectT329ksn1ngybsc01ListOut
        ''' <summary>
        ''' This is Nothing until assigned, so an unfilled result is distinct from an empty one.
        ''' </summary>
        Public Property T329_ksn1ngybsclist As List(Of T329_ksn1ngy_bsc)
    End Class
#End Region

End Namespace
