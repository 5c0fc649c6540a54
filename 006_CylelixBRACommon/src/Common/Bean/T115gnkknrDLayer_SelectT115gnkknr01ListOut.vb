' Wraps a List(Of T115_gnkknr) as the result holder of a list select, and only stores and returns
' what a caller assigns.
Namespace Common.Bean
    '----------------------------------------------------------------------
    '---T115_gnkknr 用のBeanクラス
    '----------------------------------------------------------------------


    '----------------------------------------------------------------------
    '---T115_gnkknr SelectList 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T115gnkknrDLayer_SelectT115gnkknr01ListOut
        ''' <summary>
        ''' This is Nothing until it is assigned, so a reader must check it before iterating.
        ''' </summary>
        Private _T115_gnkknrlist As List(Of T115_gnkknr)
        Public Property T115_gnkknrlist() As List(Of T115_gnkknr)
            Get
                Return _T115_gnkknrlist
            End Get
            Set(value As List(Of T115_gnkknr))
                _T115_gnkknrlist = value
            End Set
        End Property
    End Class

End Namespace
