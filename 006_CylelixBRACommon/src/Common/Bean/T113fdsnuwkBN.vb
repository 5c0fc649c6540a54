' Two holders for T113_fdsnuwk data. The insert class wraps one T113_fdsnuwk and the list-select
' class wraps a List(Of T113_fdsnuwk). Neither computes or validates anything.
Namespace Common.Bean
    '----------------------------------------------------------------------
    '---T113_fdsnuwk 用のBeanクラス
    '----------------------------------------------------------------------


    '----------------------------------------------------------------------
    '---T113_fdsnuwk Insert 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T113fdsnuwkDLayer_InsertT113fdsnuwkIn
        Private _T113_fdsnuwk As T113_fdsnuwk
        ''' <summary>
        ''' Any value, Nothing included, is stored and later returned as is.
        ''' </summary>
        Public Property T113_fdsnuwk() As T113_fdsnuwk
            Get
                Return _T113_fdsnuwk
            End Get
            Set(value As T113_fdsnuwk)
                _T113_fdsnuwk = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T113_fdsnuwk SelectList 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T113fdsnuwkDLayer_SelectT113fdsnuwk01ListOut
        ''' <summary>
        ''' This is Nothing until a list is assigned, so a reader must check it before iterating.
        ''' </summary>
        Private _T113_fdsnuwklist As List(Of T113_fdsnuwk)
        Public Property T113_fdsnuwklist() As List(Of T113_fdsnuwk)
            Get
                ' Returns the stored list itself rather than a copy, so changes through it reach
                ' every holder.
                Return _T113_fdsnuwklist
            End Get
            Set(value As List(Of T113_fdsnuwk))
                _T113_fdsnuwklist = value
            End Set
        End Property
    End Class

End Namespace
