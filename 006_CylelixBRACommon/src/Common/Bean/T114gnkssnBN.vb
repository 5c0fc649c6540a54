' Holders for T114_gnkssn data used by four list selects and one update. Select 01 has only an
' output list. Selects 02, 03 and 04 each pair an In class of input values with an Out class
' holding a List(Of T114_gnkssn): 02 takes a Kmk_cd string, 03 takes a byte and a decimal, and 04
' takes a byte and a decimal. The update class wraps one T114_gnkssn.
Namespace Common.Bean
    '----------------------------------------------------------------------
    '---T114_gnkssn 用のBeanクラス
    '----------------------------------------------------------------------


    '----------------------------------------------------------------------
    '---T114_gnkssn SelectList 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T114gnkssnDlayer_SelectT114gnkssn01ListOut
        ''' <summary>
        ''' This is Nothing until a list is assigned, so readers must check it before iterating.
        ''' </summary>
        Private _T114_gnkssnlist As List(Of T114_gnkssn)
        Public Property T114_gnkssnlist() As List(Of T114_gnkssn)
            Get
                Return _T114_gnkssnlist
            End Get
            Set(value As List(Of T114_gnkssn))
                _T114_gnkssnlist = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Input for select 02. Its only value is a string, which stays Nothing until it is set.
    ''' </summary>
    Public Class T114gnkssnDLayer_SelectT114gnkssn02ListIn
        Private _Kmk_cd As String
        Public Property Kmk_cd() As String
            Get
                Return _Kmk_cd
            End Get
            Set(value As String)
                _Kmk_cd = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Output for select 02. The getter returns the stored list itself, so every holder shares
    ''' edits made through it.
    ''' </summary>
    Public Class T114gnkssnDLayer_SelectT114gnkssn02ListOut
        Private _T114_gnkssnlist As List(Of T114_gnkssn)
        Public Property T114_gnkssnlist() As List(Of T114_gnkssn)
            Get
                Return _T114_gnkssnlist
            End Get
            Set(value As List(Of T114_gnkssn))
                _T114_gnkssnlist = value
            End Set
        End Property
    End Class

    Public Class T114gnkssnDLayer_SelectT114gnkssn03ListIn
        ''' <summary>
        ''' A Byte, so only 0 through 255 can be stored. An unset field reads as 0, the same as an
        ''' explicit 0.
        ''' </summary>
        Private _Swk_trk_umu_kbn As Byte
        Public Property Swk_trk_umu_kbn() As Byte
            Get
                Return _Swk_trk_umu_kbn
            End Get
            Set(value As Byte)
                _Swk_trk_umu_kbn = value
            End Set
        End Property

        ''' <summary>
        ''' A Decimal reads 0 when it is never set, so an omitted amount cannot be told apart from a
        ''' zero amount.
        ''' </summary>
        Private _Hnnbn_shkyk_gk_kngk As Decimal
        Public Property Hnnbn_shkyk_gk_kngk() As Decimal
            Get
                Return _Hnnbn_shkyk_gk_kngk
            End Get
            Set(value As Decimal)
                _Hnnbn_shkyk_gk_kngk = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Output for select 03, shaped like the other Out classes here: a list that stays Nothing
    ''' until it is assigned.
    ''' </summary>
    Public Class T114gnkssnDLayer_SelectT114gnkssn03ListOut
        Private _T114_gnkssnlist As List(Of T114_gnkssn)
        Public Property T114_gnkssnlist() As List(Of T114_gnkssn)
            Get
                Return _T114_gnkssnlist
            End Get
            Set(value As List(Of T114_gnkssn))
                _T114_gnkssnlist = value
            End Set
        End Property
    End Class

    Public Class T114gnkssnDLayer_SelectT114gnkssn04ListIn
        ''' <summary>
        ''' Also a Byte: its range is 0 through 255, and it reads 0 when not assigned.
        ''' </summary>
        Private _Shkyk_hoh_flg As Byte
        Public Property Shkyk_hoh_flg() As Byte
            Get
                Return _Shkyk_hoh_flg
            End Get
            Set(value As Byte)
                _Shkyk_hoh_flg = value
            End Set
        End Property

        ''' <summary>
        ''' Like the amount in select 03's input, this reads 0 until assigned, so leaving it unset
        ''' is the same as passing 0.
        ''' </summary>
        Private _Hnnbn_fts_shkyk_kngk As Decimal
        Public Property Hnnbn_fts_shkyk_kngk() As Decimal
            Get
                Return _Hnnbn_fts_shkyk_kngk
            End Get
            Set(value As Decimal)
                _Hnnbn_fts_shkyk_kngk = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Output for select 04. The list is Nothing until assigned, so readers must check it before
    ''' iterating.
    ''' </summary>
    Public Class T114gnkssnDlayer_SelectT114gnkssn04ListOut
        Private _T114_gnkssnlist As List(Of T114_gnkssn)
        Public Property T114_gnkssnlist() As List(Of T114_gnkssn)
            Get
                Return _T114_gnkssnlist
            End Get
            Set(value As List(Of T114_gnkssn))
                _T114_gnkssnlist = value
            End Set
        End Property
    End Class

    '----------------------------------------------------------------------
    '---T114_gnkssn Update 処理Beanクラス
    '----------------------------------------------------------------------
    Public Class T114gnkssnDLayer_UpdateT114gnkssnIn
        Private _T114_gnkssn As T114_gnkssn
        ''' <summary>
        ''' Whatever is assigned, Nothing included, is returned unchanged.
        ''' </summary>
        Public Property T114_gnkssn() As T114_gnkssn
            Get
                Return _T114_gnkssn
            End Get
            Set(value As T114_gnkssn)
                _T114_gnkssn = value
            End Set
        End Property
    End Class

End Namespace
