Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System


Namespace Common
''' <summary>
''' LINQ to SQL entity for one row of the table T201_snkb2; the Table attribute gives no name, so
''' the class name is used. The primary key is the pair Kaik_nend and Jgynusi_mei. No column is
''' marked IsVersion, so on update and delete LINQ to SQL puts the original value of every column
''' whose UpdateCheck is left at its default into the WHERE clause. If anyone else has changed one
''' of those columns since the row was read, SubmitChanges raises ChangeConflictException. Every
''' property follows one pattern: compare, raise PropertyChanging, write the field, raise
''' PropertyChanged. No setter validates, rounds or trims its value, and no setter touches another
''' field, so amounts and flags that belong together stay consistent only through the code that
''' assigns them.
''' </summary>
<Table()>  _
Public Class T201_snkb2
    Implements INotifyPropertyChanging, INotifyPropertyChanged
		
	''' <summary>
	''' Each Column attribute names one of these fields as its Storage, so LINQ to SQL writes the
	''' field directly when it loads a row. Loading therefore raises no change events and is not
	''' counted as an edit. Storage is a plain string, so renaming a field without updating it
	''' breaks the mapping at run time, not at compile time.
	''' </summary>
	Private _Kaik_nend As Integer
	
	''' <summary>
	''' Starts as Nothing on a new object, yet the column is NOT NULL and half of the key. It has to
	''' be assigned before SubmitChanges writes the row. Otherwise the INSERT is rejected by the
	''' database, not by this class.
	''' </summary>
	Private _Jgynusi_mei As String
	
	''' <summary>
	''' Also starts as Nothing while its column is NOT NULL, so an inserted object that leaves
	''' Kaik_nend_wrk unset is rejected when changes are submitted.
	''' </summary>
	Private _Kaik_nend_wrk As String
	
	''' <summary>
	''' Holds the value exactly as loaded or assigned. After a load it includes the padding spaces
	''' of its fixed-width column, so any trimming is left to the code that reads it.
	''' </summary>
	Private _Seir_no As String
	
	Private _Jush_mei As String
	
	Private _Meish_mei As String
	
	Private _Shme_kana As String
	
	Private _Shme_mei As String
	
	Private _Tel_no As String
	
	''' <summary>
	''' _Gk_gnsn_kngk is the first of the Nullable(Of Decimal) fields, and an empty value stands for
	''' NULL in the row. Reading .Value while it is empty throws InvalidOperationException, while
	''' GetValueOrDefault returns 0. Code that treats NULL and 0 alike should read these fields
	''' through GetValueOrDefault rather than through .Value.
	''' </summary>
	Private _Gk_gnsn_kngk As System.Nullable(Of Decimal)
	
	Private _Gk_snjsh_kyy_kngk As System.Nullable(Of Decimal)
	
	Private _Tkri_tkyo_jobn_mei As String
	
	Private _Sngi_gnin_mei As String
	
	Private _Sngi_hsse_date As System.Nullable(Of Date)
	
	Private _Sngi_ssn_shri_mei As String
	
	Private _Sngi_kngk As System.Nullable(Of Decimal)
	
	Private _Ztssnkoj_htn_kngk As System.Nullable(Of Decimal)
	
	Private _Saigi_knrn_shsts_kngk As System.Nullable(Of Decimal)
	
	Private _Shhri_iry_kngk As System.Nullable(Of Decimal)
	
	Private _Iryhkoj_htn_kngk As System.Nullable(Of Decimal)
	
	''' <summary>
	''' From here the fields run in groups of a String followed by two Nullable(Of Decimal) values.
	''' There are three groups for Shkihkn and three more for Kysi, and nothing but the shared
	''' prefix ties a name to its two amounts.
	''' </summary>
	Private _Shkihkn1_shri_mei As String
	
	Private _Shkihkn1_shhri_kngk As System.Nullable(Of Decimal)
	
	Private _Shkihkn1_nnchigi_kngk As System.Nullable(Of Decimal)
	
	Private _Shkihkn2_shri_mei As String
	
	Private _Shkihkn2_shhri_kngk As System.Nullable(Of Decimal)
	
	Private _Shkihkn2_nnchigi_kngk As System.Nullable(Of Decimal)
	
	Private _Shkihkn3_shri_mei As String
	
	Private _Shkihkn3_shhri_kngk As System.Nullable(Of Decimal)
	
	Private _Shkihkn3_nnchigi_kngk As System.Nullable(Of Decimal)
	
	Private _Gk_shkihkn_shhri_kngk As System.Nullable(Of Decimal)
	
	Private _Kysi1_kkkn_mei As String
	
	Private _Kysi1_shhri_kngk As System.Nullable(Of Decimal)
	
	Private _Kysi1_nnchigi_kngk As System.Nullable(Of Decimal)
	
	Private _Kysi2_kkkn_mei As String
	
	Private _Kysi2_shhri_kngk As System.Nullable(Of Decimal)
	
	Private _Kysi2_nnchigi_kngk As System.Nullable(Of Decimal)
	
	Private _Kysi3_kkkn_mei As String
	
	Private _Kysi3_shhri_kngk As System.Nullable(Of Decimal)
	
	Private _Kysi3_nnchigi_kngk As System.Nullable(Of Decimal)
	
	Private _Gk_kysi_shhri_kngk As System.Nullable(Of Decimal)
	
	''' <summary>
	''' From here to _Qchkhkn_nnchigi_kngk the fields come in pairs: a Gk_ field followed by the
	''' matching _nnchigi_ field. Each half is its own nullable value, so one can be empty while the
	''' other holds an amount.
	''' </summary>
	Private _Gk_shn_ippnhkn_kngk As System.Nullable(Of Decimal)
	
	Private _Shn_ippnhkn_nnchigi_kngk As System.Nullable(Of Decimal)
	
	Private _Gk_ippnhkn_kngk As System.Nullable(Of Decimal)
	
	Private _Ippnhkn_nnchigi_kngk As System.Nullable(Of Decimal)
	
	Private _Gk_shn_kjnnnkn_kngk As System.Nullable(Of Decimal)
	
	Private _Shn_kjnnnkn_nnchigi_kngk As System.Nullable(Of Decimal)
	
	Private _Gk_kjnnnkn_kngk As System.Nullable(Of Decimal)
	
	Private _Kjnnnkn_nnchigi_kngk As System.Nullable(Of Decimal)
	
	Private _Gk_kighkn_kngk As System.Nullable(Of Decimal)
	
	Private _Kighkn_nnchigi_kngk As System.Nullable(Of Decimal)
	
	Private _Gk_jshnhkn_kngk As System.Nullable(Of Decimal)
	
	Private _Jshnhkn_nnchigi_kngk As System.Nullable(Of Decimal)
	
	Private _Gk_qchkhkn_kngk As System.Nullable(Of Decimal)
	
	Private _Qchkhkn_nnchigi_kngk As System.Nullable(Of Decimal)
	
	Private _Kfsk_shozi_meish_mei As String
	
	Private _Kfkn_kngk As System.Nullable(Of Decimal)
	
	Private _Snsi_kfkn_kngk As System.Nullable(Of Decimal)
	
	''' <summary>
	''' _Kaf_koj_kngk is the first of the Nullable(Of Boolean) fields. In a VB If statement an empty
	''' value counts as False, so "If x Then" cannot tell NULL from False. Test HasValue first
	''' wherever that difference matters.
	''' </summary>
	Private _Kaf_koj_kngk As System.Nullable(Of Boolean)
	
	Private _Kaf_koj_sibts_flg As System.Nullable(Of Boolean)
	
	Private _Kaf_koj_sesfme_flg As System.Nullable(Of Boolean)
	
	Private _Kaf_koj_rkn_flg As System.Nullable(Of Boolean)
	
	Private _Kaf_koj_mkkn_flg As System.Nullable(Of Boolean)
	
	Private _Htroy_koj_flg As System.Nullable(Of Boolean)
	
	Private _Knrogkse_koj_kngk As System.Nullable(Of Boolean)
	
	Private _Knrogkse_schl_mei As String
	
	Private _Knrogkse_koj_nnchigi_snshgksi_flg As System.Nullable(Of Boolean)
	
	Private _Shgish_flg As System.Nullable(Of Boolean)
	
	Private _Shgish_tkbt_flg As System.Nullable(Of Boolean)
	
	Private _Shgish_shme_mei As String
	
	Private _Shgish_shme2_mei As String
	
	Private _Shgish_othe_su_mei As String
	
	Private _Shgish_tkbt_chk1_flg As System.Nullable(Of Boolean)
	
	Private _Shgish_tkbt_chk2_flg As System.Nullable(Of Boolean)
	
	Private _Higush_shme_mei As String
	
	''' <summary>
	''' An empty Nullable(Of Byte) is NULL in the TinyInt column and is distinct from 0. Code that
	''' reads it should decide on purpose which of the two it treats as unset.
	''' </summary>
	Private _Higush_birth_gngo_kbn As System.Nullable(Of Byte)
	
	Private _Higush_birth_date As System.Nullable(Of Date)
	
	Private _Higush_shgish_flg As System.Nullable(Of Boolean)
	
	Private _Higush_shgish_tkbt_flg As System.Nullable(Of Boolean)
	
	Private _Higush_koj_kngk As System.Nullable(Of Boolean)
	
	Private _Higush_tkbts_koj_kngk As System.Nullable(Of Boolean)
	
	Private _Higush_kokugai_kyoju_flg As System.Nullable(Of Boolean)
	
	Private _Higush_nencho_flg As System.Nullable(Of Boolean)
	
	Private _Higush_jutk_flg As System.Nullable(Of Boolean)
	
	Private _Higush_jumnze_douitsu_flg As System.Nullable(Of Boolean)
	
	Private _Higush_jumnze_bekkyo_flg As System.Nullable(Of Boolean)
	
	Private _Higush_jumnze_other_chosei_flg As System.Nullable(Of Boolean)
	
	Private _Higush_other_kbn As System.Nullable(Of Byte)
	
	Private _Gk_fyo_koj_kngk As System.Nullable(Of Decimal)
	
	Private _Tkti_hito_kbsk_jotshtk_snkk_fuyo_kbn As System.Nullable(Of Boolean)
	
	Private _Jumnze_tkbts_chsh_kngk As System.Nullable(Of Boolean)
	
	Private _Jumnze_fts_chsh_kngk As System.Nullable(Of Boolean)
	
	Private _Douitsu_koujo_haigusha_name As String
	
	Private _Douitsu_koujo_haigusha_birth_date As System.Nullable(Of Date)
	
	Private _Douitsu_koujo_haigusha_bekkyo_address As String
	
	Private _Bky_koj_shme_mei As String
	
	Private _Bky_koj_jush_mei As String
	
	Private _Bky_koj_kkgi_kyj As System.Nullable(Of Boolean)
	
	Private _Kojtish_higush_shme_mei As String
	
	Private _Kojtish_higush_kyyo_kngk As System.Nullable(Of Decimal)
	
	Private _Hito_jumnze_tkri_kngk As System.Nullable(Of Decimal)
	
	Private _Hkyjush_tkri_kngk As System.Nullable(Of Decimal)
	
	Private _Hito_wrgk_koj_kngk As System.Nullable(Of Decimal)
	
	Private _Kbsk_jotshtk_wrgk_koj_kngk As System.Nullable(Of Decimal)
	
	Private _Kfkn_zegk_koj_tdfkn_kngk As System.Nullable(Of Decimal)
	
	Private _Kfkn_zegk_koj_nssk_kngk As System.Nullable(Of Decimal)
	
	Private _Kfkn_jor_stei_tdfkn_kngk As System.Nullable(Of Decimal)
	
	Private _Kfkn_jor_stei_shchsn_kngk As System.Nullable(Of Decimal)
	
	Private _Tishkshtk_ar_shnzk_shmi As String
	
	Private _Tishkshtk_ar_shnzk_tsdkgr As String
	
	Private _Tishkshtk_ar_shnzk_birth_gngo_kbn As System.Nullable(Of Byte)
	
	Private _Tishkshtk_ar_shnzk_birth_date As System.Nullable(Of Date)
	
	Private _Tishkshtk_igi_shtk_kngk As System.Nullable(Of Decimal)
	
	Private _Tishkshtk_ar_shnzk_shgish_flg As System.Nullable(Of Boolean)
	
	Private _Tishkshtk_ar_shnzk_shgish_tkbt_flg As System.Nullable(Of Boolean)
	
	Private _Tishkshtk_ar_shnzk_snt_chsi_flg As System.Nullable(Of Boolean)
	
	Private _Tishkshtk_ar_shnzk_kf_flg As System.Nullable(Of Boolean)
	
	Private _Tishkshtk_ar_shnzk_htroy_flg As System.Nullable(Of Boolean)
	
	''' <summary>
	''' Apart from the key, this is the one integer field. Unlike _Kaik_nend it can be empty, so it
	''' starts with no value instead of 0.
	''' </summary>
	Private _Hkze_shtk_no As System.Nullable(Of Integer)
	
	Private _Hkze_shtk_kngk As System.Nullable(Of Decimal)
	
	Private _Snektssn_tkrimae_fdsn_shtk_kngk As System.Nullable(Of Decimal)
	
	Private _Fdsn_shtk_sshk_aoir_koj_kngk As System.Nullable(Of Decimal)
	
	Private _Jtyssn_jot_snshts_kngk As System.Nullable(Of Decimal)
	
	Private _Zennnch_jgy_str_flg As System.Nullable(Of Boolean)
	
	Private _Zennnch_jgy_end_flg As System.Nullable(Of Boolean)
	
	Private _Str_end_date As System.Nullable(Of Date)
	
	Private _Othe_tdfkn_jmsh_flg As System.Nullable(Of Boolean)
	
	Private _Hito_wrgk_kngk As System.Nullable(Of Decimal)
	
	Private _Kbsk_jot_wrgk_kngk As System.Nullable(Of Decimal)
	
	''' <summary>
	''' _Sishksn_date and _Sishksnusr_mei are the last two mapped fields. Like the rest, they are
	''' filled by LINQ to SQL through Storage on load and by the setters afterwards.
	''' </summary>
	Private _Sishksn_date As System.Nullable(Of Date)
	
	Private _Sishksnusr_mei As String
	
	''' <summary>
	''' One shared instance with an empty name serves every PropertyChanging call. The change
	''' tracker only needs to know that the object is about to change, so it can copy the original
	''' values, and it does not read the name. Listeners therefore cannot tell from this event which
	''' property is changing and must wait for PropertyChanged. Sharing is sound because the
	''' arguments cannot be altered after construction, and it saves an allocation on each set.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Leaves every field at its default: Kaik_nend is 0, strings are Nothing, and every Nullable
	''' field has no value. Nothing is raised here. An object built this way is not tracked until it
	''' is attached to a DataContext or passed to InsertOnSubmit, so assignments made before that
	''' are not recorded as edits of an existing row.
	''' </summary>
	Public Sub New()
		' Only Object's constructor runs here. The shared emptyChangingEventArgs field is set by
		' the shared initializer before the first instance is built, so every instance can use it
		' from its first setter call.
		MyBase.New
	End Sub
	
	''' <summary>
	''' First half of the composite key. Once a DataContext tracks the object, LINQ to SQL refuses a
	''' change to a key member and reports it when changes are submitted. A different key means
	''' inserting a new object, not editing this one.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_nend", Storage:="_Kaik_nend", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property Kaik_nend() As Integer
		Get
			' Reading raises no event and records nothing with the change tracker, however often
			' it is called.
			Return Me._Kaik_nend
		End Get
		Set
			' Integer cannot be Nothing, so the plain = comparison is enough here; the Nullable
			' properties below need a null-aware comparison. Assigning the value already held
			' raises no events, so the change tracker sees no edit and sends no UPDATE for it.
			If ((Me._Kaik_nend = value)  _
						= false) Then
				' Must run before the field is written. The change tracker copies the original
				' values when this event fires. Raised after the assignment, it would record the
				' new value as the original, the edit would go unnoticed, and the concurrency
				' check would compare against the wrong value. If a PropertyChanging handler
				' throws, the field keeps its old value.
				Me.SendPropertyChanging
				Me._Kaik_nend = value
				' Raised after the write so handlers read the new value. The string must match the
				' property name exactly; a mistyped or stale literal tells bound controls about a
				' property that did not change. If a handler throws here, the field already holds
				' the new value.
				Me.SendPropertyChanged("Kaik_nend")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Second half of the composite key: at most 24 characters and never NULL in the table. The
	''' setter accepts Nothing and longer strings alike, and either one fails only when the row is
	''' written. The same holds for the length of every NVarChar and NChar column below.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property Jgynusi_mei() As String
		Get
			' Returns the stored reference. Strings are immutable, so a caller holding it cannot
			' alter the key through it; a new key value can arrive only through the setter.
			Return Me._Jgynusi_mei
		End Get
		Set
			' The two-argument String.Equals copes with Nothing on either side and compares
			' ordinally, so case matters. Nothing and an empty string count as different, so
			' assigning an empty string over Nothing raises both events and marks the column as
			' changed.
			If (String.Equals(Me._Jgynusi_mei, value) = false) Then
				Me.SendPropertyChanging
				' The value is stored exactly as given. SQL Server ignores trailing spaces when it
				' compares NVarChar values, so "AB" and "AB " differ here but are the same key in
				' the table. Inserting both under one Kaik_nend ends in a duplicate key error.
				Me._Jgynusi_mei = value
				Me.SendPropertyChanged("Jgynusi_mei")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Fixed length of 2 and NOT NULL. SQL Server pads a shorter value with spaces, so a
	''' one-character value comes back from the database with a trailing space, for example "1"
	''' reads back as "1 ". Comparing that reloaded value with an unpadded one counts as a change.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_nend_wrk", Storage:="_Kaik_nend_wrk", DbType:="NChar(2) NOT NULL", CanBeNull:=false)>  _
	Public Property Kaik_nend_wrk() As String
		Get
			Return Me._Kaik_nend_wrk
		End Get
		Set
			' A write that differs only in padding still produces an UPDATE. Assigning "1" over a
			' loaded "1 " passes this test, both events fire, and the database pads the value back
			' to the text it already held.
			If (String.Equals(Me._Kaik_nend_wrk, value) = false) Then
				Me.SendPropertyChanging
				Me._Kaik_nend_wrk = value
				Me.SendPropertyChanged("Kaik_nend_wrk")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Also fixed length, 8 here, so the same padding applies: a five-character value reads back
	''' with three trailing spaces. Unlike Kaik_nend_wrk, this column allows NULL.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="seir_no", Storage:="_Seir_no", DbType:="NChar(8)")>  _
	Public Property Seir_no() As String
		Get
			Return Me._Seir_no
		End Get
		Set
			' Nothing is stored as NULL, which this column allows. An empty string is stored as
			' eight spaces and reads back that way, so Nothing and "" do not come back as the same
			' value after a round trip.
			If (String.Equals(Me._Seir_no, value) = false) Then
				Me.SendPropertyChanging
				Me._Seir_no = value
				Me.SendPropertyChanged("Seir_no")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The limit of 30 counts UTF-16 code units, which is the same unit String.Length counts.
	''' Checking Length against 30 before assigning therefore matches what the column accepts, even
	''' for characters that take two units.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jush_mei", Storage:="_Jush_mei", DbType:="NVarChar(30)")>  _
	Public Property Jush_mei() As String
		Get
			Return Me._Jush_mei
		End Get
		Set
			' Nothing is trimmed, so leading or trailing spaces in an assigned value count toward
			' the 30 characters. They also make the value differ from one that is otherwise equal,
			' which marks the column as changed.
			If (String.Equals(Me._Jush_mei, value) = false) Then
				Me.SendPropertyChanging
				Me._Jush_mei = value
				Me.SendPropertyChanged("Jush_mei")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Allows 60 characters, twice Jush_mei's 30. A value copied from here into Jush_mei or into
	''' another 30-character column can be too long for it and fails when written.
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
	''' Allows 24 characters, twice as many as Shme_mei below. The two are separate columns, and
	''' neither setter writes the other.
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
	
	''' <summary>
	''' Allows 12 characters, the same width as Shgish_shme_mei, Higush_shme_mei, Bky_koj_shme_mei,
	''' Kojtish_higush_shme_mei, Douitsu_koujo_haigusha_name and Tishkshtk_ar_shnzk_shmi. A value
	''' that fits here fits each of those.
	''' </summary>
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
	''' Stored as free text of up to 16 characters. Leading zeros and separators are kept exactly as
	''' assigned, and two spellings of the same number compare as different values.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tel_no", Storage:="_Tel_no", DbType:="NVarChar(16)")>  _
	Public Property Tel_no() As String
		Get
			Return Me._Tel_no
		End Get
		Set
			If (String.Equals(Me._Tel_no, value) = false) Then
				Me.SendPropertyChanging
				Me._Tel_no = value
				Me.SendPropertyChanged("Tel_no")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Money keeps four decimal places and a range of about plus or minus 922 trillion. A Decimal
	''' with more places does not come back unchanged after a save and reload, and one outside that
	''' range fails when written. This applies to every Money column in the class.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_gnsn_kngk", Storage:="_Gk_gnsn_kngk", DbType:="Money")>  _
	Public Property Gk_gnsn_kngk() As System.Nullable(Of Decimal)
		Get
			' Nullable(Of Decimal) is a structure, so the caller receives a copy. Nothing done to
			' that copy changes the stored field or raises an event.
			Return Me._Gk_gnsn_kngk
		End Get
		Set
			' Nullable.Equals treats two empty values as equal and an empty value as different
			' from any number, including 0, so clearing an amount to Nothing, or setting 0 over
			' Nothing, raises events. For Decimal it compares the numeric value, not the scale:
			' setting 1.00 over 1.0 counts as no change and raises nothing.
			If (Me._Gk_gnsn_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Gk_gnsn_kngk = value
				Me.SendPropertyChanged("Gk_gnsn_kngk")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A Decimal with more places than Money keeps is rounded by the database. For example, 1000 /
	''' 3 gives 333.3333333333333333333333333 here but is stored as 333.3333. Assigning the computed
	''' value again over the reloaded one then counts as a change.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_snjsh_kyy_kngk", Storage:="_Gk_snjsh_kyy_kngk", DbType:="Money")>  _
	Public Property Gk_snjsh_kyy_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Gk_snjsh_kyy_kngk
		End Get
		Set
			If (Me._Gk_snjsh_kyy_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Gk_snjsh_kyy_kngk = value
				Me.SendPropertyChanged("Gk_snjsh_kyy_kngk")
			End If
		End Set
	End Property
	
	''' <summary>
	''' At 100 characters this is the widest text column in the class.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tkri_tkyo_jobn_mei", Storage:="_Tkri_tkyo_jobn_mei", DbType:="NVarChar(100)")>  _
	Public Property Tkri_tkyo_jobn_mei() As String
		Get
			Return Me._Tkri_tkyo_jobn_mei
		End Get
		Set
			If (String.Equals(Me._Tkri_tkyo_jobn_mei, value) = false) Then
				Me.SendPropertyChanging
				Me._Tkri_tkyo_jobn_mei = value
				Me.SendPropertyChanged("Tkri_tkyo_jobn_mei")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Allows 10 characters, the same as Sngi_ssn_shri_mei below.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sngi_gnin_mei", Storage:="_Sngi_gnin_mei", DbType:="NVarChar(10)")>  _
	Public Property Sngi_gnin_mei() As String
		Get
			Return Me._Sngi_gnin_mei
		End Get
		Set
			If (String.Equals(Me._Sngi_gnin_mei, value) = false) Then
				Me.SendPropertyChanging
				Me._Sngi_gnin_mei = value
				Me.SendPropertyChanged("Sngi_gnin_mei")
			End If
		End Set
	End Property
	
	''' <summary>
	''' UpdateCheck.Never leaves this column out of the concurrency check. If another user changed
	''' only this column since the row was read, no ChangeConflictException follows and the last
	''' write wins. The same holds for every DateTime column in the class. SQL datetime keeps time
	''' in steps of about 3.33 milliseconds and does not cover the full range of Date, so a value
	''' such as Date.MinValue fails when written.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sngi_hsse_date", Storage:="_Sngi_hsse_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Sngi_hsse_date() As System.Nullable(Of Date)
		Get
			' Returns a copy of the Nullable(Of Date) structure. The stored value cannot be
			' changed through it.
			Return Me._Sngi_hsse_date
		End Get
		Set
			' SQL datetime rounds milliseconds to steps ending in 0, 3 or 7. A time with .005
			' seconds is stored and reloaded as .007, and assigning the original .005 over that
			' reloaded value passes this test and raises both events.
			If (Me._Sngi_hsse_date.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Sngi_hsse_date = value
				Me.SendPropertyChanged("Sngi_hsse_date")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sngi_ssn_shri_mei", Storage:="_Sngi_ssn_shri_mei", DbType:="NVarChar(10)")>  _
	Public Property Sngi_ssn_shri_mei() As String
		Get
			Return Me._Sngi_ssn_shri_mei
		End Get
		Set
			If (String.Equals(Me._Sngi_ssn_shri_mei, value) = false) Then
				Me.SendPropertyChanging
				Me._Sngi_ssn_shri_mei = value
				Me.SendPropertyChanged("Sngi_ssn_shri_mei")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sngi_kngk", Storage:="_Sngi_kngk", DbType:="Money")>  _
	Public Property Sngi_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Sngi_kngk
		End Get
		Set
			If (Me._Sngi_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Sngi_kngk = value
				Me.SendPropertyChanged("Sngi_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ztssnkoj_htn_kngk", Storage:="_Ztssnkoj_htn_kngk", DbType:="Money")>  _
	Public Property Ztssnkoj_htn_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Ztssnkoj_htn_kngk
		End Get
		Set
			If (Me._Ztssnkoj_htn_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Ztssnkoj_htn_kngk = value
				Me.SendPropertyChanged("Ztssnkoj_htn_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="saigi_knrn_shsts_kngk", Storage:="_Saigi_knrn_shsts_kngk", DbType:="Money")>  _
	Public Property Saigi_knrn_shsts_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Saigi_knrn_shsts_kngk
		End Get
		Set
			' Negative amounts pass this test and are stored as given, because Money accepts them.
			' The sign of an amount is left to the code that assigns it.
			If (Me._Saigi_knrn_shsts_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Saigi_knrn_shsts_kngk = value
				Me.SendPropertyChanged("Saigi_knrn_shsts_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shhri_iry_kngk", Storage:="_Shhri_iry_kngk", DbType:="Money")>  _
	Public Property Shhri_iry_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Shhri_iry_kngk
		End Get
		Set
			If (Me._Shhri_iry_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Shhri_iry_kngk = value
				Me.SendPropertyChanged("Shhri_iry_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="iryhkoj_htn_kngk", Storage:="_Iryhkoj_htn_kngk", DbType:="Money")>  _
	Public Property Iryhkoj_htn_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Iryhkoj_htn_kngk
		End Get
		Set
			If (Me._Iryhkoj_htn_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Iryhkoj_htn_kngk = value
				Me.SendPropertyChanged("Iryhkoj_htn_kngk")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Shkihkn1 to Shkihkn3 are three parallel slots, each with a name and two amounts. No setter
	''' moves values between slots or updates Gk_shkihkn_shhri_kngk when a slot changes.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkihkn1_shri_mei", Storage:="_Shkihkn1_shri_mei", DbType:="NVarChar(18)")>  _
	Public Property Shkihkn1_shri_mei() As String
		Get
			Return Me._Shkihkn1_shri_mei
		End Get
		Set
			If (String.Equals(Me._Shkihkn1_shri_mei, value) = false) Then
				Me.SendPropertyChanging
				Me._Shkihkn1_shri_mei = value
				Me.SendPropertyChanged("Shkihkn1_shri_mei")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkihkn1_shhri_kngk", Storage:="_Shkihkn1_shhri_kngk", DbType:="Money")>  _
	Public Property Shkihkn1_shhri_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Shkihkn1_shhri_kngk
		End Get
		Set
			If (Me._Shkihkn1_shhri_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Shkihkn1_shhri_kngk = value
				Me.SendPropertyChanged("Shkihkn1_shhri_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkihkn1_nnchigi_kngk", Storage:="_Shkihkn1_nnchigi_kngk", DbType:="Money")>  _
	Public Property Shkihkn1_nnchigi_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Shkihkn1_nnchigi_kngk
		End Get
		Set
			If (Me._Shkihkn1_nnchigi_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Shkihkn1_nnchigi_kngk = value
				Me.SendPropertyChanged("Shkihkn1_nnchigi_kngk")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Slot 2's name column has the same 18-character limit as slots 1 and 3. The Kysi slots
	''' differ, because their slot 2 is wider.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkihkn2_shri_mei", Storage:="_Shkihkn2_shri_mei", DbType:="NVarChar(18)")>  _
	Public Property Shkihkn2_shri_mei() As String
		Get
			Return Me._Shkihkn2_shri_mei
		End Get
		Set
			If (String.Equals(Me._Shkihkn2_shri_mei, value) = false) Then
				Me.SendPropertyChanging
				Me._Shkihkn2_shri_mei = value
				Me.SendPropertyChanged("Shkihkn2_shri_mei")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkihkn2_shhri_kngk", Storage:="_Shkihkn2_shhri_kngk", DbType:="Money")>  _
	Public Property Shkihkn2_shhri_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Shkihkn2_shhri_kngk
		End Get
		Set
			If (Me._Shkihkn2_shhri_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Shkihkn2_shhri_kngk = value
				Me.SendPropertyChanged("Shkihkn2_shhri_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkihkn2_nnchigi_kngk", Storage:="_Shkihkn2_nnchigi_kngk", DbType:="Money")>  _
	Public Property Shkihkn2_nnchigi_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Shkihkn2_nnchigi_kngk
		End Get
		Set
			If (Me._Shkihkn2_nnchigi_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Shkihkn2_nnchigi_kngk = value
				Me.SendPropertyChanged("Shkihkn2_nnchigi_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkihkn3_shri_mei", Storage:="_Shkihkn3_shri_mei", DbType:="NVarChar(18)")>  _
	Public Property Shkihkn3_shri_mei() As String
		Get
			Return Me._Shkihkn3_shri_mei
		End Get
		Set
			If (String.Equals(Me._Shkihkn3_shri_mei, value) = false) Then
				Me.SendPropertyChanging
				Me._Shkihkn3_shri_mei = value
				Me.SendPropertyChanged("Shkihkn3_shri_mei")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkihkn3_shhri_kngk", Storage:="_Shkihkn3_shhri_kngk", DbType:="Money")>  _
	Public Property Shkihkn3_shhri_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Shkihkn3_shhri_kngk
		End Get
		Set
			If (Me._Shkihkn3_shhri_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Shkihkn3_shhri_kngk = value
				Me.SendPropertyChanged("Shkihkn3_shhri_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkihkn3_nnchigi_kngk", Storage:="_Shkihkn3_nnchigi_kngk", DbType:="Money")>  _
	Public Property Shkihkn3_nnchigi_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Shkihkn3_nnchigi_kngk
		End Get
		Set
			If (Me._Shkihkn3_nnchigi_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Shkihkn3_nnchigi_kngk = value
				Me.SendPropertyChanged("Shkihkn3_nnchigi_kngk")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The total is stored, not computed. If code builds it by adding the slots with VB's lifted +,
	''' one empty slot empties the whole result: 1000 + 2000 + Nothing gives Nothing. Summing
	''' GetValueOrDefault of each slot gives 3000.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_shkihkn_shhri_kngk", Storage:="_Gk_shkihkn_shhri_kngk", DbType:="Money")>  _
	Public Property Gk_shkihkn_shhri_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Gk_shkihkn_shhri_kngk
		End Get
		Set
			If (Me._Gk_shkihkn_shhri_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Gk_shkihkn_shhri_kngk = value
				Me.SendPropertyChanged("Gk_shkihkn_shhri_kngk")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Kysi1 to Kysi3 form a second set of parallel slots. As above, nothing here keeps
	''' Gk_kysi_shhri_kngk in step with them.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kysi1_kkkn_mei", Storage:="_Kysi1_kkkn_mei", DbType:="NVarChar(18)")>  _
	Public Property Kysi1_kkkn_mei() As String
		Get
			Return Me._Kysi1_kkkn_mei
		End Get
		Set
			If (String.Equals(Me._Kysi1_kkkn_mei, value) = false) Then
				Me.SendPropertyChanging
				Me._Kysi1_kkkn_mei = value
				Me.SendPropertyChanged("Kysi1_kkkn_mei")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kysi1_shhri_kngk", Storage:="_Kysi1_shhri_kngk", DbType:="Money")>  _
	Public Property Kysi1_shhri_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Kysi1_shhri_kngk
		End Get
		Set
			If (Me._Kysi1_shhri_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kysi1_shhri_kngk = value
				Me.SendPropertyChanged("Kysi1_shhri_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kysi1_nnchigi_kngk", Storage:="_Kysi1_nnchigi_kngk", DbType:="Money")>  _
	Public Property Kysi1_nnchigi_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Kysi1_nnchigi_kngk
		End Get
		Set
			If (Me._Kysi1_nnchigi_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kysi1_nnchigi_kngk = value
				Me.SendPropertyChanged("Kysi1_nnchigi_kngk")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Allows 21 characters, where the matching columns for slots 1 and 3 allow 18. Code that
	''' copies a name between slots must respect the shorter limit, or the write fails.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kysi2_kkkn_mei", Storage:="_Kysi2_kkkn_mei", DbType:="NVarChar(21)")>  _
	Public Property Kysi2_kkkn_mei() As String
		Get
			Return Me._Kysi2_kkkn_mei
		End Get
		Set
			If (String.Equals(Me._Kysi2_kkkn_mei, value) = false) Then
				Me.SendPropertyChanging
				Me._Kysi2_kkkn_mei = value
				Me.SendPropertyChanged("Kysi2_kkkn_mei")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kysi2_shhri_kngk", Storage:="_Kysi2_shhri_kngk", DbType:="Money")>  _
	Public Property Kysi2_shhri_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Kysi2_shhri_kngk
		End Get
		Set
			If (Me._Kysi2_shhri_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kysi2_shhri_kngk = value
				Me.SendPropertyChanged("Kysi2_shhri_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kysi2_nnchigi_kngk", Storage:="_Kysi2_nnchigi_kngk", DbType:="Money")>  _
	Public Property Kysi2_nnchigi_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Kysi2_nnchigi_kngk
		End Get
		Set
			If (Me._Kysi2_nnchigi_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kysi2_nnchigi_kngk = value
				Me.SendPropertyChanged("Kysi2_nnchigi_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kysi3_kkkn_mei", Storage:="_Kysi3_kkkn_mei", DbType:="NVarChar(18)")>  _
	Public Property Kysi3_kkkn_mei() As String
		Get
			Return Me._Kysi3_kkkn_mei
		End Get
		Set
			If (String.Equals(Me._Kysi3_kkkn_mei, value) = false) Then
				Me.SendPropertyChanging
				Me._Kysi3_kkkn_mei = value
				Me.SendPropertyChanged("Kysi3_kkkn_mei")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kysi3_shhri_kngk", Storage:="_Kysi3_shhri_kngk", DbType:="Money")>  _
	Public Property Kysi3_shhri_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Kysi3_shhri_kngk
		End Get
		Set
			If (Me._Kysi3_shhri_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kysi3_shhri_kngk = value
				Me.SendPropertyChanged("Kysi3_shhri_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kysi3_nnchigi_kngk", Storage:="_Kysi3_nnchigi_kngk", DbType:="Money")>  _
	Public Property Kysi3_nnchigi_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Kysi3_nnchigi_kngk
		End Get
		Set
			If (Me._Kysi3_nnchigi_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kysi3_nnchigi_kngk = value
				Me.SendPropertyChanged("Kysi3_nnchigi_kngk")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The same lifted-addition caution applies here: one empty Kysi amount added with + makes the
	''' computed total Nothing, not the sum of the others.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_kysi_shhri_kngk", Storage:="_Gk_kysi_shhri_kngk", DbType:="Money")>  _
	Public Property Gk_kysi_shhri_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Gk_kysi_shhri_kngk
		End Get
		Set
			If (Me._Gk_kysi_shhri_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Gk_kysi_shhri_kngk = value
				Me.SendPropertyChanged("Gk_kysi_shhri_kngk")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The Gk_ amount and the _nnchigi_ amount after it map to separate columns. Clearing one to
	''' Nothing leaves the other as it was, and the UPDATE includes only the column that changed.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_shn_ippnhkn_kngk", Storage:="_Gk_shn_ippnhkn_kngk", DbType:="Money")>  _
	Public Property Gk_shn_ippnhkn_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Gk_shn_ippnhkn_kngk
		End Get
		Set
			If (Me._Gk_shn_ippnhkn_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Gk_shn_ippnhkn_kngk = value
				Me.SendPropertyChanged("Gk_shn_ippnhkn_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shn_ippnhkn_nnchigi_kngk", Storage:="_Shn_ippnhkn_nnchigi_kngk", DbType:="Money")>  _
	Public Property Shn_ippnhkn_nnchigi_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Shn_ippnhkn_nnchigi_kngk
		End Get
		Set
			If (Me._Shn_ippnhkn_nnchigi_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Shn_ippnhkn_nnchigi_kngk = value
				Me.SendPropertyChanged("Shn_ippnhkn_nnchigi_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_ippnhkn_kngk", Storage:="_Gk_ippnhkn_kngk", DbType:="Money")>  _
	Public Property Gk_ippnhkn_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Gk_ippnhkn_kngk
		End Get
		Set
			If (Me._Gk_ippnhkn_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Gk_ippnhkn_kngk = value
				Me.SendPropertyChanged("Gk_ippnhkn_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ippnhkn_nnchigi_kngk", Storage:="_Ippnhkn_nnchigi_kngk", DbType:="Money")>  _
	Public Property Ippnhkn_nnchigi_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Ippnhkn_nnchigi_kngk
		End Get
		Set
			If (Me._Ippnhkn_nnchigi_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Ippnhkn_nnchigi_kngk = value
				Me.SendPropertyChanged("Ippnhkn_nnchigi_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_shn_kjnnnkn_kngk", Storage:="_Gk_shn_kjnnnkn_kngk", DbType:="Money")>  _
	Public Property Gk_shn_kjnnnkn_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Gk_shn_kjnnnkn_kngk
		End Get
		Set
			If (Me._Gk_shn_kjnnnkn_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Gk_shn_kjnnnkn_kngk = value
				Me.SendPropertyChanged("Gk_shn_kjnnnkn_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shn_kjnnnkn_nnchigi_kngk", Storage:="_Shn_kjnnnkn_nnchigi_kngk", DbType:="Money")>  _
	Public Property Shn_kjnnnkn_nnchigi_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Shn_kjnnnkn_nnchigi_kngk
		End Get
		Set
			If (Me._Shn_kjnnnkn_nnchigi_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Shn_kjnnnkn_nnchigi_kngk = value
				Me.SendPropertyChanged("Shn_kjnnnkn_nnchigi_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_kjnnnkn_kngk", Storage:="_Gk_kjnnnkn_kngk", DbType:="Money")>  _
	Public Property Gk_kjnnnkn_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Gk_kjnnnkn_kngk
		End Get
		Set
			If (Me._Gk_kjnnnkn_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Gk_kjnnnkn_kngk = value
				Me.SendPropertyChanged("Gk_kjnnnkn_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kjnnnkn_nnchigi_kngk", Storage:="_Kjnnnkn_nnchigi_kngk", DbType:="Money")>  _
	Public Property Kjnnnkn_nnchigi_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Kjnnnkn_nnchigi_kngk
		End Get
		Set
			If (Me._Kjnnnkn_nnchigi_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kjnnnkn_nnchigi_kngk = value
				Me.SendPropertyChanged("Kjnnnkn_nnchigi_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_kighkn_kngk", Storage:="_Gk_kighkn_kngk", DbType:="Money")>  _
	Public Property Gk_kighkn_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Gk_kighkn_kngk
		End Get
		Set
			If (Me._Gk_kighkn_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Gk_kighkn_kngk = value
				Me.SendPropertyChanged("Gk_kighkn_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kighkn_nnchigi_kngk", Storage:="_Kighkn_nnchigi_kngk", DbType:="Money")>  _
	Public Property Kighkn_nnchigi_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Kighkn_nnchigi_kngk
		End Get
		Set
			If (Me._Kighkn_nnchigi_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kighkn_nnchigi_kngk = value
				Me.SendPropertyChanged("Kighkn_nnchigi_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_jshnhkn_kngk", Storage:="_Gk_jshnhkn_kngk", DbType:="Money")>  _
	Public Property Gk_jshnhkn_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Gk_jshnhkn_kngk
		End Get
		Set
			If (Me._Gk_jshnhkn_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Gk_jshnhkn_kngk = value
				Me.SendPropertyChanged("Gk_jshnhkn_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jshnhkn_nnchigi_kngk", Storage:="_Jshnhkn_nnchigi_kngk", DbType:="Money")>  _
	Public Property Jshnhkn_nnchigi_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Jshnhkn_nnchigi_kngk
		End Get
		Set
			If (Me._Jshnhkn_nnchigi_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Jshnhkn_nnchigi_kngk = value
				Me.SendPropertyChanged("Jshnhkn_nnchigi_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_qchkhkn_kngk", Storage:="_Gk_qchkhkn_kngk", DbType:="Money")>  _
	Public Property Gk_qchkhkn_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Gk_qchkhkn_kngk
		End Get
		Set
			If (Me._Gk_qchkhkn_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Gk_qchkhkn_kngk = value
				Me.SendPropertyChanged("Gk_qchkhkn_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="qchkhkn_nnchigi_kngk", Storage:="_Qchkhkn_nnchigi_kngk", DbType:="Money")>  _
	Public Property Qchkhkn_nnchigi_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Qchkhkn_nnchigi_kngk
		End Get
		Set
			If (Me._Qchkhkn_nnchigi_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Qchkhkn_nnchigi_kngk = value
				Me.SendPropertyChanged("Qchkhkn_nnchigi_kngk")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Allows 27 characters, a width no other column in the class uses. Code that applies one
	''' shared length check to several name columns needs this value here.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kfsk_shozi_meish_mei", Storage:="_Kfsk_shozi_meish_mei", DbType:="NVarChar(27)")>  _
	Public Property Kfsk_shozi_meish_mei() As String
		Get
			Return Me._Kfsk_shozi_meish_mei
		End Get
		Set
			If (String.Equals(Me._Kfsk_shozi_meish_mei, value) = false) Then
				Me.SendPropertyChanging
				Me._Kfsk_shozi_meish_mei = value
				Me.SendPropertyChanged("Kfsk_shozi_meish_mei")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Kfkn_kngk and Snsi_kfkn_kngk below are stored separately. Setting one leaves the other
	''' untouched.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kfkn_kngk", Storage:="_Kfkn_kngk", DbType:="Money")>  _
	Public Property Kfkn_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Kfkn_kngk
		End Get
		Set
			If (Me._Kfkn_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kfkn_kngk = value
				Me.SendPropertyChanged("Kfkn_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snsi_kfkn_kngk", Storage:="_Snsi_kfkn_kngk", DbType:="Money")>  _
	Public Property Snsi_kfkn_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Snsi_kfkn_kngk
		End Get
		Set
			If (Me._Snsi_kfkn_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Snsi_kfkn_kngk = value
				Me.SendPropertyChanged("Snsi_kfkn_kngk")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Bit holds only True or False, and Nothing maps to NULL. Nullable.Equals treats the three
	''' states as distinct, so moving between Nothing and False raises events even if a caller reads
	''' both as unset.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaf_koj_kngk", Storage:="_Kaf_koj_kngk", DbType:="Bit")>  _
	Public Property Kaf_koj_kngk() As System.Nullable(Of Boolean)
		Get
			Return Me._Kaf_koj_kngk
		End Get
		Set
			' Worked case: the row loads NULL and then False is assigned. HasValue differs, so
			' Equals returns False, both events fire, and the UPDATE writes 0 into the Bit column.
			If (Me._Kaf_koj_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kaf_koj_kngk = value
				Me.SendPropertyChanged("Kaf_koj_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaf_koj_sibts_flg", Storage:="_Kaf_koj_sibts_flg", DbType:="Bit")>  _
	Public Property Kaf_koj_sibts_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Kaf_koj_sibts_flg
		End Get
		Set
			' VB lifted comparison gives Nothing for "Kaf_koj_sibts_flg = True" while the field is
			' empty, and an If statement then takes the False branch. That matches the behaviour
			' for a stored False, not a separate third path.
			If (Me._Kaf_koj_sibts_flg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kaf_koj_sibts_flg = value
				Me.SendPropertyChanged("Kaf_koj_sibts_flg")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaf_koj_sesfme_flg", Storage:="_Kaf_koj_sesfme_flg", DbType:="Bit")>  _
	Public Property Kaf_koj_sesfme_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Kaf_koj_sesfme_flg
		End Get
		Set
			If (Me._Kaf_koj_sesfme_flg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kaf_koj_sesfme_flg = value
				Me.SendPropertyChanged("Kaf_koj_sesfme_flg")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaf_koj_rkn_flg", Storage:="_Kaf_koj_rkn_flg", DbType:="Bit")>  _
	Public Property Kaf_koj_rkn_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Kaf_koj_rkn_flg
		End Get
		Set
			If (Me._Kaf_koj_rkn_flg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kaf_koj_rkn_flg = value
				Me.SendPropertyChanged("Kaf_koj_rkn_flg")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaf_koj_mkkn_flg", Storage:="_Kaf_koj_mkkn_flg", DbType:="Bit")>  _
	Public Property Kaf_koj_mkkn_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Kaf_koj_mkkn_flg
		End Get
		Set
			If (Me._Kaf_koj_mkkn_flg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kaf_koj_mkkn_flg = value
				Me.SendPropertyChanged("Kaf_koj_mkkn_flg")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="htroy_koj_flg", Storage:="_Htroy_koj_flg", DbType:="Bit")>  _
	Public Property Htroy_koj_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Htroy_koj_flg
		End Get
		Set
			If (Me._Htroy_koj_flg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Htroy_koj_flg = value
				Me.SendPropertyChanged("Htroy_koj_flg")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="knrogkse_koj_kngk", Storage:="_Knrogkse_koj_kngk", DbType:="Bit")>  _
	Public Property Knrogkse_koj_kngk() As System.Nullable(Of Boolean)
		Get
			Return Me._Knrogkse_koj_kngk
		End Get
		Set
			If (Me._Knrogkse_koj_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Knrogkse_koj_kngk = value
				Me.SendPropertyChanged("Knrogkse_koj_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="knrogkse_schl_mei", Storage:="_Knrogkse_schl_mei", DbType:="NVarChar(12)")>  _
	Public Property Knrogkse_schl_mei() As String
		Get
			Return Me._Knrogkse_schl_mei
		End Get
		Set
			If (String.Equals(Me._Knrogkse_schl_mei, value) = false) Then
				Me.SendPropertyChanging
				Me._Knrogkse_schl_mei = value
				Me.SendPropertyChanged("Knrogkse_schl_mei")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="knrogkse_koj_nnchigi_snshgksi_flg", Storage:="_Knrogkse_koj_nnchigi_snshgksi_flg", DbType:="Bit")>  _
	Public Property Knrogkse_koj_nnchigi_snshgksi_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Knrogkse_koj_nnchigi_snshgksi_flg
		End Get
		Set
			If (Me._Knrogkse_koj_nnchigi_snshgksi_flg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Knrogkse_koj_nnchigi_snshgksi_flg = value
				Me.SendPropertyChanged("Knrogkse_koj_nnchigi_snshgksi_flg")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shgish_flg", Storage:="_Shgish_flg", DbType:="Bit")>  _
	Public Property Shgish_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Shgish_flg
		End Get
		Set
			' Shgish_flg and Shgish_tkbt_flg below are separate Bit columns. Setting one to True
			' leaves the other as it was, so both can be True at once unless the assigning code
			' prevents it.
			If (Me._Shgish_flg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Shgish_flg = value
				Me.SendPropertyChanged("Shgish_flg")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shgish_tkbt_flg", Storage:="_Shgish_tkbt_flg", DbType:="Bit")>  _
	Public Property Shgish_tkbt_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Shgish_tkbt_flg
		End Get
		Set
			If (Me._Shgish_tkbt_flg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Shgish_tkbt_flg = value
				Me.SendPropertyChanged("Shgish_tkbt_flg")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shgish_shme_mei", Storage:="_Shgish_shme_mei", DbType:="NVarChar(12)")>  _
	Public Property Shgish_shme_mei() As String
		Get
			Return Me._Shgish_shme_mei
		End Get
		Set
			If (String.Equals(Me._Shgish_shme_mei, value) = false) Then
				Me.SendPropertyChanging
				Me._Shgish_shme_mei = value
				Me.SendPropertyChanged("Shgish_shme_mei")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shgish_shme2_mei", Storage:="_Shgish_shme2_mei", DbType:="NVarChar(12)")>  _
	Public Property Shgish_shme2_mei() As String
		Get
			Return Me._Shgish_shme2_mei
		End Get
		Set
			If (String.Equals(Me._Shgish_shme2_mei, value) = false) Then
				Me.SendPropertyChanging
				Me._Shgish_shme2_mei = value
				Me.SendPropertyChanged("Shgish_shme2_mei")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Allows 13 characters, one more than the 12 of the Shgish name columns around it. A value
	''' copied from here into one of those can be one character too long.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shgish_othe_su_mei", Storage:="_Shgish_othe_su_mei", DbType:="NVarChar(13)")>  _
	Public Property Shgish_othe_su_mei() As String
		Get
			Return Me._Shgish_othe_su_mei
		End Get
		Set
			If (String.Equals(Me._Shgish_othe_su_mei, value) = false) Then
				Me.SendPropertyChanging
				Me._Shgish_othe_su_mei = value
				Me.SendPropertyChanged("Shgish_othe_su_mei")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shgish_tkbt_chk1_flg", Storage:="_Shgish_tkbt_chk1_flg", DbType:="Bit")>  _
	Public Property Shgish_tkbt_chk1_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Shgish_tkbt_chk1_flg
		End Get
		Set
			If (Me._Shgish_tkbt_chk1_flg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Shgish_tkbt_chk1_flg = value
				Me.SendPropertyChanged("Shgish_tkbt_chk1_flg")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shgish_tkbt_chk2_flg", Storage:="_Shgish_tkbt_chk2_flg", DbType:="Bit")>  _
	Public Property Shgish_tkbt_chk2_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Shgish_tkbt_chk2_flg
		End Get
		Set
			If (Me._Shgish_tkbt_chk2_flg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Shgish_tkbt_chk2_flg = value
				Me.SendPropertyChanged("Shgish_tkbt_chk2_flg")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_shme_mei", Storage:="_Higush_shme_mei", DbType:="NVarChar(12)")>  _
	Public Property Higush_shme_mei() As String
		Get
			Return Me._Higush_shme_mei
		End Get
		Set
			If (String.Equals(Me._Higush_shme_mei, value) = false) Then
				Me.SendPropertyChanging
				Me._Higush_shme_mei = value
				Me.SendPropertyChanged("Higush_shme_mei")
			End If
		End Set
	End Property
	
	''' <summary>
	''' TinyInt covers 0 to 255, the same range as Byte, so every value the property accepts can be
	''' stored. Which codes are valid is not checked here.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_birth_gngo_kbn", Storage:="_Higush_birth_gngo_kbn", DbType:="TinyInt")>  _
	Public Property Higush_birth_gngo_kbn() As System.Nullable(Of Byte)
		Get
			Return Me._Higush_birth_gngo_kbn
		End Get
		Set
			' Worked case: the row loads NULL and then 0 is assigned. Equals reports a difference,
			' both events fire, and the UPDATE writes 0 in place of NULL.
			If (Me._Higush_birth_gngo_kbn.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Higush_birth_gngo_kbn = value
				Me.SendPropertyChanged("Higush_birth_gngo_kbn")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A separate column from Higush_birth_gngo_kbn; changing one does not update the other.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_birth_date", Storage:="_Higush_birth_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Higush_birth_date() As System.Nullable(Of Date)
		Get
			Return Me._Higush_birth_date
		End Get
		Set
			' DateTime.Equals compares ticks only and ignores Kind. A Local and a Utc value with
			' the same clock reading therefore count as equal here and raise nothing, and the
			' datetime column keeps neither Kind.
			If (Me._Higush_birth_date.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Higush_birth_date = value
				Me.SendPropertyChanged("Higush_birth_date")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_shgish_flg", Storage:="_Higush_shgish_flg", DbType:="Bit")>  _
	Public Property Higush_shgish_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Higush_shgish_flg
		End Get
		Set
			If (Me._Higush_shgish_flg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Higush_shgish_flg = value
				Me.SendPropertyChanged("Higush_shgish_flg")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_shgish_tkbt_flg", Storage:="_Higush_shgish_tkbt_flg", DbType:="Bit")>  _
	Public Property Higush_shgish_tkbt_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Higush_shgish_tkbt_flg
		End Get
		Set
			If (Me._Higush_shgish_tkbt_flg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Higush_shgish_tkbt_flg = value
				Me.SendPropertyChanged("Higush_shgish_tkbt_flg")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_koj_kngk", Storage:="_Higush_koj_kngk", DbType:="Bit")>  _
	Public Property Higush_koj_kngk() As System.Nullable(Of Boolean)
		Get
			Return Me._Higush_koj_kngk
		End Get
		Set
			If (Me._Higush_koj_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Higush_koj_kngk = value
				Me.SendPropertyChanged("Higush_koj_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_tkbts_koj_kngk", Storage:="_Higush_tkbts_koj_kngk", DbType:="Bit")>  _
	Public Property Higush_tkbts_koj_kngk() As System.Nullable(Of Boolean)
		Get
			Return Me._Higush_tkbts_koj_kngk
		End Get
		Set
			If (Me._Higush_tkbts_koj_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Higush_tkbts_koj_kngk = value
				Me.SendPropertyChanged("Higush_tkbts_koj_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_kokugai_kyoju_flg", Storage:="_Higush_kokugai_kyoju_flg", DbType:="Bit")>  _
	Public Property Higush_kokugai_kyoju_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Higush_kokugai_kyoju_flg
		End Get
		Set
			If (Me._Higush_kokugai_kyoju_flg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Higush_kokugai_kyoju_flg = value
				Me.SendPropertyChanged("Higush_kokugai_kyoju_flg")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_nencho_flg", Storage:="_Higush_nencho_flg", DbType:="Bit")>  _
	Public Property Higush_nencho_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Higush_nencho_flg
		End Get
		Set
			If (Me._Higush_nencho_flg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Higush_nencho_flg = value
				Me.SendPropertyChanged("Higush_nencho_flg")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_jutk_flg", Storage:="_Higush_jutk_flg", DbType:="Bit")>  _
	Public Property Higush_jutk_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Higush_jutk_flg
		End Get
		Set
			If (Me._Higush_jutk_flg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Higush_jutk_flg = value
				Me.SendPropertyChanged("Higush_jutk_flg")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Higush_jumnze_douitsu_flg, Higush_jumnze_bekkyo_flg and Higush_jumnze_other_chosei_flg are
	''' three independent Bit columns. Nothing in this class stops more than one of them from being
	''' True.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_jumnze_douitsu_flg", Storage:="_Higush_jumnze_douitsu_flg", DbType:="Bit")>  _
	Public Property Higush_jumnze_douitsu_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Higush_jumnze_douitsu_flg
		End Get
		Set
			If (Me._Higush_jumnze_douitsu_flg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Higush_jumnze_douitsu_flg = value
				Me.SendPropertyChanged("Higush_jumnze_douitsu_flg")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_jumnze_bekkyo_flg", Storage:="_Higush_jumnze_bekkyo_flg", DbType:="Bit")>  _
	Public Property Higush_jumnze_bekkyo_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Higush_jumnze_bekkyo_flg
		End Get
		Set
			If (Me._Higush_jumnze_bekkyo_flg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Higush_jumnze_bekkyo_flg = value
				Me.SendPropertyChanged("Higush_jumnze_bekkyo_flg")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_jumnze_other_chosei_flg", Storage:="_Higush_jumnze_other_chosei_flg", DbType:="Bit")>  _
	Public Property Higush_jumnze_other_chosei_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Higush_jumnze_other_chosei_flg
		End Get
		Set
			If (Me._Higush_jumnze_other_chosei_flg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Higush_jumnze_other_chosei_flg = value
				Me.SendPropertyChanged("Higush_jumnze_other_chosei_flg")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Like Higush_birth_gngo_kbn, this code accepts any Byte from 0 to 255. An empty value is
	''' written as NULL.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_other_kbn", Storage:="_Higush_other_kbn", DbType:="TinyInt")>  _
	Public Property Higush_other_kbn() As System.Nullable(Of Byte)
		Get
			Return Me._Higush_other_kbn
		End Get
		Set
			If (Me._Higush_other_kbn.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Higush_other_kbn = value
				Me.SendPropertyChanged("Higush_other_kbn")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_fyo_koj_kngk", Storage:="_Gk_fyo_koj_kngk", DbType:="Money")>  _
	Public Property Gk_fyo_koj_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Gk_fyo_koj_kngk
		End Get
		Set
			If (Me._Gk_fyo_koj_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Gk_fyo_koj_kngk = value
				Me.SendPropertyChanged("Gk_fyo_koj_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tkti_hito_kbsk_jotshtk_snkk_fuyo_kbn", Storage:="_Tkti_hito_kbsk_jotshtk_snkk_fuyo_kbn", DbType:="Bit")>  _
	Public Property Tkti_hito_kbsk_jotshtk_snkk_fuyo_kbn() As System.Nullable(Of Boolean)
		Get
			Return Me._Tkti_hito_kbsk_jotshtk_snkk_fuyo_kbn
		End Get
		Set
			If (Me._Tkti_hito_kbsk_jotshtk_snkk_fuyo_kbn.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Tkti_hito_kbsk_jotshtk_snkk_fuyo_kbn = value
				Me.SendPropertyChanged("Tkti_hito_kbsk_jotshtk_snkk_fuyo_kbn")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jumnze_tkbts_chsh_kngk", Storage:="_Jumnze_tkbts_chsh_kngk", DbType:="Bit")>  _
	Public Property Jumnze_tkbts_chsh_kngk() As System.Nullable(Of Boolean)
		Get
			Return Me._Jumnze_tkbts_chsh_kngk
		End Get
		Set
			If (Me._Jumnze_tkbts_chsh_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Jumnze_tkbts_chsh_kngk = value
				Me.SendPropertyChanged("Jumnze_tkbts_chsh_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jumnze_fts_chsh_kngk", Storage:="_Jumnze_fts_chsh_kngk", DbType:="Bit")>  _
	Public Property Jumnze_fts_chsh_kngk() As System.Nullable(Of Boolean)
		Get
			Return Me._Jumnze_fts_chsh_kngk
		End Get
		Set
			If (Me._Jumnze_fts_chsh_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Jumnze_fts_chsh_kngk = value
				Me.SendPropertyChanged("Jumnze_fts_chsh_kngk")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Allows 12 characters, like the other name columns of that width listed at Shme_mei.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="douitsu_koujo_haigusha_name", Storage:="_Douitsu_koujo_haigusha_name", DbType:="NVarChar(12)")>  _
	Public Property Douitsu_koujo_haigusha_name() As String
		Get
			Return Me._Douitsu_koujo_haigusha_name
		End Get
		Set
			If (String.Equals(Me._Douitsu_koujo_haigusha_name, value) = false) Then
				Me.SendPropertyChanging
				Me._Douitsu_koujo_haigusha_name = value
				Me.SendPropertyChanged("Douitsu_koujo_haigusha_name")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="douitsu_koujo_haigusha_birth_date", Storage:="_Douitsu_koujo_haigusha_birth_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Douitsu_koujo_haigusha_birth_date() As System.Nullable(Of Date)
		Get
			Return Me._Douitsu_koujo_haigusha_birth_date
		End Get
		Set
			If (Me._Douitsu_koujo_haigusha_birth_date.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Douitsu_koujo_haigusha_birth_date = value
				Me.SendPropertyChanged("Douitsu_koujo_haigusha_birth_date")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Allows 30 characters, the same as Jush_mei and Bky_koj_jush_mei, so values copied among
	''' these three fit.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="douitsu_koujo_haigusha_bekkyo_address", Storage:="_Douitsu_koujo_haigusha_bekkyo_address", DbType:="NVarChar(30)")>  _
	Public Property Douitsu_koujo_haigusha_bekkyo_address() As String
		Get
			Return Me._Douitsu_koujo_haigusha_bekkyo_address
		End Get
		Set
			If (String.Equals(Me._Douitsu_koujo_haigusha_bekkyo_address, value) = false) Then
				Me.SendPropertyChanging
				Me._Douitsu_koujo_haigusha_bekkyo_address = value
				Me.SendPropertyChanged("Douitsu_koujo_haigusha_bekkyo_address")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="bky_koj_shme_mei", Storage:="_Bky_koj_shme_mei", DbType:="NVarChar(12)")>  _
	Public Property Bky_koj_shme_mei() As String
		Get
			Return Me._Bky_koj_shme_mei
		End Get
		Set
			If (String.Equals(Me._Bky_koj_shme_mei, value) = false) Then
				Me.SendPropertyChanging
				Me._Bky_koj_shme_mei = value
				Me.SendPropertyChanged("Bky_koj_shme_mei")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="bky_koj_jush_mei", Storage:="_Bky_koj_jush_mei", DbType:="NVarChar(30)")>  _
	Public Property Bky_koj_jush_mei() As String
		Get
			Return Me._Bky_koj_jush_mei
		End Get
		Set
			If (String.Equals(Me._Bky_koj_jush_mei, value) = false) Then
				Me.SendPropertyChanging
				Me._Bky_koj_jush_mei = value
				Me.SendPropertyChanged("Bky_koj_jush_mei")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="bky_koj_kkgi_kyj", Storage:="_Bky_koj_kkgi_kyj", DbType:="Bit")>  _
	Public Property Bky_koj_kkgi_kyj() As System.Nullable(Of Boolean)
		Get
			Return Me._Bky_koj_kkgi_kyj
		End Get
		Set
			If (Me._Bky_koj_kkgi_kyj.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Bky_koj_kkgi_kyj = value
				Me.SendPropertyChanged("Bky_koj_kkgi_kyj")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kojtish_higush_shme_mei", Storage:="_Kojtish_higush_shme_mei", DbType:="NVarChar(12)")>  _
	Public Property Kojtish_higush_shme_mei() As String
		Get
			Return Me._Kojtish_higush_shme_mei
		End Get
		Set
			If (String.Equals(Me._Kojtish_higush_shme_mei, value) = false) Then
				Me.SendPropertyChanging
				Me._Kojtish_higush_shme_mei = value
				Me.SendPropertyChanged("Kojtish_higush_shme_mei")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kojtish_higush_kyyo_kngk", Storage:="_Kojtish_higush_kyyo_kngk", DbType:="Money")>  _
	Public Property Kojtish_higush_kyyo_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Kojtish_higush_kyyo_kngk
		End Get
		Set
			If (Me._Kojtish_higush_kyyo_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kojtish_higush_kyyo_kngk = value
				Me.SendPropertyChanged("Kojtish_higush_kyyo_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hito_jumnze_tkri_kngk", Storage:="_Hito_jumnze_tkri_kngk", DbType:="Money")>  _
	Public Property Hito_jumnze_tkri_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Hito_jumnze_tkri_kngk
		End Get
		Set
			If (Me._Hito_jumnze_tkri_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Hito_jumnze_tkri_kngk = value
				Me.SendPropertyChanged("Hito_jumnze_tkri_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hkyjush_tkri_kngk", Storage:="_Hkyjush_tkri_kngk", DbType:="Money")>  _
	Public Property Hkyjush_tkri_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Hkyjush_tkri_kngk
		End Get
		Set
			If (Me._Hkyjush_tkri_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Hkyjush_tkri_kngk = value
				Me.SendPropertyChanged("Hkyjush_tkri_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hito_wrgk_koj_kngk", Storage:="_Hito_wrgk_koj_kngk", DbType:="Money")>  _
	Public Property Hito_wrgk_koj_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Hito_wrgk_koj_kngk
		End Get
		Set
			If (Me._Hito_wrgk_koj_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Hito_wrgk_koj_kngk = value
				Me.SendPropertyChanged("Hito_wrgk_koj_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kbsk_jotshtk_wrgk_koj_kngk", Storage:="_Kbsk_jotshtk_wrgk_koj_kngk", DbType:="Money")>  _
	Public Property Kbsk_jotshtk_wrgk_koj_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Kbsk_jotshtk_wrgk_koj_kngk
		End Get
		Set
			If (Me._Kbsk_jotshtk_wrgk_koj_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kbsk_jotshtk_wrgk_koj_kngk = value
				Me.SendPropertyChanged("Kbsk_jotshtk_wrgk_koj_kngk")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Kfkn_zegk_koj_tdfkn_kngk, Kfkn_zegk_koj_nssk_kngk, Kfkn_jor_stei_tdfkn_kngk and
	''' Kfkn_jor_stei_shchsn_kngk are four separate Money columns. Each is written only through its
	''' own setter.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kfkn_zegk_koj_tdfkn_kngk", Storage:="_Kfkn_zegk_koj_tdfkn_kngk", DbType:="Money")>  _
	Public Property Kfkn_zegk_koj_tdfkn_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Kfkn_zegk_koj_tdfkn_kngk
		End Get
		Set
			If (Me._Kfkn_zegk_koj_tdfkn_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kfkn_zegk_koj_tdfkn_kngk = value
				Me.SendPropertyChanged("Kfkn_zegk_koj_tdfkn_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kfkn_zegk_koj_nssk_kngk", Storage:="_Kfkn_zegk_koj_nssk_kngk", DbType:="Money")>  _
	Public Property Kfkn_zegk_koj_nssk_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Kfkn_zegk_koj_nssk_kngk
		End Get
		Set
			If (Me._Kfkn_zegk_koj_nssk_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kfkn_zegk_koj_nssk_kngk = value
				Me.SendPropertyChanged("Kfkn_zegk_koj_nssk_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kfkn_jor_stei_tdfkn_kngk", Storage:="_Kfkn_jor_stei_tdfkn_kngk", DbType:="Money")>  _
	Public Property Kfkn_jor_stei_tdfkn_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Kfkn_jor_stei_tdfkn_kngk
		End Get
		Set
			If (Me._Kfkn_jor_stei_tdfkn_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kfkn_jor_stei_tdfkn_kngk = value
				Me.SendPropertyChanged("Kfkn_jor_stei_tdfkn_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kfkn_jor_stei_shchsn_kngk", Storage:="_Kfkn_jor_stei_shchsn_kngk", DbType:="Money")>  _
	Public Property Kfkn_jor_stei_shchsn_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Kfkn_jor_stei_shchsn_kngk
		End Get
		Set
			If (Me._Kfkn_jor_stei_shchsn_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kfkn_jor_stei_shchsn_kngk = value
				Me.SendPropertyChanged("Kfkn_jor_stei_shchsn_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tishkshtk_ar_shnzk_shmi", Storage:="_Tishkshtk_ar_shnzk_shmi", DbType:="NVarChar(12)")>  _
	Public Property Tishkshtk_ar_shnzk_shmi() As String
		Get
			Return Me._Tishkshtk_ar_shnzk_shmi
		End Get
		Set
			If (String.Equals(Me._Tishkshtk_ar_shnzk_shmi, value) = false) Then
				Me.SendPropertyChanging
				Me._Tishkshtk_ar_shnzk_shmi = value
				Me.SendPropertyChanged("Tishkshtk_ar_shnzk_shmi")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Allows 4 characters, the narrowest NVarChar column in the class. A fifth character fails
	''' only when the row is written.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tishkshtk_ar_shnzk_tsdkgr", Storage:="_Tishkshtk_ar_shnzk_tsdkgr", DbType:="NVarChar(4)")>  _
	Public Property Tishkshtk_ar_shnzk_tsdkgr() As String
		Get
			Return Me._Tishkshtk_ar_shnzk_tsdkgr
		End Get
		Set
			If (String.Equals(Me._Tishkshtk_ar_shnzk_tsdkgr, value) = false) Then
				Me.SendPropertyChanging
				Me._Tishkshtk_ar_shnzk_tsdkgr = value
				Me.SendPropertyChanged("Tishkshtk_ar_shnzk_tsdkgr")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Tishkshtk_ar_shnzk_birth_gngo_kbn and Tishkshtk_ar_shnzk_birth_date are likewise independent
	''' columns that no setter keeps in step.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tishkshtk_ar_shnzk_birth_gngo_kbn", Storage:="_Tishkshtk_ar_shnzk_birth_gngo_kbn", DbType:="TinyInt")>  _
	Public Property Tishkshtk_ar_shnzk_birth_gngo_kbn() As System.Nullable(Of Byte)
		Get
			Return Me._Tishkshtk_ar_shnzk_birth_gngo_kbn
		End Get
		Set
			If (Me._Tishkshtk_ar_shnzk_birth_gngo_kbn.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Tishkshtk_ar_shnzk_birth_gngo_kbn = value
				Me.SendPropertyChanged("Tishkshtk_ar_shnzk_birth_gngo_kbn")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tishkshtk_ar_shnzk_birth_date", Storage:="_Tishkshtk_ar_shnzk_birth_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Tishkshtk_ar_shnzk_birth_date() As System.Nullable(Of Date)
		Get
			Return Me._Tishkshtk_ar_shnzk_birth_date
		End Get
		Set
			If (Me._Tishkshtk_ar_shnzk_birth_date.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Tishkshtk_ar_shnzk_birth_date = value
				Me.SendPropertyChanged("Tishkshtk_ar_shnzk_birth_date")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A stored amount like the others, with no link to the Tishkshtk_ar_shnzk flags that follow
	''' it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tishkshtk_igi_shtk_kngk", Storage:="_Tishkshtk_igi_shtk_kngk", DbType:="Money")>  _
	Public Property Tishkshtk_igi_shtk_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Tishkshtk_igi_shtk_kngk
		End Get
		Set
			If (Me._Tishkshtk_igi_shtk_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Tishkshtk_igi_shtk_kngk = value
				Me.SendPropertyChanged("Tishkshtk_igi_shtk_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tishkshtk_ar_shnzk_shgish_flg", Storage:="_Tishkshtk_ar_shnzk_shgish_flg", DbType:="Bit")>  _
	Public Property Tishkshtk_ar_shnzk_shgish_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Tishkshtk_ar_shnzk_shgish_flg
		End Get
		Set
			If (Me._Tishkshtk_ar_shnzk_shgish_flg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Tishkshtk_ar_shnzk_shgish_flg = value
				Me.SendPropertyChanged("Tishkshtk_ar_shnzk_shgish_flg")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tishkshtk_ar_shnzk_shgish_tkbt_flg", Storage:="_Tishkshtk_ar_shnzk_shgish_tkbt_flg", DbType:="Bit")>  _
	Public Property Tishkshtk_ar_shnzk_shgish_tkbt_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Tishkshtk_ar_shnzk_shgish_tkbt_flg
		End Get
		Set
			If (Me._Tishkshtk_ar_shnzk_shgish_tkbt_flg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Tishkshtk_ar_shnzk_shgish_tkbt_flg = value
				Me.SendPropertyChanged("Tishkshtk_ar_shnzk_shgish_tkbt_flg")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tishkshtk_ar_shnzk_snt_chsi_flg", Storage:="_Tishkshtk_ar_shnzk_snt_chsi_flg", DbType:="Bit")>  _
	Public Property Tishkshtk_ar_shnzk_snt_chsi_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Tishkshtk_ar_shnzk_snt_chsi_flg
		End Get
		Set
			If (Me._Tishkshtk_ar_shnzk_snt_chsi_flg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Tishkshtk_ar_shnzk_snt_chsi_flg = value
				Me.SendPropertyChanged("Tishkshtk_ar_shnzk_snt_chsi_flg")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tishkshtk_ar_shnzk_kf_flg", Storage:="_Tishkshtk_ar_shnzk_kf_flg", DbType:="Bit")>  _
	Public Property Tishkshtk_ar_shnzk_kf_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Tishkshtk_ar_shnzk_kf_flg
		End Get
		Set
			If (Me._Tishkshtk_ar_shnzk_kf_flg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Tishkshtk_ar_shnzk_kf_flg = value
				Me.SendPropertyChanged("Tishkshtk_ar_shnzk_kf_flg")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tishkshtk_ar_shnzk_htroy_flg", Storage:="_Tishkshtk_ar_shnzk_htroy_flg", DbType:="Bit")>  _
	Public Property Tishkshtk_ar_shnzk_htroy_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Tishkshtk_ar_shnzk_htroy_flg
		End Get
		Set
			If (Me._Tishkshtk_ar_shnzk_htroy_flg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Tishkshtk_ar_shnzk_htroy_flg = value
				Me.SendPropertyChanged("Tishkshtk_ar_shnzk_htroy_flg")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Int: 0 and Nothing are different values and both can be stored. The setter accepts
	''' any Integer, negative numbers included.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hkze_shtk_no", Storage:="_Hkze_shtk_no", DbType:="Int")>  _
	Public Property Hkze_shtk_no() As System.Nullable(Of Integer)
		Get
			Return Me._Hkze_shtk_no
		End Get
		Set
			' Worked case: the row loads NULL and then 0 is assigned. Equals reports a difference,
			' so the column is marked as changed and 0 is written.
			If (Me._Hkze_shtk_no.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Hkze_shtk_no = value
				Me.SendPropertyChanged("Hkze_shtk_no")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hkze_shtk_kngk", Storage:="_Hkze_shtk_kngk", DbType:="Money")>  _
	Public Property Hkze_shtk_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Hkze_shtk_kngk
		End Get
		Set
			If (Me._Hkze_shtk_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Hkze_shtk_kngk = value
				Me.SendPropertyChanged("Hkze_shtk_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snektssn_tkrimae_fdsn_shtk_kngk", Storage:="_Snektssn_tkrimae_fdsn_shtk_kngk", DbType:="Money")>  _
	Public Property Snektssn_tkrimae_fdsn_shtk_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Snektssn_tkrimae_fdsn_shtk_kngk
		End Get
		Set
			If (Me._Snektssn_tkrimae_fdsn_shtk_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Snektssn_tkrimae_fdsn_shtk_kngk = value
				Me.SendPropertyChanged("Snektssn_tkrimae_fdsn_shtk_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsn_shtk_sshk_aoir_koj_kngk", Storage:="_Fdsn_shtk_sshk_aoir_koj_kngk", DbType:="Money")>  _
	Public Property Fdsn_shtk_sshk_aoir_koj_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Fdsn_shtk_sshk_aoir_koj_kngk
		End Get
		Set
			If (Me._Fdsn_shtk_sshk_aoir_koj_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Fdsn_shtk_sshk_aoir_koj_kngk = value
				Me.SendPropertyChanged("Fdsn_shtk_sshk_aoir_koj_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jtyssn_jot_snshts_kngk", Storage:="_Jtyssn_jot_snshts_kngk", DbType:="Money")>  _
	Public Property Jtyssn_jot_snshts_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Jtyssn_jot_snshts_kngk
		End Get
		Set
			If (Me._Jtyssn_jot_snshts_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Jtyssn_jot_snshts_kngk = value
				Me.SendPropertyChanged("Jtyssn_jot_snshts_kngk")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Zennnch_jgy_str_flg, Zennnch_jgy_end_flg and Str_end_date are three independent columns.
	''' Setting either flag leaves the date as it was, and both flags can be True together.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="zennnch_jgy_str_flg", Storage:="_Zennnch_jgy_str_flg", DbType:="Bit")>  _
	Public Property Zennnch_jgy_str_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Zennnch_jgy_str_flg
		End Get
		Set
			If (Me._Zennnch_jgy_str_flg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Zennnch_jgy_str_flg = value
				Me.SendPropertyChanged("Zennnch_jgy_str_flg")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="zennnch_jgy_end_flg", Storage:="_Zennnch_jgy_end_flg", DbType:="Bit")>  _
	Public Property Zennnch_jgy_end_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Zennnch_jgy_end_flg
		End Get
		Set
			If (Me._Zennnch_jgy_end_flg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Zennnch_jgy_end_flg = value
				Me.SendPropertyChanged("Zennnch_jgy_end_flg")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="str_end_date", Storage:="_Str_end_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Str_end_date() As System.Nullable(Of Date)
		Get
			Return Me._Str_end_date
		End Get
		Set
			If (Me._Str_end_date.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Str_end_date = value
				Me.SendPropertyChanged("Str_end_date")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="othe_tdfkn_jmsh_flg", Storage:="_Othe_tdfkn_jmsh_flg", DbType:="Bit")>  _
	Public Property Othe_tdfkn_jmsh_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Othe_tdfkn_jmsh_flg
		End Get
		Set
			If (Me._Othe_tdfkn_jmsh_flg.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Othe_tdfkn_jmsh_flg = value
				Me.SendPropertyChanged("Othe_tdfkn_jmsh_flg")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Hito_wrgk_kngk and Kbsk_jot_wrgk_kngk are stored apart from Hito_wrgk_koj_kngk and
	''' Kbsk_jotshtk_wrgk_koj_kngk. Changing one of these leaves the others as they were.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hito_wrgk_kngk", Storage:="_Hito_wrgk_kngk", DbType:="Money")>  _
	Public Property Hito_wrgk_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Hito_wrgk_kngk
		End Get
		Set
			If (Me._Hito_wrgk_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Hito_wrgk_kngk = value
				Me.SendPropertyChanged("Hito_wrgk_kngk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kbsk_jot_wrgk_kngk", Storage:="_Kbsk_jot_wrgk_kngk", DbType:="Money")>  _
	Public Property Kbsk_jot_wrgk_kngk() As System.Nullable(Of Decimal)
		Get
			Return Me._Kbsk_jot_wrgk_kngk
		End Get
		Set
			If (Me._Kbsk_jot_wrgk_kngk.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kbsk_jot_wrgk_kngk = value
				Me.SendPropertyChanged("Kbsk_jot_wrgk_kngk")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Written only by whoever assigns it. No setter in this class stamps it when another property
	''' changes.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Sishksn_date() As System.Nullable(Of Date)
		Get
			Return Me._Sishksn_date
		End Get
		Set
			' Because of UpdateCheck.Never, two sessions that each stamp this column while editing
			' the same row do not conflict over it. The later SubmitChanges overwrites the earlier
			' stamp.
			If (Me._Sishksn_date.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Sishksn_date = value
				Me.SendPropertyChanged("Sishksn_date")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Up to 40 characters. As with Sishksn_date, nothing here fills it automatically.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>  _
	Public Property Sishksnusr_mei() As String
		Get
			Return Me._Sishksnusr_mei
		End Get
		Set
			' Holds whatever text is assigned, up to 40 characters. A longer value fails when the
			' row is written.
			If (String.Equals(Me._Sishksnusr_mei, value) = false) Then
				Me.SendPropertyChanging
				Me._Sishksnusr_mei = value
				Me.SendPropertyChanged("Sishksnusr_mei")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The DataContext change tracker subscribes when the object is attached, and data binding may
	''' subscribe too. Handlers run on the thread that calls the setter, and nothing here takes a
	''' lock.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	''' <summary>
	''' Raised after a field is written, with that property's name. A handler that sets another
	''' property of this object starts a nested changing and changed cycle for it before the outer
	''' setter returns.
	''' </summary>
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable so a derived entity can add behaviour. A derived class cannot raise this event
	''' itself, so an override must call this base method; otherwise the change tracker never learns
	''' of the change and SubmitChanges sends no UPDATE for it.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the hidden field behind the event. It stays Nothing until
		' someone subscribes, so with no listener the call costs only this test.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			' RaiseEvent calls the handlers in the order they subscribed. If one throws, the later
			' ones do not run, the exception leaves the setter, and the field write that would
			' have followed does not happen.
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike SendPropertyChanging, this creates new arguments on each call so that the property
	''' name travels with the event. An override must call the base method for the same reason as
	''' above.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		' PropertyChangedEvent is the hidden delegate field behind the event. With no subscriber,
		' the test fails and no PropertyChangedEventArgs is allocated.
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			' The name is passed through unchecked. Whatever string a setter supplies is what
			' listeners receive, even if it matches no property of this class.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
End Namespace
