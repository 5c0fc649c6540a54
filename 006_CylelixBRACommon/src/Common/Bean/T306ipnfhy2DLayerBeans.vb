' T306 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T306]DLayer「DeleteT306ipnfhy2」向けinパラメータクラス
    ''' </summary>
    Public Class T306ipnfhy2Dlayer_DeleteT306ipnfhy2In
        ''' <summary>
        ''' Name half of the pair the delete works from.
        ''' </summary>
        Public Property Jgynusi_mei As String
        ''' <summary>
        ''' Integer half of the pair; 0 when unset.
        ''' </summary>
        Public Property Kaik_nen_date As Integer
    End Class

    ''' <summary>
    ''' [T306]DLayer「InsertT306ipnfhy2」向けinパラメータクラス
    ''' </summary>
    Public Class T306ipnfhy2Dlayer_InsertT306ipnfhy2In
        ''' <summary>
        ''' Row to insert, passed whole.
        ''' </summary>
        Public Property T306_ipnfhy2 As T306_ipnfhy2
    End Class

    ''' <summary>
    ''' [T306]DLayer「SelectT306ipnfhy2」向けinパラメータクラス
    ''' </summary>
    Public Class T306ipnfhy2Dlayer_SelectT306ipnfhy2In
        ''' <summary>
        ''' Lookup pair for the select.
        ''' </summary>
        Public Property Jgynusi_mei As String
        ''' <summary>
        ''' 0 unless the caller sets it.
        ''' </summary>
        Public Property Kaik_nen_date As Integer
    End Class

    ''' <summary>
    ''' [T306]DLayer「SelectT306ipnfhy2」向けoutパラメータクラス
    ''' </summary>
    Public Class T306ipnfhy2Dlayer_SelectT306ipnfhy2Out
        ''' <summary>
        ''' Row found by the select, or Nothing.
        ''' </summary>
        Public Property T306_ipnfhy2 As T306_ipnfhy2
    End Class
End Namespace
