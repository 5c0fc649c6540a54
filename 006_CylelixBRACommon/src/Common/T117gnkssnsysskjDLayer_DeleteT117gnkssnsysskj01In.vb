' Input carrier for deleting T117_gnkssnsysskj data by one key.
Namespace Common
    ''' <summary>
    ''' 各種計算式設定(T117_gnkssnsysskj)テーブルのデータ削除メソッド
    ''' </summary>
    Public Class T117gnkssnsysskjDLayer_DeleteT117gnkssnsysskj01In
        ''' <summary>
        ''' This is an Integer, so it is 0 when left unset.
        ''' </summary>
        Public Property Trk_no As Integer
    End Class
End Namespace
