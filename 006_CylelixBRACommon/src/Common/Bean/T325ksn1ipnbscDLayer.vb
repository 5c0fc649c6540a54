' Two data carriers for table T325_ksn1ipnbsc: one wraps a single record for insertion, and the
' other returns selected records as a list.
Namespace Common.Bean

#Region "T325_ksn1ipnbscの1件登録"
    ''' <summary>
    ''' テーブルT325_ksn1ipnbscのデータ1件登録
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T325ksn1ipnbscDLayer_InsertT325ksn1ipnbsc01In

        ''' <summary>
        ''' This is implicitly Public and holds the one record to insert. It stays Nothing until a
        ''' caller sets it.
        ''' </summary>
        Property T325_ksn1ipnbsc As T325_ksn1ipn_bsc

    End Class
#End Region
#Region "T325_ksn1ipnbscの1件以上存在確認"
    ''' <summary>
    ''' テーブルT325_ksn1ipnbscのデータ取得
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T325ksn1ipnbscDLayer_SelectT325ksn1ipnbsc01ListOut
        ''' <summary>
        ''' This auto-property defaults to Nothing, so reading it before assignment gives no list at
        ''' all rather than an empty one.
        ''' </summary>
        Public Property T325_ksn1ipnbsclist As List(Of T325_ksn1ipn_bsc)
    End Class
#End Region

End Namespace
