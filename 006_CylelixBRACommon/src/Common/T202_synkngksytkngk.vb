Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

Namespace Common
''' <summary>
''' Maps one row of a LINQ to SQL table keyed by the pair Kaik_nend and Jgynusi_mei. The
''' TableAttribute gives no Name, so the table name is taken from the class name, and renaming the
''' class changes which table is queried. Every property follows one pattern: compare, raise
''' PropertyChanging, assign the field, then raise PropertyChanged with the property's own name.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute()>  _
Public Class T202_synkngksytkngk
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One instance is shared by every property of every instance, so PropertyChanging always
    ''' carries an empty property name and listeners cannot tell which member is about to change.
    ''' The DataContext's tracker only needs to know that the object is about to change so it can
    ''' copy the original values. Sharing the instance avoids an allocation on each assignment.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' These fields are the Storage targets named in the ColumnAttribute entries below. LINQ to SQL
    ''' writes them directly when it loads a row, bypassing the setters, so loading raises no change
    ''' events. Renaming a field requires changing the matching Storage string too, or mapping fails
    ''' at run time.
    ''' </summary>
    Private _Kaik_nend As Integer
    
    ''' <summary>
    ''' Storage for the second key column. Together with _Kaik_nend it is the pair LINQ to SQL's
    ''' identity cache uses, so a second query through the same DataContext for the same pair
    ''' returns the instance already loaded, not a fresh copy.
    ''' </summary>
    Private _Jgynusi_mei As String
    
    ''' <summary>
    ''' First storage field of the eigy_ group. Like every String field here it can hold Nothing,
    ''' which is written as a NULL column value rather than an empty string.
    ''' </summary>
    Private _Eigy_shmk As String
    
    Private _Eigy_bsh_mei As String
    
    ''' <summary>
    ''' Nullable, so a NULL Money value loads as Nothing instead of 0. Reading .Value while it holds
    ''' Nothing throws InvalidOperationException, so code that totals amounts needs
    ''' GetValueOrDefault or a HasValue check first.
    ''' </summary>
    Private _Eigy_shny_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' VB lifts arithmetic over nullable operands. If this field is Nothing, adding it to 500 gives
    ''' Nothing, not 500. A sum over several group amounts becomes Nothing as soon as any one of
    ''' them is unset.
    ''' </summary>
    Private _Eigy_shtk_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Start of the ngy_ group. Its four fields have the same types and order as the eigy_ group:
    ''' code, name, then two Money amounts.
    ''' </summary>
    Private _Ngy_shmk As String
    
    Private _Ngy_bsh_mei As String
    
    Private _Ngy_shny_kngk As System.Nullable(Of Decimal)
    
    Private _Ngy_shtk_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Start of the fdsn_ group. It has the same code and name fields, but its second amount is
    ''' split in two, as the next fields show.
    ''' </summary>
    Private _Fdsn_shmk As String
    
    Private _Fdsn_bsh_mei As String
    
    Private _Fdsn_shny_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' The fdsn_ group stores two shtk amounts, _jdn and _kdn, where eigy_ and ngy_ each store one.
    ''' Code that handles the groups alike has to account for this extra column.
    ''' </summary>
    Private _Fdsn_shtk_jdn_kngk As System.Nullable(Of Decimal)
    
    Private _Fdsn_shtk_kdn_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Byte? storage for a TinyInt column. The three _shny_kbn fields for eigy_, ngy_ and fdsn_ sit
    ''' together here instead of inside their groups, so field order does not follow the groups.
    ''' </summary>
    Private _Eigy_shny_kbn As System.Nullable(Of Byte)
    
    Private _Ngy_shny_kbn As System.Nullable(Of Byte)
    
    Private _Fdsn_shny_kbn As System.Nullable(Of Byte)
    
    ''' <summary>
    ''' This TinyInt field carries none of the group prefixes and stands apart from the _shny_kbn
    ''' fields before it.
    ''' </summary>
    Private _Previous_honnen_kichou_kbn As System.Nullable(Of Byte)
    
    ''' <summary>
    ''' Start of the rsh_ group: code, name and two amounts, the same shape as eigy_.
    ''' </summary>
    Private _Rsh_shmk As String
    
    Private _Rsh_bsh_mei As String
    
    Private _Rsh_shny_kngk As System.Nullable(Of Decimal)
    
    Private _Rsh_shtk_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Start of the hito_ group. It adds a _hitskh_ amount between the shny and shtk amounts, which
    ''' the eigy_, ngy_ and rsh_ groups lack.
    ''' </summary>
    Private _Hito_shmk As String
    
    Private _Hito_bsh_mei As String
    
    Private _Hito_shny_kngk As System.Nullable(Of Decimal)
    
    Private _Hito_hitskh_kngk As System.Nullable(Of Decimal)
    
    Private _Hito_shtk_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Start of the kyy_ group. After its amounts it also holds a Boolean flag and a fixed-length
    ''' code.
    ''' </summary>
    Private _Kyy_shmk As String
    
    Private _Kyy_bsh_mei As String
    
    Private _Kyy_shny_kngk As System.Nullable(Of Decimal)
    
    Private _Kyy_shtk_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Three-state storage: True, False, or Nothing for a NULL Bit value.
    ''' </summary>
    Private _Kyy_tkti_shsyts_kj_flg As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Holds the NChar(3) code as loaded from the database, including any trailing padding. It is
    ''' not trimmed here.
    ''' </summary>
    Private _Kyy_shtk_kbn As String
    
    ''' <summary>
    ''' This amount and the next carry no group prefix. They sit between the kyy_ and ktknnkn_
    ''' groups and are set independently of both.
    ''' </summary>
    Private _Shtk_kngk_chsi_kojo_kngk As System.Nullable(Of Decimal)
    
    Private _Tkti_sshts_gk_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Start of the ktknnkn_ group, with the plain shape of code, name and two amounts.
    ''' </summary>
    Private _Ktknnkn_shmk As String
    
    Private _Ktknnkn_bsh_mei As String
    
    Private _Ktknnkn_shny_kngk As System.Nullable(Of Decimal)
    
    Private _Ktknnkn_shtk_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Start of the gyum_ group, which has the hitskh amount like hito_.
    ''' </summary>
    Private _Gyum_shmk As String
    
    Private _Gyum_bsh_mei As String
    
    Private _Gyum_shny_kngk As System.Nullable(Of Decimal)
    
    Private _Gyum_hitskh_kngk As System.Nullable(Of Decimal)
    
    Private _Gyum_shtk_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Start of the othe_ group, the only group that keeps its own _shny_kbn field inside the
    ''' group.
    ''' </summary>
    Private _Othe_shmk As String
    
    Private _Othe_bsh_mei As String
    
    Private _Othe_shny_kngk As System.Nullable(Of Decimal)
    
    Private _Othe_shny_kbn As System.Nullable(Of Byte)
    
    Private _Othe_hitskh_kngk As System.Nullable(Of Decimal)
    
    Private _Othe_shtk_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' A shtk amount with its own prefix, outside any code and name group.
    ''' </summary>
    Private _Zts_shtk_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Start of the tnk_ group, the widest so far. It has shny, hitskh, a jdn/kdn pair for both
    ''' shtk and sshk, then a tkbts_koj amount.
    ''' </summary>
    Private _Tnk_shmk As String
    
    Private _Tnk_bsh_mei As String
    
    Private _Tnk_shny_kngk As System.Nullable(Of Decimal)
    
    Private _Tnk_hitskh_kngk As System.Nullable(Of Decimal)
    
    Private _Tnk_shtk_jdn_kngk As System.Nullable(Of Decimal)
    
    Private _Tnk_shtk_kdn_kngk As System.Nullable(Of Decimal)
    
    Private _Tnk_sshk_jdn_kngk As System.Nullable(Of Decimal)
    
    Private _Tnk_sshk_kdn_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' tkbts_koj amounts appear only in the tnk_, chk_ and ichj_ groups.
    ''' </summary>
    Private _Tnk_tkbts_koj_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Start of the chk_ group, which has exactly the same field shape as tnk_.
    ''' </summary>
    Private _Chk_shmk As String
    
    Private _Chk_bsh_mei As String
    
    Private _Chk_shny_kngk As System.Nullable(Of Decimal)
    
    Private _Chk_hitskh_kngk As System.Nullable(Of Decimal)
    
    Private _Chk_shtk_jdn_kngk As System.Nullable(Of Decimal)
    
    Private _Chk_shtk_kdn_kngk As System.Nullable(Of Decimal)
    
    Private _Chk_sshk_jdn_kngk As System.Nullable(Of Decimal)
    
    Private _Chk_sshk_kdn_kngk As System.Nullable(Of Decimal)
    
    Private _Chk_tkbts_koj_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Start of the ichj_ group. It differs from tnk_ and chk_ in having three shtk amounts and
    ''' only one sshk amount.
    ''' </summary>
    Private _Ichj_shmk As String
    
    Private _Ichj_bsh_mei As String
    
    Private _Ichj_shny_kngk As System.Nullable(Of Decimal)
    
    Private _Ichj_hitskh_kngk As System.Nullable(Of Decimal)
    
    Private _Ichj_shtk_jdn_kngk As System.Nullable(Of Decimal)
    
    Private _Ichj_shtk_kdn_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' The _chdn_ shtk amount exists only in the ichj_ group.
    ''' </summary>
    Private _Ichj_shtk_chdn_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' A single sshk amount, where tnk_ and chk_ each store a jdn/kdn pair.
    ''' </summary>
    Private _Ichj_sshk_kngk As System.Nullable(Of Decimal)
    
    Private _Ichj_tkbts_koj_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' This field and the next two follow all the groups. They are assigned only through their own
    ''' setters, like every other field.
    ''' </summary>
    Private _Gk_kngk As System.Nullable(Of Decimal)
    
    Private _Krks_snsts_knfk As System.Nullable(Of Decimal)
    
    Private _Gk_shtk_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Nullable, so a NULL datetime loads as Nothing. This field is the one excluded from the
    ''' update check on its column attribute.
    ''' </summary>
    Private _Sishksn_date As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Name text for the row, limited to 40 characters by its column type.
    ''' </summary>
    Private _Sishksnusr_mei As String
    
    ''' <summary>
    ''' Sets nothing, so a new row starts with Kaik_nend at 0 and every String and Nullable field at
    ''' Nothing. Jgynusi_mei must be given a value before the row is inserted, because its column is
    ''' NOT NULL.
    ''' </summary>
    Public Sub New()
        ' No setter runs during construction, so no change events fire and a fresh instance
        ' carries no pending notifications. Events start with the first assignment made after the
        ' object exists.
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' First half of the composite key. It is an Integer, so it cannot be Nothing, and a new
    ''' instance holds 0 until it is set. Once the object is tracked, LINQ to SQL throws on submit
    ''' if a key member has changed, so a different key needs a new row.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_nend", Storage:="_Kaik_nend", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property Kaik_nend() As Integer
        Get
            ' Returns the stored value without reading the database. A row reloaded by a later
            ' query through the same DataContext keeps the values already held here, so this does
            ' not pick up concurrent changes unless the context refreshes the object.
            Return Me._Kaik_nend
        End Get
        Set
            ' Integer equality: assigning the same year raises no events, so the row is not marked
            ' changed.
            If ((Me._Kaik_nend = value)  _
                        = false) Then
                ' Order matters: the change tracker copies the original values when
                ' PropertyChanging fires, so the event must come before the assignment. Raised
                ' after it, the copy would already hold the new value, and the update would see no
                ' change or put the wrong original values in its WHERE check.
                Me.SendPropertyChanging
                ' Setters must stay the only writers of this field after loading. An assignment to
                ' the field elsewhere in the class would raise neither event, so the change
                ' tracker would never record it and SubmitChanges would not send it.
                Me._Kaik_nend = value
                ' The literal must equal the property name exactly, because bindings and other
                ' PropertyChanged listeners match on it. Renaming a property means renaming this
                ' string too.
                Me.SendPropertyChanged("Kaik_nend")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Second half of the key. The column is NOT NULL with CanBeNull false, so Nothing can be held
    ''' in memory but fails when the row is inserted or updated. NVarChar(24) is not checked here,
    ''' so a longer value reaches the database and fails on submit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property Jgynusi_mei() As String
        Get
            ' Strings are immutable, so handing out the stored reference lets no caller change the
            ' key in place. Only the setter can change it.
            Return Me._Jgynusi_mei
        End Get
        Set
            ' String.Equals here is ordinal and case-sensitive, so "abc" over "ABC" raises both
            ' events. Nothing and "" are not equal, so replacing one with the other marks the row
            ' changed.
            If (String.Equals(Me._Jgynusi_mei, value) = false) Then
                ' If no handler is attached, as on an instance not yet attached to a DataContext,
                ' this does nothing, so a new row can be filled before InsertOnSubmit without any
                ' tracking cost.
                Me.SendPropertyChanging
                Me._Jgynusi_mei = value
                ' Fires after the key text has changed. A binding listening on this instance
                ' refreshes only the Jgynusi_mei display.
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' First column of the eigy_ group. Each category group repeats this shape: a _shmk string of
    ''' up to 10 characters, a _bsh_mei string of up to 48, then Money amounts. Every member is
    ''' nullable, and nothing in this class ties the members of a group to one another.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="eigy_shmk", Storage:="_Eigy_shmk", DbType:="NVarChar(10)")>  _
    Public Property Eigy_shmk() As String
        Get
            ' Returns whatever was last loaded or assigned, including Nothing. No default code is
            ' substituted.
            Return Me._Eigy_shmk
        End Get
        Set
            ' The shared String.Equals returns True for two Nothing values, so assigning Nothing
            ' to a code that is already Nothing raises no events and leaves the row unchanged.
            If (String.Equals(Me._Eigy_shmk, value) = false) Then
                Me.SendPropertyChanging
                Me._Eigy_shmk = value
                ' If a PropertyChanged handler assigns this property again, the setter re-enters.
                ' A different value raises both events a second time, while the same value stops
                ' at the comparison, so such a handler cannot loop on an equal value.
                Me.SendPropertyChanged("Eigy_shmk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The column allows 48 characters. A 50-character name is accepted here without error and
    ''' fails only when SubmitChanges sends it. Length checks have to happen before assignment if an
    ''' early error is wanted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="eigy_bsh_mei", Storage:="_Eigy_bsh_mei", DbType:="NVarChar(48)")>  _
    Public Property Eigy_bsh_mei() As String
        Get
            Return Me._Eigy_bsh_mei
        End Get
        Set
            ' Same comparison as the code setter above. Two names differing only in letter case
            ' count as different and mark the row changed.
            If (String.Equals(Me._Eigy_bsh_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Eigy_bsh_mei = value
                Me.SendPropertyChanged("Eigy_bsh_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Money keeps four decimal places and a range of about plus or minus 922 trillion. Nothing
    ''' here checks the range, so an amount outside it fails at the database when submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="eigy_shny_kngk", Storage:="_Eigy_shny_kngk", DbType:="Money")>  _
    Public Property Eigy_shny_kngk() As System.Nullable(Of Decimal)
        Get
            ' Nullable(Of Decimal) is a value type, so the caller receives a copy. Changing the
            ' returned value does not change this field, and only the setter does.
            Return Me._Eigy_shny_kngk
        End Get
        Set
            ' Nullable(Of Decimal).Equals compares values, not scale. Setting 100.00 where 100 is
            ' stored counts as equal, raises no events and keeps the old Decimal. Nothing equals
            ' only Nothing, so setting 0 where Nothing is stored raises both events and marks the
            ' row changed.
            If (Me._Eigy_shny_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Eigy_shny_kngk = value
                Me.SendPropertyChanged("Eigy_shny_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same Money mapping as the amount before it. The column name matches the property name apart
    ''' from capitalisation, and LINQ queries that use the property are translated to this column
    ''' name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="eigy_shtk_kngk", Storage:="_Eigy_shtk_kngk", DbType:="Money")>  _
    Public Property Eigy_shtk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Eigy_shtk_kngk
        End Get
        Set
            ' Setting 0 here when the field holds Nothing counts as a change. Setting Nothing when
            ' it already holds Nothing does not.
            If (Me._Eigy_shtk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Eigy_shtk_kngk = value
                Me.SendPropertyChanged("Eigy_shtk_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The Name gives the SQL column and Storage gives the field, so renaming this property needs
    ''' only the matching SendPropertyChanged literal changed, not the column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ngy_shmk", Storage:="_Ngy_shmk", DbType:="NVarChar(10)")>  _
    Public Property Ngy_shmk() As String
        Get
            Return Me._Ngy_shmk
        End Get
        Set
            ' An empty string and Nothing compare unequal here, so clearing a control to "" over a
            ' loaded NULL marks the row changed and sends "" to the database.
            If (String.Equals(Me._Ngy_shmk, value) = false) Then
                Me.SendPropertyChanging
                Me._Ngy_shmk = value
                Me.SendPropertyChanged("Ngy_shmk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ngy_bsh_mei", Storage:="_Ngy_bsh_mei", DbType:="NVarChar(48)")>  _
    Public Property Ngy_bsh_mei() As String
        Get
            Return Me._Ngy_bsh_mei
        End Get
        Set
            If (String.Equals(Me._Ngy_bsh_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Ngy_bsh_mei = value
                Me.SendPropertyChanged("Ngy_bsh_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Amounts in the ngy_ group follow the same Money rules as those in eigy_. Nothing here checks
    ''' their sign, so negative amounts are stored as given.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ngy_shny_kngk", Storage:="_Ngy_shny_kngk", DbType:="Money")>  _
    Public Property Ngy_shny_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ngy_shny_kngk
        End Get
        Set
            ' Comparison is by numeric value only: 1500.5 and 1500.50 are equal and raise no
            ' events, and the stored Decimal keeps the scale it had before.
            If (Me._Ngy_shny_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ngy_shny_kngk = value
                Me.SendPropertyChanged("Ngy_shny_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ngy_shtk_kngk", Storage:="_Ngy_shtk_kngk", DbType:="Money")>  _
    Public Property Ngy_shtk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ngy_shtk_kngk
        End Get
        Set
            If (Me._Ngy_shtk_kngk.Equals(value) = false) Then
                ' PropertyChanging fires before the assignment so the tracker sees the value as
                ' loaded. Without the event, the assignment alone is invisible to change tracking.
                Me.SendPropertyChanging
                Me._Ngy_shtk_kngk = value
                Me.SendPropertyChanged("Ngy_shtk_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsn_shmk", Storage:="_Fdsn_shmk", DbType:="NVarChar(10)")>  _
    Public Property Fdsn_shmk() As String
        Get
            Return Me._Fdsn_shmk
        End Get
        Set
            ' The code for the fdsn_ group uses the same ordinal comparison as the other code
            ' setters, so "a1" and "A1" count as different codes.
            If (String.Equals(Me._Fdsn_shmk, value) = false) Then
                Me.SendPropertyChanging
                Me._Fdsn_shmk = value
                Me.SendPropertyChanged("Fdsn_shmk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsn_bsh_mei", Storage:="_Fdsn_bsh_mei", DbType:="NVarChar(48)")>  _
    Public Property Fdsn_bsh_mei() As String
        Get
            Return Me._Fdsn_bsh_mei
        End Get
        Set
            If (String.Equals(Me._Fdsn_bsh_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Fdsn_bsh_mei = value
                Me.SendPropertyChanged("Fdsn_bsh_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' First amount of the fdsn_ group. Like the rest, it is stored exactly as assigned and not
    ''' rounded here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsn_shny_kngk", Storage:="_Fdsn_shny_kngk", DbType:="Money")>  _
    Public Property Fdsn_shny_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fdsn_shny_kngk
        End Get
        Set
            If (Me._Fdsn_shny_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Fdsn_shny_kngk = value
                Me.SendPropertyChanged("Fdsn_shny_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Paired with Fdsn_shtk_kdn_kngk. Setting one raises events only for its own name, so a
    ''' listener that shows a total of the pair must listen for both property names.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsn_shtk_jdn_kngk", Storage:="_Fdsn_shtk_jdn_kngk", DbType:="Money")>  _
    Public Property Fdsn_shtk_jdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fdsn_shtk_jdn_kngk
        End Get
        Set
            If (Me._Fdsn_shtk_jdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Fdsn_shtk_jdn_kngk = value
                Me.SendPropertyChanged("Fdsn_shtk_jdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Second half of the fdsn_ shtk pair. Its setter does not touch Fdsn_shtk_jdn_kngk.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsn_shtk_kdn_kngk", Storage:="_Fdsn_shtk_kdn_kngk", DbType:="Money")>  _
    Public Property Fdsn_shtk_kdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fdsn_shtk_kdn_kngk
        End Get
        Set
            ' Like the other amount setters: Nothing differs from every number, and equal numbers
            ' raise nothing.
            If (Me._Fdsn_shtk_kdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Fdsn_shtk_kdn_kngk = value
                Me.SendPropertyChanged("Fdsn_shtk_kdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' TinyInt maps to Byte, so the type itself limits values to 0 through 255. Nothing is a
    ''' separate state from 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="eigy_shny_kbn", Storage:="_Eigy_shny_kbn", DbType:="TinyInt")>  _
    Public Property Eigy_shny_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Eigy_shny_kbn
        End Get
        Set
            ' Same comparison rule as the Decimal setters: Nothing differs from 0, and equal
            ' values raise no events.
            If (Me._Eigy_shny_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Eigy_shny_kbn = value
                Me.SendPropertyChanged("Eigy_shny_kbn")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same TinyInt mapping as Eigy_shny_kbn. A value above 255 cannot reach this property, because
    ''' converting it to Byte fails in the caller first.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ngy_shny_kbn", Storage:="_Ngy_shny_kbn", DbType:="TinyInt")>  _
    Public Property Ngy_shny_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Ngy_shny_kbn
        End Get
        Set
            If (Me._Ngy_shny_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ngy_shny_kbn = value
                Me.SendPropertyChanged("Ngy_shny_kbn")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Last of the three adjacent _shny_kbn properties. Each is set on its own, and none is kept in
    ''' step with its group's amounts.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsn_shny_kbn", Storage:="_Fdsn_shny_kbn", DbType:="TinyInt")>  _
    Public Property Fdsn_shny_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Fdsn_shny_kbn
        End Get
        Set
            If (Me._Fdsn_shny_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Fdsn_shny_kbn = value
                Me.SendPropertyChanged("Fdsn_shny_kbn")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same TinyInt mapping as the _shny_kbn members above, with Nothing as a third state beside
    ''' any stored number.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="previous_honnen_kichou_kbn", Storage:="_Previous_honnen_kichou_kbn", DbType:="TinyInt")>  _
    Public Property Previous_honnen_kichou_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Previous_honnen_kichou_kbn
        End Get
        Set
            ' Changing from 1 to Nothing raises both events and sends NULL on submit. Assigning
            ' the same byte again raises nothing.
            If (Me._Previous_honnen_kichou_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Previous_honnen_kichou_kbn = value
                Me.SendPropertyChanged("Previous_honnen_kichou_kbn")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Code for the rsh_ group: up to 10 characters, nullable, with no format check here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="rsh_shmk", Storage:="_Rsh_shmk", DbType:="NVarChar(10)")>  _
    Public Property Rsh_shmk() As String
        Get
            Return Me._Rsh_shmk
        End Get
        Set
            If (String.Equals(Me._Rsh_shmk, value) = false) Then
                Me.SendPropertyChanging
                Me._Rsh_shmk = value
                Me.SendPropertyChanged("Rsh_shmk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Name for the rsh_ group, 48 characters at most in the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="rsh_bsh_mei", Storage:="_Rsh_bsh_mei", DbType:="NVarChar(48)")>  _
    Public Property Rsh_bsh_mei() As String
        Get
            Return Me._Rsh_bsh_mei
        End Get
        Set
            If (String.Equals(Me._Rsh_bsh_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Rsh_bsh_mei = value
                Me.SendPropertyChanged("Rsh_bsh_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' rsh_ shny amount, mapped to Money with NULL allowed.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="rsh_shny_kngk", Storage:="_Rsh_shny_kngk", DbType:="Money")>  _
    Public Property Rsh_shny_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Rsh_shny_kngk
        End Get
        Set
            If (Me._Rsh_shny_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Rsh_shny_kngk = value
                Me.SendPropertyChanged("Rsh_shny_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' rsh_ shtk amount. Its setter changes only this field, whatever the other rsh_ members hold.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="rsh_shtk_kngk", Storage:="_Rsh_shtk_kngk", DbType:="Money")>  _
    Public Property Rsh_shtk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Rsh_shtk_kngk
        End Get
        Set
            If (Me._Rsh_shtk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Rsh_shtk_kngk = value
                Me.SendPropertyChanged("Rsh_shtk_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' hito_ code, mapped like the other code columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hito_shmk", Storage:="_Hito_shmk", DbType:="NVarChar(10)")>  _
    Public Property Hito_shmk() As String
        Get
            Return Me._Hito_shmk
        End Get
        Set
            If (String.Equals(Me._Hito_shmk, value) = false) Then
                Me.SendPropertyChanging
                Me._Hito_shmk = value
                Me.SendPropertyChanged("Hito_shmk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' hito_ name. A value longer than 48 characters is kept in memory until submit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hito_bsh_mei", Storage:="_Hito_bsh_mei", DbType:="NVarChar(48)")>  _
    Public Property Hito_bsh_mei() As String
        Get
            Return Me._Hito_bsh_mei
        End Get
        Set
            If (String.Equals(Me._Hito_bsh_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Hito_bsh_mei = value
                Me.SendPropertyChanged("Hito_bsh_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' hito_ shny amount. Nothing means the column is NULL, not zero.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hito_shny_kngk", Storage:="_Hito_shny_kngk", DbType:="Money")>  _
    Public Property Hito_shny_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Hito_shny_kngk
        End Get
        Set
            If (Me._Hito_shny_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Hito_shny_kngk = value
                Me.SendPropertyChanged("Hito_shny_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No amount in a group is derived from the others here; each is stored exactly as assigned.
    ''' The same holds for the tnk_, chk_ and ichj_ groups with their extra amounts.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hito_hitskh_kngk", Storage:="_Hito_hitskh_kngk", DbType:="Money")>  _
    Public Property Hito_hitskh_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Hito_hitskh_kngk
        End Get
        Set
            If (Me._Hito_hitskh_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Hito_hitskh_kngk = value
                Me.SendPropertyChanged("Hito_hitskh_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' hito_ shtk amount. It follows Hito_hitskh_kngk in the class but is set on its own.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hito_shtk_kngk", Storage:="_Hito_shtk_kngk", DbType:="Money")>  _
    Public Property Hito_shtk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Hito_shtk_kngk
        End Get
        Set
            If (Me._Hito_shtk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Hito_shtk_kngk = value
                Me.SendPropertyChanged("Hito_shtk_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' kyy_ code, with the same mapping as the other group codes.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kyy_shmk", Storage:="_Kyy_shmk", DbType:="NVarChar(10)")>  _
    Public Property Kyy_shmk() As String
        Get
            Return Me._Kyy_shmk
        End Get
        Set
            If (String.Equals(Me._Kyy_shmk, value) = false) Then
                Me.SendPropertyChanging
                Me._Kyy_shmk = value
                Me.SendPropertyChanged("Kyy_shmk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' kyy_ name, NVarChar(48).
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kyy_bsh_mei", Storage:="_Kyy_bsh_mei", DbType:="NVarChar(48)")>  _
    Public Property Kyy_bsh_mei() As String
        Get
            Return Me._Kyy_bsh_mei
        End Get
        Set
            If (String.Equals(Me._Kyy_bsh_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Kyy_bsh_mei = value
                Me.SendPropertyChanged("Kyy_bsh_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' kyy_ shny amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kyy_shny_kngk", Storage:="_Kyy_shny_kngk", DbType:="Money")>  _
    Public Property Kyy_shny_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kyy_shny_kngk
        End Get
        Set
            If (Me._Kyy_shny_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kyy_shny_kngk = value
                Me.SendPropertyChanged("Kyy_shny_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' kyy_ shtk amount. Note that Kyy_shtk_kbn, despite the similar name, is a text code, not an
    ''' amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kyy_shtk_kngk", Storage:="_Kyy_shtk_kngk", DbType:="Money")>  _
    Public Property Kyy_shtk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kyy_shtk_kngk
        End Get
        Set
            If (Me._Kyy_shtk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kyy_shtk_kngk = value
                Me.SendPropertyChanged("Kyy_shtk_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A Bit column mapped as Nullable(Of Boolean) has three states. A VB If treats Nothing the
    ''' same as False, so check HasValue where the difference matters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kyy_tkti_shsyts_kj_flg", Storage:="_Kyy_tkti_shsyts_kj_flg", DbType:="Bit")>  _
    Public Property Kyy_tkti_shsyts_kj_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Kyy_tkti_shsyts_kj_flg
        End Get
        Set
            ' Nullable(Of Boolean).Equals treats Nothing as different from both True and False.
            ' Clearing a loaded False to Nothing therefore marks the row changed and writes NULL.
            If (Me._Kyy_tkti_shsyts_kj_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kyy_tkti_shsyts_kj_flg = value
                Me.SendPropertyChanged("Kyy_tkti_shsyts_kj_flg")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NChar(3) is fixed length, so the database pads shorter values with spaces and "A" comes back
    ''' as "A  ". A reloaded value then differs from an unpadded literal under the ordinal
    ''' String.Equals used here. Assigning "A" over a loaded "A  " raises both events and marks the
    ''' row changed.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kyy_shtk_kbn", Storage:="_Kyy_shtk_kbn", DbType:="NChar(3)")>  _
    Public Property Kyy_shtk_kbn() As String
        Get
            Return Me._Kyy_shtk_kbn
        End Get
        Set
            ' The comparison sees trailing spaces, so "AB " and "AB" differ. Trimming before
            ' assignment does not prevent a change when the stored value came back padded.
            If (String.Equals(Me._Kyy_shtk_kbn, value) = false) Then
                Me.SendPropertyChanging
                Me._Kyy_shtk_kbn = value
                Me.SendPropertyChanged("Kyy_shtk_kbn")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Money amount without a group prefix, set independently of the kyy_ amounts before it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shtk_kngk_chsi_kojo_kngk", Storage:="_Shtk_kngk_chsi_kojo_kngk", DbType:="Money")>  _
    Public Property Shtk_kngk_chsi_kojo_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shtk_kngk_chsi_kojo_kngk
        End Get
        Set
            If (Me._Shtk_kngk_chsi_kojo_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shtk_kngk_chsi_kojo_kngk = value
                Me.SendPropertyChanged("Shtk_kngk_chsi_kojo_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Another unprefixed Money amount. Nothing here derives it from other columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tkti_sshts_gk_kngk", Storage:="_Tkti_sshts_gk_kngk", DbType:="Money")>  _
    Public Property Tkti_sshts_gk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tkti_sshts_gk_kngk
        End Get
        Set
            If (Me._Tkti_sshts_gk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tkti_sshts_gk_kngk = value
                Me.SendPropertyChanged("Tkti_sshts_gk_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ktknnkn_ code, up to 10 characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ktknnkn_shmk", Storage:="_Ktknnkn_shmk", DbType:="NVarChar(10)")>  _
    Public Property Ktknnkn_shmk() As String
        Get
            Return Me._Ktknnkn_shmk
        End Get
        Set
            If (String.Equals(Me._Ktknnkn_shmk, value) = false) Then
                Me.SendPropertyChanging
                Me._Ktknnkn_shmk = value
                Me.SendPropertyChanged("Ktknnkn_shmk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ktknnkn_ name, up to 48 characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ktknnkn_bsh_mei", Storage:="_Ktknnkn_bsh_mei", DbType:="NVarChar(48)")>  _
    Public Property Ktknnkn_bsh_mei() As String
        Get
            Return Me._Ktknnkn_bsh_mei
        End Get
        Set
            If (String.Equals(Me._Ktknnkn_bsh_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Ktknnkn_bsh_mei = value
                Me.SendPropertyChanged("Ktknnkn_bsh_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ktknnkn_ shny amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ktknnkn_shny_kngk", Storage:="_Ktknnkn_shny_kngk", DbType:="Money")>  _
    Public Property Ktknnkn_shny_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ktknnkn_shny_kngk
        End Get
        Set
            If (Me._Ktknnkn_shny_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ktknnkn_shny_kngk = value
                Me.SendPropertyChanged("Ktknnkn_shny_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ktknnkn_ shtk amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ktknnkn_shtk_kngk", Storage:="_Ktknnkn_shtk_kngk", DbType:="Money")>  _
    Public Property Ktknnkn_shtk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ktknnkn_shtk_kngk
        End Get
        Set
            If (Me._Ktknnkn_shtk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ktknnkn_shtk_kngk = value
                Me.SendPropertyChanged("Ktknnkn_shtk_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' gyum_ code.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gyum_shmk", Storage:="_Gyum_shmk", DbType:="NVarChar(10)")>  _
    Public Property Gyum_shmk() As String
        Get
            Return Me._Gyum_shmk
        End Get
        Set
            If (String.Equals(Me._Gyum_shmk, value) = false) Then
                Me.SendPropertyChanging
                Me._Gyum_shmk = value
                Me.SendPropertyChanged("Gyum_shmk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' gyum_ name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gyum_bsh_mei", Storage:="_Gyum_bsh_mei", DbType:="NVarChar(48)")>  _
    Public Property Gyum_bsh_mei() As String
        Get
            Return Me._Gyum_bsh_mei
        End Get
        Set
            If (String.Equals(Me._Gyum_bsh_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Gyum_bsh_mei = value
                Me.SendPropertyChanged("Gyum_bsh_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' gyum_ shny amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gyum_shny_kngk", Storage:="_Gyum_shny_kngk", DbType:="Money")>  _
    Public Property Gyum_shny_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gyum_shny_kngk
        End Get
        Set
            If (Me._Gyum_shny_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gyum_shny_kngk = value
                Me.SendPropertyChanged("Gyum_shny_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' gyum_ hitskh amount, matching the extra amount in the hito_ group.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gyum_hitskh_kngk", Storage:="_Gyum_hitskh_kngk", DbType:="Money")>  _
    Public Property Gyum_hitskh_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gyum_hitskh_kngk
        End Get
        Set
            If (Me._Gyum_hitskh_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gyum_hitskh_kngk = value
                Me.SendPropertyChanged("Gyum_hitskh_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' gyum_ shtk amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gyum_shtk_kngk", Storage:="_Gyum_shtk_kngk", DbType:="Money")>  _
    Public Property Gyum_shtk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gyum_shtk_kngk
        End Get
        Set
            If (Me._Gyum_shtk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gyum_shtk_kngk = value
                Me.SendPropertyChanged("Gyum_shtk_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' othe_ code.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="othe_shmk", Storage:="_Othe_shmk", DbType:="NVarChar(10)")>  _
    Public Property Othe_shmk() As String
        Get
            Return Me._Othe_shmk
        End Get
        Set
            If (String.Equals(Me._Othe_shmk, value) = false) Then
                Me.SendPropertyChanging
                Me._Othe_shmk = value
                Me.SendPropertyChanged("Othe_shmk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' othe_ name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="othe_bsh_mei", Storage:="_Othe_bsh_mei", DbType:="NVarChar(48)")>  _
    Public Property Othe_bsh_mei() As String
        Get
            Return Me._Othe_bsh_mei
        End Get
        Set
            If (String.Equals(Me._Othe_bsh_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Othe_bsh_mei = value
                Me.SendPropertyChanged("Othe_bsh_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' othe_ shny amount. Othe_shny_kbn follows it directly instead of being grouped with the other
    ''' kbn properties.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="othe_shny_kngk", Storage:="_Othe_shny_kngk", DbType:="Money")>  _
    Public Property Othe_shny_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Othe_shny_kngk
        End Get
        Set
            If (Me._Othe_shny_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Othe_shny_kngk = value
                Me.SendPropertyChanged("Othe_shny_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' TinyInt classifier kept inside the othe_ group. It behaves like the other _shny_kbn
    ''' properties: Byte range, with Nothing as NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="othe_shny_kbn", Storage:="_Othe_shny_kbn", DbType:="TinyInt")>  _
    Public Property Othe_shny_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Othe_shny_kbn
        End Get
        Set
            If (Me._Othe_shny_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Othe_shny_kbn = value
                Me.SendPropertyChanged("Othe_shny_kbn")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' othe_ hitskh amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="othe_hitskh_kngk", Storage:="_Othe_hitskh_kngk", DbType:="Money")>  _
    Public Property Othe_hitskh_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Othe_hitskh_kngk
        End Get
        Set
            If (Me._Othe_hitskh_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Othe_hitskh_kngk = value
                Me.SendPropertyChanged("Othe_hitskh_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' othe_ shtk amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="othe_shtk_kngk", Storage:="_Othe_shtk_kngk", DbType:="Money")>  _
    Public Property Othe_shtk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Othe_shtk_kngk
        End Get
        Set
            If (Me._Othe_shtk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Othe_shtk_kngk = value
                Me.SendPropertyChanged("Othe_shtk_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Unprefixed shtk amount between the othe_ and tnk_ groups.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="zts_shtk_kngk", Storage:="_Zts_shtk_kngk", DbType:="Money")>  _
    Public Property Zts_shtk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Zts_shtk_kngk
        End Get
        Set
            If (Me._Zts_shtk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Zts_shtk_kngk = value
                Me.SendPropertyChanged("Zts_shtk_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' tnk_ code.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tnk_shmk", Storage:="_Tnk_shmk", DbType:="NVarChar(10)")>  _
    Public Property Tnk_shmk() As String
        Get
            Return Me._Tnk_shmk
        End Get
        Set
            If (String.Equals(Me._Tnk_shmk, value) = false) Then
                Me.SendPropertyChanging
                Me._Tnk_shmk = value
                Me.SendPropertyChanged("Tnk_shmk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' tnk_ name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tnk_bsh_mei", Storage:="_Tnk_bsh_mei", DbType:="NVarChar(48)")>  _
    Public Property Tnk_bsh_mei() As String
        Get
            Return Me._Tnk_bsh_mei
        End Get
        Set
            If (String.Equals(Me._Tnk_bsh_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Tnk_bsh_mei = value
                Me.SendPropertyChanged("Tnk_bsh_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' tnk_ shny amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tnk_shny_kngk", Storage:="_Tnk_shny_kngk", DbType:="Money")>  _
    Public Property Tnk_shny_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tnk_shny_kngk
        End Get
        Set
            If (Me._Tnk_shny_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tnk_shny_kngk = value
                Me.SendPropertyChanged("Tnk_shny_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' tnk_ hitskh amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tnk_hitskh_kngk", Storage:="_Tnk_hitskh_kngk", DbType:="Money")>  _
    Public Property Tnk_hitskh_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tnk_hitskh_kngk
        End Get
        Set
            If (Me._Tnk_hitskh_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tnk_hitskh_kngk = value
                Me.SendPropertyChanged("Tnk_hitskh_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' tnk_ shtk jdn amount. It has a kdn counterpart, and the sshk amounts form a pair of the same
    ''' kind.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tnk_shtk_jdn_kngk", Storage:="_Tnk_shtk_jdn_kngk", DbType:="Money")>  _
    Public Property Tnk_shtk_jdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tnk_shtk_jdn_kngk
        End Get
        Set
            If (Me._Tnk_shtk_jdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tnk_shtk_jdn_kngk = value
                Me.SendPropertyChanged("Tnk_shtk_jdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' tnk_ shtk kdn amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tnk_shtk_kdn_kngk", Storage:="_Tnk_shtk_kdn_kngk", DbType:="Money")>  _
    Public Property Tnk_shtk_kdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tnk_shtk_kdn_kngk
        End Get
        Set
            If (Me._Tnk_shtk_kdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tnk_shtk_kdn_kngk = value
                Me.SendPropertyChanged("Tnk_shtk_kdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' tnk_ sshk jdn amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tnk_sshk_jdn_kngk", Storage:="_Tnk_sshk_jdn_kngk", DbType:="Money")>  _
    Public Property Tnk_sshk_jdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tnk_sshk_jdn_kngk
        End Get
        Set
            If (Me._Tnk_sshk_jdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tnk_sshk_jdn_kngk = value
                Me.SendPropertyChanged("Tnk_sshk_jdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' tnk_ sshk kdn amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tnk_sshk_kdn_kngk", Storage:="_Tnk_sshk_kdn_kngk", DbType:="Money")>  _
    Public Property Tnk_sshk_kdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tnk_sshk_kdn_kngk
        End Get
        Set
            If (Me._Tnk_sshk_kdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tnk_sshk_kdn_kngk = value
                Me.SendPropertyChanged("Tnk_sshk_kdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' tnk_ tkbts_koj amount, the last member of the tnk_ group.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tnk_tkbts_koj_kngk", Storage:="_Tnk_tkbts_koj_kngk", DbType:="Money")>  _
    Public Property Tnk_tkbts_koj_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tnk_tkbts_koj_kngk
        End Get
        Set
            If (Me._Tnk_tkbts_koj_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tnk_tkbts_koj_kngk = value
                Me.SendPropertyChanged("Tnk_tkbts_koj_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' chk_ code. The chk_ group repeats the tnk_ layout member for member.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_shmk", Storage:="_Chk_shmk", DbType:="NVarChar(10)")>  _
    Public Property Chk_shmk() As String
        Get
            Return Me._Chk_shmk
        End Get
        Set
            If (String.Equals(Me._Chk_shmk, value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_shmk = value
                Me.SendPropertyChanged("Chk_shmk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' chk_ name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_bsh_mei", Storage:="_Chk_bsh_mei", DbType:="NVarChar(48)")>  _
    Public Property Chk_bsh_mei() As String
        Get
            Return Me._Chk_bsh_mei
        End Get
        Set
            If (String.Equals(Me._Chk_bsh_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_bsh_mei = value
                Me.SendPropertyChanged("Chk_bsh_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' chk_ shny amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_shny_kngk", Storage:="_Chk_shny_kngk", DbType:="Money")>  _
    Public Property Chk_shny_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_shny_kngk
        End Get
        Set
            If (Me._Chk_shny_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_shny_kngk = value
                Me.SendPropertyChanged("Chk_shny_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' chk_ hitskh amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_hitskh_kngk", Storage:="_Chk_hitskh_kngk", DbType:="Money")>  _
    Public Property Chk_hitskh_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_hitskh_kngk
        End Get
        Set
            If (Me._Chk_hitskh_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_hitskh_kngk = value
                Me.SendPropertyChanged("Chk_hitskh_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' chk_ shtk jdn amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_shtk_jdn_kngk", Storage:="_Chk_shtk_jdn_kngk", DbType:="Money")>  _
    Public Property Chk_shtk_jdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_shtk_jdn_kngk
        End Get
        Set
            If (Me._Chk_shtk_jdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_shtk_jdn_kngk = value
                Me.SendPropertyChanged("Chk_shtk_jdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' chk_ shtk kdn amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_shtk_kdn_kngk", Storage:="_Chk_shtk_kdn_kngk", DbType:="Money")>  _
    Public Property Chk_shtk_kdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_shtk_kdn_kngk
        End Get
        Set
            If (Me._Chk_shtk_kdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_shtk_kdn_kngk = value
                Me.SendPropertyChanged("Chk_shtk_kdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' chk_ sshk jdn amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_sshk_jdn_kngk", Storage:="_Chk_sshk_jdn_kngk", DbType:="Money")>  _
    Public Property Chk_sshk_jdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_sshk_jdn_kngk
        End Get
        Set
            If (Me._Chk_sshk_jdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_sshk_jdn_kngk = value
                Me.SendPropertyChanged("Chk_sshk_jdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' chk_ sshk kdn amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_sshk_kdn_kngk", Storage:="_Chk_sshk_kdn_kngk", DbType:="Money")>  _
    Public Property Chk_sshk_kdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_sshk_kdn_kngk
        End Get
        Set
            If (Me._Chk_sshk_kdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_sshk_kdn_kngk = value
                Me.SendPropertyChanged("Chk_sshk_kdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' chk_ tkbts_koj amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_tkbts_koj_kngk", Storage:="_Chk_tkbts_koj_kngk", DbType:="Money")>  _
    Public Property Chk_tkbts_koj_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_tkbts_koj_kngk
        End Get
        Set
            If (Me._Chk_tkbts_koj_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_tkbts_koj_kngk = value
                Me.SendPropertyChanged("Chk_tkbts_koj_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ichj_ code.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ichj_shmk", Storage:="_Ichj_shmk", DbType:="NVarChar(10)")>  _
    Public Property Ichj_shmk() As String
        Get
            Return Me._Ichj_shmk
        End Get
        Set
            If (String.Equals(Me._Ichj_shmk, value) = false) Then
                Me.SendPropertyChanging
                Me._Ichj_shmk = value
                Me.SendPropertyChanged("Ichj_shmk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ichj_ name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ichj_bsh_mei", Storage:="_Ichj_bsh_mei", DbType:="NVarChar(48)")>  _
    Public Property Ichj_bsh_mei() As String
        Get
            Return Me._Ichj_bsh_mei
        End Get
        Set
            If (String.Equals(Me._Ichj_bsh_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Ichj_bsh_mei = value
                Me.SendPropertyChanged("Ichj_bsh_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ichj_ shny amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ichj_shny_kngk", Storage:="_Ichj_shny_kngk", DbType:="Money")>  _
    Public Property Ichj_shny_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ichj_shny_kngk
        End Get
        Set
            If (Me._Ichj_shny_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ichj_shny_kngk = value
                Me.SendPropertyChanged("Ichj_shny_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ichj_ hitskh amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ichj_hitskh_kngk", Storage:="_Ichj_hitskh_kngk", DbType:="Money")>  _
    Public Property Ichj_hitskh_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ichj_hitskh_kngk
        End Get
        Set
            If (Me._Ichj_hitskh_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ichj_hitskh_kngk = value
                Me.SendPropertyChanged("Ichj_hitskh_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' First of the three ichj_ shtk amounts: jdn, kdn and chdn.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ichj_shtk_jdn_kngk", Storage:="_Ichj_shtk_jdn_kngk", DbType:="Money")>  _
    Public Property Ichj_shtk_jdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ichj_shtk_jdn_kngk
        End Get
        Set
            If (Me._Ichj_shtk_jdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ichj_shtk_jdn_kngk = value
                Me.SendPropertyChanged("Ichj_shtk_jdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Second ichj_ shtk amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ichj_shtk_kdn_kngk", Storage:="_Ichj_shtk_kdn_kngk", DbType:="Money")>  _
    Public Property Ichj_shtk_kdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ichj_shtk_kdn_kngk
        End Get
        Set
            If (Me._Ichj_shtk_kdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ichj_shtk_kdn_kngk = value
                Me.SendPropertyChanged("Ichj_shtk_kdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Third ichj_ shtk amount. No other group has a chdn column, so code shared with tnk_ or chk_
    ''' must handle it separately.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ichj_shtk_chdn_kngk", Storage:="_Ichj_shtk_chdn_kngk", DbType:="Money")>  _
    Public Property Ichj_shtk_chdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ichj_shtk_chdn_kngk
        End Get
        Set
            If (Me._Ichj_shtk_chdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ichj_shtk_chdn_kngk = value
                Me.SendPropertyChanged("Ichj_shtk_chdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ichj_ sshk amount, one column where tnk_ and chk_ each have a jdn/kdn pair.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ichj_sshk_kngk", Storage:="_Ichj_sshk_kngk", DbType:="Money")>  _
    Public Property Ichj_sshk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ichj_sshk_kngk
        End Get
        Set
            If (Me._Ichj_sshk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ichj_sshk_kngk = value
                Me.SendPropertyChanged("Ichj_sshk_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ichj_ tkbts_koj amount, the last member of the ichj_ group.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ichj_tkbts_koj_kngk", Storage:="_Ichj_tkbts_koj_kngk", DbType:="Money")>  _
    Public Property Ichj_tkbts_koj_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ichj_tkbts_koj_kngk
        End Get
        Set
            If (Me._Ichj_tkbts_koj_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ichj_tkbts_koj_kngk = value
                Me.SendPropertyChanged("Ichj_tkbts_koj_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This is a stored column, not a computed one. No setter in this class updates Gk_kngk,
    ''' Gk_shtk_kngk or any other amount when a category amount changes. Code that changes the parts
    ''' must set these too, or the row is saved with totals that no longer match.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_kngk", Storage:="_Gk_kngk", DbType:="Money")>  _
    Public Property Gk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gk_kngk
        End Get
        Set
            If (Me._Gk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_kngk = value
                Me.SendPropertyChanged("Gk_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Money column without a group prefix. Like Gk_kngk, it is stored as assigned and not computed
    ''' here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="krks_snsts_knfk", Storage:="_Krks_snsts_knfk", DbType:="Money")>  _
    Public Property Krks_snsts_knfk() As System.Nullable(Of Decimal)
        Get
            Return Me._Krks_snsts_knfk
        End Get
        Set
            If (Me._Krks_snsts_knfk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Krks_snsts_knfk = value
                Me.SendPropertyChanged("Krks_snsts_knfk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Another stored amount. It is not derived from the shtk amounts of the groups, so code that
    ''' changes them must set this too.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_shtk_kngk", Storage:="_Gk_shtk_kngk", DbType:="Money")>  _
    Public Property Gk_shtk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gk_shtk_kngk
        End Get
        Set
            If (Me._Gk_shtk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_shtk_kngk = value
                Me.SendPropertyChanged("Gk_shtk_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the optimistic-concurrency WHERE clause that
    ''' LINQ to SQL builds for updates and deletes. Every other column keeps the default and is
    ''' compared against its original value, so a concurrent change to any of them raises
    ''' ChangeConflictException on submit, while a concurrent change to this column alone goes
    ''' unnoticed. SQL datetime rounds fractions of a second to steps of about 3 ms and cannot hold
    ''' Date.MinValue. An unset non-null Date therefore fails when saved; use Nothing for no value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
    Public Property Sishksn_date() As System.Nullable(Of Date)
        Get
            Return Me._Sishksn_date
        End Get
        Set
            ' Date equality compares ticks only and ignores Kind, so a UTC value and a local value
            ' with the same ticks count as equal and raise no events.
            If (Me._Sishksn_date.Equals(value) = false) Then
                ' Because this column is left out of the update check, a change to it alone still
                ' raises both events. The tracker then sends it in the UPDATE's SET list but never
                ' in its WHERE.
                Me.SendPropertyChanging
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NVarChar(40) and nullable. Unlike Sishksn_date, this column is part of the concurrency
    ''' check.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>  _
    Public Property Sishksnusr_mei() As String
        Get
            ' Returns the stored text as loaded or assigned, with no trimming.
            Return Me._Sishksnusr_mei
        End Get
        Set
            ' Shared ordinal comparison, as in the other text setters. Nothing over Nothing raises
            ' no events.
            If (String.Equals(Me._Sishksnusr_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Both events are raised only from the two Send methods below. PropertyChanging fires before
    ''' the field changes, so its handlers read the old value; PropertyChanged fires after, so its
    ''' handlers read the new one. Handlers run synchronously inside the setter. If a
    ''' PropertyChanging handler throws, the field keeps its old value; if a PropertyChanged handler
    ''' throws, the new value is already stored.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    ''' <summary>
    ''' PropertyChanged is raised only by SendPropertyChanged, and only from setters whose value
    ''' actually changed.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Overridable: an override that does not raise PropertyChanging keeps the DataContext from
    ''' copying the original values before the change.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the delegate field VB generates for the event; it is Nothing
        ' while no handler is attached.
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            ' Passes the same shared empty-name argument for every property and instance.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Each call allocates a new PropertyChangedEventArgs carrying the caller's literal. Unlike
    ''' PropertyChanging, these listeners learn which property changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' The event arguments are created inside the If, so no PropertyChangedEventArgs is
        ' allocated while no handler is attached.
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            ' Handlers receive this instance as sender and the literal passed by the setter as
            ' PropertyName.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
