Imports System.Collections.Generic

Namespace Common
    ''' <summary>
    ''' [Common]DLayer「SelectSdfTable」向けoutパラメータクラス
    ''' </summary>
    Public Class TableCountDLayer_SelectSdfTableOut
        ''' <summary>
        ''' TableCountDLayer(構造体)のリスト
        ''' </summary>
        Public Property TableCountDLayerList As List(Of TableCountDLayer_st)
    End Class

End Namespace
