' T216 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T216]DLayer「InsertT216sytkj1jsnhknms」向けinパラメータクラス
    ''' </summary>
    Public Class T216sytkj1jsnhknmsDLayer_InsertT216sytkj1jsnhknmsIn
        Public Property T216_sytkj1jsnhknms As T216_sytkj1jsnhknms
    End Class
End Namespace
