' Holds the parameter and result objects for a family of numbered list queries that return
' T002_knjkmk rows. Each query number has an In class for its filter values and an Out class whose
' single settable property carries the resulting List(Of T002_knjkmk). The J-suffixed In classes
' (04J to 16J) all take the same two key strings, Kmk_cd and Hj_kmk_cd. The plain In classes take
' Boolean flags, Byte classifications or code strings. Every property is a plain field-backed
' accessor with no checks, so lengths, ranges and which fields must be filled are left to the
' caller and to whatever code runs the query; nothing in these classes links an In object to its
' Out object.
Imports Cylelix.BRA.Common.DBCommon
Imports Cylelix.BRA.Common.Common.Bean
Imports Cylelix.BRA.Common.DBCommon.T002_knjkmk_SELECT

Namespace Common

Namespace Bean

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk03ListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' A new instance holds Nothing here until the setter runs, so a reader must test for
        ''' Nothing before a For Each over the result, or the loop throws a NullReferenceException.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                ' Hands back the stored List reference itself, not a copy; adding or removing
                ' items through the returned list changes what this object holds.
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                ' Keeps the reference passed in, so the caller and this object share one list
                ' afterwards; passing Nothing puts the object back in its initial no-result state.
                _T002_knjkmklist = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk04JListIn
        ''' <summary>
        ''' 科目コード（PK）5桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Kmk_cd As String
        ''' <summary>
        ''' Both key strings of this J input start as Nothing. The setter accepts any string, so the
        ''' stated length is a precondition the caller meets and is not checked here: "123" is
        ''' stored as "123", neither padded nor rejected.
        ''' </summary>
        Public Property Kmk_cd() As String
            Get
                Return _Kmk_cd
            End Get
            Set(value As String)
                ' .NET strings are immutable, so holding the caller's reference here cannot be
                ' disturbed by later work on the caller's side, unlike the lists held by the Out
                ' classes.
                _Kmk_cd = value
            End Set
        End Property
        ''' <summary>
        ''' 補助科目コード（PK）2桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kmk_cd As String
        ''' <summary>
        ''' Together with Kmk_cd this forms a two-part key. Setting one and not the other leaves the
        ''' other at Nothing, and the class has no way to report that only half of the key was
        ''' filled in.
        ''' </summary>
        Public Property Hj_kmk_cd() As String
            Get
                Return _Hj_kmk_cd
            End Get
            Set(value As String)
                ' Visual Basic's = operator treats Nothing and "" as equal, so code that tests
                ' this value with = cannot tell an unset key from an empty one;
                ' String.IsNullOrEmpty covers both.
                _Hj_kmk_cd = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk04JListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' Same shape as every Out class in this file: one list and nothing else, so the number of
        ''' matches is the list's Count once the list has been set.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                ' Assigning a new list replaces the old reference outright; the previous list is
                ' not merged or cleared, and any other holder of it keeps its contents.
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk04ListIn
        ''' <summary>
        ''' 勘定科目名チェックフラグ(TINYINT(1))
        ''' </summary>
        Private _Knchk_flg As Boolean
        ''' <summary>
        ''' The Boolean field defaults to False, so a newly created instance already reports False;
        ''' a caller cannot tell "left unset" from "explicitly set to False". Only True and False
        ''' can be held, so column values other than 0 and 1 have no representation here.
        ''' </summary>
        Public Property Knchk_flg() As Boolean
            Get
                Return _Knchk_flg
            End Get
            Set(value As Boolean)
                ' This flag is the only input of query 04. Query 19 carries the same Knchk_flg
                ' together with Hj_kbn1 and Hj_kbn2, so switching a caller between the two means
                ' also supplying the two Byte values.
                _Knchk_flg = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk04ListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' The result list for query 04 is held by reference; a caller that keeps the returned list
        ''' and later sets a different one here still holds the old list.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk05JListIn
        ''' <summary>
        ''' 科目コード（PK）5桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Kmk_cd As String
        ''' <summary>
        ''' Same two-key shape as 04J, but the classes are distinct types. An instance of one cannot
        ''' be passed where the other is expected, even though the fields match, so values have to
        ''' be copied property by property.
        ''' </summary>
        Public Property Kmk_cd() As String
            Get
                Return _Kmk_cd
            End Get
            Set(value As String)
                _Kmk_cd = value
            End Set
        End Property
        ''' <summary>
        ''' 補助科目コード（PK）2桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kmk_cd As String
        ''' <summary>
        ''' Default Nothing; the setter performs no trimming, so trailing spaces in a value such as
        ''' "01 " stay part of the stored string.
        ''' </summary>
        Public Property Hj_kmk_cd() As String
            Get
                Return _Hj_kmk_cd
            End Get
            Set(value As String)
                _Hj_kmk_cd = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk05JListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' Starts as Nothing, not as an empty list, so "no result set yet" and "zero rows" are
        ''' different states: Nothing in the first case, a list with Count = 0 in the second.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk05ListIn
        ''' <summary>
        ''' 印紙名チェックフラグ(TINYINT(1))
        ''' </summary>
        Private _Inshk_flg As Boolean
        ''' <summary>
        ''' The same Inshk_flg also appears on query 20 alongside Hj_kbn1 and Hj_kbn2. Here it
        ''' stands alone, so this input carries no account code at all.
        ''' </summary>
        Public Property Inshk_flg() As Boolean
            Get
                Return _Inshk_flg
            End Get
            Set(value As Boolean)
                ' Storing True or False simply overwrites the field; repeated sets keep only the
                ' last value.
                _Inshk_flg = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk05ListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' The getter performs no lazy creation, so reading this property repeatedly on an unfilled
        ''' object keeps returning Nothing.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk06JListIn
        ''' <summary>
        ''' 科目コード（PK）5桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Kmk_cd As String
        ''' <summary>
        ''' A third instance of the two-key input shape; a caller holding a Kmk_cd and Hj_kmk_cd
        ''' pair can fill any of 04J to 16J the same way, one property at a time.
        ''' </summary>
        Public Property Kmk_cd() As String
            Get
                Return _Kmk_cd
            End Get
            Set(value As String)
                _Kmk_cd = value
            End Set
        End Property
        ''' <summary>
        ''' 補助科目コード（PK）2桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kmk_cd As String
        ''' <summary>
        ''' Default Nothing. The class has only the implicit public parameterless constructor, so
        ''' both keys can only be supplied through the setters after construction.
        ''' </summary>
        Public Property Hj_kmk_cd() As String
            Get
                Return _Hj_kmk_cd
            End Get
            Set(value As String)
                _Hj_kmk_cd = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk06JListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' Holds whatever list is assigned, including one with duplicate elements; the class does
        ''' not check the contents of the list.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk06ListIn
        ''' <summary>
        ''' 連番名チェックフラグ(TINYINT(1))
        ''' </summary>
        Private _Rbyo_flg As Boolean
        ''' <summary>
        ''' Query 06's only input is this flag; query 21 carries the same Rbyo_flg plus the two Byte
        ''' classifications.
        ''' </summary>
        Public Property Rbyo_flg() As Boolean
            Get
                Return _Rbyo_flg
            End Get
            Set(value As Boolean)
                ' Because the default is already False, setting False on a fresh instance changes
                ' nothing observable.
                _Rbyo_flg = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk06ListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' Reading Count on the returned value needs a prior Nothing check, since the field is
        ''' never initialised to an empty list.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk07JListIn
        ''' <summary>
        ''' 科目コード（PK）5桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Kmk_cd As String
        ''' <summary>
        ''' Two-key input for query 07J; both strings default to Nothing and are stored exactly as
        ''' given.
        ''' </summary>
        Public Property Kmk_cd() As String
            Get
                Return _Kmk_cd
            End Get
            Set(value As String)
                _Kmk_cd = value
            End Set
        End Property
        ''' <summary>
        ''' 補助科目コード（PK）2桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kmk_cd As String
        ''' <summary>
        ''' No check ties this value to Kmk_cd, so any combination of the two strings can be held,
        ''' including one where only this property is set.
        ''' </summary>
        Public Property Hj_kmk_cd() As String
            Get
                Return _Hj_kmk_cd
            End Get
            Set(value As String)
                _Hj_kmk_cd = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk07JListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' Sharing the list reference means that a consumer sorting the returned list in place
        ''' reorders the data held by this object as well.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk07ListIn
        ''' <summary>
        ''' 運送賃名チェックフラグ(TINYINT(1))
        ''' </summary>
        Private _Unso_flg As Boolean
        ''' <summary>
        ''' Query 07's only input; query 22 pairs the same Unso_flg with Hj_kbn1 and Hj_kbn2.
        ''' </summary>
        Public Property Unso_flg() As Boolean
            Get
                Return _Unso_flg
            End Get
            Set(value As Boolean)
                ' Last write wins; the class keeps no record of whether the flag was ever set.
                _Unso_flg = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk07ListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' Returns Nothing for a new instance; a caller expecting an empty list on no match has to
        ''' substitute one itself.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk08JListIn
        ''' <summary>
        ''' 科目コード（PK）5桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Kmk_cd As String
        ''' <summary>
        ''' Two-key input for query 08J, identical in shape to the other J inputs, with Nothing as
        ''' the starting value for both keys.
        ''' </summary>
        Public Property Kmk_cd() As String
            Get
                Return _Kmk_cd
            End Get
            Set(value As String)
                _Kmk_cd = value
            End Set
        End Property
        ''' <summary>
        ''' 補助科目コード（PK）2桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kmk_cd As String
        ''' <summary>
        ''' Stored unchanged; leading zeros in a value such as "01" are kept because the property is
        ''' a String and never passes through a numeric type.
        ''' </summary>
        Public Property Hj_kmk_cd() As String
            Get
                Return _Hj_kmk_cd
            End Get
            Set(value As String)
                _Hj_kmk_cd = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk08JListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' Single-property result holder; the list reference is the whole state of the object.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk08ListIn
        ''' <summary>
        ''' 不動産契約融資次賞賃（名）チェックフラグ(TINYINT(1))
        ''' </summary>
        Private _Fdsnchnti_flg As Boolean
        ''' <summary>
        ''' No other input class in this file carries this flag, unlike Knchk_flg, Inshk_flg,
        ''' Rbyo_flg and Unso_flg, each of which appears again in one of queries 19 to 22.
        ''' </summary>
        Public Property Fdsnchnti_flg() As Boolean
            Get
                Return _Fdsnchnti_flg
            End Get
            Set(value As Boolean)
                ' False by default, so a query built from a fresh instance without calling this
                ' setter sees False.
                _Fdsnchnti_flg = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk08ListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' The getter and setter act directly on one field with no locking, so sharing one instance
        ''' across threads that set and read this list gives no ordering guarantee.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk09JListIn
        ''' <summary>
        ''' 科目コード（PK）5桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Kmk_cd As String
        ''' <summary>
        ''' Two-key input for query 09J; both keys are independent strings starting at Nothing.
        ''' </summary>
        Public Property Kmk_cd() As String
            Get
                Return _Kmk_cd
            End Get
            Set(value As String)
                _Kmk_cd = value
            End Set
        End Property
        ''' <summary>
        ''' 補助科目コード（PK）2桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kmk_cd As String
        ''' <summary>
        ''' Leading zeros are preserved because the value is a String; "01" and "1" are stored as
        ''' different values.
        ''' </summary>
        Public Property Hj_kmk_cd() As String
            Get
                Return _Hj_kmk_cd
            End Get
            Set(value As String)
                _Hj_kmk_cd = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk09JListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' Holds the result for query 09J by reference, with Nothing meaning the list has not been
        ''' set.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk09ListIn
        ''' <summary>
        ''' 農協出荷手数料名チェックフラグ(TINYINT(1))
        ''' </summary>
        Private _Nogy_flg As Boolean
        ''' <summary>
        ''' Query 09's only input, appearing in no other class here; its default of False cannot be
        ''' told apart from an explicit False.
        ''' </summary>
        Public Property Nogy_flg() As Boolean
            Get
                Return _Nogy_flg
            End Get
            Set(value As Boolean)
                ' The assignment is unconditional, so setting the same value twice is harmless.
                _Nogy_flg = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk09ListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' The result holder keeps no count or status besides the list, so an empty result is shown
        ''' only by a list with Count = 0.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk10JListIn
        ''' <summary>
        ''' 科目コード（PK）5桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Kmk_cd As String
        ''' <summary>
        ''' Two-key input for query 10J, the same shape as 04J to 16J.
        ''' </summary>
        Public Property Kmk_cd() As String
            Get
                Return _Kmk_cd
            End Get
            Set(value As String)
                _Kmk_cd = value
            End Set
        End Property
        ''' <summary>
        ''' 補助科目コード（PK）2桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kmk_cd As String
        ''' <summary>
        ''' No validation on set; an over-long value such as "123" is stored whole.
        ''' </summary>
        Public Property Hj_kmk_cd() As String
            Get
                Return _Hj_kmk_cd
            End Get
            Set(value As String)
                _Hj_kmk_cd = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk10JListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' Getter returns the live list; a caller that must keep a snapshot should copy it, for
        ''' example with New List(Of T002_knjkmk)(value).
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk10ListIn
        ''' <summary>
        ''' その他代用パス名チェックフラグ(TINYINT(1))
        ''' </summary>
        Private _Othe_flg As Boolean
        ''' <summary>
        ''' Query 10's only input, and the sole class carrying Othe_flg; it starts False.
        ''' </summary>
        Public Property Othe_flg() As Boolean
            Get
                Return _Othe_flg
            End Get
            Set(value As Boolean)
                ' Only True or False can be stored, so a TINYINT value such as 2 must be mapped to
                ' one of them before it reaches this setter.
                _Othe_flg = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk10ListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' Nothing until set; code that chains calls such as .Count on this property must guard
        ''' against that state.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk11JListIn
        ''' <summary>
        ''' 科目コード（PK）5桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Kmk_cd As String
        ''' <summary>
        ''' Two-key input for query 11J; note that query 11's plain In class also has Kmk_cd and
        ''' Hj_kmk_cd, among five fields.
        ''' </summary>
        Public Property Kmk_cd() As String
            Get
                Return _Kmk_cd
            End Get
            Set(value As String)
                _Kmk_cd = value
            End Set
        End Property
        ''' <summary>
        ''' 補助科目コード（PK）2桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kmk_cd As String
        ''' <summary>
        ''' Default Nothing, stored as given with no trimming or padding.
        ''' </summary>
        Public Property Hj_kmk_cd() As String
            Get
                Return _Hj_kmk_cd
            End Get
            Set(value As String)
                _Hj_kmk_cd = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk11JListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' Same single-list result shape as the other Out classes; the list reference is shared
        ''' with whoever set it.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk11ListIn
        ''' <summary>
        ''' 科目主コード 1 4桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Kmk_main_cd As String
        ''' <summary>
        ''' The widest input class in this file: five independent strings, four of them codes and
        ''' one a name. Each starts as Nothing, and the class does not require any of them to be
        ''' set.
        ''' </summary>
        Public Property Kmk_main_cd() As String
            Get
                Return _Kmk_main_cd
            End Get
            Set(value As String)
                _Kmk_main_cd = value
            End Set
        End Property
        ''' <summary>
        ''' 科目従コード 1 1桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Kmk_sub_cd As String
        ''' <summary>
        ''' Declared as String rather than Char, so "", Nothing and multi-character values can all
        ''' be stored, although a single character is described.
        ''' </summary>
        Public Property Kmk_sub_cd() As String
            Get
                Return _Kmk_sub_cd
            End Get
            Set(value As String)
                _Kmk_sub_cd = value
            End Set
        End Property
        ''' <summary>
        ''' 科目コード（PK）5桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Kmk_cd As String
        ''' <summary>
        ''' Kmk_cd is kept separately from Kmk_main_cd and Kmk_sub_cd, and none is derived from the
        ''' others, so any agreement among the three is up to the caller.
        ''' </summary>
        Public Property Kmk_cd() As String
            Get
                Return _Kmk_cd
            End Get
            Set(value As String)
                _Kmk_cd = value
            End Set
        End Property
        ''' <summary>
        ''' 補助科目コード（PK）2桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kmk_cd As String
        ''' <summary>
        ''' Stored as given; setting it without Kmk_cd leaves Kmk_cd at Nothing.
        ''' </summary>
        Public Property Hj_kmk_cd() As String
            Get
                Return _Hj_kmk_cd
            End Get
            Set(value As String)
                _Hj_kmk_cd = value
            End Set
        End Property
        ''' <summary>
        ''' 科目名 30文字
        ''' </summary>
        ''' <remarks>部分一致検索</remarks>
        Private _Kmk_mei As String
        ''' <summary>
        ''' The text is kept exactly as supplied, including any characters that a LIKE pattern would
        ''' treat specially, such as % or _; this class does not escape them or add wildcards.
        ''' </summary>
        Public Property Kmk_mei() As String
            Get
                Return _Kmk_mei
            End Get
            Set(value As String)
                ' Nothing and "" are both storable here, and Visual Basic's = operator treats them
                ' as equal, so a test such as Kmk_mei = "" is True in both cases.
                _Kmk_mei = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk11ListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' Result list for query 11; Nothing until set, then the assigned reference.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk12JListIn
        ''' <summary>
        ''' 科目コード（PK）5桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Kmk_cd As String
        ''' <summary>
        ''' Two-key input for query 12J; both keys default to Nothing.
        ''' </summary>
        Public Property Kmk_cd() As String
            Get
                Return _Kmk_cd
            End Get
            Set(value As String)
                _Kmk_cd = value
            End Set
        End Property
        ''' <summary>
        ''' 補助科目コード（PK）2桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kmk_cd As String
        ''' <summary>
        ''' No length check on set, so the caller guarantees the described width.
        ''' </summary>
        Public Property Hj_kmk_cd() As String
            Get
                Return _Hj_kmk_cd
            End Get
            Set(value As String)
                _Hj_kmk_cd = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk12JListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' Stores the result list reference for query 12J; no plain query 12 input class exists
        ''' alongside it in this file.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk13JListIn
        ''' <summary>
        ''' 科目コード（PK）5桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Kmk_cd As String
        ''' <summary>
        ''' Two-key input for query 13J, with both strings starting at Nothing.
        ''' </summary>
        Public Property Kmk_cd() As String
            Get
                Return _Kmk_cd
            End Get
            Set(value As String)
                _Kmk_cd = value
            End Set
        End Property
        ''' <summary>
        ''' 補助科目コード（PK）2桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kmk_cd As String
        ''' <summary>
        ''' Stored without conversion, so "01" keeps its leading zero.
        ''' </summary>
        Public Property Hj_kmk_cd() As String
            Get
                Return _Hj_kmk_cd
            End Get
            Set(value As String)
                _Hj_kmk_cd = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk13JListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' Result holder for query 13J; the getter hands out the shared list, not a copy.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk13ListIn
        ''' <summary>
        ''' 科目従コード 1 1桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Kmk_sub_cd As String
        ''' <summary>
        ''' Three code strings, the same as query 11's input without Kmk_main_cd and Kmk_mei; each
        ''' defaults to Nothing.
        ''' </summary>
        Public Property Kmk_sub_cd() As String
            Get
                Return _Kmk_sub_cd
            End Get
            Set(value As String)
                ' Single character described, but any string is accepted, including "".
                _Kmk_sub_cd = value
            End Set
        End Property
        ''' <summary>
        ''' 科目コード（PK）5桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Kmk_cd As String
        ''' <summary>
        ''' Independent of Kmk_sub_cd; the class keeps no rule tying the two together.
        ''' </summary>
        Public Property Kmk_cd() As String
            Get
                Return _Kmk_cd
            End Get
            Set(value As String)
                _Kmk_cd = value
            End Set
        End Property
        ''' <summary>
        ''' 補助科目コード（PK）2桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kmk_cd As String
        ''' <summary>
        ''' Stored as given; left unset it stays Nothing.
        ''' </summary>
        Public Property Hj_kmk_cd() As String
            Get
                Return _Hj_kmk_cd
            End Get
            Set(value As String)
                _Hj_kmk_cd = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk13ListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' Result holder for query 13; Nothing until assigned.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk14JListIn
        ''' <summary>
        ''' 科目コード（PK）5桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Kmk_cd As String
        ''' <summary>
        ''' Two-key input for query 14J; the plain query 14 input below has Kmk_cd but swaps
        ''' Hj_kmk_cd for a Byte.
        ''' </summary>
        Public Property Kmk_cd() As String
            Get
                Return _Kmk_cd
            End Get
            Set(value As String)
                _Kmk_cd = value
            End Set
        End Property
        ''' <summary>
        ''' 補助科目コード（PK）2桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kmk_cd As String
        ''' <summary>
        ''' Default Nothing, stored without checks.
        ''' </summary>
        Public Property Hj_kmk_cd() As String
            Get
                Return _Hj_kmk_cd
            End Get
            Set(value As String)
                _Hj_kmk_cd = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk14JListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' Shared list reference for query 14J's result.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDlayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDlayer_SelectT002knjkmk14ListIn
        ''' <summary>
        ''' 科目コード（PK）5桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Kmk_cd As String
        ''' <summary>
        ''' Visual Basic matches identifiers without regard to case, so code that spells this class
        ''' with "DLayer" resolves to it as well. Kmk_cd starts as Nothing and is stored as given.
        ''' </summary>
        Public Property Kmk_cd() As String
            Get
                Return _Kmk_cd
            End Get
            Set(value As String)
                _Kmk_cd = value
            End Set
        End Property
        ''' <summary>
        ''' 表示抑止区分 1桁(TINYINT)
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Fsk_kbn As Byte
        ''' <summary>
        ''' Byte holds only 0 to 255, and a new instance reports 0, which cannot be told apart from
        ''' an explicit 0. Converting an Integer such as 300 with CByte throws an OverflowException
        ''' instead of storing a truncated value.
        ''' </summary>
        Public Property Fsk_kbn() As Byte
            Get
                Return _Fsk_kbn
            End Get
            Set(value As Byte)
                ' The assignment copies the Byte value, so later changes to the caller's variable
                ' do not affect this field.
                _Fsk_kbn = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDlayer_SelectT002knjkmk14ListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' Result holder for query 14; like its In class it is spelled with "Dlayer", which Visual
        ''' Basic treats the same as "DLayer".
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk15JListIn
        ''' <summary>
        ''' 科目コード（PK）5桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Kmk_cd As String
        ''' <summary>
        ''' Two-key input for query 15J, with both keys defaulting to Nothing.
        ''' </summary>
        Public Property Kmk_cd() As String
            Get
                Return _Kmk_cd
            End Get
            Set(value As String)
                _Kmk_cd = value
            End Set
        End Property
        ''' <summary>
        ''' 補助科目コード（PK）2桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kmk_cd As String
        ''' <summary>
        ''' Stored exactly as given, with no trimming.
        ''' </summary>
        Public Property Hj_kmk_cd() As String
            Get
                Return _Hj_kmk_cd
            End Get
            Set(value As String)
                _Hj_kmk_cd = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk15JListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' The getter returns the same list reference that was last set.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDlayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDlayer_SelectT002knjkmk15ListIn
        ''' <summary>
        ''' 科目主コード 1 4桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Kmk_main_cd1 As String
        ''' <summary>
        ''' Four independent code slots, each starting as Nothing. Nothing here orders them or
        ''' checks for duplicates, so setting Kmk_main_cd1 and Kmk_main_cd3 to the same 4-character
        ''' code stores it twice.
        ''' </summary>
        Public Property Kmk_main_cd1() As String
            Get
                Return _Kmk_main_cd1
            End Get
            Set(value As String)
                _Kmk_main_cd1 = value
            End Set
        End Property
        ''' <summary>
        ''' 科目主コード 2 4桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Kmk_main_cd2 As String
        ''' <summary>
        ''' The second slot can be set while the first stays Nothing; the class does not require the
        ''' slots to be filled in sequence.
        ''' </summary>
        Public Property Kmk_main_cd2() As String
            Get
                Return _Kmk_main_cd2
            End Get
            Set(value As String)
                _Kmk_main_cd2 = value
            End Set
        End Property
        ''' <summary>
        ''' 科目主コード 3 4桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Kmk_main_cd3 As String
        ''' <summary>
        ''' Third slot; like the others it accepts any string, so the described width is the
        ''' caller's responsibility.
        ''' </summary>
        Public Property Kmk_main_cd3() As String
            Get
                Return _Kmk_main_cd3
            End Get
            Set(value As String)
                _Kmk_main_cd3 = value
            End Set
        End Property
        ''' <summary>
        ''' 科目主コード 4 4桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Kmk_main_cd4 As String
        ''' <summary>
        ''' Fourth and last slot; supplying more than four codes needs another call or another
        ''' class, since there is no list-valued property here.
        ''' </summary>
        Public Property Kmk_main_cd4() As String
            Get
                Return _Kmk_main_cd4
            End Get
            Set(value As String)
                _Kmk_main_cd4 = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDlayer_SelectT002knjkmk15ListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' Result holder for query 15; Nothing until set.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk16JListIn
        ''' <summary>
        ''' 科目コード（PK）5桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Kmk_cd As String
        ''' <summary>
        ''' Two-key input for query 16J, the last J input in this file.
        ''' </summary>
        Public Property Kmk_cd() As String
            Get
                Return _Kmk_cd
            End Get
            Set(value As String)
                _Kmk_cd = value
            End Set
        End Property
        ''' <summary>
        ''' 補助科目コード（PK）2桁
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kmk_cd As String
        ''' <summary>
        ''' Default Nothing, no checks on set.
        ''' </summary>
        Public Property Hj_kmk_cd() As String
            Get
                Return _Hj_kmk_cd
            End Get
            Set(value As String)
                _Hj_kmk_cd = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk16JListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' Stores query 16J's result list by reference.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk16ListIn
        ''' <summary>
        ''' 補助科目区分1 1桁(TINYINT)
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kbn1 As Byte
        ''' <summary>
        ''' Queries 16 to 22 all carry Hj_kbn1 and Hj_kbn2 and differ only in their Boolean flag.
        ''' Both Bytes start at 0, so an unset classification cannot be told apart from an explicit
        ''' 0.
        ''' </summary>
        Public Property Hj_kbn1() As Byte
            Get
                Return _Hj_kbn1
            End Get
            Set(value As Byte)
                _Hj_kbn1 = value
            End Set
        End Property
        ''' <summary>
        ''' 補助科目区分2 1桁(TINYINT)
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kbn2 As Byte
        ''' <summary>
        ''' Independent of Hj_kbn1; the class does not require the two to differ or to be set
        ''' together.
        ''' </summary>
        Public Property Hj_kbn2() As Byte
            Get
                Return _Hj_kbn2
            End Get
            Set(value As Byte)
                _Hj_kbn2 = value
            End Set
        End Property
        ''' <summary>
        ''' クローゼット名チェックフラグ(TINYINT(1))
        ''' </summary>
        Private _Kurors_flg As Boolean
        ''' <summary>
        ''' Query 16's flag, found on no other class here; False by default.
        ''' </summary>
        Public Property Kurors_flg() As Boolean
            Get
                Return _Kurors_flg
            End Get
            Set(value As Boolean)
                _Kurors_flg = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk16ListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' Result holder for query 16; the list is shared with whoever assigned it.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk17ListIn
        ''' <summary>
        ''' 補助科目区分1 1桁(TINYINT)
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kbn1 As Byte
        ''' <summary>
        ''' Same Hj_kbn1 and Hj_kbn2 pair as query 16, with Srvc_flg in place of Kurors_flg.
        ''' </summary>
        Public Property Hj_kbn1() As Byte
            Get
                Return _Hj_kbn1
            End Get
            Set(value As Byte)
                _Hj_kbn1 = value
            End Set
        End Property
        ''' <summary>
        ''' 補助科目区分2 1桁(TINYINT)
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kbn2 As Byte
        ''' <summary>
        ''' Byte range 0 to 255; starts at 0.
        ''' </summary>
        Public Property Hj_kbn2() As Byte
            Get
                Return _Hj_kbn2
            End Get
            Set(value As Byte)
                _Hj_kbn2 = value
            End Set
        End Property
        ''' <summary>
        ''' サービス名チェックフラグ(TINYINT(1))
        ''' </summary>
        Private _Srvc_flg As Boolean
        ''' <summary>
        ''' Query 17's flag, starting False like every Boolean in this file.
        ''' </summary>
        Public Property Srvc_flg() As Boolean
            Get
                Return _Srvc_flg
            End Get
            Set(value As Boolean)
                _Srvc_flg = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk17ListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' Nothing until set; a reader checks for Nothing before using the list.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk18ListIn
        ''' <summary>
        ''' 補助科目区分1 1桁(TINYINT)
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kbn1 As Byte
        ''' <summary>
        ''' Same pair of Byte classifications as queries 16 to 22, defaulting to 0.
        ''' </summary>
        Public Property Hj_kbn1() As Byte
            Get
                Return _Hj_kbn1
            End Get
            Set(value As Byte)
                _Hj_kbn1 = value
            End Set
        End Property
        ''' <summary>
        ''' 補助科目区分2 1桁(TINYINT)
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kbn2 As Byte
        ''' <summary>
        ''' Stored as a Byte value copy, independent of the caller's variable after the set.
        ''' </summary>
        Public Property Hj_kbn2() As Byte
            Get
                Return _Hj_kbn2
            End Get
            Set(value As Byte)
                _Hj_kbn2 = value
            End Set
        End Property
        ''' <summary>
        ''' サイズ名チェックフラグ(TINYINT(1))
        ''' </summary>
        Private _Siz_flg As Boolean
        ''' <summary>
        ''' Query 18's flag, found on no other class here; it starts False.
        ''' </summary>
        Public Property Siz_flg() As Boolean
            Get
                Return _Siz_flg
            End Get
            Set(value As Boolean)
                _Siz_flg = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk18ListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' Result holder for query 18; the getter returns the live list.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk19ListIn
        ''' <summary>
        ''' 補助科目区分1 1桁(TINYINT)
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kbn1 As Byte
        ''' <summary>
        ''' Combines the shared Byte pair with Knchk_flg, the same flag that is query 04's only
        ''' input.
        ''' </summary>
        Public Property Hj_kbn1() As Byte
            Get
                Return _Hj_kbn1
            End Get
            Set(value As Byte)
                _Hj_kbn1 = value
            End Set
        End Property
        ''' <summary>
        ''' 補助科目区分2 1桁(TINYINT)
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kbn2 As Byte
        ''' <summary>
        ''' Defaults to 0 like Hj_kbn1.
        ''' </summary>
        Public Property Hj_kbn2() As Byte
            Get
                Return _Hj_kbn2
            End Get
            Set(value As Byte)
                _Hj_kbn2 = value
            End Set
        End Property
        ''' <summary>
        ''' 勘定科目名チェックフラグ(TINYINT(1))
        ''' </summary>
        Private _Knchk_flg As Boolean
        ''' <summary>
        ''' Same flag name and type as on query 04's input; values have to be copied across because
        ''' the two classes are unrelated types.
        ''' </summary>
        Public Property Knchk_flg() As Boolean
            Get
                Return _Knchk_flg
            End Get
            Set(value As Boolean)
                _Knchk_flg = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk19ListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' Result holder for query 19, Nothing until assigned.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk20ListIn
        ''' <summary>
        ''' 補助科目区分1 1桁(TINYINT)
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kbn1 As Byte
        ''' <summary>
        ''' Shared Byte pair plus Inshk_flg, which alone forms query 05's input.
        ''' </summary>
        Public Property Hj_kbn1() As Byte
            Get
                Return _Hj_kbn1
            End Get
            Set(value As Byte)
                _Hj_kbn1 = value
            End Set
        End Property
        ''' <summary>
        ''' 補助科目区分2 1桁(TINYINT)
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kbn2 As Byte
        ''' <summary>
        ''' Starts at 0; values above 255 cannot be stored.
        ''' </summary>
        Public Property Hj_kbn2() As Byte
            Get
                Return _Hj_kbn2
            End Get
            Set(value As Byte)
                _Hj_kbn2 = value
            End Set
        End Property
        ''' <summary>
        ''' 印紙名チェックフラグ(TINYINT(1))
        ''' </summary>
        Private _Inshk_flg As Boolean
        ''' <summary>
        ''' Defaults to False, the same as on query 05's input.
        ''' </summary>
        Public Property Inshk_flg() As Boolean
            Get
                Return _Inshk_flg
            End Get
            Set(value As Boolean)
                _Inshk_flg = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk20ListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' Holds query 20's result list by reference.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk21ListIn
        ''' <summary>
        ''' 補助科目区分1 1桁(TINYINT)
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kbn1 As Byte
        ''' <summary>
        ''' Shared Byte pair plus Rbyo_flg, which alone forms query 06's input.
        ''' </summary>
        Public Property Hj_kbn1() As Byte
            Get
                Return _Hj_kbn1
            End Get
            Set(value As Byte)
                _Hj_kbn1 = value
            End Set
        End Property
        ''' <summary>
        ''' 補助科目区分2 1桁(TINYINT)
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kbn2 As Byte
        ''' <summary>
        ''' Defaults to 0 and is stored as given.
        ''' </summary>
        Public Property Hj_kbn2() As Byte
            Get
                Return _Hj_kbn2
            End Get
            Set(value As Byte)
                _Hj_kbn2 = value
            End Set
        End Property
        ''' <summary>
        ''' 連番名チェックフラグ(TINYINT(1))
        ''' </summary>
        Private _Rbyo_flg As Boolean
        ''' <summary>
        ''' Starts False; last write wins.
        ''' </summary>
        Public Property Rbyo_flg() As Boolean
            Get
                Return _Rbyo_flg
            End Get
            Set(value As Boolean)
                _Rbyo_flg = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk21ListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' Result holder for query 21; the list is not copied on get or set.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
#Region "T002knjkmkDLayer_SelectListIn"
    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk22ListIn
        ''' <summary>
        ''' 補助科目区分1 1桁(TINYINT)
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kbn1 As Byte
        ''' <summary>
        ''' Shared Byte pair plus Unso_flg, which alone forms query 07's input.
        ''' </summary>
        Public Property Hj_kbn1() As Byte
            Get
                Return _Hj_kbn1
            End Get
            Set(value As Byte)
                _Hj_kbn1 = value
            End Set
        End Property
        ''' <summary>
        ''' 補助科目区分2 1桁(TINYINT)
        ''' </summary>
        ''' <remarks>完全一致検索</remarks>
        Private _Hj_kbn2 As Byte
        ''' <summary>
        ''' Defaults to 0, within the Byte range of 0 to 255.
        ''' </summary>
        Public Property Hj_kbn2() As Byte
            Get
                Return _Hj_kbn2
            End Get
            Set(value As Byte)
                _Hj_kbn2 = value
            End Set
        End Property
        ''' <summary>
        ''' 運送賃名チェックフラグ(TINYINT(1))
        ''' </summary>
        Private _Unso_flg As Boolean
        ''' <summary>
        ''' Starts False like every other flag in this file.
        ''' </summary>
        Public Property Unso_flg() As Boolean
            Get
                Return _Unso_flg
            End Get
            Set(value As Boolean)
                _Unso_flg = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' リモート接続を行う場合の引数とする事が出来るクラスです。
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk22ListOut
        ''' <summary>
        ''' 取得したデータ
        ''' </summary>
        Private _T002_knjkmklist As List(Of T002_knjkmk)
        ''' <summary>
        ''' Result holder for query 22, the last pair here; like every Out class it holds Nothing
        ''' until a list is assigned and then shares that list's reference.
        ''' </summary>
        Public Property T002_knjkmklist() As List(Of T002_knjkmk)
            Get
                Return _T002_knjkmklist
            End Get
            Set(value As List(Of T002_knjkmk))
                _T002_knjkmklist = value
            End Set
        End Property
    End Class
#End Region
End Namespace
End Namespace
