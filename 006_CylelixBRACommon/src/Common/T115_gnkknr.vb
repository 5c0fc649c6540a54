' Maps one database row to a LINQ to SQL entity keyed by a fixed two-character column, with
' nullable TinyInt, DateTime, NVarChar and Int columns, three required TinyInt columns, and a
' required date and user-name pair. Each getter returns its private field. Each setter compares
' the new value with the stored one and, only on a difference, raises PropertyChanging, writes the
' field, then raises PropertyChanged with the property's name. Every Column attribute names its
' field as Storage, so LINQ to SQL fills fields directly when loading a row and no events fire
' until a setter is used.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
    ''' <summary>
    ''' With no Name given, the Table attribute maps the class to a table named after the class
    ''' itself.
    ''' </summary>
    <Table>
    Public Class T115_gnkknr
        Implements INotifyPropertyChanging, INotifyPropertyChanged

        ''' <summary>
        ''' NChar(2) is fixed-length, so the database pads a one-character key with a space; the
        ''' value read back then differs from the one written under String.Equals.
        ''' </summary>
        Private _Gnkknr_skbt_kbn As String

        Private _Sks_jsk_flg As Nullable(Of Byte)

        Private _Sks_jsk_date As Nullable(Of Date)

        Private _Ver_info As String

        Private _Sks_hnk_cnt As Nullable(Of Integer)

        Private _Sks_jsk_tmg As Nullable(Of Byte)

        Private _Gnk_ipn_sort As Byte

        Private _Gnk_hds_sort As Byte

        Private _Gnk_ngy_sort As Byte

        ''' <summary>
        ''' Not nullable, so a new instance holds the default Date, which lies below the SQL
        ''' DateTime range; set it before inserting the row.
        ''' </summary>
        Private _Sishksn_date As Date

        Private _Sishksnusr_mei As String

        ''' <summary>
        ''' IsPrimaryKey makes this the identity LINQ to SQL uses to locate the row for updates and
        ''' deletes.
        ''' </summary>
        <Column(Name:="gnkknr_skbt_kbn", Storage:="_Gnkknr_skbt_kbn", DbType:="NChar(2) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
        Public Property Gnkknr_skbt_kbn() As String
            Get
                Return Me._Gnkknr_skbt_kbn
            End Get
            Set(ByVal value As String)
                ' The shared String.Equals accepts Nothing on either side and compares ordinally,
                ' so Nothing to Nothing raises nothing, while "a" to "A" counts as a change.
                If (String.Equals(Me._Gnkknr_skbt_kbn, value) = False) Then
                    ' Changing must fire before the field is overwritten so a listener such as the
                    ' change tracker can still read and keep the old value.
                    Me.SendPropertyChanging()
                    Me._Gnkknr_skbt_kbn = value
                    Me.SendPropertyChanged("Gnkknr_skbt_kbn")
                End If
            End Set
        End Property

        <Column(Name:="sks_jsk_flg", Storage:="_Sks_jsk_flg", DbType:="TinyInt")>
        Public Property Sks_jsk_flg() As Nullable(Of Byte)
            Get
                Return Me._Sks_jsk_flg
            End Get
            Set(ByVal value As Nullable(Of Byte))
                ' Nullable Equals treats two empty values as equal, so Nothing to 0 is reported as
                ' a change but Nothing to Nothing is not.
                If (Me._Sks_jsk_flg.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sks_jsk_flg = value
                    Me.SendPropertyChanged("Sks_jsk_flg")
                End If
            End Set
        End Property

        ''' <summary>
        ''' UpdateCheck.Never leaves this column out of the optimistic-concurrency check, so a
        ''' differing database value here does not make an update fail as a conflict.
        ''' </summary>
        <Column(Name:="sks_jsk_date", Storage:="_Sks_jsk_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
        Public Property Sks_jsk_date() As Nullable(Of Date)
            Get
                Return Me._Sks_jsk_date
            End Get
            Set(ByVal value As Nullable(Of Date))
                If (Me._Sks_jsk_date.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sks_jsk_date = value
                    Me.SendPropertyChanged("Sks_jsk_date")
                End If
            End Set
        End Property

        <Column(Name:="ver_info", Storage:="_Ver_info", DbType:="NVarChar(6)")>
        Public Property Ver_info() As String
            Get
                Return Me._Ver_info
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Ver_info, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Ver_info = value
                    Me.SendPropertyChanged("Ver_info")
                End If
            End Set
        End Property

        <Column(Name:="sks_hnk_cnt", Storage:="_Sks_hnk_cnt", DbType:="Int")>
        Public Property Sks_hnk_cnt() As Nullable(Of Integer)
            Get
                Return Me._Sks_hnk_cnt
            End Get
            Set(ByVal value As Nullable(Of Integer))
                If (Me._Sks_hnk_cnt.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sks_hnk_cnt = value
                    Me.SendPropertyChanged("Sks_hnk_cnt")
                End If
            End Set
        End Property

        <Column(Name:="sks_jsk_tmg", Storage:="_Sks_jsk_tmg", DbType:="TinyInt")>
        Public Property Sks_jsk_tmg() As Nullable(Of Byte)
            Get
                Return Me._Sks_jsk_tmg
            End Get
            Set(ByVal value As Nullable(Of Byte))
                If (Me._Sks_jsk_tmg.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sks_jsk_tmg = value
                    Me.SendPropertyChanged("Sks_jsk_tmg")
                End If
            End Set
        End Property

        <Column(Name:="gnk_ipn_sort", Storage:="_Gnk_ipn_sort", DbType:="TinyInt NOT NULL")>
        Public Property Gnk_ipn_sort() As Byte
            Get
                Return Me._Gnk_ipn_sort
            End Get
            Set(ByVal value As Byte)
                If (Me._Gnk_ipn_sort <> value) Then
                    Me.SendPropertyChanging()
                    Me._Gnk_ipn_sort = value
                    Me.SendPropertyChanged("Gnk_ipn_sort")
                End If
            End Set
        End Property

        <Column(Name:="gnk_hds_sort", Storage:="_Gnk_hds_sort", DbType:="TinyInt NOT NULL")>
        Public Property Gnk_hds_sort() As Byte
            Get
                Return Me._Gnk_hds_sort
            End Get
            Set(ByVal value As Byte)
                If (Me._Gnk_hds_sort <> value) Then
                    Me.SendPropertyChanging()
                    Me._Gnk_hds_sort = value
                    Me.SendPropertyChanged("Gnk_hds_sort")
                End If
            End Set
        End Property

        <Column(Name:="gnk_ngy_sort", Storage:="_Gnk_ngy_sort", DbType:="TinyInt NOT NULL")>
        Public Property Gnk_ngy_sort() As Byte
            Get
                Return Me._Gnk_ngy_sort
            End Get
            Set(ByVal value As Byte)
                If (Me._Gnk_ngy_sort <> value) Then
                    Me.SendPropertyChanging()
                    Me._Gnk_ngy_sort = value
                    Me.SendPropertyChanged("Gnk_ngy_sort")
                End If
            End Set
        End Property

        <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime NOT NULL", UpdateCheck:=UpdateCheck.Never)>
        Public Property Sishksn_date() As Date
            Get
                Return Me._Sishksn_date
            End Get
            Set(ByVal value As Date)
                ' Date inequality compares ticks only, so two equal instants with different Kind
                ' raise no events.
                If (Me._Sishksn_date <> value) Then
                    Me.SendPropertyChanging()
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property

        <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40) NOT NULL", CanBeNull:=False)>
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

        Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' One shared args object with an empty name serves every changing raise on all instances;
        ''' listeners learn that the entity changes but not which property.
        ''' </summary>
        Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

        Protected Overridable Sub SendPropertyChanging()
            ' PropertyChangingEvent is VB's backing delegate for the event; it is Nothing until a
            ' handler subscribes, and then nothing is raised.
            If (Me.PropertyChangingEvent IsNot Nothing) Then
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub

        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
            ' Unlike the changing event, each call builds new args carrying the property name, so
            ' listeners can tell which value changed.
            If (Me.PropertyChangedEvent IsNot Nothing) Then
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
