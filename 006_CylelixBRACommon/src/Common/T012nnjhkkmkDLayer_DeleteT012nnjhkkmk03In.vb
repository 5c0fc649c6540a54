' Carries three Integer conditions, Kaik_nend, Kaik_mm1 and Kaik_mm2, for DeleteT012nnjhkkmk03;
' each is 0 unless set.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T012_nnjhkkmk]DLayer「DeleteT012nnjhkkmk03」向けinパラメータクラス
    ''' </summary>
    Public Class T012nnjhkkmkDLayer_DeleteT012nnjhkkmk03In
        Public Property Kaik_nend As Integer

        Public Property Kaik_mm1 As Integer

        Public Property Kaik_mm2 As Integer
    End Class
End Namespace
