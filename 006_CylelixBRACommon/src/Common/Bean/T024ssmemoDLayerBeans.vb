' T024 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T024]DLayer「DeleteT024ssmemo」向けinパラメータクラス
    ''' </summary>
    Public Class T024ssmemoDLayer_DeleteT024ssmemoIn
        ''' <summary>
        ''' Key of the memo row to delete. As a plain Integer it reads 0 when the caller never sets
        ''' it, so the data layer cannot tell an unset key from a key of 0.
        ''' </summary>
        Public Property Shidou_soudan_memo_no As Integer
    End Class

    ''' <summary>
    ''' [T024]DLayer「InsertT024ssmemo」向けinパラメータクラス
    ''' </summary>
    Public Class T024ssmemoDLayer_InsertT024ssmemoIn
        ''' <summary>
        ''' The whole row to insert travels as one object, and the property stays Nothing until the
        ''' caller assigns it.
        ''' </summary>
        Public Property T024_shidou_soudan_memo_info As T024_shidou_soudan_memo_info
    End Class

    ''' <summary>
    ''' [T024]DLayer「SelectT024ssmemo」向けinパラメータクラス
    ''' </summary>
    Public Class T024ssmemoDLayer_SelectT024ssmemoIn
        ''' <summary>
        ''' Key of the memo row to read. It is 0 when unset, as in the delete input.
        ''' </summary>
        Public Property Shidou_soudan_memo_no As Integer
    End Class

    ''' <summary>
    ''' [T024]DLayer「SelectT024ssmemoList」向けinパラメータクラス
    ''' </summary>
    Public Class T024ssmemoDLayer_SelectT024ssmemoListIn
    End Class

    ''' <summary>
    ''' [T024]DLayer「SelectT024ssmemoList」向けoutパラメータクラス
    ''' </summary>
    Public Class T024ssmemoDLayer_SelectT024ssmemoListOut
        ''' <summary>
        ''' Starts as Nothing, because the bean never creates a list. A reader must check for
        ''' Nothing before iterating.
        ''' </summary>
        Public Property T024_shidou_soudan_memo_infolist As List(Of T024_shidou_soudan_memo_info)
    End Class

    ''' <summary>
    ''' [T024]DLayer「SelectT024ssmemo」向けoutパラメータクラス
    ''' </summary>
    Public Class T024ssmemoDLayer_SelectT024ssmemoOut
        ''' <summary>
        ''' One row, or Nothing while unfilled.
        ''' </summary>
        Public Property T024_shidou_soudan_memo_info As T024_shidou_soudan_memo_info
    End Class

    ''' <summary>
    ''' [T024]DLayer「UpdateT024ssmemo」向けinパラメータクラス
    ''' </summary>
    Public Class T024ssmemoDLayer_UpdateT024ssmemoIn
        ''' <summary>
        ''' Row carrying the values for the update; Nothing until assigned.
        ''' </summary>
        Public Property T024_shidou_soudan_memo_info As T024_shidou_soudan_memo_info
    End Class
End Namespace
