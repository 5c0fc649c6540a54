Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' T002knjkmkDLayer「SelectT002knjkmk39List」向けinパラメータクラス
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk39ListIn
        ''' <summary> 科目コード </summary>
        Public Property Kmk_cd As String
    End Class
End Namespace
