' T022 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T022]DLayer「InsertT022etaxbasicinfo」向けinパラメータクラス
    ''' </summary>
    Public Class T022etaxbasicinfoDLayer_InsertT022etaxbasicinfoIn
        Public Property T022_etax_basic_info As T022_etax_basic_info
    End Class

    ''' <summary>
    ''' [T022]DLayer「SelectT022etaxbasicinfo02List」向けoutパラメータクラス
    ''' </summary>
    Public Class T022etaxbasicinfoDLayer_SelectT022etaxbasicinfo02ListOut
        Public Property T022_etax_basic_info As List(Of T022_etax_basic_info)
    End Class
End Namespace
