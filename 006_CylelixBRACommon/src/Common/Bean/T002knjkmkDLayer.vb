' Holds keys, flags and results for T002_knjkmk data in classes with no behavior, whose properties
' only store and return their fields. String keys start as Nothing and Boolean flags start as
' False. The three List(Of T002_knjkmk) holders are never created here, so each is Nothing until a
' caller assigns one. Each class is its own type even where shapes match, so values are moved
' between classes property by property.
Namespace Common.Bean
''' <summary>
''' Four string parts of one key, each Nothing until set. Nothing checks that all four are filled,
''' so a partly set key is handed on with Nothing in the missing parts.
''' </summary>
Public Class T002knjkmkDLayer_DeleteT002knjkmkIn

    Private _Kmk_main_cd As String
    Private _Kmk_sub_cd As String
    Private _Kmk_cd As String
    Private _Hj_kmk_cd As String

    Public Property Kmk_main_cd As String
        Get
            Return _Kmk_main_cd
        End Get
        Set(value As String)
            _Kmk_main_cd = value
        End Set
    End Property
    Public Property Kmk_sub_cd As String
        Get
            Return _Kmk_sub_cd
        End Get
        Set(value As String)
            _Kmk_sub_cd = value
        End Set
    End Property
    Public Property Kmk_cd As String
        Get
            Return _Kmk_cd
        End Get
        Set(value As String)
            _Kmk_cd = value
        End Set
    End Property
    Public Property Hj_kmk_cd As String
        Get
            Return _Hj_kmk_cd
        End Get
        Set(value As String)
            _Hj_kmk_cd = value
        End Set
    End Property
End Class

Public Class T002knjkmkDLayer_InsertT002knjkmkIn


    ''' <summary>
    ''' Stores the T002_knjkmk passed in without inspecting its members.
    ''' </summary>
    Private _T002_knjkmk As T002_knjkmk
    Public Property T002_knjkmk() As T002_knjkmk
        Get
            Return _T002_knjkmk
        End Get
        Set(value As T002_knjkmk)
            _T002_knjkmk = value
        End Set
    End Property

End Class


''' <summary>
''' A single Boolean flag. Because it defaults to False, leaving it unset means the same as setting
''' it to False.
''' </summary>
Public Class T002knjkmkDLayer_SelectT002knjkmk01ListIn
    ''' <summary>
    ''' 検索する倉の消費税フラグ
    ''' </summary>
    Private _Kurors_flg As Boolean

    Public Property Kurors_flg() As Boolean
        Get
            Return Me._Kurors_flg
        End Get
        Set(value As Boolean)
            Me._Kurors_flg = value
        End Set
    End Property

End Class

''' <summary>
''' List result holder. Reading Count or iterating it before a list is assigned throws
''' NullReferenceException.
''' </summary>
Public Class T002knjkmkDLayer_SelectT002knjkmk01ListOut


    Private _T002_knjkmklist As List(Of T002_knjkmk)
    Public Property T002_knjkmklist() As List(Of T002_knjkmk)
        Get
            Return _T002_knjkmklist
        End Get
        Set(value As List(Of T002_knjkmk))
            _T002_knjkmklist = value
        End Set
    End Property

End Class
''' <summary>
''' Same single-flag shape as T002knjkmkDLayer_SelectT002knjkmk01ListIn, with its own property name
''' Srvc_flg and the same False default.
''' </summary>
Public Class T002knjkmkDLayer_SelectT002knjkmk02ListIn
    ''' <summary>
    ''' 検索するサービスの消費税フラグ
    ''' </summary>
    Private _Srvc_flg As Boolean

    Public Property Srvc_flg() As Boolean
        Get
            Return Me._Srvc_flg
        End Get
        Set(value As Boolean)
            Me._Srvc_flg = value
        End Set
    End Property

End Class
Public Class T002knjkmkDLayer_SelectT002knjkmk02ListOut


    Private _T002_knjkmklist As List(Of T002_knjkmk)
    Public Property T002_knjkmklist() As List(Of T002_knjkmk)
        Get
            Return _T002_knjkmklist
        End Get
        Set(value As List(Of T002_knjkmk))
            _T002_knjkmklist = value
        End Set
    End Property

End Class
''' <summary>
''' Two string keys, Kmk_cd and Hj_kmk_cd, both Nothing until set. They share names with two of the
''' four key parts in T002knjkmkDLayer_DeleteT002knjkmkIn but are separate properties.
''' </summary>
Public Class T002knjkmkDLayer_SelectT002knjkmk03JListIn

    Private _Kmk_cd As String
    Private _Hj_kmk_cd As String

    Public Property Kmk_cd As String
        Get
            Return _Kmk_cd
        End Get
        Set(value As String)
            _Kmk_cd = value
        End Set
    End Property
    Public Property Hj_kmk_cd As String
        Get
            Return _Hj_kmk_cd
        End Get
        Set(value As String)
            _Hj_kmk_cd = value
        End Set
    End Property
End Class
''' <summary>
''' A third list holder with the same shape as the 01 and 02 list outputs, also Nothing until
''' assigned.
''' </summary>
Public Class T002knjkmkDLayer_SelectT002knjkmk03JListOut


    Private _T002_knjkmklist As List(Of T002_knjkmk)
    Public Property T002_knjkmklist() As List(Of T002_knjkmk)
        Get
            Return _T002_knjkmklist
        End Get
        Set(value As List(Of T002_knjkmk))
            _T002_knjkmklist = value
        End Set
    End Property

End Class
''' <summary>
''' A third single-flag holder, Siz_flg, which defaults to False like the other two.
''' </summary>
Public Class T002knjkmkDLayer_SelectT002knjkmk03ListIn
    ''' <summary>
    ''' 検索するそれ以外の消費税フラグ
    ''' </summary>
    Private _Siz_flg As Boolean

    Public Property Siz_flg() As Boolean
        Get
            Return Me._Siz_flg
        End Get
        Set(value As Boolean)
            Me._Siz_flg = value
        End Set
    End Property

End Class
End Namespace
