' Holds T012_nnjhkkmk entities as a list result; Nothing until assigned.
Namespace Common
    ''' <summary>
    ''' [T012_nnjhkkmk]DLayer向けoutパラメータクラス
    ''' </summary>
    Public Class T012nnjhkkmkDLayer_SelectT012nnjhkkmk01ListOut
        Property T012_nnjhkkmklist As List(Of T012_nnjhkkmk)
    End Class
End Namespace
