' Passes one whole T012_nnjhkkmk entity as insert input; Nothing until set.
Namespace Common
    ''' <summary>
    ''' [T012_nnjhkkmk]DLayer「InsertT012nnjhkkmk01」向けinパラメータクラス
    ''' </summary>
    Public Class T012nnjhkkmkDLayer_InsertT012nnjhkkmk01In
        Property T012_nnjhkkmk As T012_nnjhkkmk
    End Class
End Namespace
