' Maps one row of a LINQ to SQL table that holds a period start and end, a short name, two money
' totals and the last-update date and user. Each property setter compares the new value with the
' stored one. Only when they differ does it raise PropertyChanging, store the value, then raise
' PropertyChanged with the property name, so a DataContext tracking the object hears of the change
' before the field is overwritten. Both events go through the two Overridable Send methods at the
' end of the class. Assigning a value equal to the stored one raises nothing and leaves the entity
' unmodified.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
''' <summary>
''' With no Name given, the attribute maps the class to a table whose name equals the class name, so
''' renaming the class changes the table it reads and writes.
''' </summary>
<Table()>
Public Class T348_shohizei_kani_fuhyo4_1
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private _Surrogate_key As Integer

    Private _Kazeikikan_start As System.Nullable(Of Date)

    Private _Kazeikikan_end As System.Nullable(Of Date)

    Private _Shimei_meisho As String

    Private _Gokei_sashihiki_zei_gaku As System.Nullable(Of Decimal)

    Private _Gokei_sashihiki_jotowari_gaku As System.Nullable(Of Decimal)

    Private _Saishukoshin_date As System.Nullable(Of Date)

    Private _Saishukoshin_user As String

    ''' <summary>
    ''' LINQ to SQL needs this parameterless constructor to create an instance for each row it
    ''' reads; it then fills the Storage fields directly, so no change events fire while loading.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' This is the only primary key, so it identifies the object in the DataContext identity cache
    ''' and in UPDATE and DELETE statements; a new instance starts at 0 until assigned.
    ''' </summary>
    <Column(Name:="surrogate_key", Storage:="_Surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property Surrogate_key() As Integer
        Get
            Return Me._Surrogate_key
        End Get
        Set(ByVal value As Integer)
            If ((Me._Surrogate_key = value) = False) Then
                Me.SendPropertyChanging()
                Me._Surrogate_key = value
                Me.SendPropertyChanged("Surrogate_key")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the optimistic concurrency check, so a
    ''' concurrent change to it elsewhere does not make SubmitChanges report a conflict.
    ''' </summary>
    <Column(Name:="kazeikikan_start", Storage:="_Kazeikikan_start", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Kazeikikan_start() As System.Nullable(Of Date)
        Get
            Return Me._Kazeikikan_start
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable Equals treats two Nothing values as equal and Nothing as different from any
            ' date, so clearing a set date raises both events.
            If (Me._Kazeikikan_start.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kazeikikan_start = value
                Me.SendPropertyChanged("Kazeikikan_start")
            End If
        End Set
    End Property

    <Column(Name:="kazeikikan_end", Storage:="_Kazeikikan_end", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Kazeikikan_end() As System.Nullable(Of Date)
        Get
            Return Me._Kazeikikan_end
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._Kazeikikan_end.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kazeikikan_end = value
                Me.SendPropertyChanged("Kazeikikan_end")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Values longer than 12 characters do not fit this nvarchar(12) column when the change is
    ''' submitted.
    ''' </summary>
    <Column(Name:="shimei_meisho", Storage:="_Shimei_meisho", DbType:="NVarChar(12)")>
    Public Property Shimei_meisho() As String
        Get
            Return Me._Shimei_meisho
        End Get
        Set(ByVal value As String)
            ' String.Equals compares ordinally and case-sensitively and treats Nothing and an
            ' empty string as different, so switching between them counts as a change.
            If (String.Equals(Me._Shimei_meisho, value) = False) Then
                Me.SendPropertyChanging()
                Me._Shimei_meisho = value
                Me.SendPropertyChanged("Shimei_meisho")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The money column keeps four decimal places, so a Decimal with more digits after the point is
    ''' rounded when stored and may read back different.
    ''' </summary>
    <Column(Name:="gokei_sashihiki_zei_gaku", Storage:="_Gokei_sashihiki_zei_gaku", DbType:="Money")>
    Public Property Gokei_sashihiki_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Gokei_sashihiki_zei_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Gokei_sashihiki_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Gokei_sashihiki_zei_gaku = value
                Me.SendPropertyChanged("Gokei_sashihiki_zei_gaku")
            End If
        End Set
    End Property

    <Column(Name:="gokei_sashihiki_jotowari_gaku", Storage:="_Gokei_sashihiki_jotowari_gaku", DbType:="Money")>
    Public Property Gokei_sashihiki_jotowari_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Gokei_sashihiki_jotowari_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Gokei_sashihiki_jotowari_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Gokei_sashihiki_jotowari_gaku = value
                Me.SendPropertyChanged("Gokei_sashihiki_jotowari_gaku")
            End If
        End Set
    End Property

    <Column(Name:="saishukoshin_date", Storage:="_Saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Saishukoshin_date() As System.Nullable(Of Date)
        Get
            Return Me._Saishukoshin_date
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._Saishukoshin_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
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
        Set(ByVal value As String)
            If (String.Equals(Me._Saishukoshin_user, value) = False) Then
                Me.SendPropertyChanging()
                Me._Saishukoshin_user = value
                Me.SendPropertyChanged("Saishukoshin_user")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' One shared args object with an empty property name serves every changing notification, which
    ''' avoids allocating per setter call; listeners therefore cannot tell which member is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Every setter calls this before assigning the field, so a tracker can still read the old
    ''' value; moving the call after the assignment would record the new value as the original.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Unlike the changing notification, this builds new args each time so listeners receive the
    ''' exact property name the setter passes.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

End Class

End Namespace
