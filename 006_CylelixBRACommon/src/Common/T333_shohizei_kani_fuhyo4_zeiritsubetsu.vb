' A LINQ to SQL entity for one row per tax-rate category of a consumption-tax table. The row is
' keyed by a surrogate key together with a tax-rate code, and it holds nullable money amounts plus
' who last updated it and when. Every property setter follows the same sequence: compare the
' stored value, raise PropertyChanging, assign, then raise PropertyChanged with the property name.
' This lets a change tracker or bound UI notice each edit. Assigning an equal value raises no
' event. The amounts are stored exactly as given and no property computes another.
Option Strict On
Option Explicit On

Imports System.Data.Linq.Mapping

Namespace Common
''' <summary>
''' With no Name given, LINQ to SQL maps the class to a table of the same name as the class.
''' </summary>
<Table> _
Public Class T333_shohizei_kani_fuhyo4_zeiritsubetsu
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged


    ''' <summary>
    ''' Shares the key with _Zeiritsu_kubun, so one surrogate key can own several rows, one per
    ''' tax-rate code.
    ''' </summary>
    Private _Surrogate_key As Integer

    ''' <summary>
    ''' A Byte matches the TinyInt column, so codes outside 0 to 255 cannot be stored. A new
    ''' instance starts at 0.
    ''' </summary>
    Private _Zeiritsu_kubun As Byte

    ''' <summary>
    ''' A value of Nothing here and in the other nullable amounts is read and written as database
    ''' NULL, which is distinct from zero.
    ''' </summary>
    Private _Kazeihyojun_gaku As System.Nullable(Of Decimal)

    Private _Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku As System.Nullable(Of Decimal)

    Private _Shohi_zei_gaku As System.Nullable(Of Decimal)

    Private _Kashidaore_kaishu_shohi_zei_gaku As System.Nullable(Of Decimal)

    Private _Kojozeigaku_kojo_taisho_shiire_zei_gaku As System.Nullable(Of Decimal)

    Private _Kojozeigaku_henkan_taika_zei_gaku As System.Nullable(Of Decimal)

    Private _Kojozeigaku_kashidaore_zei_gaku As System.Nullable(Of Decimal)

    Private _Kojozeigaku_kojo_zei_gaku_shokei As System.Nullable(Of Decimal)

    Private _Kojofusoku_kampu_zei_gaku As System.Nullable(Of Decimal)

    Private _Sashihiki_zei_gaku As System.Nullable(Of Decimal)

    Private _Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku As System.Nullable(Of Decimal)

    Private _Chiho_kazeihyojun_sashihiki_zei_gaku As System.Nullable(Of Decimal)

    Private _Gokei_sashihiki_chiho_kazeihyojun_zei_gaku As System.Nullable(Of Decimal)

    Private _Jotowari_gaku_kampu_gaku As System.Nullable(Of Decimal)

    Private _Jotowari_gaku_nouzei_gaku As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Audit fields. Nothing in this class fills them in, so they stay Nothing until a caller sets
    ''' them.
    ''' </summary>
    Private _Saishukoshin_date As System.Nullable(Of Date)

    Private _Saishukoshin_user As String

    ''' <summary>
    ''' Leaves every field at its default: both keys 0, all amounts and the date Nothing, and the
    ''' user Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' One of two IsPrimaryKey columns, so LINQ to SQL identifies a row by the pair (surrogate_key,
    ''' zeiritsu_kubun).
    ''' </summary>
    <Column(Name:="surrogate_key", Storage:="_Surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=true)>
    Public Property Surrogate_key() As Integer
        Get
            Return Me._Surrogate_key
        End Get
        Set
            ' Plain integer comparison. Setting 0 on a fresh instance matches the default and
            ' raises no events.
            If ((Me._Surrogate_key = value)  _
                        = false) Then
                ' Changing is raised before the write and Changed after it, so the first listeners
                ' see the old value and the second see the new one. Swapping the order would hide
                ' the old value.
                Me.SendPropertyChanging
                Me._Surrogate_key = value
                Me.SendPropertyChanged("Surrogate_key")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Second half of the composite key. Changing it alters which row the object stands for, not
    ''' just a column value.
    ''' </summary>
    <Column(Name:="zeiritsu_kubun", Storage:="_Zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)>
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
    ''' Maps to the SQL Money type, which keeps four decimal places. With no UpdateCheck set, this
    ''' column takes part in LINQ to SQL's default optimistic-concurrency check on update.
    ''' </summary>
    <Column(Name:="kazeihyojun_gaku", Storage:="_Kazeihyojun_gaku", DbType:="Money")>
    Public Property Kazeihyojun_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Kazeihyojun_gaku
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal. Nothing compared with 0 is not
            ' equal, so changing Nothing to 0 raises both events. Setting 100.00 when 100 is
            ' stored raises none, because Decimal equality ignores trailing zeros.
            If (Me._Kazeihyojun_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kazeihyojun_gaku = value
                Me.SendPropertyChanged("Kazeihyojun_gaku")
            End If
        End Set
    End Property

    <Column(Name:="uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku", Storage:="_Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku", DbType:="Money")>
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

    <Column(Name:="shohi_zei_gaku", Storage:="_Shohi_zei_gaku", DbType:="Money")>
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

    <Column(Name:="kashidaore_kaishu_shohi_zei_gaku", Storage:="_Kashidaore_kaishu_shohi_zei_gaku", DbType:="Money")>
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

    <Column(Name:="kojozeigaku_kojo_taisho_shiire_zei_gaku", Storage:="_Kojozeigaku_kojo_taisho_shiire_zei_gaku", DbType:="Money")>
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

    <Column(Name:="kojozeigaku_henkan_taika_zei_gaku", Storage:="_Kojozeigaku_henkan_taika_zei_gaku", DbType:="Money")>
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

    <Column(Name:="kojozeigaku_kashidaore_zei_gaku", Storage:="_Kojozeigaku_kashidaore_zei_gaku", DbType:="Money")>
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

    ''' <summary>
    ''' Stored exactly as assigned. The setter does not add up the other Kojozeigaku amounts, so
    ''' keeping this figure consistent with them is left to the caller.
    ''' </summary>
    <Column(Name:="kojozeigaku_kojo_zei_gaku_shokei", Storage:="_Kojozeigaku_kojo_zei_gaku_shokei", DbType:="Money")>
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

    <Column(Name:="kojofusoku_kampu_zei_gaku", Storage:="_Kojofusoku_kampu_zei_gaku", DbType:="Money")>
    Public Property Kojofusoku_kampu_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Kojofusoku_kampu_zei_gaku
        End Get
        Set
            If (Me._Kojofusoku_kampu_zei_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kojofusoku_kampu_zei_gaku = value
                Me.SendPropertyChanged("Kojofusoku_kampu_zei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like every amount here, this is independent of the others. Editing one amount never updates
    ''' another, and each edit raises its own pair of events.
    ''' </summary>
    <Column(Name:="sashihiki_zei_gaku", Storage:="_Sashihiki_zei_gaku", DbType:="Money")>
    Public Property Sashihiki_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Sashihiki_zei_gaku
        End Get
        Set
            If (Me._Sashihiki_zei_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Sashihiki_zei_gaku = value
                Me.SendPropertyChanged("Sashihiki_zei_gaku")
            End If
        End Set
    End Property

    <Column(Name:="chiho_kazeihyojun_kojofusoku_kampu_zei_gaku", Storage:="_Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku", DbType:="Money")>
    Public Property Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku
        End Get
        Set
            If (Me._Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku = value
                Me.SendPropertyChanged("Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku")
            End If
        End Set
    End Property

    <Column(Name:="chiho_kazeihyojun_sashihiki_zei_gaku", Storage:="_Chiho_kazeihyojun_sashihiki_zei_gaku", DbType:="Money")>
    Public Property Chiho_kazeihyojun_sashihiki_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Chiho_kazeihyojun_sashihiki_zei_gaku
        End Get
        Set
            If (Me._Chiho_kazeihyojun_sashihiki_zei_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chiho_kazeihyojun_sashihiki_zei_gaku = value
                Me.SendPropertyChanged("Chiho_kazeihyojun_sashihiki_zei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Also not derived from the two Chiho amounts above. A caller that changes them must set this
    ''' value itself if it should follow.
    ''' </summary>
    <Column(Name:="gokei_sashihiki_chiho_kazeihyojun_zei_gaku", Storage:="_Gokei_sashihiki_chiho_kazeihyojun_zei_gaku", DbType:="Money")>
    Public Property Gokei_sashihiki_chiho_kazeihyojun_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Gokei_sashihiki_chiho_kazeihyojun_zei_gaku
        End Get
        Set
            If (Me._Gokei_sashihiki_chiho_kazeihyojun_zei_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gokei_sashihiki_chiho_kazeihyojun_zei_gaku = value
                Me.SendPropertyChanged("Gokei_sashihiki_chiho_kazeihyojun_zei_gaku")
            End If
        End Set
    End Property

    <Column(Name:="jotowari_gaku_kampu_gaku", Storage:="_Jotowari_gaku_kampu_gaku", DbType:="Money")>
    Public Property Jotowari_gaku_kampu_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Jotowari_gaku_kampu_gaku
        End Get
        Set
            If (Me._Jotowari_gaku_kampu_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jotowari_gaku_kampu_gaku = value
                Me.SendPropertyChanged("Jotowari_gaku_kampu_gaku")
            End If
        End Set
    End Property

    <Column(Name:="jotowari_gaku_nouzei_gaku", Storage:="_Jotowari_gaku_nouzei_gaku", DbType:="Money")>
    Public Property Jotowari_gaku_nouzei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Jotowari_gaku_nouzei_gaku
        End Get
        Set
            If (Me._Jotowari_gaku_nouzei_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jotowari_gaku_nouzei_gaku = value
                Me.SendPropertyChanged("Jotowari_gaku_nouzei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never keeps this column out of the concurrency check, so a different stored
    ''' timestamp does not make an update conflict.
    ''' </summary>
    <Column(Name:="saishukoshin_date", Storage:="_Saishukoshin_date", DbType:="DateTime", UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>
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
    ''' The setter does not check length. Any 40-character limit applies only when the value reaches
    ''' the column.
    ''' </summary>
    <Column(Name:="saishukoshin_user", Storage:="_Saishukoshin_user", DbType:="NVarChar(40)")>
    Public Property Saishukoshin_user() As String
        Get
            Return Me._Saishukoshin_user
        End Get
        Set
            ' The shared String.Equals handles Nothing on either side and is case-sensitive.
            ' Nothing and an empty string count as different, so switching between them raises
            ' events.
            If (String.Equals(Me._Saishukoshin_user, value) = false) Then
                Me.SendPropertyChanging
                Me._Saishukoshin_user = value
                Me.SendPropertyChanged("Saishukoshin_user")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised with no property name, so a handler learns only that some property of this object is
    ''' about to change.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after the write and carries the name of the property that changed.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' A single shared instance serves every PropertyChanging notification from every object of
    ''' this class, so none is allocated per change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Only raises the event when a handler is attached. Overridable, so a subclass can add work
    ''' before each write.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Allocates new arguments for each call so that every notification carries its own property
    ''' name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
