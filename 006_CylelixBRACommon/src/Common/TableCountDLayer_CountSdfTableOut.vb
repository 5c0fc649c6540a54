Namespace Common
    ''' <summary>
    ''' [Common]DLayer「CountSdfTable」向けoutパラメータクラス
    ''' </summary>
    Public Class TableCountDLayer_CountSdfTableOut
        ''' <summary>
        ''' 件数
        ''' </summary>
        Public Property TableCnt As Integer = 0
    End Class
End Namespace
