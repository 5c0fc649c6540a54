' Defines two LINQ to SQL entity classes that map table rows onto private backing fields exposed
' through change-notifying properties. Each setter follows the same sequence: compare the incoming
' value with the stored one, and only when they differ raise PropertyChanging, assign the field,
' then raise PropertyChanged with the property name. A DataContext that tracks these objects
' listens to PropertyChanging so it can snapshot a row before its first edit. That
' raise-before-assign order is what lets it build correct UPDATE statements. Every column names a
' Storage field, so LINQ to SQL fills the fields directly when loading rows and no events fire
' during materialization.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


Namespace Common
    ''' <summary>
    ''' No table name is given, so LINQ to SQL uses the class name as the table name. The key is
    ''' composite: Surrogate_key and Zeiritsu_kubun together identify a row, so several rows can
    ''' share one Surrogate_key as long as their Zeiritsu_kubun values differ.
    ''' </summary>
    <global.System.Data.Linq.Mapping.TableAttribute()>
    Public Class T371_shohizei_kani_fuhyo4_3_zeiritsubetsu
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' PropertyChangingEventArgs is immutable, so this one shared instance serves every
        ''' PropertyChanging raise and avoids an allocation per edit. Its empty property name tells
        ''' listeners only that some property is about to change, not which one.
        ''' </summary>
        Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

        ''' <summary>
        ''' The backing fields hold the current values. LINQ to SQL reads and writes them directly
        ''' through each column's Storage setting, bypassing the property setters and their events.
        ''' </summary>
        Private _Surrogate_key As Integer

        ''' <summary>
        ''' Byte covers 0 to 255, the same range as the TinyInt column, so every stored value
        ''' round-trips without conversion.
        ''' </summary>
        Private _Zeiritsu_kubun As Byte

        ''' <summary>
        ''' Nothing in a Nullable field corresponds to SQL NULL in the column; none of these amount
        ''' fields starts at zero.
        ''' </summary>
        Private _Kazeihyojun_gaku As System.Nullable(Of Decimal)

        Private _Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku As System.Nullable(Of Decimal)

        Private _Shohi_zei_gaku As System.Nullable(Of Decimal)

        Private _Kashidaore_kaishu_shohi_zei_gaku As System.Nullable(Of Decimal)

        Private _Kojozeigaku_kojo_taisho_shiire_zei_gaku As System.Nullable(Of Decimal)

        Private _Kojozeigaku_henkan_taika_zei_gaku As System.Nullable(Of Decimal)

        Private _Kojozeigaku_kashidaore_zei_gaku As System.Nullable(Of Decimal)

        Private _Kojozeigaku_kojo_zei_gaku_shokei As System.Nullable(Of Decimal)

        Private _Saishukoshin_date As System.Nullable(Of Date)

        Private _Saishukoshin_user As String

        ''' <summary>
        ''' Leaves every field at its default: both keys 0, nullable amounts and dates Nothing,
        ''' strings Nothing. Two new instances inserted without setting their keys would both carry
        ''' the key pair 0 and 0.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' This member is part of the identity LINQ to SQL uses to track the object, and LINQ to
        ''' SQL rejects a change to a key member of an object it already tracks. Set it before
        ''' inserting or attaching.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="surrogate_key", Storage:="_Surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
        Public Property Surrogate_key() As Integer
            Get
                Return Me._Surrogate_key
            End Get
            Set
                ' This is an integer comparison, so assigning the current value again raises
                ' neither event and the change tracker never hears of it.
                If ((Me._Surrogate_key = value)  _
                            = false) Then
                    ' Raised before the assignment so a tracking DataContext can copy the original
                    ' values first. If it were raised after, the snapshot would already contain
                    ' the new value and the edit would go undetected.
                    Me.SendPropertyChanging
                    Me._Surrogate_key = value
                    ' Raised after the assignment so handlers reading the property see the new
                    ' value.
                    Me.SendPropertyChanged("Surrogate_key")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Second half of the composite key. Both columns carry IsPrimaryKey, so identity lookups
        ''' and the WHERE clause of updates and deletes use both values.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="zeiritsu_kubun", Storage:="_Zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)>  _
        Public Property Zeiritsu_kubun() As Byte
            Get
                Return Me._Zeiritsu_kubun
            End Get
            Set
                If ((Me._Zeiritsu_kubun = value)  _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Zeiritsu_kubun = value
                    Me.SendPropertyChanged("Zeiritsu_kubun")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The SQL money type keeps four decimal places, so a value such as 1.23456 is stored as
        ''' 1.2346 and comes back that way on the next load, while this field keeps 1.23456 until
        ''' then.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kazeihyojun_gaku", Storage:="_Kazeihyojun_gaku", DbType:="Money")>  _
        Public Property Kazeihyojun_gaku() As System.Nullable(Of Decimal)
            Get
                Return Me._Kazeihyojun_gaku
            End Get
            Set
                ' Nullable Equals treats two Nothing values as equal and otherwise compares the
                ' Decimal values numerically, ignoring scale. Setting 1.00 over a stored 1.0
                ' therefore raises no events and leaves 1.0 in the field.
                If (Me._Kazeihyojun_gaku.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kazeihyojun_gaku = value
                    Me.SendPropertyChanged("Kazeihyojun_gaku")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku", Storage:="_Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku", DbType:="Money")>  _
        Public Property Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku() As System.Nullable(Of Decimal)
            Get
                Return Me._Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku
            End Get
            Set
                If (Me._Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku = value
                    Me.SendPropertyChanged("Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku")
                End If
            End Set
        End Property

        ''' <summary>
        ''' No UpdateCheck is given and the class has no version column, so this column's original
        ''' value goes into the WHERE clause of updates. If another writer changed it meanwhile,
        ''' SubmitChanges reports a conflict.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shohi_zei_gaku", Storage:="_Shohi_zei_gaku", DbType:="Money")>  _
        Public Property Shohi_zei_gaku() As System.Nullable(Of Decimal)
            Get
                Return Me._Shohi_zei_gaku
            End Get
            Set
                If (Me._Shohi_zei_gaku.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Shohi_zei_gaku = value
                    Me.SendPropertyChanged("Shohi_zei_gaku")
                End If
            End Set
        End Property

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

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kojozeigaku_kojo_taisho_shiire_zei_gaku", Storage:="_Kojozeigaku_kojo_taisho_shiire_zei_gaku", DbType:="Money")>  _
        Public Property Kojozeigaku_kojo_taisho_shiire_zei_gaku() As System.Nullable(Of Decimal)
            Get
                Return Me._Kojozeigaku_kojo_taisho_shiire_zei_gaku
            End Get
            Set
                If (Me._Kojozeigaku_kojo_taisho_shiire_zei_gaku.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kojozeigaku_kojo_taisho_shiire_zei_gaku = value
                    Me.SendPropertyChanged("Kojozeigaku_kojo_taisho_shiire_zei_gaku")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kojozeigaku_henkan_taika_zei_gaku", Storage:="_Kojozeigaku_henkan_taika_zei_gaku", DbType:="Money")>  _
        Public Property Kojozeigaku_henkan_taika_zei_gaku() As System.Nullable(Of Decimal)
            Get
                Return Me._Kojozeigaku_henkan_taika_zei_gaku
            End Get
            Set
                If (Me._Kojozeigaku_henkan_taika_zei_gaku.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kojozeigaku_henkan_taika_zei_gaku = value
                    Me.SendPropertyChanged("Kojozeigaku_henkan_taika_zei_gaku")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kojozeigaku_kashidaore_zei_gaku", Storage:="_Kojozeigaku_kashidaore_zei_gaku", DbType:="Money")>  _
        Public Property Kojozeigaku_kashidaore_zei_gaku() As System.Nullable(Of Decimal)
            Get
                Return Me._Kojozeigaku_kashidaore_zei_gaku
            End Get
            Set
                If (Me._Kojozeigaku_kashidaore_zei_gaku.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kojozeigaku_kashidaore_zei_gaku = value
                    Me.SendPropertyChanged("Kojozeigaku_kashidaore_zei_gaku")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kojozeigaku_kojo_zei_gaku_shokei", Storage:="_Kojozeigaku_kojo_zei_gaku_shokei", DbType:="Money")>  _
        Public Property Kojozeigaku_kojo_zei_gaku_shokei() As System.Nullable(Of Decimal)
            Get
                Return Me._Kojozeigaku_kojo_zei_gaku_shokei
            End Get
            Set
                If (Me._Kojozeigaku_kojo_zei_gaku_shokei.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kojozeigaku_kojo_zei_gaku_shokei = value
                    Me.SendPropertyChanged("Kojozeigaku_kojo_zei_gaku_shokei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' UpdateCheck.Never leaves this column out of the optimistic concurrency check, so another
        ''' writer changing only this column causes no conflict on submit.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="saishukoshin_date", Storage:="_Saishukoshin_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
        Public Property Saishukoshin_date() As System.Nullable(Of Date)
            Get
                Return Me._Saishukoshin_date
            End Get
            Set
                ' Nullable(Of Date).Equals compares tick counts. Two values with the same ticks
                ' but a different DateTimeKind count as equal, so the setter raises no events for
                ' them.
                If (Me._Saishukoshin_date.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Saishukoshin_date = value
                    Me.SendPropertyChanged("Saishukoshin_date")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="saishukoshin_user", Storage:="_Saishukoshin_user", DbType:="NVarChar(40)")>  _
        Public Property Saishukoshin_user() As String
            Get
                Return Me._Saishukoshin_user
            End Get
            Set
                ' String.Equals here is ordinal and case-sensitive, so changing only letter case,
                ' such as "abc" to "ABC", counts as a change and raises both events.
                If (String.Equals(Me._Saishukoshin_user, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Saishukoshin_user = value
                    Me.SendPropertyChanged("Saishukoshin_user")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The DataContext and any data bindings subscribe to these two events, and within this
        ''' class only the two Send methods below raise them.
        ''' </summary>
        Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Overridable, so a subclass can act around every change notification. An override that
        ''' does not call this base method stops PropertyChanging for all properties at once, and
        ''' the tracker then misses edits.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            ' PropertyChangingEvent is the hidden delegate field Visual Basic declares for the
            ' event. It stays Nothing until a handler subscribes, and in that case nothing is
            ' raised.
            If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                        = true) Then
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub

        ''' <summary>
        ''' A new args object is built on each call because, unlike the changing event, it carries
        ''' the specific name, e.g. "Kazeihyojun_gaku", which bound controls use to refresh just
        ''' that value.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
            ' Same subscriber check as above, applied to the hidden delegate field behind
            ' PropertyChanged.
            If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                        = true) Then
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Mapped like the class above, with the same setter sequence and notification pair, but keyed
    ''' on Surrogate_key alone, so each key value identifies at most one row.
    ''' </summary>
    <global.System.Data.Linq.Mapping.TableAttribute()>
    Public Class T372_shohizei_kani_fuhyo5_3
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Same shared, immutable args instance as in the first class, reused for every
        ''' PropertyChanging raise on this type.
        ''' </summary>
        Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

        ''' <summary>
        ''' The backing fields are written directly by LINQ to SQL through Storage when rows load,
        ''' so loading raises no events and marks nothing as changed.
        ''' </summary>
        Private _Surrogate_key As Integer

        Private _Kazeikikan_start_date As System.Nullable(Of Date)

        Private _Kazeikikan_end_date As System.Nullable(Of Date)

        Private _Shimei_meisho_mei As String

        Private _Jigyo_kubun_kazeiuriage_1_wariai As System.Nullable(Of Decimal)

        Private _Jigyo_kubun_kazeiuriage_2_wariai As System.Nullable(Of Decimal)

        Private _Jigyo_kubun_kazeiuriage_3_wariai As System.Nullable(Of Decimal)

        Private _Jigyo_kubun_kazeiuriage_4_wariai As System.Nullable(Of Decimal)

        Private _Jigyo_kubun_kazeiuriage_5_wariai As System.Nullable(Of Decimal)

        Private _Jigyo_kubun_kazeiuriage_6_wariai As System.Nullable(Of Decimal)

        Private _Saishukoshin_date As System.Nullable(Of Date)

        Private _Saishukoshin_user As String

        ''' <summary>
        ''' Leaves the key at 0 and every nullable or string field at Nothing until the caller
        ''' assigns them.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' The single key member. LINQ to SQL refuses a change to it once the object is tracked, so
        ''' set it before insert or attach.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="surrogate_key", Storage:="_Surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
        Public Property Surrogate_key() As Integer
            Get
                Return Me._Surrogate_key
            End Get
            Set
                ' An integer comparison, so reassigning the same value is a no-op for change
                ' tracking.
                If ((Me._Surrogate_key = value)  _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Surrogate_key = value
                    Me.SendPropertyChanged("Surrogate_key")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Both period dates, like the audit date, are excluded from the concurrency check by
        ''' UpdateCheck.Never. A concurrent edit to any of these three dates is overwritten silently
        ''' rather than reported as a conflict.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kazeikikan_start_date", Storage:="_Kazeikikan_start_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
        Public Property Kazeikikan_start_date() As System.Nullable(Of Date)
            Get
                Return Me._Kazeikikan_start_date
            End Get
            Set
                ' Equality is by ticks, so only an actual change of instant raises the events;
                ' Nothing to Nothing is no change.
                If (Me._Kazeikikan_start_date.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kazeikikan_start_date = value
                    Me.SendPropertyChanged("Kazeikikan_start_date")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kazeikikan_end_date", Storage:="_Kazeikikan_end_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
        Public Property Kazeikikan_end_date() As System.Nullable(Of Date)
            Get
                Return Me._Kazeikikan_end_date
            End Get
            Set
                If (Me._Kazeikikan_end_date.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kazeikikan_end_date = value
                    Me.SendPropertyChanged("Kazeikikan_end_date")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The column holds at most 12 characters, but the setter enforces no length, so any string
        ''' is accepted here.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shimei_meisho_mei", Storage:="_Shimei_meisho_mei", DbType:="NVarChar(12)")>  _
        Public Property Shimei_meisho_mei() As String
            Get
                Return Me._Shimei_meisho_mei
            End Get
            Set
                ' Ordinal, case-sensitive comparison, so a case-only edit is treated as a change
                ' and reaches the tracker.
                If (String.Equals(Me._Shimei_meisho_mei, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Shimei_meisho_mei = value
                    Me.SendPropertyChanged("Shimei_meisho_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Decimal(4,1) allows one digit after the point and three before it, so the column holds
        ''' -999.9 through 999.9. A value like 12.34 is stored as 12.3, and the field keeps 12.34
        ''' until the row is reloaded; 1000 or more cannot be stored.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jigyo_kubun_kazeiuriage_1_wariai", Storage:="_Jigyo_kubun_kazeiuriage_1_wariai", DbType:="Decimal(4,1)")>  _
        Public Property Jigyo_kubun_kazeiuriage_1_wariai() As System.Nullable(Of Decimal)
            Get
                Return Me._Jigyo_kubun_kazeiuriage_1_wariai
            End Get
            Set
                ' The comparison ignores scale, so 12.3 and 12.30 are equal and raise nothing,
                ' while 12.3 to 12.4 raises both events in order.
                If (Me._Jigyo_kubun_kazeiuriage_1_wariai.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Jigyo_kubun_kazeiuriage_1_wariai = value
                    Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_1_wariai")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jigyo_kubun_kazeiuriage_2_wariai", Storage:="_Jigyo_kubun_kazeiuriage_2_wariai", DbType:="Decimal(4,1)")>  _
        Public Property Jigyo_kubun_kazeiuriage_2_wariai() As System.Nullable(Of Decimal)
            Get
                Return Me._Jigyo_kubun_kazeiuriage_2_wariai
            End Get
            Set
                If (Me._Jigyo_kubun_kazeiuriage_2_wariai.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Jigyo_kubun_kazeiuriage_2_wariai = value
                    Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_2_wariai")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jigyo_kubun_kazeiuriage_3_wariai", Storage:="_Jigyo_kubun_kazeiuriage_3_wariai", DbType:="Decimal(4,1)")>  _
        Public Property Jigyo_kubun_kazeiuriage_3_wariai() As System.Nullable(Of Decimal)
            Get
                Return Me._Jigyo_kubun_kazeiuriage_3_wariai
            End Get
            Set
                If (Me._Jigyo_kubun_kazeiuriage_3_wariai.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Jigyo_kubun_kazeiuriage_3_wariai = value
                    Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_3_wariai")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jigyo_kubun_kazeiuriage_4_wariai", Storage:="_Jigyo_kubun_kazeiuriage_4_wariai", DbType:="Decimal(4,1)")>  _
        Public Property Jigyo_kubun_kazeiuriage_4_wariai() As System.Nullable(Of Decimal)
            Get
                Return Me._Jigyo_kubun_kazeiuriage_4_wariai
            End Get
            Set
                If (Me._Jigyo_kubun_kazeiuriage_4_wariai.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Jigyo_kubun_kazeiuriage_4_wariai = value
                    Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_4_wariai")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jigyo_kubun_kazeiuriage_5_wariai", Storage:="_Jigyo_kubun_kazeiuriage_5_wariai", DbType:="Decimal(4,1)")>  _
        Public Property Jigyo_kubun_kazeiuriage_5_wariai() As System.Nullable(Of Decimal)
            Get
                Return Me._Jigyo_kubun_kazeiuriage_5_wariai
            End Get
            Set
                If (Me._Jigyo_kubun_kazeiuriage_5_wariai.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Jigyo_kubun_kazeiuriage_5_wariai = value
                    Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_5_wariai")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The six ratio columns share one shape and one range; the setter does not check that
        ''' their values add up to any total.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jigyo_kubun_kazeiuriage_6_wariai", Storage:="_Jigyo_kubun_kazeiuriage_6_wariai", DbType:="Decimal(4,1)")>  _
        Public Property Jigyo_kubun_kazeiuriage_6_wariai() As System.Nullable(Of Decimal)
            Get
                Return Me._Jigyo_kubun_kazeiuriage_6_wariai
            End Get
            Set
                If (Me._Jigyo_kubun_kazeiuriage_6_wariai.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Jigyo_kubun_kazeiuriage_6_wariai = value
                    Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_6_wariai")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Excluded from the concurrency check, so writing a fresh audit date on each save never
        ''' causes a conflict by itself.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="saishukoshin_date", Storage:="_Saishukoshin_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
        Public Property Saishukoshin_date() As System.Nullable(Of Date)
            Get
                Return Me._Saishukoshin_date
            End Get
            Set
                If (Me._Saishukoshin_date.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Saishukoshin_date = value
                    Me.SendPropertyChanged("Saishukoshin_date")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This column keeps the default update check, so unlike the audit date it is compared on
        ''' submit and a concurrent change to it is reported.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="saishukoshin_user", Storage:="_Saishukoshin_user", DbType:="NVarChar(40)")>  _
        Public Property Saishukoshin_user() As String
            Get
                Return Me._Saishukoshin_user
            End Get
            Set
                If (String.Equals(Me._Saishukoshin_user, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Saishukoshin_user = value
                    Me.SendPropertyChanged("Saishukoshin_user")
                End If
            End Set
        End Property

        Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Overridable like its counterpart above, and an override must still raise the event or
        ''' the tracking DataContext loses its before-edit snapshot.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                        = true) Then
                ' The same shared empty-name instance is passed to every listener, so handlers
                ' cannot tell which property is about to change.
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub

        ''' <summary>
        ''' Called only after the field holds the new value, so the property name it passes always
        ''' refers to a value already in place.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
            If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                        = true) Then
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

End Namespace
