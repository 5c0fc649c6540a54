' Maps each instance to one database row through LINQ to SQL, keyed by a single integer, with
' three nullable date columns and two string columns. Setters raise PropertyChanging, assign, then
' raise PropertyChanged, and they do all three only when the value actually differs. All three
' date columns are excluded from update conflict checks, while the key and the two string columns
' keep the default check.
Option Explicit On

Imports System.Data.Linq.Mapping

Namespace Common
''' <summary>
''' The table name is taken from the class name, as no Name is given.
''' </summary>
<Table()>
Public Class T380_shohizei_fuhyo6
    Implements System.ComponentModel.INotifyPropertyChanged
    Implements System.ComponentModel.INotifyPropertyChanging

    ''' <summary>
    ''' サロゲートキー
    ''' </summary>
    ''' <remarks></remarks>
    Dim _Surrogate_key As Integer

    ''' <summary>
    ''' 課税期間開始日
    ''' </summary>
    ''' <remarks>NULL許容</remarks>
    Dim _Kazeikikan_start As Nullable(Of DateTime)

    ''' <summary>
    ''' 課税期間終了日
    ''' </summary>
    ''' <remarks>NULL許容</remarks>
    Dim _Kazeikikan_end As Nullable(Of DateTime)

    ''' <summary>
    ''' 氏名又は名称
    ''' </summary>
    ''' <remarks></remarks>
    Dim _Shimei_meisho As String

    ''' <summary>
    ''' 最終更新日
    ''' </summary>
    ''' <remarks>NULL許容</remarks>
    Dim _Saishukoshin_date As Nullable(Of DateTime)

    ''' <summary>
    ''' 最終更新者
    ''' </summary>
    ''' <remarks></remarks>
    Dim _Saishukoshin_user As String

    ''' <summary>
    ''' Shared args with an empty name are reused for every PropertyChanging event, so raising that
    ''' event costs no allocation.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' LINQ to SQL needs this parameterless constructor to build instances from rows.
    ''' </summary>
    Public Sub New()
    End Sub


    ''' <summary>
    ''' Primary key that the DataContext uses to tell rows apart and to find the row an update or
    ''' delete targets.
    ''' </summary>
    <Column(Name:="surrogate_key", Storage:="_Surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property Surrogate_key() As Integer
        Get
            Return _Surrogate_key
        End Get
        Set(ByVal value As Integer)
            If ((_Surrogate_key = value) = False) Then
                Me.SendPropertyChanging()
                _Surrogate_key = value
                Me.SendPropertyChanged("Surrogate_key")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like the other DateTime columns here, UpdateCheck.Never leaves this column out of the WHERE
    ''' clause LINQ to SQL builds for optimistic concurrency, so concurrent edits to it are not
    ''' detected.
    ''' </summary>
    <Column(Name:="kazeikikan_start", Storage:="_Kazeikikan_start", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property Kazeikikan_start() As Nullable(Of DateTime)
        Get
            Return _Kazeikikan_start
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ' DateTime equality inside Nullable compares ticks only, so two values for the same
            ' instant that differ only in Kind count as equal and raise nothing.
            If (_Kazeikikan_start.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Kazeikikan_start = value
                Me.SendPropertyChanged("Kazeikikan_start")
            End If
        End Set
    End Property

    <Column(Name:="kazeikikan_end", Storage:="_Kazeikikan_end", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property Kazeikikan_end() As Nullable(Of DateTime)
        Get
            Return _Kazeikikan_end
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            If (_Kazeikikan_end.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Kazeikikan_end = value
                Me.SendPropertyChanged("Kazeikikan_end")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The NVarChar(12) limit is not enforced here; a longer string is stored in the field and left
    ''' for the database to handle at submit.
    ''' </summary>
    <Column(Name:="shimei_meisho", Storage:="_Shimei_meisho", DbType:="NVarChar(12)")> _
    Public Property Shimei_meisho() As String
        Get
            Return _Shimei_meisho
        End Get
        Set(ByVal value As String)
            ' String.Equals handles Nothing on both sides; assigning an empty string over Nothing
            ' is a change and raises both events.
            If (String.Equals(_Shimei_meisho, value) = False) Then
                Me.SendPropertyChanging()
                _Shimei_meisho = value
                Me.SendPropertyChanged("Shimei_meisho")
            End If
        End Set
    End Property

    <Column(Name:="saishukoshin_date", Storage:="_Saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property Saishukoshin_date() As Nullable(Of DateTime)
        Get
            Return _Saishukoshin_date
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            If (_Saishukoshin_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Saishukoshin_date = value
                Me.SendPropertyChanged("Saishukoshin_date")
            End If
        End Set
    End Property

    <Column(Name:="saishukoshin_user", Storage:="_Saishukoshin_user", DbType:="NVarChar(40)")> _
    Public Property Saishukoshin_user() As String
        Get
            Return _Saishukoshin_user
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Saishukoshin_user, value) = False) Then
                Me.SendPropertyChanging()
                _Saishukoshin_user = value
                Me.SendPropertyChanged("Saishukoshin_user")
            End If
        End Set
    End Property

#Region "INotifyPropertyChanging メンバー"

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised before the assignment so change tracking can capture the original value first; moving
    ''' it after the store would record the new value as the original.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Me.PropertyChangingEvent IsNot Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

#End Region

#Region "INotifyPropertyChanged メンバー"

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raised only after the new value is stored, and it carries the property name so listeners
    ''' know which property to re-read.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Me.PropertyChangedEvent IsNot Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#End Region

End Class
End Namespace
