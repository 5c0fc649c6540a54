' Wraps one T116_gnksrtknr in a read/write property as the input holder for an insert, and
' validates nothing.
Namespace Common.Bean
    '----------------------------------------------------------------------
    '---T116_gnksrtknr 用のBeanクラス
    '----------------------------------------------------------------------


    '----------------------------------------------------------------------
    '---T116_gnksrtknr Insert 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T116gnksrtknrDLayer_InsertT116gnksrtknrIn
        Private _T116_gnksrtknr As T116_gnksrtknr
        ''' <summary>
        ''' Accepts any value, Nothing included, and returns exactly what was last set.
        ''' </summary>
        Public Property T116_gnksrtknr() As T116_gnksrtknr
            Get
                Return _T116_gnksrtknr
            End Get
            Set(value As T116_gnksrtknr)
                _T116_gnksrtknr = value
            End Set
        End Property
    End Class

End Namespace
