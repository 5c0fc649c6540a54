' Maps one row of a database table to an object for LINQ to SQL. Each public property reads or
' writes a private field that its mapping attribute names as the column's storage, and the
' DataContext fills those fields directly when it loads rows. Every setter compares the incoming
' value with the stored one and acts only when they differ: it calls SendPropertyChanging, writes
' the field, then calls SendPropertyChanged with the property's name. That fixed order lets a
' DataContext listening to PropertyChanging record the original values before the write, which is
' how it later detects the change and builds an UPDATE. Apart from the two event helpers and one
' shared event-args object, the class holds no logic, and a single two-character column keys the
' row.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

Namespace Common

''' <summary>
''' With no Name given, the attribute maps the class to a table of the same name, T110_ksn2fdsn. No
''' member is marked IsVersion, so LINQ to SQL checks concurrency by comparing original values in
''' the WHERE clause of each UPDATE or DELETE. Every column left at the default UpdateCheck.Always
''' takes part in that comparison, and SubmitChanges reports a conflict if another writer changed
''' any of them.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute()>  _
Public Class T110_ksn2fdsn
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' One instance serves every property of every object. Its property name is empty, so a
    ''' PropertyChanging handler learns only that this object is about to change, not which
    ''' property. Sharing it works because the args carry nothing specific to a single call.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Backing field of the key column. Like every other field it starts as Nothing, so a new
    ''' object needs it set before insertion because the column is NOT NULL.
    ''' </summary>
    Private _Kssnsh_skbt_kbn As String
    
    Private _Kyr_shme1_mei As String
    
    ''' <summary>
    ''' TinyInt columns map to Nullable(Of Byte), which holds 0 to 255. Under Option Strict an
    ''' Integer must be converted explicitly, and CByte(256) throws OverflowException before the
    ''' setter runs.
    ''' </summary>
    Private _Kyr_nnr1_su As Nullable(Of Byte)
    
    Private _Kyr_juj_tsk1_su As Nullable(Of Byte)
    
    ''' <summary>
    ''' Money columns map to Nullable(Of Decimal), but the column keeps only four decimal places, so
    ''' a value such as 12.34567 does not come back from the database with all five of its decimals.
    ''' </summary>
    Private _Kyr_chngn1_kngk As Nullable(Of Decimal)
    
    Private _Kyr_shoy1_kngk As Nullable(Of Decimal)
    
    Private _Kyr_gnsn1_kngk As Nullable(Of Decimal)
    
    Private _Kyr_shme2_mei As String
    
    Private _Kyr_nnr2_su As Nullable(Of Byte)
    
    Private _Kyr_juj_tsk2_su As Nullable(Of Byte)
    
    Private _Kyr_chngn2_kngk As Nullable(Of Decimal)
    
    Private _Kyr_shoy2_kngk As Nullable(Of Decimal)
    
    Private _Kyr_gnsn2_kngk As Nullable(Of Decimal)
    
    Private _Snjkyr_shme_mei As String
    
    Private _Snjkyr_zkgr_mei As String
    
    Private _Snjkyr_nnr_su As Nullable(Of Byte)
    
    Private _Snjkyr_juj_tsk_su As Nullable(Of Byte)
    
    Private _Snjkyr_chngn_kngk As Nullable(Of Decimal)
    
    Private _Snjkyr_shoy_kngk As Nullable(Of Decimal)
    
    Private _Snjkyr_gnsn_kngk As Nullable(Of Decimal)
    
    Private _Snjkyr_birth_date As Nullable(Of Date)
    
    Private _Gk_utwk_tntry_kngk As Nullable(Of Decimal)
    
    Private _Gk_utwk_rekeko_kngk As Nullable(Of Decimal)
    
    Private _Gk_utwk_megkak_kngk As Nullable(Of Decimal)
    
    Private _Gk_utwk_hsysik_kngk As Nullable(Of Decimal)
    
    Private _Gk1_utwk_kyrtng_kngk As Nullable(Of Decimal)
    
    Private _Gk2_utwk_kyrtng_kngk As Nullable(Of Decimal)
    
    Private _Gk_utwk_jyjgs_su As Nullable(Of Integer)
    
    Private _Gk_utwk_kyrtng_kngk As Nullable(Of Decimal)
    
    Private _Gk_utwk_syuy_kngk As Nullable(Of Decimal)
    
    Private _Gk_utwk_total_kngk As Nullable(Of Decimal)
    
    Private _Gk_utwk_gnsnzgk_kngk As Nullable(Of Decimal)
    
    Private _Gk_snjys_kngk As Nullable(Of Decimal)
    
    Private _Sishksn_date As Nullable(Of Date)
    
    Private _Sishksnusr_mei As String
    
    ''' <summary>
    ''' LINQ to SQL needs this parameterless constructor to create objects when it materializes
    ''' query results. It then writes each column straight into the Storage field, so no change
    ''' events fire during loading.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' This is the sole primary key, so it is also the object's identity in the DataContext cache,
    ''' and two queries returning the same key yield the same instance. NChar(2) is fixed length:
    ''' SQL Server pads a one-character value with a space, so "A" reloads as "A ". Changing this
    ''' value on an object the DataContext already tracks is rejected when changes are submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kssnsh_skbt_kbn", Storage:="_Kssnsh_skbt_kbn", DbType:="NChar(2) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property Kssnsh_skbt_kbn() As String
        Get
            Return Me._Kssnsh_skbt_kbn
        End Get
        Set
            ' Shared String.Equals compares ordinally and accepts Nothing on either side. Nothing
            ' against Nothing counts as equal and raises nothing, but Nothing against an empty
            ' string counts as a change, so assigning "" to a fresh object fires both events.
            If String.Equals(Me._Kssnsh_skbt_kbn, value) = false Then
                ' This is raised before the field changes so a tracking DataContext can copy the
                ' object's original values first. If it were raised after the write or skipped,
                ' the change would go unnoticed at submit.
                Me.SendPropertyChanging
                Me._Kssnsh_skbt_kbn = value
                ' The literal must match the property name exactly, because listeners such as data
                ' binding match this text against property names. Renaming a property means
                ' renaming this string too.
                Me.SendPropertyChanged("Kssnsh_skbt_kbn")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The setter accepts strings of any length. The ten-character limit is not checked here and is
    ''' left to the database column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kyr_shme1_mei", Storage:="_Kyr_shme1_mei", DbType:="NVarChar(10)")>  _
    Public Property Kyr_shme1_mei() As String
        Get
            Return Me._Kyr_shme1_mei
        End Get
        Set
            If String.Equals(Me._Kyr_shme1_mei, value) = false Then
                Me.SendPropertyChanging
                Me._Kyr_shme1_mei = value
                Me.SendPropertyChanged("Kyr_shme1_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kyr_nnr1_su", Storage:="_Kyr_nnr1_su", DbType:="TinyInt")>  _
    Public Property Kyr_nnr1_su() As Nullable(Of Byte)
        Get
            Return Me._Kyr_nnr1_su
        End Get
        Set
            ' Nullable(Of T).Equals returns True when both sides lack a value and otherwise
            ' compares the underlying values. Setting Nothing over Nothing, or 3 over 3, therefore
            ' raises no events.
            If (Me._Kyr_nnr1_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kyr_nnr1_su = value
                Me.SendPropertyChanged("Kyr_nnr1_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kyr_juj_tsk1_su", Storage:="_Kyr_juj_tsk1_su", DbType:="TinyInt")>  _
    Public Property Kyr_juj_tsk1_su() As Nullable(Of Byte)
        Get
            Return Me._Kyr_juj_tsk1_su
        End Get
        Set
            If (Me._Kyr_juj_tsk1_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kyr_juj_tsk1_su = value
                Me.SendPropertyChanged("Kyr_juj_tsk1_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kyr_chngn1_kngk", Storage:="_Kyr_chngn1_kngk", DbType:="Money")>  _
    Public Property Kyr_chngn1_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kyr_chngn1_kngk
        End Get
        Set
            ' Decimal equality ignores scale: with 1.0 stored, assigning 1.00 compares equal, so
            ' the field keeps 1.0 and no events fire.
            If (Me._Kyr_chngn1_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kyr_chngn1_kngk = value
                Me.SendPropertyChanged("Kyr_chngn1_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kyr_shoy1_kngk", Storage:="_Kyr_shoy1_kngk", DbType:="Money")>  _
    Public Property Kyr_shoy1_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kyr_shoy1_kngk
        End Get
        Set
            If (Me._Kyr_shoy1_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kyr_shoy1_kngk = value
                Me.SendPropertyChanged("Kyr_shoy1_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kyr_gnsn1_kngk", Storage:="_Kyr_gnsn1_kngk", DbType:="Money")>  _
    Public Property Kyr_gnsn1_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kyr_gnsn1_kngk
        End Get
        Set
            If (Me._Kyr_gnsn1_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kyr_gnsn1_kngk = value
                Me.SendPropertyChanged("Kyr_gnsn1_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This column starts a second group whose text column, two TinyInt columns and three Money
    ''' columns repeat the types of the group ending in 1, field for field.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kyr_shme2_mei", Storage:="_Kyr_shme2_mei", DbType:="NVarChar(10)")>  _
    Public Property Kyr_shme2_mei() As String
        Get
            Return Me._Kyr_shme2_mei
        End Get
        Set
            If String.Equals(Me._Kyr_shme2_mei, value) = false Then
                Me.SendPropertyChanging
                Me._Kyr_shme2_mei = value
                Me.SendPropertyChanged("Kyr_shme2_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kyr_nnr2_su", Storage:="_Kyr_nnr2_su", DbType:="TinyInt")>  _
    Public Property Kyr_nnr2_su() As Nullable(Of Byte)
        Get
            Return Me._Kyr_nnr2_su
        End Get
        Set
            If (Me._Kyr_nnr2_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kyr_nnr2_su = value
                Me.SendPropertyChanged("Kyr_nnr2_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kyr_juj_tsk2_su", Storage:="_Kyr_juj_tsk2_su", DbType:="TinyInt")>  _
    Public Property Kyr_juj_tsk2_su() As Nullable(Of Byte)
        Get
            Return Me._Kyr_juj_tsk2_su
        End Get
        Set
            If (Me._Kyr_juj_tsk2_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kyr_juj_tsk2_su = value
                Me.SendPropertyChanged("Kyr_juj_tsk2_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kyr_chngn2_kngk", Storage:="_Kyr_chngn2_kngk", DbType:="Money")>  _
    Public Property Kyr_chngn2_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kyr_chngn2_kngk
        End Get
        Set
            If (Me._Kyr_chngn2_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kyr_chngn2_kngk = value
                Me.SendPropertyChanged("Kyr_chngn2_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kyr_shoy2_kngk", Storage:="_Kyr_shoy2_kngk", DbType:="Money")>  _
    Public Property Kyr_shoy2_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kyr_shoy2_kngk
        End Get
        Set
            If (Me._Kyr_shoy2_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kyr_shoy2_kngk = value
                Me.SendPropertyChanged("Kyr_shoy2_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kyr_gnsn2_kngk", Storage:="_Kyr_gnsn2_kngk", DbType:="Money")>  _
    Public Property Kyr_gnsn2_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kyr_gnsn2_kngk
        End Get
        Set
            If (Me._Kyr_gnsn2_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kyr_gnsn2_kngk = value
                Me.SendPropertyChanged("Kyr_gnsn2_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This group has the same column types as the two groups above, plus a two-character text
    ''' column and a date column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_shme_mei", Storage:="_Snjkyr_shme_mei", DbType:="NVarChar(10)")>  _
    Public Property Snjkyr_shme_mei() As String
        Get
            Return Me._Snjkyr_shme_mei
        End Get
        Set
            If String.Equals(Me._Snjkyr_shme_mei, value) = false Then
                Me.SendPropertyChanging
                Me._Snjkyr_shme_mei = value
                Me.SendPropertyChanged("Snjkyr_shme_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This column is only two characters wide, but it is variable length, so unlike the NChar key
    ''' it stores short values without padding.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_zkgr_mei", Storage:="_Snjkyr_zkgr_mei", DbType:="NVarChar(2)")>  _
    Public Property Snjkyr_zkgr_mei() As String
        Get
            Return Me._Snjkyr_zkgr_mei
        End Get
        Set
            If String.Equals(Me._Snjkyr_zkgr_mei, value) = false Then
                Me.SendPropertyChanging
                Me._Snjkyr_zkgr_mei = value
                Me.SendPropertyChanged("Snjkyr_zkgr_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_nnr_su", Storage:="_Snjkyr_nnr_su", DbType:="TinyInt")>  _
    Public Property Snjkyr_nnr_su() As Nullable(Of Byte)
        Get
            Return Me._Snjkyr_nnr_su
        End Get
        Set
            If (Me._Snjkyr_nnr_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_nnr_su = value
                Me.SendPropertyChanged("Snjkyr_nnr_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_juj_tsk_su", Storage:="_Snjkyr_juj_tsk_su", DbType:="TinyInt")>  _
    Public Property Snjkyr_juj_tsk_su() As Nullable(Of Byte)
        Get
            Return Me._Snjkyr_juj_tsk_su
        End Get
        Set
            If (Me._Snjkyr_juj_tsk_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_juj_tsk_su = value
                Me.SendPropertyChanged("Snjkyr_juj_tsk_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_chngn_kngk", Storage:="_Snjkyr_chngn_kngk", DbType:="Money")>  _
    Public Property Snjkyr_chngn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Snjkyr_chngn_kngk
        End Get
        Set
            If (Me._Snjkyr_chngn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_chngn_kngk = value
                Me.SendPropertyChanged("Snjkyr_chngn_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_shoy_kngk", Storage:="_Snjkyr_shoy_kngk", DbType:="Money")>  _
    Public Property Snjkyr_shoy_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Snjkyr_shoy_kngk
        End Get
        Set
            If (Me._Snjkyr_shoy_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_shoy_kngk = value
                Me.SendPropertyChanged("Snjkyr_shoy_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_gnsn_kngk", Storage:="_Snjkyr_gnsn_kngk", DbType:="Money")>  _
    Public Property Snjkyr_gnsn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Snjkyr_gnsn_kngk
        End Get
        Set
            If (Me._Snjkyr_gnsn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_gnsn_kngk = value
                Me.SendPropertyChanged("Snjkyr_gnsn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' UpdateCheck.Never drops this column from the concurrency comparison. Its original value is
    ''' not sent in the WHERE clause, so a concurrent edit to it alone does not make SubmitChanges
    ''' report a conflict.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjkyr_birth_date", Storage:="_Snjkyr_birth_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
    Public Property Snjkyr_birth_date() As Nullable(Of Date)
        Get
            Return Me._Snjkyr_birth_date
        End Get
        Set
            ' Date equality compares only ticks and ignores DateTimeKind. A Utc value and a Local
            ' value with the same clock reading count as equal, and the stored Kind is kept.
            If (Me._Snjkyr_birth_date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjkyr_birth_date = value
                Me.SendPropertyChanged("Snjkyr_birth_date")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_utwk_tntry_kngk", Storage:="_Gk_utwk_tntry_kngk", DbType:="Money")>  _
    Public Property Gk_utwk_tntry_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Gk_utwk_tntry_kngk
        End Get
        Set
            If (Me._Gk_utwk_tntry_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_utwk_tntry_kngk = value
                Me.SendPropertyChanged("Gk_utwk_tntry_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_utwk_rekeko_kngk", Storage:="_Gk_utwk_rekeko_kngk", DbType:="Money")>  _
    Public Property Gk_utwk_rekeko_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Gk_utwk_rekeko_kngk
        End Get
        Set
            If (Me._Gk_utwk_rekeko_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_utwk_rekeko_kngk = value
                Me.SendPropertyChanged("Gk_utwk_rekeko_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_utwk_megkak_kngk", Storage:="_Gk_utwk_megkak_kngk", DbType:="Money")>  _
    Public Property Gk_utwk_megkak_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Gk_utwk_megkak_kngk
        End Get
        Set
            If (Me._Gk_utwk_megkak_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_utwk_megkak_kngk = value
                Me.SendPropertyChanged("Gk_utwk_megkak_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_utwk_hsysik_kngk", Storage:="_Gk_utwk_hsysik_kngk", DbType:="Money")>  _
    Public Property Gk_utwk_hsysik_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Gk_utwk_hsysik_kngk
        End Get
        Set
            If (Me._Gk_utwk_hsysik_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_utwk_hsysik_kngk = value
                Me.SendPropertyChanged("Gk_utwk_hsysik_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk1_utwk_kyrtng_kngk", Storage:="_Gk1_utwk_kyrtng_kngk", DbType:="Money")>  _
    Public Property Gk1_utwk_kyrtng_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Gk1_utwk_kyrtng_kngk
        End Get
        Set
            If (Me._Gk1_utwk_kyrtng_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk1_utwk_kyrtng_kngk = value
                Me.SendPropertyChanged("Gk1_utwk_kyrtng_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk2_utwk_kyrtng_kngk", Storage:="_Gk2_utwk_kyrtng_kngk", DbType:="Money")>  _
    Public Property Gk2_utwk_kyrtng_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Gk2_utwk_kyrtng_kngk
        End Get
        Set
            If (Me._Gk2_utwk_kyrtng_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk2_utwk_kyrtng_kngk = value
                Me.SendPropertyChanged("Gk2_utwk_kyrtng_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This is the only Int column, mapped to Nullable(Of Integer). It takes values up to
    ''' 2,147,483,647, whereas the TinyInt counts above stop at 255.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_utwk_jyjgs_su", Storage:="_Gk_utwk_jyjgs_su", DbType:="Int")>  _
    Public Property Gk_utwk_jyjgs_su() As Nullable(Of Integer)
        Get
            Return Me._Gk_utwk_jyjgs_su
        End Get
        Set
            If (Me._Gk_utwk_jyjgs_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_utwk_jyjgs_su = value
                Me.SendPropertyChanged("Gk_utwk_jyjgs_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_utwk_kyrtng_kngk", Storage:="_Gk_utwk_kyrtng_kngk", DbType:="Money")>  _
    Public Property Gk_utwk_kyrtng_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Gk_utwk_kyrtng_kngk
        End Get
        Set
            If (Me._Gk_utwk_kyrtng_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_utwk_kyrtng_kngk = value
                Me.SendPropertyChanged("Gk_utwk_kyrtng_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_utwk_syuy_kngk", Storage:="_Gk_utwk_syuy_kngk", DbType:="Money")>  _
    Public Property Gk_utwk_syuy_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Gk_utwk_syuy_kngk
        End Get
        Set
            If (Me._Gk_utwk_syuy_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_utwk_syuy_kngk = value
                Me.SendPropertyChanged("Gk_utwk_syuy_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nothing in this class computes this value from the neighbouring Money columns. It is stored
    ''' and compared like any other column, so any relation among them is kept only by the code that
    ''' sets them.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_utwk_total_kngk", Storage:="_Gk_utwk_total_kngk", DbType:="Money")>  _
    Public Property Gk_utwk_total_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Gk_utwk_total_kngk
        End Get
        Set
            If (Me._Gk_utwk_total_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_utwk_total_kngk = value
                Me.SendPropertyChanged("Gk_utwk_total_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_utwk_gnsnzgk_kngk", Storage:="_Gk_utwk_gnsnzgk_kngk", DbType:="Money")>  _
    Public Property Gk_utwk_gnsnzgk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Gk_utwk_gnsnzgk_kngk
        End Get
        Set
            If (Me._Gk_utwk_gnsnzgk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_utwk_gnsnzgk_kngk = value
                Me.SendPropertyChanged("Gk_utwk_gnsnzgk_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_snjys_kngk", Storage:="_Gk_snjys_kngk", DbType:="Money")>  _
    Public Property Gk_snjys_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Gk_snjys_kngk
        End Get
        Set
            If (Me._Gk_snjys_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_snjys_kngk = value
                Me.SendPropertyChanged("Gk_snjys_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This column is also excluded from concurrency checks. A DateTime column stores time in steps
    ''' of about 3.33 ms, so an assigned 10:00:00.001 reloads as 10:00:00.000.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
    Public Property Sishksn_date() As Nullable(Of Date)
        Get
            Return Me._Sishksn_date
        End Get
        Set
            If (Me._Sishksn_date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' At forty characters this is the widest text column here. Like the others, its length is not
    ''' checked before the database receives it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>  _
    Public Property Sishksnusr_mei() As String
        Get
            Return Me._Sishksnusr_mei
        End Get
        Set
            If String.Equals(Me._Sishksnusr_mei, value) = false Then
                Me.SendPropertyChanging
                Me._Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' LINQ to SQL subscribes to this event when it starts tracking the object. Any other listener
    ''' receives the same shared args with an empty property name.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    ''' <summary>
    ''' Raised after each real change with the property's name, for data binding and other
    ''' listeners.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' A derived class can override this to add work, but the override must still raise
    ''' PropertyChanging or tracked edits are no longer seen.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field that Visual Basic generates for the
        ' event. It stays Nothing until a handler is added, so an object that nothing is tracking
        ' or bound to raises nothing.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Handlers run synchronously inside the property setter, after the field already holds the new
    ''' value, so a handler that reads the property sees the new value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' A new args object is built for each call because it carries the property name. The
            ' check above skips that allocation when no one is listening.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
