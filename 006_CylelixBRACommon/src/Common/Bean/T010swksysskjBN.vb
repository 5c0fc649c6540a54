' Two holders for T010_swksysskj data. The insert class wraps one T010_swksysskj and the
' list-select class wraps a List(Of T010_swksysskj). Both only store and return what a caller
' assigns.
Namespace Common.Bean
    '----------------------------------------------------------------------
    '---T010_swksysskj 用のBeanクラス
    '----------------------------------------------------------------------


    '----------------------------------------------------------------------
    '---T010_swksysskj Insert 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T010swksysskjDLayer_InsertT010swksysskjIn
        Private _T010_swksysskj As T010_swksysskj
        ''' <summary>
        ''' Neither accessor validates, so a Nothing assigned here is returned unchanged to whoever
        ''' reads it.
        ''' </summary>
        Public Property T010_swksysskj() As T010_swksysskj
            Get
                Return _T010_swksysskj
            End Get
            Set(value As T010_swksysskj)
                _T010_swksysskj = value
            End Set
        End Property
    End Class


    '----------------------------------------------------------------------
    '---T010_swksysskj SelectList 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T010swksysskjDLayer_SelectT010swksysskj01ListOut
        ''' <summary>
        ''' An assigned empty list and the unassigned Nothing are different states, and readers must
        ''' handle both.
        ''' </summary>
        Private _T010_swksysskjlist As List(Of T010_swksysskj)
        Public Property T010_swksysskjlist() As List(Of T010_swksysskj)
            Get
                Return _T010_swksysskjlist
            End Get
            Set(value As List(Of T010_swksysskj))
                _T010_swksysskjlist = value
            End Set
        End Property
    End Class

End Namespace
