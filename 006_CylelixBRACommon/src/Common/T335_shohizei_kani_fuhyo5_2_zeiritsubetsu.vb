' Maps one row of a SQL Server table to a LINQ to SQL entity. The table name comes from the class
' name, because the Table attribute gives none. Rows are identified by the pair Surrogate_key and
' Zeiritsu_kubun. Every other column is nullable: money amounts as Nullable(Of Decimal), plus an
' audit date and an audit user string. When the DataContext loads a row it writes the private
' fields named in each Storage argument directly, so no events fire while loading. After that,
' each setter compares the new value with the stored one and, only on a real change, calls
' SendPropertyChanging, assigns the field, then calls SendPropertyChanged with the property name,
' which is how the change tracker and any data binding learn of edits.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
''' <summary>
''' Without a Name argument LINQ to SQL maps this class to a table of the same name, so renaming the
''' class changes the table the DataContext queries unless a Name is added here.
''' </summary>
<Table()>
Public Class T335_shohizei_kani_fuhyo5_2_zeiritsubetsu
    Implements INotifyPropertyChanging
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' The column is not marked IsDbGenerated, so LINQ to SQL sends whatever value this holds in
    ''' the INSERT. The caller must assign it before inserting; a newly constructed object starts at
    ''' 0.
    ''' </summary>
    Private _Surrogate_key As Integer
    ''' <summary>
    ''' Together with Zeiritsu_kubun this forms a composite primary key, and the DataContext's
    ''' identity cache keys tracked objects on both values. Changing an identity member of an entity
    ''' the context already tracks is rejected when changes are submitted, so treat both keys as
    ''' fixed once the row is attached.
    ''' </summary>
    <Column(Storage:="_Surrogate_key", Name:="surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property Surrogate_key As Integer
        Get
            Return Me._Surrogate_key
        End Get
        Set(value As Integer)
            ' The Integer comparison with <> means reassigning the same number raises no events,
            ' and the tracker does not mark the entity as modified.
            If (Me._Surrogate_key <> value) Then
                ' Changing must be raised before the field is written so the tracker can still
                ' read the old value when it copies the original state. Swapping this call with
                ' the assignment would record the new value as the original, and the UPDATE would
                ' then miss the edit.
                Me.SendPropertyChanging()
                Me._Surrogate_key = value
                Me.SendPropertyChanged("Surrogate_key")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Byte range 0 to 255 matches TinyInt. Under Option Strict, calling code must convert
    ''' explicitly, and CByte(256) throws OverflowException before this setter is ever reached.
    ''' </summary>
    Private _Zeiritsu_kubun As Byte
    ''' <summary>
    ''' This is the second half of the composite key. Two rows may share a Surrogate_key provided
    ''' their Zeiritsu_kubun values differ: (10, 1) and (10, 2) are distinct entities, while a
    ''' second (10, 1) would clash with the first in the identity cache.
    ''' </summary>
    <Column(Storage:="_Zeiritsu_kubun", Name:="zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)>
    Public Property Zeiritsu_kubun As Byte
        Get
            Return Me._Zeiritsu_kubun
        End Get
        Set(value As Byte)
            If (Me._Zeiritsu_kubun <> value) Then
                Me.SendPropertyChanging()
                Me._Zeiritsu_kubun = value
                Me.SendPropertyChanged("Zeiritsu_kubun")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money maps to Decimal, and SQL Server's money type keeps four decimal places. A value such
    ''' as 1.23456 is stored as 1.2346 and reads back differently from what was set.
    ''' </summary>
    Private _Kazeihyojun_gaku_shohi_zei_gaku As System.Nullable(Of Decimal)
    <Column(Storage:="_Kazeihyojun_gaku_shohi_zei_gaku", Name:="kazeihyojun_gaku_shohi_zei_gaku", DbType:="Money")>
    Public Property Kazeihyojun_gaku_shohi_zei_gaku As System.Nullable(Of Decimal)
        Get
            Return Me._Kazeihyojun_gaku_shohi_zei_gaku
        End Get
        Set(value As System.Nullable(Of Decimal))
            ' Nullable(Of Decimal).Equals returns True when both sides are Nothing and otherwise
            ' compares by value, ignoring scale. Changing 5.0 to 5.00 raises no event, while
            ' Nothing to 0 does, because a null and a zero are not equal.
            If (Me._Kazeihyojun_gaku_shohi_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kazeihyojun_gaku_shohi_zei_gaku = value
                ' The string passed must match the public property name exactly. The compiler does
                ' not check it, and listeners that filter on the name would miss an event whose
                ' string were misspelt.
                Me.SendPropertyChanged("Kazeihyojun_gaku_shohi_zei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like every Money column here, this may hold Nothing. In VB, adding Nothing to a Nullable(Of
    ''' Decimal) gives Nothing, so code that sums these must check HasValue or use
    ''' GetValueOrDefault, or one empty column blanks the whole sum.
    ''' </summary>
    Private _Kashidaore_kaishu_shohi_zei_gaku As System.Nullable(Of Decimal)
    <Column(Storage:="_Kashidaore_kaishu_shohi_zei_gaku", Name:="kashidaore_kaishu_shohi_zei_gaku", DbType:="Money")>
    Public Property Kashidaore_kaishu_shohi_zei_gaku As System.Nullable(Of Decimal)
        Get
            Return Me._Kashidaore_kaishu_shohi_zei_gaku
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Kashidaore_kaishu_shohi_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kashidaore_kaishu_shohi_zei_gaku = value
                Me.SendPropertyChanged("Kashidaore_kaishu_shohi_zei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Storage argument names the private field, so the DataContext reads and writes it
    ''' directly during loading and when building UPDATE statements. Renaming the field without
    ''' updating this string breaks the mapping at run time rather than at compile time.
    ''' </summary>
    Private _Uriagetaika_henkan_shohi_zei_gaku As System.Nullable(Of Decimal)
    <Column(Storage:="_Uriagetaika_henkan_shohi_zei_gaku", Name:="uriagetaika_henkan_shohi_zei_gaku", DbType:="Money")>
    Public Property Uriagetaika_henkan_shohi_zei_gaku As System.Nullable(Of Decimal)
        Get
            Return Me._Uriagetaika_henkan_shohi_zei_gaku
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Uriagetaika_henkan_shohi_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Uriagetaika_henkan_shohi_zei_gaku = value
                Me.SendPropertyChanged("Uriagetaika_henkan_shohi_zei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' No column here is derived from another. Each amount is set independently by whatever code
    ''' fills the entity, so any consistency between columns depends on that code, not on this
    ''' class.
    ''' </summary>
    Private _Kiso_shohi_zei_gaku As System.Nullable(Of Decimal)
    <Column(Storage:="_Kiso_shohi_zei_gaku", Name:="kiso_shohi_zei_gaku", DbType:="Money")>
    Public Property Kiso_shohi_zei_gaku As System.Nullable(Of Decimal)
        Get
            Return Me._Kiso_shohi_zei_gaku
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Kiso_shohi_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kiso_shohi_zei_gaku = value
                Me.SendPropertyChanged("Kiso_shohi_zei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Setting this to a value with more than four decimal places raises a change event here even
    ''' though the database will round it. Comparing the entity with a reloaded copy may then show a
    ''' difference.
    ''' </summary>
    Private _Sengyo_kojo_taisho_shiire_zei_gaku As System.Nullable(Of Decimal)
    <Column(Storage:="_Sengyo_kojo_taisho_shiire_zei_gaku", Name:="sengyo_kojo_taisho_shiire_zei_gaku", DbType:="Money")>
    Public Property Sengyo_kojo_taisho_shiire_zei_gaku As System.Nullable(Of Decimal)
        Get
            Return Me._Sengyo_kojo_taisho_shiire_zei_gaku
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Sengyo_kojo_taisho_shiire_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Sengyo_kojo_taisho_shiire_zei_gaku = value
                Me.SendPropertyChanged("Sengyo_kojo_taisho_shiire_zei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This heads a group of seven columns: this _gokei column followed by numbered _1 to _6. The
    ''' same numbering 1 to 6 recurs in the Jigyo_kubun_shohi_zei_gaku group and as the digit pairs
    ''' in the Tokureikeisan names.
    ''' </summary>
    Private _Jigyo_kubun_kazeiuriage_gokei As System.Nullable(Of Decimal)
    <Column(Storage:="_Jigyo_kubun_kazeiuriage_gokei", Name:="jigyo_kubun_kazeiuriage_gokei", DbType:="Money")>
    Public Property Jigyo_kubun_kazeiuriage_gokei As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_kazeiuriage_gokei
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Jigyo_kubun_kazeiuriage_gokei.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jigyo_kubun_kazeiuriage_gokei = value
                Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_gokei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The numbered columns are separate properties rather than an array. Code that walks positions
    ''' 1 to 6 must name each property in turn or look them up by name pattern.
    ''' </summary>
    Private _Jigyo_kubun_kazeiuriage_1 As System.Nullable(Of Decimal)
    <Column(Storage:="_Jigyo_kubun_kazeiuriage_1", Name:="jigyo_kubun_kazeiuriage_1", DbType:="Money")>
    Public Property Jigyo_kubun_kazeiuriage_1 As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_kazeiuriage_1
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Jigyo_kubun_kazeiuriage_1.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jigyo_kubun_kazeiuriage_1 = value
                Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter pattern is the same as for _1: notify only when Equals reports a difference, with
    ''' SendPropertyChanging placed before the assignment.
    ''' </summary>
    Private _Jigyo_kubun_kazeiuriage_2 As System.Nullable(Of Decimal)
    <Column(Storage:="_Jigyo_kubun_kazeiuriage_2", Name:="jigyo_kubun_kazeiuriage_2", DbType:="Money")>
    Public Property Jigyo_kubun_kazeiuriage_2 As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_kazeiuriage_2
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Jigyo_kubun_kazeiuriage_2.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jigyo_kubun_kazeiuriage_2 = value
                Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_2")
            End If
        End Set
    End Property

    Private _Jigyo_kubun_kazeiuriage_3 As System.Nullable(Of Decimal)
    <Column(Storage:="_Jigyo_kubun_kazeiuriage_3", Name:="jigyo_kubun_kazeiuriage_3", DbType:="Money")>
    Public Property Jigyo_kubun_kazeiuriage_3 As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_kazeiuriage_3
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Jigyo_kubun_kazeiuriage_3.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jigyo_kubun_kazeiuriage_3 = value
                Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_3")
            End If
        End Set
    End Property

    Private _Jigyo_kubun_kazeiuriage_4 As System.Nullable(Of Decimal)
    <Column(Storage:="_Jigyo_kubun_kazeiuriage_4", Name:="jigyo_kubun_kazeiuriage_4", DbType:="Money")>
    Public Property Jigyo_kubun_kazeiuriage_4 As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_kazeiuriage_4
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Jigyo_kubun_kazeiuriage_4.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jigyo_kubun_kazeiuriage_4 = value
                Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_4")
            End If
        End Set
    End Property

    Private _Jigyo_kubun_kazeiuriage_5 As System.Nullable(Of Decimal)
    <Column(Storage:="_Jigyo_kubun_kazeiuriage_5", Name:="jigyo_kubun_kazeiuriage_5", DbType:="Money")>
    Public Property Jigyo_kubun_kazeiuriage_5 As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_kazeiuriage_5
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Jigyo_kubun_kazeiuriage_5.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jigyo_kubun_kazeiuriage_5 = value
                Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_5")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the last of the numbered series. A seventh would need its own field, property and
    ''' table column, since each Column attribute maps one member to one column.
    ''' </summary>
    Private _Jigyo_kubun_kazeiuriage_6 As System.Nullable(Of Decimal)
    <Column(Storage:="_Jigyo_kubun_kazeiuriage_6", Name:="jigyo_kubun_kazeiuriage_6", DbType:="Money")>
    Public Property Jigyo_kubun_kazeiuriage_6 As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_kazeiuriage_6
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Jigyo_kubun_kazeiuriage_6.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jigyo_kubun_kazeiuriage_6 = value
                Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_6")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This heads the second group, shaped like the Jigyo_kubun_kazeiuriage group: one _gokei
    ''' column followed by six numbered ones.
    ''' </summary>
    Private _Jigyo_kubun_shohi_zei_gaku_gokei As System.Nullable(Of Decimal)
    <Column(Storage:="_Jigyo_kubun_shohi_zei_gaku_gokei", Name:="jigyo_kubun_shohi_zei_gaku_gokei", DbType:="Money")>
    Public Property Jigyo_kubun_shohi_zei_gaku_gokei As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_shohi_zei_gaku_gokei
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Jigyo_kubun_shohi_zei_gaku_gokei.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jigyo_kubun_shohi_zei_gaku_gokei = value
                Me.SendPropertyChanged("Jigyo_kubun_shohi_zei_gaku_gokei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Its numbering matches Jigyo_kubun_kazeiuriage_1, but the class does not link the two; each
    ''' is stored and notified on its own.
    ''' </summary>
    Private _Jigyo_kubun_shohi_zei_gaku_1 As System.Nullable(Of Decimal)
    <Column(Storage:="_Jigyo_kubun_shohi_zei_gaku_1", Name:="jigyo_kubun_shohi_zei_gaku_1", DbType:="Money")>
    Public Property Jigyo_kubun_shohi_zei_gaku_1 As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_shohi_zei_gaku_1
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Jigyo_kubun_shohi_zei_gaku_1.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jigyo_kubun_shohi_zei_gaku_1 = value
                Me.SendPropertyChanged("Jigyo_kubun_shohi_zei_gaku_1")
            End If
        End Set
    End Property

    Private _Jigyo_kubun_shohi_zei_gaku_2 As System.Nullable(Of Decimal)
    <Column(Storage:="_Jigyo_kubun_shohi_zei_gaku_2", Name:="jigyo_kubun_shohi_zei_gaku_2", DbType:="Money")>
    Public Property Jigyo_kubun_shohi_zei_gaku_2 As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_shohi_zei_gaku_2
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Jigyo_kubun_shohi_zei_gaku_2.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jigyo_kubun_shohi_zei_gaku_2 = value
                Me.SendPropertyChanged("Jigyo_kubun_shohi_zei_gaku_2")
            End If
        End Set
    End Property

    Private _Jigyo_kubun_shohi_zei_gaku_3 As System.Nullable(Of Decimal)
    <Column(Storage:="_Jigyo_kubun_shohi_zei_gaku_3", Name:="jigyo_kubun_shohi_zei_gaku_3", DbType:="Money")>
    Public Property Jigyo_kubun_shohi_zei_gaku_3 As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_shohi_zei_gaku_3
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Jigyo_kubun_shohi_zei_gaku_3.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jigyo_kubun_shohi_zei_gaku_3 = value
                Me.SendPropertyChanged("Jigyo_kubun_shohi_zei_gaku_3")
            End If
        End Set
    End Property

    Private _Jigyo_kubun_shohi_zei_gaku_4 As System.Nullable(Of Decimal)
    <Column(Storage:="_Jigyo_kubun_shohi_zei_gaku_4", Name:="jigyo_kubun_shohi_zei_gaku_4", DbType:="Money")>
    Public Property Jigyo_kubun_shohi_zei_gaku_4 As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_shohi_zei_gaku_4
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Jigyo_kubun_shohi_zei_gaku_4.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jigyo_kubun_shohi_zei_gaku_4 = value
                Me.SendPropertyChanged("Jigyo_kubun_shohi_zei_gaku_4")
            End If
        End Set
    End Property

    Private _Jigyo_kubun_shohi_zei_gaku_5 As System.Nullable(Of Decimal)
    <Column(Storage:="_Jigyo_kubun_shohi_zei_gaku_5", Name:="jigyo_kubun_shohi_zei_gaku_5", DbType:="Money")>
    Public Property Jigyo_kubun_shohi_zei_gaku_5 As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_shohi_zei_gaku_5
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Jigyo_kubun_shohi_zei_gaku_5.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jigyo_kubun_shohi_zei_gaku_5 = value
                Me.SendPropertyChanged("Jigyo_kubun_shohi_zei_gaku_5")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This ends the second numbered group; the pair-named Tokureikeisan columns after
    ''' Gensokukeisan_kojo_taisho_shiire_zei_gaku use the same numbers 1 to 6.
    ''' </summary>
    Private _Jigyo_kubun_shohi_zei_gaku_6 As System.Nullable(Of Decimal)
    <Column(Storage:="_Jigyo_kubun_shohi_zei_gaku_6", Name:="jigyo_kubun_shohi_zei_gaku_6", DbType:="Money")>
    Public Property Jigyo_kubun_shohi_zei_gaku_6 As System.Nullable(Of Decimal)
        Get
            Return Me._Jigyo_kubun_shohi_zei_gaku_6
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Jigyo_kubun_shohi_zei_gaku_6.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jigyo_kubun_shohi_zei_gaku_6 = value
                Me.SendPropertyChanged("Jigyo_kubun_shohi_zei_gaku_6")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is a single Money column with the same nullable handling as the rest. Nothing and 0 are
    ''' distinct states both in memory and in the table.
    ''' </summary>
    Private _Gensokukeisan_kojo_taisho_shiire_zei_gaku As System.Nullable(Of Decimal)
    <Column(Storage:="_Gensokukeisan_kojo_taisho_shiire_zei_gaku", Name:="gensokukeisan_kojo_taisho_shiire_zei_gaku", DbType:="Money")>
    Public Property Gensokukeisan_kojo_taisho_shiire_zei_gaku As System.Nullable(Of Decimal)
        Get
            Return Me._Gensokukeisan_kojo_taisho_shiire_zei_gaku
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Gensokukeisan_kojo_taisho_shiire_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Gensokukeisan_kojo_taisho_shiire_zei_gaku = value
                Me.SendPropertyChanged("Gensokukeisan_kojo_taisho_shiire_zei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Sixteen Tokureikeisan columns follow. This one carries a single number; after it comes one
    ''' for each pair i_j with i less than j drawn from 1 to 6, giving 5 + 4 + 3 + 2 + 1 = 15 pair
    ''' columns in the order 1_2 through 5_6.
    ''' </summary>
    Private _Tokureikeisan_1jigyo_75pc As System.Nullable(Of Decimal)
    <Column(Storage:="_Tokureikeisan_1jigyo_75pc", Name:="tokureikeisan_1jigyo_75pc", DbType:="Money")>
    Public Property Tokureikeisan_1jigyo_75pc As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_1jigyo_75pc
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Tokureikeisan_1jigyo_75pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tokureikeisan_1jigyo_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_1jigyo_75pc")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the first pair column; the pairs that start with 1 run from 1_2 to 1_6, five in all.
    ''' </summary>
    Private _Tokureikeisan_1_2_75pc As System.Nullable(Of Decimal)
    <Column(Storage:="_Tokureikeisan_1_2_75pc", Name:="tokureikeisan_1_2_75pc", DbType:="Money")>
    Public Property Tokureikeisan_1_2_75pc As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_1_2_75pc
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Tokureikeisan_1_2_75pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tokureikeisan_1_2_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_1_2_75pc")
            End If
        End Set
    End Property

    Private _Tokureikeisan_1_3_75pc As System.Nullable(Of Decimal)
    <Column(Storage:="_Tokureikeisan_1_3_75pc", Name:="tokureikeisan_1_3_75pc", DbType:="Money")>
    Public Property Tokureikeisan_1_3_75pc As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_1_3_75pc
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Tokureikeisan_1_3_75pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tokureikeisan_1_3_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_1_3_75pc")
            End If
        End Set
    End Property

    Private _Tokureikeisan_1_4_75pc As System.Nullable(Of Decimal)
    <Column(Storage:="_Tokureikeisan_1_4_75pc", Name:="tokureikeisan_1_4_75pc", DbType:="Money")>
    Public Property Tokureikeisan_1_4_75pc As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_1_4_75pc
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Tokureikeisan_1_4_75pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tokureikeisan_1_4_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_1_4_75pc")
            End If
        End Set
    End Property

    Private _Tokureikeisan_1_5_75pc As System.Nullable(Of Decimal)
    <Column(Storage:="_Tokureikeisan_1_5_75pc", Name:="tokureikeisan_1_5_75pc", DbType:="Money")>
    Public Property Tokureikeisan_1_5_75pc As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_1_5_75pc
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Tokureikeisan_1_5_75pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tokureikeisan_1_5_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_1_5_75pc")
            End If
        End Set
    End Property

    Private _Tokureikeisan_1_6_75pc As System.Nullable(Of Decimal)
    <Column(Storage:="_Tokureikeisan_1_6_75pc", Name:="tokureikeisan_1_6_75pc", DbType:="Money")>
    Public Property Tokureikeisan_1_6_75pc As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_1_6_75pc
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Tokureikeisan_1_6_75pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tokureikeisan_1_6_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_1_6_75pc")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Pairs starting with 2 begin at 2_3, because 1_2 already covers that pair, and there are four
    ''' of them.
    ''' </summary>
    Private _Tokureikeisan_2_3_75pc As System.Nullable(Of Decimal)
    <Column(Storage:="_Tokureikeisan_2_3_75pc", Name:="tokureikeisan_2_3_75pc", DbType:="Money")>
    Public Property Tokureikeisan_2_3_75pc As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_2_3_75pc
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Tokureikeisan_2_3_75pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tokureikeisan_2_3_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_2_3_75pc")
            End If
        End Set
    End Property

    Private _Tokureikeisan_2_4_75pc As System.Nullable(Of Decimal)
    <Column(Storage:="_Tokureikeisan_2_4_75pc", Name:="tokureikeisan_2_4_75pc", DbType:="Money")>
    Public Property Tokureikeisan_2_4_75pc As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_2_4_75pc
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Tokureikeisan_2_4_75pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tokureikeisan_2_4_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_2_4_75pc")
            End If
        End Set
    End Property

    Private _Tokureikeisan_2_5_75pc As System.Nullable(Of Decimal)
    <Column(Storage:="_Tokureikeisan_2_5_75pc", Name:="tokureikeisan_2_5_75pc", DbType:="Money")>
    Public Property Tokureikeisan_2_5_75pc As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_2_5_75pc
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Tokureikeisan_2_5_75pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tokureikeisan_2_5_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_2_5_75pc")
            End If
        End Set
    End Property

    Private _Tokureikeisan_2_6_75pc As System.Nullable(Of Decimal)
    <Column(Storage:="_Tokureikeisan_2_6_75pc", Name:="tokureikeisan_2_6_75pc", DbType:="Money")>
    Public Property Tokureikeisan_2_6_75pc As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_2_6_75pc
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Tokureikeisan_2_6_75pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tokureikeisan_2_6_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_2_6_75pc")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Pairs starting with 3 run from 3_4 to 3_6, three columns.
    ''' </summary>
    Private _Tokureikeisan_3_4_75pc As System.Nullable(Of Decimal)
    <Column(Storage:="_Tokureikeisan_3_4_75pc", Name:="tokureikeisan_3_4_75pc", DbType:="Money")>
    Public Property Tokureikeisan_3_4_75pc As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_3_4_75pc
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Tokureikeisan_3_4_75pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tokureikeisan_3_4_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_3_4_75pc")
            End If
        End Set
    End Property

    Private _Tokureikeisan_3_5_75pc As System.Nullable(Of Decimal)
    <Column(Storage:="_Tokureikeisan_3_5_75pc", Name:="tokureikeisan_3_5_75pc", DbType:="Money")>
    Public Property Tokureikeisan_3_5_75pc As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_3_5_75pc
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Tokureikeisan_3_5_75pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tokureikeisan_3_5_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_3_5_75pc")
            End If
        End Set
    End Property

    Private _Tokureikeisan_3_6_75pc As System.Nullable(Of Decimal)
    <Column(Storage:="_Tokureikeisan_3_6_75pc", Name:="tokureikeisan_3_6_75pc", DbType:="Money")>
    Public Property Tokureikeisan_3_6_75pc As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_3_6_75pc
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Tokureikeisan_3_6_75pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tokureikeisan_3_6_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_3_6_75pc")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Pairs starting with 4 are 4_5 and 4_6.
    ''' </summary>
    Private _Tokureikeisan_4_5_75pc As System.Nullable(Of Decimal)
    <Column(Storage:="_Tokureikeisan_4_5_75pc", Name:="tokureikeisan_4_5_75pc", DbType:="Money")>
    Public Property Tokureikeisan_4_5_75pc As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_4_5_75pc
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Tokureikeisan_4_5_75pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tokureikeisan_4_5_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_4_5_75pc")
            End If
        End Set
    End Property

    Private _Tokureikeisan_4_6_75pc As System.Nullable(Of Decimal)
    <Column(Storage:="_Tokureikeisan_4_6_75pc", Name:="tokureikeisan_4_6_75pc", DbType:="Money")>
    Public Property Tokureikeisan_4_6_75pc As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_4_6_75pc
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Tokureikeisan_4_6_75pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tokureikeisan_4_6_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_4_6_75pc")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 5_6 is the only pair starting with 5, completing the fifteen pair columns.
    ''' </summary>
    Private _Tokureikeisan_5_6_75pc As System.Nullable(Of Decimal)
    <Column(Storage:="_Tokureikeisan_5_6_75pc", Name:="tokureikeisan_5_6_75pc", DbType:="Money")>
    Public Property Tokureikeisan_5_6_75pc As System.Nullable(Of Decimal)
        Get
            Return Me._Tokureikeisan_5_6_75pc
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Tokureikeisan_5_6_75pc.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tokureikeisan_5_6_75pc = value
                Me.SendPropertyChanged("Tokureikeisan_5_6_75pc")
            End If
        End Set
    End Property
    ''' <summary>
    ''' This is the last Money column. Like every column except the two keys and Saishukoshin_date,
    ''' it takes the default update check and so takes part in optimistic concurrency.
    ''' </summary>
    Private _Kojo_taisho_shiire_zei_gaku As System.Nullable(Of Decimal)
    <Column(Storage:="_Kojo_taisho_shiire_zei_gaku", Name:="kojo_taisho_shiire_zei_gaku", DbType:="Money")>
    Public Property Kojo_taisho_shiire_zei_gaku As System.Nullable(Of Decimal)
        Get
            Return Me._Kojo_taisho_shiire_zei_gaku
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._Kojo_taisho_shiire_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kojo_taisho_shiire_zei_gaku = value
                Me.SendPropertyChanged("Kojo_taisho_shiire_zei_gaku")
            End If
        End Set
    End Property


    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the WHERE clause LINQ to SQL builds for
    ''' optimistic concurrency on UPDATE and DELETE. Every other non-key column keeps the default
    ''' UpdateCheck.Always and is compared with its originally read value, so a row changed
    ''' elsewhere in any of those columns makes SubmitChanges raise ChangeConflictException, while a
    ''' change only to this date does not.
    ''' </summary>
    Private _Saishukoshin_date As System.Nullable(Of Date)
    <Column(Storage:="_Saishukoshin_date", Name:="saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Saishukoshin_date As System.Nullable(Of Date)
        Get
            Return Me._Saishukoshin_date
        End Get
        Set(value As System.Nullable(Of Date))
            ' Nullable(Of Date).Equals compares ticks, so values one millisecond apart count as a
            ' change. SQL Server datetime then rounds to steps of about 3 ms on storage.
            If (Me._Saishukoshin_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Saishukoshin_date = value
                Me.SendPropertyChanged("Saishukoshin_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column type holds up to 40 characters. This class does no length check, so longer
    ''' strings reach the database as given.
    ''' </summary>
    Private _Saishukoshin_user As String
    <Column(Storage:="_Saishukoshin_user", Name:="saishukoshin_user", DbType:="NVarChar(40)")>
    Public Property Saishukoshin_user As String
        Get
            Return Me._Saishukoshin_user
        End Get
        Set(value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally with
            ' case. Nothing to an empty string counts as a change, and so does abc to ABC.
            If (String.Equals(Me._Saishukoshin_user, value) = False) Then
                Me.SendPropertyChanging()
                Me._Saishukoshin_user = value
                Me.SendPropertyChanged("Saishukoshin_user")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The DataContext attaches a handler here when it begins tracking this object, and binding
    ''' code may attach its own.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Listeners here receive the property name and fire after the new value is in place.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is reused for every changing event, so
    ''' setting a property allocates nothing for it. Handlers learn only that some property is about
    ''' to change, not which one.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' This method is Overridable so a derived class can act before a change. An override that
    ''' never calls the base would stop the tracker from seeing edits.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field VB generates for the event and is
        ' Nothing while no handler is attached. The setters still assign their field in that case.
        If (Me.PropertyChangingEvent IsNot Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing path, this builds a new PropertyChangedEventArgs on each call, carrying
    ''' the name so listeners can react per property.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(propertyName As String)
        ' This runs after the setter has written the field, so a handler that reads the property
        ' back sees the new value.
        If (Me.PropertyChangedEvent IsNot Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
