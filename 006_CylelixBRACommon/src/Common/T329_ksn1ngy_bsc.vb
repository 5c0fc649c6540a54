' Maps one database table row to an object for LINQ to SQL, with a two-column primary key (an
' integer and a string) and further nullable byte, string, money and date columns. Every property
' setter follows the same sequence: compare the incoming value with the stored field, and only
' when they differ raise PropertyChanging, write the field, then raise PropertyChanged with the
' property name. A DataContext tracking the object relies on that order, because the changing
' notification lets it keep the original values before the first write and compare them when
' changes are submitted. Assigning a property its current value raises nothing, so the object
' stays unmodified in the tracker.
Imports System
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
<Global.System.Data.Linq.Mapping.TableAttribute()>  _
Partial Public Class T329_ksn1ngy_bsc
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging event
    ''' on every object, so listeners to that event cannot tell which property is about to change;
    ''' only PropertyChanged carries the name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' The backing fields are named in each column attribute's Storage setting, so LINQ to SQL
    ''' writes them directly when loading rows, skipping the setters and their notifications.
    ''' </summary>
    Private _Kaik_nen_date As Integer
    
    Private _Jgynusi_mei As String
    
    ''' <summary>
    ''' Nullable(Of Byte) matches the TinyInt column's 0 to 255 range, and Nothing stands for a
    ''' database NULL.
    ''' </summary>
    Private _Kaik_kkn_str_yy As System.Nullable(Of Byte)
    
    Private _Kaik_kkn_str_dd As System.Nullable(Of Byte)
    
    Private _Kaik_kkn_end_yy As System.Nullable(Of Byte)
    
    Private _Kaik_kkn_end_dd As System.Nullable(Of Byte)
    
    Private _Jush_mei As String
    
    Private _Jgysh_shzi_mei As String
    
    Private _Noen_kana As String
    
    Private _Shme_kana As String
    
    Private _Shme_mei As String
    
    Private _Jtk_tel1_no As String
    
    Private _Jtk_tel2_no As String
    
    Private _Jtk_tel3_no As String
    
    ''' <summary>
    ''' Nullable(Of Decimal) holds the Money column, with Nothing for NULL.
    ''' </summary>
    Private _Ksdr_kngk As System.Nullable(Of Decimal)
    
    Private _Nzsh_no As String
    
    ''' <summary>
    ''' Nothing here means the column is NULL.
    ''' </summary>
    Private _Sishksn_date As System.Nullable(Of Date)
    
    Private _Sishksnusr_mei As String
    
    ''' <summary>
    ''' This column and Jgynusi_mei together form the row's identity. LINQ to SQL does not support
    ''' changing key members on an object it already tracks, so set both before attaching or
    ''' inserting.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kaik_nen_date", Name:="kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property Kaik_nen_date() As Integer
        Get
            Return Me._Kaik_nen_date
        End Get
        Set
            ' Plain integer comparison. A new instance starts at 0, so assigning 0 to a fresh
            ' object raises no events and records no change.
            If ((Me._Kaik_nen_date = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._Kaik_nen_date = value
                Me.SendPropertyChanged("Kaik_nen_date")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The setter accepts Nothing. The NOT NULL rule is applied only by the database when the row
    ''' is written.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Jgynusi_mei", Name:="jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property Jgynusi_mei() As String
        Get
            Return Me._Jgynusi_mei
        End Get
        Set
            ' String.Equals is ordinal and case-sensitive, and Nothing is not equal to an empty
            ' string. Changing "abc" to "ABC", or Nothing to "", therefore counts as a change and
            ' raises both events.
            If (String.Equals(Me._Jgynusi_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Jgynusi_mei = value
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kaik_kkn_str_yy", Name:="kaik_kkn_str_yy", DbType:="TinyInt")>  _
    Public Property Kaik_kkn_str_yy() As System.Nullable(Of Byte)
        Get
            Return Me._Kaik_kkn_str_yy
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal and Nothing against a value as
            ' unequal. Going from Nothing to 5 raises both events; assigning Nothing again when
            ' already Nothing raises none.
            If (Me._Kaik_kkn_str_yy.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kaik_kkn_str_yy = value
                Me.SendPropertyChanged("Kaik_kkn_str_yy")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kaik_kkn_str_dd", Name:="kaik_kkn_str_dd", DbType:="TinyInt")>  _
    Public Property Kaik_kkn_str_dd() As System.Nullable(Of Byte)
        Get
            Return Me._Kaik_kkn_str_dd
        End Get
        Set
            If (Me._Kaik_kkn_str_dd.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kaik_kkn_str_dd = value
                Me.SendPropertyChanged("Kaik_kkn_str_dd")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kaik_kkn_end_yy", Name:="kaik_kkn_end_yy", DbType:="TinyInt")>  _
    Public Property Kaik_kkn_end_yy() As System.Nullable(Of Byte)
        Get
            Return Me._Kaik_kkn_end_yy
        End Get
        Set
            If (Me._Kaik_kkn_end_yy.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kaik_kkn_end_yy = value
                Me.SendPropertyChanged("Kaik_kkn_end_yy")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kaik_kkn_end_dd", Name:="kaik_kkn_end_dd", DbType:="TinyInt")>  _
    Public Property Kaik_kkn_end_dd() As System.Nullable(Of Byte)
        Get
            Return Me._Kaik_kkn_end_dd
        End Get
        Set
            If (Me._Kaik_kkn_end_dd.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kaik_kkn_end_dd = value
                Me.SendPropertyChanged("Kaik_kkn_end_dd")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The setter does not check the NVarChar(30) length. The limit is applied only by the column
    ''' when the row is saved; the same holds for every string property here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Jush_mei", Name:="jush_mei", DbType:="NVarChar(30)")>  _
    Public Property Jush_mei() As String
        Get
            Return Me._Jush_mei
        End Get
        Set
            If (String.Equals(Me._Jush_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Jush_mei = value
                Me.SendPropertyChanged("Jush_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Jgysh_shzi_mei", Name:="jgysh_shzi_mei", DbType:="NVarChar(30)")>  _
    Public Property Jgysh_shzi_mei() As String
        Get
            Return Me._Jgysh_shzi_mei
        End Get
        Set
            If (String.Equals(Me._Jgysh_shzi_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Jgysh_shzi_mei = value
                Me.SendPropertyChanged("Jgysh_shzi_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Noen_kana", Name:="noen_kana", DbType:="NVarChar(12)")>  _
    Public Property Noen_kana() As String
        Get
            Return Me._Noen_kana
        End Get
        Set
            If (String.Equals(Me._Noen_kana, value) = false) Then
                Me.SendPropertyChanging
                Me._Noen_kana = value
                Me.SendPropertyChanged("Noen_kana")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Shme_kana", Name:="shme_kana", DbType:="NVarChar(24)")>  _
    Public Property Shme_kana() As String
        Get
            Return Me._Shme_kana
        End Get
        Set
            If (String.Equals(Me._Shme_kana, value) = false) Then
                Me.SendPropertyChanging
                Me._Shme_kana = value
                Me.SendPropertyChanged("Shme_kana")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Shme_mei", Name:="shme_mei", DbType:="NVarChar(12)")>  _
    Public Property Shme_mei() As String
        Get
            Return Me._Shme_mei
        End Get
        Set
            If (String.Equals(Me._Shme_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Shme_mei = value
                Me.SendPropertyChanged("Shme_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The three Jtk_tel parts are stored in separate columns of lengths 6, 4 and 4, and nothing
    ''' here joins or checks them together.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Jtk_tel1_no", Name:="jtk_tel1_no", DbType:="NVarChar(6)")>  _
    Public Property Jtk_tel1_no() As String
        Get
            Return Me._Jtk_tel1_no
        End Get
        Set
            If (String.Equals(Me._Jtk_tel1_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Jtk_tel1_no = value
                Me.SendPropertyChanged("Jtk_tel1_no")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Jtk_tel2_no", Name:="jtk_tel2_no", DbType:="NVarChar(4)")>  _
    Public Property Jtk_tel2_no() As String
        Get
            Return Me._Jtk_tel2_no
        End Get
        Set
            If (String.Equals(Me._Jtk_tel2_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Jtk_tel2_no = value
                Me.SendPropertyChanged("Jtk_tel2_no")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Jtk_tel3_no", Name:="jtk_tel3_no", DbType:="NVarChar(4)")>  _
    Public Property Jtk_tel3_no() As String
        Get
            Return Me._Jtk_tel3_no
        End Get
        Set
            If (String.Equals(Me._Jtk_tel3_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Jtk_tel3_no = value
                Me.SendPropertyChanged("Jtk_tel3_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Money maps to Decimal.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Ksdr_kngk", Name:="ksdr_kngk", DbType:="Money")>  _
    Public Property Ksdr_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ksdr_kngk
        End Get
        Set
            ' Decimal equality ignores scale, so replacing 1.0 with 1.00 compares equal, raises
            ' nothing and is not sent to the database.
            If (Me._Ksdr_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ksdr_kngk = value
                Me.SendPropertyChanged("Ksdr_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Nzsh_no", Name:="nzsh_no", DbType:="NVarChar(8)")>  _
    Public Property Nzsh_no() As String
        Get
            Return Me._Nzsh_no
        End Get
        Set
            If (String.Equals(Me._Nzsh_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Nzsh_no = value
                Me.SendPropertyChanged("Nzsh_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the optimistic-concurrency comparison in
    ''' generated UPDATE and DELETE statements. A concurrent change to this column alone does not
    ''' cause a conflict. The other columns have no such setting, so they keep the default check.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sishksn_date", Name:="sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property Sishksn_date() As System.Nullable(Of Date)
        Get
            Return Me._Sishksn_date
        End Get
        Set
            If (Me._Sishksn_date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sishksnusr_mei", Name:="sishksnusr_mei", DbType:="NVarChar(40)")>  _
    Public Property Sishksnusr_mei() As String
        Get
            Return Me._Sishksnusr_mei
        End Get
        Set
            If (String.Equals(Me._Sishksnusr_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Visual Basic creates a hidden PropertyChangingEvent field for this event, and
    ''' SendPropertyChanging reads it to see whether any handler is attached.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    ''' <summary>
    ''' The matching hidden field PropertyChangedEvent is read by SendPropertyChanged.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Each setter calls this before overwriting its field, which gives a tracker the chance to
    ''' keep the old values. Derived classes can override it but should keep that timing.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            ' The shared empty-name args are passed here, so no allocation happens per call.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Each setter calls this after its field has been written, passing the property's name as a
    ''' literal. Renaming a property means updating that literal too, or listeners will receive a
    ''' stale name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            ' A new args object is built on every call because each one carries a different
            ' property name.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
