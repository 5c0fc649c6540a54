' Two holders for T201_snkb2 data. The insert class wraps one T201_snkb2 and the list-select class
' wraps a List(Of T201_snkb2). Neither does anything beyond storing and returning what is
' assigned.
Namespace Common.Bean
    '----------------------------------------------------------------------
    '---T201_snkb2 用のBeanクラス
    '----------------------------------------------------------------------


    '----------------------------------------------------------------------
    '---T201_snkb2 Insert 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T201snkb2DLayer_InsertT201snkb2In
        Private _T201_snkb2 As T201_snkb2
        ''' <summary>
        ''' There is no check on the value, so Nothing is accepted and later returned as is.
        ''' </summary>
        Public Property T201_snkb2() As T201_snkb2
            Get
                Return _T201_snkb2
            End Get
            Set(value As T201_snkb2)
                _T201_snkb2 = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T201_snkb2 SelectList 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T201snkb2DLayer_SelectT201snkb201ListOut
        ''' <summary>
        ''' This is Nothing until a list is assigned, so readers must test it before looping.
        ''' </summary>
        Private _T201_snkb2list As List(Of T201_snkb2)
        Public Property T201_snkb2list() As List(Of T201_snkb2)
            Get
                ' Returns the stored list itself, so changes made through it are seen by every
                ' holder.
                Return _T201_snkb2list
            End Get
            Set(value As List(Of T201_snkb2))
                _T201_snkb2list = value
            End Set
        End Property
    End Class

End Namespace
