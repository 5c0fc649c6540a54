' T220 の DLayer 入出力 Bean
Namespace Common.Bean
    ''' <summary>
    ''' [T220]DLayer「InsertT220ksnjgy」向けinパラメータクラス
    ''' </summary>
    Public Class T220ksnjgyDlayer_InsertT220ksnjgyIn
        Public Property T220_ksnjgy As T220_ksn_jgy
    End Class

    ''' <summary>
    ''' [T220]DLayer「SelectT220ksnjgyIn01List」向けoutパラメータクラス
    ''' </summary>
    Public Class T220ksnjgyDlayer_SelectT220ksnjgyIn01ListOut
        Public Property T220_ksnjgylist As List(Of T220_ksn_jgy)
    End Class
End Namespace
