' T203 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T203]DLayer「InsertT203sytkj1」向けinパラメータクラス
    ''' </summary>
    Public Class T203sytkj1DLayer_InsertT203sytkj1In
        Public Property T203_sytkj1 As T203_sytkj1
    End Class
End Namespace
Namespace Common.Bean
    ''' <summary>
    ''' [T203]DLayer「SelectT203sytkj101List」向けoutパラメータクラス
    ''' </summary>
    Public Class T203sytkj1DLayer_SelectT203sytkj101ListOut
        Public Property T203_sytkj1list As List(Of T203_sytkj1)
    End Class
End Namespace
