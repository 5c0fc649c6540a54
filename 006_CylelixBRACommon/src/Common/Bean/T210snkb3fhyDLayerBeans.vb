' T210 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T210]DLayer「InsertT210snkb3fhy」向けinパラメータクラス
    ''' </summary>
    Public Class T210snkb3fhyDLayer_InsertT210snkb3fhyIn
        Public Property T210_snkb3fhy As T210_snkb3fhy
    End Class
End Namespace
Namespace Common.Bean
    ''' <summary>
    ''' [T210]DLayer「SelectT210snkb3fhy01List」向けoutパラメータクラス
    ''' </summary>
    Public Class T210snkb3fhyDLayer_SelectT210snkb3fhy01ListOut
        Public Property T210_snkb3fhylist As List(Of T210_snkb3fhy)
    End Class
End Namespace
