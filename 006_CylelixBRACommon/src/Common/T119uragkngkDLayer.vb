' Input carriers for inserting and updating T119_uragkngk. Each wraps one record of the same type.
Namespace Common
    ''' <summary>
    ''' 国税計算結果メイン(T119_uragkngk)テーブルのデータ登録Mehodを定義する。
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T119uragkngkDLayer_InsertT119uragkngkIn
        ''' <summary>
        ''' This holds the record to insert and stays Nothing until set.
        ''' </summary>
        Public Property T119_uragkngk As T119_uragkngk
    End Class
    ''' <summary>
    ''' 国税計算結果メイン(T119_uragkngk)テーブルのデータ更新Mehodを定義する。
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T119uragkngkDLayer_UpdateT119uragkngkIn
        ''' <summary>
        ''' This shares its type with the insert carrier, so the same record object can be passed to
        ''' either.
        ''' </summary>
        Public Property T119_uragkngk As T119_uragkngk
    End Class
End Namespace
