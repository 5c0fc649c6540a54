' T219 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T219]DLayer「InsertT219ksnsyn」向けinパラメータクラス
    ''' </summary>
    Public Class T219ksnsynDlayer_InsertT219ksnsynIn
        Public Property T219_ksnsyn As T219_ksn_syn
    End Class

    ''' <summary>
    ''' [T219]DLayer「SelectT219ksnsynIn01List」向けoutパラメータクラス
    ''' </summary>
    Public Class T219ksnsynDlayer_SelectT219ksnsynIn01ListOut
        Public Property T219_ksnsynlist As List(Of T219_ksn_syn)
    End Class
End Namespace
