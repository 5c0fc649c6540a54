' Maps one row of a LINQ to SQL table, keyed by the pair Surrogate_key and Zeiritsu_kubun, onto an
' object that reports its own changes; most columns are nullable money amounts. A DataContext
' fills an object by writing straight into the private fields named in each Storage argument, so
' loading raises no events. After that, each setter compares the incoming value with the stored
' one. Only when they differ does it call SendPropertyChanging, assign the field and then call
' SendPropertyChanged with the property's name. Those two events let a change tracker or a data
' binding learn about edits. No setter validates, rounds or derives any value: every amount, total
' included, is stored exactly as the caller gives it.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
''' <summary>
''' With no Name argument, LINQ to SQL takes the table name from the class name, so renaming the
''' class changes which table is queried unless a Name is added here.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute()>  _
Public Class T373_shohizei_kani_fuhyo5_3_zeiritsubetsu
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single immutable instance is shared by every object and every setter, so no allocation
    ''' happens per change. Its empty property name tells listeners only that something on the
    ''' sender is about to change, not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Half of the composite key, together with _Zeiritsu_kubun. It holds 0 on a new object until a
    ''' caller or the DataContext sets it.
    ''' </summary>
    Private _Surrogate_key As Integer

    ''' <summary>
    ''' Byte matches the TinyInt column, so the value stays within 0 to 255.
    ''' </summary>
    Private _Zeiritsu_kubun As Byte

    ''' <summary>
    ''' Nullable so that SQL NULL can round-trip. A new object that never sets this field is
    ''' inserted as NULL rather than 0.
    ''' </summary>
    Private _Kazeihyojun_gaku_shohi_zei_gaku As System.Nullable(Of Decimal)

    Private _Kashidaore_kaishu_shohi_zei_gaku As System.Nullable(Of Decimal)

    Private _Uriagetaika_henkan_shohi_zei_gaku As System.Nullable(Of Decimal)

    Private _Kiso_shohi_zei_gaku As System.Nullable(Of Decimal)

    Private _Sengyo_kojo_taisho_shiire_zei_gaku As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Stored on its own like every other amount. Nothing in this class computes it from
    ''' _Jigyo_kubun_kazeiuriage_1 through _6, so callers must keep the two consistent.
    ''' </summary>
    Private _Jigyo_kubun_kazeiuriage_gokei As System.Nullable(Of Decimal)

    ''' <summary>
    ''' First of six numbered fields, _1 through _6, each mapped to its own column and independent
    ''' of the others.
    ''' </summary>
    Private _Jigyo_kubun_kazeiuriage_1 As System.Nullable(Of Decimal)

    Private _Jigyo_kubun_kazeiuriage_2 As System.Nullable(Of Decimal)

    Private _Jigyo_kubun_kazeiuriage_3 As System.Nullable(Of Decimal)

    Private _Jigyo_kubun_kazeiuriage_4 As System.Nullable(Of Decimal)

    Private _Jigyo_kubun_kazeiuriage_5 As System.Nullable(Of Decimal)

    Private _Jigyo_kubun_kazeiuriage_6 As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Stored on its own. It is not recalculated when any of _Jigyo_kubun_shohi_zei_gaku_1 through
    ''' _6 changes.
    ''' </summary>
    Private _Jigyo_kubun_shohi_zei_gaku_gokei As System.Nullable(Of Decimal)

    Private _Jigyo_kubun_shohi_zei_gaku_1 As System.Nullable(Of Decimal)

    Private _Jigyo_kubun_shohi_zei_gaku_2 As System.Nullable(Of Decimal)

    Private _Jigyo_kubun_shohi_zei_gaku_3 As System.Nullable(Of Decimal)

    Private _Jigyo_kubun_shohi_zei_gaku_4 As System.Nullable(Of Decimal)

    Private _Jigyo_kubun_shohi_zei_gaku_5 As System.Nullable(Of Decimal)

    Private _Jigyo_kubun_shohi_zei_gaku_6 As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Plain stored amount. No code here relates it to the Tokureikeisan fields or to
    ''' _Kojo_taisho_shiire_zei_gaku.
    ''' </summary>
    Private _Gensokukeisan_kojo_taisho_shiire_zei_gaku As System.Nullable(Of Decimal)

    ''' <summary>
    ''' The only Tokureikeisan field with a single number in its name. The fields that follow each
    ''' carry a pair of numbers.
    ''' </summary>
    Private _Tokureikeisan_1jigyo_75pc As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Start of fifteen fields, one for every pair i&lt;j drawn from 1 to 6, running from 1_2 to
    ''' 5_6.
    ''' </summary>
    Private _Tokureikeisan_1_2_75pc As System.Nullable(Of Decimal)

    Private _Tokureikeisan_1_3_75pc As System.Nullable(Of Decimal)

    Private _Tokureikeisan_1_4_75pc As System.Nullable(Of Decimal)

    Private _Tokureikeisan_1_5_75pc As System.Nullable(Of Decimal)

    Private _Tokureikeisan_1_6_75pc As System.Nullable(Of Decimal)

    Private _Tokureikeisan_2_3_75pc As System.Nullable(Of Decimal)

    Private _Tokureikeisan_2_4_75pc As System.Nullable(Of Decimal)

    Private _Tokureikeisan_2_5_75pc As System.Nullable(Of Decimal)

    Private _Tokureikeisan_2_6_75pc As System.Nullable(Of Decimal)

    Private _Tokureikeisan_3_4_75pc As System.Nullable(Of Decimal)

    Private _Tokureikeisan_3_5_75pc As System.Nullable(Of Decimal)

    Private _Tokureikeisan_3_6_75pc As System.Nullable(Of Decimal)

    Private _Tokureikeisan_4_5_75pc As System.Nullable(Of Decimal)

    Private _Tokureikeisan_4_6_75pc As System.Nullable(Of Decimal)

    Private _Tokureikeisan_5_6_75pc As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Stored exactly as assigned. This class never chooses it from, or derives it from, the
    ''' Gensokukeisan or Tokureikeisan fields.
    ''' </summary>
    Private _Kojo_taisho_shiire_zei_gaku As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Nullable, so a row whose column is NULL loads as Nothing instead of a default date.
    ''' </summary>
    Private _Saishukoshin_date As System.Nullable(Of Date)

    ''' <summary>
    ''' Nothing on a new object and stored as NULL if never set. An empty string is a different
    ''' value and is stored as an empty string.
    ''' </summary>
    Private _Saishukoshin_user As String

    ''' <summary>
    ''' LINQ to SQL needs a public parameterless constructor to create objects when it reads rows.
    ''' It sets no fields, so every key starts at 0 and every nullable column starts at Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    ''' <summary>
    ''' The two IsPrimaryKey columns together form the identity. The DataContext hands back the same
    ''' object for the same pair within one context, and changing either key member on an attached
    ''' object is rejected when changes are submitted, so set both before inserting.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="surrogate_key", Storage:="_Surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property Surrogate_key() As Integer
        Get
            Return Me._Surrogate_key
        End Get
        Set
            ' Plain Integer comparison. Assigning 5 when the field already holds 5 skips the whole
            ' block, so no events fire and the change tracker sees no edit.
            If ((Me._Surrogate_key = value)  _
                        = false) Then
                ' The changing notification must come before the assignment so that a listener can
                ' still copy the old value. Moving it after the assignment would hand the listener
                ' the new value as the original.
                Me.SendPropertyChanging
                Me._Surrogate_key = value
                Me.SendPropertyChanged("Surrogate_key")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A caller that converts a number outside 0 to 255, such as 300, to Byte gets an
    ''' OverflowException before this setter runs. The setter itself never sees an out-of-range key
    ''' part.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="zeiritsu_kubun", Storage:="_Zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property Zeiritsu_kubun() As Byte
        Get
            Return Me._Zeiritsu_kubun
        End Get
        Set
            ' Same equality guard as the other key. Changing 1 to 2 raises both events, but on an
            ' attached object that change is still a key change.
            If ((Me._Zeiritsu_kubun = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._Zeiritsu_kubun = value
                Me.SendPropertyChanged("Zeiritsu_kubun")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SQL Server money keeps four decimal places, so a Decimal such as 1.23456 is not stored with
    ''' all its digits. The column allows NULL because the DbType lacks NOT NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kazeihyojun_gaku_shohi_zei_gaku", Storage:="_Kazeihyojun_gaku_shohi_zei_gaku", DbType:="Money")>  _
    Public Property Kazeihyojun_gaku_shohi_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Kazeihyojun_gaku_shohi_zei_gaku
        End Get
        Set
            ' Nullable Equals treats Nothing and Nothing as equal and Nothing and 0 as different.
            ' Setting 0 over Nothing therefore raises both events, while setting Nothing over
            ' Nothing raises none.
            If (Me._Kazeihyojun_gaku_shohi_zei_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kazeihyojun_gaku_shohi_zei_gaku = value
                Me.SendPropertyChanged("Kazeihyojun_gaku_shohi_zei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' With no UpdateCheck argument this column uses the default. An UPDATE then also compares its
    ''' original value, so a concurrent change to it makes SubmitChanges report a conflict.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kashidaore_kaishu_shohi_zei_gaku", Storage:="_Kashidaore_kaishu_shohi_zei_gaku", DbType:="Money")>  _
    Public Property Kashidaore_kaishu_shohi_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Kashidaore_kaishu_shohi_zei_gaku
        End Get
        Set
            If (Me._Kashidaore_kaishu_shohi_zei_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kashidaore_kaishu_shohi_zei_gaku = value
                Me.SendPropertyChanged("Kashidaore_kaishu_shohi_zei_gaku")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="uriagetaika_henkan_shohi_zei_gaku", Storage:="_Uriagetaika_henkan_shohi_zei_gaku", DbType:="Money")>  _
    Public Property Uriagetaika_henkan_shohi_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Uriagetaika_henkan_shohi_zei_gaku
        End Get
        Set
            ' Decimal equality ignores scale, so replacing 100 with 100.00 is treated as no change
            ' and raises no events.
            If (Me._Uriagetaika_henkan_shohi_zei_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Uriagetaika_henkan_shohi_zei_gaku = value
                Me.SendPropertyChanged("Uriagetaika_henkan_shohi_zei_gaku")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kiso_shohi_zei_gaku", Storage:="_Kiso_shohi_zei_gaku", DbType:="Money")>  _
    Public Property Kiso_shohi_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Kiso_shohi_zei_gaku
        End Get
        Set
            ' An unchanged value returns without notifying, so setting the same amount repeatedly
            ' in a loop leaves the object unmarked.
            If (Me._Kiso_shohi_zei_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kiso_shohi_zei_gaku = value
                Me.SendPropertyChanged("Kiso_shohi_zei_gaku")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sengyo_kojo_taisho_shiire_zei_gaku", Storage:="_Sengyo_kojo_taisho_shiire_zei_gaku", DbType:="Money")>  _
    Public Property Sengyo_kojo_taisho_shiire_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Sengyo_kojo_taisho_shiire_zei_gaku
        End Get
        Set
            ' Clearing a value works by assigning Nothing. For example, 250 becomes Nothing,
            ' Equals returns False, and both events fire.
            If (Me._Sengyo_kojo_taisho_shiire_zei_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Sengyo_kojo_taisho_shiire_zei_gaku = value
                Me.SendPropertyChanged("Sengyo_kojo_taisho_shiire_zei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Setting Jigyo_kubun_kazeiuriage_1 from 0 to 100 leaves this property unchanged. Any total
    ''' shown to users must be assigned here explicitly.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jigyo_kubun_kazeiuriage_gokei", Storage:="_Jigyo_kubun_kazeiuriage_gokei", DbType:="Money")>  _
    Public Property Jigyo_kubun_kazeiuriage_gokei() As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_kazeiuriage_gokei
        End Get
        Set
            If (Me._Jigyo_kubun_kazeiuriage_gokei.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jigyo_kubun_kazeiuriage_gokei = value
                Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_gokei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Properties _1 through _6 share the same Money mapping and equality guard. Each raises its
    ''' events under its own name only.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jigyo_kubun_kazeiuriage_1", Storage:="_Jigyo_kubun_kazeiuriage_1", DbType:="Money")>  _
    Public Property Jigyo_kubun_kazeiuriage_1() As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_kazeiuriage_1
        End Get
        Set
            If (Me._Jigyo_kubun_kazeiuriage_1.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jigyo_kubun_kazeiuriage_1 = value
                Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jigyo_kubun_kazeiuriage_2", Storage:="_Jigyo_kubun_kazeiuriage_2", DbType:="Money")>  _
    Public Property Jigyo_kubun_kazeiuriage_2() As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_kazeiuriage_2
        End Get
        Set
            If (Me._Jigyo_kubun_kazeiuriage_2.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jigyo_kubun_kazeiuriage_2 = value
                Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jigyo_kubun_kazeiuriage_3", Storage:="_Jigyo_kubun_kazeiuriage_3", DbType:="Money")>  _
    Public Property Jigyo_kubun_kazeiuriage_3() As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_kazeiuriage_3
        End Get
        Set
            If (Me._Jigyo_kubun_kazeiuriage_3.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jigyo_kubun_kazeiuriage_3 = value
                Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_3")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jigyo_kubun_kazeiuriage_4", Storage:="_Jigyo_kubun_kazeiuriage_4", DbType:="Money")>  _
    Public Property Jigyo_kubun_kazeiuriage_4() As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_kazeiuriage_4
        End Get
        Set
            If (Me._Jigyo_kubun_kazeiuriage_4.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jigyo_kubun_kazeiuriage_4 = value
                Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_4")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jigyo_kubun_kazeiuriage_5", Storage:="_Jigyo_kubun_kazeiuriage_5", DbType:="Money")>  _
    Public Property Jigyo_kubun_kazeiuriage_5() As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_kazeiuriage_5
        End Get
        Set
            If (Me._Jigyo_kubun_kazeiuriage_5.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jigyo_kubun_kazeiuriage_5 = value
                Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_5")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Last of the numbered series. No property with a seventh number exists, so the six columns
    ''' are the whole set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jigyo_kubun_kazeiuriage_6", Storage:="_Jigyo_kubun_kazeiuriage_6", DbType:="Money")>  _
    Public Property Jigyo_kubun_kazeiuriage_6() As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_kazeiuriage_6
        End Get
        Set
            If (Me._Jigyo_kubun_kazeiuriage_6.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jigyo_kubun_kazeiuriage_6 = value
                Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_6")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The total is stored exactly as it is given to this property. Assigning it does not touch
    ''' Jigyo_kubun_shohi_zei_gaku_1 through _6, and assigning those does not touch it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jigyo_kubun_shohi_zei_gaku_gokei", Storage:="_Jigyo_kubun_shohi_zei_gaku_gokei", DbType:="Money")>  _
    Public Property Jigyo_kubun_shohi_zei_gaku_gokei() As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_shohi_zei_gaku_gokei
        End Get
        Set
            If (Me._Jigyo_kubun_shohi_zei_gaku_gokei.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jigyo_kubun_shohi_zei_gaku_gokei = value
                Me.SendPropertyChanged("Jigyo_kubun_shohi_zei_gaku_gokei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' First of six numbered properties. Each is compared and notified on its own, so editing two
    ''' of them raises two pairs of events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jigyo_kubun_shohi_zei_gaku_1", Storage:="_Jigyo_kubun_shohi_zei_gaku_1", DbType:="Money")>  _
    Public Property Jigyo_kubun_shohi_zei_gaku_1() As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_shohi_zei_gaku_1
        End Get
        Set
            If (Me._Jigyo_kubun_shohi_zei_gaku_1.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jigyo_kubun_shohi_zei_gaku_1 = value
                Me.SendPropertyChanged("Jigyo_kubun_shohi_zei_gaku_1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jigyo_kubun_shohi_zei_gaku_2", Storage:="_Jigyo_kubun_shohi_zei_gaku_2", DbType:="Money")>  _
    Public Property Jigyo_kubun_shohi_zei_gaku_2() As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_shohi_zei_gaku_2
        End Get
        Set
            If (Me._Jigyo_kubun_shohi_zei_gaku_2.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jigyo_kubun_shohi_zei_gaku_2 = value
                Me.SendPropertyChanged("Jigyo_kubun_shohi_zei_gaku_2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jigyo_kubun_shohi_zei_gaku_3", Storage:="_Jigyo_kubun_shohi_zei_gaku_3", DbType:="Money")>  _
    Public Property Jigyo_kubun_shohi_zei_gaku_3() As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_shohi_zei_gaku_3
        End Get
        Set
            If (Me._Jigyo_kubun_shohi_zei_gaku_3.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jigyo_kubun_shohi_zei_gaku_3 = value
                Me.SendPropertyChanged("Jigyo_kubun_shohi_zei_gaku_3")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jigyo_kubun_shohi_zei_gaku_4", Storage:="_Jigyo_kubun_shohi_zei_gaku_4", DbType:="Money")>  _
    Public Property Jigyo_kubun_shohi_zei_gaku_4() As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_shohi_zei_gaku_4
        End Get
        Set
            If (Me._Jigyo_kubun_shohi_zei_gaku_4.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jigyo_kubun_shohi_zei_gaku_4 = value
                Me.SendPropertyChanged("Jigyo_kubun_shohi_zei_gaku_4")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jigyo_kubun_shohi_zei_gaku_5", Storage:="_Jigyo_kubun_shohi_zei_gaku_5", DbType:="Money")>  _
    Public Property Jigyo_kubun_shohi_zei_gaku_5() As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_shohi_zei_gaku_5
        End Get
        Set
            If (Me._Jigyo_kubun_shohi_zei_gaku_5.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jigyo_kubun_shohi_zei_gaku_5 = value
                Me.SendPropertyChanged("Jigyo_kubun_shohi_zei_gaku_5")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jigyo_kubun_shohi_zei_gaku_6", Storage:="_Jigyo_kubun_shohi_zei_gaku_6", DbType:="Money")>  _
    Public Property Jigyo_kubun_shohi_zei_gaku_6() As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_shohi_zei_gaku_6
        End Get
        Set
            If (Me._Jigyo_kubun_shohi_zei_gaku_6.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jigyo_kubun_shohi_zei_gaku_6 = value
                Me.SendPropertyChanged("Jigyo_kubun_shohi_zei_gaku_6")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter stores the given amount as is, with no check against Kojo_taisho_shiire_zei_gaku
    ''' or the Tokureikeisan properties.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gensokukeisan_kojo_taisho_shiire_zei_gaku", Storage:="_Gensokukeisan_kojo_taisho_shiire_zei_gaku", DbType:="Money")>  _
    Public Property Gensokukeisan_kojo_taisho_shiire_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Gensokukeisan_kojo_taisho_shiire_zei_gaku
        End Get
        Set
            If (Me._Gensokukeisan_kojo_taisho_shiire_zei_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gensokukeisan_kojo_taisho_shiire_zei_gaku = value
                Me.SendPropertyChanged("Gensokukeisan_kojo_taisho_shiire_zei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Maps to the one Tokureikeisan column whose name carries a single number rather than a pair.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tokureikeisan_1jigyo_75pc", Storage:="_Tokureikeisan_1jigyo_75pc", DbType:="Money")>  _
    Public Property Tokureikeisan_1jigyo_75pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_1jigyo_75pc
        End Get
        Set
            If (Me._Tokureikeisan_1jigyo_75pc.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tokureikeisan_1jigyo_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_1jigyo_75pc")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Fifteen pair properties follow, one for each pair i&lt;j from 1 to 6. A maintainer adding or
    ''' removing one must keep the Storage argument, the column Name and the string passed to
    ''' SendPropertyChanged in step.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tokureikeisan_1_2_75pc", Storage:="_Tokureikeisan_1_2_75pc", DbType:="Money")>  _
    Public Property Tokureikeisan_1_2_75pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_1_2_75pc
        End Get
        Set
            If (Me._Tokureikeisan_1_2_75pc.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tokureikeisan_1_2_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_1_2_75pc")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tokureikeisan_1_3_75pc", Storage:="_Tokureikeisan_1_3_75pc", DbType:="Money")>  _
    Public Property Tokureikeisan_1_3_75pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_1_3_75pc
        End Get
        Set
            If (Me._Tokureikeisan_1_3_75pc.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tokureikeisan_1_3_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_1_3_75pc")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tokureikeisan_1_4_75pc", Storage:="_Tokureikeisan_1_4_75pc", DbType:="Money")>  _
    Public Property Tokureikeisan_1_4_75pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_1_4_75pc
        End Get
        Set
            If (Me._Tokureikeisan_1_4_75pc.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tokureikeisan_1_4_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_1_4_75pc")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tokureikeisan_1_5_75pc", Storage:="_Tokureikeisan_1_5_75pc", DbType:="Money")>  _
    Public Property Tokureikeisan_1_5_75pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_1_5_75pc
        End Get
        Set
            If (Me._Tokureikeisan_1_5_75pc.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tokureikeisan_1_5_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_1_5_75pc")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tokureikeisan_1_6_75pc", Storage:="_Tokureikeisan_1_6_75pc", DbType:="Money")>  _
    Public Property Tokureikeisan_1_6_75pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_1_6_75pc
        End Get
        Set
            If (Me._Tokureikeisan_1_6_75pc.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tokureikeisan_1_6_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_1_6_75pc")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Pairs starting with 2 begin here. Pair 1_2 already covers the combination of 1 and 2, so no
    ''' 2_1 exists.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tokureikeisan_2_3_75pc", Storage:="_Tokureikeisan_2_3_75pc", DbType:="Money")>  _
    Public Property Tokureikeisan_2_3_75pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_2_3_75pc
        End Get
        Set
            If (Me._Tokureikeisan_2_3_75pc.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tokureikeisan_2_3_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_2_3_75pc")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tokureikeisan_2_4_75pc", Storage:="_Tokureikeisan_2_4_75pc", DbType:="Money")>  _
    Public Property Tokureikeisan_2_4_75pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_2_4_75pc
        End Get
        Set
            If (Me._Tokureikeisan_2_4_75pc.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tokureikeisan_2_4_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_2_4_75pc")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tokureikeisan_2_5_75pc", Storage:="_Tokureikeisan_2_5_75pc", DbType:="Money")>  _
    Public Property Tokureikeisan_2_5_75pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_2_5_75pc
        End Get
        Set
            If (Me._Tokureikeisan_2_5_75pc.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tokureikeisan_2_5_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_2_5_75pc")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tokureikeisan_2_6_75pc", Storage:="_Tokureikeisan_2_6_75pc", DbType:="Money")>  _
    Public Property Tokureikeisan_2_6_75pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_2_6_75pc
        End Get
        Set
            If (Me._Tokureikeisan_2_6_75pc.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tokureikeisan_2_6_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_2_6_75pc")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tokureikeisan_3_4_75pc", Storage:="_Tokureikeisan_3_4_75pc", DbType:="Money")>  _
    Public Property Tokureikeisan_3_4_75pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_3_4_75pc
        End Get
        Set
            If (Me._Tokureikeisan_3_4_75pc.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tokureikeisan_3_4_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_3_4_75pc")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tokureikeisan_3_5_75pc", Storage:="_Tokureikeisan_3_5_75pc", DbType:="Money")>  _
    Public Property Tokureikeisan_3_5_75pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_3_5_75pc
        End Get
        Set
            If (Me._Tokureikeisan_3_5_75pc.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tokureikeisan_3_5_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_3_5_75pc")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tokureikeisan_3_6_75pc", Storage:="_Tokureikeisan_3_6_75pc", DbType:="Money")>  _
    Public Property Tokureikeisan_3_6_75pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_3_6_75pc
        End Get
        Set
            If (Me._Tokureikeisan_3_6_75pc.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tokureikeisan_3_6_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_3_6_75pc")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tokureikeisan_4_5_75pc", Storage:="_Tokureikeisan_4_5_75pc", DbType:="Money")>  _
    Public Property Tokureikeisan_4_5_75pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_4_5_75pc
        End Get
        Set
            If (Me._Tokureikeisan_4_5_75pc.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tokureikeisan_4_5_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_4_5_75pc")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tokureikeisan_4_6_75pc", Storage:="_Tokureikeisan_4_6_75pc", DbType:="Money")>  _
    Public Property Tokureikeisan_4_6_75pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_4_6_75pc
        End Get
        Set
            If (Me._Tokureikeisan_4_6_75pc.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tokureikeisan_4_6_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_4_6_75pc")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Final pair. The series ends here because 6 has no higher partner.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tokureikeisan_5_6_75pc", Storage:="_Tokureikeisan_5_6_75pc", DbType:="Money")>  _
    Public Property Tokureikeisan_5_6_75pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_5_6_75pc
        End Get
        Set
            If (Me._Tokureikeisan_5_6_75pc.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tokureikeisan_5_6_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_5_6_75pc")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Holds whatever value the caller assigns. Nothing here selects it from the Gensokukeisan or
    ''' Tokureikeisan properties.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kojo_taisho_shiire_zei_gaku", Storage:="_Kojo_taisho_shiire_zei_gaku", DbType:="Money")>  _
    Public Property Kojo_taisho_shiire_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Kojo_taisho_shiire_zei_gaku
        End Get
        Set
            If (Me._Kojo_taisho_shiire_zei_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kojo_taisho_shiire_zei_gaku = value
                Me.SendPropertyChanged("Kojo_taisho_shiire_zei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never drops this column from the concurrency comparison. Another writer changing
    ''' only this timestamp causes no conflict, yet a new value set here is still written. SQL
    ''' datetime cannot hold dates before 1753, so Date.MinValue fails on submit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="saishukoshin_date", Storage:="_Saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property Saishukoshin_date() As System.Nullable(Of Date)
        Get
            Return Me._Saishukoshin_date
        End Get
        Set
            ' Date equality compares ticks only. Two values with the same ticks but a different
            ' DateTimeKind therefore count as equal and raise no events.
            If (Me._Saishukoshin_date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Saishukoshin_date = value
                Me.SendPropertyChanged("Saishukoshin_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Holds up to 40 UTF-16 characters; SQL Server rejects a longer string when changes are
    ''' submitted. This column allows NULL and takes part in the default concurrency check.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="saishukoshin_user", Storage:="_Saishukoshin_user", DbType:="NVarChar(40)")>  _
    Public Property Saishukoshin_user() As String
        Get
            Return Me._Saishukoshin_user
        End Get
        Set
            ' The shared String.Equals compares ordinally and treats Nothing and Nothing as equal.
            ' Changing "abc" to "ABC" raises events, and so does changing Nothing to an empty
            ' string.
            If (String.Equals(Me._Saishukoshin_user, value) = false) Then
                Me.SendPropertyChanging
                Me._Saishukoshin_user = value
                Me.SendPropertyChanged("Saishukoshin_user")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A listener such as a DataContext change tracker subscribes here. Because every setter raises
    ''' this event before writing, the listener can take a snapshot of the old values.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after the field is written, carrying the exact property name, which data bindings use
    ''' to refresh a single value.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' PropertyChangingEvent is the delegate field that Visual Basic declares for the
    ''' PropertyChanging event. Checking it first skips raising when no listener is attached.
    ''' Overridable lets a derived class hook every pending change in one place.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            ' Every call passes the shared empty-name arguments, so handlers cannot tell from
            ' these arguments which property is changing.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Called only after the field has been updated. The name each setter passes is a literal
    ''' string, so renaming a property without changing that string leaves bindings by name waiting
    ''' for a notification that never comes.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(  _
                ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' A new arguments object is created for each change because each one carries a
            ' different property name.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

End Class
End Namespace
