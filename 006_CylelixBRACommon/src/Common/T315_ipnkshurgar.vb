' Maps one row of a database table for LINQ to SQL. Each public property is bound by its Column
' attribute to a column and to a private backing field, and six of those columns together form the
' composite primary key. Each setter compares the new value with the stored one. Only when they
' differ does it raise PropertyChanging, write the field, and then raise PropertyChanged. A
' DataContext tracking the object can use this to capture the original state before the change and
' to mark the row modified.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

Namespace Common
''' <summary>
''' The attribute gives no Name, so LINQ to SQL takes the table name from the class name; renaming
''' the class changes which table is read and written.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute()>
Public Class T315_ipnkshurgar
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region " Data Members "
    ''' <summary>
    ''' The Storage arguments below name these fields, so LINQ to SQL fills them directly when
    ''' loading rows, bypassing the setters and their events. A renamed field must also be renamed
    ''' in its Storage string.
    ''' </summary>
    Private _Kaik_nen_date As Integer
    Private _Jgynusi_mei As String
    Private _Zeiritsu_kubun As Byte
    Private _Gysh_kbn As Byte
    Private _Hnsh_kmk_kbn As Byte
    Private _Idx_cd As Integer
    Private _Menz_urag_ksdr_kaishknjkmk_mei As String
    Private _Menz_urag_ksdr_kaishksn_kngk As Nullable(Of Decimal)
    Private _Sishksn_date As Nullable(Of DateTime)
    Private _Sishksnusr_mei As String
#End Region

#Region "Constructors"

    Public Sub New()
        MyBase.New()
    End Sub

#End Region

#Region " Properties "
    ''' <summary>
    ''' This is the first of six IsPrimaryKey columns; together they identify the row that generated
    ''' UPDATE and DELETE statements target.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_nen_date", Storage:="_Kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=true)>
    Public Property Kaik_nen_date() As Integer
        Get
            Return Me._Kaik_nen_date
        End Get
        Set(value As Integer)
            ' Assigning an equal value raises no events, so the object is not marked changed.
            If ((Me._Kaik_nen_date = value) = false) Then
                ' Raised before the field changes, so a listener can still read the old value.
                Me.SendPropertyChanging()
                Me._Kaik_nen_date = value
                Me.SendPropertyChanged("Kaik_nen_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A string longer than 24 characters will not fit this NVarChar(24) column, and CanBeNull
    ''' false rejects Nothing for this key part.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>
    Public Property Jgynusi_mei() As String
        Get
            Return Me._Jgynusi_mei
        End Get
        Set(value As String)
            ' The shared String.Equals accepts Nothing on either side without throwing. Nothing
            ' and an empty string count as different, so replacing Nothing with "" raises both
            ' events.
            If (String.Equals(Me._Jgynusi_mei, value) = false) Then
                Me.SendPropertyChanging()
                Me._Jgynusi_mei = value
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="zeiritsu_kubun", Storage:="_Zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)>
    Public Property Zeiritsu_kubun() As Byte
        Get
            Return Me._Zeiritsu_kubun
        End Get
        Set(value As Byte)
            If ((Me._Zeiritsu_kubun = value) = false) Then
                Me.SendPropertyChanging()
                Me._Zeiritsu_kubun = value
                Me.SendPropertyChanged("Zeiritsu_kubun")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gysh_kbn", Storage:="_Gysh_kbn", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)>
    Public Property Gysh_kbn() As Byte
        Get
            Return Me._Gysh_kbn
        End Get
        Set(value As Byte)
            If ((Me._Gysh_kbn = value) = false) Then
                Me.SendPropertyChanging()
                Me._Gysh_kbn = value
                Me.SendPropertyChanged("Gysh_kbn")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hnsh_kmk_kbn", Storage:="_Hnsh_kmk_kbn", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)>
    Public Property Hnsh_kmk_kbn() As Byte
        Get
            Return Me._Hnsh_kmk_kbn
        End Get
        Set(value As Byte)
            If ((Me._Hnsh_kmk_kbn = value) = false) Then
                Me.SendPropertyChanging()
                Me._Hnsh_kmk_kbn = value
                Me.SendPropertyChanged("Hnsh_kmk_kbn")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="idx_cd", Storage:="_Idx_cd", DbType:="Int NOT NULL", IsPrimaryKey:=true)>
    Public Property Idx_cd() As Integer
        Get
            Return Me._Idx_cd
        End Get
        Set(value As Integer)
            If ((Me._Idx_cd = value) = false) Then
                Me.SendPropertyChanging()
                Me._Idx_cd = value
                Me.SendPropertyChanged("Idx_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' No CanBeNull is set here, so Nothing is allowed and maps to a database NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="menz_urag_ksdr_kaishknjkmk_mei", Storage:="_Menz_urag_ksdr_kaishknjkmk_mei", DbType:="NVarChar(30)")>
    Public Property Menz_urag_ksdr_kaishknjkmk_mei() As String
        Get
            Return Me._Menz_urag_ksdr_kaishknjkmk_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._Menz_urag_ksdr_kaishknjkmk_mei, value) = false) Then
                Me.SendPropertyChanging()
                Me._Menz_urag_ksdr_kaishknjkmk_mei = value
                Me.SendPropertyChanged("Menz_urag_ksdr_kaishknjkmk_mei")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="menz_urag_ksdr_kaishksn_kngk", Storage:="_Menz_urag_ksdr_kaishksn_kngk", DbType:="Money")>
    Public Property Menz_urag_ksdr_kaishksn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Menz_urag_ksdr_kaishksn_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            ' Example: an old value of Nothing and a new value of 100 make Equals false and the
            ' null test true, so the events fire. An old 100 and a new 100 make Equals true, so
            ' nothing happens. An old Nothing and a new Nothing also make Equals true and change
            ' nothing.
            If ((Me._Menz_urag_ksdr_kaishksn_kngk.Equals(value) = false) AndAlso ((Me._Menz_urag_ksdr_kaishksn_kngk Is Nothing) = false OrElse (value Is Nothing) = false)) Then
                Me.SendPropertyChanging()
                Me._Menz_urag_ksdr_kaishksn_kngk = value
                Me.SendPropertyChanged("Menz_urag_ksdr_kaishksn_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never keeps this column out of the optimistic-concurrency comparison. A
    ''' concurrent change to it alone does not cause a conflict, while the other mapped columns keep
    ''' the default check.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Sishksn_date() As Nullable(Of DateTime)
        Get
            Return Me._Sishksn_date
        End Get
        Set(value As Nullable(Of DateTime))
            ' The same Equals and null test is used as for the money column, so two Nothing values
            ' count as equal.
            If ((Me._Sishksn_date.Equals(value) = false) AndAlso ((Me._Sishksn_date Is Nothing) = false OrElse (value Is Nothing) = false)) Then
                Me.SendPropertyChanging()
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This setter writes NVarChar(40) and, like the other string setters, compares with the shared
    ''' String.Equals.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>
    Public Property Sishksnusr_mei() As String
        Get
            Return Me._Sishksnusr_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._Sishksnusr_mei, value) = false) Then
                Me.SendPropertyChanging()
                Me._Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property

#End Region

#Region " INotifyPropertyChanged, INotifyPropertyChanging "


    ''' <summary>
    ''' LINQ to SQL change tracking subscribes to this event to learn that the entity is about to be
    ''' modified.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging event.
    ''' This avoids an allocation per set, but listeners cannot tell which property is changing.
    ''' </summary>
    Private Shared ReadOnly emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent IsNot Nothing) _
                        = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A new event argument is built on each call from the name passed by the setter. That string
    ''' must match the property name exactly for bindings to refresh.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        If ((Me.PropertyChangedEvent IsNot Nothing) _
                        = True) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#End Region

End Class
End Namespace
