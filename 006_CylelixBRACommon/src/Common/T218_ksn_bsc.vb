' Maps one row of a LINQ to SQL table onto a change-notifying object. Each public property wraps
' one private field and carries a ColumnAttribute naming the column, its SQL type and the backing
' field that LINQ to SQL fills directly when it loads a row. Every setter compares the incoming
' value with the stored one. Only when they differ does it call SendPropertyChanging, write the
' field, then call SendPropertyChanged with the property's name. Kaik_nend and Jgynusi_mei
' together form the primary key. The remaining columns fall into three similarly shaped groups
' prefixed Jgy, Fdsn and Ngy, each opening with four TinyInt columns and closing with an
' NVarChar(8) nzsh_no column, followed by two unprefixed columns.
Imports System.Data.Linq.Mapping

Namespace Common
''' <summary>
''' With no Name given, LINQ to SQL uses the class name as the table name. Renaming this class
''' therefore changes which table every query and submit targets.
''' </summary>
<Table()>
Public Class T218_ksn_bsc
    Implements System.ComponentModel.INotifyPropertyChanging
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single shared instance with an empty property name is reused for every PropertyChanging
    ''' event. Listeners learn that something on this object is about to change, but not which
    ''' property. It is never mutated, so sharing it across all instances and threads is fine.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' First half of the composite key. As an Integer it holds 0 until a value is loaded or set, so
    ''' a new instance never has a missing key here, only a zero one.
    ''' </summary>
    Private _Kaik_nend As Integer
    
    ''' <summary>
    ''' Second half of the composite key. Unlike Kaik_nend it stays Nothing until assigned, even
    ''' though its column is NOT NULL.
    ''' </summary>
    Private _Jgynusi_mei As String
    
    ''' <summary>
    ''' Each group's four TinyInt columns are held as Nullable(Of Byte). Nothing stands for SQL
    ''' NULL, and any stored value lies between 0 and 255 because that is the full range of Byte.
    ''' </summary>
    Private _Jgy_kaik_kkn_str_yy As System.Nullable(Of Byte)
    
    Private _Jgy_kaik_kkn_str_dd As System.Nullable(Of Byte)
    
    Private _Jgy_kaik_kkn_end_yy As System.Nullable(Of Byte)
    
    Private _Jgy_kaik_kkn_end_dd As System.Nullable(Of Byte)
    
    ''' <summary>
    ''' String fields start as Nothing. For these nullable NVarChar columns, Nothing is written as
    ''' NULL, which is distinct from an empty string.
    ''' </summary>
    Private _Jgy_jush_mei As String
    
    Private _Jgy_jgysh_shzi_mei As String
    
    Private _Jgy_gysh_mei As String
    
    Private _Jgy_meish_mei As String
    
    Private _Jgy_shme_kana As String
    
    Private _Jgy_shme_mei As String
    
    Private _Jgy_jtk_tel1_no As String
    
    Private _Jgy_jtk_tel2_no As String
    
    Private _Jgy_jtk_tel3_no As String
    
    Private _Jgy_fdsn_zrsh_shme_mei As String
    
    Private _Jgy_fdsn_zrsh_tel1_no As String
    
    Private _Jgy_fdsn_zrsh_tel2_no As String
    
    Private _Jgy_fdsn_zrsh_tel3_no As String
    
    Private _Jgy_nzsh_no As String
    
    Private _Fdsn_kaik_kkn_str_yy As System.Nullable(Of Byte)
    
    Private _Fdsn_kaik_kkn_str_dd As System.Nullable(Of Byte)
    
    Private _Fdsn_kaik_kkn_end_yy As System.Nullable(Of Byte)
    
    Private _Fdsn_kaik_kkn_end_dd As System.Nullable(Of Byte)
    
    Private _Fdsn_jush_mei As String
    
    Private _Fdsn_shkgy_mei As String
    
    Private _Fdsn_shme_mei As String
    
    Private _Fdsn_shme_kana As String
    
    Private _Fdsn_tel1_no As String
    
    Private _Fdsn_tel2_no As String
    
    Private _Fdsn_tel3_no As String
    
    Private _Fdsn_zrsh_shme_mei As String
    
    Private _Fdsn_zrsh_tel1_no As String
    
    Private _Fdsn_zrsh_tel2_no As String
    
    Private _Fdsn_zrsh_tel3_no As String
    
    Private _Fdsn_nzsh_no As String
    
    Private _Ngy_kaik_kkn_str_yy As System.Nullable(Of Byte)
    
    Private _Ngy_kaik_kkn_str_dd As System.Nullable(Of Byte)
    
    Private _Ngy_kaik_kkn_end_yy As System.Nullable(Of Byte)
    
    Private _Ngy_kaik_kkn_end_dd As System.Nullable(Of Byte)
    
    Private _Ngy_jush_mei As String
    
    Private _Ngy_gysh_mei As String
    
    Private _Ngy_noen_kana As String
    
    Private _Ngy_shme_kana As String
    
    Private _Ngy_shme_mei As String
    
    Private _Ngy_jtk_tel1_no As String
    
    Private _Ngy_jtk_tel2_no As String
    
    Private _Ngy_jtk_tel3_no As String
    
    Private _Ngy_zrsh_shme_mei As String
    
    Private _Ngy_zrsh_tel1_no As String
    
    Private _Ngy_zrsh_tel2_no As String
    
    Private _Ngy_zrsh_tel3_no As String
    
    Private _Ngy_nzsh_no As String
    
    ''' <summary>
    ''' Nullable so that a NULL in the DateTime column loads as Nothing instead of failing.
    ''' </summary>
    Private _Sishksn_date As System.Nullable(Of Date)
    
    Private _Sishksnusr_mei As String
    
    ''' <summary>
    ''' Leaves every field at its default (0 for the key integer, Nothing for everything else). No
    ''' change events fire, because nothing passes through a setter.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The Storage field lets LINQ to SQL write _Kaik_nend directly while materializing rows, so
    ''' loading never raises the change events that user assignments do.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_nend", Storage:="_Kaik_nend", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property Kaik_nend() As Integer
        Get
            Return Me._Kaik_nend
        End Get
        Set
            ' Writing (a = b) = false is just inequality. For example, assigning 2021 when the
            ' field already holds 2021 skips all three steps, and no listener hears anything.
            If ((Me._Kaik_nend = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._Kaik_nend = value
                Me.SendPropertyChanged("Kaik_nend")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Together with Kaik_nend this identifies the row. LINQ to SQL refuses to submit a changed
    ''' identity member for an entity it already tracks, so a different key calls for a new entity
    ''' instead of an edited one. The setter itself accepts Nothing, despite CanBeNull:=false.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property Jgynusi_mei() As String
        Get
            Return Me._Jgynusi_mei
        End Get
        Set
            ' String.Equals here is ordinal and case-sensitive, and it treats two Nothings as
            ' equal. For example, "abc" over "ABC" raises both events, and "" over Nothing also
            ' raises them, because an empty string and Nothing differ.
            If (String.Equals(Me._Jgynusi_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Jgynusi_mei = value
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' First of the Jgy group's four nullable TinyInt columns. The same pattern recurs for Fdsn and
    ''' Ngy, with identical column types.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgy_kaik_kkn_str_yy", Storage:="_Jgy_kaik_kkn_str_yy", DbType:="TinyInt")>  _
    Public Property Jgy_kaik_kkn_str_yy() As System.Nullable(Of Byte)
        Get
            Return Me._Jgy_kaik_kkn_str_yy
        End Get
        Set
            ' Nullable(Of Byte).Equals returns True when both sides lack a value, or when both
            ' hold the same byte. So Nothing over Nothing is silent, Nothing over 5 fires events,
            ' and 5 over 5 is silent.
            If (Me._Jgy_kaik_kkn_str_yy.Equals(value) = false) Then
                ' PropertyChanging must go out before the field is overwritten. A DataContext
                ' tracking this entity uses that moment to capture the original value, and raising
                ' it after the assignment would lose the old state used for change detection and
                ' concurrency checks.
                Me.SendPropertyChanging
                Me._Jgy_kaik_kkn_str_yy = value
                ' The literal must match the property name exactly. Listeners such as bindings
                ' match on it, so renaming the property without updating the string sends
                ' notifications for a name nobody watches.
                Me.SendPropertyChanged("Jgy_kaik_kkn_str_yy")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgy_kaik_kkn_str_dd", Storage:="_Jgy_kaik_kkn_str_dd", DbType:="TinyInt")>  _
    Public Property Jgy_kaik_kkn_str_dd() As System.Nullable(Of Byte)
        Get
            Return Me._Jgy_kaik_kkn_str_dd
        End Get
        Set
            ' Same rule as the other TinyInt setters: only a real change in presence or value
            ' raises events.
            If (Me._Jgy_kaik_kkn_str_dd.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jgy_kaik_kkn_str_dd = value
                Me.SendPropertyChanged("Jgy_kaik_kkn_str_dd")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgy_kaik_kkn_end_yy", Storage:="_Jgy_kaik_kkn_end_yy", DbType:="TinyInt")>  _
    Public Property Jgy_kaik_kkn_end_yy() As System.Nullable(Of Byte)
        Get
            Return Me._Jgy_kaik_kkn_end_yy
        End Get
        Set
            If (Me._Jgy_kaik_kkn_end_yy.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jgy_kaik_kkn_end_yy = value
                Me.SendPropertyChanged("Jgy_kaik_kkn_end_yy")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgy_kaik_kkn_end_dd", Storage:="_Jgy_kaik_kkn_end_dd", DbType:="TinyInt")>  _
    Public Property Jgy_kaik_kkn_end_dd() As System.Nullable(Of Byte)
        Get
            Return Me._Jgy_kaik_kkn_end_dd
        End Get
        Set
            If (Me._Jgy_kaik_kkn_end_dd.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jgy_kaik_kkn_end_dd = value
                Me.SendPropertyChanged("Jgy_kaik_kkn_end_dd")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The setter does not compare the string's length with NVarChar(30). Whatever length is
    ''' assigned is passed on unchanged when changes are submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgy_jush_mei", Storage:="_Jgy_jush_mei", DbType:="NVarChar(30)")>  _
    Public Property Jgy_jush_mei() As String
        Get
            Return Me._Jgy_jush_mei
        End Get
        Set
            If (String.Equals(Me._Jgy_jush_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Jgy_jush_mei = value
                Me.SendPropertyChanged("Jgy_jush_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same change-then-notify sequence as every string setter. Only the column name and its width
    ''' of 30 differ.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgy_jgysh_shzi_mei", Storage:="_Jgy_jgysh_shzi_mei", DbType:="NVarChar(30)")>  _
    Public Property Jgy_jgysh_shzi_mei() As String
        Get
            Return Me._Jgy_jgysh_shzi_mei
        End Get
        Set
            If (String.Equals(Me._Jgy_jgysh_shzi_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Jgy_jgysh_shzi_mei = value
                Me.SendPropertyChanged("Jgy_jgysh_shzi_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Width 12, narrower than the 30-character columns before it. The setter applies no trimming,
    ''' so any limit is met only at the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgy_gysh_mei", Storage:="_Jgy_gysh_mei", DbType:="NVarChar(12)")>  _
    Public Property Jgy_gysh_mei() As String
        Get
            Return Me._Jgy_gysh_mei
        End Get
        Set
            If (String.Equals(Me._Jgy_gysh_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Jgy_gysh_mei = value
                Me.SendPropertyChanged("Jgy_gysh_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' At 60 characters this is the widest column in the class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgy_meish_mei", Storage:="_Jgy_meish_mei", DbType:="NVarChar(60)")>  _
    Public Property Jgy_meish_mei() As String
        Get
            Return Me._Jgy_meish_mei
        End Get
        Set
            If (String.Equals(Me._Jgy_meish_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Jgy_meish_mei = value
                Me.SendPropertyChanged("Jgy_meish_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same change-then-notify sequence, mapped to NVarChar(24).
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgy_shme_kana", Storage:="_Jgy_shme_kana", DbType:="NVarChar(24)")>  _
    Public Property Jgy_shme_kana() As String
        Get
            Return Me._Jgy_shme_kana
        End Get
        Set
            If (String.Equals(Me._Jgy_shme_kana, value) = false) Then
                Me.SendPropertyChanging
                Me._Jgy_shme_kana = value
                Me.SendPropertyChanged("Jgy_shme_kana")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same sequence, mapped to NVarChar(12).
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgy_shme_mei", Storage:="_Jgy_shme_mei", DbType:="NVarChar(12)")>  _
    Public Property Jgy_shme_mei() As String
        Get
            Return Me._Jgy_shme_mei
        End Get
        Set
            If (String.Equals(Me._Jgy_shme_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Jgy_shme_mei = value
                Me.SendPropertyChanged("Jgy_shme_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The first of three separately stored parts with widths 6, 4 and 4. No setter joins, splits
    ''' or validates them, so keeping the parts consistent is up to the caller.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgy_jtk_tel1_no", Storage:="_Jgy_jtk_tel1_no", DbType:="NVarChar(6)")>  _
    Public Property Jgy_jtk_tel1_no() As String
        Get
            Return Me._Jgy_jtk_tel1_no
        End Get
        Set
            If (String.Equals(Me._Jgy_jtk_tel1_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Jgy_jtk_tel1_no = value
                Me.SendPropertyChanged("Jgy_jtk_tel1_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Second part, width 4. It changes independently of the other two parts.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgy_jtk_tel2_no", Storage:="_Jgy_jtk_tel2_no", DbType:="NVarChar(4)")>  _
    Public Property Jgy_jtk_tel2_no() As String
        Get
            Return Me._Jgy_jtk_tel2_no
        End Get
        Set
            If (String.Equals(Me._Jgy_jtk_tel2_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Jgy_jtk_tel2_no = value
                Me.SendPropertyChanged("Jgy_jtk_tel2_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Third part, width 4. Like the other setters it raises events only when the value actually
    ''' differs.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgy_jtk_tel3_no", Storage:="_Jgy_jtk_tel3_no", DbType:="NVarChar(4)")>  _
    Public Property Jgy_jtk_tel3_no() As String
        Get
            Return Me._Jgy_jtk_tel3_no
        End Get
        Set
            If (String.Equals(Me._Jgy_jtk_tel3_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Jgy_jtk_tel3_no = value
                Me.SendPropertyChanged("Jgy_jtk_tel3_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Although it belongs to the Jgy group, this column and the three after it have the same names
    ''' and widths (10, 6, 4, 4) as the Fdsn group's zrsh columns. Each is still a separate field
    ''' and column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgy_fdsn_zrsh_shme_mei", Storage:="_Jgy_fdsn_zrsh_shme_mei", DbType:="NVarChar(10)")>  _
    Public Property Jgy_fdsn_zrsh_shme_mei() As String
        Get
            Return Me._Jgy_fdsn_zrsh_shme_mei
        End Get
        Set
            If (String.Equals(Me._Jgy_fdsn_zrsh_shme_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Jgy_fdsn_zrsh_shme_mei = value
                Me.SendPropertyChanged("Jgy_fdsn_zrsh_shme_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' First part of the zrsh number set stored within the Jgy group, width 6.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgy_fdsn_zrsh_tel1_no", Storage:="_Jgy_fdsn_zrsh_tel1_no", DbType:="NVarChar(6)")>  _
    Public Property Jgy_fdsn_zrsh_tel1_no() As String
        Get
            Return Me._Jgy_fdsn_zrsh_tel1_no
        End Get
        Set
            If (String.Equals(Me._Jgy_fdsn_zrsh_tel1_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Jgy_fdsn_zrsh_tel1_no = value
                Me.SendPropertyChanged("Jgy_fdsn_zrsh_tel1_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Second part, width 4.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgy_fdsn_zrsh_tel2_no", Storage:="_Jgy_fdsn_zrsh_tel2_no", DbType:="NVarChar(4)")>  _
    Public Property Jgy_fdsn_zrsh_tel2_no() As String
        Get
            Return Me._Jgy_fdsn_zrsh_tel2_no
        End Get
        Set
            If (String.Equals(Me._Jgy_fdsn_zrsh_tel2_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Jgy_fdsn_zrsh_tel2_no = value
                Me.SendPropertyChanged("Jgy_fdsn_zrsh_tel2_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Third part, width 4.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgy_fdsn_zrsh_tel3_no", Storage:="_Jgy_fdsn_zrsh_tel3_no", DbType:="NVarChar(4)")>  _
    Public Property Jgy_fdsn_zrsh_tel3_no() As String
        Get
            Return Me._Jgy_fdsn_zrsh_tel3_no
        End Get
        Set
            If (String.Equals(Me._Jgy_fdsn_zrsh_tel3_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Jgy_fdsn_zrsh_tel3_no = value
                Me.SendPropertyChanged("Jgy_fdsn_zrsh_tel3_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Last column of the Jgy group, an NVarChar(8) shared in shape with fdsn_nzsh_no and
    ''' ngy_nzsh_no.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgy_nzsh_no", Storage:="_Jgy_nzsh_no", DbType:="NVarChar(8)")>  _
    Public Property Jgy_nzsh_no() As String
        Get
            Return Me._Jgy_nzsh_no
        End Get
        Set
            If (String.Equals(Me._Jgy_nzsh_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Jgy_nzsh_no = value
                Me.SendPropertyChanged("Jgy_nzsh_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Opens the Fdsn group with the same four nullable TinyInt columns as the Jgy group.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsn_kaik_kkn_str_yy", Storage:="_Fdsn_kaik_kkn_str_yy", DbType:="TinyInt")>  _
    Public Property Fdsn_kaik_kkn_str_yy() As System.Nullable(Of Byte)
        Get
            Return Me._Fdsn_kaik_kkn_str_yy
        End Get
        Set
            ' Same Nullable(Of Byte).Equals comparison as the Jgy TinyInt setters.
            If (Me._Fdsn_kaik_kkn_str_yy.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Fdsn_kaik_kkn_str_yy = value
                Me.SendPropertyChanged("Fdsn_kaik_kkn_str_yy")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Second TinyInt of the Fdsn group, nullable like the rest.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsn_kaik_kkn_str_dd", Storage:="_Fdsn_kaik_kkn_str_dd", DbType:="TinyInt")>  _
    Public Property Fdsn_kaik_kkn_str_dd() As System.Nullable(Of Byte)
        Get
            Return Me._Fdsn_kaik_kkn_str_dd
        End Get
        Set
            If (Me._Fdsn_kaik_kkn_str_dd.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Fdsn_kaik_kkn_str_dd = value
                Me.SendPropertyChanged("Fdsn_kaik_kkn_str_dd")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Third TinyInt of the Fdsn group.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsn_kaik_kkn_end_yy", Storage:="_Fdsn_kaik_kkn_end_yy", DbType:="TinyInt")>  _
    Public Property Fdsn_kaik_kkn_end_yy() As System.Nullable(Of Byte)
        Get
            Return Me._Fdsn_kaik_kkn_end_yy
        End Get
        Set
            If (Me._Fdsn_kaik_kkn_end_yy.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Fdsn_kaik_kkn_end_yy = value
                Me.SendPropertyChanged("Fdsn_kaik_kkn_end_yy")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Fourth and last TinyInt of the Fdsn group.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsn_kaik_kkn_end_dd", Storage:="_Fdsn_kaik_kkn_end_dd", DbType:="TinyInt")>  _
    Public Property Fdsn_kaik_kkn_end_dd() As System.Nullable(Of Byte)
        Get
            Return Me._Fdsn_kaik_kkn_end_dd
        End Get
        Set
            If (Me._Fdsn_kaik_kkn_end_dd.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Fdsn_kaik_kkn_end_dd = value
                Me.SendPropertyChanged("Fdsn_kaik_kkn_end_dd")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Width 30, matching jgy_jush_mei and ngy_jush_mei.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsn_jush_mei", Storage:="_Fdsn_jush_mei", DbType:="NVarChar(30)")>  _
    Public Property Fdsn_jush_mei() As String
        Get
            Return Me._Fdsn_jush_mei
        End Get
        Set
            If (String.Equals(Me._Fdsn_jush_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Fdsn_jush_mei = value
                Me.SendPropertyChanged("Fdsn_jush_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This column appears only in the Fdsn group. Its width is 12.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsn_shkgy_mei", Storage:="_Fdsn_shkgy_mei", DbType:="NVarChar(12)")>  _
    Public Property Fdsn_shkgy_mei() As String
        Get
            Return Me._Fdsn_shkgy_mei
        End Get
        Set
            If (String.Equals(Me._Fdsn_shkgy_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Fdsn_shkgy_mei = value
                Me.SendPropertyChanged("Fdsn_shkgy_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Width 12, matching the other shme_mei columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsn_shme_mei", Storage:="_Fdsn_shme_mei", DbType:="NVarChar(12)")>  _
    Public Property Fdsn_shme_mei() As String
        Get
            Return Me._Fdsn_shme_mei
        End Get
        Set
            If (String.Equals(Me._Fdsn_shme_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Fdsn_shme_mei = value
                Me.SendPropertyChanged("Fdsn_shme_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Width 24, matching the other shme_kana columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsn_shme_kana", Storage:="_Fdsn_shme_kana", DbType:="NVarChar(24)")>  _
    Public Property Fdsn_shme_kana() As String
        Get
            Return Me._Fdsn_shme_kana
        End Get
        Set
            If (String.Equals(Me._Fdsn_shme_kana, value) = false) Then
                Me.SendPropertyChanging
                Me._Fdsn_shme_kana = value
                Me.SendPropertyChanged("Fdsn_shme_kana")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' In this group the three number parts have no jtk in their names, but they keep the 6, 4, 4
    ''' widths used elsewhere.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsn_tel1_no", Storage:="_Fdsn_tel1_no", DbType:="NVarChar(6)")>  _
    Public Property Fdsn_tel1_no() As String
        Get
            Return Me._Fdsn_tel1_no
        End Get
        Set
            If (String.Equals(Me._Fdsn_tel1_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Fdsn_tel1_no = value
                Me.SendPropertyChanged("Fdsn_tel1_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Second part, width 4.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsn_tel2_no", Storage:="_Fdsn_tel2_no", DbType:="NVarChar(4)")>  _
    Public Property Fdsn_tel2_no() As String
        Get
            Return Me._Fdsn_tel2_no
        End Get
        Set
            If (String.Equals(Me._Fdsn_tel2_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Fdsn_tel2_no = value
                Me.SendPropertyChanged("Fdsn_tel2_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Third part, width 4.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsn_tel3_no", Storage:="_Fdsn_tel3_no", DbType:="NVarChar(4)")>  _
    Public Property Fdsn_tel3_no() As String
        Get
            Return Me._Fdsn_tel3_no
        End Get
        Set
            If (String.Equals(Me._Fdsn_tel3_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Fdsn_tel3_no = value
                Me.SendPropertyChanged("Fdsn_tel3_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same width 10 as the zrsh name columns in the other groups.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsn_zrsh_shme_mei", Storage:="_Fdsn_zrsh_shme_mei", DbType:="NVarChar(10)")>  _
    Public Property Fdsn_zrsh_shme_mei() As String
        Get
            Return Me._Fdsn_zrsh_shme_mei
        End Get
        Set
            If (String.Equals(Me._Fdsn_zrsh_shme_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Fdsn_zrsh_shme_mei = value
                Me.SendPropertyChanged("Fdsn_zrsh_shme_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' First part, width 6.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsn_zrsh_tel1_no", Storage:="_Fdsn_zrsh_tel1_no", DbType:="NVarChar(6)")>  _
    Public Property Fdsn_zrsh_tel1_no() As String
        Get
            Return Me._Fdsn_zrsh_tel1_no
        End Get
        Set
            If (String.Equals(Me._Fdsn_zrsh_tel1_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Fdsn_zrsh_tel1_no = value
                Me.SendPropertyChanged("Fdsn_zrsh_tel1_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Second part, width 4.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsn_zrsh_tel2_no", Storage:="_Fdsn_zrsh_tel2_no", DbType:="NVarChar(4)")>  _
    Public Property Fdsn_zrsh_tel2_no() As String
        Get
            Return Me._Fdsn_zrsh_tel2_no
        End Get
        Set
            If (String.Equals(Me._Fdsn_zrsh_tel2_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Fdsn_zrsh_tel2_no = value
                Me.SendPropertyChanged("Fdsn_zrsh_tel2_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Third part, width 4.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsn_zrsh_tel3_no", Storage:="_Fdsn_zrsh_tel3_no", DbType:="NVarChar(4)")>  _
    Public Property Fdsn_zrsh_tel3_no() As String
        Get
            Return Me._Fdsn_zrsh_tel3_no
        End Get
        Set
            If (String.Equals(Me._Fdsn_zrsh_tel3_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Fdsn_zrsh_tel3_no = value
                Me.SendPropertyChanged("Fdsn_zrsh_tel3_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Closes the Fdsn group.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsn_nzsh_no", Storage:="_Fdsn_nzsh_no", DbType:="NVarChar(8)")>  _
    Public Property Fdsn_nzsh_no() As String
        Get
            Return Me._Fdsn_nzsh_no
        End Get
        Set
            If (String.Equals(Me._Fdsn_nzsh_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Fdsn_nzsh_no = value
                Me.SendPropertyChanged("Fdsn_nzsh_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Opens the Ngy group with the same four nullable TinyInt columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ngy_kaik_kkn_str_yy", Storage:="_Ngy_kaik_kkn_str_yy", DbType:="TinyInt")>  _
    Public Property Ngy_kaik_kkn_str_yy() As System.Nullable(Of Byte)
        Get
            Return Me._Ngy_kaik_kkn_str_yy
        End Get
        Set
            ' Same comparison rule: presence and byte value must both match for the setter to stay
            ' silent.
            If (Me._Ngy_kaik_kkn_str_yy.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ngy_kaik_kkn_str_yy = value
                Me.SendPropertyChanged("Ngy_kaik_kkn_str_yy")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Second TinyInt of the Ngy group.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ngy_kaik_kkn_str_dd", Storage:="_Ngy_kaik_kkn_str_dd", DbType:="TinyInt")>  _
    Public Property Ngy_kaik_kkn_str_dd() As System.Nullable(Of Byte)
        Get
            Return Me._Ngy_kaik_kkn_str_dd
        End Get
        Set
            If (Me._Ngy_kaik_kkn_str_dd.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ngy_kaik_kkn_str_dd = value
                Me.SendPropertyChanged("Ngy_kaik_kkn_str_dd")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Third TinyInt of the Ngy group.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ngy_kaik_kkn_end_yy", Storage:="_Ngy_kaik_kkn_end_yy", DbType:="TinyInt")>  _
    Public Property Ngy_kaik_kkn_end_yy() As System.Nullable(Of Byte)
        Get
            Return Me._Ngy_kaik_kkn_end_yy
        End Get
        Set
            If (Me._Ngy_kaik_kkn_end_yy.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ngy_kaik_kkn_end_yy = value
                Me.SendPropertyChanged("Ngy_kaik_kkn_end_yy")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Fourth TinyInt of the Ngy group.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ngy_kaik_kkn_end_dd", Storage:="_Ngy_kaik_kkn_end_dd", DbType:="TinyInt")>  _
    Public Property Ngy_kaik_kkn_end_dd() As System.Nullable(Of Byte)
        Get
            Return Me._Ngy_kaik_kkn_end_dd
        End Get
        Set
            If (Me._Ngy_kaik_kkn_end_dd.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ngy_kaik_kkn_end_dd = value
                Me.SendPropertyChanged("Ngy_kaik_kkn_end_dd")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Width 30, like the other jush_mei columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ngy_jush_mei", Storage:="_Ngy_jush_mei", DbType:="NVarChar(30)")>  _
    Public Property Ngy_jush_mei() As String
        Get
            Return Me._Ngy_jush_mei
        End Get
        Set
            If (String.Equals(Me._Ngy_jush_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Ngy_jush_mei = value
                Me.SendPropertyChanged("Ngy_jush_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Width 12, like jgy_gysh_mei.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ngy_gysh_mei", Storage:="_Ngy_gysh_mei", DbType:="NVarChar(12)")>  _
    Public Property Ngy_gysh_mei() As String
        Get
            Return Me._Ngy_gysh_mei
        End Get
        Set
            If (String.Equals(Me._Ngy_gysh_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Ngy_gysh_mei = value
                Me.SendPropertyChanged("Ngy_gysh_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This column exists only in the Ngy group. Its width is 12.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ngy_noen_kana", Storage:="_Ngy_noen_kana", DbType:="NVarChar(12)")>  _
    Public Property Ngy_noen_kana() As String
        Get
            Return Me._Ngy_noen_kana
        End Get
        Set
            If (String.Equals(Me._Ngy_noen_kana, value) = false) Then
                Me.SendPropertyChanging
                Me._Ngy_noen_kana = value
                Me.SendPropertyChanged("Ngy_noen_kana")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ngy_shme_kana", Storage:="_Ngy_shme_kana", DbType:="NVarChar(24)")>  _
    Public Property Ngy_shme_kana() As String
        Get
            Return Me._Ngy_shme_kana
        End Get
        Set
            If (String.Equals(Me._Ngy_shme_kana, value) = false) Then
                Me.SendPropertyChanging
                Me._Ngy_shme_kana = value
                Me.SendPropertyChanged("Ngy_shme_kana")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ngy_shme_mei", Storage:="_Ngy_shme_mei", DbType:="NVarChar(12)")>  _
    Public Property Ngy_shme_mei() As String
        Get
            Return Me._Ngy_shme_mei
        End Get
        Set
            If (String.Equals(Me._Ngy_shme_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Ngy_shme_mei = value
                Me.SendPropertyChanged("Ngy_shme_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same three-part layout as the Jgy group's jtk columns: widths 6, 4, 4, stored separately.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ngy_jtk_tel1_no", Storage:="_Ngy_jtk_tel1_no", DbType:="NVarChar(6)")>  _
    Public Property Ngy_jtk_tel1_no() As String
        Get
            Return Me._Ngy_jtk_tel1_no
        End Get
        Set
            If (String.Equals(Me._Ngy_jtk_tel1_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Ngy_jtk_tel1_no = value
                Me.SendPropertyChanged("Ngy_jtk_tel1_no")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ngy_jtk_tel2_no", Storage:="_Ngy_jtk_tel2_no", DbType:="NVarChar(4)")>  _
    Public Property Ngy_jtk_tel2_no() As String
        Get
            Return Me._Ngy_jtk_tel2_no
        End Get
        Set
            If (String.Equals(Me._Ngy_jtk_tel2_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Ngy_jtk_tel2_no = value
                Me.SendPropertyChanged("Ngy_jtk_tel2_no")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ngy_jtk_tel3_no", Storage:="_Ngy_jtk_tel3_no", DbType:="NVarChar(4)")>  _
    Public Property Ngy_jtk_tel3_no() As String
        Get
            Return Me._Ngy_jtk_tel3_no
        End Get
        Set
            If (String.Equals(Me._Ngy_jtk_tel3_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Ngy_jtk_tel3_no = value
                Me.SendPropertyChanged("Ngy_jtk_tel3_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Width 10, like the other zrsh name columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ngy_zrsh_shme_mei", Storage:="_Ngy_zrsh_shme_mei", DbType:="NVarChar(10)")>  _
    Public Property Ngy_zrsh_shme_mei() As String
        Get
            Return Me._Ngy_zrsh_shme_mei
        End Get
        Set
            If (String.Equals(Me._Ngy_zrsh_shme_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Ngy_zrsh_shme_mei = value
                Me.SendPropertyChanged("Ngy_zrsh_shme_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' First of three zrsh number parts, width 6.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ngy_zrsh_tel1_no", Storage:="_Ngy_zrsh_tel1_no", DbType:="NVarChar(6)")>  _
    Public Property Ngy_zrsh_tel1_no() As String
        Get
            Return Me._Ngy_zrsh_tel1_no
        End Get
        Set
            If (String.Equals(Me._Ngy_zrsh_tel1_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Ngy_zrsh_tel1_no = value
                Me.SendPropertyChanged("Ngy_zrsh_tel1_no")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ngy_zrsh_tel2_no", Storage:="_Ngy_zrsh_tel2_no", DbType:="NVarChar(4)")>  _
    Public Property Ngy_zrsh_tel2_no() As String
        Get
            Return Me._Ngy_zrsh_tel2_no
        End Get
        Set
            If (String.Equals(Me._Ngy_zrsh_tel2_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Ngy_zrsh_tel2_no = value
                Me.SendPropertyChanged("Ngy_zrsh_tel2_no")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ngy_zrsh_tel3_no", Storage:="_Ngy_zrsh_tel3_no", DbType:="NVarChar(4)")>  _
    Public Property Ngy_zrsh_tel3_no() As String
        Get
            Return Me._Ngy_zrsh_tel3_no
        End Get
        Set
            If (String.Equals(Me._Ngy_zrsh_tel3_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Ngy_zrsh_tel3_no = value
                Me.SendPropertyChanged("Ngy_zrsh_tel3_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Closes the Ngy group.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ngy_nzsh_no", Storage:="_Ngy_nzsh_no", DbType:="NVarChar(8)")>  _
    Public Property Ngy_nzsh_no() As String
        Get
            Return Me._Ngy_nzsh_no
        End Get
        Set
            If (String.Equals(Me._Ngy_nzsh_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Ngy_nzsh_no = value
                Me.SendPropertyChanged("Ngy_nzsh_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the optimistic-concurrency comparison. If
    ''' another writer changed only this column since the row was read, an update still succeeds
    ''' instead of raising a conflict.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
    Public Property Sishksn_date() As System.Nullable(Of Date)
        Get
            Return Me._Sishksn_date
        End Get
        Set
            ' Nullable(Of Date).Equals compares ticks and ignores DateTimeKind. Two values that
            ' differ only in Kind count as equal and raise nothing, while a one-tick difference
            ' raises both events.
            If (Me._Sishksn_date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike the date above, this column keeps the default update check. If another writer changed
    ''' it after the row was read, submitting this entity reports a change conflict.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>  _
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
    ''' The event a DataContext subscribes to so it can record original values before the first
    ''' modification.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    ''' <summary>
    ''' The event that UI bindings and other listeners use to refresh after a value has been stored.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Overridable so a subclass can add behaviour to every setter in one place. An override that
    ''' does not call this base method stops the event from being raised.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the compiler-provided backing field of the event. Checking it
        ' skips the raise when nobody is subscribed.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Called by every setter after the field is written, with the name of the property that
    ''' changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' The check comes first so that no PropertyChangedEventArgs is allocated when there are no
        ' subscribers. One new args object is created for each notification that is actually sent.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
