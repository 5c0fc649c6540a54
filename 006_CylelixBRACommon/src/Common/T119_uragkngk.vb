' Maps one row of a LINQ to SQL table onto a change-tracking entity holding four numbered groups,
' each made of two names, a number string and a Money amount, followed by two further amounts, a
' timestamp and a user name. Each setter writes its backing field only when the new value differs,
' wrapping the write in PropertyChanging and PropertyChanged so a DataContext can snapshot
' originals and submit an UPDATE of the changed columns. Data_no is the primary key that
' identifies the row. The class enforces no rule between columns: each amount is stored exactly as
' assigned, and nothing is computed from the others.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common

''' <summary>
''' With no Name given, LINQ to SQL takes the table name from the class name, T119_uragkngk, so
''' renaming the class retargets the mapping.
''' </summary>
<Table()> _
Public Class T119_uragkngk
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared args object with an empty property name serves every PropertyChanging raise on
    ''' every instance, so that event allocates nothing per set.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Within one DataContext, rows with the same Data_no resolve to one cached instance; Integer's
    ''' default 0 is a valid key, not an unset marker.
    ''' </summary>
    Private _Data_no As Integer
    ''' <summary>
    ''' Groups 1 to 4 repeat one layout: a name of up to 20 characters, a name of up to 40, a number
    ''' string of up to 14 and a Money amount.
    ''' </summary>
    Private _Uragskme1_mei As String
    Private _Urag_syzch1_mei As String
    ''' <summary>
    ''' Held as a string rather than a number, so leading zeros and non-digit characters are kept,
    ''' and comparisons on it are ordinal text comparisons.
    ''' </summary>
    Private _Urag_trk1_no As String
    Private _Urag1_kngk As Nullable(Of Decimal)
    Private _Uragskme2_mei As String
    Private _Urag_syzch2_mei As String
    Private _Urag_trk2_no As String
    Private _Urag2_kngk As Nullable(Of Decimal)
    Private _Uragskme3_mei As String
    Private _Urag_syzch3_mei As String
    Private _Urag_trk3_no As String
    Private _Urag3_kngk As Nullable(Of Decimal)
    Private _Uragskme4_mei As String
    Private _Urag_syzch4_mei As String
    Private _Urag_trk4_no As String
    Private _Urag4_kngk As Nullable(Of Decimal)
    ''' <summary>
    ''' These two amounts have no numbered suffix; nothing here derives them from Urag1_kngk to
    ''' Urag4_kngk, so code that sets the group amounts must set these as well if the values are
    ''' meant to agree.
    ''' </summary>
    Private _Jkig_uragsk_kei_kngk As Nullable(Of Decimal)
    Private _Urag_kei_kngk As Nullable(Of Decimal)
    ''' <summary>
    ''' Nothing maps to NULL; a non-null value must be within SQL datetime's range (year 1753
    ''' onward), so an unset Date such as Date.MinValue cannot be submitted.
    ''' </summary>
    Private _Sishksn_date As Nullable(Of Date)
    Private _Sishksnusr_mei As String

    ''' <summary>
    ''' LINQ to SQL needs this parameterless constructor to create instances while reading query
    ''' results; it then fills the fields named by each Storage directly.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Storage makes loaded values go straight into the field, skipping the setter and its events;
    ''' IsPrimaryKey makes this the key used to find the row for updates and deletes.
    ''' </summary>
    <Column(Name:="data_no", Storage:="_Data_no", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property Data_no() As Integer
        Get
            Return Me._Data_no
        End Get
        Set(ByVal value As Integer)
            ' Comparing first means that assigning the current key again raises no events and
            ' leaves the entity unmodified.
            If ((Me._Data_no = value) _
                        = False) Then
                ' Changing must come before the write so a tracking DataContext can still read the
                ' original value; Changed comes after so listeners see the new one.
                Me.SendPropertyChanging()
                Me._Data_no = value
                Me.SendPropertyChanged("Data_no")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter accepts any length; the 20-character limit of the column applies only when the
    ''' row is submitted.
    ''' </summary>
    <Column(Name:="uragskme1_mei", Storage:="_Uragskme1_mei", DbType:="NVarChar(20)")> _
    Public Property Uragskme1_mei() As String
        Get
            Return Me._Uragskme1_mei
        End Get
        Set(ByVal value As String)
            ' The comparison is ordinal and case-sensitive: a change of letter case alone counts
            ' as a change, and Nothing and "" also differ from each other.
            If (String.Equals(Me._Uragskme1_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Uragskme1_mei = value
                Me.SendPropertyChanged("Uragskme1_mei")
            End If
        End Set
    End Property

    <Column(Name:="urag_syzch1_mei", Storage:="_Urag_syzch1_mei", DbType:="NVarChar(40)")> _
    Public Property Urag_syzch1_mei() As String
        Get
            Return Me._Urag_syzch1_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Urag_syzch1_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Urag_syzch1_mei = value
                Me.SendPropertyChanged("Urag_syzch1_mei")
            End If
        End Set
    End Property

    <Column(Name:="urag_trk1_no", Storage:="_Urag_trk1_no", DbType:="NVarChar(14)")> _
    Public Property Urag_trk1_no() As String
        Get
            Return Me._Urag_trk1_no
        End Get
        Set(ByVal value As String)
            ' A value that differs only by trailing spaces counts as a change here, even though
            ' SQL Server's string equality ignores trailing spaces.
            If (String.Equals(Me._Urag_trk1_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Urag_trk1_no = value
                Me.SendPropertyChanged("Urag_trk1_no")
            End If
        End Set
    End Property

    <Column(Name:="urag1_kngk", Storage:="_Urag1_kngk", DbType:="Money")> _
    Public Property Urag1_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Urag1_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Nullable(Of Decimal).Equals treats Nothing as equal only to Nothing, so a cleared
            ' amount (NULL) and a zero amount (0) are kept apart and switching between them raises
            ' both events.
            If (Me._Urag1_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Urag1_kngk = value
                Me.SendPropertyChanged("Urag1_kngk")
            End If
        End Set
    End Property

    <Column(Name:="uragskme2_mei", Storage:="_Uragskme2_mei", DbType:="NVarChar(20)")> _
    Public Property Uragskme2_mei() As String
        Get
            Return Me._Uragskme2_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Uragskme2_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Uragskme2_mei = value
                Me.SendPropertyChanged("Uragskme2_mei")
            End If
        End Set
    End Property

    <Column(Name:="urag_syzch2_mei", Storage:="_Urag_syzch2_mei", DbType:="NVarChar(40)")> _
    Public Property Urag_syzch2_mei() As String
        Get
            Return Me._Urag_syzch2_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Urag_syzch2_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Urag_syzch2_mei = value
                Me.SendPropertyChanged("Urag_syzch2_mei")
            End If
        End Set
    End Property

    <Column(Name:="urag_trk2_no", Storage:="_Urag_trk2_no", DbType:="NVarChar(14)")> _
    Public Property Urag_trk2_no() As String
        Get
            Return Me._Urag_trk2_no
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Urag_trk2_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Urag_trk2_no = value
                Me.SendPropertyChanged("Urag_trk2_no")
            End If
        End Set
    End Property

    <Column(Name:="urag2_kngk", Storage:="_Urag2_kngk", DbType:="Money")> _
    Public Property Urag2_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Urag2_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Urag2_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Urag2_kngk = value
                Me.SendPropertyChanged("Urag2_kngk")
            End If
        End Set
    End Property

    <Column(Name:="uragskme3_mei", Storage:="_Uragskme3_mei", DbType:="NVarChar(20)")> _
    Public Property Uragskme3_mei() As String
        Get
            Return Me._Uragskme3_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Uragskme3_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Uragskme3_mei = value
                Me.SendPropertyChanged("Uragskme3_mei")
            End If
        End Set
    End Property

    <Column(Name:="urag_syzch3_mei", Storage:="_Urag_syzch3_mei", DbType:="NVarChar(40)")> _
    Public Property Urag_syzch3_mei() As String
        Get
            Return Me._Urag_syzch3_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Urag_syzch3_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Urag_syzch3_mei = value
                Me.SendPropertyChanged("Urag_syzch3_mei")
            End If
        End Set
    End Property

    <Column(Name:="urag_trk3_no", Storage:="_Urag_trk3_no", DbType:="NVarChar(14)")> _
    Public Property Urag_trk3_no() As String
        Get
            Return Me._Urag_trk3_no
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Urag_trk3_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Urag_trk3_no = value
                Me.SendPropertyChanged("Urag_trk3_no")
            End If
        End Set
    End Property

    <Column(Name:="urag3_kngk", Storage:="_Urag3_kngk", DbType:="Money")> _
    Public Property Urag3_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Urag3_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Urag3_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Urag3_kngk = value
                Me.SendPropertyChanged("Urag3_kngk")
            End If
        End Set
    End Property

    <Column(Name:="uragskme4_mei", Storage:="_Uragskme4_mei", DbType:="NVarChar(20)")> _
    Public Property Uragskme4_mei() As String
        Get
            Return Me._Uragskme4_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Uragskme4_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Uragskme4_mei = value
                Me.SendPropertyChanged("Uragskme4_mei")
            End If
        End Set
    End Property

    <Column(Name:="urag_syzch4_mei", Storage:="_Urag_syzch4_mei", DbType:="NVarChar(40)")> _
    Public Property Urag_syzch4_mei() As String
        Get
            Return Me._Urag_syzch4_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Urag_syzch4_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Urag_syzch4_mei = value
                Me.SendPropertyChanged("Urag_syzch4_mei")
            End If
        End Set
    End Property

    <Column(Name:="urag_trk4_no", Storage:="_Urag_trk4_no", DbType:="NVarChar(14)")> _
    Public Property Urag_trk4_no() As String
        Get
            Return Me._Urag_trk4_no
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Urag_trk4_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Urag_trk4_no = value
                Me.SendPropertyChanged("Urag_trk4_no")
            End If
        End Set
    End Property

    <Column(Name:="urag4_kngk", Storage:="_Urag4_kngk", DbType:="Money")> _
    Public Property Urag4_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Urag4_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Urag4_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Urag4_kngk = value
                Me.SendPropertyChanged("Urag4_kngk")
            End If
        End Set
    End Property

    <Column(Name:="jkig_uragsk_kei_kngk", Storage:="_Jkig_uragsk_kei_kngk", DbType:="Money")> _
    Public Property Jkig_uragsk_kei_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jkig_uragsk_kei_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Decimal equality ignores scale: 1500.0 and 1500.00 compare equal, so such an
            ' assignment neither raises events nor marks the row changed.
            If (Me._Jkig_uragsk_kei_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jkig_uragsk_kei_kngk = value
                Me.SendPropertyChanged("Jkig_uragsk_kei_kngk")
            End If
        End Set
    End Property

    <Column(Name:="urag_kei_kngk", Storage:="_Urag_kei_kngk", DbType:="Money")> _
    Public Property Urag_kei_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Urag_kei_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Urag_kei_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Urag_kei_kngk = value
                Me.SendPropertyChanged("Urag_kei_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never keeps this column out of the optimistic concurrency check, so a value
    ''' changed elsewhere since loading does not cause a change conflict on submit; the other
    ''' columns keep the default check.
    ''' </summary>
    <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property Sishksn_date() As Nullable(Of Date)
        Get
            Return Me._Sishksn_date
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._Sishksn_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property

    <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")> _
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
    ''' A tracking DataContext listens here to learn that a property is about to change before any
    ''' field is overwritten.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' A subclass may override this to add behaviour, but skipping the base call stops the event,
    ''' and setter edits may then not reach SubmitChanges.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the event's backing delegate; Nothing means no handler is
        ' attached, so the raise is skipped.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' Unlike the changing args, a new object is built each time because it carries the
            ' name of the property that changed.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
End Namespace
