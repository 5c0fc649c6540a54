' Wraps a List(Of T013_skkymnnyryk) as the result holder of a list select, and only stores and
' returns the list a caller assigns.
Namespace Common.Bean
    '----------------------------------------------------------------------
    '---T013_skkymnnyryk 用のBeanクラス
    '----------------------------------------------------------------------


    '----------------------------------------------------------------------
    '---T013_skkymnnyryk SelectList 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T013skkymnnyrykDLayer_SelectT013skkymnnyryk01ListOut
        ''' <summary>
        ''' This is Nothing until a list is assigned, so a reader must check it before iterating.
        ''' </summary>
        Private _T013_skkymnnyryklist As List(Of T013_skkymnnyryk)
        Public Property T013_skkymnnyryklist() As List(Of T013_skkymnnyryk)
            Get
                Return _T013_skkymnnyryklist
            End Get
            Set(value As List(Of T013_skkymnnyryk))
                _T013_skkymnnyryklist = value
            End Set
        End Property
    End Class


End Namespace
