' Same shape as the 02 delete input: Kaik_nend and Kaik_mm Integers, both defaulting to 0.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T012_nnjhkkmk]DLayer「DeleteT012nnjhkkmk04」向けinパラメータクラス
    ''' </summary>
    Public Class T012nnjhkkmkDLayer_DeleteT012nnjhkkmk04In
        Public Property Kaik_nend As Integer

        Public Property Kaik_mm As Integer
    End Class
End Namespace
