' Maps rows of a database table onto a LINQ to SQL entity with a five-column composite key, one
' optional text column, nineteen nullable money amounts, a nullable DateTime and a second text
' column. Each mapped value lives in the private field named by its column attribute's Storage
' setting, so LINQ to SQL fills and reads those fields directly, while application code goes
' through the property setters. Every setter follows the same order: compare with the current
' value, call SendPropertyChanging, store, then call SendPropertyChanged with the property's name.
' A setter does nothing when the value is equal. The two Send methods are the only places the
' class raises its INotifyPropertyChanging and INotifyPropertyChanged events, which a DataContext
' or a bound view can subscribe to.
Namespace Common
    ''' <summary>
    ''' With no Name given, LINQ to SQL takes the table name from the class name, so renaming the
    ''' class changes which table a DataContext queries and updates.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.TableAttribute()> _
    Public Class T317_ipnkshsshkngkar
        Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
        ''' <summary>
        ''' One shared instance serves every PropertyChanging raise from every object of this class,
        ''' so no arguments are allocated per change. Its property name is empty, so a listener
        ''' learns which property changed only from the later PropertyChanged event.
        ''' </summary>
        Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
        ''' <summary>
        ''' The setters below write these backing fields, and LINQ to SQL also writes them directly
        ''' through each column's Storage setting when it loads a row, which raises no change
        ''' events.
        ''' </summary>
        Private _Kaik_nen_date As Integer
        ''' <summary>
        ''' Stays Nothing on a new object until set, although its column is NOT NULL and mapped with
        ''' CanBeNull False, so it needs a value before the object is inserted.
        ''' </summary>
        Private _Jgynusi_mei As String
        ''' <summary>
        ''' Byte fields map TinyInt columns and hold 0 to 255. A wider number must be converted
        ''' before assignment, and VB raises OverflowException when it does not fit, as CByte(256)
        ''' does.
        ''' </summary>
        Private _Zeiritsu_kubun As Byte
        Private _Ksnhysyk_kbn As Byte
        Private _Idx_cd As Integer
        Private _Nyur_mei As String
        ''' <summary>
        ''' Nullable so that a NULL money cell reads back as Nothing rather than 0. The setters
        ''' treat Nothing and 0 as different values, so setting one over the other raises both
        ''' events.
        ''' </summary>
        Private _Syk_kmk1_kngk As Nullable(Of Decimal)
        Private _Syk_kmk2_kngk As Nullable(Of Decimal)
        Private _Syk_kmk3_kngk As Nullable(Of Decimal)
        Private _Syk_kmk4_kngk As Nullable(Of Decimal)
        Private _Syk_kmk5_kngk As Nullable(Of Decimal)
        Private _Syk_kmk6_kngk As Nullable(Of Decimal)
        Private _Syk_kmk7_kngk As Nullable(Of Decimal)
        Private _Syk_kmk8_kngk As Nullable(Of Decimal)
        Private _Syk_kmk9_kngk As Nullable(Of Decimal)
        Private _Syk_kmk10_kngk As Nullable(Of Decimal)
        Private _Syk_kmk1_invns_kngk As Nullable(Of Decimal)
        Private _Syk_kmk2_invns_kngk As Nullable(Of Decimal)
        Private _Syk_kmk3_invns_kngk As Nullable(Of Decimal)
        Private _Syk_kmk5_invns_kngk As Nullable(Of Decimal)
        Private _Syk_kmk6_invns_kngk As Nullable(Of Decimal)
        Private _Syk_kmk7_invns_kngk As Nullable(Of Decimal)
        Private _Syk_kmk8_invns_kngk As Nullable(Of Decimal)
        Private _Syk_kmk9_invns_kngk As Nullable(Of Decimal)
        Private _Syk_kmk10_invns_kngk As Nullable(Of Decimal)
        Private _Sishksn_date As Nullable(Of Date)
        Private _Sishksnusr_mei As String
        ''' <summary>
        ''' Leaves every field at its default: integers and bytes at 0, strings and nullable values
        ''' at Nothing, with no events raised.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' Kaik_nen_date is one of five IsPrimaryKey columns, with Jgynusi_mei, Zeiritsu_kubun,
        ''' Ksnhysyk_kbn and Idx_cd. Only the five together identify a row, and LINQ to SQL uses
        ''' them for identity tracking and in the WHERE clause of each update and delete.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kaik_nen_date", Name:="kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
        Public Property Kaik_nen_date() As Integer
            Get
                Return Me._Kaik_nen_date
            End Get
            Set(ByVal value As Integer)
                ' Integer comparison, so setting the current value again, such as 5 over 5,
                ' returns without raising either event or marking the object as changed.
                If ((Me._Kaik_nen_date = value) _
                            = False) Then
                    ' Changing is raised before the field is overwritten so that a subscriber such
                    ' as the DataContext change tracker can capture the old value. Raising it
                    ' after the store would lose the original.
                    Me.SendPropertyChanging()
                    Me._Kaik_nen_date = value
                    ' Raised only once the new value is in place, so a handler that reads
                    ' Kaik_nen_date sees the new value.
                    Me.SendPropertyChanged("Kaik_nen_date")
                End If
            End Set
        End Property
        ''' <summary>
        ''' Key columns take new values through the setter like any other column, but LINQ to SQL
        ''' rejects changes to an identity member of an object it already tracks. Set keys before
        ''' the object is attached or inserted.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Jgynusi_mei", Name:="jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
        Public Property Jgynusi_mei() As String
            Get
                Return Me._Jgynusi_mei
            End Get
            Set(ByVal value As String)
                ' Shared String.Equals compares ordinally and case-sensitively and accepts Nothing
                ' on either side. Nothing over Nothing does nothing, while "ABC" over "abc" or "x"
                ' over Nothing counts as a change.
                If (String.Equals(Me._Jgynusi_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Jgynusi_mei = value
                    Me.SendPropertyChanged("Jgynusi_mei")
                End If
            End Set
        End Property
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Zeiritsu_kubun", Name:="zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)> _
        Public Property Zeiritsu_kubun() As Byte
            Get
                Return Me._Zeiritsu_kubun
            End Get
            Set(ByVal value As Byte)
                If ((Me._Zeiritsu_kubun = value) _
                            = False) Then
                    Me.SendPropertyChanging()
                    Me._Zeiritsu_kubun = value
                    Me.SendPropertyChanged("Zeiritsu_kubun")
                End If
            End Set
        End Property
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Ksnhysyk_kbn", Name:="ksnhysyk_kbn", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)> _
        Public Property Ksnhysyk_kbn() As Byte
            Get
                Return Me._Ksnhysyk_kbn
            End Get
            Set(ByVal value As Byte)
                If ((Me._Ksnhysyk_kbn = value) _
                            = False) Then
                    Me.SendPropertyChanging()
                    Me._Ksnhysyk_kbn = value
                    Me.SendPropertyChanged("Ksnhysyk_kbn")
                End If
            End Set
        End Property
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Idx_cd", Name:="idx_cd", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
        Public Property Idx_cd() As Integer
            Get
                Return Me._Idx_cd
            End Get
            Set(ByVal value As Integer)
                If ((Me._Idx_cd = value) _
                            = False) Then
                    Me.SendPropertyChanging()
                    Me._Idx_cd = value
                    Me.SendPropertyChanged("Idx_cd")
                End If
            End Set
        End Property
        ''' <summary>
        ''' Nyur_mei, like the other columns without NOT NULL, may be stored as NULL. The
        ''' NVarChar(30) limit is not checked here, so a longer string is rejected only when the
        ''' database receives it.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Nyur_mei", Name:="nyur_mei", DbType:="NVarChar(30)")> _
        Public Property Nyur_mei() As String
            Get
                Return Me._Nyur_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Nyur_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Nyur_mei = value
                    Me.SendPropertyChanged("Nyur_mei")
                End If
            End Set
        End Property
        ''' <summary>
        ''' Money columns keep at most four decimal places, so extra digits in a Decimal are not
        ''' kept once the value has been written and read back. The object in memory keeps the value
        ''' it was given until it is reloaded.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk1_kngk", Name:="syk_kmk1_kngk", DbType:="Money")> _
        Public Property Syk_kmk1_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk1_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                ' Nullable Equals treats two Nothing values as equal and Nothing against any
                ' number as unequal, so 0 over Nothing raises both events while Nothing over
                ' Nothing raises none. For two numbers it compares the Decimal values, so 1.00
                ' over 1.0 is no change.
                If (Me._Syk_kmk1_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk1_kngk = value
                    Me.SendPropertyChanged("Syk_kmk1_kngk")
                End If
            End Set
        End Property
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk2_kngk", Name:="syk_kmk2_kngk", DbType:="Money")> _
        Public Property Syk_kmk2_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk2_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Syk_kmk2_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk2_kngk = value
                    Me.SendPropertyChanged("Syk_kmk2_kngk")
                End If
            End Set
        End Property
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk3_kngk", Name:="syk_kmk3_kngk", DbType:="Money")> _
        Public Property Syk_kmk3_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk3_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Syk_kmk3_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk3_kngk = value
                    Me.SendPropertyChanged("Syk_kmk3_kngk")
                End If
            End Set
        End Property
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk4_kngk", Name:="syk_kmk4_kngk", DbType:="Money")> _
        Public Property Syk_kmk4_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk4_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Syk_kmk4_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk4_kngk = value
                    Me.SendPropertyChanged("Syk_kmk4_kngk")
                End If
            End Set
        End Property
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk5_kngk", Name:="syk_kmk5_kngk", DbType:="Money")> _
        Public Property Syk_kmk5_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk5_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Syk_kmk5_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk5_kngk = value
                    Me.SendPropertyChanged("Syk_kmk5_kngk")
                End If
            End Set
        End Property
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk6_kngk", Name:="syk_kmk6_kngk", DbType:="Money")> _
        Public Property Syk_kmk6_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk6_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Syk_kmk6_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk6_kngk = value
                    Me.SendPropertyChanged("Syk_kmk6_kngk")
                End If
            End Set
        End Property
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk7_kngk", Name:="syk_kmk7_kngk", DbType:="Money")> _
        Public Property Syk_kmk7_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk7_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Syk_kmk7_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk7_kngk = value
                    Me.SendPropertyChanged("Syk_kmk7_kngk")
                End If
            End Set
        End Property
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk8_kngk", Name:="syk_kmk8_kngk", DbType:="Money")> _
        Public Property Syk_kmk8_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk8_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Syk_kmk8_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk8_kngk = value
                    Me.SendPropertyChanged("Syk_kmk8_kngk")
                End If
            End Set
        End Property
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk9_kngk", Name:="syk_kmk9_kngk", DbType:="Money")> _
        Public Property Syk_kmk9_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk9_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Syk_kmk9_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk9_kngk = value
                    Me.SendPropertyChanged("Syk_kmk9_kngk")
                End If
            End Set
        End Property
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk10_kngk", Name:="syk_kmk10_kngk", DbType:="Money")> _
        Public Property Syk_kmk10_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk10_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Syk_kmk10_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk10_kngk = value
                    Me.SendPropertyChanged("Syk_kmk10_kngk")
                End If
            End Set
        End Property
        ''' <summary>
        ''' The nine invns amounts use the same Money mapping and setter pattern as the ten amounts
        ''' above. Each property is set independently, and nothing in this class keeps the two
        ''' groups in step.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk1_invns_kngk", Name:="syk_kmk1_invns_kngk", DbType:="Money")> _
        Public Property Syk_kmk1_invns_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk1_invns_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Syk_kmk1_invns_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk1_invns_kngk = value
                    Me.SendPropertyChanged("Syk_kmk1_invns_kngk")
                End If
            End Set
        End Property
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk2_invns_kngk", Name:="syk_kmk2_invns_kngk", DbType:="Money")> _
        Public Property Syk_kmk2_invns_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk2_invns_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Syk_kmk2_invns_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk2_invns_kngk = value
                    Me.SendPropertyChanged("Syk_kmk2_invns_kngk")
                End If
            End Set
        End Property
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk3_invns_kngk", Name:="syk_kmk3_invns_kngk", DbType:="Money")> _
        Public Property Syk_kmk3_invns_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk3_invns_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Syk_kmk3_invns_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk3_invns_kngk = value
                    Me.SendPropertyChanged("Syk_kmk3_invns_kngk")
                End If
            End Set
        End Property
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk5_invns_kngk", Name:="syk_kmk5_invns_kngk", DbType:="Money")> _
        Public Property Syk_kmk5_invns_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk5_invns_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Syk_kmk5_invns_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk5_invns_kngk = value
                    Me.SendPropertyChanged("Syk_kmk5_invns_kngk")
                End If
            End Set
        End Property
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk6_invns_kngk", Name:="syk_kmk6_invns_kngk", DbType:="Money")> _
        Public Property Syk_kmk6_invns_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk6_invns_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Syk_kmk6_invns_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk6_invns_kngk = value
                    Me.SendPropertyChanged("Syk_kmk6_invns_kngk")
                End If
            End Set
        End Property
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk7_invns_kngk", Name:="syk_kmk7_invns_kngk", DbType:="Money")> _
        Public Property Syk_kmk7_invns_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk7_invns_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Syk_kmk7_invns_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk7_invns_kngk = value
                    Me.SendPropertyChanged("Syk_kmk7_invns_kngk")
                End If
            End Set
        End Property
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk8_invns_kngk", Name:="syk_kmk8_invns_kngk", DbType:="Money")> _
        Public Property Syk_kmk8_invns_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk8_invns_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Syk_kmk8_invns_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk8_invns_kngk = value
                    Me.SendPropertyChanged("Syk_kmk8_invns_kngk")
                End If
            End Set
        End Property
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk9_invns_kngk", Name:="syk_kmk9_invns_kngk", DbType:="Money")> _
        Public Property Syk_kmk9_invns_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk9_invns_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Syk_kmk9_invns_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk9_invns_kngk = value
                    Me.SendPropertyChanged("Syk_kmk9_invns_kngk")
                End If
            End Set
        End Property
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk10_invns_kngk", Name:="syk_kmk10_invns_kngk", DbType:="Money")> _
        Public Property Syk_kmk10_invns_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk10_invns_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Syk_kmk10_invns_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk10_invns_kngk = value
                    Me.SendPropertyChanged("Syk_kmk10_invns_kngk")
                End If
            End Set
        End Property
        ''' <summary>
        ''' UpdateCheck Never leaves this column out of the optimistic concurrency check, so a
        ''' different value in the database never causes a ChangeConflictException on update. The
        ''' other non-key columns keep the default check and can cause one.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sishksn_date", Name:="sishksn_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
        Public Property Sishksn_date() As Nullable(Of Date)
            Get
                Return Me._Sishksn_date
            End Get
            Set(ByVal value As Nullable(Of Date))
                ' Date equality compares ticks only, so two values at the same instant count as no
                ' change even when their Kind differs. Nothing against a date counts as a change.
                If (Me._Sishksn_date.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property
        ''' <summary>
        ''' NVarChar(40) without NOT NULL, so Nothing is stored as NULL. As with the other string
        ''' setters, the length is not checked until the value reaches the database.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sishksnusr_mei", Name:="sishksnusr_mei", DbType:="NVarChar(40)")> _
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
        ''' Both events are declared here rather than inherited, and only SendPropertyChanging and
        ''' SendPropertyChanged raise them.
        ''' </summary>
        Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        ''' <summary>
        ''' Overridable so that a derived class can add work around the notification for every
        ''' setter at once. An override that does not call MyBase stops the event from reaching
        ''' subscribers.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            ' PropertyChangingEvent is the delegate field VB generates for the event, and checking
            ' it for Nothing skips the raise when no handler is attached.
            If (Not (Me.PropertyChangingEvent) Is Nothing) Then
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub
        ''' <summary>
        ''' propertyName is the literal each setter passes. It must match the property's name
        ''' exactly for bindings and listeners to recognise it, and the compiler does not check
        ''' these strings.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
            ' A new PropertyChangedEventArgs is built for each change, but only when at least one
            ' handler is attached.
            If (Not (Me.PropertyChangedEvent) Is Nothing) Then
                RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
