' T206 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T206]DLayer「InsertT206snkb42」向けinパラメータクラス
    ''' </summary>
    Public Class T206snkb42DLayer_InsertT206snkb42In
        Public Property T206_snkb42 As T206_snkb42
    End Class
End Namespace
Namespace Common.Bean
    ''' <summary>
    ''' [T206]DLayer「SelectT206snkb4201List」向けoutパラメータクラス
    ''' </summary>
    Public Class T206snkb42DLayer_SelectT206snkb4201ListOut
        Public Property T206_snkb42list As List(Of T206_snkb42)
    End Class
End Namespace
