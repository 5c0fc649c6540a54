' Holds a read-only snapshot of one T000_khnjh basic-info record, copied into fields once by the
' constructor. The business-type flags are derived there from Gysh_kbn and the two nullable
' side-business flags. Every property only returns its field, so nothing changes after
' construction.
Imports System.ComponentModel
Imports Cylelix.BRA.Common.Common

Public Class BaseInfo
    Private ReadOnly _屋号 As String
    Private ReadOnly _事業主名 As String
    Private ReadOnly _会計年度 As Integer
    Private ReadOnly _会員番号 As String
    Private ReadOnly _課税期間Start As Date
    Private ReadOnly _課税期間End As Date
    Private ReadOnly _業種Type As GyoshuType
    Private ReadOnly _is兼業 As Boolean
    Private ReadOnly _is一般事業 As Boolean
    Private ReadOnly _is農業本業 As Boolean
    Private ReadOnly _is農業 As Boolean
    Private ReadOnly _is不動産業本業 As Boolean
    Private ReadOnly _is不動産業 As Boolean

    Public Sub New(t000基本情報 As T000_khnjh)
        Me._屋号 = t000基本情報.Jgysho_mei
        Me._事業主名 = t000基本情報.Jgynusi_mei
        Me._会計年度 = t000基本情報.Kaik_nend
        Me._会員番号 = t000基本情報.Kain_no
        Me._課税期間Start = t000基本情報.Kaikkknstr_date
        Me._課税期間End = t000基本情報.Kaikkknend_date
        Me._業種Type = CType(t000基本情報.Gysh_kbn, GyoshuType)

        ' A Gysh_kbn value that is neither 農業 nor 不動産賃貸業 counts as general business, so exactly
        ' one of Is一般事業, Is農業本業 and Is不動産業本業 is True.
        Me._is一般事業 = (_業種Type <> GyoshuType.農業 AndAlso _業種Type <> GyoshuType.不動産賃貸業)
        Me._is農業本業 = (Me._業種Type = GyoshuType.農業)
        ' A null side-business flag counts as False. For example, main type 不動産賃貸業 with
        ' Nogykng_flg True gives Is農業 True, Is農業本業 False and Is不動産業 True.
        Me._is農業 = (Me._業種Type = GyoshuType.農業 OrElse
                          (t000基本情報.Nogykng_flg.HasValue AndAlso t000基本情報.Nogykng_flg.Value))
        Me._is不動産業本業 = (Me._業種Type = GyoshuType.不動産賃貸業)
        Me._is不動産業 = (Me._業種Type = GyoshuType.不動産賃貸業 OrElse
                            (t000基本情報.Fdsnchntikng_flg.HasValue AndAlso t000基本情報.Fdsnchntikng_flg.Value))
        ' 兼業 depends only on the two side-business flags, not on the main type. Main type 農業 with
        ' Nogykng_flg True is still 兼業, and both flags null or False leave it False.
        Me._is兼業 = False
        If t000基本情報.Fdsnchntikng_flg.GetValueOrDefault() = True Then Me._is兼業 = True
        If t000基本情報.Nogykng_flg.GetValueOrDefault = True Then Me._is兼業 = True

    End Sub

    Public ReadOnly Property 屋号 As String
        Get
            Return Me._屋号
        End Get
    End Property

    Public ReadOnly Property 事業主名 As String
        Get
            Return Me._事業主名
        End Get
    End Property

    Public ReadOnly Property 会計年度 As Integer
        Get
            Return Me._会計年度
        End Get
    End Property

    Public ReadOnly Property 会員番号 As String
        Get
            Return Me._会員番号
        End Get
    End Property

    Public ReadOnly Property 課税期間Start As Date
        Get
            Return Me._課税期間Start
        End Get
    End Property

    Public ReadOnly Property 課税期間End As Date
        Get
            Return Me._課税期間End
        End Get
    End Property

    Public ReadOnly Property 業種Type As GyoshuType
        Get
            Return Me._業種Type
        End Get
    End Property

    Public ReadOnly Property Is兼業 As Boolean
        Get
            Return Me._is兼業
        End Get
    End Property

    Public ReadOnly Property Is一般事業 As Boolean
        Get
            Return Me._is一般事業
        End Get
    End Property

    Public ReadOnly Property Is農業本業 As Boolean
        Get
            Return Me._is農業本業
        End Get
    End Property

    Public ReadOnly Property Is農業 As Boolean
        Get
            Return Me._is農業
        End Get
    End Property

    Public ReadOnly Property Is不動産業本業 As Boolean
        Get
            Return Me._is不動産業本業
        End Get
    End Property

    Public ReadOnly Property Is不動産業 As Boolean
        Get
            Return Me._is不動産業
        End Get
    End Property
End Class
