' T215 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T215]DLayer「InsertT215snkb3kbksms2」向けinパラメータクラス
    ''' </summary>
    Public Class T215snkb3kbksms22DLayer_InsertT215snkb3kbksms2In
        Public Property T215_snkb3kbksms22 As T215_snkb3kbksms22
    End Class
End Namespace
