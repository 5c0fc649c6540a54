Imports System.Data.Linq.Mapping
Imports System.Xml.Serialization
Imports System.ComponentModel


Namespace Common
''' <summary>
''' With no Name given, LINQ to SQL maps this class to a table named T203_sytkj1. Only the two date
''' columns are excluded from the update check, and no column is marked as a version. So on an
''' update the WHERE clause compares every other column with the value that was read. If another
''' writer changed any of them in between, SubmitChanges raises a ChangeConflictException instead of
''' writing.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute()>  _
Public Class T203_sytkj1
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One args instance with an empty property name is shared by every object of this class. Its
    ''' PropertyName cannot be changed after construction, so it is reused for every
    ''' PropertyChanging event. Listeners therefore learn only that some value on this object is
    ''' about to change, not which one. The DataContext change tracker needs no more than that,
    ''' because on the first such event it copies the object's current values as its original state.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' The underscore fields are the Storage targets named in the column attributes. When rows are
    ''' loaded, LINQ to SQL writes these fields directly, so no change events fire while an object
    ''' is filled from the database. Renaming a field without renaming its Storage string breaks the
    ''' mapping.
    ''' </summary>
    Private _Kaik_nend As Integer
    
    Private _Jgynusi_mei As String
    
    Private _Sngi_gnin_mei As String
    
    Private _Sngi_date As System.Nullable(Of Date)
    
    Private _Sngi_mm As String
    
    Private _Sngi_dd As String
    
    Private _Ztson_sngi_ssn_mei As String
    
    Private _Hgsdsns_ztson_sngi_kngk As System.Nullable(Of Decimal)
    
    Private _Hgsdsns_ztson_koj_htn_kngk As System.Nullable(Of Decimal)
    
    Private _Hgsdsns_ztson_sigi_sists_kngk As System.Nullable(Of Decimal)
    
    Private _Tktihjsigi_ztson_sngi_kngk As System.Nullable(Of Decimal)
    
    Private _Tktihjsigi_ztson_koj_htn_kngk As System.Nullable(Of Decimal)
    
    Private _Tktihjsigi_ztson_sigi_sists_kngk As System.Nullable(Of Decimal)
    
    Private _Ztson_sngi_kngk As System.Nullable(Of Decimal)
    
    Private _Ztson_sngi_kngk_gk As System.Nullable(Of Decimal)
    
    Private _Ztson_koj_htn_kngk As System.Nullable(Of Decimal)
    
    Private _Ztson_koj_htn_kngk_gk As System.Nullable(Of Decimal)
    
    Private _Ztson_sshk_snsts_kngk As System.Nullable(Of Decimal)
    
    Private _Ztson_koj_snkk9_kngk As System.Nullable(Of Decimal)
    
    Private _Ztson_koj_Dx01_kngk As System.Nullable(Of Decimal)
    
    Private _Ztson_koj_C_E_kngk As System.Nullable(Of Decimal)
    
    Private _Ztssn_sigi_sists_kngk As System.Nullable(Of Decimal)
    
    Private _Ztssn_sigi_sists_kngk_gk As System.Nullable(Of Decimal)
    
    Private _Ztson_koj_G_5kyen_kngk As System.Nullable(Of Decimal)
    
    Private _Ztson_koj_koj_kngk As System.Nullable(Of Decimal)
    
    Private _Iryh_shri__kngk As System.Nullable(Of Decimal)
    
    Private _Iryh_koj_kngk As System.Nullable(Of Decimal)
    
    Private _Iryh_koj_A_B_kngk As System.Nullable(Of Decimal)
    
    Private _Iryh_koj_snkk9_kngk As System.Nullable(Of Decimal)
    
    Private _Iryh_koj_Dx005_kngk As System.Nullable(Of Decimal)
    
    Private _Iryh_koj_100kyen_E_kngk As System.Nullable(Of Decimal)
    
    Private _Iryh_koj_koj_kngk As System.Nullable(Of Decimal)
    
    Private _Shkihkn_gnsn_flg As System.Nullable(Of Boolean)
    
    Private _Shkihkn_shuri1_kbn As String
    
    Private _Shkihkn_shuri2_kbn As String
    
    Private _Shkihkn_shuri3_kbn As String
    
    Private _Shkihkn_shri1_kngk As System.Nullable(Of Decimal)
    
    Private _Shkihkn_shri2_kngk As System.Nullable(Of Decimal)
    
    Private _Shkihkn_shri3_kngk As System.Nullable(Of Decimal)
    
    Private _Shkihkn_koj_kngk As System.Nullable(Of Decimal)
    
    Private _Shkihkn_nnch1_kngk As System.Nullable(Of Decimal)
    
    Private _Shkihkn_nnch2_kngk As System.Nullable(Of Decimal)
    
    Private _Shkihkn_nnch3_kngk As System.Nullable(Of Decimal)
    
    Private _Shkihkn_nnchigi1_kngk As System.Nullable(Of Decimal)
    
    Private _Shkihkn_nnchigi2_kngk As System.Nullable(Of Decimal)
    
    Private _Shkihkn_nnchigi3_kngk As System.Nullable(Of Decimal)
    
    Private _Kysi_gnsn_flg As System.Nullable(Of Boolean)
    
    Private _Kysi_shuri1_mei As String
    
    Private _Kysi_shuri2_mei As String
    
    Private _Kysi_shuri3_mei As String
    
    Private _Kysi_shri1_kngk As System.Nullable(Of Decimal)
    
    Private _Kysi_shri2_kngk As System.Nullable(Of Decimal)
    
    Private _Kysi_shri3_kngk As System.Nullable(Of Decimal)
    
    Private _Kysi_koj_kngk As System.Nullable(Of Decimal)
    
    Private _Kysi_nnch1_kngk As System.Nullable(Of Decimal)
    
    Private _Kysi_nnch2_kngk As System.Nullable(Of Decimal)
    
    Private _Kysi_nnch3_kngk As System.Nullable(Of Decimal)
    
    Private _Kysi_nnchigi1_kngk As System.Nullable(Of Decimal)
    
    Private _Kysi_nnchigi2_kngk As System.Nullable(Of Decimal)
    
    Private _Kysi_nnchigi3_kngk As System.Nullable(Of Decimal)
    
    Private _Semei_gnsn_flg As System.Nullable(Of Boolean)
    
    Private _Semei_shn_ippn_kngk As System.Nullable(Of Decimal)
    
    Private _Semei_ippn_kngk As System.Nullable(Of Decimal)
    
    Private _Semei_shn_kjnnkn_kngk As System.Nullable(Of Decimal)
    
    Private _Semei_kjnnkn_kngk As System.Nullable(Of Decimal)
    
    Private _Semei_kig_kngk As System.Nullable(Of Decimal)
    
    Private _Semei_shn_ippn_nnch_kngk As System.Nullable(Of Decimal)
    
    Private _Semei_ippn_nnch_kngk As System.Nullable(Of Decimal)
    
    Private _Semei_shn_kjnnkn_nnch_kngk As System.Nullable(Of Decimal)
    
    Private _Semei_kjnnkn_nnch_kngk As System.Nullable(Of Decimal)
    
    Private _Semei_kig_nnch_kngk As System.Nullable(Of Decimal)
    
    Private _Semei_shn_ippn_nnchigi_kngk As System.Nullable(Of Decimal)
    
    Private _Semei_ippn_nnchigi_kngk As System.Nullable(Of Decimal)
    
    Private _Semei_shn_kjnnkn_nnchigi_kngk As System.Nullable(Of Decimal)
    
    Private _Semei_kjnnkn_nnchigi_kngk As System.Nullable(Of Decimal)
    
    Private _Semei_kig_nnchigi_kngk As System.Nullable(Of Decimal)
    
    Private _Semei_shn_ippn_koj_kngk As System.Nullable(Of Decimal)
    
    Private _Semei_ippn_koj_kngk As System.Nullable(Of Decimal)
    
    Private _Semei_shn_kjnnkn_koj_kngk As System.Nullable(Of Decimal)
    
    Private _Semei_kjnnkn_koj_kngk As System.Nullable(Of Decimal)
    
    Private _Semei_kig_koj_kngk As System.Nullable(Of Decimal)
    
    Private _Semei_shnkyu_ippn_koj_kngk As System.Nullable(Of Decimal)
    
    Private _Semei_shnkyu_kjnnkn_koj_kngk As System.Nullable(Of Decimal)
    
    Private _Semei_koj_kngk As System.Nullable(Of Decimal)
    
    Private _Jisn_gnsn_flg As System.Nullable(Of Boolean)
    
    Private _Jisn_qchkhkn_kngk As System.Nullable(Of Decimal)
    
    Private _Jisn_hkn_kngk As System.Nullable(Of Decimal)
    
    Private _Jisn_hkn_koj_kngk As System.Nullable(Of Decimal)
    
    Private _Jisn_qchkhkn_nnch_kngk As System.Nullable(Of Decimal)
    
    Private _Jisn_hkn_nnch_kngk As System.Nullable(Of Decimal)
    
    Private _Jisn_qchkhkn_nnchigi_kngk As System.Nullable(Of Decimal)
    
    Private _Jisn_hkn_nnchigi_kngk As System.Nullable(Of Decimal)
    
    Private _Kfkn_kfsk_shzi_mei As String
    
    Private _Kfkn_kngk As System.Nullable(Of Decimal)
    
    Private _Kfkn_snkk9_kngk As System.Nullable(Of Decimal)
    
    Private _Kfkn_Bx04_kngk As System.Nullable(Of Decimal)
    
    Private _Kfkn_A_D_kngk As System.Nullable(Of Decimal)
    
    Private _Snsiknrn_kfkn_kngk As System.Nullable(Of Decimal)
    
    Private _Kfkn_Bx08_kngk As System.Nullable(Of Decimal)
    
    Private _Kfkn_koj_D_E_kngk As System.Nullable(Of Decimal)
    
    Private _Kfkn_F_G_kngk As System.Nullable(Of Decimal)
    
    Private _Kfkn_koj_kngk As System.Nullable(Of Decimal)
    
    Private _Sm_iryh_shri_kngk As System.Nullable(Of Decimal)
    
    Private _Sm_iryh_koj_kngk As System.Nullable(Of Decimal)
    
    Private _Sm_iryh_koj_A_B_kngk As System.Nullable(Of Decimal)
    
    Private _Sm_iryh_koj_koj_kngk As System.Nullable(Of Decimal)
    
    Private _Sishksn_date As System.Nullable(Of Date)
    
    Private _Sishksnusr_mei As String
    
    ''' <summary>
    ''' A new instance has Kaik_nend 0, every string Nothing and every nullable field Nothing.
    ''' Jgynusi_mei must be set before the object is inserted, because its column is NOT NULL.
    ''' </summary>
    Public Sub New()
        ' LINQ to SQL creates an object for each result row through this parameterless constructor
        ' and only then writes the storage fields. Removing it, or adding parameters without
        ' keeping a parameterless one, stops query results from being materialized into this
        ' class.
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Kaik_nend and Jgynusi_mei together form the primary key, and the DataContext identifies a
    ''' loaded object by this pair. LINQ to SQL refuses, at submit, a change to either of them on an
    ''' object it already tracks. To move the figures to another key, insert a new object and delete
    ''' this one.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_nend", Storage:="_Kaik_nend", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property Kaik_nend() As Integer
        Get
            ' The getter returns the field without raising any event, so reading the year never
            ' marks the object as changed. On a new object it returns 0 until a year is assigned.
            Return Me._Kaik_nend
        End Get
        Set
            ' This is an Integer comparison, so assigning the same year again raises no events and
            ' does not mark the object as changed.
            If ((Me._Kaik_nend = value)  _
                        = false) Then
                ' In every setter the changing event must come before the field is written. The
                ' tracker copies the original values on that event. If the order were swapped it
                ' would copy the new value as the original, see no difference, and write nothing.
                Me.SendPropertyChanging
                ' The write sits between the two events. A PropertyChanging handler that reads the
                ' property still sees the old year, and a PropertyChanged handler sees the new
                ' one.
                Me._Kaik_nend = value
                ' The name passed here must match the property name exactly. Bindings and
                ' listeners that look the property up by this string stop updating if the property
                ' is renamed and this literal is not.
                Me.SendPropertyChanged("Kaik_nend")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' With NOT NULL and CanBeNull false, inserting while this is still Nothing fails. NVarChar(24)
    ''' allows at most 24 characters. The model does not check length, so a longer value is rejected
    ''' by the database only when changes are submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property Jgynusi_mei() As String
        Get
            Return Me._Jgynusi_mei
        End Get
        Set
            ' String.Equals is ordinal and case-sensitive, and two Nothing values count as equal.
            ' Nothing and an empty string count as different, so replacing one with the other
            ' raises events and is written as a change. Likewise "abc" to "ABC" is a change.
            If (String.Equals(Me._Jgynusi_mei, value) = false) Then
                ' The guard above makes assigning the same name again a no-op. A real change on a
                ' tracked object still reaches this line and raises both events. It fails only at
                ' submit, because a tracked object's key may not change.
                Me.SendPropertyChanging
                Me._Jgynusi_mei = value
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' At most 10 characters; a longer value is rejected by the database on submit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sngi_gnin_mei", Storage:="_Sngi_gnin_mei", DbType:="NVarChar(10)")>  _
    Public Property Sngi_gnin_mei() As String
        Get
            Return Me._Sngi_gnin_mei
        End Get
        Set
            ' A worked case of the guard: with "ab" stored, assigning "ab" raises nothing.
            ' Assigning "ab " with a trailing space raises both events and is written as a change,
            ' because String.Equals compares every character exactly.
            If (String.Equals(Me._Sngi_gnin_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Sngi_gnin_mei = value
                Me.SendPropertyChanged("Sngi_gnin_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the conflict check on update. A concurrent
    ''' change to this column alone raises no conflict, and the last submit wins. The SQL DateTime
    ''' type keeps time only to about 1/300 of a second, so a finer value set here is stored
    ''' rounded.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sngi_date", Storage:="_Sngi_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
    Public Property Sngi_date() As System.Nullable(Of Date)
        Get
            Return Me._Sngi_date
        End Get
        Set
            ' Nullable Equals compares the underlying DateTime by ticks only. Two values with the
            ' same ticks but a different DateTimeKind count as equal and raise no events. Nothing
            ' equals only Nothing.
            If (Me._Sngi_date.Equals(value) = false) Then
                Me.SendPropertyChanging
                ' Only a change between Nothing and a value, or a difference in ticks, gets past
                ' the guard to this line. A date built separately but equal in ticks to the loaded
                ' one leaves the object unmarked.
                Me._Sngi_date = value
                Me.SendPropertyChanged("Sngi_date")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NChar(2) is fixed width, so a one-character value is padded with a space. For example, "5"
    ''' set here is read back as "5 " after a reload, and then compares unequal to "5" in this
    ''' setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sngi_mm", Storage:="_Sngi_mm", DbType:="NChar(2)")>  _
    Public Property Sngi_mm() As String
        Get
            Return Me._Sngi_mm
        End Get
        Set
            ' A reloaded "5 " and a freshly assigned "5" differ here, so the object is marked
            ' changed. The column is rewritten with "5", and the database pads it again, giving a
            ' write that changes nothing in the stored text.
            If (String.Equals(Me._Sngi_mm, value) = false) Then
                Me.SendPropertyChanging
                Me._Sngi_mm = value
                Me.SendPropertyChanged("Sngi_mm")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This is the same fixed-width NChar(2) mapping as Sngi_mm, so "7" comes back as "7 " after a
    ''' reload. Code that compares the value with unpadded text should trim it first. Unlike the two
    ''' date columns, this column takes part in the update check.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sngi_dd", Storage:="_Sngi_dd", DbType:="NChar(2)")>  _
    Public Property Sngi_dd() As String
        Get
            Return Me._Sngi_dd
        End Get
        Set
            If (String.Equals(Me._Sngi_dd, value) = false) Then
                Me.SendPropertyChanging
                Me._Sngi_dd = value
                Me.SendPropertyChanged("Sngi_dd")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The column is nullable NVarChar(10) and is in the update check. If this object read "x" and
    ''' another writer has since stored "y", an update of any column of this row matches no row and
    ''' raises ChangeConflictException.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ztson_sngi_ssn_mei", Storage:="_Ztson_sngi_ssn_mei", DbType:="NVarChar(10)")>  _
    Public Property Ztson_sngi_ssn_mei() As String
        Get
            Return Me._Ztson_sngi_ssn_mei
        End Get
        Set
            If (String.Equals(Me._Ztson_sngi_ssn_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Ztson_sngi_ssn_mei = value
                Me.SendPropertyChanged("Ztson_sngi_ssn_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Money columns keep four decimal places within a range of about plus or minus 922 trillion.
    ''' Extra places are not kept: 1.23456 is stored as 1.2346, so the object holds a value that
    ''' differs from the row until it is reloaded. A value outside the range makes the submit fail.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hgsdsns_ztson_sngi_kngk", Storage:="_Hgsdsns_ztson_sngi_kngk", DbType:="Money")>  _
    Public Property Hgsdsns_ztson_sngi_kngk() As System.Nullable(Of Decimal)
        Get
            ' A NULL column comes back here as Nothing. Reading .Value on Nothing throws
            ' InvalidOperationException, so callers check HasValue or use GetValueOrDefault, which
            ' gives 0.
            Return Me._Hgsdsns_ztson_sngi_kngk
        End Get
        Set
            ' Decimal equality compares numeric value, not scale. Setting 1.00 over 1.0 raises no
            ' events, and the stored value stays as it was. Nothing equals only Nothing, so
            ' Nothing and 0 are different and replacing one with the other is written as a change.
            If (Me._Hgsdsns_ztson_sngi_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Hgsdsns_ztson_sngi_kngk = value
                Me.SendPropertyChanged("Hgsdsns_ztson_sngi_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No UpdateCheck is given, so the default Always applies and the amount that was read goes
    ''' into the update's WHERE clause. For example, this object reads 100, another session writes
    ''' 120, and this object submits 130. The WHERE still asks for 100, no row matches, and
    ''' SubmitChanges raises ChangeConflictException.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hgsdsns_ztson_koj_htn_kngk", Storage:="_Hgsdsns_ztson_koj_htn_kngk", DbType:="Money")>  _
    Public Property Hgsdsns_ztson_koj_htn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Hgsdsns_ztson_koj_htn_kngk
        End Get
        Set
            If (Me._Hgsdsns_ztson_koj_htn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Hgsdsns_ztson_koj_htn_kngk = value
                Me.SendPropertyChanged("Hgsdsns_ztson_koj_htn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' When the value read was NULL, the conflict check tests the column with IS NULL rather than
    ''' an equals sign. A NULL original therefore still catches a concurrent write of any amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hgsdsns_ztson_sigi_sists_kngk", Storage:="_Hgsdsns_ztson_sigi_sists_kngk", DbType:="Money")>  _
    Public Property Hgsdsns_ztson_sigi_sists_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Hgsdsns_ztson_sigi_sists_kngk
        End Get
        Set
            If (Me._Hgsdsns_ztson_sigi_sists_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Hgsdsns_ztson_sigi_sists_kngk = value
                Me.SendPropertyChanged("Hgsdsns_ztson_sigi_sists_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The Name string is the column that SQL uses. Renaming the property changes neither that
    ''' column nor the Storage target, but the literal passed to SendPropertyChanged in the setter
    ''' must be renamed with it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tktihjsigi_ztson_sngi_kngk", Storage:="_Tktihjsigi_ztson_sngi_kngk", DbType:="Money")>  _
    Public Property Tktihjsigi_ztson_sngi_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tktihjsigi_ztson_sngi_kngk
        End Get
        Set
            If (Me._Tktihjsigi_ztson_sngi_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tktihjsigi_ztson_sngi_kngk = value
                Me.SendPropertyChanged("Tktihjsigi_ztson_sngi_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Assigning 0 where the row holds NULL counts as a change. The guard sees Nothing and 0 as
    ''' unequal, the object is marked modified, and the update writes 0 over the NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tktihjsigi_ztson_koj_htn_kngk", Storage:="_Tktihjsigi_ztson_koj_htn_kngk", DbType:="Money")>  _
    Public Property Tktihjsigi_ztson_koj_htn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tktihjsigi_ztson_koj_htn_kngk
        End Get
        Set
            If (Me._Tktihjsigi_ztson_koj_htn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tktihjsigi_ztson_koj_htn_kngk = value
                Me.SendPropertyChanged("Tktihjsigi_ztson_koj_htn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Scale alone never counts as a change here. With 250 loaded, assigning 250.0000 raises no
    ''' event, and the field keeps 250.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tktihjsigi_ztson_sigi_sists_kngk", Storage:="_Tktihjsigi_ztson_sigi_sists_kngk", DbType:="Money")>  _
    Public Property Tktihjsigi_ztson_sigi_sists_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tktihjsigi_ztson_sigi_sists_kngk
        End Get
        Set
            If (Me._Tktihjsigi_ztson_sigi_sists_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tktihjsigi_ztson_sigi_sists_kngk = value
                Me.SendPropertyChanged("Tktihjsigi_ztson_sigi_sists_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' If this property is set and then set back to the value that was read, nothing is written for
    ''' it. At submit the tracker compares current and original values; it does not count setter
    ''' calls.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ztson_sngi_kngk", Storage:="_Ztson_sngi_kngk", DbType:="Money")>  _
    Public Property Ztson_sngi_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ztson_sngi_kngk
        End Get
        Set
            If (Me._Ztson_sngi_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ztson_sngi_kngk = value
                Me.SendPropertyChanged("Ztson_sngi_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The SET list of an update holds only modified columns, so changing just this property writes
    ''' just this column. Every unchanged column that is checked still appears in the WHERE clause.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ztson_sngi_kngk_gk", Storage:="_Ztson_sngi_kngk_gk", DbType:="Money")>  _
    Public Property Ztson_sngi_kngk_gk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ztson_sngi_kngk_gk
        End Get
        Set
            If (Me._Ztson_sngi_kngk_gk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ztson_sngi_kngk_gk = value
                Me.SendPropertyChanged("Ztson_sngi_kngk_gk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The Money type accepts negative amounts, and the setter tests neither range nor sign. An
    ''' assignment of -500 is stored as -500.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ztson_koj_htn_kngk", Storage:="_Ztson_koj_htn_kngk", DbType:="Money")>  _
    Public Property Ztson_koj_htn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ztson_koj_htn_kngk
        End Get
        Set
            If (Me._Ztson_koj_htn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ztson_koj_htn_kngk = value
                Me.SendPropertyChanged("Ztson_koj_htn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A Money value read into a Decimal carries four decimal places, so a stored 12 comes back as
    ''' 12.0000. Display code that calls ToString without a format shows those four places.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ztson_koj_htn_kngk_gk", Storage:="_Ztson_koj_htn_kngk_gk", DbType:="Money")>  _
    Public Property Ztson_koj_htn_kngk_gk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ztson_koj_htn_kngk_gk
        End Get
        Set
            If (Me._Ztson_koj_htn_kngk_gk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ztson_koj_htn_kngk_gk = value
                Me.SendPropertyChanged("Ztson_koj_htn_kngk_gk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nothing in this class derives one property from another. The value assigned here is stored
    ''' as given, and no other property changes when this one does.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ztson_sshk_snsts_kngk", Storage:="_Ztson_sshk_snsts_kngk", DbType:="Money")>  _
    Public Property Ztson_sshk_snsts_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ztson_sshk_snsts_kngk
        End Get
        Set
            If (Me._Ztson_sshk_snsts_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ztson_sshk_snsts_kngk = value
                Me.SendPropertyChanged("Ztson_sshk_snsts_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The setter below is the only path from code to the change tracker for this column. Both
    ''' reading the property and loading a row leave the tracker's state as it was.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ztson_koj_snkk9_kngk", Storage:="_Ztson_koj_snkk9_kngk", DbType:="Money")>  _
    Public Property Ztson_koj_snkk9_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ztson_koj_snkk9_kngk
        End Get
        Set
            If (Me._Ztson_koj_snkk9_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ztson_koj_snkk9_kngk = value
                Me.SendPropertyChanged("Ztson_koj_snkk9_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A Decimal larger than the column can hold, such as Decimal.MaxValue, passes the setter
    ''' unchanged. It fails only at SubmitChanges, where the overflow aborts the submit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ztson_koj_Dx01_kngk", Storage:="_Ztson_koj_Dx01_kngk", DbType:="Money")>  _
    Public Property Ztson_koj_Dx01_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ztson_koj_Dx01_kngk
        End Get
        Set
            If (Me._Ztson_koj_Dx01_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ztson_koj_Dx01_kngk = value
                Me.SendPropertyChanged("Ztson_koj_Dx01_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' When a row is loaded, the value goes straight into the Storage field, so the guard and the
    ''' events below run only for assignments made by code.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ztson_koj_C_E_kngk", Storage:="_Ztson_koj_C_E_kngk", DbType:="Money")>  _
    Public Property Ztson_koj_C_E_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ztson_koj_C_E_kngk
        End Get
        Set
            If (Me._Ztson_koj_C_E_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ztson_koj_C_E_kngk = value
                Me.SendPropertyChanged("Ztson_koj_C_E_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' CanBeNull is left at its default here, and the property type is nullable. Assigning Nothing
    ''' is accepted and writes NULL, and no NOT NULL error can arise for this column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ztssn_sigi_sists_kngk", Storage:="_Ztssn_sigi_sists_kngk", DbType:="Money")>  _
    Public Property Ztssn_sigi_sists_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ztssn_sigi_sists_kngk
        End Get
        Set
            If (Me._Ztssn_sigi_sists_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ztssn_sigi_sists_kngk = value
                Me.SendPropertyChanged("Ztssn_sigi_sists_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This column is in the conflict check along with its neighbours. An update that changes only
    ''' some other column of this object still fails if another writer has changed this amount in
    ''' the meantime.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ztssn_sigi_sists_kngk_gk", Storage:="_Ztssn_sigi_sists_kngk_gk", DbType:="Money")>  _
    Public Property Ztssn_sigi_sists_kngk_gk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ztssn_sigi_sists_kngk_gk
        End Get
        Set
            If (Me._Ztssn_sigi_sists_kngk_gk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ztssn_sigi_sists_kngk_gk = value
                Me.SendPropertyChanged("Ztssn_sigi_sists_kngk_gk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A listener bound to this property receives the name "Ztson_koj_G_5kyen_kngk" after each real
    ''' change. A binding looks the property up by that string, so the literal and the property name
    ''' must stay identical.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ztson_koj_G_5kyen_kngk", Storage:="_Ztson_koj_G_5kyen_kngk", DbType:="Money")>  _
    Public Property Ztson_koj_G_5kyen_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ztson_koj_G_5kyen_kngk
        End Get
        Set
            If (Me._Ztson_koj_G_5kyen_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ztson_koj_G_5kyen_kngk = value
                Me.SendPropertyChanged("Ztson_koj_G_5kyen_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A worked case of the guard: with 1200 stored, assigning 1200 does nothing. Assigning 1201
    ''' raises PropertyChanging, writes the field, then raises PropertyChanged with this property's
    ''' name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ztson_koj_koj_kngk", Storage:="_Ztson_koj_koj_kngk", DbType:="Money")>  _
    Public Property Ztson_koj_koj_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ztson_koj_koj_kngk
        End Get
        Set
            If (Me._Ztson_koj_koj_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ztson_koj_koj_kngk = value
                Me.SendPropertyChanged("Ztson_koj_koj_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The Name string must match the database column exactly as it is written there, double
    ''' underscore included, or queries and updates that touch this column fail.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="iryh_shri__kngk", Storage:="_Iryh_shri__kngk", DbType:="Money")>  _
    Public Property Iryh_shri__kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Iryh_shri__kngk
        End Get
        Set
            If (Me._Iryh_shri__kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Iryh_shri__kngk = value
                Me.SendPropertyChanged("Iryh_shri__kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A reader that wants NULL counted as zero can use GetValueOrDefault, which returns 0 for
    ''' Nothing. Plain Visual Basic addition with Nothing yields Nothing, so 100 + Nothing gives
    ''' Nothing, not 100.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="iryh_koj_kngk", Storage:="_Iryh_koj_kngk", DbType:="Money")>  _
    Public Property Iryh_koj_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Iryh_koj_kngk
        End Get
        Set
            If (Me._Iryh_koj_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Iryh_koj_kngk = value
                Me.SendPropertyChanged("Iryh_koj_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The update's WHERE clause compares this column with the amount first read, say 300.5. If
    ''' another writer has stored 301, the submit fails even when this object never assigned this
    ''' property.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="iryh_koj_A_B_kngk", Storage:="_Iryh_koj_A_B_kngk", DbType:="Money")>  _
    Public Property Iryh_koj_A_B_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Iryh_koj_A_B_kngk
        End Get
        Set
            If (Me._Iryh_koj_A_B_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Iryh_koj_A_B_kngk = value
                Me.SendPropertyChanged("Iryh_koj_A_B_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The setter calls no validation of its own, so any Decimal, including zero and negative
    ''' values, is accepted until the database sees it at submit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="iryh_koj_snkk9_kngk", Storage:="_Iryh_koj_snkk9_kngk", DbType:="Money")>  _
    Public Property Iryh_koj_snkk9_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Iryh_koj_snkk9_kngk
        End Get
        Set
            If (Me._Iryh_koj_snkk9_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Iryh_koj_snkk9_kngk = value
                Me.SendPropertyChanged("Iryh_koj_snkk9_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' After a successful SubmitChanges, the values just written become the originals. A second
    ''' edit of the same object is then checked against those values, not against the first read.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="iryh_koj_Dx005_kngk", Storage:="_Iryh_koj_Dx005_kngk", DbType:="Money")>  _
    Public Property Iryh_koj_Dx005_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Iryh_koj_Dx005_kngk
        End Get
        Set
            If (Me._Iryh_koj_Dx005_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Iryh_koj_Dx005_kngk = value
                Me.SendPropertyChanged("Iryh_koj_Dx005_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A four-place Money value read from the column and assigned back unchanged compares equal in
    ''' the guard, so a copy-back loop over these properties marks nothing as changed.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="iryh_koj_100kyen_E_kngk", Storage:="_Iryh_koj_100kyen_E_kngk", DbType:="Money")>  _
    Public Property Iryh_koj_100kyen_E_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Iryh_koj_100kyen_E_kngk
        End Get
        Set
            If (Me._Iryh_koj_100kyen_E_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Iryh_koj_100kyen_E_kngk = value
                Me.SendPropertyChanged("Iryh_koj_100kyen_E_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Assigning Nothing over a loaded amount passes the guard and marks the object modified. The
    ''' update then writes NULL to this column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="iryh_koj_koj_kngk", Storage:="_Iryh_koj_koj_kngk", DbType:="Money")>  _
    Public Property Iryh_koj_koj_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Iryh_koj_koj_kngk
        End Get
        Set
            If (Me._Iryh_koj_koj_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Iryh_koj_koj_kngk = value
                Me.SendPropertyChanged("Iryh_koj_koj_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A nullable Boolean mapped to a nullable bit has three states. Nothing, stored as NULL, is
    ''' distinct from False, and readers must handle it separately.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkihkn_gnsn_flg", Storage:="_Shkihkn_gnsn_flg", DbType:="Bit")>  _
    Public Property Shkihkn_gnsn_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Shkihkn_gnsn_flg
        End Get
        Set
            If (Me._Shkihkn_gnsn_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shkihkn_gnsn_flg = value
                Me.SendPropertyChanged("Shkihkn_gnsn_flg")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' At most 9 characters; a longer value is rejected by the database on submit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkihkn_shuri1_kbn", Storage:="_Shkihkn_shuri1_kbn", DbType:="NVarChar(9)")>  _
    Public Property Shkihkn_shuri1_kbn() As String
        Get
            Return Me._Shkihkn_shuri1_kbn
        End Get
        Set
            If (String.Equals(Me._Shkihkn_shuri1_kbn, value) = false) Then
                Me.SendPropertyChanging
                Me._Shkihkn_shuri1_kbn = value
                Me.SendPropertyChanged("Shkihkn_shuri1_kbn")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Like the first of these three columns, this one holds at most 9 characters. A value that is
    ''' too long makes SubmitChanges fail. When no transaction is open, SubmitChanges opens its own,
    ''' so the other writes of the same submit are rolled back as well.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkihkn_shuri2_kbn", Storage:="_Shkihkn_shuri2_kbn", DbType:="NVarChar(9)")>  _
    Public Property Shkihkn_shuri2_kbn() As String
        Get
            Return Me._Shkihkn_shuri2_kbn
        End Get
        Set
            If (String.Equals(Me._Shkihkn_shuri2_kbn, value) = false) Then
                Me.SendPropertyChanging
                Me._Shkihkn_shuri2_kbn = value
                Me.SendPropertyChanged("Shkihkn_shuri2_kbn")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The third column of this group has the same NVarChar(9) limit. Because of the
    ''' Nothing-versus-empty rule of String.Equals, clearing it with "" rather than Nothing stores
    ''' an empty string, not NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkihkn_shuri3_kbn", Storage:="_Shkihkn_shuri3_kbn", DbType:="NVarChar(9)")>  _
    Public Property Shkihkn_shuri3_kbn() As String
        Get
            Return Me._Shkihkn_shuri3_kbn
        End Get
        Set
            If (String.Equals(Me._Shkihkn_shuri3_kbn, value) = false) Then
                Me.SendPropertyChanging
                Me._Shkihkn_shuri3_kbn = value
                Me.SendPropertyChanged("Shkihkn_shuri3_kbn")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' An assignment on an object that no DataContext tracks raises the events for its own
    ''' subscribers only. Nothing reaches the database until the object is inserted or attached and
    ''' changes are submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkihkn_shri1_kngk", Storage:="_Shkihkn_shri1_kngk", DbType:="Money")>  _
    Public Property Shkihkn_shri1_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shkihkn_shri1_kngk
        End Get
        Set
            If (Me._Shkihkn_shri1_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shkihkn_shri1_kngk = value
                Me.SendPropertyChanged("Shkihkn_shri1_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This column is in the conflict check. For example, this object reads 80, another writer sets
    ''' 90, and this object changes some other column. The update's WHERE still asks for 80 here and
    ''' matches no row, so the submit raises ChangeConflictException.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkihkn_shri2_kngk", Storage:="_Shkihkn_shri2_kngk", DbType:="Money")>  _
    Public Property Shkihkn_shri2_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shkihkn_shri2_kngk
        End Get
        Set
            If (Me._Shkihkn_shri2_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shkihkn_shri2_kngk = value
                Me.SendPropertyChanged("Shkihkn_shri2_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The reverse of the NULL-versus-zero case also holds: with 0 loaded, assigning Nothing is a
    ''' change, and NULL is written.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkihkn_shri3_kngk", Storage:="_Shkihkn_shri3_kngk", DbType:="Money")>  _
    Public Property Shkihkn_shri3_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shkihkn_shri3_kngk
        End Get
        Set
            If (Me._Shkihkn_shri3_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shkihkn_shri3_kngk = value
                Me.SendPropertyChanged("Shkihkn_shri3_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' With 75.5 loaded, assigning 75.50 is no change, because Decimal equality ignores trailing
    ''' zeros. No event fires and the field keeps 75.5.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkihkn_koj_kngk", Storage:="_Shkihkn_koj_kngk", DbType:="Money")>  _
    Public Property Shkihkn_koj_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shkihkn_koj_kngk
        End Get
        Set
            If (Me._Shkihkn_koj_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shkihkn_koj_kngk = value
                Me.SendPropertyChanged("Shkihkn_koj_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' However many properties of one object are changed, and in whatever order, the tracker sends
    ''' them in a single UPDATE for that row at submit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkihkn_nnch1_kngk", Storage:="_Shkihkn_nnch1_kngk", DbType:="Money")>  _
    Public Property Shkihkn_nnch1_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shkihkn_nnch1_kngk
        End Get
        Set
            If (Me._Shkihkn_nnch1_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shkihkn_nnch1_kngk = value
                Me.SendPropertyChanged("Shkihkn_nnch1_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A lifted comparison with Nothing gives Nothing, and an If statement treats that as False. A
    ''' test such as If Shkihkn_nnch2_kngk &gt; 0 therefore skips a NULL amount as well as zero and
    ''' negative ones.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkihkn_nnch2_kngk", Storage:="_Shkihkn_nnch2_kngk", DbType:="Money")>  _
    Public Property Shkihkn_nnch2_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shkihkn_nnch2_kngk
        End Get
        Set
            If (Me._Shkihkn_nnch2_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shkihkn_nnch2_kngk = value
                Me.SendPropertyChanged("Shkihkn_nnch2_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' When a conflict is raised, the DataContext's ChangeConflicts lists this object. Its
    ''' MemberConflicts give, for each conflicting column such as this one, the original, current
    ''' and database values.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkihkn_nnch3_kngk", Storage:="_Shkihkn_nnch3_kngk", DbType:="Money")>  _
    Public Property Shkihkn_nnch3_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shkihkn_nnch3_kngk
        End Get
        Set
            If (Me._Shkihkn_nnch3_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shkihkn_nnch3_kngk = value
                Me.SendPropertyChanged("Shkihkn_nnch3_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Deleting the object is checked too. The DELETE's WHERE clause includes this column's
    ''' original value, so deleting a row that another writer has changed here raises a conflict.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkihkn_nnchigi1_kngk", Storage:="_Shkihkn_nnchigi1_kngk", DbType:="Money")>  _
    Public Property Shkihkn_nnchigi1_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shkihkn_nnchigi1_kngk
        End Get
        Set
            If (Me._Shkihkn_nnchigi1_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shkihkn_nnchigi1_kngk = value
                Me.SendPropertyChanged("Shkihkn_nnchigi1_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' On insert this column is written even when it is Nothing, so a new row gets NULL here unless
    ''' a value was assigned first.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkihkn_nnchigi2_kngk", Storage:="_Shkihkn_nnchigi2_kngk", DbType:="Money")>  _
    Public Property Shkihkn_nnchigi2_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shkihkn_nnchigi2_kngk
        End Get
        Set
            If (Me._Shkihkn_nnchigi2_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shkihkn_nnchigi2_kngk = value
                Me.SendPropertyChanged("Shkihkn_nnchigi2_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The setter raises PropertyChanged only after the field holds the new value, so a bound
    ''' control that reads the property in its handler sees the amount just assigned.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkihkn_nnchigi3_kngk", Storage:="_Shkihkn_nnchigi3_kngk", DbType:="Money")>  _
    Public Property Shkihkn_nnchigi3_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shkihkn_nnchigi3_kngk
        End Get
        Set
            If (Me._Shkihkn_nnchigi3_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shkihkn_nnchigi3_kngk = value
                Me.SendPropertyChanged("Shkihkn_nnchigi3_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This nullable Bit works like the flag before it. Visual Basic's Not applied to Nothing gives
    ''' Nothing, so If Not Kysi_gnsn_flg skips its branch for NULL as well as for True.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kysi_gnsn_flg", Storage:="_Kysi_gnsn_flg", DbType:="Bit")>  _
    Public Property Kysi_gnsn_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Kysi_gnsn_flg
        End Get
        Set
            If (Me._Kysi_gnsn_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kysi_gnsn_flg = value
                Me.SendPropertyChanged("Kysi_gnsn_flg")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' At most 18 characters; a longer value is rejected by the database on submit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kysi_shuri1_mei", Storage:="_Kysi_shuri1_mei", DbType:="NVarChar(18)")>  _
    Public Property Kysi_shuri1_mei() As String
        Get
            Return Me._Kysi_shuri1_mei
        End Get
        Set
            If (String.Equals(Me._Kysi_shuri1_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Kysi_shuri1_mei = value
                Me.SendPropertyChanged("Kysi_shuri1_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This column holds at most 18 characters, as do its two neighbours. The setter does not trim
    ''' or cut the text, so a value of 19 characters is sent as is and rejected at submit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kysi_shuri2_mei", Storage:="_Kysi_shuri2_mei", DbType:="NVarChar(18)")>  _
    Public Property Kysi_shuri2_mei() As String
        Get
            Return Me._Kysi_shuri2_mei
        End Get
        Set
            If (String.Equals(Me._Kysi_shuri2_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Kysi_shuri2_mei = value
                Me.SendPropertyChanged("Kysi_shuri2_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Trailing spaces count here: "a" and "a " differ in the guard and in what is stored, because
    ''' this variable-length column keeps what it is given.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kysi_shuri3_mei", Storage:="_Kysi_shuri3_mei", DbType:="NVarChar(18)")>  _
    Public Property Kysi_shuri3_mei() As String
        Get
            Return Me._Kysi_shuri3_mei
        End Get
        Set
            If (String.Equals(Me._Kysi_shuri3_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Kysi_shuri3_mei = value
                Me.SendPropertyChanged("Kysi_shuri3_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The column is nullable Money and takes part in the update check. Resolving a conflict with
    ''' RefreshMode.KeepChanges keeps an amount assigned here and reloads the columns this object
    ''' did not change.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kysi_shri1_kngk", Storage:="_Kysi_shri1_kngk", DbType:="Money")>  _
    Public Property Kysi_shri1_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kysi_shri1_kngk
        End Get
        Set
            If (Me._Kysi_shri1_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kysi_shri1_kngk = value
                Me.SendPropertyChanged("Kysi_shri1_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Reading the property only returns the field. The setter is the one place where the object
    ''' can be marked modified for this column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kysi_shri2_kngk", Storage:="_Kysi_shri2_kngk", DbType:="Money")>  _
    Public Property Kysi_shri2_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kysi_shri2_kngk
        End Get
        Set
            If (Me._Kysi_shri2_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kysi_shri2_kngk = value
                Me.SendPropertyChanged("Kysi_shri2_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' With 10 loaded, assigning 10.0000 raises nothing, while assigning 10.0001 raises both events
    ''' and is written.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kysi_shri3_kngk", Storage:="_Kysi_shri3_kngk", DbType:="Money")>  _
    Public Property Kysi_shri3_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kysi_shri3_kngk
        End Get
        Set
            If (Me._Kysi_shri3_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kysi_shri3_kngk = value
                Me.SendPropertyChanged("Kysi_shri3_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Assigning an amount to a property that held Nothing raises both events, because Nothing
    ''' equals only Nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kysi_koj_kngk", Storage:="_Kysi_koj_kngk", DbType:="Money")>  _
    Public Property Kysi_koj_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kysi_koj_kngk
        End Get
        Set
            If (Me._Kysi_koj_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kysi_koj_kngk = value
                Me.SendPropertyChanged("Kysi_koj_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The getter gives Nothing for NULL, so a sum over several of these properties turns Nothing
    ''' as soon as one of them is NULL, unless each is read with GetValueOrDefault.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kysi_nnch1_kngk", Storage:="_Kysi_nnch1_kngk", DbType:="Money")>  _
    Public Property Kysi_nnch1_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kysi_nnch1_kngk
        End Get
        Set
            If (Me._Kysi_nnch1_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kysi_nnch1_kngk = value
                Me.SendPropertyChanged("Kysi_nnch1_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' An update of any column of this row carries this column's original value in its WHERE
    ''' clause, so a concurrent change here blocks the other edits too.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kysi_nnch2_kngk", Storage:="_Kysi_nnch2_kngk", DbType:="Money")>  _
    Public Property Kysi_nnch2_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kysi_nnch2_kngk
        End Get
        Set
            If (Me._Kysi_nnch2_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kysi_nnch2_kngk = value
                Me.SendPropertyChanged("Kysi_nnch2_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nothing here stops a negative or zero amount; the only limits are the Decimal type in memory
    ''' and the Money range at submit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kysi_nnch3_kngk", Storage:="_Kysi_nnch3_kngk", DbType:="Money")>  _
    Public Property Kysi_nnch3_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kysi_nnch3_kngk
        End Get
        Set
            If (Me._Kysi_nnch3_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kysi_nnch3_kngk = value
                Me.SendPropertyChanged("Kysi_nnch3_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No other property is derived from this one, and changing it alters no other field of the
    ''' object.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kysi_nnchigi1_kngk", Storage:="_Kysi_nnchigi1_kngk", DbType:="Money")>  _
    Public Property Kysi_nnchigi1_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kysi_nnchigi1_kngk
        End Get
        Set
            If (Me._Kysi_nnchigi1_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kysi_nnchigi1_kngk = value
                Me.SendPropertyChanged("Kysi_nnchigi1_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The Name and Storage strings are matched by LINQ to SQL at run time, so a mistyped field
    ''' name in Storage only shows up when the mapping is first built.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kysi_nnchigi2_kngk", Storage:="_Kysi_nnchigi2_kngk", DbType:="Money")>  _
    Public Property Kysi_nnchigi2_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kysi_nnchigi2_kngk
        End Get
        Set
            If (Me._Kysi_nnchigi2_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kysi_nnchigi2_kngk = value
                Me.SendPropertyChanged("Kysi_nnchigi2_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' After a reload, a stored 7 reads back as 7.0000. Assigning 7 again compares equal in the
    ''' guard, so nothing is written.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kysi_nnchigi3_kngk", Storage:="_Kysi_nnchigi3_kngk", DbType:="Money")>  _
    Public Property Kysi_nnchigi3_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kysi_nnchigi3_kngk
        End Get
        Set
            If (Me._Kysi_nnchigi3_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kysi_nnchigi3_kngk = value
                Me.SendPropertyChanged("Kysi_nnchigi3_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This is a third three-state flag. Code that writes If Semei_gnsn_flg = True gets Nothing for
    ''' NULL, which an If statement treats as False, so NULL falls into the Else branch with False.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="semei_gnsn_flg", Storage:="_Semei_gnsn_flg", DbType:="Bit")>  _
    Public Property Semei_gnsn_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Semei_gnsn_flg
        End Get
        Set
            If (Me._Semei_gnsn_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Semei_gnsn_flg = value
                Me.SendPropertyChanged("Semei_gnsn_flg")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The column is nullable Money and has the default update check, so a concurrent change to it
    ''' raises a conflict on this object's next update or delete.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="semei_shn_ippn_kngk", Storage:="_Semei_shn_ippn_kngk", DbType:="Money")>  _
    Public Property Semei_shn_ippn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Semei_shn_ippn_kngk
        End Get
        Set
            If (Me._Semei_shn_ippn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Semei_shn_ippn_kngk = value
                Me.SendPropertyChanged("Semei_shn_ippn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Assigning Nothing where 0 was loaded is a change, and NULL is written. Assigning 0 where
    ''' NULL was loaded is also a change, and 0 is written.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="semei_ippn_kngk", Storage:="_Semei_ippn_kngk", DbType:="Money")>  _
    Public Property Semei_ippn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Semei_ippn_kngk
        End Get
        Set
            If (Me._Semei_ippn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Semei_ippn_kngk = value
                Me.SendPropertyChanged("Semei_ippn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' With 500 loaded, assigning 500.00 raises no event, because Decimal equality compares the
    ''' amount and not its scale.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="semei_shn_kjnnkn_kngk", Storage:="_Semei_shn_kjnnkn_kngk", DbType:="Money")>  _
    Public Property Semei_shn_kjnnkn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Semei_shn_kjnnkn_kngk
        End Get
        Set
            If (Me._Semei_shn_kjnnkn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Semei_shn_kjnnkn_kngk = value
                Me.SendPropertyChanged("Semei_shn_kjnnkn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This class adds nothing up. Whatever relation this amount has to other columns is kept, if
    ''' at all, by the code that assigns them.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="semei_kjnnkn_kngk", Storage:="_Semei_kjnnkn_kngk", DbType:="Money")>  _
    Public Property Semei_kjnnkn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Semei_kjnnkn_kngk
        End Get
        Set
            If (Me._Semei_kjnnkn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Semei_kjnnkn_kngk = value
                Me.SendPropertyChanged("Semei_kjnnkn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A bound control updates after a real change, because PropertyChanged carries this property's
    ''' name. Assigning the same amount again leaves the control as it is.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="semei_kig_kngk", Storage:="_Semei_kig_kngk", DbType:="Money")>  _
    Public Property Semei_kig_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Semei_kig_kngk
        End Get
        Set
            If (Me._Semei_kig_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Semei_kig_kngk = value
                Me.SendPropertyChanged("Semei_kig_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' LINQ to SQL fills the Storage field directly when it loads a row, so the guard and events
    ''' below run only for assignments made by code.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="semei_shn_ippn_nnch_kngk", Storage:="_Semei_shn_ippn_nnch_kngk", DbType:="Money")>  _
    Public Property Semei_shn_ippn_nnch_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Semei_shn_ippn_nnch_kngk
        End Get
        Set
            If (Me._Semei_shn_ippn_nnch_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Semei_shn_ippn_nnch_kngk = value
                Me.SendPropertyChanged("Semei_shn_ippn_nnch_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The conflict check compares this column with the value read, and it does so even when this
    ''' object changed a different column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="semei_ippn_nnch_kngk", Storage:="_Semei_ippn_nnch_kngk", DbType:="Money")>  _
    Public Property Semei_ippn_nnch_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Semei_ippn_nnch_kngk
        End Get
        Set
            If (Me._Semei_ippn_nnch_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Semei_ippn_nnch_kngk = value
                Me.SendPropertyChanged("Semei_ippn_nnch_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' An amount such as Decimal.MaxValue passes the setter and fails only at SubmitChanges,
    ''' because the Money range is far smaller.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="semei_shn_kjnnkn_nnch_kngk", Storage:="_Semei_shn_kjnnkn_nnch_kngk", DbType:="Money")>  _
    Public Property Semei_shn_kjnnkn_nnch_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Semei_shn_kjnnkn_nnch_kngk
        End Get
        Set
            If (Me._Semei_shn_kjnnkn_nnch_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Semei_shn_kjnnkn_nnch_kngk = value
                Me.SendPropertyChanged("Semei_shn_kjnnkn_nnch_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' If this property is changed and then set back to the value read, the tracker finds no
    ''' difference for it at submit and leaves it out of the SET list.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="semei_kjnnkn_nnch_kngk", Storage:="_Semei_kjnnkn_nnch_kngk", DbType:="Money")>  _
    Public Property Semei_kjnnkn_nnch_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Semei_kjnnkn_nnch_kngk
        End Get
        Set
            If (Me._Semei_kjnnkn_nnch_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Semei_kjnnkn_nnch_kngk = value
                Me.SendPropertyChanged("Semei_kjnnkn_nnch_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nothing assigned here is stored as NULL on insert or update, because the column is nullable
    ''' and CanBeNull is left at its default.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="semei_kig_nnch_kngk", Storage:="_Semei_kig_nnch_kngk", DbType:="Money")>  _
    Public Property Semei_kig_nnch_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Semei_kig_nnch_kngk
        End Get
        Set
            If (Me._Semei_kig_nnch_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Semei_kig_nnch_kngk = value
                Me.SendPropertyChanged("Semei_kig_nnch_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A worked case of the guard: with 40 loaded, assigning 40 raises nothing, and assigning 41
    ''' raises PropertyChanging, writes the field, then raises PropertyChanged with this name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="semei_shn_ippn_nnchigi_kngk", Storage:="_Semei_shn_ippn_nnchigi_kngk", DbType:="Money")>  _
    Public Property Semei_shn_ippn_nnchigi_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Semei_shn_ippn_nnchigi_kngk
        End Get
        Set
            If (Me._Semei_shn_ippn_nnchigi_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Semei_shn_ippn_nnchigi_kngk = value
                Me.SendPropertyChanged("Semei_shn_ippn_nnchigi_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A test such as If Semei_ippn_nnchigi_kngk &lt; 0 gives Nothing for a NULL amount, and the If
    ''' treats it as False, so NULL is grouped with non-negative amounts.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="semei_ippn_nnchigi_kngk", Storage:="_Semei_ippn_nnchigi_kngk", DbType:="Money")>  _
    Public Property Semei_ippn_nnchigi_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Semei_ippn_nnchigi_kngk
        End Get
        Set
            If (Me._Semei_ippn_nnchigi_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Semei_ippn_nnchigi_kngk = value
                Me.SendPropertyChanged("Semei_ippn_nnchigi_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' After a successful submit, the amount written here becomes the original for this object's
    ''' next conflict check.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="semei_shn_kjnnkn_nnchigi_kngk", Storage:="_Semei_shn_kjnnkn_nnchigi_kngk", DbType:="Money")>  _
    Public Property Semei_shn_kjnnkn_nnchigi_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Semei_shn_kjnnkn_nnchigi_kngk
        End Get
        Set
            If (Me._Semei_shn_kjnnkn_nnchigi_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Semei_shn_kjnnkn_nnchigi_kngk = value
                Me.SendPropertyChanged("Semei_shn_kjnnkn_nnchigi_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The SET list of an update holds only modified columns, so this one is written only when it
    ''' differs from its original at submit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="semei_kjnnkn_nnchigi_kngk", Storage:="_Semei_kjnnkn_nnchigi_kngk", DbType:="Money")>  _
    Public Property Semei_kjnnkn_nnchigi_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Semei_kjnnkn_nnchigi_kngk
        End Get
        Set
            If (Me._Semei_kjnnkn_nnchigi_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Semei_kjnnkn_nnchigi_kngk = value
                Me.SendPropertyChanged("Semei_kjnnkn_nnchigi_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A deletion of this object also puts this column's original value into the DELETE's WHERE
    ''' clause, so a concurrent change here turns the delete into a conflict.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="semei_kig_nnchigi_kngk", Storage:="_Semei_kig_nnchigi_kngk", DbType:="Money")>  _
    Public Property Semei_kig_nnchigi_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Semei_kig_nnchigi_kngk
        End Get
        Set
            If (Me._Semei_kig_nnchigi_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Semei_kig_nnchigi_kngk = value
                Me.SendPropertyChanged("Semei_kig_nnchigi_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The setter accepts any Decimal without checks; range errors show up only at submit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="semei_shn_ippn_koj_kngk", Storage:="_Semei_shn_ippn_koj_kngk", DbType:="Money")>  _
    Public Property Semei_shn_ippn_koj_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Semei_shn_ippn_koj_kngk
        End Get
        Set
            If (Me._Semei_shn_ippn_koj_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Semei_shn_ippn_koj_kngk = value
                Me.SendPropertyChanged("Semei_shn_ippn_koj_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Reading this with .Value throws InvalidOperationException for a NULL column; HasValue or
    ''' GetValueOrDefault avoid that.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="semei_ippn_koj_kngk", Storage:="_Semei_ippn_koj_kngk", DbType:="Money")>  _
    Public Property Semei_ippn_koj_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Semei_ippn_koj_kngk
        End Get
        Set
            If (Me._Semei_ippn_koj_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Semei_ippn_koj_kngk = value
                Me.SendPropertyChanged("Semei_ippn_koj_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This column belongs to the conflict check like all the others that do not set UpdateCheck.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="semei_shn_kjnnkn_koj_kngk", Storage:="_Semei_shn_kjnnkn_koj_kngk", DbType:="Money")>  _
    Public Property Semei_shn_kjnnkn_koj_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Semei_shn_kjnnkn_koj_kngk
        End Get
        Set
            If (Me._Semei_shn_kjnnkn_koj_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Semei_shn_kjnnkn_koj_kngk = value
                Me.SendPropertyChanged("Semei_shn_kjnnkn_koj_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' With 1000 loaded, assigning 1000.0 is no change; assigning 999.9999 is a change and is
    ''' written.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="semei_kjnnkn_koj_kngk", Storage:="_Semei_kjnnkn_koj_kngk", DbType:="Money")>  _
    Public Property Semei_kjnnkn_koj_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Semei_kjnnkn_koj_kngk
        End Get
        Set
            If (Me._Semei_kjnnkn_koj_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Semei_kjnnkn_koj_kngk = value
                Me.SendPropertyChanged("Semei_kjnnkn_koj_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Only the setter reaches the change tracker. Writing the field from code inside this class,
    ''' instead of going through the property, would not mark the object changed.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="semei_kig_koj_kngk", Storage:="_Semei_kig_koj_kngk", DbType:="Money")>  _
    Public Property Semei_kig_koj_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Semei_kig_koj_kngk
        End Get
        Set
            If (Me._Semei_kig_koj_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Semei_kig_koj_kngk = value
                Me.SendPropertyChanged("Semei_kig_koj_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A NULL original here is matched with IS NULL in the conflict check, so a concurrent write of
    ''' any amount over that NULL is still caught.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="semei_shnkyu_ippn_koj_kngk", Storage:="_Semei_shnkyu_ippn_koj_kngk", DbType:="Money")>  _
    Public Property Semei_shnkyu_ippn_koj_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Semei_shnkyu_ippn_koj_kngk
        End Get
        Set
            If (Me._Semei_shnkyu_ippn_koj_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Semei_shnkyu_ippn_koj_kngk = value
                Me.SendPropertyChanged("Semei_shnkyu_ippn_koj_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' PropertyChanged is raised only after a real change, with this property's name, so handlers
    ''' that watch for this name see each real change once.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="semei_shnkyu_kjnnkn_koj_kngk", Storage:="_Semei_shnkyu_kjnnkn_koj_kngk", DbType:="Money")>  _
    Public Property Semei_shnkyu_kjnnkn_koj_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Semei_shnkyu_kjnnkn_koj_kngk
        End Get
        Set
            If (Me._Semei_shnkyu_kjnnkn_koj_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Semei_shnkyu_kjnnkn_koj_kngk = value
                Me.SendPropertyChanged("Semei_shnkyu_kjnnkn_koj_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This amount is stored as assigned; no other property of the object is recomputed from it or
    ''' feeds into it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="semei_koj_kngk", Storage:="_Semei_koj_kngk", DbType:="Money")>  _
    Public Property Semei_koj_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Semei_koj_kngk
        End Get
        Set
            If (Me._Semei_koj_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Semei_koj_kngk = value
                Me.SendPropertyChanged("Semei_koj_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The fourth three-state flag, backed by a nullable Bit. Assigning False where NULL was loaded
    ''' counts as a change and writes 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jisn_gnsn_flg", Storage:="_Jisn_gnsn_flg", DbType:="Bit")>  _
    Public Property Jisn_gnsn_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Jisn_gnsn_flg
        End Get
        Set
            If (Me._Jisn_gnsn_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jisn_gnsn_flg = value
                Me.SendPropertyChanged("Jisn_gnsn_flg")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The column is nullable Money with the default update check, so the value read here guards
    ''' this row's next update or delete.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jisn_qchkhkn_kngk", Storage:="_Jisn_qchkhkn_kngk", DbType:="Money")>  _
    Public Property Jisn_qchkhkn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Jisn_qchkhkn_kngk
        End Get
        Set
            If (Me._Jisn_qchkhkn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jisn_qchkhkn_kngk = value
                Me.SendPropertyChanged("Jisn_qchkhkn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nothing and 0 are different in the guard, so switching between them is always written. Equal
    ''' amounts of different scale, such as 3 and 3.00, are not.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jisn_hkn_kngk", Storage:="_Jisn_hkn_kngk", DbType:="Money")>  _
    Public Property Jisn_hkn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Jisn_hkn_kngk
        End Get
        Set
            If (Me._Jisn_hkn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jisn_hkn_kngk = value
                Me.SendPropertyChanged("Jisn_hkn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' If this object's submit raises a conflict, ChangeConflicts lists this member wherever its
    ''' database value differs from the one first read.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jisn_hkn_koj_kngk", Storage:="_Jisn_hkn_koj_kngk", DbType:="Money")>  _
    Public Property Jisn_hkn_koj_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Jisn_hkn_koj_kngk
        End Get
        Set
            If (Me._Jisn_hkn_koj_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jisn_hkn_koj_kngk = value
                Me.SendPropertyChanged("Jisn_hkn_koj_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A sum over several of these amounts becomes Nothing when any one of them is NULL, unless
    ''' each is read through GetValueOrDefault first.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jisn_qchkhkn_nnch_kngk", Storage:="_Jisn_qchkhkn_nnch_kngk", DbType:="Money")>  _
    Public Property Jisn_qchkhkn_nnch_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Jisn_qchkhkn_nnch_kngk
        End Get
        Set
            If (Me._Jisn_qchkhkn_nnch_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jisn_qchkhkn_nnch_kngk = value
                Me.SendPropertyChanged("Jisn_qchkhkn_nnch_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The setter performs no range check, so an out-of-range amount is rejected only by the
    ''' database at submit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jisn_hkn_nnch_kngk", Storage:="_Jisn_hkn_nnch_kngk", DbType:="Money")>  _
    Public Property Jisn_hkn_nnch_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Jisn_hkn_nnch_kngk
        End Get
        Set
            If (Me._Jisn_hkn_nnch_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jisn_hkn_nnch_kngk = value
                Me.SendPropertyChanged("Jisn_hkn_nnch_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' After a reload, a stored 8 reads back as 8.0000, which compares equal to 8 in the guard.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jisn_qchkhkn_nnchigi_kngk", Storage:="_Jisn_qchkhkn_nnchigi_kngk", DbType:="Money")>  _
    Public Property Jisn_qchkhkn_nnchigi_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Jisn_qchkhkn_nnchigi_kngk
        End Get
        Set
            If (Me._Jisn_qchkhkn_nnchigi_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jisn_qchkhkn_nnchigi_kngk = value
                Me.SendPropertyChanged("Jisn_qchkhkn_nnchigi_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Like every amount here, a NULL column reads as Nothing. Code must not treat HasValue False
    ''' as zero unless that is meant.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jisn_hkn_nnchigi_kngk", Storage:="_Jisn_hkn_nnchigi_kngk", DbType:="Money")>  _
    Public Property Jisn_hkn_nnchigi_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Jisn_hkn_nnchigi_kngk
        End Get
        Set
            If (Me._Jisn_hkn_nnchigi_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jisn_hkn_nnchigi_kngk = value
                Me.SendPropertyChanged("Jisn_hkn_nnchigi_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' At most 27 characters; a longer value is rejected by the database on submit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kfkn_kfsk_shzi_mei", Storage:="_Kfkn_kfsk_shzi_mei", DbType:="NVarChar(27)")>  _
    Public Property Kfkn_kfsk_shzi_mei() As String
        Get
            Return Me._Kfkn_kfsk_shzi_mei
        End Get
        Set
            If (String.Equals(Me._Kfkn_kfsk_shzi_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Kfkn_kfsk_shzi_mei = value
                Me.SendPropertyChanged("Kfkn_kfsk_shzi_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The column is nullable Money in the update check. Its read value goes into the WHERE clause
    ''' of this row's updates and deletes.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kfkn_kngk", Storage:="_Kfkn_kngk", DbType:="Money")>  _
    Public Property Kfkn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kfkn_kngk
        End Get
        Set
            If (Me._Kfkn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kfkn_kngk = value
                Me.SendPropertyChanged("Kfkn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' With 60 loaded, assigning 60.0000 leaves the object unmarked; assigning Nothing marks it and
    ''' writes NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kfkn_snkk9_kngk", Storage:="_Kfkn_snkk9_kngk", DbType:="Money")>  _
    Public Property Kfkn_snkk9_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kfkn_snkk9_kngk
        End Get
        Set
            If (Me._Kfkn_snkk9_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kfkn_snkk9_kngk = value
                Me.SendPropertyChanged("Kfkn_snkk9_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The Name string must match the database column exactly; a wrong name makes the queries that
    ''' touch this column fail.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kfkn_Bx04_kngk", Storage:="_Kfkn_Bx04_kngk", DbType:="Money")>  _
    Public Property Kfkn_Bx04_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kfkn_Bx04_kngk
        End Get
        Set
            If (Me._Kfkn_Bx04_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kfkn_Bx04_kngk = value
                Me.SendPropertyChanged("Kfkn_Bx04_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A bound control hears about a change here only through PropertyChanged with this exact name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kfkn_A_D_kngk", Storage:="_Kfkn_A_D_kngk", DbType:="Money")>  _
    Public Property Kfkn_A_D_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kfkn_A_D_kngk
        End Get
        Set
            If (Me._Kfkn_A_D_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kfkn_A_D_kngk = value
                Me.SendPropertyChanged("Kfkn_A_D_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The amount is stored exactly as assigned; this class does not keep it in step with any other
    ''' amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snsiknrn_kfkn_kngk", Storage:="_Snsiknrn_kfkn_kngk", DbType:="Money")>  _
    Public Property Snsiknrn_kfkn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Snsiknrn_kfkn_kngk
        End Get
        Set
            If (Me._Snsiknrn_kfkn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snsiknrn_kfkn_kngk = value
                Me.SendPropertyChanged("Snsiknrn_kfkn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' On insert, a Nothing here becomes NULL in the new row.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kfkn_Bx08_kngk", Storage:="_Kfkn_Bx08_kngk", DbType:="Money")>  _
    Public Property Kfkn_Bx08_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kfkn_Bx08_kngk
        End Get
        Set
            If (Me._Kfkn_Bx08_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kfkn_Bx08_kngk = value
                Me.SendPropertyChanged("Kfkn_Bx08_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A concurrent change to this column makes the next update of this object fail, even if the
    ''' update changes only other columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kfkn_koj_D_E_kngk", Storage:="_Kfkn_koj_D_E_kngk", DbType:="Money")>  _
    Public Property Kfkn_koj_D_E_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kfkn_koj_D_E_kngk
        End Get
        Set
            If (Me._Kfkn_koj_D_E_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kfkn_koj_D_E_kngk = value
                Me.SendPropertyChanged("Kfkn_koj_D_E_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' An assignment of an equal amount raises no event, so repeated assignments from a form do not
    ''' mark the object as changed.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kfkn_F_G_kngk", Storage:="_Kfkn_F_G_kngk", DbType:="Money")>  _
    Public Property Kfkn_F_G_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kfkn_F_G_kngk
        End Get
        Set
            If (Me._Kfkn_F_G_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kfkn_F_G_kngk = value
                Me.SendPropertyChanged("Kfkn_F_G_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' If this property is changed and then set back before submit, it is left out of the update,
    ''' because the tracker compares values and not assignments.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kfkn_koj_kngk", Storage:="_Kfkn_koj_kngk", DbType:="Money")>  _
    Public Property Kfkn_koj_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kfkn_koj_kngk
        End Get
        Set
            If (Me._Kfkn_koj_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kfkn_koj_kngk = value
                Me.SendPropertyChanged("Kfkn_koj_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The column is nullable Money in the conflict check; a NULL read here is checked with IS NULL
    ''' on update.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sm_iryh_shri_kngk", Storage:="_Sm_iryh_shri_kngk", DbType:="Money")>  _
    Public Property Sm_iryh_shri_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Sm_iryh_shri_kngk
        End Get
        Set
            If (Me._Sm_iryh_shri_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Sm_iryh_shri_kngk = value
                Me.SendPropertyChanged("Sm_iryh_shri_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Reading .Value on a NULL amount throws InvalidOperationException; GetValueOrDefault returns
    ''' 0 instead.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sm_iryh_koj_kngk", Storage:="_Sm_iryh_koj_kngk", DbType:="Money")>  _
    Public Property Sm_iryh_koj_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Sm_iryh_koj_kngk
        End Get
        Set
            If (Me._Sm_iryh_koj_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Sm_iryh_koj_kngk = value
                Me.SendPropertyChanged("Sm_iryh_koj_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A stored 15 reads back as 15.0000, and ToString without a format shows those four places.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sm_iryh_koj_A_B_kngk", Storage:="_Sm_iryh_koj_A_B_kngk", DbType:="Money")>  _
    Public Property Sm_iryh_koj_A_B_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Sm_iryh_koj_A_B_kngk
        End Get
        Set
            If (Me._Sm_iryh_koj_A_B_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Sm_iryh_koj_A_B_kngk = value
                Me.SendPropertyChanged("Sm_iryh_koj_A_B_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Any Decimal passes this setter. An amount beyond the Money range aborts the submit, and the
    ''' transaction LINQ to SQL opens when none is given rolls back the other writes too.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sm_iryh_koj_koj_kngk", Storage:="_Sm_iryh_koj_koj_kngk", DbType:="Money")>  _
    Public Property Sm_iryh_koj_koj_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Sm_iryh_koj_koj_kngk
        End Get
        Set
            If (Me._Sm_iryh_koj_koj_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Sm_iryh_koj_koj_kngk = value
                Me.SendPropertyChanged("Sm_iryh_koj_koj_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Like Sngi_date, this column is excluded from the conflict check. A concurrent change to it
    ''' alone is overwritten without a conflict and is stored rounded to about 1/300 of a second.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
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
    
    ''' <summary>
    ''' At most 40 characters; a longer value is rejected by the database on submit.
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
    ''' Every setter raises this before a field changes, always with the shared empty-name args.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    ''' <summary>
    ''' Every setter raises this after a field changes, passing the property's name. Neither event
    ''' fires when an equal value is assigned, or when LINQ to SQL fills the fields from a row.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' This is Overridable. An override that does not call the base raises no PropertyChanging, and
    ''' a DataContext tracking this object then sees no change to save.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' With no subscribers nothing is raised, so an object that is neither attached to a
        ' DataContext nor bound anywhere runs without these events.
        If (Not (PropertyChangingEvent) Is Nothing) Then
            ' Each subscriber is passed the same shared args object. A handler that stores it, or
            ' tests its PropertyName, learns nothing about which property is changing.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' This is Overridable. An override that skips the base stops PropertyChanged listeners from
    ''' updating, though change tracking still works because it relies on the changing event.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' The args object is created only when a subscriber exists, so setters on an unobserved
        ' object allocate nothing here.
        If (Not (PropertyChangedEvent) Is Nothing) Then
            ' A fresh args object carries the caller's property name, so handlers can filter on
            ' it. Its PropertyName is read-only, so no handler can change it for the handlers
            ' after it.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
