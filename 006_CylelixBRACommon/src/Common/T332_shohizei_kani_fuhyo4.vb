' Maps one database row to a LINQ to SQL entity that reports its edits through
' INotifyPropertyChanging and INotifyPropertyChanged. Each setter compares the incoming value with
' its backing field and returns quietly when they are equal. Otherwise it raises PropertyChanging,
' stores the value, then raises PropertyChanged with the property name, in that order, so a
' tracking DataContext sees the old state before the write.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


Namespace Common
<Table()> _
Public Class T332_shohizei_kani_fuhyo4
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Every PropertyChanging event reuses this shared instance, whose property name is empty.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _Surrogate_key As Integer

    Private _Kazeikikan_start As System.Nullable(Of Date)

    Private _Kazeikikan_end As System.Nullable(Of Date)

    Private _Shimei_meisho As String

    Private _Saishukoshin_date As System.Nullable(Of Date)

    Private _Saishukoshin_user As String

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Surrogate_key is the only primary-key column, so LINQ to SQL identifies each object by this
    ''' integer alone. Before it is assigned, the key is 0.
    ''' </summary>
    <Column(Storage:="_Surrogate_key", Name:="surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=true)> _
    Public Property Surrogate_key As Integer
        Get
            Return Me._Surrogate_key
        End Get
        Set
            ' Integer equality skips events when the value is unchanged. Otherwise the order of
            ' changing, then assign, then changed lets the tracker capture the original value
            ' first.
            If ((Me._Surrogate_key = Value) _
                        = false) Then
                Me.SendPropertyChanging()
                Me._Surrogate_key = value
                Me.SendPropertyChanged("Surrogate_key")
            End If
        End Set
    End Property

    ''' <summary>
    ''' All three DateTime columns in this class use UpdateCheck.Never, so the concurrency check on
    ''' update does not compare them. The Nullable Equals guard treats two Nothing values as equal.
    ''' </summary>
    <Column(Storage:="_Kazeikikan_start", Name:="kazeikikan_start", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property Kazeikikan_start As System.Nullable(Of Date)
        Get
            Return Me._Kazeikikan_start
        End Get
        Set
            If (Me._Kazeikikan_start.Equals(Value) = false) Then
                Me.SendPropertyChanging()
                Me._Kazeikikan_start = value
                Me.SendPropertyChanged("Kazeikikan_start")
            End If
        End Set
    End Property

    <Column(Storage:="_Kazeikikan_end", Name:="kazeikikan_end", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property Kazeikikan_end As System.Nullable(Of Date)
        Get
            Return Me._Kazeikikan_end
        End Get
        Set
            If (Me._Kazeikikan_end.Equals(Value) = false) Then
                Me.SendPropertyChanging()
                Me._Kazeikikan_end = value
                Me.SendPropertyChanged("Kazeikikan_end")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The DbType has no NOT NULL, so Nothing is allowed. The shared String.Equals handles Nothing
    ''' without throwing, and treats Nothing and "" as different values.
    ''' </summary>
    <Column(Storage:="_Shimei_meisho", Name:="shimei_meisho", DbType:="NVarChar(12)")> _
    Public Property Shimei_meisho As String
        Get
            Return Me._Shimei_meisho
        End Get
        Set
            If (String.Equals(Me._Shimei_meisho, Value) = false) Then
                Me.SendPropertyChanging()
                Me._Shimei_meisho = value
                Me.SendPropertyChanged("Shimei_meisho")
            End If
        End Set
    End Property

    <Column(Storage:="_Saishukoshin_date", Name:="saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property Saishukoshin_date As System.Nullable(Of Date)
        Get
            Return Me._Saishukoshin_date
        End Get
        Set
            If (Me._Saishukoshin_date.Equals(Value) = false) Then
                Me.SendPropertyChanging()
                Me._Saishukoshin_date = value
                Me.SendPropertyChanged("Saishukoshin_date")
            End If
        End Set
    End Property

    <Column(Storage:="_Saishukoshin_user", Name:="saishukoshin_user", DbType:="NVarChar(40)")> _
    Public Property Saishukoshin_user As String
        Get
            Return Me._Saishukoshin_user
        End Get
        Set
            If (String.Equals(Me._Saishukoshin_user, Value) = false) Then
                Me.SendPropertyChanging()
                Me._Saishukoshin_user = value
                Me.SendPropertyChanged("Saishukoshin_user")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' When nothing is subscribed, this call does nothing, because no change tracking is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
         If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Derived classes can override this to add side effects after any property changes.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
