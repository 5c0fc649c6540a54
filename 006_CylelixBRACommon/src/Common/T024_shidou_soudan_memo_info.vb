' Maps one memo row, keyed by an integer number, to a LINQ to SQL entity with an entry date, a
' required title and two optional text columns. Every setter compares the new value with the
' stored one and does nothing when they match. On a difference it raises PropertyChanging with a
' shared empty-name argument, stores the value, and then raises PropertyChanged with the property
' name. This lets a DataContext record the original state before each change.
Imports System.Data.Linq.Mapping
Namespace Common
<Table()> _
Public Class T024_shidou_soudan_memo_info
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    ''' <summary>
    ''' A single reused argument with an empty property name serves every PropertyChanging event
    ''' from every instance.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _Shidou_soudan_memo_no As Integer

    Private _Input_date As Date

    Private _Title As String

    Private _Bibou_memo As String

    Private _Shidou_soudan_memo As String

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Int NOT NULL key without IsDbGenerated: the caller supplies the number, and an object left
    ''' unset carries key 0.
    ''' </summary>
    <Column(Name:="shidou_soudan_memo_no", Storage:="_Shidou_soudan_memo_no", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property Shidou_soudan_memo_no() As Integer
        Get
            Return Me._Shidou_soudan_memo_no
        End Get
        Set
            If ((Me._Shidou_soudan_memo_no = value) _
                = False) Then
                Me.SendPropertyChanging
                Me._Shidou_soudan_memo_no = value
                Me.SendPropertyChanged("Shidou_soudan_memo_no")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The non-nullable Date must be assigned before insert, because its default value lies outside
    ''' the SQL DateTime range; UpdateCheck.Never also keeps it out of concurrency checks.
    ''' </summary>
    <Column(Name:="input_date", Storage:="_Input_date", DbType:="DateTime NOT NULL", UpdateCheck:=UpdateCheck.Never)>
    Public Property Input_date() As Date
        Get
            Return Me._Input_date
        End Get
        Set
            ' Date equality compares the full timestamp, so a value differing only by seconds
            ' still counts as a change.
            If ((Me._Input_date = value) _
                = False) Then
                Me.SendPropertyChanging
                Me._Input_date = value
                Me.SendPropertyChanged("Input_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The mapping marks Title as non-null, but the setter itself accepts Nothing and leaves any
    ''' rejection to the database side; the 30-character limit is not checked here either.
    ''' </summary>
    <Column(Name:="title", Storage:="_Title", DbType:="NVarChar(30) NOT NULL", CanBeNull:=False)>
    Public Property Title() As String
        Get
            Return Me._Title
        End Get
        Set
            If (String.Equals(Me._Title, value) = False) Then
                Me.SendPropertyChanging
                Me._Title = value
                Me.SendPropertyChanged("Title")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Both memo columns share the NVarChar(280) limit, and neither setter trims or checks length.
    ''' </summary>
    <Column(Name:="bibou_memo", Storage:="_Bibou_memo", DbType:="NVarChar(280)")>
    Public Property Bibou_memo() As String
        Get
            Return Me._Bibou_memo
        End Get
        Set
            If (String.Equals(Me._Bibou_memo, value) = False) Then
                Me.SendPropertyChanging
                Me._Bibou_memo = value
                Me.SendPropertyChanged("Bibou_memo")
            End If
        End Set
    End Property

    <Column(Name:="shidou_soudan_memo", Storage:="_Shidou_soudan_memo", DbType:="NVarChar(280)")>
    Public Property Shidou_soudan_memo() As String
        Get
            Return Me._Shidou_soudan_memo
        End Get
        Set
            If (String.Equals(Me._Shidou_soudan_memo, value) = False) Then
                Me.SendPropertyChanging
                Me._Shidou_soudan_memo = value
                Me.SendPropertyChanged("Shidou_soudan_memo")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Called before each field assignment so the change tracker can snapshot the old values.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
            = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Raised only after the new value is stored, so handlers that read the property see the
    ''' updated value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
            = True) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class
End Namespace
