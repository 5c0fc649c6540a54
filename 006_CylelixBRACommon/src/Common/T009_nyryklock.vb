' Maps a LINQ to SQL table, named after the class, whose only primary key column is a Bit. Key
' values must be unique, so the table can hold at most one row for True and one for False. The
' other columns are three start/end date pairs, plus a timestamp and a user name in NVarChar(40).
' Each setter raises PropertyChanging, stores the value, then raises PropertyChanged, and does
' this only on a real change. All seven DateTime columns are marked UpdateCheck.Never. Conflict
' detection on update therefore compares only the key and the user name columns.
Imports System.ComponentModel

Namespace Common
<Global.System.Data.Linq.Mapping.TableAttribute>
Public Class T009_nyryklock : Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "プロパティ"

    Private _Nyryklock_flg As Boolean
    Private _Kkn1str_date As Nullable(Of Date)
    Private _Kkn1end_date As Nullable(Of Date)
    Private _Kkn2str_date As Nullable(Of Date)
    Private _Kkn2end_date As Nullable(Of Date)
    Private _Kkn3str_date As Nullable(Of Date)
    Private _Kkn3end_date As Nullable(Of Date)
    Private _Sishksn_date As Nullable(Of Date)
    Private _Sishksnusr_mei As String

#End Region

#Region "列定義"

    ''' <summary>
    ''' Because this Boolean is the whole key, changing it on an object switches which of the at
    ''' most two rows the object stands for.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Nyryklock_flg", Name:="nyryklock_flg", DbType:="Bit NOT NULL", IsPrimaryKey:=True)>
    Public Property Nyryklock_flg() As Boolean
        Get
            Return Me._Nyryklock_flg
        End Get
        Set(ByVal value As Boolean)
            If (Me._Nyryklock_flg <> value) Then
                Me.SendPropertyChanging()
                Me._Nyryklock_flg = value
                Me.SendPropertyChanged("Nyryklock_flg")
            End If
        End Set
    End Property
    ''' <summary>
    ''' The setters do not check that a start comes before its end, and either date may be Nothing.
    ''' Each of the three pairs is stored as given.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kkn1str_date", Name:="kkn1str_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Kkn1str_date() As Nullable(Of Date)
        Get
            Return Me._Kkn1str_date
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' DateTime equality compares ticks and ignores Kind, so a Local and a Utc value with
            ' the same ticks count as unchanged. SQL DateTime keeps about 3.33 ms precision, so a
            ' value read back can differ from the one written. Assigning the original value again
            ' then raises a change.
            If Me._Kkn1str_date.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._Kkn1str_date = value
                Me.SendPropertyChanged("Kkn1str_date")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kkn1end_date", Name:="kkn1end_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Kkn1end_date() As Nullable(Of Date)
        Get
            Return Me._Kkn1end_date
        End Get
        Set(ByVal value As Nullable(Of Date))
            If Me._Kkn1end_date.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._Kkn1end_date = value
                Me.SendPropertyChanged("Kkn1end_date")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kkn2str_date", Name:="kkn2str_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Kkn2str_date() As Nullable(Of Date)
        Get
            Return Me._Kkn2str_date
        End Get
        Set(ByVal value As Nullable(Of Date))
            If Me._Kkn2str_date.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._Kkn2str_date = value
                Me.SendPropertyChanged("Kkn2str_date")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kkn2end_date", Name:="kkn2end_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Kkn2end_date() As Nullable(Of Date)
        Get
            Return Me._Kkn2end_date
        End Get
        Set(ByVal value As Nullable(Of Date))
            If Me._Kkn2end_date.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._Kkn2end_date = value
                Me.SendPropertyChanged("Kkn2end_date")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kkn3str_date", Name:="kkn3str_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Kkn3str_date() As Nullable(Of Date)
        Get
            Return Me._Kkn3str_date
        End Get
        Set(ByVal value As Nullable(Of Date))
            If Me._Kkn3str_date.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._Kkn3str_date = value
                Me.SendPropertyChanged("Kkn3str_date")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kkn3end_date", Name:="kkn3end_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Kkn3end_date() As Nullable(Of Date)
        Get
            Return Me._Kkn3end_date
        End Get
        Set(ByVal value As Nullable(Of Date))
            If Me._Kkn3end_date.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._Kkn3end_date = value
                Me.SendPropertyChanged("Kkn3end_date")
            End If
        End Set
    End Property
    ''' <summary>
    ''' This timestamp is marked UpdateCheck.Never, like the period dates. A concurrent change to it
    ''' alone does not make SubmitChanges report a conflict.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sishksn_date", Name:="sishksn_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Sishksn_date() As Nullable(Of Date)
        Get
            Return Me._Sishksn_date
        End Get
        Set(ByVal value As Nullable(Of Date))
            If Me._Sishksn_date.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property
    ''' <summary>
    ''' The column holds at most 40 characters, but the setter does not check length. A longer
    ''' string is accepted here and is rejected only when the database receives it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sishksnusr_mei", Name:="sishksnusr_mei", DbType:="NVarChar(40)")>
    Public Property Sishksnusr_mei() As String
        Get
            Return Me._Sishksnusr_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Sishksnusr_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property
#End Region

#Region "イベント"

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' One empty-named args instance is shared by all objects. PropertyChanging listeners are told
    ''' that the object is changing but not which member.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Called by every setter before its field is assigned, so a listener sees the old values while
    ''' it handles the event.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not PropertyChangingEvent Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Called after the field is updated. Handlers reading the named property already get the new
    ''' value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not PropertyChangedEvent Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region

End Class
End Namespace
