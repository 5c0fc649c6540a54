Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Namespace Common
	''' <summary>
	''' No table name is given, so LINQ to SQL maps this class to a table named T101_ksn1ipn. There
	''' is no version or timestamp column, so the concurrency check on update compares every column
	''' except Sishksn_date. Implementing INotifyPropertyChanging lets the DataContext copy original
	''' values only for objects that actually change, instead of for every object it loads.
	''' </summary>
	<Global.System.Data.Linq.Mapping.TableAttribute()>  _
	Public Class T101_ksn1ipn
		Implements Global.System.ComponentModel.INotifyPropertyChanging
		Implements Global.System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' One shared instance with an empty property name serves every setter of every object, so
		''' raising PropertyChanging allocates nothing. Listeners cannot learn from these args which
		''' member is about to change; only PropertyChanged carries the name.
		''' </summary>
		Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
		
		''' <summary>
		''' Backing field named by the key's Storage setting. When LINQ to SQL builds an object from
		''' a row, it writes this field and the other Storage fields directly rather than through
		''' the setters. No change events fire while loading, so a freshly queried object starts out
		''' unmodified.
		''' </summary>
		Private _Kssnsh_skbt_kbn As String
		
		''' <summary>
		''' Nothing here stands for a NULL column. The type cannot hold a value outside 0 to 255, so
		''' range errors surface in the caller's conversion before any setter in this class runs:
		''' CByte(300) throws OverflowException.
		''' </summary>
		Private _Kaik_kkn_str_yy As Global.System.Nullable(Of Byte)
		
		Private _Kaik_kkn_str_dd As Global.System.Nullable(Of Byte)
		
		Private _Kaik_kkn_end_yy As Global.System.Nullable(Of Byte)
		
		Private _Kaik_kkn_end_dd As Global.System.Nullable(Of Byte)
		
		''' <summary>
		''' Money amounts start here. Decimal can hold far larger magnitudes than the money column,
		''' whose range is roughly plus or minus 922 trillion. A value such as 1E+15 is accepted by
		''' the setter and held in memory, but it fails when SubmitChanges sends it.
		''' </summary>
		Private _Urag_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Kish_tnor_zndk_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Shir_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Kimz_tnor_zndk_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Soz_kok_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Nzkr_unch_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Suid_knets_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Ryoh_kots_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Tsshn_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Kok_send_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Setti_kosi_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Sonpo_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Shzn_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Shmo_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Gnk_shkyk_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Fkr_kose_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Kyr_chng_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Gich_koch_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Rish_wrbk_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Jidi_ychn_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Ksdr_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Keh1_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Keh2_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Keh3_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Keh4_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Keh5_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Keh6_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Zapi_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Ksdr_hkat_krmd_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Krmd1_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Krmd2_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Snjsh_kyy_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Ksdr_hkat_krir_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Krir1_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Krir2_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Aoir_shnkok_koj_kngk As Global.System.Nullable(Of Decimal)
		
		''' <summary>
		''' String fields start as Nothing, which is written as NULL rather than as an empty string.
		''' VB's = operator treats Nothing and "" as equal, so a test such as Kmk1_cd = "" is True
		''' for both. The setters' String.Equals keeps the two apart.
		''' </summary>
		Private _Kmk1_cd As String
		
		Private _Hjkmk1_cd As String
		
		Private _Kmk1_lvl_mei As String
		
		Private _Kmk2_cd As String
		
		Private _Hjkmk2_cd As String
		
		Private _Kmk2_lvl_mei As String
		
		Private _Kmk3_cd As String
		
		Private _Hjkmk3_cd As String
		
		Private _Kmk3_lvl_mei As String
		
		Private _Kmk4_cd As String
		
		Private _Hjkmk4_cd As String
		
		Private _Kmk4_lvl_mei As String
		
		Private _Kmk5_cd As String
		
		Private _Hjkmk5_cd As String
		
		Private _Kmk5_lvl_mei As String
		
		Private _Kmk6_cd As String
		
		Private _Hjkmk6_cd As String
		
		Private _Kmk6_lvl_mei As String
		
		Private _Kmk_krmd1_cd As String
		
		Private _Hjkmk_krmd1_cd As String
		
		Private _Kmk_krmd1_lvl_mei As String
		
		Private _Kmk_krmd2_cd As String
		
		Private _Hjkmk_krmd2_cd As String
		
		Private _Kmk_krmd2_lvl_mei As String
		
		Private _Kmk_krir1_cd As String
		
		Private _Hjkmk_krir1_cd As String
		
		Private _Kmk_krir1_lvl_mei As String
		
		Private _Kmk_krir2_cd As String
		
		Private _Hjkmk_krir2_cd As String
		
		Private _Kmk_krir2_lvl_mei As String
		
		Private _Jush_mei As String
		
		Private _Jgysh_shzi_mei As String
		
		Private _Gysh_mei As String
		
		Private _Meish_mei As String
		
		Private _Shme_kana As String
		
		Private _Shme_mei As String
		
		Private _Jtk_tel1_no As String
		
		Private _Jtk_tel2_no As String
		
		Private _Jtk_tel3_no As String
		
		Private _Jgysh_tel1_no As String
		
		Private _Jgysh_tel2_no As String
		
		Private _Jgysh_tel3_no As String
		
		Private _Kany_dnti_mei As String
		
		Private _Zrsh_shzi_mei As String
		
		Private _Zrsh_shme_mei As String
		
		Private _Zrsh_tel1_no As String
		
		Private _Zrsh_tel2_no As String
		
		Private _Zrsh_tel3_no As String
		
		Private _Nzsh_no As String
		
		''' <summary>
		''' Declaration order carries no meaning for the mapping. Each property finds its column
		''' through the Name in its ColumnAttribute and its field through Storage, so reordering
		''' members does not change which column a value goes to.
		''' </summary>
		Private _Uraggnk_shoki_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Uraggnk_sshhk_gnk_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Urag_sshhk_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Keh_kei_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Urag_keh_sshhk_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Krmd_kei_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Krir_kei_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Aoir_shnkok_koj_mae_shotk_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Shotk_kngk As Global.System.Nullable(Of Decimal)
		
		Private _Zmsh_use_ran_mei As String
		
		Private _Shtk_ksn_tkri1_mei As String
		
		Private _Shtk_ksn_tkri2_mei As String
		
		''' <summary>
		''' Nothing is written as NULL. SQL datetime cannot hold dates before 1753. Date.MinValue,
		''' the value of an unset Date variable, is therefore accepted in memory but makes
		''' SubmitChanges fail with an overflow error.
		''' </summary>
		Private _Sishksn_date As Global.System.Nullable(Of Date)
		
		Private _Sishksnusr_mei As String
		
		''' <summary>
		''' Every field starts as Nothing, the key included, and no defaults are set. A new object
		''' inserted as-is writes NULL to every nullable column and is rejected for the key.
		''' </summary>
		Public Sub New()
			' Only Object's constructor runs; no field is given a value and no handler is attached
			' here. An object created with New is not tracked until it is passed to InsertOnSubmit
			' or Attach on a Table, so changes made before that raise events that nothing records.
			MyBase.New
		End Sub
		
		''' <summary>
		''' This is the sole primary key, so its value identifies the row on update and delete and
		''' in the DataContext identity cache. Two queries for the same key return the same object.
		''' The column is NOT NULL, and the constructor leaves it Nothing, so it must be set before
		''' an insert is submitted. LINQ to SQL refuses a changed key on a tracked object at
		''' SubmitChanges, so change it only on a new or detached object. NChar(2) is fixed length:
		''' a one-character value reads back with a trailing space.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kssnsh_skbt_kbn", Storage:="_Kssnsh_skbt_kbn", DbType:="NChar(2) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
		Public Property Kssnsh_skbt_kbn() As String
			Get
				' The value is returned exactly as stored, padding included. VB's = counts
				' trailing spaces when comparing, so a loaded "A " is not equal to "A". Trim the
				' value before comparing it with a one-character literal.
				Return Me._Kssnsh_skbt_kbn
			End Get
			Set
				' The shared String.Equals is ordinal and accepts Nothing on either side. Nothing
				' to Nothing raises no events, Nothing to "" does, and "ab" to "AB" counts as a
				' change.
				If (String.Equals(Me._Kssnsh_skbt_kbn, value) = false) Then
					' The first time this event fires for a tracked object, the change tracker
					' copies the object's current values. Calling it before the assignment lets
					' that copy keep the old value. With the two lines swapped, the copy would
					' already hold the new value and SubmitChanges would see no difference to
					' write.
					Me.SendPropertyChanging
					' Only the field changes here. Nothing reaches the database until
					' SubmitChanges is called on the DataContext that tracks this object, and an
					' object that no DataContext tracks is never written from here.
					Me._Kssnsh_skbt_kbn = value
					' This is raised only after the field holds the new value, so a handler that
					' reads the property sees the new value.
					Me.SendPropertyChanged("Kssnsh_skbt_kbn")
				End If
			End Set
		End Property
		
		''' <summary>
		''' TinyInt maps to Byte, so each of these four columns holds 0 to 255, and a NULL column
		''' reads as Nothing. No check in this class ties the four byte columns to one another.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_kkn_str_yy", Storage:="_Kaik_kkn_str_yy", DbType:="TinyInt")>  _
		Public Property Kaik_kkn_str_yy() As Global.System.Nullable(Of Byte)
			Get
				' Returns Nothing for a NULL column. Reading .Value on that result throws
				' InvalidOperationException, so callers should test HasValue before using the
				' number.
				Return Me._Kaik_kkn_str_yy
			End Get
			Set
				' Nullable(Of Byte).Equals treats two Nothing values as equal and Nothing as
				' different from 0. Clearing a 0 to Nothing raises both events and marks the
				' object changed.
				If (Me._Kaik_kkn_str_yy.Equals(value) = false) Then
					' Raised while the field still holds the old value. A PropertyChanging handler
					' that reads Kaik_kkn_str_yy therefore sees the value being replaced, not the
					' one being set.
					Me.SendPropertyChanging
					Me._Kaik_kkn_str_yy = value
					' Also raised for a change to Nothing, so a handler that reads the property
					' here must cope with an empty result.
					Me.SendPropertyChanged("Kaik_kkn_str_yy")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Like Kaik_kkn_str_yy, this accepts anything from 0 to 255. Neither the setter, the
		''' TinyInt type nor the mapping imposes a narrower range, so 200 or 0 is stored without
		''' complaint.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_kkn_str_dd", Storage:="_Kaik_kkn_str_dd", DbType:="TinyInt")>  _
		Public Property Kaik_kkn_str_dd() As Global.System.Nullable(Of Byte)
			Get
				Return Me._Kaik_kkn_str_dd
			End Get
			Set
				' Comparing the empty field with 5 gives False rather than throwing. The first
				' assignment of any value, 0 included, therefore raises both events and marks a
				' tracked object changed.
				If (Me._Kaik_kkn_str_dd.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kaik_kkn_str_dd = value
					Me.SendPropertyChanged("Kaik_kkn_str_dd")
				End If
			End Set
		End Property
		
		''' <summary>
		''' CanBeNull is not set, and ColumnAttribute defaults it to true, which matches the
		''' Nullable(Of Byte) type. A NULL in the row becomes Nothing here, and Nothing goes back as
		''' NULL.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_kkn_end_yy", Storage:="_Kaik_kkn_end_yy", DbType:="TinyInt")>  _
		Public Property Kaik_kkn_end_yy() As Global.System.Nullable(Of Byte)
			Get
				Return Me._Kaik_kkn_end_yy
			End Get
			Set
				If (Me._Kaik_kkn_end_yy.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kaik_kkn_end_yy = value
					Me.SendPropertyChanged("Kaik_kkn_end_yy")
				End If
			End Set
		End Property
		
		''' <summary>
		''' In VB, Byte minus Byte stays Byte, and that holds for the nullable forms too. With 3 in
		''' this column and 5 in Kaik_kkn_str_dd, Kaik_kkn_end_dd - Kaik_kkn_str_dd throws
		''' OverflowException under VB's default overflow checking. Convert to Integer before
		''' subtracting when a negative result is possible.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_kkn_end_dd", Storage:="_Kaik_kkn_end_dd", DbType:="TinyInt")>  _
		Public Property Kaik_kkn_end_dd() As Global.System.Nullable(Of Byte)
			Get
				Return Me._Kaik_kkn_end_dd
			End Get
			Set
				If (Me._Kaik_kkn_end_dd.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kaik_kkn_end_dd = value
					Me.SendPropertyChanged("Kaik_kkn_end_dd")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Money maps to Decimal, and a NULL column reads as Nothing, which is distinct from 0. VB
		''' arithmetic on nullable values propagates Nothing: 100 added to a Nothing amount gives
		''' Nothing, not 100. The money type keeps four decimal places, so a value such as 1.23456
		''' is not stored exactly as set.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="urag_kngk", Storage:="_Urag_kngk", DbType:="Money")>  _
		Public Property Urag_kngk() As Global.System.Nullable(Of Decimal)
			Get
				' The field keeps every decimal place it was given until the row is read again.
				' The four-place rounding of the money column shows only after a Refresh or in a
				' new DataContext.
				Return Me._Urag_kngk
			End Get
			Set
				' Decimal equality ignores scale. Setting 100.0 where 100.00 is held raises no
				' events and leaves the object unmodified.
				If (Me._Urag_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Urag_kngk = value
					Me.SendPropertyChanged("Urag_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Worked conflict: the amount is loaded as 500 and set here to 600, while another session
		''' saves 550. The UPDATE still expects 500 in this column, matches no row, and
		''' SubmitChanges throws ChangeConflictException instead of overwriting 550.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kish_tnor_zndk_kngk", Storage:="_Kish_tnor_zndk_kngk", DbType:="Money")>  _
		Public Property Kish_tnor_zndk_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Kish_tnor_zndk_kngk
			End Get
			Set
				If (Me._Kish_tnor_zndk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kish_tnor_zndk_kngk = value
					Me.SendPropertyChanged("Kish_tnor_zndk_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' The setter accepts negative amounts, and the money type stores them; no sign rule
		''' applies anywhere in this class.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shir_kngk", Storage:="_Shir_kngk", DbType:="Money")>  _
		Public Property Shir_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Shir_kngk
			End Get
			Set
				If (Me._Shir_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Shir_kngk = value
					Me.SendPropertyChanged("Shir_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kimz_tnor_zndk_kngk", Storage:="_Kimz_tnor_zndk_kngk", DbType:="Money")>  _
		Public Property Kimz_tnor_zndk_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Kimz_tnor_zndk_kngk
			End Get
			Set
				If (Me._Kimz_tnor_zndk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kimz_tnor_zndk_kngk = value
					Me.SendPropertyChanged("Kimz_tnor_zndk_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Setting Nothing after a value clears the column to NULL on submit, while setting 0
		''' writes 0. Code that must treat the two alike can read with GetValueOrDefault, which
		''' returns 0 for Nothing.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="soz_kok_kngk", Storage:="_Soz_kok_kngk", DbType:="Money")>  _
		Public Property Soz_kok_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Soz_kok_kngk
			End Get
			Set
				If (Me._Soz_kok_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Soz_kok_kngk = value
					Me.SendPropertyChanged("Soz_kok_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' SQL's SUM skips NULL rows, but VB addition of nullable values gives Nothing if any
		''' operand is Nothing. Take three rows holding 100, Nothing and 50: a Sum in a query sent
		''' to the database returns 150, while adding the three properties one by one returns
		''' Nothing.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nzkr_unch_kngk", Storage:="_Nzkr_unch_kngk", DbType:="Money")>  _
		Public Property Nzkr_unch_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Nzkr_unch_kngk
			End Get
			Set
				If (Me._Nzkr_unch_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Nzkr_unch_kngk = value
					Me.SendPropertyChanged("Nzkr_unch_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' This column is not marked IsDbGenerated and has no AutoSync setting, so LINQ to SQL does
		''' not read it back after an insert or update. What stays in memory is the value the caller
		''' set, even if the stored value changes while saving.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="suid_knets_kngk", Storage:="_Suid_knets_kngk", DbType:="Money")>  _
		Public Property Suid_knets_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Suid_knets_kngk
			End Get
			Set
				If (Me._Suid_knets_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Suid_knets_kngk = value
					Me.SendPropertyChanged("Suid_knets_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' If this row is queried again through the same DataContext, the identity cache returns
		''' the object already in memory. This field keeps its in-memory value even when the
		''' database now holds another amount; only Refresh overwrites it from the row.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ryoh_kots_kngk", Storage:="_Ryoh_kots_kngk", DbType:="Money")>  _
		Public Property Ryoh_kots_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Ryoh_kots_kngk
			End Get
			Set
				If (Me._Ryoh_kots_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ryoh_kots_kngk = value
					Me.SendPropertyChanged("Ryoh_kots_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tsshn_kngk", Storage:="_Tsshn_kngk", DbType:="Money")>  _
		Public Property Tsshn_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Tsshn_kngk
			End Get
			Set
				If (Me._Tsshn_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Tsshn_kngk = value
					Me.SendPropertyChanged("Tsshn_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Setting 10 here and then the loaded value again raises events twice. At submit, though,
		''' the tracker compares current values with its copy, and if every member matches, no
		''' UPDATE is sent for this object.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kok_send_kngk", Storage:="_Kok_send_kngk", DbType:="Money")>  _
		Public Property Kok_send_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Kok_send_kngk
			End Get
			Set
				If (Me._Kok_send_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kok_send_kngk = value
					Me.SendPropertyChanged("Kok_send_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="setti_kosi_kngk", Storage:="_Setti_kosi_kngk", DbType:="Money")>  _
		Public Property Setti_kosi_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Setti_kosi_kngk
			End Get
			Set
				If (Me._Setti_kosi_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Setti_kosi_kngk = value
					Me.SendPropertyChanged("Setti_kosi_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Decimal arithmetic keeps 0.1 + 0.2 exactly equal to 0.3. An amount built up from sums
		''' therefore compares equal in the setter and raises no events, where the same sums in
		''' Double would differ in the last bit.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sonpo_kngk", Storage:="_Sonpo_kngk", DbType:="Money")>  _
		Public Property Sonpo_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Sonpo_kngk
			End Get
			Set
				If (Me._Sonpo_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Sonpo_kngk = value
					Me.SendPropertyChanged("Sonpo_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shzn_kngk", Storage:="_Shzn_kngk", DbType:="Money")>  _
		Public Property Shzn_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Shzn_kngk
			End Get
			Set
				If (Me._Shzn_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Shzn_kngk = value
					Me.SendPropertyChanged("Shzn_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shmo_kngk", Storage:="_Shmo_kngk", DbType:="Money")>  _
		Public Property Shmo_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Shmo_kngk
			End Get
			Set
				If (Me._Shmo_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Shmo_kngk = value
					Me.SendPropertyChanged("Shmo_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' When the value first read was NULL, the update's conflict check tests this column with
		''' IS NULL rather than =. An untouched NULL column does not by itself cause a conflict.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gnk_shkyk_kngk", Storage:="_Gnk_shkyk_kngk", DbType:="Money")>  _
		Public Property Gnk_shkyk_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Gnk_shkyk_kngk
			End Get
			Set
				If (Me._Gnk_shkyk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Gnk_shkyk_kngk = value
					Me.SendPropertyChanged("Gnk_shkyk_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fkr_kose_kngk", Storage:="_Fkr_kose_kngk", DbType:="Money")>  _
		Public Property Fkr_kose_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Fkr_kose_kngk
			End Get
			Set
				If (Me._Fkr_kose_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Fkr_kose_kngk = value
					Me.SendPropertyChanged("Fkr_kose_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kyr_chng_kngk", Storage:="_Kyr_chng_kngk", DbType:="Money")>  _
		Public Property Kyr_chng_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Kyr_chng_kngk
			End Get
			Set
				If (Me._Kyr_chng_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kyr_chng_kngk = value
					Me.SendPropertyChanged("Kyr_chng_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gich_koch_kngk", Storage:="_Gich_koch_kngk", DbType:="Money")>  _
		Public Property Gich_koch_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Gich_koch_kngk
			End Get
			Set
				If (Me._Gich_koch_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Gich_koch_kngk = value
					Me.SendPropertyChanged("Gich_koch_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="rish_wrbk_kngk", Storage:="_Rish_wrbk_kngk", DbType:="Money")>  _
		Public Property Rish_wrbk_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Rish_wrbk_kngk
			End Get
			Set
				If (Me._Rish_wrbk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Rish_wrbk_kngk = value
					Me.SendPropertyChanged("Rish_wrbk_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jidi_ychn_kngk", Storage:="_Jidi_ychn_kngk", DbType:="Money")>  _
		Public Property Jidi_ychn_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Jidi_ychn_kngk
			End Get
			Set
				If (Me._Jidi_ychn_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Jidi_ychn_kngk = value
					Me.SendPropertyChanged("Jidi_ychn_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Amounts go to the database as parameters, so a value is never formatted as text, and the
		''' current culture's decimal separator has no effect on what is stored.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksdr_kngk", Storage:="_Ksdr_kngk", DbType:="Money")>  _
		Public Property Ksdr_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Ksdr_kngk
			End Get
			Set
				If (Me._Ksdr_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksdr_kngk = value
					Me.SendPropertyChanged("Ksdr_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Keh1_kngk to Keh6_kngk are six separate columns with no shared indexer or array, so code
		''' that totals them must name each one. If(Keh1_kngk, 0D) turns an empty one into 0 before
		''' adding; otherwise a single Nothing makes the whole sum Nothing.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="keh1_kngk", Storage:="_Keh1_kngk", DbType:="Money")>  _
		Public Property Keh1_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Keh1_kngk
			End Get
			Set
				If (Me._Keh1_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Keh1_kngk = value
					Me.SendPropertyChanged("Keh1_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="keh2_kngk", Storage:="_Keh2_kngk", DbType:="Money")>  _
		Public Property Keh2_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Keh2_kngk
			End Get
			Set
				If (Me._Keh2_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Keh2_kngk = value
					Me.SendPropertyChanged("Keh2_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="keh3_kngk", Storage:="_Keh3_kngk", DbType:="Money")>  _
		Public Property Keh3_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Keh3_kngk
			End Get
			Set
				If (Me._Keh3_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Keh3_kngk = value
					Me.SendPropertyChanged("Keh3_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="keh4_kngk", Storage:="_Keh4_kngk", DbType:="Money")>  _
		Public Property Keh4_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Keh4_kngk
			End Get
			Set
				If (Me._Keh4_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Keh4_kngk = value
					Me.SendPropertyChanged("Keh4_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="keh5_kngk", Storage:="_Keh5_kngk", DbType:="Money")>  _
		Public Property Keh5_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Keh5_kngk
			End Get
			Set
				If (Me._Keh5_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Keh5_kngk = value
					Me.SendPropertyChanged("Keh5_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="keh6_kngk", Storage:="_Keh6_kngk", DbType:="Money")>  _
		Public Property Keh6_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Keh6_kngk
			End Get
			Set
				If (Me._Keh6_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Keh6_kngk = value
					Me.SendPropertyChanged("Keh6_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="zapi_kngk", Storage:="_Zapi_kngk", DbType:="Money")>  _
		Public Property Zapi_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Zapi_kngk
			End Get
			Set
				If (Me._Zapi_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Zapi_kngk = value
					Me.SendPropertyChanged("Zapi_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksdr_hkat_krmd_kngk", Storage:="_Ksdr_hkat_krmd_kngk", DbType:="Money")>  _
		Public Property Ksdr_hkat_krmd_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Ksdr_hkat_krmd_kngk
			End Get
			Set
				If (Me._Ksdr_hkat_krmd_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksdr_hkat_krmd_kngk = value
					Me.SendPropertyChanged("Ksdr_hkat_krmd_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="krmd1_kngk", Storage:="_Krmd1_kngk", DbType:="Money")>  _
		Public Property Krmd1_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Krmd1_kngk
			End Get
			Set
				If (Me._Krmd1_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Krmd1_kngk = value
					Me.SendPropertyChanged("Krmd1_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="krmd2_kngk", Storage:="_Krmd2_kngk", DbType:="Money")>  _
		Public Property Krmd2_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Krmd2_kngk
			End Get
			Set
				If (Me._Krmd2_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Krmd2_kngk = value
					Me.SendPropertyChanged("Krmd2_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjsh_kyy_kngk", Storage:="_Snjsh_kyy_kngk", DbType:="Money")>  _
		Public Property Snjsh_kyy_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Snjsh_kyy_kngk
			End Get
			Set
				If (Me._Snjsh_kyy_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Snjsh_kyy_kngk = value
					Me.SendPropertyChanged("Snjsh_kyy_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksdr_hkat_krir_kngk", Storage:="_Ksdr_hkat_krir_kngk", DbType:="Money")>  _
		Public Property Ksdr_hkat_krir_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Ksdr_hkat_krir_kngk
			End Get
			Set
				If (Me._Ksdr_hkat_krir_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksdr_hkat_krir_kngk = value
					Me.SendPropertyChanged("Ksdr_hkat_krir_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="krir1_kngk", Storage:="_Krir1_kngk", DbType:="Money")>  _
		Public Property Krir1_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Krir1_kngk
			End Get
			Set
				If (Me._Krir1_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Krir1_kngk = value
					Me.SendPropertyChanged("Krir1_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="krir2_kngk", Storage:="_Krir2_kngk", DbType:="Money")>  _
		Public Property Krir2_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Krir2_kngk
			End Get
			Set
				If (Me._Krir2_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Krir2_kngk = value
					Me.SendPropertyChanged("Krir2_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="aoir_shnkok_koj_kngk", Storage:="_Aoir_shnkok_koj_kngk", DbType:="Money")>  _
		Public Property Aoir_shnkok_koj_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Aoir_shnkok_koj_kngk
			End Get
			Set
				If (Me._Aoir_shnkok_koj_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Aoir_shnkok_koj_kngk = value
					Me.SendPropertyChanged("Aoir_shnkok_koj_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' NChar(3) is fixed length, so a shorter code comes back padded with spaces. "12" saved
		''' reads back as "12 ", which the ordinal check in the setter treats as different from
		''' "12".
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk1_cd", Storage:="_Kmk1_cd", DbType:="NChar(3)")>  _
		Public Property Kmk1_cd() As String
			Get
				Return Me._Kmk1_cd
			End Get
			Set
				' Empty values differ three ways here: Nothing, "", and the three spaces an
				' NChar(3) column returns after "" is saved. Each pair counts as a change, so
				' writing "" back over a loaded "   " marks the object changed.
				If (String.Equals(Me._Kmk1_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk1_cd = value
					Me.SendPropertyChanged("Kmk1_cd")
				End If
			End Set
		End Property
		
		''' <summary>
		''' In a LINQ query sent to the database, comparing this column with "12" matches a stored
		''' "12 ", because SQL ignores trailing spaces when comparing strings. The same comparison
		''' on objects already in memory does not match.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hjkmk1_cd", Storage:="_Hjkmk1_cd", DbType:="NChar(3)")>  _
		Public Property Hjkmk1_cd() As String
			Get
				Return Me._Hjkmk1_cd
			End Get
			Set
				If (String.Equals(Me._Hjkmk1_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Hjkmk1_cd = value
					Me.SendPropertyChanged("Hjkmk1_cd")
				End If
			End Set
		End Property
		
		''' <summary>
		''' The setter accepts a string of any length. The 12-character limit of the column is
		''' enforced only by the database when the row is written, not here.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk1_lvl_mei", Storage:="_Kmk1_lvl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk1_lvl_mei() As String
			Get
				Return Me._Kmk1_lvl_mei
			End Get
			Set
				' The check is case-sensitive. Changing "abc" to "ABC" raises both events and
				' sends an update, even if the column's collation would treat the two as equal.
				If (String.Equals(Me._Kmk1_lvl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk1_lvl_mei = value
					Me.SendPropertyChanged("Kmk1_lvl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk2_cd", Storage:="_Kmk2_cd", DbType:="NChar(3)")>  _
		Public Property Kmk2_cd() As String
			Get
				Return Me._Kmk2_cd
			End Get
			Set
				If (String.Equals(Me._Kmk2_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk2_cd = value
					Me.SendPropertyChanged("Kmk2_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hjkmk2_cd", Storage:="_Hjkmk2_cd", DbType:="NChar(3)")>  _
		Public Property Hjkmk2_cd() As String
			Get
				Return Me._Hjkmk2_cd
			End Get
			Set
				If (String.Equals(Me._Hjkmk2_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Hjkmk2_cd = value
					Me.SendPropertyChanged("Hjkmk2_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk2_lvl_mei", Storage:="_Kmk2_lvl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk2_lvl_mei() As String
			Get
				Return Me._Kmk2_lvl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk2_lvl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk2_lvl_mei = value
					Me.SendPropertyChanged("Kmk2_lvl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk3_cd", Storage:="_Kmk3_cd", DbType:="NChar(3)")>  _
		Public Property Kmk3_cd() As String
			Get
				Return Me._Kmk3_cd
			End Get
			Set
				If (String.Equals(Me._Kmk3_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk3_cd = value
					Me.SendPropertyChanged("Kmk3_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hjkmk3_cd", Storage:="_Hjkmk3_cd", DbType:="NChar(3)")>  _
		Public Property Hjkmk3_cd() As String
			Get
				Return Me._Hjkmk3_cd
			End Get
			Set
				If (String.Equals(Me._Hjkmk3_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Hjkmk3_cd = value
					Me.SendPropertyChanged("Hjkmk3_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk3_lvl_mei", Storage:="_Kmk3_lvl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk3_lvl_mei() As String
			Get
				Return Me._Kmk3_lvl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk3_lvl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk3_lvl_mei = value
					Me.SendPropertyChanged("Kmk3_lvl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk4_cd", Storage:="_Kmk4_cd", DbType:="NChar(3)")>  _
		Public Property Kmk4_cd() As String
			Get
				Return Me._Kmk4_cd
			End Get
			Set
				If (String.Equals(Me._Kmk4_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk4_cd = value
					Me.SendPropertyChanged("Kmk4_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hjkmk4_cd", Storage:="_Hjkmk4_cd", DbType:="NChar(3)")>  _
		Public Property Hjkmk4_cd() As String
			Get
				Return Me._Hjkmk4_cd
			End Get
			Set
				If (String.Equals(Me._Hjkmk4_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Hjkmk4_cd = value
					Me.SendPropertyChanged("Hjkmk4_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk4_lvl_mei", Storage:="_Kmk4_lvl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk4_lvl_mei() As String
			Get
				Return Me._Kmk4_lvl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk4_lvl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk4_lvl_mei = value
					Me.SendPropertyChanged("Kmk4_lvl_mei")
				End If
			End Set
		End Property
		
		''' <summary>
		''' No association attribute in this class links a _cd column to another class. Setting one
		''' loads nothing and checks nothing against other tables; any such check happens only in
		''' the database, if at all.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk5_cd", Storage:="_Kmk5_cd", DbType:="NChar(3)")>  _
		Public Property Kmk5_cd() As String
			Get
				Return Me._Kmk5_cd
			End Get
			Set
				If (String.Equals(Me._Kmk5_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk5_cd = value
					Me.SendPropertyChanged("Kmk5_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hjkmk5_cd", Storage:="_Hjkmk5_cd", DbType:="NChar(3)")>  _
		Public Property Hjkmk5_cd() As String
			Get
				Return Me._Hjkmk5_cd
			End Get
			Set
				If (String.Equals(Me._Hjkmk5_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Hjkmk5_cd = value
					Me.SendPropertyChanged("Hjkmk5_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk5_lvl_mei", Storage:="_Kmk5_lvl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk5_lvl_mei() As String
			Get
				Return Me._Kmk5_lvl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk5_lvl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk5_lvl_mei = value
					Me.SendPropertyChanged("Kmk5_lvl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk6_cd", Storage:="_Kmk6_cd", DbType:="NChar(3)")>  _
		Public Property Kmk6_cd() As String
			Get
				Return Me._Kmk6_cd
			End Get
			Set
				If (String.Equals(Me._Kmk6_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk6_cd = value
					Me.SendPropertyChanged("Kmk6_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hjkmk6_cd", Storage:="_Hjkmk6_cd", DbType:="NChar(3)")>  _
		Public Property Hjkmk6_cd() As String
			Get
				Return Me._Hjkmk6_cd
			End Get
			Set
				If (String.Equals(Me._Hjkmk6_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Hjkmk6_cd = value
					Me.SendPropertyChanged("Hjkmk6_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk6_lvl_mei", Storage:="_Kmk6_lvl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk6_lvl_mei() As String
			Get
				Return Me._Kmk6_lvl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk6_lvl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk6_lvl_mei = value
					Me.SendPropertyChanged("Kmk6_lvl_mei")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Setting this column changes no other property. The Hjkmk_krmd1_cd and Kmk_krmd1_lvl_mei
		''' columns beside it keep their values, and so do the numbered groups above.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk_krmd1_cd", Storage:="_Kmk_krmd1_cd", DbType:="NChar(3)")>  _
		Public Property Kmk_krmd1_cd() As String
			Get
				Return Me._Kmk_krmd1_cd
			End Get
			Set
				If (String.Equals(Me._Kmk_krmd1_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk_krmd1_cd = value
					Me.SendPropertyChanged("Kmk_krmd1_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hjkmk_krmd1_cd", Storage:="_Hjkmk_krmd1_cd", DbType:="NChar(3)")>  _
		Public Property Hjkmk_krmd1_cd() As String
			Get
				Return Me._Hjkmk_krmd1_cd
			End Get
			Set
				If (String.Equals(Me._Hjkmk_krmd1_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Hjkmk_krmd1_cd = value
					Me.SendPropertyChanged("Hjkmk_krmd1_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk_krmd1_lvl_mei", Storage:="_Kmk_krmd1_lvl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk_krmd1_lvl_mei() As String
			Get
				Return Me._Kmk_krmd1_lvl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk_krmd1_lvl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk_krmd1_lvl_mei = value
					Me.SendPropertyChanged("Kmk_krmd1_lvl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk_krmd2_cd", Storage:="_Kmk_krmd2_cd", DbType:="NChar(3)")>  _
		Public Property Kmk_krmd2_cd() As String
			Get
				Return Me._Kmk_krmd2_cd
			End Get
			Set
				If (String.Equals(Me._Kmk_krmd2_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk_krmd2_cd = value
					Me.SendPropertyChanged("Kmk_krmd2_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hjkmk_krmd2_cd", Storage:="_Hjkmk_krmd2_cd", DbType:="NChar(3)")>  _
		Public Property Hjkmk_krmd2_cd() As String
			Get
				Return Me._Hjkmk_krmd2_cd
			End Get
			Set
				If (String.Equals(Me._Hjkmk_krmd2_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Hjkmk_krmd2_cd = value
					Me.SendPropertyChanged("Hjkmk_krmd2_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk_krmd2_lvl_mei", Storage:="_Kmk_krmd2_lvl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk_krmd2_lvl_mei() As String
			Get
				Return Me._Kmk_krmd2_lvl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk_krmd2_lvl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk_krmd2_lvl_mei = value
					Me.SendPropertyChanged("Kmk_krmd2_lvl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk_krir1_cd", Storage:="_Kmk_krir1_cd", DbType:="NChar(3)")>  _
		Public Property Kmk_krir1_cd() As String
			Get
				Return Me._Kmk_krir1_cd
			End Get
			Set
				If (String.Equals(Me._Kmk_krir1_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk_krir1_cd = value
					Me.SendPropertyChanged("Kmk_krir1_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hjkmk_krir1_cd", Storage:="_Hjkmk_krir1_cd", DbType:="NChar(3)")>  _
		Public Property Hjkmk_krir1_cd() As String
			Get
				Return Me._Hjkmk_krir1_cd
			End Get
			Set
				If (String.Equals(Me._Hjkmk_krir1_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Hjkmk_krir1_cd = value
					Me.SendPropertyChanged("Hjkmk_krir1_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk_krir1_lvl_mei", Storage:="_Kmk_krir1_lvl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk_krir1_lvl_mei() As String
			Get
				Return Me._Kmk_krir1_lvl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk_krir1_lvl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk_krir1_lvl_mei = value
					Me.SendPropertyChanged("Kmk_krir1_lvl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk_krir2_cd", Storage:="_Kmk_krir2_cd", DbType:="NChar(3)")>  _
		Public Property Kmk_krir2_cd() As String
			Get
				Return Me._Kmk_krir2_cd
			End Get
			Set
				If (String.Equals(Me._Kmk_krir2_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk_krir2_cd = value
					Me.SendPropertyChanged("Kmk_krir2_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hjkmk_krir2_cd", Storage:="_Hjkmk_krir2_cd", DbType:="NChar(3)")>  _
		Public Property Hjkmk_krir2_cd() As String
			Get
				Return Me._Hjkmk_krir2_cd
			End Get
			Set
				If (String.Equals(Me._Hjkmk_krir2_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Hjkmk_krir2_cd = value
					Me.SendPropertyChanged("Hjkmk_krir2_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk_krir2_lvl_mei", Storage:="_Kmk_krir2_lvl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk_krir2_lvl_mei() As String
			Get
				Return Me._Kmk_krir2_lvl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk_krir2_lvl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk_krir2_lvl_mei = value
					Me.SendPropertyChanged("Kmk_krir2_lvl_mei")
				End If
			End Set
		End Property
		
		''' <summary>
		''' A value over 30 characters is held in memory without error and fails only at
		''' SubmitChanges. When SubmitChanges starts its own transaction, that failure rolls back
		''' every insert, update and delete of the same call, not just this row.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jush_mei", Storage:="_Jush_mei", DbType:="NVarChar(30)")>  _
		Public Property Jush_mei() As String
			Get
				Return Me._Jush_mei
			End Get
			Set
				If (String.Equals(Me._Jush_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Jush_mei = value
					Me.SendPropertyChanged("Jush_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgysh_shzi_mei", Storage:="_Jgysh_shzi_mei", DbType:="NVarChar(30)")>  _
		Public Property Jgysh_shzi_mei() As String
			Get
				Return Me._Jgysh_shzi_mei
			End Get
			Set
				If (String.Equals(Me._Jgysh_shzi_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Jgysh_shzi_mei = value
					Me.SendPropertyChanged("Jgysh_shzi_mei")
				End If
			End Set
		End Property
		
		''' <summary>
		''' The limit counts UTF-16 code units, as String.Length does. Twelve characters that
		''' include one outside the Basic Multilingual Plane have a Length of 13 and exceed this
		''' column.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gysh_mei", Storage:="_Gysh_mei", DbType:="NVarChar(12)")>  _
		Public Property Gysh_mei() As String
			Get
				Return Me._Gysh_mei
			End Get
			Set
				If (String.Equals(Me._Gysh_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Gysh_mei = value
					Me.SendPropertyChanged("Gysh_mei")
				End If
			End Set
		End Property
		
		''' <summary>
		''' At 60 characters this is the longest text column in the class; the setter still does no
		''' length check.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="meish_mei", Storage:="_Meish_mei", DbType:="NVarChar(60)")>  _
		Public Property Meish_mei() As String
			Get
				Return Me._Meish_mei
			End Get
			Set
				If (String.Equals(Me._Meish_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Meish_mei = value
					Me.SendPropertyChanged("Meish_mei")
				End If
			End Set
		End Property
		
		''' <summary>
		''' NVarChar does not pad. "ab" saved here reads back as "ab", unlike the NChar code
		''' columns, so a reloaded value compares equal to what was set.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shme_kana", Storage:="_Shme_kana", DbType:="NVarChar(24)")>  _
		Public Property Shme_kana() As String
			Get
				Return Me._Shme_kana
			End Get
			Set
				If (String.Equals(Me._Shme_kana, value) = false) Then
					Me.SendPropertyChanging
					Me._Shme_kana = value
					Me.SendPropertyChanged("Shme_kana")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shme_mei", Storage:="_Shme_mei", DbType:="NVarChar(12)")>  _
		Public Property Shme_mei() As String
			Get
				Return Me._Shme_mei
			End Get
			Set
				If (String.Equals(Me._Shme_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Shme_mei = value
					Me.SendPropertyChanged("Shme_mei")
				End If
			End Set
		End Property
		
		''' <summary>
		''' The number is held in three parts of at most 6, 4 and 4 characters. No part is checked
		''' for digits, and the parts are never joined in this class. The two other three-part
		''' numbers below use the same layout.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jtk_tel1_no", Storage:="_Jtk_tel1_no", DbType:="NVarChar(6)")>  _
		Public Property Jtk_tel1_no() As String
			Get
				Return Me._Jtk_tel1_no
			End Get
			Set
				If (String.Equals(Me._Jtk_tel1_no, value) = false) Then
					Me.SendPropertyChanging
					Me._Jtk_tel1_no = value
					Me.SendPropertyChanged("Jtk_tel1_no")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Leading zeros survive because the part is text: "0123" is stored and read back
		''' unchanged, where a numeric column would give 123.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jtk_tel2_no", Storage:="_Jtk_tel2_no", DbType:="NVarChar(4)")>  _
		Public Property Jtk_tel2_no() As String
			Get
				Return Me._Jtk_tel2_no
			End Get
			Set
				If (String.Equals(Me._Jtk_tel2_no, value) = false) Then
					Me.SendPropertyChanging
					Me._Jtk_tel2_no = value
					Me.SendPropertyChanged("Jtk_tel2_no")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jtk_tel3_no", Storage:="_Jtk_tel3_no", DbType:="NVarChar(4)")>  _
		Public Property Jtk_tel3_no() As String
			Get
				Return Me._Jtk_tel3_no
			End Get
			Set
				If (String.Equals(Me._Jtk_tel3_no, value) = false) Then
					Me.SendPropertyChanging
					Me._Jtk_tel3_no = value
					Me.SendPropertyChanged("Jtk_tel3_no")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Each part is written on its own. A first part of "03" with the other two left Nothing is
		''' accepted and stored as one value and two NULLs.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgysh_tel1_no", Storage:="_Jgysh_tel1_no", DbType:="NVarChar(6)")>  _
		Public Property Jgysh_tel1_no() As String
			Get
				Return Me._Jgysh_tel1_no
			End Get
			Set
				If (String.Equals(Me._Jgysh_tel1_no, value) = false) Then
					Me.SendPropertyChanging
					Me._Jgysh_tel1_no = value
					Me.SendPropertyChanged("Jgysh_tel1_no")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgysh_tel2_no", Storage:="_Jgysh_tel2_no", DbType:="NVarChar(4)")>  _
		Public Property Jgysh_tel2_no() As String
			Get
				Return Me._Jgysh_tel2_no
			End Get
			Set
				If (String.Equals(Me._Jgysh_tel2_no, value) = false) Then
					Me.SendPropertyChanging
					Me._Jgysh_tel2_no = value
					Me.SendPropertyChanged("Jgysh_tel2_no")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgysh_tel3_no", Storage:="_Jgysh_tel3_no", DbType:="NVarChar(4)")>  _
		Public Property Jgysh_tel3_no() As String
			Get
				Return Me._Jgysh_tel3_no
			End Get
			Set
				If (String.Equals(Me._Jgysh_tel3_no, value) = false) Then
					Me.SendPropertyChanging
					Me._Jgysh_tel3_no = value
					Me.SendPropertyChanged("Jgysh_tel3_no")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kany_dnti_mei", Storage:="_Kany_dnti_mei", DbType:="NVarChar(20)")>  _
		Public Property Kany_dnti_mei() As String
			Get
				Return Me._Kany_dnti_mei
			End Get
			Set
				If (String.Equals(Me._Kany_dnti_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kany_dnti_mei = value
					Me.SendPropertyChanged("Kany_dnti_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="zrsh_shzi_mei", Storage:="_Zrsh_shzi_mei", DbType:="NVarChar(24)")>  _
		Public Property Zrsh_shzi_mei() As String
			Get
				Return Me._Zrsh_shzi_mei
			End Get
			Set
				If (String.Equals(Me._Zrsh_shzi_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Zrsh_shzi_mei = value
					Me.SendPropertyChanged("Zrsh_shzi_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="zrsh_shme_mei", Storage:="_Zrsh_shme_mei", DbType:="NVarChar(10)")>  _
		Public Property Zrsh_shme_mei() As String
			Get
				Return Me._Zrsh_shme_mei
			End Get
			Set
				If (String.Equals(Me._Zrsh_shme_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Zrsh_shme_mei = value
					Me.SendPropertyChanged("Zrsh_shme_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="zrsh_tel1_no", Storage:="_Zrsh_tel1_no", DbType:="NVarChar(6)")>  _
		Public Property Zrsh_tel1_no() As String
			Get
				Return Me._Zrsh_tel1_no
			End Get
			Set
				If (String.Equals(Me._Zrsh_tel1_no, value) = false) Then
					Me.SendPropertyChanging
					Me._Zrsh_tel1_no = value
					Me.SendPropertyChanged("Zrsh_tel1_no")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="zrsh_tel2_no", Storage:="_Zrsh_tel2_no", DbType:="NVarChar(4)")>  _
		Public Property Zrsh_tel2_no() As String
			Get
				Return Me._Zrsh_tel2_no
			End Get
			Set
				If (String.Equals(Me._Zrsh_tel2_no, value) = false) Then
					Me.SendPropertyChanging
					Me._Zrsh_tel2_no = value
					Me.SendPropertyChanged("Zrsh_tel2_no")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="zrsh_tel3_no", Storage:="_Zrsh_tel3_no", DbType:="NVarChar(4)")>  _
		Public Property Zrsh_tel3_no() As String
			Get
				Return Me._Zrsh_tel3_no
			End Get
			Set
				If (String.Equals(Me._Zrsh_tel3_no, value) = false) Then
					Me.SendPropertyChanging
					Me._Zrsh_tel3_no = value
					Me.SendPropertyChanged("Zrsh_tel3_no")
				End If
			End Set
		End Property
		
		''' <summary>
		''' This is stored as text of up to 8 characters, so leading zeros survive and no numeric
		''' check is made.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nzsh_no", Storage:="_Nzsh_no", DbType:="NVarChar(8)")>  _
		Public Property Nzsh_no() As String
			Get
				' Ordering by this text column is by characters, not by number, so "10" sorts
				' before "9". Values of equal width with leading zeros, such as "00000009", sort
				' in numeric order.
				Return Me._Nzsh_no
			End Get
			Set
				' Clearing with "" stores an empty string, while clearing with Nothing stores
				' NULL. A SQL test IS NULL finds only the second, and a comparison with an empty
				' string finds only the first.
				If (String.Equals(Me._Nzsh_no, value) = false) Then
					Me.SendPropertyChanging
					Me._Nzsh_no = value
					Me.SendPropertyChanged("Nzsh_no")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Like every amount here, this is stored as given. The class computes none of its amounts
		''' from the others, so changing one amount leaves the rest as they were.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="uraggnk_shoki_kngk", Storage:="_Uraggnk_shoki_kngk", DbType:="Money")>  _
		Public Property Uraggnk_shoki_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Uraggnk_shoki_kngk
			End Get
			Set
				If (Me._Uraggnk_shoki_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Uraggnk_shoki_kngk = value
					Me.SendPropertyChanged("Uraggnk_shoki_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="uraggnk_sshhk_gnk_kngk", Storage:="_Uraggnk_sshhk_gnk_kngk", DbType:="Money")>  _
		Public Property Uraggnk_sshhk_gnk_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Uraggnk_sshhk_gnk_kngk
			End Get
			Set
				If (Me._Uraggnk_sshhk_gnk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Uraggnk_sshhk_gnk_kngk = value
					Me.SendPropertyChanged("Uraggnk_sshhk_gnk_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="urag_sshhk_kngk", Storage:="_Urag_sshhk_kngk", DbType:="Money")>  _
		Public Property Urag_sshhk_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Urag_sshhk_kngk
			End Get
			Set
				' Assigning the same amount again finds Equals True and returns without events.
				' Repeated writes of an unchanged value leave a tracked object unmodified.
				If (Me._Urag_sshhk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Urag_sshhk_kngk = value
					Me.SendPropertyChanged("Urag_sshhk_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="keh_kei_kngk", Storage:="_Keh_kei_kngk", DbType:="Money")>  _
		Public Property Keh_kei_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Keh_kei_kngk
			End Get
			Set
				If (Me._Keh_kei_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Keh_kei_kngk = value
					Me.SendPropertyChanged("Keh_kei_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="urag_keh_sshhk_kngk", Storage:="_Urag_keh_sshhk_kngk", DbType:="Money")>  _
		Public Property Urag_keh_sshhk_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Urag_keh_sshhk_kngk
			End Get
			Set
				If (Me._Urag_keh_sshhk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Urag_keh_sshhk_kngk = value
					Me.SendPropertyChanged("Urag_keh_sshhk_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="krmd_kei_kngk", Storage:="_Krmd_kei_kngk", DbType:="Money")>  _
		Public Property Krmd_kei_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Krmd_kei_kngk
			End Get
			Set
				If (Me._Krmd_kei_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Krmd_kei_kngk = value
					Me.SendPropertyChanged("Krmd_kei_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="krir_kei_kngk", Storage:="_Krir_kei_kngk", DbType:="Money")>  _
		Public Property Krir_kei_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Krir_kei_kngk
			End Get
			Set
				If (Me._Krir_kei_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Krir_kei_kngk = value
					Me.SendPropertyChanged("Krir_kei_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="aoir_shnkok_koj_mae_shotk_kngk", Storage:="_Aoir_shnkok_koj_mae_shotk_kngk", DbType:="Money")>  _
		Public Property Aoir_shnkok_koj_mae_shotk_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Aoir_shnkok_koj_mae_shotk_kngk
			End Get
			Set
				If (Me._Aoir_shnkok_koj_mae_shotk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Aoir_shnkok_koj_mae_shotk_kngk = value
					Me.SendPropertyChanged("Aoir_shnkok_koj_mae_shotk_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shotk_kngk", Storage:="_Shotk_kngk", DbType:="Money")>  _
		Public Property Shotk_kngk() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._Shotk_kngk
			End Get
			Set
				If (Me._Shotk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Shotk_kngk = value
					Me.SendPropertyChanged("Shotk_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="zmsh_use_ran_mei", Storage:="_Zmsh_use_ran_mei", DbType:="NVarChar(30)")>  _
		Public Property Zmsh_use_ran_mei() As String
			Get
				Return Me._Zmsh_use_ran_mei
			End Get
			Set
				If (String.Equals(Me._Zmsh_use_ran_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Zmsh_use_ran_mei = value
					Me.SendPropertyChanged("Zmsh_use_ran_mei")
				End If
			End Set
		End Property
		
		''' <summary>
		''' This limit is 3 characters, against 30 for Shtk_ksn_tkri2_mei below. Text copied from
		''' that column can exceed this one.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shtk_ksn_tkri1_mei", Storage:="_Shtk_ksn_tkri1_mei", DbType:="NVarChar(3)")>  _
		Public Property Shtk_ksn_tkri1_mei() As String
			Get
				Return Me._Shtk_ksn_tkri1_mei
			End Get
			Set
				If (String.Equals(Me._Shtk_ksn_tkri1_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Shtk_ksn_tkri1_mei = value
					Me.SendPropertyChanged("Shtk_ksn_tkri1_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shtk_ksn_tkri2_mei", Storage:="_Shtk_ksn_tkri2_mei", DbType:="NVarChar(30)")>  _
		Public Property Shtk_ksn_tkri2_mei() As String
			Get
				Return Me._Shtk_ksn_tkri2_mei
			End Get
			Set
				If (String.Equals(Me._Shtk_ksn_tkri2_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Shtk_ksn_tkri2_mei = value
					Me.SendPropertyChanged("Shtk_ksn_tkri2_mei")
				End If
			End Set
		End Property
		
		''' <summary>
		''' This is the only column marked UpdateCheck.Never. On SubmitChanges, every other mapped
		''' column keeps the default check and is compared with the value first read. A row changed
		''' elsewhere in any of those columns therefore raises a ChangeConflictException, but a
		''' change to this column alone does not. SQL datetime stores time in steps of about 3 ms,
		''' so a Date set to 10:00:00.001 reads back as 10:00:00.000.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
		Public Property Sishksn_date() As Global.System.Nullable(Of Date)
			Get
				' The datetime column carries no time zone, so a value read back has Kind
				' Unspecified. A Local or Utc Date set here keeps its clock time but not its Kind
				' after a round trip.
				Return Me._Sishksn_date
			End Get
			Set
				' DateTime equality compares ticks and ignores Kind. Setting the same clock time
				' with a different Kind raises no events and leaves the entity unmodified.
				If (Me._Sishksn_date.Equals(value) = false) Then
					' With UpdateCheck.Never, this column is left out of the WHERE clause of an
					' update, but a changed value is still included in the SET list and written.
					Me.SendPropertyChanging
					Me._Sishksn_date = value
					' The events are raised exactly as for the other properties. The Never setting
					' affects only how SubmitChanges checks for conflicts, not change tracking.
					Me.SendPropertyChanged("Sishksn_date")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Unlike Sishksn_date, this column keeps the default update check. A differing stored
		''' value here raises a conflict on submit.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>  _
		Public Property Sishksnusr_mei() As String
			Get
				Return Me._Sishksnusr_mei
			End Get
			Set
				' Compared ordinally like every string here, so a value that differs only in case
				' or in trailing spaces counts as a change and is sent on submit.
				If (String.Equals(Me._Sishksnusr_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Sishksnusr_mei = value
					Me.SendPropertyChanged("Sishksnusr_mei")
				End If
			End Set
		End Property
		
		''' <summary>
		''' LINQ to SQL subscribes to this event when an object is attached; see
		''' SendPropertyChanging for why it must fire before each assignment.
		''' </summary>
		Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
		
		''' <summary>
		''' Raised after each real change, carrying the property name. The tracker's copy of old
		''' values depends on PropertyChanging; this event informs listeners such as data bindings.
		''' </summary>
		Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		''' <summary>
		''' This is overridable. An override that does not call this base method hides every change
		''' from LINQ to SQL, and SubmitChanges then writes nothing for that object.
		''' </summary>
		Protected Overridable Sub SendPropertyChanging()
			' Events are raised only when at least one handler is attached; with none, a setter
			' just assigns.
			If ((Me.PropertyChangingEvent Is Nothing)  _
						= false) Then
				' This always passes the shared empty-name args, never the name of the member
				' being set.
				RaiseEvent PropertyChanging(Me, Global.Cylelix.BRA.Common.Common.T101_ksn1ipn.emptyChangingEventArgs)
			End If
		End Sub
		
		''' <summary>
		''' The name passed is the property name, not the column name: "Urag_kngk" rather than
		''' "urag_kngk". Bindings match it exactly, so renaming a property means updating its string
		''' in the setter as well.
		''' </summary>
		Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
			' PropertyChangedEvent is the hidden delegate field VB declares for the
			' PropertyChanged event. It is Nothing until a handler is added, so with no listener
			' the args object is never created.
			If ((Me.PropertyChangedEvent Is Nothing)  _
						= false) Then
				' Unlike PropertyChanging, a new args object is created on each call so that it
				' can carry the name.
				RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
End Namespace
