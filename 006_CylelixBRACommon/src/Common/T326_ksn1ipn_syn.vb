Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
''' <summary>
''' No Name is given, so LINQ to SQL maps this class to a table named T326_ksn1ipn_syn. Row identity
''' is the pair Kaik_nen_date and Jgynusi_mei. Inserting a second entity with the same pair fails on
''' submit, and within one DataContext a query for the same pair returns the same instance.
''' </summary>
<Table()> _
Public Class T326_ksn1ipn_syn
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One instance serves every Changing event of every entity of this class, which saves an
    ''' allocation per set. It carries nothing but the empty name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Holds the first key value. An Integer defaults to 0, so a new instance whose setter never
    ''' runs is inserted with 0 in that key column, and a second such instance with the same
    ''' Jgynusi_mei collides with it.
    ''' </summary>
    Private _Kaik_nen_date As Integer

    ''' <summary>
    ''' Holds the second key value and starts as Nothing. Its column is NOT NULL, so it must be
    ''' assigned before an insert is submitted.
    ''' </summary>
    Private _Jgynusi_mei As String

    ''' <summary>
    ''' Each Nullable(Of Decimal) field starts as Nothing, which is written as NULL, not 0. VB
    ''' arithmetic with Nothing yields Nothing, so 5 plus an unset amount gives Nothing rather than
    ''' 5. Use GetValueOrDefault where a numeric sum is wanted.
    ''' </summary>
    Private _Urag_kngk As System.Nullable(Of Decimal)

    Private _Kish_tnor_zndk_kngk As System.Nullable(Of Decimal)

    ''' <summary>
    ''' The Storage strings in the Column attributes name these fields as text. Renaming a field
    ''' without editing its attribute leaves LINQ to SQL unable to map that column.
    ''' </summary>
    Private _Shir_kngk As System.Nullable(Of Decimal)

    Private _Kimz_tnor_zndk_kngk As System.Nullable(Of Decimal)

    Private _Soz_kok_kngk As System.Nullable(Of Decimal)

    Private _Nzkr_unch_kngk As System.Nullable(Of Decimal)

    Private _Suid_knets_kngk As System.Nullable(Of Decimal)

    Private _Ryoh_kots_kngk As System.Nullable(Of Decimal)

    Private _Tsshn_kngk As System.Nullable(Of Decimal)

    Private _Kok_send_kngk As System.Nullable(Of Decimal)

    Private _Setti_kosi_kngk As System.Nullable(Of Decimal)

    Private _Sonpo_kngk As System.Nullable(Of Decimal)

    Private _Shzn_kngk As System.Nullable(Of Decimal)

    Private _Shmo_kngk As System.Nullable(Of Decimal)

    Private _Gnk_shkyk_kngk As System.Nullable(Of Decimal)

    Private _Fkr_kose_kngk As System.Nullable(Of Decimal)

    Private _Kyr_chng_kngk As System.Nullable(Of Decimal)

    Private _Gich_koch_kngk As System.Nullable(Of Decimal)

    Private _Rish_wrbk_kngk As System.Nullable(Of Decimal)

    Private _Jidi_ychn_kngk As System.Nullable(Of Decimal)

    Private _Ksdr_kngk As System.Nullable(Of Decimal)

    ''' <summary>
    ''' _Keh1_kngk through _Keh6_kngk are six separate fields and columns rather than an array, so
    ''' code that walks them must name each one.
    ''' </summary>
    Private _Keh1_kngk As System.Nullable(Of Decimal)

    Private _Keh2_kngk As System.Nullable(Of Decimal)

    Private _Keh3_kngk As System.Nullable(Of Decimal)

    Private _Keh4_kngk As System.Nullable(Of Decimal)

    Private _Keh5_kngk As System.Nullable(Of Decimal)

    Private _Keh6_kngk As System.Nullable(Of Decimal)

    ''' <summary>
    ''' This is the last of the leading amount fields. Every field from _Urag_kngk to here maps to a
    ''' nullable Money column.
    ''' </summary>
    Private _Zapi_kngk As System.Nullable(Of Decimal)

    ''' <summary>
    ''' The code and level-name strings start as Nothing and their columns allow NULL. An unset code
    ''' is therefore stored as NULL and reads back as Nothing, without padding.
    ''' </summary>
    Private _Kmk1_cd As String

    Private _Hjkmk1_cd As String

    ''' <summary>
    ''' The fields repeat in groups of three (code, Hjkmk code and level name) for the numbers 1 to
    ''' 6. Each group maps to its own columns, and nothing ties one group to another.
    ''' </summary>
    Private _Kmk1_lvl_mei As String

    Private _Kmk2_cd As String

    Private _Hjkmk2_cd As String

    Private _Kmk2_lvl_mei As String

    Private _Kmk3_cd As String

    Private _Hjkmk3_cd As String

    Private _Kmk3_lvl_mei As String

    Private _Kmk4_cd As String

    Private _Hjkmk4_cd As String

    Private _Kmk4_lvl_mei As String

    Private _Kmk5_cd As String

    Private _Hjkmk5_cd As String

    Private _Kmk5_lvl_mei As String

    Private _Kmk6_cd As String

    Private _Hjkmk6_cd As String

    Private _Kmk6_lvl_mei As String

    ''' <summary>
    ''' These three amount fields sit after the code groups but are mapped like the other Money
    ''' amounts: nullable and included in the concurrency check.
    ''' </summary>
    Private _Uraggnk_sshhk_gnk_kngk As System.Nullable(Of Decimal)

    Private _Keh_kei_kngk As System.Nullable(Of Decimal)

    Private _Urag_keh_sshhk_kngk As System.Nullable(Of Decimal)

    ''' <summary>
    ''' This maps to a SQL Server datetime column, which accepts only dates from the year 1753 on
    ''' and rounds time to steps of .000, .003 or .007 seconds. A value read back can therefore
    ''' differ in its milliseconds from the value that was set.
    ''' </summary>
    Private _Sishksn_date As System.Nullable(Of DateTime)

    ''' <summary>
    ''' Starts as Nothing and is stored as NULL until it is assigned.
    ''' </summary>
    Private _Sishksnusr_mei As String

#Region " データ項目の定義 "

    ''' <summary>
    ''' This is the first half of the composite key, so each row is one year paired with one
    ''' Jgynusi_mei. LINQ to SQL refuses a changed key member of an attached entity when changes are
    ''' submitted, so moving a row to another year means deleting it and inserting a new one.
    ''' </summary>
    <Column(Name:="kaik_nen_date", Storage:="_Kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=true)> _
    Public Property Kaik_nen_date() As Integer
        Get
            ' Returns the field with no database access, so the value is whatever the last load or
            ' assignment left there.
            Return Me._Kaik_nen_date
        End Get
        Set(ByVal value As Integer)
            ' An equal year raises no events, so assigning the current value leaves the entity
            ' unmodified.
            If ((Me._Kaik_nen_date = value)  _
                        = false) Then
                ' PropertyChanging must be raised before the field is written. LINQ to SQL copies
                ' the entity's original values when it hears this event, so writing first would
                ' leave the tracker without the old value and the edit could go unsaved. The same
                ' order holds in every setter below.
                Me.SendPropertyChanging
                ' The field is written between the two events, so a Changing handler still reads
                ' the old value through the getter and a Changed handler reads the new one.
                Me._Kaik_nen_date = value
                ' The string must equal the property name exactly. Binding listeners re-read the
                ' property named here, so a misspelling leaves them showing the old value.
                Me.SendPropertyChanged("Kaik_nen_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the second half of the key. CanBeNull false means Nothing must be replaced before
    ''' submit, and the server refuses values longer than 24 characters.
    ''' </summary>
    <Column(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)> _
    Public Property Jgynusi_mei() As String
        Get
            ' Returns Nothing on a new instance until the key is assigned.
            Return Me._Jgynusi_mei
        End Get
        Set(ByVal value As String)
            ' String.Equals here is ordinal and case sensitive and accepts Nothing on either side.
            ' "abc" to "ABC" counts as a change, and so does Nothing to "".
            If (String.Equals(Me._Jgynusi_mei, value) = false) Then
                Me.SendPropertyChanging
                ' The comparison above counts trailing spaces, so "X" and "X " differ in memory.
                ' SQL Server compares strings ignoring trailing spaces, so two keys that differ
                ' only that way collide in the table.
                Me._Jgynusi_mei = value
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' LINQ to SQL writes the Storage field directly when rows are loaded, so loading raises no
    ''' events and marks nothing modified. A Money column keeps at most four decimal places and
    ''' holds values within about plus or minus 922 trillion. Amounts outside that range fail on
    ''' submit.
    ''' </summary>
    <Column(Name:="urag_kngk", Storage:="_Urag_kngk", DbType:="Money")> _
    Public Property Urag_kngk() As System.Nullable(Of Decimal)
        Get
            ' Nothing here means the column is NULL in the row. That is distinct from 0, both for
            ' the setter's comparison and in the database.
            Return Me._Urag_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable Equals treats Nothing as equal only to Nothing, so going from Nothing to 0
            ' is a change and raises both events. Decimal equality ignores scale: with 1.5 stored,
            ' setting 1.50 counts as no change, and the stored value keeps its scale.
            If (Me._Urag_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Urag_kngk = value
                Me.SendPropertyChanged("Urag_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck is left at its default, so the original value of this column joins the WHERE
    ''' clause of each UPDATE, matched with IS NULL when the original was Nothing. The row is
    ''' updated only if the column still holds what was read.
    ''' </summary>
    <Column(Name:="kish_tnor_zndk_kngk", Storage:="_Kish_tnor_zndk_kngk", DbType:="Money")> _
    Public Property Kish_tnor_zndk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kish_tnor_zndk_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' The setter accepts any sign, so a negative amount such as -250 is stored as given;
            ' nothing in this class validates amounts.
            If (Me._Kish_tnor_zndk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kish_tnor_zndk_kngk = value
                Me.SendPropertyChanged("Kish_tnor_zndk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' No range check runs in the setter. An amount larger than a Money column can hold is accepted
    ''' into the entity and only rejected when SubmitChanges sends it.
    ''' </summary>
    <Column(Name:="shir_kngk", Storage:="_Shir_kngk", DbType:="Money")> _
    Public Property Shir_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shir_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Two edits in a row, 100 to 200 and then 200 to 300, raise two pairs of events. LINQ
            ' to SQL still keeps the originally loaded 100 for its concurrency comparison at
            ' submit.
            If (Me._Shir_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shir_kngk = value
                Me.SendPropertyChanged("Shir_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kimz_tnor_zndk_kngk", Storage:="_Kimz_tnor_zndk_kngk", DbType:="Money")> _
    Public Property Kimz_tnor_zndk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kimz_tnor_zndk_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kimz_tnor_zndk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kimz_tnor_zndk_kngk = value
                Me.SendPropertyChanged("Kimz_tnor_zndk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Assigning Nothing clears the amount to NULL; no code in this class turns Nothing into 0.
    ''' </summary>
    <Column(Name:="soz_kok_kngk", Storage:="_Soz_kok_kngk", DbType:="Money")> _
    Public Property Soz_kok_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Soz_kok_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Soz_kok_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Soz_kok_kngk = value
                Me.SendPropertyChanged("Soz_kok_kngk")
            End If
        End Set
    End Property

    <Column(Name:="nzkr_unch_kngk", Storage:="_Nzkr_unch_kngk", DbType:="Money")> _
    Public Property Nzkr_unch_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Nzkr_unch_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Nzkr_unch_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nzkr_unch_kngk = value
                Me.SendPropertyChanged("Nzkr_unch_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A NULL column loads as Nothing, so reading .Value on this property then throws
    ''' InvalidOperationException, while GetValueOrDefault returns 0 instead.
    ''' </summary>
    <Column(Name:="suid_knets_kngk", Storage:="_Suid_knets_kngk", DbType:="Money")> _
    Public Property Suid_knets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Suid_knets_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Suid_knets_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Suid_knets_kngk = value
                Me.SendPropertyChanged("Suid_knets_kngk")
            End If
        End Set
    End Property

    <Column(Name:="ryoh_kots_kngk", Storage:="_Ryoh_kots_kngk", DbType:="Money")> _
    Public Property Ryoh_kots_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ryoh_kots_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Ryoh_kots_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ryoh_kots_kngk = value
                Me.SendPropertyChanged("Ryoh_kots_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' In VB, comparing Nothing with = yields Nothing, which If treats as False. So If Tsshn_kngk =
    ''' 0 Then skips a NULL amount as well as nonzero ones.
    ''' </summary>
    <Column(Name:="tsshn_kngk", Storage:="_Tsshn_kngk", DbType:="Money")> _
    Public Property Tsshn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tsshn_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Tsshn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tsshn_kngk = value
                Me.SendPropertyChanged("Tsshn_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kok_send_kngk", Storage:="_Kok_send_kngk", DbType:="Money")> _
    Public Property Kok_send_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kok_send_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kok_send_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kok_send_kngk = value
                Me.SendPropertyChanged("Kok_send_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setters are the only place the change events are raised. Code in this class that assigns
    ''' an underscore field directly changes the value without telling LINQ to SQL, and if no setter
    ''' raised Changing on that entity, the change is not saved.
    ''' </summary>
    <Column(Name:="setti_kosi_kngk", Storage:="_Setti_kosi_kngk", DbType:="Money")> _
    Public Property Setti_kosi_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Setti_kosi_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Setti_kosi_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Setti_kosi_kngk = value
                Me.SendPropertyChanged("Setti_kosi_kngk")
            End If
        End Set
    End Property

    <Column(Name:="sonpo_kngk", Storage:="_Sonpo_kngk", DbType:="Money")> _
    Public Property Sonpo_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Sonpo_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Sonpo_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Sonpo_kngk = value
                Me.SendPropertyChanged("Sonpo_kngk")
            End If
        End Set
    End Property

    <Column(Name:="shzn_kngk", Storage:="_Shzn_kngk", DbType:="Money")> _
    Public Property Shzn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shzn_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Shzn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shzn_kngk = value
                Me.SendPropertyChanged("Shzn_kngk")
            End If
        End Set
    End Property

    <Column(Name:="shmo_kngk", Storage:="_Shmo_kngk", DbType:="Money")> _
    Public Property Shmo_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shmo_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Shmo_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shmo_kngk = value
                Me.SendPropertyChanged("Shmo_kngk")
            End If
        End Set
    End Property

    <Column(Name:="gnk_shkyk_kngk", Storage:="_Gnk_shkyk_kngk", DbType:="Money")> _
    Public Property Gnk_shkyk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gnk_shkyk_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Gnk_shkyk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gnk_shkyk_kngk = value
                Me.SendPropertyChanged("Gnk_shkyk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="fkr_kose_kngk", Storage:="_Fkr_kose_kngk", DbType:="Money")> _
    Public Property Fkr_kose_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fkr_kose_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Fkr_kose_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Fkr_kose_kngk = value
                Me.SendPropertyChanged("Fkr_kose_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kyr_chng_kngk", Storage:="_Kyr_chng_kngk", DbType:="Money")> _
    Public Property Kyr_chng_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kyr_chng_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kyr_chng_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kyr_chng_kngk = value
                Me.SendPropertyChanged("Kyr_chng_kngk")
            End If
        End Set
    End Property

    <Column(Name:="gich_koch_kngk", Storage:="_Gich_koch_kngk", DbType:="Money")> _
    Public Property Gich_koch_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gich_koch_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Gich_koch_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gich_koch_kngk = value
                Me.SendPropertyChanged("Gich_koch_kngk")
            End If
        End Set
    End Property

    <Column(Name:="rish_wrbk_kngk", Storage:="_Rish_wrbk_kngk", DbType:="Money")> _
    Public Property Rish_wrbk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Rish_wrbk_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Rish_wrbk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Rish_wrbk_kngk = value
                Me.SendPropertyChanged("Rish_wrbk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="jidi_ychn_kngk", Storage:="_Jidi_ychn_kngk", DbType:="Money")> _
    Public Property Jidi_ychn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Jidi_ychn_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Jidi_ychn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jidi_ychn_kngk = value
                Me.SendPropertyChanged("Jidi_ychn_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' From Ksdr_kngk through Zapi_kngk the same nullable Money mapping holds, so any of them can
    ''' be left unset when a row is inserted.
    ''' </summary>
    <Column(Name:="ksdr_kngk", Storage:="_Ksdr_kngk", DbType:="Money")> _
    Public Property Ksdr_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ksdr_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Ksdr_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ksdr_kngk = value
                Me.SendPropertyChanged("Ksdr_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Keh1_kngk to Keh6_kngk share one pattern but are separate properties. Code that totals them
    ''' must read each one by name and handle Nothing in each.
    ''' </summary>
    <Column(Name:="keh1_kngk", Storage:="_Keh1_kngk", DbType:="Money")> _
    Public Property Keh1_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Keh1_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Keh1_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Keh1_kngk = value
                Me.SendPropertyChanged("Keh1_kngk")
            End If
        End Set
    End Property

    <Column(Name:="keh2_kngk", Storage:="_Keh2_kngk", DbType:="Money")> _
    Public Property Keh2_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Keh2_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Keh2_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Keh2_kngk = value
                Me.SendPropertyChanged("Keh2_kngk")
            End If
        End Set
    End Property

    <Column(Name:="keh3_kngk", Storage:="_Keh3_kngk", DbType:="Money")> _
    Public Property Keh3_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Keh3_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Keh3_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Keh3_kngk = value
                Me.SendPropertyChanged("Keh3_kngk")
            End If
        End Set
    End Property

    <Column(Name:="keh4_kngk", Storage:="_Keh4_kngk", DbType:="Money")> _
    Public Property Keh4_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Keh4_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Keh4_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Keh4_kngk = value
                Me.SendPropertyChanged("Keh4_kngk")
            End If
        End Set
    End Property

    <Column(Name:="keh5_kngk", Storage:="_Keh5_kngk", DbType:="Money")> _
    Public Property Keh5_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Keh5_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Keh5_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Keh5_kngk = value
                Me.SendPropertyChanged("Keh5_kngk")
            End If
        End Set
    End Property

    <Column(Name:="keh6_kngk", Storage:="_Keh6_kngk", DbType:="Money")> _
    Public Property Keh6_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Keh6_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Keh6_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Keh6_kngk = value
                Me.SendPropertyChanged("Keh6_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' LINQ to SQL lists every mapped column in its INSERT, so an unset amount here or above is
    ''' sent as NULL, and a database default for the column would not apply.
    ''' </summary>
    <Column(Name:="zapi_kngk", Storage:="_Zapi_kngk", DbType:="Money")> _
    Public Property Zapi_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Zapi_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Zapi_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Zapi_kngk = value
                Me.SendPropertyChanged("Zapi_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(3) is fixed length, and the database pads shorter codes with spaces to three
    ''' characters. A code read back as "A  " is not String.Equals to "A", so setting "A" marks the
    ''' entity modified.
    ''' </summary>
    <Column(Name:="kmk1_cd", Storage:="_Kmk1_cd", DbType:="NChar(3)")> _
    Public Property Kmk1_cd() As String
        Get
            Return Me._Kmk1_cd
        End Get
        Set(ByVal value As String)
            ' Setting "A" over a loaded "A  " sends an UPDATE for this column, and the server pads
            ' "A" back to "A  ". The stored value ends up the same, although the statement still
            ' runs.
            If (String.Equals(Me._Kmk1_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk1_cd = value
                Me.SendPropertyChanged("Kmk1_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is also padded to three characters on storage, so compare trimmed values when matching
    ''' it against shorter codes.
    ''' </summary>
    <Column(Name:="hjkmk1_cd", Storage:="_Hjkmk1_cd", DbType:="NChar(3)")> _
    Public Property Hjkmk1_cd() As String
        Get
            Return Me._Hjkmk1_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Hjkmk1_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Hjkmk1_cd = value
                Me.SendPropertyChanged("Hjkmk1_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The server refuses level names longer than 12 characters on submit.
    ''' </summary>
    <Column(Name:="kmk1_lvl_mei", Storage:="_Kmk1_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk1_lvl_mei() As String
        Get
            Return Me._Kmk1_lvl_mei
        End Get
        Set(ByVal value As String)
            ' Nothing and "" are stored differently: Nothing as NULL and "" as an empty string,
            ' since NVarChar keeps exactly what it is given without padding.
            If (String.Equals(Me._Kmk1_lvl_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk1_lvl_mei = value
                Me.SendPropertyChanged("Kmk1_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This has the same NChar(3) padding as Kmk1_cd. The code, Hjkmk code and level name of one
    ''' group are set independently, so nothing keeps them consistent with one another.
    ''' </summary>
    <Column(Name:="kmk2_cd", Storage:="_Kmk2_cd", DbType:="NChar(3)")> _
    Public Property Kmk2_cd() As String
        Get
            Return Me._Kmk2_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kmk2_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk2_cd = value
                Me.SendPropertyChanged("Kmk2_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Inside a LINQ to SQL query the comparison runs in SQL Server, which ignores trailing spaces,
    ''' so a filter on Hjkmk2_cd equal to "A" matches a stored "A  " there. String.Equals in memory
    ''' does not match them.
    ''' </summary>
    <Column(Name:="hjkmk2_cd", Storage:="_Hjkmk2_cd", DbType:="NChar(3)")> _
    Public Property Hjkmk2_cd() As String
        Get
            Return Me._Hjkmk2_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Hjkmk2_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Hjkmk2_cd = value
                Me.SendPropertyChanged("Hjkmk2_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like Kmk1_lvl_mei this is NVarChar(12) and allows NULL, so a group can carry a code with no
    ''' level name.
    ''' </summary>
    <Column(Name:="kmk2_lvl_mei", Storage:="_Kmk2_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk2_lvl_mei() As String
        Get
            Return Me._Kmk2_lvl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kmk2_lvl_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk2_lvl_mei = value
                Me.SendPropertyChanged("Kmk2_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Group 3 repeats the mapping of groups 1 and 2 with its own three columns.
    ''' </summary>
    <Column(Name:="kmk3_cd", Storage:="_Kmk3_cd", DbType:="NChar(3)")> _
    Public Property Kmk3_cd() As String
        Get
            Return Me._Kmk3_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kmk3_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk3_cd = value
                Me.SendPropertyChanged("Kmk3_cd")
            End If
        End Set
    End Property

    <Column(Name:="hjkmk3_cd", Storage:="_Hjkmk3_cd", DbType:="NChar(3)")> _
    Public Property Hjkmk3_cd() As String
        Get
            Return Me._Hjkmk3_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Hjkmk3_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Hjkmk3_cd = value
                Me.SendPropertyChanged("Hjkmk3_cd")
            End If
        End Set
    End Property

    <Column(Name:="kmk3_lvl_mei", Storage:="_Kmk3_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk3_lvl_mei() As String
        Get
            Return Me._Kmk3_lvl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kmk3_lvl_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk3_lvl_mei = value
                Me.SendPropertyChanged("Kmk3_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Groups 4 to 6 follow the same three-column pattern. A change to one code raises events for
    ''' that property only, never for its sibling level name.
    ''' </summary>
    <Column(Name:="kmk4_cd", Storage:="_Kmk4_cd", DbType:="NChar(3)")> _
    Public Property Kmk4_cd() As String
        Get
            Return Me._Kmk4_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kmk4_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk4_cd = value
                Me.SendPropertyChanged("Kmk4_cd")
            End If
        End Set
    End Property

    <Column(Name:="hjkmk4_cd", Storage:="_Hjkmk4_cd", DbType:="NChar(3)")> _
    Public Property Hjkmk4_cd() As String
        Get
            Return Me._Hjkmk4_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Hjkmk4_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Hjkmk4_cd = value
                Me.SendPropertyChanged("Hjkmk4_cd")
            End If
        End Set
    End Property

    <Column(Name:="kmk4_lvl_mei", Storage:="_Kmk4_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk4_lvl_mei() As String
        Get
            Return Me._Kmk4_lvl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kmk4_lvl_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk4_lvl_mei = value
                Me.SendPropertyChanged("Kmk4_lvl_mei")
            End If
        End Set
    End Property

    <Column(Name:="kmk5_cd", Storage:="_Kmk5_cd", DbType:="NChar(3)")> _
    Public Property Kmk5_cd() As String
        Get
            Return Me._Kmk5_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kmk5_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk5_cd = value
                Me.SendPropertyChanged("Kmk5_cd")
            End If
        End Set
    End Property

    <Column(Name:="hjkmk5_cd", Storage:="_Hjkmk5_cd", DbType:="NChar(3)")> _
    Public Property Hjkmk5_cd() As String
        Get
            Return Me._Hjkmk5_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Hjkmk5_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Hjkmk5_cd = value
                Me.SendPropertyChanged("Hjkmk5_cd")
            End If
        End Set
    End Property

    <Column(Name:="kmk5_lvl_mei", Storage:="_Kmk5_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk5_lvl_mei() As String
        Get
            Return Me._Kmk5_lvl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kmk5_lvl_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk5_lvl_mei = value
                Me.SendPropertyChanged("Kmk5_lvl_mei")
            End If
        End Set
    End Property

    <Column(Name:="kmk6_cd", Storage:="_Kmk6_cd", DbType:="NChar(3)")> _
    Public Property Kmk6_cd() As String
        Get
            Return Me._Kmk6_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kmk6_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk6_cd = value
                Me.SendPropertyChanged("Kmk6_cd")
            End If
        End Set
    End Property

    <Column(Name:="hjkmk6_cd", Storage:="_Hjkmk6_cd", DbType:="NChar(3)")> _
    Public Property Hjkmk6_cd() As String
        Get
            Return Me._Hjkmk6_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Hjkmk6_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Hjkmk6_cd = value
                Me.SendPropertyChanged("Hjkmk6_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the last of the level names; like the others it is NVarChar(12) and nullable.
    ''' </summary>
    <Column(Name:="kmk6_lvl_mei", Storage:="_Kmk6_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk6_lvl_mei() As String
        Get
            Return Me._Kmk6_lvl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kmk6_lvl_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk6_lvl_mei = value
                Me.SendPropertyChanged("Kmk6_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This and the next two totals are stored exactly as given. Nothing in this class recomputes
    ''' them when the amounts above change, so they must be set again after those amounts are
    ''' edited.
    ''' </summary>
    <Column(Name:="uraggnk_sshhk_gnk_kngk", Storage:="_Uraggnk_sshhk_gnk_kngk", DbType:="Money")> _
    Public Property Uraggnk_sshhk_gnk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Uraggnk_sshhk_gnk_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Uraggnk_sshhk_gnk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Uraggnk_sshhk_gnk_kngk = value
                Me.SendPropertyChanged("Uraggnk_sshhk_gnk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Example: with two amounts of 100 and 50 and a total of 150 stored, changing one amount to 70
    ''' leaves 150 here until this property is assigned 120.
    ''' </summary>
    <Column(Name:="keh_kei_kngk", Storage:="_Keh_kei_kngk", DbType:="Money")> _
    Public Property Keh_kei_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Keh_kei_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Keh_kei_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Keh_kei_kngk = value
                Me.SendPropertyChanged("Keh_kei_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the last of the three stored totals. Its original value also goes into the UPDATE's
    ''' WHERE clause, so a total rewritten elsewhere since the read makes this entity's update
    ''' conflict.
    ''' </summary>
    <Column(Name:="urag_keh_sshhk_kngk", Storage:="_Urag_keh_sshhk_kngk", DbType:="Money")> _
    Public Property Urag_keh_sshhk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Urag_keh_sshhk_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Urag_keh_sshhk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Urag_keh_sshhk_kngk = value
                Me.SendPropertyChanged("Urag_keh_sshhk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves this stamp out of the optimistic concurrency check, while every
    ''' other column here keeps the default check. An update still succeeds when only this stamp
    ''' changed in the row since it was read. A change to any other column since the read makes
    ''' SubmitChanges raise a ChangeConflictException.
    ''' </summary>
    <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property Sishksn_date() As System.Nullable(Of DateTime)
        Get
            ' Returns Nothing when the column is NULL.
            Return Me._Sishksn_date
        End Get
        Set(ByVal value As System.Nullable(Of DateTime))
            ' Equals compares full tick values, so DateTime.Now taken twice within one second
            ' still counts as a change. After a reload, the datetime rounding can also make a
            ' reassigned value differ.
            If (Me._Sishksn_date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The server refuses names longer than 40 characters. Unlike Sishksn_date, this column takes
    ''' part in the concurrency check.
    ''' </summary>
    <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")> _
    Public Property Sishksnusr_mei() As String
        Get
            ' Neither this name nor Sishksn_date is filled in anywhere in this class; callers set
            ' both before submit when they are to change.
            Return Me._Sishksnusr_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Sishksnusr_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property

#End Region

    ''' <summary>
    ''' LINQ to SQL subscribes here to track edits. With no subscriber, the setters only store the
    ''' value.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Listeners such as data bindings get one event per actual change, with the exact property
    ''' name. LINQ to SQL change tracking works through PropertyChanging instead.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' This sends one shared argument with an empty property name, so listeners learn only that
    ''' this entity is about to change, not which member. An override must still raise the event, or
    ''' the entity's edits stop being tracked.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the delegate field VB creates behind the event. It is Nothing
        ' until a handler is attached, as on an entity made with New and not yet attached to a
        ' DataContext.
        If (Not (Me.PropertyChangingEvent Is Nothing)) Then
            ' Passing Me as sender lets one handler serve many entities. Because the args are
            ' shared and nameless, handlers must not read PropertyName to learn what changed.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' This is raised after the field holds the new value and carries the exact property name. An
    ''' override that drops the base call leaves bound listeners showing stale values.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' This tests the hidden PropertyChangedEvent field in the same way, so no args object is
        ' created when nobody listens.
        If (Not (Me.PropertyChangedEvent Is Nothing)) Then
            ' A new args object is built on each call because each one carries a different name,
            ' unlike the single shared Changing argument.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
End Namespace
