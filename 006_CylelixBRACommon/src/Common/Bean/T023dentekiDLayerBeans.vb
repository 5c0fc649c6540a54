' T023 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T023]DLayer「SelectT023denteki」向けinパラメータクラス
    ''' </summary>
    Public Class T023dentekiDLayer_SelectT023dentekiIn
    End Class

    ''' <summary>
    ''' [T023]DLayer「SelectT023denteki」向けoutパラメータクラス
    ''' </summary>
    Public Class T023dentekiDLayer_SelectT023dentekiOut
        Public Property T023_denchou_tekiyou_info As T023_denchou_tekiyou_info
    End Class

    ''' <summary>
    ''' [T023]DLayer「UpdateT023denteki」向けinパラメータクラス
    ''' </summary>
    Public Class T023dentekiDLayer_UpdateT023dentekiIn
        Public Property T023_denchou_tekiyou_info As T023_denchou_tekiyou_info
    End Class
End Namespace
