Namespace Common
    ''' <summary>
    ''' [T008_kjbn]DLayer「UpdateT008kjbn01」向けinパラメータクラス
    ''' </summary>
    Public Class T008kjbnDLayer_UpdateT008kjbn01In
        ''' <summary> 資料出力済フラグ </summary>
        Public Property Swk_kjbn_flg As Boolean

        ''' <summary> 資料出力日 </summary>
        Public Property Sishksn_date As Date

        ''' <summary> 資料出力者名 </summary>
        Public Property Sishksnusr_mei As String
    End Class
End Namespace
