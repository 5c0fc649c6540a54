' Maps one database row to an object for LINQ to SQL. Each public property is bound to a table
' column by a Column attribute, and its Storage setting lets the DataContext fill the private
' field directly when it loads rows. Writes made by callers go through the setters. A setter acts
' only when the new value differs from the old one: it raises PropertyChanging, stores the value,
' then raises PropertyChanged. The DataContext listens to these events to learn which instances
' are dirty and to keep their pre-change values for the UPDATE. Rows are identified by the pair of
' key columns kaik_nen_date and jgynusi_mei.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.ComponentModel


Namespace Common
''' <summary>
''' With no Name given, the mapped table name is taken from the class name. Implementing
''' INotifyPropertyChanging lets the DataContext copy an instance's original values only when it is
''' about to change, instead of copying every loaded instance up front.
''' </summary>
<Table>  _
Public Class T347_shohizei_kani_shinkokusho_dai2hyo
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "プライベート メンバ"
    ''' <summary>
    ''' One shared args object with an empty property name is reused for every PropertyChanging
    ''' event, so writes allocate nothing here. Listeners can learn only that this instance is about
    ''' to change, not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    ''' <summary>
    ''' Plain Integer, not Nullable, so a new instance holds 0 here until it is assigned. That 0 is
    ''' what gets inserted as part of the key if the caller never sets it.
    ''' </summary>
    Private _Kaik_nen_date As Integer

    ''' <summary>
    ''' String fields start as Nothing on a new instance. Nothing is written as SQL NULL, which only
    ''' the columns without NOT NULL accept.
    ''' </summary>
    Private _Jgynusi_mei As String

    Private _Nozch_mei As String

    Private _Nozch_tel_no As String

    Private _Meish_kana As String

    Private _Meish_mei As String

    Private _Shme_kana As String

    Private _Shme_mei As String

    Private _Seir_no As String

    ''' <summary>
    ''' Nullable fields map nullable columns: a NULL in the row comes back as Nothing, not 0, and
    ''' Nothing is written back as NULL.
    ''' </summary>
    Private _Kzkkn_str_date As System.Nullable(Of Integer)

    Private _Kzkkn_end_date As System.Nullable(Of Integer)

    Private _Snkksh_mei As String

    Private _Chkn_snkk_str_date As System.Nullable(Of Integer)

    Private _Chkn_snkk_end_date As System.Nullable(Of Integer)

    ''' <summary>
    ''' The Money-typed fields are held as Decimal in memory. The money column keeps four decimal
    ''' places, so values with more digits do not come back unchanged after a save and reload.
    ''' </summary>
    Private _Kzhyj_kngk As System.Nullable(Of Decimal)

    Private _Uchiwake_kazei_shisan_joto_gaku_3pc As System.Nullable(Of Decimal)

    Private _Uchiwake_kazei_shisan_joto_gaku_4pc As System.Nullable(Of Decimal)

    Private _Uchiwake_kazei_shisan_joto_gaku_6p3pc As System.Nullable(Of Decimal)

    Private _Uchiwake_kazei_shisan_joto_gaku_6p24pc As System.Nullable(Of Decimal)

    Private _Uchiwake_kazei_shisan_joto_gaku_7p8pc As System.Nullable(Of Decimal)

    Private _Goukei_kazei_shisan_joto_gaku As System.Nullable(Of Decimal)

    Private _Shohz_kngk As System.Nullable(Of Decimal)

    Private _Uchwk_shohz_3pc_kngk As System.Nullable(Of Decimal)

    Private _Uchwk_shohz_4pc_kngk As System.Nullable(Of Decimal)

    Private _Uchiwake_shohi_zei_gaku_6p3pc As System.Nullable(Of Decimal)

    Private _Uchiwake_shohi_zei_gaku_6p24pc As System.Nullable(Of Decimal)

    Private _Uchiwake_shohi_zei_gaku_7p8pc As System.Nullable(Of Decimal)

    Private _Knpt_tik_kngk As System.Nullable(Of Decimal)

    Private _Uchiwake_knpt_tik_kngk_uriage_henkan_zei_gaku As System.Nullable(Of Decimal)

    Private _Chiho_kazeihyojun_zei_gaku As System.Nullable(Of Decimal)

    Private _Uchiwake_chiho_kazeihyojun_zei_gaku_4pc As System.Nullable(Of Decimal)

    Private _Uchiwake_chiho_kazeihyojun_zei_gaku_6p3pc As System.Nullable(Of Decimal)

    Private _Uchiwake_chiho_kazeihyojun_zei_gaku_6p24pc_7p8pc As System.Nullable(Of Decimal)

    ''' <summary>
    ''' This is the only field whose column is excluded from the concurrency check; see its
    ''' property.
    ''' </summary>
    Private _Sishksn_date As System.Nullable(Of Date)

    Private _Sishksnusr_mei As String

#End Region

    ''' <summary>
    ''' LINQ to SQL creates instances through this parameterless constructor when it materializes
    ''' query results, then fills the fields through Storage. No setter runs and no event fires
    ''' while a row is loading, and removing this constructor would break queries on the table.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' First half of the composite key. The DataContext identifies tracked instances by this pair
    ''' and rejects a change to either key member of an instance it already tracks. To move a row to
    ''' a new key, insert a new instance and delete the old one rather than assigning here.
    ''' </summary>
    <Column(Name:="kaik_nen_date", Storage:="_Kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property Kaik_nen_date() As Integer
        Get
            Return Me._Kaik_nen_date
        End Get
        Set(ByVal value As Integer)
            ' Comparing, then testing for False, is plain inequality. Assigning the same number
            ' again, e.g. 5 over 5, raises no events and does not mark the row dirty.
            If ((Me._Kaik_nen_date = value) _
                        = False) Then
                ' This must run before the assignment. On PropertyChanging the change tracker
                ' records the instance's current values as the originals. If the order were
                ' swapped, it would see no difference and leave the column out of the UPDATE.
                Me.SendPropertyChanging()
                Me._Kaik_nen_date = value
                Me.SendPropertyChanged("Kaik_nen_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Second key member. The column is NOT NULL, so Nothing is not a legal value and this must be
    ''' set before an insert is submitted. The 24-character limit is not checked here; longer
    ''' strings fail only when the database receives them.
    ''' </summary>
    <Column(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property Jgynusi_mei() As String
        Get
            Return Me._Jgynusi_mei
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side. Nothing against Nothing
            ' counts as equal and raises no events, but Nothing against an empty string counts as
            ' a change. The comparison is ordinal and case-sensitive, so changing "abc" to "ABC"
            ' raises both events.
            If (String.Equals(Me._Jgynusi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Jgynusi_mei = value
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Without CanBeNull:=False this string column may hold Nothing, stored as NULL. The
    ''' 30-character limit is enforced only by the database.
    ''' </summary>
    <Column(Name:="nozch_mei", Storage:="_Nozch_mei", DbType:="NVarChar(30)")>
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

    <Column(Name:="nozch_tel_no", Storage:="_Nozch_tel_no", DbType:="NVarChar(16)")>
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
    ''' Length limits differ column by column (120 here, 60 in the next column). Keep input checks
    ''' elsewhere in line with these DbType values.
    ''' </summary>
    <Column(Name:="meish_kana", Storage:="_Meish_kana", DbType:="NVarChar(120)")>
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

    <Column(Name:="meish_mei", Storage:="_Meish_mei", DbType:="NVarChar(60)")>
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

    <Column(Name:="shme_kana", Storage:="_Shme_kana", DbType:="NVarChar(24)")>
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

    <Column(Name:="shme_mei", Storage:="_Shme_mei", DbType:="NVarChar(12)")>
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
    ''' Stored as text up to 8 characters, not as a number, so leading zeros survive, and "007" and
    ''' "7" are different values to the setter.
    ''' </summary>
    <Column(Name:="seir_no", Storage:="_Seir_no", DbType:="NVarChar(8)")>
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
    ''' A nullable integer column; it is neither parsed nor validated as a date anywhere in this
    ''' class.
    ''' </summary>
    <Column(Name:="kzkkn_str_date", Storage:="_Kzkkn_str_date", DbType:="Int")>
    Public Property Kzkkn_str_date() As System.Nullable(Of Integer)
        Get
            Return Me._Kzkkn_str_date
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable.Equals treats Nothing as equal only to Nothing. Assigning 0 over Nothing
            ' therefore counts as a change and will write 0 instead of NULL.
            If (Me._Kzkkn_str_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzkkn_str_date = value
                Me.SendPropertyChanged("Kzkkn_str_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing here ties this value to the start column. Either may be Nothing while the other is
    ''' set, and no ordering between the two is enforced.
    ''' </summary>
    <Column(Name:="kzkkn_end_date", Storage:="_Kzkkn_end_date", DbType:="Int")>
    Public Property Kzkkn_end_date() As System.Nullable(Of Integer)
        Get
            Return Me._Kzkkn_end_date
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Kzkkn_end_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzkkn_end_date = value
                Me.SendPropertyChanged("Kzkkn_end_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(5) is fixed length, so the database pads shorter values with spaces. Writing "AB" and
    ''' reading the row back gives "AB" followed by three spaces.
    ''' </summary>
    <Column(Name:="snkksh_mei", Storage:="_Snkksh_mei", DbType:="NChar(5)")>
    Public Property Snkksh_mei() As String
        Get
            Return Me._Snkksh_mei
        End Get
        Set(ByVal value As String)
            ' Because of the padding, assigning the unpadded "AB" to a freshly loaded instance
            ' holding the padded value counts as a change and raises both events.
            If (String.Equals(Me._Snkksh_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Snkksh_mei = value
                Me.SendPropertyChanged("Snkksh_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This second start/end pair follows the same rules as the first: independent Nullable values
    ''' with no ordering check.
    ''' </summary>
    <Column(Name:="chkn_snkk_str_date", Storage:="_Chkn_snkk_str_date", DbType:="Int")>
    Public Property Chkn_snkk_str_date() As System.Nullable(Of Integer)
        Get
            Return Me._Chkn_snkk_str_date
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Chkn_snkk_str_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Chkn_snkk_str_date = value
                Me.SendPropertyChanged("Chkn_snkk_str_date")
            End If
        End Set
    End Property

    <Column(Name:="chkn_snkk_end_date", Storage:="_Chkn_snkk_end_date", DbType:="Int")>
    Public Property Chkn_snkk_end_date() As System.Nullable(Of Integer)
        Get
            Return Me._Chkn_snkk_end_date
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Chkn_snkk_end_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Chkn_snkk_end_date = value
                Me.SendPropertyChanged("Chkn_snkk_end_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each Money column is a separate Nullable(Of Decimal). None of them is derived from another
    ''' inside this class.
    ''' </summary>
    <Column(Name:="kzhyj_kngk", Storage:="_Kzhyj_kngk", DbType:="Money")>
    Public Property Kzhyj_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzhyj_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Decimal equality compares numeric value, not scale. Assigning 1.00 over a stored 1.0
            ' raises no events and leaves the row clean.
            If (Me._Kzhyj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzhyj_kngk = value
                Me.SendPropertyChanged("Kzhyj_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The breakdown columns, told apart by their suffixes, are stored independently. The class
    ''' does not sum them or compare them with any total.
    ''' </summary>
    <Column(Name:="uchiwake_kazei_shisan_joto_gaku_3pc", Storage:="_Uchiwake_kazei_shisan_joto_gaku_3pc", DbType:="Money")>
    Public Property Uchiwake_kazei_shisan_joto_gaku_3pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Uchiwake_kazei_shisan_joto_gaku_3pc
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Uchiwake_kazei_shisan_joto_gaku_3pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Uchiwake_kazei_shisan_joto_gaku_3pc = value
                Me.SendPropertyChanged("Uchiwake_kazei_shisan_joto_gaku_3pc")
            End If
        End Set
    End Property

    <Column(Name:="uchiwake_kazei_shisan_joto_gaku_4pc", Storage:="_Uchiwake_kazei_shisan_joto_gaku_4pc", DbType:="Money")>
    Public Property Uchiwake_kazei_shisan_joto_gaku_4pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Uchiwake_kazei_shisan_joto_gaku_4pc
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Uchiwake_kazei_shisan_joto_gaku_4pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Uchiwake_kazei_shisan_joto_gaku_4pc = value
                Me.SendPropertyChanged("Uchiwake_kazei_shisan_joto_gaku_4pc")
            End If
        End Set
    End Property

    <Column(Name:="uchiwake_kazei_shisan_joto_gaku_6p3pc", Storage:="_Uchiwake_kazei_shisan_joto_gaku_6p3pc", DbType:="Money")>
    Public Property Uchiwake_kazei_shisan_joto_gaku_6p3pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Uchiwake_kazei_shisan_joto_gaku_6p3pc
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Uchiwake_kazei_shisan_joto_gaku_6p3pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Uchiwake_kazei_shisan_joto_gaku_6p3pc = value
                Me.SendPropertyChanged("Uchiwake_kazei_shisan_joto_gaku_6p3pc")
            End If
        End Set
    End Property

    <Column(Name:="uchiwake_kazei_shisan_joto_gaku_6p24pc", Storage:="_Uchiwake_kazei_shisan_joto_gaku_6p24pc", DbType:="Money")>
    Public Property Uchiwake_kazei_shisan_joto_gaku_6p24pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Uchiwake_kazei_shisan_joto_gaku_6p24pc
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Uchiwake_kazei_shisan_joto_gaku_6p24pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Uchiwake_kazei_shisan_joto_gaku_6p24pc = value
                Me.SendPropertyChanged("Uchiwake_kazei_shisan_joto_gaku_6p24pc")
            End If
        End Set
    End Property

    <Column(Name:="uchiwake_kazei_shisan_joto_gaku_7p8pc", Storage:="_Uchiwake_kazei_shisan_joto_gaku_7p8pc", DbType:="Money")>
    Public Property Uchiwake_kazei_shisan_joto_gaku_7p8pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Uchiwake_kazei_shisan_joto_gaku_7p8pc
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Uchiwake_kazei_shisan_joto_gaku_7p8pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Uchiwake_kazei_shisan_joto_gaku_7p8pc = value
                Me.SendPropertyChanged("Uchiwake_kazei_shisan_joto_gaku_7p8pc")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This total is neither computed from the breakdown columns nor checked against them; whatever
    ''' is assigned is stored. Callers that fill the breakdowns must set this value themselves to
    ''' keep the two consistent.
    ''' </summary>
    <Column(Name:="goukei_kazei_shisan_joto_gaku", Storage:="_Goukei_kazei_shisan_joto_gaku", DbType:="Money")>
    Public Property Goukei_kazei_shisan_joto_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Goukei_kazei_shisan_joto_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Goukei_kazei_shisan_joto_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Goukei_kazei_shisan_joto_gaku = value
                Me.SendPropertyChanged("Goukei_kazei_shisan_joto_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like the totals above, this amount and the breakdown columns that follow are set one by one.
    ''' A caller updating the breakdown must update this amount too, or the row is saved
    ''' inconsistent.
    ''' </summary>
    <Column(Name:="shohz_kngk", Storage:="_Shohz_kngk", DbType:="Money")>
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

    <Column(Name:="uchwk_shohz_3pc_kngk", Storage:="_Uchwk_shohz_3pc_kngk", DbType:="Money")>
    Public Property Uchwk_shohz_3pc_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Uchwk_shohz_3pc_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Uchwk_shohz_3pc_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Uchwk_shohz_3pc_kngk = value
                Me.SendPropertyChanged("Uchwk_shohz_3pc_kngk")
            End If
        End Set
    End Property

    <Column(Name:="uchwk_shohz_4pc_kngk", Storage:="_Uchwk_shohz_4pc_kngk", DbType:="Money")>
    Public Property Uchwk_shohz_4pc_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Uchwk_shohz_4pc_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Uchwk_shohz_4pc_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Uchwk_shohz_4pc_kngk = value
                Me.SendPropertyChanged("Uchwk_shohz_4pc_kngk")
            End If
        End Set
    End Property

    <Column(Name:="uchiwake_shohi_zei_gaku_6p3pc", Storage:="_Uchiwake_shohi_zei_gaku_6p3pc", DbType:="Money")>
    Public Property Uchiwake_shohi_zei_gaku_6p3pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Uchiwake_shohi_zei_gaku_6p3pc
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Uchiwake_shohi_zei_gaku_6p3pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Uchiwake_shohi_zei_gaku_6p3pc = value
                Me.SendPropertyChanged("Uchiwake_shohi_zei_gaku_6p3pc")
            End If
        End Set
    End Property

    <Column(Name:="uchiwake_shohi_zei_gaku_6p24pc", Storage:="_Uchiwake_shohi_zei_gaku_6p24pc", DbType:="Money")>
    Public Property Uchiwake_shohi_zei_gaku_6p24pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Uchiwake_shohi_zei_gaku_6p24pc
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Uchiwake_shohi_zei_gaku_6p24pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Uchiwake_shohi_zei_gaku_6p24pc = value
                Me.SendPropertyChanged("Uchiwake_shohi_zei_gaku_6p24pc")
            End If
        End Set
    End Property

    <Column(Name:="uchiwake_shohi_zei_gaku_7p8pc", Storage:="_Uchiwake_shohi_zei_gaku_7p8pc", DbType:="Money")>
    Public Property Uchiwake_shohi_zei_gaku_7p8pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Uchiwake_shohi_zei_gaku_7p8pc
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Uchiwake_shohi_zei_gaku_7p8pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Uchiwake_shohi_zei_gaku_7p8pc = value
                Me.SendPropertyChanged("Uchiwake_shohi_zei_gaku_7p8pc")
            End If
        End Set
    End Property

    <Column(Name:="knpt_tik_kngk", Storage:="_Knpt_tik_kngk", DbType:="Money")>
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
    ''' Stored separately from Knpt_tik_kngk. Nothing in the setter relates the two values.
    ''' </summary>
    <Column(Name:="uchiwake_knpt_tik_kngk_uriage_henkan_zei_gaku", Storage:="_Uchiwake_knpt_tik_kngk_uriage_henkan_zei_gaku", DbType:="Money")>
    Public Property Uchiwake_knpt_tik_kngk_uriage_henkan_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Uchiwake_knpt_tik_kngk_uriage_henkan_zei_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Uchiwake_knpt_tik_kngk_uriage_henkan_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Uchiwake_knpt_tik_kngk_uriage_henkan_zei_gaku = value
                Me.SendPropertyChanged("Uchiwake_knpt_tik_kngk_uriage_henkan_zei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This amount and its three breakdown columns below are independent fields. Each can be
    ''' Nothing regardless of the others.
    ''' </summary>
    <Column(Name:="chiho_kazeihyojun_zei_gaku", Storage:="_Chiho_kazeihyojun_zei_gaku", DbType:="Money")>
    Public Property Chiho_kazeihyojun_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Chiho_kazeihyojun_zei_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Chiho_kazeihyojun_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Chiho_kazeihyojun_zei_gaku = value
                Me.SendPropertyChanged("Chiho_kazeihyojun_zei_gaku")
            End If
        End Set
    End Property

    <Column(Name:="uchiwake_chiho_kazeihyojun_zei_gaku_4pc", Storage:="_Uchiwake_chiho_kazeihyojun_zei_gaku_4pc", DbType:="Money")>
    Public Property Uchiwake_chiho_kazeihyojun_zei_gaku_4pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Uchiwake_chiho_kazeihyojun_zei_gaku_4pc
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Uchiwake_chiho_kazeihyojun_zei_gaku_4pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Uchiwake_chiho_kazeihyojun_zei_gaku_4pc = value
                Me.SendPropertyChanged("Uchiwake_chiho_kazeihyojun_zei_gaku_4pc")
            End If
        End Set
    End Property

    <Column(Name:="uchiwake_chiho_kazeihyojun_zei_gaku_6p3pc", Storage:="_Uchiwake_chiho_kazeihyojun_zei_gaku_6p3pc", DbType:="Money")>
    Public Property Uchiwake_chiho_kazeihyojun_zei_gaku_6p3pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Uchiwake_chiho_kazeihyojun_zei_gaku_6p3pc
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Uchiwake_chiho_kazeihyojun_zei_gaku_6p3pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Uchiwake_chiho_kazeihyojun_zei_gaku_6p3pc = value
                Me.SendPropertyChanged("Uchiwake_chiho_kazeihyojun_zei_gaku_6p3pc")
            End If
        End Set
    End Property

    ''' <summary>
    ''' One column covers both suffixes, so the two amounts kept apart in the earlier breakdowns are
    ''' a single combined value here.
    ''' </summary>
    <Column(Name:="uchiwake_chiho_kazeihyojun_zei_gaku_6p24pc_7p8pc", Storage:="_Uchiwake_chiho_kazeihyojun_zei_gaku_6p24pc_7p8pc", DbType:="Money")>
    Public Property Uchiwake_chiho_kazeihyojun_zei_gaku_6p24pc_7p8pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Uchiwake_chiho_kazeihyojun_zei_gaku_6p24pc_7p8pc
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Uchiwake_chiho_kazeihyojun_zei_gaku_6p24pc_7p8pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Uchiwake_chiho_kazeihyojun_zei_gaku_6p24pc_7p8pc = value
                Me.SendPropertyChanged("Uchiwake_chiho_kazeihyojun_zei_gaku_6p24pc_7p8pc")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the WHERE clause LINQ to SQL builds for
    ''' optimistic concurrency on UPDATE and DELETE. Every other column here uses the default check.
    ''' If another session changes only this column between read and submit, the update still
    ''' succeeds. A concurrent change to, say, nozch_mei makes the update match zero rows and raise
    ''' a ChangeConflictException.
    ''' </summary>
    <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Sishksn_date() As System.Nullable(Of Date)
        Get
            Return Me._Sishksn_date
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable(Of Date).Equals relies on DateTime equality, which compares ticks only. Two
            ' values with the same ticks but a different Kind count as equal, and no events fire.
            If (Me._Sishksn_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike the date above, this column is part of the concurrency check, so a concurrent change
    ''' to it makes the submit conflict.
    ''' </summary>
    <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>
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

#Region "INotifyPropertyChanging, INotifyPropertyChanged"
    ''' <summary>
    ''' The DataContext subscribes here once it starts tracking an instance. Instances that are
    ''' never attached usually have no subscribers.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler _
        Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler _
        Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Every setter calls this before storing its value. An override that does not call the base
    ''' method would stop the event, and the tracker would then miss changes.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden backing field Visual Basic generates for the event.
        ' Testing it skips the raise when nobody has subscribed.
        If (Me.PropertyChangingEvent IsNot Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' propertyName is passed as a string literal by each setter and must match the public property
    ''' name exactly, since binding listeners use it to find the property. Renaming a property means
    ''' renaming its literal too.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Me.PropertyChangedEvent IsNot Nothing) Then
            ' A new args object is built for each call, unlike the shared one for
            ' PropertyChanging, because each carries the name of the property that changed.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region
End Class
End Namespace
