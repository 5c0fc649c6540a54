' Maps rows of a LINQ to SQL table, named after the class, onto ten column properties keyed by the
' integer Kjanbknr_no alone. Each setter compares the value with its private field and acts only
' when the value differs: it raises PropertyChanging, stores the value, then raises
' PropertyChanged. Raising Changing before the assignment lets a tracking DataContext copy the
' original values first. The Storage names in the column attributes let LINQ to SQL fill the
' fields directly when it loads rows, so no events fire then. Sishksn_date is excluded from update
' conflict checks, while the other columns keep the default checks.
Imports System.ComponentModel

Namespace Common
<Global.System.Data.Linq.Mapping.TableAttribute()>
Public Class T008_kjbn : Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "プロパティ"

	Private _Kjanbknr_no As Integer
	Private _Kmk_cd As String
	Private _Hj_kmk_cd As String
	Private _Kjbn_ps_su As Nullable(Of Decimal)
	Private _Kjbn_bs__su As Nullable(Of Integer)
	Private _Kjbn_bb_su As Nullable(Of Integer)
	Private _Anbn_kbn As Nullable(Of Byte)
	Private _Swk_kjbn_flg As Nullable(Of Boolean)
	Private _Sishksn_date As Nullable(Of Date)
	Private _Sishksnusr_mei As String
#End Region

#Region "列定義"

	''' <summary>
	''' The key is a non-nullable Integer, so a new object carries 0 until a value is assigned. The
	''' plain &lt;&gt; comparison is enough because no Nothing case exists here.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kjanbknr_no", Name:="kjanbknr_no", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
	Public Property Kjanbknr_no() As Integer
		Get
			Return Me._Kjanbknr_no
		End Get
		Set(ByVal value As Integer)
			If (Me._Kjanbknr_no <> value) Then
				Me.SendPropertyChanging()
				Me._Kjanbknr_no = value
				Me.SendPropertyChanged("Kjanbknr_no")
			End If
		End Set
	End Property
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kmk_cd", Name:="kmk_cd", DbType:="NChar(3)")> _
	Public Property Kmk_cd() As String
		Get
			Return Me._Kmk_cd
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._Kmk_cd, value) = False) Then
				Me.SendPropertyChanging()
				Me._Kmk_cd = value
				Me.SendPropertyChanged("Kmk_cd")
			End If
		End Set
	End Property
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Hj_kmk_cd", Name:="hj_kmk_cd", DbType:="NChar(3)")> _
	Public Property Hj_kmk_cd() As String
		Get
			Return Me._Hj_kmk_cd
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._Hj_kmk_cd, value) = False) Then
				Me.SendPropertyChanging()
				Me._Hj_kmk_cd = value
				Me.SendPropertyChanged("Hj_kmk_cd")
			End If
		End Set
	End Property
	''' <summary>
	''' Decimal(4,2) allows two digits before and two after the point, a range of -99.99 to 99.99. A
	''' value such as 123.5 fits the Decimal property but not the column, and it fails only when
	''' changes are sent to the database.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kjbn_ps_su", Name:="kjbn_ps_su", DbType:="Decimal(4,2)")> _
	Public Property Kjbn_ps_su() As Nullable(Of Decimal)
		Get
			Return Me._Kjbn_ps_su
		End Get
		Set(ByVal value As Nullable(Of Decimal))
			If Me._Kjbn_ps_su.Equals(value) = False Then
				Me.SendPropertyChanging()
				Me._Kjbn_ps_su = value
				Me.SendPropertyChanged("Kjbn_ps_su")
			End If
		End Set
	End Property
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kjbn_bs__su", Name:="kjbn_bs__su", DbType:="Int")> _
	Public Property Kjbn_bs__su() As Nullable(Of Integer)
		Get
			Return Me._Kjbn_bs__su
		End Get
		Set(ByVal value As Nullable(Of Integer))
			If Me._Kjbn_bs__su.Equals(value) = False Then
				Me.SendPropertyChanging()
				Me._Kjbn_bs__su = value
				Me.SendPropertyChanged("Kjbn_bs__su")
			End If
		End Set
	End Property
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kjbn_bb_su", Name:="kjbn_bb_su", DbType:="Int")> _
	Public Property Kjbn_bb_su() As Nullable(Of Integer)
		Get
			Return Me._Kjbn_bb_su
		End Get
		Set(ByVal value As Nullable(Of Integer))
			If Me._Kjbn_bb_su.Equals(value) = False Then
				Me.SendPropertyChanging()
				Me._Kjbn_bb_su = value
				Me.SendPropertyChanged("Kjbn_bb_su")
			End If
		End Set
	End Property
	''' <summary>
	''' TinyInt corresponds to Byte, so the property's range of 0 to 255 is the same as the
	''' column's.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Anbn_kbn", Name:="anbn_kbn", DbType:="TinyInt")> _
	Public Property Anbn_kbn() As Nullable(Of Byte)
		Get
			Return Me._Anbn_kbn
		End Get
		Set(ByVal value As Nullable(Of Byte))
			If Me._Anbn_kbn.Equals(value) = False Then
				Me.SendPropertyChanging()
				Me._Anbn_kbn = value
				Me.SendPropertyChanged("Anbn_kbn")
			End If
		End Set
	End Property
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Swk_kjbn_flg", Name:="swk_kjbn_flg", DbType:="Bit")> _
	Public Property Swk_kjbn_flg() As Nullable(Of Boolean)
		Get
			Return Me._Swk_kjbn_flg
		End Get
		Set(ByVal value As Nullable(Of Boolean))
			If Me._Swk_kjbn_flg.Equals(value) = False Then
				Me.SendPropertyChanging()
				Me._Swk_kjbn_flg = value
				Me.SendPropertyChanged("Swk_kjbn_flg")
			End If
		End Set
	End Property
	''' <summary>
	''' UpdateCheck.Never keeps this column out of the WHERE clause that LINQ to SQL builds to
	''' detect conflicts on update and delete. A change another user made to this column alone is
	''' not reported as a conflict. Columns without this setting are checked.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sishksn_date", Name:="sishksn_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
	Public Property Sishksn_date() As Nullable(Of Date)
		Get
			Return Me._Sishksn_date
		End Get
		Set(ByVal value As Nullable(Of Date))
			If Me._Sishksn_date.Equals(value) = False Then
				Me.SendPropertyChanging()
				Me._Sishksn_date = value
				Me.SendPropertyChanged("Sishksn_date")
			End If
		End Set
	End Property
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sishksnusr_mei", Name:="sishksnusr_mei", DbType:="NVarChar(40)")> _
	Public Property Sishksnusr_mei() As String
		Get
			Return Me._Sishksnusr_mei
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._Sishksnusr_mei, value) = False) Then
				Me.SendPropertyChanging()
				Me._Sishksnusr_mei = value
				Me.SendPropertyChanged("Sishksnusr_mei")
			End If
		End Set
	End Property
#End Region

#Region "イベント"

	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	''' <summary>
	''' Declared without an access modifier, this field is Private by default. One empty-named
	''' instance is shared by every object and reused for each PropertyChanging raise.
	''' </summary>
	Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	''' <summary>
	''' Overridable, so a subclass can change how the notice before a change is sent. Every setter
	''' in the class routes through here before it writes its field.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If (Not PropertyChangingEvent Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	''' <summary>
	''' New event args carrying the property name are built only when a handler is attached, one
	''' object per raise.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not PropertyChangedEvent Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
#End Region

End Class
End Namespace
