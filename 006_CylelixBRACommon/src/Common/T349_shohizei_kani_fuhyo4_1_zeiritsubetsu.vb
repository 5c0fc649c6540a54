' Maps one row of a LINQ to SQL table holding one set of money amounts for each pair of surrogate
' key and Byte category value, plus the last-update date and user. The two key columns together
' form the primary key, so several rows can share a surrogate key as long as their Byte values
' differ, and the DataContext identifies an object by that pair. Every setter follows the same
' sequence: compare with the stored value, and only on a difference raise PropertyChanging,
' assign, then raise PropertyChanged with the property's name. No amount is computed from another
' here; each is stored exactly as assigned.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
''' <summary>
''' With no Name given, the table name is taken from the class name, so renaming the class retargets
''' the mapping.
''' </summary>
<Table()>
Public Class T349_shohizei_kani_fuhyo4_1_zeiritsubetsu
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' First half of the composite key; on its own it does not identify a row.
    ''' </summary>
    Private _Surrogate_key As Integer

    ''' <summary>
    ''' Byte covers the TinyInt range of 0 to 255 exactly; a new instance starts at 0, which is
    ''' itself a usable key value, so an unset key cannot be told apart from an explicit 0.
    ''' </summary>
    Private _Zeiritsu_kubun As Byte

    ''' <summary>
    ''' Amounts are Nullable so a NULL column stays Nothing rather than becoming 0; in VB lifted
    ''' arithmetic, Nothing plus any amount gives Nothing, so readers must handle it before summing.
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

    Private _Saishukoshin_date As System.Nullable(Of Date)

    ''' <summary>
    ''' Holds up to 40 characters to match the column; Nothing is stored as NULL.
    ''' </summary>
    Private _Saishukoshin_user As String

    ''' <summary>
    ''' LINQ to SQL requires this parameterless constructor to materialize rows, after which it
    ''' writes the Storage fields directly without raising events.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' One of the two IsPrimaryKey members; UPDATE and DELETE locate the row by this value together
    ''' with the category byte.
    ''' </summary>
    <Column(Name:="surrogate_key", Storage:="_Surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property Surrogate_key() As Integer
        Get
            Return Me._Surrogate_key
        End Get
        Set(ByVal value As Integer)
            ' Plain Integer equality decides the change, so reassigning the same key raises no
            ' events.
            If ((Me._Surrogate_key = value) = False) Then
                Me.SendPropertyChanging()
                Me._Surrogate_key = value
                Me.SendPropertyChanged("Surrogate_key")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Second primary key column; together with the surrogate key it forms the object's identity,
    ''' which LINQ to SQL does not let change on an object it already tracks.
    ''' </summary>
    <Column(Name:="zeiritsu_kubun", Storage:="_Zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)>
    Public Property Zeiritsu_kubun() As Byte
        Get
            Return Me._Zeiritsu_kubun
        End Get
        Set(ByVal value As Byte)
            ' Example: assigning 0 to a new instance raises nothing because 0 is already the
            ' field's default.
            If ((Me._Zeiritsu_kubun = value) = False) Then
                Me.SendPropertyChanging()
                Me._Zeiritsu_kubun = value
                Me.SendPropertyChanged("Zeiritsu_kubun")
            End If
        End Set
    End Property

    ''' <summary>
    ''' No UpdateCheck is set on the money columns, so under the default check each original value
    ''' goes into the WHERE clause of UPDATE and DELETE, and a concurrent change makes SubmitChanges
    ''' report a conflict.
    ''' </summary>
    <Column(Name:="kazeihyojun_gaku", Storage:="_Kazeihyojun_gaku", DbType:="Money")>
    Public Property Kazeihyojun_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Kazeihyojun_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Example: stored Nothing and assigned 0 are unequal, so both events fire; stored 0
            ' and assigned 0.00 are equal Decimal values, so nothing fires.
            If (Me._Kazeihyojun_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kazeihyojun_gaku = value
                Me.SendPropertyChanged("Kazeihyojun_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored independently; the setter does not relate this value to the taxable amount above.
    ''' </summary>
    <Column(Name:="uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku", Storage:="_Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku", DbType:="Money")>
    Public Property Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku = value
                Me.SendPropertyChanged("Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The money type keeps four decimal places, so extra Decimal digits are rounded on storage.
    ''' </summary>
    <Column(Name:="shohi_zei_gaku", Storage:="_Shohi_zei_gaku", DbType:="Money")>
    Public Property Shohi_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Shohi_zei_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Shohi_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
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
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kashidaore_kaishu_shohi_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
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
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kojozeigaku_kojo_taisho_shiire_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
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
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kojozeigaku_henkan_taika_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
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
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kojozeigaku_kashidaore_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kojozeigaku_kashidaore_zei_gaku = value
                Me.SendPropertyChanged("Kojozeigaku_kashidaore_zei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter does not check this value against any other amount in the class, so keeping them
    ''' consistent is left to the caller.
    ''' </summary>
    <Column(Name:="kojozeigaku_kojo_zei_gaku_shokei", Storage:="_Kojozeigaku_kojo_zei_gaku_shokei", DbType:="Money")>
    Public Property Kojozeigaku_kojo_zei_gaku_shokei() As System.Nullable(Of Decimal)
        Get
            Return Me._Kojozeigaku_kojo_zei_gaku_shokei
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kojozeigaku_kojo_zei_gaku_shokei.Equals(value) = False) Then
                Me.SendPropertyChanging()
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
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kojofusoku_kampu_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kojofusoku_kampu_zei_gaku = value
                Me.SendPropertyChanged("Kojofusoku_kampu_zei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same compare-then-notify pattern as every other amount; assigning Nothing to a stored value
    ''' raises both events.
    ''' </summary>
    <Column(Name:="sashihiki_zei_gaku", Storage:="_Sashihiki_zei_gaku", DbType:="Money")>
    Public Property Sashihiki_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Sashihiki_zei_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Sashihiki_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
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
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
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
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Chiho_kazeihyojun_sashihiki_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Chiho_kazeihyojun_sashihiki_zei_gaku = value
                Me.SendPropertyChanged("Chiho_kazeihyojun_sashihiki_zei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Another independently stored amount; nothing here recalculates it when the amounts it may
    ''' depend on change.
    ''' </summary>
    <Column(Name:="gokei_sashihiki_chiho_kazeihyojun_zei_gaku", Storage:="_Gokei_sashihiki_chiho_kazeihyojun_zei_gaku", DbType:="Money")>
    Public Property Gokei_sashihiki_chiho_kazeihyojun_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Gokei_sashihiki_chiho_kazeihyojun_zei_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Gokei_sashihiki_chiho_kazeihyojun_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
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
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Jotowari_gaku_kampu_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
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
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Jotowari_gaku_nouzei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jotowari_gaku_nouzei_gaku = value
                Me.SendPropertyChanged("Jotowari_gaku_nouzei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never keeps this date out of the concurrency check, so writing a new timestamp
    ''' never causes a conflict by itself.
    ''' </summary>
    <Column(Name:="saishukoshin_date", Storage:="_Saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Saishukoshin_date() As System.Nullable(Of Date)
        Get
            Return Me._Saishukoshin_date
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Two Nothing dates compare equal, so repeatedly clearing the date raises events only
            ' the first time.
            If (Me._Saishukoshin_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Saishukoshin_date = value
                Me.SendPropertyChanged("Saishukoshin_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Strings longer than 40 characters do not fit this nvarchar(40) column on submit.
    ''' </summary>
    <Column(Name:="saishukoshin_user", Storage:="_Saishukoshin_user", DbType:="NVarChar(40)")>
    Public Property Saishukoshin_user() As String
        Get
            Return Me._Saishukoshin_user
        End Get
        Set(ByVal value As String)
            ' Ordinal, case-sensitive comparison: changing only letter case, or switching between
            ' Nothing and an empty string, raises both events.
            If (String.Equals(Me._Saishukoshin_user, value) = False) Then
                Me.SendPropertyChanging()
                Me._Saishukoshin_user = value
                Me.SendPropertyChanged("Saishukoshin_user")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A DataContext that tracks this object subscribes here to learn of a change before it
    ''' happens.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after assignment, so a handler reading the property sees the new value.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' A single shared instance with an empty name serves every changing notification, so no
    ''' allocation occurs per setter call, but handlers cannot tell which member is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Must run before the field assignment in each setter; otherwise a tracker taking its snapshot
    ''' here would record the new value as the original.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Creates new args on each call so each listener gets the specific property name from the
    ''' setter; when no handler is attached, nothing is allocated.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

End Class

End Namespace
