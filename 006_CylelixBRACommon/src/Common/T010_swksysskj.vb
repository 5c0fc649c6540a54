' Maps one row of a database table to an object through LINQ to SQL attributes. `Table()` has no
' name, so LINQ to SQL takes the table name from the class name. Each `Column` attribute names a
' private field as `Storage`, so LINQ to SQL fills fields directly when it loads a row and no
' events fire then. Assignments made later through the public setters run one shared pattern:
' compare with the stored value; if different, call `SendPropertyChanging`, store the value, then
' call `SendPropertyChanged`. The change tracker relies on this order to know which entities to
' include when changes are submitted.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
''' <summary>
''' 仕訳テーブル
''' </summary>
<Table()>
Public Class T010_swksysskj
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance is reused for every `PropertyChanging` event of every row, because the
    ''' event carries no property name (`String.Empty`) and so never needs its own arguments object.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)
    '---------------------------------------------------------
    ' プロパティ変更通知イベント
    '---------------------------------------------------------
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    ''' <summary>
    ''' Both events can be attached from outside, for example by a `DataContext` tracking this
    ''' object or by a data-bound view.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    '---------------------------------------------------------
#Region "フィールド定義"
    ''' <summary>
    ''' Backing fields named by each `Column` attribute's `Storage`; LINQ to SQL writes them
    ''' directly during materialization, so code that sets them here bypasses change notification.
    ''' </summary>
    Private _Sysskj_date As System.DateTime
    Private _Sysskj_kbn As Byte
    Private _Kaik_nend As Integer
    Private _Dnpy_main_no As Integer
    Private _Dnpy_sub_no As Byte
    Private _Denp_date As System.Nullable(Of System.DateTime)
    Private _Krkt_kmk_cd As String
    Private _Krkt_hj_kmk_cd As String
    Private _Krkt_kmk_kngk As System.Nullable(Of Decimal)
    Private _Kskt_kmk_cd As String
    Private _Kskt_hj_kmk_cd As String
    Private _Kskt_kmk_kngk As System.Nullable(Of Decimal)
    Private _Tky_mei As String
    Private _Fti_jh_kbn As System.Nullable(Of Byte)
    Private _Krkt_kmk_mei As String
    Private _Krkt_hj_kmk_mei As String
    Private _Kskt_kmk_mei As String
    Private _Kskt_hj_kmk_mei As String
    Private _Krkt_z_kbn As System.Nullable(Of Byte)
    Private _Kskt_z_kbn As System.Nullable(Of Byte)
    Private _Shse_cnt As System.Nullable(Of Integer)
    Private _Keikasoti_info As System.Nullable(Of Integer)
    Private _Sishksn_date As System.Nullable(Of System.DateTime)
    Private _Sishksnusr_mei As String
#End Region
    '---------------------------------------------------------
    ' コンストラクタ
    '---------------------------------------------------------
    Public Sub New()
    End Sub
    '---------------------------------------------------------

#Region "プロパティ"
    ''' <summary>
    ''' First of five primary key columns (`Sysskj_date`, `Sysskj_kbn`, `Kaik_nend`, `Dnpy_main_no`,
    ''' `Dnpy_sub_no`) that together identify a row; LINQ to SQL does not allow identity members of
    ''' a tracked object to be changed and submitted. `UpdateCheck.Never` leaves this column out of
    ''' the optimistic-concurrency `WHERE` clause of generated `UPDATE` and `DELETE` statements.
    ''' </summary>
    <Column(Name:="sysskj_date", Storage:="_Sysskj_date", DbType:="DateTime NOT NULL", UpdateCheck:=UpdateCheck.Never, IsPrimaryKey:=True)> _
    Public Property Sysskj_date() As System.DateTime
        Get
            Return Me._Sysskj_date
        End Get
        Set(ByVal value As DateTime)
            ' `DateTime.Compare` looks only at ticks, so a value with the same ticks but a
            ' different `Kind` counts as equal and raises no events.
            If (DateTime.Compare(Me._Sysskj_date, value) <> 0) Then
                ' Changing must fire while the old value is still stored, so a listener can read
                ' the original before it is overwritten.
                Me.SendPropertyChanging()
                Me._Sysskj_date = value
                Me.SendPropertyChanged("Sysskj_date")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Key column with no `UpdateCheck` setting, so it takes the attribute's default; byte range 0
    ''' to 255 matches `TinyInt`.
    ''' </summary>
    <Column(Name:="sysskj_kbn", Storage:="_Sysskj_kbn", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property Sysskj_kbn() As Byte
        Get
            Return Me._Sysskj_kbn
        End Get
        Set(ByVal value As Byte)
            ' Value-type comparison; assigning the same number, for example 3 over 3, skips both
            ' events and leaves the object unmarked.
            If ((Me._Sysskj_kbn = value) = False) Then
                Me.SendPropertyChanging()
                Me._Sysskj_kbn = value
                Me.SendPropertyChanged("Sysskj_kbn")
            End If
        End Set
    End Property
    <Column(Name:="kaik_nend", Storage:="_Kaik_nend", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property Kaik_nend() As Integer
        Get
            Return Me._Kaik_nend
        End Get
        Set(ByVal value As Integer)
            If ((Me._Kaik_nend = value) = False) Then
                Me.SendPropertyChanging()
                Me._Kaik_nend = value
                Me.SendPropertyChanged("Kaik_nend")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Integer key column; together with `Dnpy_sub_no` and the other keys it must be unique per
    ''' row, and that is enforced by the database, not here.
    ''' </summary>
    <Column(Name:="dnpy_main_no", Storage:="_Dnpy_main_no", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property Dnpy_main_no() As Integer
        Get
            Return Me._Dnpy_main_no
        End Get
        Set(ByVal value As Integer)
            If ((Me._Dnpy_main_no = value) = False) Then
                Me.SendPropertyChanging()
                Me._Dnpy_main_no = value
                Me.SendPropertyChanged("Dnpy_main_no")
            End If
        End Set
    End Property
    <Column(Name:="dnpy_sub_no", Storage:="_Dnpy_sub_no", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property Dnpy_sub_no() As Byte
        Get
            Return Me._Dnpy_sub_no
        End Get
        Set(ByVal value As Byte)
            If ((Me._Dnpy_sub_no = value) = False) Then
                Me.SendPropertyChanging()
                Me._Dnpy_sub_no = value
                Me.SendPropertyChanged("Dnpy_sub_no")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nullable column; like the other `DateTime` columns, it is excluded from concurrency checks
    ''' by `UpdateCheck.Never`.
    ''' </summary>
    <Column(Name:="denp_date", Storage:="_Denp_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property Denp_date() As System.Nullable(Of System.DateTime)
        Get
            Return Me._Denp_date
        End Get
        Set(ByVal value As System.Nullable(Of DateTime))
            ' `Nullable.Equals` treats two `Nothing` values as equal, while `Nothing` against any
            ' date, or a date against `Nothing`, is unequal and raises the events.
            If (Me._Denp_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Denp_date = value
                Me.SendPropertyChanged("Denp_date")
            End If
        End Set
    End Property
    ''' <summary>
    ''' `NChar(3)` is fixed-length, so SQL Server pads shorter values with spaces: `"1"` stored
    ''' comes back as `"1  "` when read.
    ''' </summary>
    <Column(Name:="krkt_kmk_cd", Storage:="_Krkt_kmk_cd", DbType:="NChar(3)")> _
    Public Property Krkt_kmk_cd() As String
        Get
            Return Me._Krkt_kmk_cd
        End Get
        Set(ByVal value As String)
            ' Shared `String.Equals` is ordinal and accepts `Nothing` on either side; `"1"` versus
            ' the padded `"1  "`, or `Nothing` versus an empty string, compare unequal and raise
            ' events.
            If (String.Equals(Me._Krkt_kmk_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Krkt_kmk_cd = value
                Me.SendPropertyChanged("Krkt_kmk_cd")
            End If
        End Set
    End Property
    <Column(Name:="krkt_hj_kmk_cd", Storage:="_Krkt_hj_kmk_cd", DbType:="NChar(3)")> _
    Public Property Krkt_hj_kmk_cd() As String
        Get
            Return Me._Krkt_hj_kmk_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Krkt_hj_kmk_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Krkt_hj_kmk_cd = value
                Me.SendPropertyChanged("Krkt_hj_kmk_cd")
            End If
        End Set
    End Property
    ''' <summary>
    ''' `Money` holds four decimal places; a `Decimal` with more digits is rounded by the database,
    ''' not by this setter.
    ''' </summary>
    <Column(Name:="krkt_kmk_kngk", Storage:="_Krkt_kmk_kngk", DbType:="Money")> _
    Public Property Krkt_kmk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Krkt_kmk_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' The comparison is numeric, so `1.0` assigned over `1.00` counts as equal and raises
            ' no events, though the stored scale is not replaced.
            If (Me._Krkt_kmk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Krkt_kmk_kngk = value
                Me.SendPropertyChanged("Krkt_kmk_kngk")
            End If
        End Set
    End Property
    <Column(Name:="kskt_kmk_cd", Storage:="_Kskt_kmk_cd", DbType:="NChar(3)")> _
    Public Property Kskt_kmk_cd() As String
        Get
            Return Me._Kskt_kmk_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kskt_kmk_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kskt_kmk_cd = value
                Me.SendPropertyChanged("Kskt_kmk_cd")
            End If
        End Set
    End Property
    <Column(Name:="kskt_hj_kmk_cd", Storage:="_Kskt_hj_kmk_cd", DbType:="NChar(3)")> _
    Public Property Kskt_hj_kmk_cd() As String
        Get
            Return Me._Kskt_hj_kmk_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kskt_hj_kmk_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kskt_hj_kmk_cd = value
                Me.SendPropertyChanged("Kskt_hj_kmk_cd")
            End If
        End Set
    End Property
    <Column(Name:="kskt_kmk_kngk", Storage:="_Kskt_kmk_kngk", DbType:="Money")> _
    Public Property Kskt_kmk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kskt_kmk_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Same null-aware comparison as `Krkt_kmk_kngk`; `Nothing` versus `0` is a change.
            If (Me._Kskt_kmk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kskt_kmk_kngk = value
                Me.SendPropertyChanged("Kskt_kmk_kngk")
            End If
        End Set
    End Property
    ''' <summary>
    ''' The setter does not check length; the 28-character limit applies only when the database
    ''' receives the value.
    ''' </summary>
    <Column(Name:="tky_mei", Storage:="_Tky_mei", DbType:="NVarChar(28)")> _
    Public Property Tky_mei() As String
        Get
            Return Me._Tky_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tky_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tky_mei = value
                Me.SendPropertyChanged("Tky_mei")
            End If
        End Set
    End Property
    <Column(Name:="fti_jh_kbn", Storage:="_Fti_jh_kbn", DbType:="TinyInt")> _
    Public Property Fti_jh_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Fti_jh_kbn
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            ' Nullable byte compared with `Nullable.Equals`; `Nothing` and `0` are different
            ' values here.
            If (Me._Fti_jh_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Fti_jh_kbn = value
                Me.SendPropertyChanged("Fti_jh_kbn")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Length limit of 8 applies only in the database; the setter stores any string.
    ''' </summary>
    <Column(Name:="krkt_kmk_mei", Storage:="_Krkt_kmk_mei", DbType:="NVarChar(8)")> _
    Public Property Krkt_kmk_mei() As String
        Get
            Return Me._Krkt_kmk_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Krkt_kmk_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Krkt_kmk_mei = value
                Me.SendPropertyChanged("Krkt_kmk_mei")
            End If
        End Set
    End Property
    <Column(Name:="krkt_hj_kmk_mei", Storage:="_Krkt_hj_kmk_mei", DbType:="NVarChar(12)")> _
    Public Property Krkt_hj_kmk_mei() As String
        Get
            Return Me._Krkt_hj_kmk_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Krkt_hj_kmk_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Krkt_hj_kmk_mei = value
                Me.SendPropertyChanged("Krkt_hj_kmk_mei")
            End If
        End Set
    End Property
    <Column(Name:="kskt_kmk_mei", Storage:="_Kskt_kmk_mei", DbType:="NVarChar(8)")> _
    Public Property Kskt_kmk_mei() As String
        Get
            Return Me._Kskt_kmk_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kskt_kmk_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kskt_kmk_mei = value
                Me.SendPropertyChanged("Kskt_kmk_mei")
            End If
        End Set
    End Property
    <Column(Name:="kskt_hj_kmk_mei", Storage:="_Kskt_hj_kmk_mei", DbType:="NVarChar(12)")> _
    Public Property Kskt_hj_kmk_mei() As String
        Get
            Return Me._Kskt_hj_kmk_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kskt_hj_kmk_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kskt_hj_kmk_mei = value
                Me.SendPropertyChanged("Kskt_hj_kmk_mei")
            End If
        End Set
    End Property
    <Column(Name:="krkt_z_kbn", Storage:="_Krkt_z_kbn", DbType:="TinyInt")> _
    Public Property Krkt_z_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Krkt_z_kbn
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            ' Same nullable byte pattern as `Fti_jh_kbn`; only a real change in value or in
            ' presence of a value raises events.
            If (Me._Krkt_z_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Krkt_z_kbn = value
                Me.SendPropertyChanged("Krkt_z_kbn")
            End If
        End Set
    End Property
    <Column(Name:="kskt_z_kbn", Storage:="_Kskt_z_kbn", DbType:="TinyInt")> _
    Public Property Kskt_z_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Kskt_z_kbn
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._Kskt_z_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kskt_z_kbn = value
                Me.SendPropertyChanged("Kskt_z_kbn")
            End If
        End Set
    End Property
    <Column(Name:="shse_cnt", Storage:="_Shse_cnt", DbType:="Int")> _
    Public Property Shse_cnt() As System.Nullable(Of Integer)
        Get
            Return Me._Shse_cnt
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable integer; clearing a value to `Nothing` is a change and is tracked.
            If (Me._Shse_cnt.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Shse_cnt = value
                Me.SendPropertyChanged("Shse_cnt")
            End If
        End Set
    End Property
    <Column(Name:="keikasoti_info", Storage:="_Keikasoti_info", DbType:="Int")> _
    Public Property Keikasoti_info() As System.Nullable(Of Integer)
        Get
            Return Me._Keikasoti_info
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Keikasoti_info.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Keikasoti_info = value
                Me.SendPropertyChanged("Keikasoti_info")
            End If
        End Set
    End Property
    ''' <summary>
    ''' `UpdateCheck.Never` keeps this column out of concurrency checks, so differing stored values
    ''' here never cause a change conflict on their own.
    ''' </summary>
    <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property Sishksn_date() As System.Nullable(Of System.DateTime)
        Get
            Return Me._Sishksn_date
        End Get
        Set(ByVal value As System.Nullable(Of DateTime))
            If (Me._Sishksn_date.Equals(value) = False) Then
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
            ' Ordinal, null-safe comparison as in the other string setters; case differences count
            ' as changes.
            If (String.Equals(Me._Sishksnusr_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property
#End Region
    '---------------------------------------------------------

    '---------------------------------------------------------
#Region "プロパティ変更通知メソッド"
    ''' <summary>
    ''' `Overridable` lets a derived class add work before a change; it is called only from setters
    ''' and only when the value really differs.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' `PropertyChangingEvent` is the delegate field Visual Basic creates for the event; it is
        ' `Nothing` when no handler is attached.
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing event, this one builds new arguments for each call, because it carries
    ''' the name of the property that changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#End Region
    '---------------------------------------------------------


End Class
End Namespace
