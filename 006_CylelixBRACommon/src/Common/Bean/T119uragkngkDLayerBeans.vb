' T119 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T119]DLayer「SelectT119uragkngk01List」向けoutパラメータクラス
    ''' </summary>
    Public Class T119uragkngkDLayer_SelectT119uragkngk01ListOut
        Public Property T119_uragkngklist As List(Of T119_uragkngk)
    End Class

    ''' <summary>
    ''' [T119]DLayer「SelectT119uragkngk」向けinパラメータクラス
    ''' </summary>
    Public Class T119uragkngkDLayer_SelectT119uragkngkIn
    End Class

    ''' <summary>
    ''' [T119]DLayer「SelectT119uragkngk」向けoutパラメータクラス
    ''' </summary>
    Public Class T119uragkngkDLayer_SelectT119uragkngkOut
        Public Property T119_uragkngk As T119_uragkngk
    End Class
End Namespace
