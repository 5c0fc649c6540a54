' Maps one database row to a LINQ to SQL entity, and because the TableAttribute gives no name, the
' table name comes from the class name. Each mapped property names its own backing field through
' the Storage argument, so a DataContext loading a row fills the fields directly and raises no
' events. Every setter first compares the new value with the stored one. Only on a difference does
' it raise PropertyChanging, write the field, then raise PropertyChanged, so the change tracker
' sees the original state before it is replaced. Surrogate_key alone is the primary key, and the
' three date columns are kept out of optimistic concurrency checks.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


Namespace Common
<Global.System.Data.Linq.Mapping.TableAttribute()> _
Public Class T338_shohizei_ippan_fuhyo2_2
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance, created once for the type, goes with every PropertyChanging event. Its
	''' property name is empty, so a handler learns that something on this object is about to
	''' change, but not which member.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _Surrogate_key As Integer
	
	Private _Kazeikikan_start As System.Nullable(Of Date)
	
	Private _Kazeikikan_end As System.Nullable(Of Date)
	
	Private _Shimei_meisho As String
	
	Private _Kazeishisan_jototaika As System.Nullable(Of Decimal)
	
	Private _Shisan_jototaika As System.Nullable(Of Decimal)
	
	Private _Kazeiuriage_wariai As System.Nullable(Of Decimal)
	
	Private _Saishukoshin_date As System.Nullable(Of Date)
	
	Private _Saishukoshin_user As String
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Sole primary key and not marked as database-generated, so the caller must supply the value
	''' before insert; an unassigned field stays 0. LINQ to SQL does not let an identity member of a
	''' tracked entity change, so assign it only on new objects.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Surrogate_key", Name:="surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property Surrogate_key() As Integer
		Get
			Return Me._Surrogate_key
		End Get
		Set
			If ((Me._Surrogate_key = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Surrogate_key = value
				Me.SendPropertyChanged("Surrogate_key")
			End If
		End Set
	End Property
	
	''' <summary>
	''' UpdateCheck.Never keeps this column out of the WHERE clause that LINQ to SQL builds for
	''' optimistic concurrency on update and delete. Columns without this setting use the default,
	''' which does check them.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kazeikikan_start", Name:="kazeikikan_start", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Kazeikikan_start() As System.Nullable(Of Date)
		Get
			Return Me._Kazeikikan_start
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and treats Nothing against a date
			' as different. So clearing a set date, or setting a cleared one, raises both events,
			' while assigning the same date again raises none.
			If (Me._Kazeikikan_start.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kazeikikan_start = value
				Me.SendPropertyChanged("Kazeikikan_start")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kazeikikan_end", Name:="kazeikikan_end", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Kazeikikan_end() As System.Nullable(Of Date)
		Get
			Return Me._Kazeikikan_end
		End Get
		Set
			If (Me._Kazeikikan_end.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kazeikikan_end = value
				Me.SendPropertyChanged("Kazeikikan_end")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The column holds at most 12 characters, and the setter does not check the length of what it
	''' stores.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Shimei_meisho", Name:="shimei_meisho", DbType:="NVarChar(12)")>  _
	Public Property Shimei_meisho() As String
		Get
			Return Me._Shimei_meisho
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side and compares ordinally with
			' case. So "a" to "A" counts as a change, but Nothing to Nothing does not.
			If (String.Equals(Me._Shimei_meisho, value) = false) Then
				Me.SendPropertyChanging
				Me._Shimei_meisho = value
				Me.SendPropertyChanged("Shimei_meisho")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kazeishisan_jototaika", Name:="kazeishisan_jototaika", DbType:="Money")>  _
	Public Property Kazeishisan_jototaika() As System.Nullable(Of Decimal)
		Get
			Return Me._Kazeishisan_jototaika
		End Get
		Set
			If (Me._Kazeishisan_jototaika.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kazeishisan_jototaika = value
				Me.SendPropertyChanged("Kazeishisan_jototaika")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Shisan_jototaika", Name:="shisan_jototaika", DbType:="Money")>  _
	Public Property Shisan_jototaika() As System.Nullable(Of Decimal)
		Get
			Return Me._Shisan_jototaika
		End Get
		Set
			If (Me._Shisan_jototaika.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Shisan_jototaika = value
				Me.SendPropertyChanged("Shisan_jototaika")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Decimal(4,1) keeps three integer digits and one fractional digit, so 999.9 is the largest
	''' magnitude the column holds, even though the Decimal property itself accepts larger values.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kazeiuriage_wariai", Name:="kazeiuriage_wariai", DbType:="Decimal(4,1)")>  _
	Public Property Kazeiuriage_wariai() As System.Nullable(Of Decimal)
		Get
			Return Me._Kazeiuriage_wariai
		End Get
		Set
			If (Me._Kazeiuriage_wariai.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kazeiuriage_wariai = value
				Me.SendPropertyChanged("Kazeiuriage_wariai")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Saishukoshin_date", Name:="saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Saishukoshin_user", Name:="saishukoshin_user", DbType:="NVarChar(40)")>  _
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
	
	''' <summary>
	''' Runs before each field write so a listener can still read the old value. If a handler
	''' throws, the setter leaves before the field is written, so the old value stays in place.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Tests the event's hidden delegate field so no event args are allocated when nobody listens.
	''' The name passed is the property name, which can differ in case from the column name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
End Namespace
