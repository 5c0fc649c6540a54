' T221 の DLayer 入出力 Bean
Namespace Common.Bean
    ''' <summary>
    ''' [T221]DLayer「SelectT221snkkrks01List」向けoutパラメータクラス
    ''' </summary>
    Public Class T221snkkrksDLayer_SelectT221snkkrks01ListOut
        Public Property T221snkkrkslist As List(Of T221_snk_krks)
    End Class
End Namespace
