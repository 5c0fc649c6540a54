' Maps two database tables to entity classes for LINQ to SQL, each row becoming one instance whose
' properties are its columns. Both classes are built the same way: a private field per column, a
' property whose Column attribute names that field as Storage, and a setter that returns early on
' an equal value but otherwise raises PropertyChanging, stores the value, then raises
' PropertyChanged. A DataContext tracking these objects relies on that order to keep the old
' values and to find which rows need an UPDATE. Both classes share a composite key of
' kaik_nen_date and jgynusi_mei plus the sishksn_date and sishksnusr_mei columns. The first class
' adds text, Bit and Int columns, and the second holds Money amounts and one TinyInt.
Imports Cylelix.BRA.Common.BRACode
Imports Cylelix.BRA.Common.BRALogger
Imports Cylelix.BRA.Common.BRAException
Imports Cylelix.BRA.Common.BRAMessage
Imports Microsoft.VisualBasic.FileIO

Namespace Common
    ''' <summary>
    ''' Table with no Name maps the class to a table whose name is the class name. Only members
    ''' carrying a Column attribute are persisted; the events and helper methods below are not
    ''' columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.Table()> _
    Public Class T308_ipnkshhead
        Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' One shared instance with an empty property name serves every PropertyChanging raise in
        ''' this class, so no object is allocated per set; in exchange, handlers cannot tell from
        ''' the arguments which property is about to change.
        ''' </summary>
        Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

        ''' <summary>
        ''' Integer key column; a new instance holds 0 here until the property is set or the row is
        ''' loaded.
        ''' </summary>
        Private _Kaik_nen_date As Integer

        Private _Jgynusi_mei As String

        Private _Kain_no As String

        Private _Mesh_mei As String

        Private _Meish_mei As String

        Private _Kmk1_mai As String

        ''' <summary>
        ''' Nullable Boolean so a Bit column can read back as Nothing as well as True or False.
        ''' </summary>
        Private _Hjkmk_flg As System.Nullable(Of Boolean)

        Private _Kzkkn_str_date As System.Nullable(Of Integer)

        Private _Kzkkn_end_date As System.Nullable(Of Integer)

        Private _Kzkkn_mei As String

        Private _Sishksn_date As System.Nullable(Of Date)

        Private _Sishksnusr_mei As String

        Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Parameterless constructor that LINQ to SQL can use to create instances when it
        ''' materializes rows; fields keep their defaults (0 for the key integer, Nothing for the
        ''' rest) and no change events fire.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' Storage names the private field, so when rows are loaded LINQ to SQL writes the field
        ''' directly and skips this setter, raising no events; only code that assigns the property
        ''' goes through the notifications. Together with jgynusi_mei this column forms the
        ''' composite primary key.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.Column(Storage:="_Kaik_nen_date", Name:="kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
        Public Property Kaik_nen_date() As Integer
            Get
                Return Me._Kaik_nen_date
            End Get
            Set(ByVal value As Integer)
                ' Integer comparison: assigning the same number, e.g. 5 over 5, returns without
                ' any event, so the row is not marked as changed.
                If ((Me._Kaik_nen_date = value) _
                            = False) Then
                    ' PropertyChanging has to come before the field is overwritten; the change
                    ' tracker takes its copy of the original values on this event, and raising it
                    ' after the assignment would leave the copy holding the new value, so the edit
                    ' would not be found at submit.
                    Me.SendPropertyChanging()
                    Me._Kaik_nen_date = value
                    ' The name passed must match the property name exactly, because
                    ' PropertyChanged listeners such as data bindings use it to find which value
                    ' to read again.
                    Me.SendPropertyChanged("Kaik_nen_date")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Second key column. CanBeNull False and NOT NULL tell LINQ to SQL the column never holds
        ''' null, but the setter itself still accepts Nothing; the 24-character limit likewise
        ''' exists only in the declared DbType, not in any check here.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.Column(Storage:="_Jgynusi_mei", Name:="jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
        Public Property Jgynusi_mei() As String
            Get
                Return Me._Jgynusi_mei
            End Get
            Set(ByVal value As String)
                ' Shared String.Equals compares ordinally and case-sensitively and handles Nothing
                ' on either side: Nothing over Nothing raises no events, while Nothing over "x",
                ' or "abc" over "ABC", counts as a change.
                If (String.Equals(Me._Jgynusi_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Jgynusi_mei = value
                    Me.SendPropertyChanged("Jgynusi_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Nullable NVarChar column with no NOT NULL, so Nothing is a valid stored value here,
        ''' unlike Jgynusi_mei.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.Column(Storage:="_Kain_no", Name:="kain_no", DbType:="NVarChar(16)")> _
        Public Property Kain_no() As String
            Get
                Return Me._Kain_no
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kain_no, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kain_no = value
                    Me.SendPropertyChanged("Kain_no")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.Column(Storage:="_Mesh_mei", Name:="mesh_mei", DbType:="NVarChar(50)")> _
        Public Property Mesh_mei() As String
            Get
                Return Me._Mesh_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Mesh_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Mesh_mei = value
                    Me.SendPropertyChanged("Mesh_mei")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.Column(Storage:="_Meish_mei", Name:="meish_mei", DbType:="NVarChar(30)")> _
        Public Property Meish_mei() As String
            Get
                Return Me._Meish_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Meish_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Meish_mei = value
                    Me.SendPropertyChanged("Meish_mei")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.Column(Storage:="_Kmk1_mai", Name:="kmk1_mai", DbType:="NVarChar(30)")> _
        Public Property Kmk1_mai() As String
            Get
                Return Me._Kmk1_mai
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kmk1_mai, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kmk1_mai = value
                    Me.SendPropertyChanged("Kmk1_mai")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.Column(Storage:="_Hjkmk_flg", Name:="hjkmk_flg", DbType:="Bit")> _
        Public Property Hjkmk_flg() As System.Nullable(Of Boolean)
            Get
                Return Me._Hjkmk_flg
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                ' Nullable(Of T).Equals treats two Nothing values as equal and compares the held
                ' values otherwise, so False over Nothing, or Nothing over False, is a change and
                ' raises both events.
                If (Me._Hjkmk_flg.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Hjkmk_flg = value
                    Me.SendPropertyChanged("Hjkmk_flg")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Int column held as Nullable(Of Integer); the setter accepts any integer or Nothing and
        ''' does not compare it with Kzkkn_end_date.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.Column(Storage:="_Kzkkn_str_date", Name:="kzkkn_str_date", DbType:="Int")> _
        Public Property Kzkkn_str_date() As System.Nullable(Of Integer)
            Get
                Return Me._Kzkkn_str_date
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                ' 0 and Nothing are different under Equals, so clearing a value of 0 to Nothing is
                ' reported as a change.
                If (Me._Kzkkn_str_date.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kzkkn_str_date = value
                    Me.SendPropertyChanged("Kzkkn_str_date")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.Column(Storage:="_Kzkkn_end_date", Name:="kzkkn_end_date", DbType:="Int")> _
        Public Property Kzkkn_end_date() As System.Nullable(Of Integer)
            Get
                Return Me._Kzkkn_end_date
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                If (Me._Kzkkn_end_date.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kzkkn_end_date = value
                    Me.SendPropertyChanged("Kzkkn_end_date")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.Column(Storage:="_Kzkkn_mei", Name:="kzkkn_mei", DbType:="NVarChar(30)")> _
        Public Property Kzkkn_mei() As String
            Get
                Return Me._Kzkkn_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kzkkn_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kzkkn_mei = value
                    Me.SendPropertyChanged("Kzkkn_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' UpdateCheck Never leaves this column out of the optimistic concurrency check, so an
        ''' UPDATE does not fail when another writer changed only sishksn_date since the row was
        ''' read; the other columns keep the default check.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.Column(Storage:="_Sishksn_date", Name:="sishksn_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
        Public Property Sishksn_date() As System.Nullable(Of Date)
            Get
                Return Me._Sishksn_date
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                If (Me._Sishksn_date.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.Column(Storage:="_Sishksnusr_mei", Name:="sishksnusr_mei", DbType:="NVarChar(40)")> _
        Public Property Sishksnusr_mei() As String
            Get
                Return Me._Sishksnusr_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Sishksnusr_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sishksnusr_mei = value
                    Me.SendPropertyChanged("Sishksnusr_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Overridable so a derived class can add work before each change; every property setter
        ''' calls it just before writing its field.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            ' PropertyChangingEvent is the hidden delegate field Visual Basic creates for the
            ' PropertyChanging event; it is Nothing while no handler is attached, and then nothing
            ' is raised.
            If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                        = True) Then
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub

        ''' <summary>
        ''' Unlike SendPropertyChanging, this allocates fresh arguments on each call because they
        ''' carry the changed property's name.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
            If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                        = True) Then
                RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Mapped to a table named T309_ipndatacheck, with the same composite key columns and sishksn
    ''' columns as T308_ipnkshhead; neither class holds a reference to the other, so any link
    ''' between their rows rests only on matching key values.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.Table()> _
    Public Class T309_ipndatacheck
        Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Separate shared instance with the same role as in T308_ipnkshhead: one reused, nameless
        ''' argument object for every PropertyChanging raise in this class.
        ''' </summary>
        Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

        Private _Kaik_nen_date As Integer

        Private _Jgynusi_mei As String

        ''' <summary>
        ''' Money columns map to Nullable(Of Decimal); SQL Server money keeps four decimal places,
        ''' so a Decimal with more digits will not come back unchanged after a save and reload.
        ''' </summary>
        Private _Ksnsh_gk_kngk As System.Nullable(Of Decimal)

        Private _Chse_chk_kngk As System.Nullable(Of Decimal)

        Private _Chse_chk_urhnkn_kngk As System.Nullable(Of Decimal)

        Private _Ipn_ksdr_kngk As System.Nullable(Of Decimal)

        Private _Fdsn_ksdr_kngk As System.Nullable(Of Decimal)

        Private _Nogy_ksdr_kngk As System.Nullable(Of Decimal)

        ''' <summary>
        ''' TinyInt maps to Byte, so values are limited to 0 through 255; a wider integer must be
        ''' converted before assignment, and that conversion throws when the value is out of range.
        ''' </summary>
        Private _Ksnno_hnbt_kbn As System.Nullable(Of Byte)

        Private _Urag_kmkgk_kngk As System.Nullable(Of Decimal)

        Private _Urag_knpgk_kngk As System.Nullable(Of Decimal)

        Private _Sishksn_date As System.Nullable(Of Date)

        Private _Sishksnusr_mei As String

        Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Key property with the same behavior as in T308_ipnkshhead: an equal value returns early,
        ''' otherwise PropertyChanging, store, PropertyChanged.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.Column(Storage:="_Kaik_nen_date", Name:="kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
        Public Property Kaik_nen_date() As Integer
            Get
                Return Me._Kaik_nen_date
            End Get
            Set(ByVal value As Integer)
                If ((Me._Kaik_nen_date = value) _
                            = False) Then
                    Me.SendPropertyChanging()
                    Me._Kaik_nen_date = value
                    Me.SendPropertyChanged("Kaik_nen_date")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.Column(Storage:="_Jgynusi_mei", Name:="jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
        Public Property Jgynusi_mei() As String
            Get
                Return Me._Jgynusi_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Jgynusi_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Jgynusi_mei = value
                    Me.SendPropertyChanged("Jgynusi_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Every Money setter uses Nullable.Equals, which compares Decimal values numerically, so
        ''' 1.0 over 1.00 is not a change even though the scale differs.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.Column(Storage:="_Ksnsh_gk_kngk", Name:="ksnsh_gk_kngk", DbType:="Money")> _
        Public Property Ksnsh_gk_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Ksnsh_gk_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Ksnsh_gk_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Ksnsh_gk_kngk = value
                    Me.SendPropertyChanged("Ksnsh_gk_kngk")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.Column(Storage:="_Chse_chk_kngk", Name:="chse_chk_kngk", DbType:="Money")> _
        Public Property Chse_chk_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Chse_chk_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Chse_chk_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Chse_chk_kngk = value
                    Me.SendPropertyChanged("Chse_chk_kngk")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.Column(Storage:="_Chse_chk_urhnkn_kngk", Name:="chse_chk_urhnkn_kngk", DbType:="Money")> _
        Public Property Chse_chk_urhnkn_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Chse_chk_urhnkn_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Chse_chk_urhnkn_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Chse_chk_urhnkn_kngk = value
                    Me.SendPropertyChanged("Chse_chk_urhnkn_kngk")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.Column(Storage:="_Ipn_ksdr_kngk", Name:="ipn_ksdr_kngk", DbType:="Money")> _
        Public Property Ipn_ksdr_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Ipn_ksdr_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Ipn_ksdr_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Ipn_ksdr_kngk = value
                    Me.SendPropertyChanged("Ipn_ksdr_kngk")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.Column(Storage:="_Fdsn_ksdr_kngk", Name:="fdsn_ksdr_kngk", DbType:="Money")> _
        Public Property Fdsn_ksdr_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Fdsn_ksdr_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Fdsn_ksdr_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Fdsn_ksdr_kngk = value
                    Me.SendPropertyChanged("Fdsn_ksdr_kngk")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.Column(Storage:="_Nogy_ksdr_kngk", Name:="nogy_ksdr_kngk", DbType:="Money")> _
        Public Property Nogy_ksdr_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Nogy_ksdr_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Nogy_ksdr_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Nogy_ksdr_kngk = value
                    Me.SendPropertyChanged("Nogy_ksdr_kngk")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.Column(Storage:="_Ksnno_hnbt_kbn", Name:="ksnno_hnbt_kbn", DbType:="TinyInt")> _
        Public Property Ksnno_hnbt_kbn() As System.Nullable(Of Byte)
            Get
                Return Me._Ksnno_hnbt_kbn
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Ksnno_hnbt_kbn.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Ksnno_hnbt_kbn = value
                    Me.SendPropertyChanged("Ksnno_hnbt_kbn")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.Column(Storage:="_Urag_kmkgk_kngk", Name:="urag_kmkgk_kngk", DbType:="Money")> _
        Public Property Urag_kmkgk_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Urag_kmkgk_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Urag_kmkgk_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Urag_kmkgk_kngk = value
                    Me.SendPropertyChanged("Urag_kmkgk_kngk")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.Column(Storage:="_Urag_knpgk_kngk", Name:="urag_knpgk_kngk", DbType:="Money")> _
        Public Property Urag_knpgk_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Urag_knpgk_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Urag_knpgk_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Urag_knpgk_kngk = value
                    Me.SendPropertyChanged("Urag_knpgk_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Same UpdateCheck Never rule as the matching column in T308_ipnkshhead: this column is
        ''' not part of the concurrency check on UPDATE.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.Column(Storage:="_Sishksn_date", Name:="sishksn_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
        Public Property Sishksn_date() As System.Nullable(Of Date)
            Get
                Return Me._Sishksn_date
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                If (Me._Sishksn_date.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.Column(Storage:="_Sishksnusr_mei", Name:="sishksnusr_mei", DbType:="NVarChar(40)")> _
        Public Property Sishksnusr_mei() As String
            Get
                Return Me._Sishksnusr_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Sishksnusr_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sishksnusr_mei = value
                    Me.SendPropertyChanged("Sishksnusr_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Same pattern as the T308_ipnkshhead helper; every setter in this class calls it before
        ''' its field changes, never after.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                        = True) Then
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub

        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
            If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                        = True) Then
                ' Raised only after the field holds the new value, so a handler that reads the
                ' property sees the updated value.
                RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

End Namespace
