' T300 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T300]DLayer「SelectT300ipnkniknr」向けinパラメータクラス
    ''' </summary>
    Public Class T300ipnkniknrDLayer_SelectT300ipnkniknrIn
        ''' <summary>
        ''' First half of the lookup pair for the select.
        ''' </summary>
        Public Property Jgynusi_mei As String
        ''' <summary>
        ''' Kept as an Integer rather than a Date, so it reads 0, not Nothing, when unset.
        ''' </summary>
        Public Property Kaik_nen_date As Integer
    End Class

    ''' <summary>
    ''' [T300]DLayer「SelectT300ipnkniknr」向けoutパラメータクラス
    ''' </summary>
    Public Class T300ipnkniknrDLayer_SelectT300ipnkniknrOut
        ''' <summary>
        ''' Row found by the select, or Nothing.
        ''' </summary>
        Public Property T300_ipnkniknr As T300_ipnkniknr
    End Class

    ''' <summary>
    ''' [T300]DLayer「UpdateT300ipnkniknr」向けinパラメータクラス
    ''' </summary>
    Public Class T300ipnkniknrDLayer_UpdateT300ipnkniknrIn
        ''' <summary>
        ''' Row whose values are written back by the update.
        ''' </summary>
        Public Property T300_ipnkniknr As T300_ipnkniknr
    End Class

    ''' <summary>
    ''' [T300]DLayer「InsertT300ipnkniknr」向けinパラメータクラス
    ''' </summary>
    Public Class T300ipnkniknrDlayer_InsertT300ipnkniknrIn
        ''' <summary>
        ''' Row to insert, passed as one object.
        ''' </summary>
        Public Property T300_ipnkniknr As T300_ipnkniknr
    End Class
End Namespace
