' Maps rows of two database tables to objects for LINQ to SQL. T313_ipnkshurhar and
' T314_ipnkshurhgkiar each hold the values of one row, and each column is backed by the private
' field named in its Column attribute's Storage. Every property setter first compares the incoming
' value with the stored one. Only when they differ does it call SendPropertyChanging, write the
' field, then call SendPropertyChanged with the property name, so a DataContext tracking the
' object hears of an edit both before and after it happens. T314_ipnkshurhgkiar repeats the
' pattern without Kmk_cd, Hj_kmk_cd, Ms_hyj_flg and Nyur2_mei, and with amount columns 1 through 9
' only; the two classes share no state.
Option Strict Off
Option Explicit On
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel

Namespace Common
''' <summary>
''' 仕入下払費テーブル 項目定義クラス
''' </summary>
''' <remarks>1行のレコードの値を保持するクラス</remarks>
<Table()> _
Public Class T313_ipnkshurhar
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One instance is created for the whole class and reused by every setter of every row, so no
    ''' object is allocated per change. Its property name is empty, so a PropertyChanging listener
    ''' cannot tell from these args which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' First of the seven primary-key columns of this class (Kaik_nen_date, Jgynusi_mei,
    ''' Zeiritsu_kubun, Ksnhysyk_kbn, Kmk_cd, Hj_kmk_cd, Idx_cd); LINQ to SQL identifies a row only
    ''' by the combination of all seven.
    ''' </summary>
    Private _Kaik_nen_date As Integer

    Private _Jgynusi_mei As String

    ''' <summary>
    ''' Byte matches the TinyInt column, so only 0 to 255 can be held; both Byte key fields start at
    ''' 0 on a new instance.
    ''' </summary>
    Private _Zeiritsu_kubun As Byte

    Private _Ksnhysyk_kbn As Byte

    ''' <summary>
    ''' Kmk_cd and Hj_kmk_cd map to NChar(3) NOT NULL columns. The setter does not check length or
    ''' Nothing, so the database is what enforces both rules when changes are submitted.
    ''' </summary>
    Private _Kmk_cd As String

    Private _Hj_kmk_cd As String

    Private _Idx_cd As Integer

    ''' <summary>
    ''' The only non-key NOT NULL column here; as a Boolean it defaults to False on a new instance,
    ''' and that value is written unless the caller sets it.
    ''' </summary>
    Private _Ms_hyj_flg As Boolean

    Private _Nyur_mei As String

    Private _Nyur2_mei As String

    ''' <summary>
    ''' Eleven nullable amount fields; Nothing stands for a database NULL, which is different from
    ''' an amount of 0.
    ''' </summary>
    Private _Syk_kmk1_kngk As System.Nullable(Of Decimal)

    Private _Syk_kmk2_kngk As System.Nullable(Of Decimal)

    Private _Syk_kmk3_kngk As System.Nullable(Of Decimal)

    Private _Syk_kmk4_kngk As System.Nullable(Of Decimal)

    Private _Syk_kmk5_kngk As System.Nullable(Of Decimal)

    Private _Syk_kmk6_kngk As System.Nullable(Of Decimal)

    Private _Syk_kmk7_kngk As System.Nullable(Of Decimal)

    Private _Syk_kmk8_kngk As System.Nullable(Of Decimal)

    Private _Syk_kmk9_kngk As System.Nullable(Of Decimal)

    Private _Syk_kmk10_kngk As System.Nullable(Of Decimal)

    Private _Syk_kmk11_kngk As System.Nullable(Of Decimal)

    ''' <summary>
    ''' This column is marked UpdateCheck.Never, so when an update is submitted its old value is
    ''' left out of the concurrency comparison, and a concurrent change to it alone does not cause a
    ''' conflict.
    ''' </summary>
    Private _Sishksn_date As System.Nullable(Of Date)

    Private _Sishksnusr_mei As String

    'PK'会計年度日付
    <Column(Name:="kaik_nen_date", Storage:="_Kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property Kaik_nen_date() As Integer
        Get
            Return Me._Kaik_nen_date
        End Get
        Set(ByVal value As Integer)
            If ((Me._Kaik_nen_date = value) _
                = False) Then
                ' Raised before the field is written so a tracking DataContext can take its
                ' snapshot of the original values while they are still unchanged; writing first
                ' would leave it with the new value as the original.
                Me.SendPropertyChanging()
                Me._Kaik_nen_date = value
                ' Raised only after the field holds the new value, so a handler that reads the
                ' property back sees the updated value.
                Me.SendPropertyChanged("Kaik_nen_date")
            End If
        End Set
    End Property
    '事業主名
    <Column(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property Jgynusi_mei() As String
        Get
            Return Me._Jgynusi_mei
        End Get
        Set(ByVal value As String)
            ' Shared String.Equals compares ordinally and treats two Nothing values as equal.
            ' Setting Nothing over Nothing raises no events, but setting "" over Nothing does,
            ' because an empty string and Nothing are not equal here.
            If (String.Equals(Me._Jgynusi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Jgynusi_mei = value
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property
    '税率区分
    <Column(Name:="zeiritsu_kubun", Storage:="_Zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)>
    Public Property Zeiritsu_kubun() As Byte
        Get
            Return Me._Zeiritsu_kubun
        End Get
        Set(ByVal value As Byte)
            ' Value comparison of two Bytes; for example, assigning 2 when the field already holds
            ' 2 skips both events and the write.
            If ((Me._Zeiritsu_kubun = value) _
                = False) Then
                Me.SendPropertyChanging()
                Me._Zeiritsu_kubun = value
                Me.SendPropertyChanged("Zeiritsu_kubun")
            End If
        End Set
    End Property
    '消費額表示区分
    <Column(Name:="ksnhysyk_kbn", Storage:="_Ksnhysyk_kbn", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)>
    Public Property Ksnhysyk_kbn() As Byte
        Get
            Return Me._Ksnhysyk_kbn
        End Get
        Set(ByVal value As Byte)
            If ((Me._Ksnhysyk_kbn = value) _
                = False) Then
                Me.SendPropertyChanging()
                Me._Ksnhysyk_kbn = value
                Me.SendPropertyChanged("Ksnhysyk_kbn")
            End If
        End Set
    End Property
    '共通科目コード
    <Column(Name:="kmk_cd", Storage:="_Kmk_cd", DbType:="NChar(3) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property Kmk_cd() As String
        Get
            Return Me._Kmk_cd
        End Get
        Set(ByVal value As String)
            ' Ordinal comparison means "a01" and "A01" count as different, so a change of case
            ' alone is reported as a change.
            If (String.Equals(Me._Kmk_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk_cd = value
                Me.SendPropertyChanged("Kmk_cd")
            End If
        End Set
    End Property
    '補助科目コード
    <Column(Name:="hj_kmk_cd", Storage:="_Hj_kmk_cd", DbType:="NChar(3) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property Hj_kmk_cd() As String
        Get
            Return Me._Hj_kmk_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Hj_kmk_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hj_kmk_cd = value
                Me.SendPropertyChanged("Hj_kmk_cd")
            End If
        End Set
    End Property
    'INDEXコード
    <Column(Name:="idx_cd", Storage:="_Idx_cd", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property Idx_cd() As Integer
        Get
            Return Me._Idx_cd
        End Get
        Set(ByVal value As Integer)
            ' Same guard as the other key setters: an unchanged Idx_cd raises no events, so
            ' re-assigning the current key value does not mark the row as modified.
            If ((Me._Idx_cd = value) _
                = False) Then
                Me.SendPropertyChanging()
                Me._Idx_cd = value
                Me.SendPropertyChanged("Idx_cd")
            End If
        End Set
    End Property
    '明細表示フラグ
    <Column(Name:="ms_hyj_flg", Storage:="_Ms_hyj_flg", DbType:="Bit NOT NULL")>
    Public Property Ms_hyj_flg() As Boolean
        Get
            Return Me._Ms_hyj_flg
        End Get
        Set(ByVal value As Boolean)
            ' For a Boolean only a real flip from True to False or back passes this check.
            If ((Me._Ms_hyj_flg = value) _
                = False) Then
                Me.SendPropertyChanging()
                Me._Ms_hyj_flg = value
                Me.SendPropertyChanged("Ms_hyj_flg")
            End If
        End Set
    End Property
    '入力名称
    <Column(Name:="nyur_mei", Storage:="_Nyur_mei", DbType:="NVarChar(30)")>
    Public Property Nyur_mei() As String
        Get
            Return Me._Nyur_mei
        End Get
        Set(ByVal value As String)
            ' Nyur_mei may hold Nothing because its column allows NULL; the length limit of 30 is
            ' not checked here.
            If (String.Equals(Me._Nyur_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Nyur_mei = value
                Me.SendPropertyChanged("Nyur_mei")
            End If
        End Set
    End Property
    '入力名称2
    <Column(Name:="nyur2_mei", Storage:="_Nyur2_mei", DbType:="NVarChar(30)")>
    Public Property Nyur2_mei() As String
        Get
            Return Me._Nyur2_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Nyur2_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Nyur2_mei = value
                Me.SendPropertyChanged("Nyur2_mei")
            End If
        End Set
    End Property
    '消費額科目１金額
    <Column(Name:="syk_kmk1_kngk", Storage:="_Syk_kmk1_kngk", DbType:="Money")>
    Public Property Syk_kmk1_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Syk_kmk1_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable Equals returns True when both are Nothing, or when both have values that
            ' compare equal. Nothing against 0 differs and raises events. Decimal equality ignores
            ' scale, so assigning 1.00 over 1.0 counts as no change and the stored 1.0 is kept.
            If (Me._Syk_kmk1_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Syk_kmk1_kngk = value
                Me.SendPropertyChanged("Syk_kmk1_kngk")
            End If
        End Set
    End Property
    '消費額科目２金額
    <Column(Name:="syk_kmk2_kngk", Storage:="_Syk_kmk2_kngk", DbType:="Money")>
    Public Property Syk_kmk2_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Syk_kmk2_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Identical guard for each amount column; each setter raises its events under its own
            ' property name, so listeners can tell the eleven amounts apart.
            If (Me._Syk_kmk2_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Syk_kmk2_kngk = value
                Me.SendPropertyChanged("Syk_kmk2_kngk")
            End If
        End Set
    End Property
    '消費額科目３金額
    <Column(Name:="syk_kmk3_kngk", Storage:="_Syk_kmk3_kngk", DbType:="Money")>
    Public Property Syk_kmk3_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Syk_kmk3_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Syk_kmk3_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Syk_kmk3_kngk = value
                Me.SendPropertyChanged("Syk_kmk3_kngk")
            End If
        End Set
    End Property
    '消費額科目４金額
    <Column(Name:="syk_kmk4_kngk", Storage:="_Syk_kmk4_kngk", DbType:="Money")>
    Public Property Syk_kmk4_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Syk_kmk4_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Syk_kmk4_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Syk_kmk4_kngk = value
                Me.SendPropertyChanged("Syk_kmk4_kngk")
            End If
        End Set
    End Property
    '消費額科目５金額
    <Column(Name:="syk_kmk5_kngk", Storage:="_Syk_kmk5_kngk", DbType:="Money")>
    Public Property Syk_kmk5_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Syk_kmk5_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Syk_kmk5_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Syk_kmk5_kngk = value
                Me.SendPropertyChanged("Syk_kmk5_kngk")
            End If
        End Set
    End Property
    '消費額科目６金額
    <Column(Name:="syk_kmk6_kngk", Storage:="_Syk_kmk6_kngk", DbType:="Money")>
    Public Property Syk_kmk6_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Syk_kmk6_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' The money column stores four decimal places, so digits beyond that set here do not
            ' survive a save and reload.
            If (Me._Syk_kmk6_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Syk_kmk6_kngk = value
                Me.SendPropertyChanged("Syk_kmk6_kngk")
            End If
        End Set
    End Property
    '消費額科目７金額
    <Column(Name:="syk_kmk7_kngk", Storage:="_Syk_kmk7_kngk", DbType:="Money")>
    Public Property Syk_kmk7_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Syk_kmk7_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Syk_kmk7_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Syk_kmk7_kngk = value
                Me.SendPropertyChanged("Syk_kmk7_kngk")
            End If
        End Set
    End Property
    '消費額科目８金額
    <Column(Name:="syk_kmk8_kngk", Storage:="_Syk_kmk8_kngk", DbType:="Money")>
    Public Property Syk_kmk8_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Syk_kmk8_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Syk_kmk8_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Syk_kmk8_kngk = value
                Me.SendPropertyChanged("Syk_kmk8_kngk")
            End If
        End Set
    End Property
    '消費額科目９金額
    <Column(Name:="syk_kmk9_kngk", Storage:="_Syk_kmk9_kngk", DbType:="Money")>
    Public Property Syk_kmk9_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Syk_kmk9_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Syk_kmk9_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Syk_kmk9_kngk = value
                Me.SendPropertyChanged("Syk_kmk9_kngk")
            End If
        End Set
    End Property
    '消費額科目１０金額
    <Column(Name:="syk_kmk10_kngk", Storage:="_Syk_kmk10_kngk", DbType:="Money")>
    Public Property Syk_kmk10_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Syk_kmk10_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Syk_kmk10_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Syk_kmk10_kngk = value
                Me.SendPropertyChanged("Syk_kmk10_kngk")
            End If
        End Set
    End Property
    '消費額科目１１金額
    <Column(Name:="syk_kmk11_kngk", Storage:="_Syk_kmk11_kngk", DbType:="Money")>
    Public Property Syk_kmk11_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Syk_kmk11_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Last of the amount setters in this class; the same Nullable comparison applies, with
            ' Nothing meaning NULL.
            If (Me._Syk_kmk11_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Syk_kmk11_kngk = value
                Me.SendPropertyChanged("Syk_kmk11_kngk")
            End If
        End Set
    End Property
    '仕訳作成日付
    <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Sishksn_date() As System.Nullable(Of Date)
        Get
            ' Returns the stored Nullable as is; HasValue is False for a row whose date column is
            ' NULL.
            Return Me._Sishksn_date
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable(Of Date) equality compares the full date and time value, so assigning the
            ' same date with a different time of day is treated as a change.
            If (Me._Sishksn_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property

    '仕訳作成者名
    <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>
    Public Property Sishksnusr_mei() As String
        Get
            Return Me._Sishksnusr_mei
        End Get
        Set(ByVal value As String)
            ' Sishksnusr_mei maps to NVarChar(40) and allows NULL; the same ordinal, Nothing-aware
            ' comparison as the other string setters decides whether events fire.
            If (String.Equals(Me._Sishksnusr_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' LINQ to SQL subscribes to this event to learn that an entity is about to change, and it
    ''' relies on the event firing before each write.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised with the property name, so bound UI or other listeners can refresh just the affected
    ''' value.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable and Protected so a derived class can add work before every change; an override
    ''' that does not call the base method stops PropertyChanging from being raised for all
    ''' properties.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden field behind the event; it is Nothing while no
        ' handler is attached, and then nothing is raised.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike SendPropertyChanging, this creates new args on each call because they carry the
    ''' property name passed in by the setter.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
''' <summary>
''' 仕入下払辞1業テーブル 項目定義クラス
''' </summary>
''' <remarks>1行のレコードの値を保持するクラス</remarks>
<Table()> _
Public Class T314_ipnkshurhgkiar
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Same shared, name-less args as in the other class; it is a separate instance, and only this
    ''' class uses it.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' First of the five primary-key fields here (Kaik_nen_date, Jgynusi_mei, Zeiritsu_kubun,
    ''' Ksnhysyk_kbn, Idx_cd); unlike the other class, Kmk_cd and Hj_kmk_cd are not part of this
    ''' key.
    ''' </summary>
    Private _Kaik_nen_date As Integer

    Private _Jgynusi_mei As String

    Private _Zeiritsu_kubun As Byte

    Private _Ksnhysyk_kbn As Byte

    Private _Idx_cd As Integer

    Private _Nyur_mei As String

    ''' <summary>
    ''' Nine nullable amounts rather than eleven; Nothing stands for NULL, not zero.
    ''' </summary>
    Private _Syk_kmk1_kngk As System.Nullable(Of Decimal)

    Private _Syk_kmk2_kngk As System.Nullable(Of Decimal)

    Private _Syk_kmk3_kngk As System.Nullable(Of Decimal)

    Private _Syk_kmk4_kngk As System.Nullable(Of Decimal)

    Private _Syk_kmk5_kngk As System.Nullable(Of Decimal)

    Private _Syk_kmk6_kngk As System.Nullable(Of Decimal)

    Private _Syk_kmk7_kngk As System.Nullable(Of Decimal)

    Private _Syk_kmk8_kngk As System.Nullable(Of Decimal)

    Private _Syk_kmk9_kngk As System.Nullable(Of Decimal)

    Private _Sishksn_date As System.Nullable(Of Date)

    Private _Sishksnusr_mei As String

    ''' <summary>
    ''' Key column; the Integer field defaults to 0 on a new instance, so an unset year would be
    ''' saved as 0.
    ''' </summary>
    <Column(Name:="kaik_nen_date", Storage:="_Kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property Kaik_nen_date() As Integer
        Get
            Return Me._Kaik_nen_date
        End Get
        Set(ByVal value As Integer)
            If ((Me._Kaik_nen_date = value) _
                = False) Then
                Me.SendPropertyChanging()
                Me._Kaik_nen_date = value
                Me.SendPropertyChanged("Kaik_nen_date")
            End If
        End Set
    End Property
    ''' <summary>
    ''' String key declared CanBeNull False. Nothing is accepted by the setter and only fails when
    ''' the row is written.
    ''' </summary>
    <Column(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property Jgynusi_mei() As String
        Get
            Return Me._Jgynusi_mei
        End Get
        Set(ByVal value As String)
            ' Ordinal, Nothing-aware comparison; Nothing to "" is a change, "" to "" is not.
            If (String.Equals(Me._Jgynusi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Jgynusi_mei = value
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property
    ''' <summary>
    ''' TinyInt key held as Byte, so only 0 to 255 can be stored.
    ''' </summary>
    <Column(Name:="zeiritsu_kubun", Storage:="_Zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)>
    Public Property Zeiritsu_kubun() As Byte
        Get
            Return Me._Zeiritsu_kubun
        End Get
        Set(ByVal value As Byte)
            ' Assigning the value already held skips both events, which keeps an unchanged key
            ' from marking the row as modified.
            If ((Me._Zeiritsu_kubun = value) _
                = False) Then
                Me.SendPropertyChanging()
                Me._Zeiritsu_kubun = value
                Me.SendPropertyChanged("Zeiritsu_kubun")
            End If
        End Set
    End Property
    <Column(Name:="ksnhysyk_kbn", Storage:="_Ksnhysyk_kbn", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)>
    Public Property Ksnhysyk_kbn() As Byte
        Get
            Return Me._Ksnhysyk_kbn
        End Get
        Set(ByVal value As Byte)
            If ((Me._Ksnhysyk_kbn = value) _
                = False) Then
                Me.SendPropertyChanging()
                Me._Ksnhysyk_kbn = value
                Me.SendPropertyChanged("Ksnhysyk_kbn")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Last part of the five-column key. Two rows that agree on the other four key values are told
    ''' apart only by this value.
    ''' </summary>
    <Column(Name:="idx_cd", Storage:="_Idx_cd", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property Idx_cd() As Integer
        Get
            Return Me._Idx_cd
        End Get
        Set(ByVal value As Integer)
            If ((Me._Idx_cd = value) _
                = False) Then
                Me.SendPropertyChanging()
                Me._Idx_cd = value
                Me.SendPropertyChanged("Idx_cd")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Only text column here apart from Jgynusi_mei and Sishksnusr_mei; NULL is allowed and maps to
    ''' Nothing.
    ''' </summary>
    <Column(Name:="nyur_mei", Storage:="_Nyur_mei", DbType:="NVarChar(30)")>
    Public Property Nyur_mei() As String
        Get
            Return Me._Nyur_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Nyur_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Nyur_mei = value
                Me.SendPropertyChanged("Nyur_mei")
            End If
        End Set
    End Property
    <Column(Name:="syk_kmk1_kngk", Storage:="_Syk_kmk1_kngk", DbType:="Money")>
    Public Property Syk_kmk1_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Syk_kmk1_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nothing equals Nothing and values compare by number, ignoring scale: 5.0 over 5
            ' raises no events, while 0 over Nothing does.
            If (Me._Syk_kmk1_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Syk_kmk1_kngk = value
                Me.SendPropertyChanged("Syk_kmk1_kngk")
            End If
        End Set
    End Property
    <Column(Name:="syk_kmk2_kngk", Storage:="_Syk_kmk2_kngk", DbType:="Money")>
    Public Property Syk_kmk2_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Syk_kmk2_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Syk_kmk2_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Syk_kmk2_kngk = value
                Me.SendPropertyChanged("Syk_kmk2_kngk")
            End If
        End Set
    End Property
    <Column(Name:="syk_kmk3_kngk", Storage:="_Syk_kmk3_kngk", DbType:="Money")>
    Public Property Syk_kmk3_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Syk_kmk3_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Syk_kmk3_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Syk_kmk3_kngk = value
                Me.SendPropertyChanged("Syk_kmk3_kngk")
            End If
        End Set
    End Property
    <Column(Name:="syk_kmk4_kngk", Storage:="_Syk_kmk4_kngk", DbType:="Money")>
    Public Property Syk_kmk4_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Syk_kmk4_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Syk_kmk4_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Syk_kmk4_kngk = value
                Me.SendPropertyChanged("Syk_kmk4_kngk")
            End If
        End Set
    End Property
    <Column(Name:="syk_kmk5_kngk", Storage:="_Syk_kmk5_kngk", DbType:="Money")>
    Public Property Syk_kmk5_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Syk_kmk5_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Syk_kmk5_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Syk_kmk5_kngk = value
                Me.SendPropertyChanged("Syk_kmk5_kngk")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Like the other amounts, it is mapped to money, so only four decimal places are kept when
    ''' saved.
    ''' </summary>
    <Column(Name:="syk_kmk6_kngk", Storage:="_Syk_kmk6_kngk", DbType:="Money")>
    Public Property Syk_kmk6_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Syk_kmk6_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Syk_kmk6_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Syk_kmk6_kngk = value
                Me.SendPropertyChanged("Syk_kmk6_kngk")
            End If
        End Set
    End Property
    <Column(Name:="syk_kmk7_kngk", Storage:="_Syk_kmk7_kngk", DbType:="Money")>
    Public Property Syk_kmk7_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Syk_kmk7_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Syk_kmk7_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Syk_kmk7_kngk = value
                Me.SendPropertyChanged("Syk_kmk7_kngk")
            End If
        End Set
    End Property
    <Column(Name:="syk_kmk8_kngk", Storage:="_Syk_kmk8_kngk", DbType:="Money")>
    Public Property Syk_kmk8_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Syk_kmk8_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Syk_kmk8_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Syk_kmk8_kngk = value
                Me.SendPropertyChanged("Syk_kmk8_kngk")
            End If
        End Set
    End Property
    <Column(Name:="syk_kmk9_kngk", Storage:="_Syk_kmk9_kngk", DbType:="Money")>
    Public Property Syk_kmk9_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Syk_kmk9_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Last amount setter of this class; the same Nullable comparison as the others
            ' applies.
            If (Me._Syk_kmk9_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Syk_kmk9_kngk = value
                Me.SendPropertyChanged("Syk_kmk9_kngk")
            End If
        End Set
    End Property
    ''' <summary>
    ''' UpdateCheck.Never again keeps this date out of the optimistic concurrency check on update.
    ''' </summary>
    <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Sishksn_date() As System.Nullable(Of Date)
        Get
            Return Me._Sishksn_date
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Any difference in the stored date and time, or a switch between Nothing and a value,
            ' counts as a change.
            If (Me._Sishksn_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(40), nullable; the setter does not trim or check length.
    ''' </summary>
    <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>
    Public Property Sishksnusr_mei() As String
        Get
            Return Me._Sishksnusr_mei
        End Get
        Set(ByVal value As String)
            ' Same guarded change sequence as every other setter: compare, notify before, write,
            ' notify after.
            If (String.Equals(Me._Sishksnusr_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Needed by LINQ to SQL's change tracking, as in the other class; it always carries the shared
    ''' args with an empty property name.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable hook shared by every setter of this class; an override must call the base method
    ''' if change tracking is to keep working.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Builds fresh args carrying the name the setter passed; a misspelled name here would reach
    ''' listeners unchecked.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
