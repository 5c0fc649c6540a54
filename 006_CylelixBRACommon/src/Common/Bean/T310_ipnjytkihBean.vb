' Holds the input and output of one list query in two plain classes. The In class carries a year
' number and an owner-name string. The Out class carries the returned list of T310_ipnjytkih
' records.
Namespace Common.Bean

    ''' <summary>
    ''' T310i_pnjytkihテーブル DAO:SELECTT310ipnjytkih01ListのIN/OUT
    ''' </summary>
    Public Class T310ipnjytkihDlayer_SelectT310ipnjytkih01ListIn

        ''' <summary>
        ''' The year is an Int32, so an unset year reads as 0, and the setter stores any value,
        ''' negatives included, without checks.
        ''' </summary>
        Private _Kaik_nen_date As Int32  '開催年度
        Public Property Kaik_nen_date() As Int32
            Get
                Return _Kaik_nen_date
            End Get
            Set(ByVal value As Int32)
                _Kaik_nen_date = value
            End Set
        End Property

        Private _Jgynusi_mei As String  '事業主名
        Public Property Jgynusi_mei() As String
            Get
                Return _Jgynusi_mei
            End Get
            Set(ByVal value As String)
                _Jgynusi_mei = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' T310i_pnjytkihテーブル DAO:SELECTT310ipnjytkih01ListのIN/OUT
    ''' </summary>
    Public Class T310ipnjytkihDlayer_SelectT310ipnjytkih01ListOut

        ''' <summary>
        ''' Stays Nothing until a caller assigns a list, so readers must test for Nothing before
        ''' looping over it.
        ''' </summary>
        Private _T310_ipnjytkihlist As List(Of T310_ipnjytkih)  '事業の状況一覧
        Public Property T310_ipnjytkihlist() As List(Of T310_ipnjytkih)
            Get
                Return _T310_ipnjytkihlist
            End Get
            Set(ByVal value As List(Of T310_ipnjytkih))
                _T310_ipnjytkihlist = value
            End Set
        End Property

    End Class


End Namespace
