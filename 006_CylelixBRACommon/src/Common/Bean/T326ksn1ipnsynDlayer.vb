' Two data carriers for table T326_ksn1ipnsyn: one holds a single record to insert, and the other
' carries the selected rows back as a list.
Namespace Common.Bean

#Region "T326_ksn1ipnsynの1件登録"
    ''' <summary>
    ''' テーブルT326_ksn1ipnsynのデータ1件登録
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T326ksn1ipnsynDlayer_InsertT326ksn1ipnsyn01In

        ''' <summary>
        ''' Unlike the T325 carrier, this name has no underscore after the table number, so callers
        ''' must match it exactly. It stays Nothing until set.
        ''' </summary>
        Property T326ksn1ipnsyn As T326_ksn1ipn_syn

    End Class
#End Region
#Region "T326_ksn1ipnsynの1件以上存在確認"
    ''' <summary>
    ''' テーブルT326_ksn1ipnsynのデータ取得
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T326ksn1ipnsynDlayer_SelectT326ksn1ipnsyn01ListOut
        ''' <summary>
        ''' This is Nothing by default, not an empty list, until the data layer assigns it.
        ''' </summary>
        Public Property T326ksn1ipnsynlist As List(Of T326_ksn1ipn_syn)
    End Class
#End Region

End Namespace
