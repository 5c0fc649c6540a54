' T303 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T303]DLayer「DeleteT303knifhy5」向けinパラメータクラス
    ''' </summary>
    Public Class T303knifhy5DLayer_DeleteT303knifhy5In
        ''' <summary>
        ''' The delete is given only this name and the Integer beside it.
        ''' </summary>
        Public Property Jgynusi_mei As String
        ''' <summary>
        ''' Integer; 0 when unset, never Nothing.
        ''' </summary>
        Public Property Kaik_nen_date As Integer
    End Class

    ''' <summary>
    ''' [T303]DLayer「InsertT303knifhy5」向けinパラメータクラス
    ''' </summary>
    Public Class T303knifhy5DLayer_InsertT303knifhy5In
        ''' <summary>
        ''' Row to insert; Nothing until assigned.
        ''' </summary>
        Public Property T303_knifhy5 As T303_knifhy5
    End Class

    ''' <summary>
    ''' [T303]DLayer「SelectT303knifhy5」向けinパラメータクラス
    ''' </summary>
    Public Class T303knifhy5DLayer_SelectT303knifhy5In
        ''' <summary>
        ''' Lookup pair for the single-row select, same shape as the delete input.
        ''' </summary>
        Public Property Jgynusi_mei As String
        ''' <summary>
        ''' Reads 0 when unset.
        ''' </summary>
        Public Property Kaik_nen_date As Integer
    End Class

    ''' <summary>
    ''' [T303]DLayer「SelectT303knifhy5」向けoutパラメータクラス
    ''' </summary>
    Public Class T303knifhy5DLayer_SelectT303knifhy5Out
        ''' <summary>
        ''' Row found, or Nothing.
        ''' </summary>
        Public Property T303_knifhy5 As T303_knifhy5
    End Class
End Namespace
