Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T002_knjkmk]DLayer「UpdateT002knjkmk03」向けinパラメータクラス
    ''' </summary>
    Public Class T002knjkmkDLayer_UpdateT002knjkmk03In
        ''' <summary> 科目コード１ </summary>
        Public Property Kmk_cd1 As String

        ''' <summary> 科目コード２ </summary>
        Public Property Kmk_cd2 As String

        ''' <summary> 科目コード３ </summary>
        Public Property Kmk_cd3 As String

        ''' <summary> 科目コード４ </summary>
        Public Property Kmk_cd4 As String

        ''' <summary> 科目コード５ </summary>
        Public Property Kmk_cd5 As String

        ''' <summary> 科目コード６ </summary>
        Public Property Kmk_cd6 As String

        ''' <summary> 科目コード７ </summary>
        Public Property Kmk_cd7 As String

        ''' <summary> 科目コード８ </summary>
        Public Property Kmk_cd8 As String

        ''' <summary> 科目コード９ </summary>
        Public Property Kmk_cd9 As String

        ''' <summary> 科目コード１０ </summary>
        Public Property Kmk_cd10 As String

        ''' <summary> 科目コード１１ </summary>
        Public Property Kmk_cd11 As String

        ''' <summary> 科目コード１２ </summary>
        Public Property Kmk_cd12 As String

        ''' <summary> 科目コード１３ </summary>
        Public Property Kmk_cd13 As String

        ''' <summary> 科目コード１４ </summary>
        Public Property Kmk_cd14 As String

        ''' <summary> 科目コード１５ </summary>
        Public Property Kmk_cd15 As String
    End Class
End Namespace
