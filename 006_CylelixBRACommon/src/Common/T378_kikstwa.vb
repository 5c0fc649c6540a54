' Maps one row of a database table to an object for LINQ to SQL, keyed by a single integer and
' carrying four nullable integer columns. Every setter compares the incoming value with its field
' and, only on a difference, raises PropertyChanging, writes, then raises PropertyChanged, so the
' change tracker sees the original value before each write. Rows loaded from the database fill the
' Storage fields directly and raise no events.
Option Strict Off
Option Explicit On
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
<Table()> _
Public Class T378_kikstwa
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The sole primary key, so each Info_no identifies at most one row.
    ''' </summary>
    Private _Info_no As Integer

    Private _Kikstwa_bo As System.Nullable(Of Integer)

    Private _Kikstwa_si As System.Nullable(Of Integer)

    ''' <summary>
    ''' St_date and Ed_date are stored as plain Int, not a date type; no conversion happens here,
    ''' and nothing checks that St_date precedes Ed_date.
    ''' </summary>
    Private _St_date As System.Nullable(Of Integer)

    Private _Ed_date As System.Nullable(Of Integer)

    <Column(Storage:="_Info_no", Name:="info_no", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property Info_no() As Integer
        Get
            Return Me._Info_no
        End Get
        Set(ByVal value As Integer)
            If ((Me._Info_no = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Info_no = value
                Me.SendPropertyChanged("Info_no")
            End If
        End Set
    End Property


    <Column(Storage:="_Kikstwa_bo", Name:="kikstwa_bo", DbType:="Int")> _
    Public Property Kikstwa_bo() As System.Nullable(Of Integer)
        Get
            Return Me._Kikstwa_bo
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable.Equals treats Nothing and 0 as different, so assigning 0 to a NULL column
            ' raises both events and saves 0.
            If (Me._Kikstwa_bo.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kikstwa_bo = value
                Me.SendPropertyChanged("Kikstwa_bo")
            End If
        End Set
    End Property

    <Column(Storage:="_Kikstwa_si", Name:="kikstwa_si", DbType:="Int")> _
    Public Property Kikstwa_si() As System.Nullable(Of Integer)
        Get
            Return Me._Kikstwa_si
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Kikstwa_si.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kikstwa_si = value
                Me.SendPropertyChanged("Kikstwa_si")
            End If
        End Set
    End Property

    <Column(Storage:="_St_date", Name:="st_date", DbType:="Int")> _
    Public Property St_date() As System.Nullable(Of Integer)
        Get
            Return Me._St_date
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._St_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._St_date = value
                Me.SendPropertyChanged("St_date")
            End If
        End Set
    End Property

    <Column(Storage:="_Ed_date", Name:="ed_date", DbType:="Int")> _
    Public Property Ed_date() As System.Nullable(Of Integer)
        Get
            Return Me._Ed_date
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Ed_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ed_date = value
                Me.SendPropertyChanged("Ed_date")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler _
        Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler _
        Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' The shared empty args are raised because the change tracker only needs to know that some
    ''' value is about to change.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
