Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
''' <summary>
''' No Name is given, so LINQ to SQL maps this class to the table with the class's own name.
''' Renaming the class changes the table it reads and writes.
''' </summary>
<Table()>
Public Class T312_ipnkztrhkngksyk
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Starts at 0 and, as a plain Integer, cannot hold Nothing. A row inserted without setting it
    ''' gets key 0 instead of failing.
    ''' </summary>
    Private _Kaik_nen_date As Integer

    ''' <summary>
    ''' Starts as Nothing. The column is NOT NULL, so an insert made before this is set fails on the
    ''' server.
    ''' </summary>
    Private _Jgynusi_mei As String

    ''' <summary>
    ''' Backing field named in the Storage of Kzkkn_str_date. The Int column allows NULL, so while
    ''' this holds Nothing an insert writes NULL there, not 0.
    ''' </summary>
    Private _Kzkkn_str_date As System.Nullable(Of Integer)

    ''' <summary>
    ''' Holds the value for Kzkkn_end_date on its own. No member of this class reads it when
    ''' _Kzkkn_str_date changes, so the pair can hold any two Integers, including an end smaller
    ''' than the start.
    ''' </summary>
    Private _Kzkkn_end_date As System.Nullable(Of Integer)

    ''' <summary>
    ''' Nothing in an amount field stands for SQL NULL and is distinct from 0. In VB arithmetic on
    ''' Nullable values, one Nothing makes the whole result Nothing: 1000 + Nothing gives Nothing,
    ''' not 1000. Use GetValueOrDefault wherever a missing amount should count as zero.
    ''' </summary>
    Private _Kzssn_jgy_urag_kngk As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Like each Nullable(Of Decimal) field in this class, it is Nothing after New. An object
    ''' inserted without a call to its setter therefore writes NULL to this Money column.
    ''' </summary>
    Private _Kzssn_fdsn_urag_kngk As System.Nullable(Of Decimal)

    Private _Kzssn_nogy_urag_kngk As System.Nullable(Of Decimal)

    Private _Kzssn_jot_urag_kngk As System.Nullable(Of Decimal)

    Private _Kzssn_urag_k_kngk As System.Nullable(Of Decimal)

    Private _Kzssn_kz_urag_kngk As System.Nullable(Of Decimal)

    Private _Kzssn_menz_urag_kngk As System.Nullable(Of Decimal)

    Private _Kzssn_hkzyushz_urag_kngk As System.Nullable(Of Decimal)

    Private _Kzssn_urag_hnknkjg_gk_kngk As System.Nullable(Of Decimal)

    Private _Kzssn_hkz_urag_kngk As System.Nullable(Of Decimal)

    ''' <summary>
    ''' The one field backed by a Decimal(4,1) column rather than Money. It has the same Nullable(Of
    ''' Decimal) type as its neighbours, so nothing at compile time shows that it holds far less.
    ''' </summary>
    Private _Kzssn_kzuragwr_su As System.Nullable(Of Decimal)

    ''' <summary>
    ''' The fields from here through _Kzsir_gk_kngk follow the pattern of the kzssn fields above.
    ''' Each is a Nullable(Of Decimal) behind a nullable Money column, and nothing in this class
    ''' relates one to another.
    ''' </summary>
    Private _Kzsir_jgysir_kngk As System.Nullable(Of Decimal)

    Private _Kzsir_jgysir_invns_kngk As System.Nullable(Of Decimal)

    Private _Kzsir_jgysir_k_kngk As System.Nullable(Of Decimal)

    Private _Kzsir_fdsnsir_kngk As System.Nullable(Of Decimal)

    Private _Kzsir_fdsnsir_invns_kngk As System.Nullable(Of Decimal)

    Private _Kzsir_fdsnsir_k_kngk As System.Nullable(Of Decimal)

    Private _Kzsir_nogysir_kngk As System.Nullable(Of Decimal)

    Private _Kzsir_nogysir_invns_kngk As System.Nullable(Of Decimal)

    Private _Kzsir_nogysir_k_kngk As System.Nullable(Of Decimal)

    Private _Kzsir_jotkeh_gymssnshtk_kngk As System.Nullable(Of Decimal)

    Private _Kzsir_jotkeh_gymssnshtk_invns_kngk As System.Nullable(Of Decimal)

    Private _Kzsir_jotkeh_gymssnshtk_k_kngk As System.Nullable(Of Decimal)

    Private _Kzsir_sir_k_kngk As System.Nullable(Of Decimal)

    Private _Kzsir_sir_k_invns_kngk As System.Nullable(Of Decimal)

    Private _Kzsir_sir_k_k_kngk As System.Nullable(Of Decimal)

    Private _Kzsir_shohz_kngk As System.Nullable(Of Decimal)

    Private _Kzsir_shohz_invns_kngk As System.Nullable(Of Decimal)

    Private _Kzsir_shohz_k_kngk As System.Nullable(Of Decimal)

    Private _Kzsir_kzkmz_shohz_kngk As System.Nullable(Of Decimal)

    Private _Kzsir_jgytnos_shohz_kngk As System.Nullable(Of Decimal)

    Private _Kzsir_fdsntnos_shohz_kngk As System.Nullable(Of Decimal)

    Private _Kzsir_nogytnos_shohz_kngk As System.Nullable(Of Decimal)

    Private _Kzsir_tnos_shohz_k_kngk As System.Nullable(Of Decimal)

    Private _Kzsir_gk_kngk As System.Nullable(Of Decimal)

    ''' <summary>
    ''' First of four kzwr fields. Each is set and compared alone, and none is derived from the
    ''' kzssn or kzsir amounts.
    ''' </summary>
    Private _Kzwr_kzurtio_gk_kngk As System.Nullable(Of Decimal)

    Private _Kzwr_kzurtio_shohz_kngk As System.Nullable(Of Decimal)

    Private _Kzwr_kyoztio_gk_kngk As System.Nullable(Of Decimal)

    Private _Kzwr_kyzotio_shohz_kngk As System.Nullable(Of Decimal)

    ''' <summary>
    ''' A Nullable(Of Byte) keeps three states apart: Nothing for NULL, 0 for a stored zero, and 1
    ''' to 255 for other codes. The setter treats a move between any two of them as a change.
    ''' </summary>
    Private _Kzuragwr_95pcm__kshs_kbn As System.Nullable(Of Byte)

    ''' <summary>
    ''' Four fields named with 5pc, 8pc, Kei8pc and 10pc follow this one. This class neither adds
    ''' those four up nor checks them against this amount, so any relation among them rests with
    ''' callers.
    ''' </summary>
    Private _Chse_kzwr_hend_kngk As System.Nullable(Of Decimal)

    Private _Chosei_kazeiwari_hendo_5pc As System.Nullable(Of Decimal)

    Private _Chosei_kazeiwari_hendo_8pc As System.Nullable(Of Decimal)

    Private _Chosei_kazeiwari_hendo_Kei8pc As System.Nullable(Of Decimal)

    Private _Chosei_kazeiwari_hendo_10pc As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Same arrangement as _Chse_kzwr_hend_kngk: one amount followed by four suffixed amounts, each
    ''' stored and tracked on its own.
    ''' </summary>
    Private _Chse_gymteny_kngk As System.Nullable(Of Decimal)

    Private _Chosei_gyomutenyo_5pc As System.Nullable(Of Decimal)

    Private _Chosei_gyomutenyo_8pc As System.Nullable(Of Decimal)

    Private _Chosei_gyomutenyo_Kei8pc As System.Nullable(Of Decimal)

    Private _Chosei_gyomutenyo_10pc As System.Nullable(Of Decimal)

    ''' <summary>
    ''' The ksdr and urag_hnkn fields below are plain Money amounts as well. Fields whose names end
    ''' in gk and shohz sit side by side, and this class sets no rule between them.
    ''' </summary>
    Private _Ksdr_kaish_gk_kngk As System.Nullable(Of Decimal)

    Private _Ksdr_kaish_shohz_kngk As System.Nullable(Of Decimal)

    Private _Urag_hnkn_gk_kngk As System.Nullable(Of Decimal)

    Private _Urag_hnkn_shohz_kngk As System.Nullable(Of Decimal)

    Private _Ksdr_gk_kngk As System.Nullable(Of Decimal)

    Private _Ksdr_shohz_kngk As System.Nullable(Of Decimal)

    ''' <summary>
    ''' A nullable amount outside the kzssn and kzsir groups. Like them, it starts as Nothing and is
    ''' written as NULL until it is set.
    ''' </summary>
    Private _Kjkkn_kzurag_kngk As System.Nullable(Of Decimal)

    Private _Znnen_kzurag_kngk As System.Nullable(Of Decimal)

    ''' <summary>
    ''' The two chkn fields start as Nothing independently, so a row can be saved with one holding a
    ''' number and the other NULL.
    ''' </summary>
    Private _Chkn_nfz_kngk As System.Nullable(Of Decimal)

    Private _Chkn_nfjotwr_kngk As System.Nullable(Of Decimal)

    ''' <summary>
    ''' First of five Nullable(Of Byte) fields declared together. Each is read and written on its
    ''' own, and no member checks one code against another.
    ''' </summary>
    Private _Gep_kjn_kbn As System.Nullable(Of Byte)

    Private _Nbh_kjn_kbn As System.Nullable(Of Byte)

    Private _Koj_snkkjn_kbn As System.Nullable(Of Byte)

    Private _Gnknshg_kaik_kbn As System.Nullable(Of Byte)

    Private _Snkjkksk_kbn As System.Nullable(Of Byte)

    ''' <summary>
    ''' Holds any Integer or Nothing. A value such as 123 or -1 is kept exactly as given, because
    ''' nothing parses or range-checks it.
    ''' </summary>
    Private _Shnse_date As System.Nullable(Of Integer)

    ''' <summary>
    ''' First of the text fields behind nullable NVarChar columns. Here Nothing writes NULL while an
    ''' empty string writes a zero-length value, and the two read back as different values.
    ''' </summary>
    Private _Zmshcho_mei As String

    Private _Nozch_mei As String

    Private _Tel_no As String

    Private _Meish_kana As String

    Private _Meish_mei As String

    Private _Shme_kana As String

    Private _Shme_mei As String

    Private _Kri_tnto_mei As String

    Private _Knyu_kkn_mei As String

    Private _Knyu_kkn_kbn As System.Nullable(Of Byte)

    Private _Knyu_kkn_stn_mei As String

    Private _Knyu_kkn_hstn_kbn As System.Nullable(Of Byte)

    Private _Knyu_kkn_ykn_mei As String

    Private _Knyu_kkn_koza_no As String

    Private _Knyu_kkn_ybnkyk_mei As String

    Private _Knyu_kkn_ychkn_no As String

    ''' <summary>
    ''' Declared after the text fields but mapped to a Money column like the other kzssn amounts.
    ''' Columns are matched by the Name in each attribute, so where a field sits in the class does
    ''' not decide which column it maps to.
    ''' </summary>
    Private _Kzssn_menzjg_zk_kngk As System.Nullable(Of Decimal)

    ''' <summary>
    ''' SQL datetime accepts only years 1753 through 9999 and keeps about a three-hundredth of a
    ''' second. Date.MinValue here fails on submit, so leave the field as Nothing when there is no
    ''' value. A value read back can differ from the one set in its milliseconds.
    ''' </summary>
    Private _Sishksn_date As System.Nullable(Of Date)

    ''' <summary>
    ''' Starts as Nothing like the other text fields, so an insert made before it is set writes NULL
    ''' to its NVarChar(40) column.
    ''' </summary>
    Private _Sishksnusr_mei As String

    ''' <summary>
    ''' LINQ to SQL creates an instance through this parameterless constructor for each row it
    ''' reads, then fills the Storage fields. The constructor sets nothing itself, so every field
    ''' starts at its type default.
    ''' </summary>
    Public Sub New()
        ' Only Object's constructor runs here. Integer fields start at 0, and every Nullable and
        ' String field starts as Nothing.
        MyBase.New
    End Sub

    ''' <summary>
    ''' First half of a composite primary key with Jgynusi_mei, so the table holds at most one row
    ''' per pair. LINQ to SQL identifies a tracked object by these two values and, on submit,
    ''' refuses a change to either of them on an object it already tracks. Set both before
    ''' InsertOnSubmit or Attach.
    ''' </summary>
    <Column(Storage:="_Kaik_nen_date", Name:="kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property Kaik_nen_date() As Integer
        Get
            ' Returns the field with no conversion, so after a load it holds exactly what the row
            ' held. Reading raises no event.
            Return Me._Kaik_nen_date
        End Get
        Set
            ' A plain Integer is compared with =, so only a different number raises events.
            If ((Me._Kaik_nen_date = value)  _
                        = false) Then
                ' Raise the changing event before the field is overwritten. Because this class
                ' implements INotifyPropertyChanging, LINQ to SQL copies the row's original values
                ' only when this event fires. If the assignment came first, that copy would
                ' already hold the new value. The change would then not be seen as one, and
                ' nothing would be written for it. Every setter below keeps the same order.
                Me.SendPropertyChanging
                ' Assigned between the two events. If a PropertyChanging handler throws, this line
                ' never runs and the field keeps its old value.
                Me._Kaik_nen_date = value
                ' This string must match the property name. Windows Forms bindings match on it, so
                ' a rename that leaves the string behind stops bound controls from refreshing. It
                ' is sent only after the field holds the new value.
                Me.SendPropertyChanged("Kaik_nen_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Second key column. CanBeNull false matches the NOT NULL column. The setter checks neither
    ''' Nothing nor the 24-character limit, so both rest with the caller.
    ''' </summary>
    <Column(Storage:="_Jgynusi_mei", Name:="jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property Jgynusi_mei() As String
        Get
            Return Me._Jgynusi_mei
        End Get
        Set
            ' String.Equals compares ordinally and case-sensitively, so changing "abc" to "ABC"
            ' counts as a change and raises both events. Nothing and "" also differ, so replacing
            ' one with the other is tracked and written.
            If (String.Equals(Me._Jgynusi_mei, value) = false) Then
                Me.SendPropertyChanging
                ' Stored as given, with no trimming or case folding, so the key sent to the
                ' database is exactly the text assigned.
                Me._Jgynusi_mei = value
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored as Int, not as a date type, so any Integer is accepted. Nothing here ties it to
    ''' Kzkkn_end_date or to Kaik_nen_date. On load, LINQ to SQL writes the Storage field directly,
    ''' so reading rows raises no change events. The Storage string must match the field name
    ''' exactly.
    ''' </summary>
    <Column(Storage:="_Kzkkn_str_date", Name:="kzkkn_str_date", DbType:="Int")>  _
    Public Property Kzkkn_str_date() As System.Nullable(Of Integer)
        Get
            Return Me._Kzkkn_str_date
        End Get
        Set
            ' Nullable.Equals treats two Nothing values as equal and Nothing against any value as
            ' unequal. Setting Nothing twice raises no events, while going from 0 to Nothing does.
            ' Equal numbers skip both the events and the write.
            If (Me._Kzkkn_str_date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzkkn_str_date = value
                Me.SendPropertyChanged("Kzkkn_str_date")
            End If
        End Set
    End Property

    <Column(Storage:="_Kzkkn_end_date", Name:="kzkkn_end_date", DbType:="Int")>  _
    Public Property Kzkkn_end_date() As System.Nullable(Of Integer)
        Get
            Return Me._Kzkkn_end_date
        End Get
        Set
            If (Me._Kzkkn_end_date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzkkn_end_date = value
                Me.SendPropertyChanged("Kzkkn_end_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money keeps four decimal places and runs from -922,337,203,685,477.5808 to
    ''' 922,337,203,685,477.5807. Decimal holds more than either, and the setter does not narrow it.
    ''' A value outside the range fails on submit, and digits past the fourth decimal place are not
    ''' kept: 10.12345 is stored with four places. This applies to every Money column in this class.
    ''' </summary>
    <Column(Storage:="_Kzssn_jgy_urag_kngk", Name:="kzssn_jgy_urag_kngk", DbType:="Money")>  _
    Public Property Kzssn_jgy_urag_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzssn_jgy_urag_kngk
        End Get
        Set
            ' Decimal equality ignores scale: 1.0 and 1.00 are equal. Replacing one with the other
            ' raises no events and is not written.
            If (Me._Kzssn_jgy_urag_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzssn_jgy_urag_kngk = value
                Me.SendPropertyChanged("Kzssn_jgy_urag_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' On a new object, setting 0 moves the field from Nothing to 0, so both events fire and the
    ''' insert writes 0 rather than NULL. Setting Nothing afterward fires them again and restores
    ''' NULL.
    ''' </summary>
    <Column(Storage:="_Kzssn_fdsn_urag_kngk", Name:="kzssn_fdsn_urag_kngk", DbType:="Money")>  _
    Public Property Kzssn_fdsn_urag_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzssn_fdsn_urag_kngk
        End Get
        Set
            ' Nullable.Equals is used because = on two Nullable values gives Nothing when either
            ' side is Nothing. If treats that as False, so a move from Nothing to 5 would then
            ' pass unnoticed.
            If (Me._Kzssn_fdsn_urag_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzssn_fdsn_urag_kngk = value
                Me.SendPropertyChanged("Kzssn_fdsn_urag_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' After a load, the first set compares against the value read from the row. Setting 250 when
    ''' 250 was loaded raises no events and leaves this column unchanged as far as tracking goes.
    ''' </summary>
    <Column(Storage:="_Kzssn_nogy_urag_kngk", Name:="kzssn_nogy_urag_kngk", DbType:="Money")>  _
    Public Property Kzssn_nogy_urag_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzssn_nogy_urag_kngk
        End Get
        Set
            If (Me._Kzssn_nogy_urag_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzssn_nogy_urag_kngk = value
                Me.SendPropertyChanged("Kzssn_nogy_urag_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Under the default update check, an UPDATE of this row carries the loaded amount in its WHERE
    ''' clause. If 500 was loaded and another session has since written 600, the update finds no row
    ''' and submit reports a conflict, even when the change made here was to a different column.
    ''' </summary>
    <Column(Storage:="_Kzssn_jot_urag_kngk", Name:="kzssn_jot_urag_kngk", DbType:="Money")>  _
    Public Property Kzssn_jot_urag_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzssn_jot_urag_kngk
        End Get
        Set
            If (Me._Kzssn_jot_urag_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzssn_jot_urag_kngk = value
                Me.SendPropertyChanged("Kzssn_jot_urag_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' To rename or remap this column, keep three strings aligned. Storage must name
    ''' _Kzssn_urag_k_kngk, Name must name the database column, and the literal passed to
    ''' SendPropertyChanged must name this property.
    ''' </summary>
    <Column(Storage:="_Kzssn_urag_k_kngk", Name:="kzssn_urag_k_kngk", DbType:="Money")>  _
    Public Property Kzssn_urag_k_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzssn_urag_k_kngk
        End Get
        Set
            If (Me._Kzssn_urag_k_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzssn_urag_k_kngk = value
                Me.SendPropertyChanged("Kzssn_urag_k_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Negative amounts pass the setter unchanged: -1500 is stored as -1500. Only the Money range,
    ''' not this code, limits sign and size.
    ''' </summary>
    <Column(Storage:="_Kzssn_kz_urag_kngk", Name:="kzssn_kz_urag_kngk", DbType:="Money")>  _
    Public Property Kzssn_kz_urag_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzssn_kz_urag_kngk
        End Get
        Set
            ' The comparison runs before any event, so setting the same amount costs only one
            ' Equals call and leaves tracking untouched.
            If (Me._Kzssn_kz_urag_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzssn_kz_urag_kngk = value
                Me.SendPropertyChanged("Kzssn_kz_urag_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Setting this amount leaves every other field untouched. Amounts that callers expect to agree
    ''' stay in step only if the caller sets each one.
    ''' </summary>
    <Column(Storage:="_Kzssn_menz_urag_kngk", Name:="kzssn_menz_urag_kngk", DbType:="Money")>  _
    Public Property Kzssn_menz_urag_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzssn_menz_urag_kngk
        End Get
        Set
            If (Me._Kzssn_menz_urag_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzssn_menz_urag_kngk = value
                Me.SendPropertyChanged("Kzssn_menz_urag_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike the key columns, this one can be changed on a tracked object. The new amount is
    ''' written on the next submit, provided the row still matches its loaded values.
    ''' </summary>
    <Column(Storage:="_Kzssn_hkzyushz_urag_kngk", Name:="kzssn_hkzyushz_urag_kngk", DbType:="Money")>  _
    Public Property Kzssn_hkzyushz_urag_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzssn_hkzyushz_urag_kngk
        End Get
        Set
            If (Me._Kzssn_hkzyushz_urag_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzssn_hkzyushz_urag_kngk = value
                Me.SendPropertyChanged("Kzssn_hkzyushz_urag_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Setting 100 and then the loaded value again raises both events twice. LINQ to SQL then
    ''' compares the field with its snapshot, finds no difference and does not report this column as
    ''' modified.
    ''' </summary>
    <Column(Storage:="_Kzssn_urag_hnknkjg_gk_kngk", Name:="kzssn_urag_hnknkjg_gk_kngk", DbType:="Money")>  _
    Public Property Kzssn_urag_hnknkjg_gk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzssn_urag_hnknkjg_gk_kngk
        End Get
        Set
            If (Me._Kzssn_urag_hnknkjg_gk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzssn_urag_hnknkjg_gk_kngk = value
                Me.SendPropertyChanged("Kzssn_urag_hnknkjg_gk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter only decides whether the value differs. Nothing and 0 pass alike, so any check
    ''' such as a lower bound belongs to the caller.
    ''' </summary>
    <Column(Storage:="_Kzssn_hkz_urag_kngk", Name:="kzssn_hkz_urag_kngk", DbType:="Money")>  _
    Public Property Kzssn_hkz_urag_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzssn_hkz_urag_kngk
        End Get
        Set
            If (Me._Kzssn_hkz_urag_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzssn_hkz_urag_kngk = value
                Me.SendPropertyChanged("Kzssn_hkz_urag_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(4,1) holds -999.9 to 999.9 with one decimal place. The setter accepts any Decimal. A
    ''' value of 1000 does not fit and fails on submit. For 12.34, the second decimal place is not
    ''' stored, so a reloaded row can differ from the value that was set.
    ''' </summary>
    <Column(Storage:="_Kzssn_kzuragwr_su", Name:="kzssn_kzuragwr_su", DbType:="Decimal(4,1)")>  _
    Public Property Kzssn_kzuragwr_su() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzssn_kzuragwr_su
        End Get
        Set
            ' Equality is tested on the full Decimal before the column narrows it. Setting 12.34
            ' and then 12.3 therefore counts as a change, even though the column may end up
            ' holding the same one-place value for both.
            If (Me._Kzssn_kzuragwr_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzssn_kzuragwr_su = value
                Me.SendPropertyChanged("Kzssn_kzuragwr_su")
            End If
        End Set
    End Property

    ''' <summary>
    ''' From here the kzsir amounts come in groups of three, named with no suffix, invns and k. Each
    ''' is stored alone, and none is computed from the others in this class.
    ''' </summary>
    <Column(Storage:="_Kzsir_jgysir_kngk", Name:="kzsir_jgysir_kngk", DbType:="Money")>  _
    Public Property Kzsir_jgysir_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzsir_jgysir_kngk
        End Get
        Set
            ' Decimal comparison is exact at every place, so going from 0.1000 to 0.1001 is a
            ' change and fires both events.
            If (Me._Kzsir_jgysir_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzsir_jgysir_kngk = value
                Me.SendPropertyChanged("Kzsir_jgysir_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Holds Nothing until set. A row saved with only Kzsir_jgysir_kngk filled writes NULL here,
    ''' not a copy of that amount.
    ''' </summary>
    <Column(Storage:="_Kzsir_jgysir_invns_kngk", Name:="kzsir_jgysir_invns_kngk", DbType:="Money")>  _
    Public Property Kzsir_jgysir_invns_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzsir_jgysir_invns_kngk
        End Get
        Set
            If (Me._Kzsir_jgysir_invns_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzsir_jgysir_invns_kngk = value
                Me.SendPropertyChanged("Kzsir_jgysir_invns_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' After submit, the getter still returns the field as set in memory, with no re-read from the
    ''' database. A fifth decimal place assigned here stays in the object until the row is loaded
    ''' again.
    ''' </summary>
    <Column(Storage:="_Kzsir_jgysir_k_kngk", Name:="kzsir_jgysir_k_kngk", DbType:="Money")>  _
    Public Property Kzsir_jgysir_k_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzsir_jgysir_k_kngk
        End Get
        Set
            If (Me._Kzsir_jgysir_k_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzsir_jgysir_k_kngk = value
                Me.SendPropertyChanged("Kzsir_jgysir_k_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Events fire whether or not a DataContext tracks the object. On an untracked object, bound
    ''' controls still refresh, but nothing is written anywhere.
    ''' </summary>
    <Column(Storage:="_Kzsir_fdsnsir_kngk", Name:="kzsir_fdsnsir_kngk", DbType:="Money")>  _
    Public Property Kzsir_fdsnsir_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzsir_fdsnsir_kngk
        End Get
        Set
            If (Me._Kzsir_fdsnsir_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzsir_fdsnsir_kngk = value
                Me.SendPropertyChanged("Kzsir_fdsnsir_kngk")
            End If
        End Set
    End Property

    <Column(Storage:="_Kzsir_fdsnsir_invns_kngk", Name:="kzsir_fdsnsir_invns_kngk", DbType:="Money")>  _
    Public Property Kzsir_fdsnsir_invns_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzsir_fdsnsir_invns_kngk
        End Get
        Set
            If (Me._Kzsir_fdsnsir_invns_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzsir_fdsnsir_invns_kngk = value
                Me.SendPropertyChanged("Kzsir_fdsnsir_invns_kngk")
            End If
        End Set
    End Property

    <Column(Storage:="_Kzsir_fdsnsir_k_kngk", Name:="kzsir_fdsnsir_k_kngk", DbType:="Money")>  _
    Public Property Kzsir_fdsnsir_k_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzsir_fdsnsir_k_kngk
        End Get
        Set
            If (Me._Kzsir_fdsnsir_k_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzsir_fdsnsir_k_kngk = value
                Me.SendPropertyChanged("Kzsir_fdsnsir_k_kngk")
            End If
        End Set
    End Property

    <Column(Storage:="_Kzsir_nogysir_kngk", Name:="kzsir_nogysir_kngk", DbType:="Money")>  _
    Public Property Kzsir_nogysir_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzsir_nogysir_kngk
        End Get
        Set
            If (Me._Kzsir_nogysir_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzsir_nogysir_kngk = value
                Me.SendPropertyChanged("Kzsir_nogysir_kngk")
            End If
        End Set
    End Property

    <Column(Storage:="_Kzsir_nogysir_invns_kngk", Name:="kzsir_nogysir_invns_kngk", DbType:="Money")>  _
    Public Property Kzsir_nogysir_invns_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzsir_nogysir_invns_kngk
        End Get
        Set
            If (Me._Kzsir_nogysir_invns_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzsir_nogysir_invns_kngk = value
                Me.SendPropertyChanged("Kzsir_nogysir_invns_kngk")
            End If
        End Set
    End Property

    <Column(Storage:="_Kzsir_nogysir_k_kngk", Name:="kzsir_nogysir_k_kngk", DbType:="Money")>  _
    Public Property Kzsir_nogysir_k_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzsir_nogysir_k_kngk
        End Get
        Set
            If (Me._Kzsir_nogysir_k_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzsir_nogysir_k_kngk = value
                Me.SendPropertyChanged("Kzsir_nogysir_k_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The three jotkeh amounts follow. Only their names, not any code here, tie them to one
    ''' another.
    ''' </summary>
    <Column(Storage:="_Kzsir_jotkeh_gymssnshtk_kngk", Name:="kzsir_jotkeh_gymssnshtk_kngk", DbType:="Money")>  _
    Public Property Kzsir_jotkeh_gymssnshtk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzsir_jotkeh_gymssnshtk_kngk
        End Get
        Set
            If (Me._Kzsir_jotkeh_gymssnshtk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzsir_jotkeh_gymssnshtk_kngk = value
                Me.SendPropertyChanged("Kzsir_jotkeh_gymssnshtk_kngk")
            End If
        End Set
    End Property

    <Column(Storage:="_Kzsir_jotkeh_gymssnshtk_invns_kngk", Name:="kzsir_jotkeh_gymssnshtk_invns_kngk", DbType:="Money")>  _
    Public Property Kzsir_jotkeh_gymssnshtk_invns_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzsir_jotkeh_gymssnshtk_invns_kngk
        End Get
        Set
            If (Me._Kzsir_jotkeh_gymssnshtk_invns_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzsir_jotkeh_gymssnshtk_invns_kngk = value
                Me.SendPropertyChanged("Kzsir_jotkeh_gymssnshtk_invns_kngk")
            End If
        End Set
    End Property

    <Column(Storage:="_Kzsir_jotkeh_gymssnshtk_k_kngk", Name:="kzsir_jotkeh_gymssnshtk_k_kngk", DbType:="Money")>  _
    Public Property Kzsir_jotkeh_gymssnshtk_k_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzsir_jotkeh_gymssnshtk_k_kngk
        End Get
        Set
            If (Me._Kzsir_jotkeh_gymssnshtk_k_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzsir_jotkeh_gymssnshtk_k_kngk = value
                Me.SendPropertyChanged("Kzsir_jotkeh_gymssnshtk_k_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The sir_k group repeats the three-suffix pattern. Because these columns allow NULL, a row
    ''' holding Nothing here fails any SQL equality test against a number.
    ''' </summary>
    <Column(Storage:="_Kzsir_sir_k_kngk", Name:="kzsir_sir_k_kngk", DbType:="Money")>  _
    Public Property Kzsir_sir_k_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzsir_sir_k_kngk
        End Get
        Set
            If (Me._Kzsir_sir_k_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzsir_sir_k_kngk = value
                Me.SendPropertyChanged("Kzsir_sir_k_kngk")
            End If
        End Set
    End Property

    <Column(Storage:="_Kzsir_sir_k_invns_kngk", Name:="kzsir_sir_k_invns_kngk", DbType:="Money")>  _
    Public Property Kzsir_sir_k_invns_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzsir_sir_k_invns_kngk
        End Get
        Set
            If (Me._Kzsir_sir_k_invns_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzsir_sir_k_invns_kngk = value
                Me.SendPropertyChanged("Kzsir_sir_k_invns_kngk")
            End If
        End Set
    End Property

    <Column(Storage:="_Kzsir_sir_k_k_kngk", Name:="kzsir_sir_k_k_kngk", DbType:="Money")>  _
    Public Property Kzsir_sir_k_k_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzsir_sir_k_k_kngk
        End Get
        Set
            If (Me._Kzsir_sir_k_k_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzsir_sir_k_k_kngk = value
                Me.SendPropertyChanged("Kzsir_sir_k_k_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The shohz group follows with the same three suffixes, and each amount is set and tracked
    ''' independently.
    ''' </summary>
    <Column(Storage:="_Kzsir_shohz_kngk", Name:="kzsir_shohz_kngk", DbType:="Money")>  _
    Public Property Kzsir_shohz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzsir_shohz_kngk
        End Get
        Set
            If (Me._Kzsir_shohz_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzsir_shohz_kngk = value
                Me.SendPropertyChanged("Kzsir_shohz_kngk")
            End If
        End Set
    End Property

    <Column(Storage:="_Kzsir_shohz_invns_kngk", Name:="kzsir_shohz_invns_kngk", DbType:="Money")>  _
    Public Property Kzsir_shohz_invns_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzsir_shohz_invns_kngk
        End Get
        Set
            If (Me._Kzsir_shohz_invns_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzsir_shohz_invns_kngk = value
                Me.SendPropertyChanged("Kzsir_shohz_invns_kngk")
            End If
        End Set
    End Property

    <Column(Storage:="_Kzsir_shohz_k_kngk", Name:="kzsir_shohz_k_kngk", DbType:="Money")>  _
    Public Property Kzsir_shohz_k_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzsir_shohz_k_kngk
        End Get
        Set
            If (Me._Kzsir_shohz_k_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzsir_shohz_k_kngk = value
                Me.SendPropertyChanged("Kzsir_shohz_k_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Four more shohz amounts, named kzkmz, jgytnos, fdsntnos and nogytnos, come before
    ''' Kzsir_tnos_shohz_k_kngk. No code here adds the tnos amounts into that one.
    ''' </summary>
    <Column(Storage:="_Kzsir_kzkmz_shohz_kngk", Name:="kzsir_kzkmz_shohz_kngk", DbType:="Money")>  _
    Public Property Kzsir_kzkmz_shohz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzsir_kzkmz_shohz_kngk
        End Get
        Set
            If (Me._Kzsir_kzkmz_shohz_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzsir_kzkmz_shohz_kngk = value
                Me.SendPropertyChanged("Kzsir_kzkmz_shohz_kngk")
            End If
        End Set
    End Property

    <Column(Storage:="_Kzsir_jgytnos_shohz_kngk", Name:="kzsir_jgytnos_shohz_kngk", DbType:="Money")>  _
    Public Property Kzsir_jgytnos_shohz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzsir_jgytnos_shohz_kngk
        End Get
        Set
            If (Me._Kzsir_jgytnos_shohz_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzsir_jgytnos_shohz_kngk = value
                Me.SendPropertyChanged("Kzsir_jgytnos_shohz_kngk")
            End If
        End Set
    End Property

    <Column(Storage:="_Kzsir_fdsntnos_shohz_kngk", Name:="kzsir_fdsntnos_shohz_kngk", DbType:="Money")>  _
    Public Property Kzsir_fdsntnos_shohz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzsir_fdsntnos_shohz_kngk
        End Get
        Set
            If (Me._Kzsir_fdsntnos_shohz_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzsir_fdsntnos_shohz_kngk = value
                Me.SendPropertyChanged("Kzsir_fdsntnos_shohz_kngk")
            End If
        End Set
    End Property

    <Column(Storage:="_Kzsir_nogytnos_shohz_kngk", Name:="kzsir_nogytnos_shohz_kngk", DbType:="Money")>  _
    Public Property Kzsir_nogytnos_shohz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzsir_nogytnos_shohz_kngk
        End Get
        Set
            If (Me._Kzsir_nogytnos_shohz_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzsir_nogytnos_shohz_kngk = value
                Me.SendPropertyChanged("Kzsir_nogytnos_shohz_kngk")
            End If
        End Set
    End Property

    <Column(Storage:="_Kzsir_tnos_shohz_k_kngk", Name:="kzsir_tnos_shohz_k_kngk", DbType:="Money")>  _
    Public Property Kzsir_tnos_shohz_k_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzsir_tnos_shohz_k_kngk
        End Get
        Set
            If (Me._Kzsir_tnos_shohz_k_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzsir_tnos_shohz_k_kngk = value
                Me.SendPropertyChanged("Kzsir_tnos_shohz_k_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Assigned only by its setter or a load. Changing any kzsir amount above leaves this value as
    ''' it was until a caller sets it.
    ''' </summary>
    <Column(Storage:="_Kzsir_gk_kngk", Name:="kzsir_gk_kngk", DbType:="Money")>  _
    Public Property Kzsir_gk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzsir_gk_kngk
        End Get
        Set
            If (Me._Kzsir_gk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzsir_gk_kngk = value
                Me.SendPropertyChanged("Kzsir_gk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This column takes part in the update check like the other amounts. A concurrent edit of this
    ''' column alone is enough to make another session's submit of this row conflict.
    ''' </summary>
    <Column(Storage:="_Kzwr_kzurtio_gk_kngk", Name:="kzwr_kzurtio_gk_kngk", DbType:="Money")>  _
    Public Property Kzwr_kzurtio_gk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzwr_kzurtio_gk_kngk
        End Get
        Set
            If (Me._Kzwr_kzurtio_gk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzwr_kzurtio_gk_kngk = value
                Me.SendPropertyChanged("Kzwr_kzurtio_gk_kngk")
            End If
        End Set
    End Property

    <Column(Storage:="_Kzwr_kzurtio_shohz_kngk", Name:="kzwr_kzurtio_shohz_kngk", DbType:="Money")>  _
    Public Property Kzwr_kzurtio_shohz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzwr_kzurtio_shohz_kngk
        End Get
        Set
            If (Me._Kzwr_kzurtio_shohz_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzwr_kzurtio_shohz_kngk = value
                Me.SendPropertyChanged("Kzwr_kzurtio_shohz_kngk")
            End If
        End Set
    End Property

    <Column(Storage:="_Kzwr_kyoztio_gk_kngk", Name:="kzwr_kyoztio_gk_kngk", DbType:="Money")>  _
    Public Property Kzwr_kyoztio_gk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzwr_kyoztio_gk_kngk
        End Get
        Set
            If (Me._Kzwr_kyoztio_gk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzwr_kyoztio_gk_kngk = value
                Me.SendPropertyChanged("Kzwr_kyoztio_gk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The property, field and column here all use the spelling kyzotio, while Kzwr_kyoztio_gk_kngk
    ''' uses kyoztio. LINQ to SQL matches Storage and Name character for character, so queries and
    ''' bindings must name each one exactly as written.
    ''' </summary>
    <Column(Storage:="_Kzwr_kyzotio_shohz_kngk", Name:="kzwr_kyzotio_shohz_kngk", DbType:="Money")>  _
    Public Property Kzwr_kyzotio_shohz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzwr_kyzotio_shohz_kngk
        End Get
        Set
            If (Me._Kzwr_kyzotio_shohz_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzwr_kyzotio_shohz_kngk = value
                Me.SendPropertyChanged("Kzwr_kyzotio_shohz_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt maps to Byte, so the type itself limits values to 0-255 and no overflow can reach
    ''' the database. Which numbers are meaningful is not checked here. The double underscore is
    ''' part of the field, property and column names alike, so Storage and Name must keep it.
    ''' </summary>
    <Column(Storage:="_Kzuragwr_95pcm__kshs_kbn", Name:="kzuragwr_95pcm__kshs_kbn", DbType:="TinyInt")>  _
    Public Property Kzuragwr_95pcm__kshs_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Kzuragwr_95pcm__kshs_kbn
        End Get
        Set
            ' Any change of Byte value counts: going from 1 to 2 fires both events, while setting
            ' the same code again fires none.
            If (Me._Kzuragwr_95pcm__kshs_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzuragwr_95pcm__kshs_kbn = value
                Me.SendPropertyChanged("Kzuragwr_95pcm__kshs_kbn")
            End If
        End Set
    End Property

    <Column(Storage:="_Chse_kzwr_hend_kngk", Name:="chse_kzwr_hend_kngk", DbType:="Money")>  _
    Public Property Chse_kzwr_hend_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chse_kzwr_hend_kngk
        End Get
        Set
            If (Me._Chse_kzwr_hend_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chse_kzwr_hend_kngk = value
                Me.SendPropertyChanged("Chse_kzwr_hend_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A value set here reaches the database only through SubmitChanges on a DataContext that
    ''' tracks this object. Setting the property alone writes nothing.
    ''' </summary>
    <Column(Storage:="_Chosei_kazeiwari_hendo_5pc", Name:="chosei_kazeiwari_hendo_5pc", DbType:="Money")>  _
    Public Property Chosei_kazeiwari_hendo_5pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Chosei_kazeiwari_hendo_5pc
        End Get
        Set
            If (Me._Chosei_kazeiwari_hendo_5pc.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chosei_kazeiwari_hendo_5pc = value
                Me.SendPropertyChanged("Chosei_kazeiwari_hendo_5pc")
            End If
        End Set
    End Property

    <Column(Storage:="_Chosei_kazeiwari_hendo_8pc", Name:="chosei_kazeiwari_hendo_8pc", DbType:="Money")>  _
    Public Property Chosei_kazeiwari_hendo_8pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Chosei_kazeiwari_hendo_8pc
        End Get
        Set
            If (Me._Chosei_kazeiwari_hendo_8pc.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chosei_kazeiwari_hendo_8pc = value
                Me.SendPropertyChanged("Chosei_kazeiwari_hendo_8pc")
            End If
        End Set
    End Property

    <Column(Storage:="_Chosei_kazeiwari_hendo_Kei8pc", Name:="chosei_kazeiwari_hendo_Kei8pc", DbType:="Money")>  _
    Public Property Chosei_kazeiwari_hendo_Kei8pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Chosei_kazeiwari_hendo_Kei8pc
        End Get
        Set
            If (Me._Chosei_kazeiwari_hendo_Kei8pc.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chosei_kazeiwari_hendo_Kei8pc = value
                Me.SendPropertyChanged("Chosei_kazeiwari_hendo_Kei8pc")
            End If
        End Set
    End Property

    <Column(Storage:="_Chosei_kazeiwari_hendo_10pc", Name:="chosei_kazeiwari_hendo_10pc", DbType:="Money")>  _
    Public Property Chosei_kazeiwari_hendo_10pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Chosei_kazeiwari_hendo_10pc
        End Get
        Set
            If (Me._Chosei_kazeiwari_hendo_10pc.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chosei_kazeiwari_hendo_10pc = value
                Me.SendPropertyChanged("Chosei_kazeiwari_hendo_10pc")
            End If
        End Set
    End Property

    <Column(Storage:="_Chse_gymteny_kngk", Name:="chse_gymteny_kngk", DbType:="Money")>  _
    Public Property Chse_gymteny_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chse_gymteny_kngk
        End Get
        Set
            If (Me._Chse_gymteny_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chse_gymteny_kngk = value
                Me.SendPropertyChanged("Chse_gymteny_kngk")
            End If
        End Set
    End Property

    <Column(Storage:="_Chosei_gyomutenyo_5pc", Name:="chosei_gyomutenyo_5pc", DbType:="Money")>  _
    Public Property Chosei_gyomutenyo_5pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Chosei_gyomutenyo_5pc
        End Get
        Set
            If (Me._Chosei_gyomutenyo_5pc.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chosei_gyomutenyo_5pc = value
                Me.SendPropertyChanged("Chosei_gyomutenyo_5pc")
            End If
        End Set
    End Property

    <Column(Storage:="_Chosei_gyomutenyo_8pc", Name:="chosei_gyomutenyo_8pc", DbType:="Money")>  _
    Public Property Chosei_gyomutenyo_8pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Chosei_gyomutenyo_8pc
        End Get
        Set
            If (Me._Chosei_gyomutenyo_8pc.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chosei_gyomutenyo_8pc = value
                Me.SendPropertyChanged("Chosei_gyomutenyo_8pc")
            End If
        End Set
    End Property

    <Column(Storage:="_Chosei_gyomutenyo_Kei8pc", Name:="chosei_gyomutenyo_Kei8pc", DbType:="Money")>  _
    Public Property Chosei_gyomutenyo_Kei8pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Chosei_gyomutenyo_Kei8pc
        End Get
        Set
            If (Me._Chosei_gyomutenyo_Kei8pc.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chosei_gyomutenyo_Kei8pc = value
                Me.SendPropertyChanged("Chosei_gyomutenyo_Kei8pc")
            End If
        End Set
    End Property

    <Column(Storage:="_Chosei_gyomutenyo_10pc", Name:="chosei_gyomutenyo_10pc", DbType:="Money")>  _
    Public Property Chosei_gyomutenyo_10pc() As System.Nullable(Of Decimal)
        Get
            Return Me._Chosei_gyomutenyo_10pc
        End Get
        Set
            If (Me._Chosei_gyomutenyo_10pc.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chosei_gyomutenyo_10pc = value
                Me.SendPropertyChanged("Chosei_gyomutenyo_10pc")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The ksdr_kaish pair holds a gk amount and a shohz amount. Both are nullable, so one can be
    ''' NULL while the other holds a number.
    ''' </summary>
    <Column(Storage:="_Ksdr_kaish_gk_kngk", Name:="ksdr_kaish_gk_kngk", DbType:="Money")>  _
    Public Property Ksdr_kaish_gk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ksdr_kaish_gk_kngk
        End Get
        Set
            If (Me._Ksdr_kaish_gk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ksdr_kaish_gk_kngk = value
                Me.SendPropertyChanged("Ksdr_kaish_gk_kngk")
            End If
        End Set
    End Property

    <Column(Storage:="_Ksdr_kaish_shohz_kngk", Name:="ksdr_kaish_shohz_kngk", DbType:="Money")>  _
    Public Property Ksdr_kaish_shohz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ksdr_kaish_shohz_kngk
        End Get
        Set
            If (Me._Ksdr_kaish_shohz_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ksdr_kaish_shohz_kngk = value
                Me.SendPropertyChanged("Ksdr_kaish_shohz_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The urag_hnkn amounts follow the same gk and shohz pairing as the ksdr ones, with no rule
    ''' between them here.
    ''' </summary>
    <Column(Storage:="_Urag_hnkn_gk_kngk", Name:="urag_hnkn_gk_kngk", DbType:="Money")>  _
    Public Property Urag_hnkn_gk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Urag_hnkn_gk_kngk
        End Get
        Set
            If (Me._Urag_hnkn_gk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Urag_hnkn_gk_kngk = value
                Me.SendPropertyChanged("Urag_hnkn_gk_kngk")
            End If
        End Set
    End Property

    <Column(Storage:="_Urag_hnkn_shohz_kngk", Name:="urag_hnkn_shohz_kngk", DbType:="Money")>  _
    Public Property Urag_hnkn_shohz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Urag_hnkn_shohz_kngk
        End Get
        Set
            If (Me._Urag_hnkn_shohz_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Urag_hnkn_shohz_kngk = value
                Me.SendPropertyChanged("Urag_hnkn_shohz_kngk")
            End If
        End Set
    End Property

    <Column(Storage:="_Ksdr_gk_kngk", Name:="ksdr_gk_kngk", DbType:="Money")>  _
    Public Property Ksdr_gk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ksdr_gk_kngk
        End Get
        Set
            If (Me._Ksdr_gk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ksdr_gk_kngk = value
                Me.SendPropertyChanged("Ksdr_gk_kngk")
            End If
        End Set
    End Property

    <Column(Storage:="_Ksdr_shohz_kngk", Name:="ksdr_shohz_kngk", DbType:="Money")>  _
    Public Property Ksdr_shohz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ksdr_shohz_kngk
        End Get
        Set
            If (Me._Ksdr_shohz_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ksdr_shohz_kngk = value
                Me.SendPropertyChanged("Ksdr_shohz_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Kjkkn_kzurag_kngk and Znnen_kzurag_kngk share the row but are never compared here. Storing
    ''' one does not check it against the other.
    ''' </summary>
    <Column(Storage:="_Kjkkn_kzurag_kngk", Name:="kjkkn_kzurag_kngk", DbType:="Money")>  _
    Public Property Kjkkn_kzurag_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kjkkn_kzurag_kngk
        End Get
        Set
            If (Me._Kjkkn_kzurag_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kjkkn_kzurag_kngk = value
                Me.SendPropertyChanged("Kjkkn_kzurag_kngk")
            End If
        End Set
    End Property

    <Column(Storage:="_Znnen_kzurag_kngk", Name:="znnen_kzurag_kngk", DbType:="Money")>  _
    Public Property Znnen_kzurag_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Znnen_kzurag_kngk
        End Get
        Set
            If (Me._Znnen_kzurag_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Znnen_kzurag_kngk = value
                Me.SendPropertyChanged("Znnen_kzurag_kngk")
            End If
        End Set
    End Property

    <Column(Storage:="_Chkn_nfz_kngk", Name:="chkn_nfz_kngk", DbType:="Money")>  _
    Public Property Chkn_nfz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chkn_nfz_kngk
        End Get
        Set
            If (Me._Chkn_nfz_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chkn_nfz_kngk = value
                Me.SendPropertyChanged("Chkn_nfz_kngk")
            End If
        End Set
    End Property

    <Column(Storage:="_Chkn_nfjotwr_kngk", Name:="chkn_nfjotwr_kngk", DbType:="Money")>  _
    Public Property Chkn_nfjotwr_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chkn_nfjotwr_kngk
        End Get
        Set
            If (Me._Chkn_nfjotwr_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chkn_nfjotwr_kngk = value
                Me.SendPropertyChanged("Chkn_nfjotwr_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same 0-255 Byte range as the other kbn columns. Nothing stays distinct from 0.
    ''' </summary>
    <Column(Storage:="_Gep_kjn_kbn", Name:="gep_kjn_kbn", DbType:="TinyInt")>  _
    Public Property Gep_kjn_kbn() As System.Nullable(Of Byte)
        Get
            ' Returns Nothing for a NULL column. A test such as Gep_kjn_kbn = 1 then yields
            ' Nothing in VB, and an If treats that as False.
            Return Me._Gep_kjn_kbn
        End Get
        Set
            If (Me._Gep_kjn_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gep_kjn_kbn = value
                Me.SendPropertyChanged("Gep_kjn_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each TinyInt property stands alone. Setting this code does not clear or alter Gep_kjn_kbn or
    ''' any other code.
    ''' </summary>
    <Column(Storage:="_Nbh_kjn_kbn", Name:="nbh_kjn_kbn", DbType:="TinyInt")>  _
    Public Property Nbh_kjn_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Nbh_kjn_kbn
        End Get
        Set
            If (Me._Nbh_kjn_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nbh_kjn_kbn = value
                Me.SendPropertyChanged("Nbh_kjn_kbn")
            End If
        End Set
    End Property

    <Column(Storage:="_Koj_snkkjn_kbn", Name:="koj_snkkjn_kbn", DbType:="TinyInt")>  _
    Public Property Koj_snkkjn_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Koj_snkkjn_kbn
        End Get
        Set
            If (Me._Koj_snkkjn_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Koj_snkkjn_kbn = value
                Me.SendPropertyChanged("Koj_snkkjn_kbn")
            End If
        End Set
    End Property

    <Column(Storage:="_Gnknshg_kaik_kbn", Name:="gnknshg_kaik_kbn", DbType:="TinyInt")>  _
    Public Property Gnknshg_kaik_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Gnknshg_kaik_kbn
        End Get
        Set
            If (Me._Gnknshg_kaik_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gnknshg_kaik_kbn = value
                Me.SendPropertyChanged("Gnknshg_kaik_kbn")
            End If
        End Set
    End Property

    <Column(Storage:="_Snkjkksk_kbn", Name:="snkjkksk_kbn", DbType:="TinyInt")>  _
    Public Property Snkjkksk_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Snkjkksk_kbn
        End Get
        Set
            If (Me._Snkjkksk_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snkjkksk_kbn = value
                Me.SendPropertyChanged("Snkjkksk_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Int, like the other date fields. Nothing here validates its value.
    ''' </summary>
    <Column(Storage:="_Shnse_date", Name:="shnse_date", DbType:="Int")>  _
    Public Property Shnse_date() As System.Nullable(Of Integer)
        Get
            ' Returns the stored Integer as it is. Code that needs a Date must convert it itself.
            Return Me._Shnse_date
        End Get
        Set
            If (Me._Shnse_date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shnse_date = value
                Me.SendPropertyChanged("Shnse_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(6). No setter in this class checks length against its column size, so the caller
    ''' must keep text within each column's limit.
    ''' </summary>
    <Column(Storage:="_Zmshcho_mei", Name:="zmshcho_mei", DbType:="NVarChar(6)")>  _
    Public Property Zmshcho_mei() As String
        Get
            ' Returns whatever was assigned, at any length. The NVarChar(6) limit applies only at
            ' the database, not in this object.
            Return Me._Zmshcho_mei
        End Get
        Set
            ' String.Equals, not =, decides whether this is a change. In VB, = treats Nothing and
            ' "" as equal, so it would hide a move from one to the other.
            If (String.Equals(Me._Zmshcho_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Zmshcho_mei = value
                Me.SendPropertyChanged("Zmshcho_mei")
            End If
        End Set
    End Property

    <Column(Storage:="_Nozch_mei", Name:="nozch_mei", DbType:="NVarChar(30)")>  _
    Public Property Nozch_mei() As String
        Get
            Return Me._Nozch_mei
        End Get
        Set
            If (String.Equals(Me._Nozch_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Nozch_mei = value
                Me.SendPropertyChanged("Nozch_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Kept as text, so leading zeros and separators are stored as given.
    ''' </summary>
    <Column(Storage:="_Tel_no", Name:="tel_no", DbType:="NVarChar(16)")>  _
    Public Property Tel_no() As String
        Get
            Return Me._Tel_no
        End Get
        Set
            ' Text is compared as written, so "03-1" and "031" differ and fire both events. No
            ' separators are stripped or added here.
            If (String.Equals(Me._Tel_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Tel_no = value
                Me.SendPropertyChanged("Tel_no")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each kana and mei column is stored separately. Setting Meish_mei does not fill Meish_kana,
    ''' and each may be NULL on its own.
    ''' </summary>
    <Column(Storage:="_Meish_kana", Name:="meish_kana", DbType:="NVarChar(24)")>  _
    Public Property Meish_kana() As String
        Get
            Return Me._Meish_kana
        End Get
        Set
            If (String.Equals(Me._Meish_kana, value) = false) Then
                Me.SendPropertyChanging
                Me._Meish_kana = value
                Me.SendPropertyChanged("Meish_kana")
            End If
        End Set
    End Property

    ''' <summary>
    ''' meish_mei allows 14 characters against 24 for meish_kana, so the same text can fit one
    ''' column and not the other.
    ''' </summary>
    <Column(Storage:="_Meish_mei", Name:="meish_mei", DbType:="NVarChar(14)")>  _
    Public Property Meish_mei() As String
        Get
            Return Me._Meish_mei
        End Get
        Set
            If (String.Equals(Me._Meish_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Meish_mei = value
                Me.SendPropertyChanged("Meish_mei")
            End If
        End Set
    End Property

    <Column(Storage:="_Shme_kana", Name:="shme_kana", DbType:="NVarChar(24)")>  _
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

    <Column(Storage:="_Shme_mei", Name:="shme_mei", DbType:="NVarChar(12)")>  _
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

    <Column(Storage:="_Kri_tnto_mei", Name:="kri_tnto_mei", DbType:="NVarChar(12)")>  _
    Public Property Kri_tnto_mei() As String
        Get
            Return Me._Kri_tnto_mei
        End Get
        Set
            If (String.Equals(Me._Kri_tnto_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Kri_tnto_mei = value
                Me.SendPropertyChanged("Kri_tnto_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The knyu_kkn properties, text and Byte alike, are set one at a time. No member checks that
    ''' they are filled together, so a row can hold some of them and NULL for the rest.
    ''' </summary>
    <Column(Storage:="_Knyu_kkn_mei", Name:="knyu_kkn_mei", DbType:="NVarChar(10)")>  _
    Public Property Knyu_kkn_mei() As String
        Get
            Return Me._Knyu_kkn_mei
        End Get
        Set
            If (String.Equals(Me._Knyu_kkn_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Knyu_kkn_mei = value
                Me.SendPropertyChanged("Knyu_kkn_mei")
            End If
        End Set
    End Property

    <Column(Storage:="_Knyu_kkn_kbn", Name:="knyu_kkn_kbn", DbType:="TinyInt")>  _
    Public Property Knyu_kkn_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Knyu_kkn_kbn
        End Get
        Set
            If (Me._Knyu_kkn_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Knyu_kkn_kbn = value
                Me.SendPropertyChanged("Knyu_kkn_kbn")
            End If
        End Set
    End Property

    <Column(Storage:="_Knyu_kkn_stn_mei", Name:="knyu_kkn_stn_mei", DbType:="NVarChar(10)")>  _
    Public Property Knyu_kkn_stn_mei() As String
        Get
            Return Me._Knyu_kkn_stn_mei
        End Get
        Set
            If (String.Equals(Me._Knyu_kkn_stn_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Knyu_kkn_stn_mei = value
                Me.SendPropertyChanged("Knyu_kkn_stn_mei")
            End If
        End Set
    End Property

    <Column(Storage:="_Knyu_kkn_hstn_kbn", Name:="knyu_kkn_hstn_kbn", DbType:="TinyInt")>  _
    Public Property Knyu_kkn_hstn_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Knyu_kkn_hstn_kbn
        End Get
        Set
            If (Me._Knyu_kkn_hstn_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Knyu_kkn_hstn_kbn = value
                Me.SendPropertyChanged("Knyu_kkn_hstn_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Only four characters fit knyu_kkn_ykn_mei, the shortest text column in this class.
    ''' </summary>
    <Column(Storage:="_Knyu_kkn_ykn_mei", Name:="knyu_kkn_ykn_mei", DbType:="NVarChar(4)")>  _
    Public Property Knyu_kkn_ykn_mei() As String
        Get
            Return Me._Knyu_kkn_ykn_mei
        End Get
        Set
            If (String.Equals(Me._Knyu_kkn_ykn_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Knyu_kkn_ykn_mei = value
                Me.SendPropertyChanged("Knyu_kkn_ykn_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text, not a number, so leading zeros survive. Up to 20 characters.
    ''' </summary>
    <Column(Storage:="_Knyu_kkn_koza_no", Name:="knyu_kkn_koza_no", DbType:="NVarChar(20)")>  _
    Public Property Knyu_kkn_koza_no() As String
        Get
            Return Me._Knyu_kkn_koza_no
        End Get
        Set
            ' Assigning "0012" after "12" counts as a change because the strings differ. A numeric
            ' type would have made them equal and lost the zeros.
            If (String.Equals(Me._Knyu_kkn_koza_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Knyu_kkn_koza_no = value
                Me.SendPropertyChanged("Knyu_kkn_koza_no")
            End If
        End Set
    End Property

    <Column(Storage:="_Knyu_kkn_ybnkyk_mei", Name:="knyu_kkn_ybnkyk_mei", DbType:="NVarChar(8)")>  _
    Public Property Knyu_kkn_ybnkyk_mei() As String
        Get
            Return Me._Knyu_kkn_ybnkyk_mei
        End Get
        Set
            If (String.Equals(Me._Knyu_kkn_ybnkyk_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Knyu_kkn_ybnkyk_mei = value
                Me.SendPropertyChanged("Knyu_kkn_ybnkyk_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text up to 20 characters, handled the same way as Knyu_kkn_koza_no.
    ''' </summary>
    <Column(Storage:="_Knyu_kkn_ychkn_no", Name:="knyu_kkn_ychkn_no", DbType:="NVarChar(20)")>  _
    Public Property Knyu_kkn_ychkn_no() As String
        Get
            Return Me._Knyu_kkn_ychkn_no
        End Get
        Set
            If (String.Equals(Me._Knyu_kkn_ychkn_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Knyu_kkn_ychkn_no = value
                Me.SendPropertyChanged("Knyu_kkn_ychkn_no")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Declared after the knyu_kkn block, yet it maps to a Money column like the other kzssn
    ''' amounts. Its position in the class has no bearing on its column.
    ''' </summary>
    <Column(Storage:="_Kzssn_menzjg_zk_kngk", Name:="kzssn_menzjg_zk_kngk", DbType:="Money")>  _
    Public Property Kzssn_menzjg_zk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzssn_menzjg_zk_kngk
        End Get
        Set
            If (Me._Kzssn_menzjg_zk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzssn_menzjg_zk_kngk = value
                Me.SendPropertyChanged("Kzssn_menzjg_zk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the only column marked UpdateCheck.Never. There is no version column, so on update
    ''' or delete LINQ to SQL puts the original value of every other mapped column in the WHERE
    ''' clause. If another user changed any of those columns since this row was loaded,
    ''' SubmitChanges raises a ChangeConflictException. A difference in this column alone never
    ''' causes a conflict.
    ''' </summary>
    <Column(Storage:="_Sishksn_date", Name:="sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property Sishksn_date() As System.Nullable(Of Date)
        Get
            ' Returns the value as set in memory. Only after a reload does it show the rounding
            ' that the datetime column applies.
            Return Me._Sishksn_date
        End Get
        Set
            ' Date equality compares ticks only and ignores Kind, so the same clock time given as
            ' Local and then as Utc counts as no change.
            If (Me._Sishksn_date.Equals(value) = false) Then
                ' The changing event fires here as for every other column, so the snapshot still
                ' records the old time and the new one is written on submit. Only the WHERE clause
                ' leaves this column out.
                Me.SendPropertyChanging
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike Sishksn_date, this column keeps the default update check. Its loaded value goes into
    ''' the WHERE clause, so if another session rewrote it after the load, this row's update
    ''' conflicts.
    ''' </summary>
    <Column(Storage:="_Sishksnusr_mei", Name:="sishksnusr_mei", DbType:="NVarChar(40)")>  _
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
    ''' Raised before each actual change, never for a set that leaves the value equal.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after the field holds the new value and carries the property name. Handlers run
    ''' synchronously on the thread that called the setter. Windows Forms controls bound to this
    ''' object therefore need the setters called on the UI thread.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' One shared instance serves every changing event, so a set allocates no args for it. Its
    ''' property name is String.Empty, so listeners learn that something on this row is about to
    ''' change, but not what. LINQ to SQL copies the whole row at that point and needs no name. A
    ''' listener that needs the name must use PropertyChanged.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Overridable. An override that does not call this base method stops LINQ to SQL from taking
    ''' its snapshot, so changes made through the setters are not written on submit.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the delegate field VB declares behind the PropertyChanging
        ' event. It holds Nothing until a handler is added, so with no tracker or binding attached
        ' nothing is raised and the setter simply overwrites the field.
        If (Not (PropertyChangingEvent) Is Nothing) Then
            ' The sender is Me, so one handler attached to many rows can tell which row is about
            ' to change. The args are the shared instance, so handlers must not depend on its
            ' property name.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Also Overridable. An override must still pass the name through, because bindings rely on it.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' This test skips building PropertyChangedEventArgs when nobody is listening.
        If (Not (PropertyChangedEvent) Is Nothing) Then
            ' A new args object is built each time, because each one carries its own name.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
