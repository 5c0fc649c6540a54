' Maps one row of a database table to an object that LINQ to SQL can load, track and save, with
' each public property bound to a column through the Column attribute on it. Every setter follows
' the same path: it compares the incoming value with the backing field and, only when they differ,
' raises PropertyChanging, writes the field, then raises PropertyChanged through the two protected
' helpers at the end of the class. Because the class implements INotifyPropertyChanging, a
' tracking DataContext can wait for the first changing notification before it snapshots the
' original values, so the changing call must stay ahead of the assignment in each setter. The row
' is identified by a composite key of an integer and a string, and the other columns are nullable
' money amounts, short text, one byte, a datetime and a fixed-length two-character code.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
''' <summary>
''' The attribute gives no Name, so LINQ to SQL takes the table name from the class name; renaming
''' the class changes the table the queries target unless a Name is added here.
''' </summary>
<Table()>
Public Class T210_snkb3fhy
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    ''' <summary>
    ''' A single shared instance is reused for every PropertyChanging raise on every object of this
    ''' class, because the arguments carry no data of their own; the empty property name means a
    ''' listener cannot tell which member is about to change, only that one is.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Backing field for the integer half of the composite key; a freshly constructed object holds
    ''' 0 here until the setter or the LINQ to SQL materializer fills it.
    ''' </summary>
    Private _Kaik_nend As Integer

    ''' <summary>
    ''' String half of the composite key; it starts as Nothing, and the column is NOT NULL, so it
    ''' must be assigned before an insert is submitted.
    ''' </summary>
    Private _Jgynusi_mei As String

    ''' <summary>
    ''' Maps to TinyInt, so any stored value lies in 0 to 255, and Nothing stands for a database
    ''' NULL rather than for 0.
    ''' </summary>
    Private _Jush_kbn As Nullable(Of Byte)

    ''' <summary>
    ''' Nullable text column limited to 30 characters; a longer string is not trimmed here, and the
    ''' length limit is only checked by the database when changes are submitted.
    ''' </summary>
    Private _Jush_jdn_mei As String

    Private _Jush_kdn_mei As String

    ''' <summary>
    ''' Nullable text column of at most 24 characters, stored as Nothing when the database value is
    ''' NULL.
    ''' </summary>
    Private _Shme_kana As String

    Private _Shme_mei As String

    ''' <summary>
    ''' Maps to a fixed-length NChar(2) NOT NULL column; SQL Server pads a shorter value with a
    ''' space, so writing "A" and reading it back yields "A " and a later compare against "A" counts
    ''' as a change.
    ''' </summary>
    Private _Kaik_nend_wrk As String

    ''' <summary>
    ''' First of the many Money columns; each uses Nullable(Of Decimal) so a NULL amount stays
    ''' distinct from 0, and the Money type keeps four decimal places, so a Decimal with more places
    ''' is rounded on save.
    ''' </summary>
    Private _Kbsk_jotshtk_kngk As Nullable(Of Decimal)

    Private _Jojokbsk_jotsnshts_kngk As Nullable(Of Decimal)

    ''' <summary>
    ''' Money amounts from here on share one pattern: Nothing maps to NULL, and a Decimal outside
    ''' the Money range of roughly plus or minus 922 trillion makes the save fail in the database
    ''' rather than in this class.
    ''' </summary>
    Private _Hnnn_snektsn_mae_jojokbsk_jotsnshts_kngk As Nullable(Of Decimal)

    Private _Bnrkz_hito_shtkshzr_bsh1_mei As String

    Private _Bnrkz_hito_shny1_kngk As Nullable(Of Decimal)

    Private _Bnrkz_hito_fsirsh1_kngk As Nullable(Of Decimal)

    Private _Bnrkz_hito_shtkshzr_bsh2_mei As String

    Private _Bnrkz_hito_shny2_kngk As Nullable(Of Decimal)

    Private _Bnrkz_hito_fsirsh2_kngk As Nullable(Of Decimal)

    Private _Bnrkz_hito_shtkshzr_bsh3_mei As String

    Private _Bnrkz_hito_shny3_kngk As Nullable(Of Decimal)

    Private _Bnrkz_hito_fsirsh3_kngk As Nullable(Of Decimal)

    Private _Bnrkz_hito_shtkshzr_bsh4_mei As String

    Private _Bnrkz_hito_shny4_kngk As Nullable(Of Decimal)

    Private _Bnrkz_hito_fsirsh4_kngk As Nullable(Of Decimal)

    Private _Bnrkz_hito_shtkshzr_bsh5_mei As String

    Private _Bnrkz_hito_shny5_kngk As Nullable(Of Decimal)

    Private _Bnrkz_hito_fsirsh5_kngk As Nullable(Of Decimal)

    ''' <summary>
    ''' Two further Money columns that differ only by the letters a and b in their names and sit
    ''' outside the five numbered groups.
    ''' </summary>
    Private _Bnrkz_hito_shtk_a_kngk As Nullable(Of Decimal)

    Private _Bnrkz_hito_shtk_b_kngk As Nullable(Of Decimal)

    Private _Hnnn_snektsn_mae_bnrkz_hito_shtk_kngk As Nullable(Of Decimal)

    Private _Hnnn_snektsn_go_jojokbsk_jotsnshts_kngk As Nullable(Of Decimal)

    Private _Hnnn_snektsn_go_hito_shtk_kngk As Nullable(Of Decimal)

    Private _Znnn_krks_jojokbsk_jotsnshts_3nenA_kngk As Nullable(Of Decimal)

    Private _Hnnn_sshk_jojokbsk_jotsnshts_3nenD_kbsk_kngk As Nullable(Of Decimal)

    Private _Hnnn_sshk_jojokbsk_jotsnshts_3nenE_hito_kngk As Nullable(Of Decimal)

    Private _Znnn_krks_jojokbsk_jotsnshts_2nenB_kngk As Nullable(Of Decimal)

    Private _Hnnn_sshk_jojokbsk_jotsnshts_2nenF_kbsk_kngk As Nullable(Of Decimal)

    Private _Hnnn_sshk_jojokbsk_jotsnshts_2nenG_hito_kngk As Nullable(Of Decimal)

    Private _Hnnn_sshknai_jojokbsk_jotsnshts_2nen_kngk As Nullable(Of Decimal)

    Private _Znnn_krks_jojokbsk_jotsnshts_2nenC_kngk As Nullable(Of Decimal)

    Private _Hnnn_sshk_jojokbsk_jotsnshts_1nenH_kbsk_kngk As Nullable(Of Decimal)

    Private _Hnnn_sshk_jojokbsk_jotsnshts_1nenI_hito_kngk As Nullable(Of Decimal)

    Private _Hnnn_sshknai_jojokbsk_jotsnshts_1nen_kngk As Nullable(Of Decimal)

    Private _Hnnn_sshk_jojokbsk_jotsnshts_gk_kngk As Nullable(Of Decimal)

    Private _Hnnn_sshk_jojokbsk_jotsnshts_gk_hito_kngk As Nullable(Of Decimal)

    Private _Yknn_krks_jojokbsk_jotsnshts_gk_kngk As Nullable(Of Decimal)

    Private _Znnn_krks_jojokbsk_jotsnshts_kojg_bnrkz_shtk_kngk As Nullable(Of Decimal)

    ''' <summary>
    ''' Nullable datetime for a row-level timestamp; it is the only column that opts out of the
    ''' update check, as its attribute shows.
    ''' </summary>
    Private _Sishksn_date As Nullable(Of Date)

    ''' <summary>
    ''' Nullable text column of up to 40 characters that sits next to the timestamp column in the
    ''' mapping.
    ''' </summary>
    Private _Sishksnusr_mei As String

    ''' <summary>
    ''' VB creates a hidden PropertyChangingEvent field for this event, which is what
    ''' SendPropertyChanging tests for Nothing before raising it.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' The matching hidden PropertyChangedEvent field is tested the same way in
    ''' SendPropertyChanged; handlers are attached per instance, so each object notifies only its
    ''' own listeners.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Storage names the private field, so LINQ to SQL writes loaded values straight into it and
    ''' bypasses this setter; materializing a row therefore raises neither event, and only later
    ''' assignments do.
    ''' </summary>
    <Column(Name:="kaik_nend", Storage:="_Kaik_nend", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property Kaik_nend As Integer
        Get
            Return Me._Kaik_nend
        End Get
        Set(value As Integer)
            ' Integer compare on a key member; LINQ to SQL does not let a tracked entity change
            ' its identity members, so a different value here should only be set on an object not
            ' yet attached to a context.
            If Me._Kaik_nend <> value Then
                ' Raised before the field changes so a listener that reads the object at this
                ' point still sees the old value; moving it below the assignment would hand the
                ' tracker the new value as the original.
                Me.SendPropertyChanging()
                Me._Kaik_nend = value
                ' The name is a string literal and has to match the property name exactly; after a
                ' rename, binding listeners that filter on the name would stop refreshing.
                Me.SendPropertyChanged("Kaik_nend")
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull False marks this string key as never NULL, matching the NOT NULL in the DbType.
    ''' </summary>
    <Column(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property Jgynusi_mei As String
        Get
            Return Me._Jgynusi_mei
        End Get
        Set(value As String)
            ' The shared String.Equals accepts Nothing on either side, so moving from Nothing to a
            ' value or back counts as a change without an exception; the compare is ordinal and
            ' case-sensitive, so "abc" to "ABC" raises both events even where the database
            ' collation would treat them as equal.
            If Not String.Equals(Me._Jgynusi_mei, value) Then
                Me.SendPropertyChanging()
                Me._Jgynusi_mei = value
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable TinyInt column; the attribute leaves CanBeNull at its default, so NULL is allowed.
    ''' </summary>
    <Column(Name:="jush_kbn", Storage:="_Jush_kbn", DbType:="TinyInt")>
    Public Property Jush_kbn As Nullable(Of Byte)
        Get
            Return Me._Jush_kbn
        End Get
        Set(value As Nullable(Of Byte))
            ' Nullable.Equals treats two Nothing values as equal and Nothing against 0 as
            ' different, so changing from Nothing to 0 raises both events while assigning 0 over 0
            ' raises none.
            If Not Me._Jush_kbn.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jush_kbn = value
                Me.SendPropertyChanged("Jush_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Up to 30 characters; the mapping holds no other rule about the value, so an empty string is
    ''' stored as an empty string and not as NULL.
    ''' </summary>
    <Column(Name:="jush_jdn_mei", Storage:="_Jush_jdn_mei", DbType:="NVarChar(30)")>
    Public Property Jush_jdn_mei As String
        Get
            Return Me._Jush_jdn_mei
        End Get
        Set(value As String)
            If Not String.Equals(Me._Jush_jdn_mei, value) Then
                Me.SendPropertyChanging()
                Me._Jush_jdn_mei = value
                Me.SendPropertyChanged("Jush_jdn_mei")
            End If
        End Set
    End Property

    <Column(Name:="jush_kdn_mei", Storage:="_Jush_kdn_mei", DbType:="NVarChar(30)")>
    Public Property Jush_kdn_mei As String
        Get
            Return Me._Jush_kdn_mei
        End Get
        Set(value As String)
            If Not String.Equals(Me._Jush_kdn_mei, value) Then
                Me.SendPropertyChanging()
                Me._Jush_kdn_mei = value
                Me.SendPropertyChanged("Jush_kdn_mei")
            End If
        End Set
    End Property

    <Column(Name:="shme_kana", Storage:="_Shme_kana", DbType:="NVarChar(24)")>
    Public Property Shme_kana As String
        Get
            Return Me._Shme_kana
        End Get
        Set(value As String)
            If Not String.Equals(Me._Shme_kana, value) Then
                Me.SendPropertyChanging()
                Me._Shme_kana = value
                Me.SendPropertyChanged("Shme_kana")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The shortest text column in the class at 12 characters; a value that fits the 24-character
    ''' columns above may still be rejected here when changes are submitted.
    ''' </summary>
    <Column(Name:="shme_mei", Storage:="_Shme_mei", DbType:="NVarChar(12)")>
    Public Property Shme_mei As String
        Get
            Return Me._Shme_mei
        End Get
        Set(value As String)
            If Not String.Equals(Me._Shme_mei, value) Then
                Me.SendPropertyChanging()
                Me._Shme_mei = value
                Me.SendPropertyChanged("Shme_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull False plus NOT NULL means this work code must hold a value before an insert; a
    ''' two-character value round-trips unchanged, while one character comes back space-padded.
    ''' </summary>
    <Column(Name:="kaik_nend_wrk", Storage:="_Kaik_nend_wrk", DbType:="NChar(2) NOT NULL", CanBeNull:=False)>
    Public Property Kaik_nend_wrk As String
        Get
            Return Me._Kaik_nend_wrk
        End Get
        Set(value As String)
            ' Because the database pads to two characters, assigning "A" to an object loaded with
            ' "A " is seen as a change by this ordinal compare and marks the row as modified.
            If Not String.Equals(Me._Kaik_nend_wrk, value) Then
                Me.SendPropertyChanging()
                Me._Kaik_nend_wrk = value
                Me.SendPropertyChanged("Kaik_nend_wrk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money column mapped to Nullable(Of Decimal); the first money setter below shows the equality
    ''' rule that all the amount setters share.
    ''' </summary>
    <Column(Name:="kbsk_jotshtk_kngk", Storage:="_Kbsk_jotshtk_kngk", DbType:="Money")>
    Public Property Kbsk_jotshtk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Kbsk_jotshtk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            ' Decimal equality is by numeric value and ignores scale, so setting 1.00 over a
            ' stored 1.0 is not a change and raises nothing, while setting Nothing over 0 is a
            ' change.
            If Not Me._Kbsk_jotshtk_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Kbsk_jotshtk_kngk = value
                Me.SendPropertyChanged("Kbsk_jotshtk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="jojokbsk_jotsnshts_kngk", Storage:="_Jojokbsk_jotsnshts_kngk", DbType:="Money")>
    Public Property Jojokbsk_jotsnshts_kngk As Nullable(Of Decimal)
        Get
            Return Me._Jojokbsk_jotsnshts_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Jojokbsk_jotsnshts_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jojokbsk_jotsnshts_kngk = value
                Me.SendPropertyChanged("Jojokbsk_jotsnshts_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Money column; a NULL loaded from the database stays Nothing here until something
    ''' assigns an amount.
    ''' </summary>
    <Column(Name:="hnnn_snektsn_mae_jojokbsk_jotsnshts_kngk", Storage:="_Hnnn_snektsn_mae_jojokbsk_jotsnshts_kngk", DbType:="Money")>
    Public Property Hnnn_snektsn_mae_jojokbsk_jotsnshts_kngk As Nullable(Of Decimal)
        Get
            Return Me._Hnnn_snektsn_mae_jojokbsk_jotsnshts_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Hnnn_snektsn_mae_jojokbsk_jotsnshts_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Hnnn_snektsn_mae_jojokbsk_jotsnshts_kngk = value
                Me.SendPropertyChanged("Hnnn_snektsn_mae_jojokbsk_jotsnshts_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Name column of group 1, up to 48 characters; the four groups that follow repeat the same
    ''' three-column shape with digits 2 to 5.
    ''' </summary>
    <Column(Name:="bnrkz_hito_shtkshzr_bsh1_mei", Storage:="_Bnrkz_hito_shtkshzr_bsh1_mei", DbType:="NVarChar(48)")>
    Public Property Bnrkz_hito_shtkshzr_bsh1_mei As String
        Get
            Return Me._Bnrkz_hito_shtkshzr_bsh1_mei
        End Get
        Set(value As String)
            If Not String.Equals(Me._Bnrkz_hito_shtkshzr_bsh1_mei, value) Then
                Me.SendPropertyChanging()
                Me._Bnrkz_hito_shtkshzr_bsh1_mei = value
                Me.SendPropertyChanged("Bnrkz_hito_shtkshzr_bsh1_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' First Money amount of group 1; each group holds its amounts in separate nullable columns, so
    ''' a group can be partly filled with the rest left as NULL.
    ''' </summary>
    <Column(Name:="bnrkz_hito_shny1_kngk", Storage:="_Bnrkz_hito_shny1_kngk", DbType:="Money")>
    Public Property Bnrkz_hito_shny1_kngk As Nullable(Of Decimal)
        Get
            Return Me._Bnrkz_hito_shny1_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Bnrkz_hito_shny1_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Bnrkz_hito_shny1_kngk = value
                Me.SendPropertyChanged("Bnrkz_hito_shny1_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Second Money amount of group 1; nothing in this class ties it arithmetically to the other
    ''' amount in the group.
    ''' </summary>
    <Column(Name:="bnrkz_hito_fsirsh1_kngk", Storage:="_Bnrkz_hito_fsirsh1_kngk", DbType:="Money")>
    Public Property Bnrkz_hito_fsirsh1_kngk As Nullable(Of Decimal)
        Get
            Return Me._Bnrkz_hito_fsirsh1_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Bnrkz_hito_fsirsh1_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Bnrkz_hito_fsirsh1_kngk = value
                Me.SendPropertyChanged("Bnrkz_hito_fsirsh1_kngk")
            End If
        End Set
    End Property

    <Column(Name:="bnrkz_hito_shtkshzr_bsh2_mei", Storage:="_Bnrkz_hito_shtkshzr_bsh2_mei", DbType:="NVarChar(48)")>
    Public Property Bnrkz_hito_shtkshzr_bsh2_mei As String
        Get
            Return Me._Bnrkz_hito_shtkshzr_bsh2_mei
        End Get
        Set(value As String)
            If Not String.Equals(Me._Bnrkz_hito_shtkshzr_bsh2_mei, value) Then
                Me.SendPropertyChanging()
                Me._Bnrkz_hito_shtkshzr_bsh2_mei = value
                Me.SendPropertyChanged("Bnrkz_hito_shtkshzr_bsh2_mei")
            End If
        End Set
    End Property

    <Column(Name:="bnrkz_hito_shny2_kngk", Storage:="_Bnrkz_hito_shny2_kngk", DbType:="Money")>
    Public Property Bnrkz_hito_shny2_kngk As Nullable(Of Decimal)
        Get
            Return Me._Bnrkz_hito_shny2_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Bnrkz_hito_shny2_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Bnrkz_hito_shny2_kngk = value
                Me.SendPropertyChanged("Bnrkz_hito_shny2_kngk")
            End If
        End Set
    End Property

    <Column(Name:="bnrkz_hito_fsirsh2_kngk", Storage:="_Bnrkz_hito_fsirsh2_kngk", DbType:="Money")>
    Public Property Bnrkz_hito_fsirsh2_kngk As Nullable(Of Decimal)
        Get
            Return Me._Bnrkz_hito_fsirsh2_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Bnrkz_hito_fsirsh2_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Bnrkz_hito_fsirsh2_kngk = value
                Me.SendPropertyChanged("Bnrkz_hito_fsirsh2_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Group 3 name column; as in the other groups, the 48-character limit is enforced only by the
    ''' database on submit.
    ''' </summary>
    <Column(Name:="bnrkz_hito_shtkshzr_bsh3_mei", Storage:="_Bnrkz_hito_shtkshzr_bsh3_mei", DbType:="NVarChar(48)")>
    Public Property Bnrkz_hito_shtkshzr_bsh3_mei As String
        Get
            Return Me._Bnrkz_hito_shtkshzr_bsh3_mei
        End Get
        Set(value As String)
            If Not String.Equals(Me._Bnrkz_hito_shtkshzr_bsh3_mei, value) Then
                Me.SendPropertyChanging()
                Me._Bnrkz_hito_shtkshzr_bsh3_mei = value
                Me.SendPropertyChanged("Bnrkz_hito_shtkshzr_bsh3_mei")
            End If
        End Set
    End Property

    <Column(Name:="bnrkz_hito_shny3_kngk", Storage:="_Bnrkz_hito_shny3_kngk", DbType:="Money")>
    Public Property Bnrkz_hito_shny3_kngk As Nullable(Of Decimal)
        Get
            Return Me._Bnrkz_hito_shny3_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Bnrkz_hito_shny3_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Bnrkz_hito_shny3_kngk = value
                Me.SendPropertyChanged("Bnrkz_hito_shny3_kngk")
            End If
        End Set
    End Property

    <Column(Name:="bnrkz_hito_fsirsh3_kngk", Storage:="_Bnrkz_hito_fsirsh3_kngk", DbType:="Money")>
    Public Property Bnrkz_hito_fsirsh3_kngk As Nullable(Of Decimal)
        Get
            Return Me._Bnrkz_hito_fsirsh3_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Bnrkz_hito_fsirsh3_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Bnrkz_hito_fsirsh3_kngk = value
                Me.SendPropertyChanged("Bnrkz_hito_fsirsh3_kngk")
            End If
        End Set
    End Property

    <Column(Name:="bnrkz_hito_shtkshzr_bsh4_mei", Storage:="_Bnrkz_hito_shtkshzr_bsh4_mei", DbType:="NVarChar(48)")>
    Public Property Bnrkz_hito_shtkshzr_bsh4_mei As String
        Get
            Return Me._Bnrkz_hito_shtkshzr_bsh4_mei
        End Get
        Set(value As String)
            If Not String.Equals(Me._Bnrkz_hito_shtkshzr_bsh4_mei, value) Then
                Me.SendPropertyChanging()
                Me._Bnrkz_hito_shtkshzr_bsh4_mei = value
                Me.SendPropertyChanged("Bnrkz_hito_shtkshzr_bsh4_mei")
            End If
        End Set
    End Property

    <Column(Name:="bnrkz_hito_shny4_kngk", Storage:="_Bnrkz_hito_shny4_kngk", DbType:="Money")>
    Public Property Bnrkz_hito_shny4_kngk As Nullable(Of Decimal)
        Get
            Return Me._Bnrkz_hito_shny4_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Bnrkz_hito_shny4_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Bnrkz_hito_shny4_kngk = value
                Me.SendPropertyChanged("Bnrkz_hito_shny4_kngk")
            End If
        End Set
    End Property

    <Column(Name:="bnrkz_hito_fsirsh4_kngk", Storage:="_Bnrkz_hito_fsirsh4_kngk", DbType:="Money")>
    Public Property Bnrkz_hito_fsirsh4_kngk As Nullable(Of Decimal)
        Get
            Return Me._Bnrkz_hito_fsirsh4_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Bnrkz_hito_fsirsh4_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Bnrkz_hito_fsirsh4_kngk = value
                Me.SendPropertyChanged("Bnrkz_hito_fsirsh4_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Name column of group 5, the last of the numbered groups; adding a sixth group would need a
    ''' new field, column attribute and property like these.
    ''' </summary>
    <Column(Name:="bnrkz_hito_shtkshzr_bsh5_mei", Storage:="_Bnrkz_hito_shtkshzr_bsh5_mei", DbType:="NVarChar(48)")>
    Public Property Bnrkz_hito_shtkshzr_bsh5_mei As String
        Get
            Return Me._Bnrkz_hito_shtkshzr_bsh5_mei
        End Get
        Set(value As String)
            If Not String.Equals(Me._Bnrkz_hito_shtkshzr_bsh5_mei, value) Then
                Me.SendPropertyChanging()
                Me._Bnrkz_hito_shtkshzr_bsh5_mei = value
                Me.SendPropertyChanged("Bnrkz_hito_shtkshzr_bsh5_mei")
            End If
        End Set
    End Property

    <Column(Name:="bnrkz_hito_shny5_kngk", Storage:="_Bnrkz_hito_shny5_kngk", DbType:="Money")>
    Public Property Bnrkz_hito_shny5_kngk As Nullable(Of Decimal)
        Get
            Return Me._Bnrkz_hito_shny5_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Bnrkz_hito_shny5_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Bnrkz_hito_shny5_kngk = value
                Me.SendPropertyChanged("Bnrkz_hito_shny5_kngk")
            End If
        End Set
    End Property

    <Column(Name:="bnrkz_hito_fsirsh5_kngk", Storage:="_Bnrkz_hito_fsirsh5_kngk", DbType:="Money")>
    Public Property Bnrkz_hito_fsirsh5_kngk As Nullable(Of Decimal)
        Get
            Return Me._Bnrkz_hito_fsirsh5_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Bnrkz_hito_fsirsh5_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Bnrkz_hito_fsirsh5_kngk = value
                Me.SendPropertyChanged("Bnrkz_hito_fsirsh5_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money column tagged a; like every amount here, it is plain storage and is never computed
    ''' inside this class.
    ''' </summary>
    <Column(Name:="bnrkz_hito_shtk_a_kngk", Storage:="_Bnrkz_hito_shtk_a_kngk", DbType:="Money")>
    Public Property Bnrkz_hito_shtk_a_kngk As Nullable(Of Decimal)
        Get
            Return Me._Bnrkz_hito_shtk_a_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Bnrkz_hito_shtk_a_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Bnrkz_hito_shtk_a_kngk = value
                Me.SendPropertyChanged("Bnrkz_hito_shtk_a_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money column tagged b, mapped and compared exactly like the a column above it.
    ''' </summary>
    <Column(Name:="bnrkz_hito_shtk_b_kngk", Storage:="_Bnrkz_hito_shtk_b_kngk", DbType:="Money")>
    Public Property Bnrkz_hito_shtk_b_kngk As Nullable(Of Decimal)
        Get
            Return Me._Bnrkz_hito_shtk_b_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Bnrkz_hito_shtk_b_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Bnrkz_hito_shtk_b_kngk = value
                Me.SendPropertyChanged("Bnrkz_hito_shtk_b_kngk")
            End If
        End Set
    End Property

    <Column(Name:="hnnn_snektsn_mae_bnrkz_hito_shtk_kngk", Storage:="_Hnnn_snektsn_mae_bnrkz_hito_shtk_kngk", DbType:="Money")>
    Public Property Hnnn_snektsn_mae_bnrkz_hito_shtk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Hnnn_snektsn_mae_bnrkz_hito_shtk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Hnnn_snektsn_mae_bnrkz_hito_shtk_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Hnnn_snektsn_mae_bnrkz_hito_shtk_kngk = value
                Me.SendPropertyChanged("Hnnn_snektsn_mae_bnrkz_hito_shtk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="hnnn_snektsn_go_jojokbsk_jotsnshts_kngk", Storage:="_Hnnn_snektsn_go_jojokbsk_jotsnshts_kngk", DbType:="Money")>
    Public Property Hnnn_snektsn_go_jojokbsk_jotsnshts_kngk As Nullable(Of Decimal)
        Get
            Return Me._Hnnn_snektsn_go_jojokbsk_jotsnshts_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Hnnn_snektsn_go_jojokbsk_jotsnshts_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Hnnn_snektsn_go_jojokbsk_jotsnshts_kngk = value
                Me.SendPropertyChanged("Hnnn_snektsn_go_jojokbsk_jotsnshts_kngk")
            End If
        End Set
    End Property

    <Column(Name:="hnnn_snektsn_go_hito_shtk_kngk", Storage:="_Hnnn_snektsn_go_hito_shtk_kngk", DbType:="Money")>
    Public Property Hnnn_snektsn_go_hito_shtk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Hnnn_snektsn_go_hito_shtk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Hnnn_snektsn_go_hito_shtk_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Hnnn_snektsn_go_hito_shtk_kngk = value
                Me.SendPropertyChanged("Hnnn_snektsn_go_hito_shtk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The numeric and letter suffixes in these column names are part of the mapped database names,
    ''' so they must stay identical in the Name argument, the Storage field and the literal passed
    ''' to SendPropertyChanged.
    ''' </summary>
    <Column(Name:="znnn_krks_jojokbsk_jotsnshts_3nenA_kngk", Storage:="_Znnn_krks_jojokbsk_jotsnshts_3nenA_kngk", DbType:="Money")>
    Public Property Znnn_krks_jojokbsk_jotsnshts_3nenA_kngk As Nullable(Of Decimal)
        Get
            Return Me._Znnn_krks_jojokbsk_jotsnshts_3nenA_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Znnn_krks_jojokbsk_jotsnshts_3nenA_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Znnn_krks_jojokbsk_jotsnshts_3nenA_kngk = value
                Me.SendPropertyChanged("Znnn_krks_jojokbsk_jotsnshts_3nenA_kngk")
            End If
        End Set
    End Property

    <Column(Name:="hnnn_sshk_jojokbsk_jotsnshts_3nenD_kbsk_kngk", Storage:="_Hnnn_sshk_jojokbsk_jotsnshts_3nenD_kbsk_kngk", DbType:="Money")>
    Public Property Hnnn_sshk_jojokbsk_jotsnshts_3nenD_kbsk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Hnnn_sshk_jojokbsk_jotsnshts_3nenD_kbsk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Hnnn_sshk_jojokbsk_jotsnshts_3nenD_kbsk_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Hnnn_sshk_jojokbsk_jotsnshts_3nenD_kbsk_kngk = value
                Me.SendPropertyChanged("Hnnn_sshk_jojokbsk_jotsnshts_3nenD_kbsk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="hnnn_sshk_jojokbsk_jotsnshts_3nenE_hito_kngk", Storage:="_Hnnn_sshk_jojokbsk_jotsnshts_3nenE_hito_kngk", DbType:="Money")>
    Public Property Hnnn_sshk_jojokbsk_jotsnshts_3nenE_hito_kngk As Nullable(Of Decimal)
        Get
            Return Me._Hnnn_sshk_jojokbsk_jotsnshts_3nenE_hito_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Hnnn_sshk_jojokbsk_jotsnshts_3nenE_hito_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Hnnn_sshk_jojokbsk_jotsnshts_3nenE_hito_kngk = value
                Me.SendPropertyChanged("Hnnn_sshk_jojokbsk_jotsnshts_3nenE_hito_kngk")
            End If
        End Set
    End Property

    <Column(Name:="znnn_krks_jojokbsk_jotsnshts_2nenB_kngk", Storage:="_Znnn_krks_jojokbsk_jotsnshts_2nenB_kngk", DbType:="Money")>
    Public Property Znnn_krks_jojokbsk_jotsnshts_2nenB_kngk As Nullable(Of Decimal)
        Get
            Return Me._Znnn_krks_jojokbsk_jotsnshts_2nenB_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Znnn_krks_jojokbsk_jotsnshts_2nenB_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Znnn_krks_jojokbsk_jotsnshts_2nenB_kngk = value
                Me.SendPropertyChanged("Znnn_krks_jojokbsk_jotsnshts_2nenB_kngk")
            End If
        End Set
    End Property

    <Column(Name:="hnnn_sshk_jojokbsk_jotsnshts_2nenF_kbsk_kngk", Storage:="_Hnnn_sshk_jojokbsk_jotsnshts_2nenF_kbsk_kngk", DbType:="Money")>
    Public Property Hnnn_sshk_jojokbsk_jotsnshts_2nenF_kbsk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Hnnn_sshk_jojokbsk_jotsnshts_2nenF_kbsk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Hnnn_sshk_jojokbsk_jotsnshts_2nenF_kbsk_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Hnnn_sshk_jojokbsk_jotsnshts_2nenF_kbsk_kngk = value
                Me.SendPropertyChanged("Hnnn_sshk_jojokbsk_jotsnshts_2nenF_kbsk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="hnnn_sshk_jojokbsk_jotsnshts_2nenG_hito_kngk", Storage:="_Hnnn_sshk_jojokbsk_jotsnshts_2nenG_hito_kngk", DbType:="Money")>
    Public Property Hnnn_sshk_jojokbsk_jotsnshts_2nenG_hito_kngk As Nullable(Of Decimal)
        Get
            Return Me._Hnnn_sshk_jojokbsk_jotsnshts_2nenG_hito_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Hnnn_sshk_jojokbsk_jotsnshts_2nenG_hito_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Hnnn_sshk_jojokbsk_jotsnshts_2nenG_hito_kngk = value
                Me.SendPropertyChanged("Hnnn_sshk_jojokbsk_jotsnshts_2nenG_hito_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money column whose name lacks a letter suffix; it is mapped and compared like the suffixed
    ''' amounts around it.
    ''' </summary>
    <Column(Name:="hnnn_sshknai_jojokbsk_jotsnshts_2nen_kngk", Storage:="_Hnnn_sshknai_jojokbsk_jotsnshts_2nen_kngk", DbType:="Money")>
    Public Property Hnnn_sshknai_jojokbsk_jotsnshts_2nen_kngk As Nullable(Of Decimal)
        Get
            Return Me._Hnnn_sshknai_jojokbsk_jotsnshts_2nen_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Hnnn_sshknai_jojokbsk_jotsnshts_2nen_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Hnnn_sshknai_jojokbsk_jotsnshts_2nen_kngk = value
                Me.SendPropertyChanged("Hnnn_sshknai_jojokbsk_jotsnshts_2nen_kngk")
            End If
        End Set
    End Property

    <Column(Name:="znnn_krks_jojokbsk_jotsnshts_2nenC_kngk", Storage:="_Znnn_krks_jojokbsk_jotsnshts_2nenC_kngk", DbType:="Money")>
    Public Property Znnn_krks_jojokbsk_jotsnshts_2nenC_kngk As Nullable(Of Decimal)
        Get
            Return Me._Znnn_krks_jojokbsk_jotsnshts_2nenC_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Znnn_krks_jojokbsk_jotsnshts_2nenC_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Znnn_krks_jojokbsk_jotsnshts_2nenC_kngk = value
                Me.SendPropertyChanged("Znnn_krks_jojokbsk_jotsnshts_2nenC_kngk")
            End If
        End Set
    End Property

    <Column(Name:="hnnn_sshk_jojokbsk_jotsnshts_1nenH_kbsk_kngk", Storage:="_Hnnn_sshk_jojokbsk_jotsnshts_1nenH_kbsk_kngk", DbType:="Money")>
    Public Property Hnnn_sshk_jojokbsk_jotsnshts_1nenH_kbsk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Hnnn_sshk_jojokbsk_jotsnshts_1nenH_kbsk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Hnnn_sshk_jojokbsk_jotsnshts_1nenH_kbsk_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Hnnn_sshk_jojokbsk_jotsnshts_1nenH_kbsk_kngk = value
                Me.SendPropertyChanged("Hnnn_sshk_jojokbsk_jotsnshts_1nenH_kbsk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="hnnn_sshk_jojokbsk_jotsnshts_1nenI_hito_kngk", Storage:="_Hnnn_sshk_jojokbsk_jotsnshts_1nenI_hito_kngk", DbType:="Money")>
    Public Property Hnnn_sshk_jojokbsk_jotsnshts_1nenI_hito_kngk As Nullable(Of Decimal)
        Get
            Return Me._Hnnn_sshk_jojokbsk_jotsnshts_1nenI_hito_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Hnnn_sshk_jojokbsk_jotsnshts_1nenI_hito_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Hnnn_sshk_jojokbsk_jotsnshts_1nenI_hito_kngk = value
                Me.SendPropertyChanged("Hnnn_sshk_jojokbsk_jotsnshts_1nenI_hito_kngk")
            End If
        End Set
    End Property

    <Column(Name:="hnnn_sshknai_jojokbsk_jotsnshts_1nen_kngk", Storage:="_Hnnn_sshknai_jojokbsk_jotsnshts_1nen_kngk", DbType:="Money")>
    Public Property Hnnn_sshknai_jojokbsk_jotsnshts_1nen_kngk As Nullable(Of Decimal)
        Get
            Return Me._Hnnn_sshknai_jojokbsk_jotsnshts_1nen_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Hnnn_sshknai_jojokbsk_jotsnshts_1nen_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Hnnn_sshknai_jojokbsk_jotsnshts_1nen_kngk = value
                Me.SendPropertyChanged("Hnnn_sshknai_jojokbsk_jotsnshts_1nen_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money column; the class keeps no link between this value and the per-column amounts above
    ''' it, so changing one of those does not update this one.
    ''' </summary>
    <Column(Name:="hnnn_sshk_jojokbsk_jotsnshts_gk_kngk", Storage:="_Hnnn_sshk_jojokbsk_jotsnshts_gk_kngk", DbType:="Money")>
    Public Property Hnnn_sshk_jojokbsk_jotsnshts_gk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Hnnn_sshk_jojokbsk_jotsnshts_gk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Hnnn_sshk_jojokbsk_jotsnshts_gk_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Hnnn_sshk_jojokbsk_jotsnshts_gk_kngk = value
                Me.SendPropertyChanged("Hnnn_sshk_jojokbsk_jotsnshts_gk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="hnnn_sshk_jojokbsk_jotsnshts_gk_hito_kngk", Storage:="_Hnnn_sshk_jojokbsk_jotsnshts_gk_hito_kngk", DbType:="Money")>
    Public Property Hnnn_sshk_jojokbsk_jotsnshts_gk_hito_kngk As Nullable(Of Decimal)
        Get
            Return Me._Hnnn_sshk_jojokbsk_jotsnshts_gk_hito_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Hnnn_sshk_jojokbsk_jotsnshts_gk_hito_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Hnnn_sshk_jojokbsk_jotsnshts_gk_hito_kngk = value
                Me.SendPropertyChanged("Hnnn_sshk_jojokbsk_jotsnshts_gk_hito_kngk")
            End If
        End Set
    End Property

    <Column(Name:="yknn_krks_jojokbsk_jotsnshts_gk_kngk", Storage:="_Yknn_krks_jojokbsk_jotsnshts_gk_kngk", DbType:="Money")>
    Public Property Yknn_krks_jojokbsk_jotsnshts_gk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Yknn_krks_jojokbsk_jotsnshts_gk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Yknn_krks_jojokbsk_jotsnshts_gk_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Yknn_krks_jojokbsk_jotsnshts_gk_kngk = value
                Me.SendPropertyChanged("Yknn_krks_jojokbsk_jotsnshts_gk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Last Money column in the mapping; like the rest, it goes through UpdateCheck.Always by
    ''' default, so its loaded value is compared in the WHERE clause of an update.
    ''' </summary>
    <Column(Name:="znnn_krks_jojokbsk_jotsnshts_kojg_bnrkz_shtk_kngk", Storage:="_Znnn_krks_jojokbsk_jotsnshts_kojg_bnrkz_shtk_kngk", DbType:="Money")>
    Public Property Znnn_krks_jojokbsk_jotsnshts_kojg_bnrkz_shtk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Znnn_krks_jojokbsk_jotsnshts_kojg_bnrkz_shtk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Znnn_krks_jojokbsk_jotsnshts_kojg_bnrkz_shtk_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Znnn_krks_jojokbsk_jotsnshts_kojg_bnrkz_shtk_kngk = value
                Me.SendPropertyChanged("Znnn_krks_jojokbsk_jotsnshts_kojg_bnrkz_shtk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the WHERE clause that LINQ to SQL builds for
    ''' optimistic concurrency; every other column keeps the default check, so a concurrent edit to
    ''' any of them raises a ChangeConflictException, while a concurrent edit to this one alone does
    ''' not.
    ''' </summary>
    <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Sishksn_date As Nullable(Of Date)
        Get
            Return Me._Sishksn_date
        End Get
        Set(value As Nullable(Of Date))
            ' DateTime equality compares ticks and ignores Kind, so a Local and a Utc value with
            ' the same ticks count as equal; the database DateTime type rounds to about 3
            ' milliseconds, so a value with finer ticks returns slightly different after a save
            ' and reload.
            If Not Me._Sishksn_date.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable text column of up to 40 characters; it is still included in the update check,
    ''' unlike the timestamp beside it.
    ''' </summary>
    <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>
    Public Property Sishksnusr_mei As String
        Get
            Return Me._Sishksnusr_mei
        End Get
        Set(value As String)
            ' Ordinal compare like the other text setters: assigning the same characters again
            ' raises nothing, while a change only in letter case raises both events.
            If Not String.Equals(Me._Sishksnusr_mei, value) Then
                Me.SendPropertyChanging()
                Me._Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Every setter calls this just before writing its field; it is Overridable so a derived class
    ''' can add work, and an override that skips the raise would stop a tracking context from taking
    ''' its original-value snapshot.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' The hidden event field is Nothing while no handler is attached, so an object that nobody
        ' watches does no event work on each assignment.
        If (Me.PropertyChangingEvent IsNot Nothing) Then
            ' Always sends the shared empty-name arguments, so listeners get no property name from
            ' this event no matter which setter called it.
            RaiseEvent PropertyChanging(Me, T210_snkb3fhy.emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Called after the field has been written, so handlers reading the property see the new value;
    ''' the name comes from the string literal in each setter.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        ' Same Nothing test as in SendPropertyChanging, so assignments made while no listener is
        ' attached allocate nothing.
        If (Me.PropertyChangedEvent IsNot Nothing) Then
            ' Unlike the changing event, this allocates a new argument object on each raise,
            ' because each one carries the name of the property that changed.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
