' Maps one row of the table T305_ipnsnk to a LINQ to SQL entity. Each public property mirrors one
' column, named by its Column attribute, and keeps its value in the private field named by
' Storage. A DataContext that loads rows writes those fields directly, while application code goes
' through the property setters. Each setter compares the incoming value with the stored one. Only
' when they differ does it raise PropertyChanging, store the value, then raise PropertyChanged
' with the property name, so the change tracker and any bound controls see edits in that order.
' The row is keyed by the pair Kaik_nen_date and Jgynusi_mei, and the class only holds data; it
' computes nothing from it.
Option Strict On
Option Explicit On

Imports System.Data.Linq.Mapping
Imports System
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Linq.Expressions

Namespace Common

    ''' <summary>
    ''' With no Name given, the Table attribute maps the class to a table named after the class
    ''' itself. Implementing INotifyPropertyChanging lets a DataContext wait for the first
    ''' PropertyChanging before it copies a row's original values, instead of copying every loaded
    ''' row up front. INotifyPropertyChanged serves data binding and any other listeners.
    ''' </summary>
    <Table()> _
    Public Class T305_ipnsnk
        Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' One shared instance with an empty property name is passed to every PropertyChanging
        ''' raise from every entity of this class, so no allocation happens per change. Listeners
        ''' cannot learn from this event which property is about to change; the name only arrives
        ''' with the PropertyChanged that follows.
        ''' </summary>
        Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

        ''' <summary>
        ''' LINQ to SQL creates entities through a public parameterless constructor when it
        ''' materializes query results, so this constructor must stay. It sets nothing: a new
        ''' instance starts with Kaik_nen_date at 0, every String field at Nothing and every
        ''' nullable field without a value.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Backing field for the first key column. As a plain Integer it can never be NULL, and an
        ''' unassigned instance holds 0, which is a real key value rather than a missing one.
        ''' </summary>
        Private _Kaik_nen_date As Integer

        ''' <summary>
        ''' Backing field for the second key column. It starts as Nothing, so it must be assigned
        ''' before the row is inserted, because the mapped column is NOT NULL.
        ''' </summary>
        Private _Jgynusi_mei As String

        ''' <summary>
        ''' Nullable fields like this one stand for columns that allow NULL. A NULL cell reads back
        ''' as HasValue False, which is distinct from 0.
        ''' </summary>
        Private _Shnse_date As System.Nullable(Of Integer)

        Private _Zmshcho_mei As String

        Private _Nozch_mei As String

        Private _Nozch_tel_no As String

        Private _Meish_kana As String

        Private _Meish_mei As String

        Private _Shme_kana As String

        Private _Shme_mei As String

        Private _Frke_kizk_flg As System.Nullable(Of Boolean)

        Private _Seir_no As String

        Private _Kzkkn_ji_date As System.Nullable(Of Integer)

        Private _Kzkkn_itr_date As System.Nullable(Of Integer)

        Private _Snkksh_mei As String

        Private _Chkn_snkk_ji_date As System.Nullable(Of Integer)

        Private _Chkn_snkk_itr_date As System.Nullable(Of Integer)

        ''' <summary>
        ''' From here most fields are Nullable(Of Decimal) mapped to Money columns. Reading .Value
        ''' while HasValue is False throws InvalidOperationException, whereas GetValueOrDefault
        ''' returns 0.
        ''' </summary>
        Private _Kzhyj_kngk As System.Nullable(Of Decimal)

        Private _Shohz_kngk As System.Nullable(Of Decimal)

        Private _Kojkdi_chosz_kngk As System.Nullable(Of Decimal)

        Private _Koj_tish_sirz_kngk As System.Nullable(Of Decimal)

        Private _Knpt_tik_kngk As System.Nullable(Of Decimal)

        Private _Ksdr_kngk As System.Nullable(Of Decimal)

        Private _Kojz_shk_kngk As System.Nullable(Of Decimal)

        Private _Kojfsk_knpz_kngk As System.Nullable(Of Decimal)

        Private _Sshkz_kngk As System.Nullable(Of Decimal)

        Private _Chkn_nfz_kngk As System.Nullable(Of Decimal)

        Private _Nfz_kngk As System.Nullable(Of Decimal)

        Private _Chkn_nfknpz_kngk As System.Nullable(Of Decimal)

        Private _K_kktiz_kngk As System.Nullable(Of Decimal)

        Private _Sshk_nfz_kngk As System.Nullable(Of Decimal)

        Private _Kzssn_jottaik_kngk As System.Nullable(Of Decimal)

        Private _Ssn_jottaik_kngk As System.Nullable(Of Decimal)

        Private _Chhokoj_fskknpz_kngk As System.Nullable(Of Decimal)

        Private _Chho_sshkz_kngk As System.Nullable(Of Decimal)

        Private _Chho_knp_kngk As System.Nullable(Of Decimal)

        Private _Chho_noz_kngk As System.Nullable(Of Decimal)

        Private _Chho_chknnf_jotwr_kngk As System.Nullable(Of Decimal)

        Private _Chho_nfjotwr_kngk As System.Nullable(Of Decimal)

        Private _Chho_chknnf_knpjotwr_kngk As System.Nullable(Of Decimal)

        Private _Chho_k_kkti_jotwr_kngk As System.Nullable(Of Decimal)

        Private _Chho_sshknof_jotwr_kngk As System.Nullable(Of Decimal)

        Private _Chhoz_chhoshohz_gki_kngk As System.Nullable(Of Decimal)

        ''' <summary>
        ''' Nullable(Of Byte) fields map to TinyInt columns, so a present value is limited to 0
        ''' through 255.
        ''' </summary>
        Private _Gep_kjn_kbn As System.Nullable(Of Byte)

        Private _Nbh_kjn_kbn As System.Nullable(Of Byte)

        Private _Koj_snkkjn_kbn As System.Nullable(Of Byte)

        Private _Gnknshg_kaik_kbn As System.Nullable(Of Byte)

        Private _Snkjkksk_kbn As System.Nullable(Of Byte)

        Private _Kojz_ksn_kobztio_flg As System.Nullable(Of Boolean)

        Private _Kojz_ksn_ikazhre_flg As System.Nullable(Of Boolean)

        Private _Kojz_ksn_zngkkoj_flg As System.Nullable(Of Boolean)

        Private _Kjkkn_kzurag_kngk As System.Nullable(Of Decimal)

        Private _Zkoj_kikst_nwrtkri_flg As System.Nullable(Of Boolean)

        Private _Knyu_kkn_mei As String

        Private _Knyu_kkn_kbn As System.Nullable(Of Byte)

        Private _Knyu_kkn_stn_mei As String

        Private _Knyu_kkn_hstn_kbn As System.Nullable(Of Byte)

        Private _Knyu_kkn_ykn_mei As String

        Private _Knyu_kkn_koza_no As String

        Private _Knyu_kkn_ybnkyk_mei As String

        Private _Knyu_kkn_ychkn_no As String

        Private _Knyu_kkn_kuknuktr_kuzturk_ryu_flg As System.Nullable(Of Boolean)

        Private _Krksg_shkai_flg As System.Nullable(Of Boolean)

        Private _Etax_check_flg As System.Nullable(Of Boolean)

        ''' <summary>
        ''' The only date-and-time field. It maps to a DateTime column and is the one column
        ''' excluded from update checks.
        ''' </summary>
        Private _Sishksn_date As System.Nullable(Of Date)

        Private _Sishksnusr_mei As String

        ''' <summary>
        ''' First half of the composite primary key. The DataContext identifies tracked entities by
        ''' the pair of key values, so LINQ to SQL rejects a change to this property on an entity it
        ''' already tracks. To move a row to another key, delete it and insert a new one.
        ''' </summary>
        <Column(Storage:="_Kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=True, Name:="kaik_nen_date")> _
        Public Property Kaik_nen_date() As Integer
            Get
                Return Me._Kaik_nen_date
            End Get
            Set(ByVal value As Integer)
                ' Integer equality decides whether anything happens. Assigning the value already
                ' held, such as 0 to a fresh instance, skips both events and leaves the entity
                ' unmodified in the change tracker.
                If ((Me._Kaik_nen_date = value) _
                            = False) Then
                    ' PropertyChanging must fire before the field is overwritten, because the
                    ' DataContext uses it to capture the original value. Moving this line below
                    ' the assignment would record the new value as the original, which hides the
                    ' edit from SubmitChanges.
                    Me.SendPropertyChanging()
                    Me._Kaik_nen_date = value
                    ' The string passed here must match the property name exactly. Data binding
                    ' looks up the property by this name, and a misspelling would leave bound
                    ' controls showing stale data.
                    Me.SendPropertyChanged("Kaik_nen_date")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Second half of the composite key, so two rows may share a Kaik_nen_date as long as this
        ''' string differs. CanBeNull False matches the NOT NULL column. The 24 is a character limit
        ''' that the setter itself never checks.
        ''' </summary>
        <Column(Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True, Name:="jgynusi_mei")> _
        Public Property Jgynusi_mei() As String
            Get
                Return Me._Jgynusi_mei
            End Get
            Set(ByVal value As String)
                ' The shared String.Equals accepts Nothing on either side and compares ordinally
                ' with case sensitivity. Replacing "abc" with "ABC" counts as a change. So does
                ' replacing Nothing with an empty string, since the first is written as NULL and
                ' the second as an empty string.
                If (String.Equals(Me._Jgynusi_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Jgynusi_mei = value
                    Me.SendPropertyChanged("Jgynusi_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' An Int column that allows NULL, exposed as Nullable(Of Integer). Callers must test
        ''' HasValue before any arithmetic that needs a number.
        ''' </summary>
        <Column(Storage:="_Shnse_date", DbType:="Int", Name:="shnse_date")> _
        Public Property Shnse_date() As System.Nullable(Of Integer)
            Get
                Return Me._Shnse_date
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                ' Nullable.Equals treats two missing values as equal and a missing value as
                ' unequal to any number. Clearing a stored 0 to Nothing raises both events, while
                ' assigning Nothing to a field that is already empty raises neither.
                If (Me._Shnse_date.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Shnse_date = value
                    Me.SendPropertyChanged("Shnse_date")
                End If
            End Set
        End Property

        ''' <summary>
        ''' NVarChar(6) limits the column to six characters, counted as UTF-16 code units, so a
        ''' character outside the Basic Multilingual Plane uses two of the six. The setter accepts
        ''' any length; only the database enforces the limit.
        ''' </summary>
        <Column(Storage:="_Zmshcho_mei", DbType:="NVarChar(6)", Name:="zmshcho_mei")> _
        Public Property Zmshcho_mei() As String
            Get
                Return Me._Zmshcho_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Zmshcho_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Zmshcho_mei = value
                    Me.SendPropertyChanged("Zmshcho_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Thirty-character column. Whitespace is not trimmed anywhere in this class, so "A " and
        ''' "A" are distinct values, and switching between them raises change events.
        ''' </summary>
        <Column(Storage:="_Nozch_mei", DbType:="NVarChar(30)", Name:="nozch_mei")> _
        Public Property Nozch_mei() As String
            Get
                Return Me._Nozch_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Nozch_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Nozch_mei = value
                    Me.SendPropertyChanged("Nozch_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Sixteen-character column. Hyphens, spaces and parentheses are kept as given, so
        ''' "03-1234" and "031234" are different values and replacing one with the other counts as a
        ''' change.
        ''' </summary>
        <Column(Storage:="_Nozch_tel_no", DbType:="NVarChar(16)", Name:="nozch_tel_no")> _
        Public Property Nozch_tel_no() As String
            Get
                Return Me._Nozch_tel_no
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Nozch_tel_no, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Nozch_tel_no = value
                    Me.SendPropertyChanged("Nozch_tel_no")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This column holds up to 120 characters and the next one up to 60. The class imposes no
        ''' relationship between the two values, so each can be set, cleared or left Nothing
        ''' independently.
        ''' </summary>
        <Column(Storage:="_Meish_kana", DbType:="NVarChar(120)", Name:="meish_kana")> _
        Public Property Meish_kana() As String
            Get
                Return Me._Meish_kana
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Meish_kana, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Meish_kana = value
                    Me.SendPropertyChanged("Meish_kana")
                End If
            End Set
        End Property

        <Column(Storage:="_Meish_mei", DbType:="NVarChar(60)", Name:="meish_mei")> _
        Public Property Meish_mei() As String
            Get
                Return Me._Meish_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Meish_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Meish_mei = value
                    Me.SendPropertyChanged("Meish_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Twenty-four-character column. As with every string property here, assigning Nothing
        ''' stores NULL rather than an empty string.
        ''' </summary>
        <Column(Storage:="_Shme_kana", DbType:="NVarChar(24)", Name:="shme_kana")> _
        Public Property Shme_kana() As String
            Get
                Return Me._Shme_kana
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Shme_kana, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Shme_kana = value
                    Me.SendPropertyChanged("Shme_kana")
                End If
            End Set
        End Property

        <Column(Storage:="_Shme_mei", DbType:="NVarChar(12)", Name:="shme_mei")> _
        Public Property Shme_mei() As String
            Get
                Return Me._Shme_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Shme_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Shme_mei = value
                    Me.SendPropertyChanged("Shme_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' A nullable Bit has three states: True, False, and NULL read back as Nothing. In Visual
        ''' Basic, an If test on a Nullable(Of Boolean) with no value takes the False branch, so
        ''' callers must decide whether that is the meaning they want.
        ''' </summary>
        <Column(Storage:="_Frke_kizk_flg", DbType:="Bit", Name:="frke_kizk_flg")> _
        Public Property Frke_kizk_flg() As System.Nullable(Of Boolean)
            Get
                Return Me._Frke_kizk_flg
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                ' Equals here distinguishes False from Nothing, so turning an unset flag into
                ' False counts as a change and raises both events.
                If (Me._Frke_kizk_flg.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Frke_kizk_flg = value
                    Me.SendPropertyChanged("Frke_kizk_flg")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Eight-character string column. No format is checked, so the setter accepts any text up
        ''' to that length, or Nothing.
        ''' </summary>
        <Column(Storage:="_Seir_no", DbType:="NVarChar(8)", Name:="seir_no")> _
        Public Property Seir_no() As String
            Get
                Return Me._Seir_no
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Seir_no, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Seir_no = value
                    Me.SendPropertyChanged("Seir_no")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Int column that may be NULL. The setter places no bounds on the number, so negative
        ''' values pass through to the database unchanged.
        ''' </summary>
        <Column(Storage:="_Kzkkn_ji_date", DbType:="Int", Name:="kzkkn_ji_date")> _
        Public Property Kzkkn_ji_date() As System.Nullable(Of Integer)
            Get
                Return Me._Kzkkn_ji_date
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                If (Me._Kzkkn_ji_date.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kzkkn_ji_date = value
                    Me.SendPropertyChanged("Kzkkn_ji_date")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Stored and tracked separately from Kzkkn_ji_date. Nothing in this class checks one
        ''' against the other, so keeping them consistent falls to the code that assigns them.
        ''' </summary>
        <Column(Storage:="_Kzkkn_itr_date", DbType:="Int", Name:="kzkkn_itr_date")> _
        Public Property Kzkkn_itr_date() As System.Nullable(Of Integer)
            Get
                Return Me._Kzkkn_itr_date
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                If (Me._Kzkkn_itr_date.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kzkkn_itr_date = value
                    Me.SendPropertyChanged("Kzkkn_itr_date")
                End If
            End Set
        End Property

        ''' <summary>
        ''' NChar(5) is fixed-length: SQL Server pads shorter values with trailing spaces. "AB"
        ''' written here comes back from a later query as "AB" followed by three spaces.
        ''' </summary>
        <Column(Storage:="_Snkksh_mei", DbType:="NChar(5)", Name:="snkksh_mei")> _
        Public Property Snkksh_mei() As String
            Get
                Return Me._Snkksh_mei
            End Get
            Set(ByVal value As String)
                ' The ordinal comparison sees that padding. Assigning "AB" to an entity loaded
                ' with the padded value therefore counts as a change and marks the row modified,
                ' even though the stored data would be the same.
                If (String.Equals(Me._Snkksh_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snkksh_mei = value
                    Me.SendPropertyChanged("Snkksh_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Nullable Int column. Its partner Chkn_snkk_itr_date follows the same pattern, with no
        ''' cross-check between the two.
        ''' </summary>
        <Column(Storage:="_Chkn_snkk_ji_date", DbType:="Int", Name:="chkn_snkk_ji_date")> _
        Public Property Chkn_snkk_ji_date() As System.Nullable(Of Integer)
            Get
                Return Me._Chkn_snkk_ji_date
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                If (Me._Chkn_snkk_ji_date.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Chkn_snkk_ji_date = value
                    Me.SendPropertyChanged("Chkn_snkk_ji_date")
                End If
            End Set
        End Property

        <Column(Storage:="_Chkn_snkk_itr_date", DbType:="Int", Name:="chkn_snkk_itr_date")> _
        Public Property Chkn_snkk_itr_date() As System.Nullable(Of Integer)
            Get
                Return Me._Chkn_snkk_itr_date
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                If (Me._Chkn_snkk_itr_date.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Chkn_snkk_itr_date = value
                    Me.SendPropertyChanged("Chkn_snkk_itr_date")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Money columns store four decimal places, so a Decimal with more is rounded when written.
        ''' For example, 10.12345 stays unrounded in the entity until it is reloaded, and then reads
        ''' back as 10.1235.
        ''' </summary>
        <Column(Storage:="_Kzhyj_kngk", DbType:="Money", Name:="kzhyj_kngk")> _
        Public Property Kzhyj_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kzhyj_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                ' Decimal equality is numeric, not by scale. Replacing 100.0 with 100.00 is
                ' treated as no change and raises no events, even though the two print
                ' differently.
                If (Me._Kzhyj_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kzhyj_kngk = value
                    Me.SendPropertyChanged("Kzhyj_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Shohz_kngk", DbType:="Money", Name:="shohz_kngk")> _
        Public Property Shohz_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Shohz_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Shohz_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Shohz_kngk = value
                    Me.SendPropertyChanged("Shohz_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Like every money property here, this one only stores what it is given. No total or
        ''' difference is computed from the other amounts, so callers must maintain any sum
        ''' relationships among them.
        ''' </summary>
        <Column(Storage:="_Kojkdi_chosz_kngk", DbType:="Money", Name:="kojkdi_chosz_kngk")> _
        Public Property Kojkdi_chosz_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kojkdi_chosz_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kojkdi_chosz_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kojkdi_chosz_kngk = value
                    Me.SendPropertyChanged("Kojkdi_chosz_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Visual Basic lifted operators propagate missing values. Adding this property to another
        ''' amount gives Nothing whenever either side is Nothing; for instance, Nothing + 500 yields
        ''' Nothing, not 500.
        ''' </summary>
        <Column(Storage:="_Koj_tish_sirz_kngk", DbType:="Money", Name:="koj_tish_sirz_kngk")> _
        Public Property Koj_tish_sirz_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Koj_tish_sirz_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Koj_tish_sirz_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Koj_tish_sirz_kngk = value
                    Me.SendPropertyChanged("Koj_tish_sirz_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Decimal allows far larger magnitudes than Money, whose limit is about 922 trillion. The
        ''' setter accepts such a value, and only the database refuses it when changes are
        ''' submitted.
        ''' </summary>
        <Column(Storage:="_Knpt_tik_kngk", DbType:="Money", Name:="knpt_tik_kngk")> _
        Public Property Knpt_tik_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Knpt_tik_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Knpt_tik_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Knpt_tik_kngk = value
                    Me.SendPropertyChanged("Knpt_tik_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Negative amounts are not rejected; the setter stores whatever sign it receives.
        ''' </summary>
        <Column(Storage:="_Ksdr_kngk", DbType:="Money", Name:="ksdr_kngk")> _
        Public Property Ksdr_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Ksdr_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Ksdr_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Ksdr_kngk = value
                    Me.SendPropertyChanged("Ksdr_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Assigning the same amount twice raises events only the first time. Setting 3000 on an
        ''' empty field fires PropertyChanging and PropertyChanged once, and a second 3000 fires
        ''' nothing.
        ''' </summary>
        <Column(Storage:="_Kojz_shk_kngk", DbType:="Money", Name:="kojz_shk_kngk")> _
        Public Property Kojz_shk_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kojz_shk_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kojz_shk_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kojz_shk_kngk = value
                    Me.SendPropertyChanged("Kojz_shk_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Kojfsk_knpz_kngk", DbType:="Money", Name:="kojfsk_knpz_kngk")> _
        Public Property Kojfsk_knpz_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kojfsk_knpz_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kojfsk_knpz_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kojfsk_knpz_kngk = value
                    Me.SendPropertyChanged("Kojfsk_knpz_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' With no UpdateCheck given, the default Always applies. On update or delete, the original
        ''' value loaded for this column goes into the WHERE clause. If another writer changed it in
        ''' the meantime, no row matches and SubmitChanges reports a change conflict.
        ''' </summary>
        <Column(Storage:="_Sshkz_kngk", DbType:="Money", Name:="sshkz_kngk")> _
        Public Property Sshkz_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Sshkz_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Sshkz_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sshkz_kngk = value
                    Me.SendPropertyChanged("Sshkz_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Chkn_nfz_kngk", DbType:="Money", Name:="chkn_nfz_kngk")> _
        Public Property Chkn_nfz_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Chkn_nfz_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Chkn_nfz_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Chkn_nfz_kngk = value
                    Me.SendPropertyChanged("Chkn_nfz_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The Name value is the database column name, and queries use it, not the property name.
        ''' Renaming the property leaves the mapping intact, but renaming the column requires
        ''' changing Name here.
        ''' </summary>
        <Column(Storage:="_Nfz_kngk", DbType:="Money", Name:="nfz_kngk")> _
        Public Property Nfz_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Nfz_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Nfz_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Nfz_kngk = value
                    Me.SendPropertyChanged("Nfz_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Chkn_nfknpz_kngk", DbType:="Money", Name:="chkn_nfknpz_kngk")> _
        Public Property Chkn_nfknpz_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Chkn_nfknpz_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Chkn_nfknpz_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Chkn_nfknpz_kngk = value
                    Me.SendPropertyChanged("Chkn_nfknpz_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The property name is used as it stands. Its Storage value must keep naming the field
        ''' _K_kktiz_kngk exactly, because LINQ to SQL finds the backing field by that string.
        ''' </summary>
        <Column(Storage:="_K_kktiz_kngk", DbType:="Money", Name:="k_kktiz_kngk")> _
        Public Property K_kktiz_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._K_kktiz_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._K_kktiz_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._K_kktiz_kngk = value
                    Me.SendPropertyChanged("K_kktiz_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Sshk_nfz_kngk", DbType:="Money", Name:="sshk_nfz_kngk")> _
        Public Property Sshk_nfz_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Sshk_nfz_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Sshk_nfz_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sshk_nfz_kngk = value
                    Me.SendPropertyChanged("Sshk_nfz_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Kzssn_jottaik_kngk", DbType:="Money", Name:="kzssn_jottaik_kngk")> _
        Public Property Kzssn_jottaik_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kzssn_jottaik_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kzssn_jottaik_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kzssn_jottaik_kngk = value
                    Me.SendPropertyChanged("Kzssn_jottaik_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' With Option Strict On, assigning this property to a plain Decimal variable needs .Value
        ''' or GetValueOrDefault, because the implicit narrowing conversion from the nullable type
        ''' is not allowed.
        ''' </summary>
        <Column(Storage:="_Ssn_jottaik_kngk", DbType:="Money", Name:="ssn_jottaik_kngk")> _
        Public Property Ssn_jottaik_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Ssn_jottaik_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Ssn_jottaik_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Ssn_jottaik_kngk = value
                    Me.SendPropertyChanged("Ssn_jottaik_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Chhokoj_fskknpz_kngk", DbType:="Money", Name:="chhokoj_fskknpz_kngk")> _
        Public Property Chhokoj_fskknpz_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Chhokoj_fskknpz_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Chhokoj_fskknpz_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Chhokoj_fskknpz_kngk = value
                    Me.SendPropertyChanged("Chhokoj_fskknpz_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Chho_sshkz_kngk", DbType:="Money", Name:="chho_sshkz_kngk")> _
        Public Property Chho_sshkz_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Chho_sshkz_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Chho_sshkz_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Chho_sshkz_kngk = value
                    Me.SendPropertyChanged("Chho_sshkz_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Chho_knp_kngk", DbType:="Money", Name:="chho_knp_kngk")> _
        Public Property Chho_knp_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Chho_knp_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Chho_knp_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Chho_knp_kngk = value
                    Me.SendPropertyChanged("Chho_knp_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Chho_noz_kngk", DbType:="Money", Name:="chho_noz_kngk")> _
        Public Property Chho_noz_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Chho_noz_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Chho_noz_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Chho_noz_kngk = value
                    Me.SendPropertyChanged("Chho_noz_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' One of several money columns sharing a common prefix. Each is independent and nullable,
        ''' and a newly created entity leaves all of them without a value until they are assigned.
        ''' </summary>
        <Column(Storage:="_Chho_chknnf_jotwr_kngk", DbType:="Money", Name:="chho_chknnf_jotwr_kngk")> _
        Public Property Chho_chknnf_jotwr_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Chho_chknnf_jotwr_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Chho_chknnf_jotwr_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Chho_chknnf_jotwr_kngk = value
                    Me.SendPropertyChanged("Chho_chknnf_jotwr_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Chho_nfjotwr_kngk", DbType:="Money", Name:="chho_nfjotwr_kngk")> _
        Public Property Chho_nfjotwr_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Chho_nfjotwr_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Chho_nfjotwr_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Chho_nfjotwr_kngk = value
                    Me.SendPropertyChanged("Chho_nfjotwr_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Chho_chknnf_knpjotwr_kngk", DbType:="Money", Name:="chho_chknnf_knpjotwr_kngk")> _
        Public Property Chho_chknnf_knpjotwr_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Chho_chknnf_knpjotwr_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Chho_chknnf_knpjotwr_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Chho_chknnf_knpjotwr_kngk = value
                    Me.SendPropertyChanged("Chho_chknnf_knpjotwr_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Chho_k_kkti_jotwr_kngk", DbType:="Money", Name:="chho_k_kkti_jotwr_kngk")> _
        Public Property Chho_k_kkti_jotwr_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Chho_k_kkti_jotwr_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Chho_k_kkti_jotwr_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Chho_k_kkti_jotwr_kngk = value
                    Me.SendPropertyChanged("Chho_k_kkti_jotwr_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Chho_sshknof_jotwr_kngk", DbType:="Money", Name:="chho_sshknof_jotwr_kngk")> _
        Public Property Chho_sshknof_jotwr_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Chho_sshknof_jotwr_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Chho_sshknof_jotwr_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Chho_sshknof_jotwr_kngk = value
                    Me.SendPropertyChanged("Chho_sshknof_jotwr_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Last money column of this run. A NULL loaded from the database stays Nothing and is
        ''' written back as NULL unless a caller assigns a number.
        ''' </summary>
        <Column(Storage:="_Chhoz_chhoshohz_gki_kngk", DbType:="Money", Name:="chhoz_chhoshohz_gki_kngk")> _
        Public Property Chhoz_chhoshohz_gki_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Chhoz_chhoshohz_gki_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Chhoz_chhoshohz_gki_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Chhoz_chhoshohz_gki_kngk = value
                    Me.SendPropertyChanged("Chhoz_chhoshohz_gki_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' TinyInt maps to Byte, so a present value lies between 0 and 255. An out-of-range number
        ''' such as 300 fails when the caller converts it to Byte, before this setter runs.
        ''' </summary>
        <Column(Storage:="_Gep_kjn_kbn", DbType:="TinyInt", Name:="gep_kjn_kbn")> _
        Public Property Gep_kjn_kbn() As System.Nullable(Of Byte)
            Get
                Return Me._Gep_kjn_kbn
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                ' Equality on Nullable(Of Byte) treats 0 and Nothing as different. A cleared code
                ' and a code of 0 are therefore distinguishable, and switching between them raises
                ' events.
                If (Me._Gep_kjn_kbn.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Gep_kjn_kbn = value
                    Me.SendPropertyChanged("Gep_kjn_kbn")
                End If
            End Set
        End Property

        <Column(Storage:="_Nbh_kjn_kbn", DbType:="TinyInt", Name:="nbh_kjn_kbn")> _
        Public Property Nbh_kjn_kbn() As System.Nullable(Of Byte)
            Get
                Return Me._Nbh_kjn_kbn
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Nbh_kjn_kbn.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Nbh_kjn_kbn = value
                    Me.SendPropertyChanged("Nbh_kjn_kbn")
                End If
            End Set
        End Property

        <Column(Storage:="_Koj_snkkjn_kbn", DbType:="TinyInt", Name:="koj_snkkjn_kbn")> _
        Public Property Koj_snkkjn_kbn() As System.Nullable(Of Byte)
            Get
                Return Me._Koj_snkkjn_kbn
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Koj_snkkjn_kbn.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Koj_snkkjn_kbn = value
                    Me.SendPropertyChanged("Koj_snkkjn_kbn")
                End If
            End Set
        End Property

        <Column(Storage:="_Gnknshg_kaik_kbn", DbType:="TinyInt", Name:="gnknshg_kaik_kbn")> _
        Public Property Gnknshg_kaik_kbn() As System.Nullable(Of Byte)
            Get
                Return Me._Gnknshg_kaik_kbn
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Gnknshg_kaik_kbn.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Gnknshg_kaik_kbn = value
                    Me.SendPropertyChanged("Gnknshg_kaik_kbn")
                End If
            End Set
        End Property

        <Column(Storage:="_Snkjkksk_kbn", DbType:="TinyInt", Name:="snkjkksk_kbn")> _
        Public Property Snkjkksk_kbn() As System.Nullable(Of Byte)
            Get
                Return Me._Snkjkksk_kbn
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Snkjkksk_kbn.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snkjkksk_kbn = value
                    Me.SendPropertyChanged("Snkjkksk_kbn")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Three Bit flags follow with the same three-state behavior. Each is compared and raised
        ''' separately, so setting all three fires three PropertyChanging and three PropertyChanged
        ''' events.
        ''' </summary>
        <Column(Storage:="_Kojz_ksn_kobztio_flg", DbType:="Bit", Name:="kojz_ksn_kobztio_flg")> _
        Public Property Kojz_ksn_kobztio_flg() As System.Nullable(Of Boolean)
            Get
                Return Me._Kojz_ksn_kobztio_flg
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                If (Me._Kojz_ksn_kobztio_flg.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kojz_ksn_kobztio_flg = value
                    Me.SendPropertyChanged("Kojz_ksn_kobztio_flg")
                End If
            End Set
        End Property

        <Column(Storage:="_Kojz_ksn_ikazhre_flg", DbType:="Bit", Name:="kojz_ksn_ikazhre_flg")> _
        Public Property Kojz_ksn_ikazhre_flg() As System.Nullable(Of Boolean)
            Get
                Return Me._Kojz_ksn_ikazhre_flg
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                If (Me._Kojz_ksn_ikazhre_flg.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kojz_ksn_ikazhre_flg = value
                    Me.SendPropertyChanged("Kojz_ksn_ikazhre_flg")
                End If
            End Set
        End Property

        <Column(Storage:="_Kojz_ksn_zngkkoj_flg", DbType:="Bit", Name:="kojz_ksn_zngkkoj_flg")> _
        Public Property Kojz_ksn_zngkkoj_flg() As System.Nullable(Of Boolean)
            Get
                Return Me._Kojz_ksn_zngkkoj_flg
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                If (Me._Kojz_ksn_zngkkoj_flg.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kojz_ksn_zngkkoj_flg = value
                    Me.SendPropertyChanged("Kojz_ksn_zngkkoj_flg")
                End If
            End Set
        End Property

        ''' <summary>
        ''' A money column placed among the flags. It follows the same four-decimal storage and
        ''' nullable rules as the other Money properties.
        ''' </summary>
        <Column(Storage:="_Kjkkn_kzurag_kngk", DbType:="Money", Name:="kjkkn_kzurag_kngk")> _
        Public Property Kjkkn_kzurag_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kjkkn_kzurag_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kjkkn_kzurag_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kjkkn_kzurag_kngk = value
                    Me.SendPropertyChanged("Kjkkn_kzurag_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Zkoj_kikst_nwrtkri_flg", DbType:="Bit", Name:="zkoj_kikst_nwrtkri_flg")> _
        Public Property Zkoj_kikst_nwrtkri_flg() As System.Nullable(Of Boolean)
            Get
                Return Me._Zkoj_kikst_nwrtkri_flg
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                If (Me._Zkoj_kikst_nwrtkri_flg.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Zkoj_kikst_nwrtkri_flg = value
                    Me.SendPropertyChanged("Zkoj_kikst_nwrtkri_flg")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Ten-character string column. The setter does not trim or pad, so the value is stored
        ''' exactly as given.
        ''' </summary>
        <Column(Storage:="_Knyu_kkn_mei", DbType:="NVarChar(10)", Name:="knyu_kkn_mei")> _
        Public Property Knyu_kkn_mei() As String
            Get
                Return Me._Knyu_kkn_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Knyu_kkn_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Knyu_kkn_mei = value
                    Me.SendPropertyChanged("Knyu_kkn_mei")
                End If
            End Set
        End Property

        <Column(Storage:="_Knyu_kkn_kbn", DbType:="TinyInt", Name:="knyu_kkn_kbn")> _
        Public Property Knyu_kkn_kbn() As System.Nullable(Of Byte)
            Get
                Return Me._Knyu_kkn_kbn
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Knyu_kkn_kbn.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Knyu_kkn_kbn = value
                    Me.SendPropertyChanged("Knyu_kkn_kbn")
                End If
            End Set
        End Property

        <Column(Storage:="_Knyu_kkn_stn_mei", DbType:="NVarChar(10)", Name:="knyu_kkn_stn_mei")> _
        Public Property Knyu_kkn_stn_mei() As String
            Get
                Return Me._Knyu_kkn_stn_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Knyu_kkn_stn_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Knyu_kkn_stn_mei = value
                    Me.SendPropertyChanged("Knyu_kkn_stn_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' TinyInt code that the entity stores as given, without checking it against any list of
        ''' allowed values.
        ''' </summary>
        <Column(Storage:="_Knyu_kkn_hstn_kbn", DbType:="TinyInt", Name:="knyu_kkn_hstn_kbn")> _
        Public Property Knyu_kkn_hstn_kbn() As System.Nullable(Of Byte)
            Get
                Return Me._Knyu_kkn_hstn_kbn
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Knyu_kkn_hstn_kbn.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Knyu_kkn_hstn_kbn = value
                    Me.SendPropertyChanged("Knyu_kkn_hstn_kbn")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Four characters at most. An empty string and Nothing are different values here: the
        ''' first is written as an empty string, the second as NULL.
        ''' </summary>
        <Column(Storage:="_Knyu_kkn_ykn_mei", DbType:="NVarChar(4)", Name:="knyu_kkn_ykn_mei")> _
        Public Property Knyu_kkn_ykn_mei() As String
            Get
                Return Me._Knyu_kkn_ykn_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Knyu_kkn_ykn_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Knyu_kkn_ykn_mei = value
                    Me.SendPropertyChanged("Knyu_kkn_ykn_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Twenty-character text column. Storing digits as text preserves leading zeros, so
        ''' "0012345" keeps its two zeros, which a numeric column would drop.
        ''' </summary>
        <Column(Storage:="_Knyu_kkn_koza_no", DbType:="NVarChar(20)", Name:="knyu_kkn_koza_no")> _
        Public Property Knyu_kkn_koza_no() As String
            Get
                Return Me._Knyu_kkn_koza_no
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Knyu_kkn_koza_no, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Knyu_kkn_koza_no = value
                    Me.SendPropertyChanged("Knyu_kkn_koza_no")
                End If
            End Set
        End Property

        <Column(Storage:="_Knyu_kkn_ybnkyk_mei", DbType:="NVarChar(8)", Name:="knyu_kkn_ybnkyk_mei")> _
        Public Property Knyu_kkn_ybnkyk_mei() As String
            Get
                Return Me._Knyu_kkn_ybnkyk_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Knyu_kkn_ybnkyk_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Knyu_kkn_ybnkyk_mei = value
                    Me.SendPropertyChanged("Knyu_kkn_ybnkyk_mei")
                End If
            End Set
        End Property

        <Column(Storage:="_Knyu_kkn_ychkn_no", DbType:="NVarChar(20)", Name:="knyu_kkn_ychkn_no")> _
        Public Property Knyu_kkn_ychkn_no() As String
            Get
                Return Me._Knyu_kkn_ychkn_no
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Knyu_kkn_ychkn_no, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Knyu_kkn_ychkn_no = value
                    Me.SendPropertyChanged("Knyu_kkn_ychkn_no")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The longest column name in the table. Name and Storage are matched literally, so any
        ''' rename of the database column must be mirrored in this attribute.
        ''' </summary>
        <Column(Storage:="_Knyu_kkn_kuknuktr_kuzturk_ryu_flg", DbType:="Bit", Name:="knyu_kkn_kuknuktr_kuzturk_ryu_flg")> _
        Public Property Knyu_kkn_kuknuktr_kuzturk_ryu_flg() As System.Nullable(Of Boolean)
            Get
                Return Me._Knyu_kkn_kuknuktr_kuzturk_ryu_flg
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                If (Me._Knyu_kkn_kuknuktr_kuzturk_ryu_flg.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Knyu_kkn_kuknuktr_kuzturk_ryu_flg = value
                    Me.SendPropertyChanged("Knyu_kkn_kuknuktr_kuzturk_ryu_flg")
                End If
            End Set
        End Property

        <Column(Storage:="_Krksg_shkai_flg", DbType:="Bit", Name:="krksg_shkai_flg")> _
        Public Property Krksg_shkai_flg() As System.Nullable(Of Boolean)
            Get
                Return Me._Krksg_shkai_flg
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                If (Me._Krksg_shkai_flg.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Krksg_shkai_flg = value
                    Me.SendPropertyChanged("Krksg_shkai_flg")
                End If
            End Set
        End Property

        <Column(Storage:="_Etax_check_flg", DbType:="Bit", Name:="etax_check_flg")> _
        Public Property Etax_check_flg() As System.Nullable(Of Boolean)
            Get
                Return Me._Etax_check_flg
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                If (Me._Etax_check_flg.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Etax_check_flg = value
                    Me.SendPropertyChanged("Etax_check_flg")
                End If
            End Set
        End Property

        ''' <summary>
        ''' UpdateCheck.Never leaves this column out of the optimistic concurrency WHERE clause, so
        ''' a concurrent change to it alone never causes a conflict. It is still written whenever it
        ''' is modified. SQL Server datetime keeps about one three-hundredth of a second, so a Date
        ''' with finer precision reads back rounded.
        ''' </summary>
        <Column(Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never, Name:="sishksn_date")> _
        Public Property Sishksn_date() As System.Nullable(Of Date)
            Get
                Return Me._Sishksn_date
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                ' Nullable(Of Date).Equals compares ticks and ignores DateTimeKind. The same clock
                ' reading tagged Local and tagged Utc counts as unchanged and raises no events.
                If (Me._Sishksn_date.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Forty-character column, the last mapped property of the class.
        ''' </summary>
        <Column(Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)", Name:="sishksnusr_mei")> _
        Public Property Sishksnusr_mei() As String
            Get
                Return Me._Sishksnusr_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Sishksnusr_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sishksnusr_mei = value
                    Me.SendPropertyChanged("Sishksnusr_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Raised by SendPropertyChanging with the shared empty-name arguments. A DataContext
        ''' subscribes here when it starts tracking an entity.
        ''' </summary>
        Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

        ''' <summary>
        ''' Raised after a stored value has actually changed, carrying that property's name.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Overridable, so a derived entity can act before a change. An override that skips the
        ''' base call would stop the DataContext from learning of edits.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            ' PropertyChangingEvent is the hidden delegate field Visual Basic generates for the
            ' event. Testing it for Nothing skips the raise when no handler is attached, as for an
            ' entity created with New and never attached to a DataContext.
            If (Not (Me.PropertyChangingEvent) Is Nothing) Then
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub

        ''' <summary>
        ''' Called only after the field has been updated, so handlers that read the property see the
        ''' new value.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
            If (Not (Me.PropertyChangedEvent) Is Nothing) Then
                ' Unlike the changing event, each call builds a new PropertyChangedEventArgs so
                ' that it carries the property's name. When there is no subscriber, the check
                ' above avoids that allocation.
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub


    End Class


End Namespace
