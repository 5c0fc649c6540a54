' Maps one row of a database table to an object for LINQ to SQL, keyed by an integer column and a
' string column together, and carrying two nullable integers, a short text, twenty-two money
' amounts, one one-decimal number, and a date with a text beside it. Each public property is
' backed by the private field named in its Storage setting, so LINQ to SQL fills those fields
' directly when it loads rows and the setters do not run. Each setter compares the new value with
' its field and, only when they differ, raises PropertyChanging, assigns the field, then raises
' PropertyChanged with the property's name. A DataContext tracking this object relies on
' PropertyChanging arriving before the assignment so it can keep the original values, and any
' added column property must follow the same order.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

Namespace Common
''' <summary>
''' With no Name given, LINQ to SQL takes the table name from the class name, so renaming the class
''' changes which table is queried.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute()>  _
Public Class T306_ipnfhy2
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One instance shared by all objects of this class and handed to every PropertyChanging event,
	''' so no allocation happens per change. It names no property, so listeners learn only that
	''' something on the sender is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Non-nullable key field, so a new instance starts at 0 rather than Nothing, unlike the other
	''' fields.
	''' </summary>
	Private _Kaik_nen_date As Integer
	
	Private _Jgynusi_mei As String
	
	Private _Kzkkn_ji_date As System.Nullable(Of Integer)
	
	Private _Kzkkn_itr_date As System.Nullable(Of Integer)
	
	Private _Mesh_mei As String
	
	''' <summary>
	''' The numbered amount fields are plain storage with no rule binding them to one another.
	''' Nothing here sums, orders or checks them.
	''' </summary>
	Private _Fhy2_1r_kngk As System.Nullable(Of Decimal)
	
	Private _Fhy2_2r_kngk As System.Nullable(Of Decimal)
	
	Private _Fhy2_3r_kngk As System.Nullable(Of Decimal)
	
	Private _Fhy2_4r_kngk As System.Nullable(Of Decimal)
	
	Private _Fhy2_5r_kngk As System.Nullable(Of Decimal)
	
	Private _Fhy2_6r_kngk As System.Nullable(Of Decimal)
	
	Private _Fhy2_7r_kngk As System.Nullable(Of Decimal)
	
	''' <summary>
	''' Declared between the seventh and eighth amounts. This only sets member order and has no
	''' effect on the column mapping.
	''' </summary>
	Private _Kzurag_wr_su As System.Nullable(Of Decimal)
	
	Private _Fhy2_8r_kngk As System.Nullable(Of Decimal)
	
	Private _Fhy2_9r_kngk As System.Nullable(Of Decimal)
	
	Private _Fhy2_10r_kngk As System.Nullable(Of Decimal)
	
	Private _Fhy2_11r_kngk As System.Nullable(Of Decimal)
	
	Private _Fhy2_12r_kngk As System.Nullable(Of Decimal)
	
	Private _Fhy2_13r_kngk As System.Nullable(Of Decimal)
	
	Private _Fhy2_14r_kngk As System.Nullable(Of Decimal)
	
	Private _Fhy2_15r_kngk As System.Nullable(Of Decimal)
	
	Private _Fhy2_16r_kngk As System.Nullable(Of Decimal)
	
	Private _Fhy2_17r_kngk As System.Nullable(Of Decimal)
	
	Private _Fhy2_18r_kngk As System.Nullable(Of Decimal)
	
	Private _Fhy2_19r_kngk As System.Nullable(Of Decimal)
	
	Private _Fhy2_20r_kngk As System.Nullable(Of Decimal)
	
	Private _Fhy2_21r_kngk As System.Nullable(Of Decimal)
	
	Private _Fhy2_22r_kngk As System.Nullable(Of Decimal)
	
	Private _Sishksn_date As System.Nullable(Of Date)
	
	Private _Sishksnusr_mei As String
	
	''' <summary>
	''' Leaves every field at its default: 0 for the first key and Nothing for all other fields. The
	''' second key is therefore Nothing until it is set.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' First half of a two-column primary key. LINQ to SQL identifies a tracked object by these key
	''' values, so changing a key on an object already attached to a DataContext is not a normal
	''' update.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kaik_nen_date", Name:="kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property Kaik_nen_date() As Integer
		Get
			Return Me._Kaik_nen_date
		End Get
		Set
			' Plain Integer equality. On a new instance, assigning 0 matches the default, so
			' neither event fires.
			If ((Me._Kaik_nen_date = value)  _
						= false) Then
				' Must come before the assignment below. A tracker subscribed to PropertyChanging
				' copies the object's current values at this moment, and calling it afterwards
				' would record the new value as the original.
				Me.SendPropertyChanging
				Me._Kaik_nen_date = value
				Me.SendPropertyChanged("Kaik_nen_date")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Second half of the primary key. The column allows at most 24 characters and no null, so a
	''' value must be assigned before the row can be inserted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Jgynusi_mei", Name:="jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property Jgynusi_mei() As String
		Get
			Return Me._Jgynusi_mei
		End Get
		Set
			' String.Equals is ordinal and case-sensitive. Changing "abc" to "ABC" raises both
			' events, and Nothing and an empty string count as different.
			If (String.Equals(Me._Jgynusi_mei, value) = false) Then
				Me.SendPropertyChanging
				Me._Jgynusi_mei = value
				Me.SendPropertyChanged("Jgynusi_mei")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable column. Nothing stored here is written as a database null.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kzkkn_ji_date", Name:="kzkkn_ji_date", DbType:="Int")>  _
	Public Property Kzkkn_ji_date() As System.Nullable(Of Integer)
		Get
			Return Me._Kzkkn_ji_date
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal, so assigning Nothing to a field
			' that already holds Nothing raises no events.
			If (Me._Kzkkn_ji_date.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kzkkn_ji_date = value
				Me.SendPropertyChanged("Kzkkn_ji_date")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kzkkn_itr_date", Name:="kzkkn_itr_date", DbType:="Int")>  _
	Public Property Kzkkn_itr_date() As System.Nullable(Of Integer)
		Get
			Return Me._Kzkkn_itr_date
		End Get
		Set
			If (Me._Kzkkn_itr_date.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kzkkn_itr_date = value
				Me.SendPropertyChanged("Kzkkn_itr_date")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable text limited to 12 characters by the column type.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Mesh_mei", Name:="mesh_mei", DbType:="NVarChar(12)")>  _
	Public Property Mesh_mei() As String
		Get
			Return Me._Mesh_mei
		End Get
		Set
			If (String.Equals(Me._Mesh_mei, value) = false) Then
				Me.SendPropertyChanging
				Me._Mesh_mei = value
				Me.SendPropertyChanged("Mesh_mei")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Money is a fixed-point database type with four decimal places, so a Decimal with more
	''' fractional digits cannot be stored exactly.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fhy2_1r_kngk", Name:="fhy2_1r_kngk", DbType:="Money")>  _
	Public Property Fhy2_1r_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Fhy2_1r_kngk
		End Get
		Set
			' Decimal equality ignores scale. Assigning 1.00 when the field holds 1.0 compares
			' equal, so no events fire and the field keeps 1.0.
			If (Me._Fhy2_1r_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Fhy2_1r_kngk = value
				Me.SendPropertyChanged("Fhy2_1r_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fhy2_2r_kngk", Name:="fhy2_2r_kngk", DbType:="Money")>  _
	Public Property Fhy2_2r_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Fhy2_2r_kngk
		End Get
		Set
			If (Me._Fhy2_2r_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Fhy2_2r_kngk = value
				Me.SendPropertyChanged("Fhy2_2r_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fhy2_3r_kngk", Name:="fhy2_3r_kngk", DbType:="Money")>  _
	Public Property Fhy2_3r_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Fhy2_3r_kngk
		End Get
		Set
			If (Me._Fhy2_3r_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Fhy2_3r_kngk = value
				Me.SendPropertyChanged("Fhy2_3r_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fhy2_4r_kngk", Name:="fhy2_4r_kngk", DbType:="Money")>  _
	Public Property Fhy2_4r_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Fhy2_4r_kngk
		End Get
		Set
			If (Me._Fhy2_4r_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Fhy2_4r_kngk = value
				Me.SendPropertyChanged("Fhy2_4r_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fhy2_5r_kngk", Name:="fhy2_5r_kngk", DbType:="Money")>  _
	Public Property Fhy2_5r_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Fhy2_5r_kngk
		End Get
		Set
			If (Me._Fhy2_5r_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Fhy2_5r_kngk = value
				Me.SendPropertyChanged("Fhy2_5r_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fhy2_6r_kngk", Name:="fhy2_6r_kngk", DbType:="Money")>  _
	Public Property Fhy2_6r_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Fhy2_6r_kngk
		End Get
		Set
			If (Me._Fhy2_6r_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Fhy2_6r_kngk = value
				Me.SendPropertyChanged("Fhy2_6r_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fhy2_7r_kngk", Name:="fhy2_7r_kngk", DbType:="Money")>  _
	Public Property Fhy2_7r_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Fhy2_7r_kngk
		End Get
		Set
			If (Me._Fhy2_7r_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Fhy2_7r_kngk = value
				Me.SendPropertyChanged("Fhy2_7r_kngk")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Decimal(4,1) holds three integer digits and one fractional digit, so 123.4 fits and 1234.5
	''' does not.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kzurag_wr_su", Name:="kzurag_wr_su", DbType:="Decimal(4,1)")>  _
	Public Property Kzurag_wr_su() As System.Nullable(Of Decimal)
		Get
			Return Me._Kzurag_wr_su
		End Get
		Set
			' Same scale-insensitive comparison as the amounts: 12.50 against a stored 12.5 is no
			' change.
			If (Me._Kzurag_wr_su.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kzurag_wr_su = value
				Me.SendPropertyChanged("Kzurag_wr_su")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fhy2_8r_kngk", Name:="fhy2_8r_kngk", DbType:="Money")>  _
	Public Property Fhy2_8r_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Fhy2_8r_kngk
		End Get
		Set
			If (Me._Fhy2_8r_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Fhy2_8r_kngk = value
				Me.SendPropertyChanged("Fhy2_8r_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fhy2_9r_kngk", Name:="fhy2_9r_kngk", DbType:="Money")>  _
	Public Property Fhy2_9r_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Fhy2_9r_kngk
		End Get
		Set
			If (Me._Fhy2_9r_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Fhy2_9r_kngk = value
				Me.SendPropertyChanged("Fhy2_9r_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fhy2_10r_kngk", Name:="fhy2_10r_kngk", DbType:="Money")>  _
	Public Property Fhy2_10r_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Fhy2_10r_kngk
		End Get
		Set
			If (Me._Fhy2_10r_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Fhy2_10r_kngk = value
				Me.SendPropertyChanged("Fhy2_10r_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fhy2_11r_kngk", Name:="fhy2_11r_kngk", DbType:="Money")>  _
	Public Property Fhy2_11r_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Fhy2_11r_kngk
		End Get
		Set
			If (Me._Fhy2_11r_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Fhy2_11r_kngk = value
				Me.SendPropertyChanged("Fhy2_11r_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fhy2_12r_kngk", Name:="fhy2_12r_kngk", DbType:="Money")>  _
	Public Property Fhy2_12r_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Fhy2_12r_kngk
		End Get
		Set
			If (Me._Fhy2_12r_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Fhy2_12r_kngk = value
				Me.SendPropertyChanged("Fhy2_12r_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fhy2_13r_kngk", Name:="fhy2_13r_kngk", DbType:="Money")>  _
	Public Property Fhy2_13r_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Fhy2_13r_kngk
		End Get
		Set
			If (Me._Fhy2_13r_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Fhy2_13r_kngk = value
				Me.SendPropertyChanged("Fhy2_13r_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fhy2_14r_kngk", Name:="fhy2_14r_kngk", DbType:="Money")>  _
	Public Property Fhy2_14r_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Fhy2_14r_kngk
		End Get
		Set
			If (Me._Fhy2_14r_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Fhy2_14r_kngk = value
				Me.SendPropertyChanged("Fhy2_14r_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fhy2_15r_kngk", Name:="fhy2_15r_kngk", DbType:="Money")>  _
	Public Property Fhy2_15r_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Fhy2_15r_kngk
		End Get
		Set
			If (Me._Fhy2_15r_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Fhy2_15r_kngk = value
				Me.SendPropertyChanged("Fhy2_15r_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fhy2_16r_kngk", Name:="fhy2_16r_kngk", DbType:="Money")>  _
	Public Property Fhy2_16r_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Fhy2_16r_kngk
		End Get
		Set
			If (Me._Fhy2_16r_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Fhy2_16r_kngk = value
				Me.SendPropertyChanged("Fhy2_16r_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fhy2_17r_kngk", Name:="fhy2_17r_kngk", DbType:="Money")>  _
	Public Property Fhy2_17r_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Fhy2_17r_kngk
		End Get
		Set
			If (Me._Fhy2_17r_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Fhy2_17r_kngk = value
				Me.SendPropertyChanged("Fhy2_17r_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fhy2_18r_kngk", Name:="fhy2_18r_kngk", DbType:="Money")>  _
	Public Property Fhy2_18r_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Fhy2_18r_kngk
		End Get
		Set
			If (Me._Fhy2_18r_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Fhy2_18r_kngk = value
				Me.SendPropertyChanged("Fhy2_18r_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fhy2_19r_kngk", Name:="fhy2_19r_kngk", DbType:="Money")>  _
	Public Property Fhy2_19r_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Fhy2_19r_kngk
		End Get
		Set
			If (Me._Fhy2_19r_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Fhy2_19r_kngk = value
				Me.SendPropertyChanged("Fhy2_19r_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fhy2_20r_kngk", Name:="fhy2_20r_kngk", DbType:="Money")>  _
	Public Property Fhy2_20r_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Fhy2_20r_kngk
		End Get
		Set
			If (Me._Fhy2_20r_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Fhy2_20r_kngk = value
				Me.SendPropertyChanged("Fhy2_20r_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fhy2_21r_kngk", Name:="fhy2_21r_kngk", DbType:="Money")>  _
	Public Property Fhy2_21r_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Fhy2_21r_kngk
		End Get
		Set
			If (Me._Fhy2_21r_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Fhy2_21r_kngk = value
				Me.SendPropertyChanged("Fhy2_21r_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fhy2_22r_kngk", Name:="fhy2_22r_kngk", DbType:="Money")>  _
	Public Property Fhy2_22r_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Fhy2_22r_kngk
		End Get
		Set
			If (Me._Fhy2_22r_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Fhy2_22r_kngk = value
				Me.SendPropertyChanged("Fhy2_22r_kngk")
			End If
		End Set
	End Property
	
	''' <summary>
	''' UpdateCheck.Never leaves this column out of the optimistic concurrency check. A concurrent
	''' change to it alone does not make an update or delete of this row conflict, while the other
	''' non-key columns use the default check.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sishksn_date", Name:="sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Sishksn_date() As System.Nullable(Of Date)
		Get
			Return Me._Sishksn_date
		End Get
		Set
			' Date equality compares the full value including time. A value that differs only in
			' milliseconds counts as a change.
			If (Me._Sishksn_date.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Sishksn_date = value
				Me.SendPropertyChanged("Sishksn_date")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable text up to 40 characters. It is compared with the same ordinal check as the other
	''' strings.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sishksnusr_mei", Name:="sishksnusr_mei", DbType:="NVarChar(40)")>  _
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
	
	''' <summary>
	''' The DataContext subscribes here when it attaches the object, so it learns of edits without
	''' keeping a copy of every loaded row.
	''' </summary>
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable, so a subclass can hook every property change. An override that does not call
	''' this base method stops the event, and change tracking loses the original values.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the hidden delegate field that VB creates for the event. It is
		' Nothing while no handler is attached.
		If ((Me.PropertyChangingEvent IsNot Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Called by each setter after the field is assigned, so handlers already see the new value
	''' when the event fires.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Me.PropertyChangedEvent IsNot Nothing) Then
            ' Unlike the changing event, this allocates new arguments on each call because it
            ' carries the specific property name.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
