' Maps four database tables to LINQ to SQL entity classes, one class per table, with each column
' exposed as a property backed by the private field named in its Column attribute's Storage. Every
' setter follows the same sequence. It compares the incoming value with the field, and only if
' they differ does it raise PropertyChanging, write the field, then raise PropertyChanged with the
' property's name. A change-tracking listener therefore sees the entity before and after each real
' change, while assigning an equal value leaves it untouched. The classes share no state; each
' declares its own events, shared event-args instance and raise helpers.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
''' <summary>
''' T013_skkymnnyryk
''' </summary>
<Table()>
Public Class T013_skkymnnyryk
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' LINQ to SQL creates entities through a parameterless constructor when it materializes query
    ''' rows, so this one must stay public and take no arguments. Integer fields start at 0 and
    ''' String and Nullable fields at Nothing until values are assigned.
    ''' </summary>
    Sub New()
    End Sub

    ''' <summary>
    ''' Because Storage names this field, the mapper writes it directly when loading a row and
    ''' bypasses the setter, so loading raises no change events. Only code assigning the property
    ''' goes through the notifying setter.
    ''' </summary>
    Private _Trhk_br_no As Integer
    ''' <summary>
    ''' One of four IsPrimaryKey columns in this class. Together with Trhk_ny_no, Trhk_dtl_no and
    ''' Gysh_menu_kbn, it forms the composite key LINQ to SQL uses for identity and in the WHERE
    ''' clause of updates and deletes.
    ''' </summary>
    <Column(Storage:="_Trhk_br_no", Name:="trhk_br_no", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property Trhk_br_no() As Integer
        Get
            Return Me._Trhk_br_no
        End Get
        Set(value As Integer)
            ' Value comparison on the Integer: assigning 5 over a stored 5 raises nothing, so the
            ' entity is not reported as changed.
            If ((Me._Trhk_br_no = value) _
                        = False) Then
                ' Raised before the write so that a listener which snapshots the entity on
                ' PropertyChanging still sees the old value. Moving it after the assignment would
                ' lose the original.
                Me.SendPropertyChanging()
                Me._Trhk_br_no = value
                Me.SendPropertyChanged("Trhk_br_no")
            End If
        End Set
    End Property

    Private _Trhk_br_mei As String
    ''' <summary>
    ''' The setter enforces no length; the 24-character limit exists only on the column declaration.
    ''' </summary>
    <Column(Storage:="_Trhk_br_mei", Name:="trhk_br_mei", DbType:="NVarChar(24)")>
    Public Property Trhk_br_mei() As String
        Get
            Return Me._Trhk_br_mei
        End Get
        Set(value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally and
            ' case-sensitively. So "a" over "A" fires both events, while Nothing over Nothing
            ' fires none.
            If (String.Equals(Me._Trhk_br_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Trhk_br_mei = value
                Me.SendPropertyChanged("Trhk_br_mei")
            End If
        End Set
    End Property

    Private _Trhk_ny_no As Integer
    ''' <summary>
    ''' A second part of the composite key. Changing any one of the four key parts points the entity
    ''' at a different row identity.
    ''' </summary>
    <Column(Storage:="_Trhk_ny_no", Name:="trhk_ny_no", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property Trhk_ny_no() As Integer
        Get
            Return Me._Trhk_ny_no
        End Get
        Set(value As Integer)
            If ((Me._Trhk_ny_no = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Trhk_ny_no = value
                Me.SendPropertyChanged("Trhk_ny_no")
            End If
        End Set
    End Property

    Private _Trhk_ny_mei As String
    <Column(Storage:="_Trhk_ny_mei", Name:="trhk_ny_mei", DbType:="NVarChar(24)")>
    Public Property Trhk_ny_mei() As String
        Get
            Return Me._Trhk_ny_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._Trhk_ny_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Trhk_ny_mei = value
                Me.SendPropertyChanged("Trhk_ny_mei")
            End If
        End Set
    End Property

    Private _Trhk_dtl_no As Integer
    <Column(Storage:="_Trhk_dtl_no", Name:="trhk_dtl_no", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property Trhk_dtl_no() As Integer
        Get
            Return Me._Trhk_dtl_no
        End Get
        Set(value As Integer)
            If ((Me._Trhk_dtl_no = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Trhk_dtl_no = value
                Me.SendPropertyChanged("Trhk_dtl_no")
            End If
        End Set
    End Property

    Private _Trhk_dtl_mei As String
    <Column(Storage:="_Trhk_dtl_mei", Name:="trhk_dtl_mei", DbType:="NVarChar(24)")>
    Public Property Trhk_dtl_mei() As String
        Get
            Return Me._Trhk_dtl_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._Trhk_dtl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Trhk_dtl_mei = value
                Me.SendPropertyChanged("Trhk_dtl_mei")
            End If
        End Set
    End Property

    Private _Krkt_kmk_cd As String
    ''' <summary>
    ''' NChar(3) is fixed length, so the database pads shorter values with spaces. A value set as
    ''' "1" can read back as "1" followed by two spaces, and it then compares unequal to "1" in this
    ''' setter.
    ''' </summary>
    <Column(Storage:="_Krkt_kmk_cd", Name:="krkt_kmk_cd", DbType:="NChar(3)")>
    Public Property Krkt_kmk_cd() As String
        Get
            Return Me._Krkt_kmk_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Krkt_kmk_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Krkt_kmk_cd = value
                Me.SendPropertyChanged("Krkt_kmk_cd")
            End If
        End Set
    End Property

    Private _Kskt_kmk_cd As String
    <Column(Storage:="_Kskt_kmk_cd", Name:="kskt_kmk_cd", DbType:="NChar(3)")>
    Public Property Kskt_kmk_cd() As String
        Get
            Return Me._Kskt_kmk_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Kskt_kmk_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kskt_kmk_cd = value
                Me.SendPropertyChanged("Kskt_kmk_cd")
            End If
        End Set
    End Property

    Private _Gysh_menu_kbn As Byte
    ''' <summary>
    ''' TinyInt maps to Byte, so values run from 0 to 255. This is the fourth key column, alongside
    ''' the three Int key columns.
    ''' </summary>
    <Column(Storage:="_Gysh_menu_kbn", Name:="gysh_menu_kbn", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)>
    Public Property Gysh_menu_kbn() As Byte
        Get
            Return Me._Gysh_menu_kbn
        End Get
        Set(value As Byte)
            If ((Me._Gysh_menu_kbn = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Gysh_menu_kbn = value
                Me.SendPropertyChanged("Gysh_menu_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable because the Int column allows NULL; a value with HasValue False stands for a
    ''' database NULL.
    ''' </summary>
    Private _Keikasoti_info As System.Nullable(Of Integer)
    <Column(Storage:="_Keikasoti_info", Name:="keikasoti_info", DbType:="Int")>
    Public Property Keikasoti_info() As System.Nullable(Of Integer)
        Get
            Return Me._Keikasoti_info
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Nullable.Equals treats two empty values as equal and an empty value versus a filled
            ' one as different. Going from Nothing to 0 therefore fires both events, even though 0
            ' is the Integer default.
            If Me._Keikasoti_info.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._Keikasoti_info = value
                Me.SendPropertyChanged("Keikasoti_info")
            End If
        End Set
    End Property



#Region "INotifyPropertyChanging, INotifyPropertyChanged メンバー"

    Public Event PropertyChanging As PropertyChangingEventHandler _
                 Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler _
                 Implements INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' One instance per class, reused for every PropertyChanging raise on every entity of this
    ''' type. The changing event therefore never says which property is about to change; only
    ''' PropertyChanged names it.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs _
                    = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' PropertyChangingEvent is the backing delegate VB declares for the event and is Nothing while
    ''' no handler is attached. Being Overridable lets a derived class hook the pre-change step of
    ''' every setter at once.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Me.PropertyChangingEvent Is Nothing) = False Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Checks for listeners before allocating the event args, so setters on an entity nobody
    ''' watches create no PropertyChangedEventArgs.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Me.PropertyChangedEvent Is Nothing) = False Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#End Region

End Class

''' <summary>
''' T014_zeikubun_seigyo
''' </summary>
<Table()>
Public Class T014_zeikubun_seigyo
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Parameterless, as the mapper requires; Zeiritsu_kubun starts at 0 and every nullable and
    ''' String field at Nothing.
    ''' </summary>
    Sub New()
    End Sub

    Private _Zeiritsu_kubun As Byte
    ''' <summary>
    ''' The only primary-key column of this table, so a Byte key allows at most 256 distinct rows,
    ''' keyed 0 to 255.
    ''' </summary>
    <Column(Storage:="_Zeiritsu_kubun", Name:="zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)>
    Public Property Zeiritsu_kubun() As Byte
        Get
            Return Me._Zeiritsu_kubun
        End Get
        Set(value As Byte)
            If ((Me._Zeiritsu_kubun = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Zeiritsu_kubun = value
                Me.SendPropertyChanged("Zeiritsu_kubun")
            End If
        End Set
    End Property

    Private _Zeiritsu_name As String
    ''' <summary>
    ''' Any length is accepted here; the 40-character limit is declared only on the column.
    ''' </summary>
    <Column(Storage:="_Zeiritsu_name", Name:="zeiritsu_name", DbType:="NVarChar(40)")>
    Public Property Zeiritsu_name() As String
        Get
            Return Me._Zeiritsu_name
        End Get
        Set(value As String)
            If (String.Equals(Me._Zeiritsu_name, value) = False) Then
                Me.SendPropertyChanging()
                Me._Zeiritsu_name = value
                Me.SendPropertyChanged("Zeiritsu_name")
            End If
        End Set
    End Property

    Private _Zeikubun_code_range_from As System.Nullable(Of Byte)
    ''' <summary>
    ''' The two range bounds are nullable and set independently. This class does not relate one to
    ''' the other, so callers must handle either being Nothing.
    ''' </summary>
    <Column(Storage:="_Zeikubun_code_range_from", Name:="zeikubun_code_range_from", DbType:="TinyInt")>
    Public Property Zeikubun_code_range_from() As System.Nullable(Of Byte)
        Get
            Return Me._Zeikubun_code_range_from
        End Get
        Set(value As System.Nullable(Of Byte))
            ' For example, a stored 3 set to 3 raises nothing, while Nothing set to 3, or 3 set to
            ' Nothing, raises both events.
            If Me._Zeikubun_code_range_from.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._Zeikubun_code_range_from = value
                Me.SendPropertyChanged("Zeikubun_code_range_from")
            End If
        End Set
    End Property

    Private _Zeikubun_code_range_to As System.Nullable(Of Byte)
    <Column(Storage:="_Zeikubun_code_range_to", Name:="zeikubun_code_range_to", DbType:="TinyInt")>
    Public Property Zeikubun_code_range_to() As System.Nullable(Of Byte)
        Get
            Return Me._Zeikubun_code_range_to
        End Get
        Set(value As System.Nullable(Of Byte))
            If Me._Zeikubun_code_range_to.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._Zeikubun_code_range_to = value
                Me.SendPropertyChanged("Zeikubun_code_range_to")
            End If
        End Set
    End Property

    Private _Tekiyo_umu As System.Nullable(Of Boolean)
    ''' <summary>
    ''' A nullable Bit maps to a three-state Nullable(Of Boolean): True, False or Nothing. Nothing
    ''' and False are distinct here, so switching between them raises both events.
    ''' </summary>
    <Column(Storage:="_Tekiyo_umu", Name:="tekiyo_umu", DbType:="Bit")>
    Public Property Tekiyo_umu() As System.Nullable(Of Boolean)
        Get
            Return Me._Tekiyo_umu
        End Get
        Set(value As System.Nullable(Of Boolean))
            If Me._Tekiyo_umu.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._Tekiyo_umu = value
                Me.SendPropertyChanged("Tekiyo_umu")
            End If
        End Set
    End Property

    Private _Saishukoshin_date As System.Nullable(Of Date)
    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the optimistic-concurrency check. An update
    ''' still succeeds if another writer changed the stored date since the row was read.
    ''' </summary>
    <Column(Storage:="_Saishukoshin_date", Name:="saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Saishukoshin_date() As System.Nullable(Of Date)
        Get
            Return Me._Saishukoshin_date
        End Get
        Set(value As System.Nullable(Of Date))
            If Me._Saishukoshin_date.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._Saishukoshin_date = value
                Me.SendPropertyChanged("Saishukoshin_date")
            End If
        End Set
    End Property

    Private _Saishukoshin_user As String
    ''' <summary>
    ''' Unlike the date next to it, this column keeps the default update check. A concurrent change
    ''' to the stored user name is reported as a change conflict on submit.
    ''' </summary>
    <Column(Storage:="_Saishukoshin_user", Name:="saishukoshin_user", DbType:="NVarChar(40)")>
    Public Property Saishukoshin_user() As String
        Get
            Return Me._Saishukoshin_user
        End Get
        Set(value As String)
            If (String.Equals(Me._Saishukoshin_user, value) = False) Then
                Me.SendPropertyChanging()
                Me._Saishukoshin_user = value
                Me.SendPropertyChanged("Saishukoshin_user")
            End If
        End Set
    End Property

#Region "INotifyPropertyChanging, INotifyPropertyChanged メンバー"

    Public Event PropertyChanging As PropertyChangingEventHandler _
                 Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler _
                 Implements INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' Each entity class keeps its own copy of this shared instance, so nothing is shared across
    ''' the four classes.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs _
                    = New PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanging()
        If (Me.PropertyChangingEvent Is Nothing) = False Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Me.PropertyChangedEvent Is Nothing) = False Then
            ' Raised after the field write, so handlers reading the property see the new value.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#End Region

End Class

''' <summary>
''' T020_sdfver
''' </summary>
<Table()>
Public Class T020_sdfver
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Sub New()
    End Sub

    Private _Sdf_ver As String
    ''' <summary>
    ''' A String primary key with CanBeNull False, so the mapper treats Nothing as invalid for this
    ''' column. NChar(4) pads shorter values with spaces on read, which affects both this setter's
    ''' comparison and lookups by literal key.
    ''' </summary>
    <Column(Storage:="_Sdf_ver", Name:="sdf_ver", DbType:="NChar(4) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property Sdf_ver() As String
        Get
            Return Me._Sdf_ver
        End Get
        Set(value As String)
            ' Nothing over Nothing counts as equal, so assigning Nothing to a new entity raises no
            ' events even though Nothing cannot be stored in this key.
            If (String.Equals(Me._Sdf_ver, value) = False) Then
                Me.SendPropertyChanging()
                Me._Sdf_ver = value
                Me.SendPropertyChanged("Sdf_ver")
            End If
        End Set
    End Property

    Private _Sishksn_date As System.Nullable(Of Date)
    ''' <summary>
    ''' Excluded from the concurrency check like the other date columns, whereas Sishksnusr_mei is
    ''' still checked.
    ''' </summary>
    <Column(Storage:="_Sishksn_date", Name:="sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Sishksn_date() As System.Nullable(Of Date)
        Get
            Return Me._Sishksn_date
        End Get
        Set(value As System.Nullable(Of Date))
            If Me._Sishksn_date.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property

    Private _Sishksnusr_mei As String
    <Column(Storage:="_Sishksnusr_mei", Name:="sishksnusr_mei", DbType:="NVarChar(40)")>
    Public Property Sishksnusr_mei() As String
        Get
            Return Me._Sishksnusr_mei
        End Get
        Set(value As String)
            ' Same ordinal, Nothing-tolerant comparison as the other String setters.
            If (String.Equals(Me._Sishksnusr_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property

#Region "INotifyPropertyChanging, INotifyPropertyChanged メンバー"

    Public Event PropertyChanging As PropertyChangingEventHandler _
                 Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler _
                 Implements INotifyPropertyChanged.PropertyChanged
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs _
                    = New PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanging()
        If (Me.PropertyChangingEvent Is Nothing) = False Then
            ' Every setter in this class calls this immediately before its field write, never
            ' after.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Me.PropertyChangedEvent Is Nothing) = False Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#End Region

End Class

''' <summary>
''' T021_keigen_seigyo
''' </summary>
<Table()>
Public Class T021_keigen_seigyo
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Sub New()
    End Sub

    Private _Taxrate_switch_flg As Boolean
    ''' <summary>
    ''' A Bit key mapped to Boolean has only two possible values, so this table holds at most two
    ''' rows, one for each state of the flag.
    ''' </summary>
    <Column(Storage:="_Taxrate_switch_flg", Name:="taxrate_switch_flg", DbType:="Bit NOT NULL", IsPrimaryKey:=True)>
    Public Property Taxrate_switch_flg() As Boolean
        Get
            Return Me._Taxrate_switch_flg
        End Get
        Set(value As Boolean)
            ' Assigning True over True is skipped. An actual flip raises both events and, because
            ' this is the key, changes which row the entity identifies.
            If ((Me._Taxrate_switch_flg = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Taxrate_switch_flg = value
                Me.SendPropertyChanged("Taxrate_switch_flg")
            End If
        End Set
    End Property

    Private _Saishukoshin_date As System.Nullable(Of Date)
    ''' <summary>
    ''' Not checked for concurrency, so a stale date never causes a conflict on update.
    ''' </summary>
    <Column(Storage:="_Saishukoshin_date", Name:="saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Saishukoshin_date() As System.Nullable(Of Date)
        Get
            Return Me._Saishukoshin_date
        End Get
        Set(value As System.Nullable(Of Date))
            If Me._Saishukoshin_date.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._Saishukoshin_date = value
                Me.SendPropertyChanged("Saishukoshin_date")
            End If
        End Set
    End Property

    Private _Saishukoshin_user As String
    ''' <summary>
    ''' Still under the default update check, unlike Saishukoshin_date.
    ''' </summary>
    <Column(Storage:="_Saishukoshin_user", Name:="saishukoshin_user", DbType:="NVarChar(40)")>
    Public Property Saishukoshin_user() As String
        Get
            Return Me._Saishukoshin_user
        End Get
        Set(value As String)
            If (String.Equals(Me._Saishukoshin_user, value) = False) Then
                Me.SendPropertyChanging()
                Me._Saishukoshin_user = value
                Me.SendPropertyChanged("Saishukoshin_user")
            End If
        End Set
    End Property

#Region "INotifyPropertyChanging, INotifyPropertyChanged メンバー"

    Public Event PropertyChanging As PropertyChangingEventHandler _
                 Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler _
                 Implements INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' Reused for every pre-change notification of this class, so handlers cannot tell from these
    ''' args which property changes.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs _
                    = New PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanging()
        If (Me.PropertyChangingEvent Is Nothing) = False Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' The name passed in must match the property name exactly for listeners that refresh by name
    ''' to pick up the new value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Me.PropertyChangedEvent Is Nothing) = False Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#End Region

End Class


End Namespace
