' T222 の DLayer 入出力 Bean
Namespace Common.Bean
    ''' <summary>
    ''' [T222]DLayer「InsertT222sytkj1seimeihokenmeisai」向けinパラメータクラス
    ''' </summary>
    Public Class T222sytkj1seimeihokenmeisaiDLayer_InsertT222sytkj1seimeihokenmeisaiIn
        ''' <summary>
        ''' Row to insert, passed whole; Nothing until set.
        ''' </summary>
        Public Property T222_sytkj1seimeihokenmeisai As T222_sytkj1seimeihokenmeisai
    End Class

    ''' <summary>
    ''' [T222]DLayer「SelectT222sytkj1seimeihokenmeisai02List」向けoutパラメータクラス
    ''' </summary>
    Public Class T222sytkj1seimeihokenmeisaiDLayer_SelectT222sytkj1seimeihokenmeisai02ListOut
        ''' <summary>
        ''' Holds a List of rows even though, unlike the other list outputs, its name has no list
        ''' suffix.
        ''' </summary>
        Public Property T222_sytkj1seimeihokenmeisai As List(Of T222_sytkj1seimeihokenmeisai)
    End Class
End Namespace
