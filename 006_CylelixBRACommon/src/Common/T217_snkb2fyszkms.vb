' Maps one database table row to an object for LINQ to SQL, with a three-column composite primary
' key made of Kaik_nend, Jgynusi_mei and Idx_cd. Each property wraps a private storage field,
' which the Column attribute names so the mapper can read and write the field directly. Each
' setter first compares the old and new value and stops if they match. Otherwise it raises
' PropertyChanging, stores the value and then raises PropertyChanged with the property name. This
' lets a change tracker capture the row before it is modified and mark it changed afterwards.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
''' <summary>
''' With no Name given, LINQ to SQL takes the table name from the class name.
''' </summary>
<Table()> _
Public Class T217_snkb2fyszkms
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance, created once and reused by every object and every setter. Because its
    ''' property name is empty, PropertyChanging listeners cannot tell from the arguments which
    ''' property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs _
            = New PropertyChangingEventArgs(String.Empty)

#Region "プライマリキー"
    ''' <summary>
    ''' 会計年度
    ''' </summary>
    Private _Kaik_nend As Integer
#End Region

#Region "プライマリキー"
    ''' <summary>
    ''' Second of the three key fields. Unlike the integer keys, it starts as Nothing until it is
    ''' assigned.
    ''' </summary>
    Private _Jgynusi_mei As String

    ''' <summary>
    ''' インデックスCD
    ''' </summary>
    Private _Idx_cd As Integer
#End Region

    ''' <summary>
    ''' 会計年度作業
    ''' </summary>
    Private _Kaik_nend_wrk As String

    Private _Shme_mei As String

    Private _Stinsh_zkgr_kbn As String

    ''' <summary>
    ''' Nothing here stands for a database NULL in the TinyInt column, so 0 is a real stored value
    ''' and not "unset".
    ''' </summary>
    Private _Birth_gngo_kbn As Nullable(Of Byte)

    Private _Birth_date As Nullable(Of Date)

    Private _Birth_mm As String

    Private _Birth_dd As String

    Private _Bkyo_bai_jush As String

    Private _Sishksn_date As Nullable(Of Date)

    Private _Sishksnusr_mei As String

    ''' <summary>
    ''' 会計年度
    ''' </summary>
    <Column(Storage:="_Kaik_nend", Name:="kaik_nend", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property Kaik_nend() As Integer
        Get
            Return Me._Kaik_nend
        End Get
        Set(ByVal value As Integer)
            ' Assigning the same value raises no events, so an unchanged key is never reported as
            ' modified. For example, setting 2020 while the field already holds 2020 does nothing.
            If (Me._Kaik_nend <> value) Then
                ' Raised before the assignment so that a listener can still read the old value.
                Me.SendPropertyChanging()
                Me._Kaik_nend = value
                Me.SendPropertyChanged("Kaik_nend")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The mapping declares this key non-nullable, but the setter itself does not reject Nothing.
    ''' </summary>
    <Column(Storage:="_Jgynusi_mei", Name:="jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property Jgynusi_mei() As String
        Get
            Return Me._Jgynusi_mei
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals compares ordinally and accepts Nothing on either side.
            ' Nothing against Nothing counts as equal, while Nothing against "" or "a" against "A"
            ' counts as a change and raises both events.
            If (String.Equals(Me._Jgynusi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Jgynusi_mei = value
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' インデックスCD
    ''' </summary>
    <Column(Storage:="_Idx_cd", Name:="idx_cd", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property Idx_cd() As Integer
        Get
            Return Me._Idx_cd
        End Get
        Set(ByVal value As Integer)
            If (Me._Idx_cd <> value) Then
                Me.SendPropertyChanging()
                Me._Idx_cd = value
                Me.SendPropertyChanged("Idx_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 会計年度作業
    ''' </summary>
    <Column(Storage:="_Kaik_nend_wrk", Name:="kaik_nend_wrk", DbType:="NChar(2) NOT NULL", CanBeNull:=False)> _
    Public Property Kaik_nend_wrk() As String
        Get
            Return Me._Kaik_nend_wrk
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kaik_nend_wrk, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kaik_nend_wrk = value
                Me.SendPropertyChanged("Kaik_nend_wrk")
            End If
        End Set
    End Property

    <Column(Storage:="_Shme_mei", Name:="shme_mei", DbType:="NVarChar(12)")> _
    Public Property Shme_mei() As String
        Get
            Return Me._Shme_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Shme_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Shme_mei = value
                Me.SendPropertyChanged("Shme_mei")
            End If
        End Set
    End Property

    <Column(Storage:="_Stinsh_zkgr_kbn", Name:="stinsh_zkgr_kbn", DbType:="NVarChar(4)")> _
    Public Property Stinsh_zkgr_kbn() As String
        Get
            Return Me._Stinsh_zkgr_kbn
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Stinsh_zkgr_kbn, value) = False) Then
                Me.SendPropertyChanging()
                Me._Stinsh_zkgr_kbn = value
                Me.SendPropertyChanged("Stinsh_zkgr_kbn")
            End If
        End Set
    End Property

    <Column(Storage:="_Birth_gngo_kbn", Name:="birth_gngo_kbn", DbType:="TinyInt")> _
    Public Property Birth_gngo_kbn() As Nullable(Of Byte)
        Get
            Return Me._Birth_gngo_kbn
        End Get
        Set(ByVal value As Nullable(Of Byte))
            ' Nullable Equals treats two empty values as equal and an empty value against any byte
            ' as unequal. Moving from Nothing to 0 therefore counts as a change.
            If (Me._Birth_gngo_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Birth_gngo_kbn = value
                Me.SendPropertyChanged("Birth_gngo_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the optimistic-concurrency comparison when an
    ''' update is sent, so other writes to it are not detected as conflicts.
    ''' </summary>
    <Column(Storage:="_Birth_date", Name:="birth_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property Birth_date() As Nullable(Of Date)
        Get
            Return Me._Birth_date
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._Birth_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Birth_date = value
                Me.SendPropertyChanged("Birth_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Kept as a two-character string separate from Birth_date. Nothing in this class keeps the two
    ''' consistent or checks its range.
    ''' </summary>
    <Column(Storage:="_Birth_mm", Name:="birth_mm", DbType:="NChar(2)")> _
    Public Property Birth_mm() As String
        Get
            Return Me._Birth_mm
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Birth_mm, value) = False) Then
                Me.SendPropertyChanging()
                Me._Birth_mm = value
                Me.SendPropertyChanged("Birth_mm")
            End If
        End Set
    End Property

    <Column(Storage:="_Birth_dd", Name:="birth_dd", DbType:="NChar(2)")> _
    Public Property Birth_dd() As String
        Get
            Return Me._Birth_dd
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Birth_dd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Birth_dd = value
                Me.SendPropertyChanged("Birth_dd")
            End If
        End Set
    End Property

    <Column(Storage:="_Bkyo_bai_jush", Name:="bkyo_bai_jush", DbType:="NVarChar(30)")> _
    Public Property Bkyo_bai_jush() As String
        Get
            Return Me._Bkyo_bai_jush
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Bkyo_bai_jush, value) = False) Then
                Me.SendPropertyChanging()
                Me._Bkyo_bai_jush = value
                Me.SendPropertyChanged("Bkyo_bai_jush")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like Birth_date, this column takes no part in conflict detection on update.
    ''' </summary>
    <Column(Storage:="_Sishksn_date", Name:="sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property Sishksn_date() As Nullable(Of Date)
        Get
            Return Me._Sishksn_date
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._Sishksn_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property

    <Column(Storage:="_Sishksnusr_mei", Name:="sishksnusr_mei", DbType:="NVarChar(40)")> _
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

#Region "INotifyPropertyChanging Members"
    ''' <summary>
    ''' Raised with the shared empty-name arguments just before any mapped field changes.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

#End Region

#Region "INotifyPropertyChanged Members"
    ''' <summary>
    ''' Raised after a field changes, carrying the name of the property that changed.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
#End Region

    ''' <summary>
    ''' Overridable so that a derived class can change or suppress the notification that every
    ''' setter sends before it assigns.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the delegate field that VB declares implicitly for the event.
        ' It is Nothing while no handler is attached.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <param name="propertyName"> </param>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' A new argument object is built on each call so that it can carry this property's
            ' name, unlike the shared changing arguments.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
