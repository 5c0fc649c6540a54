Imports System
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

Namespace Common

''' <summary>
''' The Table attribute gives no Name, so LINQ to SQL maps this class to a table called T205_snkb41.
''' Renaming the class moves the mapping to a different table. Each instance is one row keyed by
''' Kaik_nend plus Jgynusi_mei. It raises PropertyChanging before each change and PropertyChanged
''' after it. The data context uses the first event to learn that a tracked row is about to change.
''' Bound screens use the second to refresh.
''' </summary>
<Table()> _
Public Class T205_snkb41
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance serves every property and every row. An empty property name tells
    ''' listeners that the object as a whole is about to change, not one named member. That is all
    ''' the data context needs before taking its snapshot. Sharing it avoids an allocation on every
    ''' set. Listeners therefore cannot tell from this event which property is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' The first key member is a plain Integer, not a Nullable, which matches the Int NOT NULL
    ''' column. A NULL can never be loaded into it, and every Int32 value, negatives included, fits
    ''' the SQL int range without conversion.
    ''' </summary>
    Private _Kaik_nend As Integer
    
    ''' <summary>
    ''' Holds the second key member exactly as it was assigned or read. Nothing in this class trims
    ''' it or changes its case. Two strings that differ only in trailing spaces or letter case are
    ''' therefore different values to every setter comparison here.
    ''' </summary>
    Private _Jgynusi_mei As String
    
    ''' <summary>
    ''' A String column kept beside the Integer key _Kaik_nend. The two are separate columns, and no
    ''' code in this class converts one into the other or keeps them in step, so each must be set on
    ''' its own.
    ''' </summary>
    Private _Kaik_nend_wrk As String
    
    ''' <summary>
    ''' Unlike _Kaik_nend_wrk, whose column refuses NULL, this field may stay Nothing, and it is
    ''' then written as NULL.
    ''' </summary>
    Private _Snkksh_mei As String
    
    ''' <summary>
    ''' The only Byte-based field in the record. Nothing stands for a NULL in its TinyInt column,
    ''' while 0 is an ordinary stored value, so the two must not be confused when reading it.
    ''' </summary>
    Private _Jush_kbn As System.Nullable(Of Byte)
    
    ''' <summary>
    ''' The text fields from here to _Seir_no map to columns that allow NULL. Nothing is written as
    ''' NULL and an empty string as an empty value, and the two stay distinct on reload. For the
    ''' fixed-width NChar columns, an empty string comes back as spaces.
    ''' </summary>
    Private _Jush_mei As String
    
    ''' <summary>
    ''' Backs a nullable NVarChar(30) column. Like every text field here, it keeps whatever was last
    ''' assigned until the row is submitted, even text too long for the column.
    ''' </summary>
    Private _Jush_kdn_mei As String
    
    ''' <summary>
    ''' _Shme_kana and _Shme_mei are independent fields with different column widths, 24 and 12.
    ''' Assigning one never touches the other.
    ''' </summary>
    Private _Shme_kana As String
    
    ''' <summary>
    ''' The narrowest variable-width text column in this part of the record, twelve characters.
    ''' </summary>
    Private _Shme_mei As String
    
    ''' <summary>
    ''' Two-character variable-width text. Unlike the NChar(2) fields above it, it gets no padding
    ''' from the database.
    ''' </summary>
    Private _Snkkaoir_mei As String
    
    ''' <summary>
    ''' Held as a String even though its column is fixed width. After a load, the field contains the
    ''' padded form returned by the database, not the text originally assigned.
    ''' </summary>
    Private _Seir_no As String
    
    ''' <summary>
    ''' The first money field. In every Nullable(Of Decimal) field of this class, HasValue False
    ''' means NULL. Reading .Value on it throws InvalidOperationException, so callers test HasValue
    ''' or use GetValueOrDefault, which gives 0 for NULL.
    ''' </summary>
    Private _Kejo_shtk_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Opens the Tnk_ run of fourteen fields: two text fields followed by twelve amounts.
    ''' </summary>
    Private _Tnk_brjot_mei As String
    
    ''' <summary>
    ''' One of the columns ending in shtk_bsh_mei, all of which use the same NVarChar(48) width.
    ''' </summary>
    Private _Tnk_brjot_shtk_bsh_mei As String
    
    ''' <summary>
    ''' Within the brjot part, the A amount is a single field, while B, C and E each come as a pair
    ''' ending in jdn_kngk and kdn_kngk. Nothing here links the two halves of a pair or checks one
    ''' against the other.
    ''' </summary>
    Private _Tnk_brjot_A_shny_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' The jdn half of the B pair. Its kdn partner is the next field and is stored separately.
    ''' </summary>
    Private _Tnk_brjot_B_htsyokh_jdn_kngk As System.Nullable(Of Decimal)
    
    Private _Tnk_brjot_B_htsyokh_kdn_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' The C pair follows the same jdn-then-kdn order as the B pair before it.
    ''' </summary>
    Private _Tnk_brjot_C_sshk_jdn_kngk As System.Nullable(Of Decimal)
    
    Private _Tnk_brjot_C_sshk_kdn_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' The E pair closes the brjot part of the Tnk_ run.
    ''' </summary>
    Private _Tnk_brjot_E_snshtk_jdn_kngk As System.Nullable(Of Decimal)
    
    Private _Tnk_brjot_E_snshtk_kdn_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' The sgjot part continues with jdn/kdn pairs, apart from the single
    ''' _Tnk_sgjot_tkbtkoj_Drets_kngk between them.
    ''' </summary>
    Private _Tnk_sgjot_sshk_jdn_kngk As System.Nullable(Of Decimal)
    
    Private _Tnk_sgjot_sshk_kdn_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' The only unpaired amount in the sgjot part of the Tnk_ run.
    ''' </summary>
    Private _Tnk_sgjot_tkbtkoj_Drets_kngk As System.Nullable(Of Decimal)
    
    Private _Tnk_sgjot_snshtk_jdn_kngk As System.Nullable(Of Decimal)
    
    Private _Tnk_sgjot_snshtk_kdn_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Opens the Chk_ run, which repeats the fourteen-field layout of the Tnk_ run field for field.
    ''' </summary>
    Private _Chk_brjot_mei As String
    
    Private _Chk_brjot_shtk_bsh_mei As String
    
    ''' <summary>
    ''' Counterpart of _Tnk_brjot_A_shny_kngk. No code here copies, compares or totals the two.
    ''' </summary>
    Private _Chk_brjot_A_shny_kngk As System.Nullable(Of Decimal)
    
    Private _Chk_brjot_B_htsyokh_jdn_kngk As System.Nullable(Of Decimal)
    
    Private _Chk_brjot_B_htsyokh_kdn_kngk As System.Nullable(Of Decimal)
    
    Private _Chk_brjot_C_sshk_jdn_kngk As System.Nullable(Of Decimal)
    
    Private _Chk_brjot_C_sshk_kdn_kngk As System.Nullable(Of Decimal)
    
    Private _Chk_brjot_E_snshtk_jdn_kngk As System.Nullable(Of Decimal)
    
    Private _Chk_brjot_E_snshtk_kdn_kngk As System.Nullable(Of Decimal)
    
    Private _Chk_sgjot_sshk_jdn_kngk As System.Nullable(Of Decimal)
    
    Private _Chk_sgjot_sshk_kdn_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Counterpart of _Tnk_sgjot_tkbtkoj_Drets_kngk, and likewise the only unpaired sgjot amount in
    ''' its run.
    ''' </summary>
    Private _Chk_sgjot_tkbtkoj_Drets_kngk As System.Nullable(Of Decimal)
    
    Private _Chk_sgjot_snshtk_jdn_kngk As System.Nullable(Of Decimal)
    
    Private _Chk_sgjot_snshtk_kdn_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' The four _Ichj_ amounts have no text field of their own, unlike the Tnk_ and Chk_ runs
    ''' above.
    ''' </summary>
    Private _Ichj_sshk_snshts_kngk As System.Nullable(Of Decimal)
    
    Private _Ichj_tkbt_koj_kngk As System.Nullable(Of Decimal)
    
    Private _Ichj_snshtk_jdn_kngk As System.Nullable(Of Decimal)
    
    Private _Ichj_snshtk_kdn_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' The Tisk fields repeat one layout three times, for ipn, tnk and tkt: an NVarChar(48) text
    ''' field followed by A, B and C amounts. The single _Tisk_E_snshtk_kngk closes the run.
    ''' </summary>
    Private _Tisk_ipn_shtk_bsh_mei As String
    
    Private _Tisk_ipn_A_shny_kngk As System.Nullable(Of Decimal)
    
    Private _Tisk_ipn_B_htsyokh_kngk As System.Nullable(Of Decimal)
    
    Private _Tisk_ipn_C_sshk_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Second of the three Tisk text fields. It opens the tnk set.
    ''' </summary>
    Private _Tisk_tnk_shtk_bsh_mei As String
    
    Private _Tisk_tnk_A_shny_kngk As System.Nullable(Of Decimal)
    
    Private _Tisk_tnk_B_htsyokh_kngk As System.Nullable(Of Decimal)
    
    Private _Tisk_tnk_C_sshk_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Third of the three Tisk text fields. It opens the tkt set.
    ''' </summary>
    Private _Tisk_tkt_shtk_bsh_mei As String
    
    Private _Tisk_tkt_A_shny_kngk As System.Nullable(Of Decimal)
    
    Private _Tisk_tkt_B_htsyokh_kngk As System.Nullable(Of Decimal)
    
    Private _Tisk_tkt_C_sshk_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Stands after all three Tisk sets and has no per-set counterpart.
    ''' </summary>
    Private _Tisk_E_snshtk_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Four Kbsk_jot amounts: an mkoki and a jojo variant of the Arets amount, then the same two
    ''' variants of the snshtk_Erets amount.
    ''' </summary>
    Private _Kbsk_jot_mkoki_Arets_kngk As System.Nullable(Of Decimal)
    
    Private _Kbsk_jot_jojo_Arets_kngk As System.Nullable(Of Decimal)
    
    Private _Kbsk_jot_mkoki_snshtk_Erets_kngk As System.Nullable(Of Decimal)
    
    Private _Kbsk_jot_jojo_snshtk_Erets_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' The Jojo_kbsk_hito run holds two text fields, NChar(6) then NVarChar(48), followed by the A,
    ''' B, C and E amounts.
    ''' </summary>
    Private _Jojo_kbsk_hito_mei As String
    
    Private _Jojo_kbsk_hito_shtk_bsh_mei As String
    
    Private _Jojo_kbsk_hito_A_shny_kngk As System.Nullable(Of Decimal)
    
    Private _Jojo_kbsk_hito_B_htsyokh_kngk As System.Nullable(Of Decimal)
    
    Private _Jojo_kbsk_hito_C_sshk_kngk As System.Nullable(Of Decimal)
    
    Private _Jojo_kbsk_hito_E_snshtk_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' The Skmn_trhk run carries only the A and E amounts, with no B or C field.
    ''' </summary>
    Private _Skmn_trhk_A_shny_kngk As System.Nullable(Of Decimal)
    
    Private _Skmn_trhk_E_snshtk_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' _Bnr_kzi_jot_shtk_tkbts_koj_kngk and _Jojo_kbsk_jot_shtk_gnsn_kngk are standalone amounts
    ''' with no matching text field.
    ''' </summary>
    Private _Bnr_kzi_jot_shtk_tkbts_koj_kngk As System.Nullable(Of Decimal)
    
    Private _Jojo_kbsk_jot_shtk_gnsn_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' The only text field between the amount runs. Its NVarChar(10) column allows NULL.
    ''' </summary>
    Private _Tkri_tkyo_jobn_mei As String
    
    ''' <summary>
    ''' Opens nineteen amounts whose names end in rets_kngk and carry a letter tag from A to E. The
    ''' tags are part of the names only; nothing in this class reads them or groups the fields by
    ''' them.
    ''' </summary>
    Private _Kejo_shtk_tssnmae_Arets_kngk As System.Nullable(Of Decimal)
    
    Private _Kejo_shtk_tssngo_Brets_kngk As System.Nullable(Of Decimal)
    
    Private _Kejo_shtk_snshtk_Erets_kngk As System.Nullable(Of Decimal)
    
    Private _Tnk_sgjot_tssnmae_Arets_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' A single BCD field, where the Chk_brjot run further down keeps separate B, C and D fields.
    ''' </summary>
    Private _Tnk_sgjot_tssngo_BCDrets_kngk As System.Nullable(Of Decimal)
    
    Private _Tnk_sgjot_snshtk_Erets_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Opens the Chk_brjot group, the only group in this run with separate B, C and D fields.
    ''' </summary>
    Private _Chk_brjot_tssnmae_Arets_kngk As System.Nullable(Of Decimal)
    
    Private _Chk_brjot_tssngo_Brets_kngk As System.Nullable(Of Decimal)
    
    Private _Chk_brjot_tssngo_Crets_kngk As System.Nullable(Of Decimal)
    
    Private _Chk_brjot_tssngo_Drets_kngk As System.Nullable(Of Decimal)
    
    Private _Chk_brjot_snshtk_Erets_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Opens the Chk_sgjot group, which has A, BCD and E fields like the Tnk_sgjot group above.
    ''' </summary>
    Private _Chk_sgjot_tssnmae_Arets_kngk As System.Nullable(Of Decimal)
    
    Private _Chk_sgjot_tssngo_BCDrets_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Despite the ichj segment in its name, this field belongs to the Chk_sgjot group and maps to
    ''' the chk_sgjot_ichj_snshtk_Erets_kngk column, not to an Ichj_ column.
    ''' </summary>
    Private _Chk_sgjot_ichj_snshtk_Erets_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' The Ichj group here has only A and BCD fields, with no E field of its own.
    ''' </summary>
    Private _Ichj_tssnmae_Arets_kngk As System.Nullable(Of Decimal)
    
    Private _Ichj_tssngo_BCDrets_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' The Tisk group of this run starts at C: there are no Tisk Arets or Brets fields.
    ''' </summary>
    Private _Tisk_tssngo_Crets_kngk As System.Nullable(Of Decimal)
    
    Private _Tisk_tssngo_Drets_kngk As System.Nullable(Of Decimal)
    
    Private _Tisk_snshtk_Erets_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' The last amount field. Like every other one, it starts as Nothing, not 0.
    ''' </summary>
    Private _Gk_snshtk_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Holds a Date, which is System.DateTime. The SQL datetime column keeps no DateTimeKind, so
    ''' whether a value was local or UTC is not recorded in the row.
    ''' </summary>
    Private _Sishksn_date As System.Nullable(Of Date)
    
    ''' <summary>
    ''' The last field of the record, mapped to a nullable NVarChar(40) column.
    ''' </summary>
    Private _Sishksnusr_mei As String
    
    ''' <summary>
    ''' LINQ to SQL needs a public parameterless constructor to build an instance for each row it
    ''' reads. All fields start at their defaults: 0 for the year, and Nothing for every string,
    ''' amount and date.
    ''' </summary>
    Public Sub New()
        ' Only the Object constructor runs here. The shared emptyChangingEventArgs is created once
        ' for the type, not once per instance, and no instance field has an initializer, so
        ' nothing else happens.
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Kaik_nend and Jgynusi_mei together form the composite primary key. The data context uses the
    ''' pair as the row's identity in its cache and in the WHERE clause of updates and deletes. Once
    ''' a row is attached, changing either key member is refused when changes are submitted. To
    ''' change a key, delete the row and insert a new one. Storage names the field, so rows loaded
    ''' from the database are written straight into _Kaik_nend and raise no change events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_nend", Storage:="_Kaik_nend", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property Kaik_nend() As Integer
        Get
            ' Reading a property only returns the field: no query runs and no event fires. This
            ' class declares no associations that could load other rows on access.
            Return Me._Kaik_nend
        End Get
        Set
            ' Integer cannot be Nothing, so a plain comparison is enough. A new instance starts at
            ' 0, and an insert made without setting this property stores 0 as part of the key.
            If ((Me._Kaik_nend = value)  _
                        = false) Then
                ' The order is: PropertyChanging, then the field write, then PropertyChanged.
                ' Every setter in this class follows it. Events are raised only when the new value
                ' differs from the current one. Setting a property to the value it already holds
                ' marks nothing as changed and produces no UPDATE.
                Me.SendPropertyChanging
                ' If a PropertyChanging handler throws, control never reaches this write. The
                ' field keeps its old value, and the exception leaves the setter.
                Me._Kaik_nend = value
                ' If a PropertyChanged handler throws, the field already holds the new value, and
                ' the change has already been reported through PropertyChanging.
                Me.SendPropertyChanged("Kaik_nend")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NOT NULL with CanBeNull false, and part of the key. A new instance holds Nothing here until
    ''' it is set, so the record cannot be inserted before this is assigned. The setter does not
    ''' enforce the 24-character limit; length is checked only by the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property Jgynusi_mei() As String
        Get
            ' After a load, this holds whatever text the database returned for the key column.
            Return Me._Jgynusi_mei
        End Get
        Set
            ' The Shared String.Equals accepts Nothing on either side and compares ordinally, so
            ' case matters. Changing only the letter case counts as a change and raises both
            ' events. Nothing and an empty string also count as different values.
            If (String.Equals(Me._Jgynusi_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Jgynusi_mei = value
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NChar is fixed width. A one-character value such as "5" is padded with a space by the
    ''' database and is read back as "5 ". Assigning "5" to a loaded record then counts as a change,
    ''' because String.Equals sees the strings as unequal.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_nend_wrk", Storage:="_Kaik_nend_wrk", DbType:="NChar(2) NOT NULL", CanBeNull:=false)>  _
    Public Property Kaik_nend_wrk() As String
        Get
            Return Me._Kaik_nend_wrk
        End Get
        Set
            ' When the loaded value is padded, assigning the unpadded form passes this test. Both
            ' events fire and the column joins the next UPDATE, even though the value stored after
            ' padding is the same.
            If (String.Equals(Me._Kaik_nend_wrk, value) = false) Then
                Me.SendPropertyChanging
                Me._Kaik_nend_wrk = value
                Me.SendPropertyChanged("Kaik_nend_wrk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NChar(2) but nullable: Nothing is stored as NULL, and any other value is padded to two
    ''' characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snkksh_mei", Storage:="_Snkksh_mei", DbType:="NChar(2)")>  _
    Public Property Snkksh_mei() As String
        Get
            ' After a load, a non-NULL value here is always two characters long, because of the
            ' fixed-width padding.
            Return Me._Snkksh_mei
        End Get
        Set
            ' Assigning an empty string stores two spaces. That differs from clearing the property
            ' with Nothing, which stores NULL.
            If (String.Equals(Me._Snkksh_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Snkksh_mei = value
                Me.SendPropertyChanged("Snkksh_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' TinyInt covers 0 to 255, the same range as Byte, so any value this property accepts fits the
    ''' column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jush_kbn", Storage:="_Jush_kbn", DbType:="TinyInt")>  _
    Public Property Jush_kbn() As System.Nullable(Of Byte)
        Get
            ' Returns Nothing for a NULL column, so Value must not be read without checking
            ' HasValue first.
            Return Me._Jush_kbn
        End Get
        Set
            ' The Nothing-to-Nothing case counts as equal, so clearing a value that is already
            ' empty raises no events.
            If (Me._Jush_kbn.Equals(value) = false) Then
                ' Changing from Nothing to 0 counts as a change, and the next UPDATE writes 0
                ' where the column held NULL.
                Me.SendPropertyChanging
                Me._Jush_kbn = value
                Me.SendPropertyChanged("Jush_kbn")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NVarChar(60) is the widest text column in this record.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jush_mei", Storage:="_Jush_mei", DbType:="NVarChar(60)")>  _
    Public Property Jush_mei() As String
        Get
            ' Returns whatever was last assigned or loaded, including text longer than the column
            ' allows that has not yet been submitted.
            Return Me._Jush_mei
        End Get
        Set
            ' For example, a 61-character string passes this comparison and is held in memory. The
            ' database refuses it only when changes are submitted.
            If (String.Equals(Me._Jush_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Jush_mei = value
                Me.SendPropertyChanged("Jush_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable NVarChar(30). No CanBeNull is given, so the default allows NULL and Nothing is
    ''' written as NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jush_kdn_mei", Storage:="_Jush_kdn_mei", DbType:="NVarChar(30)")>  _
    Public Property Jush_kdn_mei() As String
        Get
            Return Me._Jush_kdn_mei
        End Get
        Set
            If (String.Equals(Me._Jush_kdn_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Jush_kdn_mei = value
                Me.SendPropertyChanged("Jush_kdn_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NVarChar(24), the same width as the key column jgynusi_mei, though this class ties the two
    ''' columns together in no way.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shme_kana", Storage:="_Shme_kana", DbType:="NVarChar(24)")>  _
    Public Property Shme_kana() As String
        Get
            Return Me._Shme_kana
        End Get
        Set
            ' Assigning the same text with different letter case counts as a change here, because
            ' the comparison is ordinal.
            If (String.Equals(Me._Shme_kana, value) = false) Then
                Me.SendPropertyChanging
                Me._Shme_kana = value
                Me.SendPropertyChanged("Shme_kana")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NVarChar(12). A thirteen-character value, for example, is accepted by the setter and fails
    ''' only on submit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shme_mei", Storage:="_Shme_mei", DbType:="NVarChar(12)")>  _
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
    ''' NVarChar(2) is variable width, so unlike the NChar(2) columns above it, a one-character
    ''' value reads back without padding.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snkkaoir_mei", Storage:="_Snkkaoir_mei", DbType:="NVarChar(2)")>  _
    Public Property Snkkaoir_mei() As String
        Get
            Return Me._Snkkaoir_mei
        End Get
        Set
            ' Here a one-character value such as A reads back as A. Reassigning it after a reload
            ' therefore raises no events, unlike the NChar(2) columns above.
            If (String.Equals(Me._Snkkaoir_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Snkkaoir_mei = value
                Me.SendPropertyChanged("Snkkaoir_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NChar(8): shorter values are padded to eight characters with trailing spaces when stored.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="seir_no", Storage:="_Seir_no", DbType:="NChar(8)")>  _
    Public Property Seir_no() As String
        Get
            ' For example, a six-character value comes back with two trailing spaces, eight
            ' characters in all.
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
    ''' Money columns keep four decimal places. A Decimal with more places, such as 1234.56789, is
    ''' not kept as written and does not read back unchanged. Nothing here means a database NULL,
    ''' which is distinct from 0. In VB, arithmetic with Nothing gives Nothing: for example 100 +
    ''' Nothing is Nothing, not 100. Totals across these amounts must decide how to treat Nothing
    ''' first.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kejo_shtk_kngk", Storage:="_Kejo_shtk_kngk", DbType:="Money")>  _
    Public Property Kejo_shtk_kngk() As System.Nullable(Of Decimal)
        Get
            ' The Nullable passes through unchanged: a NULL column arrives as Nothing, never as 0.
            Return Me._Kejo_shtk_kngk
        End Get
        Set
            ' Nullable Equals treats Nothing and Nothing as equal, and Nothing as unequal to any
            ' value, including 0. Decimal equality compares the number, not the scale, so
            ' replacing 1.0 with 1.00 raises no events and issues no UPDATE.
            If (Me._Kejo_shtk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kejo_shtk_kngk = value
                Me.SendPropertyChanged("Kejo_shtk_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NChar(6) pads shorter values with spaces, so values read back can have trailing spaces the
    ''' caller did not write.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tnk_brjot_mei", Storage:="_Tnk_brjot_mei", DbType:="NChar(6)")>  _
    Public Property Tnk_brjot_mei() As String
        Get
            ' For example, AB is read back as AB followed by four spaces.
            Return Me._Tnk_brjot_mei
        End Get
        Set
            ' Assigning AB to a row that loaded the padded form counts as a change here and puts
            ' the column into the next UPDATE.
            If (String.Equals(Me._Tnk_brjot_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Tnk_brjot_mei = value
                Me.SendPropertyChanged("Tnk_brjot_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NVarChar(48) is the size used by every column ending in shtk_bsh_mei. The setter does not
    ''' check the length.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tnk_brjot_shtk_bsh_mei", Storage:="_Tnk_brjot_shtk_bsh_mei", DbType:="NVarChar(48)")>  _
    Public Property Tnk_brjot_shtk_bsh_mei() As String
        Get
            ' Returns the stored text without trimming. Variable-width columns add no padding, so
            ' it matches what was last stored.
            Return Me._Tnk_brjot_shtk_bsh_mei
        End Get
        Set
            If (String.Equals(Me._Tnk_brjot_shtk_bsh_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Tnk_brjot_shtk_bsh_mei = value
                Me.SendPropertyChanged("Tnk_brjot_shtk_bsh_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This DbType has no NOT NULL and the attribute gives no CanBeNull, so the column allows NULL
    ''' and the property accepts Nothing, as every Money property here does.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tnk_brjot_A_shny_kngk", Storage:="_Tnk_brjot_A_shny_kngk", DbType:="Money")>  _
    Public Property Tnk_brjot_A_shny_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tnk_brjot_A_shny_kngk
        End Get
        Set
            ' Nothing to 0 is a change under this test, so the next UPDATE writes 0 where the
            ' column held NULL.
            If (Me._Tnk_brjot_A_shny_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tnk_brjot_A_shny_kngk = value
                Me.SendPropertyChanged("Tnk_brjot_A_shny_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' SQL money tops out at 922,337,203,685,477.5807. A larger Decimal, which the type can hold,
    ''' is accepted here and refused only when changes are submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tnk_brjot_B_htsyokh_jdn_kngk", Storage:="_Tnk_brjot_B_htsyokh_jdn_kngk", DbType:="Money")>  _
    Public Property Tnk_brjot_B_htsyokh_jdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tnk_brjot_B_htsyokh_jdn_kngk
        End Get
        Set
            If (Me._Tnk_brjot_B_htsyokh_jdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tnk_brjot_B_htsyokh_jdn_kngk = value
                Me.SendPropertyChanged("Tnk_brjot_B_htsyokh_jdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The kdn half of the B pair. Setting the jdn half beside it does not change this value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tnk_brjot_B_htsyokh_kdn_kngk", Storage:="_Tnk_brjot_B_htsyokh_kdn_kngk", DbType:="Money")>  _
    Public Property Tnk_brjot_B_htsyokh_kdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tnk_brjot_B_htsyokh_kdn_kngk
        End Get
        Set
            If (Me._Tnk_brjot_B_htsyokh_kdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tnk_brjot_B_htsyokh_kdn_kngk = value
                Me.SendPropertyChanged("Tnk_brjot_B_htsyokh_kdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Column names keep the mixed case of the letter tag, as in tnk_brjot_C_sshk_jdn_kngk. Queries
    ''' written against this class use the property name, and the data context puts the Name into
    ''' the SQL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tnk_brjot_C_sshk_jdn_kngk", Storage:="_Tnk_brjot_C_sshk_jdn_kngk", DbType:="Money")>  _
    Public Property Tnk_brjot_C_sshk_jdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tnk_brjot_C_sshk_jdn_kngk
        End Get
        Set
            If (Me._Tnk_brjot_C_sshk_jdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tnk_brjot_C_sshk_jdn_kngk = value
                Me.SendPropertyChanged("Tnk_brjot_C_sshk_jdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Setting this from 100 to 200 and back to 100 raises both events twice. On submit, the data
    ''' context compares against the originals it copied, finds no difference here, and leaves the
    ''' column out of the UPDATE.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tnk_brjot_C_sshk_kdn_kngk", Storage:="_Tnk_brjot_C_sshk_kdn_kngk", DbType:="Money")>  _
    Public Property Tnk_brjot_C_sshk_kdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tnk_brjot_C_sshk_kdn_kngk
        End Get
        Set
            If (Me._Tnk_brjot_C_sshk_kdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tnk_brjot_C_sshk_kdn_kngk = value
                Me.SendPropertyChanged("Tnk_brjot_C_sshk_kdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The E amounts also come as a jdn/kdn pair; this is the jdn half.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tnk_brjot_E_snshtk_jdn_kngk", Storage:="_Tnk_brjot_E_snshtk_jdn_kngk", DbType:="Money")>  _
    Public Property Tnk_brjot_E_snshtk_jdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tnk_brjot_E_snshtk_jdn_kngk
        End Get
        Set
            If (Me._Tnk_brjot_E_snshtk_jdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tnk_brjot_E_snshtk_jdn_kngk = value
                Me.SendPropertyChanged("Tnk_brjot_E_snshtk_jdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' DbType describes the column for the mapping and for database creation. The setter never
    ''' reads it and checks no range itself.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tnk_brjot_E_snshtk_kdn_kngk", Storage:="_Tnk_brjot_E_snshtk_kdn_kngk", DbType:="Money")>  _
    Public Property Tnk_brjot_E_snshtk_kdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tnk_brjot_E_snshtk_kdn_kngk
        End Get
        Set
            If (Me._Tnk_brjot_E_snshtk_kdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tnk_brjot_E_snshtk_kdn_kngk = value
                Me.SendPropertyChanged("Tnk_brjot_E_snshtk_kdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' First of the Tnk_sgjot amounts, which mirror the Chk_sgjot amounts further down.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tnk_sgjot_sshk_jdn_kngk", Storage:="_Tnk_sgjot_sshk_jdn_kngk", DbType:="Money")>  _
    Public Property Tnk_sgjot_sshk_jdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tnk_sgjot_sshk_jdn_kngk
        End Get
        Set
            If (Me._Tnk_sgjot_sshk_jdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tnk_sgjot_sshk_jdn_kngk = value
                Me.SendPropertyChanged("Tnk_sgjot_sshk_jdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The kdn half of the sshk pair in the sgjot part. Like its jdn partner, it may be NULL on its
    ''' own.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tnk_sgjot_sshk_kdn_kngk", Storage:="_Tnk_sgjot_sshk_kdn_kngk", DbType:="Money")>  _
    Public Property Tnk_sgjot_sshk_kdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tnk_sgjot_sshk_kdn_kngk
        End Get
        Set
            If (Me._Tnk_sgjot_sshk_kdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tnk_sgjot_sshk_kdn_kngk = value
                Me.SendPropertyChanged("Tnk_sgjot_sshk_kdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The only Drets amount in the Tnk_ run and the only unpaired sgjot amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tnk_sgjot_tkbtkoj_Drets_kngk", Storage:="_Tnk_sgjot_tkbtkoj_Drets_kngk", DbType:="Money")>  _
    Public Property Tnk_sgjot_tkbtkoj_Drets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tnk_sgjot_tkbtkoj_Drets_kngk
        End Get
        Set
            If (Me._Tnk_sgjot_tkbtkoj_Drets_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tnk_sgjot_tkbtkoj_Drets_kngk = value
                Me.SendPropertyChanged("Tnk_sgjot_tkbtkoj_Drets_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The snshtk pair is the last pair of the Tnk_ run; this is its jdn half.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tnk_sgjot_snshtk_jdn_kngk", Storage:="_Tnk_sgjot_snshtk_jdn_kngk", DbType:="Money")>  _
    Public Property Tnk_sgjot_snshtk_jdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tnk_sgjot_snshtk_jdn_kngk
        End Get
        Set
            If (Me._Tnk_sgjot_snshtk_jdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tnk_sgjot_snshtk_jdn_kngk = value
                Me.SendPropertyChanged("Tnk_sgjot_snshtk_jdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The last Tnk_ amount. The Chk_ run begins right after it, in the same layout.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tnk_sgjot_snshtk_kdn_kngk", Storage:="_Tnk_sgjot_snshtk_kdn_kngk", DbType:="Money")>  _
    Public Property Tnk_sgjot_snshtk_kdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tnk_sgjot_snshtk_kdn_kngk
        End Get
        Set
            If (Me._Tnk_sgjot_snshtk_kdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tnk_sgjot_snshtk_kdn_kngk = value
                Me.SendPropertyChanged("Tnk_sgjot_snshtk_kdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The Chk_ properties from here through Chk_sgjot_snshtk_kdn_kngk have the same column types
    ''' and sizes as the Tnk_ properties above, in the same order.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_brjot_mei", Storage:="_Chk_brjot_mei", DbType:="NChar(6)")>  _
    Public Property Chk_brjot_mei() As String
        Get
            Return Me._Chk_brjot_mei
        End Get
        Set
            If (String.Equals(Me._Chk_brjot_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_brjot_mei = value
                Me.SendPropertyChanged("Chk_brjot_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NVarChar(48), like every shtk_bsh_mei column. A 49-character value is held in memory until
    ''' submission refuses it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_brjot_shtk_bsh_mei", Storage:="_Chk_brjot_shtk_bsh_mei", DbType:="NVarChar(48)")>  _
    Public Property Chk_brjot_shtk_bsh_mei() As String
        Get
            Return Me._Chk_brjot_shtk_bsh_mei
        End Get
        Set
            If (String.Equals(Me._Chk_brjot_shtk_bsh_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_brjot_shtk_bsh_mei = value
                Me.SendPropertyChanged("Chk_brjot_shtk_bsh_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Its Tnk_ counterpart is Tnk_brjot_A_shny_kngk. No code here copies or compares the two.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_brjot_A_shny_kngk", Storage:="_Chk_brjot_A_shny_kngk", DbType:="Money")>  _
    Public Property Chk_brjot_A_shny_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_brjot_A_shny_kngk
        End Get
        Set
            If (Me._Chk_brjot_A_shny_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_brjot_A_shny_kngk = value
                Me.SendPropertyChanged("Chk_brjot_A_shny_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The jdn half of the Chk_ B pair. A negative amount passes the setter unchanged, since
    ''' nothing here checks the sign.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_brjot_B_htsyokh_jdn_kngk", Storage:="_Chk_brjot_B_htsyokh_jdn_kngk", DbType:="Money")>  _
    Public Property Chk_brjot_B_htsyokh_jdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_brjot_B_htsyokh_jdn_kngk
        End Get
        Set
            If (Me._Chk_brjot_B_htsyokh_jdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_brjot_B_htsyokh_jdn_kngk = value
                Me.SendPropertyChanged("Chk_brjot_B_htsyokh_jdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The kdn half of the Chk_ B pair, stored independently of the jdn half.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_brjot_B_htsyokh_kdn_kngk", Storage:="_Chk_brjot_B_htsyokh_kdn_kngk", DbType:="Money")>  _
    Public Property Chk_brjot_B_htsyokh_kdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_brjot_B_htsyokh_kdn_kngk
        End Get
        Set
            If (Me._Chk_brjot_B_htsyokh_kdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_brjot_B_htsyokh_kdn_kngk = value
                Me.SendPropertyChanged("Chk_brjot_B_htsyokh_kdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The C pair of the Chk_ run, in the same jdn-then-kdn order as in the Tnk_ run.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_brjot_C_sshk_jdn_kngk", Storage:="_Chk_brjot_C_sshk_jdn_kngk", DbType:="Money")>  _
    Public Property Chk_brjot_C_sshk_jdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_brjot_C_sshk_jdn_kngk
        End Get
        Set
            If (Me._Chk_brjot_C_sshk_jdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_brjot_C_sshk_jdn_kngk = value
                Me.SendPropertyChanged("Chk_brjot_C_sshk_jdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Reading a NULL here with GetValueOrDefault gives 0, which cannot be told apart from a stored
    ''' 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_brjot_C_sshk_kdn_kngk", Storage:="_Chk_brjot_C_sshk_kdn_kngk", DbType:="Money")>  _
    Public Property Chk_brjot_C_sshk_kdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_brjot_C_sshk_kdn_kngk
        End Get
        Set
            If (Me._Chk_brjot_C_sshk_kdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_brjot_C_sshk_kdn_kngk = value
                Me.SendPropertyChanged("Chk_brjot_C_sshk_kdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The jdn half of the Chk_ E pair.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_brjot_E_snshtk_jdn_kngk", Storage:="_Chk_brjot_E_snshtk_jdn_kngk", DbType:="Money")>  _
    Public Property Chk_brjot_E_snshtk_jdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_brjot_E_snshtk_jdn_kngk
        End Get
        Set
            If (Me._Chk_brjot_E_snshtk_jdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_brjot_E_snshtk_jdn_kngk = value
                Me.SendPropertyChanged("Chk_brjot_E_snshtk_jdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The kdn half of the Chk_ E pair, and the last brjot amount of the Chk_ run.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_brjot_E_snshtk_kdn_kngk", Storage:="_Chk_brjot_E_snshtk_kdn_kngk", DbType:="Money")>  _
    Public Property Chk_brjot_E_snshtk_kdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_brjot_E_snshtk_kdn_kngk
        End Get
        Set
            If (Me._Chk_brjot_E_snshtk_kdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_brjot_E_snshtk_kdn_kngk = value
                Me.SendPropertyChanged("Chk_brjot_E_snshtk_kdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' First Chk_sgjot amount. It mirrors Tnk_sgjot_sshk_jdn_kngk.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_sgjot_sshk_jdn_kngk", Storage:="_Chk_sgjot_sshk_jdn_kngk", DbType:="Money")>  _
    Public Property Chk_sgjot_sshk_jdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_sgjot_sshk_jdn_kngk
        End Get
        Set
            If (Me._Chk_sgjot_sshk_jdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_sgjot_sshk_jdn_kngk = value
                Me.SendPropertyChanged("Chk_sgjot_sshk_jdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The kdn half of the sshk pair in the Chk_ sgjot part.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_sgjot_sshk_kdn_kngk", Storage:="_Chk_sgjot_sshk_kdn_kngk", DbType:="Money")>  _
    Public Property Chk_sgjot_sshk_kdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_sgjot_sshk_kdn_kngk
        End Get
        Set
            If (Me._Chk_sgjot_sshk_kdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_sgjot_sshk_kdn_kngk = value
                Me.SendPropertyChanged("Chk_sgjot_sshk_kdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The only unpaired amount in the Chk_ sgjot part, matching Tnk_sgjot_tkbtkoj_Drets_kngk.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_sgjot_tkbtkoj_Drets_kngk", Storage:="_Chk_sgjot_tkbtkoj_Drets_kngk", DbType:="Money")>  _
    Public Property Chk_sgjot_tkbtkoj_Drets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_sgjot_tkbtkoj_Drets_kngk
        End Get
        Set
            If (Me._Chk_sgjot_tkbtkoj_Drets_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_sgjot_tkbtkoj_Drets_kngk = value
                Me.SendPropertyChanged("Chk_sgjot_tkbtkoj_Drets_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The snshtk pair closes the Chk_ run; this is its jdn half.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_sgjot_snshtk_jdn_kngk", Storage:="_Chk_sgjot_snshtk_jdn_kngk", DbType:="Money")>  _
    Public Property Chk_sgjot_snshtk_jdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_sgjot_snshtk_jdn_kngk
        End Get
        Set
            If (Me._Chk_sgjot_snshtk_jdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_sgjot_snshtk_jdn_kngk = value
                Me.SendPropertyChanged("Chk_sgjot_snshtk_jdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The last Chk_ amount of the fourteen-field run.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_sgjot_snshtk_kdn_kngk", Storage:="_Chk_sgjot_snshtk_kdn_kngk", DbType:="Money")>  _
    Public Property Chk_sgjot_snshtk_kdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_sgjot_snshtk_kdn_kngk
        End Get
        Set
            If (Me._Chk_sgjot_snshtk_kdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_sgjot_snshtk_kdn_kngk = value
                Me.SendPropertyChanged("Chk_sgjot_snshtk_kdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The name ends in snshts rather than snshtk. The property, field and column all use this same
    ''' spelling, so they stay consistent with one another.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ichj_sshk_snshts_kngk", Storage:="_Ichj_sshk_snshts_kngk", DbType:="Money")>  _
    Public Property Ichj_sshk_snshts_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ichj_sshk_snshts_kngk
        End Get
        Set
            If (Me._Ichj_sshk_snshts_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ichj_sshk_snshts_kngk = value
                Me.SendPropertyChanged("Ichj_sshk_snshts_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A single amount with no jdn/kdn split.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ichj_tkbt_koj_kngk", Storage:="_Ichj_tkbt_koj_kngk", DbType:="Money")>  _
    Public Property Ichj_tkbt_koj_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ichj_tkbt_koj_kngk
        End Get
        Set
            If (Me._Ichj_tkbt_koj_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ichj_tkbt_koj_kngk = value
                Me.SendPropertyChanged("Ichj_tkbt_koj_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The Ichj snshtk amounts form one jdn/kdn pair; this is the jdn half.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ichj_snshtk_jdn_kngk", Storage:="_Ichj_snshtk_jdn_kngk", DbType:="Money")>  _
    Public Property Ichj_snshtk_jdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ichj_snshtk_jdn_kngk
        End Get
        Set
            If (Me._Ichj_snshtk_jdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ichj_snshtk_jdn_kngk = value
                Me.SendPropertyChanged("Ichj_snshtk_jdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The kdn half, the last of the four Ichj_ amounts.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ichj_snshtk_kdn_kngk", Storage:="_Ichj_snshtk_kdn_kngk", DbType:="Money")>  _
    Public Property Ichj_snshtk_kdn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ichj_snshtk_kdn_kngk
        End Get
        Set
            If (Me._Ichj_snshtk_kdn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ichj_snshtk_kdn_kngk = value
                Me.SendPropertyChanged("Ichj_snshtk_kdn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The first of three NVarChar(48) text columns in the Tisk run, one before each set of A, B
    ''' and C amounts.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tisk_ipn_shtk_bsh_mei", Storage:="_Tisk_ipn_shtk_bsh_mei", DbType:="NVarChar(48)")>  _
    Public Property Tisk_ipn_shtk_bsh_mei() As String
        Get
            Return Me._Tisk_ipn_shtk_bsh_mei
        End Get
        Set
            If (String.Equals(Me._Tisk_ipn_shtk_bsh_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Tisk_ipn_shtk_bsh_mei = value
                Me.SendPropertyChanged("Tisk_ipn_shtk_bsh_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The A amount of the ipn set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tisk_ipn_A_shny_kngk", Storage:="_Tisk_ipn_A_shny_kngk", DbType:="Money")>  _
    Public Property Tisk_ipn_A_shny_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tisk_ipn_A_shny_kngk
        End Get
        Set
            If (Me._Tisk_ipn_A_shny_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tisk_ipn_A_shny_kngk = value
                Me.SendPropertyChanged("Tisk_ipn_A_shny_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The B amount of the ipn set. It is a single column, not split into jdn and kdn.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tisk_ipn_B_htsyokh_kngk", Storage:="_Tisk_ipn_B_htsyokh_kngk", DbType:="Money")>  _
    Public Property Tisk_ipn_B_htsyokh_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tisk_ipn_B_htsyokh_kngk
        End Get
        Set
            If (Me._Tisk_ipn_B_htsyokh_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tisk_ipn_B_htsyokh_kngk = value
                Me.SendPropertyChanged("Tisk_ipn_B_htsyokh_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The C amount of the ipn set; the tnk set follows.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tisk_ipn_C_sshk_kngk", Storage:="_Tisk_ipn_C_sshk_kngk", DbType:="Money")>  _
    Public Property Tisk_ipn_C_sshk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tisk_ipn_C_sshk_kngk
        End Get
        Set
            If (Me._Tisk_ipn_C_sshk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tisk_ipn_C_sshk_kngk = value
                Me.SendPropertyChanged("Tisk_ipn_C_sshk_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The text column of the tnk set, the same width as its ipn and tkt siblings.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tisk_tnk_shtk_bsh_mei", Storage:="_Tisk_tnk_shtk_bsh_mei", DbType:="NVarChar(48)")>  _
    Public Property Tisk_tnk_shtk_bsh_mei() As String
        Get
            Return Me._Tisk_tnk_shtk_bsh_mei
        End Get
        Set
            If (String.Equals(Me._Tisk_tnk_shtk_bsh_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Tisk_tnk_shtk_bsh_mei = value
                Me.SendPropertyChanged("Tisk_tnk_shtk_bsh_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The A amount of the tnk set. Like every amount, it is written as NULL when left Nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tisk_tnk_A_shny_kngk", Storage:="_Tisk_tnk_A_shny_kngk", DbType:="Money")>  _
    Public Property Tisk_tnk_A_shny_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tisk_tnk_A_shny_kngk
        End Get
        Set
            If (Me._Tisk_tnk_A_shny_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tisk_tnk_A_shny_kngk = value
                Me.SendPropertyChanged("Tisk_tnk_A_shny_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The B amount of the tnk set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tisk_tnk_B_htsyokh_kngk", Storage:="_Tisk_tnk_B_htsyokh_kngk", DbType:="Money")>  _
    Public Property Tisk_tnk_B_htsyokh_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tisk_tnk_B_htsyokh_kngk
        End Get
        Set
            If (Me._Tisk_tnk_B_htsyokh_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tisk_tnk_B_htsyokh_kngk = value
                Me.SendPropertyChanged("Tisk_tnk_B_htsyokh_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The C amount of the tnk set; the tkt set follows.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tisk_tnk_C_sshk_kngk", Storage:="_Tisk_tnk_C_sshk_kngk", DbType:="Money")>  _
    Public Property Tisk_tnk_C_sshk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tisk_tnk_C_sshk_kngk
        End Get
        Set
            If (Me._Tisk_tnk_C_sshk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tisk_tnk_C_sshk_kngk = value
                Me.SendPropertyChanged("Tisk_tnk_C_sshk_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The text column of the tkt set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tisk_tkt_shtk_bsh_mei", Storage:="_Tisk_tkt_shtk_bsh_mei", DbType:="NVarChar(48)")>  _
    Public Property Tisk_tkt_shtk_bsh_mei() As String
        Get
            Return Me._Tisk_tkt_shtk_bsh_mei
        End Get
        Set
            If (String.Equals(Me._Tisk_tkt_shtk_bsh_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Tisk_tkt_shtk_bsh_mei = value
                Me.SendPropertyChanged("Tisk_tkt_shtk_bsh_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The A amount of the tkt set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tisk_tkt_A_shny_kngk", Storage:="_Tisk_tkt_A_shny_kngk", DbType:="Money")>  _
    Public Property Tisk_tkt_A_shny_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tisk_tkt_A_shny_kngk
        End Get
        Set
            If (Me._Tisk_tkt_A_shny_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tisk_tkt_A_shny_kngk = value
                Me.SendPropertyChanged("Tisk_tkt_A_shny_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The B amount of the tkt set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tisk_tkt_B_htsyokh_kngk", Storage:="_Tisk_tkt_B_htsyokh_kngk", DbType:="Money")>  _
    Public Property Tisk_tkt_B_htsyokh_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tisk_tkt_B_htsyokh_kngk
        End Get
        Set
            If (Me._Tisk_tkt_B_htsyokh_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tisk_tkt_B_htsyokh_kngk = value
                Me.SendPropertyChanged("Tisk_tkt_B_htsyokh_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The C amount of the tkt set, the last of the three sets.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tisk_tkt_C_sshk_kngk", Storage:="_Tisk_tkt_C_sshk_kngk", DbType:="Money")>  _
    Public Property Tisk_tkt_C_sshk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tisk_tkt_C_sshk_kngk
        End Get
        Set
            If (Me._Tisk_tkt_C_sshk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tisk_tkt_C_sshk_kngk = value
                Me.SendPropertyChanged("Tisk_tkt_C_sshk_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Stands after all three Tisk sets and has no per-set counterpart.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tisk_E_snshtk_kngk", Storage:="_Tisk_E_snshtk_kngk", DbType:="Money")>  _
    Public Property Tisk_E_snshtk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tisk_E_snshtk_kngk
        End Get
        Set
            If (Me._Tisk_E_snshtk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tisk_E_snshtk_kngk = value
                Me.SendPropertyChanged("Tisk_E_snshtk_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The mkoki variant of the Kbsk_jot Arets amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kbsk_jot_mkoki_Arets_kngk", Storage:="_Kbsk_jot_mkoki_Arets_kngk", DbType:="Money")>  _
    Public Property Kbsk_jot_mkoki_Arets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kbsk_jot_mkoki_Arets_kngk
        End Get
        Set
            If (Me._Kbsk_jot_mkoki_Arets_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kbsk_jot_mkoki_Arets_kngk = value
                Me.SendPropertyChanged("Kbsk_jot_mkoki_Arets_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The jojo variant of the Kbsk_jot Arets amount. It is set independently of the mkoki one.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kbsk_jot_jojo_Arets_kngk", Storage:="_Kbsk_jot_jojo_Arets_kngk", DbType:="Money")>  _
    Public Property Kbsk_jot_jojo_Arets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kbsk_jot_jojo_Arets_kngk
        End Get
        Set
            If (Me._Kbsk_jot_jojo_Arets_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kbsk_jot_jojo_Arets_kngk = value
                Me.SendPropertyChanged("Kbsk_jot_jojo_Arets_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The mkoki variant of the Kbsk_jot snshtk_Erets amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kbsk_jot_mkoki_snshtk_Erets_kngk", Storage:="_Kbsk_jot_mkoki_snshtk_Erets_kngk", DbType:="Money")>  _
    Public Property Kbsk_jot_mkoki_snshtk_Erets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kbsk_jot_mkoki_snshtk_Erets_kngk
        End Get
        Set
            If (Me._Kbsk_jot_mkoki_snshtk_Erets_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kbsk_jot_mkoki_snshtk_Erets_kngk = value
                Me.SendPropertyChanged("Kbsk_jot_mkoki_snshtk_Erets_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The jojo variant of the Kbsk_jot snshtk_Erets amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kbsk_jot_jojo_snshtk_Erets_kngk", Storage:="_Kbsk_jot_jojo_snshtk_Erets_kngk", DbType:="Money")>  _
    Public Property Kbsk_jot_jojo_snshtk_Erets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kbsk_jot_jojo_snshtk_Erets_kngk
        End Get
        Set
            If (Me._Kbsk_jot_jojo_snshtk_Erets_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kbsk_jot_jojo_snshtk_Erets_kngk = value
                Me.SendPropertyChanged("Kbsk_jot_jojo_snshtk_Erets_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NChar(6), like the other columns ending in _mei that use NChar(6), so the same
    ''' trailing-space padding applies.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jojo_kbsk_hito_mei", Storage:="_Jojo_kbsk_hito_mei", DbType:="NChar(6)")>  _
    Public Property Jojo_kbsk_hito_mei() As String
        Get
            Return Me._Jojo_kbsk_hito_mei
        End Get
        Set
            ' A value loaded from this NChar(6) column has trailing spaces, so assigning its
            ' trimmed form counts as a change.
            If (String.Equals(Me._Jojo_kbsk_hito_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Jojo_kbsk_hito_mei = value
                Me.SendPropertyChanged("Jojo_kbsk_hito_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The second text column of the Jojo_kbsk_hito run. It is variable width, so it is not padded.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jojo_kbsk_hito_shtk_bsh_mei", Storage:="_Jojo_kbsk_hito_shtk_bsh_mei", DbType:="NVarChar(48)")>  _
    Public Property Jojo_kbsk_hito_shtk_bsh_mei() As String
        Get
            Return Me._Jojo_kbsk_hito_shtk_bsh_mei
        End Get
        Set
            If (String.Equals(Me._Jojo_kbsk_hito_shtk_bsh_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Jojo_kbsk_hito_shtk_bsh_mei = value
                Me.SendPropertyChanged("Jojo_kbsk_hito_shtk_bsh_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The A amount of the Jojo_kbsk_hito run.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jojo_kbsk_hito_A_shny_kngk", Storage:="_Jojo_kbsk_hito_A_shny_kngk", DbType:="Money")>  _
    Public Property Jojo_kbsk_hito_A_shny_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Jojo_kbsk_hito_A_shny_kngk
        End Get
        Set
            If (Me._Jojo_kbsk_hito_A_shny_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jojo_kbsk_hito_A_shny_kngk = value
                Me.SendPropertyChanged("Jojo_kbsk_hito_A_shny_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The B amount of the Jojo_kbsk_hito run, a single column with no jdn/kdn split.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jojo_kbsk_hito_B_htsyokh_kngk", Storage:="_Jojo_kbsk_hito_B_htsyokh_kngk", DbType:="Money")>  _
    Public Property Jojo_kbsk_hito_B_htsyokh_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Jojo_kbsk_hito_B_htsyokh_kngk
        End Get
        Set
            If (Me._Jojo_kbsk_hito_B_htsyokh_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jojo_kbsk_hito_B_htsyokh_kngk = value
                Me.SendPropertyChanged("Jojo_kbsk_hito_B_htsyokh_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The C amount of the Jojo_kbsk_hito run.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jojo_kbsk_hito_C_sshk_kngk", Storage:="_Jojo_kbsk_hito_C_sshk_kngk", DbType:="Money")>  _
    Public Property Jojo_kbsk_hito_C_sshk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Jojo_kbsk_hito_C_sshk_kngk
        End Get
        Set
            If (Me._Jojo_kbsk_hito_C_sshk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jojo_kbsk_hito_C_sshk_kngk = value
                Me.SendPropertyChanged("Jojo_kbsk_hito_C_sshk_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The E amount, the last of the Jojo_kbsk_hito run.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jojo_kbsk_hito_E_snshtk_kngk", Storage:="_Jojo_kbsk_hito_E_snshtk_kngk", DbType:="Money")>  _
    Public Property Jojo_kbsk_hito_E_snshtk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Jojo_kbsk_hito_E_snshtk_kngk
        End Get
        Set
            If (Me._Jojo_kbsk_hito_E_snshtk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jojo_kbsk_hito_E_snshtk_kngk = value
                Me.SendPropertyChanged("Jojo_kbsk_hito_E_snshtk_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The Skmn_trhk A amount. It has no B, C or D siblings.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="skmn_trhk_A_shny_kngk", Storage:="_Skmn_trhk_A_shny_kngk", DbType:="Money")>  _
    Public Property Skmn_trhk_A_shny_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Skmn_trhk_A_shny_kngk
        End Get
        Set
            If (Me._Skmn_trhk_A_shny_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Skmn_trhk_A_shny_kngk = value
                Me.SendPropertyChanged("Skmn_trhk_A_shny_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The Skmn_trhk E amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="skmn_trhk_E_snshtk_kngk", Storage:="_Skmn_trhk_E_snshtk_kngk", DbType:="Money")>  _
    Public Property Skmn_trhk_E_snshtk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Skmn_trhk_E_snshtk_kngk
        End Get
        Set
            If (Me._Skmn_trhk_E_snshtk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Skmn_trhk_E_snshtk_kngk = value
                Me.SendPropertyChanged("Skmn_trhk_E_snshtk_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A standalone amount with no matching text field or pair.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="bnr_kzi_jot_shtk_tkbts_koj_kngk", Storage:="_Bnr_kzi_jot_shtk_tkbts_koj_kngk", DbType:="Money")>  _
    Public Property Bnr_kzi_jot_shtk_tkbts_koj_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Bnr_kzi_jot_shtk_tkbts_koj_kngk
        End Get
        Set
            If (Me._Bnr_kzi_jot_shtk_tkbts_koj_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Bnr_kzi_jot_shtk_tkbts_koj_kngk = value
                Me.SendPropertyChanged("Bnr_kzi_jot_shtk_tkbts_koj_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Another standalone amount. The text column Tkri_tkyo_jobn_mei follows it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jojo_kbsk_jot_shtk_gnsn_kngk", Storage:="_Jojo_kbsk_jot_shtk_gnsn_kngk", DbType:="Money")>  _
    Public Property Jojo_kbsk_jot_shtk_gnsn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Jojo_kbsk_jot_shtk_gnsn_kngk
        End Get
        Set
            If (Me._Jojo_kbsk_jot_shtk_gnsn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jojo_kbsk_jot_shtk_gnsn_kngk = value
                Me.SendPropertyChanged("Jojo_kbsk_jot_shtk_gnsn_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NVarChar(10) is the shortest variable-width text column besides the two-character one.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tkri_tkyo_jobn_mei", Storage:="_Tkri_tkyo_jobn_mei", DbType:="NVarChar(10)")>  _
    Public Property Tkri_tkyo_jobn_mei() As String
        Get
            ' Returns the stored text unpadded. Ten characters is the most the column can hold.
            Return Me._Tkri_tkyo_jobn_mei
        End Get
        Set
            ' An eleven-character value passes this comparison and fails only when submitted.
            If (String.Equals(Me._Tkri_tkyo_jobn_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Tkri_tkyo_jobn_mei = value
                Me.SendPropertyChanged("Tkri_tkyo_jobn_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' From here to Gk_snshtk_kngk, every column is a nullable Money amount with the same setter
    ''' pattern. The values are stored as given; nothing in this class computes one amount from
    ''' another or checks that they add up.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kejo_shtk_tssnmae_Arets_kngk", Storage:="_Kejo_shtk_tssnmae_Arets_kngk", DbType:="Money")>  _
    Public Property Kejo_shtk_tssnmae_Arets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kejo_shtk_tssnmae_Arets_kngk
        End Get
        Set
            If (Me._Kejo_shtk_tssnmae_Arets_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kejo_shtk_tssnmae_Arets_kngk = value
                Me.SendPropertyChanged("Kejo_shtk_tssnmae_Arets_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The B-tagged amount of the Kejo_shtk group. This group has no separate C or D amount.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kejo_shtk_tssngo_Brets_kngk", Storage:="_Kejo_shtk_tssngo_Brets_kngk", DbType:="Money")>  _
    Public Property Kejo_shtk_tssngo_Brets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kejo_shtk_tssngo_Brets_kngk
        End Get
        Set
            If (Me._Kejo_shtk_tssngo_Brets_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kejo_shtk_tssngo_Brets_kngk = value
                Me.SendPropertyChanged("Kejo_shtk_tssngo_Brets_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The E-tagged amount, the last of the Kejo_shtk group.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kejo_shtk_snshtk_Erets_kngk", Storage:="_Kejo_shtk_snshtk_Erets_kngk", DbType:="Money")>  _
    Public Property Kejo_shtk_snshtk_Erets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kejo_shtk_snshtk_Erets_kngk
        End Get
        Set
            If (Me._Kejo_shtk_snshtk_Erets_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kejo_shtk_snshtk_Erets_kngk = value
                Me.SendPropertyChanged("Kejo_shtk_snshtk_Erets_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The Tnk_sgjot group in this run holds A, BCD and E amounts.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tnk_sgjot_tssnmae_Arets_kngk", Storage:="_Tnk_sgjot_tssnmae_Arets_kngk", DbType:="Money")>  _
    Public Property Tnk_sgjot_tssnmae_Arets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tnk_sgjot_tssnmae_Arets_kngk
        End Get
        Set
            If (Me._Tnk_sgjot_tssnmae_Arets_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tnk_sgjot_tssnmae_Arets_kngk = value
                Me.SendPropertyChanged("Tnk_sgjot_tssnmae_Arets_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A single BCD amount, where Chk_brjot below has three.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tnk_sgjot_tssngo_BCDrets_kngk", Storage:="_Tnk_sgjot_tssngo_BCDrets_kngk", DbType:="Money")>  _
    Public Property Tnk_sgjot_tssngo_BCDrets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tnk_sgjot_tssngo_BCDrets_kngk
        End Get
        Set
            If (Me._Tnk_sgjot_tssngo_BCDrets_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tnk_sgjot_tssngo_BCDrets_kngk = value
                Me.SendPropertyChanged("Tnk_sgjot_tssngo_BCDrets_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The E amount closing the Tnk_sgjot group.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tnk_sgjot_snshtk_Erets_kngk", Storage:="_Tnk_sgjot_snshtk_Erets_kngk", DbType:="Money")>  _
    Public Property Tnk_sgjot_snshtk_Erets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tnk_sgjot_snshtk_Erets_kngk
        End Get
        Set
            If (Me._Tnk_sgjot_snshtk_Erets_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tnk_sgjot_snshtk_Erets_kngk = value
                Me.SendPropertyChanged("Tnk_sgjot_snshtk_Erets_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The Chk_brjot block has separate B, C and D columns. The Tnk_sgjot, Chk_sgjot and Ichj
    ''' blocks each store a single BCD column instead, so their columns do not line up one for one.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_brjot_tssnmae_Arets_kngk", Storage:="_Chk_brjot_tssnmae_Arets_kngk", DbType:="Money")>  _
    Public Property Chk_brjot_tssnmae_Arets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_brjot_tssnmae_Arets_kngk
        End Get
        Set
            If (Me._Chk_brjot_tssnmae_Arets_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_brjot_tssnmae_Arets_kngk = value
                Me.SendPropertyChanged("Chk_brjot_tssnmae_Arets_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The B amount of Chk_brjot, the first of its three separate tssngo amounts.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_brjot_tssngo_Brets_kngk", Storage:="_Chk_brjot_tssngo_Brets_kngk", DbType:="Money")>  _
    Public Property Chk_brjot_tssngo_Brets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_brjot_tssngo_Brets_kngk
        End Get
        Set
            If (Me._Chk_brjot_tssngo_Brets_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_brjot_tssngo_Brets_kngk = value
                Me.SendPropertyChanged("Chk_brjot_tssngo_Brets_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The C amount of Chk_brjot.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_brjot_tssngo_Crets_kngk", Storage:="_Chk_brjot_tssngo_Crets_kngk", DbType:="Money")>  _
    Public Property Chk_brjot_tssngo_Crets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_brjot_tssngo_Crets_kngk
        End Get
        Set
            If (Me._Chk_brjot_tssngo_Crets_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_brjot_tssngo_Crets_kngk = value
                Me.SendPropertyChanged("Chk_brjot_tssngo_Crets_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The D amount of Chk_brjot. None of B, C or D is derived from the others here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_brjot_tssngo_Drets_kngk", Storage:="_Chk_brjot_tssngo_Drets_kngk", DbType:="Money")>  _
    Public Property Chk_brjot_tssngo_Drets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_brjot_tssngo_Drets_kngk
        End Get
        Set
            If (Me._Chk_brjot_tssngo_Drets_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_brjot_tssngo_Drets_kngk = value
                Me.SendPropertyChanged("Chk_brjot_tssngo_Drets_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The E amount closing the Chk_brjot group.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_brjot_snshtk_Erets_kngk", Storage:="_Chk_brjot_snshtk_Erets_kngk", DbType:="Money")>  _
    Public Property Chk_brjot_snshtk_Erets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_brjot_snshtk_Erets_kngk
        End Get
        Set
            If (Me._Chk_brjot_snshtk_Erets_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_brjot_snshtk_Erets_kngk = value
                Me.SendPropertyChanged("Chk_brjot_snshtk_Erets_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The A amount of the Chk_sgjot group.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_sgjot_tssnmae_Arets_kngk", Storage:="_Chk_sgjot_tssnmae_Arets_kngk", DbType:="Money")>  _
    Public Property Chk_sgjot_tssnmae_Arets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_sgjot_tssnmae_Arets_kngk
        End Get
        Set
            If (Me._Chk_sgjot_tssnmae_Arets_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_sgjot_tssnmae_Arets_kngk = value
                Me.SendPropertyChanged("Chk_sgjot_tssnmae_Arets_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The BCD amount of the Chk_sgjot group, matching the Tnk_sgjot layout.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_sgjot_tssngo_BCDrets_kngk", Storage:="_Chk_sgjot_tssngo_BCDrets_kngk", DbType:="Money")>  _
    Public Property Chk_sgjot_tssngo_BCDrets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_sgjot_tssngo_BCDrets_kngk
        End Get
        Set
            If (Me._Chk_sgjot_tssngo_BCDrets_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_sgjot_tssngo_BCDrets_kngk = value
                Me.SendPropertyChanged("Chk_sgjot_tssngo_BCDrets_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The E amount of the Chk_sgjot group, named with an extra ichj segment.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chk_sgjot_ichj_snshtk_Erets_kngk", Storage:="_Chk_sgjot_ichj_snshtk_Erets_kngk", DbType:="Money")>  _
    Public Property Chk_sgjot_ichj_snshtk_Erets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chk_sgjot_ichj_snshtk_Erets_kngk
        End Get
        Set
            If (Me._Chk_sgjot_ichj_snshtk_Erets_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chk_sgjot_ichj_snshtk_Erets_kngk = value
                Me.SendPropertyChanged("Chk_sgjot_ichj_snshtk_Erets_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The A amount of the Ichj group in this run.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ichj_tssnmae_Arets_kngk", Storage:="_Ichj_tssnmae_Arets_kngk", DbType:="Money")>  _
    Public Property Ichj_tssnmae_Arets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ichj_tssnmae_Arets_kngk
        End Get
        Set
            If (Me._Ichj_tssnmae_Arets_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ichj_tssnmae_Arets_kngk = value
                Me.SendPropertyChanged("Ichj_tssnmae_Arets_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The BCD amount of the Ichj group. This group has no E field of its own.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ichj_tssngo_BCDrets_kngk", Storage:="_Ichj_tssngo_BCDrets_kngk", DbType:="Money")>  _
    Public Property Ichj_tssngo_BCDrets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ichj_tssngo_BCDrets_kngk
        End Get
        Set
            If (Me._Ichj_tssngo_BCDrets_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ichj_tssngo_BCDrets_kngk = value
                Me.SendPropertyChanged("Ichj_tssngo_BCDrets_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The Tisk block has C, D and E columns here but no A or B counterpart in this group.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tisk_tssngo_Crets_kngk", Storage:="_Tisk_tssngo_Crets_kngk", DbType:="Money")>  _
    Public Property Tisk_tssngo_Crets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tisk_tssngo_Crets_kngk
        End Get
        Set
            If (Me._Tisk_tssngo_Crets_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tisk_tssngo_Crets_kngk = value
                Me.SendPropertyChanged("Tisk_tssngo_Crets_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The D amount of the Tisk group.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tisk_tssngo_Drets_kngk", Storage:="_Tisk_tssngo_Drets_kngk", DbType:="Money")>  _
    Public Property Tisk_tssngo_Drets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tisk_tssngo_Drets_kngk
        End Get
        Set
            If (Me._Tisk_tssngo_Drets_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tisk_tssngo_Drets_kngk = value
                Me.SendPropertyChanged("Tisk_tssngo_Drets_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The E amount closing the Tisk group. Gk_snshtk_kngk follows it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tisk_snshtk_Erets_kngk", Storage:="_Tisk_snshtk_Erets_kngk", DbType:="Money")>  _
    Public Property Tisk_snshtk_Erets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tisk_snshtk_Erets_kngk
        End Get
        Set
            If (Me._Tisk_snshtk_Erets_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tisk_snshtk_Erets_kngk = value
                Me.SendPropertyChanged("Tisk_snshtk_Erets_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Gk_snshtk_kngk has no group prefix. Nothing in this class keeps it in step with the other
    ''' amounts.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_snshtk_kngk", Storage:="_Gk_snshtk_kngk", DbType:="Money")>  _
    Public Property Gk_snshtk_kngk() As System.Nullable(Of Decimal)
        Get
            ' Returns the stored total as assigned. It is never recomputed when read.
            Return Me._Gk_snshtk_kngk
        End Get
        Set
            If (Me._Gk_snshtk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gk_snshtk_kngk = value
                Me.SendPropertyChanged("Gk_snshtk_kngk")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This is the only column marked UpdateCheck.Never. Every other column keeps the default
    ''' optimistic check, and no column is a version column. So an UPDATE built by the data context
    ''' compares the loaded value of every other column against the row, and it fails with a change
    ''' conflict if anyone changed any of them in between. A change to this date column alone never
    ''' causes that conflict. It is also left out of the comparison, so the rounding of the SQL
    ''' datetime type cannot cause a conflict either.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property Sishksn_date() As System.Nullable(Of Date)
        Get
            ' After a load, the returned Date has Kind Unspecified, whatever Kind was assigned
            ' before it was stored.
            Return Me._Sishksn_date
        End Get
        Set
            ' SQL datetime holds about 1/300 of a second. A Date with finer ticks is rounded when
            ' stored, so a value read back can differ from the one assigned. Values below the SQL
            ' datetime lower bound, including Date.MinValue, cannot be stored.
            If (Me._Sishksn_date.Equals(value) = false) Then
                ' Date equality compares ticks only. A local and a UTC value with the same ticks
                ' therefore count as equal and raise no events.
                Me.SendPropertyChanging
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike the date column beside it, this column keeps the default optimistic check. If another
    ''' session stores a different name here after this row was loaded, updating this row conflicts.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>  _
    Public Property Sishksnusr_mei() As String
        Get
            ' Returns the name as stored. A 41-character value is accepted by the setter and
            ' refused only when submitted.
            Return Me._Sishksnusr_mei
        End Get
        Set
            ' Reassigning the same name that was loaded raises nothing, so the column is not
            ' marked as changed.
            If (String.Equals(Me._Sishksnusr_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Raised by SendPropertyChanging with an empty property name, once per changing set, before
    ''' the field is written.
    ''' </summary>
    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    ''' <summary>
    ''' Raised by SendPropertyChanged with the exact property name, once per changing set, after the
    ''' field holds the new value.
    ''' </summary>
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' This must run before the field is written. On the first PropertyChanging from a tracked
    ''' entity, the data context copies the current values as the originals. It later uses those
    ''' originals both to decide which columns to UPDATE and for the concurrency WHERE clause. If
    ''' this ran after the write, the new value would be copied as the original: the change would be
    ''' missed or the conflict check would compare the wrong value. An override must keep that
    ''' timing and must still raise the event.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the delegate field VB declares behind the PropertyChanging
        ' event. Nothing means no one is listening, and then no event is raised. A row not
        ' attached to a data context and not bound to a screen raises nothing.
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            ' Handlers run synchronously on the caller's thread, in the order they were attached,
            ' before the setter writes the field. Every handler receives the same shared argument
            ' object.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' propertyName must match the public property name exactly, including case. Each setter passes
    ''' a literal string, so renaming a property without updating its literal leaves bound controls
    ''' listening for a name that is never raised.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' Same test as in SendPropertyChanging, but the two checks are independent. A row can have
        ' PropertyChanged listeners, such as a bound screen, while no data context listens to
        ' PropertyChanging, or the reverse.
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            ' Unlike the changing event, each call allocates new arguments that carry the specific
            ' property name. Bound screens refresh only the control tied to that name.
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

End Namespace
