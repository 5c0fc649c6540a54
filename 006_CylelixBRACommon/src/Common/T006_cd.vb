' Maps rows of a LINQ to SQL table onto five column properties. The table takes the class name
' because TableAttribute gives no Name. Every setter follows one pattern: it compares the value
' with the stored field, and only on a real change raises PropertyChanging, assigns the field,
' then raises PropertyChanged with the property name. A DataContext that listens to these events
' can copy the row's values before the first edit and mark the row for update. Rows it loads are
' filled through the Storage fields, so loading raises no events.
Imports System.ComponentModel

Namespace Common
<Global.System.Data.Linq.Mapping.TableAttribute>
Public Class T006_cd : Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "プロパティ"

	Private _Code_kbn As String
	Private _Out_cd As String
	Private _In_cd As String
	Private _Hj_jun_no As Nullable(Of Integer)
	Private _Code_mei As String
#End Region

#Region "列定義"

	''' <summary>
	''' Code_kbn and In_cd are both marked IsPrimaryKey, so a row's identity is the pair. SQL Server
	''' returns NChar values space-padded to their full length. The ordinal String.Equals check
	''' therefore counts an unpadded string that looks the same as a change.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Code_kbn", Name:="code_kbn", DbType:="NChar(3) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
	Public Property Code_kbn() As String
		Get
			Return Me._Code_kbn
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._Code_kbn, value) = False) Then
				Me.SendPropertyChanging()
				Me._Code_kbn = value
				Me.SendPropertyChanged("Code_kbn")
			End If
		End Set
	End Property
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Out_cd", Name:="out_cd", DbType:="NVarChar(100) NOT NULL", CanBeNull:=False)> _
	Public Property Out_cd() As String
		Get
			Return Me._Out_cd
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._Out_cd, value) = False) Then
				Me.SendPropertyChanging()
				Me._Out_cd = value
				Me.SendPropertyChanged("Out_cd")
			End If
		End Set
	End Property
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_In_cd", Name:="in_cd", DbType:="NChar(5) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
	Public Property In_cd() As String
		Get
			Return Me._In_cd
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._In_cd, value) = False) Then
				Me.SendPropertyChanging()
				Me._In_cd = value
				Me.SendPropertyChanged("In_cd")
			End If
		End Set
	End Property
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Hj_jun_no", Name:="hj_jun_no", DbType:="Int")> _
	Public Property Hj_jun_no() As Nullable(Of Integer)
		Get
			Return Me._Hj_jun_no
		End Get
		Set(ByVal value As Nullable(Of Integer))
			' Nullable Equals treats two empty values as equal and an empty value as unequal to
			' any number. Setting Nothing over Nothing raises no events, but Nothing over 0 does.
			If Me._Hj_jun_no.Equals(value) = False Then
				Me.SendPropertyChanging()
				Me._Hj_jun_no = value
				Me.SendPropertyChanged("Hj_jun_no")
			End If
		End Set
	End Property
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Code_mei", Name:="code_mei", DbType:="NVarChar(100)")> _
	Public Property Code_mei() As String
		Get
			Return Me._Code_mei
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._Code_mei, value) = False) Then
				Me.SendPropertyChanging()
				Me._Code_mei = value
				Me.SendPropertyChanged("Code_mei")
			End If
		End Set
	End Property
#End Region

#Region "イベント"

	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	''' <summary>
	''' A single shared instance with an empty name serves every PropertyChanging raise on every
	''' row. Listeners learn only that the object is about to change, not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	Protected Overridable Sub SendPropertyChanging()
		If (Not PropertyChangingEvent Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not PropertyChangedEvent Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
#End Region

End Class
End Namespace
