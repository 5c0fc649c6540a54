' T118 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T118]DLayer「SelectT118jdychuwk01List」向けoutパラメータクラス
    ''' </summary>
    Public Class T118jdychuwkDLayer_SelectT118jdychuwk01ListOut
        Public Property T118_jdychuwklist As List(Of T118_jdychuwk)
    End Class

    ''' <summary>
    ''' [T118]DLayer「SelectT118jdychuwk」向けinパラメータクラス
    ''' </summary>
    Public Class T118jdychuwkDLayer_SelectT118jdychuwkIn
    End Class

    ''' <summary>
    ''' [T118]DLayer「SelectT118jdychuwk」向けoutパラメータクラス
    ''' </summary>
    Public Class T118jdychuwkDLayer_SelectT118jdychuwkOut
        Public Property T118_jdychuwk As T118_jdychuwk
    End Class
End Namespace
