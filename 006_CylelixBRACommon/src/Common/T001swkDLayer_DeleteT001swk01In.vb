Option Explicit On
Option Strict On

Namespace Common

    ''' <summary>
    ''' [T001_swk]DLayer「DeleteT001swk01」向けinパラメータクラス
    ''' </summary>
    Public Class T001swkDLayer_DeleteT001swk01In
        ''' <summary> 開始年度 </summary>
        Public Property KAIK_NEND As Integer
    End Class
End Namespace
