Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T002_knjkmk]DLayer「UpdateT002knjkmk02」向けinパラメータクラス
    ''' </summary>
    Public Class T002knjkmkDLayer_UpdateT002knjkmk02In
        ''' <summary> 科目主コード１ </summary>
        Public Property Kmk_main_cd1 As String

        ''' <summary> 科目主コード２ </summary>
        Public Property Kmk_main_cd2 As String
    End Class
End Namespace
