' Two data carriers for table T328_ksn1fdsnsyn: one carries one record to insert, and the other
' returns the selected records as a list.
Namespace Common.Bean

#Region "T328_ksn1fdsnsynの1件登録"
    ''' <summary>
    ''' テーブルT328_ksn1fdsnsynのデータ1件登録
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T328ksn1fdsnsynDlayer_InsertT328ksn1fdsnsyn01In

        ''' <summary>
        ''' This is implicitly Public and holds the one record to insert. It stays Nothing until a
        ''' caller sets it.
        ''' </summary>
        Property T328_ksn1fdsnsyn As T328_ksn1fdsn_syn

    End Class
#End Region
#Region "T328_ksn1fdsnsynの1件以上存在確認"
    ''' <summary>
    ''' テーブルT328_ksn1fdsnsynのデータ取得
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T328ksn1fdsnsynDlayer_SelectT328ksn1fdsnsyn01ListOut
        ''' <summary>
        ''' This auto-property starts as Nothing rather than an empty list.
        ''' </summary>
        Public Property T328_ksn1fdsnsynlist As List(Of T328_ksn1fdsn_syn)
    End Class
#End Region

End Namespace
