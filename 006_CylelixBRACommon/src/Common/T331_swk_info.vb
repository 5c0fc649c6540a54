' Maps one database row to a LINQ to SQL entity with change notification. Each property setter
' checks whether the new value differs from the stored field; only then does it call
' SendPropertyChanging, write the field and call SendPropertyChanged with the property's name. A
' DataContext that tracks this object listens to those two events to learn which rows and columns
' to update. Every setter keeps that order (changing, assign, changed), and the tracking relies on
' it.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


Namespace Common
     ''' <summary>
     ''' The Table attribute has no Name, so LINQ to SQL maps the class to a table with the same
     ''' name as the class.
     ''' </summary>
     <Table()> _
 Public Class T331_swk_info
     Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' One shared, read-only instance serves every PropertyChanging event, so a setter
        ''' allocates nothing for it. Handlers therefore get an empty property name and can only
        ''' learn which object is about to change.
        ''' </summary>
        Private Shared emptyChangingEventArgs As New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

        Private _Kaik_nen_date As Integer

        Private _Jgynusi_mei As String

        Private _Shohz_tio_flg As Boolean

        Private _Swk_cnt As System.Nullable(Of Integer)

        Private _Sqktbl_sishksn_date As System.Nullable(Of Date)

        Private _Sishksn_date As System.Nullable(Of Date)

        Private _Sishksnusr_mei As String

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' This key, together with Jgynusi_mei, makes a composite primary key. LINQ to SQL uses
        ''' both values to find the row on update and to tell objects apart. Before it is assigned,
        ''' this field holds the Integer default 0.
        ''' </summary>
        <Column(Storage:="_Kaik_nen_date", Name:="kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
            Public Property Kaik_nen_date As Integer
            Get
                Return Me._Kaik_nen_date
            End Get
            Set
                ' Setting the same value again raises no events, so the object is not marked as
                ' changed. PropertyChanging is raised before the field is written, so a tracker
                ' can still read the old value.
                If ((Me._Kaik_nen_date = Value)  _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Kaik_nen_date = value
                    Me.SendPropertyChanged("Kaik_nen_date")
                End If
            End Set
        End Property

        <Column(Storage:="_Jgynusi_mei", Name:="jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
            Public Property Jgynusi_mei As String
            Get
                Return Me._Jgynusi_mei
            End Get
            Set
                ' The shared String.Equals accepts Nothing on either side. Nothing compared with
                ' Nothing counts as equal, and Nothing compared with "" does not, so changing from
                ' Nothing to "" raises both events.
                If (String.Equals(Me._Jgynusi_mei, Value) = false) Then
                    Me.SendPropertyChanging
                    Me._Jgynusi_mei = value
                    Me.SendPropertyChanged("Jgynusi_mei")
                End If
            End Set
        End Property

        <Column(Storage:="_Shohz_tio_flg", Name:="shohz_tio_flg", DbType:="Bit NOT NULL")>  _
            Public Property Shohz_tio_flg As Boolean
            Get
                Return Me._Shohz_tio_flg
            End Get
            Set
                If ((Me._Shohz_tio_flg = Value)  _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Shohz_tio_flg = value
                    Me.SendPropertyChanged("Shohz_tio_flg")
                End If
            End Set
        End Property

        <Column(Storage:="_Swk_cnt", Name:="swk_cnt", DbType:="Int")>  _
        Public Property Swk_cnt As System.Nullable(Of Integer)
            Get
                Return Me._Swk_cnt
            End Get
            Set
              ' Nullable Equals treats two empty values as equal. Going from Nothing to Nothing
              ' raises no events. Going from Nothing to 0 raises both, because HasValue is False
              ' while the new value is not Nothing.
              If (Me._Swk_cnt.Equals(Value) = false) Then
                    Me.SendPropertyChanging
                    Me._Swk_cnt = value
                    Me.SendPropertyChanged("Swk_cnt")
                End If
            End Set
        End Property

        ''' <summary>
        ''' UpdateCheck.Never leaves this column out of the optimistic concurrency WHERE clause on
        ''' update. The columns without this setting use the default check.
        ''' </summary>
        <Column(Storage:="_Sqktbl_sishksn_date", Name:="sqktbl_sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
        Public Property Sqktbl_sishksn_date As System.Nullable(Of Date)
            Get
                Return Me._Sqktbl_sishksn_date
            End Get
            Set
                If (Me._Sqktbl_sishksn_date.Equals(Value) = false) Then
                    Me.SendPropertyChanging
                    Me._Sqktbl_sishksn_date = value
                    Me.SendPropertyChanged("Sqktbl_sishksn_date")
                End If
            End Set
        End Property

        <Column(Storage:="_Sishksn_date", Name:="sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
        Public Property Sishksn_date As System.Nullable(Of Date)
            Get
                Return Me._Sishksn_date
            End Get
            Set
                If (Me._Sishksn_date.Equals(Value) = false) Then
                    Me.SendPropertyChanging
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property

        <Column(Storage:="_Sishksnusr_mei", Name:="sishksnusr_mei", DbType:="NVarChar(40)")>  _
            Public Property Sishksnusr_mei As String
            Get
                Return Me._Sishksnusr_mei
            End Get
            Set
                If (String.Equals(Me._Sishksnusr_mei, Value) = false) Then
                    Me.SendPropertyChanging
                    Me._Sishksnusr_mei = value
                    Me.SendPropertyChanged("Sishksnusr_mei")
                End If
            End Set
        End Property

        Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
   
        Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' This is Overridable, so a derived class can hook every property's pre-change step in one
        ''' place.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A new event-args object carrying the changed property's name is created on each call.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    End Class
End Namespace
