' Maps one row of a database table to an object for LINQ to SQL, with one property per column and
' a seven-column composite primary key. Every setter follows the same path: it compares the new
' value with the stored field and returns if they are equal. Otherwise it raises PropertyChanging,
' writes the field, then raises PropertyChanged with the property's name. A DataContext can use
' this order to record original values for change tracking. UI bindings can use the same events.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


Namespace Common
	''' <summary>
	''' The attribute gives no Name, so LINQ to SQL takes the table name from the class name. Row
	''' identity is the combination of the seven properties marked IsPrimaryKey, not any single one.
	''' </summary>
	<Global.System.Data.Linq.Mapping.TableAttribute()>  _
	Public Class T319_ipnkshurgsnyns
		Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

		''' <summary>
		''' One shared instance with an empty property name is reused for every PropertyChanging
		''' event, so handlers of that event cannot tell which property is about to change.
		''' </summary>
		Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

		Private _Kaik_nen_date As Integer

		Private _Jgynusi_mei As String

		Private _Zeiritsu_kubun As Byte

		Private _Ksnhysyk_kbn As Byte

		Private _Kmk_cd As String

		Private _Hj_kmk_cd As String

		Private _Idx_cd As Integer

		Private _Nyur_mei As String

		Private _Nyur2_mei As String

		''' <summary>
		''' The four amount fields and the date are Nullable so a database NULL survives the round
		''' trip instead of turning into 0 or a default date.
		''' </summary>
		Private _Syk_kmk1_kngk As System.Nullable(Of Decimal)

		Private _Syk_kmk2_kngk As System.Nullable(Of Decimal)

		Private _Syk_kmk3_kngk As System.Nullable(Of Decimal)

		Private _Syk_kmk4_kngk As System.Nullable(Of Decimal)

		Private _Sishksn_date As System.Nullable(Of Date)

		Private _Sishksnusr_mei As String

		''' <summary>
		''' Fields keep their type defaults: 0 for the Integer and Byte keys, and Nothing for the
		''' key strings. Those strings must be assigned before insert because their columns are NOT
		''' NULL.
		''' </summary>
		Public Sub New()
			MyBase.New
		End Sub

		''' <summary>
		''' Identity members of an entity that a DataContext already tracks must not change, so set
		''' all seven key properties before the object is inserted or attached.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_nen_date", Storage:="_Kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
		Public Property Kaik_nen_date() As Integer
			Get
				Return Me._Kaik_nen_date
			End Get
			Set
				' Skipping equal values keeps the entity from being marked dirty. PropertyChanging
				' must fire before the assignment so a tracker can still read the old value.
				If ((Me._Kaik_nen_date = value)  _
							= false) Then
					Me.SendPropertyChanging
					Me._Kaik_nen_date = value
					Me.SendPropertyChanged("Kaik_nen_date")
				End If
			End Set
		End Property

		''' <summary>
		''' The shared String.Equals is ordinal and case-sensitive and accepts Nothing on either
		''' side. For example, "abc" versus "ABC" fires both events, and Nothing versus Nothing
		''' fires none.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
		Public Property Jgynusi_mei() As String
			Get
				Return Me._Jgynusi_mei
			End Get
			Set
				If (String.Equals(Me._Jgynusi_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Jgynusi_mei = value
					Me.SendPropertyChanged("Jgynusi_mei")
				End If
			End Set
		End Property

		''' <summary>
		''' Byte matches TinyInt's 0 to 255 range, so any value the column holds fits without
		''' conversion.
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

		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksnhysyk_kbn", Storage:="_Ksnhysyk_kbn", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)>  _
		Public Property Ksnhysyk_kbn() As Byte
			Get
				Return Me._Ksnhysyk_kbn
			End Get
			Set
				If ((Me._Ksnhysyk_kbn = value)  _
							= false) Then
					Me.SendPropertyChanging
					Me._Ksnhysyk_kbn = value
					Me.SendPropertyChanged("Ksnhysyk_kbn")
				End If
			End Set
		End Property

		''' <summary>
		''' NChar(3) is fixed length, so SQL Server pads a shorter value with spaces. "A" written
		''' may read back as "A  ", and the exact comparison then treats those two strings as
		''' different.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk_cd", Storage:="_Kmk_cd", DbType:="NChar(3) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
		Public Property Kmk_cd() As String
			Get
				Return Me._Kmk_cd
			End Get
			Set
				If (String.Equals(Me._Kmk_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk_cd = value
					Me.SendPropertyChanged("Kmk_cd")
				End If
			End Set
		End Property

		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hj_kmk_cd", Storage:="_Hj_kmk_cd", DbType:="NChar(3) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
		Public Property Hj_kmk_cd() As String
			Get
				Return Me._Hj_kmk_cd
			End Get
			Set
				If (String.Equals(Me._Hj_kmk_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Hj_kmk_cd = value
					Me.SendPropertyChanged("Hj_kmk_cd")
				End If
			End Set
		End Property

		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="idx_cd", Storage:="_Idx_cd", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
		Public Property Idx_cd() As Integer
			Get
				Return Me._Idx_cd
			End Get
			Set
				If ((Me._Idx_cd = value)  _
							= false) Then
					Me.SendPropertyChanging
					Me._Idx_cd = value
					Me.SendPropertyChanged("Idx_cd")
				End If
			End Set
		End Property

		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nyur_mei", Storage:="_Nyur_mei", DbType:="NVarChar(30)")>  _
		Public Property Nyur_mei() As String
			Get
				Return Me._Nyur_mei
			End Get
			Set
				If (String.Equals(Me._Nyur_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Nyur_mei = value
					Me.SendPropertyChanged("Nyur_mei")
				End If
			End Set
		End Property

		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nyur2_mei", Storage:="_Nyur2_mei", DbType:="NVarChar(30)")>  _
		Public Property Nyur2_mei() As String
			Get
				Return Me._Nyur2_mei
			End Get
			Set
				If (String.Equals(Me._Nyur2_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Nyur2_mei = value
					Me.SendPropertyChanged("Nyur2_mei")
				End If
			End Set
		End Property

		''' <summary>
		''' Nullable.Equals treats two Nothing values as equal and Nothing versus 0D as different.
		''' Clearing an amount from 0D to Nothing therefore raises both events.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="syk_kmk1_kngk", Storage:="_Syk_kmk1_kngk", DbType:="Money")>  _
		Public Property Syk_kmk1_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Syk_kmk1_kngk
			End Get
			Set
				If (Me._Syk_kmk1_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Syk_kmk1_kngk = value
					Me.SendPropertyChanged("Syk_kmk1_kngk")
				End If
			End Set
		End Property

		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="syk_kmk2_kngk", Storage:="_Syk_kmk2_kngk", DbType:="Money")>  _
		Public Property Syk_kmk2_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Syk_kmk2_kngk
			End Get
			Set
				If (Me._Syk_kmk2_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Syk_kmk2_kngk = value
					Me.SendPropertyChanged("Syk_kmk2_kngk")
				End If
			End Set
		End Property

		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="syk_kmk3_kngk", Storage:="_Syk_kmk3_kngk", DbType:="Money")>  _
		Public Property Syk_kmk3_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Syk_kmk3_kngk
			End Get
			Set
				If (Me._Syk_kmk3_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Syk_kmk3_kngk = value
					Me.SendPropertyChanged("Syk_kmk3_kngk")
				End If
			End Set
		End Property

		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="syk_kmk4_kngk", Storage:="_Syk_kmk4_kngk", DbType:="Money")>  _
		Public Property Syk_kmk4_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Syk_kmk4_kngk
			End Get
			Set
				If (Me._Syk_kmk4_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Syk_kmk4_kngk = value
					Me.SendPropertyChanged("Syk_kmk4_kngk")
				End If
			End Set
		End Property

		''' <summary>
		''' UpdateCheck.Never keeps this column out of the optimistic concurrency WHERE clause. If
		''' another writer changed only this date, an update still succeeds.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
		Public Property Sishksn_date() As System.Nullable(Of Date)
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

		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>  _
		Public Property Sishksnusr_mei() As String
			Get
				Return Me._Sishksnusr_mei
			End Get
			Set
				If (String.Equals(Me._Sishksnusr_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Sishksnusr_mei = value
					Me.SendPropertyChanged("Sishksnusr_mei")
				End If
			End Set
		End Property

		Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

		Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

		''' <summary>
		''' PropertyChangingEvent is the delegate field VB declares implicitly for the event.
		''' Overriding this method lets a subclass intercept the notification that every setter
		''' sends.
		''' </summary>
		Protected Overridable Sub SendPropertyChanging()
			If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
						= true) Then
				RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
			End If
		End Sub

		''' <summary>
		''' Unlike the changing event, each call allocates new args carrying the property name, so
		''' handlers can tell which column changed.
		''' </summary>
		Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
			If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
						= true) Then
				RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class

End Namespace
