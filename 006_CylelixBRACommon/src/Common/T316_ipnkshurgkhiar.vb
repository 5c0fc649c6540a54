' Maps one row of a LINQ to SQL table onto a .NET object so that a DataContext can query, insert
' and update it. Each column is held in a private field that LINQ to SQL fills directly through
' the Storage setting, while other code goes through a property. Each setter acts only when the
' new value differs from the stored one. On a change it raises PropertyChanging before the field
' is written and PropertyChanged after, which lets the DataContext copy the original row lazily
' and lets bound views refresh. Seven columns together form the primary key. The rest are a flag,
' three text columns, twenty-one money amounts and a date.
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


Namespace Common
	''' <summary>
	''' Table has no Name, so LINQ to SQL maps the class to a table named after the class itself.
	''' Because INotifyPropertyChanging is implemented, the DataContext copies an entity's original
	''' values only when its first PropertyChanging arrives, not for every row it loads.
	''' </summary>
	<Table()>  _
	Public Class T316_ipnkshurgkhiar
		Implements INotifyPropertyChanging, INotifyPropertyChanged
		
		#Region "拡張用"
		
		''' <summary>
		''' One shared instance with an empty property name is reused for every PropertyChanging
		''' event, so nothing is allocated per set. Handlers therefore cannot tell from it which
		''' property is about to change, only that one is.
		''' </summary>
		Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
		
		#End Region
		
		
		''' <summary>
		''' LINQ to SQL writes these storage fields directly when it materializes a row, so loading
		''' from the database raises no change events. A new instance starts with 0, False and
		''' Nothing, so the NOT NULL string keys stay Nothing until assigned.
		''' </summary>
		Private _Kaik_nen_date As Integer
		
		Private _Jgynusi_mei As String
		
		Private _Zeiritsu_kubun As Byte
		
		Private _Ksnhysyk_kbn As Byte
		
		Private _Kmk_cd As String
		
		Private _Hj_kmk_cd As String
		
		Private _Idx_cd As Integer
		
		Private _Ms_hyj_flg As Boolean
		
		Private _Nyur_mei As String
		
		Private _Nyur2_mei As String
		
		Private _Syk_kmk1_kngk As System.Nullable(Of Decimal)
		
		Private _Syk_kmk2_kngk As System.Nullable(Of Decimal)
		
		Private _Syk_kmk3_kngk As System.Nullable(Of Decimal)
		
		Private _Syk_kmk4_kngk As System.Nullable(Of Decimal)
		
		Private _Syk_kmk5_kngk As System.Nullable(Of Decimal)
		
		Private _Syk_kmk6_kngk As System.Nullable(Of Decimal)
		
		Private _Syk_kmk7_kngk As System.Nullable(Of Decimal)
		
		Private _Syk_kmk8_kngk As System.Nullable(Of Decimal)
		
		Private _Syk_kmk9_kngk As System.Nullable(Of Decimal)
		
		Private _Syk_kmk10_kngk As System.Nullable(Of Decimal)
		
		Private _Syk_kmk11_kngk As System.Nullable(Of Decimal)
		
		Private _Syk_kmk12_kngk As System.Nullable(Of Decimal)
		
		Private _Syk_kmk1_invns_kngk As System.Nullable(Of Decimal)
		
		Private _Syk_kmk2_invns_kngk As System.Nullable(Of Decimal)
		
		Private _Syk_kmk3_invns_kngk As System.Nullable(Of Decimal)
		
		Private _Syk_kmk5_invns_kngk As System.Nullable(Of Decimal)
		
		Private _Syk_kmk6_invns_kngk As System.Nullable(Of Decimal)
		
		Private _Syk_kmk7_invns_kngk As System.Nullable(Of Decimal)
		
		Private _Syk_kmk8_invns_kngk As System.Nullable(Of Decimal)
		
		Private _Syk_kmk9_invns_kngk As System.Nullable(Of Decimal)
		
		Private _Syk_kmk10_invns_kngk As System.Nullable(Of Decimal)
		
		Private _Sishksn_date As System.Nullable(Of Date)
		
		Private _Sishksnusr_mei As String
		
		#Region "構築子"
		
		''' <summary>
		''' Does nothing beyond the base constructor. Callers must set the key properties before
		''' handing the object to InsertOnSubmit, since the string keys would otherwise be Nothing
		''' against NOT NULL columns.
		''' </summary>
		Public Sub New()
			MyBase.New
		End Sub
		
		#End Region
		
		
		''' <summary>
		''' This is the first of seven IsPrimaryKey columns; the key is the combination of
		''' Kaik_nen_date, Jgynusi_mei, Zeiritsu_kubun, Ksnhysyk_kbn, Kmk_cd, Hj_kmk_cd and Idx_cd.
		''' The DataContext uses that combination as the object's identity, so changing a key member
		''' on an entity it already tracks makes SubmitChanges throw. Insert a new row instead.
		''' </summary>
		<Column(Name:="kaik_nen_date", Storage:="_Kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
		Public Property Kaik_nen_date() As Integer
			Get
				Return Me._Kaik_nen_date
			End Get
			Set
				' Setting the current value again does nothing: no events fire and the entity is
				' not marked as modified. For example, a field holding 5 set to 5 stays silent,
				' while setting it to 6 raises both events.
				If ((Me._Kaik_nen_date = value)  _
							= false) Then
					' Changing must be raised while the field still holds the old value, because
					' that is when the DataContext copies the original. Swapping these two lines
					' would record the new value as the original, so the tracker would see no
					' difference and send no update.
					Me.SendPropertyChanging
					Me._Kaik_nen_date = value
					Me.SendPropertyChanged("Kaik_nen_date")
				End If
			End Set
		End Property
		
		''' <summary>
		''' String.Equals here is ordinal and case-sensitive, so "abc" replacing "ABC" counts as a
		''' change. Nothing versus an empty string also counts as a change.
		''' </summary>
		<Column(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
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
		''' TinyInt and Byte share the range 0 to 255, so any Byte value fits this key column.
		''' </summary>
		<Column(Name:="zeiritsu_kubun", Storage:="_Zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)>  _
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
		
		<Column(Name:="ksnhysyk_kbn", Storage:="_Ksnhysyk_kbn", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)>  _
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
		''' NChar(3) is fixed length, and SQL Server pads shorter values with spaces. So "12" is
		''' read back as "12 ", which no longer equals the written string under the setter's ordinal
		''' comparison.
		''' </summary>
		<Column(Name:="kmk_cd", Storage:="_Kmk_cd", DbType:="NChar(3) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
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
		
		<Column(Name:="hj_kmk_cd", Storage:="_Hj_kmk_cd", DbType:="NChar(3) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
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
		
		''' <summary>
		''' This is the last key member. Together with the other six it must be unique per row, so
		''' inserting a duplicate combination fails.
		''' </summary>
		<Column(Name:="idx_cd", Storage:="_Idx_cd", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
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
		
		''' <summary>
		''' This is the first non-key column. A new object starts with False, which is written as 0
		''' unless the property is set.
		''' </summary>
		<Column(Name:="ms_hyj_flg", Storage:="_Ms_hyj_flg", DbType:="Bit NOT NULL")>  _
		Public Property Ms_hyj_flg() As Boolean
			Get
				Return Me._Ms_hyj_flg
			End Get
			Set
				If ((Me._Ms_hyj_flg = value)  _
							= false) Then
					Me.SendPropertyChanging
					Me._Ms_hyj_flg = value
					Me.SendPropertyChanged("Ms_hyj_flg")
				End If
			End Set
		End Property
		
		''' <summary>
		''' This column has no NOT NULL, so Nothing is stored as a database NULL; the same holds for
		''' Nyur2_mei and Sishksnusr_mei.
		''' </summary>
		<Column(Name:="nyur_mei", Storage:="_Nyur_mei", DbType:="NVarChar(30)")>  _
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
		
		<Column(Name:="nyur2_mei", Storage:="_Nyur2_mei", DbType:="NVarChar(30)")>  _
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
		''' The amount columns use Nullable(Of Decimal), so a NULL in the row reads as Nothing
		''' rather than 0. SQL Server money keeps four decimal places, so a value such as 1.23456
		''' does not come back with all its digits.
		''' </summary>
		<Column(Name:="syk_kmk1_kngk", Storage:="_Syk_kmk1_kngk", DbType:="Money")>  _
		Public Property Syk_kmk1_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Syk_kmk1_kngk
			End Get
			Set
				' Nullable Equals treats two Nothing values as equal and Nothing as unequal to any
				' number. So setting 0 over Nothing raises both events and later writes 0 instead
				' of NULL.
				If (Me._Syk_kmk1_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Syk_kmk1_kngk = value
					Me.SendPropertyChanged("Syk_kmk1_kngk")
				End If
			End Set
		End Property
		
		<Column(Name:="syk_kmk2_kngk", Storage:="_Syk_kmk2_kngk", DbType:="Money")>  _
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
		
		<Column(Name:="syk_kmk3_kngk", Storage:="_Syk_kmk3_kngk", DbType:="Money")>  _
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
		
		<Column(Name:="syk_kmk4_kngk", Storage:="_Syk_kmk4_kngk", DbType:="Money")>  _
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
		
		<Column(Name:="syk_kmk5_kngk", Storage:="_Syk_kmk5_kngk", DbType:="Money")>  _
		Public Property Syk_kmk5_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Syk_kmk5_kngk
			End Get
			Set
				If (Me._Syk_kmk5_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Syk_kmk5_kngk = value
					Me.SendPropertyChanged("Syk_kmk5_kngk")
				End If
			End Set
		End Property
		
		<Column(Name:="syk_kmk6_kngk", Storage:="_Syk_kmk6_kngk", DbType:="Money")>  _
		Public Property Syk_kmk6_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Syk_kmk6_kngk
			End Get
			Set
				If (Me._Syk_kmk6_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Syk_kmk6_kngk = value
					Me.SendPropertyChanged("Syk_kmk6_kngk")
				End If
			End Set
		End Property
		
		<Column(Name:="syk_kmk7_kngk", Storage:="_Syk_kmk7_kngk", DbType:="Money")>  _
		Public Property Syk_kmk7_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Syk_kmk7_kngk
			End Get
			Set
				If (Me._Syk_kmk7_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Syk_kmk7_kngk = value
					Me.SendPropertyChanged("Syk_kmk7_kngk")
				End If
			End Set
		End Property
		
		<Column(Name:="syk_kmk8_kngk", Storage:="_Syk_kmk8_kngk", DbType:="Money")>  _
		Public Property Syk_kmk8_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Syk_kmk8_kngk
			End Get
			Set
				If (Me._Syk_kmk8_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Syk_kmk8_kngk = value
					Me.SendPropertyChanged("Syk_kmk8_kngk")
				End If
			End Set
		End Property
		
		<Column(Name:="syk_kmk9_kngk", Storage:="_Syk_kmk9_kngk", DbType:="Money")>  _
		Public Property Syk_kmk9_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Syk_kmk9_kngk
			End Get
			Set
				If (Me._Syk_kmk9_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Syk_kmk9_kngk = value
					Me.SendPropertyChanged("Syk_kmk9_kngk")
				End If
			End Set
		End Property
		
		<Column(Name:="syk_kmk10_kngk", Storage:="_Syk_kmk10_kngk", DbType:="Money")>  _
		Public Property Syk_kmk10_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Syk_kmk10_kngk
			End Get
			Set
				If (Me._Syk_kmk10_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Syk_kmk10_kngk = value
					Me.SendPropertyChanged("Syk_kmk10_kngk")
				End If
			End Set
		End Property
		
		<Column(Name:="syk_kmk11_kngk", Storage:="_Syk_kmk11_kngk", DbType:="Money")>  _
		Public Property Syk_kmk11_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Syk_kmk11_kngk
			End Get
			Set
				If (Me._Syk_kmk11_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Syk_kmk11_kngk = value
					Me.SendPropertyChanged("Syk_kmk11_kngk")
				End If
			End Set
		End Property
		
		<Column(Name:="syk_kmk12_kngk", Storage:="_Syk_kmk12_kngk", DbType:="Money")>  _
		Public Property Syk_kmk12_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Syk_kmk12_kngk
			End Get
			Set
				If (Me._Syk_kmk12_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Syk_kmk12_kngk = value
					Me.SendPropertyChanged("Syk_kmk12_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' A second series of amount columns follows the same pattern and null handling as the
		''' first. Each amount is independent, and nothing in this class derives one amount from
		''' another.
		''' </summary>
		<Column(Name:="syk_kmk1_invns_kngk", Storage:="_Syk_kmk1_invns_kngk", DbType:="Money")>  _
		Public Property Syk_kmk1_invns_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Syk_kmk1_invns_kngk
			End Get
			Set
				If (Me._Syk_kmk1_invns_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Syk_kmk1_invns_kngk = value
					Me.SendPropertyChanged("Syk_kmk1_invns_kngk")
				End If
			End Set
		End Property
		
		<Column(Name:="syk_kmk2_invns_kngk", Storage:="_Syk_kmk2_invns_kngk", DbType:="Money")>  _
		Public Property Syk_kmk2_invns_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Syk_kmk2_invns_kngk
			End Get
			Set
				If (Me._Syk_kmk2_invns_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Syk_kmk2_invns_kngk = value
					Me.SendPropertyChanged("Syk_kmk2_invns_kngk")
				End If
			End Set
		End Property
		
		<Column(Name:="syk_kmk3_invns_kngk", Storage:="_Syk_kmk3_invns_kngk", DbType:="Money")>  _
		Public Property Syk_kmk3_invns_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Syk_kmk3_invns_kngk
			End Get
			Set
				If (Me._Syk_kmk3_invns_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Syk_kmk3_invns_kngk = value
					Me.SendPropertyChanged("Syk_kmk3_invns_kngk")
				End If
			End Set
		End Property
		
		<Column(Name:="syk_kmk5_invns_kngk", Storage:="_Syk_kmk5_invns_kngk", DbType:="Money")>  _
		Public Property Syk_kmk5_invns_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Syk_kmk5_invns_kngk
			End Get
			Set
				If (Me._Syk_kmk5_invns_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Syk_kmk5_invns_kngk = value
					Me.SendPropertyChanged("Syk_kmk5_invns_kngk")
				End If
			End Set
		End Property
		
		<Column(Name:="syk_kmk6_invns_kngk", Storage:="_Syk_kmk6_invns_kngk", DbType:="Money")>  _
		Public Property Syk_kmk6_invns_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Syk_kmk6_invns_kngk
			End Get
			Set
				If (Me._Syk_kmk6_invns_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Syk_kmk6_invns_kngk = value
					Me.SendPropertyChanged("Syk_kmk6_invns_kngk")
				End If
			End Set
		End Property
		
		<Column(Name:="syk_kmk7_invns_kngk", Storage:="_Syk_kmk7_invns_kngk", DbType:="Money")>  _
		Public Property Syk_kmk7_invns_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Syk_kmk7_invns_kngk
			End Get
			Set
				If (Me._Syk_kmk7_invns_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Syk_kmk7_invns_kngk = value
					Me.SendPropertyChanged("Syk_kmk7_invns_kngk")
				End If
			End Set
		End Property
		
		<Column(Name:="syk_kmk8_invns_kngk", Storage:="_Syk_kmk8_invns_kngk", DbType:="Money")>  _
		Public Property Syk_kmk8_invns_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Syk_kmk8_invns_kngk
			End Get
			Set
				If (Me._Syk_kmk8_invns_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Syk_kmk8_invns_kngk = value
					Me.SendPropertyChanged("Syk_kmk8_invns_kngk")
				End If
			End Set
		End Property
		
		<Column(Name:="syk_kmk9_invns_kngk", Storage:="_Syk_kmk9_invns_kngk", DbType:="Money")>  _
		Public Property Syk_kmk9_invns_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Syk_kmk9_invns_kngk
			End Get
			Set
				If (Me._Syk_kmk9_invns_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Syk_kmk9_invns_kngk = value
					Me.SendPropertyChanged("Syk_kmk9_invns_kngk")
				End If
			End Set
		End Property
		
		<Column(Name:="syk_kmk10_invns_kngk", Storage:="_Syk_kmk10_invns_kngk", DbType:="Money")>  _
		Public Property Syk_kmk10_invns_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Syk_kmk10_invns_kngk
			End Get
			Set
				If (Me._Syk_kmk10_invns_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Syk_kmk10_invns_kngk = value
					Me.SendPropertyChanged("Syk_kmk10_invns_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' UpdateCheck.Never leaves this column out of the WHERE clause that LINQ to SQL builds for
		''' optimistic concurrency. A value written by someone else in the meantime therefore causes
		''' no ChangeConflictException, while the other non-key columns keep the default check.
		''' </summary>
		<Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
		Public Property Sishksn_date() As System.Nullable(Of Date)
			Get
				Return Me._Sishksn_date
			End Get
			Set
				' Nullable(Of Date) Equals compares the full date and time. SQL Server DateTime
				' rounds to about three milliseconds, so a value read back may differ slightly
				' from the one set and count as a change if assigned again.
				If (Me._Sishksn_date.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Sishksn_date = value
					Me.SendPropertyChanged("Sishksn_date")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Unlike Sishksn_date, this column is still checked for concurrency like the other non-key
		''' columns.
		''' </summary>
		<Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>  _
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
		
		
		#Region " 変更通知イベント "
		
		''' <summary>
		''' The DataContext subscribes to PropertyChanging once the entity is attached, alongside
		''' any binding code. Both events are raised only through the two helpers below.
		''' </summary>
		Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
		
		Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
		
		''' <summary>
		''' Overridable, so a derived class can add work here. An override that does not call this
		''' base method would stop the DataContext from noticing changes.
		''' </summary>
		Protected Overridable Sub SendPropertyChanging()
			' PropertyChangingEvent is the hidden delegate field that Visual Basic creates for the
			' event; testing it skips raising when nobody listens.
			If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
						= true) Then
				RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
			End If
		End Sub
		
		Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
			If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
						= true) Then
				' Unlike the Changing args, a new PropertyChangedEventArgs carrying the property
				' name is built on each call, so handlers can tell which column changed. The
				' Nothing check above avoids that allocation when there are no handlers.
				RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
			End If
		End Sub
		
		#End Region
		
	End Class
	
End Namespace
