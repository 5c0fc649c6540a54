' Input carriers for inserting and updating T120_sirkngk. Each wraps one record of one shared
' type.
Namespace Common
    ''' <summary>
    ''' 国税計算結果詳細(T120_sirkngk)テーブルのデータ登録Mehodを定義する。
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T120sirkngkDLayer_InsertT120sirkngkIn
        ''' <summary>
        ''' This holds the record to insert and stays Nothing until assigned.
        ''' </summary>
        Public Property T120_sirkngk As T120_sirkngk
    End Class
    ''' <summary>
    ''' 国税計算結果詳細(T120_sirkngk)テーブルのデータ更新Mehodを定義する。
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T120sirkngkDLayer_UpdateT120sirkngkIn
        ''' <summary>
        ''' This shares its type with the insert carrier, so one record instance can serve both
        ''' operations.
        ''' </summary>
        Public Property T120_sirkngk As T120_sirkngk
    End Class
End Namespace
