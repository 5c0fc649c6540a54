' Maps a row keyed by a string of up to 24 characters to a LINQ to SQL entity holding a required
' flag and an optional year number. Each setter acts only when the value actually differs. It
' fires PropertyChanging with a shared empty-name argument before the assignment and
' PropertyChanged with the property name after.
Imports System.Data.Linq.Mapping
Namespace Common
<Table()> _
Public Class T023_denchou_tekiyou_info
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    ''' <summary>
    ''' Shared across all instances; it carries no property name, so changing-listeners cannot tell
    ''' which column is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _Primarykey_for_update As String

    Private _Shinsei_umu As Boolean

    Private _Tekiyou_kaishi_yyyy As System.Nullable(Of Integer)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The caller supplies the key; nothing here generates it, and the mapping forbids a null
    ''' value.
    ''' </summary>
    <Column(Name:="primarykey_for_update", Storage:="_Primarykey_for_update", DbType:="NVarChar(24) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property Primarykey_for_update() As String
        Get
            Return Me._Primarykey_for_update
        End Get
        Set
            If (String.Equals(Me._Primarykey_for_update, value) = False) Then
                Me.SendPropertyChanging
                Me._Primarykey_for_update = value
                Me.SendPropertyChanged("Primarykey_for_update")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit NOT NULL maps to a plain Boolean, so a new object starts as False, and False is saved if
    ''' the flag is never assigned.
    ''' </summary>
    <Column(Name:="shinsei_umu", Storage:="_Shinsei_umu", DbType:="Bit NOT NULL")>
    Public Property Shinsei_umu() As Boolean
        Get
            Return Me._Shinsei_umu
        End Get
        Set
            ' Plain Boolean comparison: assigning True to a field already True raises no events.
            If ((Me._Shinsei_umu = value) _
                = False) Then
                Me.SendPropertyChanging
                Me._Shinsei_umu = value
                Me.SendPropertyChanged("Shinsei_umu")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing here corresponds to NULL in the database column.
    ''' </summary>
    <Column(Name:="tekiyou_kaishi_yyyy", Storage:="_Tekiyou_kaishi_yyyy", DbType:="Int")>
    Public Property Tekiyou_kaishi_yyyy() As System.Nullable(Of Integer)
        Get
            Return Me._Tekiyou_kaishi_yyyy
        End Get
        Set
            ' Nullable Equals treats Nothing and Nothing as equal, so no events fire; 5 versus
            ' Nothing differs and raises both events.
            If (Me._Tekiyou_kaishi_yyyy.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Tekiyou_kaishi_yyyy = value
                Me.SendPropertyChanged("Tekiyou_kaishi_yyyy")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raised before the field changes, so listeners still see the old value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
            = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
            = True) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class
End Namespace
