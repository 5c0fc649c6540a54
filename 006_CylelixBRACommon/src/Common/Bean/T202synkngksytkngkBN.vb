' Two holders for T202_synkngksytkngk data. The insert class wraps one T202_synkngksytkngk and the
' list-select class wraps a List(Of T202_synkngksytkngk). Neither does anything beyond storing and
' returning what a caller assigns.
Namespace Common.Bean
    '----------------------------------------------------------------------
    '---T202_synkngksytkngk 用のBeanクラス
    '----------------------------------------------------------------------


    '----------------------------------------------------------------------
    '---T202_synkngksytkngk Insert 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T202synkngksytkngkDLayer_InsertT202synkngksytkngkIn
        Private _T202_synkngksytkngk As T202_synkngksytkngk
        ''' <summary>
        ''' There is no check on the value, so Nothing is accepted and later returned as is.
        ''' </summary>
        Public Property T202_synkngksytkngk() As T202_synkngksytkngk
            Get
                Return _T202_synkngksytkngk
            End Get
            Set(value As T202_synkngksytkngk)
                _T202_synkngksytkngk = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T202_synkngksytkngk SelectList 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T202synkngksytkngkDLayer_SelectT202synkngksytkngk01ListOut
        ''' <summary>
        ''' This is Nothing until a list is assigned. An assigned empty list is a different state,
        ''' and readers must handle both.
        ''' </summary>
        Private _T202_synkngksytkngklist As List(Of T202_synkngksytkngk)
        Public Property T202_synkngksytkngklist() As List(Of T202_synkngksytkngk)
            Get
                ' Returns the stored list itself, so changes made through it are seen by every
                ' holder.
                Return _T202_synkngksytkngklist
            End Get
            Set(value As List(Of T202_synkngksytkngk))
                _T202_synkngksytkngklist = value
            End Set
        End Property
    End Class

End Namespace
