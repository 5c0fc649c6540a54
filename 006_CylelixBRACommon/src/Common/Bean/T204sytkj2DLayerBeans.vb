' T204 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T204]DLayer「InsertT204sytkj2」向けinパラメータクラス
    ''' </summary>
    Public Class T204sytkj2DLayer_InsertT204sytkj2In
        Public Property T204_sytkj2 As T204_sytkj2
    End Class
End Namespace
Namespace Common.Bean
    ''' <summary>
    ''' [T204]DLayer「SelectT204sytkj201List」向けoutパラメータクラス
    ''' </summary>
    Public Class T204sytkj2DLayer_SelectT204sytkj201ListOut
        Public Property T204_sytkj2list As List(Of T204_sytkj2)
    End Class
End Namespace
