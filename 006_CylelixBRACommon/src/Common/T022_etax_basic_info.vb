' Maps one user-number-keyed row to a LINQ to SQL entity with a string key, three optional text
' columns and a nullable date. Each property setter compares the incoming value with the stored
' one and acts only on a difference. It then raises PropertyChanging before storing and
' PropertyChanged after, so a DataContext change tracker can capture original values before they
' are overwritten. Assigning an equal value raises nothing.
Imports System.Data.Linq.Mapping
Namespace Common
''' <summary>
''' With no Name given, the attribute maps the class to a table named after the class itself.
''' </summary>
<Table()> _
Public Class T022_etax_basic_info
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging event,
    ''' so listeners learn that the object is about to change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _User_no As String

    Private _Shinkoku_kai_cd As String

    Private _Etax_nozeisha_id As String

    Private _Saishukoshin_date As System.Nullable(Of Date)

    Private _Saishukoshin_user As String

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The primary key must hold a value, since the mapping marks it NOT NULL and CanBeNull False;
    ''' the setter does not check the six-character limit, so longer strings reach the database as
    ''' they are.
    ''' </summary>
    <Column(Name:="user_no", Storage:="_User_no", DbType:="NVarChar(6) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property User_no() As String
        Get
            Return Me._User_no
        End Get
        Set
            ' String.Equals is ordinal and accepts Nothing on either side: setting Nothing over
            ' Nothing raises no events, while changing "abc" to "ABC" counts as a change.
            If (String.Equals(Me._User_no, value) = False) Then
                Me.SendPropertyChanging
                Me._User_no = value
                Me.SendPropertyChanged("User_no")
            End If
        End Set
    End Property

    <Column(Name:="shinkoku_kai_cd", Storage:="_Shinkoku_kai_cd", DbType:="NVarChar(10)")>
    Public Property Shinkoku_kai_cd() As String
        Get
            Return Me._Shinkoku_kai_cd
        End Get
        Set
            If (String.Equals(Me._Shinkoku_kai_cd, value) = False) Then
                Me.SendPropertyChanging
                Me._Shinkoku_kai_cd = value
                Me.SendPropertyChanged("Shinkoku_kai_cd")
            End If
        End Set
    End Property

    <Column(Name:="etax_nozeisha_id", Storage:="_Etax_nozeisha_id", DbType:="NVarChar(16)")>
    Public Property Etax_nozeisha_id() As String
        Get
            Return Me._Etax_nozeisha_id
        End Get
        Set
            If (String.Equals(Me._Etax_nozeisha_id, value) = False) Then
                Me.SendPropertyChanging
                Me._Etax_nozeisha_id = value
                Me.SendPropertyChanged("Etax_nozeisha_id")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the optimistic concurrency comparison, so a
    ''' differing stored timestamp alone does not cause an update conflict.
    ''' </summary>
    <Column(Name:="saishukoshin_date", Storage:="_Saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Saishukoshin_date() As System.Nullable(Of Date)
        Get
            Return Me._Saishukoshin_date
        End Get
        Set
            ' Nullable Equals treats two empty values as equal and otherwise compares the dates,
            ' so only a real change notifies.
            If (Me._Saishukoshin_date.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Saishukoshin_date = value
                Me.SendPropertyChanged("Saishukoshin_date")
            End If
        End Set
    End Property

    <Column(Name:="saishukoshin_user", Storage:="_Saishukoshin_user", DbType:="NVarChar(40)")>
    Public Property Saishukoshin_user() As String
        Get
            Return Me._Saishukoshin_user
        End Get
        Set
            If (String.Equals(Me._Saishukoshin_user, value) = False) Then
                Me.SendPropertyChanging
                Me._Saishukoshin_user = value
                Me.SendPropertyChanged("Saishukoshin_user")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Every setter calls this before overwriting its field; the order matters because a tracker
    ''' listening here records the old state.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
            = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Called after the field is stored, passing the exact property name so bound listeners can
    ''' refresh that one value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
            = True) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class
End Namespace
