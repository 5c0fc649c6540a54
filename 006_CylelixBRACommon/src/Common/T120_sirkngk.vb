' Maps one row of a database table, through LINQ to SQL, to an object whose properties mirror its
' columns: an integer primary key, four numbered sets of three strings and a Money amount, two
' more Money amounts, a nullable timestamp and a final string. Every setter follows the same
' order: it compares the new value with the stored field, returns early when they are equal, and
' otherwise raises PropertyChanging, writes the field, then raises PropertyChanged with the
' property's name. The two protected Send methods at the end raise these events, so a DataContext
' can snapshot the old values and track the edit.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
    ''' <summary>
    ''' The Table attribute gives no Name, so LINQ to SQL takes the table name from the class name.
    ''' Each Column attribute's Name gives the actual column, and its Storage lets the runtime read
    ''' and write the private field directly, bypassing the setter and its events.
    ''' </summary>
    <Table()>
    Public Class T120_sirkngk
        Implements INotifyPropertyChanging, INotifyPropertyChanged


        ''' <summary>
        ''' A single shared instance is reused for every PropertyChanging event, so no allocation
        ''' happens per assignment. Because its property name is empty, listeners learn only that
        ''' this object is about to change, not which property.
        ''' </summary>
        Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

        ''' <summary>
        ''' The backing fields hold the column values. Nullable types match columns that allow NULL,
        ''' and each field starts as Nothing until a row is loaded or a value is assigned.
        ''' </summary>
        Private _Data_no As Integer

        Private _Sirskme1_mei As String

        Private _Sir_syzch1_mei As String

        Private _Sir_trk1_no As String

        Private _Sir1_kngk As System.Nullable(Of Decimal)

        Private _Sirskme2_mei As String

        Private _Sir_syzch2_mei As String

        Private _Sir_trk2_no As String

        Private _Sir2_kngk As System.Nullable(Of Decimal)

        Private _Sirskme3_mei As String

        Private _Sir_syzch3_mei As String

        Private _Sir_trk3_no As String

        Private _Sir3_kngk As System.Nullable(Of Decimal)

        Private _Sirskme4_mei As String

        Private _Sir_syzch4_mei As String

        Private _Sir_trk4_no As String

        Private _Sir4_kngk As System.Nullable(Of Decimal)

        Private _Jkig_sirsk_kei_kngk As System.Nullable(Of Decimal)

        Private _Sir_kei_kngk As System.Nullable(Of Decimal)

        Private _Sishksn_date As System.Nullable(Of Date)

        Private _Sishksnusr_mei As String

        ''' <summary>
        ''' LINQ to SQL needs a public parameterless constructor so it can create instances while
        ''' reading rows.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' This is the only key column. It is declared NOT NULL, so it is a plain Integer that
        ''' defaults to 0 on a new instance. LINQ to SQL uses this value to tell tracked objects
        ''' apart.
        ''' </summary>
        <Column(Storage:="_Data_no", Name:="data_no", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
        Public Property Data_no() As Integer
            Get
                Return Me._Data_no
            End Get
            Set(ByVal value As Integer)
                ' Integer comparison: assigning the current value again does nothing, so no event
                ' fires and the object is not marked as modified.
                If ((Me._Data_no = value) = False) Then
                    ' The Changing event must fire before the field is written, so a change
                    ' tracker can still read the old value.
                    Me.SendPropertyChanging()
                    Me._Data_no = value
                    Me.SendPropertyChanged("Data_no")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The four numbered sirskme fields are NVarChar(20). The setter does not check length, so
        ''' a longer string is caught only by the database when changes are submitted.
        ''' </summary>
        <Column(Storage:="_Sirskme1_mei", Name:="sirskme1_mei", DbType:="NVarChar(20)")>
        Public Property Sirskme1_mei() As String
            Get
                Return Me._Sirskme1_mei
            End Get
            Set(ByVal value As String)
                ' The shared String.Equals compares ordinally and is case-sensitive. "a" replaced
                ' by "A" counts as a change, and null replaced by any non-null string does too.
                If (String.Equals(Me._Sirskme1_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sirskme1_mei = value
                    Me.SendPropertyChanged("Sirskme1_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Each numbered sir_syzch column is NVarChar(40). The setter follows the same compare,
        ''' notify, assign, notify order as the others.
        ''' </summary>
        <Column(Storage:="_Sir_syzch1_mei", Name:="sir_syzch1_mei", DbType:="NVarChar(40)")>
        Public Property Sir_syzch1_mei() As String
            Get
                Return Me._Sir_syzch1_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Sir_syzch1_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sir_syzch1_mei = value
                    Me.SendPropertyChanged("Sir_syzch1_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Each numbered sir_trk column is NVarChar(14) and is held as a String, so leading zeros
        ''' or other characters are kept exactly as given.
        ''' </summary>
        <Column(Storage:="_Sir_trk1_no", Name:="sir_trk1_no", DbType:="NVarChar(14)")>
        Public Property Sir_trk1_no() As String
            Get
                Return Me._Sir_trk1_no
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Sir_trk1_no, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sir_trk1_no = value
                    Me.SendPropertyChanged("Sir_trk1_no")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The Money column type maps to a nullable Decimal. SQL Server stores Money with four
        ''' decimal places, so a value such as 1.23456 is rounded when it is saved.
        ''' </summary>
        <Column(Storage:="_Sir1_kngk", Name:="sir1_kngk", DbType:="Money")>
        Public Property Sir1_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Sir1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                ' Nullable Equals treats two Nothing values as equal and Nothing versus any number
                ' as unequal. Decimal equality ignores scale, so replacing 1.0 with 1.00 raises no
                ' events and leaves the field holding 1.0.
                If (Me._Sir1_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sir1_kngk = value
                    Me.SendPropertyChanged("Sir1_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The second numbered set repeats the first set's column types, lengths and
        ''' change-notification order exactly.
        ''' </summary>
        <Column(Storage:="_Sirskme2_mei", Name:="sirskme2_mei", DbType:="NVarChar(20)")>
        Public Property Sirskme2_mei() As String
            Get
                Return Me._Sirskme2_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Sirskme2_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sirskme2_mei = value
                    Me.SendPropertyChanged("Sirskme2_mei")
                End If
            End Set
        End Property

        <Column(Storage:="_Sir_syzch2_mei", Name:="sir_syzch2_mei", DbType:="NVarChar(40)")>
        Public Property Sir_syzch2_mei() As String
            Get
                Return Me._Sir_syzch2_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Sir_syzch2_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sir_syzch2_mei = value
                    Me.SendPropertyChanged("Sir_syzch2_mei")
                End If
            End Set
        End Property

        <Column(Storage:="_Sir_trk2_no", Name:="sir_trk2_no", DbType:="NVarChar(14)")>
        Public Property Sir_trk2_no() As String
            Get
                Return Me._Sir_trk2_no
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Sir_trk2_no, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sir_trk2_no = value
                    Me.SendPropertyChanged("Sir_trk2_no")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The Money amount of the second set. Like the other numbered amounts, it is independent:
        ''' nothing in this class sums or checks them against each other.
        ''' </summary>
        <Column(Storage:="_Sir2_kngk", Name:="sir2_kngk", DbType:="Money")>
        Public Property Sir2_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Sir2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Sir2_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sir2_kngk = value
                    Me.SendPropertyChanged("Sir2_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Sirskme3_mei", Name:="sirskme3_mei", DbType:="NVarChar(20)")>
        Public Property Sirskme3_mei() As String
            Get
                Return Me._Sirskme3_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Sirskme3_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sirskme3_mei = value
                    Me.SendPropertyChanged("Sirskme3_mei")
                End If
            End Set
        End Property

        <Column(Storage:="_Sir_syzch3_mei", Name:="sir_syzch3_mei", DbType:="NVarChar(40)")>
        Public Property Sir_syzch3_mei() As String
            Get
                Return Me._Sir_syzch3_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Sir_syzch3_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sir_syzch3_mei = value
                    Me.SendPropertyChanged("Sir_syzch3_mei")
                End If
            End Set
        End Property

        <Column(Storage:="_Sir_trk3_no", Name:="sir_trk3_no", DbType:="NVarChar(14)")>
        Public Property Sir_trk3_no() As String
            Get
                Return Me._Sir_trk3_no
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Sir_trk3_no, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sir_trk3_no = value
                    Me.SendPropertyChanged("Sir_trk3_no")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The third set's Money amount behaves the same way as the first two, including the
        ''' scale-insensitive equality check.
        ''' </summary>
        <Column(Storage:="_Sir3_kngk", Name:="sir3_kngk", DbType:="Money")>
        Public Property Sir3_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Sir3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Sir3_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sir3_kngk = value
                    Me.SendPropertyChanged("Sir3_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Sirskme4_mei", Name:="sirskme4_mei", DbType:="NVarChar(20)")>
        Public Property Sirskme4_mei() As String
            Get
                Return Me._Sirskme4_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Sirskme4_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sirskme4_mei = value
                    Me.SendPropertyChanged("Sirskme4_mei")
                End If
            End Set
        End Property

        <Column(Storage:="_Sir_syzch4_mei", Name:="sir_syzch4_mei", DbType:="NVarChar(40)")>
        Public Property Sir_syzch4_mei() As String
            Get
                Return Me._Sir_syzch4_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Sir_syzch4_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sir_syzch4_mei = value
                    Me.SendPropertyChanged("Sir_syzch4_mei")
                End If
            End Set
        End Property

        <Column(Storage:="_Sir_trk4_no", Name:="sir_trk4_no", DbType:="NVarChar(14)")>
        Public Property Sir_trk4_no() As String
            Get
                Return Me._Sir_trk4_no
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Sir_trk4_no, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sir_trk4_no = value
                    Me.SendPropertyChanged("Sir_trk4_no")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The fourth set's amount. The four numbered sets are separate columns rather than a
        ''' collection, so adding a fifth set means a new field, a new property and a new column.
        ''' </summary>
        <Column(Storage:="_Sir4_kngk", Name:="sir4_kngk", DbType:="Money")>
        Public Property Sir4_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Sir4_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Sir4_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sir4_kngk = value
                    Me.SendPropertyChanged("Sir4_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Stored and set on its own. No code here derives it from the numbered amounts or keeps it
        ''' consistent with them.
        ''' </summary>
        <Column(Storage:="_Jkig_sirsk_kei_kngk", Name:="jkig_sirsk_kei_kngk", DbType:="Money")>
        Public Property Jkig_sirsk_kei_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Jkig_sirsk_kei_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Jkig_sirsk_kei_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Jkig_sirsk_kei_kngk = value
                    Me.SendPropertyChanged("Jkig_sirsk_kei_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Another independent Money column. Any relationship to the other amounts must be kept by
        ''' the calling code.
        ''' </summary>
        <Column(Storage:="_Sir_kei_kngk", Name:="sir_kei_kngk", DbType:="Money")>
        Public Property Sir_kei_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Sir_kei_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Sir_kei_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sir_kei_kngk = value
                    Me.SendPropertyChanged("Sir_kei_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' UpdateCheck.Never keeps this column out of the optimistic-concurrency WHERE clause. If
        ''' another user changes only this value, an update from here still succeeds rather than
        ''' raising a conflict.
        ''' </summary>
        <Column(Storage:="_Sishksn_date", Name:="sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
        Public Property Sishksn_date() As System.Nullable(Of Date)
            Get
                Return Me._Sishksn_date
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                ' Nullable Date equality compares the whole date and time value, so a difference
                ' of one tick counts as a change. The DateTime column may still round the value
                ' when it is stored.
                If (Me._Sishksn_date.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property

        ''' <summary>
        ''' NVarChar(40) string column. Unlike the timestamp, it keeps the default update check, so
        ''' it takes part in conflict detection.
        ''' </summary>
        <Column(Storage:="_Sishksnusr_mei", Name:="sishksnusr_mei", DbType:="NVarChar(40)")>
        Public Property Sishksnusr_mei() As String
            Get
                Return Me._Sishksnusr_mei
            End Get
            Set(ByVal value As String)
                ' Same ordinal, case-sensitive comparison as the other string setters. Null and
                ' non-null values always count as a change.
                If (String.Equals(Me._Sishksnusr_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sishksnusr_mei = value
                    Me.SendPropertyChanged("Sishksnusr_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Raised before any mapped property is written. LINQ to SQL subscribes to it when it
        ''' tracks the object.
        ''' </summary>
        Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

        ''' <summary>
        ''' Raised after a write with the property's name. It lets data-bound views refresh only the
        ''' affected property.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Overridable, so a derived class can add logic before each change. An override that never
        ''' raises the event stops a DataContext from seeing the original values.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            ' PropertyChangingEvent is the backing field that VB generates for the event, and it
            ' is Nothing while no handler is attached. In that case the method does nothing.
            If (Not (Me.PropertyChangingEvent) Is Nothing) Then
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub

        ''' <summary>
        ''' Receives the exact property name from each setter. Passing a name that does not match
        ''' the property would leave listeners refreshing the wrong member.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
            If (Not (Me.PropertyChangedEvent) Is Nothing) Then
                ' Unlike the Changing path, a new argument object is allocated on every call
                ' because each one carries a different property name.
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
