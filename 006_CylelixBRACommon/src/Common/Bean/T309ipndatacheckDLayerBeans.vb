' T309 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T309]DLayer「InsertT309ipndatacheck01」向けinパラメータクラス
    ''' </summary>
    Public Class T309ipndatacheckDlayer_InsertT309ipndatacheck01In
        Public Property T309_ipndatacheck As T309_ipndatacheck
    End Class
End Namespace
