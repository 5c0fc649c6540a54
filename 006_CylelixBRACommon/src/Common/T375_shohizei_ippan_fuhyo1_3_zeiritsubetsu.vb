' Maps one database table row to a LINQ to SQL entity keyed jointly by surrogate_key and
' zeiritsu_kubun, holding nine nullable money amounts plus a last-update date and user. Because
' the key has two parts, many rows can share one surrogate_key as long as each has a different
' zeiritsu_kubun. On load, LINQ to SQL writes the private fields through each Column's Storage
' name without raising events. An assignment that changes a value raises PropertyChanging, stores
' the value, then raises PropertyChanged, and the two protected Send methods are where those
' events are raised.
Imports System.ComponentModel
Imports System.Data.Linq.Mapping
Namespace Common
''' <summary>
''' With no Name given, the table name is taken from the class name, so renaming the class retargets
''' the mapping.
''' </summary>
<Table()>
<global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
Public Class T375_shohizei_ippan_fuhyo1_3_zeiritsubetsu
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' A single shared args object with an empty name is reused for every PropertyChanging raise in
	''' every instance. Listeners cannot tell from it which property is changing.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	

#Region "プロパティ"

    ''' <summary>
    ''' The Storage strings in the Column attributes refer to these private fields by name, so a
    ''' field and its Storage string must be renamed together.
    ''' </summary>
    Private _Surrogate_key As Integer

	''' <summary>
	''' Byte holds 0 through 255, matching the TinyInt column, so every stored value fits without
	''' conversion.
	''' </summary>
	Private _Zeiritsu_kubun As Byte

    Private _Kazeihyojun_gaku As Global.System.Nullable(Of Decimal)

    Private _Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku As Global.System.Nullable(Of Decimal)

    Private _Shohi_zei_gaku As Global.System.Nullable(Of Decimal)

    Private _Kojokadai_chosei_zei_gaku As Global.System.Nullable(Of Decimal)

    Private _Kojozeigaku_kojo_taisho_shiire_zei_gaku As Global.System.Nullable(Of Decimal)

    Private _Kojozeigaku_henkan_taika_zei_gaku As Global.System.Nullable(Of Decimal)

    Private _Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku As Global.System.Nullable(Of Decimal)

    Private _Kojozeigaku_kashidaore_zei_gaku As Global.System.Nullable(Of Decimal)

    Private _Kojozeigaku_kojo_zei_gaku_shokei As Global.System.Nullable(Of Decimal)

    Private _Saishukoshin_date As Global.System.Nullable(Of Date)

    Private _Saishukoshin_user As String

    ''' <summary>
    ''' This is the first half of the composite key. On its own it does not identify a row; it does
    ''' so together with Zeiritsu_kubun.
    ''' </summary>
    <Column(Name:="surrogate_key", Storage:="_Surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=true)>
    Public Property Surrogate_key As Integer
        Get
            Return Me._Surrogate_key
        End Get
        Set(value As Integer)
            ' Integer compares by value, so reassigning the same key is not a change and neither
            ' event fires.
            If ((Me._Surrogate_key = value) = false) Then
                ' The changing notice is raised while the old value is still in the field, which
                ' is what lets a tracker keep the original before it is replaced.
                Me.SendPropertyChanging
                Me._Surrogate_key = value
                Me.SendPropertyChanged("Surrogate_key")
            End If
        End Set
    End Property

	''' <summary>
	''' IsPrimaryKey on this column as well as Surrogate_key makes the pair the row's identity.
	''' Lookups and the WHERE clause of an UPDATE or DELETE use both values.
	''' </summary>
	<Column(Name:="zeiritsu_kubun", Storage:="_Zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)>
	Public Property Zeiritsu_kubun As Byte
		Get
			Return Me._Zeiritsu_kubun
		End Get
		Set
			' Set has no parameter list, so VB supplies an implicit value parameter of the
			' property's type, Byte. A new object holds 0 here until assigned.
			If ((Me._Zeiritsu_kubun = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Zeiritsu_kubun = value
				Me.SendPropertyChanged("Zeiritsu_kubun")
			End If
		End Set
	End Property

    ''' <summary>
    ''' Money maps to Decimal, and Nothing stands for a database NULL. None of the money columns
    ''' below set UpdateCheck, so each uses the default and takes part in the concurrency comparison
    ''' on submit.
    ''' </summary>
    <Column(Name:="kazeihyojun_gaku", Storage:="_Kazeihyojun_gaku", DbType:="Money")>
    Public Property Kazeihyojun_gaku As Global.System.Nullable(Of Decimal)
        Get
            Return Me._Kazeihyojun_gaku
        End Get
        Set(value As Global.System.Nullable(Of Decimal))
            ' Nullable.Equals compares HasValue first and then the decimals by numeric value. For
            ' example, Nothing to 0 is a change, but 0.0 to 0 is not.
            If (Me._Kazeihyojun_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kazeihyojun_gaku = value
                Me.SendPropertyChanged("Kazeihyojun_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same setter pattern as Kazeihyojun_gaku; this property only names a different column.
    ''' </summary>
    <Column(Name:="uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku", Storage:="_Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku", DbType:="Money")>
    Public Property Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku As Global.System.Nullable(Of Decimal)
        Get
            Return Me._Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku
        End Get
        Set(value As Global.System.Nullable(Of Decimal))
            If (Me._Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku = value
                Me.SendPropertyChanged("Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku")
            End If
        End Set
    End Property

    <Column(Name:="shohi_zei_gaku", Storage:="_Shohi_zei_gaku", DbType:="Money")>
    Public Property Shohi_zei_gaku As Global.System.Nullable(Of Decimal)
        Get
            Return Me._Shohi_zei_gaku
        End Get
        Set(value As Global.System.Nullable(Of Decimal))
            If (Me._Shohi_zei_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shohi_zei_gaku = value
                Me.SendPropertyChanged("Shohi_zei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Follows the same change-check, notify, store, notify order as the other money properties.
    ''' </summary>
    <Column(Name:="kojokadai_chosei_zei_gaku", Storage:="_Kojokadai_chosei_zei_gaku", DbType:="Money")>
    Public Property Kojokadai_chosei_zei_gaku As Global.System.Nullable(Of Decimal)
        Get
            Return Me._Kojokadai_chosei_zei_gaku
        End Get
        Set(value As Global.System.Nullable(Of Decimal))
            If (Me._Kojokadai_chosei_zei_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kojokadai_chosei_zei_gaku = value
                Me.SendPropertyChanged("Kojokadai_chosei_zei_gaku")
            End If
        End Set
    End Property

    <Column(Name:="kojozeigaku_kojo_taisho_shiire_zei_gaku", Storage:="_Kojozeigaku_kojo_taisho_shiire_zei_gaku", DbType:="Money")>
    Public Property Kojozeigaku_kojo_taisho_shiire_zei_gaku As Global.System.Nullable(Of Decimal)
        Get
            Return Me._Kojozeigaku_kojo_taisho_shiire_zei_gaku
        End Get
        Set(value As Global.System.Nullable(Of Decimal))
            If (Me._Kojozeigaku_kojo_taisho_shiire_zei_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kojozeigaku_kojo_taisho_shiire_zei_gaku = value
                Me.SendPropertyChanged("Kojozeigaku_kojo_taisho_shiire_zei_gaku")
            End If
        End Set
    End Property

    <Column(Name:="kojozeigaku_henkan_taika_zei_gaku", Storage:="_Kojozeigaku_henkan_taika_zei_gaku", DbType:="Money")>
    Public Property Kojozeigaku_henkan_taika_zei_gaku As Global.System.Nullable(Of Decimal)
        Get
            Return Me._Kojozeigaku_henkan_taika_zei_gaku
        End Get
        Set(value As Global.System.Nullable(Of Decimal))
            If (Me._Kojozeigaku_henkan_taika_zei_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kojozeigaku_henkan_taika_zei_gaku = value
                Me.SendPropertyChanged("Kojozeigaku_henkan_taika_zei_gaku")
            End If
        End Set
    End Property

    <Column(Name:="kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku", Storage:="_Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku", DbType:="Money")>
    Public Property Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku As Global.System.Nullable(Of Decimal)
        Get
            Return Me._Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku
        End Get
        Set(value As Global.System.Nullable(Of Decimal))
            If (Me._Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku = value
                Me.SendPropertyChanged("Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku")
            End If
        End Set
    End Property

    <Column(Name:="kojozeigaku_kashidaore_zei_gaku", Storage:="_Kojozeigaku_kashidaore_zei_gaku", DbType:="Money")>
    Public Property Kojozeigaku_kashidaore_zei_gaku As Global.System.Nullable(Of Decimal)
        Get
            Return Me._Kojozeigaku_kashidaore_zei_gaku
        End Get
        Set(value As Global.System.Nullable(Of Decimal))
            If (Me._Kojozeigaku_kashidaore_zei_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kojozeigaku_kashidaore_zei_gaku = value
                Me.SendPropertyChanged("Kojozeigaku_kashidaore_zei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This value is stored exactly as assigned. Nothing in this class derives it from the other
    ''' Kojozeigaku amounts or checks it against them.
    ''' </summary>
    <Column(Name:="kojozeigaku_kojo_zei_gaku_shokei", Storage:="_Kojozeigaku_kojo_zei_gaku_shokei", DbType:="Money")>
    Public Property Kojozeigaku_kojo_zei_gaku_shokei As Global.System.Nullable(Of Decimal)
        Get
            Return Me._Kojozeigaku_kojo_zei_gaku_shokei
        End Get
        Set(value As Global.System.Nullable(Of Decimal))
            If (Me._Kojozeigaku_kojo_zei_gaku_shokei.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kojozeigaku_kojo_zei_gaku_shokei = value
                Me.SendPropertyChanged("Kojozeigaku_kojo_zei_gaku_shokei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never keeps this timestamp out of the concurrency comparison, so a changed
    ''' stored date alone does not cause a conflict.
    ''' </summary>
    <Column(Name:="saishukoshin_date", Storage:="_Saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Saishukoshin_date As Global.System.Nullable(Of Date)
        Get
            Return Me._Saishukoshin_date
        End Get
        Set(value As Global.System.Nullable(Of Date))
            ' Two Nothing dates are equal here, so clearing an already empty date raises no
            ' events.
            If (Me._Saishukoshin_date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Saishukoshin_date = value
                Me.SendPropertyChanged("Saishukoshin_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(40) is column metadata only; the setter accepts a string of any length.
    ''' </summary>
    <Column(Name:="saishukoshin_user", Storage:="_Saishukoshin_user", DbType:="NVarChar(40)")>
    Public Property Saishukoshin_user As String
        Get
            Return Me._Saishukoshin_user
        End Get
        Set(value As String)
            ' The shared String.Equals is an ordinal, case-sensitive comparison that distinguishes
            ' Nothing from "". Changing "user" to "User" raises both events.
            If (String.Equals(Me._Saishukoshin_user, value) = false) Then
                Me.SendPropertyChanging
                Me._Saishukoshin_user = value
                Me.SendPropertyChanged("Saishukoshin_user")
            End If
        End Set
    End Property

#End Region

#Region "イベント定義"

	''' <summary>
	''' Declaring this event, together with PropertyChanged, is what lets a DataContext be notified
	''' of edits instead of having to detect them itself.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
#End Region

#Region "イベント処理"

    ''' <summary>
    ''' Overridable so a derived class can change or extend the notice. All setters call this before
    ''' they write their field.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' This tests the compiler-generated PropertyChangingEvent delegate field for Nothing
        ' before raising the event.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

	''' <summary>
	''' Receives the literal property name from each setter, so that string must match the property
	''' name for name-based listeners.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		' When nothing is subscribed, no PropertyChangedEventArgs is raised and the setter simply
		' stores the value.
		If (PropertyChangedEvent IsNot Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub

#End Region

End Class
End Namespace
