' T212 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T212]DLayer「InsertT212snkb2jgsms」向けinパラメータクラス
    ''' </summary>
    Public Class T212snkb2jgsmsDLayer_InsertT212snkb2jgsmsIn
        Public Property T212_snkb2jgsms As T212_snkb2jgsms
    End Class
End Namespace
