' T302 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T302]DLayer「DeleteT302knisnk」向けinパラメータクラス
    ''' </summary>
    Public Class T302knisnkDLayer_DeleteT302knisnkIn
        ''' <summary>
        ''' The delete gets only this pair of values to pick its rows.
        ''' </summary>
        Public Property Jgynusi_mei As String
        ''' <summary>
        ''' Integer, so an unset value is sent as 0 like any other number.
        ''' </summary>
        Public Property Kaik_nen_date As Integer
    End Class

    ''' <summary>
    ''' [T302]DLayer「InsertT302knisnk」向けinパラメータクラス
    ''' </summary>
    Public Class T302knisnkDLayer_InsertT302knisnkIn
        ''' <summary>
        ''' Row to insert, passed whole.
        ''' </summary>
        Public Property T302_knisnk As T302_knisnk
    End Class

    ''' <summary>
    ''' [T302]DLayer「SelectT302knisnk」向けinパラメータクラス
    ''' </summary>
    Public Class T302knisnkDLayer_SelectT302knisnkIn
        ''' <summary>
        ''' Same lookup pair as the delete input.
        ''' </summary>
        Public Property Jgynusi_mei As String
        ''' <summary>
        ''' Reads 0 when the caller leaves it unset.
        ''' </summary>
        Public Property Kaik_nen_date As Integer
    End Class
End Namespace
Namespace Common.Bean
    ''' <summary>
    ''' [T302]DLayer「SelectT302knisnk」向けoutパラメータクラス
    ''' </summary>
    Public Class T302knisnkDLayer_SelectT302knisnkOut
        ''' <summary>
        ''' Declared under Common.Bean, unlike the other T302 beans in Common, so a caller using
        ''' both needs both namespaces.
        ''' </summary>
        Public Property T302_knisnk As T302_knisnk
    End Class
End Namespace
