' Input carriers for inserting and updating T118_jdychuwk. Both wrap one record of the same type.
Namespace Common
    ''' <summary>
    ''' 贈与税計算書_相続時精算課税(T118_jdychuwk)テーブルのデータ登録Mehodを定義する。
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T118jdychuwkDLayer_InsertT118jdychuwkIn
        ''' <summary>
        ''' This holds the record to insert and stays Nothing until assigned.
        ''' </summary>
        Public Property T118_jdychuwk As T118_jdychuwk
    End Class
    ''' <summary>
    ''' 贈与税計算書_相続時精算課税(T118_jdychuwk)テーブルのデータ更新Mehodを定義する。
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T118jdychuwkDLayer_UpdateT118jdychuwkIn
        ''' <summary>
        ''' This is the same type as the insert carrier's property, so one instance can feed either
        ''' operation.
        ''' </summary>
        Public Property T118_jdychuwk As T118_jdychuwk
    End Class
End Namespace
