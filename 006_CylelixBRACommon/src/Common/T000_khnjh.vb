' Maps one row of a LINQ to SQL table onto an object whose public properties each wrap a private
' field, named by the Storage setting in that property's Column attribute. When LINQ to SQL loads
' a row it writes those fields directly, so loading raises no events. When code assigns a
' property, the setter compares the new value with the field. Only on a real change does it raise
' PropertyChanging, store the value, then raise PropertyChanged with the property's name. A
' DataContext tracking the object relies on that changing-then-changed order to decide which rows
' to write on SubmitChanges.
Namespace Common
''' <summary>
''' With no Name given, LINQ to SQL takes the table name from the class name, so renaming the class
''' changes which table it maps to.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute()>  _
Public Class T000_khnjh
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A single shared args object with an empty property name is reused for every PropertyChanging
    ''' event, so a change costs no allocation. As a result, listeners cannot tell from this event
    ''' which property is about to change; they must wait for PropertyChanged.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Each backing field starts as Nothing or as a Nullable with no value. LINQ to SQL reaches
    ''' each field through the Storage string in its column attribute, so renaming a field without
    ''' updating that string breaks the mapping.
    ''' </summary>
    Private _Jgysho_mei As String
    
    Private _Jgynusi_mei As String
    
    Private _Jgynusi_kana As String
    
    Private _Kain_no As String
    
    Private _Seir_no As String
    
    ''' <summary>
    ''' TinyInt columns map to Byte, so this field and the other _kbn fields hold 0 to 255 or no
    ''' value.
    ''' </summary>
    Private _Gysh_kbn As System.Nullable(Of Byte)
    
    ''' <summary>
    ''' Bit columns map to Nullable(Of Boolean), which gives three states: True, False and no value,
    ''' the last standing for database NULL.
    ''' </summary>
    Private _Fdsnchntikng_flg As System.Nullable(Of Boolean)
    
    Private _Nogykng_flg As System.Nullable(Of Boolean)
    
    Private _Tndshhiz_flg As System.Nullable(Of Boolean)
    
    Private _Tndshhiz_kbn As System.Nullable(Of Byte)
    
    Private _Jndshhiz_flg As System.Nullable(Of Boolean)
    
    Private _Jndshhiz_kbn As System.Nullable(Of Byte)
    
    Private _Szgenkaksn_flg As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Int columns map to Nullable(Of Integer); 0 and no value are distinct states.
    ''' </summary>
    Private _Donu_nend As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' DateTime columns map to Nullable(Of Date), so an unset date stays distinguishable from any
    ''' real date.
    ''' </summary>
    Private _Kaikkknstr_date As System.Nullable(Of Date)
    
    Private _Kaikkknend_date As System.Nullable(Of Date)
    
    Private _Kaik_nend As System.Nullable(Of Integer)
    
    Private _Kaiszndksete_date As System.Nullable(Of Date)
    
    Private _Krkszm_flg As System.Nullable(Of Boolean)
    
    Private _Kaiszndkkktzm_flg As System.Nullable(Of Boolean)
    
    Private _Dnpysiban_no As System.Nullable(Of Integer)
    
    Private _Dnpysiban_jnd_no As System.Nullable(Of Integer)
    
    Private _Krkssk_hnt_flg As System.Nullable(Of Boolean)
    
    Private _Ksnswkhasezm_flg As System.Nullable(Of Boolean)
    
    Private _Sishksnswkdnpy_date As System.Nullable(Of Date)
    
    Private _Kgds_zgcp_flg As System.Nullable(Of Boolean)
    
    Private _Nyrkkhhjkmkhj_kbn As System.Nullable(Of Byte)
    
    Private _Nyrkkhswkjrhj_kbn As System.Nullable(Of Byte)
    
    Private _Pswd_cd As String
    
    Private _Hnnendz_kbn_mei As String
    
    Private _Yknendz_kbn_mei As String
    
    Private _Krksstrdnpy_no As System.Nullable(Of Integer)
    
    Private _Krksenddnpy_no As System.Nullable(Of Integer)
    
    Private _Data_kbn As System.Nullable(Of Byte)
    
    Private _Kssnsh_ver_no As String
    
    Private _Snkksh_shotk_ver_no As String
    
    Private _Snkksh_shoh_ver_no As String
    
    Private _Sishksn_date As System.Nullable(Of Date)
    
    Private _Sishksnusr_mei As String
    
    ''' <summary>
    ''' Does nothing beyond the base constructor. Every property starts unset, and creating an
    ''' instance raises no events.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Name is the database column, Storage is the field LINQ to SQL reads and writes directly, and
    ''' DbType describes the column type, for example for DataContext.CreateDatabase. NVarChar(60)
    ''' holds up to 60 characters, but the setter does no length check, so a longer string is
    ''' accepted here and can only be refused by the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgysho_mei", Storage:="_Jgysho_mei", DbType:="NVarChar(60)")>  _
    Public Property Jgysho_mei() As String
        Get
            Return Me._Jgysho_mei
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side, and two Nothings count as
            ' equal, so assigning Nothing over Nothing raises no events. The comparison is ordinal
            ' and case-sensitive: changing "abc" to "ABC" counts as a change, as does an empty
            ' string replacing Nothing.
            If (String.Equals(Me._Jgysho_mei, value) = false) Then
                ' This must run before the field is overwritten. A tracking DataContext snapshots
                ' the original values on this event; assigning first would leave it seeing no
                ' difference and the column would not be saved.
                Me.SendPropertyChanging
                Me._Jgysho_mei = value
                ' The name passed must match the property name exactly, because bound listeners
                ' use it to decide what to reread. A misspelt name would silently stop updates for
                ' this property.
                Me.SendPropertyChanged("Jgysho_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Up to 12 characters; the setter follows the same compare, notify, assign, notify pattern
    ''' described above.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(12)")>  _
    Public Property Jgynusi_mei() As String
        Get
            Return Me._Jgynusi_mei
        End Get
        Set
            If (String.Equals(Me._Jgynusi_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Jgynusi_mei = value
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Up to 24 characters, with no length check in the setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgynusi_kana", Storage:="_Jgynusi_kana", DbType:="NVarChar(24)")>  _
    Public Property Jgynusi_kana() As String
        Get
            Return Me._Jgynusi_kana
        End Get
        Set
            If (String.Equals(Me._Jgynusi_kana, value) = false) Then
                Me.SendPropertyChanging
                Me._Jgynusi_kana = value
                Me.SendPropertyChanged("Jgynusi_kana")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This is the only key column: NOT NULL and IsPrimaryKey. LINQ to SQL uses it to find the row
    ''' for updates and deletes and to key its identity cache. It must therefore be set before
    ''' inserting, and LINQ to SQL does not allow changing it on an object it already tracks. It
    ''' holds up to 20 characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kain_no", Storage:="_Kain_no", DbType:="NVarChar(20) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property Kain_no() As String
        Get
            Return Me._Kain_no
        End Get
        Set
            ' The setter accepts Nothing even though the column is NOT NULL. A missing key is
            ' rejected only when the row reaches the database.
            If (String.Equals(Me._Kain_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Kain_no = value
                Me.SendPropertyChanged("Kain_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Up to 32 characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="seir_no", Storage:="_Seir_no", DbType:="NVarChar(32)")>  _
    Public Property Seir_no() As String
        Get
            Return Me._Seir_no
        End Get
        Set
            If (String.Equals(Me._Seir_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Seir_no = value
                Me.SendPropertyChanged("Seir_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Holds 0 to 255 or no value; the setter does no range checking beyond what Byte itself
    ''' enforces.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gysh_kbn", Storage:="_Gysh_kbn", DbType:="TinyInt")>  _
    Public Property Gysh_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Gysh_kbn
        End Get
        Set
            ' Nullable.Equals(Object) boxes value and compares as follows. Two Nullables without a
            ' value are equal, a value against no value differs, and otherwise the bytes are
            ' compared. So setting 3 over 3, or Nothing over Nothing, raises nothing, while 0 over
            ' Nothing raises both events.
            If (Me._Gysh_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gysh_kbn = value
                Me.SendPropertyChanged("Gysh_kbn")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Bit column. As with every Nullable property here, switching between False and no value is a
    ''' change and raises both events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsnchntikng_flg", Storage:="_Fdsnchntikng_flg", DbType:="Bit")>  _
    Public Property Fdsnchntikng_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Fdsnchntikng_flg
        End Get
        Set
            If (Me._Fdsnchntikng_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Fdsnchntikng_flg = value
                Me.SendPropertyChanged("Fdsnchntikng_flg")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Bit column with the same three-state behaviour.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nogykng_flg", Storage:="_Nogykng_flg", DbType:="Bit")>  _
    Public Property Nogykng_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Nogykng_flg
        End Get
        Set
            If (Me._Nogykng_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nogykng_flg = value
                Me.SendPropertyChanged("Nogykng_flg")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Bit column. The setter does not consult or update Tndshhiz_kbn below; the two are set
    ''' independently.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tndshhiz_flg", Storage:="_Tndshhiz_flg", DbType:="Bit")>  _
    Public Property Tndshhiz_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Tndshhiz_flg
        End Get
        Set
            If (Me._Tndshhiz_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tndshhiz_flg = value
                Me.SendPropertyChanged("Tndshhiz_flg")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' TinyInt column, 0 to 255 or no value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tndshhiz_kbn", Storage:="_Tndshhiz_kbn", DbType:="TinyInt")>  _
    Public Property Tndshhiz_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Tndshhiz_kbn
        End Get
        Set
            If (Me._Tndshhiz_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tndshhiz_kbn = value
                Me.SendPropertyChanged("Tndshhiz_kbn")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Bit column, independent of Jndshhiz_kbn below.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jndshhiz_flg", Storage:="_Jndshhiz_flg", DbType:="Bit")>  _
    Public Property Jndshhiz_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Jndshhiz_flg
        End Get
        Set
            If (Me._Jndshhiz_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jndshhiz_flg = value
                Me.SendPropertyChanged("Jndshhiz_flg")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' TinyInt column, 0 to 255 or no value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jndshhiz_kbn", Storage:="_Jndshhiz_kbn", DbType:="TinyInt")>  _
    Public Property Jndshhiz_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Jndshhiz_kbn
        End Get
        Set
            If (Me._Jndshhiz_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jndshhiz_kbn = value
                Me.SendPropertyChanged("Jndshhiz_kbn")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Bit column with three states.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="szgenkaksn_flg", Storage:="_Szgenkaksn_flg", DbType:="Bit")>  _
    Public Property Szgenkaksn_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Szgenkaksn_flg
        End Get
        Set
            If (Me._Szgenkaksn_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Szgenkaksn_flg = value
                Me.SendPropertyChanged("Szgenkaksn_flg")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Int column; 0 and no value are stored and compared as different values.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="donu_nend", Storage:="_Donu_nend", DbType:="Int")>  _
    Public Property Donu_nend() As System.Nullable(Of Integer)
        Get
            Return Me._Donu_nend
        End Get
        Set
            If (Me._Donu_nend.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Donu_nend = value
                Me.SendPropertyChanged("Donu_nend")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of LINQ to SQL's optimistic concurrency check. When
    ''' the row is updated, the column's original value is not compared, so another writer changing
    ''' only this column causes no ChangeConflictException. The other DateTime columns here carry
    ''' the same setting.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaikkknstr_date", Storage:="_Kaikkknstr_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
    Public Property Kaikkknstr_date() As System.Nullable(Of Date)
        Get
            Return Me._Kaikkknstr_date
        End Get
        Set
            If (Me._Kaikkknstr_date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kaikkknstr_date = value
                Me.SendPropertyChanged("Kaikkknstr_date")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Also excluded from the concurrency check. No code here keeps this date in any order relative
    ''' to Kaikkknstr_date; each setter accepts any value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaikkknend_date", Storage:="_Kaikkknend_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
    Public Property Kaikkknend_date() As System.Nullable(Of Date)
        Get
            Return Me._Kaikkknend_date
        End Get
        Set
            If (Me._Kaikkknend_date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kaikkknend_date = value
                Me.SendPropertyChanged("Kaikkknend_date")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Int column; the setter only compares and stores, with no range check.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_nend", Storage:="_Kaik_nend", DbType:="Int")>  _
    Public Property Kaik_nend() As System.Nullable(Of Integer)
        Get
            Return Me._Kaik_nend
        End Get
        Set
            If (Me._Kaik_nend.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kaik_nend = value
                Me.SendPropertyChanged("Kaik_nend")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' DateTime column excluded from the concurrency check, like the other dates.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaiszndksete_date", Storage:="_Kaiszndksete_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
    Public Property Kaiszndksete_date() As System.Nullable(Of Date)
        Get
            Return Me._Kaiszndksete_date
        End Get
        Set
            If (Me._Kaiszndksete_date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kaiszndksete_date = value
                Me.SendPropertyChanged("Kaiszndksete_date")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Bit column with three states.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="krkszm_flg", Storage:="_Krkszm_flg", DbType:="Bit")>  _
    Public Property Krkszm_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Krkszm_flg
        End Get
        Set
            If (Me._Krkszm_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Krkszm_flg = value
                Me.SendPropertyChanged("Krkszm_flg")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Bit column with three states.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaiszndkkktzm_flg", Storage:="_Kaiszndkkktzm_flg", DbType:="Bit")>  _
    Public Property Kaiszndkkktzm_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Kaiszndkkktzm_flg
        End Get
        Set
            If (Me._Kaiszndkkktzm_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kaiszndkkktzm_flg = value
                Me.SendPropertyChanged("Kaiszndkkktzm_flg")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Int column, independent of Dnpysiban_jnd_no below; neither setter reads the other.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="dnpysiban_no", Storage:="_Dnpysiban_no", DbType:="Int")>  _
    Public Property Dnpysiban_no() As System.Nullable(Of Integer)
        Get
            Return Me._Dnpysiban_no
        End Get
        Set
            If (Me._Dnpysiban_no.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Dnpysiban_no = value
                Me.SendPropertyChanged("Dnpysiban_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Int column, set independently of Dnpysiban_no.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="dnpysiban_jnd_no", Storage:="_Dnpysiban_jnd_no", DbType:="Int")>  _
    Public Property Dnpysiban_jnd_no() As System.Nullable(Of Integer)
        Get
            Return Me._Dnpysiban_jnd_no
        End Get
        Set
            If (Me._Dnpysiban_jnd_no.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Dnpysiban_jnd_no = value
                Me.SendPropertyChanged("Dnpysiban_jnd_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Bit column with three states.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="krkssk_hnt_flg", Storage:="_Krkssk_hnt_flg", DbType:="Bit")>  _
    Public Property Krkssk_hnt_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Krkssk_hnt_flg
        End Get
        Set
            If (Me._Krkssk_hnt_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Krkssk_hnt_flg = value
                Me.SendPropertyChanged("Krkssk_hnt_flg")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Bit column with three states.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksnswkhasezm_flg", Storage:="_Ksnswkhasezm_flg", DbType:="Bit")>  _
    Public Property Ksnswkhasezm_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Ksnswkhasezm_flg
        End Get
        Set
            If (Me._Ksnswkhasezm_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ksnswkhasezm_flg = value
                Me.SendPropertyChanged("Ksnswkhasezm_flg")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' DateTime column excluded from the concurrency check.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksnswkdnpy_date", Storage:="_Sishksnswkdnpy_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
    Public Property Sishksnswkdnpy_date() As System.Nullable(Of Date)
        Get
            Return Me._Sishksnswkdnpy_date
        End Get
        Set
            If (Me._Sishksnswkdnpy_date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Sishksnswkdnpy_date = value
                Me.SendPropertyChanged("Sishksnswkdnpy_date")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Bit column with three states.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kgds_zgcp_flg", Storage:="_Kgds_zgcp_flg", DbType:="Bit")>  _
    Public Property Kgds_zgcp_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Kgds_zgcp_flg
        End Get
        Set
            If (Me._Kgds_zgcp_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kgds_zgcp_flg = value
                Me.SendPropertyChanged("Kgds_zgcp_flg")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' TinyInt column, 0 to 255 or no value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nyrkkhhjkmkhj_kbn", Storage:="_Nyrkkhhjkmkhj_kbn", DbType:="TinyInt")>  _
    Public Property Nyrkkhhjkmkhj_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Nyrkkhhjkmkhj_kbn
        End Get
        Set
            If (Me._Nyrkkhhjkmkhj_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nyrkkhhjkmkhj_kbn = value
                Me.SendPropertyChanged("Nyrkkhhjkmkhj_kbn")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' TinyInt column, 0 to 255 or no value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nyrkkhswkjrhj_kbn", Storage:="_Nyrkkhswkjrhj_kbn", DbType:="TinyInt")>  _
    Public Property Nyrkkhswkjrhj_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Nyrkkhswkjrhj_kbn
        End Get
        Set
            If (Me._Nyrkkhswkjrhj_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nyrkkhswkjrhj_kbn = value
                Me.SendPropertyChanged("Nyrkkhswkjrhj_kbn")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Up to 64 characters. The value is stored and compared exactly as given, like every other
    ''' string column in this class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="pswd_cd", Storage:="_Pswd_cd", DbType:="NVarChar(64)")>  _
    Public Property Pswd_cd() As String
        Get
            Return Me._Pswd_cd
        End Get
        Set
            If (String.Equals(Me._Pswd_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Pswd_cd = value
                Me.SendPropertyChanged("Pswd_cd")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Up to 8 characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hnnendz_kbn_mei", Storage:="_Hnnendz_kbn_mei", DbType:="NVarChar(8)")>  _
    Public Property Hnnendz_kbn_mei() As String
        Get
            Return Me._Hnnendz_kbn_mei
        End Get
        Set
            If (String.Equals(Me._Hnnendz_kbn_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Hnnendz_kbn_mei = value
                Me.SendPropertyChanged("Hnnendz_kbn_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Up to 8 characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="yknendz_kbn_mei", Storage:="_Yknendz_kbn_mei", DbType:="NVarChar(8)")>  _
    Public Property Yknendz_kbn_mei() As String
        Get
            Return Me._Yknendz_kbn_mei
        End Get
        Set
            If (String.Equals(Me._Yknendz_kbn_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Yknendz_kbn_mei = value
                Me.SendPropertyChanged("Yknendz_kbn_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Int column. Nothing here ties it to Krksenddnpy_no, so any pair of values, including a start
    ''' above the end, is accepted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="krksstrdnpy_no", Storage:="_Krksstrdnpy_no", DbType:="Int")>  _
    Public Property Krksstrdnpy_no() As System.Nullable(Of Integer)
        Get
            Return Me._Krksstrdnpy_no
        End Get
        Set
            If (Me._Krksstrdnpy_no.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Krksstrdnpy_no = value
                Me.SendPropertyChanged("Krksstrdnpy_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Int column, set independently of Krksstrdnpy_no.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="krksenddnpy_no", Storage:="_Krksenddnpy_no", DbType:="Int")>  _
    Public Property Krksenddnpy_no() As System.Nullable(Of Integer)
        Get
            Return Me._Krksenddnpy_no
        End Get
        Set
            If (Me._Krksenddnpy_no.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Krksenddnpy_no = value
                Me.SendPropertyChanged("Krksenddnpy_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' TinyInt column, 0 to 255 or no value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="data_kbn", Storage:="_Data_kbn", DbType:="TinyInt")>  _
    Public Property Data_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Data_kbn
        End Get
        Set
            If (Me._Data_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Data_kbn = value
                Me.SendPropertyChanged("Data_kbn")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NChar(4) is fixed-length, so SQL Server pads shorter values with spaces. A value read back
    ''' can carry trailing spaces, and the setter's String.Equals then treats "1" and "1   " as
    ''' different, raising events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kssnsh_ver_no", Storage:="_Kssnsh_ver_no", DbType:="NChar(4)")>  _
    Public Property Kssnsh_ver_no() As String
        Get
            Return Me._Kssnsh_ver_no
        End Get
        Set
            If (String.Equals(Me._Kssnsh_ver_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Kssnsh_ver_no = value
                Me.SendPropertyChanged("Kssnsh_ver_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Fixed four-character column; the same padding applies.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snkksh_shotk_ver_no", Storage:="_Snkksh_shotk_ver_no", DbType:="NChar(4)")>  _
    Public Property Snkksh_shotk_ver_no() As String
        Get
            Return Me._Snkksh_shotk_ver_no
        End Get
        Set
            If (String.Equals(Me._Snkksh_shotk_ver_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Snkksh_shotk_ver_no = value
                Me.SendPropertyChanged("Snkksh_shotk_ver_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Fixed four-character column; the same padding applies.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snkksh_shoh_ver_no", Storage:="_Snkksh_shoh_ver_no", DbType:="NChar(4)")>  _
    Public Property Snkksh_shoh_ver_no() As String
        Get
            Return Me._Snkksh_shoh_ver_no
        End Get
        Set
            If (String.Equals(Me._Snkksh_shoh_ver_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Snkksh_shoh_ver_no = value
                Me.SendPropertyChanged("Snkksh_shoh_ver_no")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' DateTime column excluded from the concurrency check.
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
    ''' Up to 40 characters.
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
    ''' Raised by SendPropertyChanging just before each real change, always carrying the shared args
    ''' with an empty name.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    ''' <summary>
    ''' Raised by SendPropertyChanged just after each real change, carrying the changed property's
    ''' name.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Overridable so a subclass can add work around the notification. An override that stops
    ''' raising the event would keep a tracking DataContext from noticing changes, so those columns
    ''' would not be saved.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field Visual Basic creates for the event.
        ' It is Nothing while no handler is attached, and then nothing is raised.
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' propertyName is passed through unchecked; each setter supplies its own property's name as a
    ''' literal.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            ' Unlike the shared args used for PropertyChanging, a new args object is created on
            ' each call because it carries the name. The check above skips that allocation when no
            ' one is listening.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
