' Passes one whole T008_kjbn entity as insert input; Nothing until assigned.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T008_kjbn]DLayer「InsertT008kjbn」向けinパラメータクラス
    ''' </summary>
    Public Class T008kjbnDLayer_InsertT008kjbnIn
        Property T008_kjbn As T008_kjbn
    End Class
End Namespace
