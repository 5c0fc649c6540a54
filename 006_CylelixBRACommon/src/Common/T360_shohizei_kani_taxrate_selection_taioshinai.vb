' Maps a LINQ to SQL entity keyed by Zeiritsu_kubun alone, so each Byte value identifies one row
' holding a name string, a three-state flag and last-update columns. The setters follow the same
' pattern as T356. They compare, and only on a difference raise PropertyChanging, store the value,
' and then raise PropertyChanged with the property name. That order lets a DataContext copy old
' values before they are overwritten.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
    <Table()>
    Partial Public Class T360_shohizei_kani_taxrate_selection_taioshinai
        Implements INotifyPropertyChanging, INotifyPropertyChanged

        Partial Private Sub OnCreated()
        End Sub

        ''' <summary>
        ''' Sole primary key. As a Byte it starts at 0 and maps to TinyInt NOT NULL, so the table
        ''' can hold at most 256 rows.
        ''' </summary>
        Private _Zeiritsu_kubun As Byte

        Private _Zeiritsu_name As String

        ''' <summary>
        ''' Nullable Boolean mapped to Bit, so Nothing, True and False are three distinct states.
        ''' </summary>
        Private _Tekiyo_umu As Global.System.Nullable(Of Boolean)

        Private _Saishukoshin_date As Global.System.Nullable(Of Date)

        Private _Saishukoshin_user As String

        ''' <summary>
        ''' Calls the OnCreated hook. Fields keep their defaults, so Zeiritsu_kubun is 0 and the
        ''' rest are Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            OnCreated()
        End Sub

        ''' <summary>
        ''' LINQ to SQL rejects a change to this key on an object the context already tracks, so set
        ''' it before inserting or attaching.
        ''' </summary>
        <Column(Name:="zeiritsu_kubun", Storage:="_Zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)>
        Public Property Zeiritsu_kubun() As Byte
            Get
                Return Me._Zeiritsu_kubun
            End Get
            Set(ByVal value As Byte)
                If ((Me._Zeiritsu_kubun = value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Zeiritsu_kubun = value
                    Me.SendPropertyChanged("Zeiritsu_kubun")
                End If
            End Set
        End Property

        <Column(Name:="zeiritsu_name", Storage:="_Zeiritsu_name", DbType:="NVarChar(40)")>
        Public Property Zeiritsu_name() As String
            Get
                Return Me._Zeiritsu_name
            End Get
            Set(ByVal value As String)
                ' Ordinal, case-sensitive comparison, in which Nothing and an empty string are
                ' different values.
                If (String.Equals(Me._Zeiritsu_name, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Zeiritsu_name = value
                    Me.SendPropertyChanged("Zeiritsu_name")
                End If
            End Set
        End Property

        <Column(Name:="tekiyo_umu", Storage:="_Tekiyo_umu", DbType:="Bit")>
        Public Property Tekiyo_umu() As Global.System.Nullable(Of Boolean)
            Get
                Return Me._Tekiyo_umu
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                ' Nothing versus False counts as a change, so setting False on a new object raises
                ' both events and writes 0 rather than NULL.
                If (Me._Tekiyo_umu.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Tekiyo_umu = value
                    Me.SendPropertyChanged("Tekiyo_umu")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Left out of concurrency checks, as in T356, so a differing stored timestamp does not
        ''' block an update.
        ''' </summary>
        <Column(Name:="saishukoshin_date", Storage:="_Saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
        Public Property Saishukoshin_date() As Global.System.Nullable(Of Date)
            Get
                Return Me._Saishukoshin_date
            End Get
            Set(ByVal value As Global.System.Nullable(Of Date))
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

        Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Shared empty-name arguments avoid an allocation per change. Listeners learn which
        ''' property changed only from PropertyChanged.
        ''' </summary>
        Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

        Protected Overridable Sub SendPropertyChanging()
            If ((Me.PropertyChangingEvent Is Nothing) = False) Then
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub

        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
            If ((Me.PropertyChangedEvent Is Nothing) = False) Then
                RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
