Namespace Common

	''' <summary>
	''' Entity class for LINQ to SQL. The Table attribute gives no Name, so the class name is used
	''' as the table name, and renaming the class changes which table is queried. Each mapped column
	''' has a private field and a public property below. The Storage names tie the two together, so
	''' renaming a field without updating its Storage string breaks mapping at run time, not at
	''' compile time.
	''' </summary>
	<System.Data.Linq.Mapping.Table()> _
	Public Class T104_ksn4ipn
			Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' One instance is shared by every object of this class. It is created with an empty
		''' property name, so PropertyChanging handlers cannot tell which property is about to
		''' change. Any handler must treat it only as "something on this object is changing".
		''' </summary>
		Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
		
		''' <summary>
		''' Backing field for the only primary key column. It is Nothing after construction and must
		''' be assigned before the row is inserted, because the column is mapped NOT NULL.
		''' </summary>
		Private _Kssnsh_skbt_kbn As String
		
		''' <summary>
		''' Amount fields are Nullable(Of Decimal). Nothing means the column is NULL, which is not
		''' the same as zero. Code that sums these fields must decide how to treat Nothing.
		''' </summary>
		Private _Ksh_gnziry_tnorsh_kngk As System.Nullable(Of Decimal)
		
		''' <summary>
		''' Backs Gnziry_shir_kngk through the Storage string on that property. It stands alone,
		''' with no ksh_/kmt_ partner, and it sits between the two halves of the gnziry_tnorsh pair,
		''' so the Ksh_ and Kmt_ fields of that pair are not neighbours here.
		''' </summary>
		Private _Gnziry_shir_kngk As System.Nullable(Of Decimal)
		
		''' <summary>
		''' Kmt_ half of the gnziry_tnorsh pair whose Ksh_ half is two declarations up. Code that
		''' walks the fields in declaration order and expects each Kmt_ field right after its Ksh_
		''' field gets this pair wrong, while the later hnseskkr pair does sit side by side.
		''' </summary>
		Private _Kmt_gnziry_tnorsh_kngk As System.Nullable(Of Decimal)
		
		''' <summary>
		''' From _Rom_kngk through _Gnk_shkyk_kngk the amounts stand alone. Each column is Money
		''' without NOT NULL, so a new object that never sets these fields inserts NULL for them,
		''' not zero.
		''' </summary>
		Private _Rom_kngk As System.Nullable(Of Decimal)
		
		Private _Gich_kngk As System.Nullable(Of Decimal)
		
		Private _Denryk_kngk As System.Nullable(Of Decimal)
		
		Private _Suid_konts_kngk As System.Nullable(Of Decimal)
		
		Private _Shzen_kngk As System.Nullable(Of Decimal)
		
		''' <summary>
		''' Last of the stand-alone run that began at _Rom_kngk. The next eight fields are the
		''' single amounts of slots 41 to 48, declared here rather than next to those slots' codes
		''' and labels.
		''' </summary>
		Private _Gnk_shkyk_kngk As System.Nullable(Of Decimal)
		
		''' <summary>
		''' Field order in this class has no effect on reading or writing. Each property's
		''' ColumnAttribute names both the column and the field, so LINQ to SQL finds _Kmk41_kngk
		''' through Storage:="_Kmk41_kngk" wherever it is declared.
		''' </summary>
		Private _Kmk41_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk42_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk43_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk44_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk45_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk46_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk47_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk48_kngk As System.Nullable(Of Decimal)
		
		''' <summary>
		''' Stands alone between the slot 41 to 48 amounts and the hnseskkr pair. Like the other
		''' Nullable(Of Decimal) fields, it is Nothing on a new object until a caller or a load
		''' writes it.
		''' </summary>
		Private _Zapp_kngk As System.Nullable(Of Decimal)
		
		''' <summary>
		''' Ksh_ half of the hnseskkr pair, with its Kmt_ half declared right after it. A search for
		''' names containing tnorsh finds this pair, the gnziry_tnorsh pair above and the tnorshsn
		''' pair further down, which are three separate pairs of columns.
		''' </summary>
		Private _Ksh_hnseskkr_tnorsh_kngk As System.Nullable(Of Decimal)
		
		Private _Kmt_hnseskkr_tnorsh_kngk As System.Nullable(Of Decimal)
		
		''' <summary>
		''' Slots 41 to 48 each carry a code, an hj code and a label, plus the single amount field
		''' declared earlier (Kmk41_kngk and so on). Unlike slots 11 to 37, they have no ksh/kmt
		''' pair.
		''' </summary>
		Private _Kmk41_cd As String
		
		Private _Kmk41_hj_cd As String
		
		Private _Kmk41_lbl_mei As String
		
		Private _Kmk42_cd As String
		
		Private _Kmk42_hj_cd As String
		
		Private _Kmk42_lbl_mei As String
		
		Private _Kmk43_cd As String
		
		Private _Kmk43_hj_cd As String
		
		Private _Kmk43_lbl_mei As String
		
		Private _Kmk44_cd As String
		
		Private _Kmk44_hj_cd As String
		
		Private _Kmk44_lbl_mei As String
		
		Private _Kmk45_cd As String
		
		Private _Kmk45_hj_cd As String
		
		Private _Kmk45_lbl_mei As String
		
		Private _Kmk46_cd As String
		
		Private _Kmk46_hj_cd As String
		
		Private _Kmk46_lbl_mei As String
		
		Private _Kmk47_cd As String
		
		Private _Kmk47_hj_cd As String
		
		Private _Kmk47_lbl_mei As String
		
		Private _Kmk48_cd As String
		
		Private _Kmk48_hj_cd As String
		
		Private _Kmk48_lbl_mei As String
		
		''' <summary>
		''' From here most amounts come in ksh_/kmt_ pairs with the same middle part. Each member of
		''' a pair is its own column and its own property, and changing one raises no event for the
		''' other.
		''' </summary>
		Private _Ksh_gnkn_kngk As System.Nullable(Of Decimal)
		
		''' <summary>
		''' From here to _Kmt_tch_kngk every Ksh_ field is followed directly by its Kmt_ partner,
		''' with no stand-alone amount in between.
		''' </summary>
		Private _Kmt_gnkn_kngk As System.Nullable(Of Decimal)
		
		Private _Ksh_tzyk_kngk As System.Nullable(Of Decimal)
		
		Private _Kmt_tzyk_kngk As System.Nullable(Of Decimal)
		
		Private _Ksh_tkyk_kngk As System.Nullable(Of Decimal)
		
		Private _Kmt_tkyk_kngk As System.Nullable(Of Decimal)
		
		Private _Ksh_othyk_kngk As System.Nullable(Of Decimal)
		
		Private _Kmt_othyk_kngk As System.Nullable(Of Decimal)
		
		Private _Ksh_uktrtgt_kngk As System.Nullable(Of Decimal)
		
		Private _Kmt_uktrtgt_kngk As System.Nullable(Of Decimal)
		
		Private _Ksh_urkk_kngk As System.Nullable(Of Decimal)
		
		Private _Kmt_urkk_kngk As System.Nullable(Of Decimal)
		
		Private _Ksh_ykshkn_kngk As System.Nullable(Of Decimal)
		
		Private _Kmt_ykshkn_kngk As System.Nullable(Of Decimal)
		
		Private _Ksh_tnorshsn_kngk As System.Nullable(Of Decimal)
		
		Private _Kmt_tnorshsn_kngk As System.Nullable(Of Decimal)
		
		Private _Ksh_mebri_kngk As System.Nullable(Of Decimal)
		
		Private _Kmt_mebri_kngk As System.Nullable(Of Decimal)
		
		Private _Ksh_kstsk_kngk As System.Nullable(Of Decimal)
		
		Private _Kmt_kstsk_kngk As System.Nullable(Of Decimal)
		
		Private _Ksh_ttmn_kngk As System.Nullable(Of Decimal)
		
		Private _Kmt_ttmn_kngk As System.Nullable(Of Decimal)
		
		Private _Ksh_ttmnfzk_kngk As System.Nullable(Of Decimal)
		
		Private _Kmt_ttmnfzk_kngk As System.Nullable(Of Decimal)
		
		Private _Ksh_kkisoch_kngk As System.Nullable(Of Decimal)
		
		Private _Kmt_kkisoch_kngk As System.Nullable(Of Decimal)
		
		Private _Ksh_shryunpn_kngk As System.Nullable(Of Decimal)
		
		Private _Kmt_shryunpn_kngk As System.Nullable(Of Decimal)
		
		Private _Ksh_kgbihn_kngk As System.Nullable(Of Decimal)
		
		Private _Kmt_kgbihn_kngk As System.Nullable(Of Decimal)
		
		Private _Ksh_tch_kngk As System.Nullable(Of Decimal)
		
		''' <summary>
		''' Last paired amount of this run. The five fields of slot 11 follow.
		''' </summary>
		Private _Kmt_tch_kngk As System.Nullable(Of Decimal)
		
		''' <summary>
		''' Slots 11 to 17 each hold five columns: a code, an hj code, a label, a ksh amount and a
		''' kmt amount. Slots 21 to 27 and 31 to 37 repeat the same layout.
		''' </summary>
		Private _Kmk11_cd As String
		
		''' <summary>
		''' Slots 11 to 37 keep the order code, hj code, label, ksh amount, kmt amount, so the five
		''' fields of one slot are declared together. Slots 41 to 48 differ, because their amounts
		''' sit apart from their codes.
		''' </summary>
		Private _Kmk11_hj_cd As String
		
		Private _Kmk11_lbl_mei As String
		
		''' <summary>
		''' Here the ksh marker sits in the middle of the name (Kmk11_ksh_kngk), while the paired
		''' amounts outside the slots start with it (Ksh_gnkn_kngk). A rule that finds ksh fields by
		''' a leading Ksh_ misses every slot amount.
		''' </summary>
		Private _Kmk11_ksh_kngk As System.Nullable(Of Decimal)
		
		''' <summary>
		''' Swapping ksh for kmt in a slot amount name gives its partner for each of slots 11 to 37.
		''' The maeuk pair outside the slots is where that swap fails.
		''' </summary>
		Private _Kmk11_kmt_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk12_cd As String
		
		Private _Kmk12_hj_cd As String
		
		Private _Kmk12_lbl_mei As String
		
		Private _Kmk12_ksh_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk12_kmt_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk13_cd As String
		
		Private _Kmk13_hj_cd As String
		
		Private _Kmk13_lbl_mei As String
		
		Private _Kmk13_ksh_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk13_kmt_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk14_cd As String
		
		Private _Kmk14_hj_cd As String
		
		Private _Kmk14_lbl_mei As String
		
		Private _Kmk14_ksh_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk14_kmt_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk15_cd As String
		
		Private _Kmk15_hj_cd As String
		
		Private _Kmk15_lbl_mei As String
		
		Private _Kmk15_ksh_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk15_kmt_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk16_cd As String
		
		Private _Kmk16_hj_cd As String
		
		Private _Kmk16_lbl_mei As String
		
		Private _Kmk16_ksh_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk16_kmt_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk17_cd As String
		
		Private _Kmk17_hj_cd As String
		
		Private _Kmk17_lbl_mei As String
		
		Private _Kmk17_ksh_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk17_kmt_kngk As System.Nullable(Of Decimal)
		
		''' <summary>
		''' Single amount with no ksh/kmt partner. It sits between the 11–17 slots and the next
		''' group of paired amounts.
		''' </summary>
		Private _Jgynusi_ksh_kngk As System.Nullable(Of Decimal)
		
		''' <summary>
		''' Pairs resume here and run to _Kmt_azkr_kngk, each with the Ksh_ half first. Slot 21
		''' begins after them.
		''' </summary>
		Private _Ksh_shritgt_kngk As System.Nullable(Of Decimal)
		
		Private _Kmt_shritgt_kngk As System.Nullable(Of Decimal)
		
		Private _Ksh_kikke_kngk As System.Nullable(Of Decimal)
		
		Private _Kmt_kikke_kngk As System.Nullable(Of Decimal)
		
		Private _Ksh_krir_kngk As System.Nullable(Of Decimal)
		
		Private _Kmt_krir_kngk As System.Nullable(Of Decimal)
		
		Private _Ksh_mbri_kngk As System.Nullable(Of Decimal)
		
		Private _Kmt_mbri_kngk As System.Nullable(Of Decimal)
		
		''' <summary>
		''' Field names follow the property spelling: _Ksh_maeuk_kngk here and _Kmt_maeuke_kngk
		''' next. The Name in each ColumnAttribute is the column in the table, so making the
		''' spellings agree means renaming field, Storage string and property together. Name stays
		''' as it is unless the column itself is renamed.
		''' </summary>
		Private _Ksh_maeuk_kngk As System.Nullable(Of Decimal)
		
		Private _Kmt_maeuke_kngk As System.Nullable(Of Decimal)
		
		Private _Ksh_azkr_kngk As System.Nullable(Of Decimal)
		
		Private _Kmt_azkr_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk21_cd As String
		
		Private _Kmk21_hj_cd As String
		
		Private _Kmk21_lbl_mei As String
		
		Private _Kmk21_ksh_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk21_kmt_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk22_cd As String
		
		Private _Kmk22_hj_cd As String
		
		Private _Kmk22_lbl_mei As String
		
		Private _Kmk22_ksh_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk22_kmt_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk23_cd As String
		
		Private _Kmk23_hj_cd As String
		
		Private _Kmk23_lbl_mei As String
		
		Private _Kmk23_ksh_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk23_kmt_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk24_cd As String
		
		Private _Kmk24_hj_cd As String
		
		Private _Kmk24_lbl_mei As String
		
		Private _Kmk24_ksh_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk24_kmt_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk25_cd As String
		
		Private _Kmk25_hj_cd As String
		
		Private _Kmk25_lbl_mei As String
		
		Private _Kmk25_ksh_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk25_kmt_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk26_cd As String
		
		Private _Kmk26_hj_cd As String
		
		Private _Kmk26_lbl_mei As String
		
		Private _Kmk26_ksh_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk26_kmt_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk27_cd As String
		
		Private _Kmk27_hj_cd As String
		
		Private _Kmk27_lbl_mei As String
		
		Private _Kmk27_ksh_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk27_kmt_kngk As System.Nullable(Of Decimal)
		
		''' <summary>
		''' Paired amount placed between the 21–27 slots and the 31–37 slots.
		''' </summary>
		Private _Ksh_ksdrhkat_kngk As System.Nullable(Of Decimal)
		
		Private _Kmt_ksdrhkat_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk31_cd As String
		
		Private _Kmk31_hj_cd As String
		
		Private _Kmk31_lbl_mei As String
		
		Private _Kmk31_ksh_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk31_kmt_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk32_cd As String
		
		Private _Kmk32_hj_cd As String
		
		Private _Kmk32_lbl_mei As String
		
		Private _Kmk32_ksh_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk32_kmt_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk33_cd As String
		
		Private _Kmk33_hj_cd As String
		
		Private _Kmk33_lbl_mei As String
		
		Private _Kmk33_ksh_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk33_kmt_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk34_cd As String
		
		Private _Kmk34_hj_cd As String
		
		Private _Kmk34_lbl_mei As String
		
		Private _Kmk34_ksh_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk34_kmt_kngk As System.Nullable(Of Decimal)
		
		''' <summary>
		''' This slot's field is _Kmk35cd, with no underscore before cd, unlike every other slot.
		''' The property and column are named the same way, so code that builds member or column
		''' names from a slot number cannot assume the "_cd" pattern for slot 35.
		''' </summary>
		Private _Kmk35cd As String
		
		Private _Kmk35_hj_cd As String
		
		Private _Kmk35_lbl_mei As String
		
		Private _Kmk35_ksh_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk35_kmt_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk36_cd As String
		
		Private _Kmk36_hj_cd As String
		
		Private _Kmk36_lbl_mei As String
		
		Private _Kmk36_ksh_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk36_kmt_kngk As System.Nullable(Of Decimal)
		
		Private _Kmk37_cd As String
		
		Private _Kmk37_hj_cd As String
		
		Private _Kmk37_lbl_mei As String
		
		Private _Kmk37_ksh_kngk As System.Nullable(Of Decimal)
		
		''' <summary>
		''' Last of the slot fields in this class. The slot numbers used are 11 to 17, 21 to 27, 31
		''' to 37 and 41 to 48; there are no slots 18 to 20, 28 to 30 or 38 to 40.
		''' </summary>
		Private _Kmk37_kmt_kngk As System.Nullable(Of Decimal)
		
		''' <summary>
		''' Single amount with no ksh/kmt partner, placed after slots 31 to 37.
		''' </summary>
		Private _Jgynusi_kri_kngk As System.Nullable(Of Decimal)
		
		Private _Ksh_mtir_kngk As System.Nullable(Of Decimal)
		
		Private _Kmt_mtir_kngk As System.Nullable(Of Decimal)
		
		''' <summary>
		''' Stand-alone amount. Its name carries no ksh or kmt marker, either at the start or in the
		''' middle.
		''' </summary>
		Private _Aoir_shnkok_koj_mae_shotk_kngk As System.Nullable(Of Decimal)
		
		''' <summary>
		''' The shsn_goki and fsi_shhn_goki pairs are plain stored columns, like the rest. No
		''' property here computes them from other amounts, so they hold whatever a caller last
		''' assigned or the database last supplied.
		''' </summary>
		Private _Ksh_shsn_goki_kngk As System.Nullable(Of Decimal)
		
		Private _Kmt_shsn_goki_kngk As System.Nullable(Of Decimal)
		
		Private _Ksh_fsi_shhn_goki_kngk As System.Nullable(Of Decimal)
		
		Private _Kmt_fsi_shhn_goki_kngk As System.Nullable(Of Decimal)
		
		''' <summary>
		''' From here to _Sihn_sizu_gnk_kngk the amounts stand alone again. They are the last Money
		''' fields before the date and the final NVarChar(40) string.
		''' </summary>
		Private _Gnziry_shoki_kngk As System.Nullable(Of Decimal)
		
		Private _Gnziry_sshhk_kngk As System.Nullable(Of Decimal)
		
		Private _Sizukih_ki_kngk As System.Nullable(Of Decimal)
		
		Private _Susizuh_kngk As System.Nullable(Of Decimal)
		
		Private _Sizu_shoki_kngk As System.Nullable(Of Decimal)
		
		Private _Sihn_sizu_gnk_kngk As System.Nullable(Of Decimal)
		
		''' <summary>
		''' This is the only date field. Its column is excluded from the optimistic concurrency
		''' check (see its property).
		''' </summary>
		Private _Sishksn_date As System.Nullable(Of Date)
		
		''' <summary>
		''' Last mapped field, NVarChar(40). The class sets neither it nor _Sishksn_date when other
		''' properties change, so a caller that keeps them current assigns both itself.
		''' </summary>
		Private _Sishksnusr_mei As String
		
		''' <summary>
		''' Leaves every field at its default: Nothing for strings, the nullable amounts and the
		''' date. The key has to be set before the object is inserted.
		''' </summary>
		Public Sub New()
			' Only the Object constructor runs. The shared emptyChangingEventArgs is not built per
			' instance: it is initialised once for the class, so constructing many objects adds no
			' event-args allocation.
			MyBase.New
		End Sub
		
		''' <summary>
		''' This is the primary key: NChar(2), NOT NULL. With no other key member, the table holds
		''' at most one row per distinct two-character value. The data context identifies a tracked
		''' object by this value, so it refuses at submit time a change to it on an object it is
		''' already tracking. Delete the row and insert a new one instead. NChar is fixed length: a
		''' one-character value comes back from the database padded with a trailing space.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kssnsh_skbt_kbn", Storage:="_Kssnsh_skbt_kbn", DbType:="NChar(2) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
		Public Property Kssnsh_skbt_kbn() As String
			Get
				' Returns the field as held: Nothing on a new object until it is assigned, and
				' after a load the space-padded value from the column. The getter neither trims
				' nor validates, and reading it raises no event.
				Return Me._Kssnsh_skbt_kbn
			End Get
			Set
				' String.Equals is ordinal and case sensitive. Nothing and "" count as different,
				' so setting "" over Nothing raises both events and marks the object changed. A
				' value read back from the NChar column arrives space-padded. Assigning the
				' unpadded form, for example "A" over "A ", therefore counts as a change.
				If (String.Equals(Me._Kssnsh_skbt_kbn, value) = false) Then
					' PropertyChanging must be raised before the field is written. The data
					' context takes its snapshot of the object's original values in response to
					' this event. Raising it after the assignment would record the new value as
					' the original, and the change would not be saved.
					Me.SendPropertyChanging
					' The store happens only after SendPropertyChanging returns. If a
					' PropertyChanging handler throws, the exception leaves the setter before this
					' line, so the key keeps its old value and PropertyChanged is not raised.
					Me._Kssnsh_skbt_kbn = value
					' The name passed here must match the property name exactly, or bound controls
					' listening for that name will not refresh. Renaming the property does not
					' update this string.
					Me.SendPropertyChanged("Kssnsh_skbt_kbn")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Money columns keep four decimal places and range roughly from -922,337,203,685,477.58 to
		''' 922,337,203,685,477.58. A Decimal with more places is rounded on save, for example
		''' 1.23456 is stored as 1.2346. A value beyond the range fails when changes are submitted.
		''' The setter checks neither.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_gnziry_tnorsh_kngk", Storage:="_Ksh_gnziry_tnorsh_kngk", DbType:="Money")>  _
		Public Property Ksh_gnziry_tnorsh_kngk() As System.Nullable(Of Decimal)
			Get
				' Reading only returns the field, so it does not mark the object changed. A NULL
				' column comes back as Nothing: .Value on that throws InvalidOperationException,
				' and GetValueOrDefault gives 0.
				Return Me._Ksh_gnziry_tnorsh_kngk
			End Get
			Set
				' Nullable(Of Decimal).Equals treats two Nothing values as equal, and Nothing as
				' unequal to any number, so going from Nothing to 0 raises both events. Decimal
				' equality ignores trailing zeros: assigning 1.00 over 1.0 raises nothing and
				' keeps the old scale. When the value is equal, the object is not marked changed
				' and nothing is written.
				If (Me._Ksh_gnziry_tnorsh_kngk.Equals(value) = false) Then
					' Raised once for each assignment that differs from the current value. For
					' example, assigning 5, then 5, then 7 to a field that holds Nothing raises it
					' twice: once for Nothing to 5 and once for 5 to 7.
					Me.SendPropertyChanging
					' Only this assignment goes through the events. When the data context loads a
					' row, it writes the field named in Storage directly, so loading raises
					' neither PropertyChanging nor PropertyChanged.
					Me._Ksh_gnziry_tnorsh_kngk = value
					' Raised after the store, so a handler that reads Ksh_gnziry_tnorsh_kngk sees
					' the new value. If that handler throws, the field has already changed and
					' PropertyChanging has already run, so the change stays in place for the next
					' submit.
					Me.SendPropertyChanged("Ksh_gnziry_tnorsh_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Name:="gnziry_shir_kngk" is the column that the generated SQL uses, while LINQ queries
		''' and bindings use the capitalised property name. The attribute alone ties the two
		''' together, so renaming the property leaves the database mapping as it is.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gnziry_shir_kngk", Storage:="_Gnziry_shir_kngk", DbType:="Money")>  _
		Public Property Gnziry_shir_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Gnziry_shir_kngk
			End Get
			Set
				' The equality test is the only guard on the write. There is no range or sign
				' check, so a negative amount such as -1500 passes and is stored as given.
				If (Me._Gnziry_shir_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Gnziry_shir_kngk = value
					Me.SendPropertyChanged("Gnziry_shir_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' DbType:="Money" is the SQL type this mapping declares. DataContext.CreateDatabase, when
		''' used on this model, creates the column with that type, and because no NOT NULL is given,
		''' the column it creates accepts NULL.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_gnziry_tnorsh_kngk", Storage:="_Kmt_gnziry_tnorsh_kngk", DbType:="Money")>  _
		Public Property Kmt_gnziry_tnorsh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_gnziry_tnorsh_kngk
			End Get
			Set
				If (Me._Kmt_gnziry_tnorsh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_gnziry_tnorsh_kngk = value
					Me.SendPropertyChanged("Kmt_gnziry_tnorsh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="rom_kngk", Storage:="_Rom_kngk", DbType:="Money")>  _
		Public Property Rom_kngk() As System.Nullable(Of Decimal)
			Get
				' Totals need a rule for Nothing. With Visual Basic's lifted +, Rom_kngk +
				' Gich_kngk is Nothing when Rom_kngk is Nothing and Gich_kngk is 40.
				' Rom_kngk.GetValueOrDefault() + Gich_kngk.GetValueOrDefault() gives 0 + 40 = 40
				' instead.
				Return Me._Rom_kngk
			End Get
			Set
				' Going from 75 to Nothing counts as a change. The test finds the two values
				' unequal, both events fire, and the column is written as NULL on the next submit.
				If (Me._Rom_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Rom_kngk = value
					' PropertyChanged handlers run synchronously on the thread that called the
					' setter. The setter therefore returns only after the attached handlers have
					' finished.
					Me.SendPropertyChanged("Rom_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Among the ColumnAttributes here, only the one on Kssnsh_skbt_kbn sets IsPrimaryKey. Only
		''' that column identifies a row, and two rows may hold identical amounts in every other
		''' column.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gich_kngk", Storage:="_Gich_kngk", DbType:="Money")>  _
		Public Property Gich_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Gich_kngk
			End Get
			Set
				' A PropertyChanged handler that assigns Gich_kngk a different value re-enters
				' this setter. The inner call compares against the value just stored and raises
				' its own two events. The outer call then returns with the inner value in place.
				If (Me._Gich_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Gich_kngk = value
					Me.SendPropertyChanged("Gich_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' No setter in this class computes one field from another, so Denryk_kngk does not change
		''' because some other amount did. Any total kept in this row stays as callers wrote it.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="denryk_kngk", Storage:="_Denryk_kngk", DbType:="Money")>  _
		Public Property Denryk_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Denryk_kngk
			End Get
			Set
				If (Me._Denryk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Denryk_kngk = value
					Me.SendPropertyChanged("Denryk_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="suid_konts_kngk", Storage:="_Suid_konts_kngk", DbType:="Money")>  _
		Public Property Suid_konts_kngk() As System.Nullable(Of Decimal)
			Get
				' Comparisons on this value follow lifted rules. Suid_konts_kngk > 0 is Nothing
				' when the field is Nothing, and an If on that result takes the False branch
				' without throwing. Suid_konts_kngk.Value > 0 throws instead.
				Return Me._Suid_konts_kngk
			End Get
			Set
				If (Me._Suid_konts_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Suid_konts_kngk = value
					Me.SendPropertyChanged("Suid_konts_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' IsDbGenerated is not set, so on insert the value held here is sent as it is. When the
		''' property is Nothing, NULL is sent explicitly rather than the column being left out of
		''' the INSERT.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shzen_kngk", Storage:="_Shzen_kngk", DbType:="Money")>  _
		Public Property Shzen_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Shzen_kngk
			End Get
			Set
				' For an object loaded through a data context, setting 5 to 7 and back to 5 raises
				' the events four times. At submit, though, the current value equals the original
				' snapshot, so this column is not written.
				If (Me._Shzen_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Shzen_kngk = value
					Me.SendPropertyChanged("Shzen_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gnk_shkyk_kngk", Storage:="_Gnk_shkyk_kngk", DbType:="Money")>  _
		Public Property Gnk_shkyk_kngk() As System.Nullable(Of Decimal)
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
		
		''' <summary>
		''' The only amount field for slot 41. It has no ksh/kmt split, unlike slots 11 to 37.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk41_kngk", Storage:="_Kmk41_kngk", DbType:="Money")>  _
		Public Property Kmk41_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk41_kngk
			End Get
			Set
				' Slot 41's amount can be set with no code or label in place. Nothing here checks
				' Kmk41_cd or Kmk41_lbl_mei, so a row can hold an amount in a slot whose code is
				' Nothing.
				If (Me._Kmk41_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk41_kngk = value
					Me.SendPropertyChanged("Kmk41_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Slots 41 to 48 have one amount each, so there is no Kmk42_ksh_kngk or Kmk42_kmt_kngk.
		''' Code written for slots 11 to 37 that reads both halves does not compile against these
		''' slots.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk42_kngk", Storage:="_Kmk42_kngk", DbType:="Money")>  _
		Public Property Kmk42_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk42_kngk
			End Get
			Set
				If (Me._Kmk42_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk42_kngk = value
					Me.SendPropertyChanged("Kmk42_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk43_kngk", Storage:="_Kmk43_kngk", DbType:="Money")>  _
		Public Property Kmk43_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk43_kngk
			End Get
			Set
				' When a loaded object is submitted, only columns whose current value differs from
				' the snapshot are written. Changing Kmk43_kngk alone puts just kmk43_kngk in the
				' SET list of the UPDATE.
				If (Me._Kmk43_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk43_kngk = value
					Me.SendPropertyChanged("Kmk43_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk44_kngk", Storage:="_Kmk44_kngk", DbType:="Money")>  _
		Public Property Kmk44_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk44_kngk
			End Get
			Set
				' Only the name Kmk44_kngk is announced. A value derived elsewhere from this
				' amount is not refreshed by this event unless its owner listens for that name and
				' recomputes.
				If (Me._Kmk44_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk44_kngk = value
					Me.SendPropertyChanged("Kmk44_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Amount for slot 45, declared with the other slot amounts before their codes and labels.
		''' The property order mirrors the field order, so slot 45's code property appears far below
		''' this one.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk45_kngk", Storage:="_Kmk45_kngk", DbType:="Money")>  _
		Public Property Kmk45_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk45_kngk
			End Get
			Set
				If (Me._Kmk45_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk45_kngk = value
					Me.SendPropertyChanged("Kmk45_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk46_kngk", Storage:="_Kmk46_kngk", DbType:="Money")>  _
		Public Property Kmk46_kngk() As System.Nullable(Of Decimal)
			Get
				' After SubmitChanges, this returns what the object holds, because the mapping
				' sets no AutoSync and the column is not read back. An amount of 1.23456 stays
				' 1.23456 here while the row holds 1.2346, until the object is refreshed or loaded
				' again.
				Return Me._Kmk46_kngk
			End Get
			Set
				If (Me._Kmk46_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk46_kngk = value
					Me.SendPropertyChanged("Kmk46_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk47_kngk", Storage:="_Kmk47_kngk", DbType:="Money")>  _
		Public Property Kmk47_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk47_kngk
			End Get
			Set
				If (Me._Kmk47_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk47_kngk = value
					' Both events pass Me as sender. A handler shared among many rows can cast
					' sender to T104_ksn4ipn to read the new amount.
					Me.SendPropertyChanged("Kmk47_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Slot 48 is the highest slot number. Its amount, code, hj code and label are four
		''' properties in two separate places in the class.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk48_kngk", Storage:="_Kmk48_kngk", DbType:="Money")>  _
		Public Property Kmk48_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk48_kngk
			End Get
			Set
				If (Me._Kmk48_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk48_kngk = value
					Me.SendPropertyChanged("Kmk48_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' The data context's Table.GetOriginalEntityState returns the snapshot taken at the first
		''' PropertyChanging. Comparing that snapshot with this property shows what a caller changed
		''' since the load.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="zapp_kngk", Storage:="_Zapp_kngk", DbType:="Money")>  _
		Public Property Zapp_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Zapp_kngk
			End Get
			Set
				If (Me._Zapp_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Zapp_kngk = value
					Me.SendPropertyChanged("Zapp_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Once this value differs from the snapshot, Table.GetModifiedMembers lists the member
		''' with both its original value and its current value.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_hnseskkr_tnorsh_kngk", Storage:="_Ksh_hnseskkr_tnorsh_kngk", DbType:="Money")>  _
		Public Property Ksh_hnseskkr_tnorsh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_hnseskkr_tnorsh_kngk
			End Get
			Set
				If (Me._Ksh_hnseskkr_tnorsh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_hnseskkr_tnorsh_kngk = value
					Me.SendPropertyChanged("Ksh_hnseskkr_tnorsh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_hnseskkr_tnorsh_kngk", Storage:="_Kmt_hnseskkr_tnorsh_kngk", DbType:="Money")>  _
		Public Property Kmt_hnseskkr_tnorsh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_hnseskkr_tnorsh_kngk
			End Get
			Set
				If (Me._Kmt_hnseskkr_tnorsh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_hnseskkr_tnorsh_kngk = value
					Me.SendPropertyChanged("Kmt_hnseskkr_tnorsh_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Code columns are NChar(3). Values shorter than three characters are padded with spaces
		''' on storage and come back padded, so "1" is read back as "1  ". Compare trimmed values
		''' when matching codes read from the database against literals.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk41_cd", Storage:="_Kmk41_cd", DbType:="NChar(3)")>  _
		Public Property Kmk41_cd() As String
			Get
				Return Me._Kmk41_cd
			End Get
			Set
				' The comparison is ordinal and case sensitive. Assigning "a1" over "A1" is a
				' change: it raises both events and is written on submit, regardless of how the
				' database collation compares the two.
				If (String.Equals(Me._Kmk41_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk41_cd = value
					Me.SendPropertyChanged("Kmk41_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk41_hj_cd", Storage:="_Kmk41_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk41_hj_cd() As String
			Get
				Return Me._Kmk41_hj_cd
			End Get
			Set
				' Kmk41_hj_cd is compared, stored and notified on its own. Assigning it does not
				' touch Kmk41_cd, so a caller that keeps the two codes consistent sets both.
				If (String.Equals(Me._Kmk41_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk41_hj_cd = value
					Me.SendPropertyChanged("Kmk41_hj_cd")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Label columns are NVarChar(12). The setter does not check length, so a longer string is
		''' passed to the database unchanged on submit, where SQL Server under its default settings
		''' rejects it as truncation.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk41_lbl_mei", Storage:="_Kmk41_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk41_lbl_mei() As String
			Get
				Return Me._Kmk41_lbl_mei
			End Get
			Set
				' Trailing spaces count: assigning "ABC " over "ABC" is a change. Because the
				' column is NVarChar, the space is kept as sent rather than trimmed.
				If (String.Equals(Me._Kmk41_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk41_lbl_mei = value
					Me.SendPropertyChanged("Kmk41_lbl_mei")
				End If
			End Set
		End Property
		
		''' <summary>
		''' A query filter on Kmk42_cd = "1" matches a stored "1  ", because SQL Server ignores
		''' trailing spaces when comparing strings with =. The same comparison made in memory
		''' against a loaded value fails, so padded and unpadded forms behave differently in a query
		''' and after loading.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk42_cd", Storage:="_Kmk42_cd", DbType:="NChar(3)")>  _
		Public Property Kmk42_cd() As String
			Get
				Return Me._Kmk42_cd
			End Get
			Set
				If (String.Equals(Me._Kmk42_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk42_cd = value
					Me.SendPropertyChanged("Kmk42_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk42_hj_cd", Storage:="_Kmk42_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk42_hj_cd() As String
			Get
				Return Me._Kmk42_hj_cd
			End Get
			Set
				' Assigning Nothing writes NULL. By contrast, "" is a different value for this
				' test: it is stored in the NChar(3) column as three spaces and reads back as "
				' ".
				If (String.Equals(Me._Kmk42_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk42_hj_cd = value
					Me.SendPropertyChanged("Kmk42_hj_cd")
				End If
			End Set
		End Property
		
		''' <summary>
		''' The 12 in NVarChar(12) counts UTF-16 code units, so twelve characters from the Basic
		''' Multilingual Plane fit whatever script they come from.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk42_lbl_mei", Storage:="_Kmk42_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk42_lbl_mei() As String
			Get
				Return Me._Kmk42_lbl_mei
			End Get
			Set
				' An empty string is stored as an empty label, not as NULL, and reads back as "".
				' Only Nothing makes the column NULL.
				If (String.Equals(Me._Kmk42_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk42_lbl_mei = value
					Me.SendPropertyChanged("Kmk42_lbl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk43_cd", Storage:="_Kmk43_cd", DbType:="NChar(3)")>  _
		Public Property Kmk43_cd() As String
			Get
				Return Me._Kmk43_cd
			End Get
			Set
				If (String.Equals(Me._Kmk43_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk43_cd = value
					Me.SendPropertyChanged("Kmk43_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk43_hj_cd", Storage:="_Kmk43_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk43_hj_cd() As String
			Get
				Return Me._Kmk43_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk43_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk43_hj_cd = value
					Me.SendPropertyChanged("Kmk43_hj_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk43_lbl_mei", Storage:="_Kmk43_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk43_lbl_mei() As String
			Get
				Return Me._Kmk43_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk43_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk43_lbl_mei = value
					Me.SendPropertyChanged("Kmk43_lbl_mei")
				End If
			End Set
		End Property
		
		''' <summary>
		''' As with the other codes, no length check runs here. A value longer than three characters
		''' reaches the database as given when changes are submitted.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk44_cd", Storage:="_Kmk44_cd", DbType:="NChar(3)")>  _
		Public Property Kmk44_cd() As String
			Get
				Return Me._Kmk44_cd
			End Get
			Set
				If (String.Equals(Me._Kmk44_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk44_cd = value
					Me.SendPropertyChanged("Kmk44_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk44_hj_cd", Storage:="_Kmk44_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk44_hj_cd() As String
			Get
				Return Me._Kmk44_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk44_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk44_hj_cd = value
					Me.SendPropertyChanged("Kmk44_hj_cd")
				End If
			End Set
		End Property
		
		''' <summary>
		''' A label of Nothing writes NULL. The column has no NOT NULL, so a slot may have a code
		''' with no label.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk44_lbl_mei", Storage:="_Kmk44_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk44_lbl_mei() As String
			Get
				Return Me._Kmk44_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk44_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk44_lbl_mei = value
					Me.SendPropertyChanged("Kmk44_lbl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk45_cd", Storage:="_Kmk45_cd", DbType:="NChar(3)")>  _
		Public Property Kmk45_cd() As String
			Get
				Return Me._Kmk45_cd
			End Get
			Set
				If (String.Equals(Me._Kmk45_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk45_cd = value
					Me.SendPropertyChanged("Kmk45_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk45_hj_cd", Storage:="_Kmk45_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk45_hj_cd() As String
			Get
				Return Me._Kmk45_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk45_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk45_hj_cd = value
					Me.SendPropertyChanged("Kmk45_hj_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk45_lbl_mei", Storage:="_Kmk45_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk45_lbl_mei() As String
			Get
				Return Me._Kmk45_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk45_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk45_lbl_mei = value
					Me.SendPropertyChanged("Kmk45_lbl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk46_cd", Storage:="_Kmk46_cd", DbType:="NChar(3)")>  _
		Public Property Kmk46_cd() As String
			Get
				Return Me._Kmk46_cd
			End Get
			Set
				If (String.Equals(Me._Kmk46_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk46_cd = value
					Me.SendPropertyChanged("Kmk46_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk46_hj_cd", Storage:="_Kmk46_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk46_hj_cd() As String
			Get
				Return Me._Kmk46_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk46_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk46_hj_cd = value
					Me.SendPropertyChanged("Kmk46_hj_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk46_lbl_mei", Storage:="_Kmk46_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk46_lbl_mei() As String
			Get
				Return Me._Kmk46_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk46_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk46_lbl_mei = value
					Me.SendPropertyChanged("Kmk46_lbl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk47_cd", Storage:="_Kmk47_cd", DbType:="NChar(3)")>  _
		Public Property Kmk47_cd() As String
			Get
				Return Me._Kmk47_cd
			End Get
			Set
				If (String.Equals(Me._Kmk47_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk47_cd = value
					Me.SendPropertyChanged("Kmk47_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk47_hj_cd", Storage:="_Kmk47_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk47_hj_cd() As String
			Get
				Return Me._Kmk47_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk47_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk47_hj_cd = value
					Me.SendPropertyChanged("Kmk47_hj_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk47_lbl_mei", Storage:="_Kmk47_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk47_lbl_mei() As String
			Get
				Return Me._Kmk47_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk47_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk47_lbl_mei = value
					Me.SendPropertyChanged("Kmk47_lbl_mei")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Last code of the slot 41 to 48 block. The block has 24 string properties, three per
		''' slot, and none of their setters checks its value against another property.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk48_cd", Storage:="_Kmk48_cd", DbType:="NChar(3)")>  _
		Public Property Kmk48_cd() As String
			Get
				Return Me._Kmk48_cd
			End Get
			Set
				If (String.Equals(Me._Kmk48_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk48_cd = value
					Me.SendPropertyChanged("Kmk48_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk48_hj_cd", Storage:="_Kmk48_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk48_hj_cd() As String
			Get
				Return Me._Kmk48_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk48_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk48_hj_cd = value
					Me.SendPropertyChanged("Kmk48_hj_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk48_lbl_mei", Storage:="_Kmk48_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk48_lbl_mei() As String
			Get
				Return Me._Kmk48_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk48_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk48_lbl_mei = value
					Me.SendPropertyChanged("Kmk48_lbl_mei")
				End If
			End Set
		End Property
		
		''' <summary>
		''' First paired amount after the slot 41 to 48 strings. Swapping the leading Ksh_ for Kmt_
		''' gives the partner here and for each pair through Kmt_tch_kngk.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_gnkn_kngk", Storage:="_Ksh_gnkn_kngk", DbType:="Money")>  _
		Public Property Ksh_gnkn_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_gnkn_kngk
			End Get
			Set
				If (Me._Ksh_gnkn_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_gnkn_kngk = value
					Me.SendPropertyChanged("Ksh_gnkn_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_gnkn_kngk", Storage:="_Kmt_gnkn_kngk", DbType:="Money")>  _
		Public Property Kmt_gnkn_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_gnkn_kngk
			End Get
			Set
				If (Me._Kmt_gnkn_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_gnkn_kngk = value
					Me.SendPropertyChanged("Kmt_gnkn_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' PropertyChanged carries the exact name "Ksh_tzyk_kngk". A handler that dispatches on
		''' e.PropertyName must use the same spelling to react to this property.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_tzyk_kngk", Storage:="_Ksh_tzyk_kngk", DbType:="Money")>  _
		Public Property Ksh_tzyk_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_tzyk_kngk
			End Get
			Set
				If (Me._Ksh_tzyk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_tzyk_kngk = value
					Me.SendPropertyChanged("Ksh_tzyk_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_tzyk_kngk", Storage:="_Kmt_tzyk_kngk", DbType:="Money")>  _
		Public Property Kmt_tzyk_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_tzyk_kngk
			End Get
			Set
				If (Me._Kmt_tzyk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_tzyk_kngk = value
					Me.SendPropertyChanged("Kmt_tzyk_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' The tkyk and tzyk pairs differ only in their second letter. Each is its own pair of
		''' columns with its own events.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_tkyk_kngk", Storage:="_Ksh_tkyk_kngk", DbType:="Money")>  _
		Public Property Ksh_tkyk_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_tkyk_kngk
			End Get
			Set
				If (Me._Ksh_tkyk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_tkyk_kngk = value
					Me.SendPropertyChanged("Ksh_tkyk_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_tkyk_kngk", Storage:="_Kmt_tkyk_kngk", DbType:="Money")>  _
		Public Property Kmt_tkyk_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_tkyk_kngk
			End Get
			Set
				If (Me._Kmt_tkyk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_tkyk_kngk = value
					Me.SendPropertyChanged("Kmt_tkyk_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' A caller that copies every amount from another T104_ksn4ipn through these setters raises
		''' events only for fields whose values differ. The data context then writes just those
		''' columns.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_othyk_kngk", Storage:="_Ksh_othyk_kngk", DbType:="Money")>  _
		Public Property Ksh_othyk_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_othyk_kngk
			End Get
			Set
				If (Me._Ksh_othyk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_othyk_kngk = value
					Me.SendPropertyChanged("Ksh_othyk_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_othyk_kngk", Storage:="_Kmt_othyk_kngk", DbType:="Money")>  _
		Public Property Kmt_othyk_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_othyk_kngk
			End Get
			Set
				If (Me._Kmt_othyk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_othyk_kngk = value
					Me.SendPropertyChanged("Kmt_othyk_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' uktrtgt here and shritgt later are different pairs that share the tgt ending. A search
		''' for names ending in tgt_kngk matches four properties.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_uktrtgt_kngk", Storage:="_Ksh_uktrtgt_kngk", DbType:="Money")>  _
		Public Property Ksh_uktrtgt_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_uktrtgt_kngk
			End Get
			Set
				If (Me._Ksh_uktrtgt_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_uktrtgt_kngk = value
					Me.SendPropertyChanged("Ksh_uktrtgt_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_uktrtgt_kngk", Storage:="_Kmt_uktrtgt_kngk", DbType:="Money")>  _
		Public Property Kmt_uktrtgt_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_uktrtgt_kngk
			End Get
			Set
				If (Me._Kmt_uktrtgt_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_uktrtgt_kngk = value
					Me.SendPropertyChanged("Kmt_uktrtgt_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Summing this column in a LINQ to SQL query behaves differently from adding in memory.
		''' SQL SUM skips NULLs, so rows holding 10, NULL and 5 total 15, whereas 10 + Nothing + 5
		''' in Visual Basic gives Nothing.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_urkk_kngk", Storage:="_Ksh_urkk_kngk", DbType:="Money")>  _
		Public Property Ksh_urkk_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_urkk_kngk
			End Get
			Set
				If (Me._Ksh_urkk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_urkk_kngk = value
					Me.SendPropertyChanged("Ksh_urkk_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_urkk_kngk", Storage:="_Kmt_urkk_kngk", DbType:="Money")>  _
		Public Property Kmt_urkk_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_urkk_kngk
			End Get
			Set
				If (Me._Kmt_urkk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_urkk_kngk = value
					Me.SendPropertyChanged("Kmt_urkk_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Sorting a query by this property in ascending order puts rows whose column is NULL
		''' before rows with numbers, because SQL Server orders NULL lowest.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_ykshkn_kngk", Storage:="_Ksh_ykshkn_kngk", DbType:="Money")>  _
		Public Property Ksh_ykshkn_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_ykshkn_kngk
			End Get
			Set
				If (Me._Ksh_ykshkn_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_ykshkn_kngk = value
					Me.SendPropertyChanged("Ksh_ykshkn_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_ykshkn_kngk", Storage:="_Kmt_ykshkn_kngk", DbType:="Money")>  _
		Public Property Kmt_ykshkn_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_ykshkn_kngk
			End Get
			Set
				If (Me._Kmt_ykshkn_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_ykshkn_kngk = value
					Me.SendPropertyChanged("Kmt_ykshkn_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' The tnorshsn pair is distinct from both tnorsh pairs earlier in the class. The extra sn
		''' makes it a separate pair of columns.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_tnorshsn_kngk", Storage:="_Ksh_tnorshsn_kngk", DbType:="Money")>  _
		Public Property Ksh_tnorshsn_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_tnorshsn_kngk
			End Get
			Set
				If (Me._Ksh_tnorshsn_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_tnorshsn_kngk = value
					Me.SendPropertyChanged("Ksh_tnorshsn_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_tnorshsn_kngk", Storage:="_Kmt_tnorshsn_kngk", DbType:="Money")>  _
		Public Property Kmt_tnorshsn_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_tnorshsn_kngk
			End Get
			Set
				If (Me._Kmt_tnorshsn_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_tnorshsn_kngk = value
					Me.SendPropertyChanged("Kmt_tnorshsn_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Ksh_mebri_kngk maps to column ksh_mebri_kngk, while the mbri pair further down maps to
		''' ksh_mbri_kngk. A binding or query written with the wrong one of these two spellings
		''' still compiles and runs, but it reads the other column.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_mebri_kngk", Storage:="_Ksh_mebri_kngk", DbType:="Money")>  _
		Public Property Ksh_mebri_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_mebri_kngk
			End Get
			Set
				If (Me._Ksh_mebri_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_mebri_kngk = value
					Me.SendPropertyChanged("Ksh_mebri_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_mebri_kngk", Storage:="_Kmt_mebri_kngk", DbType:="Money")>  _
		Public Property Kmt_mebri_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_mebri_kngk
			End Get
			Set
				If (Me._Kmt_mebri_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_mebri_kngk = value
					Me.SendPropertyChanged("Kmt_mebri_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_kstsk_kngk", Storage:="_Ksh_kstsk_kngk", DbType:="Money")>  _
		Public Property Ksh_kstsk_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_kstsk_kngk
			End Get
			Set
				If (Me._Ksh_kstsk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_kstsk_kngk = value
					Me.SendPropertyChanged("Ksh_kstsk_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_kstsk_kngk", Storage:="_Kmt_kstsk_kngk", DbType:="Money")>  _
		Public Property Kmt_kstsk_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_kstsk_kngk
			End Get
			Set
				If (Me._Kmt_kstsk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_kstsk_kngk = value
					Me.SendPropertyChanged("Kmt_kstsk_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' The ttmn and ttmnfzk pairs both start with ttmn, so a search for member names containing
		''' ttmn finds four properties.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_ttmn_kngk", Storage:="_Ksh_ttmn_kngk", DbType:="Money")>  _
		Public Property Ksh_ttmn_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_ttmn_kngk
			End Get
			Set
				If (Me._Ksh_ttmn_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_ttmn_kngk = value
					Me.SendPropertyChanged("Ksh_ttmn_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_ttmn_kngk", Storage:="_Kmt_ttmn_kngk", DbType:="Money")>  _
		Public Property Kmt_ttmn_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_ttmn_kngk
			End Get
			Set
				If (Me._Kmt_ttmn_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_ttmn_kngk = value
					Me.SendPropertyChanged("Kmt_ttmn_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_ttmnfzk_kngk", Storage:="_Ksh_ttmnfzk_kngk", DbType:="Money")>  _
		Public Property Ksh_ttmnfzk_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_ttmnfzk_kngk
			End Get
			Set
				If (Me._Ksh_ttmnfzk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_ttmnfzk_kngk = value
					Me.SendPropertyChanged("Ksh_ttmnfzk_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_ttmnfzk_kngk", Storage:="_Kmt_ttmnfzk_kngk", DbType:="Money")>  _
		Public Property Kmt_ttmnfzk_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_ttmnfzk_kngk
			End Get
			Set
				If (Me._Kmt_ttmnfzk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_ttmnfzk_kngk = value
					Me.SendPropertyChanged("Kmt_ttmnfzk_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_kkisoch_kngk", Storage:="_Ksh_kkisoch_kngk", DbType:="Money")>  _
		Public Property Ksh_kkisoch_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_kkisoch_kngk
			End Get
			Set
				If (Me._Ksh_kkisoch_kngk.Equals(value) = false) Then
					' PropertyChangingEventArgs has no Cancel flag. A PropertyChanging handler can
					' block this assignment only by throwing, which leaves the field at its old
					' value.
					Me.SendPropertyChanging
					Me._Ksh_kkisoch_kngk = value
					Me.SendPropertyChanged("Ksh_kkisoch_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_kkisoch_kngk", Storage:="_Kmt_kkisoch_kngk", DbType:="Money")>  _
		Public Property Kmt_kkisoch_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_kkisoch_kngk
			End Get
			Set
				If (Me._Kmt_kkisoch_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_kkisoch_kngk = value
					Me.SendPropertyChanged("Kmt_kkisoch_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_shryunpn_kngk", Storage:="_Ksh_shryunpn_kngk", DbType:="Money")>  _
		Public Property Ksh_shryunpn_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_shryunpn_kngk
			End Get
			Set
				If (Me._Ksh_shryunpn_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					' Nullable(Of Decimal) is a value type, so the field holds its own copy. Later
					' changes to the caller's variable do not reach this object.
					Me._Ksh_shryunpn_kngk = value
					Me.SendPropertyChanged("Ksh_shryunpn_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_shryunpn_kngk", Storage:="_Kmt_shryunpn_kngk", DbType:="Money")>  _
		Public Property Kmt_shryunpn_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_shryunpn_kngk
			End Get
			Set
				If (Me._Kmt_shryunpn_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_shryunpn_kngk = value
					Me.SendPropertyChanged("Kmt_shryunpn_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Table.Attach(entity, True) refuses this class. The mapping declares no version column,
		''' and all columns but the date keep the default update check, so a detached instance
		''' cannot be attached as modified without its original state.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_kgbihn_kngk", Storage:="_Ksh_kgbihn_kngk", DbType:="Money")>  _
		Public Property Ksh_kgbihn_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_kgbihn_kngk
			End Get
			Set
				If (Me._Ksh_kgbihn_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_kgbihn_kngk = value
					Me.SendPropertyChanged("Ksh_kgbihn_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_kgbihn_kngk", Storage:="_Kmt_kgbihn_kngk", DbType:="Money")>  _
		Public Property Kmt_kgbihn_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_kgbihn_kngk
			End Get
			Set
				If (Me._Kmt_kgbihn_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_kgbihn_kngk = value
					Me.SendPropertyChanged("Kmt_kgbihn_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' After a loaded object is submitted, the saved values become the originals for the next
		''' round. A later change to Ksh_tch_kngk is compared against the value just saved.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_tch_kngk", Storage:="_Ksh_tch_kngk", DbType:="Money")>  _
		Public Property Ksh_tch_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_tch_kngk
			End Get
			Set
				If (Me._Ksh_tch_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_tch_kngk = value
					Me.SendPropertyChanged("Ksh_tch_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_tch_kngk", Storage:="_Kmt_tch_kngk", DbType:="Money")>  _
		Public Property Kmt_tch_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_tch_kngk
			End Get
			Set
				If (Me._Kmt_tch_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_tch_kngk = value
					Me.SendPropertyChanged("Kmt_tch_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Slot 11's code. Slots 11 to 17 use NChar(3) for both codes, NVarChar(12) for the label
		''' and Money for the two amounts. These are the same types as slots 41 to 48, apart from
		''' the second amount.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk11_cd", Storage:="_Kmk11_cd", DbType:="NChar(3)")>  _
		Public Property Kmk11_cd() As String
			Get
				Return Me._Kmk11_cd
			End Get
			Set
				If (String.Equals(Me._Kmk11_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk11_cd = value
					Me.SendPropertyChanged("Kmk11_cd")
				End If
			End Set
		End Property
		
		''' <summary>
		''' String.Equals returns True for two Nothing values. Clearing an hj code that is already
		''' Nothing therefore raises no event and leaves the object unchanged.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk11_hj_cd", Storage:="_Kmk11_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk11_hj_cd() As String
			Get
				Return Me._Kmk11_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk11_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk11_hj_cd = value
					Me.SendPropertyChanged("Kmk11_hj_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk11_lbl_mei", Storage:="_Kmk11_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk11_lbl_mei() As String
			Get
				Return Me._Kmk11_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk11_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk11_lbl_mei = value
					Me.SendPropertyChanged("Kmk11_lbl_mei")
				End If
			End Set
		End Property
		
		''' <summary>
		''' The ksh amount of slot 11. Its kmt counterpart is the next property, and each raises its
		''' own events.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk11_ksh_kngk", Storage:="_Kmk11_ksh_kngk", DbType:="Money")>  _
		Public Property Kmk11_ksh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk11_ksh_kngk
			End Get
			Set
				If (Me._Kmk11_ksh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk11_ksh_kngk = value
					Me.SendPropertyChanged("Kmk11_ksh_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' The setters enforce no relation between a slot's ksh and kmt amounts. For example, 500
		''' with Nothing, or -20 with 30, are both accepted.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk11_kmt_kngk", Storage:="_Kmk11_kmt_kngk", DbType:="Money")>  _
		Public Property Kmk11_kmt_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk11_kmt_kngk
			End Get
			Set
				If (Me._Kmk11_kmt_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk11_kmt_kngk = value
					Me.SendPropertyChanged("Kmk11_kmt_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk12_cd", Storage:="_Kmk12_cd", DbType:="NChar(3)")>  _
		Public Property Kmk12_cd() As String
			Get
				Return Me._Kmk12_cd
			End Get
			Set
				If (String.Equals(Me._Kmk12_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk12_cd = value
					Me.SendPropertyChanged("Kmk12_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk12_hj_cd", Storage:="_Kmk12_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk12_hj_cd() As String
			Get
				Return Me._Kmk12_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk12_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk12_hj_cd = value
					Me.SendPropertyChanged("Kmk12_hj_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk12_lbl_mei", Storage:="_Kmk12_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk12_lbl_mei() As String
			Get
				Return Me._Kmk12_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk12_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk12_lbl_mei = value
					Me.SendPropertyChanged("Kmk12_lbl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk12_ksh_kngk", Storage:="_Kmk12_ksh_kngk", DbType:="Money")>  _
		Public Property Kmk12_ksh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk12_ksh_kngk
			End Get
			Set
				If (Me._Kmk12_ksh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk12_ksh_kngk = value
					Me.SendPropertyChanged("Kmk12_ksh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk12_kmt_kngk", Storage:="_Kmk12_kmt_kngk", DbType:="Money")>  _
		Public Property Kmk12_kmt_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk12_kmt_kngk
			End Get
			Set
				If (Me._Kmk12_kmt_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk12_kmt_kngk = value
					Me.SendPropertyChanged("Kmk12_kmt_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' With ObjectTrackingEnabled set to False on the data context, objects come back
		''' untracked. This setter still stores the value and notifies listeners, but that data
		''' context cannot submit the change.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk13_cd", Storage:="_Kmk13_cd", DbType:="NChar(3)")>  _
		Public Property Kmk13_cd() As String
			Get
				Return Me._Kmk13_cd
			End Get
			Set
				If (String.Equals(Me._Kmk13_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk13_cd = value
					Me.SendPropertyChanged("Kmk13_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk13_hj_cd", Storage:="_Kmk13_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk13_hj_cd() As String
			Get
				Return Me._Kmk13_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk13_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk13_hj_cd = value
					Me.SendPropertyChanged("Kmk13_hj_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk13_lbl_mei", Storage:="_Kmk13_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk13_lbl_mei() As String
			Get
				Return Me._Kmk13_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk13_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk13_lbl_mei = value
					Me.SendPropertyChanged("Kmk13_lbl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk13_ksh_kngk", Storage:="_Kmk13_ksh_kngk", DbType:="Money")>  _
		Public Property Kmk13_ksh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk13_ksh_kngk
			End Get
			Set
				If (Me._Kmk13_ksh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk13_ksh_kngk = value
					Me.SendPropertyChanged("Kmk13_ksh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk13_kmt_kngk", Storage:="_Kmk13_kmt_kngk", DbType:="Money")>  _
		Public Property Kmk13_kmt_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk13_kmt_kngk
			End Get
			Set
				If (Me._Kmk13_kmt_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk13_kmt_kngk = value
					Me.SendPropertyChanged("Kmk13_kmt_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' An object holds references to the handlers attached to its events. While the object
		''' stays alive, for example while a data context caches it, its subscribers cannot be
		''' collected unless they detach.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk14_cd", Storage:="_Kmk14_cd", DbType:="NChar(3)")>  _
		Public Property Kmk14_cd() As String
			Get
				Return Me._Kmk14_cd
			End Get
			Set
				If (String.Equals(Me._Kmk14_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk14_cd = value
					Me.SendPropertyChanged("Kmk14_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk14_hj_cd", Storage:="_Kmk14_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk14_hj_cd() As String
			Get
				Return Me._Kmk14_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk14_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk14_hj_cd = value
					Me.SendPropertyChanged("Kmk14_hj_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk14_lbl_mei", Storage:="_Kmk14_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk14_lbl_mei() As String
			Get
				Return Me._Kmk14_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk14_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk14_lbl_mei = value
					Me.SendPropertyChanged("Kmk14_lbl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk14_ksh_kngk", Storage:="_Kmk14_ksh_kngk", DbType:="Money")>  _
		Public Property Kmk14_ksh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk14_ksh_kngk
			End Get
			Set
				If (Me._Kmk14_ksh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk14_ksh_kngk = value
					Me.SendPropertyChanged("Kmk14_ksh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk14_kmt_kngk", Storage:="_Kmk14_kmt_kngk", DbType:="Money")>  _
		Public Property Kmk14_kmt_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk14_kmt_kngk
			End Get
			Set
				If (Me._Kmk14_kmt_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk14_kmt_kngk = value
					Me.SendPropertyChanged("Kmk14_kmt_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Codes are plain strings with no lookup here. Any string is accepted, and no list of
		''' valid codes is consulted.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk15_cd", Storage:="_Kmk15_cd", DbType:="NChar(3)")>  _
		Public Property Kmk15_cd() As String
			Get
				Return Me._Kmk15_cd
			End Get
			Set
				If (String.Equals(Me._Kmk15_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk15_cd = value
					Me.SendPropertyChanged("Kmk15_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk15_hj_cd", Storage:="_Kmk15_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk15_hj_cd() As String
			Get
				Return Me._Kmk15_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk15_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk15_hj_cd = value
					Me.SendPropertyChanged("Kmk15_hj_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk15_lbl_mei", Storage:="_Kmk15_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk15_lbl_mei() As String
			Get
				Return Me._Kmk15_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk15_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk15_lbl_mei = value
					Me.SendPropertyChanged("Kmk15_lbl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk15_ksh_kngk", Storage:="_Kmk15_ksh_kngk", DbType:="Money")>  _
		Public Property Kmk15_ksh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk15_ksh_kngk
			End Get
			Set
				If (Me._Kmk15_ksh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk15_ksh_kngk = value
					Me.SendPropertyChanged("Kmk15_ksh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk15_kmt_kngk", Storage:="_Kmk15_kmt_kngk", DbType:="Money")>  _
		Public Property Kmk15_kmt_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk15_kmt_kngk
			End Get
			Set
				If (Me._Kmk15_kmt_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk15_kmt_kngk = value
					Me.SendPropertyChanged("Kmk15_kmt_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk16_cd", Storage:="_Kmk16_cd", DbType:="NChar(3)")>  _
		Public Property Kmk16_cd() As String
			Get
				Return Me._Kmk16_cd
			End Get
			Set
				If (String.Equals(Me._Kmk16_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk16_cd = value
					Me.SendPropertyChanged("Kmk16_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk16_hj_cd", Storage:="_Kmk16_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk16_hj_cd() As String
			Get
				Return Me._Kmk16_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk16_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk16_hj_cd = value
					Me.SendPropertyChanged("Kmk16_hj_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk16_lbl_mei", Storage:="_Kmk16_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk16_lbl_mei() As String
			Get
				Return Me._Kmk16_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk16_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk16_lbl_mei = value
					Me.SendPropertyChanged("Kmk16_lbl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk16_ksh_kngk", Storage:="_Kmk16_ksh_kngk", DbType:="Money")>  _
		Public Property Kmk16_ksh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk16_ksh_kngk
			End Get
			Set
				If (Me._Kmk16_ksh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk16_ksh_kngk = value
					Me.SendPropertyChanged("Kmk16_ksh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk16_kmt_kngk", Storage:="_Kmk16_kmt_kngk", DbType:="Money")>  _
		Public Property Kmk16_kmt_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk16_kmt_kngk
			End Get
			Set
				If (Me._Kmk16_kmt_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk16_kmt_kngk = value
					Me.SendPropertyChanged("Kmk16_kmt_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk17_cd", Storage:="_Kmk17_cd", DbType:="NChar(3)")>  _
		Public Property Kmk17_cd() As String
			Get
				Return Me._Kmk17_cd
			End Get
			Set
				If (String.Equals(Me._Kmk17_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk17_cd = value
					Me.SendPropertyChanged("Kmk17_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk17_hj_cd", Storage:="_Kmk17_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk17_hj_cd() As String
			Get
				Return Me._Kmk17_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk17_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk17_hj_cd = value
					Me.SendPropertyChanged("Kmk17_hj_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk17_lbl_mei", Storage:="_Kmk17_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk17_lbl_mei() As String
			Get
				Return Me._Kmk17_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk17_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk17_lbl_mei = value
					Me.SendPropertyChanged("Kmk17_lbl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk17_ksh_kngk", Storage:="_Kmk17_ksh_kngk", DbType:="Money")>  _
		Public Property Kmk17_ksh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk17_ksh_kngk
			End Get
			Set
				If (Me._Kmk17_ksh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk17_ksh_kngk = value
					Me.SendPropertyChanged("Kmk17_ksh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk17_kmt_kngk", Storage:="_Kmk17_kmt_kngk", DbType:="Money")>  _
		Public Property Kmk17_kmt_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk17_kmt_kngk
			End Get
			Set
				If (Me._Kmk17_kmt_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk17_kmt_kngk = value
					Me.SendPropertyChanged("Kmk17_kmt_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Its name holds ksh in the middle, like the slot amounts, yet it has no kmt partner. A
		''' rule that pairs each *_ksh_kngk with a *_kmt_kngk finds no Jgynusi_kmt_kngk.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgynusi_ksh_kngk", Storage:="_Jgynusi_ksh_kngk", DbType:="Money")>  _
		Public Property Jgynusi_ksh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Jgynusi_ksh_kngk
			End Get
			Set
				If (Me._Jgynusi_ksh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Jgynusi_ksh_kngk = value
					Me.SendPropertyChanged("Jgynusi_ksh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_shritgt_kngk", Storage:="_Ksh_shritgt_kngk", DbType:="Money")>  _
		Public Property Ksh_shritgt_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_shritgt_kngk
			End Get
			Set
				If (Me._Ksh_shritgt_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_shritgt_kngk = value
					Me.SendPropertyChanged("Ksh_shritgt_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_shritgt_kngk", Storage:="_Kmt_shritgt_kngk", DbType:="Money")>  _
		Public Property Kmt_shritgt_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_shritgt_kngk
			End Get
			Set
				If (Me._Kmt_shritgt_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_shritgt_kngk = value
					Me.SendPropertyChanged("Kmt_shritgt_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_kikke_kngk", Storage:="_Ksh_kikke_kngk", DbType:="Money")>  _
		Public Property Ksh_kikke_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_kikke_kngk
			End Get
			Set
				If (Me._Ksh_kikke_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_kikke_kngk = value
					Me.SendPropertyChanged("Ksh_kikke_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_kikke_kngk", Storage:="_Kmt_kikke_kngk", DbType:="Money")>  _
		Public Property Kmt_kikke_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_kikke_kngk
			End Get
			Set
				If (Me._Kmt_kikke_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_kikke_kngk = value
					Me.SendPropertyChanged("Kmt_kikke_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_krir_kngk", Storage:="_Ksh_krir_kngk", DbType:="Money")>  _
		Public Property Ksh_krir_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_krir_kngk
			End Get
			Set
				If (Me._Ksh_krir_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_krir_kngk = value
					Me.SendPropertyChanged("Ksh_krir_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_krir_kngk", Storage:="_Kmt_krir_kngk", DbType:="Money")>  _
		Public Property Kmt_krir_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_krir_kngk
			End Get
			Set
				If (Me._Kmt_krir_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_krir_kngk = value
					Me.SendPropertyChanged("Kmt_krir_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Maps to column ksh_mbri_kngk. The mebri pair before slot 11 maps to ksh_mebri_kngk,
		''' which is a different column.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_mbri_kngk", Storage:="_Ksh_mbri_kngk", DbType:="Money")>  _
		Public Property Ksh_mbri_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_mbri_kngk
			End Get
			Set
				If (Me._Ksh_mbri_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_mbri_kngk = value
					Me.SendPropertyChanged("Ksh_mbri_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_mbri_kngk", Storage:="_Kmt_mbri_kngk", DbType:="Money")>  _
		Public Property Kmt_mbri_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_mbri_kngk
			End Get
			Set
				If (Me._Kmt_mbri_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_mbri_kngk = value
					Me.SendPropertyChanged("Kmt_mbri_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' The ksh member of this pair is spelled "maeuk" and the kmt member is spelled "maeuke".
		''' Code that derives one name from the other by swapping the prefix will not find the
		''' partner here.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_maeuk_kngk", Storage:="_Ksh_maeuk_kngk", DbType:="Money")>  _
		Public Property Ksh_maeuk_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_maeuk_kngk
			End Get
			Set
				If (Me._Ksh_maeuk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_maeuk_kngk = value
					Me.SendPropertyChanged("Ksh_maeuk_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Spelled "maeuke", unlike its ksh partner Ksh_maeuk_kngk. Use the exact spelling when
		''' binding or mapping by name.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_maeuke_kngk", Storage:="_Kmt_maeuke_kngk", DbType:="Money")>  _
		Public Property Kmt_maeuke_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_maeuke_kngk
			End Get
			Set
				If (Me._Kmt_maeuke_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_maeuke_kngk = value
					Me.SendPropertyChanged("Kmt_maeuke_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Last pair before slot 21. The azkr halves are spelled the same on both sides, unlike the
		''' maeuk pair just above.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_azkr_kngk", Storage:="_Ksh_azkr_kngk", DbType:="Money")>  _
		Public Property Ksh_azkr_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_azkr_kngk
			End Get
			Set
				If (Me._Ksh_azkr_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_azkr_kngk = value
					Me.SendPropertyChanged("Ksh_azkr_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_azkr_kngk", Storage:="_Kmt_azkr_kngk", DbType:="Money")>  _
		Public Property Kmt_azkr_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_azkr_kngk
			End Get
			Set
				If (Me._Kmt_azkr_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_azkr_kngk = value
					Me.SendPropertyChanged("Kmt_azkr_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Slot 21's code begins the second five-property block. Code written for slot 11 fits this
		''' block by changing 11 to 21 in the property names, with no other difference.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk21_cd", Storage:="_Kmk21_cd", DbType:="NChar(3)")>  _
		Public Property Kmk21_cd() As String
			Get
				Return Me._Kmk21_cd
			End Get
			Set
				If (String.Equals(Me._Kmk21_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk21_cd = value
					Me.SendPropertyChanged("Kmk21_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk21_hj_cd", Storage:="_Kmk21_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk21_hj_cd() As String
			Get
				Return Me._Kmk21_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk21_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk21_hj_cd = value
					Me.SendPropertyChanged("Kmk21_hj_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk21_lbl_mei", Storage:="_Kmk21_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk21_lbl_mei() As String
			Get
				Return Me._Kmk21_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk21_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk21_lbl_mei = value
					Me.SendPropertyChanged("Kmk21_lbl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk21_ksh_kngk", Storage:="_Kmk21_ksh_kngk", DbType:="Money")>  _
		Public Property Kmk21_ksh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk21_ksh_kngk
			End Get
			Set
				If (Me._Kmk21_ksh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk21_ksh_kngk = value
					Me.SendPropertyChanged("Kmk21_ksh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk21_kmt_kngk", Storage:="_Kmk21_kmt_kngk", DbType:="Money")>  _
		Public Property Kmk21_kmt_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk21_kmt_kngk
			End Get
			Set
				If (Me._Kmk21_kmt_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk21_kmt_kngk = value
					Me.SendPropertyChanged("Kmk21_kmt_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk22_cd", Storage:="_Kmk22_cd", DbType:="NChar(3)")>  _
		Public Property Kmk22_cd() As String
			Get
				Return Me._Kmk22_cd
			End Get
			Set
				If (String.Equals(Me._Kmk22_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk22_cd = value
					Me.SendPropertyChanged("Kmk22_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk22_hj_cd", Storage:="_Kmk22_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk22_hj_cd() As String
			Get
				Return Me._Kmk22_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk22_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk22_hj_cd = value
					Me.SendPropertyChanged("Kmk22_hj_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk22_lbl_mei", Storage:="_Kmk22_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk22_lbl_mei() As String
			Get
				Return Me._Kmk22_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk22_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk22_lbl_mei = value
					Me.SendPropertyChanged("Kmk22_lbl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk22_ksh_kngk", Storage:="_Kmk22_ksh_kngk", DbType:="Money")>  _
		Public Property Kmk22_ksh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk22_ksh_kngk
			End Get
			Set
				If (Me._Kmk22_ksh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk22_ksh_kngk = value
					Me.SendPropertyChanged("Kmk22_ksh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk22_kmt_kngk", Storage:="_Kmk22_kmt_kngk", DbType:="Money")>  _
		Public Property Kmk22_kmt_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk22_kmt_kngk
			End Get
			Set
				If (Me._Kmk22_kmt_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk22_kmt_kngk = value
					Me.SendPropertyChanged("Kmk22_kmt_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk23_cd", Storage:="_Kmk23_cd", DbType:="NChar(3)")>  _
		Public Property Kmk23_cd() As String
			Get
				Return Me._Kmk23_cd
			End Get
			Set
				If (String.Equals(Me._Kmk23_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk23_cd = value
					Me.SendPropertyChanged("Kmk23_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk23_hj_cd", Storage:="_Kmk23_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk23_hj_cd() As String
			Get
				Return Me._Kmk23_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk23_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk23_hj_cd = value
					Me.SendPropertyChanged("Kmk23_hj_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk23_lbl_mei", Storage:="_Kmk23_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk23_lbl_mei() As String
			Get
				Return Me._Kmk23_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk23_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk23_lbl_mei = value
					Me.SendPropertyChanged("Kmk23_lbl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk23_ksh_kngk", Storage:="_Kmk23_ksh_kngk", DbType:="Money")>  _
		Public Property Kmk23_ksh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk23_ksh_kngk
			End Get
			Set
				If (Me._Kmk23_ksh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk23_ksh_kngk = value
					Me.SendPropertyChanged("Kmk23_ksh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk23_kmt_kngk", Storage:="_Kmk23_kmt_kngk", DbType:="Money")>  _
		Public Property Kmk23_kmt_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk23_kmt_kngk
			End Get
			Set
				If (Me._Kmk23_kmt_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk23_kmt_kngk = value
					Me.SendPropertyChanged("Kmk23_kmt_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk24_cd", Storage:="_Kmk24_cd", DbType:="NChar(3)")>  _
		Public Property Kmk24_cd() As String
			Get
				Return Me._Kmk24_cd
			End Get
			Set
				If (String.Equals(Me._Kmk24_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk24_cd = value
					Me.SendPropertyChanged("Kmk24_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk24_hj_cd", Storage:="_Kmk24_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk24_hj_cd() As String
			Get
				Return Me._Kmk24_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk24_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk24_hj_cd = value
					Me.SendPropertyChanged("Kmk24_hj_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk24_lbl_mei", Storage:="_Kmk24_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk24_lbl_mei() As String
			Get
				Return Me._Kmk24_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk24_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk24_lbl_mei = value
					Me.SendPropertyChanged("Kmk24_lbl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk24_ksh_kngk", Storage:="_Kmk24_ksh_kngk", DbType:="Money")>  _
		Public Property Kmk24_ksh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk24_ksh_kngk
			End Get
			Set
				If (Me._Kmk24_ksh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk24_ksh_kngk = value
					Me.SendPropertyChanged("Kmk24_ksh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk24_kmt_kngk", Storage:="_Kmk24_kmt_kngk", DbType:="Money")>  _
		Public Property Kmk24_kmt_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk24_kmt_kngk
			End Get
			Set
				If (Me._Kmk24_kmt_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk24_kmt_kngk = value
					Me.SendPropertyChanged("Kmk24_kmt_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk25_cd", Storage:="_Kmk25_cd", DbType:="NChar(3)")>  _
		Public Property Kmk25_cd() As String
			Get
				Return Me._Kmk25_cd
			End Get
			Set
				If (String.Equals(Me._Kmk25_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk25_cd = value
					Me.SendPropertyChanged("Kmk25_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk25_hj_cd", Storage:="_Kmk25_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk25_hj_cd() As String
			Get
				Return Me._Kmk25_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk25_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk25_hj_cd = value
					Me.SendPropertyChanged("Kmk25_hj_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk25_lbl_mei", Storage:="_Kmk25_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk25_lbl_mei() As String
			Get
				Return Me._Kmk25_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk25_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk25_lbl_mei = value
					Me.SendPropertyChanged("Kmk25_lbl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk25_ksh_kngk", Storage:="_Kmk25_ksh_kngk", DbType:="Money")>  _
		Public Property Kmk25_ksh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk25_ksh_kngk
			End Get
			Set
				If (Me._Kmk25_ksh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk25_ksh_kngk = value
					Me.SendPropertyChanged("Kmk25_ksh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk25_kmt_kngk", Storage:="_Kmk25_kmt_kngk", DbType:="Money")>  _
		Public Property Kmk25_kmt_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk25_kmt_kngk
			End Get
			Set
				If (Me._Kmk25_kmt_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk25_kmt_kngk = value
					Me.SendPropertyChanged("Kmk25_kmt_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk26_cd", Storage:="_Kmk26_cd", DbType:="NChar(3)")>  _
		Public Property Kmk26_cd() As String
			Get
				Return Me._Kmk26_cd
			End Get
			Set
				If (String.Equals(Me._Kmk26_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk26_cd = value
					Me.SendPropertyChanged("Kmk26_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk26_hj_cd", Storage:="_Kmk26_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk26_hj_cd() As String
			Get
				Return Me._Kmk26_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk26_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk26_hj_cd = value
					Me.SendPropertyChanged("Kmk26_hj_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk26_lbl_mei", Storage:="_Kmk26_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk26_lbl_mei() As String
			Get
				Return Me._Kmk26_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk26_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk26_lbl_mei = value
					Me.SendPropertyChanged("Kmk26_lbl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk26_ksh_kngk", Storage:="_Kmk26_ksh_kngk", DbType:="Money")>  _
		Public Property Kmk26_ksh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk26_ksh_kngk
			End Get
			Set
				If (Me._Kmk26_ksh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk26_ksh_kngk = value
					Me.SendPropertyChanged("Kmk26_ksh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk26_kmt_kngk", Storage:="_Kmk26_kmt_kngk", DbType:="Money")>  _
		Public Property Kmk26_kmt_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk26_kmt_kngk
			End Get
			Set
				If (Me._Kmk26_kmt_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk26_kmt_kngk = value
					Me.SendPropertyChanged("Kmk26_kmt_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk27_cd", Storage:="_Kmk27_cd", DbType:="NChar(3)")>  _
		Public Property Kmk27_cd() As String
			Get
				Return Me._Kmk27_cd
			End Get
			Set
				If (String.Equals(Me._Kmk27_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk27_cd = value
					Me.SendPropertyChanged("Kmk27_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk27_hj_cd", Storage:="_Kmk27_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk27_hj_cd() As String
			Get
				Return Me._Kmk27_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk27_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk27_hj_cd = value
					Me.SendPropertyChanged("Kmk27_hj_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk27_lbl_mei", Storage:="_Kmk27_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk27_lbl_mei() As String
			Get
				Return Me._Kmk27_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk27_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk27_lbl_mei = value
					Me.SendPropertyChanged("Kmk27_lbl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk27_ksh_kngk", Storage:="_Kmk27_ksh_kngk", DbType:="Money")>  _
		Public Property Kmk27_ksh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk27_ksh_kngk
			End Get
			Set
				If (Me._Kmk27_ksh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk27_ksh_kngk = value
					Me.SendPropertyChanged("Kmk27_ksh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk27_kmt_kngk", Storage:="_Kmk27_kmt_kngk", DbType:="Money")>  _
		Public Property Kmk27_kmt_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk27_kmt_kngk
			End Get
			Set
				If (Me._Kmk27_kmt_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk27_kmt_kngk = value
					Me.SendPropertyChanged("Kmk27_kmt_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_ksdrhkat_kngk", Storage:="_Ksh_ksdrhkat_kngk", DbType:="Money")>  _
		Public Property Ksh_ksdrhkat_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_ksdrhkat_kngk
			End Get
			Set
				If (Me._Ksh_ksdrhkat_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_ksdrhkat_kngk = value
					Me.SendPropertyChanged("Ksh_ksdrhkat_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_ksdrhkat_kngk", Storage:="_Kmt_ksdrhkat_kngk", DbType:="Money")>  _
		Public Property Kmt_ksdrhkat_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_ksdrhkat_kngk
			End Get
			Set
				If (Me._Kmt_ksdrhkat_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_ksdrhkat_kngk = value
					Me.SendPropertyChanged("Kmt_ksdrhkat_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk31_cd", Storage:="_Kmk31_cd", DbType:="NChar(3)")>  _
		Public Property Kmk31_cd() As String
			Get
				Return Me._Kmk31_cd
			End Get
			Set
				If (String.Equals(Me._Kmk31_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk31_cd = value
					Me.SendPropertyChanged("Kmk31_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk31_hj_cd", Storage:="_Kmk31_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk31_hj_cd() As String
			Get
				Return Me._Kmk31_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk31_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk31_hj_cd = value
					Me.SendPropertyChanged("Kmk31_hj_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk31_lbl_mei", Storage:="_Kmk31_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk31_lbl_mei() As String
			Get
				Return Me._Kmk31_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk31_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk31_lbl_mei = value
					Me.SendPropertyChanged("Kmk31_lbl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk31_ksh_kngk", Storage:="_Kmk31_ksh_kngk", DbType:="Money")>  _
		Public Property Kmk31_ksh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk31_ksh_kngk
			End Get
			Set
				If (Me._Kmk31_ksh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk31_ksh_kngk = value
					Me.SendPropertyChanged("Kmk31_ksh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk31_kmt_kngk", Storage:="_Kmk31_kmt_kngk", DbType:="Money")>  _
		Public Property Kmk31_kmt_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk31_kmt_kngk
			End Get
			Set
				If (Me._Kmk31_kmt_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk31_kmt_kngk = value
					Me.SendPropertyChanged("Kmk31_kmt_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk32_cd", Storage:="_Kmk32_cd", DbType:="NChar(3)")>  _
		Public Property Kmk32_cd() As String
			Get
				Return Me._Kmk32_cd
			End Get
			Set
				If (String.Equals(Me._Kmk32_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk32_cd = value
					Me.SendPropertyChanged("Kmk32_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk32_hj_cd", Storage:="_Kmk32_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk32_hj_cd() As String
			Get
				Return Me._Kmk32_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk32_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk32_hj_cd = value
					Me.SendPropertyChanged("Kmk32_hj_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk32_lbl_mei", Storage:="_Kmk32_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk32_lbl_mei() As String
			Get
				Return Me._Kmk32_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk32_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk32_lbl_mei = value
					Me.SendPropertyChanged("Kmk32_lbl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk32_ksh_kngk", Storage:="_Kmk32_ksh_kngk", DbType:="Money")>  _
		Public Property Kmk32_ksh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk32_ksh_kngk
			End Get
			Set
				If (Me._Kmk32_ksh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk32_ksh_kngk = value
					Me.SendPropertyChanged("Kmk32_ksh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk32_kmt_kngk", Storage:="_Kmk32_kmt_kngk", DbType:="Money")>  _
		Public Property Kmk32_kmt_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk32_kmt_kngk
			End Get
			Set
				If (Me._Kmk32_kmt_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk32_kmt_kngk = value
					Me.SendPropertyChanged("Kmk32_kmt_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk33_cd", Storage:="_Kmk33_cd", DbType:="NChar(3)")>  _
		Public Property Kmk33_cd() As String
			Get
				Return Me._Kmk33_cd
			End Get
			Set
				If (String.Equals(Me._Kmk33_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk33_cd = value
					Me.SendPropertyChanged("Kmk33_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk33_hj_cd", Storage:="_Kmk33_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk33_hj_cd() As String
			Get
				Return Me._Kmk33_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk33_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk33_hj_cd = value
					Me.SendPropertyChanged("Kmk33_hj_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk33_lbl_mei", Storage:="_Kmk33_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk33_lbl_mei() As String
			Get
				Return Me._Kmk33_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk33_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk33_lbl_mei = value
					Me.SendPropertyChanged("Kmk33_lbl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk33_ksh_kngk", Storage:="_Kmk33_ksh_kngk", DbType:="Money")>  _
		Public Property Kmk33_ksh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk33_ksh_kngk
			End Get
			Set
				If (Me._Kmk33_ksh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk33_ksh_kngk = value
					Me.SendPropertyChanged("Kmk33_ksh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk33_kmt_kngk", Storage:="_Kmk33_kmt_kngk", DbType:="Money")>  _
		Public Property Kmk33_kmt_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk33_kmt_kngk
			End Get
			Set
				If (Me._Kmk33_kmt_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk33_kmt_kngk = value
					Me.SendPropertyChanged("Kmk33_kmt_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk34_cd", Storage:="_Kmk34_cd", DbType:="NChar(3)")>  _
		Public Property Kmk34_cd() As String
			Get
				Return Me._Kmk34_cd
			End Get
			Set
				If (String.Equals(Me._Kmk34_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk34_cd = value
					Me.SendPropertyChanged("Kmk34_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk34_hj_cd", Storage:="_Kmk34_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk34_hj_cd() As String
			Get
				Return Me._Kmk34_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk34_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk34_hj_cd = value
					Me.SendPropertyChanged("Kmk34_hj_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk34_lbl_mei", Storage:="_Kmk34_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk34_lbl_mei() As String
			Get
				Return Me._Kmk34_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk34_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk34_lbl_mei = value
					Me.SendPropertyChanged("Kmk34_lbl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk34_ksh_kngk", Storage:="_Kmk34_ksh_kngk", DbType:="Money")>  _
		Public Property Kmk34_ksh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk34_ksh_kngk
			End Get
			Set
				If (Me._Kmk34_ksh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk34_ksh_kngk = value
					Me.SendPropertyChanged("Kmk34_ksh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk34_kmt_kngk", Storage:="_Kmk34_kmt_kngk", DbType:="Money")>  _
		Public Property Kmk34_kmt_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk34_kmt_kngk
			End Get
			Set
				If (Me._Kmk34_kmt_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk34_kmt_kngk = value
					Me.SendPropertyChanged("Kmk34_kmt_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Column, storage and property names for slot 35's code all lack the underscore before
		''' "cd". The other fields of slot 35 (Kmk35_hj_cd, Kmk35_lbl_mei and the amounts) use the
		''' usual underscored pattern.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk35cd", Storage:="_Kmk35cd", DbType:="NChar(3)")>  _
		Public Property Kmk35cd() As String
			Get
				Return Me._Kmk35cd
			End Get
			Set
				If (String.Equals(Me._Kmk35cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk35cd = value
					' The notified name is "Kmk35cd". A binding that uses "Kmk35_cd" does not
					' exist on this class and will never refresh.
					Me.SendPropertyChanged("Kmk35cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk35_hj_cd", Storage:="_Kmk35_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk35_hj_cd() As String
			Get
				Return Me._Kmk35_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk35_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk35_hj_cd = value
					Me.SendPropertyChanged("Kmk35_hj_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk35_lbl_mei", Storage:="_Kmk35_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk35_lbl_mei() As String
			Get
				Return Me._Kmk35_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk35_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk35_lbl_mei = value
					Me.SendPropertyChanged("Kmk35_lbl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk35_ksh_kngk", Storage:="_Kmk35_ksh_kngk", DbType:="Money")>  _
		Public Property Kmk35_ksh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk35_ksh_kngk
			End Get
			Set
				If (Me._Kmk35_ksh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk35_ksh_kngk = value
					Me.SendPropertyChanged("Kmk35_ksh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk35_kmt_kngk", Storage:="_Kmk35_kmt_kngk", DbType:="Money")>  _
		Public Property Kmk35_kmt_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk35_kmt_kngk
			End Get
			Set
				If (Me._Kmk35_kmt_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk35_kmt_kngk = value
					Me.SendPropertyChanged("Kmk35_kmt_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk36_cd", Storage:="_Kmk36_cd", DbType:="NChar(3)")>  _
		Public Property Kmk36_cd() As String
			Get
				Return Me._Kmk36_cd
			End Get
			Set
				If (String.Equals(Me._Kmk36_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk36_cd = value
					Me.SendPropertyChanged("Kmk36_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk36_hj_cd", Storage:="_Kmk36_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk36_hj_cd() As String
			Get
				Return Me._Kmk36_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk36_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk36_hj_cd = value
					Me.SendPropertyChanged("Kmk36_hj_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk36_lbl_mei", Storage:="_Kmk36_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk36_lbl_mei() As String
			Get
				Return Me._Kmk36_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk36_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk36_lbl_mei = value
					Me.SendPropertyChanged("Kmk36_lbl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk36_ksh_kngk", Storage:="_Kmk36_ksh_kngk", DbType:="Money")>  _
		Public Property Kmk36_ksh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk36_ksh_kngk
			End Get
			Set
				If (Me._Kmk36_ksh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk36_ksh_kngk = value
					Me.SendPropertyChanged("Kmk36_ksh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk36_kmt_kngk", Storage:="_Kmk36_kmt_kngk", DbType:="Money")>  _
		Public Property Kmk36_kmt_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk36_kmt_kngk
			End Get
			Set
				If (Me._Kmk36_kmt_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk36_kmt_kngk = value
					Me.SendPropertyChanged("Kmk36_kmt_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk37_cd", Storage:="_Kmk37_cd", DbType:="NChar(3)")>  _
		Public Property Kmk37_cd() As String
			Get
				Return Me._Kmk37_cd
			End Get
			Set
				If (String.Equals(Me._Kmk37_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk37_cd = value
					Me.SendPropertyChanged("Kmk37_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk37_hj_cd", Storage:="_Kmk37_hj_cd", DbType:="NChar(3)")>  _
		Public Property Kmk37_hj_cd() As String
			Get
				Return Me._Kmk37_hj_cd
			End Get
			Set
				If (String.Equals(Me._Kmk37_hj_cd, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk37_hj_cd = value
					Me.SendPropertyChanged("Kmk37_hj_cd")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk37_lbl_mei", Storage:="_Kmk37_lbl_mei", DbType:="NVarChar(12)")>  _
		Public Property Kmk37_lbl_mei() As String
			Get
				Return Me._Kmk37_lbl_mei
			End Get
			Set
				If (String.Equals(Me._Kmk37_lbl_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk37_lbl_mei = value
					Me.SendPropertyChanged("Kmk37_lbl_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk37_ksh_kngk", Storage:="_Kmk37_ksh_kngk", DbType:="Money")>  _
		Public Property Kmk37_ksh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk37_ksh_kngk
			End Get
			Set
				If (Me._Kmk37_ksh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk37_ksh_kngk = value
					Me.SendPropertyChanged("Kmk37_ksh_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Last slot amount in the class. Slots 11 to 17, 21 to 27 and 31 to 37 give 21 slots with
		''' two amounts each, 42 slot amounts in all.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk37_kmt_kngk", Storage:="_Kmk37_kmt_kngk", DbType:="Money")>  _
		Public Property Kmk37_kmt_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmk37_kmt_kngk
			End Get
			Set
				If (Me._Kmk37_kmt_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmk37_kmt_kngk = value
					Me.SendPropertyChanged("Kmk37_kmt_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Not the partner of Jgynusi_ksh_kngk: the two names differ in kri versus ksh, and they
		''' are separate single columns.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgynusi_kri_kngk", Storage:="_Jgynusi_kri_kngk", DbType:="Money")>  _
		Public Property Jgynusi_kri_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Jgynusi_kri_kngk
			End Get
			Set
				If (Me._Jgynusi_kri_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Jgynusi_kri_kngk = value
					Me.SendPropertyChanged("Jgynusi_kri_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_mtir_kngk", Storage:="_Ksh_mtir_kngk", DbType:="Money")>  _
		Public Property Ksh_mtir_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_mtir_kngk
			End Get
			Set
				If (Me._Ksh_mtir_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_mtir_kngk = value
					Me.SendPropertyChanged("Ksh_mtir_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_mtir_kngk", Storage:="_Kmt_mtir_kngk", DbType:="Money")>  _
		Public Property Kmt_mtir_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_mtir_kngk
			End Get
			Set
				If (Me._Kmt_mtir_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_mtir_kngk = value
					Me.SendPropertyChanged("Kmt_mtir_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="aoir_shnkok_koj_mae_shotk_kngk", Storage:="_Aoir_shnkok_koj_mae_shotk_kngk", DbType:="Money")>  _
		Public Property Aoir_shnkok_koj_mae_shotk_kngk() As System.Nullable(Of Decimal)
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_shsn_goki_kngk", Storage:="_Ksh_shsn_goki_kngk", DbType:="Money")>  _
		Public Property Ksh_shsn_goki_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_shsn_goki_kngk
			End Get
			Set
				If (Me._Ksh_shsn_goki_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_shsn_goki_kngk = value
					Me.SendPropertyChanged("Ksh_shsn_goki_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_shsn_goki_kngk", Storage:="_Kmt_shsn_goki_kngk", DbType:="Money")>  _
		Public Property Kmt_shsn_goki_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_shsn_goki_kngk
			End Get
			Set
				If (Me._Kmt_shsn_goki_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_shsn_goki_kngk = value
					Me.SendPropertyChanged("Kmt_shsn_goki_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_fsi_shhn_goki_kngk", Storage:="_Ksh_fsi_shhn_goki_kngk", DbType:="Money")>  _
		Public Property Ksh_fsi_shhn_goki_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Ksh_fsi_shhn_goki_kngk
			End Get
			Set
				If (Me._Ksh_fsi_shhn_goki_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_fsi_shhn_goki_kngk = value
					Me.SendPropertyChanged("Ksh_fsi_shhn_goki_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_fsi_shhn_goki_kngk", Storage:="_Kmt_fsi_shhn_goki_kngk", DbType:="Money")>  _
		Public Property Kmt_fsi_shhn_goki_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kmt_fsi_shhn_goki_kngk
			End Get
			Set
				If (Me._Kmt_fsi_shhn_goki_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_fsi_shhn_goki_kngk = value
					Me.SendPropertyChanged("Kmt_fsi_shhn_goki_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Gnziry_shoki_kngk, Gnziry_sshhk_kngk and Gnziry_shir_kngk near the top are three
		''' separate stand-alone columns. None of the three is derived from the others here.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gnziry_shoki_kngk", Storage:="_Gnziry_shoki_kngk", DbType:="Money")>  _
		Public Property Gnziry_shoki_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Gnziry_shoki_kngk
			End Get
			Set
				If (Me._Gnziry_shoki_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Gnziry_shoki_kngk = value
					Me.SendPropertyChanged("Gnziry_shoki_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gnziry_sshhk_kngk", Storage:="_Gnziry_sshhk_kngk", DbType:="Money")>  _
		Public Property Gnziry_sshhk_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Gnziry_sshhk_kngk
			End Get
			Set
				If (Me._Gnziry_sshhk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Gnziry_sshhk_kngk = value
					Me.SendPropertyChanged("Gnziry_sshhk_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Sizukih_ki_kngk, Susizuh_kngk and Sizu_shoki_kngk are separate stand-alone columns with
		''' similar-looking names. No setter links them.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sizukih_ki_kngk", Storage:="_Sizukih_ki_kngk", DbType:="Money")>  _
		Public Property Sizukih_ki_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Sizukih_ki_kngk
			End Get
			Set
				If (Me._Sizukih_ki_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Sizukih_ki_kngk = value
					Me.SendPropertyChanged("Sizukih_ki_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="susizuh_kngk", Storage:="_Susizuh_kngk", DbType:="Money")>  _
		Public Property Susizuh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Susizuh_kngk
			End Get
			Set
				If (Me._Susizuh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Susizuh_kngk = value
					Me.SendPropertyChanged("Susizuh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sizu_shoki_kngk", Storage:="_Sizu_shoki_kngk", DbType:="Money")>  _
		Public Property Sizu_shoki_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Sizu_shoki_kngk
			End Get
			Set
				If (Me._Sizu_shoki_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Sizu_shoki_kngk = value
					Me.SendPropertyChanged("Sizu_shoki_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sihn_sizu_gnk_kngk", Storage:="_Sihn_sizu_gnk_kngk", DbType:="Money")>  _
		Public Property Sihn_sizu_gnk_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Sihn_sizu_gnk_kngk
			End Get
			Set
				If (Me._Sihn_sizu_gnk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Sihn_sizu_gnk_kngk = value
					Me.SendPropertyChanged("Sihn_sizu_gnk_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' UpdateCheck.Never leaves this column out of the WHERE clause used for optimistic
		''' concurrency. Every other column uses the default check, so a conflicting change to any
		''' of them makes the submit fail. A conflicting change made only to this date is
		''' overwritten without a conflict.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
		Public Property Sishksn_date() As System.Nullable(Of Date)
			Get
				Return Me._Sishksn_date
			End Get
			Set
				' DateTime equality compares ticks and ignores Kind, so assigning a Utc value with
				' the same ticks as a stored Local value raises nothing. The datetime column
				' rounds to about 3.33 ms and starts at 1753: 12:00:00.001 reads back as
				' 12:00:00.000, and Date.MinValue fails on submit.
				If (Me._Sishksn_date.Equals(value) = false) Then
					Me.SendPropertyChanging
					' The column is not read back after a write, so after a submit the object
					' keeps these exact ticks, not the rounded stored value, until it is refreshed
					' or loaded again.
					Me._Sishksn_date = value
					Me.SendPropertyChanged("Sishksn_date")
				End If
			End Set
		End Property
		
		''' <summary>
		''' NVarChar(40). Like the labels, its length is not checked here, and a longer value is
		''' sent to the database as is.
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
		''' Raised after a field has taken its new value, with the property's name. Bound controls
		''' use this to refresh.
		''' </summary>
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		''' <summary>
		''' Raised before a field changes, always with the shared args that carry an empty name.
		''' Implementing this interface lets the data context snapshot an object only when it first
		''' changes, instead of copying every loaded object.
		''' </summary>
		Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
		
		''' <summary>
		''' Overridable, so a subclass can add work here. An override that does not end up raising
		''' PropertyChanging stops the data context from noticing changes, and the edits are then
		''' not submitted.
		''' </summary>
		Protected Overridable Sub SendPropertyChanging()
			' With no handler attached, for example an object that was never attached to a data
			' context and is not bound, setters only store the value and nothing observes it.
			If (Not (Me.PropertyChangingEvent) Is Nothing) Then
				' Reuses the shared args, so no object is allocated per change. The same instance
				' reaches every handler, which therefore cannot learn the property name from it.
				RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
			End If
		End Sub
		
		''' <summary>
		''' Called once per actual change, after the field is assigned. The name it receives is
		''' whatever string the setter passes, which is not checked against the real property names.
		''' </summary>
		Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
			' PropertyChangedEvent is the delegate field that Visual Basic creates behind
			' PropertyChanged, and it is Nothing while no handler is attached. A subclass cannot
			' use RaiseEvent on an event declared here, so an override of this method has to call
			' MyBase.SendPropertyChanged(propertyName) for listeners to hear of the change.
			If (Not (Me.PropertyChangedEvent) Is Nothing) Then
				' A new args object is created per call because each carries its own property
				' name. No allocation happens when nobody is listening.
				RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
	
End Namespace
