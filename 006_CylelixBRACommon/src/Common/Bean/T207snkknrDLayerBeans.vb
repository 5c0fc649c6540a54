' T207 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T207]DLayer「SelectT207snkknr01List」向けoutパラメータクラス
    ''' </summary>
    Public Class T207snkknrDLayer_SelectT207snkknr01ListOut
        ''' <summary>
        ''' Result list. It stays Nothing until the data layer assigns one, because the bean creates
        ''' none.
        ''' </summary>
        Public Property T207_snkknrlist As List(Of T207_snkknr)
    End Class

    ''' <summary>
    ''' [T207]DLayer「InsertT207snkknr」向けinパラメータクラス
    ''' </summary>
    Public Class T207snkknrDlayer_InsertT207snkknrIn
        ''' <summary>
        ''' Row to insert, passed as one object.
        ''' </summary>
        Public Property T207_snkknr As T207_snkknr
    End Class

    ''' <summary>
    ''' [T207]DLayer「SelectT207snkknr」向けinパラメータクラス
    ''' </summary>
    Public Class T207snkknrDlayer_SelectT207snkknrIn
        ''' <summary>
        ''' One of the two lookup values of the single-row select. As a String, Nothing and an empty
        ''' string are different inputs.
        ''' </summary>
        Public Property Jgynusi_mei As String
        ''' <summary>
        ''' Named Kaik_nend, unlike the Kaik_nen_date of the T3xx input beans. It is an Integer, so
        ''' it reads 0 when unset.
        ''' </summary>
        Public Property Kaik_nend As Integer
    End Class

    ''' <summary>
    ''' [T207]DLayer「SelectT207snkknr」向けoutパラメータクラス
    ''' </summary>
    Public Class T207snkknrDlayer_SelectT207snkknrOut
        ''' <summary>
        ''' Row found by the select, or Nothing.
        ''' </summary>
        Public Property T207_snkknr As T207_snkknr
    End Class

    ''' <summary>
    ''' [T207]DLayer「UpdateT207snkknr」向けinパラメータクラス
    ''' </summary>
    Public Class T207snkknrDlayer_UpdateT207snkknrIn
        ''' <summary>
        ''' Row with the values to write back.
        ''' </summary>
        Public Property T207_snkknr As T207_snkknr
    End Class
End Namespace
