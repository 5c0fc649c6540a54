' T213 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T213]DLayer「InsertT213sytkj2fysms」向けinパラメータクラス
    ''' </summary>
    Public Class T213sytkj2fysmsDLayer_InsertT213sytkj2fysmsIn
        Public Property T213_sytkj2fysms As T213_sytkj2fysms
    End Class
End Namespace
