' Maps three database tables to LINQ to SQL entity classes through Table and Column attributes.
' Each column is backed by a private field that is named in Storage. Every property setter follows
' the same sequence: it compares the new value with the stored one, and only on a real difference
' raises PropertyChanging, assigns the field, then raises PropertyChanged with the property's
' name. A DataContext tracking these objects listens for the changing event so it can record
' original values before the first edit, which is why the order inside each setter matters. Each
' class declares a composite primary key and a nullable date column that is left out of update
' conflict checks.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common

    ''' <summary>
    ''' With no Name given, the Table attribute maps this class to a table whose name is the class
    ''' name itself, so renaming the class changes the table it reads and writes.
    ''' </summary>
    <Table()>
    Public Class T344_shohizei_kani_uriageseirihyo_taiosuru
        Implements INotifyPropertyChanging
        Implements INotifyPropertyChanged

        ''' <summary>
        ''' Raised before a field is overwritten; LINQ to SQL subscribes to it so that it copies an
        ''' entity's original values only when an edit is about to happen.
        ''' </summary>
        Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
        ''' <summary>
        ''' Raised after the field already holds the new value, carrying the property name, for data
        ''' binding and other listeners.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' One instance shared by every object of this class and reused for every changing event;
        ''' its property name is empty, so listeners learn which object is about to change but not
        ''' which property.
        ''' </summary>
        Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

        ''' <summary>
        ''' Forms the composite key together with _Gyo_bango. The column is not marked as generated
        ''' by the database, so the caller must assign it before insert; a new object starts at 0.
        ''' </summary>
        Private _Surrogate_key As Integer
        Private _Gyo_bango As Byte
        ''' <summary>
        ''' Nothing here is written as SQL NULL, which is kept distinct from an amount of zero.
        ''' </summary>
        Private _Menzei_uriagedaka As Decimal?
        Private _Sishksn_date As Date?
        ''' <summary>
        ''' Nothing is written as SQL NULL; the column allows it because its DbType has no NOT NULL.
        ''' </summary>
        Private _Sishksnusr_mei As String

        ''' <summary>
        ''' Storage points LINQ to SQL at the field, so rows loaded from the database fill
        ''' _Surrogate_key directly without running this setter or raising events. LINQ to SQL does
        ''' not allow a key member of an object it already tracks to change, so set keys before the
        ''' object is attached or inserted.
        ''' </summary>
        <Column(Name:="surrogate_key", Storage:="_Surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
        Public Property Surrogate_key() As Integer
            Get
                Return Me._Surrogate_key
            End Get
            Set(ByVal value As Integer)
                ' Assigning the value already held does nothing: no events fire and the change
                ' tracker sees nothing to update.
                If Me._Surrogate_key <> value Then
                    ' Must run before the assignment below, because once the field has changed, a
                    ' tracker that takes its snapshot on this event can no longer capture the
                    ' original value.
                    Me.SendPropertyChanging()
                    Me._Surrogate_key = value
                    Me.SendPropertyChanged("Surrogate_key")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Byte holds 0 to 255, so a row number above 255 cannot be stored; converting an Integer
        ''' such as 256 to Byte throws OverflowException under Visual Basic's default overflow
        ''' checking.
        ''' </summary>
        <Column(Name:="gyo_bango", Storage:="_Gyo_bango", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)>
        Public Property Gyo_bango() As Byte
            Get
                Return Me._Gyo_bango
            End Get
            Set(ByVal value As Byte)
                If Me._Gyo_bango <> value Then
                    Me.SendPropertyChanging()
                    Me._Gyo_bango = value
                    Me.SendPropertyChanged("Gyo_bango")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The money type keeps four decimal places, so a Decimal with more digits is rounded when
        ''' stored, and a reloaded value can differ from the one assigned.
        ''' </summary>
        <Column(Name:="menzei_uriagedaka", Storage:="_Menzei_uriagedaka", DbType:="Money")>
        Public Property Menzei_uriagedaka() As Decimal?
            Get
                Return Me._Menzei_uriagedaka
            End Get
            Set(ByVal value As Decimal?)
                ' Nullable Equals handles Nothing without an exception: two Nothing values are
                ' equal, and Nothing against a number is unequal. Decimal equality ignores scale,
                ' so assigning 1.00 over a stored 1.0 raises no events and keeps 1.0.
                If _Menzei_uriagedaka.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Menzei_uriagedaka = value
                    Me.SendPropertyChanged("Menzei_uriagedaka")
                End If
            End Set
        End Property

        ''' <summary>
        ''' UpdateCheck.Never leaves this column out of the original-value comparison that LINQ to
        ''' SQL adds to its UPDATE and DELETE statements. Another user changing only this column
        ''' therefore causes no change conflict, while the other columns here keep the default
        ''' Always setting.
        ''' </summary>
        <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
        Public Property Sishksn_date() As Date?
            Get
                Return Me._Sishksn_date
            End Get
            Set(ByVal value As Date?)
                ' DateTime equality compares ticks only, so two values that differ only in Kind
                ' count as equal and no event fires.
                If _Sishksn_date.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The setter does not check the value against the 40-character column length, so an
        ''' overlong name is only caught when the change reaches the database.
        ''' </summary>
        <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>
        Public Property Sishksnusr_mei() As String
            Get
                Return Me._Sishksnusr_mei
            End Get
            Set(ByVal value As String)
                ' The shared String.Equals compares ordinally and case-sensitively and accepts
                ' Nothing on either side, so changing "abc" to "ABC" counts as a change and raises
                ' both events.
                If (String.Equals(Me._Sishksnusr_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sishksnusr_mei = value
                    Me.SendPropertyChanged("Sishksnusr_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Overridable so that a derived class can alter notification. Every setter goes through
        ''' this method, so an override that skips the event also hides edits from a change tracker
        ''' that relies on it, and those edits are not submitted.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            ' PropertyChangingEvent is the delegate field that Visual Basic generates behind the
            ' event; it stays Nothing while no handler is attached, and in that case nothing is
            ' raised.
            If ((Not (Me.PropertyChangingEvent) Is Nothing)) Then
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub

        ''' <summary>
        ''' Builds new event arguments on each call, unlike the changing event, because the property
        ''' name passed in must reach listeners.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
            If ((Not (Me.PropertyChangedEvent) Is Nothing)) Then
                ' Each setter passes a literal name that must match its property exactly; a
                ' mismatch would leave bound controls refreshing the wrong property or none at
                ' all.
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Uses the same setter pattern and table-name rule as the previous class, but with a
    ''' four-column key: surrogate key, Jigyo_kubun, Zeiritsu_kubun and Gyo_bango together identify
    ''' a row, so two rows may share a row number when either category differs.
    ''' </summary>
    <Table()>
    Public Class T345_shohizei_kani_uriageseirihyo_taiosuru_jigyokubun
        Implements INotifyPropertyChanging
        Implements INotifyPropertyChanged

        Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Shared fields belong to their own class, so this instance is separate from the previous
        ''' class's instance; it plays the same empty-name role.
        ''' </summary>
        Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

        ''' <summary>
        ''' None of the four key fields is generated by the database, and all four must be set
        ''' before the object is inserted or attached.
        ''' </summary>
        Private _Surrogate_key As Integer
        Private _Jigyo_kubun As Byte
        Private _Zeiritsu_kubun As Byte
        Private _Gyo_bango As Byte
        ''' <summary>
        ''' The five amount fields are stored independently: assigning one neither recomputes nor
        ''' notifies about the others.
        ''' </summary>
        Private _Kazei_uriage_kingaku As Decimal?
        Private _Sonota_kazei_uriagedaka As Decimal?
        Private _Chosei_kasan As Decimal?
        Private _Chosei_gensan As Decimal?
        Private _Kazei_uriagedaka As Decimal?
        Private _Sishksn_date As Date?
        Private _Sishksnusr_mei As String

        ''' <summary>
        ''' Loaded rows fill this field through Storage without events, as in the previous class.
        ''' </summary>
        <Column(Name:="surrogate_key", Storage:="_Surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
        Public Property Surrogate_key() As Integer
            Get
                Return Me._Surrogate_key
            End Get
            Set(ByVal value As Integer)
                If Me._Surrogate_key <> value Then
                    Me.SendPropertyChanging()
                    Me._Surrogate_key = value
                    Me.SendPropertyChanged("Surrogate_key")
                End If
            End Set
        End Property

        ''' <summary>
        ''' TinyInt NOT NULL maps to Byte, 0 to 255; an unassigned value is stored as 0 rather than
        ''' NULL, and 0 is itself a valid key value.
        ''' </summary>
        <Column(Name:="jigyo_kubun", Storage:="_Jigyo_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)>
        Public Property Jigyo_kubun() As Byte
            Get
                Return Me._Jigyo_kubun
            End Get
            Set(ByVal value As Byte)
                If Me._Jigyo_kubun <> value Then
                    Me.SendPropertyChanging()
                    Me._Jigyo_kubun = value
                    Me.SendPropertyChanged("Jigyo_kubun")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Shares its column name and type with Zeiritsu_kubun in the last class, but each class
        ''' maps its own table, and no association between them is declared here.
        ''' </summary>
        <Column(Name:="zeiritsu_kubun", Storage:="_Zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)>
        Public Property Zeiritsu_kubun() As Byte
            Get
                Return Me._Zeiritsu_kubun
            End Get
            Set(ByVal value As Byte)
                If Me._Zeiritsu_kubun <> value Then
                    Me.SendPropertyChanging()
                    Me._Zeiritsu_kubun = value
                    Me.SendPropertyChanged("Zeiritsu_kubun")
                End If
            End Set
        End Property

        <Column(Name:="gyo_bango", Storage:="_Gyo_bango", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)>
        Public Property Gyo_bango() As Byte
            Get
                Return Me._Gyo_bango
            End Get
            Set(ByVal value As Byte)
                If Me._Gyo_bango <> value Then
                    Me.SendPropertyChanging()
                    Me._Gyo_bango = value
                    Me.SendPropertyChanged("Gyo_bango")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Setting Nothing over a stored amount is a real change: both events fire and SQL NULL is
        ''' written on submit.
        ''' </summary>
        <Column(Name:="kazei_uriage_kingaku", Storage:="_Kazei_uriage_kingaku", DbType:="Money")>
        Public Property Kazei_uriage_kingaku() As Decimal?
            Get
                Return Me._Kazei_uriage_kingaku
            End Get
            Set(ByVal value As Decimal?)
                If _Kazei_uriage_kingaku.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Kazei_uriage_kingaku = value
                    Me.SendPropertyChanged("Kazei_uriage_kingaku")
                End If
            End Set
        End Property

        <Column(Name:="sonota_kazei_uriagedaka", Storage:="_Sonota_kazei_uriagedaka", DbType:="Money")>
        Public Property Sonota_kazei_uriagedaka() As Decimal?
            Get
                Return Me._Sonota_kazei_uriagedaka
            End Get
            Set(ByVal value As Decimal?)
                If _Sonota_kazei_uriagedaka.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Sonota_kazei_uriagedaka = value
                    Me.SendPropertyChanged("Sonota_kazei_uriagedaka")
                End If
            End Set
        End Property

        <Column(Name:="chosei_kasan", Storage:="_Chosei_kasan", DbType:="Money")>
        Public Property Chosei_kasan() As Decimal?
            Get
                Return Me._Chosei_kasan
            End Get
            Set(ByVal value As Decimal?)
                If _Chosei_kasan.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Chosei_kasan = value
                    Me.SendPropertyChanged("Chosei_kasan")
                End If
            End Set
        End Property

        <Column(Name:="chosei_gensan", Storage:="_Chosei_gensan", DbType:="Money")>
        Public Property Chosei_gensan() As Decimal?
            Get
                Return Me._Chosei_gensan
            End Get
            Set(ByVal value As Decimal?)
                If _Chosei_gensan.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Chosei_gensan = value
                    Me.SendPropertyChanged("Chosei_gensan")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Mapped like the other amounts; nothing in this class derives it from the other amount
        ''' columns, so callers must keep any total consistent themselves.
        ''' </summary>
        <Column(Name:="kazei_uriagedaka", Storage:="_Kazei_uriagedaka", DbType:="Money")>
        Public Property Kazei_uriagedaka() As Decimal?
            Get
                Return Me._Kazei_uriagedaka
            End Get
            Set(ByVal value As Decimal?)
                If _Kazei_uriagedaka.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Kazei_uriagedaka = value
                    Me.SendPropertyChanged("Kazei_uriagedaka")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Excluded from conflict checks as in the first class, so a submit writes it without
        ''' comparing it to the value read earlier.
        ''' </summary>
        <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
        Public Property Sishksn_date() As Date?
            Get
                Return Me._Sishksn_date
            End Get
            Set(ByVal value As Date?)
                If _Sishksn_date.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property

        <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>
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
        ''' Matches the first class's notification helpers. The classes share no base type, so any
        ''' change to notification must be repeated in all three.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            If ((Not (Me.PropertyChangingEvent) Is Nothing)) Then
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub

        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
            If ((Not (Me.PropertyChangedEvent) Is Nothing)) Then
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' The third table is keyed on surrogate key, Zeiritsu_kubun and Gyo_bango. It holds
    ''' Sonota_torihiki, six numbered variants and Sonota_torihiki_kazeiigai, each a separate
    ''' nullable money column.
    ''' </summary>
    <Table()>
    Public Class T346_shohizei_kani_uriageseirihyo_taiosuru_sonota
        Implements INotifyPropertyChanging
        Implements INotifyPropertyChanged

        Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Again a per-class shared instance with an empty property name.
        ''' </summary>
        Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

        Private _Surrogate_key As Integer
        Private _Zeiritsu_kubun As Byte
        Private _Gyo_bango As Byte
        ''' <summary>
        ''' Sonota_torihiki without a suffix and Sonota_torihiki1 are distinct columns; nothing here
        ''' ties either one to the other or to a total.
        ''' </summary>
        Private _Sonota_torihiki As Decimal?
        Private _Sonota_torihiki1 As Decimal?
        Private _Sonota_torihiki2 As Decimal?
        Private _Sonota_torihiki3 As Decimal?
        Private _Sonota_torihiki4 As Decimal?
        Private _Sonota_torihiki5 As Decimal?
        Private _Sonota_torihiki6 As Decimal?
        Private _Sonota_torihiki_kazeiigai As Decimal?
        Private _Sishksn_date As Date?
        Private _Sishksnusr_mei As String

        ''' <summary>
        ''' Not generated by the database; together with Zeiritsu_kubun and Gyo_bango, it must be
        ''' set before insert.
        ''' </summary>
        <Column(Name:="surrogate_key", Storage:="_Surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
        Public Property Surrogate_key() As Integer
            Get
                Return Me._Surrogate_key
            End Get
            Set(ByVal value As Integer)
                If Me._Surrogate_key <> value Then
                    Me.SendPropertyChanging()
                    Me._Surrogate_key = value
                    Me.SendPropertyChanged("Surrogate_key")
                End If
            End Set
        End Property

        <Column(Name:="zeiritsu_kubun", Storage:="_Zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)>
        Public Property Zeiritsu_kubun() As Byte
            Get
                Return Me._Zeiritsu_kubun
            End Get
            Set(ByVal value As Byte)
                If Me._Zeiritsu_kubun <> value Then
                    Me.SendPropertyChanging()
                    Me._Zeiritsu_kubun = value
                    Me.SendPropertyChanged("Zeiritsu_kubun")
                End If
            End Set
        End Property

        <Column(Name:="gyo_bango", Storage:="_Gyo_bango", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)>
        Public Property Gyo_bango() As Byte
            Get
                Return Me._Gyo_bango
            End Get
            Set(ByVal value As Byte)
                If Me._Gyo_bango <> value Then
                    Me.SendPropertyChanging()
                    Me._Gyo_bango = value
                    Me.SendPropertyChanged("Gyo_bango")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Each amount setter compares and notifies on its own, so filling all eight amounts on a
        ''' fresh object fires up to sixteen events, two for each property that actually changes.
        ''' </summary>
        <Column(Name:="sonota_torihiki", Storage:="_Sonota_torihiki", DbType:="Money")>
        Public Property Sonota_torihiki() As Decimal?
            Get
                Return Me._Sonota_torihiki
            End Get
            Set(ByVal value As Decimal?)
                If _Sonota_torihiki.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Sonota_torihiki = value
                    Me.SendPropertyChanged("Sonota_torihiki")
                End If
            End Set
        End Property

        <Column(Name:="sonota_torihiki1", Storage:="_Sonota_torihiki1", DbType:="Money")>
        Public Property Sonota_torihiki1() As Decimal?
            Get
                Return Me._Sonota_torihiki1
            End Get
            Set(ByVal value As Decimal?)
                If _Sonota_torihiki1.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Sonota_torihiki1 = value
                    Me.SendPropertyChanged("Sonota_torihiki1")
                End If
            End Set
        End Property

        <Column(Name:="sonota_torihiki2", Storage:="_Sonota_torihiki2", DbType:="Money")>
        Public Property Sonota_torihiki2() As Decimal?
            Get
                Return Me._Sonota_torihiki2
            End Get
            Set(ByVal value As Decimal?)
                If _Sonota_torihiki2.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Sonota_torihiki2 = value
                    Me.SendPropertyChanged("Sonota_torihiki2")
                End If
            End Set
        End Property

        <Column(Name:="sonota_torihiki3", Storage:="_Sonota_torihiki3", DbType:="Money")>
        Public Property Sonota_torihiki3() As Decimal?
            Get
                Return Me._Sonota_torihiki3
            End Get
            Set(ByVal value As Decimal?)
                If _Sonota_torihiki3.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Sonota_torihiki3 = value
                    Me.SendPropertyChanged("Sonota_torihiki3")
                End If
            End Set
        End Property

        <Column(Name:="sonota_torihiki4", Storage:="_Sonota_torihiki4", DbType:="Money")>
        Public Property Sonota_torihiki4() As Decimal?
            Get
                Return Me._Sonota_torihiki4
            End Get
            Set(ByVal value As Decimal?)
                If _Sonota_torihiki4.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Sonota_torihiki4 = value
                    Me.SendPropertyChanged("Sonota_torihiki4")
                End If
            End Set
        End Property

        <Column(Name:="sonota_torihiki5", Storage:="_Sonota_torihiki5", DbType:="Money")>
        Public Property Sonota_torihiki5() As Decimal?
            Get
                Return Me._Sonota_torihiki5
            End Get
            Set(ByVal value As Decimal?)
                If _Sonota_torihiki5.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Sonota_torihiki5 = value
                    Me.SendPropertyChanged("Sonota_torihiki5")
                End If
            End Set
        End Property

        <Column(Name:="sonota_torihiki6", Storage:="_Sonota_torihiki6", DbType:="Money")>
        Public Property Sonota_torihiki6() As Decimal?
            Get
                Return Me._Sonota_torihiki6
            End Get
            Set(ByVal value As Decimal?)
                If _Sonota_torihiki6.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Sonota_torihiki6 = value
                    Me.SendPropertyChanged("Sonota_torihiki6")
                End If
            End Set
        End Property

        <Column(Name:="sonota_torihiki_kazeiigai", Storage:="_Sonota_torihiki_kazeiigai", DbType:="Money")>
        Public Property Sonota_torihiki_kazeiigai() As Decimal?
            Get
                Return Me._Sonota_torihiki_kazeiigai
            End Get
            Set(ByVal value As Decimal?)
                If _Sonota_torihiki_kazeiigai.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Sonota_torihiki_kazeiigai = value
                    Me.SendPropertyChanged("Sonota_torihiki_kazeiigai")
                End If
            End Set
        End Property

        ''' <summary>
        ''' UpdateCheck.Never applies here too, so this date never causes a change conflict on
        ''' submit.
        ''' </summary>
        <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
        Public Property Sishksn_date() As Date?
            Get
                Return Me._Sishksn_date
            End Get
            Set(ByVal value As Date?)
                If _Sishksn_date.Equals(value) = False Then
                    Me.SendPropertyChanging()
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The 40-character limit is not enforced by this setter.
        ''' </summary>
        <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>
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
        ''' The same helpers again; every setter in this class depends on them for change tracking.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            If ((Not (Me.PropertyChangingEvent) Is Nothing)) Then
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub

        ''' <summary>
        ''' Raised once for each changed property, with that property's name, so a listener that
        ''' needs every amount gets one event per property rather than one for the whole row.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
            If ((Not (Me.PropertyChangedEvent) Is Nothing)) Then
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
