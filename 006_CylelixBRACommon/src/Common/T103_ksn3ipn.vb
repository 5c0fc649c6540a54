' Maps one row of a database table to an object so that LINQ to SQL can load, track and save it;
' the table name comes from the class name because the TableAttribute gives none. Each mapped
' column has a private backing field, a public property and a ColumnAttribute whose Storage points
' LINQ to SQL at that field, so rows loaded from the database fill the fields directly without
' running the setters or raising events. Every setter follows the same order: compare with the
' current value, raise PropertyChanging, write the field, then raise PropertyChanged with the
' property name. A tracking DataContext relies on the first event to record original values before
' a change, and on the key column Kssnsh_skbt_kbn to identify the row.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


Namespace Common
	<Global.System.Data.Linq.Mapping.TableAttribute()>  _
	Public Class T103_ksn3ipn
		Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' A single instance with an empty property name is shared by every object of this class
		''' and passed on each PropertyChanging raise, so a listener cannot learn from it which
		''' property is about to change, only that some change is coming.
		''' </summary>
		Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
		
		''' <summary>
		''' Backing field for the primary key; LINQ to SQL uses this value to tell rows apart and to
		''' build the WHERE clause of the updates and deletes it sends.
		''' </summary>
		Private _Kssnsh_skbt_kbn As String
		
		''' <summary>
		''' String backing fields such as this one stay Nothing until set or loaded, and a database
		''' NULL is loaded as Nothing.
		''' </summary>
		Private _Rswb_shrsak_jshme1_mei As String
		
		''' <summary>
		''' Amounts are held as Nullable so that a NULL in the money column round-trips as a value
		''' with HasValue False instead of being turned into zero.
		''' </summary>
		Private _Rswb_kmtgnzi_krir1_kngk As System.Nullable(Of Decimal)
		
		Private _Rswb_hnn_wrbk1_kngk As System.Nullable(Of Decimal)
		
		Private _Rswb_htyokh_snny1_kngk As System.Nullable(Of Decimal)
		
		Private _Rswb_shrsak_jshme2_mei As String
		
		Private _Rswb_kmtgnzi_krir2_kngk As System.Nullable(Of Decimal)
		
		Private _Rswb_hnn_wrbk2_kngk As System.Nullable(Of Decimal)
		
		Private _Rswb_htyokh_snny2_kngk As System.Nullable(Of Decimal)
		
		Private _Hsrk_shrsak_jshme1_mei As String
		
		Private _Hsrk_hnn_hs1_kngk As System.Nullable(Of Decimal)
		
		Private _Hsrk_htyokh_snny1_kngk As System.Nullable(Of Decimal)
		
		Private _Hsrk_gnsnchsh1_kngk As System.Nullable(Of Decimal)
		
		Private _Hsrk_shrsak_jshme2_mei As String
		
		Private _Hsrk_hnn_hs2_kngk As System.Nullable(Of Decimal)
		
		Private _Hsrk_htyokh_snny2_kngk As System.Nullable(Of Decimal)
		
		Private _Hsrk_gnsnchsh2_kngk As System.Nullable(Of Decimal)
		
		Private _Jdych_shrsak_jshme1_mei As String
		
		Private _Jdych_chnshk_bkkn1_mei As String
		
		Private _Jdych_knrksn1_kngk As System.Nullable(Of Decimal)
		
		Private _Jdych_chnshak1_kngk As System.Nullable(Of Decimal)
		
		Private _Jdych_htyokh_snny1_kngk As System.Nullable(Of Decimal)
		
		Private _Jdych_shrsak_jshme2_mei As String
		
		Private _Jdych_chnshk_bkkn2_mei As String
		
		Private _Jdych_knrksn2_kngk As System.Nullable(Of Decimal)
		
		Private _Jdych_chnshak2_kngk As System.Nullable(Of Decimal)
		
		Private _Jdych_htyokh_snny2_kngk As System.Nullable(Of Decimal)
		
		Private _Hnn_tksh_jjo_mei As String
		
		''' <summary>
		''' Nullable Byte matches the TinyInt column, whose range of 0 to 255 equals that of Byte,
		''' so no value read from the column can overflow it.
		''' </summary>
		Private _Jdych_knrksn1_kbn As System.Nullable(Of Byte)
		
		Private _Jdych_knrksn2_kbn As System.Nullable(Of Byte)
		
		''' <summary>
		''' Kept out of concurrency checks by its ColumnAttribute, unlike the other non-key columns.
		''' </summary>
		Private _Sishksn_date As System.Nullable(Of Date)
		
		Private _Sishksnusr_mei As String
		
		''' <summary>
		''' LINQ to SQL needs a public parameterless constructor to create instances when it
		''' materializes query results; it sets no field, so every column starts as Nothing.
		''' </summary>
		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' NChar(2) is fixed-length, so SQL Server pads a one-character key with a trailing space;
		''' a key set as "A" and later read back arrives as "A " and the two compare unequal in the
		''' setter and in any calling code.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kssnsh_skbt_kbn", Storage:="_Kssnsh_skbt_kbn", DbType:="NChar(2) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
		Public Property Kssnsh_skbt_kbn() As String
			Get
				Return Me._Kssnsh_skbt_kbn
			End Get
			Set
				' The shared String.Equals compares ordinally and accepts Nothing on either side;
				' when the value is unchanged no events fire and nothing is recorded as changing.
				If (String.Equals(Me._Kssnsh_skbt_kbn, value) = false) Then
					' Must come before the field write: a tracking DataContext copies the object's
					' original values when this event fires, and raising it after the write would
					' make it copy the new value as the original.
					Me.SendPropertyChanging
					Me._Kssnsh_skbt_kbn = value
					' Passing the exact property name lets bound listeners refresh just this
					' property; a name that does not match the property would leave them unaware
					' of the change.
					Me.SendPropertyChanged("Kssnsh_skbt_kbn")
				End If
			End Set
		End Property
		
		''' <summary>
		''' The column holds at most 40 characters; the setter does not check length, so a longer
		''' string is accepted here and rejected only by the database when changes are submitted.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="rswb_shrsak_jshme1_mei", Storage:="_Rswb_shrsak_jshme1_mei", DbType:="NVarChar(40)")>  _
		Public Property Rswb_shrsak_jshme1_mei() As String
			Get
				Return Me._Rswb_shrsak_jshme1_mei
			End Get
			Set
				' Nothing and an empty string differ here: changing one to the other raises both
				' events and is saved, storing NULL or an empty string respectively.
				If (String.Equals(Me._Rswb_shrsak_jshme1_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Rswb_shrsak_jshme1_mei = value
					Me.SendPropertyChanged("Rswb_shrsak_jshme1_mei")
				End If
			End Set
		End Property
		
		''' <summary>
		''' The money type keeps four decimal places, so a value with more places is stored rounded
		''' and comes back different from what was set.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="rswb_kmtgnzi_krir1_kngk", Storage:="_Rswb_kmtgnzi_krir1_kngk", DbType:="Money")>  _
		Public Property Rswb_kmtgnzi_krir1_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Rswb_kmtgnzi_krir1_kngk
			End Get
			Set
				' Nullable(Of Decimal).Equals compares numeric values and treats two Nothing
				' values as equal; for example, with 1.0 stored, assigning 1.00 counts as no
				' change, so no events fire and the field keeps the scale of 1.0.
				If (Me._Rswb_kmtgnzi_krir1_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Rswb_kmtgnzi_krir1_kngk = value
					Me.SendPropertyChanged("Rswb_kmtgnzi_krir1_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Assigning 0 where Nothing is stored counts as a change, because a Nullable without a
		''' value never equals one holding zero; this holds for every money property below.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="rswb_hnn_wrbk1_kngk", Storage:="_Rswb_hnn_wrbk1_kngk", DbType:="Money")>  _
		Public Property Rswb_hnn_wrbk1_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Rswb_hnn_wrbk1_kngk
			End Get
			Set
				If (Me._Rswb_hnn_wrbk1_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Rswb_hnn_wrbk1_kngk = value
					Me.SendPropertyChanged("Rswb_hnn_wrbk1_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="rswb_htyokh_snny1_kngk", Storage:="_Rswb_htyokh_snny1_kngk", DbType:="Money")>  _
		Public Property Rswb_htyokh_snny1_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Rswb_htyokh_snny1_kngk
			End Get
			Set
				If (Me._Rswb_htyokh_snny1_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Rswb_htyokh_snny1_kngk = value
					Me.SendPropertyChanged("Rswb_htyokh_snny1_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' The properties ending in 2 mirror those ending in 1 column for column; setting one slot
		''' leaves the other untouched, so each must be assigned on its own.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="rswb_shrsak_jshme2_mei", Storage:="_Rswb_shrsak_jshme2_mei", DbType:="NVarChar(40)")>  _
		Public Property Rswb_shrsak_jshme2_mei() As String
			Get
				Return Me._Rswb_shrsak_jshme2_mei
			End Get
			Set
				If (String.Equals(Me._Rswb_shrsak_jshme2_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Rswb_shrsak_jshme2_mei = value
					Me.SendPropertyChanged("Rswb_shrsak_jshme2_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="rswb_kmtgnzi_krir2_kngk", Storage:="_Rswb_kmtgnzi_krir2_kngk", DbType:="Money")>  _
		Public Property Rswb_kmtgnzi_krir2_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Rswb_kmtgnzi_krir2_kngk
			End Get
			Set
				If (Me._Rswb_kmtgnzi_krir2_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Rswb_kmtgnzi_krir2_kngk = value
					Me.SendPropertyChanged("Rswb_kmtgnzi_krir2_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="rswb_hnn_wrbk2_kngk", Storage:="_Rswb_hnn_wrbk2_kngk", DbType:="Money")>  _
		Public Property Rswb_hnn_wrbk2_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Rswb_hnn_wrbk2_kngk
			End Get
			Set
				If (Me._Rswb_hnn_wrbk2_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Rswb_hnn_wrbk2_kngk = value
					Me.SendPropertyChanged("Rswb_hnn_wrbk2_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="rswb_htyokh_snny2_kngk", Storage:="_Rswb_htyokh_snny2_kngk", DbType:="Money")>  _
		Public Property Rswb_htyokh_snny2_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Rswb_htyokh_snny2_kngk
			End Get
			Set
				If (Me._Rswb_htyokh_snny2_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Rswb_htyokh_snny2_kngk = value
					Me.SendPropertyChanged("Rswb_htyokh_snny2_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Like the Rswb group, this group pairs a 40-character name with three money amounts per
		''' slot; the columns are independent and nothing here keeps them consistent with one
		''' another.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hsrk_shrsak_jshme1_mei", Storage:="_Hsrk_shrsak_jshme1_mei", DbType:="NVarChar(40)")>  _
		Public Property Hsrk_shrsak_jshme1_mei() As String
			Get
				Return Me._Hsrk_shrsak_jshme1_mei
			End Get
			Set
				If (String.Equals(Me._Hsrk_shrsak_jshme1_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Hsrk_shrsak_jshme1_mei = value
					Me.SendPropertyChanged("Hsrk_shrsak_jshme1_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hsrk_hnn_hs1_kngk", Storage:="_Hsrk_hnn_hs1_kngk", DbType:="Money")>  _
		Public Property Hsrk_hnn_hs1_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Hsrk_hnn_hs1_kngk
			End Get
			Set
				If (Me._Hsrk_hnn_hs1_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Hsrk_hnn_hs1_kngk = value
					Me.SendPropertyChanged("Hsrk_hnn_hs1_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hsrk_htyokh_snny1_kngk", Storage:="_Hsrk_htyokh_snny1_kngk", DbType:="Money")>  _
		Public Property Hsrk_htyokh_snny1_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Hsrk_htyokh_snny1_kngk
			End Get
			Set
				If (Me._Hsrk_htyokh_snny1_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Hsrk_htyokh_snny1_kngk = value
					Me.SendPropertyChanged("Hsrk_htyokh_snny1_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hsrk_gnsnchsh1_kngk", Storage:="_Hsrk_gnsnchsh1_kngk", DbType:="Money")>  _
		Public Property Hsrk_gnsnchsh1_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Hsrk_gnsnchsh1_kngk
			End Get
			Set
				If (Me._Hsrk_gnsnchsh1_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Hsrk_gnsnchsh1_kngk = value
					Me.SendPropertyChanged("Hsrk_gnsnchsh1_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hsrk_shrsak_jshme2_mei", Storage:="_Hsrk_shrsak_jshme2_mei", DbType:="NVarChar(40)")>  _
		Public Property Hsrk_shrsak_jshme2_mei() As String
			Get
				Return Me._Hsrk_shrsak_jshme2_mei
			End Get
			Set
				If (String.Equals(Me._Hsrk_shrsak_jshme2_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Hsrk_shrsak_jshme2_mei = value
					Me.SendPropertyChanged("Hsrk_shrsak_jshme2_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hsrk_hnn_hs2_kngk", Storage:="_Hsrk_hnn_hs2_kngk", DbType:="Money")>  _
		Public Property Hsrk_hnn_hs2_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Hsrk_hnn_hs2_kngk
			End Get
			Set
				If (Me._Hsrk_hnn_hs2_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Hsrk_hnn_hs2_kngk = value
					Me.SendPropertyChanged("Hsrk_hnn_hs2_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hsrk_htyokh_snny2_kngk", Storage:="_Hsrk_htyokh_snny2_kngk", DbType:="Money")>  _
		Public Property Hsrk_htyokh_snny2_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Hsrk_htyokh_snny2_kngk
			End Get
			Set
				If (Me._Hsrk_htyokh_snny2_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Hsrk_htyokh_snny2_kngk = value
					Me.SendPropertyChanged("Hsrk_htyokh_snny2_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hsrk_gnsnchsh2_kngk", Storage:="_Hsrk_gnsnchsh2_kngk", DbType:="Money")>  _
		Public Property Hsrk_gnsnchsh2_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Hsrk_gnsnchsh2_kngk
			End Get
			Set
				If (Me._Hsrk_gnsnchsh2_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Hsrk_gnsnchsh2_kngk = value
					Me.SendPropertyChanged("Hsrk_gnsnchsh2_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' The Jdych group adds to the name a second, 20-character name column and, further down, a
		''' TinyInt column for each slot.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jdych_shrsak_jshme1_mei", Storage:="_Jdych_shrsak_jshme1_mei", DbType:="NVarChar(40)")>  _
		Public Property Jdych_shrsak_jshme1_mei() As String
			Get
				Return Me._Jdych_shrsak_jshme1_mei
			End Get
			Set
				If (String.Equals(Me._Jdych_shrsak_jshme1_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Jdych_shrsak_jshme1_mei = value
					Me.SendPropertyChanged("Jdych_shrsak_jshme1_mei")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Half the length of the other name columns, so a value that fits elsewhere, for example a
		''' 30-character string, is still rejected by the database here on submit.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jdych_chnshk_bkkn1_mei", Storage:="_Jdych_chnshk_bkkn1_mei", DbType:="NVarChar(20)")>  _
		Public Property Jdych_chnshk_bkkn1_mei() As String
			Get
				Return Me._Jdych_chnshk_bkkn1_mei
			End Get
			Set
				If (String.Equals(Me._Jdych_chnshk_bkkn1_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Jdych_chnshk_bkkn1_mei = value
					Me.SendPropertyChanged("Jdych_chnshk_bkkn1_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jdych_knrksn1_kngk", Storage:="_Jdych_knrksn1_kngk", DbType:="Money")>  _
		Public Property Jdych_knrksn1_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Jdych_knrksn1_kngk
			End Get
			Set
				If (Me._Jdych_knrksn1_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Jdych_knrksn1_kngk = value
					Me.SendPropertyChanged("Jdych_knrksn1_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jdych_chnshak1_kngk", Storage:="_Jdych_chnshak1_kngk", DbType:="Money")>  _
		Public Property Jdych_chnshak1_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Jdych_chnshak1_kngk
			End Get
			Set
				If (Me._Jdych_chnshak1_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Jdych_chnshak1_kngk = value
					Me.SendPropertyChanged("Jdych_chnshak1_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jdych_htyokh_snny1_kngk", Storage:="_Jdych_htyokh_snny1_kngk", DbType:="Money")>  _
		Public Property Jdych_htyokh_snny1_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Jdych_htyokh_snny1_kngk
			End Get
			Set
				If (Me._Jdych_htyokh_snny1_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Jdych_htyokh_snny1_kngk = value
					Me.SendPropertyChanged("Jdych_htyokh_snny1_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jdych_shrsak_jshme2_mei", Storage:="_Jdych_shrsak_jshme2_mei", DbType:="NVarChar(40)")>  _
		Public Property Jdych_shrsak_jshme2_mei() As String
			Get
				Return Me._Jdych_shrsak_jshme2_mei
			End Get
			Set
				If (String.Equals(Me._Jdych_shrsak_jshme2_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Jdych_shrsak_jshme2_mei = value
					Me.SendPropertyChanged("Jdych_shrsak_jshme2_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jdych_chnshk_bkkn2_mei", Storage:="_Jdych_chnshk_bkkn2_mei", DbType:="NVarChar(20)")>  _
		Public Property Jdych_chnshk_bkkn2_mei() As String
			Get
				Return Me._Jdych_chnshk_bkkn2_mei
			End Get
			Set
				If (String.Equals(Me._Jdych_chnshk_bkkn2_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Jdych_chnshk_bkkn2_mei = value
					Me.SendPropertyChanged("Jdych_chnshk_bkkn2_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jdych_knrksn2_kngk", Storage:="_Jdych_knrksn2_kngk", DbType:="Money")>  _
		Public Property Jdych_knrksn2_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Jdych_knrksn2_kngk
			End Get
			Set
				If (Me._Jdych_knrksn2_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Jdych_knrksn2_kngk = value
					Me.SendPropertyChanged("Jdych_knrksn2_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jdych_chnshak2_kngk", Storage:="_Jdych_chnshak2_kngk", DbType:="Money")>  _
		Public Property Jdych_chnshak2_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Jdych_chnshak2_kngk
			End Get
			Set
				If (Me._Jdych_chnshak2_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Jdych_chnshak2_kngk = value
					Me.SendPropertyChanged("Jdych_chnshak2_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jdych_htyokh_snny2_kngk", Storage:="_Jdych_htyokh_snny2_kngk", DbType:="Money")>  _
		Public Property Jdych_htyokh_snny2_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Jdych_htyokh_snny2_kngk
			End Get
			Set
				If (Me._Jdych_htyokh_snny2_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Jdych_htyokh_snny2_kngk = value
					Me.SendPropertyChanged("Jdych_htyokh_snny2_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' The longest string column in the row at 156 characters; like the others it is not
		''' length-checked before submit.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hnn_tksh_jjo_mei", Storage:="_Hnn_tksh_jjo_mei", DbType:="NVarChar(156)")>  _
		Public Property Hnn_tksh_jjo_mei() As String
			Get
				Return Me._Hnn_tksh_jjo_mei
			End Get
			Set
				If (String.Equals(Me._Hnn_tksh_jjo_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Hnn_tksh_jjo_mei = value
					Me.SendPropertyChanged("Hnn_tksh_jjo_mei")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Under Option Strict an Integer must be converted explicitly to assign it here, and such
		''' a conversion overflows at run time for values outside 0 to 255, for example 300.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jdych_knrksn1_kbn", Storage:="_Jdych_knrksn1_kbn", DbType:="TinyInt")>  _
		Public Property Jdych_knrksn1_kbn() As System.Nullable(Of Byte)
			Get
				Return Me._Jdych_knrksn1_kbn
			End Get
			Set
				' Equals boxes the incoming value; a stored Nothing and an assigned Nothing
				' compare equal, so clearing an already empty value fires no events.
				If (Me._Jdych_knrksn1_kbn.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Jdych_knrksn1_kbn = value
					Me.SendPropertyChanged("Jdych_knrksn1_kbn")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jdych_knrksn2_kbn", Storage:="_Jdych_knrksn2_kbn", DbType:="TinyInt")>  _
		Public Property Jdych_knrksn2_kbn() As System.Nullable(Of Byte)
			Get
				Return Me._Jdych_knrksn2_kbn
			End Get
			Set
				If (Me._Jdych_knrksn2_kbn.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Jdych_knrksn2_kbn = value
					Me.SendPropertyChanged("Jdych_knrksn2_kbn")
				End If
			End Set
		End Property
		
		''' <summary>
		''' UpdateCheck.Never leaves this column out of the optimistic concurrency check: when an
		''' update is sent, the original values of the other non-key columns are compared with the
		''' row in the database, so a change there by someone else raises a conflict, while a change
		''' to this column alone does not.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
		Public Property Sishksn_date() As System.Nullable(Of Date)
			Get
				Return Me._Sishksn_date
			End Get
			Set
				' DateTime equality compares ticks only and ignores Kind, so a local and a UTC
				' value with the same ticks count as no change; the DateTime column also stores
				' time in steps of about three milliseconds, so a value read back may differ from
				' what was set.
				If (Me._Sishksn_date.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Sishksn_date = value
					Me.SendPropertyChanged("Sishksn_date")
				End If
			End Set
		End Property
		
		''' <summary>
		''' This class sets neither this column nor Sishksn_date itself; whatever the caller assigns
		''' before submitting is what is saved.
		''' </summary>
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
		
		''' <summary>
		''' Raised before any field is written, always with the shared empty-name arguments.
		''' </summary>
		Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
		
		''' <summary>
		''' Raised after the field is written, carrying the name of the changed property.
		''' </summary>
		Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		''' <summary>
		''' Overridable so a subclass can react before changes; an override that does not call this
		''' base version stops the event, and a tracking DataContext would then miss the original
		''' values.
		''' </summary>
		Protected Overridable Sub SendPropertyChanging()
			' With no handler attached the event's backing field is Nothing and nothing is raised.
			If (Not (Me.PropertyChangingEvent) Is Nothing) Then
				RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
			End If
		End Sub
		
		''' <summary>
		''' Called from the setters only after a value has actually changed and been written.
		''' </summary>
		Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
			If (Not (Me.PropertyChangedEvent) Is Nothing) Then
				' A new arguments object is built per call since each carries a different property
				' name, unlike the shared one used for PropertyChanging.
				RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
End Namespace
