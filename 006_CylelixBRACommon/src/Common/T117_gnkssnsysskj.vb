' Maps one database row to an object with LINQ to SQL and reports each field change to the data
' context that tracks it. Every column has a private storage field and a public property carrying
' a column attribute. Each property setter follows one pattern: compare the incoming value with
' the stored one, and if they differ call SendPropertyChanging, assign the field, then call
' SendPropertyChanged with the property name. When rows are loaded, LINQ to SQL fills the storage
' fields named in the attributes directly, so no events fire during materialisation. Three
' non-nullable members, Sysskj_date, Sysskj_kbn and Trk_no, together form the row's identity.
Option Strict On
Option Explicit On

Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System


Namespace Common
''' <summary>
''' The table attribute gives no Name, so LINQ to SQL takes the table name from the class name. Only
''' the three members marked IsPrimaryKey identify a row. All other columns are nullable in the
''' database and are held as Nullable(Of T) or String here.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute()>  _
Public Class T117_gnkssnsysskj
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' A single shared instance is reused for every PropertyChanging notification, so nothing is
    ''' allocated per change. Its property name is empty, which means handlers can learn that the
    ''' object is about to change but not which member.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Each private field below is the Storage target of its column attribute. LINQ to SQL reads
    ''' and writes these fields directly when loading rows, which bypasses the setters and their
    ''' events. Code that assigns a field directly instead of going through its property would be
    ''' invisible to change tracking.
    ''' </summary>
    Private _Sysskj_date As Date

    ''' <summary>
    ''' The Byte type matches the TinyInt NOT NULL column, so the value stays within 0 to 255 and
    ''' can never be null.
    ''' </summary>
    Private _Sysskj_kbn As Byte

    Private _Kmk_cd As String

    Private _Hj_kmk_cd As String

    Private _Kmk_mei As String

    Private _Hj_kmk_mei As String

    Private _Gnkshkyk_ssn_mei As String

    Private _Gngo_cd As Nullable(Of Byte)

    Private _Gngo_mei As String

    Private _Ssn_shtk_yy As String

    Private _Ssn_shtk_mm As String

    Private _Mnsk_su As String

    Private _Shtk_kngk As Nullable(Of Decimal)

    Private _Shtk_kkst_kngk As Nullable(Of Decimal)

    Private _Shkyk_hoh_flg As Nullable(Of Byte)

    Private _Shkyk_hoh_mei As String

    Private _Znzon_wrai_su As Nullable(Of Byte)

    Private _Shkyk_kis_kngk As Nullable(Of Decimal)

    Private _Ksh_mishkyak_kngk As Nullable(Of Decimal)

    Private _Ksh_mishkyak_kkst_kngk As Nullable(Of Decimal)

    Private _Tiy_nen_su As Nullable(Of Byte)

    Private _Kkst_tiy_nen_su As Nullable(Of Byte)

    Private _Shkyak_rts_su As Nullable(Of Decimal)

    Private _Hnnch_shkyk_kkn_mm As Nullable(Of Byte)

    Private _Hnnbn_fts_shkyk_kngk As Nullable(Of Decimal)

    Private _Wrmsh_tkbt_shkyk_kngk As Nullable(Of Decimal)

    Private _Hnnbn_shkyk_gk_kngk As Nullable(Of Decimal)

    Private _Seny_wr_su As Nullable(Of Decimal)

    Private _Hnnn_htsykh_snny_kngk As Nullable(Of Decimal)

    Private _Kmt_mshkyk_zndk_kngk As Nullable(Of Decimal)

    Private _Tky_mei As String

    Private _Jkyk_bikyk_flg As Nullable(Of Byte)

    Private _Jkyk_bikyk_mei As String

    Private _Nyryk_nend_date As Nullable(Of Date)

    ''' <summary>
    ''' The Integer key field is never null. A new object starts with 0 here until a value is
    ''' assigned.
    ''' </summary>
    Private _Trk_no As Integer

    Private _Hsh_rts_su As Nullable(Of Decimal)

    Private _Shkyk_hsho_kngk As Nullable(Of Decimal)

    Private _Kit_shtk_kngk As Nullable(Of Decimal)

    ''' <summary>
    ''' Storage for the one column whose attribute omits Name, so the column name comes from the
    ''' property name instead.
    ''' </summary>
    Private _Kaitei_shutoku_nyuryoku_flag As Nullable(Of Boolean)

    Private _Kit_shkyak_rts_su As Nullable(Of Decimal)

    Private _Chsemae_hsho_kngk As Nullable(Of Decimal)

    Private _Chsego_hsho_kngk As Nullable(Of Decimal)

    Private _Trth_kkst_sntk_flg As Nullable(Of Boolean)

    Private _Shhnkn_sists_sntk_flg As Nullable(Of Boolean)

    Private _Shgk_hsho_ssn_tkri_sntk_flg As Nullable(Of Boolean)

    Private _Gysh_bnr_cd As Nullable(Of Byte)

    Private _Swk_trk_umu_kbn As Nullable(Of Byte)

    Private _Tky_hyz As String

    Private _Shkyk_jyt_kbn As Nullable(Of Byte)

    Private _Shse_cnt As Nullable(Of Integer)

    Private _Sishksn_date As Nullable(Of Date)

    Private _Sishksnusr_mei As String

    ''' <summary>
    ''' Fields start at their type defaults: Sysskj_date is Date.MinValue, the Byte and Integer keys
    ''' are 0, and every nullable or string member is Nothing. SQL DateTime cannot hold
    ''' Date.MinValue, so Sysskj_date must be set before an insert.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' The data context subscribes to this event when it attaches the object. It lets the context
    ''' snapshot the original values before a member changes.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after a field has been assigned, carrying the property name. UI bindings and other
    ''' listeners rely on it.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' This is the first of the three composite key members. UpdateCheck.Never keeps its original
    ''' value out of the concurrency WHERE clause on UPDATE and DELETE, although the key is still
    ''' used to locate the row. LINQ to SQL does not allow identity members of a tracked object to
    ''' change, so set this before inserting or attaching.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sysskj_date", Storage:="_Sysskj_date", DbType:="DateTime NOT NULL", UpdateCheck:=UpdateCheck.Never, IsPrimaryKey:=true)>  _
    Public Property Sysskj_date() As Date
        Get
            Return Me._Sysskj_date
        End Get
        Set(ByVal value As Date)
            ' Date.Compare compares ticks only and ignores Kind. Assigning the same instant
            ' labelled Utc instead of Local therefore counts as no change, and no events fire.
            If (Date.Compare(Me._Sysskj_date, value) <> 0) Then
                Me.SendPropertyChanging()
                Me._Sysskj_date = value
                Me.SendPropertyChanged("Sysskj_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the second key member. It carries no UpdateCheck setting, so it keeps the default
    ''' behaviour.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sysskj_kbn", Storage:="_Sysskj_kbn", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property Sysskj_kbn() As Byte
        Get
            Return Me._Sysskj_kbn
        End Get
        Set(ByVal value As Byte)
            ' The comparison is a plain Byte equality. Assigning 3 when the field already holds 3
            ' skips both events, so an unchanged value never marks the object dirty.
            If ((Me._Sysskj_kbn = value)  _
                        = false) Then
                Me.SendPropertyChanging()
                Me._Sysskj_kbn = value
                Me.SendPropertyChanged("Sysskj_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(3) is a fixed-length column, so a shorter value can come back from the database padded
    ''' with trailing spaces.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk_cd", Storage:="_Kmk_cd", DbType:="NChar(3)")>  _
    Public Property Kmk_cd() As String
        Get
            Return Me._Kmk_cd
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side: Nothing equals only
            ' Nothing. The comparison is ordinal and case-sensitive, so "ab" replacing "AB" counts
            ' as a change, and so does "AB" replacing a padded "AB " read from the NChar column.
            If (String.Equals(Me._Kmk_cd, value) = false) Then
                Me.SendPropertyChanging()
                Me._Kmk_cd = value
                Me.SendPropertyChanged("Kmk_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same fixed-length NChar(3) handling and change test as Kmk_cd. Nothing versus an empty
    ''' string is treated as a change.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hj_kmk_cd", Storage:="_Hj_kmk_cd", DbType:="NChar(3)")>  _
    Public Property Hj_kmk_cd() As String
        Get
            Return Me._Hj_kmk_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Hj_kmk_cd, value) = false) Then
                Me.SendPropertyChanging()
                Me._Hj_kmk_cd = value
                Me.SendPropertyChanged("Hj_kmk_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The declared length of 8 is not checked in the setter. A longer string is accepted here and
    ''' rejected only by the database when changes are submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk_mei", Storage:="_Kmk_mei", DbType:="NVarChar(8)")>  _
    Public Property Kmk_mei() As String
        Get
            Return Me._Kmk_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kmk_mei, value) = false) Then
                Me.SendPropertyChanging()
                Me._Kmk_mei = value
                Me.SendPropertyChanged("Kmk_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(12). The length limit is enforced only by the database on submit, not in this
    ''' setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hj_kmk_mei", Storage:="_Hj_kmk_mei", DbType:="NVarChar(12)")>  _
    Public Property Hj_kmk_mei() As String
        Get
            Return Me._Hj_kmk_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Hj_kmk_mei, value) = false) Then
                Me.SendPropertyChanging()
                Me._Hj_kmk_mei = value
                Me.SendPropertyChanged("Hj_kmk_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(12), with the same null-aware, case-sensitive change test as the other string
    ''' properties.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gnkshkyk_ssn_mei", Storage:="_Gnkshkyk_ssn_mei", DbType:="NVarChar(12)")>  _
    Public Property Gnkshkyk_ssn_mei() As String
        Get
            Return Me._Gnkshkyk_ssn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Gnkshkyk_ssn_mei, value) = false) Then
                Me.SendPropertyChanging()
                Me._Gnkshkyk_ssn_mei = value
                Me.SendPropertyChanged("Gnkshkyk_ssn_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt with no NOT NULL, so Nothing maps to a database NULL and any set value lies within 0
    ''' to 255.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gngo_cd", Storage:="_Gngo_cd", DbType:="TinyInt")>  _
    Public Property Gngo_cd() As Nullable(Of Byte)
        Get
            Return Me._Gngo_cd
        End Get
        Set(ByVal value As Nullable(Of Byte))
            ' Nullable(Of T).Equals treats two Nothing values as equal and Nothing versus any
            ' value as unequal. Clearing a value that is already Nothing raises no events, while
            ' setting 0 over Nothing does.
            If (Me._Gngo_cd.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Gngo_cd = value
                Me.SendPropertyChanged("Gngo_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(2). Values longer than two characters fail only at submit time.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gngo_mei", Storage:="_Gngo_mei", DbType:="NVarChar(2)")>  _
    Public Property Gngo_mei() As String
        Get
            Return Me._Gngo_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Gngo_mei, value) = false) Then
                Me.SendPropertyChanging()
                Me._Gngo_mei = value
                Me.SendPropertyChanged("Gngo_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The value is held as text in an NChar(2) column, so a one-character value may be read back
    ''' padded to two characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ssn_shtk_yy", Storage:="_Ssn_shtk_yy", DbType:="NChar(2)")>  _
    Public Property Ssn_shtk_yy() As String
        Get
            Return Me._Ssn_shtk_yy
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Ssn_shtk_yy, value) = false) Then
                Me.SendPropertyChanging()
                Me._Ssn_shtk_yy = value
                Me.SendPropertyChanged("Ssn_shtk_yy")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like Ssn_shtk_yy, this is a two-character fixed-length text column, not a number. No numeric
    ''' range is checked here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ssn_shtk_mm", Storage:="_Ssn_shtk_mm", DbType:="NChar(2)")>  _
    Public Property Ssn_shtk_mm() As String
        Get
            Return Me._Ssn_shtk_mm
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Ssn_shtk_mm, value) = false) Then
                Me.SendPropertyChanging()
                Me._Ssn_shtk_mm = value
                Me.SendPropertyChanged("Ssn_shtk_mm")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The value is stored as text, NVarChar(6), so no numeric conversion or validation happens in
    ''' this class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="mnsk_su", Storage:="_Mnsk_su", DbType:="NVarChar(6)")>  _
    Public Property Mnsk_su() As String
        Get
            Return Me._Mnsk_su
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Mnsk_su, value) = false) Then
                Me.SendPropertyChanging()
                Me._Mnsk_su = value
                Me.SendPropertyChanged("Mnsk_su")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SQL money keeps four decimal places, so a Decimal with more places is rounded by the
    ''' database when saved. It then reads back as a different value than the one assigned.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shtk_kngk", Storage:="_Shtk_kngk", DbType:="Money")>  _
    Public Property Shtk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Shtk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Decimal equality ignores scale. Assigning 1.00 when the field holds 1.0 counts as
            ' equal, and no change is raised.
            If (Me._Shtk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Shtk_kngk = value
                Me.SendPropertyChanged("Shtk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is a Money column with the same four-decimal storage and scale-insensitive change test
    ''' as Shtk_kngk.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shtk_kkst_kngk", Storage:="_Shtk_kkst_kngk", DbType:="Money")>  _
    Public Property Shtk_kkst_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Shtk_kkst_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Shtk_kkst_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Shtk_kkst_kngk = value
                Me.SendPropertyChanged("Shtk_kkst_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Although the name ends in flg, the column is TinyInt, not Bit, so any value from 0 to 255 or
    ''' Nothing can be stored.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkyk_hoh_flg", Storage:="_Shkyk_hoh_flg", DbType:="TinyInt")>  _
    Public Property Shkyk_hoh_flg() As Nullable(Of Byte)
        Get
            Return Me._Shkyk_hoh_flg
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If (Me._Shkyk_hoh_flg.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Shkyk_hoh_flg = value
                Me.SendPropertyChanged("Shkyk_hoh_flg")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(12) text, stored independently of the TinyInt value beside it. This class keeps the
    ''' two consistent in no way.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkyk_hoh_mei", Storage:="_Shkyk_hoh_mei", DbType:="NVarChar(12)")>  _
    Public Property Shkyk_hoh_mei() As String
        Get
            Return Me._Shkyk_hoh_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Shkyk_hoh_mei, value) = false) Then
                Me.SendPropertyChanging()
                Me._Shkyk_hoh_mei = value
                Me.SendPropertyChanged("Shkyk_hoh_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable TinyInt. Values above 255 cannot be represented by the Byte type.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="znzon_wrai_su", Storage:="_Znzon_wrai_su", DbType:="TinyInt")>  _
    Public Property Znzon_wrai_su() As Nullable(Of Byte)
        Get
            Return Me._Znzon_wrai_su
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If (Me._Znzon_wrai_su.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Znzon_wrai_su = value
                Me.SendPropertyChanged("Znzon_wrai_su")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money amount, nullable. Nothing and 0 are different values and compare as a change.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkyk_kis_kngk", Storage:="_Shkyk_kis_kngk", DbType:="Money")>  _
    Public Property Shkyk_kis_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Shkyk_kis_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Shkyk_kis_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Shkyk_kis_kngk = value
                Me.SendPropertyChanged("Shkyk_kis_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money amount. Setting the same numeric value with a different scale does not mark the object
    ''' dirty.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_mishkyak_kngk", Storage:="_Ksh_mishkyak_kngk", DbType:="Money")>  _
    Public Property Ksh_mishkyak_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_mishkyak_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Ksh_mishkyak_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Ksh_mishkyak_kngk = value
                Me.SendPropertyChanged("Ksh_mishkyak_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money amount, updated through the same compare-then-notify sequence as the other amounts.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_mishkyak_kkst_kngk", Storage:="_Ksh_mishkyak_kkst_kngk", DbType:="Money")>  _
    Public Property Ksh_mishkyak_kkst_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_mishkyak_kkst_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Ksh_mishkyak_kkst_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Ksh_mishkyak_kkst_kngk = value
                Me.SendPropertyChanged("Ksh_mishkyak_kkst_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable TinyInt, so the range is 0 to 255 or Nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tiy_nen_su", Storage:="_Tiy_nen_su", DbType:="TinyInt")>  _
    Public Property Tiy_nen_su() As Nullable(Of Byte)
        Get
            Return Me._Tiy_nen_su
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If (Me._Tiy_nen_su.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Tiy_nen_su = value
                Me.SendPropertyChanged("Tiy_nen_su")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable TinyInt with the same 0 to 255 range.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kkst_tiy_nen_su", Storage:="_Kkst_tiy_nen_su", DbType:="TinyInt")>  _
    Public Property Kkst_tiy_nen_su() As Nullable(Of Byte)
        Get
            Return Me._Kkst_tiy_nen_su
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If (Me._Kkst_tiy_nen_su.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Kkst_tiy_nen_su = value
                Me.SendPropertyChanged("Kkst_tiy_nen_su")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(4,3) holds at most 9.999 in magnitude with three decimal places. A value such as
    ''' 10.5 is accepted by this setter but cannot be stored when changes are submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkyak_rts_su", Storage:="_Shkyak_rts_su", DbType:="Decimal(4,3)")>  _
    Public Property Shkyak_rts_su() As Nullable(Of Decimal)
        Get
            Return Me._Shkyak_rts_su
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Shkyak_rts_su.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Shkyak_rts_su = value
                Me.SendPropertyChanged("Shkyak_rts_su")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable TinyInt, so any stored value is between 0 and 255.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hnnch_shkyk_kkn_mm", Storage:="_Hnnch_shkyk_kkn_mm", DbType:="TinyInt")>  _
    Public Property Hnnch_shkyk_kkn_mm() As Nullable(Of Byte)
        Get
            Return Me._Hnnch_shkyk_kkn_mm
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If (Me._Hnnch_shkyk_kkn_mm.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Hnnch_shkyk_kkn_mm = value
                Me.SendPropertyChanged("Hnnch_shkyk_kkn_mm")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money amount, nullable.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hnnbn_fts_shkyk_kngk", Storage:="_Hnnbn_fts_shkyk_kngk", DbType:="Money")>  _
    Public Property Hnnbn_fts_shkyk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Hnnbn_fts_shkyk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Hnnbn_fts_shkyk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Hnnbn_fts_shkyk_kngk = value
                Me.SendPropertyChanged("Hnnbn_fts_shkyk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money amount, nullable.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="wrmsh_tkbt_shkyk_kngk", Storage:="_Wrmsh_tkbt_shkyk_kngk", DbType:="Money")>  _
    Public Property Wrmsh_tkbt_shkyk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Wrmsh_tkbt_shkyk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Wrmsh_tkbt_shkyk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Wrmsh_tkbt_shkyk_kngk = value
                Me.SendPropertyChanged("Wrmsh_tkbt_shkyk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money amount, nullable.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hnnbn_shkyk_gk_kngk", Storage:="_Hnnbn_shkyk_gk_kngk", DbType:="Money")>  _
    Public Property Hnnbn_shkyk_gk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Hnnbn_shkyk_gk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Hnnbn_shkyk_gk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Hnnbn_shkyk_gk_kngk = value
                Me.SendPropertyChanged("Hnnbn_shkyk_gk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(5,2) allows up to 999.99 in magnitude. Extra decimal places, as in 12.345, are
    ''' handled by the database on save rather than here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="seny_wr_su", Storage:="_Seny_wr_su", DbType:="Decimal(5,2)")>  _
    Public Property Seny_wr_su() As Nullable(Of Decimal)
        Get
            Return Me._Seny_wr_su
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Seny_wr_su.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Seny_wr_su = value
                Me.SendPropertyChanged("Seny_wr_su")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money amount, nullable.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hnnn_htsykh_snny_kngk", Storage:="_Hnnn_htsykh_snny_kngk", DbType:="Money")>  _
    Public Property Hnnn_htsykh_snny_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Hnnn_htsykh_snny_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Hnnn_htsykh_snny_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Hnnn_htsykh_snny_kngk = value
                Me.SendPropertyChanged("Hnnn_htsykh_snny_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money amount, nullable.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_mshkyk_zndk_kngk", Storage:="_Kmt_mshkyk_zndk_kngk", DbType:="Money")>  _
    Public Property Kmt_mshkyk_zndk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_mshkyk_zndk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Kmt_mshkyk_zndk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Kmt_mshkyk_zndk_kngk = value
                Me.SendPropertyChanged("Kmt_mshkyk_zndk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(28) text. The length is enforced only by the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tky_mei", Storage:="_Tky_mei", DbType:="NVarChar(28)")>  _
    Public Property Tky_mei() As String
        Get
            Return Me._Tky_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tky_mei, value) = false) Then
                Me.SendPropertyChanging()
                Me._Tky_mei = value
                Me.SendPropertyChanged("Tky_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' As with Shkyk_hoh_flg, this is a TinyInt column despite the flg suffix, so it is not limited
    ''' to 0 and 1.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jkyk_bikyk_flg", Storage:="_Jkyk_bikyk_flg", DbType:="TinyInt")>  _
    Public Property Jkyk_bikyk_flg() As Nullable(Of Byte)
        Get
            Return Me._Jkyk_bikyk_flg
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If (Me._Jkyk_bikyk_flg.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Jkyk_bikyk_flg = value
                Me.SendPropertyChanged("Jkyk_bikyk_flg")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(9) text, stored alongside Jkyk_bikyk_flg with no link between them enforced here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jkyk_bikyk_mei", Storage:="_Jkyk_bikyk_mei", DbType:="NVarChar(9)")>  _
    Public Property Jkyk_bikyk_mei() As String
        Get
            Return Me._Jkyk_bikyk_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Jkyk_bikyk_mei, value) = false) Then
                Me.SendPropertyChanging()
                Me._Jkyk_bikyk_mei = value
                Me.SendPropertyChanged("Jkyk_bikyk_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves this date out of optimistic-concurrency checks. If another writer
    ''' changed only this column, the update still succeeds instead of raising a change conflict.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nyryk_nend_date", Storage:="_Nyryk_nend_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property Nyryk_nend_date() As Nullable(Of Date)
        Get
            Return Me._Nyryk_nend_date
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._Nyryk_nend_date.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Nyryk_nend_date = value
                Me.SendPropertyChanged("Nyryk_nend_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the third composite key member and the only Integer key. Together with Sysskj_date
    ''' and Sysskj_kbn it must be unique per row and fixed once the object is tracked.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="trk_no", Storage:="_Trk_no", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property Trk_no() As Integer
        Get
            Return Me._Trk_no
        End Get
        Set(ByVal value As Integer)
            ' Plain Integer equality. Reassigning the current number is a no-op and raises no
            ' events.
            If ((Me._Trk_no = value)  _
                        = false) Then
                Me.SendPropertyChanging()
                Me._Trk_no = value
                Me.SendPropertyChanged("Trk_no")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(6,5) allows magnitudes up to 9.99999 with five decimal places. Larger values fail on
    ''' submit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hsh_rts_su", Storage:="_Hsh_rts_su", DbType:="Decimal(6,5)")>  _
    Public Property Hsh_rts_su() As Nullable(Of Decimal)
        Get
            Return Me._Hsh_rts_su
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Hsh_rts_su.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Hsh_rts_su = value
                Me.SendPropertyChanged("Hsh_rts_su")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money amount, nullable.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkyk_hsho_kngk", Storage:="_Shkyk_hsho_kngk", DbType:="Money")>  _
    Public Property Shkyk_hsho_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Shkyk_hsho_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Shkyk_hsho_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Shkyk_hsho_kngk = value
                Me.SendPropertyChanged("Shkyk_hsho_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money amount, nullable.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kit_shtk_kngk", Storage:="_Kit_shtk_kngk", DbType:="Money")>  _
    Public Property Kit_shtk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kit_shtk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Kit_shtk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Kit_shtk_kngk = value
                Me.SendPropertyChanged("Kit_shtk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Because no Name is given, LINQ to SQL maps this property to a column named
    ''' Kaitei_shutoku_nyuryoku_flag, so the table must contain a column with exactly that name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kaitei_shutoku_nyuryoku_flag", DbType:="Bit")>  _
    Public Property Kaitei_shutoku_nyuryoku_flag() As Nullable(Of Boolean)
        Get
            Return Me._Kaitei_shutoku_nyuryoku_flag
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            ' A nullable Boolean has three states. Moving from Nothing to False counts as a
            ' change, even though False is the default for a non-nullable Boolean.
            If (Me._Kaitei_shutoku_nyuryoku_flag.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Kaitei_shutoku_nyuryoku_flag = value
                Me.SendPropertyChanged("Kaitei_shutoku_nyuryoku_flag")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same Decimal(4,3) precision as Shkyak_rts_su, so the magnitude is at most 9.999.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kit_shkyak_rts_su", Storage:="_Kit_shkyak_rts_su", DbType:="Decimal(4,3)")>  _
    Public Property Kit_shkyak_rts_su() As Nullable(Of Decimal)
        Get
            Return Me._Kit_shkyak_rts_su
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Kit_shkyak_rts_su.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Kit_shkyak_rts_su = value
                Me.SendPropertyChanged("Kit_shkyak_rts_su")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money amount, nullable.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chsemae_hsho_kngk", Storage:="_Chsemae_hsho_kngk", DbType:="Money")>  _
    Public Property Chsemae_hsho_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Chsemae_hsho_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Chsemae_hsho_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Chsemae_hsho_kngk = value
                Me.SendPropertyChanged("Chsemae_hsho_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money amount, nullable.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chsego_hsho_kngk", Storage:="_Chsego_hsho_kngk", DbType:="Money")>  _
    Public Property Chsego_hsho_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Chsego_hsho_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Chsego_hsho_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Chsego_hsho_kngk = value
                Me.SendPropertyChanged("Chsego_hsho_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A Bit column mapped to Nullable(Of Boolean), so the three states True, False and Nothing
    ''' each persist distinctly.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="trth_kkst_sntk_flg", Storage:="_Trth_kkst_sntk_flg", DbType:="Bit")>  _
    Public Property Trth_kkst_sntk_flg() As Nullable(Of Boolean)
        Get
            Return Me._Trth_kkst_sntk_flg
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._Trth_kkst_sntk_flg.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Trth_kkst_sntk_flg = value
                Me.SendPropertyChanged("Trth_kkst_sntk_flg")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Bit column, with the same three-state change test as Trth_kkst_sntk_flg.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shhnkn_sists_sntk_flg", Storage:="_Shhnkn_sists_sntk_flg", DbType:="Bit")>  _
    Public Property Shhnkn_sists_sntk_flg() As Nullable(Of Boolean)
        Get
            Return Me._Shhnkn_sists_sntk_flg
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._Shhnkn_sists_sntk_flg.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Shhnkn_sists_sntk_flg = value
                Me.SendPropertyChanged("Shhnkn_sists_sntk_flg")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Bit column, with the same three-state change test as Trth_kkst_sntk_flg.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shgk_hsho_ssn_tkri_sntk_flg", Storage:="_Shgk_hsho_ssn_tkri_sntk_flg", DbType:="Bit")>  _
    Public Property Shgk_hsho_ssn_tkri_sntk_flg() As Nullable(Of Boolean)
        Get
            Return Me._Shgk_hsho_ssn_tkri_sntk_flg
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._Shgk_hsho_ssn_tkri_sntk_flg.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Shgk_hsho_ssn_tkri_sntk_flg = value
                Me.SendPropertyChanged("Shgk_hsho_ssn_tkri_sntk_flg")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable TinyInt, so the range is 0 to 255.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gysh_bnr_cd", Storage:="_Gysh_bnr_cd", DbType:="TinyInt")>  _
    Public Property Gysh_bnr_cd() As Nullable(Of Byte)
        Get
            Return Me._Gysh_bnr_cd
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If (Me._Gysh_bnr_cd.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Gysh_bnr_cd = value
                Me.SendPropertyChanged("Gysh_bnr_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable TinyInt, so the range is 0 to 255.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="swk_trk_umu_kbn", Storage:="_Swk_trk_umu_kbn", DbType:="TinyInt")>  _
    Public Property Swk_trk_umu_kbn() As Nullable(Of Byte)
        Get
            Return Me._Swk_trk_umu_kbn
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If (Me._Swk_trk_umu_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Swk_trk_umu_kbn = value
                Me.SendPropertyChanged("Swk_trk_umu_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(28) text, the same size as Tky_mei and checked only by the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tky_hyz", Storage:="_Tky_hyz", DbType:="NVarChar(28)")>  _
    Public Property Tky_hyz() As String
        Get
            Return Me._Tky_hyz
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tky_hyz, value) = false) Then
                Me.SendPropertyChanging()
                Me._Tky_hyz = value
                Me.SendPropertyChanged("Tky_hyz")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable TinyInt, so the range is 0 to 255.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkyk_jyt_kbn", Storage:="_Shkyk_jyt_kbn", DbType:="TinyInt")>  _
    Public Property Shkyk_jyt_kbn() As Nullable(Of Byte)
        Get
            Return Me._Shkyk_jyt_kbn
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If (Me._Shkyk_jyt_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Shkyk_jyt_kbn = value
                Me.SendPropertyChanged("Shkyk_jyt_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A nullable Int column, so it is limited to the Integer range and Nothing maps to NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shse_cnt", Storage:="_Shse_cnt", DbType:="Int")>  _
    Public Property Shse_cnt() As Nullable(Of Integer)
        Get
            Return Me._Shse_cnt
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._Shse_cnt.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Shse_cnt = value
                Me.SendPropertyChanged("Shse_cnt")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like Nyryk_nend_date, this column is excluded from concurrency checks. Other fields
    ''' therefore keep conflict detection, while a concurrent change to this date is silently
    ''' overwritten.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property Sishksn_date() As Nullable(Of Date)
        Get
            Return Me._Sishksn_date
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._Sishksn_date.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(40), the widest text column in the class. Longer values are rejected by the
    ''' database on submit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>  _
    Public Property Sishksnusr_mei() As String
        Get
            Return Me._Sishksnusr_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Sishksnusr_mei, value) = false) Then
                Me.SendPropertyChanging()
                Me._Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Every setter calls this before assigning its field. The data context listens to this event
    ''' and copies the original values first, so it can later work out which columns changed and
    ''' build the concurrency WHERE clause. Calling it after the assignment would record the new
    ''' value as the original.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' The event's backing delegate is Nothing when no handler is attached, for example on an
        ' object not tracked by any context.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Called after the field is assigned, so handlers reading the property see the new value.
    ''' Derived classes can override it to observe every change by name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' The event arguments are allocated only when a handler exists, so untracked objects incur
        ' no per-change allocation.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
End Namespace
