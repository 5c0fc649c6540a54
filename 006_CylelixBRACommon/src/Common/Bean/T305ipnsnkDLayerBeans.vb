' T305 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T305]DLayer「DeleteT305ipnsnk」向けinパラメータクラス
    ''' </summary>
    Public Class T305ipnsnkDlayer_DeleteT305ipnsnkIn
        ''' <summary>
        ''' The delete's only inputs are this name and the Integer below.
        ''' </summary>
        Public Property Jgynusi_mei As String
        ''' <summary>
        ''' Reads 0 when unset.
        ''' </summary>
        Public Property Kaik_nen_date As Integer
    End Class

    ''' <summary>
    ''' [T305]DLayer「InsertT305ipnsnk」向けinパラメータクラス
    ''' </summary>
    Public Class T305ipnsnkDlayer_InsertT305ipnsnkIn
        ''' <summary>
        ''' Row to insert; Nothing until set.
        ''' </summary>
        Public Property T305_ipnsnk As T305_ipnsnk
    End Class

    ''' <summary>
    ''' [T305]DLayer「SelectT305ipnsnk」向けinパラメータクラス
    ''' </summary>
    Public Class T305ipnsnkDlayer_SelectT305ipnsnkIn
        ''' <summary>
        ''' Same pair of lookup values as the delete input.
        ''' </summary>
        Public Property Jgynusi_mei As String
        ''' <summary>
        ''' Integer, 0 by default.
        ''' </summary>
        Public Property Kaik_nen_date As Integer
    End Class

    ''' <summary>
    ''' [T305]DLayer「SelectT305ipnsnk」向けoutパラメータクラス
    ''' </summary>
    Public Class T305ipnsnkDlayer_SelectT305ipnsnkOut
        ''' <summary>
        ''' Row found, or Nothing.
        ''' </summary>
        Public Property T305_ipnsnk As T305_ipnsnk
    End Class
End Namespace
