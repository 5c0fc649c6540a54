' T307 の DLayer 入出力 Bean
Namespace Common.Bean
    ''' <summary>
    ''' [T307]DLayer「DeleteT307ipnsrms」向けinパラメータクラス
    ''' </summary>
    Public Class T307ipnsrmsDlayer_DeleteT307ipnsrmsIn
        ''' <summary>
        ''' Every T307 bean sits in Common.Bean. This name and the Integer below are the delete's
        ''' only inputs.
        ''' </summary>
        Public Property Jgynusi_mei As String
        ''' <summary>
        ''' Integer, so an unset value is sent as 0.
        ''' </summary>
        Public Property Kaik_nen_date As Integer
    End Class

    ''' <summary>
    ''' [T307]DLayer「InsertT307ipnsrms」向けinパラメータクラス
    ''' </summary>
    Public Class T307ipnsrmsDlayer_InsertT307ipnsrmsIn
        ''' <summary>
        ''' Row to insert; Nothing until assigned.
        ''' </summary>
        Public Property T307_ipnsrms As T307_ipnsrms
    End Class

    ''' <summary>
    ''' [T307]DLayer「SelectT307ipnsrms」向けinパラメータクラス
    ''' </summary>
    Public Class T307ipnsrmsDlayer_SelectT307ipnsrmsIn
        ''' <summary>
        ''' Same lookup pair as the delete input.
        ''' </summary>
        Public Property Jgynusi_mei As String
        ''' <summary>
        ''' Reads 0 when unset.
        ''' </summary>
        Public Property Kaik_nen_date As Integer
    End Class

    ''' <summary>
    ''' [T307]DLayer「SelectT307ipnsrms」向けoutパラメータクラス
    ''' </summary>
    Public Class T307ipnsrmsDlayer_SelectT307ipnsrmsOut
        ''' <summary>
        ''' Row found, or Nothing.
        ''' </summary>
        Public Property T307_ipnsrms As T307_ipnsrms
    End Class
End Namespace
