' T304 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T304]DLayer「DeleteT304knisrhum」向けinパラメータクラス
    ''' </summary>
    Public Class T304knisrhumDLayer_DeleteT304knisrhumIn
        ''' <summary>
        ''' Only this pair reaches the delete.
        ''' </summary>
        Public Property Jgynusi_mei As String
        ''' <summary>
        ''' Integer, so leaving it unset sends 0.
        ''' </summary>
        Public Property Kaik_nen_date As Integer
    End Class

    ''' <summary>
    ''' [T304]DLayer「InsertT304knisrhum」向けinパラメータクラス
    ''' </summary>
    Public Class T304knisrhumDLayer_InsertT304knisrhumIn
        ''' <summary>
        ''' Row to insert, passed as one object.
        ''' </summary>
        Public Property T304_knisrhum As T304_knisrhum
    End Class

    ''' <summary>
    ''' [T304]DLayer「SelectT304knisrhum」向けinパラメータクラス
    ''' </summary>
    Public Class T304knisrhumDLayer_SelectT304knisrhumIn
        ''' <summary>
        ''' Lookup value for the single-row select.
        ''' </summary>
        Public Property Jgynusi_mei As String
        ''' <summary>
        ''' Integer companion of the name; 0 when unset.
        ''' </summary>
        Public Property Kaik_nen_date As Integer
    End Class

    ''' <summary>
    ''' [T304]DLayer「SelectT304knisrhum」向けoutパラメータクラス
    ''' </summary>
    Public Class T304knisrhumDLayer_SelectT304knisrhumOut
        ''' <summary>
        ''' Row found by the select, or Nothing when unfilled.
        ''' </summary>
        Public Property T304_knisrhum As T304_knisrhum
    End Class
End Namespace
