' Two holders for T200_snkb1 data. The insert class wraps one T200_snkb1 and the list-select class
' wraps a List(Of T200_snkb1). Neither does anything beyond storing and returning what is
' assigned.
Namespace Common.Bean
    '----------------------------------------------------------------------
    '---T200_snkb1 用のBeanクラス
    '----------------------------------------------------------------------


    '----------------------------------------------------------------------
    '---T200_snkb1 Insert 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T200snkb1DLayer_InsertT200snkb1In
        Private _T200_snkb1 As T200_snkb1
        ''' <summary>
        ''' There is no check on the value, so Nothing is accepted and later returned as is.
        ''' </summary>
        Public Property T200_snkb1() As T200_snkb1
            Get
                Return _T200_snkb1
            End Get
            Set(value As T200_snkb1)
                _T200_snkb1 = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T200_snkb1 SelectList 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T200snkb1DLayer_SelectT200snkb101ListOut
        ''' <summary>
        ''' This is Nothing until a list is assigned, so readers must test it before looping.
        ''' </summary>
        Private _T200_snkb1list As List(Of T200_snkb1)
        Public Property T200_snkb1list() As List(Of T200_snkb1)
            Get
                ' Returns the stored list itself, so changes made through it are seen by every
                ' holder.
                Return _T200_snkb1list
            End Get
            Set(value As List(Of T200_snkb1))
                _T200_snkb1list = value
            End Set
        End Property
    End Class

End Namespace
