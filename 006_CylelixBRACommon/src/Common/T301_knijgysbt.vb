' Defines a LINQ to SQL entity that maps one table row to fields: a composite primary key (an
' integer and a string), six tinyint columns, and a nullable timestamp-and-name pair. LINQ to SQL
' fills the private fields directly through each column's Storage setting when it loads rows, so
' no events fire then. Code that later assigns a property with a different value goes through
' SendPropertyChanging, then the field write, then SendPropertyChanged, which lets the DataContext
' change tracker snapshot the old values before they are overwritten.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

Namespace Common
''' <summary>
''' The attribute gives no Name, so LINQ to SQL maps this class to a table named after the class
''' itself.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute()>
Public Class T301_knijgysbt
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single shared instance is reused for every PropertyChanging event, so listeners are told
    ''' that a change is coming but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _Kaik_nen_date As Integer

    Private _Jgynusi_mei As String

    Private _Kz1_jgy_kbn As Byte

    Private _Kz2_jgy_kbn As Byte

    Private _Kz3_jgy_kbn As Byte

    Private _Kz4_jgy_kbn As Byte

    Private _Kz5_jgy_kbn As Byte

    Private _Kz6_jgy_kbn As Byte

    Private _Sishksn_date As System.Nullable(Of Date)

    Private _Sishksnusr_mei As String

    ''' <summary>
    ''' LINQ to SQL needs a public parameterless constructor to create instances when it reads rows.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Together with Jgynusi_mei, this forms the composite key that LINQ to SQL uses to identify
    ''' each tracked row.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kaik_nen_date", Name:="kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=true)>
    Public Property Kaik_nen_date() As Integer
        Get
            Return Me._Kaik_nen_date
        End Get
        Set(ByVal value As Integer)
            ' When the value is equal, both events and the write are skipped. Assigning 5 over 5
            ' leaves the entity unchanged in the tracker.
            If ((Me._Kaik_nen_date = value) _
                        = false) Then
                ' This must run before the field write so the tracker can copy the original value.
                ' Writing the field first would lose that value.
                Me.SendPropertyChanging
                Me._Kaik_nen_date = value
                Me.SendPropertyChanged("Kaik_nen_date")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Jgynusi_mei", Name:="jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>
    Public Property Jgynusi_mei() As String
        Get
            Return Me._Jgynusi_mei
        End Get
        Set(ByVal value As String)
            ' Shared String.Equals accepts Nothing on either side and compares case-sensitively,
            ' so changing "abc" to "ABC" counts as a change.
            If (String.Equals(Me._Jgynusi_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Jgynusi_mei = value
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt holds 0 to 255, the same range as Byte, so any Byte value fits the column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kz1_jgy_kbn", Name:="kz1_jgy_kbn", DbType:="TinyInt NOT NULL")>
    Public Property Kz1_jgy_kbn() As Byte
        Get
            Return Me._Kz1_jgy_kbn
        End Get
        Set(ByVal value As Byte)
            If ((Me._Kz1_jgy_kbn = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._Kz1_jgy_kbn = value
                Me.SendPropertyChanged("Kz1_jgy_kbn")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kz2_jgy_kbn", Name:="kz2_jgy_kbn", DbType:="TinyInt NOT NULL")>
    Public Property Kz2_jgy_kbn() As Byte
        Get
            Return Me._Kz2_jgy_kbn
        End Get
        Set(ByVal value As Byte)
            If ((Me._Kz2_jgy_kbn = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._Kz2_jgy_kbn = value
                Me.SendPropertyChanged("Kz2_jgy_kbn")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kz3_jgy_kbn", Name:="kz3_jgy_kbn", DbType:="TinyInt NOT NULL")>
    Public Property Kz3_jgy_kbn() As Byte
        Get
            Return Me._Kz3_jgy_kbn
        End Get
        Set(ByVal value As Byte)
            If ((Me._Kz3_jgy_kbn = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._Kz3_jgy_kbn = value
                Me.SendPropertyChanged("Kz3_jgy_kbn")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kz4_jgy_kbn", Name:="kz4_jgy_kbn", DbType:="TinyInt NOT NULL")>
    Public Property Kz4_jgy_kbn() As Byte
        Get
            Return Me._Kz4_jgy_kbn
        End Get
        Set(ByVal value As Byte)
            If ((Me._Kz4_jgy_kbn = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._Kz4_jgy_kbn = value
                Me.SendPropertyChanged("Kz4_jgy_kbn")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kz5_jgy_kbn", Name:="kz5_jgy_kbn", DbType:="TinyInt NOT NULL")>
    Public Property Kz5_jgy_kbn() As Byte
        Get
            Return Me._Kz5_jgy_kbn
        End Get
        Set(ByVal value As Byte)
            If ((Me._Kz5_jgy_kbn = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._Kz5_jgy_kbn = value
                Me.SendPropertyChanged("Kz5_jgy_kbn")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kz6_jgy_kbn", Name:="kz6_jgy_kbn", DbType:="TinyInt NOT NULL")>
    Public Property Kz6_jgy_kbn() As Byte
        Get
            Return Me._Kz6_jgy_kbn
        End Get
        Set(ByVal value As Byte)
            If ((Me._Kz6_jgy_kbn = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._Kz6_jgy_kbn = value
                Me.SendPropertyChanged("Kz6_jgy_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the optimistic-concurrency WHERE clause. A
    ''' change made by someone else to this column alone will not cause a conflict on update.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sishksn_date", Name:="sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Sishksn_date() As Nullable(Of Date)
        Get
            Return Me._Sishksn_date
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' Nullable.Equals treats two Nothing values as equal, so setting Nothing over Nothing
            ' raises nothing, while setting Nothing over a date raises both events.
            If (Me._Sishksn_date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This column has no NOT NULL, so Nothing is stored as NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sishksnusr_mei", Name:="sishksnusr_mei", DbType:="NVarChar(40)")>
    Public Property Sishksnusr_mei() As String
        Get
            Return Me._Sishksnusr_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Sishksnusr_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property

    Public Event PropertyChanging As global.System.ComponentModel.PropertyChangingEventHandler Implements global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As global.System.ComponentModel.PropertyChangedEventHandler Implements global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' A derived override that does not call this base method would stop the tracker from seeing
    ''' changes.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' The events are raised only when at least one handler is attached. Entities that no
        ' DataContext tracks have no handler, so they raise nothing.
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = false) Then
            ' A new args object is built for each change so that it carries the name of the
            ' property that changed, unlike the shared args used for PropertyChanging.
            RaiseEvent PropertyChanged(Me, New global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
