' T205 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T205]DLayer「InsertT205snkb41」向けinパラメータクラス
    ''' </summary>
    Public Class T205snkb41DLayer_InsertT205snkb41In
        Public Property T205_snkb41 As T205_snkb41
    End Class
End Namespace
Namespace Common.Bean
    ''' <summary>
    ''' [T205]DLayer「SelectT205snkb4101List」向けoutパラメータクラス
    ''' </summary>
    Public Class T205snkb41DLayer_SelectT205snkb4101ListOut
        Public Property T205_snkb41list As List(Of T205_snkb41)
    End Class
End Namespace
