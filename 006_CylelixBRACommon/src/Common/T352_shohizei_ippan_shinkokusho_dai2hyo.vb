' Maps one row of a database table to a LINQ to SQL entity, with one private field and one public
' property per column. The mapping attributes name each column, its SQL type and the backing field
' through Storage, so LINQ to SQL fills the fields directly when it reads rows and does not go
' through the setters. Every setter follows the same order: compare with the stored value, raise
' PropertyChanging, write the field, then raise PropertyChanged with the property's name. A
' DataContext that tracks this object relies on that order to record the row as modified before
' the value is overwritten. Kaik_nen_date and Jgynusi_mei together form the primary key.
Imports System
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
''' <summary>
''' No Name is given, so LINQ to SQL uses the class name as the table name; renaming the class
''' changes which table is queried.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute()>  _
Public Class T352_shohizei_ippan_shinkokusho_dai2hyo
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One instance is shared by all objects and all properties, so a PropertyChanging handler
	''' cannot tell from its arguments which property is about to change; only PropertyChanged
	''' carries a name.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = new PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' First part of the composite key. As a non-nullable Integer it holds 0 until it is set or
	''' loaded, and 0 is then written as a real key value.
	''' </summary>
	Private _Kaik_nen_date As Integer
	
	''' <summary>
	''' Second part of the composite key. It is Nothing on a new object even though the column is
	''' NOT NULL, so it must be set before the row is inserted.
	''' </summary>
	Private _Jgynusi_mei As String
	
	Private _Nozch_mei As String
	
	Private _Nozch_tel_no As String
	
	Private _Meish_kana As String
	
	Private _Meish_mei As String
	
	Private _Shme_kana As String
	
	Private _Shme_mei As String
	
	Private _Seir_no As String
	
	''' <summary>
	''' Nullable because the Int column allows NULL; Nothing here is stored as NULL, not as 0.
	''' </summary>
	Private _Kzkkn_str_date As System.Nullable(Of Integer)
	
	Private _Kzkkn_end_date As System.Nullable(Of Integer)
	
	Private _Snkksh_mei As String
	
	Private _Chkn_snkk_str_date As System.Nullable(Of Integer)
	
	Private _Chkn_snkk_end_date As System.Nullable(Of Integer)
	
	''' <summary>
	''' Money columns map to nullable Decimal, so an empty amount stays distinct from an amount of
	''' zero.
	''' </summary>
	Private _Kzhyj_kngk As System.Nullable(Of Decimal)
	
	Private _Uchiwake_kazei_shisan_joto_gaku_3pc As System.Nullable(Of Decimal)
	
	Private _Uchiwake_kazei_shisan_joto_gaku_4pc As System.Nullable(Of Decimal)
	
	Private _Uchiwake_kazei_shisan_joto_gaku_6p3pc As System.Nullable(Of Decimal)
	
	Private _Uchiwake_kazei_shisan_joto_gaku_6p24pc As System.Nullable(Of Decimal)
	
	Private _Uchiwake_kazei_shisan_joto_gaku_7p8pc As System.Nullable(Of Decimal)
	
	Private _Goukei_kazei_shisan_joto_gaku As System.Nullable(Of Decimal)
	
	Private _Shohz_kngk As System.Nullable(Of Decimal)
	
	Private _Uchwk_shohz_3pc_kngk As System.Nullable(Of Decimal)
	
	Private _Uchwk_shohz_4pc_kngk As System.Nullable(Of Decimal)
	
	Private _Uchiwake_shohi_zei_gaku_6p3pc As System.Nullable(Of Decimal)
	
	Private _Uchiwake_shohi_zei_gaku_6p24pc As System.Nullable(Of Decimal)
	
	Private _Uchiwake_shohi_zei_gaku_7p8pc As System.Nullable(Of Decimal)
	
	Private _Knpt_tik_kngk As System.Nullable(Of Decimal)
	
	Private _Uchiwake_knpt_tik_kngk_uriage_henkan_zei_gaku As System.Nullable(Of Decimal)
	
	Private _Chiho_kazeihyojun_zei_gaku As System.Nullable(Of Decimal)
	
	Private _Uchiwake_chiho_kazeihyojun_zei_gaku_4pc As System.Nullable(Of Decimal)
	
	Private _Uchiwake_chiho_kazeihyojun_zei_gaku_6p3pc As System.Nullable(Of Decimal)
	
	Private _Uchiwake_chiho_kazeihyojun_zei_gaku_6p24pc_7p8pc As System.Nullable(Of Decimal)
	
	''' <summary>
	''' The only DateTime column; its mapping below keeps it out of update conflict checks.
	''' </summary>
	Private _Sishksn_date As System.Nullable(Of DateTime)
	
	Private _Sishksnusr_mei As String
	
	''' <summary>
	''' Sets no defaults, so every field keeps its type default: 0 for the Integer key and Nothing
	''' for all other fields.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Primary key member. LINQ to SQL identifies a tracked object by its key, so this value should
	''' only be set before the object is attached or inserted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kaik_nen_date", Name:="kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property Kaik_nen_date() As Integer
		Get
			Return Me._Kaik_nen_date
		End Get
		Set
			' Plain = is enough for a non-nullable Integer. Assigning the value already stored
			' raises no events, so the DataContext records no change.
			If ((Me._Kaik_nen_date = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Kaik_nen_date = value
				Me.SendPropertyChanged("Kaik_nen_date")
			End If
		End Set
	End Property
	
	''' <summary>
	''' CanBeNull:=false matches the NOT NULL key column. The setter does not check the 24-character
	''' limit, so a longer value is accepted here and only reaches the database on submit.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Jgynusi_mei", Name:="jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property Jgynusi_mei() As String
		Get
			Return Me._Jgynusi_mei
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side and compares ordinally with
			' case, so "a" to "A" counts as a change, and so does Nothing to an empty string.
			If ((String.Equals(Me._Jgynusi_mei, value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._Jgynusi_mei = value
				Me.SendPropertyChanged("Jgynusi_mei")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable column, so Nothing is a valid value and is stored as NULL.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Nozch_mei", Name:="nozch_mei", DbType:="NVarChar(30)")>  _
	Public Property Nozch_mei() As String
		Get
			Return Me._Nozch_mei
		End Get
		Set
			If ((String.Equals(Me._Nozch_mei, value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._Nozch_mei = value
				Me.SendPropertyChanged("Nozch_mei")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Nozch_tel_no", Name:="nozch_tel_no", DbType:="NVarChar(16)")>  _
	Public Property Nozch_tel_no() As String
		Get
			Return Me._Nozch_tel_no
		End Get
		Set
			' Same ordinal, case-sensitive comparison as the key setter; only a real difference in
			' text raises the events and marks the row modified.
			If ((String.Equals(Me._Nozch_tel_no, value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._Nozch_tel_no = value
				Me.SendPropertyChanged("Nozch_tel_no")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Of the string columns, only this one allows 120 characters; the others are shorter.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Meish_kana", Name:="meish_kana", DbType:="NVarChar(120)")>  _
	Public Property Meish_kana() As String
		Get
			Return Me._Meish_kana
		End Get
		Set
			If ((String.Equals(Me._Meish_kana, value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._Meish_kana = value
				Me.SendPropertyChanged("Meish_kana")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Meish_mei", Name:="meish_mei", DbType:="NVarChar(60)")>  _
	Public Property Meish_mei() As String
		Get
			Return Me._Meish_mei
		End Get
		Set
			' Events are raised only when the text differs, so rebinding the same string from a
			' form leaves the row unchanged in the DataContext.
			If ((String.Equals(Me._Meish_mei, value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._Meish_mei = value
				Me.SendPropertyChanged("Meish_mei")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Shme_kana", Name:="shme_kana", DbType:="NVarChar(24)")>  _
	Public Property Shme_kana() As String
		Get
			Return Me._Shme_kana
		End Get
		Set
			If ((String.Equals(Me._Shme_kana, value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._Shme_kana = value
				Me.SendPropertyChanged("Shme_kana")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Shme_mei", Name:="shme_mei", DbType:="NVarChar(12)")>  _
	Public Property Shme_mei() As String
		Get
			Return Me._Shme_mei
		End Get
		Set
			' This column allows at most 12 characters, and the setter does not trim or check the
			' length.
			If ((String.Equals(Me._Shme_mei, value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._Shme_mei = value
				Me.SendPropertyChanged("Shme_mei")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable eight-character text column; the value is stored exactly as assigned.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Seir_no", Name:="seir_no", DbType:="NVarChar(8)")>  _
	Public Property Seir_no() As String
		Get
			Return Me._Seir_no
		End Get
		Set
			If ((String.Equals(Me._Seir_no, value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._Seir_no = value
				Me.SendPropertyChanged("Seir_no")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Stored as an Int, not a date type, so no date validation happens here; any integer is
	''' accepted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kzkkn_str_date", Name:="kzkkn_str_date", DbType:="Int")>  _
	Public Property Kzkkn_str_date() As System.Nullable(Of Integer)
		Get
			Return Me._Kzkkn_str_date
		End Get
		Set
			' Nullable.Equals treats two Nothing values as equal and Nothing as unequal to any
			' number. For example, a stored Nothing set to 0 raises both events and is saved as 0
			' instead of NULL.
			If (Me._Kzkkn_str_date.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kzkkn_str_date = value
				Me.SendPropertyChanged("Kzkkn_str_date")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kzkkn_end_date", Name:="kzkkn_end_date", DbType:="Int")>  _
	Public Property Kzkkn_end_date() As System.Nullable(Of Integer)
		Get
			Return Me._Kzkkn_end_date
		End Get
		Set
			If (Me._Kzkkn_end_date.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kzkkn_end_date = value
				Me.SendPropertyChanged("Kzkkn_end_date")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NChar(5) is fixed-length, so the database pads shorter values with spaces. A value read back
	''' may therefore carry trailing spaces and differ under String.Equals from the unpadded string
	''' that was assigned.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Snkksh_mei", Name:="snkksh_mei", DbType:="NChar(5)")>  _
	Public Property Snkksh_mei() As String
		Get
			Return Me._Snkksh_mei
		End Get
		Set
			If ((String.Equals(Me._Snkksh_mei, value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._Snkksh_mei = value
				Me.SendPropertyChanged("Snkksh_mei")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Chkn_snkk_str_date", Name:="chkn_snkk_str_date", DbType:="Int")>  _
	Public Property Chkn_snkk_str_date() As System.Nullable(Of Integer)
		Get
			Return Me._Chkn_snkk_str_date
		End Get
		Set
			' Same Nothing-aware comparison as the other nullable Integer setters; setting Nothing
			' when Nothing is already stored raises nothing.
			If (Me._Chkn_snkk_str_date.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Chkn_snkk_str_date = value
				Me.SendPropertyChanged("Chkn_snkk_str_date")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Chkn_snkk_end_date", Name:="chkn_snkk_end_date", DbType:="Int")>  _
	Public Property Chkn_snkk_end_date() As System.Nullable(Of Integer)
		Get
			Return Me._Chkn_snkk_end_date
		End Get
		Set
			If (Me._Chkn_snkk_end_date.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Chkn_snkk_end_date = value
				Me.SendPropertyChanged("Chkn_snkk_end_date")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The Money type keeps four decimal places, so a Decimal with more digits after the point is
	''' rounded when it is saved.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kzhyj_kngk", Name:="kzhyj_kngk", DbType:="Money")>  _
	Public Property Kzhyj_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Kzhyj_kngk
		End Get
		Set
			' Decimal equality compares numeric value, not scale: a stored 100.0 set to 100.00
			' counts as equal, raises no events and does not mark the row modified.
			If (Me._Kzhyj_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kzhyj_kngk = value
				Me.SendPropertyChanged("Kzhyj_kngk")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Each of these breakdown amounts is stored on its own; no setter in this class works out one
	''' amount from another.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Uchiwake_kazei_shisan_joto_gaku_3pc", Name:="uchiwake_kazei_shisan_joto_gaku_3pc", DbType:="Money")>  _
	Public Property Uchiwake_kazei_shisan_joto_gaku_3pc() As System.Nullable(Of Decimal)
		Get
			Return Me._Uchiwake_kazei_shisan_joto_gaku_3pc
		End Get
		Set
			If (Me._Uchiwake_kazei_shisan_joto_gaku_3pc.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Uchiwake_kazei_shisan_joto_gaku_3pc = value
				Me.SendPropertyChanged("Uchiwake_kazei_shisan_joto_gaku_3pc")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Uchiwake_kazei_shisan_joto_gaku_4pc", Name:="uchiwake_kazei_shisan_joto_gaku_4pc", DbType:="Money")>  _
	Public Property Uchiwake_kazei_shisan_joto_gaku_4pc() As System.Nullable(Of Decimal)
		Get
			Return Me._Uchiwake_kazei_shisan_joto_gaku_4pc
		End Get
		Set
			If (Me._Uchiwake_kazei_shisan_joto_gaku_4pc.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Uchiwake_kazei_shisan_joto_gaku_4pc = value
				Me.SendPropertyChanged("Uchiwake_kazei_shisan_joto_gaku_4pc")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Uchiwake_kazei_shisan_joto_gaku_6p3pc", Name:="uchiwake_kazei_shisan_joto_gaku_6p3pc", DbType:="Money")>  _
	Public Property Uchiwake_kazei_shisan_joto_gaku_6p3pc() As System.Nullable(Of Decimal)
		Get
			Return Me._Uchiwake_kazei_shisan_joto_gaku_6p3pc
		End Get
		Set
			' Works like the other amount setters: an event fires only when the value or its null
			' state changes, for example 5 to Nothing.
			If (Me._Uchiwake_kazei_shisan_joto_gaku_6p3pc.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Uchiwake_kazei_shisan_joto_gaku_6p3pc = value
				Me.SendPropertyChanged("Uchiwake_kazei_shisan_joto_gaku_6p3pc")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Uchiwake_kazei_shisan_joto_gaku_6p24pc", Name:="uchiwake_kazei_shisan_joto_gaku_6p24pc", DbType:="Money")>  _
	Public Property Uchiwake_kazei_shisan_joto_gaku_6p24pc() As System.Nullable(Of Decimal)
		Get
			Return Me._Uchiwake_kazei_shisan_joto_gaku_6p24pc
		End Get
		Set
			If (Me._Uchiwake_kazei_shisan_joto_gaku_6p24pc.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Uchiwake_kazei_shisan_joto_gaku_6p24pc = value
				Me.SendPropertyChanged("Uchiwake_kazei_shisan_joto_gaku_6p24pc")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Uchiwake_kazei_shisan_joto_gaku_7p8pc", Name:="uchiwake_kazei_shisan_joto_gaku_7p8pc", DbType:="Money")>  _
	Public Property Uchiwake_kazei_shisan_joto_gaku_7p8pc() As System.Nullable(Of Decimal)
		Get
			Return Me._Uchiwake_kazei_shisan_joto_gaku_7p8pc
		End Get
		Set
			If (Me._Uchiwake_kazei_shisan_joto_gaku_7p8pc.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Uchiwake_kazei_shisan_joto_gaku_7p8pc = value
				Me.SendPropertyChanged("Uchiwake_kazei_shisan_joto_gaku_7p8pc")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This total is a separate column. Nothing here keeps it equal to the sum of the breakdown
	''' amounts above, so code that changes a breakdown must also set the total if the two are meant
	''' to agree.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Goukei_kazei_shisan_joto_gaku", Name:="goukei_kazei_shisan_joto_gaku", DbType:="Money")>  _
	Public Property Goukei_kazei_shisan_joto_gaku() As System.Nullable(Of Decimal)
		Get
			Return Me._Goukei_kazei_shisan_joto_gaku
		End Get
		Set
			If (Me._Goukei_kazei_shisan_joto_gaku.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Goukei_kazei_shisan_joto_gaku = value
				Me.SendPropertyChanged("Goukei_kazei_shisan_joto_gaku")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Separate Money column. Like the total above, it is not derived from any other property.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Shohz_kngk", Name:="shohz_kngk", DbType:="Money")>  _
	Public Property Shohz_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Shohz_kngk
		End Get
		Set
			If (Me._Shohz_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Shohz_kngk = value
				Me.SendPropertyChanged("Shohz_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Uchwk_shohz_3pc_kngk", Name:="uchwk_shohz_3pc_kngk", DbType:="Money")>  _
	Public Property Uchwk_shohz_3pc_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Uchwk_shohz_3pc_kngk
		End Get
		Set
			' Nullable Decimal comparison: a stored Nothing and a new 0 are different, so clearing
			' an amount and zeroing it are saved differently.
			If (Me._Uchwk_shohz_3pc_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Uchwk_shohz_3pc_kngk = value
				Me.SendPropertyChanged("Uchwk_shohz_3pc_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Uchwk_shohz_4pc_kngk", Name:="uchwk_shohz_4pc_kngk", DbType:="Money")>  _
	Public Property Uchwk_shohz_4pc_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Uchwk_shohz_4pc_kngk
		End Get
		Set
			If (Me._Uchwk_shohz_4pc_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Uchwk_shohz_4pc_kngk = value
				Me.SendPropertyChanged("Uchwk_shohz_4pc_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Uchiwake_shohi_zei_gaku_6p3pc", Name:="uchiwake_shohi_zei_gaku_6p3pc", DbType:="Money")>  _
	Public Property Uchiwake_shohi_zei_gaku_6p3pc() As System.Nullable(Of Decimal)
		Get
			Return Me._Uchiwake_shohi_zei_gaku_6p3pc
		End Get
		Set
			If (Me._Uchiwake_shohi_zei_gaku_6p3pc.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Uchiwake_shohi_zei_gaku_6p3pc = value
				Me.SendPropertyChanged("Uchiwake_shohi_zei_gaku_6p3pc")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Uchiwake_shohi_zei_gaku_6p24pc", Name:="uchiwake_shohi_zei_gaku_6p24pc", DbType:="Money")>  _
	Public Property Uchiwake_shohi_zei_gaku_6p24pc() As System.Nullable(Of Decimal)
		Get
			Return Me._Uchiwake_shohi_zei_gaku_6p24pc
		End Get
		Set
			If (Me._Uchiwake_shohi_zei_gaku_6p24pc.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Uchiwake_shohi_zei_gaku_6p24pc = value
				Me.SendPropertyChanged("Uchiwake_shohi_zei_gaku_6p24pc")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Uchiwake_shohi_zei_gaku_7p8pc", Name:="uchiwake_shohi_zei_gaku_7p8pc", DbType:="Money")>  _
	Public Property Uchiwake_shohi_zei_gaku_7p8pc() As System.Nullable(Of Decimal)
		Get
			Return Me._Uchiwake_shohi_zei_gaku_7p8pc
		End Get
		Set
			If (Me._Uchiwake_shohi_zei_gaku_7p8pc.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Uchiwake_shohi_zei_gaku_7p8pc = value
				Me.SendPropertyChanged("Uchiwake_shohi_zei_gaku_7p8pc")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Separate nullable Money column that is not recalculated when the related breakdown column
	''' below changes.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Knpt_tik_kngk", Name:="knpt_tik_kngk", DbType:="Money")>  _
	Public Property Knpt_tik_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Knpt_tik_kngk
		End Get
		Set
			If (Me._Knpt_tik_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Knpt_tik_kngk = value
				Me.SendPropertyChanged("Knpt_tik_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Uchiwake_knpt_tik_kngk_uriage_henkan_zei_gaku", Name:="uchiwake_knpt_tik_kngk_uriage_henkan_zei_gaku", DbType:="Money")>  _
	Public Property Uchiwake_knpt_tik_kngk_uriage_henkan_zei_gaku() As System.Nullable(Of Decimal)
		Get
			Return Me._Uchiwake_knpt_tik_kngk_uriage_henkan_zei_gaku
		End Get
		Set
			If (Me._Uchiwake_knpt_tik_kngk_uriage_henkan_zei_gaku.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Uchiwake_knpt_tik_kngk_uriage_henkan_zei_gaku = value
				Me.SendPropertyChanged("Uchiwake_knpt_tik_kngk_uriage_henkan_zei_gaku")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Another Money total that is stored as given. Its breakdown columns come next and are not
	''' summed into it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Chiho_kazeihyojun_zei_gaku", Name:="chiho_kazeihyojun_zei_gaku", DbType:="Money")>  _
	Public Property Chiho_kazeihyojun_zei_gaku() As System.Nullable(Of Decimal)
		Get
			Return Me._Chiho_kazeihyojun_zei_gaku
		End Get
		Set
			If (Me._Chiho_kazeihyojun_zei_gaku.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Chiho_kazeihyojun_zei_gaku = value
				Me.SendPropertyChanged("Chiho_kazeihyojun_zei_gaku")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Uchiwake_chiho_kazeihyojun_zei_gaku_4pc", Name:="uchiwake_chiho_kazeihyojun_zei_gaku_4pc", DbType:="Money")>  _
	Public Property Uchiwake_chiho_kazeihyojun_zei_gaku_4pc() As System.Nullable(Of Decimal)
		Get
			Return Me._Uchiwake_chiho_kazeihyojun_zei_gaku_4pc
		End Get
		Set
			If (Me._Uchiwake_chiho_kazeihyojun_zei_gaku_4pc.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Uchiwake_chiho_kazeihyojun_zei_gaku_4pc = value
				Me.SendPropertyChanged("Uchiwake_chiho_kazeihyojun_zei_gaku_4pc")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Uchiwake_chiho_kazeihyojun_zei_gaku_6p3pc", Name:="uchiwake_chiho_kazeihyojun_zei_gaku_6p3pc", DbType:="Money")>  _
	Public Property Uchiwake_chiho_kazeihyojun_zei_gaku_6p3pc() As System.Nullable(Of Decimal)
		Get
			Return Me._Uchiwake_chiho_kazeihyojun_zei_gaku_6p3pc
		End Get
		Set
			If (Me._Uchiwake_chiho_kazeihyojun_zei_gaku_6p3pc.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Uchiwake_chiho_kazeihyojun_zei_gaku_6p3pc = value
				Me.SendPropertyChanged("Uchiwake_chiho_kazeihyojun_zei_gaku_6p3pc")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Holds a single amount in one column, not two separate values, even though its name lists two
	''' suffixes.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Uchiwake_chiho_kazeihyojun_zei_gaku_6p24pc_7p8pc", Name:="uchiwake_chiho_kazeihyojun_zei_gaku_6p24pc_7p8pc", DbType:="Money")>  _
	Public Property Uchiwake_chiho_kazeihyojun_zei_gaku_6p24pc_7p8pc() As System.Nullable(Of Decimal)
		Get
			Return Me._Uchiwake_chiho_kazeihyojun_zei_gaku_6p24pc_7p8pc
		End Get
		Set
			If (Me._Uchiwake_chiho_kazeihyojun_zei_gaku_6p24pc_7p8pc.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Uchiwake_chiho_kazeihyojun_zei_gaku_6p24pc_7p8pc = value
				Me.SendPropertyChanged("Uchiwake_chiho_kazeihyojun_zei_gaku_6p24pc_7p8pc")
			End If
		End Set
	End Property
	
	''' <summary>
	''' UpdateCheck.Never leaves this column out of the WHERE clause that LINQ to SQL builds for
	''' optimistic concurrency. Columns without the setting use the default check, so a concurrent
	''' change to any of them makes SubmitChanges report a conflict, but a change to this column
	''' alone does not.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sishksn_date", Name:="sishksn_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property Sishksn_date() As System.Nullable(Of DateTime)
		Get
			Return Me._Sishksn_date
		End Get
		Set
			' Nullable DateTime equality compares to the tick, so setting the current time again a
			' moment later still counts as a change.
			If (Me._Sishksn_date.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Sishksn_date = value
				Me.SendPropertyChanged("Sishksn_date")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable text column of up to 40 characters, stored as assigned.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sishksnusr_mei", Name:="sishksnusr_mei", DbType:="NVarChar(40)")>  _
	Public Property Sishksnusr_mei() As String
		Get
			Return Me._Sishksnusr_mei
		End Get
		Set
			' Same ordinal comparison as the other string setters; the PropertyChanged name below
			' must match this property's name, or listeners watching it are not notified.
			If ((String.Equals(Me._Sishksnusr_mei, value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._Sishksnusr_mei = value
				Me.SendPropertyChanged("Sishksnusr_mei")
			End If
		End Set
	End Property
	
	''' <summary>
	''' LINQ to SQL change tracking subscribes here when it attaches the object, which lets it copy
	''' the original values before the first write.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	''' <summary>
	''' Data binding and other observers subscribe here. Each raise passes the name of the property
	''' that has just changed.
	''' </summary>
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable, so a subclass can hook every pending change; an override that does not call
	''' this base method stops the DataContext from seeing changes made through the setters.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the delegate field Visual Basic generates for the event; it is
		' Nothing when no handler is attached, and then nothing is raised.
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			' Passes the shared empty-name arguments, so no new object is created for each change.
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Called after the field is written, so handlers that read the property see the new value.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			' A new PropertyChangedEventArgs is created on every call because each one carries a
			' different property name.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
End Namespace
