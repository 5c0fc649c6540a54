' T301 の DLayer 入出力 Bean
Namespace Common.Bean
    ''' <summary>
    ''' [T301]DLayer「InsertT301knijgysbt」向けinパラメータクラス
    ''' </summary>
    Public Class T301knijgysbtDLayer_InsertT301knijgysbtIn
        ''' <summary>
        ''' Row to insert; Nothing until the caller assigns it.
        ''' </summary>
        Public Property T301_knijgysbt As T301_knijgysbt
    End Class

    ''' <summary>
    ''' [T301]DLayer「SelectT301knijgysbt」向けinパラメータクラス
    ''' </summary>
    Public Class T301knijgysbtDLayer_SelectT301knijgysbtIn
        ''' <summary>
        ''' Lookup value paired with Kaik_nen_date below.
        ''' </summary>
        Public Property Jgynusi_mei As String
        ''' <summary>
        ''' Integer, so an unset value arrives as 0.
        ''' </summary>
        Public Property Kaik_nen_date As Integer
    End Class

    ''' <summary>
    ''' [T301]DLayer「SelectT301knijgysbt」向けoutパラメータクラス
    ''' </summary>
    Public Class T301knijgysbtDLayer_SelectT301knijgysbtOut
        ''' <summary>
        ''' Row found, or Nothing when unfilled.
        ''' </summary>
        Public Property T301_knijgysbt As T301_knijgysbt
    End Class

    ''' <summary>
    ''' [T301]DLayer「UpdateT301knijgysbt」向けinパラメータクラス
    ''' </summary>
    Public Class T301knijgysbtDLayer_UpdateT301knijgysbtIn
        ''' <summary>
        ''' Row carrying the new values for the update.
        ''' </summary>
        Public Property T301_knijgysbt As T301_knijgysbt
    End Class
End Namespace
