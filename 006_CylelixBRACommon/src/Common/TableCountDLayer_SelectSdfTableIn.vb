Namespace Common
    ''' <summary>
    ''' [Common]DLayer「SelectSdfTable」向けinパラメータクラス
    ''' </summary>
    Public Class TableCountDLayer_SelectSdfTableIn
        ''' <summary>
        ''' テーブル名
        ''' </summary>
        Property Table_Name As String
    End Class
End Namespace
