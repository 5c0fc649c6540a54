' Two holders for T020_sdfver data: the insert class wraps one T020_sdfver and the list-select
' class wraps a List(Of T020_sdfver). They do nothing beyond storing and returning what is
' assigned.
Namespace Common.Bean
    '----------------------------------------------------------------------
    '---T020_sdfver 用のBeanクラス
    '----------------------------------------------------------------------


    '----------------------------------------------------------------------
    '---T020_sdfver Insert 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T020sdfverDLayer_InsertT020sdfverIn
        Private _T020_sdfver As T020_sdfver
        ''' <summary>
        ''' Whatever is assigned, Nothing included, is returned unchanged by the getter.
        ''' </summary>
        Public Property T020_sdfver() As T020_sdfver
            Get
                Return _T020_sdfver
            End Get
            Set(value As T020_sdfver)
                _T020_sdfver = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T020_sdfver SelectList 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T020sdfverDLayer_SelectT020sdfver01ListOut
        Private _T020_sdfverlist As List(Of T020_sdfver)
        Public Property T020_sdfverlist() As List(Of T020_sdfver)
            Get
                ' Returns the same list instance that was stored, so edits made through the
                ' returned reference change this holder's contents too.
                Return _T020_sdfverlist
            End Get
            Set(value As List(Of T020_sdfver))
                _T020_sdfverlist = value
            End Set
        End Property
    End Class

End Namespace
