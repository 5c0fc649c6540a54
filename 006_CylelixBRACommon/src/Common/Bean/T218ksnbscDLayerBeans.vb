' T218 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T218]DLayer「InsertT218ksnbsc」向けinパラメータクラス
    ''' </summary>
    Public Class T218ksnbscDlayer_InsertT218ksnbscIn
        Public Property T218_ksnbsclist As T218_ksn_bsc
    End Class

    ''' <summary>
    ''' [T218]DLayer「SelectT218ksnbscIn01List」向けoutパラメータクラス
    ''' </summary>
    Public Class T218ksnbscDlayer_SelectT218ksnbscIn01ListOut
        Public Property T218_ksnbsclist As List(Of T218_ksn_bsc)
    End Class
End Namespace
