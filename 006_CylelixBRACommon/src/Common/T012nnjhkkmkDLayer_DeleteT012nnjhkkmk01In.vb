Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T012_nnjhkkmk]DLayer「DeleteT012nnjhkkmk01」向けinパラメータクラス
    ''' </summary>
    Public Class T012nnjhkkmkDLayer_DeleteT012nnjhkkmk01In
        ''' <summary> 開始年度 </summary>
        Public Property Kaik_nend As Integer
    End Class
End Namespace
