' Defines three LINQ to SQL entity classes. Each maps one table's columns to properties and
' reports every real value change through INotifyPropertyChanging and INotifyPropertyChanged. Each
' setter follows the same sequence: compare the incoming value with the stored field, raise
' PropertyChanging, assign, then raise PropertyChanged with the property's name. Because the
' column attributes name a Storage field, LINQ to SQL fills those fields directly when it loads
' rows, so loading raises no events. Only later assignments through the properties are tracked.
Namespace Common

#Region "T003_swkjr"

    ''' <summary>
    ''' TableAttribute has no Name, so LINQ to SQL maps this class to a table named after the class
    ''' itself. Swkjr_no, Swkjr_sub_no and Swk_kbn together form the composite primary key that
    ''' identifies a row.
    ''' </summary>
    <global.System.Data.Linq.Mapping.TableAttribute()>
    Public Class T003_swkjr
        Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' One args instance, whose property name is an empty string, is shared by every
        ''' PropertyChanging raise on every instance. A listener therefore learns only that
        ''' something is about to change, not which property, and no allocation happens per change.
        ''' </summary>
        Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

        Private _Swkjr_no As Integer

        Private _Swkjr_sub_no As Integer

        Private _Kwd_mei As String

        ''' <summary>
        ''' A Nullable(Of Byte) lets the TinyInt column hold NULL. Nothing and 0 are different
        ''' values here, and the setter treats them as different.
        ''' </summary>
        Private _Krkt_z_kbn As System.Nullable(Of Byte)

        Private _Krkt_kmk_cd As String

        Private _Krkt_hj_kmk_cd As String

        Private _Tky_mei As String

        Private _Kskt_kmk_cd As String

        Private _Kskt_hj_kmk_cd As String

        Private _Kskt_z_kbn As System.Nullable(Of Byte)

        Private _Fkg_kbn As System.Nullable(Of Byte)

        Private _Swk_kbn As Byte

        Private _Swkjr_cnt As System.Nullable(Of Integer)

        Private _Keikasoti_info As System.Nullable(Of Integer)

        Private _Sishksn_date As System.Nullable(Of Date)

        Private _Sishksnusr_mei As String

        ''' <summary>
        ''' The Storage name must match the private field exactly, because LINQ to SQL writes that
        ''' field by reflection when it materializes rows. Renaming the field without renaming the
        ''' Storage string breaks loading.
        ''' </summary>
        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="swkjr_no", Storage:="_Swkjr_no", DbType:="Int NOT NULL", IsPrimaryKey:=true)>
        Public Property Swkjr_no() As Integer
            Get
                Return Me._Swkjr_no
            End Get
            Set(ByVal value As Integer)
                ' This is a plain integer comparison, so assigning the current value again raises
                ' no events and does not mark the entity as modified.
                If ((Me._Swkjr_no = value) _
                            = false) Then
                    ' PropertyChanging must fire before the field is overwritten. The
                    ' DataContext's change tracker uses this notice to capture the original row
                    ' state, and if the order were swapped it would see only the new value.
                    Me.SendPropertyChanging
                    Me._Swkjr_no = value
                    ' The string passed here must equal the property name exactly. Bindings and
                    ' listeners match on it, and a typo would silently stop updates for this
                    ' property.
                    Me.SendPropertyChanged("Swkjr_no")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This is the second part of the composite key. LINQ to SQL does not allow identity
        ''' members of a tracked entity to change, so altering any key part on a loaded row is
        ''' rejected when changes are submitted.
        ''' </summary>
        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="swkjr_sub_no", Storage:="_Swkjr_sub_no", DbType:="Int NOT NULL", IsPrimaryKey:=true)>
        Public Property Swkjr_sub_no() As Integer
            Get
                Return Me._Swkjr_sub_no
            End Get
            Set(ByVal value As Integer)
                If ((Me._Swkjr_sub_no = value) _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Swkjr_sub_no = value
                    Me.SendPropertyChanged("Swkjr_sub_no")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The setter does not check length against NVarChar(7). A longer string is accepted in
        ''' memory and only fails when the database receives it at submit.
        ''' </summary>
        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kwd_mei", Storage:="_Kwd_mei", DbType:="NVarChar(7)")>
        Public Property Kwd_mei() As String
            Get
                Return Me._Kwd_mei
            End Get
            Set(ByVal value As String)
                ' The shared String.Equals is ordinal and accepts Nothing on either side. For
                ' example, changing Nothing to an empty string counts as a change and raises both
                ' events, while Nothing to Nothing raises none.
                If (String.Equals(Me._Kwd_mei, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kwd_mei = value
                    Me.SendPropertyChanged("Kwd_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The value is stored as nullable TinyInt, whose range 0–255 matches Byte, so any Byte
        ''' fits without conversion.
        ''' </summary>
        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="krkt_z_kbn", Storage:="_Krkt_z_kbn", DbType:="TinyInt")>
        Public Property Krkt_z_kbn() As System.Nullable(Of Byte)
            Get
                Return Me._Krkt_z_kbn
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                ' Nullable.Equals treats two Nothing values as equal and Nothing versus a value as
                ' unequal. Setting 0 over Nothing, for example, raises the change events.
                If (Me._Krkt_z_kbn.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Krkt_z_kbn = value
                    Me.SendPropertyChanged("Krkt_z_kbn")
                End If
            End Set
        End Property

        ''' <summary>
        ''' NChar(3) is fixed width, so SQL Server pads a shorter code with trailing spaces. A
        ''' loaded "1" comes back as "1  ", and assigning the unpadded "1" then compares unequal and
        ''' is tracked as a change.
        ''' </summary>
        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="krkt_kmk_cd", Storage:="_Krkt_kmk_cd", DbType:="NChar(3)")>
        Public Property Krkt_kmk_cd() As String
            Get
                Return Me._Krkt_kmk_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Krkt_kmk_cd, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Krkt_kmk_cd = value
                    Me.SendPropertyChanged("Krkt_kmk_cd")
                End If
            End Set
        End Property

        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="krkt_hj_kmk_cd", Storage:="_Krkt_hj_kmk_cd", DbType:="NChar(3)")>
        Public Property Krkt_hj_kmk_cd() As String
            Get
                Return Me._Krkt_hj_kmk_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Krkt_hj_kmk_cd, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Krkt_hj_kmk_cd = value
                    Me.SendPropertyChanged("Krkt_hj_kmk_cd")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This is the same NVarChar(28) width used for Tky_mei in T004_tkyjr. A value copied
        ''' between the two classes therefore fits both columns.
        ''' </summary>
        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tky_mei", Storage:="_Tky_mei", DbType:="NVarChar(28)")>
        Public Property Tky_mei() As String
            Get
                Return Me._Tky_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Tky_mei, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Tky_mei = value
                    Me.SendPropertyChanged("Tky_mei")
                End If
            End Set
        End Property

        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kskt_kmk_cd", Storage:="_Kskt_kmk_cd", DbType:="NChar(3)")>
        Public Property Kskt_kmk_cd() As String
            Get
                Return Me._Kskt_kmk_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kskt_kmk_cd, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kskt_kmk_cd = value
                    Me.SendPropertyChanged("Kskt_kmk_cd")
                End If
            End Set
        End Property

        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kskt_hj_kmk_cd", Storage:="_Kskt_hj_kmk_cd", DbType:="NChar(3)")>
        Public Property Kskt_hj_kmk_cd() As String
            Get
                Return Me._Kskt_hj_kmk_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kskt_hj_kmk_cd, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kskt_hj_kmk_cd = value
                    Me.SendPropertyChanged("Kskt_hj_kmk_cd")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This mirrors Krkt_z_kbn for the other side's nullable TinyInt, and uses the same
        ''' Nothing-versus-value comparison rule.
        ''' </summary>
        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kskt_z_kbn", Storage:="_Kskt_z_kbn", DbType:="TinyInt")>
        Public Property Kskt_z_kbn() As System.Nullable(Of Byte)
            Get
                Return Me._Kskt_z_kbn
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Kskt_z_kbn.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kskt_z_kbn = value
                    Me.SendPropertyChanged("Kskt_z_kbn")
                End If
            End Set
        End Property

        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fkg_kbn", Storage:="_Fkg_kbn", DbType:="TinyInt")>
        Public Property Fkg_kbn() As System.Nullable(Of Byte)
            Get
                Return Me._Fkg_kbn
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Fkg_kbn.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Fkg_kbn = value
                    Me.SendPropertyChanged("Fkg_kbn")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Swk_kbn is the third key part and is NOT NULL, so it is a plain Byte. A newly
        ''' constructed instance starts with 0 here until it is set.
        ''' </summary>
        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="swk_kbn", Storage:="_Swk_kbn", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)>
        Public Property Swk_kbn() As Byte
            Get
                Return Me._Swk_kbn
            End Get
            Set(ByVal value As Byte)
                ' The Byte comparison works like the integer keys. Reassigning the same value
                ' leaves the entity unmodified.
                If ((Me._Swk_kbn = value) _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Swk_kbn = value
                    Me.SendPropertyChanged("Swk_kbn")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This nullable Int column can be NULL, which is distinct from a count of 0 when the
        ''' setter compares values.
        ''' </summary>
        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="swkjr_cnt", Storage:="_Swkjr_cnt", DbType:="Int")>
        Public Property Swkjr_cnt() As System.Nullable(Of Integer)
            Get
                Return Me._Swkjr_cnt
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                If (Me._Swkjr_cnt.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Swkjr_cnt = value
                    Me.SendPropertyChanged("Swkjr_cnt")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Nothing and 0 compare unequal in this setter, so clearing the value to Nothing is
        ''' tracked as a change.
        ''' </summary>
        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="keikasoti_info", Storage:="_Keikasoti_info", DbType:="Int")>
        Public Property Keikasoti_info() As System.Nullable(Of Integer)
            Get
                Return Me._Keikasoti_info
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                If (Me._Keikasoti_info.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Keikasoti_info = value
                    Me.SendPropertyChanged("Keikasoti_info")
                End If
            End Set
        End Property

        ''' <summary>
        ''' UpdateCheck.Never leaves this column out of the optimistic-concurrency WHERE clause on
        ''' UPDATE and DELETE. A different value in the database for this column alone therefore
        ''' never causes a ChangeConflictException, while the other mapped columns keep the default
        ''' check.
        ''' </summary>
        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
        Public Property Sishksn_date() As System.Nullable(Of Date)
            Get
                Return Me._Sishksn_date
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                ' Date equality compares ticks. SQL DateTime stores time to roughly 1/300 of a
                ' second, so a value taken from the clock and later reloaded may differ slightly
                ' and count as a change.
                If (Me._Sishksn_date.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property

        ''' <summary>
        ''' NVarChar(40) limits the stored name length at the database, not in this setter.
        ''' </summary>
        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>
        Public Property Sishksnusr_mei() As String
            Get
                Return Me._Sishksnusr_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Sishksnusr_mei, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Sishksnusr_mei = value
                    Me.SendPropertyChanged("Sishksnusr_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' These are the two change events the DataContext subscribes to when it tracks this
        ''' instance. User interface bindings may also listen to them.
        ''' </summary>
        Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' This is Overridable, so a derived class can add work before a change. It should still
        ''' raise the base event, or change tracking loses the original values.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            ' PropertyChangingEvent is the hidden delegate field that VB generates behind the
            ' PropertyChanging event. It is Nothing when no handler is attached, and then nothing
            ' is raised.
            If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                        = true) Then
                ' The shared empty-name args are passed, so handlers must not rely on
                ' e.PropertyName to find out which column is changing.
                RaiseEvent PropertyChanging(Me, T003_swkjr.emptyChangingEventArgs)
            End If
        End Sub

        ''' <summary>
        ''' Unlike the changing path, this allocates new args on each call so that the property name
        ''' reaches the listeners.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
            ' Testing the generated PropertyChangedEvent field first skips building the args
            ' object when no handler is attached.
            If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                        = true) Then
                RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

#End Region

#Region "T004_tkyjr"

    ''' <summary>
    ''' This entity has a single-column primary key, Knr_no. Its text and code columns repeat the
    ''' widths used in T003_swkjr, but it has no TinyInt or count columns.
    ''' </summary>
    <global.System.Data.Linq.Mapping.TableAttribute()>
    Public Class T004_tkyjr
        Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' This is a separate shared empty-name args object for this class, with the same effect as
        ''' in T003_swkjr: PropertyChanging never names the property.
        ''' </summary>
        Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

        Private _Knr_no As Integer

        Private _Tky_mei As String

        Private _Krkt_kmk_cd As String

        Private _Krkt_hj_kmk_cd As String

        Private _Kskt_kmk_cd As String

        Private _Kskt_hj_kmk_cd As String

        Private _Sishksn_date As System.Nullable(Of Date)

        Private _Sishksnusr_mei As String

        ''' <summary>
        ''' Knr_no alone identifies a row, so this is the only property whose change after loading
        ''' breaks the entity's identity.
        ''' </summary>
        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="knr_no", Storage:="_Knr_no", DbType:="Int NOT NULL", IsPrimaryKey:=true)>
        Public Property Knr_no() As Integer
            Get
                Return Me._Knr_no
            End Get
            Set(ByVal value As Integer)
                ' An integer compare means reassigning an equal value is a no-op with no events
                ' raised.
                If ((Me._Knr_no = value) _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Knr_no = value
                    Me.SendPropertyChanged("Knr_no")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The setter does not enforce NVarChar(28). An oversized value only fails when changes are
        ''' submitted.
        ''' </summary>
        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tky_mei", Storage:="_Tky_mei", DbType:="NVarChar(28)")>
        Public Property Tky_mei() As String
            Get
                Return Me._Tky_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Tky_mei, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Tky_mei = value
                    Me.SendPropertyChanged("Tky_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The NChar(3) padding rule applies here too: a loaded code shorter than three characters
        ''' carries trailing spaces.
        ''' </summary>
        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="krkt_kmk_cd", Storage:="_Krkt_kmk_cd", DbType:="NChar(3)")>
        Public Property Krkt_kmk_cd() As String
            Get
                Return Me._Krkt_kmk_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Krkt_kmk_cd, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Krkt_kmk_cd = value
                    Me.SendPropertyChanged("Krkt_kmk_cd")
                End If
            End Set
        End Property

        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="krkt_hj_kmk_cd", Storage:="_Krkt_hj_kmk_cd", DbType:="NChar(3)")>
        Public Property Krkt_hj_kmk_cd() As String
            Get
                Return Me._Krkt_hj_kmk_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Krkt_hj_kmk_cd, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Krkt_hj_kmk_cd = value
                    Me.SendPropertyChanged("Krkt_hj_kmk_cd")
                End If
            End Set
        End Property

        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kskt_kmk_cd", Storage:="_Kskt_kmk_cd", DbType:="NChar(3)")>
        Public Property Kskt_kmk_cd() As String
            Get
                Return Me._Kskt_kmk_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kskt_kmk_cd, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kskt_kmk_cd = value
                    Me.SendPropertyChanged("Kskt_kmk_cd")
                End If
            End Set
        End Property

        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kskt_hj_kmk_cd", Storage:="_Kskt_hj_kmk_cd", DbType:="NChar(3)")>
        Public Property Kskt_hj_kmk_cd() As String
            Get
                Return Me._Kskt_hj_kmk_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kskt_hj_kmk_cd, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kskt_hj_kmk_cd = value
                    Me.SendPropertyChanged("Kskt_hj_kmk_cd")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Like the other entities, this date column is excluded from concurrency checks, so
        ''' concurrent updates to it alone never cause a conflict.
        ''' </summary>
        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
        Public Property Sishksn_date() As System.Nullable(Of Date)
            Get
                Return Me._Sishksn_date
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                ' Nothing compared with a date is unequal, so clearing a stored date raises both
                ' events.
                If (Me._Sishksn_date.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property

        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>
        Public Property Sishksnusr_mei() As String
            Get
                Return Me._Sishksnusr_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Sishksnusr_mei, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Sishksnusr_mei = value
                    Me.SendPropertyChanged("Sishksnusr_mei")
                End If
            End Set
        End Property

        Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' This follows the same changing-notification order as T003_swkjr. An override must still
        ''' raise the event before the field changes.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                        = true) Then
                RaiseEvent PropertyChanging(Me, T004_tkyjr.emptyChangingEventArgs)
            End If
        End Sub

        ''' <summary>
        ''' A new args object carries the property name, so a listener can refresh just that column.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
            If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                        = true) Then
                RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

#End Region

#Region "T005_mnnyryk"

    ''' <summary>
    ''' This entity's key has four columns: Trhk_br_no, Trhk_ny_no, Trhk_dtl_no and Gysh_menu_kbn.
    ''' Each numbered level is paired with an NVarChar(24) name column that is not part of the key.
    ''' </summary>
    <global.System.Data.Linq.Mapping.TableAttribute()>
    Public Class T005_mnnyryk
        Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' As in the other classes, this shared args instance gives every PropertyChanging raise
        ''' from this class an empty property name.
        ''' </summary>
        Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

        Private _Trhk_br_no As Integer

        Private _Trhk_br_mei As String

        Private _Trhk_ny_no As Integer

        Private _Trhk_ny_mei As String

        Private _Trhk_dtl_no As Integer

        Private _Trhk_dtl_mei As String

        Private _Krkt_kmk_cd As String

        Private _Kskt_kmk_cd As String

        ''' <summary>
        ''' This is a non-nullable Byte that defaults to 0 on a new instance. Because it is a key
        ''' part, two rows can share the same three numbers and differ only here.
        ''' </summary>
        Private _Gysh_menu_kbn As Byte

        Private _Keikasoti_info As System.Nullable(Of Integer)

        Private _Sishksn_date As System.Nullable(Of Date)

        Private _Sishksnusr_mei As String

        ''' <summary>
        ''' This is the first of the four key parts. Changing any of them on a tracked instance
        ''' changes its identity and is rejected at submit.
        ''' </summary>
        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="trhk_br_no", Storage:="_Trhk_br_no", DbType:="Int NOT NULL", IsPrimaryKey:=true)>
        Public Property Trhk_br_no() As Integer
            Get
                Return Me._Trhk_br_no
            End Get
            Set(ByVal value As Integer)
                If ((Me._Trhk_br_no = value) _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Trhk_br_no = value
                    Me.SendPropertyChanged("Trhk_br_no")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The NVarChar(24) length is not validated in the setter. A string longer than 24
        ''' characters fails only when written to the database.
        ''' </summary>
        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="trhk_br_mei", Storage:="_Trhk_br_mei", DbType:="NVarChar(24)")>
        Public Property Trhk_br_mei() As String
            Get
                Return Me._Trhk_br_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Trhk_br_mei, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Trhk_br_mei = value
                    Me.SendPropertyChanged("Trhk_br_mei")
                End If
            End Set
        End Property

        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="trhk_ny_no", Storage:="_Trhk_ny_no", DbType:="Int NOT NULL", IsPrimaryKey:=true)>
        Public Property Trhk_ny_no() As Integer
            Get
                Return Me._Trhk_ny_no
            End Get
            Set(ByVal value As Integer)
                ' An integer compare on this key part avoids redundant notifications when the same
                ' number is reassigned.
                If ((Me._Trhk_ny_no = value) _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Trhk_ny_no = value
                    Me.SendPropertyChanged("Trhk_ny_no")
                End If
            End Set
        End Property

        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="trhk_ny_mei", Storage:="_Trhk_ny_mei", DbType:="NVarChar(24)")>
        Public Property Trhk_ny_mei() As String
            Get
                Return Me._Trhk_ny_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Trhk_ny_mei, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Trhk_ny_mei = value
                    Me.SendPropertyChanged("Trhk_ny_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This is the third key part, an Int NOT NULL. A new instance starts at 0 until it is
        ''' assigned.
        ''' </summary>
        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="trhk_dtl_no", Storage:="_Trhk_dtl_no", DbType:="Int NOT NULL", IsPrimaryKey:=true)>
        Public Property Trhk_dtl_no() As Integer
            Get
                Return Me._Trhk_dtl_no
            End Get
            Set(ByVal value As Integer)
                If ((Me._Trhk_dtl_no = value) _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Trhk_dtl_no = value
                    Me.SendPropertyChanged("Trhk_dtl_no")
                End If
            End Set
        End Property

        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="trhk_dtl_mei", Storage:="_Trhk_dtl_mei", DbType:="NVarChar(24)")>
        Public Property Trhk_dtl_mei() As String
            Get
                Return Me._Trhk_dtl_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Trhk_dtl_mei, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Trhk_dtl_mei = value
                    Me.SendPropertyChanged("Trhk_dtl_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Unlike T003_swkjr and T004_tkyjr, this class maps only the two NChar(3) code columns,
        ''' with no companion hj code columns. Copying from those classes carries just these two
        ''' fields.
        ''' </summary>
        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="krkt_kmk_cd", Storage:="_Krkt_kmk_cd", DbType:="NChar(3)")>
        Public Property Krkt_kmk_cd() As String
            Get
                Return Me._Krkt_kmk_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Krkt_kmk_cd, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Krkt_kmk_cd = value
                    Me.SendPropertyChanged("Krkt_kmk_cd")
                End If
            End Set
        End Property

        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kskt_kmk_cd", Storage:="_Kskt_kmk_cd", DbType:="NChar(3)")>
        Public Property Kskt_kmk_cd() As String
            Get
                Return Me._Kskt_kmk_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kskt_kmk_cd, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kskt_kmk_cd = value
                    Me.SendPropertyChanged("Kskt_kmk_cd")
                End If
            End Set
        End Property

        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gysh_menu_kbn", Storage:="_Gysh_menu_kbn", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)>
        Public Property Gysh_menu_kbn() As Byte
            Get
                Return Me._Gysh_menu_kbn
            End Get
            Set(ByVal value As Byte)
                ' A Byte compare means reassigning the current key value raises nothing and leaves
                ' the entity unmodified.
                If ((Me._Gysh_menu_kbn = value) _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Gysh_menu_kbn = value
                    Me.SendPropertyChanged("Gysh_menu_kbn")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Nothing stands for a NULL column. Setting Nothing over a stored number raises both
        ''' change events.
        ''' </summary>
        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="keikasoti_info", Storage:="_Keikasoti_info", DbType:="Int")>
        Public Property Keikasoti_info() As System.Nullable(Of Integer)
            Get
                Return Me._Keikasoti_info
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                If (Me._Keikasoti_info.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Keikasoti_info = value
                    Me.SendPropertyChanged("Keikasoti_info")
                End If
            End Set
        End Property

        ''' <summary>
        ''' UpdateCheck.Never again keeps this timestamp out of the WHERE clause, so only the other
        ''' columns decide whether an update conflicts.
        ''' </summary>
        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
        Public Property Sishksn_date() As System.Nullable(Of Date)
            Get
                Return Me._Sishksn_date
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                If (Me._Sishksn_date.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property

        <global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>
        Public Property Sishksnusr_mei() As String
            Get
                Return Me._Sishksnusr_mei
            End Get
            Set(ByVal value As String)
                ' The shared String.Equals is null-safe, so a Nothing stored value does not throw
                ' when it is compared with the new one.
                If (String.Equals(Me._Sishksnusr_mei, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Sishksnusr_mei = value
                    Me.SendPropertyChanged("Sishksnusr_mei")
                End If
            End Set
        End Property

        Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Subscribers receive the shared empty-name args from this class's own static field, not a
        ''' per-call object.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                        = true) Then
                RaiseEvent PropertyChanging(Me, T005_mnnyryk.emptyChangingEventArgs)
            End If
        End Sub

        ''' <summary>
        ''' A fresh PropertyChangedEventArgs is created only when at least one handler is attached,
        ''' as the check below shows.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
            If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                        = true) Then
                RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

#End Region

End Namespace
