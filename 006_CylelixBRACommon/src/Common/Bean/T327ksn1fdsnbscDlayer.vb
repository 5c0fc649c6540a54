' Two data carriers for table T327_ksn1fdsnbsc: one wraps one record for insertion, and the other
' returns the fetched records as a list.
Namespace Common.Bean

#Region "T327_ksn1fdsnbscの1件登録"
    ''' <summary>
    ''' テーブルT327_ksn1fdsnbscのデータ1件登録
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T327ksn1fdsnbscDlayer_InsertT327ksn1fdsnbsc01In

        ''' <summary>
        ''' This is implicitly Public and is the single record to insert. It stays Nothing until
        ''' assigned.
        ''' </summary>
        Property T327_ksn1fdsnbsc As T327_ksn1fdsn_bsc

    End Class
#End Region
#Region "T327_ksn1fdsnbscの1件以上存在確認"
    ''' <summary>
    ''' テーブルT327_ksn1fdsnbscのデータ取得
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T327ksn1fdsnbscDlayer_SelectT327ksn1fdsnbsc01ListOut
        ''' <summary>
        ''' This defaults to Nothing, so code that iterates it must run only after a list has been
        ''' assigned.
        ''' </summary>
        Public Property T327_ksn1fdsnbsclist As List(Of T327_ksn1fdsn_bsc)
    End Class
#End Region

End Namespace
