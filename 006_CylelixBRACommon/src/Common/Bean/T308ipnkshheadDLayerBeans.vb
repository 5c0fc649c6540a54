' T308 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T308]DLayer「DeleteT308ipnkshhead」向けinパラメータクラス
    ''' </summary>
    Public Class T308ipnkshheadDlayer_DeleteT308ipnkshheadIn
        ''' <summary>
        ''' The delete receives only this name and the Integer below.
        ''' </summary>
        Public Property Jgynusi_mei As String
        ''' <summary>
        ''' Integer rather than Date, so it is 0, never Nothing, when unset.
        ''' </summary>
        Public Property Kaik_nen_date As Integer
    End Class

    ''' <summary>
    ''' [T308]DLayer「InsertT308ipnkshhead」向けinパラメータクラス
    ''' </summary>
    Public Class T308ipnkshheadDlayer_InsertT308ipnkshheadIn
        ''' <summary>
        ''' Row to insert, passed as one object.
        ''' </summary>
        Public Property T308_ipnkshhead As T308_ipnkshhead
    End Class

    ''' <summary>
    ''' [T308]DLayer「SelectT308ipnkshhead」向けinパラメータクラス
    ''' </summary>
    Public Class T308ipnkshheadDlayer_SelectT308ipnkshheadIn
        ''' <summary>
        ''' Lookup pair for the single-row select.
        ''' </summary>
        Public Property Jgynusi_mei As String
        ''' <summary>
        ''' 0 unless set by the caller.
        ''' </summary>
        Public Property Kaik_nen_date As Integer
    End Class

    ''' <summary>
    ''' [T308]DLayer「SelectT308ipnkshhead」向けoutパラメータクラス
    ''' </summary>
    Public Class T308ipnkshheadDlayer_SelectT308ipnkshheadOut
        ''' <summary>
        ''' Row found by the select, or Nothing when the bean was never filled.
        ''' </summary>
        Public Property T308_ipnkshhead As T308_ipnkshhead
    End Class
End Namespace
