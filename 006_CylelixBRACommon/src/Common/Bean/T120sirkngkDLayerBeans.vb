' T120 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T120]DLayer「SelectT120sirkngk01List」向けoutパラメータクラス
    ''' </summary>
    Public Class T120sirkngkDLayer_SelectT120sirkngk01ListOut
        Public Property T120_sirkngklist As List(Of T120_sirkngk)
    End Class

    ''' <summary>
    ''' [T120]DLayer「SelectT120sirkngk」向けinパラメータクラス
    ''' </summary>
    Public Class T120sirkngkDLayer_SelectT120sirkngkIn
    End Class

    ''' <summary>
    ''' [T120]DLayer「SelectT120sirkngk」向けoutパラメータクラス
    ''' </summary>
    Public Class T120sirkngkDLayer_SelectT120sirkngkOut
        Public Property T120_sirkngk As T120_sirkngk
    End Class
End Namespace
