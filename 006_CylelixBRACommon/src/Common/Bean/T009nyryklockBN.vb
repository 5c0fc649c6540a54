' Three holders for T009_nyryklock data, one for each operation in their class names. The insert
' and update classes each wrap a single T009_nyryklock, and the list-select class wraps a List(Of
' T009_nyryklock). None of them computes or checks anything: a caller fills a property, then
' passes the object on.
Namespace Common.Bean
    '----------------------------------------------------------------------
    '---T009_nyryklock 用のBeanクラス
    '----------------------------------------------------------------------

    '----------------------------------------------------------------------
    '---T009_nyryklock Insert 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T009nyryklockDLayer_InsertT009nyryklockIn
        Private _T009_nyryklock As T009_nyryklock
        ''' <summary>
        ''' Accepts any value, Nothing included, and the getter returns exactly what was last
        ''' assigned.
        ''' </summary>
        Public Property T009_nyryklock() As T009_nyryklock
            Get
                Return _T009_nyryklock
            End Get
            Set(value As T009_nyryklock)
                _T009_nyryklock = value
            End Set
        End Property
    End Class

    '----------------------------------------------------------------------
    '---T009_nyryklock SelectList 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T009nyryklockDLayer_SelectT009nyryklock01ListOut
        ''' <summary>
        ''' This stays Nothing until a list is assigned, so a reader must test for Nothing before
        ''' looping.
        ''' </summary>
        Private _T009_nyryklocklist As List(Of T009_nyryklock)
        Public Property T009_nyryklocklist() As List(Of T009_nyryklock)
            Get
                ' Returns the stored list itself, so every holder of the list sees changes made
                ' through it.
                Return _T009_nyryklocklist
            End Get
            Set(value As List(Of T009_nyryklock))
                _T009_nyryklocklist = value
            End Set
        End Property
    End Class

    '----------------------------------------------------------------------
    '---T009_nyryklock Update 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T009nyryklockDLayer_UpdateT009nyryklockIn
        Private _T009_nyryklock As T009_nyryklock
        Public Property T009_nyryklock() As T009_nyryklock
            Get
                Return _T009_nyryklock
            End Get
            Set(value As T009_nyryklock)
                _T009_nyryklock = value
            End Set
        End Property
    End Class
End Namespace
