' A LINQ to SQL entity for a single row keyed by a surrogate key, holding a taxable period's start
' and end dates, a name and audit fields. Each setter compares the stored value, raises
' PropertyChanging, assigns, then raises PropertyChanged with the property name, and assigning an
' equal value raises no event.
Option Strict On
Option Explicit On

Imports System.Data.Linq.Mapping

Namespace Common
''' <summary>
''' Mapped to a table named after the class, because no Name is given.
''' </summary>
<Table> _
Public Class T334_shohizei_kani_fuhyo5_2
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' The only key column, so each surrogate key identifies at most one row of this table.
    ''' </summary>
    Private _Surrogate_key As Integer

    Private _Kazeikikan_start_date As System.Nullable(Of Date)

    Private _Kazeikikan_end_date As System.Nullable(Of Date)

    Private _Shimei_meisho_mei As String

    Private _Saishukoshin_date As System.Nullable(Of Date)

    Private _Saishukoshin_user As String

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' A single IsPrimaryKey column, unlike the composite key in the per-rate table.
    ''' </summary>
    <Column(Name:="surrogate_key", Storage:="_Surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=true)>
    Public Property Surrogate_key() As Integer
        Get
            Return Me._Surrogate_key
        End Get
        Set
            If ((Me._Surrogate_key = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._Surrogate_key = value
                Me.SendPropertyChanged("Surrogate_key")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Both period dates use UpdateCheck.Never, so LINQ to SQL leaves them out of the concurrency
    ''' check on update. Only the other columns can cause a conflict.
    ''' </summary>
    <Column(Name:="kazeikikan_start_date", Storage:="_Kazeikikan_start_date", DbType:="DateTime", UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Kazeikikan_start_date() As System.Nullable(Of Date)
        Get
            Return Me._Kazeikikan_start_date
        End Get
        Set
            ' Nullable Equals counts two Nothing values as equal and raises no event. Nothing
            ' compared with any date counts as a change.
            If (Me._Kazeikikan_start_date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kazeikikan_start_date = value
                Me.SendPropertyChanged("Kazeikikan_start_date")
            End If
        End Set
    End Property

    <Column(Name:="kazeikikan_end_date", Storage:="_Kazeikikan_end_date", DbType:="DateTime", UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Kazeikikan_end_date() As System.Nullable(Of Date)
        Get
            Return Me._Kazeikikan_end_date
        End Get
        Set
            If (Me._Kazeikikan_end_date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kazeikikan_end_date = value
                Me.SendPropertyChanged("Kazeikikan_end_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter accepts a string of any length. The 12-character limit applies only at the
    ''' column.
    ''' </summary>
    <Column(Name:="shimei_meisho_mei", Storage:="_Shimei_meisho_mei", DbType:="NVarChar(12)")>
    Public Property Shimei_meisho_mei() As String
        Get
            Return Me._Shimei_meisho_mei
        End Get
        Set
            ' Case-sensitive and safe with Nothing. Setting an empty string over Nothing counts as
            ' a change.
            If (String.Equals(Me._Shimei_meisho_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Shimei_meisho_mei = value
                Me.SendPropertyChanged("Shimei_meisho_mei")
            End If
        End Set
    End Property

    <Column(Name:="saishukoshin_date", Storage:="_Saishukoshin_date", DbType:="DateTime", UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Saishukoshin_date() As System.Nullable(Of Date)
        Get
            Return Me._Saishukoshin_date
        End Get
        Set
            If (Me._Saishukoshin_date.Equals(value) = false) Then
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
            If (String.Equals(Me._Saishukoshin_user, value) = false) Then
                Me.SendPropertyChanging
                Me._Saishukoshin_user = value
                Me.SendPropertyChanged("Saishukoshin_user")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' One shared instance with no property name is reused for every PropertyChanging notification.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' New arguments are created for each call, each carrying the name of the property just
    ''' written.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
