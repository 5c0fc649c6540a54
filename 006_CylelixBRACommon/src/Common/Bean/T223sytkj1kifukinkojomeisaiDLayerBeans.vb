' T223 の DLayer 入出力 Bean
Namespace Common.Bean
    ''' <summary>
    ''' [T223]DLayer「InsertT223sytkj1kifukinkojomeisai」向けinパラメータクラス
    ''' </summary>
    Public Class T223sytkj1kifukinkojomeisaiDLayer_InsertT223sytkj1kifukinkojomeisaiIn
        ''' <summary>
        ''' Row to insert, passed whole; Nothing until set.
        ''' </summary>
        Public Property T223_sytkj1kifukinkojomeisai As T223_sytkj1kifukinkojomeisai
    End Class

    ''' <summary>
    ''' [T223]DLayer「SelectT223sytkj1kifukinkojomeisai02List」向けoutパラメータクラス
    ''' </summary>
    Public Class T223sytkj1kifukinkojomeisaiDLayer_SelectT223sytkj1kifukinkojomeisai02ListOut
        ''' <summary>
        ''' A List of rows despite the singular-looking name, matching the T222 output.
        ''' </summary>
        Public Property T223_sytkj1kifukinkojomeisai As List(Of T223_sytkj1kifukinkojomeisai)
    End Class
End Namespace
