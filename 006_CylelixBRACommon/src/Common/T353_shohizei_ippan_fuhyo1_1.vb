' Defines two LINQ to SQL entity classes that map database rows to objects through Table and
' Column attributes. One class holds a per-record header with a period, a name and two totals; the
' other holds per-rate amounts keyed by the same surrogate key plus a rate code byte. Every
' property setter follows the same sequence: compare with the stored value, raise
' PropertyChanging, assign the field, then raise PropertyChanged with the property's name. A
' DataContext relies on that sequence to capture original values for change tracking before the
' field is overwritten. Loading rows fills the private Storage fields directly, so materialization
' raises no events.
Option Explicit On
Option Strict On

Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
''' <summary>
''' Table has no Name, so LINQ to SQL maps it to a table with the class's own name; renaming the
''' class changes the table it reads and writes.
''' </summary>
<Table()> _
Public Class T353_shohizei_ippan_fuhyo1_1
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance serves every PropertyChanging notification from every object of this
    ''' class, so no allocation happens per change; the empty property name tells listeners only
    ''' that something is about to change, not what.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Backing field for the primary key; LINQ to SQL writes it directly when reading rows because
    ''' the Column attribute names it as Storage.
    ''' </summary>
    Private _Surrogate_key As Integer

    Private _Kazeikikan_start As Nullable(Of Date)

    Private _Kazeikikan_end As Nullable(Of Date)

    ''' <summary>
    ''' No length check happens here; NVarChar(12) in the mapping only describes the column, so an
    ''' over-long name is first refused by the database when changes are submitted.
    ''' </summary>
    Private _Shimei_meisho As String

    Private _Gokei_sashihiki_zei_gaku As Nullable(Of Decimal)

    Private _Gokei_sashihiki_jotowari_gaku As Nullable(Of Decimal)

    Private _Saishukoshin_date As Nullable(Of Date)

    Private _Saishukoshin_user As String

    ''' <summary>
    ''' Surrogate_key alone is this table's primary key, so the DataContext uses it to identify the
    ''' row and to keep at most one tracked object per key value.
    ''' </summary>
    <Column(Name:="surrogate_key", Storage:="_Surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property Surrogate_key() As Integer
        Get
            Return Me._Surrogate_key
        End Get
        Set(ByVal value As Integer)
            ' Integer comparison; assigning the value already held raises no events and marks
            ' nothing as changed.
            If ((Me._Surrogate_key = value) _
                        = False) Then
                ' Notifying before the assignment lets the change tracker copy the still-unchanged
                ' object; swapping these two lines would make the snapshot hold the new value and
                ' the update would go undetected.
                Me.SendPropertyChanging()
                Me._Surrogate_key = value
                Me.SendPropertyChanged("Surrogate_key")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the optimistic concurrency check, so another
    ''' writer changing it between read and submit causes no conflict for this object.
    ''' </summary>
    <Column(Name:="kazeikikan_start", Storage:="_Kazeikikan_start", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property Kazeikikan_start() As Nullable(Of Date)
        Get
            Return Me._Kazeikikan_start
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' Nullable Equals treats two Nothing values as equal and Nothing against any date as
            ' different, so setting Nothing when Nothing is held raises no events, while setting
            ' Nothing when a date is held does.
            If (Me._Kazeikikan_start.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kazeikikan_start = value
                Me.SendPropertyChanged("Kazeikikan_start")
            End If
        End Set
    End Property

    <Column(Name:="kazeikikan_end", Storage:="_Kazeikikan_end", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property Kazeikikan_end() As Nullable(Of Date)
        Get
            Return Me._Kazeikikan_end
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._Kazeikikan_end.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kazeikikan_end = value
                Me.SendPropertyChanged("Kazeikikan_end")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Not marked UpdateCheck.Never, so with the LINQ to SQL default the original value takes part
    ''' in the concurrency check on update and delete.
    ''' </summary>
    <Column(Name:="shimei_meisho", Storage:="_Shimei_meisho", DbType:="NVarChar(12)")> _
    Public Property Shimei_meisho() As String
        Get
            Return Me._Shimei_meisho
        End Get
        Set(ByVal value As String)
            ' Shared String.Equals compares ordinally and accepts Nothing on either side; a value
            ' differing only by letter case, such as "abc" against "ABC", counts as a change.
            If (String.Equals(Me._Shimei_meisho, value) = False) Then
                Me.SendPropertyChanging()
                Me._Shimei_meisho = value
                Me.SendPropertyChanged("Shimei_meisho")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money columns map to Decimal; without UpdateCheck.Never the original amount is compared on
    ''' submit, so a concurrent change to it raises a change conflict.
    ''' </summary>
    <Column(Name:="gokei_sashihiki_zei_gaku", Storage:="_Gokei_sashihiki_zei_gaku", DbType:="Money")> _
    Public Property Gokei_sashihiki_zei_gaku() As Nullable(Of Decimal)
        Get
            Return Me._Gokei_sashihiki_zei_gaku
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Decimal equality ignores trailing zeros, so holding 1.0 and setting 1.00 is treated
            ' as no change: no events fire and the row is not marked modified.
            If (Me._Gokei_sashihiki_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Gokei_sashihiki_zei_gaku = value
                Me.SendPropertyChanged("Gokei_sashihiki_zei_gaku")
            End If
        End Set
    End Property

    <Column(Name:="gokei_sashihiki_jotowari_gaku", Storage:="_Gokei_sashihiki_jotowari_gaku", DbType:="Money")> _
    Public Property Gokei_sashihiki_jotowari_gaku() As Nullable(Of Decimal)
        Get
            Return Me._Gokei_sashihiki_jotowari_gaku
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Gokei_sashihiki_jotowari_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Gokei_sashihiki_jotowari_gaku = value
                Me.SendPropertyChanged("Gokei_sashihiki_jotowari_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like the period columns, this date is excluded from the concurrency check, so concurrent
    ''' changes to it cause no conflict on submit.
    ''' </summary>
    <Column(Name:="saishukoshin_date", Storage:="_Saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property Saishukoshin_date() As Nullable(Of Date)
        Get
            Return Me._Saishukoshin_date
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._Saishukoshin_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Saishukoshin_date = value
                Me.SendPropertyChanged("Saishukoshin_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Up to 40 characters are allowed by the mapped column type; as with the name, the setter does
    ''' not enforce it.
    ''' </summary>
    <Column(Name:="saishukoshin_user", Storage:="_Saishukoshin_user", DbType:="NVarChar(40)")> _
    Public Property Saishukoshin_user() As String
        Get
            Return Me._Saishukoshin_user
        End Get
        Set(ByVal value As String)
            ' Nothing and a string are never equal here, so replacing Nothing with any string
            ' raises both events.
            If (String.Equals(Me._Saishukoshin_user, value) = False) Then
                Me.SendPropertyChanging()
                Me._Saishukoshin_user = value
                Me.SendPropertyChanged("Saishukoshin_user")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The DataContext subscribes here to learn that an object is about to change so it can keep
    ''' its original values.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after the field holds the new value, with the property's name, for binding or other
    ''' listeners.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable so a derived class can add work around change notification; an override that
    ''' never calls this base method cuts the change tracker off.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the delegate field VB creates for the event; it is Nothing
        ' while no handler is attached, and then nothing is raised.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' The name passed in must match the property's name exactly, because listeners use it to
    ''' decide which value to read again.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' A new args object is built for each call, and only when a handler is attached, since
            ' each carries a different property name.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Rows here are identified by Surrogate_key and Zeiritsu_kubun together, so one surrogate key can
''' own one row per rate code, matching the single row per key held by the class above.
''' </summary>
<Table()> _
Public Class T354_shohizei_ippan_fuhyo1_1_zeiritsubetsu
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Separate shared instance for this class, used the same way: one empty-named args object for
    ''' every PropertyChanging raised.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _Surrogate_key As Integer

    ''' <summary>
    ''' Stored as Byte, so the rate code ranges from 0 to 255, matching the TinyInt column.
    ''' </summary>
    Private _Zeiritsu_kubun As Byte

    Private _Kazeihyojun_gaku As Nullable(Of Decimal)

    Private _Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku As Nullable(Of Decimal)

    Private _Shohi_zei_gaku As Nullable(Of Decimal)

    Private _Kojokadai_chosei_zei_gaku As Nullable(Of Decimal)

    Private _Kojozeigaku_kojo_taisho_shiire_zei_gaku As Nullable(Of Decimal)

    Private _Kojozeigaku_henkan_taika_zei_gaku As Nullable(Of Decimal)

    Private _Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku As Nullable(Of Decimal)

    Private _Kojozeigaku_kashidaore_zei_gaku As Nullable(Of Decimal)

    Private _Kojozeigaku_kojo_zei_gaku_shokei As Nullable(Of Decimal)

    Private _Kojofusoku_kampu_zei_gaku As Nullable(Of Decimal)

    Private _Sashihiki_zei_gaku As Nullable(Of Decimal)

    Private _Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku As Nullable(Of Decimal)

    Private _Chiho_kazeihyojun_sashihiki_zei_gaku As Nullable(Of Decimal)

    Private _Gokei_sashihiki_chiho_kazeihyojun_zei_gaku As Nullable(Of Decimal)

    Private _Jotowari_gaku_kampu_gaku As Nullable(Of Decimal)

    Private _Jotowari_gaku_nouzei_gaku As Nullable(Of Decimal)

    Private _Saishukoshin_date As Nullable(Of Date)

    Private _Saishukoshin_user As String

    ''' <summary>
    ''' First half of the composite primary key; both halves must match for the DataContext to treat
    ''' two objects as the same row.
    ''' </summary>
    <Column(Name:="surrogate_key", Storage:="_Surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property Surrogate_key() As Integer
        Get
            Return Me._Surrogate_key
        End Get
        Set(ByVal value As Integer)
            If ((Me._Surrogate_key = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Surrogate_key = value
                Me.SendPropertyChanged("Surrogate_key")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Second half of the composite key; with IsPrimaryKey on both columns, a pair such as key 5
    ''' with code 1 and key 5 with code 2 is two separate rows.
    ''' </summary>
    <Column(Name:="zeiritsu_kubun", Storage:="_Zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property Zeiritsu_kubun() As [Byte]
        Get
            Return Me._Zeiritsu_kubun
        End Get
        Set(ByVal value As [Byte])
            ' Byte comparison; reassigning the same code raises no events.
            If ((Me._Zeiritsu_kubun = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Zeiritsu_kubun = value
                Me.SendPropertyChanged("Zeiritsu_kubun")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Every amount in this class is a nullable Money column, so Nothing stands for a NULL stored
    ''' in the database and is kept apart from zero.
    ''' </summary>
    <Column(Name:="kazeihyojun_gaku", Storage:="_Kazeihyojun_gaku", DbType:="Money")> _
    Public Property Kazeihyojun_gaku() As Nullable(Of Decimal)
        Get
            Return Me._Kazeihyojun_gaku
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Nothing against 0 counts as a change: holding Nothing and setting 0 raises both
            ' events and marks the row modified.
            If (Me._Kazeihyojun_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kazeihyojun_gaku = value
                Me.SendPropertyChanged("Kazeihyojun_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Follows the same compare, notify, assign, notify pattern as every other amount; only the
    ''' field, column and property name strings differ.
    ''' </summary>
    <Column(Name:="uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku", Storage:="_Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku", DbType:="Money")> _
    Public Property Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku() As Nullable(Of Decimal)
        Get
            Return Me._Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' The column name, Storage name and the name passed to SendPropertyChanged must all
            ' stay in step when a property is renamed, since LINQ to SQL and listeners match them
            ' as strings.
            If (Me._Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku = value
                Me.SendPropertyChanged("Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku")
            End If
        End Set
    End Property

    <Column(Name:="shohi_zei_gaku", Storage:="_Shohi_zei_gaku", DbType:="Money")> _
    Public Property Shohi_zei_gaku() As Nullable(Of Decimal)
        Get
            Return Me._Shohi_zei_gaku
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Shohi_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Shohi_zei_gaku = value
                Me.SendPropertyChanged("Shohi_zei_gaku")
            End If
        End Set
    End Property

    <Column(Name:="kojokadai_chosei_zei_gaku", Storage:="_Kojokadai_chosei_zei_gaku", DbType:="Money")> _
    Public Property Kojokadai_chosei_zei_gaku() As Nullable(Of Decimal)
        Get
            Return Me._Kojokadai_chosei_zei_gaku
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Kojokadai_chosei_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kojokadai_chosei_zei_gaku = value
                Me.SendPropertyChanged("Kojokadai_chosei_zei_gaku")
            End If
        End Set
    End Property

    <Column(Name:="kojozeigaku_kojo_taisho_shiire_zei_gaku", Storage:="_Kojozeigaku_kojo_taisho_shiire_zei_gaku", DbType:="Money")> _
    Public Property Kojozeigaku_kojo_taisho_shiire_zei_gaku() As Nullable(Of Decimal)
        Get
            Return Me._Kojozeigaku_kojo_taisho_shiire_zei_gaku
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Kojozeigaku_kojo_taisho_shiire_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kojozeigaku_kojo_taisho_shiire_zei_gaku = value
                Me.SendPropertyChanged("Kojozeigaku_kojo_taisho_shiire_zei_gaku")
            End If
        End Set
    End Property

    <Column(Name:="kojozeigaku_henkan_taika_zei_gaku", Storage:="_Kojozeigaku_henkan_taika_zei_gaku", DbType:="Money")> _
    Public Property Kojozeigaku_henkan_taika_zei_gaku() As Nullable(Of Decimal)
        Get
            Return Me._Kojozeigaku_henkan_taika_zei_gaku
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Kojozeigaku_henkan_taika_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kojozeigaku_henkan_taika_zei_gaku = value
                Me.SendPropertyChanged("Kojozeigaku_henkan_taika_zei_gaku")
            End If
        End Set
    End Property

    <Column(Name:="kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku", Storage:="_Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku", DbType:="Money")> _
    Public Property Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku() As Nullable(Of Decimal)
        Get
            Return Me._Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku = value
                Me.SendPropertyChanged("Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku")
            End If
        End Set
    End Property

    <Column(Name:="kojozeigaku_kashidaore_zei_gaku", Storage:="_Kojozeigaku_kashidaore_zei_gaku", DbType:="Money")> _
    Public Property Kojozeigaku_kashidaore_zei_gaku() As Nullable(Of Decimal)
        Get
            Return Me._Kojozeigaku_kashidaore_zei_gaku
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Kojozeigaku_kashidaore_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kojozeigaku_kashidaore_zei_gaku = value
                Me.SendPropertyChanged("Kojozeigaku_kashidaore_zei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Although the name suggests a subtotal, nothing in this class adds up the other amounts;
    ''' whatever value is assigned is stored as given.
    ''' </summary>
    <Column(Name:="kojozeigaku_kojo_zei_gaku_shokei", Storage:="_Kojozeigaku_kojo_zei_gaku_shokei", DbType:="Money")> _
    Public Property Kojozeigaku_kojo_zei_gaku_shokei() As Nullable(Of Decimal)
        Get
            Return Me._Kojozeigaku_kojo_zei_gaku_shokei
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Kojozeigaku_kojo_zei_gaku_shokei.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kojozeigaku_kojo_zei_gaku_shokei = value
                Me.SendPropertyChanged("Kojozeigaku_kojo_zei_gaku_shokei")
            End If
        End Set
    End Property

    <Column(Name:="kojofusoku_kampu_zei_gaku", Storage:="_Kojofusoku_kampu_zei_gaku", DbType:="Money")> _
    Public Property Kojofusoku_kampu_zei_gaku() As Nullable(Of Decimal)
        Get
            Return Me._Kojofusoku_kampu_zei_gaku
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Kojofusoku_kampu_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kojofusoku_kampu_zei_gaku = value
                Me.SendPropertyChanged("Kojofusoku_kampu_zei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing in this class derives this value either; it is stored exactly as set.
    ''' </summary>
    <Column(Name:="sashihiki_zei_gaku", Storage:="_Sashihiki_zei_gaku", DbType:="Money")> _
    Public Property Sashihiki_zei_gaku() As Nullable(Of Decimal)
        Get
            Return Me._Sashihiki_zei_gaku
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Sashihiki_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Sashihiki_zei_gaku = value
                Me.SendPropertyChanged("Sashihiki_zei_gaku")
            End If
        End Set
    End Property

    <Column(Name:="chiho_kazeihyojun_kojofusoku_kampu_zei_gaku", Storage:="_Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku", DbType:="Money")> _
    Public Property Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku() As Nullable(Of Decimal)
        Get
            Return Me._Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku = value
                Me.SendPropertyChanged("Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku")
            End If
        End Set
    End Property

    <Column(Name:="chiho_kazeihyojun_sashihiki_zei_gaku", Storage:="_Chiho_kazeihyojun_sashihiki_zei_gaku", DbType:="Money")> _
    Public Property Chiho_kazeihyojun_sashihiki_zei_gaku() As Nullable(Of Decimal)
        Get
            Return Me._Chiho_kazeihyojun_sashihiki_zei_gaku
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Chiho_kazeihyojun_sashihiki_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Chiho_kazeihyojun_sashihiki_zei_gaku = value
                Me.SendPropertyChanged("Chiho_kazeihyojun_sashihiki_zei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like every amount here, the stored value is independent of the others and can disagree with
    ''' them if callers set them inconsistently.
    ''' </summary>
    <Column(Name:="gokei_sashihiki_chiho_kazeihyojun_zei_gaku", Storage:="_Gokei_sashihiki_chiho_kazeihyojun_zei_gaku", DbType:="Money")> _
    Public Property Gokei_sashihiki_chiho_kazeihyojun_zei_gaku() As Nullable(Of Decimal)
        Get
            Return Me._Gokei_sashihiki_chiho_kazeihyojun_zei_gaku
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Gokei_sashihiki_chiho_kazeihyojun_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Gokei_sashihiki_chiho_kazeihyojun_zei_gaku = value
                Me.SendPropertyChanged("Gokei_sashihiki_chiho_kazeihyojun_zei_gaku")
            End If
        End Set
    End Property

    <Column(Name:="jotowari_gaku_kampu_gaku", Storage:="_Jotowari_gaku_kampu_gaku", DbType:="Money")> _
    Public Property Jotowari_gaku_kampu_gaku() As Nullable(Of Decimal)
        Get
            Return Me._Jotowari_gaku_kampu_gaku
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Jotowari_gaku_kampu_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jotowari_gaku_kampu_gaku = value
                Me.SendPropertyChanged("Jotowari_gaku_kampu_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal comparison ignores scale here as well: holding 100.00 and setting 100 is no change.
    ''' </summary>
    <Column(Name:="jotowari_gaku_nouzei_gaku", Storage:="_Jotowari_gaku_nouzei_gaku", DbType:="Money")> _
    Public Property Jotowari_gaku_nouzei_gaku() As Nullable(Of Decimal)
        Get
            Return Me._Jotowari_gaku_nouzei_gaku
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Jotowari_gaku_nouzei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jotowari_gaku_nouzei_gaku = value
                Me.SendPropertyChanged("Jotowari_gaku_nouzei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never again, so concurrent writes to this date do not stop submitting this
    ''' object.
    ''' </summary>
    <Column(Name:="saishukoshin_date", Storage:="_Saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property Saishukoshin_date() As Nullable(Of Date)
        Get
            Return Me._Saishukoshin_date
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._Saishukoshin_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Saishukoshin_date = value
                Me.SendPropertyChanged("Saishukoshin_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(40) describes the column only; longer strings reach the database unchecked.
    ''' </summary>
    <Column(Name:="saishukoshin_user", Storage:="_Saishukoshin_user", DbType:="NVarChar(40)")> _
    Public Property Saishukoshin_user() As String
        Get
            Return Me._Saishukoshin_user
        End Get
        Set(ByVal value As String)
            ' Ordinal comparison that accepts Nothing, as in the other string setters.
            If (String.Equals(Me._Saishukoshin_user, value) = False) Then
                Me.SendPropertyChanging()
                Me._Saishukoshin_user = value
                Me.SendPropertyChanged("Saishukoshin_user")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Needed for the DataContext to track this object's changes with original-value snapshots.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Reports each completed property change by name.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Uses the shared empty-named args, so a listener cannot tell from this event which property
    ''' is changing.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Called by setters only after the field holds the new value, so a handler reading the
    ''' property sees the updated value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' A new args object per call because each carries a different property name.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
