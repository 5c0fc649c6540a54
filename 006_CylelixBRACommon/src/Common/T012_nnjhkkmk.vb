' Maps a second table, keyed by six columns, to an object for LINQ to SQL, with the same shape as
' the other entity: private storage fields named in `Column` attributes, and setters that raise
' changing and changed events only on a real change. Loading writes the fields directly, so only
' later assignments through the properties reach the tracker. `SendPropertyChanging` must run
' before the field is overwritten and `SendPropertyChanged` after, which every setter here
' follows.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
''' <summary>
''' 年次科目テーブル
''' </summary>
<Table()>
Public Class T012_nnjhkkmk
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Shared and reused for every changing event of every instance, since the arguments carry only
    ''' an empty property name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)
    '---------------------------------------------------------
    ' プロパティ変更通知イベント
    '---------------------------------------------------------
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    '---------------------------------------------------------
#Region "フィールド定義"
    ''' <summary>
    ''' Storage fields that LINQ to SQL writes directly; setting them in code bypasses the events
    ''' below.
    ''' </summary>
    Private _Kaik_nend As Integer
    Private _Kaik_mm As Integer
    Private _Kmk_main_cd As String
    Private _Kmk_sub_cd As String
    Private _Kmk_cd As String
    Private _Hj_kmk_cd As String
    Private _Kmk_mei As String
    Private _Zndk_kngk As System.Nullable(Of Decimal)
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
    ''' One of six primary key columns (`Kaik_nend`, `Kaik_mm`, `Kmk_main_cd`, `Kmk_sub_cd`,
    ''' `Kmk_cd`, `Hj_kmk_cd`); identity members of a tracked object must not be changed and
    ''' submitted.
    ''' </summary>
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
    <Column(Name:="kaik_mm", Storage:="_Kaik_mm", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property Kaik_mm() As Integer
        Get
            Return Me._Kaik_mm
        End Get
        Set(ByVal value As Integer)
            ' Plain integer comparison; assigning the same number fires nothing.
            If ((Me._Kaik_mm = value) = False) Then
                Me.SendPropertyChanging()
                Me._Kaik_mm = value
                Me.SendPropertyChanged("Kaik_mm")
            End If
        End Set
    End Property
    ''' <summary>
    ''' `CanBeNull:=False` tells LINQ to SQL that the string key must have a value, matching `NOT
    ''' NULL` in the database type.
    ''' </summary>
    <Column(Name:="kmk_main_cd", Storage:="_Kmk_main_cd", DbType:="NChar(3) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property Kmk_main_cd() As String
        Get
            Return Me._Kmk_main_cd
        End Get
        Set(ByVal value As String)
            ' Ordinal, null-safe comparison; a value read back from `NChar(3)` keeps its padding,
            ' so `"1  "` and `"1"` differ and raise events.
            If (String.Equals(Me._Kmk_main_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk_main_cd = value
                Me.SendPropertyChanged("Kmk_main_cd")
            End If
        End Set
    End Property
    <Column(Name:="kmk_sub_cd", Storage:="_Kmk_sub_cd", DbType:="NChar(3) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property Kmk_sub_cd() As String
        Get
            Return Me._Kmk_sub_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kmk_sub_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk_sub_cd = value
                Me.SendPropertyChanged("Kmk_sub_cd")
            End If
        End Set
    End Property
    <Column(Name:="kmk_cd", Storage:="_Kmk_cd", DbType:="NChar(3) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property Kmk_cd() As String
        Get
            Return Me._Kmk_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kmk_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk_cd = value
                Me.SendPropertyChanged("Kmk_cd")
            End If
        End Set
    End Property
    <Column(Name:="hj_kmk_cd", Storage:="_Hj_kmk_cd", DbType:="NChar(3) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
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
    ''' <summary>
    ''' The 12-character limit is left to the database; the setter accepts any length.
    ''' </summary>
    <Column(Name:="kmk_mei", Storage:="_Kmk_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk_mei() As String
        Get
            Return Me._Kmk_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kmk_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk_mei = value
                Me.SendPropertyChanged("Kmk_mei")
            End If
        End Set
    End Property
    ''' <summary>
    ''' `Money` keeps four decimal places; `Nullable.Equals` compares numerically, so `5.0` over
    ''' `5.00` is no change.
    ''' </summary>
    <Column(Name:="zndk_kngk", Storage:="_Zndk_kngk", DbType:="Money")> _
    Public Property Zndk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Zndk_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Zndk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Zndk_kngk = value
                Me.SendPropertyChanged("Zndk_kngk")
            End If
        End Set
    End Property
    ''' <summary>
    ''' `UpdateCheck.Never` removes this column from the concurrency `WHERE` clause of generated
    ''' updates and deletes.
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
    ''' Raises `PropertyChanging` only when a handler is attached; derived classes may override it
    ''' to act before a value is replaced.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Builds new arguments for each call because each one names the changed property.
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
