' Maps one row of the table T321_ipnkshurggns to a LINQ to SQL entity. The row's identity is a
' composite key of six columns: Kaik_nen_date, Jgynusi_mei, Zeiritsu_kubun, Gysh_kbn, Hnsh_kmk_kbn
' and Idx_cd. Four non-key columns sit beside the key. Each Column attribute names its private
' field as Storage, so LINQ to SQL fills the fields directly when loading and no events fire then.
' A later set through a property compares with the stored value, raises PropertyChanging, assigns,
' and then raises PropertyChanged; LINQ to SQL's change tracker copies the original values when
' PropertyChanging first fires.
Imports System
Imports System.Data
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


Namespace Common
    <Table()>
    Public Class T321_ipnkshurggns
        Implements INotifyPropertyChanging, INotifyPropertyChanged


        ''' <summary>
        ''' One shared instance with an empty property name is reused for every PropertyChanging
        ''' raise from all instances. No arguments object is allocated per set, but a listener
        ''' cannot tell from it which property is about to change.
        ''' </summary>
        Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

        Private _Kaik_nen_date As Integer

        Private _Jgynusi_mei As String

        Private _Zeiritsu_kubun As Byte

        Private _Gysh_kbn As Byte

        Private _Hnsh_kmk_kbn As Byte

        Private _Idx_cd As Integer

        Private _Menz_urag_ksdr_kaishknjkmk_mei As String

        Private _Menz_urag_ksdr_kaishksn_kngk As Nullable(Of Decimal)

        Private _Sishksn_date As Nullable(Of Date)

        Private _Sishksnusr_mei As String

        ''' <summary>
        ''' LINQ to SQL needs this parameterless constructor to create an instance before it fills
        ''' the fields from a query row.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' Integer defaults to 0, so an unset value here is sent as key value 0 rather than
        ''' rejected by NOT NULL.
        ''' </summary>
        <Column(Name:="kaik_nen_date", Storage:="_Kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=true)> _
        Public Property Kaik_nen_date() As Integer
            Get
                Return Me._Kaik_nen_date
            End Get
            Set(ByVal value As Integer)
                ' Setting the value already stored returns without raising either event, so the
                ' change tracker sees no modification.
                If (Me._Kaik_nen_date <> value) Then
                    ' PropertyChanging must come before the assignment, because a tracker copying
                    ' the entity now needs the old value. If the two lines were swapped, the copy
                    ' would hold the new value.
                    Me.SendPropertyChanging()
                    Me._Kaik_nen_date = value
                    Me.SendPropertyChanged("Kaik_nen_date")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The setter accepts Nothing even though CanBeNull is false, and the NOT NULL column then
        ''' rejects it on insert or update. The 24-character limit is also not checked here.
        ''' </summary>
        <Column(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)> _
        Public Property Jgynusi_mei() As String
            Get
                Return Me._Jgynusi_mei
            End Get
            Set(ByVal value As String)
                ' The Shared String.Equals handles Nothing on either side and compares ordinally.
                ' So Nothing over Nothing raises no events, while "a" over "A" does.
                If (String.Equals(Me._Jgynusi_mei, value) = false) Then
                    Me.SendPropertyChanging()
                    Me._Jgynusi_mei = value
                    Me.SendPropertyChanged("Jgynusi_mei")
                End If
            End Set
        End Property

        <Column(Name:="zeiritsu_kubun", Storage:="_Zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)> _
        Public Property Zeiritsu_kubun() As Byte
            Get
                Return Me._Zeiritsu_kubun
            End Get
            Set(ByVal value As Byte)
                If (Me._Zeiritsu_kubun <> value) Then
                    Me.SendPropertyChanging()
                    Me._Zeiritsu_kubun = value
                    Me.SendPropertyChanged("Zeiritsu_kubun")
                End If
            End Set
        End Property

        <Column(Name:="gysh_kbn", Storage:="_Gysh_kbn", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)> _
        Public Property Gysh_kbn() As Byte
            Get
                Return Me._Gysh_kbn
            End Get
            Set(ByVal value As Byte)
                If (Me._Gysh_kbn <> value) Then
                    Me.SendPropertyChanging()
                    Me._Gysh_kbn = value
                    Me.SendPropertyChanged("Gysh_kbn")
                End If
            End Set
        End Property

        <Column(Name:="hnsh_kmk_kbn", Storage:="_Hnsh_kmk_kbn", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)> _
        Public Property Hnsh_kmk_kbn() As Byte
            Get
                Return Me._Hnsh_kmk_kbn
            End Get
            Set(ByVal value As Byte)
                If (Me._Hnsh_kmk_kbn <> value) Then
                    Me.SendPropertyChanging()
                    Me._Hnsh_kmk_kbn = value
                    Me.SendPropertyChanged("Hnsh_kmk_kbn")
                End If
            End Set
        End Property

        <Column(Name:="idx_cd", Storage:="_Idx_cd", DbType:="Int NOT NULL", IsPrimaryKey:=true)> _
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

        <Column(Name:="menz_urag_ksdr_kaishknjkmk_mei", Storage:="_Menz_urag_ksdr_kaishknjkmk_mei", DbType:="NVarChar(30)")> _
        Public Property Menz_urag_ksdr_kaishknjkmk_mei() As String
            Get
                Return Me._Menz_urag_ksdr_kaishknjkmk_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Menz_urag_ksdr_kaishknjkmk_mei, value) = false) Then
                    Me.SendPropertyChanging()
                    Me._Menz_urag_ksdr_kaishknjkmk_mei = value
                    Me.SendPropertyChanged("Menz_urag_ksdr_kaishknjkmk_mei")
                End If
            End Set
        End Property

        <Column(Name:="menz_urag_ksdr_kaishksn_kngk", Storage:="_Menz_urag_ksdr_kaishksn_kngk", DbType:="Money")> _
        Public Property Menz_urag_ksdr_kaishksn_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Menz_urag_ksdr_kaishksn_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                ' Nullable Equals treats two empty values as equal and compares Decimals by
                ' numeric value. So setting 1.00 when 1.0 is stored raises nothing and keeps 1.0.
                If (Me._Menz_urag_ksdr_kaishksn_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging()
                    Me._Menz_urag_ksdr_kaishksn_kngk = value
                    Me.SendPropertyChanged("Menz_urag_ksdr_kaishksn_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' UpdateCheck.Never leaves this column out of the optimistic-concurrency comparison in
        ''' UPDATE statements. The other non-key columns keep the default check.
        ''' </summary>
        <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
        Public Property Sishksn_date() As Nullable(Of Date)
            Get
                Return Me._Sishksn_date
            End Get
            Set(ByVal value As Nullable(Of Date))
                If (Me._Sishksn_date.Equals(value) = false) Then
                    Me.SendPropertyChanging()
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property

        <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")> _
        Public Property Sishksnusr_mei() As String
            Get
                Return Me._Sishksnusr_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Sishksnusr_mei, value) = false) Then
                    Me.SendPropertyChanging()
                    Me._Sishksnusr_mei = value
                    Me.SendPropertyChanged("Sishksnusr_mei")
                End If
            End Set
        End Property

        Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Nothing is raised when no handler is attached. Overridable lets a derived class change
        ''' what the setters report.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            If (Not (Me.PropertyChangingEvent) Is Nothing) Then
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub

        ''' <summary>
        ''' A new arguments object is built per call, carrying the name string each setter passes by
        ''' hand. That string must match the property name for listeners to react.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
            If (Not (Me.PropertyChangedEvent) Is Nothing) Then
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

End Namespace
