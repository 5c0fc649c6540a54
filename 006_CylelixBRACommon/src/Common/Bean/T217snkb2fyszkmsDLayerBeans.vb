' T217 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T217]DLayer「InsertT217snkb2fyszkms」向けinパラメータクラス
    ''' </summary>
    Public Class T217snkb2fyszkmsDLayer_InsertT217snkb2fyszkmsIn
        Public Property T217_snkb2fyszkms As T217_snkb2fyszkms
    End Class

    ''' <summary>
    ''' [T217]DLayer「SelectT217snkb2fyszkms01List」向けoutパラメータクラス
    ''' </summary>
    Public Class T217snkb2fyszkmsDLayer_SelectT217snkb2fyszkms01ListOut
        Public Property T217_snkb2fyszkmsList As List(Of T217_snkb2fyszkms)
    End Class
End Namespace
