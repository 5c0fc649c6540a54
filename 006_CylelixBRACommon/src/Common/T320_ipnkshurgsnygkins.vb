' Maps one row of a database table to a LINQ to SQL entity keyed by five columns. It carries four
' nullable amounts plus a date and a user name. It has the same shape as T319_ipnkshurgsnyns minus
' Kmk_cd, Hj_kmk_cd and Nyur2_mei. Each setter returns early on an equal value. Otherwise it
' raises PropertyChanging, stores the value and raises PropertyChanged, so tracking code sees the
' old value first.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


Namespace Common
	''' <summary>
	''' With no Name in the attribute, the mapped table name defaults to the class name. The
	''' composite key is Kaik_nen_date, Jgynusi_mei, Zeiritsu_kubun, Ksnhysyk_kbn and Idx_cd.
	''' </summary>
	<Global.System.Data.Linq.Mapping.TableAttribute()>  _
	Public Class T320_ipnkshurgsnygkins
		Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

		''' <summary>
		''' Reused for every PropertyChanging event, so that event never names the property
		''' concerned.
		''' </summary>
		Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

		Private _Kaik_nen_date As Integer

		Private _Jgynusi_mei As String

		Private _Zeiritsu_kubun As Byte

		Private _Ksnhysyk_kbn As Byte

		Private _Idx_cd As Integer

		Private _Nyur_mei As String

		Private _Syk_kmk1_kngk As System.Nullable(Of Decimal)

		Private _Syk_kmk2_kngk As System.Nullable(Of Decimal)

		Private _Syk_kmk3_kngk As System.Nullable(Of Decimal)

		Private _Syk_kmk4_kngk As System.Nullable(Of Decimal)

		Private _Sishksn_date As System.Nullable(Of Date)

		Private _Sishksnusr_mei As String

		''' <summary>
		''' A new instance has zero keys and Nothing strings. Jgynusi_mei needs a value before
		''' insert because its column forbids NULL.
		''' </summary>
		Public Sub New()
			MyBase.New
		End Sub

		''' <summary>
		''' This is a key member, so give it its value before a DataContext starts tracking the
		''' object. Changing identity members afterwards is not allowed.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_nen_date", Storage:="_Kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
		Public Property Kaik_nen_date() As Integer
			Get
				Return Me._Kaik_nen_date
			End Get
			Set
				' An unchanged value raises no events, so assigning the same value again does not
				' mark the row as modified.
				If ((Me._Kaik_nen_date = value)  _
							= false) Then
					Me.SendPropertyChanging
					Me._Kaik_nen_date = value
					Me.SendPropertyChanged("Kaik_nen_date")
				End If
			End Set
		End Property

		''' <summary>
		''' String.Equals compares ordinally and is null-safe. Nothing to "" counts as a change,
		''' while "x" to "x" does not.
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
		''' Idx_cd is the last key part. Two rows that match on the other four keys are told apart
		''' by this value.
		''' </summary>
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

		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="syk_kmk1_kngk", Storage:="_Syk_kmk1_kngk", DbType:="Money")>  _
		Public Property Syk_kmk1_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Syk_kmk1_kngk
			End Get
			Set
				' Nullable equality means Nothing to 0D, or 5D to Nothing, raises both events,
				' while 5D to 5D raises none.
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
		''' UpdateCheck.Never leaves this column out of the concurrency check, so an update is not
		''' rejected when this date changed elsewhere.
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
		''' Raises the event only when a handler is attached. Subclasses may override it to add
		''' behaviour before every field write.
		''' </summary>
		Protected Overridable Sub SendPropertyChanging()
			If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
						= true) Then
				RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
			End If
		End Sub

		''' <summary>
		''' Runs after the field is stored, so a handler that reads the property gets the new value.
		''' </summary>
		Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
			If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
						= true) Then
				RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class

End Namespace
