' T209 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T209]DLayer「InsertT209snkb3kbksms1」向けinパラメータクラス
    ''' </summary>
    Public Class T209snkb3kbksms1DLayer_InsertT209snkb3kbksms1In
        Public Property T209_snkb3kbksms1 As T209_snkb3kbksms1
    End Class
End Namespace
Namespace Common.Bean
    ''' <summary>
    ''' [T209]DLayer「SelectT209snkb3kbksms101List」向けoutパラメータクラス
    ''' </summary>
    Public Class T209snkb3kbksms1DLayer_SelectT209snkb3kbksms101ListOut
        Public Property T209_snkb3kbksms1list As List(Of T209_snkb3kbksms1)
    End Class
End Namespace
