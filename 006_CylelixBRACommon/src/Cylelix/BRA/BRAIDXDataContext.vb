' Maps a SQL Server database named BRAIDX onto objects through LINQ to SQL attributes: a
' DataContext hands out typed tables, and two entity classes bind each property to one column.
' Callers build the context from a connection, query or add rows through the table properties, and
' the context writes the changes back when SubmitChanges is called. Change tracking depends on
' each setter raising PropertyChanging before it stores a new value and PropertyChanged after it.
' Both entity classes use a composite primary key of trkm_mei and file_mei, and several date
' columns are left out of concurrency checks.
Imports Cylelix.BRA.Common
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Namespace Global.Cylelix.BRA
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BRAIDX")>  _
Public Class BRAIDXDataContext
	Inherits Global.System.Data.Linq.DataContext
	
	''' <summary>
	''' Built once and shared by the two constructors that take no mapping source, so the attribute
	''' metadata for these types is read once and reused by every context instance.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()

	''' <summary>
	''' Uses the shared attribute mapping, so the Table and Column attributes below decide every
	''' table and column name.
	''' </summary>
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' Same as the string overload, but the context runs its commands on the connection object the
	''' caller passes in.
	''' </summary>
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' This parameter hides the shared field, so whatever mapping the caller supplies replaces the
	''' attribute mapping entirely.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' Queries built on this table run only when they are enumerated, and rows added to it or
	''' removed from it reach the database on SubmitChanges.
	''' </summary>
	Public ReadOnly Property T500_idx() As System.Data.Linq.Table(Of T500_idx)
		Get
			Return Me.GetTable(Of T500_idx)
		End Get
	End Property

	''' <summary>
	''' Same pattern as T500_idx, for the T600_sqlite_convert_mng entity.
	''' </summary>
	Public ReadOnly Property T600_sqlite_convert_mng() As System.Data.Linq.Table(Of T600_sqlite_convert_mng)
		Get
			Return Me.GetTable(Of T600_sqlite_convert_mng)
		End Get
	End Property

    ''' <summary>
    ''' Same pattern again, for the T500_sqlite_idx entity type.
    ''' </summary>
    Public ReadOnly Property T500_sqlite_idx() As System.Data.Linq.Table(Of T500_sqlite_idx)
        Get
            Return Me.GetTable(Of T500_sqlite_idx)
        End Get
    End Property

End Class

''' <summary>
''' With no Name given, the mapped table name defaults to the class name, T500_idx.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute()> _
Public Class T500_idx
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One instance with an empty property name is reused for every PropertyChanging event, because
    ''' the change tracker only needs to know that the entity is about to change, not which member.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Column kain_no is NChar(20), a fixed-length type, so SQL Server pads stored values with
    ''' trailing spaces: "A1" is read back as "A1" plus 18 spaces, and it compares unequal to the
    ''' unpadded string.
    ''' </summary>
    Private _Kain_no As String

    Private _Jgynusi_mei As String

    Private _Gysh_kbn As System.Nullable(Of Byte)

    Private _Kaik_nend As System.Nullable(Of Integer)

    Private _Update_date As System.Nullable(Of Date)

    Private _Trkm_mei As String

	Private _Fdsnchntikng_flg As System.Nullable(Of Boolean)

	Private _Nogykng_flg As System.Nullable(Of Boolean)

	Private _Ssyswkdnpy_no As System.Nullable(Of Integer)

    Private _Ssk_cd As String

    Private _File_mei As String

    Private _Ver_cd As String

	Private _Pswd_flg As System.Nullable(Of Boolean)

	Private _Ht_flg As System.Nullable(Of Boolean)

	Private _Bk_mei As String

    Private _Rnkkain_no As String

    Private _Rnkkssn_no As String

    Private _Rnkkaik_nend As System.Nullable(Of Integer)

    Private _Ksn_cnt As System.Nullable(Of Integer)

    Private _Sishksn_date As System.Nullable(Of Date)

    Private _Sishksnusr_mei As String

    ''' <summary>
    ''' Sets nothing, so every field starts as Nothing, including both key columns, until the caller
    ''' assigns them.
    ''' </summary>
    Public Sub New()

        MyBase.New()


    End Sub

    ''' <summary>
    ''' Every property below follows one pattern: the getter returns the backing field, and the
    ''' setter does nothing unless the value actually differs. An unchanged assignment therefore
    ''' raises no events and leaves the entity unmodified.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kain_no", Storage:="_Kain_no", DbType:="NChar(20)")> _
    Public Property Kain_no() As String
        Get
            Return Me._Kain_no
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals is ordinal and case-sensitive, and it accepts Nothing.
            ' Nothing vs Nothing counts as equal, Nothing vs "" counts as a change, and "abc" vs
            ' "ABC" counts as a change.
            If (String.Equals(Me._Kain_no, Value) = False) Then

                ' Must come before the assignment so the tracker can record the original values.
                ' If the order were reversed, the old value would be lost and the update could
                ' miss this column.
                Me.SendPropertyChanging()
                Me._Kain_no = Value
                Me.SendPropertyChanged("Kain_no")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(12)")> _
    Public Property Jgynusi_mei() As String
        Get
            Return Me._Jgynusi_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Jgynusi_mei, Value) = False) Then

                Me.SendPropertyChanging()
                Me._Jgynusi_mei = Value
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gysh_kbn", Storage:="_Gysh_kbn", DbType:="TinyInt")> _
    Public Property Gysh_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Gysh_kbn
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            ' Nullable Equals treats two Nothing values as equal. Setting 3 when the field holds
            ' Nothing is a change, and setting Nothing over Nothing is not.
            If (Me._Gysh_kbn.Equals(Value) = False) Then

                Me.SendPropertyChanging()
                Me._Gysh_kbn = Value
                Me.SendPropertyChanged("Gysh_kbn")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_nend", Storage:="_Kaik_nend", DbType:="Int")> _
    Public Property Kaik_nend() As System.Nullable(Of Integer)
        Get
            Return Me._Kaik_nend
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Kaik_nend.Equals(Value) = False) Then

                Me.SendPropertyChanging()
                Me._Kaik_nend = Value
                Me.SendPropertyChanged("Kaik_nend")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves update_date out of the WHERE clause that LINQ to SQL builds for
    ''' updates and deletes. A concurrent change to this column alone therefore causes no change
    ''' conflict.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="update_date", Storage:="_Update_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property Update_date() As System.Nullable(Of Date)
        Get
            Return Me._Update_date
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._Update_date.Equals(Value) = False) Then

                Me.SendPropertyChanging()
                Me._Update_date = Value
                Me.SendPropertyChanged("Update_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Part of a composite key with File_mei, and the context identifies each tracked row by that
    ''' pair. LINQ to SQL does not allow the key of a tracked entity to change, so set both key
    ''' values before the entity is inserted or attached.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="trkm_mei", Storage:="_Trkm_mei", DbType:="NVarChar(255) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property Trkm_mei() As String
        Get
            Return Me._Trkm_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Trkm_mei, Value) = False) Then

                Me.SendPropertyChanging()
                Me._Trkm_mei = Value
                Me.SendPropertyChanged("Trkm_mei")
            End If
        End Set
    End Property

	''' <summary>
	''' A nullable Bit column has three states. Nothing maps to SQL NULL, which is distinct from
	''' False.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsnchntikng_flg", Storage:="_Fdsnchntikng_flg", DbType:="Bit")> _
	Public Property Fdsnchntikng_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Fdsnchntikng_flg
		End Get
		Set(ByVal value As System.Nullable(Of Boolean))
			If (Me._Fdsnchntikng_flg.Equals(Value) = False) Then

				Me.SendPropertyChanging()
				Me._Fdsnchntikng_flg = Value
				Me.SendPropertyChanged("Fdsnchntikng_flg")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nogykng_flg", Storage:="_Nogykng_flg", DbType:="Bit")> _
	Public Property Nogykng_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Nogykng_flg
		End Get
		Set(ByVal value As System.Nullable(Of Boolean))
			If (Me._Nogykng_flg.Equals(Value) = False) Then

				Me.SendPropertyChanging()
				Me._Nogykng_flg = Value
				Me.SendPropertyChanged("Nogykng_flg")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ssyswkdnpy_no", Storage:="_Ssyswkdnpy_no", DbType:="Int")> _
	Public Property Ssyswkdnpy_no() As System.Nullable(Of Integer)
		Get
			Return Me._Ssyswkdnpy_no
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If (Me._Ssyswkdnpy_no.Equals(Value) = False) Then

				Me.SendPropertyChanging()
				Me._Ssyswkdnpy_no = Value
				Me.SendPropertyChanged("Ssyswkdnpy_no")
			End If
		End Set
	End Property

	''' <summary>
	''' NChar(8) is fixed-length, so shorter values are read back padded with spaces to eight
	''' characters.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ssk_cd", Storage:="_Ssk_cd", DbType:="NChar(8)")> _
    Public Property Ssk_cd() As String
        Get
            Return Me._Ssk_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Ssk_cd, Value) = False) Then

                Me.SendPropertyChanging()
                Me._Ssk_cd = Value
                Me.SendPropertyChanged("Ssk_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Second half of the composite key. CanBeNull False means a Nothing value here fails when the
    ''' row is written.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="file_mei", Storage:="_File_mei", DbType:="NVarChar(75) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property File_mei() As String
        Get
            Return Me._File_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._File_mei, Value) = False) Then

                Me.SendPropertyChanging()
                Me._File_mei = Value
                Me.SendPropertyChanged("File_mei")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ver_cd", Storage:="_Ver_cd", DbType:="NChar(20)")> _
    Public Property Ver_cd() As String
        Get
            Return Me._Ver_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Ver_cd, Value) = False) Then

                Me.SendPropertyChanging()
                Me._Ver_cd = Value
                Me.SendPropertyChanged("Ver_cd")
            End If
        End Set
    End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="pswd_flg", Storage:="_Pswd_flg", DbType:="Bit")> _
	Public Property Pswd_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Pswd_flg
		End Get
		Set(ByVal value As System.Nullable(Of Boolean))
			If (Me._Pswd_flg.Equals(Value) = False) Then

				Me.SendPropertyChanging()
				Me._Pswd_flg = Value
				Me.SendPropertyChanged("Pswd_flg")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ht_flg", Storage:="_Ht_flg", DbType:="Bit")> _
	Public Property Ht_flg() As System.Nullable(Of Boolean)
		Get
			Return Me._Ht_flg
		End Get
		Set(ByVal value As System.Nullable(Of Boolean))
			If (Me._Ht_flg.Equals(Value) = False) Then

				Me.SendPropertyChanging()
				Me._Ht_flg = Value
				Me.SendPropertyChanged("Ht_flg")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="bk_mei", Storage:="_Bk_mei", DbType:="NVarChar(8)")> _
	Public Property Bk_mei() As String
        Get
			Return Me._Bk_mei
        End Get
        Set(ByVal value As String)
			If (String.Equals(Me._Bk_mei, Value) = False) Then

				Me.SendPropertyChanging()
				Me._Bk_mei = Value
				Me.SendPropertyChanged("Bk_mei")
			End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(6) behaves the same way: a four-character value is read back with two trailing spaces.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="rnkkain_no", Storage:="_Rnkkain_no", DbType:="NChar(6)")> _
    Public Property Rnkkain_no() As String
        Get
            Return Me._Rnkkain_no
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Rnkkain_no, Value) = False) Then

                Me.SendPropertyChanging()
                Me._Rnkkain_no = Value
                Me.SendPropertyChanged("Rnkkain_no")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(2) holds at most two characters, so a longer value is rejected by the database when
    ''' the row is written.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="rnkkssn_no", Storage:="_Rnkkssn_no", DbType:="NChar(2)")> _
    Public Property Rnkkssn_no() As String
        Get
            Return Me._Rnkkssn_no
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Rnkkssn_no, Value) = False) Then

                Me.SendPropertyChanging()
                Me._Rnkkssn_no = Value
                Me.SendPropertyChanged("Rnkkssn_no")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="rnkkaik_nend", Storage:="_Rnkkaik_nend", DbType:="Int")> _
    Public Property Rnkkaik_nend() As System.Nullable(Of Integer)
        Get
            Return Me._Rnkkaik_nend
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Rnkkaik_nend.Equals(Value) = False) Then

                Me.SendPropertyChanging()
                Me._Rnkkaik_nend = Value
                Me.SendPropertyChanged("Rnkkaik_nend")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksn_cnt", Storage:="_Ksn_cnt", DbType:="Int")> _
    Public Property Ksn_cnt() As System.Nullable(Of Integer)
        Get
            Return Me._Ksn_cnt
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Ksn_cnt.Equals(Value) = False) Then

                Me.SendPropertyChanging()
                Me._Ksn_cnt = Value
                Me.SendPropertyChanged("Ksn_cnt")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Excluded from concurrency checks, like update_date.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property Sishksn_date() As System.Nullable(Of Date)
        Get
            Return Me._Sishksn_date
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._Sishksn_date.Equals(Value) = False) Then

                Me.SendPropertyChanging()
                Me._Sishksn_date = Value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")> _
    Public Property Sishksnusr_mei() As String
        Get
            Return Me._Sishksnusr_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Sishksnusr_mei, Value) = False) Then

                Me.SendPropertyChanging()
                Me._Sishksnusr_mei = Value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' These two events are what let a DataContext track changes to this entity. If either is
    ''' removed, modified entities are no longer seen as changed by the tracker.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises the event only when a handler is attached. It is Overridable, so a subclass can add
    ''' its own work around each notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not PropertyChangingEvent Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing event, this one gets fresh arguments carrying the property name, so
    ''' listeners such as data bindings can tell which member changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not PropertyChangedEvent Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class

''' <summary>
''' Maps to a table named after the class. Its key uses the same trkm_mei and file_mei pair as
''' T500_idx, but file_mei is capped at 71 characters here against 75 there, so a 73-character file
''' name fits T500_idx but not this table.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute()> _
Public Class T600_sqlite_convert_mng
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Shared empty-name arguments, reused for every PropertyChanging event in this class, as in
    ''' T500_idx.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _File_mei As String

	Private _Trkm_mei As String

	''' <summary>
	''' Nullable date stored in the sdf_lastdate column. It is excluded from concurrency checks by
	''' its column attribute.
	''' </summary>
	Private _Sdf_lastdate As System.Nullable(Of Date)

	''' <summary>
	''' TinyInt maps to Byte, so only 0 to 255 can be stored, and Nothing stands for SQL NULL.
	''' </summary>
	Private _Chg_state As System.Nullable(Of Byte)

	''' <summary>
	''' Sets nothing, so both key fields start as Nothing and must be assigned before the row is
	''' written.
	''' </summary>
	Public Sub New()

		MyBase.New()


	End Sub

	''' <summary>
	''' First half of the composite key. Setting it changes row identity, so assign it before
	''' inserting or attaching.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="file_mei", Storage:="_File_mei", DbType:="NVarChar(71) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
	Public Property File_mei() As String
		Get
			Return Me._File_mei
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._File_mei, Value) = False) Then

				Me.SendPropertyChanging()
				Me._File_mei = Value
				Me.SendPropertyChanged("File_mei")
			End If
		End Set
	End Property

	''' <summary>
	''' Second half of the key. Its NVarChar(255) width matches trkm_mei in T500_idx.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="trkm_mei", Storage:="_Trkm_mei", DbType:="NVarChar(255) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
	Public Property Trkm_mei() As String
		Get
			Return Me._Trkm_mei
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._Trkm_mei, Value) = False) Then

				Me.SendPropertyChanging()
				Me._Trkm_mei = Value
				Me.SendPropertyChanged("Trkm_mei")
			End If
		End Set
	End Property

	''' <summary>
	''' UpdateCheck.Never keeps this column out of the update and delete WHERE clause, so concurrent
	''' edits to it alone do not raise conflicts.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sdf_lastdate", Storage:="_Sdf_lastdate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
	Public Property Sdf_lastdate() As System.Nullable(Of Date)
		Get
			Return Me._Sdf_lastdate
		End Get
		Set(ByVal value As System.Nullable(Of Date))
			If (Me._Sdf_lastdate.Equals(Value) = False) Then

				Me.SendPropertyChanging()
				Me._Sdf_lastdate = Value
				Me.SendPropertyChanged("Sdf_lastdate")
			End If
		End Set
	End Property

	''' <summary>
	''' Like Gysh_kbn in T500_idx, the setter compares through Nullable Equals. Assigning the same
	''' byte, or Nothing over Nothing, raises no events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chg_state", Storage:="_Chg_state", DbType:="TinyInt")> _
	Public Property Chg_state() As System.Nullable(Of Byte)
        Get
			Return Me._Chg_state
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
			If (Me._Chg_state.Equals(Value) = False) Then

				Me.SendPropertyChanging()
				Me._Chg_state = Value
				Me.SendPropertyChanged("Chg_state")
			End If
        End Set
    End Property

    ''' <summary>
    ''' Required for the context's change tracking, just as in T500_idx.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises the changing event only when a subscriber exists, and always passes the shared
    ''' empty-name arguments.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not PropertyChangingEvent Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Reports the name of the property whose value was just stored.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not PropertyChangedEvent Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class


End Namespace
