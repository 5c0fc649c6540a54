' T208 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T208]DLayer「InsertT208snkb3」向けinパラメータクラス
    ''' </summary>
    Public Class T208snkb3DLayer_InsertT208snkb3In
        Public Property T208snkb3 As T208_snkb3
    End Class
End Namespace
Namespace Common.Bean
    ''' <summary>
    ''' [T208]DLayer「SelectT208snkb301List」向けoutパラメータクラス
    ''' </summary>
    Public Class T208snkb3DLayer_SelectT208snkb301ListOut
        Public Property T208_snkb3list As List(Of T208_snkb3)
    End Class
End Namespace
