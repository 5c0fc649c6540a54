' Maps one row of a LINQ to SQL table to an entity with a two-column key (Surrogate_key plus
' Zeiritsu_kubun), thirty-seven nullable Money amounts, and a last-update timestamp and user.
' Every property setter follows the same sequence. It compares the incoming value with the stored
' field, and only when they differ it calls SendPropertyChanging, assigns the field, then calls
' SendPropertyChanged with the property's name. Implementing INotifyPropertyChanging lets a
' DataContext copy a row's original values on its first edit instead of keeping a copy of every
' loaded entity. INotifyPropertyChanged serves data-binding clients. No member validates, totals
' or derives any amount; each value is stored as assigned.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

Namespace Common
	''' <summary>
	''' The Table attribute gives no Name, so LINQ to SQL uses the class name as the table name;
	''' renaming the class changes which table queries and submits target.
	''' </summary>
	<Table()>
	Public Class T351_shohizei_kani_fuhyo5_1_zeiritsubetsu
		Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

		''' <summary>
		''' A single instance is shared by every entity and every property because
		''' SendPropertyChanging passes no property name. LINQ to SQL's change tracker reacts to the
		''' event itself rather than to the name, and reusing one object avoids an allocation on
		''' every set.
		''' </summary>
		Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

		''' <summary>
		''' LINQ to SQL fills this directly through the Storage mapping when it materializes rows,
		''' bypassing the setter, so loading a row raises no change events.
		''' </summary>
		Private _Surrogate_key As Integer

		''' <summary>
		''' Typed as Byte to match the TinyInt column, so only 0 through 255 can be held.
		''' </summary>
		Private _Zeiritsu_kubun As Byte

		''' <summary>
		''' This and the Nullable(Of Decimal) fields down to _Kojo_taisho_shiire_zei_gaku back Money
		''' columns. Nothing stands for a database NULL, which is distinct from a stored zero.
		''' </summary>
		Private _Kazeihyojun_gaku_shohi_zei_gaku As Nullable(Of Decimal)

		Private _Kashidaore_kaishu_shohi_zei_gaku As Nullable(Of Decimal)

		Private _Uriagetaika_henkan_shohi_zei_gaku As Nullable(Of Decimal)

		Private _Kiso_shohi_zei_gaku As Nullable(Of Decimal)

		Private _Sengyo_kojo_taisho_shiire_zei_gaku As Nullable(Of Decimal)

		''' <summary>
		''' This total sits beside the six numbered fields that follow, but nothing in the class
		''' keeps it equal to their sum. Setting any of _1 through _6 leaves it unchanged.
		''' </summary>
		Private _Jigyo_kubun_kazeiuriage_gokei As Nullable(Of Decimal)

		Private _Jigyo_kubun_kazeiuriage_1 As Nullable(Of Decimal)

		Private _Jigyo_kubun_kazeiuriage_2 As Nullable(Of Decimal)

		Private _Jigyo_kubun_kazeiuriage_3 As Nullable(Of Decimal)

		Private _Jigyo_kubun_kazeiuriage_4 As Nullable(Of Decimal)

		Private _Jigyo_kubun_kazeiuriage_5 As Nullable(Of Decimal)

		Private _Jigyo_kubun_kazeiuriage_6 As Nullable(Of Decimal)

		Private _Jigyo_kubun_shohi_zei_gaku_gokei As Nullable(Of Decimal)

		Private _Jigyo_kubun_shohi_zei_gaku_1 As Nullable(Of Decimal)

		Private _Jigyo_kubun_shohi_zei_gaku_2 As Nullable(Of Decimal)

		Private _Jigyo_kubun_shohi_zei_gaku_3 As Nullable(Of Decimal)

		Private _Jigyo_kubun_shohi_zei_gaku_4 As Nullable(Of Decimal)

		Private _Jigyo_kubun_shohi_zei_gaku_5 As Nullable(Of Decimal)

		Private _Jigyo_kubun_shohi_zei_gaku_6 As Nullable(Of Decimal)

		Private _Gensokukeisan_kojo_taisho_shiire_zei_gaku As Nullable(Of Decimal)

		''' <summary>
		''' The Tokureikeisan fields cover _1jigyo plus every pair drawn from 1 to 6 with the
		''' smaller number first: 1_2 through 1_6, 2_3 through 2_6, 3_4 through 3_6, 4_5, 4_6 and
		''' 5_6. That makes fifteen pairs, each appearing once, and no reversed pair such as 2_1
		''' exists.
		''' </summary>
		Private _Tokureikeisan_1jigyo_75pc As Nullable(Of Decimal)

		Private _Tokureikeisan_1_2_75pc As Nullable(Of Decimal)

		Private _Tokureikeisan_1_3_75pc As Nullable(Of Decimal)

		Private _Tokureikeisan_1_4_75pc As Nullable(Of Decimal)

		Private _Tokureikeisan_1_5_75pc As Nullable(Of Decimal)

		Private _Tokureikeisan_1_6_75pc As Nullable(Of Decimal)

		Private _Tokureikeisan_2_3_75pc As Nullable(Of Decimal)

		Private _Tokureikeisan_2_4_75pc As Nullable(Of Decimal)

		Private _Tokureikeisan_2_5_75pc As Nullable(Of Decimal)

		Private _Tokureikeisan_2_6_75pc As Nullable(Of Decimal)

		Private _Tokureikeisan_3_4_75pc As Nullable(Of Decimal)

		Private _Tokureikeisan_3_5_75pc As Nullable(Of Decimal)

		Private _Tokureikeisan_3_6_75pc As Nullable(Of Decimal)

		Private _Tokureikeisan_4_5_75pc As Nullable(Of Decimal)

		Private _Tokureikeisan_4_6_75pc As Nullable(Of Decimal)

		Private _Tokureikeisan_5_6_75pc As Nullable(Of Decimal)

		Private _Kojo_taisho_shiire_zei_gaku As Nullable(Of Decimal)

		Private _Saishukoshin_date As Nullable(Of DateTime)

		''' <summary>
		''' As a reference-type field it starts as Nothing on an instance created with New, and is
		''' sent as NULL on insert unless assigned first.
		''' </summary>
		Private _Saishukoshin_user As String

		''' <summary>
		''' Raised before a field changes; a DataContext tracking this entity listens to it to copy
		''' the original values.
		''' </summary>
		Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

		''' <summary>
		''' Raised after a field changes, carrying the property name, for bindings and other
		''' listeners.
		''' </summary>
		Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

		''' <summary>
		''' This is one of two IsPrimaryKey columns, so identity is the pair (Surrogate_key,
		''' Zeiritsu_kubun). Two entities with surrogate key 10 and Zeiritsu_kubun 1 and 2 are
		''' different rows. IsDbGenerated is not set, so the value assigned here is the one sent on
		''' insert rather than one read back from the database.
		''' </summary>
		<Column(Name:="surrogate_key", Storage:="_Surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
		Public Property Surrogate_key As Integer
			Get
				Return Me._Surrogate_key
			End Get
			Set(value As Integer)
				' Assigning the value already held raises nothing, so re-setting an unchanged key
				' does not start change tracking for the entity.
				If (Me._Surrogate_key <> value) Then
					' The changing notice must come before the assignment. The tracker copies the
					' entity's current values in response, so if the field were written first, the
					' copy would already hold the new value and the update could go undetected.
					Me.SendPropertyChanging()
					Me._Surrogate_key = value
					Me.SendPropertyChanged("Surrogate_key")
				End If
			End Set
		End Property

		''' <summary>
		''' LINQ to SQL treats both key members as the entity's identity, so both belong in place
		''' before InsertOnSubmit or Attach. For example, a new row for key 10 needs Zeiritsu_kubun
		''' set as well, or it is keyed with the Byte default of 0.
		''' </summary>
		<Column(Name:="zeiritsu_kubun", Storage:="_Zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)>
		Public Property Zeiritsu_kubun As Byte
			Get
				Return Me._Zeiritsu_kubun
			End Get
			Set(value As Byte)
				' Same rule as the Integer key: 2 assigned over 2 raises nothing, while 2 assigned
				' over 3 raises both events.
				If (Me._Zeiritsu_kubun <> value) Then
					Me.SendPropertyChanging()
					Me._Zeiritsu_kubun = value
					Me.SendPropertyChanged("Zeiritsu_kubun")
				End If
			End Set
		End Property

		''' <summary>
		''' The Money type keeps four decimal places while Decimal can carry more, so SQL Server
		''' rounds on store. Setting 1.23456 stores 1.2346, and a later reload shows the rounded
		''' figure.
		''' </summary>
		<Column(Name:="kazeihyojun_gaku_shohi_zei_gaku", Storage:="_Kazeihyojun_gaku_shohi_zei_gaku", DbType:="Money")>
		Public Property Kazeihyojun_gaku_shohi_zei_gaku As Nullable(Of Decimal)
			Get
				Return Me._Kazeihyojun_gaku_shohi_zei_gaku
			End Get
			Set(value As Nullable(Of Decimal))
				' Nullable(Of Decimal).Equals compares by value. Nothing equals Nothing, and 0
				' assigned over Nothing counts as a change. 1.0 assigned over 1.00 compares equal,
				' so changing only an amount's scale raises no events.
				If (Not Me._Kazeihyojun_gaku_shohi_zei_gaku.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Kazeihyojun_gaku_shohi_zei_gaku = value
					Me.SendPropertyChanged("Kazeihyojun_gaku_shohi_zei_gaku")
				End If
			End Set
		End Property

		<Column(Name:="kashidaore_kaishu_shohi_zei_gaku", Storage:="_Kashidaore_kaishu_shohi_zei_gaku", DbType:="Money")>
		Public Property Kashidaore_kaishu_shohi_zei_gaku As Nullable(Of Decimal)
			Get
				Return Me._Kashidaore_kaishu_shohi_zei_gaku
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Kashidaore_kaishu_shohi_zei_gaku.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Kashidaore_kaishu_shohi_zei_gaku = value
					Me.SendPropertyChanged("Kashidaore_kaishu_shohi_zei_gaku")
				End If
			End Set
		End Property

		<Column(Name:="uriagetaika_henkan_shohi_zei_gaku", Storage:="_Uriagetaika_henkan_shohi_zei_gaku", DbType:="Money")>
		Public Property Uriagetaika_henkan_shohi_zei_gaku As Nullable(Of Decimal)
			Get
				Return Me._Uriagetaika_henkan_shohi_zei_gaku
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Uriagetaika_henkan_shohi_zei_gaku.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Uriagetaika_henkan_shohi_zei_gaku = value
					Me.SendPropertyChanged("Uriagetaika_henkan_shohi_zei_gaku")
				End If
			End Set
		End Property

		<Column(Name:="kiso_shohi_zei_gaku", Storage:="_Kiso_shohi_zei_gaku", DbType:="Money")>
		Public Property Kiso_shohi_zei_gaku As Nullable(Of Decimal)
			Get
				Return Me._Kiso_shohi_zei_gaku
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Kiso_shohi_zei_gaku.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Kiso_shohi_zei_gaku = value
					Me.SendPropertyChanged("Kiso_shohi_zei_gaku")
				End If
			End Set
		End Property

		<Column(Name:="sengyo_kojo_taisho_shiire_zei_gaku", Storage:="_Sengyo_kojo_taisho_shiire_zei_gaku", DbType:="Money")>
		Public Property Sengyo_kojo_taisho_shiire_zei_gaku As Nullable(Of Decimal)
			Get
				Return Me._Sengyo_kojo_taisho_shiire_zei_gaku
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Sengyo_kojo_taisho_shiire_zei_gaku.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Sengyo_kojo_taisho_shiire_zei_gaku = value
					Me.SendPropertyChanged("Sengyo_kojo_taisho_shiire_zei_gaku")
				End If
			End Set
		End Property

		<Column(Name:="jigyo_kubun_kazeiuriage_gokei", Storage:="_Jigyo_kubun_kazeiuriage_gokei", DbType:="Money")>
		Public Property Jigyo_kubun_kazeiuriage_gokei As Nullable(Of Decimal)
			Get
				Return Me._Jigyo_kubun_kazeiuriage_gokei
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Jigyo_kubun_kazeiuriage_gokei.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Jigyo_kubun_kazeiuriage_gokei = value
					Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_gokei")
				End If
			End Set
		End Property

		<Column(Name:="jigyo_kubun_kazeiuriage_1", Storage:="_Jigyo_kubun_kazeiuriage_1", DbType:="Money")>
		Public Property Jigyo_kubun_kazeiuriage_1 As Nullable(Of Decimal)
			Get
				Return Me._Jigyo_kubun_kazeiuriage_1
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Jigyo_kubun_kazeiuriage_1.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Jigyo_kubun_kazeiuriage_1 = value
					Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_1")
				End If
			End Set
		End Property

		<Column(Name:="jigyo_kubun_kazeiuriage_2", Storage:="_Jigyo_kubun_kazeiuriage_2", DbType:="Money")>
		Public Property Jigyo_kubun_kazeiuriage_2 As Nullable(Of Decimal)
			Get
				Return Me._Jigyo_kubun_kazeiuriage_2
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Jigyo_kubun_kazeiuriage_2.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Jigyo_kubun_kazeiuriage_2 = value
					Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_2")
				End If
			End Set
		End Property

		<Column(Name:="jigyo_kubun_kazeiuriage_3", Storage:="_Jigyo_kubun_kazeiuriage_3", DbType:="Money")>
		Public Property Jigyo_kubun_kazeiuriage_3 As Nullable(Of Decimal)
			Get
				Return Me._Jigyo_kubun_kazeiuriage_3
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Jigyo_kubun_kazeiuriage_3.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Jigyo_kubun_kazeiuriage_3 = value
					Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_3")
				End If
			End Set
		End Property

		<Column(Name:="jigyo_kubun_kazeiuriage_4", Storage:="_Jigyo_kubun_kazeiuriage_4", DbType:="Money")>
		Public Property Jigyo_kubun_kazeiuriage_4 As Nullable(Of Decimal)
			Get
				Return Me._Jigyo_kubun_kazeiuriage_4
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Jigyo_kubun_kazeiuriage_4.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Jigyo_kubun_kazeiuriage_4 = value
					Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_4")
				End If
			End Set
		End Property

		<Column(Name:="jigyo_kubun_kazeiuriage_5", Storage:="_Jigyo_kubun_kazeiuriage_5", DbType:="Money")>
		Public Property Jigyo_kubun_kazeiuriage_5 As Nullable(Of Decimal)
			Get
				Return Me._Jigyo_kubun_kazeiuriage_5
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Jigyo_kubun_kazeiuriage_5.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Jigyo_kubun_kazeiuriage_5 = value
					Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_5")
				End If
			End Set
		End Property

		<Column(Name:="jigyo_kubun_kazeiuriage_6", Storage:="_Jigyo_kubun_kazeiuriage_6", DbType:="Money")>
		Public Property Jigyo_kubun_kazeiuriage_6 As Nullable(Of Decimal)
			Get
				Return Me._Jigyo_kubun_kazeiuriage_6
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Jigyo_kubun_kazeiuriage_6.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Jigyo_kubun_kazeiuriage_6 = value
					Me.SendPropertyChanged("Jigyo_kubun_kazeiuriage_6")
				End If
			End Set
		End Property

		''' <summary>
		''' As with the kazeiuriage group, this total and _1 through _6 below are set independently.
		''' Assigning 500 to _3 leaves this value where it was.
		''' </summary>
		<Column(Name:="jigyo_kubun_shohi_zei_gaku_gokei", Storage:="_Jigyo_kubun_shohi_zei_gaku_gokei", DbType:="Money")>
		Public Property Jigyo_kubun_shohi_zei_gaku_gokei As Nullable(Of Decimal)
			Get
				Return Me._Jigyo_kubun_shohi_zei_gaku_gokei
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Jigyo_kubun_shohi_zei_gaku_gokei.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Jigyo_kubun_shohi_zei_gaku_gokei = value
					Me.SendPropertyChanged("Jigyo_kubun_shohi_zei_gaku_gokei")
				End If
			End Set
		End Property

		<Column(Name:="jigyo_kubun_shohi_zei_gaku_1", Storage:="_Jigyo_kubun_shohi_zei_gaku_1", DbType:="Money")>
		Public Property Jigyo_kubun_shohi_zei_gaku_1 As Nullable(Of Decimal)
			Get
				Return Me._Jigyo_kubun_shohi_zei_gaku_1
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Jigyo_kubun_shohi_zei_gaku_1.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Jigyo_kubun_shohi_zei_gaku_1 = value
					Me.SendPropertyChanged("Jigyo_kubun_shohi_zei_gaku_1")
				End If
			End Set
		End Property

		<Column(Name:="jigyo_kubun_shohi_zei_gaku_2", Storage:="_Jigyo_kubun_shohi_zei_gaku_2", DbType:="Money")>
		Public Property Jigyo_kubun_shohi_zei_gaku_2 As Nullable(Of Decimal)
			Get
				Return Me._Jigyo_kubun_shohi_zei_gaku_2
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Jigyo_kubun_shohi_zei_gaku_2.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Jigyo_kubun_shohi_zei_gaku_2 = value
					Me.SendPropertyChanged("Jigyo_kubun_shohi_zei_gaku_2")
				End If
			End Set
		End Property

		<Column(Name:="jigyo_kubun_shohi_zei_gaku_3", Storage:="_Jigyo_kubun_shohi_zei_gaku_3", DbType:="Money")>
		Public Property Jigyo_kubun_shohi_zei_gaku_3 As Nullable(Of Decimal)
			Get
				Return Me._Jigyo_kubun_shohi_zei_gaku_3
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Jigyo_kubun_shohi_zei_gaku_3.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Jigyo_kubun_shohi_zei_gaku_3 = value
					Me.SendPropertyChanged("Jigyo_kubun_shohi_zei_gaku_3")
				End If
			End Set
		End Property

		<Column(Name:="jigyo_kubun_shohi_zei_gaku_4", Storage:="_Jigyo_kubun_shohi_zei_gaku_4", DbType:="Money")>
		Public Property Jigyo_kubun_shohi_zei_gaku_4 As Nullable(Of Decimal)
			Get
				Return Me._Jigyo_kubun_shohi_zei_gaku_4
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Jigyo_kubun_shohi_zei_gaku_4.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Jigyo_kubun_shohi_zei_gaku_4 = value
					Me.SendPropertyChanged("Jigyo_kubun_shohi_zei_gaku_4")
				End If
			End Set
		End Property

		<Column(Name:="jigyo_kubun_shohi_zei_gaku_5", Storage:="_Jigyo_kubun_shohi_zei_gaku_5", DbType:="Money")>
		Public Property Jigyo_kubun_shohi_zei_gaku_5 As Nullable(Of Decimal)
			Get
				Return Me._Jigyo_kubun_shohi_zei_gaku_5
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Jigyo_kubun_shohi_zei_gaku_5.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Jigyo_kubun_shohi_zei_gaku_5 = value
					Me.SendPropertyChanged("Jigyo_kubun_shohi_zei_gaku_5")
				End If
			End Set
		End Property

		<Column(Name:="jigyo_kubun_shohi_zei_gaku_6", Storage:="_Jigyo_kubun_shohi_zei_gaku_6", DbType:="Money")>
		Public Property Jigyo_kubun_shohi_zei_gaku_6 As Nullable(Of Decimal)
			Get
				Return Me._Jigyo_kubun_shohi_zei_gaku_6
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Jigyo_kubun_shohi_zei_gaku_6.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Jigyo_kubun_shohi_zei_gaku_6 = value
					Me.SendPropertyChanged("Jigyo_kubun_shohi_zei_gaku_6")
				End If
			End Set
		End Property

		<Column(Name:="gensokukeisan_kojo_taisho_shiire_zei_gaku", Storage:="_Gensokukeisan_kojo_taisho_shiire_zei_gaku", DbType:="Money")>
		Public Property Gensokukeisan_kojo_taisho_shiire_zei_gaku As Nullable(Of Decimal)
			Get
				Return Me._Gensokukeisan_kojo_taisho_shiire_zei_gaku
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Gensokukeisan_kojo_taisho_shiire_zei_gaku.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Gensokukeisan_kojo_taisho_shiire_zei_gaku = value
					Me.SendPropertyChanged("Gensokukeisan_kojo_taisho_shiire_zei_gaku")
				End If
			End Set
		End Property

		''' <summary>
		''' This value stands apart from the fifteen pair columns after it, and its setter has no
		''' link to them.
		''' </summary>
		<Column(Name:="tokureikeisan_1jigyo_75pc", Storage:="_Tokureikeisan_1jigyo_75pc", DbType:="Money")>
		Public Property Tokureikeisan_1jigyo_75pc As Nullable(Of Decimal)
			Get
				Return Me._Tokureikeisan_1jigyo_75pc
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Tokureikeisan_1jigyo_75pc.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Tokureikeisan_1jigyo_75pc = value
					Me.SendPropertyChanged("Tokureikeisan_1jigyo_75pc")
				End If
			End Set
		End Property

		<Column(Name:="tokureikeisan_1_2_75pc", Storage:="_Tokureikeisan_1_2_75pc", DbType:="Money")>
		Public Property Tokureikeisan_1_2_75pc As Nullable(Of Decimal)
			Get
				Return Me._Tokureikeisan_1_2_75pc
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Tokureikeisan_1_2_75pc.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Tokureikeisan_1_2_75pc = value
					Me.SendPropertyChanged("Tokureikeisan_1_2_75pc")
				End If
			End Set
		End Property

		<Column(Name:="tokureikeisan_1_3_75pc", Storage:="_Tokureikeisan_1_3_75pc", DbType:="Money")>
		Public Property Tokureikeisan_1_3_75pc As Nullable(Of Decimal)
			Get
				Return Me._Tokureikeisan_1_3_75pc
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Tokureikeisan_1_3_75pc.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Tokureikeisan_1_3_75pc = value
					Me.SendPropertyChanged("Tokureikeisan_1_3_75pc")
				End If
			End Set
		End Property

		<Column(Name:="tokureikeisan_1_4_75pc", Storage:="_Tokureikeisan_1_4_75pc", DbType:="Money")>
		Public Property Tokureikeisan_1_4_75pc As Nullable(Of Decimal)
			Get
				Return Me._Tokureikeisan_1_4_75pc
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Tokureikeisan_1_4_75pc.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Tokureikeisan_1_4_75pc = value
					Me.SendPropertyChanged("Tokureikeisan_1_4_75pc")
				End If
			End Set
		End Property

		<Column(Name:="tokureikeisan_1_5_75pc", Storage:="_Tokureikeisan_1_5_75pc", DbType:="Money")>
		Public Property Tokureikeisan_1_5_75pc As Nullable(Of Decimal)
			Get
				Return Me._Tokureikeisan_1_5_75pc
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Tokureikeisan_1_5_75pc.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Tokureikeisan_1_5_75pc = value
					Me.SendPropertyChanged("Tokureikeisan_1_5_75pc")
				End If
			End Set
		End Property

		<Column(Name:="tokureikeisan_1_6_75pc", Storage:="_Tokureikeisan_1_6_75pc", DbType:="Money")>
		Public Property Tokureikeisan_1_6_75pc As Nullable(Of Decimal)
			Get
				Return Me._Tokureikeisan_1_6_75pc
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Tokureikeisan_1_6_75pc.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Tokureikeisan_1_6_75pc = value
					Me.SendPropertyChanged("Tokureikeisan_1_6_75pc")
				End If
			End Set
		End Property

		<Column(Name:="tokureikeisan_2_3_75pc", Storage:="_Tokureikeisan_2_3_75pc", DbType:="Money")>
		Public Property Tokureikeisan_2_3_75pc As Nullable(Of Decimal)
			Get
				Return Me._Tokureikeisan_2_3_75pc
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Tokureikeisan_2_3_75pc.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Tokureikeisan_2_3_75pc = value
					Me.SendPropertyChanged("Tokureikeisan_2_3_75pc")
				End If
			End Set
		End Property

		<Column(Name:="tokureikeisan_2_4_75pc", Storage:="_Tokureikeisan_2_4_75pc", DbType:="Money")>
		Public Property Tokureikeisan_2_4_75pc As Nullable(Of Decimal)
			Get
				Return Me._Tokureikeisan_2_4_75pc
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Tokureikeisan_2_4_75pc.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Tokureikeisan_2_4_75pc = value
					Me.SendPropertyChanged("Tokureikeisan_2_4_75pc")
				End If
			End Set
		End Property

		<Column(Name:="tokureikeisan_2_5_75pc", Storage:="_Tokureikeisan_2_5_75pc", DbType:="Money")>
		Public Property Tokureikeisan_2_5_75pc As Nullable(Of Decimal)
			Get
				Return Me._Tokureikeisan_2_5_75pc
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Tokureikeisan_2_5_75pc.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Tokureikeisan_2_5_75pc = value
					Me.SendPropertyChanged("Tokureikeisan_2_5_75pc")
				End If
			End Set
		End Property

		<Column(Name:="tokureikeisan_2_6_75pc", Storage:="_Tokureikeisan_2_6_75pc", DbType:="Money")>
		Public Property Tokureikeisan_2_6_75pc As Nullable(Of Decimal)
			Get
				Return Me._Tokureikeisan_2_6_75pc
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Tokureikeisan_2_6_75pc.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Tokureikeisan_2_6_75pc = value
					Me.SendPropertyChanged("Tokureikeisan_2_6_75pc")
				End If
			End Set
		End Property

		<Column(Name:="tokureikeisan_3_4_75pc", Storage:="_Tokureikeisan_3_4_75pc", DbType:="Money")>
		Public Property Tokureikeisan_3_4_75pc As Nullable(Of Decimal)
			Get
				Return Me._Tokureikeisan_3_4_75pc
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Tokureikeisan_3_4_75pc.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Tokureikeisan_3_4_75pc = value
					Me.SendPropertyChanged("Tokureikeisan_3_4_75pc")
				End If
			End Set
		End Property

		<Column(Name:="tokureikeisan_3_5_75pc", Storage:="_Tokureikeisan_3_5_75pc", DbType:="Money")>
		Public Property Tokureikeisan_3_5_75pc As Nullable(Of Decimal)
			Get
				Return Me._Tokureikeisan_3_5_75pc
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Tokureikeisan_3_5_75pc.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Tokureikeisan_3_5_75pc = value
					Me.SendPropertyChanged("Tokureikeisan_3_5_75pc")
				End If
			End Set
		End Property

		<Column(Name:="tokureikeisan_3_6_75pc", Storage:="_Tokureikeisan_3_6_75pc", DbType:="Money")>
		Public Property Tokureikeisan_3_6_75pc As Nullable(Of Decimal)
			Get
				Return Me._Tokureikeisan_3_6_75pc
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Tokureikeisan_3_6_75pc.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Tokureikeisan_3_6_75pc = value
					Me.SendPropertyChanged("Tokureikeisan_3_6_75pc")
				End If
			End Set
		End Property

		<Column(Name:="tokureikeisan_4_5_75pc", Storage:="_Tokureikeisan_4_5_75pc", DbType:="Money")>
		Public Property Tokureikeisan_4_5_75pc As Nullable(Of Decimal)
			Get
				Return Me._Tokureikeisan_4_5_75pc
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Tokureikeisan_4_5_75pc.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Tokureikeisan_4_5_75pc = value
					Me.SendPropertyChanged("Tokureikeisan_4_5_75pc")
				End If
			End Set
		End Property

		<Column(Name:="tokureikeisan_4_6_75pc", Storage:="_Tokureikeisan_4_6_75pc", DbType:="Money")>
		Public Property Tokureikeisan_4_6_75pc As Nullable(Of Decimal)
			Get
				Return Me._Tokureikeisan_4_6_75pc
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Tokureikeisan_4_6_75pc.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Tokureikeisan_4_6_75pc = value
					Me.SendPropertyChanged("Tokureikeisan_4_6_75pc")
				End If
			End Set
		End Property

		<Column(Name:="tokureikeisan_5_6_75pc", Storage:="_Tokureikeisan_5_6_75pc", DbType:="Money")>
		Public Property Tokureikeisan_5_6_75pc As Nullable(Of Decimal)
			Get
				Return Me._Tokureikeisan_5_6_75pc
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Tokureikeisan_5_6_75pc.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Tokureikeisan_5_6_75pc = value
					Me.SendPropertyChanged("Tokureikeisan_5_6_75pc")
				End If
			End Set
		End Property

		''' <summary>
		''' This is stored separately from the Sengyo_, Gensokukeisan_ and Tokureikeisan amounts
		''' above. No member here picks one of them or copies a value across.
		''' </summary>
		<Column(Name:="kojo_taisho_shiire_zei_gaku", Storage:="_Kojo_taisho_shiire_zei_gaku", DbType:="Money")>
		Public Property Kojo_taisho_shiire_zei_gaku As Nullable(Of Decimal)
			Get
				Return Me._Kojo_taisho_shiire_zei_gaku
			End Get
			Set(value As Nullable(Of Decimal))
				If (Not Me._Kojo_taisho_shiire_zei_gaku.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Kojo_taisho_shiire_zei_gaku = value
					Me.SendPropertyChanged("Kojo_taisho_shiire_zei_gaku")
				End If
			End Set
		End Property

		''' <summary>
		''' UpdateCheck.Never leaves this column out of the optimistic concurrency check, so an
		''' UPDATE's WHERE clause compares only the other columns' original values. If another
		''' process changed just this timestamp, the update still succeeds. No column is marked
		''' IsVersion, so the other non-key columns keep the default check, and a concurrent change
		''' to any amount makes SubmitChanges raise ChangeConflictException.
		''' </summary>
		<Column(Name:="saishukoshin_date", Storage:="_Saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
		Public Property Saishukoshin_date As Nullable(Of DateTime)
			Get
				Return Me._Saishukoshin_date
			End Get
			Set(value As Nullable(Of DateTime))
				' DateTime equality compares ticks and ignores Kind, so the same tick count
				' assigned with a different Kind raises no events. The SQL DateTime type stores
				' about 3 ms precision, so a value reloaded after submit can differ in its
				' fractional milliseconds from the one assigned.
				If (Not Me._Saishukoshin_date.Equals(value)) Then
					Me.SendPropertyChanging()
					Me._Saishukoshin_date = value
					Me.SendPropertyChanged("Saishukoshin_date")
				End If
			End Set
		End Property

		''' <summary>
		''' The column holds at most 40 characters, and nothing here checks length, so a longer
		''' value only fails when submitted. Unlike the timestamp, this column keeps the default
		''' update check, so a concurrent change to the user alone still causes a conflict.
		''' </summary>
		<Column(Name:="saishukoshin_user", Storage:="_Saishukoshin_user", DbType:="NVarChar(40)")>
		Public Property Saishukoshin_user As String
			Get
				Return Me._Saishukoshin_user
			End Get
			Set(value As String)
				' The shared String.Equals is ordinal and case-sensitive, so "abc" assigned over
				' "ABC" raises both events. Two Nothing values compare equal and raise none.
				If (String.Equals(Me._Saishukoshin_user, value) = False) Then
					Me.SendPropertyChanging()
					Me._Saishukoshin_user = value
					Me.SendPropertyChanged("Saishukoshin_user")
				End If
			End Set
		End Property


		''' <summary>
		''' Overridable, so a subclass can intercept every pre-change notice. Because the shared
		''' args carry an empty name, handlers cannot learn from the argument which property is
		''' about to change.
		''' </summary>
		Protected Overridable Sub SendPropertyChanging()
			' PropertyChangingEvent is the hidden delegate field Visual Basic provides for the
			' PropertyChanging event. It is Nothing until a handler is attached, as for an entity
			' created with New and not yet attached to a DataContext.
			If ((Not (Me.PropertyChangingEvent) Is Nothing)) Then
				RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
			End If
		End Sub

		''' <summary>
		''' This runs after the field is assigned, so handlers reading the property see the new
		''' value. The name passed must match the property name exactly for bindings to refresh; a
		''' property renamed without its string literal leaves listeners unaware.
		''' </summary>
		Protected Overridable Sub SendPropertyChanged(propertyName As [String])
			If ((Not (Me.PropertyChangedEvent) Is Nothing)) Then
				' Each call builds a fresh args object because each carries its own property name.
				' The guard above means nothing is allocated when no handler is attached.
				RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
End Namespace
