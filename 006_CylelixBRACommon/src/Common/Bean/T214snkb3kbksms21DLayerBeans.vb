' T214 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T214]DLayer「InsertT214snkb3kbksms21」向けinパラメータクラス
    ''' </summary>
    Public Class T214snkb3kbksms21DLayer_InsertT214snkb3kbksms21In
        Public Property T214_snkb3kbksms21 As T214_snkb3kbksms21
    End Class
End Namespace
