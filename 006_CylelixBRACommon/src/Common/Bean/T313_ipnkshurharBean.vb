' Carries inputs and outputs for the T313_ipnkshurhar operations named in the class names. Delete
' and list select are keyed by a year number and an owner name, insert takes one record, and there
' is a list result. The classes hold data only and each property reads or writes its private field
' directly, so the order of property calls does not matter and the last value set wins.
Namespace Common.Bean

    ''' <summary>
    ''' T313i_pnkshurharテーブル DAO:DELETET313ipnkshurhar01のIN/OUT
    ''' </summary>
    Public Class T313ipnkshurharDlayer_DeleteT313ipnkshurhar01In

        ''' <summary>
        ''' An Int32 rather than a Date despite the name; no conversion happens here, and any
        ''' integer is accepted.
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
    ''' T313i_pnkshurharテーブル DAO:INSERTT313ipnkshurharのIN/OUT
    ''' </summary>
    Public Class T313ipnkshurharDlayer_InsertT313ipnkshurharIn

        ''' <summary>
        ''' Stores the record reference as given; assigning Nothing is allowed and the getter
        ''' returns it unchanged.
        ''' </summary>
        Private _T313_ipnkshurhar As T313_ipnkshurhar  'T313_ipnkshurhar
        Public Property T313_ipnkshurhar() As T313_ipnkshurhar
            Get
                Return _T313_ipnkshurhar
            End Get
            Set(ByVal value As T313_ipnkshurhar)
                _T313_ipnkshurhar = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' T313i_pnkshurharテーブル DAO:SELECTT313ipnkshurhar01ListのIN/OUT
    ''' </summary>
    Public Class T313ipnkshurharDlayer_SelectT313ipnkshurhar01ListIn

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
    ''' T313i_pnkshurharテーブル DAO:SELECTT313ipnkshurhar01ListのIN/OUT
    ''' </summary>
    Public Class T313ipnkshurharDlayer_SelectT313ipnkshurhar01ListOut

        ''' <summary>
        ''' The getter hands out the same List instance it was given, so adding or removing items
        ''' through it changes the list seen by every holder of that reference.
        ''' </summary>
        Private _T313_ipnkshurharlist As List(Of T313_ipnkshurhar)  '収入の実績
        Public Property T313_ipnkshurharlist() As List(Of T313_ipnkshurhar)
            Get
                Return _T313_ipnkshurharlist
            End Get
            Set(ByVal value As List(Of T313_ipnkshurhar))
                _T313_ipnkshurharlist = value
            End Set
        End Property

    End Class


End Namespace
