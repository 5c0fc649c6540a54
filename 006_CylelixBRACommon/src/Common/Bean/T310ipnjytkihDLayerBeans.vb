' T310 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T310]DLayer「DeleteT310ipnjytkih01」向けinパラメータクラス
    ''' </summary>
    Public Class T310ipnjytkihDlayer_DeleteT310ipnjytkih01In
        Public Property Jgynusi_mei As String
        Public Property Kaik_nen_date As Integer
    End Class

    ''' <summary>
    ''' [T310]DLayer「InsertT310ipnjytkih」向けinパラメータクラス
    ''' </summary>
    Public Class T310ipnjytkihDlayer_InsertT310ipnjytkihIn
        Public Property T310_ipnjytkih As T310_ipnjytkih
    End Class
End Namespace
