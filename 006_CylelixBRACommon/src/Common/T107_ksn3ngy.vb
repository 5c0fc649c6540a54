Option Strict On
Option Explicit On

Imports System.ComponentModel

Namespace Common
	''' <summary>
	''' 決算書3(農業) T107_ksn3ngy. Mapped like its siblings T103_ksn3ipn and T111_ksn3fdsn: the table
	''' is named after the class and the sole key is Kssnsh_skbt_kbn. Kjgyba_shtk1_date and
	''' Kjgyba_shtk2_date hold era-relative dates (the era is in Kjgyba_shtk_gngg1_kbn/2_kbn).
	''' </summary>
	<Global.System.Data.Linq.Mapping.TableAttribute()>  _
	Public Class T107_ksn3ngy
		Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' One shared instance serves every PropertyChanging raise on every T107_ksn3ngy object.
		''' Its PropertyName is String.Empty, so a PropertyChanging handler learns that some column
		''' is about to change but not which; only PropertyChanged carries the name.
		''' </summary>
		Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
		
		''' <summary>
		''' Key backing field. The key column's Storage setting names it, so LINQ to SQL writes
		''' loaded values straight here, and no change events fire while a row is materialised.
		''' </summary>
		Private _Kssnsh_skbt_kbn As String
		''' <summary>
		''' Any String field may hold Nothing, which the mapping sends as NULL. Only the key's
		''' column is declared NOT NULL.
		''' </summary>
		Private _Kjgyba_mesh1_mei As String
		''' <summary>
		''' Nullable Byte for a TinyInt column. Nothing means NULL, which is distinct from 0.
		''' </summary>
		Private _Kjgyba_shtk_gngg1_kbn As System.Nullable(Of Byte)
		''' <summary>
		''' Nullable Integer for an Int column; Nothing for NULL.
		''' </summary>
		Private _Kjgyba_shtk1_date As System.Nullable(Of Integer)
		''' <summary>
		''' Amount fields from here on are Nullable(Of Decimal). In VB arithmetic a Nothing operand
		''' makes the whole result Nothing, so 100 plus a Nothing amount gives Nothing, not 100.
		''' </summary>
		Private _Kjgyba_krks1_kngk As System.Nullable(Of Decimal)
		Private _Kjgyba_hnnch_tannae1_kngk As System.Nullable(Of Decimal)
		Private _Kjgyba_hnnch_hiry1_kngk As System.Nullable(Of Decimal)
		Private _Kjgyba_iksi_shny1_kngk As System.Nullable(Of Decimal)
		Private _Kjgyba_sejk_shtk1_kngk As System.Nullable(Of Decimal)
		''' <summary>
		''' Fields ending in 2 repeat those ending in 1 with the same types. The two sets share no
		''' storage and change independently.
		''' </summary>
		Private _Kjgyba_mesh2_mei As String
		Private _Kjgyba_shtk_gngg2_kbn As System.Nullable(Of Byte)
		Private _Kjgyba_shtk2_date As System.Nullable(Of Integer)
		Private _Kjgyba_krks2_kngk As System.Nullable(Of Decimal)
		Private _Kjgyba_hnnch_tannae2_kngk As System.Nullable(Of Decimal)
		Private _Kjgyba_hnnch_hiry2_kngk As System.Nullable(Of Decimal)
		Private _Kjgyba_iksi_shny2_kngk As System.Nullable(Of Decimal)
		Private _Kjgyba_sejk_shtk2_kngk As System.Nullable(Of Decimal)
		''' <summary>
		''' The one long text column, NVarChar(156), set between the Kjgyba_ sets and the Jdych_
		''' sets.
		''' </summary>
		Private _Kjgyba_ksnh_txt As String
		''' <summary>
		''' The Jdych_ fields come in two sets, 1 and 2, each holding two names, one Decimal(5,2)
		''' quantity and one Money amount.
		''' </summary>
		Private _Jdych_shrsak_jshme1_mei As String
		Private _Jdych_kosk_chnko_bets1_mei As String
		''' <summary>
		''' This quantity maps to Decimal(5,2), not to Money like the amounts around it.
		''' </summary>
		Private _Jdych_mnsk1_su As System.Nullable(Of Decimal)
		Private _Jdych_shri1_kngk As System.Nullable(Of Decimal)
		Private _Jdych_shrsak_jshme2_mei As String
		Private _Jdych_kosk_chnko_bets2_mei As String
		Private _Jdych_mnsk2_su As System.Nullable(Of Decimal)
		Private _Jdych_shri2_kngk As System.Nullable(Of Decimal)
		''' <summary>
		''' The Rswb_ and Hsrk_ groups each hold two sets of one name and three amounts.
		''' </summary>
		Private _Rswb_shrsak_jshme1_mei As String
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
		''' <summary>
		''' Gk_ and Sk_ fields are stored columns like the rest. No member of this class derives one
		''' from another, so each holds only what was assigned or loaded.
		''' </summary>
		Private _Gk_kjgyba_znnn_krks_kngk As System.Nullable(Of Decimal)
		Private _Gk_kjgyba_hnnch_tannae_kngk As System.Nullable(Of Decimal)
		Private _Gk_kjgyba_hnnch_hiry_kngk As System.Nullable(Of Decimal)
		Private _Gk_kjgybat_kngk As System.Nullable(Of Decimal)
		Private _Gk_kjgyba_iksi_shny_kngk As System.Nullable(Of Decimal)
		Private _Gk_kjgyba_hnsytk_ksn_kngk As System.Nullable(Of Decimal)
		Private _Gk_kjgyba_sejk_shtk_kngk As System.Nullable(Of Decimal)
		Private _Gk_kjgyba_yknn_krks_kngk As System.Nullable(Of Decimal)
		Private _Sk_kjgyba1_kngk As System.Nullable(Of Decimal)
		Private _Gk_kjgyba1_hnsytk_ksn_kngk As System.Nullable(Of Decimal)
		Private _Gk_kjgyba1_yknn_krks_kngk As System.Nullable(Of Decimal)
		Private _Sk_kjgyba2_kngk As System.Nullable(Of Decimal)
		Private _Gk_kjgyba2_hnsytk_ksn_kngk As System.Nullable(Of Decimal)
		Private _Gk_kjgyba2_yknn_krks_kngk As System.Nullable(Of Decimal)
		''' <summary>
		''' Five Gnkshkyk_ amounts, each single rather than in numbered sets.
		''' </summary>
		Private _Gnkshkyk_hnnn_fts_kngk As System.Nullable(Of Decimal)
		Private _Gnkshkyk_wrmsh_kngk As System.Nullable(Of Decimal)
		Private _Gnkshkyk_hnnn_gk_kngk As System.Nullable(Of Decimal)
		Private _Gnkshkyk_hnnn_htsyokh_kngk As System.Nullable(Of Decimal)
		Private _Gnkshkyk_mshkyk_zndk_kngk As System.Nullable(Of Decimal)
		''' <summary>
		''' The only DateTime field; Nothing for NULL.
		''' </summary>
		Private _Sishksn_date As System.Nullable(Of Date)
		''' <summary>
		''' Last column field, an NVarChar(40) name like the others.
		''' </summary>
		Private _Sishksnusr_mei As String
		
		''' <summary>
		''' Leaves every field at its default, so a new object has Nothing in every column, the NOT
		''' NULL key included. An insert with the key still Nothing cannot satisfy that column.
		''' </summary>
		Public Sub New()
			' Only Object's constructor runs; no handlers are attached and no values are set.
			MyBase.New
		End Sub
		
		''' <summary>
		''' Key column. NChar(2) is fixed-length, so the database pads a one-character value to two
		''' with a trailing space. LINQ to SQL identifies the tracked object by this key and does
		''' not let it change once the object is attached.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kssnsh_skbt_kbn", Storage:="_Kssnsh_skbt_kbn", DbType:="NChar(2) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
		Public Property Kssnsh_skbt_kbn() As String
			Get
				' Returns the value as loaded, so a key read back from the database keeps any
				' trailing pad space.
				Return Me._Kssnsh_skbt_kbn
			End Get
			Set
				' Shared String.Equals is ordinal and accepts Nothing on either side. Nothing
				' against Nothing is equal and raises nothing, while Nothing against "" counts as
				' a change; setting "01" over "01" stays silent.
				If (String.Equals(Me._Kssnsh_skbt_kbn, value) = false) Then
					' Raised before the store, so a tracker listening to PropertyChanging can
					' still copy the old value. After the store the original would be lost.
					Me.SendPropertyChanging
					' Plain store with no trimming or length check, so padding and width are left
					' to the database.
					Me._Kssnsh_skbt_kbn = value
					' The string must match the property name exactly. A misspelt name would leave
					' bound controls showing the old value.
					Me.SendPropertyChanged("Kssnsh_skbt_kbn")
				End If
			End Set
		End Property
		
		''' <summary>
		''' NVarChar(40) without NOT NULL, so Nothing is stored as NULL. Nothing here checks length,
		''' and a 41-character value reaches the database unchanged.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kjgyba_mesh1_mei", Storage:="_Kjgyba_mesh1_mei", DbType:="NVarChar(40)")>  _
		Public Property Kjgyba_mesh1_mei() As String
			Get
				' Returns the stored reference as is; Nothing when the column was NULL or never
				' set.
				Return Me._Kjgyba_mesh1_mei
			End Get
			Set
				' An equal string is ignored, so assigning the loaded value back raises no events
				' and marks nothing changed.
				If (String.Equals(Me._Kjgyba_mesh1_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kjgyba_mesh1_mei = value
					Me.SendPropertyChanged("Kjgyba_mesh1_mei")
				End If
			End Set
		End Property
		
		''' <summary>
		''' TinyInt maps to Byte, so the type itself limits the value to 0 through 255; Nothing
		''' stands for NULL.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kjgyba_shtk_gngg1_kbn", Storage:="_Kjgyba_shtk_gngg1_kbn", DbType:="TinyInt")>  _
		Public Property Kjgyba_shtk_gngg1_kbn() As System.Nullable(Of Byte)
			Get
				Return Me._Kjgyba_shtk_gngg1_kbn
			End Get
			Set
				' Nullable(Of Byte).Equals compares HasValue first. Nothing against Nothing is
				' equal, but Nothing against 0 is not, so setting 0 on a fresh object raises both
				' events.
				If (Me._Kjgyba_shtk_gngg1_kbn.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kjgyba_shtk_gngg1_kbn = value
					Me.SendPropertyChanged("Kjgyba_shtk_gngg1_kbn")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Int column on Nullable(Of Integer). The setter stores any Integer without a range check.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kjgyba_shtk1_date", Storage:="_Kjgyba_shtk1_date", DbType:="Int")>  _
		Public Property Kjgyba_shtk1_date() As System.Nullable(Of Integer)
			Get
				' Returns Nothing for NULL, so callers need HasValue or GetValueOrDefault before
				' arithmetic.
				Return Me._Kjgyba_shtk1_date
			End Get
			Set
				' Same HasValue-first comparison as the TinyInt column: 0 replacing Nothing is a
				' change.
				If (Me._Kjgyba_shtk1_date.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kjgyba_shtk1_date = value
					Me.SendPropertyChanged("Kjgyba_shtk1_date")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Money column. SQL Server money keeps four decimal places, so a value such as 1.23456
		''' comes back as 1.2346.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kjgyba_krks1_kngk", Storage:="_Kjgyba_krks1_kngk", DbType:="Money")>  _
		Public Property Kjgyba_krks1_kngk() As System.Nullable(Of Decimal)
			Get
				' Nothing when the column is NULL. Only the caller decides whether to treat that
				' as 0.
				Return Me._Kjgyba_krks1_kngk
			End Get
			Set
				' Decimal equality ignores scale: setting 100.00 over a stored 100 counts as no
				' change, so no events fire and the field keeps the old scale.
				If (Me._Kjgyba_krks1_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kjgyba_krks1_kngk = value
					Me.SendPropertyChanged("Kjgyba_krks1_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Name maps the property to its column. The property could be renamed in code as long as
		''' Name still gives the column and Storage the field.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kjgyba_hnnch_tannae1_kngk", Storage:="_Kjgyba_hnnch_tannae1_kngk", DbType:="Money")>  _
		Public Property Kjgyba_hnnch_tannae1_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kjgyba_hnnch_tannae1_kngk
			End Get
			Set
				' Example: field 500, value 500 raises nothing; field Nothing, value 500 raises
				' both events, because a Nullable without a value equals only Nothing.
				If (Me._Kjgyba_hnnch_tannae1_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kjgyba_hnnch_tannae1_kngk = value
					Me.SendPropertyChanged("Kjgyba_hnnch_tannae1_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Money ranges to about plus or minus 922 trillion with four decimal places. A Decimal
		''' beyond that is accepted by this setter but not by the column.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kjgyba_hnnch_hiry1_kngk", Storage:="_Kjgyba_hnnch_hiry1_kngk", DbType:="Money")>  _
		Public Property Kjgyba_hnnch_hiry1_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kjgyba_hnnch_hiry1_kngk
			End Get
			Set
				' Same value-only comparison as the other amounts, so 0 replacing 0.00 is silent.
				If (Me._Kjgyba_hnnch_hiry1_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kjgyba_hnnch_hiry1_kngk = value
					Me.SendPropertyChanged("Kjgyba_hnnch_hiry1_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Set-1 amount with the same Money mapping and guard as its neighbours.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kjgyba_iksi_shny1_kngk", Storage:="_Kjgyba_iksi_shny1_kngk", DbType:="Money")>  _
		Public Property Kjgyba_iksi_shny1_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kjgyba_iksi_shny1_kngk
			End Get
			Set
				If (Me._Kjgyba_iksi_shny1_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kjgyba_iksi_shny1_kngk = value
					' Raised only after the field holds the new value, so a handler that reads the
					' property sees it.
					Me.SendPropertyChanged("Kjgyba_iksi_shny1_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Last amount of set 1. Set 2 repeats the same eight columns from Kjgyba_mesh2_mei on.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kjgyba_sejk_shtk1_kngk", Storage:="_Kjgyba_sejk_shtk1_kngk", DbType:="Money")>  _
		Public Property Kjgyba_sejk_shtk1_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kjgyba_sejk_shtk1_kngk
			End Get
			Set
				' Nothing replacing a value is a change too: 300 set to Nothing raises both events
				' and stores NULL on save.
				If (Me._Kjgyba_sejk_shtk1_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kjgyba_sejk_shtk1_kngk = value
					Me.SendPropertyChanged("Kjgyba_sejk_shtk1_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Name of set 2. Nothing and "" are stored differently (NULL against an empty string), and
		''' the setter treats them as different.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kjgyba_mesh2_mei", Storage:="_Kjgyba_mesh2_mei", DbType:="NVarChar(40)")>  _
		Public Property Kjgyba_mesh2_mei() As String
			Get
				Return Me._Kjgyba_mesh2_mei
			End Get
			Set
				' Ordinal comparison, so text differing only in case or width counts as a change.
				If (String.Equals(Me._Kjgyba_mesh2_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Kjgyba_mesh2_mei = value
					Me.SendPropertyChanged("Kjgyba_mesh2_mei")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Second TinyInt column, with the same Byte range and Nothing-for-NULL as the first.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kjgyba_shtk_gngg2_kbn", Storage:="_Kjgyba_shtk_gngg2_kbn", DbType:="TinyInt")>  _
		Public Property Kjgyba_shtk_gngg2_kbn() As System.Nullable(Of Byte)
			Get
				Return Me._Kjgyba_shtk_gngg2_kbn
			End Get
			Set
				' 0 replacing Nothing raises events here just as in set 1.
				If (Me._Kjgyba_shtk_gngg2_kbn.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kjgyba_shtk_gngg2_kbn = value
					Me.SendPropertyChanged("Kjgyba_shtk_gngg2_kbn")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Set-2 Int column with no range check.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kjgyba_shtk2_date", Storage:="_Kjgyba_shtk2_date", DbType:="Int")>  _
		Public Property Kjgyba_shtk2_date() As System.Nullable(Of Integer)
			Get
				Return Me._Kjgyba_shtk2_date
			End Get
			Set
				' Integer comparison, so any different number, including a negative one, counts as
				' a change.
				If (Me._Kjgyba_shtk2_date.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kjgyba_shtk2_date = value
					Me.SendPropertyChanged("Kjgyba_shtk2_date")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Set-2 counterpart of Kjgyba_krks1_kngk, with the same Money limits.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kjgyba_krks2_kngk", Storage:="_Kjgyba_krks2_kngk", DbType:="Money")>  _
		Public Property Kjgyba_krks2_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kjgyba_krks2_kngk
			End Get
			Set
				If (Me._Kjgyba_krks2_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kjgyba_krks2_kngk = value
					Me.SendPropertyChanged("Kjgyba_krks2_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Counterpart of Kjgyba_hnnch_tannae1_kngk; stored independently of it.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kjgyba_hnnch_tannae2_kngk", Storage:="_Kjgyba_hnnch_tannae2_kngk", DbType:="Money")>  _
		Public Property Kjgyba_hnnch_tannae2_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kjgyba_hnnch_tannae2_kngk
			End Get
			Set
				If (Me._Kjgyba_hnnch_tannae2_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kjgyba_hnnch_tannae2_kngk = value
					Me.SendPropertyChanged("Kjgyba_hnnch_tannae2_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Set-2 Money column, rounded to four decimal places by the database like the others.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kjgyba_hnnch_hiry2_kngk", Storage:="_Kjgyba_hnnch_hiry2_kngk", DbType:="Money")>  _
		Public Property Kjgyba_hnnch_hiry2_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kjgyba_hnnch_hiry2_kngk
			End Get
			Set
				If (Me._Kjgyba_hnnch_hiry2_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kjgyba_hnnch_hiry2_kngk = value
					Me.SendPropertyChanged("Kjgyba_hnnch_hiry2_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Counterpart of Kjgyba_iksi_shny1_kngk.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kjgyba_iksi_shny2_kngk", Storage:="_Kjgyba_iksi_shny2_kngk", DbType:="Money")>  _
		Public Property Kjgyba_iksi_shny2_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kjgyba_iksi_shny2_kngk
			End Get
			Set
				If (Me._Kjgyba_iksi_shny2_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kjgyba_iksi_shny2_kngk = value
					Me.SendPropertyChanged("Kjgyba_iksi_shny2_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Last amount of set 2.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kjgyba_sejk_shtk2_kngk", Storage:="_Kjgyba_sejk_shtk2_kngk", DbType:="Money")>  _
		Public Property Kjgyba_sejk_shtk2_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Kjgyba_sejk_shtk2_kngk
			End Get
			Set
				If (Me._Kjgyba_sejk_shtk2_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kjgyba_sejk_shtk2_kngk = value
					Me.SendPropertyChanged("Kjgyba_sejk_shtk2_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' NVarChar(156), the widest text column in the class. It has the same null-safe ordinal
		''' guard as the shorter names.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kjgyba_ksnh_txt", Storage:="_Kjgyba_ksnh_txt", DbType:="NVarChar(156)")>  _
		Public Property Kjgyba_ksnh_txt() As String
			Get
				Return Me._Kjgyba_ksnh_txt
			End Get
			Set
				' No length check before the store: a 157-character string is kept in memory and
				' passed on to the database unchanged.
				If (String.Equals(Me._Kjgyba_ksnh_txt, value) = false) Then
					Me.SendPropertyChanging
					Me._Kjgyba_ksnh_txt = value
					Me.SendPropertyChanged("Kjgyba_ksnh_txt")
				End If
			End Set
		End Property
		
		''' <summary>
		''' First Jdych_ name, NVarChar(40) and nullable.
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
		''' NVarChar(20), half the width of the 40-character names. A longer value is not shortened
		''' here.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jdych_kosk_chnko_bets1_mei", Storage:="_Jdych_kosk_chnko_bets1_mei", DbType:="NVarChar(20)")>  _
		Public Property Jdych_kosk_chnko_bets1_mei() As String
			Get
				Return Me._Jdych_kosk_chnko_bets1_mei
			End Get
			Set
				If (String.Equals(Me._Jdych_kosk_chnko_bets1_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Jdych_kosk_chnko_bets1_mei = value
					Me.SendPropertyChanged("Jdych_kosk_chnko_bets1_mei")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Decimal(5,2) allows at most three digits before the point and two after, so 999.99 is
		''' the largest value. 1000 is refused by the database, and 12.345 is rounded there to two
		''' places.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jdych_mnsk1_su", Storage:="_Jdych_mnsk1_su", DbType:="Decimal(5,2)")>  _
		Public Property Jdych_mnsk1_su() As System.Nullable(Of Decimal)
			Get
				Return Me._Jdych_mnsk1_su
			End Get
			Set
				' Value comparison: 12.5 replacing 12.50 raises nothing, and the field keeps
				' 12.50.
				If (Me._Jdych_mnsk1_su.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Jdych_mnsk1_su = value
					Me.SendPropertyChanged("Jdych_mnsk1_su")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Money amount of Jdych set 1, unlike the Decimal(5,2) quantity before it.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jdych_shri1_kngk", Storage:="_Jdych_shri1_kngk", DbType:="Money")>  _
		Public Property Jdych_shri1_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Jdych_shri1_kngk
			End Get
			Set
				If (Me._Jdych_shri1_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Jdych_shri1_kngk = value
					Me.SendPropertyChanged("Jdych_shri1_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Jdych set 2 starts here, mirroring set 1 column for column.
		''' </summary>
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
		
		''' <summary>
		''' Same NVarChar(20) width as its set-1 counterpart.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jdych_kosk_chnko_bets2_mei", Storage:="_Jdych_kosk_chnko_bets2_mei", DbType:="NVarChar(20)")>  _
		Public Property Jdych_kosk_chnko_bets2_mei() As String
			Get
				Return Me._Jdych_kosk_chnko_bets2_mei
			End Get
			Set
				If (String.Equals(Me._Jdych_kosk_chnko_bets2_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Jdych_kosk_chnko_bets2_mei = value
					Me.SendPropertyChanged("Jdych_kosk_chnko_bets2_mei")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Same Decimal(5,2) limits as Jdych_mnsk1_su: 999.99 at most.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jdych_mnsk2_su", Storage:="_Jdych_mnsk2_su", DbType:="Decimal(5,2)")>  _
		Public Property Jdych_mnsk2_su() As System.Nullable(Of Decimal)
			Get
				Return Me._Jdych_mnsk2_su
			End Get
			Set
				If (Me._Jdych_mnsk2_su.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Jdych_mnsk2_su = value
					Me.SendPropertyChanged("Jdych_mnsk2_su")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Last Jdych_ column; Money.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jdych_shri2_kngk", Storage:="_Jdych_shri2_kngk", DbType:="Money")>  _
		Public Property Jdych_shri2_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Jdych_shri2_kngk
			End Get
			Set
				If (Me._Jdych_shri2_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Jdych_shri2_kngk = value
					Me.SendPropertyChanged("Jdych_shri2_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' First Rswb_ name; nullable NVarChar(40).
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="rswb_shrsak_jshme1_mei", Storage:="_Rswb_shrsak_jshme1_mei", DbType:="NVarChar(40)")>  _
		Public Property Rswb_shrsak_jshme1_mei() As String
			Get
				Return Me._Rswb_shrsak_jshme1_mei
			End Get
			Set
				If (String.Equals(Me._Rswb_shrsak_jshme1_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Rswb_shrsak_jshme1_mei = value
					Me.SendPropertyChanged("Rswb_shrsak_jshme1_mei")
				End If
			End Set
		End Property
		
		''' <summary>
		''' First of three Money amounts in Rswb set 1.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="rswb_kmtgnzi_krir1_kngk", Storage:="_Rswb_kmtgnzi_krir1_kngk", DbType:="Money")>  _
		Public Property Rswb_kmtgnzi_krir1_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Rswb_kmtgnzi_krir1_kngk
			End Get
			Set
				If (Me._Rswb_kmtgnzi_krir1_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Rswb_kmtgnzi_krir1_kngk = value
					Me.SendPropertyChanged("Rswb_kmtgnzi_krir1_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Nothing stays Nothing. No default of 0 is filled in when the column is NULL.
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
		
		''' <summary>
		''' Last amount of Rswb set 1.
		''' </summary>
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
		''' Rswb set 2 mirrors set 1: one name and three amounts.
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
		
		''' <summary>
		''' Counterpart of Rswb_kmtgnzi_krir1_kngk.
		''' </summary>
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
		
		''' <summary>
		''' Counterpart of Rswb_hnn_wrbk1_kngk, with the same Money mapping.
		''' </summary>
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
		
		''' <summary>
		''' Last Rswb_ column.
		''' </summary>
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
		''' First Hsrk_ name; nullable NVarChar(40).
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
		
		''' <summary>
		''' First Money amount of Hsrk set 1.
		''' </summary>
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
		
		''' <summary>
		''' Hsrk set-1 amount; Nothing for NULL.
		''' </summary>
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
		
		''' <summary>
		''' Last amount of Hsrk set 1.
		''' </summary>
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
		
		''' <summary>
		''' Hsrk set 2 repeats set 1's layout.
		''' </summary>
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
		
		''' <summary>
		''' Counterpart of Hsrk_hnn_hs1_kngk.
		''' </summary>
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
		
		''' <summary>
		''' Counterpart of Hsrk_htyokh_snny1_kngk.
		''' </summary>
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
		
		''' <summary>
		''' Last Hsrk_ column; Money like the rest of the group.
		''' </summary>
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
		''' First of the Gk_ columns. Each is a stored Money value with its own field and is not
		''' computed from the set-1 or set-2 amounts.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_kjgyba_znnn_krks_kngk", Storage:="_Gk_kjgyba_znnn_krks_kngk", DbType:="Money")>  _
		Public Property Gk_kjgyba_znnn_krks_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Gk_kjgyba_znnn_krks_kngk
			End Get
			Set
				If (Me._Gk_kjgyba_znnn_krks_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Gk_kjgyba_znnn_krks_kngk = value
					Me.SendPropertyChanged("Gk_kjgyba_znnn_krks_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Stored Money column. Assigning it does not touch any other property.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_kjgyba_hnnch_tannae_kngk", Storage:="_Gk_kjgyba_hnnch_tannae_kngk", DbType:="Money")>  _
		Public Property Gk_kjgyba_hnnch_tannae_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Gk_kjgyba_hnnch_tannae_kngk
			End Get
			Set
				If (Me._Gk_kjgyba_hnnch_tannae_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Gk_kjgyba_hnnch_tannae_kngk = value
					Me.SendPropertyChanged("Gk_kjgyba_hnnch_tannae_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Gk_ amount; Nothing for NULL.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_kjgyba_hnnch_hiry_kngk", Storage:="_Gk_kjgyba_hnnch_hiry_kngk", DbType:="Money")>  _
		Public Property Gk_kjgyba_hnnch_hiry_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Gk_kjgyba_hnnch_hiry_kngk
			End Get
			Set
				If (Me._Gk_kjgyba_hnnch_hiry_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Gk_kjgyba_hnnch_hiry_kngk = value
					Me.SendPropertyChanged("Gk_kjgyba_hnnch_hiry_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Stored as given, with the same value-only Decimal guard.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_kjgybat_kngk", Storage:="_Gk_kjgybat_kngk", DbType:="Money")>  _
		Public Property Gk_kjgybat_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Gk_kjgybat_kngk
			End Get
			Set
				If (Me._Gk_kjgybat_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Gk_kjgybat_kngk = value
					Me.SendPropertyChanged("Gk_kjgybat_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Gk_ amount on Money; four decimal places survive the database.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_kjgyba_iksi_shny_kngk", Storage:="_Gk_kjgyba_iksi_shny_kngk", DbType:="Money")>  _
		Public Property Gk_kjgyba_iksi_shny_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Gk_kjgyba_iksi_shny_kngk
			End Get
			Set
				If (Me._Gk_kjgyba_iksi_shny_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Gk_kjgyba_iksi_shny_kngk = value
					Me.SendPropertyChanged("Gk_kjgyba_iksi_shny_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Gk_ amount; Nothing here and 0 elsewhere are different values to the setter.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_kjgyba_hnsytk_ksn_kngk", Storage:="_Gk_kjgyba_hnsytk_ksn_kngk", DbType:="Money")>  _
		Public Property Gk_kjgyba_hnsytk_ksn_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Gk_kjgyba_hnsytk_ksn_kngk
			End Get
			Set
				If (Me._Gk_kjgyba_hnsytk_ksn_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Gk_kjgyba_hnsytk_ksn_kngk = value
					Me.SendPropertyChanged("Gk_kjgyba_hnsytk_ksn_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Another stored Gk_ amount; no member keeps it in step with others.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_kjgyba_sejk_shtk_kngk", Storage:="_Gk_kjgyba_sejk_shtk_kngk", DbType:="Money")>  _
		Public Property Gk_kjgyba_sejk_shtk_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Gk_kjgyba_sejk_shtk_kngk
			End Get
			Set
				If (Me._Gk_kjgyba_sejk_shtk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Gk_kjgyba_sejk_shtk_kngk = value
					Me.SendPropertyChanged("Gk_kjgyba_sejk_shtk_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Last of the unnumbered Gk_ amounts; the numbered Sk_ and Gk_ columns follow.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_kjgyba_yknn_krks_kngk", Storage:="_Gk_kjgyba_yknn_krks_kngk", DbType:="Money")>  _
		Public Property Gk_kjgyba_yknn_krks_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Gk_kjgyba_yknn_krks_kngk
			End Get
			Set
				If (Me._Gk_kjgyba_yknn_krks_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Gk_kjgyba_yknn_krks_kngk = value
					Me.SendPropertyChanged("Gk_kjgyba_yknn_krks_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Sk_ column for set 1, followed by two Gk_ columns for set 1.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sk_kjgyba1_kngk", Storage:="_Sk_kjgyba1_kngk", DbType:="Money")>  _
		Public Property Sk_kjgyba1_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Sk_kjgyba1_kngk
			End Get
			Set
				If (Me._Sk_kjgyba1_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Sk_kjgyba1_kngk = value
					Me.SendPropertyChanged("Sk_kjgyba1_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Gk_ column for set 1; a stored Money value.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_kjgyba1_hnsytk_ksn_kngk", Storage:="_Gk_kjgyba1_hnsytk_ksn_kngk", DbType:="Money")>  _
		Public Property Gk_kjgyba1_hnsytk_ksn_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Gk_kjgyba1_hnsytk_ksn_kngk
			End Get
			Set
				If (Me._Gk_kjgyba1_hnsytk_ksn_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Gk_kjgyba1_hnsytk_ksn_kngk = value
					Me.SendPropertyChanged("Gk_kjgyba1_hnsytk_ksn_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Last of the set-1 Sk_ and Gk_ trio.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_kjgyba1_yknn_krks_kngk", Storage:="_Gk_kjgyba1_yknn_krks_kngk", DbType:="Money")>  _
		Public Property Gk_kjgyba1_yknn_krks_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Gk_kjgyba1_yknn_krks_kngk
			End Get
			Set
				If (Me._Gk_kjgyba1_yknn_krks_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Gk_kjgyba1_yknn_krks_kngk = value
					Me.SendPropertyChanged("Gk_kjgyba1_yknn_krks_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Sk_ column for set 2, mirroring Sk_kjgyba1_kngk.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sk_kjgyba2_kngk", Storage:="_Sk_kjgyba2_kngk", DbType:="Money")>  _
		Public Property Sk_kjgyba2_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Sk_kjgyba2_kngk
			End Get
			Set
				If (Me._Sk_kjgyba2_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Sk_kjgyba2_kngk = value
					Me.SendPropertyChanged("Sk_kjgyba2_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Set-2 counterpart of Gk_kjgyba1_hnsytk_ksn_kngk.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_kjgyba2_hnsytk_ksn_kngk", Storage:="_Gk_kjgyba2_hnsytk_ksn_kngk", DbType:="Money")>  _
		Public Property Gk_kjgyba2_hnsytk_ksn_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Gk_kjgyba2_hnsytk_ksn_kngk
			End Get
			Set
				If (Me._Gk_kjgyba2_hnsytk_ksn_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Gk_kjgyba2_hnsytk_ksn_kngk = value
					Me.SendPropertyChanged("Gk_kjgyba2_hnsytk_ksn_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Set-2 counterpart of Gk_kjgyba1_yknn_krks_kngk.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_kjgyba2_yknn_krks_kngk", Storage:="_Gk_kjgyba2_yknn_krks_kngk", DbType:="Money")>  _
		Public Property Gk_kjgyba2_yknn_krks_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Gk_kjgyba2_yknn_krks_kngk
			End Get
			Set
				If (Me._Gk_kjgyba2_yknn_krks_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Gk_kjgyba2_yknn_krks_kngk = value
					Me.SendPropertyChanged("Gk_kjgyba2_yknn_krks_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' First of five single Gnkshkyk_ Money columns.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gnkshkyk_hnnn_fts_kngk", Storage:="_Gnkshkyk_hnnn_fts_kngk", DbType:="Money")>  _
		Public Property Gnkshkyk_hnnn_fts_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Gnkshkyk_hnnn_fts_kngk
			End Get
			Set
				If (Me._Gnkshkyk_hnnn_fts_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Gnkshkyk_hnnn_fts_kngk = value
					Me.SendPropertyChanged("Gnkshkyk_hnnn_fts_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Gnkshkyk_ amount; Nothing for NULL.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gnkshkyk_wrmsh_kngk", Storage:="_Gnkshkyk_wrmsh_kngk", DbType:="Money")>  _
		Public Property Gnkshkyk_wrmsh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Gnkshkyk_wrmsh_kngk
			End Get
			Set
				If (Me._Gnkshkyk_wrmsh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Gnkshkyk_wrmsh_kngk = value
					Me.SendPropertyChanged("Gnkshkyk_wrmsh_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Stored value, not derived from the other Gnkshkyk_ amounts.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gnkshkyk_hnnn_gk_kngk", Storage:="_Gnkshkyk_hnnn_gk_kngk", DbType:="Money")>  _
		Public Property Gnkshkyk_hnnn_gk_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Gnkshkyk_hnnn_gk_kngk
			End Get
			Set
				If (Me._Gnkshkyk_hnnn_gk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Gnkshkyk_hnnn_gk_kngk = value
					Me.SendPropertyChanged("Gnkshkyk_hnnn_gk_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Gnkshkyk_ amount on Money.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gnkshkyk_hnnn_htsyokh_kngk", Storage:="_Gnkshkyk_hnnn_htsyokh_kngk", DbType:="Money")>  _
		Public Property Gnkshkyk_hnnn_htsyokh_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Gnkshkyk_hnnn_htsyokh_kngk
			End Get
			Set
				If (Me._Gnkshkyk_hnnn_htsyokh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Gnkshkyk_hnnn_htsyokh_kngk = value
					Me.SendPropertyChanged("Gnkshkyk_hnnn_htsyokh_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Last Gnkshkyk_ amount.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gnkshkyk_mshkyk_zndk_kngk", Storage:="_Gnkshkyk_mshkyk_zndk_kngk", DbType:="Money")>  _
		Public Property Gnkshkyk_mshkyk_zndk_kngk() As System.Nullable(Of Decimal)
			Get
				Return Me._Gnkshkyk_mshkyk_zndk_kngk
			End Get
			Set
				If (Me._Gnkshkyk_mshkyk_zndk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Gnkshkyk_mshkyk_zndk_kngk = value
					Me.SendPropertyChanged("Gnkshkyk_mshkyk_zndk_kngk")
				End If
			End Set
		End Property
		
		''' <summary>
		''' SQL Server datetime starts in 1753 and keeps time in steps of about 3 ms. Date.MinValue
		''' is refused, and a value read back may differ from the one set in its last milliseconds.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime")>  _
		Public Property Sishksn_date() As System.Nullable(Of Date)
			Get
				Return Me._Sishksn_date
			End Get
			Set
				' Compares ticks, so a value rounded by the database compares unequal to the finer
				' value it was saved from.
				If (Me._Sishksn_date.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Sishksn_date = value
					Me.SendPropertyChanged("Sishksn_date")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Like Sishksn_date, nothing in this class fills it: it holds only what is assigned or
		''' loaded.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>  _
		Public Property Sishksnusr_mei() As String
			Get
				Return Me._Sishksnusr_mei
			End Get
			Set
				' Same ordinal, null-safe guard as the other names.
				If (String.Equals(Me._Sishksnusr_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Sishksnusr_mei = value
					Me.SendPropertyChanged("Sishksnusr_mei")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Raised just before any column value changes, always with the shared empty-name args.
		''' </summary>
		Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
		
		''' <summary>
		''' Raised with the property name after each real change; assigning an equal value raises
		''' neither event.
		''' </summary>
		Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		''' <summary>
		''' Overridable, so a derived class can act before every change. An override that skips
		''' MyBase drops the notification.
		''' </summary>
		Protected Overridable Sub SendPropertyChanging()
			' PropertyChangingEvent is the hidden delegate field VB declares for the event. It is
			' Nothing while no handler is attached.
			If (Not (Me.PropertyChangingEvent) Is Nothing) Then
				' Passes the shared args, so no object is created per change.
				RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
			End If
		End Sub
		
		''' <summary>
		''' Called by every setter only after the field is stored.
		''' </summary>
		Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
			' Same check on the hidden PropertyChangedEvent field, so no args object is built when
			' nobody listens.
			If (Not (Me.PropertyChangedEvent) Is Nothing) Then
				' A new args object per call carries the name of the column that changed.
				RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
End Namespace
