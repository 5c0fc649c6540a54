' Holds search keys and results for T001_swk data as separate small classes with no behavior; each
' property only stores and returns its backing field. Key holders use Integer values that default
' to 0, String codes that default to Nothing, Date pairs that default to Date.MinValue, and Byte
' values limited to 0 through 255. An unset key therefore cannot be told apart from a real zero or
' minimum value. Result holders carry one T001_swk, a List(Of T001_swk) or an Integer Count. The
' lists are never created here, so they are Nothing until assigned.
Namespace Common.Bean
''' <summary>
''' Two Integer keys, Kaik_nend and Dnpy_main_no. A key that is left unset reads as 0, not as an
''' absent value.
''' </summary>
Public Class T001swkDLayer_SelectT001swk06ListIn

    Private _Kaik_nend As Integer
    Private _Dnpy_main_no As Integer

    Public Property Kaik_nend As Integer
        Get
            Return _Kaik_nend
        End Get
        Set(value As Integer)
            _Kaik_nend = value
        End Set
    End Property
    Public Property Dnpy_main_no As Integer
        Get
            Return _Dnpy_main_no
        End Get
        Set(value As Integer)
            _Dnpy_main_no = value
        End Set
    End Property

End Class
Public Class T001swkDLayer_SelectT001swk06ListOut

    ''' <summary>
    ''' Holds the caller's list object itself. Adding to the list returned by the getter changes the
    ''' same list that every other holder of that reference sees.
    ''' </summary>
    Private _T001_swklist As List(Of T001_swk)
    Public Property T001_swklist() As List(Of T001_swk)
        Get
            Return _T001_swklist
        End Get
        Set(value As List(Of T001_swk))
            _T001_swklist = value
        End Set
    End Property

End Class
''' <summary>
''' Two string codes that stay Nothing until set. No trimming, padding or length check is applied,
''' so readers receive them exactly as given.
''' </summary>
Public Class T001swkDLayer_SelectT001swk05ListIn

    Private _Krkt_kmk_cd As String
    Private _Kskt_kmk_cd As String

    Public Property Krkt_kmk_cd As String
        Get
            Return _Krkt_kmk_cd
        End Get
        Set(value As String)
            _Krkt_kmk_cd = value
        End Set
    End Property
    Public Property Kskt_kmk_cd As String
        Get
            Return _Kskt_kmk_cd
        End Get
        Set(value As String)
            _Kskt_kmk_cd = value
        End Set
    End Property

End Class
''' <summary>
''' Same shape as the other T001_swk list holders in this file, but a distinct type. An instance
''' cannot be passed where one of the others is expected.
''' </summary>
Public Class T001swkDLayer_SelectT001swk05ListOut

    Private _T001_swklist As List(Of T001_swk)
    Public Property T001_swklist() As List(Of T001_swk)
        Get
            Return _T001_swklist
        End Get
        Set(value As List(Of T001_swk))
            _T001_swklist = value
        End Set
    End Property

End Class
Public Class T001swkDLayer_SelectT001swk04ListOut

    Private _T001_swklist As List(Of T001_swk)
    Public Property T001_swklist() As List(Of T001_swk)
        Get
            Return _T001_swklist
        End Get
        Set(value As List(Of T001_swk))
            _T001_swklist = value
        End Set
    End Property

End Class
''' <summary>
''' A date range plus two Byte values. An unset Date reads as Date.MinValue (1 January 0001 at
''' midnight), and nothing here makes Denp_date1 fall on or before Denp_date2.
''' </summary>
Public Class T001swkDLayer_SelectT001swk03ListIn

    Private _Denp_date1 As Date
    Private _Denp_date2 As Date
    ''' <summary>
    ''' Byte holds only 0 through 255. Under default overflow checking, converting an Integer
    ''' variable that holds 300 throws OverflowException before the setter runs.
    ''' </summary>
    Private _Fti_jh_kbn1 As Byte
    Private _Fti_jh_kbn2 As Byte

    Public Property Denp_date1 As Date
        Get
            Return _Denp_date1
        End Get
        Set(value As Date)
            _Denp_date1 = value
        End Set
    End Property
    Public Property Denp_date2 As Date
        Get
            Return _Denp_date2
        End Get
        Set(value As Date)
            _Denp_date2 = value
        End Set
    End Property

    Public Property Fti_jh_kbn1 As Byte
        Get
            Return _Fti_jh_kbn1
        End Get
        Set(value As Byte)
            _Fti_jh_kbn1 = value
        End Set
    End Property

    Public Property Fti_jh_kbn2 As Byte
        Get
            Return _Fti_jh_kbn2
        End Get
        Set(value As Byte)
            _Fti_jh_kbn2 = value
        End Set
    End Property

End Class
Public Class T001swkDLayer_SelectT001swk03ListOut

    Private _T001_swklist As List(Of T001_swk)
    Public Property T001_swklist() As List(Of T001_swk)
        Get
            Return _T001_swklist
        End Get
        Set(value As List(Of T001_swk))
            _T001_swklist = value
        End Set
    End Property

End Class
''' <summary>
''' Single Integer key Kaik_nend, which reads 0 when unset.
''' </summary>
Public Class T001swkDLayer_SelectT001swk02ListIn

    Private _Kaik_nend As Integer

    Public Property Kaik_nend As Integer
        Get
            Return _Kaik_nend
        End Get
        Set(value As Integer)
            _Kaik_nend = value
        End Set
    End Property

End Class
Public Class T001swkDLayer_SelectT001swk02ListOut

    Private _T001_swklist As List(Of T001_swk)
    Public Property T001_swklist() As List(Of T001_swk)
        Get
            Return _T001_swklist
        End Get
        Set(value As List(Of T001_swk))
            _T001_swklist = value
        End Set
    End Property

End Class 'SELECT Key．仕訳データ．会計年度
Public Class T001swkDLayer_SelectT001swk01ListOut

    Private _T001_swklist As List(Of T001_swk)
    Public Property T001_swklist() As List(Of T001_swk)
        Get
            Return _T001_swklist
        End Get
        Set(value As List(Of T001_swk))
            _T001_swklist = value
        End Set
    End Property

End Class
Public Class T001swkDLayer_SelectT001swk01ListIn

    Private _Denp_date1 As Date
    Private _Denp_date2 As Date

    Public Property Denp_date1 As Date
        Get
            Return _Denp_date1
        End Get
        Set(value As Date)
            _Denp_date1 = value
        End Set
    End Property
    Public Property Denp_date2 As Date
        Get
            Return _Denp_date2
        End Get
        Set(value As Date)
            _Denp_date2 = value
        End Set
    End Property

End Class
''' <summary>
''' Same two-date shape as T001swkDLayer_SelectT001swk01ListIn but a separate type. Values must be
''' copied property by property to move between them.
''' </summary>
Public Class T001swkDLayer_SelectT001swk01In

    Private _Denp_date1 As Date
    Private _Denp_date2 As Date

    Public Property Denp_date1 As Date
        Get
            Return _Denp_date1
        End Get
        Set(value As Date)
            _Denp_date1 = value
        End Set
    End Property
    Public Property Denp_date2 As Date
        Get
            Return _Denp_date2
        End Get
        Set(value As Date)
            _Denp_date2 = value
        End Set
    End Property

End Class
''' <summary>
''' Select 集計データエリア 件数
''' </summary>
''' <remarks></remarks>
Public Class T001swkDLayer_SelectT001swk01Out

    ''' <summary>
    ''' Plain Integer count that is 0 until set. A count of zero and a result that was never filled
    ''' look the same.
    ''' </summary>
    Private _Count As Integer
    Public Property Count() As Integer
        Get
            Return _Count
        End Get
        Set(value As Integer)
            _Count = value
        End Set
    End Property

End Class

''' <summary>
''' Insert 仕訳データ
''' </summary>
''' <remarks></remarks>
Public Class T001swkDLayer_InsertT001swkIn

    ''' <summary>
    ''' Stores the T001_swk passed in without inspecting it.
    ''' </summary>
    Private _T001_swk As T001_swk
    Public Property T001_swk() As T001_swk
        Get
            Return _T001_swk
        End Get
        Set(value As T001_swk)
            _T001_swk = value
        End Set
    End Property
End Class
''' <summary>
''' Delete 仕訳データ
''' </summary>
''' <remarks></remarks>
Public Class T001swkDLayer_DeleteT001swkIn

    ''' <summary>
    ''' Three-part key: two Integer parts and a Byte sub-number limited to 0 through 255. All three
    ''' parts default to 0.
    ''' </summary>
    Private _KAIK_NEND As Integer
    Private _DNPY_MAIN_NO As Integer
    Private _DNPY_SUB_NO As Byte

    Public Property KAIK_NEND As Integer
        Get
            Return _KAIK_NEND
        End Get
        Set(value As Integer)
            _KAIK_NEND = value
        End Set
    End Property
    Public Property DNPY_MAIN_NO As Integer
        Get
            Return _DNPY_MAIN_NO
        End Get
        Set(value As Integer)
            _DNPY_MAIN_NO = value
        End Set
    End Property
    Public Property DNPY_SUB_NO As Byte
        Get
            Return _DNPY_SUB_NO
        End Get
        Set(value As Byte)
            _DNPY_SUB_NO = value
        End Set
    End Property

End Class
''' <summary>
''' Same single-record shape as T001swkDLayer_InsertT001swkIn, declared as a separate type.
''' </summary>
Public Class T001swkDLayer_UpdateT001swkIn

    Private _T001_swk As T001_swk
    Public Property T001_swk() As T001_swk
        Get
            Return _T001_swk
        End Get
        Set(value As T001_swk)
            _T001_swk = value
        End Set
    End Property
End Class
''' <summary>
''' Same three-part key shape as T001swkDLayer_DeleteT001swkIn, but a separate type. A key has to be
''' copied property by property between the two.
''' </summary>
Public Class T001swkDLayer_SelectT001swkIn

    Private _KAIK_NEND As Integer
    Private _DNPY_MAIN_NO As Integer
    Private _DNPY_SUB_NO As Byte

    Public Property KAIK_NEND As Integer
        Get
            Return _KAIK_NEND
        End Get
        Set(value As Integer)
            _KAIK_NEND = value
        End Set
    End Property
    Public Property DNPY_MAIN_NO As Integer
        Get
            Return _DNPY_MAIN_NO
        End Get
        Set(value As Integer)
            _DNPY_MAIN_NO = value
        End Set
    End Property
    Public Property DNPY_SUB_NO As Byte
        Get
            Return _DNPY_SUB_NO
        End Get
        Set(value As Byte)
            _DNPY_SUB_NO = value
        End Set
    End Property
End Class
''' <summary>
''' Holds one T001_swk exactly as assigned. Nothing here records whether the property was ever set.
''' </summary>
Public Class T001swkDLayer_SelectT001swkOut
    Private _T001_swk As T001_swk

    Public Property T001_swk() As T001_swk
        Get
            Return _T001_swk
        End Get
        Set(value As T001_swk)
            _T001_swk = value
        End Set
    End Property
End Class
End Namespace
