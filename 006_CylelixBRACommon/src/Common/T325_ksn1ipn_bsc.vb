' Maps one row of a database table to an object for LINQ to SQL, with each mapped property backed
' by a private field named in its Column attribute. Kaik_nen_date and Jgynusi_mei together form
' the composite primary key. Every setter follows the same order: compare with the stored value,
' raise PropertyChanging, write the field, then raise PropertyChanged with the property name. A
' DataContext that tracks the object relies on these events to learn which rows and columns
' changed before SubmitChanges.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Namespace Common
''' <summary>
''' With no Name given, LINQ to SQL uses the class name as the table name, so renaming the class
''' changes the table it maps to.
''' </summary>
<Table()>
Public Class T325_ksn1ipn_bsc
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' First part of the composite key. Because Storage names the field, LINQ to SQL fills
    ''' _Kaik_nen_date directly when it loads a row, so loading raises no change events. LINQ to SQL
    ''' does not accept changes to identity members of a tracked entity when changes are submitted.
    ''' </summary>
    <Column(Name:="kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=True, Storage:="_Kaik_nen_date")>
    Public Property Kaik_nen_date() As Integer
        Get
            Return _Kaik_nen_date
        End Get
        Set(ByVal value As Integer)
            ' Guard so that assigning the current value does nothing. For example, setting 5 when
            ' the field already holds 5 raises no events and leaves the row unmodified.
            If (_Kaik_nen_date <> value) Then
                ' Must run before the field is written, because a listener may read the old value
                ' here.
                Me.SendPropertyChanging()
                _Kaik_nen_date = value
                Me.SendPropertyChanged("Kaik_nen_date")
            End If
        End Set
    End Property
    Private _Kaik_nen_date As Integer

    ''' <summary>
    ''' Second key column. CanBeNull False means LINQ to SQL treats Nothing as invalid for this
    ''' member, although the setter itself does not reject it.
    ''' </summary>
    <Column(Name:="jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True, Storage:="_Jgynusi_mei")>
    Public Property Jgynusi_mei() As String
        Get
            Return _Jgynusi_mei
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side. Two Nothing values count as
            ' equal, but Nothing against "" does not. The comparison is ordinal and
            ' case-sensitive, so "abc" changed to "ABC" raises events.
            If (String.Equals(_Jgynusi_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Jgynusi_mei = value
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property
    Private _Jgynusi_mei As String

    ''' <summary>
    ''' TinyInt maps to Byte, so only 0 to 255 fit. The Nullable wrapper lets the column hold NULL.
    ''' </summary>
    <Column(Name:="kaik_kkn_str_yy", DbType:="TinyInt", Storage:="_Kaik_kkn_str_yy")>
    Public Property Kaik_kkn_str_yy() As System.Nullable(Of Byte)
        Get
            Return _Kaik_kkn_str_yy
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            ' Nullable Equals treats two empty values as equal, and an empty value as different
            ' from any stored number. Clearing a stored 0 to Nothing therefore still counts as a
            ' change and raises both events.
            If (_Kaik_kkn_str_yy.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Kaik_kkn_str_yy = value
                Me.SendPropertyChanged("Kaik_kkn_str_yy")
            End If
        End Set
    End Property
    Private _Kaik_kkn_str_yy As System.Nullable(Of Byte)

    <Column(Name:="kaik_kkn_str_dd", DbType:="TinyInt", Storage:="_Kaik_kkn_str_dd")>
    Public Property Kaik_kkn_str_dd() As System.Nullable(Of Byte)
        Get
            Return _Kaik_kkn_str_dd
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (_Kaik_kkn_str_dd.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Kaik_kkn_str_dd = value
                Me.SendPropertyChanged("Kaik_kkn_str_dd")
            End If
        End Set
    End Property
    Private _Kaik_kkn_str_dd As System.Nullable(Of Byte)

    <Column(Name:="kaik_kkn_end_yy", DbType:="TinyInt", Storage:="_Kaik_kkn_end_yy")>
    Public Property Kaik_kkn_end_yy() As System.Nullable(Of Byte)
        Get
            Return _Kaik_kkn_end_yy
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (_Kaik_kkn_end_yy.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Kaik_kkn_end_yy = value
                Me.SendPropertyChanged("Kaik_kkn_end_yy")
            End If
        End Set
    End Property
    Private _Kaik_kkn_end_yy As System.Nullable(Of Byte)

    <Column(Name:="kaik_kkn_end_dd", DbType:="TinyInt", Storage:="_Kaik_kkn_end_dd")>
    Public Property Kaik_kkn_end_dd() As System.Nullable(Of Byte)
        Get
            Return _Kaik_kkn_end_dd
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (_Kaik_kkn_end_dd.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Kaik_kkn_end_dd = value
                Me.SendPropertyChanged("Kaik_kkn_end_dd")
            End If
        End Set
    End Property
    Private _Kaik_kkn_end_dd As System.Nullable(Of Byte)

    ''' <summary>
    ''' The NVarChar(30) limit applies only in the database. The setter accepts a string of any
    ''' length.
    ''' </summary>
    <Column(Name:="jush_mei", DbType:="NVarChar(30)", Storage:="_Jush_mei")>
    Public Property Jush_mei() As String
        Get
            Return _Jush_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Jush_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Jush_mei = value
                Me.SendPropertyChanged("Jush_mei")
            End If
        End Set
    End Property
    Private _Jush_mei As String

    <Column(Name:="jgysh_shzi_mei", DbType:="NVarChar(30)", Storage:="_Jgysh_shzi_mei")>
    Public Property Jgysh_shzi_mei() As String
        Get
            Return _Jgysh_shzi_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Jgysh_shzi_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Jgysh_shzi_mei = value
                Me.SendPropertyChanged("Jgysh_shzi_mei")
            End If
        End Set
    End Property
    Private _Jgysh_shzi_mei As String

    <Column(Name:="meish_mei", DbType:="NVarChar(14)", Storage:="_Meish_mei")>
    Public Property Meish_mei() As String
        Get
            Return _Meish_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Meish_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Meish_mei = value
                Me.SendPropertyChanged("Meish_mei")
            End If
        End Set
    End Property
    Private _Meish_mei As String

    <Column(Name:="shme_kana", DbType:="NVarChar(24)", Storage:="_Shme_kana")>
    Public Property Shme_kana() As String
        Get
            Return _Shme_kana
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Shme_kana, value) = False) Then
                Me.SendPropertyChanging()
                _Shme_kana = value
                Me.SendPropertyChanged("Shme_kana")
            End If
        End Set
    End Property
    Private _Shme_kana As String

    <Column(Name:="shme_mei", DbType:="NVarChar(12)", Storage:="_Shme_mei")>
    Public Property Shme_mei() As String
        Get
            Return _Shme_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Shme_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Shme_mei = value
                Me.SendPropertyChanged("Shme_mei")
            End If
        End Set
    End Property
    Private _Shme_mei As String

    <Column(Name:="jtk_tel1_no", DbType:="NVarChar(6)", Storage:="_Jtk_tel1_no")>
    Public Property Jtk_tel1_no() As String
        Get
            Return _Jtk_tel1_no
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Jtk_tel1_no, value) = False) Then
                Me.SendPropertyChanging()
                _Jtk_tel1_no = value
                Me.SendPropertyChanged("Jtk_tel1_no")
            End If
        End Set
    End Property
    Private _Jtk_tel1_no As String

    <Column(Name:="jtk_tel2_no", DbType:="NVarChar(4)", Storage:="_Jtk_tel2_no")>
    Public Property Jtk_tel2_no() As String
        Get
            Return _Jtk_tel2_no
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Jtk_tel2_no, value) = False) Then
                Me.SendPropertyChanging()
                _Jtk_tel2_no = value
                Me.SendPropertyChanged("Jtk_tel2_no")
            End If
        End Set
    End Property
    Private _Jtk_tel2_no As String

    <Column(Name:="jtk_tel3_no", DbType:="NVarChar(4)", Storage:="_Jtk_tel3_no")>
    Public Property Jtk_tel3_no() As String
        Get
            Return _Jtk_tel3_no
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Jtk_tel3_no, value) = False) Then
                Me.SendPropertyChanging()
                _Jtk_tel3_no = value
                Me.SendPropertyChanged("Jtk_tel3_no")
            End If
        End Set
    End Property
    Private _Jtk_tel3_no As String

    ''' <summary>
    ''' Money maps to Decimal. Decimal equality compares numeric value, not scale, so changing 1.0
    ''' to 1.00 raises no events.
    ''' </summary>
    <Column(Name:="ksdr_kngk", DbType:="Money", Storage:="_Ksdr_kngk")>
    Public Property Ksdr_kngk() As System.Nullable(Of Decimal)
        Get
            Return _Ksdr_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (_Ksdr_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Ksdr_kngk = value
                Me.SendPropertyChanged("Ksdr_kngk")
            End If
        End Set
    End Property
    Private _Ksdr_kngk As System.Nullable(Of Decimal)

    <Column(Name:="nzsh_no", DbType:="NVarChar(8)", Storage:="_Nzsh_no")>
    Public Property Nzsh_no() As String
        Get
            Return _Nzsh_no
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Nzsh_no, value) = False) Then
                Me.SendPropertyChanging()
                _Nzsh_no = value
                Me.SendPropertyChanged("Nzsh_no")
            End If
        End Set
    End Property
    Private _Nzsh_no As String

    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the optimistic concurrency check. A concurrent
    ''' change to it alone will not make an update or delete fail. Every other column keeps the
    ''' default check.
    ''' </summary>
    <Column(Name:="sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never, Storage:="_Sishksn_date")>
    Public Property Sishksn_date() As System.Nullable(Of DateTime)
        Get
            Return _Sishksn_date
        End Get
        Set(ByVal value As System.Nullable(Of DateTime))
            If (_Sishksn_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property
    Private _Sishksn_date As System.Nullable(Of DateTime)

    <Column(Name:="sishksnusr_mei", DbType:="NVarChar(40)", Storage:="_Sishksnusr_mei")>
    Public Property Sishksnusr_mei() As String
        Get
            Return _Sishksnusr_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Sishksnusr_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property
    Private _Sishksnusr_mei As String

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' One shared instance serves every object and every property, so raising PropertyChanging
    ''' allocates nothing. As a result, listeners cannot learn from these args which property is
    ''' about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    ''' <summary>
    ''' Overridable, so a derived class can intercept or extend the pre-change notification. Each
    ''' setter calls it only after its equality guard has passed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field that Visual Basic generates for the
        ' event. It is Nothing until the first handler is attached.
        If (Not (PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    ''' <summary>
    ''' Called by each setter after the field holds the new value. The name passed in matches the
    ''' property, which lets bound controls refresh just that member.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (PropertyChangedEvent) Is Nothing) Then
            ' Unlike the changing notification, this creates a new args object on every call so
            ' that it can carry the property name.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
