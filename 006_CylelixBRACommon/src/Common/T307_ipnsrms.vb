Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
''' <summary>
''' Table() has no Name, so LINQ to SQL maps this class to a table called T307_ipnsrms. Renaming the
''' class changes the table it queries unless a Name is added. Columns are matched by the Name in
''' each Column attribute, not by property name. There is no constructor, so a new object has
''' Kaik_nen_date set to 0 and every string and nullable member set to Nothing.
''' </summary>
<Table()> _
Public Class T307_ipnsrms
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One argument object with an empty name serves every PropertyChanging raise on every
    ''' instance, so a set allocates nothing for it. The change tracker only needs to know that
    ''' something on the object is about to change, not what. PropertyChangingEventArgs exposes its
    ''' name read-only, so the shared object cannot carry one raise's name into another.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)


    ''' <summary>
    ''' LINQ to SQL fills this field directly when it loads a row, because the Column attribute
    ''' names it as Storage. The setter and both events are skipped during loading, so a freshly
    ''' read object raises nothing and counts as unchanged. Renaming the field means also editing
    ''' the Storage string on the key property, or the key column loses its mapping.
    ''' </summary>
    Private _Kaik_nen_date As Integer

    ''' <summary>
    ''' This is the text half of the key. Like every backing field here, LINQ to SQL reads and
    ''' writes it through the Storage name in its Column attribute. Only code that goes through the
    ''' Jgynusi_mei property raises change events; a write to the field from inside the class would
    ''' bypass the change tracker.
    ''' </summary>
    Private _Jgynusi_mei As String

    ''' <summary>
    ''' A new object leaves this Nothing, and Nothing is sent as NULL. An insert that never sets
    ''' Jush_mei therefore stores NULL in jush_mei, not an empty string.
    ''' </summary>
    Private _Jush_mei As String

    Private _Mesh_mei As String

    ''' <summary>
    ''' Nullable(Of Byte) lets the field hold Nothing, meaning no code, apart from a code of 0.
    ''' Reading it with GetValueOrDefault turns Nothing into 0 and loses that difference. Reading
    ''' Value while it holds Nothing throws InvalidOperationException.
    ''' </summary>
    Private _Kri_kbn As Nullable(Of Byte)

    ''' <summary>
    ''' The Jgy amounts form a grid of four prefixes (shir, keh, ktssn, shk) by three suffixes
    ''' (ksnshtk, kzgai_sir, kz_sir). Nothing in the class derives one cell from another or keeps
    ''' sums consistent, so any such rule has to be applied by the caller before the values are set.
    ''' </summary>
    Private _Jgy_shir_ksnshtk_kngk As Nullable(Of Decimal)

    ''' <summary>
    ''' Every grid cell can be Nothing. Visual Basic arithmetic on Nullable(Of Decimal) yields
    ''' Nothing when either operand is Nothing, so adding 100 to a cell holding Nothing gives
    ''' Nothing, not 100. A caller that totals cells must first decide how empty cells count, for
    ''' example by reading each one with GetValueOrDefault, which turns Nothing into 0.
    ''' </summary>
    Private _Jgy_shir_kzgai_sir_kngk As Nullable(Of Decimal)

    Private _Jgy_shir_kz_sir_kngk As Nullable(Of Decimal)

    ''' <summary>
    ''' The keh row starts here and repeats the shir suffixes in the same order: ksnshtk, kzgai_sir,
    ''' kz_sir. Each cell is its own column. Changing one cell puts only that column in the UPDATE's
    ''' SET list, and the other cells are left as the database holds them.
    ''' </summary>
    Private _Jgy_keh_ksnshtk_kngk As Nullable(Of Decimal)

    Private _Jgy_keh_kzgai_sir_kngk As Nullable(Of Decimal)

    Private _Jgy_keh_kz_sir_kngk As Nullable(Of Decimal)

    ''' <summary>
    ''' The ktssn row. No setter in the class reads another cell, so the order in which the cells of
    ''' this or any other row are set has no effect on what ends up stored.
    ''' </summary>
    Private _Jgy_ktssn_ksnshtk_kngk As Nullable(Of Decimal)

    Private _Jgy_ktssn_kzgai_sir_kngk As Nullable(Of Decimal)

    Private _Jgy_ktssn_kz_sir_kngk As Nullable(Of Decimal)

    ''' <summary>
    ''' The shk row closes the Jgy grid, which has twelve amount fields in all, four rows of three.
    ''' </summary>
    Private _Jgy_shk_ksnshtk_kngk As Nullable(Of Decimal)

    Private _Jgy_shk_kzgai_sir_kngk As Nullable(Of Decimal)

    Private _Jgy_shk_kz_sir_kngk As Nullable(Of Decimal)

    ''' <summary>
    ''' The Fdsn amounts use the same three suffixes for keh, ktssn and shk. There is no Fdsn shir
    ''' row, so code that walks the Jgy grid cannot apply the same loop here unchanged.
    ''' </summary>
    Private _Fdsn_keh_ksnshtk_kngk As Nullable(Of Decimal)

    ''' <summary>
    ''' The Fdsn keh row has the same suffixes as the Jgy keh row. A cell-by-cell copy between the
    ''' two groups pairs names that differ only in the prefix, for example Jgy_keh_kz_sir_kngk with
    ''' Fdsn_keh_kz_sir_kngk.
    ''' </summary>
    Private _Fdsn_keh_kzgai_sir_kngk As Nullable(Of Decimal)

    Private _Fdsn_keh_kz_sir_kngk As Nullable(Of Decimal)

    Private _Fdsn_ktssn_ksnshtk_kngk As Nullable(Of Decimal)

    Private _Fdsn_ktssn_kzgai_sir_kngk As Nullable(Of Decimal)

    Private _Fdsn_ktssn_kz_sir_kngk As Nullable(Of Decimal)

    Private _Fdsn_shk_ksnshtk_kngk As Nullable(Of Decimal)

    Private _Fdsn_shk_kzgai_sir_kngk As Nullable(Of Decimal)

    Private _Fdsn_shk_kz_sir_kngk As Nullable(Of Decimal)

    ''' <summary>
    ''' The Nni group repeats the full Jgy grid and adds Nni_jgy_mei, a text column of only four
    ''' characters.
    ''' </summary>
    Private _Nni_jgy_mei As String

    ''' <summary>
    ''' This is the first amount of the Nni grid. The twelve Nni amounts match the twelve Jgy cells
    ''' one for one by row and suffix, so the Nni and Jgy grids line up cell for cell. The Fdsn grid
    ''' has only nine cells.
    ''' </summary>
    Private _Nni_shir_ksnshtk_kngk As Nullable(Of Decimal)

    Private _Nni_shir_kzgai_sir_kngk As Nullable(Of Decimal)

    Private _Nni_shir_kz_sir_kngk As Nullable(Of Decimal)

    Private _Nni_keh_ksnshtk_kngk As Nullable(Of Decimal)

    Private _Nni_keh_kzgai_sir_kngk As Nullable(Of Decimal)

    Private _Nni_keh_kz_sir_kngk As Nullable(Of Decimal)

    Private _Nni_ktssn_ksnshtk_kngk As Nullable(Of Decimal)

    Private _Nni_ktssn_kzgai_sir_kngk As Nullable(Of Decimal)

    Private _Nni_ktssn_kz_sir_kngk As Nullable(Of Decimal)

    Private _Nni_shk_ksnshtk_kngk As Nullable(Of Decimal)

    Private _Nni_shk_kzgai_sir_kngk As Nullable(Of Decimal)

    Private _Nni_shk_kz_sir_kngk As Nullable(Of Decimal)

    ''' <summary>
    ''' Kzsir_gk_kngk and Sjrkojz_kngk are stored values. Nothing here recalculates them when other
    ''' amounts change, so they stay as last assigned until a caller sets them.
    ''' </summary>
    Private _Kzsir_gk_kngk As Nullable(Of Decimal)

    ''' <summary>
    ''' Like Kzsir_gk_kngk, this amount starts as Nothing on a new object and is written as NULL
    ''' unless a caller sets it.
    ''' </summary>
    Private _Sjrkojz_kngk As Nullable(Of Decimal)

    ''' <summary>
    ''' The Knpsnkk flags are Nullable(Of Boolean). In a Visual Basic If, a flag holding Nothing
    ''' behaves as False, so If Knpsnkk_ktssnk_flg Then takes the Else branch both for a stored
    ''' False and for an unset flag. Code that must tell those two apart has to test HasValue first.
    ''' </summary>
    Private _Knpsnkk_ktssnk_flg As Nullable(Of Boolean)

    Private _Knpsnkk_sirkeh_zok_flg As Nullable(Of Boolean)

    Private _Knpsnkk_othe_flg As Nullable(Of Boolean)

    ''' <summary>
    ''' This is free text beside the flags. Its 54-character width comes only from the Column
    ''' attribute on its property; the field itself holds a String of any length.
    ''' </summary>
    Private _Knpsnkk_othe_mei As String

    Private _Kzs_kri_kbn As Nullable(Of Byte)

    ''' <summary>
    ''' There are five fixed slots, d1 to d5, and each one is a full set of columns. Because there
    ''' is no list, a sixth entry has nowhere to go, and code that walks the slots must name each
    ''' member. No column marks a slot as used. A slot whose columns are all Nothing is only an
    ''' empty slot, and nothing keeps the filled slots contiguous.
    ''' </summary>
    Private _Kzs_d1_ssn_shri_mei As String

    ''' <summary>
    ''' This is an Int column. The class applies no date format or range check, so any Integer is
    ''' stored as given. The same holds for every other Int date column in the class.
    ''' </summary>
    Private _Kzs_d1_ssn_jyt_date As Nullable(Of Integer)

    ''' <summary>
    ''' Each slot amount is a Money column, like the grid cells. Nothing in one slot and 0 in
    ''' another are stored differently, as NULL and as 0.
    ''' </summary>
    Private _Kzs_d1_ssn_trhk_kngk As Nullable(Of Decimal)

    Private _Kzs_d1_ssn_mei As String

    Private _Kzs_d1_ssn_shzi_mei As String

    ''' <summary>
    ''' Slot d2 starts here and repeats the d1 layout field for field: shri_mei, jyt_date,
    ''' trhk_kngk, mei, shzi_mei. Slots d3 to d5 repeat it again.
    ''' </summary>
    Private _Kzs_d2_ssn_shri_mei As String

    Private _Kzs_d2_ssn_jyt_date As Nullable(Of Integer)

    Private _Kzs_d2_ssn_trhk_kngk As Nullable(Of Decimal)

    Private _Kzs_d2_ssn_mei As String

    Private _Kzs_d2_ssn_shzi_mei As String

    Private _Kzs_d3_ssn_shri_mei As String

    Private _Kzs_d3_ssn_jyt_date As Nullable(Of Integer)

    Private _Kzs_d3_ssn_trhk_kngk As Nullable(Of Decimal)

    Private _Kzs_d3_ssn_mei As String

    Private _Kzs_d3_ssn_shzi_mei As String

    Private _Kzs_d4_ssn_shri_mei As String

    Private _Kzs_d4_ssn_jyt_date As Nullable(Of Integer)

    Private _Kzs_d4_ssn_trhk_kngk As Nullable(Of Decimal)

    Private _Kzs_d4_ssn_mei As String

    Private _Kzs_d4_ssn_shzi_mei As String

    Private _Kzs_d5_ssn_shri_mei As String

    Private _Kzs_d5_ssn_jyt_date As Nullable(Of Integer)

    Private _Kzs_d5_ssn_trhk_kngk As Nullable(Of Decimal)

    Private _Kzs_d5_ssn_mei As String

    Private _Kzs_d5_ssn_shzi_mei As String

    ''' <summary>
    ''' The Ysm fields are declared in a different order from the Kzs ones, starting with mei. LINQ
    ''' to SQL maps columns by the Storage and Name values in each attribute, not by declaration
    ''' order, so reordering fields changes nothing in the mapping.
    ''' </summary>
    Private _Ysm_d1_ssn_mei As String

    Private _Ysm_d1_ssn_shzi_mei As String

    Private _Ysm_d1_ssn_trhk_kngk As Nullable(Of Decimal)

    Private _Ysm_d1_ssn_shri_mei As String

    ''' <summary>
    ''' The Ysm date is held as String, unlike the Integer Kzs date, so values here sort as text. In
    ''' ordinal order "9" comes after "10", while as Integers 9 comes before 10.
    ''' </summary>
    Private _Ysm_d1_ssn_jyt_date As String

    Private _Ysm_d2_ssn_mei As String

    Private _Ysm_d2_ssn_shzi_mei As String

    Private _Ysm_d2_ssn_trhk_kngk As Nullable(Of Decimal)

    Private _Ysm_d2_ssn_shri_mei As String

    Private _Ysm_d2_ssn_jyt_date As String

    Private _Ysm_d3_ssn_mei As String

    Private _Ysm_d3_ssn_shzi_mei As String

    Private _Ysm_d3_ssn_trhk_kngk As Nullable(Of Decimal)

    Private _Ysm_d3_ssn_shri_mei As String

    Private _Ysm_d3_ssn_jyt_date As String

    Private _Ysm_d4_ssn_mei As String

    Private _Ysm_d4_ssn_shzi_mei As String

    Private _Ysm_d4_ssn_trhk_kngk As Nullable(Of Decimal)

    Private _Ysm_d4_ssn_shri_mei As String

    Private _Ysm_d4_ssn_jyt_date As String

    Private _Ysm_d5_ssn_mei As String

    Private _Ysm_d5_ssn_shzi_mei As String

    Private _Ysm_d5_ssn_trhk_kngk As Nullable(Of Decimal)

    Private _Ysm_d5_ssn_shri_mei As String

    Private _Ysm_d5_ssn_jyt_date As String

    ''' <summary>
    ''' The Knyu_kkn group has eight columns. All are text except the two TinyInt kbn codes,
    ''' Knyu_kkn_kbn and Knyu_kkn_hstn_kbn.
    ''' </summary>
    Private _Knyu_kkn_mei As String

    Private _Knyu_kkn_kbn As Nullable(Of Byte)

    Private _Knyu_kkn_stn_mei As String

    Private _Knyu_kkn_hstn_kbn As Nullable(Of Byte)

    Private _Knyu_kkn_ykn_mei As String

    Private _Knyu_kkn_koza_no As String

    Private _Knyu_kkn_ybnkyk_mei As String

    Private _Knyu_kkn_ychkn_no As String

    ''' <summary>
    ''' Tkngys_mei and Tkngys_shzi_mei stand outside any slot group. Their widths, 12 and 30, equal
    ''' those of the slot mei and shzi_mei columns, so names copied between them fit in either
    ''' direction.
    ''' </summary>
    Private _Tkngys_mei As String

    Private _Tkngys_shzi_mei As String

    ''' <summary>
    ''' The Tngz slots and the D1 to D5 slots have identical column sets (shri_mei, shtk_date,
    ''' trhk_kngk, trk_no, mei, shzi_mei) with the same types and lengths. A slot can therefore be
    ''' copied from one group to the other member by member. The Kzs slots differ: they have
    ''' jyt_date in place of shtk_date and no trk_no.
    ''' </summary>
    Private _Tngz_kri_kbn As Nullable(Of Byte)

    ''' <summary>
    ''' Slot d1 of the Tngz group is six fields wide. Swapping two slots, for example d1 and d2,
    ''' means exchanging six pairs of property values. Each exchanged property raises its own two
    ''' events, so a swap fires up to twenty-four events.
    ''' </summary>
    Private _Tngz_d1_ssn_shri_mei As String

    Private _Tngz_d1_ssn_shtk_date As Nullable(Of Integer)

    Private _Tngz_d1_ssn_trhk_kngk As Nullable(Of Decimal)

    ''' <summary>
    ''' trk_no is the column that the Tngz and unprefixed D slots have and the Kzs and Ysm slots
    ''' lack.
    ''' </summary>
    Private _Tngz_d1_ssn_trk_no As String

    Private _Tngz_d1_ssn_mei As String

    Private _Tngz_d1_ssn_shzi_mei As String

    Private _Tngz_d2_ssn_shri_mei As String

    Private _Tngz_d2_ssn_shtk_date As Nullable(Of Integer)

    Private _Tngz_d2_ssn_trhk_kngk As Nullable(Of Decimal)

    Private _Tngz_d2_ssn_trk_no As String

    Private _Tngz_d2_ssn_mei As String

    Private _Tngz_d2_ssn_shzi_mei As String

    Private _Tngz_d3_ssn_shri_mei As String

    Private _Tngz_d3_ssn_shtk_date As Nullable(Of Integer)

    Private _Tngz_d3_ssn_trhk_kngk As Nullable(Of Decimal)

    Private _Tngz_d3_ssn_trk_no As String

    Private _Tngz_d3_ssn_mei As String

    Private _Tngz_d3_ssn_shzi_mei As String

    Private _Tngz_d4_ssn_shri_mei As String

    Private _Tngz_d4_ssn_shtk_date As Nullable(Of Integer)

    Private _Tngz_d4_ssn_trhk_kngk As Nullable(Of Decimal)

    Private _Tngz_d4_ssn_trk_no As String

    Private _Tngz_d4_ssn_mei As String

    Private _Tngz_d4_ssn_shzi_mei As String

    Private _Tngz_d5_ssn_shri_mei As String

    Private _Tngz_d5_ssn_shtk_date As Nullable(Of Integer)

    Private _Tngz_d5_ssn_trhk_kngk As Nullable(Of Decimal)

    Private _Tngz_d5_ssn_trk_no As String

    Private _Tngz_d5_ssn_mei As String

    Private _Tngz_d5_ssn_shzi_mei As String

    ''' <summary>
    ''' The D1 to D5 columns that follow carry no group prefix. This code column sits just before
    ''' them, but no code here links its value to those slots.
    ''' </summary>
    Private _Ktsn_kri_kbn As Nullable(Of Byte)

    ''' <summary>
    ''' This is the first of five unprefixed slots, D1 to D5, thirty fields in all. Each slot is
    ''' laid out as in the Tngz group.
    ''' </summary>
    Private _D1_ssn_shri_mei As String

    Private _D1_ssn_shtk_date As Nullable(Of Integer)

    Private _D1_ssn_trhk_kngk As Nullable(Of Decimal)

    Private _D1_ssn_trk_no As String

    Private _D1_ssn_mei As String

    Private _D1_ssn_shzi_mei As String

    Private _D2_ssn_shri_mei As String

    Private _D2_ssn_shtk_date As Nullable(Of Integer)

    Private _D2_ssn_trhk_kngk As Nullable(Of Decimal)

    Private _D2_ssn_trk_no As String

    Private _D2_ssn_mei As String

    Private _D2_ssn_shzi_mei As String

    Private _D3_ssn_shri_mei As String

    Private _D3_ssn_shtk_date As Nullable(Of Integer)

    Private _D3_ssn_trhk_kngk As Nullable(Of Decimal)

    Private _D3_ssn_trk_no As String

    Private _D3_ssn_mei As String

    Private _D3_ssn_shzi_mei As String

    Private _D4_ssn_shri_mei As String

    Private _D4_ssn_shtk_date As Nullable(Of Integer)

    Private _D4_ssn_trhk_kngk As Nullable(Of Decimal)

    Private _D4_ssn_trk_no As String

    Private _D4_ssn_mei As String

    Private _D4_ssn_shzi_mei As String

    Private _D5_ssn_shri_mei As String

    Private _D5_ssn_shtk_date As Nullable(Of Integer)

    Private _D5_ssn_trhk_kngk As Nullable(Of Decimal)

    Private _D5_ssn_trk_no As String

    Private _D5_ssn_mei As String

    Private _D5_ssn_shzi_mei As String

    ''' <summary>
    ''' Tksh_jjo_date is an Integer date column outside any slot group. Like the others it accepts
    ''' any Integer, including 0 and negative numbers.
    ''' </summary>
    Private _Tksh_jjo_date As Nullable(Of Integer)

    Private _Tksh_jjo_mei As String

    ''' <summary>
    ''' Kzkkn_ji_date and Kzkkn_itr_date are the last Integer date columns before the DateTime
    ''' stamp.
    ''' </summary>
    Private _Kzkkn_ji_date As Nullable(Of Integer)

    Private _Kzkkn_itr_date As Nullable(Of Integer)

    ''' <summary>
    ''' This is the only DateTime column. SQL Server's datetime starts in the year 1753, so
    ''' Date.MinValue or any earlier date is accepted here but fails on submit.
    ''' </summary>
    Private _Sishksn_date As Nullable(Of Date)

    ''' <summary>
    ''' This is text of up to 40 characters. No code in the class sets it together with
    ''' Sishksn_date; each of the two is assigned through its own property.
    ''' </summary>
    Private _Sishksnusr_mei As String

    ''' <summary>
    ''' This is raised before a field changes. LINQ to SQL attaches its handler here for objects it
    ''' tracks.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' This is raised after the field holds the new value, with the property name. Listeners read
    ''' the new value back through the property inside their handler.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' This is one half of the composite primary key; Jgynusi_mei is the other. The property is a
    ''' plain Integer, so a new object starts at 0 and is inserted with 0 unless it is set. The key
    ''' pair identifies the object in the DataContext's identity cache. LINQ to SQL refuses to
    ''' submit a changed key member on a tracked object, so giving a stored row a different key
    ''' takes a delete and an insert, not an edit here.
    ''' </summary>
    <Column(Name:="kaik_nen_date", Storage:="_Kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property Kaik_nen_date() As Integer
        Get
            ' The getter returns the field as loaded or last set. Reading raises no event and does
            ' not count as a change, so bindings learn of new values only through the setters'
            ' PropertyChanged raise.
            Return Me._Kaik_nen_date
        End Get
        Set(ByVal value As Integer)
            ' The comparison comes first, so assigning the value already held raises nothing and
            ' does not mark the object modified. Copying an identical set of values onto a loaded
            ' object therefore produces no UPDATE.
            If ((Me._Kaik_nen_date = value) _
                        = False) Then
                ' The order is raise, write, announce. The changing notification must find the old
                ' value still in the field, and the changed notification must find the new one.
                ' Every setter in the class follows this same three-step order inside the same
                ' equality test.
                Me.SendPropertyChanging()
                ' Key members are plain writable fields here. The setter never refuses a value, so
                ' any rejection of a changed key comes later from the DataContext at
                ' SubmitChanges, not from this assignment.
                Me._Kaik_nen_date = value
                ' The literal must equal the property name, as every setter's literal must;
                ' SendPropertyChanged depends on it.
                Me.SendPropertyChanged("Kaik_nen_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the second key column, declared NOT NULL. A new object still starts with Nothing
    ''' here, and the setter accepts Nothing. The NOT NULL rule is applied only by the database,
    ''' when the insert is submitted.
    ''' </summary>
    <Column(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property Jgynusi_mei() As String
        Get
            ' On a new object this returns Nothing until it is set. Code that calls string methods
            ' on the result, such as Trim, throws NullReferenceException at that call.
            Return Me._Jgynusi_mei
        End Get
        Set(ByVal value As String)
            ' Because this is a key member, any value that passes this test makes the object's
            ' identity differ from the one it was loaded with. LINQ to SQL rejects that at
            ' SubmitChanges for a tracked object.
            If (String.Equals(Me._Jgynusi_mei, value) = False) Then
                Me.SendPropertyChanging()
                ' Ordinal comparison lets "ab" replace "AB" here, so the key text changes even
                ' when only letter case differs.
                Me._Jgynusi_mei = value
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' There is no CanBeNull:=False here, so LINQ to SQL treats this column as nullable and sends
    ''' Nothing as NULL rather than refusing it. Among the text columns, only Jgynusi_mei sets
    ''' CanBeNull:=False.
    ''' </summary>
    <Column(Name:="jush_mei", Storage:="_Jush_mei", DbType:="NVarChar(30)")>
    Public Property Jush_mei() As String
        Get
            ' NVarChar does not pad, so text saved as "AB" reads back as "AB". Nothing here trims
            ' or pads the value on the way out.
            Return Me._Jush_mei
        End Get
        Set(ByVal value As String)
            ' This applies to every optional text column. String.Equals is ordinal and
            ' case-sensitive, and it accepts Nothing on either side. Nothing and "" are different,
            ' so replacing Nothing with "" marks the row changed and stores an empty string where
            ' NULL was. A change of letter case alone is also a change. No setter checks length
            ' against the NVarChar size in the attribute.
            If (String.Equals(Me._Jush_mei, value) = False) Then
                ' If a PropertyChanging handler throws, the exception leaves the setter at this
                ' call and the field keeps its old text, because the assignment comes after the
                ' raise.
                Me.SendPropertyChanging()
                Me._Jush_mei = value
                ' If a PropertyChanged handler throws, the field already holds the new text when
                ' the exception reaches the caller of the setter. The value then stays changed
                ' even though the set appears to have failed.
                Me.SendPropertyChanged("Jush_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' mesh_mei allows 12 characters. A 13-character string passes the setter unchanged, and what
    ''' happens to it is decided only when the change reaches the database.
    ''' </summary>
    <Column(Name:="mesh_mei", Storage:="_Mesh_mei", DbType:="NVarChar(12)")>
    Public Property Mesh_mei() As String
        Get
            Return Me._Mesh_mei
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals is used here, not Me._Mesh_mei.Equals(value), because the
            ' instance call would throw NullReferenceException on a new object whose field is
            ' still Nothing. Trailing spaces count: "AB " differs from "AB", so the set goes
            ' through and the space is stored.
            If (String.Equals(Me._Mesh_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Mesh_mei = value
                Me.SendPropertyChanged("Mesh_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is a bare TinyInt code. The class gives no allowed set for it, and the setter takes any
    ''' Byte. Kzs_kri_kbn, Tngz_kri_kbn and Ktsn_kri_kbn follow the same rule, and no code here ties
    ''' any of them to this one or to each other.
    ''' </summary>
    <Column(Name:="kri_kbn", Storage:="_Kri_kbn", DbType:="TinyInt")>
    Public Property Kri_kbn() As Nullable(Of Byte)
        Get
            ' Nothing here means the column was NULL when loaded or has been cleared since. A
            ' returned 0 is a stored code.
            Return Me._Kri_kbn
        End Get
        Set(ByVal value As Nullable(Of Byte))
            ' Nullable.Equals treats two Nothing values as equal and Nothing as different from 0.
            ' Clearing a value to Nothing and filling Nothing with 0 are therefore both real
            ' changes that get written. TinyInt and Byte share the 0 to 255 range, so no value
            ' accepted by this setter can overflow the column.
            If (Me._Kri_kbn.Equals(value) = False) Then
                ' A Byte cannot exceed 255. A caller that converts the Integer 256 to Byte gets an
                ' OverflowException from that conversion, before this setter runs. The field
                ' therefore receives only 0 to 255 or Nothing.
                Me.SendPropertyChanging()
                Me._Kri_kbn = value
                ' A PropertyChanged handler that sets another property on this object runs that
                ' setter, with its own two events, inside this raise. The inner events finish
                ' before this call returns to the outer setter.
                Me.SendPropertyChanged("Kri_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the first of the amount columns. Every amount in the class has this shape:
    ''' Nullable(Of Decimal) on a Money column, with Nothing stored as NULL. Nothing and 0 are
    ''' different values. The money type keeps four decimal places and stops at about plus or minus
    ''' 922 trillion, while Decimal reaches further. Digits past the fourth decimal place do not
    ''' survive a round trip. A value outside the money range is accepted here and fails only when
    ''' the change is submitted.
    ''' </summary>
    <Column(Name:="jgy_shir_ksnshtk_kngk", Storage:="_Jgy_shir_ksnshtk_kngk", DbType:="Money")>
    Public Property Jgy_shir_ksnshtk_kngk() As Nullable(Of Decimal)
        Get
            ' Zero and Nothing come back as different values. 0D is a stored zero amount, and
            ' Nothing is NULL in the column. Sorting a list of objects by this property with LINQ
            ' to Objects puts the Nothing values first, ahead of any amount.
            Return Me._Jgy_shir_ksnshtk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Decimal equality is numeric, so 5.0 and 5.00 compare equal. Assigning 5.00 over a
            ' loaded 5.0 raises nothing, marks nothing, and leaves the field holding 5.0.
            If (Me._Jgy_shir_ksnshtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                ' Only this field changes. No other grid cell, total or flag is touched, so after
                ' a set the cells can disagree with any total a caller derived from them earlier.
                Me._Jgy_shir_ksnshtk_kngk = value
                Me.SendPropertyChanged("Jgy_shir_ksnshtk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Name keeps the column spelling in lower case while the property is capitalized. LINQ
    ''' queries are written with the property name, and the SQL that LINQ to SQL generates uses the
    ''' Name, so a query on Jgy_shir_kzgai_sir_kngk reads jgy_shir_kzgai_sir_kngk.
    ''' </summary>
    <Column(Name:="jgy_shir_kzgai_sir_kngk", Storage:="_Jgy_shir_kzgai_sir_kngk", DbType:="Money")>
    Public Property Jgy_shir_kzgai_sir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_shir_kzgai_sir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Equals is called here rather than =. With =, clearing a stored 5 would evaluate 5 =
            ' Nothing, which is Nothing, and comparing that with False is also Nothing. The If
            ' treats Nothing as False, so the write would be skipped and the clear lost.
            If (Me._Jgy_shir_kzgai_sir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jgy_shir_kzgai_sir_kngk = value
                Me.SendPropertyChanged("Jgy_shir_kzgai_sir_kngk")
            End If
        End Set
    End Property

    <Column(Name:="jgy_shir_kz_sir_kngk", Storage:="_Jgy_shir_kz_sir_kngk", DbType:="Money")>
    Public Property Jgy_shir_kz_sir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_shir_kz_sir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Nullable.Equals returns True when both sides are Nothing, so clearing an amount that
            ' is already Nothing raises no events and marks nothing.
            If (Me._Jgy_shir_kz_sir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jgy_shir_kz_sir_kngk = value
                Me.SendPropertyChanged("Jgy_shir_kz_sir_kngk")
            End If
        End Set
    End Property

    <Column(Name:="jgy_keh_ksnshtk_kngk", Storage:="_Jgy_keh_ksnshtk_kngk", DbType:="Money")>
    Public Property Jgy_keh_ksnshtk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_keh_ksnshtk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' A negative amount passes this test and is stored as given. No amount in the class
            ' has a sign rule.
            If (Me._Jgy_keh_ksnshtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jgy_keh_ksnshtk_kngk = value
                Me.SendPropertyChanged("Jgy_keh_ksnshtk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="jgy_keh_kzgai_sir_kngk", Storage:="_Jgy_keh_kzgai_sir_kngk", DbType:="Money")>
    Public Property Jgy_keh_kzgai_sir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_keh_kzgai_sir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' This test, like every setter's, compares with the current field, not with the value
            ' loaded from the database. Setting 5 over a loaded 3 and then setting 3 back returns
            ' the field to its loaded value, but the events of both sets have already fired.
            If (Me._Jgy_keh_kzgai_sir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jgy_keh_kzgai_sir_kngk = value
                Me.SendPropertyChanged("Jgy_keh_kzgai_sir_kngk")
            End If
        End Set
    End Property

    <Column(Name:="jgy_keh_kz_sir_kngk", Storage:="_Jgy_keh_kz_sir_kngk", DbType:="Money")>
    Public Property Jgy_keh_kz_sir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_keh_kz_sir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' The value is stored in the field as given. The money column's four-decimal limit
            ' applies only when the row is written, so the object can hold 1.23456 until it is
            ' saved and read back with four places.
            If (Me._Jgy_keh_kz_sir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jgy_keh_kz_sir_kngk = value
                Me.SendPropertyChanged("Jgy_keh_kz_sir_kngk")
            End If
        End Set
    End Property

    <Column(Name:="jgy_ktssn_ksnshtk_kngk", Storage:="_Jgy_ktssn_ksnshtk_kngk", DbType:="Money")>
    Public Property Jgy_ktssn_ksnshtk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_ktssn_ksnshtk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' A caller filling many cells gets one PropertyChanging and one PropertyChanged raise
            ' per cell whose value actually differs. There is no batch setter that raises once for
            ' a group of cells.
            If (Me._Jgy_ktssn_ksnshtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jgy_ktssn_ksnshtk_kngk = value
                Me.SendPropertyChanged("Jgy_ktssn_ksnshtk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="jgy_ktssn_kzgai_sir_kngk", Storage:="_Jgy_ktssn_kzgai_sir_kngk", DbType:="Money")>
    Public Property Jgy_ktssn_kzgai_sir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_ktssn_kzgai_sir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Jgy_ktssn_kzgai_sir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jgy_ktssn_kzgai_sir_kngk = value
                Me.SendPropertyChanged("Jgy_ktssn_kzgai_sir_kngk")
            End If
        End Set
    End Property

    <Column(Name:="jgy_ktssn_kz_sir_kngk", Storage:="_Jgy_ktssn_kz_sir_kngk", DbType:="Money")>
    Public Property Jgy_ktssn_kz_sir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_ktssn_kz_sir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Jgy_ktssn_kz_sir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jgy_ktssn_kz_sir_kngk = value
                Me.SendPropertyChanged("Jgy_ktssn_kz_sir_kngk")
            End If
        End Set
    End Property

    <Column(Name:="jgy_shk_ksnshtk_kngk", Storage:="_Jgy_shk_ksnshtk_kngk", DbType:="Money")>
    Public Property Jgy_shk_ksnshtk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_shk_ksnshtk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Setting Nothing over a stored amount passes this test. The column becomes NULL on
            ' submit, not 0.
            If (Me._Jgy_shk_ksnshtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jgy_shk_ksnshtk_kngk = value
                Me.SendPropertyChanged("Jgy_shk_ksnshtk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="jgy_shk_kzgai_sir_kngk", Storage:="_Jgy_shk_kzgai_sir_kngk", DbType:="Money")>
    Public Property Jgy_shk_kzgai_sir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_shk_kzgai_sir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Jgy_shk_kzgai_sir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jgy_shk_kzgai_sir_kngk = value
                Me.SendPropertyChanged("Jgy_shk_kzgai_sir_kngk")
            End If
        End Set
    End Property

    <Column(Name:="jgy_shk_kz_sir_kngk", Storage:="_Jgy_shk_kz_sir_kngk", DbType:="Money")>
    Public Property Jgy_shk_kz_sir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_shk_kz_sir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Jgy_shk_kz_sir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jgy_shk_kz_sir_kngk = value
                Me.SendPropertyChanged("Jgy_shk_kz_sir_kngk")
            End If
        End Set
    End Property

    <Column(Name:="fdsn_keh_ksnshtk_kngk", Storage:="_Fdsn_keh_ksnshtk_kngk", DbType:="Money")>
    Public Property Fdsn_keh_ksnshtk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_keh_ksnshtk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' A field holding Nothing and a value of 0 are unequal here. Filling an empty Fdsn
            ' cell with 0 therefore writes 0 and raises both events.
            If (Me._Fdsn_keh_ksnshtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Fdsn_keh_ksnshtk_kngk = value
                Me.SendPropertyChanged("Fdsn_keh_ksnshtk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="fdsn_keh_kzgai_sir_kngk", Storage:="_Fdsn_keh_kzgai_sir_kngk", DbType:="Money")>
    Public Property Fdsn_keh_kzgai_sir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_keh_kzgai_sir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Fdsn_keh_kzgai_sir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Fdsn_keh_kzgai_sir_kngk = value
                Me.SendPropertyChanged("Fdsn_keh_kzgai_sir_kngk")
            End If
        End Set
    End Property

    <Column(Name:="fdsn_keh_kz_sir_kngk", Storage:="_Fdsn_keh_kz_sir_kngk", DbType:="Money")>
    Public Property Fdsn_keh_kz_sir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_keh_kz_sir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Fdsn_keh_kz_sir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Fdsn_keh_kz_sir_kngk = value
                Me.SendPropertyChanged("Fdsn_keh_kz_sir_kngk")
            End If
        End Set
    End Property

    <Column(Name:="fdsn_ktssn_ksnshtk_kngk", Storage:="_Fdsn_ktssn_ksnshtk_kngk", DbType:="Money")>
    Public Property Fdsn_ktssn_ksnshtk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_ktssn_ksnshtk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' There is no setter for several cells, so writing all nine Fdsn cells takes nine
            ' property sets and can raise up to eighteen events.
            If (Me._Fdsn_ktssn_ksnshtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Fdsn_ktssn_ksnshtk_kngk = value
                Me.SendPropertyChanged("Fdsn_ktssn_ksnshtk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="fdsn_ktssn_kzgai_sir_kngk", Storage:="_Fdsn_ktssn_kzgai_sir_kngk", DbType:="Money")>
    Public Property Fdsn_ktssn_kzgai_sir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_ktssn_kzgai_sir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Fdsn_ktssn_kzgai_sir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Fdsn_ktssn_kzgai_sir_kngk = value
                Me.SendPropertyChanged("Fdsn_ktssn_kzgai_sir_kngk")
            End If
        End Set
    End Property

    <Column(Name:="fdsn_ktssn_kz_sir_kngk", Storage:="_Fdsn_ktssn_kz_sir_kngk", DbType:="Money")>
    Public Property Fdsn_ktssn_kz_sir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_ktssn_kz_sir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Fdsn_ktssn_kz_sir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Fdsn_ktssn_kz_sir_kngk = value
                Me.SendPropertyChanged("Fdsn_ktssn_kz_sir_kngk")
            End If
        End Set
    End Property

    <Column(Name:="fdsn_shk_ksnshtk_kngk", Storage:="_Fdsn_shk_ksnshtk_kngk", DbType:="Money")>
    Public Property Fdsn_shk_ksnshtk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_shk_ksnshtk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Fdsn_shk_ksnshtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Fdsn_shk_ksnshtk_kngk = value
                Me.SendPropertyChanged("Fdsn_shk_ksnshtk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="fdsn_shk_kzgai_sir_kngk", Storage:="_Fdsn_shk_kzgai_sir_kngk", DbType:="Money")>
    Public Property Fdsn_shk_kzgai_sir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_shk_kzgai_sir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Fdsn_shk_kzgai_sir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Fdsn_shk_kzgai_sir_kngk = value
                Me.SendPropertyChanged("Fdsn_shk_kzgai_sir_kngk")
            End If
        End Set
    End Property

    <Column(Name:="fdsn_shk_kz_sir_kngk", Storage:="_Fdsn_shk_kz_sir_kngk", DbType:="Money")>
    Public Property Fdsn_shk_kz_sir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_shk_kz_sir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Fdsn_shk_kz_sir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Fdsn_shk_kz_sir_kngk = value
                Me.SendPropertyChanged("Fdsn_shk_kz_sir_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This column holds four characters. Text such as "ABCDE" passes the setter unchanged and
    ''' meets the width limit, if at all, only in the database.
    ''' </summary>
    <Column(Name:="nni_jgy_mei", Storage:="_Nni_jgy_mei", DbType:="NVarChar(4)")>
    Public Property Nni_jgy_mei() As String
        Get
            Return Me._Nni_jgy_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Nni_jgy_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Nni_jgy_mei = value
                Me.SendPropertyChanged("Nni_jgy_mei")
            End If
        End Set
    End Property

    <Column(Name:="nni_shir_ksnshtk_kngk", Storage:="_Nni_shir_ksnshtk_kngk", DbType:="Money")>
    Public Property Nni_shir_ksnshtk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Nni_shir_ksnshtk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Nni cells are compared and written exactly as the Jgy cells are. The two grids are
            ' independent storage, so changing a Jgy cell leaves the matching Nni cell as it was.
            If (Me._Nni_shir_ksnshtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Nni_shir_ksnshtk_kngk = value
                Me.SendPropertyChanged("Nni_shir_ksnshtk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="nni_shir_kzgai_sir_kngk", Storage:="_Nni_shir_kzgai_sir_kngk", DbType:="Money")>
    Public Property Nni_shir_kzgai_sir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Nni_shir_kzgai_sir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Nni_shir_kzgai_sir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Nni_shir_kzgai_sir_kngk = value
                Me.SendPropertyChanged("Nni_shir_kzgai_sir_kngk")
            End If
        End Set
    End Property

    <Column(Name:="nni_shir_kz_sir_kngk", Storage:="_Nni_shir_kz_sir_kngk", DbType:="Money")>
    Public Property Nni_shir_kz_sir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Nni_shir_kz_sir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Nni_shir_kz_sir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Nni_shir_kz_sir_kngk = value
                Me.SendPropertyChanged("Nni_shir_kz_sir_kngk")
            End If
        End Set
    End Property

    <Column(Name:="nni_keh_ksnshtk_kngk", Storage:="_Nni_keh_ksnshtk_kngk", DbType:="Money")>
    Public Property Nni_keh_ksnshtk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Nni_keh_ksnshtk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Nni_keh_ksnshtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Nni_keh_ksnshtk_kngk = value
                Me.SendPropertyChanged("Nni_keh_ksnshtk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="nni_keh_kzgai_sir_kngk", Storage:="_Nni_keh_kzgai_sir_kngk", DbType:="Money")>
    Public Property Nni_keh_kzgai_sir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Nni_keh_kzgai_sir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Nni_keh_kzgai_sir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Nni_keh_kzgai_sir_kngk = value
                Me.SendPropertyChanged("Nni_keh_kzgai_sir_kngk")
            End If
        End Set
    End Property

    <Column(Name:="nni_keh_kz_sir_kngk", Storage:="_Nni_keh_kz_sir_kngk", DbType:="Money")>
    Public Property Nni_keh_kz_sir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Nni_keh_kz_sir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Nni_keh_kz_sir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Nni_keh_kz_sir_kngk = value
                Me.SendPropertyChanged("Nni_keh_kz_sir_kngk")
            End If
        End Set
    End Property

    <Column(Name:="nni_ktssn_ksnshtk_kngk", Storage:="_Nni_ktssn_ksnshtk_kngk", DbType:="Money")>
    Public Property Nni_ktssn_ksnshtk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Nni_ktssn_ksnshtk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Nni_ktssn_ksnshtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Nni_ktssn_ksnshtk_kngk = value
                Me.SendPropertyChanged("Nni_ktssn_ksnshtk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="nni_ktssn_kzgai_sir_kngk", Storage:="_Nni_ktssn_kzgai_sir_kngk", DbType:="Money")>
    Public Property Nni_ktssn_kzgai_sir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Nni_ktssn_kzgai_sir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Nni_ktssn_kzgai_sir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Nni_ktssn_kzgai_sir_kngk = value
                Me.SendPropertyChanged("Nni_ktssn_kzgai_sir_kngk")
            End If
        End Set
    End Property

    <Column(Name:="nni_ktssn_kz_sir_kngk", Storage:="_Nni_ktssn_kz_sir_kngk", DbType:="Money")>
    Public Property Nni_ktssn_kz_sir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Nni_ktssn_kz_sir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Nni_ktssn_kz_sir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Nni_ktssn_kz_sir_kngk = value
                Me.SendPropertyChanged("Nni_ktssn_kz_sir_kngk")
            End If
        End Set
    End Property

    <Column(Name:="nni_shk_ksnshtk_kngk", Storage:="_Nni_shk_ksnshtk_kngk", DbType:="Money")>
    Public Property Nni_shk_ksnshtk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Nni_shk_ksnshtk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Nni_shk_ksnshtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Nni_shk_ksnshtk_kngk = value
                Me.SendPropertyChanged("Nni_shk_ksnshtk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="nni_shk_kzgai_sir_kngk", Storage:="_Nni_shk_kzgai_sir_kngk", DbType:="Money")>
    Public Property Nni_shk_kzgai_sir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Nni_shk_kzgai_sir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Nni_shk_kzgai_sir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Nni_shk_kzgai_sir_kngk = value
                Me.SendPropertyChanged("Nni_shk_kzgai_sir_kngk")
            End If
        End Set
    End Property

    <Column(Name:="nni_shk_kz_sir_kngk", Storage:="_Nni_shk_kz_sir_kngk", DbType:="Money")>
    Public Property Nni_shk_kz_sir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Nni_shk_kz_sir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Nni_shk_kz_sir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Nni_shk_kz_sir_kngk = value
                Me.SendPropertyChanged("Nni_shk_kz_sir_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kzsir_gk_kngk", Storage:="_Kzsir_gk_kngk", DbType:="Money")>
    Public Property Kzsir_gk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kzsir_gk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Kzsir_gk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzsir_gk_kngk = value
                Me.SendPropertyChanged("Kzsir_gk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="sjrkojz_kngk", Storage:="_Sjrkojz_kngk", DbType:="Money")>
    Public Property Sjrkojz_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Sjrkojz_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Sjrkojz_kngk is compared and written like every other amount. Its setter has no
            ' special case.
            If (Me._Sjrkojz_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Sjrkojz_kngk = value
                Me.SendPropertyChanged("Sjrkojz_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The flags have three states. Nothing, False and True are distinct, and Nothing is stored as
    ''' NULL, not 0. Setting False over Nothing is a change. The three Knpsnkk flags are
    ''' independent: the class lets any combination, including all three True, be stored.
    ''' </summary>
    <Column(Name:="knpsnkk_ktssnk_flg", Storage:="_Knpsnkk_ktssnk_flg", DbType:="Bit")>
    Public Property Knpsnkk_ktssnk_flg() As Nullable(Of Boolean)
        Get
            ' This returns Nothing for an unset flag. Reading it through GetValueOrDefault gives
            ' False, which can then no longer be told apart from a stored False.
            Return Me._Knpsnkk_ktssnk_flg
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            ' False over Nothing and Nothing over False both pass this test, because
            ' Nullable.Equals treats Nothing as different from either Boolean. Each such set is
            ' written: False as 0, Nothing as NULL.
            If (Me._Knpsnkk_ktssnk_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Knpsnkk_ktssnk_flg = value
                Me.SendPropertyChanged("Knpsnkk_ktssnk_flg")
            End If
        End Set
    End Property

    <Column(Name:="knpsnkk_sirkeh_zok_flg", Storage:="_Knpsnkk_sirkeh_zok_flg", DbType:="Bit")>
    Public Property Knpsnkk_sirkeh_zok_flg() As Nullable(Of Boolean)
        Get
            Return Me._Knpsnkk_sirkeh_zok_flg
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._Knpsnkk_sirkeh_zok_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Knpsnkk_sirkeh_zok_flg = value
                Me.SendPropertyChanged("Knpsnkk_sirkeh_zok_flg")
            End If
        End Set
    End Property

    <Column(Name:="knpsnkk_othe_flg", Storage:="_Knpsnkk_othe_flg", DbType:="Bit")>
    Public Property Knpsnkk_othe_flg() As Nullable(Of Boolean)
        Get
            Return Me._Knpsnkk_othe_flg
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._Knpsnkk_othe_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Knpsnkk_othe_flg = value
                Me.SendPropertyChanged("Knpsnkk_othe_flg")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is free text up to 54 characters. It is not cleared or required according to
    ''' Knpsnkk_othe_flg; the two are set separately.
    ''' </summary>
    <Column(Name:="knpsnkk_othe_mei", Storage:="_Knpsnkk_othe_mei", DbType:="NVarChar(54)")>
    Public Property Knpsnkk_othe_mei() As String
        Get
            Return Me._Knpsnkk_othe_mei
        End Get
        Set(ByVal value As String)
            ' The column holds up to 54 characters. A longer value passes this comparison and the
            ' assignment unchanged.
            If (String.Equals(Me._Knpsnkk_othe_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Knpsnkk_othe_mei = value
                Me.SendPropertyChanged("Knpsnkk_othe_mei")
            End If
        End Set
    End Property

    <Column(Name:="kzs_kri_kbn", Storage:="_Kzs_kri_kbn", DbType:="TinyInt")>
    Public Property Kzs_kri_kbn() As Nullable(Of Byte)
        Get
            Return Me._Kzs_kri_kbn
        End Get
        Set(ByVal value As Nullable(Of Byte))
            ' This is compared as Nullable(Of Byte), so 0 over Nothing is a change and both events
            ' fire.
            If (Me._Kzs_kri_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzs_kri_kbn = value
                Me.SendPropertyChanged("Kzs_kri_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' shri_mei is NVarChar(10) in every slot group, the narrowest slot text column; mei is 12 and
    ''' shzi_mei 30 in every group.
    ''' </summary>
    <Column(Name:="kzs_d1_ssn_shri_mei", Storage:="_Kzs_d1_ssn_shri_mei", DbType:="NVarChar(10)")>
    Public Property Kzs_d1_ssn_shri_mei() As String
        Get
            Return Me._Kzs_d1_ssn_shri_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kzs_d1_ssn_shri_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzs_d1_ssn_shri_mei = value
                Me.SendPropertyChanged("Kzs_d1_ssn_shri_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is an Int column on a Nullable(Of Integer) property. Field and column share the range
    ''' -2147483648 to 2147483647, so no value the setter accepts is out of range for the column.
    ''' </summary>
    <Column(Name:="kzs_d1_ssn_jyt_date", Storage:="_Kzs_d1_ssn_jyt_date", DbType:="Int")>
    Public Property Kzs_d1_ssn_jyt_date() As Nullable(Of Integer)
        Get
            ' Reading Value on this property throws InvalidOperationException while the date is
            ' Nothing, which is the state of every slot date on a new object.
            Return Me._Kzs_d1_ssn_jyt_date
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' The comparison is numeric. 0 over Nothing is a change and 0 is stored; the class
            ' does not treat 0 as an empty date.
            If (Me._Kzs_d1_ssn_jyt_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzs_d1_ssn_jyt_date = value
                Me.SendPropertyChanged("Kzs_d1_ssn_jyt_date")
            End If
        End Set
    End Property

    <Column(Name:="kzs_d1_ssn_trhk_kngk", Storage:="_Kzs_d1_ssn_trhk_kngk", DbType:="Money")>
    Public Property Kzs_d1_ssn_trhk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kzs_d1_ssn_trhk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' A slot whose date and names are filled but whose amount is Nothing stores NULL as
            ' its amount. No slot setter checks the other members of its slot.
            If (Me._Kzs_d1_ssn_trhk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzs_d1_ssn_trhk_kngk = value
                Me.SendPropertyChanged("Kzs_d1_ssn_trhk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kzs_d1_ssn_mei", Storage:="_Kzs_d1_ssn_mei", DbType:="NVarChar(12)")>
    Public Property Kzs_d1_ssn_mei() As String
        Get
            Return Me._Kzs_d1_ssn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kzs_d1_ssn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzs_d1_ssn_mei = value
                Me.SendPropertyChanged("Kzs_d1_ssn_mei")
            End If
        End Set
    End Property

    <Column(Name:="kzs_d1_ssn_shzi_mei", Storage:="_Kzs_d1_ssn_shzi_mei", DbType:="NVarChar(30)")>
    Public Property Kzs_d1_ssn_shzi_mei() As String
        Get
            Return Me._Kzs_d1_ssn_shzi_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kzs_d1_ssn_shzi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzs_d1_ssn_shzi_mei = value
                Me.SendPropertyChanged("Kzs_d1_ssn_shzi_mei")
            End If
        End Set
    End Property

    <Column(Name:="kzs_d2_ssn_shri_mei", Storage:="_Kzs_d2_ssn_shri_mei", DbType:="NVarChar(10)")>
    Public Property Kzs_d2_ssn_shri_mei() As String
        Get
            Return Me._Kzs_d2_ssn_shri_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kzs_d2_ssn_shri_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzs_d2_ssn_shri_mei = value
                Me.SendPropertyChanged("Kzs_d2_ssn_shri_mei")
            End If
        End Set
    End Property

    <Column(Name:="kzs_d2_ssn_jyt_date", Storage:="_Kzs_d2_ssn_jyt_date", DbType:="Int")>
    Public Property Kzs_d2_ssn_jyt_date() As Nullable(Of Integer)
        Get
            Return Me._Kzs_d2_ssn_jyt_date
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Each slot date is compared only with its own field. Nothing checks that the date in
            ' d2 comes after the one in d1, so dates are stored in whatever order they are set.
            If (Me._Kzs_d2_ssn_jyt_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzs_d2_ssn_jyt_date = value
                Me.SendPropertyChanged("Kzs_d2_ssn_jyt_date")
            End If
        End Set
    End Property

    <Column(Name:="kzs_d2_ssn_trhk_kngk", Storage:="_Kzs_d2_ssn_trhk_kngk", DbType:="Money")>
    Public Property Kzs_d2_ssn_trhk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kzs_d2_ssn_trhk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Kzs_d2_ssn_trhk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzs_d2_ssn_trhk_kngk = value
                Me.SendPropertyChanged("Kzs_d2_ssn_trhk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kzs_d2_ssn_mei", Storage:="_Kzs_d2_ssn_mei", DbType:="NVarChar(12)")>
    Public Property Kzs_d2_ssn_mei() As String
        Get
            Return Me._Kzs_d2_ssn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kzs_d2_ssn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzs_d2_ssn_mei = value
                Me.SendPropertyChanged("Kzs_d2_ssn_mei")
            End If
        End Set
    End Property

    <Column(Name:="kzs_d2_ssn_shzi_mei", Storage:="_Kzs_d2_ssn_shzi_mei", DbType:="NVarChar(30)")>
    Public Property Kzs_d2_ssn_shzi_mei() As String
        Get
            Return Me._Kzs_d2_ssn_shzi_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kzs_d2_ssn_shzi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzs_d2_ssn_shzi_mei = value
                Me.SendPropertyChanged("Kzs_d2_ssn_shzi_mei")
            End If
        End Set
    End Property

    <Column(Name:="kzs_d3_ssn_shri_mei", Storage:="_Kzs_d3_ssn_shri_mei", DbType:="NVarChar(10)")>
    Public Property Kzs_d3_ssn_shri_mei() As String
        Get
            Return Me._Kzs_d3_ssn_shri_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kzs_d3_ssn_shri_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzs_d3_ssn_shri_mei = value
                Me.SendPropertyChanged("Kzs_d3_ssn_shri_mei")
            End If
        End Set
    End Property

    <Column(Name:="kzs_d3_ssn_jyt_date", Storage:="_Kzs_d3_ssn_jyt_date", DbType:="Int")>
    Public Property Kzs_d3_ssn_jyt_date() As Nullable(Of Integer)
        Get
            Return Me._Kzs_d3_ssn_jyt_date
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._Kzs_d3_ssn_jyt_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzs_d3_ssn_jyt_date = value
                Me.SendPropertyChanged("Kzs_d3_ssn_jyt_date")
            End If
        End Set
    End Property

    <Column(Name:="kzs_d3_ssn_trhk_kngk", Storage:="_Kzs_d3_ssn_trhk_kngk", DbType:="Money")>
    Public Property Kzs_d3_ssn_trhk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kzs_d3_ssn_trhk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Kzs_d3_ssn_trhk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzs_d3_ssn_trhk_kngk = value
                Me.SendPropertyChanged("Kzs_d3_ssn_trhk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kzs_d3_ssn_mei", Storage:="_Kzs_d3_ssn_mei", DbType:="NVarChar(12)")>
    Public Property Kzs_d3_ssn_mei() As String
        Get
            Return Me._Kzs_d3_ssn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kzs_d3_ssn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzs_d3_ssn_mei = value
                Me.SendPropertyChanged("Kzs_d3_ssn_mei")
            End If
        End Set
    End Property

    <Column(Name:="kzs_d3_ssn_shzi_mei", Storage:="_Kzs_d3_ssn_shzi_mei", DbType:="NVarChar(30)")>
    Public Property Kzs_d3_ssn_shzi_mei() As String
        Get
            Return Me._Kzs_d3_ssn_shzi_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kzs_d3_ssn_shzi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzs_d3_ssn_shzi_mei = value
                Me.SendPropertyChanged("Kzs_d3_ssn_shzi_mei")
            End If
        End Set
    End Property

    <Column(Name:="kzs_d4_ssn_shri_mei", Storage:="_Kzs_d4_ssn_shri_mei", DbType:="NVarChar(10)")>
    Public Property Kzs_d4_ssn_shri_mei() As String
        Get
            Return Me._Kzs_d4_ssn_shri_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kzs_d4_ssn_shri_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzs_d4_ssn_shri_mei = value
                Me.SendPropertyChanged("Kzs_d4_ssn_shri_mei")
            End If
        End Set
    End Property

    <Column(Name:="kzs_d4_ssn_jyt_date", Storage:="_Kzs_d4_ssn_jyt_date", DbType:="Int")>
    Public Property Kzs_d4_ssn_jyt_date() As Nullable(Of Integer)
        Get
            Return Me._Kzs_d4_ssn_jyt_date
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._Kzs_d4_ssn_jyt_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzs_d4_ssn_jyt_date = value
                Me.SendPropertyChanged("Kzs_d4_ssn_jyt_date")
            End If
        End Set
    End Property

    <Column(Name:="kzs_d4_ssn_trhk_kngk", Storage:="_Kzs_d4_ssn_trhk_kngk", DbType:="Money")>
    Public Property Kzs_d4_ssn_trhk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kzs_d4_ssn_trhk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Kzs_d4_ssn_trhk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzs_d4_ssn_trhk_kngk = value
                Me.SendPropertyChanged("Kzs_d4_ssn_trhk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kzs_d4_ssn_mei", Storage:="_Kzs_d4_ssn_mei", DbType:="NVarChar(12)")>
    Public Property Kzs_d4_ssn_mei() As String
        Get
            Return Me._Kzs_d4_ssn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kzs_d4_ssn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzs_d4_ssn_mei = value
                Me.SendPropertyChanged("Kzs_d4_ssn_mei")
            End If
        End Set
    End Property

    <Column(Name:="kzs_d4_ssn_shzi_mei", Storage:="_Kzs_d4_ssn_shzi_mei", DbType:="NVarChar(30)")>
    Public Property Kzs_d4_ssn_shzi_mei() As String
        Get
            Return Me._Kzs_d4_ssn_shzi_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kzs_d4_ssn_shzi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzs_d4_ssn_shzi_mei = value
                Me.SendPropertyChanged("Kzs_d4_ssn_shzi_mei")
            End If
        End Set
    End Property

    <Column(Name:="kzs_d5_ssn_shri_mei", Storage:="_Kzs_d5_ssn_shri_mei", DbType:="NVarChar(10)")>
    Public Property Kzs_d5_ssn_shri_mei() As String
        Get
            Return Me._Kzs_d5_ssn_shri_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kzs_d5_ssn_shri_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzs_d5_ssn_shri_mei = value
                Me.SendPropertyChanged("Kzs_d5_ssn_shri_mei")
            End If
        End Set
    End Property

    <Column(Name:="kzs_d5_ssn_jyt_date", Storage:="_Kzs_d5_ssn_jyt_date", DbType:="Int")>
    Public Property Kzs_d5_ssn_jyt_date() As Nullable(Of Integer)
        Get
            Return Me._Kzs_d5_ssn_jyt_date
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' d5 is the last Kzs slot. Filling or clearing any Kzs slot leaves Kzs_kri_kbn as it
            ' was; that code changes only through its own setter.
            If (Me._Kzs_d5_ssn_jyt_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzs_d5_ssn_jyt_date = value
                Me.SendPropertyChanged("Kzs_d5_ssn_jyt_date")
            End If
        End Set
    End Property

    <Column(Name:="kzs_d5_ssn_trhk_kngk", Storage:="_Kzs_d5_ssn_trhk_kngk", DbType:="Money")>
    Public Property Kzs_d5_ssn_trhk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kzs_d5_ssn_trhk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Kzs_d5_ssn_trhk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzs_d5_ssn_trhk_kngk = value
                Me.SendPropertyChanged("Kzs_d5_ssn_trhk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kzs_d5_ssn_mei", Storage:="_Kzs_d5_ssn_mei", DbType:="NVarChar(12)")>
    Public Property Kzs_d5_ssn_mei() As String
        Get
            Return Me._Kzs_d5_ssn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kzs_d5_ssn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzs_d5_ssn_mei = value
                Me.SendPropertyChanged("Kzs_d5_ssn_mei")
            End If
        End Set
    End Property

    <Column(Name:="kzs_d5_ssn_shzi_mei", Storage:="_Kzs_d5_ssn_shzi_mei", DbType:="NVarChar(30)")>
    Public Property Kzs_d5_ssn_shzi_mei() As String
        Get
            Return Me._Kzs_d5_ssn_shzi_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kzs_d5_ssn_shzi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzs_d5_ssn_shzi_mei = value
                Me.SendPropertyChanged("Kzs_d5_ssn_shzi_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This maps to ysm_d1_ssn_mei with the 12-character width that mei has in every slot group, so
    ''' a name copied from a Kzs slot fits here.
    ''' </summary>
    <Column(Name:="ysm_d1_ssn_mei", Storage:="_Ysm_d1_ssn_mei", DbType:="NVarChar(12)")>
    Public Property Ysm_d1_ssn_mei() As String
        Get
            Return Me._Ysm_d1_ssn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Ysm_d1_ssn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ysm_d1_ssn_mei = value
                Me.SendPropertyChanged("Ysm_d1_ssn_mei")
            End If
        End Set
    End Property

    <Column(Name:="ysm_d1_ssn_shzi_mei", Storage:="_Ysm_d1_ssn_shzi_mei", DbType:="NVarChar(30)")>
    Public Property Ysm_d1_ssn_shzi_mei() As String
        Get
            Return Me._Ysm_d1_ssn_shzi_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Ysm_d1_ssn_shzi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ysm_d1_ssn_shzi_mei = value
                Me.SendPropertyChanged("Ysm_d1_ssn_shzi_mei")
            End If
        End Set
    End Property

    <Column(Name:="ysm_d1_ssn_trhk_kngk", Storage:="_Ysm_d1_ssn_trhk_kngk", DbType:="Money")>
    Public Property Ysm_d1_ssn_trhk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ysm_d1_ssn_trhk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Ysm amounts are Money like the Kzs ones. An amount copied from a Kzs slot to the
            ' matching Ysm slot needs no conversion, unlike the date.
            If (Me._Ysm_d1_ssn_trhk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ysm_d1_ssn_trhk_kngk = value
                Me.SendPropertyChanged("Ysm_d1_ssn_trhk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="ysm_d1_ssn_shri_mei", Storage:="_Ysm_d1_ssn_shri_mei", DbType:="NVarChar(10)")>
    Public Property Ysm_d1_ssn_shri_mei() As String
        Get
            Return Me._Ysm_d1_ssn_shri_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Ysm_d1_ssn_shri_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ysm_d1_ssn_shri_mei = value
                Me.SendPropertyChanged("Ysm_d1_ssn_shri_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike the Kzs slots, the Ysm date is text, NVarChar(15). Moving a value between
    ''' Kzs_dN_ssn_jyt_date and Ysm_dN_ssn_jyt_date needs an explicit conversion, and this column
    ''' accepts any text up to 15 characters, date-shaped or not.
    ''' </summary>
    <Column(Name:="ysm_d1_ssn_jyt_date", Storage:="_Ysm_d1_ssn_jyt_date", DbType:="NVarChar(15)")>
    Public Property Ysm_d1_ssn_jyt_date() As String
        Get
            Return Me._Ysm_d1_ssn_jyt_date
        End Get
        Set(ByVal value As String)
            ' The comparison is ordinal text. "2" and "02" differ, so rewriting a value with a
            ' leading zero counts as a change and the new text is stored.
            If (String.Equals(Me._Ysm_d1_ssn_jyt_date, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ysm_d1_ssn_jyt_date = value
                Me.SendPropertyChanged("Ysm_d1_ssn_jyt_date")
            End If
        End Set
    End Property

    <Column(Name:="ysm_d2_ssn_mei", Storage:="_Ysm_d2_ssn_mei", DbType:="NVarChar(12)")>
    Public Property Ysm_d2_ssn_mei() As String
        Get
            Return Me._Ysm_d2_ssn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Ysm_d2_ssn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ysm_d2_ssn_mei = value
                Me.SendPropertyChanged("Ysm_d2_ssn_mei")
            End If
        End Set
    End Property

    <Column(Name:="ysm_d2_ssn_shzi_mei", Storage:="_Ysm_d2_ssn_shzi_mei", DbType:="NVarChar(30)")>
    Public Property Ysm_d2_ssn_shzi_mei() As String
        Get
            Return Me._Ysm_d2_ssn_shzi_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Ysm_d2_ssn_shzi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ysm_d2_ssn_shzi_mei = value
                Me.SendPropertyChanged("Ysm_d2_ssn_shzi_mei")
            End If
        End Set
    End Property

    <Column(Name:="ysm_d2_ssn_trhk_kngk", Storage:="_Ysm_d2_ssn_trhk_kngk", DbType:="Money")>
    Public Property Ysm_d2_ssn_trhk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ysm_d2_ssn_trhk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Ysm_d2_ssn_trhk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ysm_d2_ssn_trhk_kngk = value
                Me.SendPropertyChanged("Ysm_d2_ssn_trhk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="ysm_d2_ssn_shri_mei", Storage:="_Ysm_d2_ssn_shri_mei", DbType:="NVarChar(10)")>
    Public Property Ysm_d2_ssn_shri_mei() As String
        Get
            Return Me._Ysm_d2_ssn_shri_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Ysm_d2_ssn_shri_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ysm_d2_ssn_shri_mei = value
                Me.SendPropertyChanged("Ysm_d2_ssn_shri_mei")
            End If
        End Set
    End Property

    <Column(Name:="ysm_d2_ssn_jyt_date", Storage:="_Ysm_d2_ssn_jyt_date", DbType:="NVarChar(15)")>
    Public Property Ysm_d2_ssn_jyt_date() As String
        Get
            Return Me._Ysm_d2_ssn_jyt_date
        End Get
        Set(ByVal value As String)
            ' Text dates are not checked. An empty string, spaces or letters all pass this test
            ' and are stored, up to the 15-character width.
            If (String.Equals(Me._Ysm_d2_ssn_jyt_date, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ysm_d2_ssn_jyt_date = value
                Me.SendPropertyChanged("Ysm_d2_ssn_jyt_date")
            End If
        End Set
    End Property

    <Column(Name:="ysm_d3_ssn_mei", Storage:="_Ysm_d3_ssn_mei", DbType:="NVarChar(12)")>
    Public Property Ysm_d3_ssn_mei() As String
        Get
            Return Me._Ysm_d3_ssn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Ysm_d3_ssn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ysm_d3_ssn_mei = value
                Me.SendPropertyChanged("Ysm_d3_ssn_mei")
            End If
        End Set
    End Property

    <Column(Name:="ysm_d3_ssn_shzi_mei", Storage:="_Ysm_d3_ssn_shzi_mei", DbType:="NVarChar(30)")>
    Public Property Ysm_d3_ssn_shzi_mei() As String
        Get
            Return Me._Ysm_d3_ssn_shzi_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Ysm_d3_ssn_shzi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ysm_d3_ssn_shzi_mei = value
                Me.SendPropertyChanged("Ysm_d3_ssn_shzi_mei")
            End If
        End Set
    End Property

    <Column(Name:="ysm_d3_ssn_trhk_kngk", Storage:="_Ysm_d3_ssn_trhk_kngk", DbType:="Money")>
    Public Property Ysm_d3_ssn_trhk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ysm_d3_ssn_trhk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Ysm_d3_ssn_trhk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ysm_d3_ssn_trhk_kngk = value
                Me.SendPropertyChanged("Ysm_d3_ssn_trhk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="ysm_d3_ssn_shri_mei", Storage:="_Ysm_d3_ssn_shri_mei", DbType:="NVarChar(10)")>
    Public Property Ysm_d3_ssn_shri_mei() As String
        Get
            Return Me._Ysm_d3_ssn_shri_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Ysm_d3_ssn_shri_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ysm_d3_ssn_shri_mei = value
                Me.SendPropertyChanged("Ysm_d3_ssn_shri_mei")
            End If
        End Set
    End Property

    <Column(Name:="ysm_d3_ssn_jyt_date", Storage:="_Ysm_d3_ssn_jyt_date", DbType:="NVarChar(15)")>
    Public Property Ysm_d3_ssn_jyt_date() As String
        Get
            Return Me._Ysm_d3_ssn_jyt_date
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Ysm_d3_ssn_jyt_date, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ysm_d3_ssn_jyt_date = value
                Me.SendPropertyChanged("Ysm_d3_ssn_jyt_date")
            End If
        End Set
    End Property

    <Column(Name:="ysm_d4_ssn_mei", Storage:="_Ysm_d4_ssn_mei", DbType:="NVarChar(12)")>
    Public Property Ysm_d4_ssn_mei() As String
        Get
            Return Me._Ysm_d4_ssn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Ysm_d4_ssn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ysm_d4_ssn_mei = value
                Me.SendPropertyChanged("Ysm_d4_ssn_mei")
            End If
        End Set
    End Property

    <Column(Name:="ysm_d4_ssn_shzi_mei", Storage:="_Ysm_d4_ssn_shzi_mei", DbType:="NVarChar(30)")>
    Public Property Ysm_d4_ssn_shzi_mei() As String
        Get
            Return Me._Ysm_d4_ssn_shzi_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Ysm_d4_ssn_shzi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ysm_d4_ssn_shzi_mei = value
                Me.SendPropertyChanged("Ysm_d4_ssn_shzi_mei")
            End If
        End Set
    End Property

    <Column(Name:="ysm_d4_ssn_trhk_kngk", Storage:="_Ysm_d4_ssn_trhk_kngk", DbType:="Money")>
    Public Property Ysm_d4_ssn_trhk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ysm_d4_ssn_trhk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Ysm_d4_ssn_trhk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ysm_d4_ssn_trhk_kngk = value
                Me.SendPropertyChanged("Ysm_d4_ssn_trhk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="ysm_d4_ssn_shri_mei", Storage:="_Ysm_d4_ssn_shri_mei", DbType:="NVarChar(10)")>
    Public Property Ysm_d4_ssn_shri_mei() As String
        Get
            Return Me._Ysm_d4_ssn_shri_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Ysm_d4_ssn_shri_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ysm_d4_ssn_shri_mei = value
                Me.SendPropertyChanged("Ysm_d4_ssn_shri_mei")
            End If
        End Set
    End Property

    <Column(Name:="ysm_d4_ssn_jyt_date", Storage:="_Ysm_d4_ssn_jyt_date", DbType:="NVarChar(15)")>
    Public Property Ysm_d4_ssn_jyt_date() As String
        Get
            Return Me._Ysm_d4_ssn_jyt_date
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Ysm_d4_ssn_jyt_date, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ysm_d4_ssn_jyt_date = value
                Me.SendPropertyChanged("Ysm_d4_ssn_jyt_date")
            End If
        End Set
    End Property

    <Column(Name:="ysm_d5_ssn_mei", Storage:="_Ysm_d5_ssn_mei", DbType:="NVarChar(12)")>
    Public Property Ysm_d5_ssn_mei() As String
        Get
            Return Me._Ysm_d5_ssn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Ysm_d5_ssn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ysm_d5_ssn_mei = value
                Me.SendPropertyChanged("Ysm_d5_ssn_mei")
            End If
        End Set
    End Property

    <Column(Name:="ysm_d5_ssn_shzi_mei", Storage:="_Ysm_d5_ssn_shzi_mei", DbType:="NVarChar(30)")>
    Public Property Ysm_d5_ssn_shzi_mei() As String
        Get
            Return Me._Ysm_d5_ssn_shzi_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Ysm_d5_ssn_shzi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ysm_d5_ssn_shzi_mei = value
                Me.SendPropertyChanged("Ysm_d5_ssn_shzi_mei")
            End If
        End Set
    End Property

    <Column(Name:="ysm_d5_ssn_trhk_kngk", Storage:="_Ysm_d5_ssn_trhk_kngk", DbType:="Money")>
    Public Property Ysm_d5_ssn_trhk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ysm_d5_ssn_trhk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Ysm_d5_ssn_trhk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ysm_d5_ssn_trhk_kngk = value
                Me.SendPropertyChanged("Ysm_d5_ssn_trhk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="ysm_d5_ssn_shri_mei", Storage:="_Ysm_d5_ssn_shri_mei", DbType:="NVarChar(10)")>
    Public Property Ysm_d5_ssn_shri_mei() As String
        Get
            Return Me._Ysm_d5_ssn_shri_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Ysm_d5_ssn_shri_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ysm_d5_ssn_shri_mei = value
                Me.SendPropertyChanged("Ysm_d5_ssn_shri_mei")
            End If
        End Set
    End Property

    <Column(Name:="ysm_d5_ssn_jyt_date", Storage:="_Ysm_d5_ssn_jyt_date", DbType:="NVarChar(15)")>
    Public Property Ysm_d5_ssn_jyt_date() As String
        Get
            Return Me._Ysm_d5_ssn_jyt_date
        End Get
        Set(ByVal value As String)
            ' This is the last Ysm column. Like Kzs, the Ysm group has five slots of five columns
            ' each, but unlike Kzs it has no code column of its own.
            If (String.Equals(Me._Ysm_d5_ssn_jyt_date, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ysm_d5_ssn_jyt_date = value
                Me.SendPropertyChanged("Ysm_d5_ssn_jyt_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Knyu_kkn_mei and Knyu_kkn_stn_mei are both NVarChar(10).
    ''' </summary>
    <Column(Name:="knyu_kkn_mei", Storage:="_Knyu_kkn_mei", DbType:="NVarChar(10)")>
    Public Property Knyu_kkn_mei() As String
        Get
            Return Me._Knyu_kkn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Knyu_kkn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Knyu_kkn_mei = value
                Me.SendPropertyChanged("Knyu_kkn_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is a bare TinyInt code, like Knyu_kkn_hstn_kbn. No allowed set is given in the class,
    ''' and any Byte is accepted.
    ''' </summary>
    <Column(Name:="knyu_kkn_kbn", Storage:="_Knyu_kkn_kbn", DbType:="TinyInt")>
    Public Property Knyu_kkn_kbn() As Nullable(Of Byte)
        Get
            Return Me._Knyu_kkn_kbn
        End Get
        Set(ByVal value As Nullable(Of Byte))
            ' 0 over Nothing is a change here too. Nothing in the class maps this code to a name
            ' or range.
            If (Me._Knyu_kkn_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Knyu_kkn_kbn = value
                Me.SendPropertyChanged("Knyu_kkn_kbn")
            End If
        End Set
    End Property

    <Column(Name:="knyu_kkn_stn_mei", Storage:="_Knyu_kkn_stn_mei", DbType:="NVarChar(10)")>
    Public Property Knyu_kkn_stn_mei() As String
        Get
            Return Me._Knyu_kkn_stn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Knyu_kkn_stn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Knyu_kkn_stn_mei = value
                Me.SendPropertyChanged("Knyu_kkn_stn_mei")
            End If
        End Set
    End Property

    <Column(Name:="knyu_kkn_hstn_kbn", Storage:="_Knyu_kkn_hstn_kbn", DbType:="TinyInt")>
    Public Property Knyu_kkn_hstn_kbn() As Nullable(Of Byte)
        Get
            Return Me._Knyu_kkn_hstn_kbn
        End Get
        Set(ByVal value As Nullable(Of Byte))
            ' This setter compares only its own field. Setting it does not read or change
            ' Knyu_kkn_kbn.
            If (Me._Knyu_kkn_hstn_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Knyu_kkn_hstn_kbn = value
                Me.SendPropertyChanged("Knyu_kkn_hstn_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This column is NVarChar(4), the same narrow width as Nni_jgy_mei.
    ''' </summary>
    <Column(Name:="knyu_kkn_ykn_mei", Storage:="_Knyu_kkn_ykn_mei", DbType:="NVarChar(4)")>
    Public Property Knyu_kkn_ykn_mei() As String
        Get
            Return Me._Knyu_kkn_ykn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Knyu_kkn_ykn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Knyu_kkn_ykn_mei = value
                Me.SendPropertyChanged("Knyu_kkn_ykn_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is text, not a number, so leading zeros and separators survive storage. Comparing or
    ''' sorting it numerically needs a parse first, and that fails on any non-digit content.
    ''' </summary>
    <Column(Name:="knyu_kkn_koza_no", Storage:="_Knyu_kkn_koza_no", DbType:="NVarChar(20)")>
    Public Property Knyu_kkn_koza_no() As String
        Get
            Return Me._Knyu_kkn_koza_no
        End Get
        Set(ByVal value As String)
            ' Text such as "0012" stays "0012" here. Converted to an Integer it would become 12,
            ' and the leading zeros would be lost.
            If (String.Equals(Me._Knyu_kkn_koza_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Knyu_kkn_koza_no = value
                Me.SendPropertyChanged("Knyu_kkn_koza_no")
            End If
        End Set
    End Property

    <Column(Name:="knyu_kkn_ybnkyk_mei", Storage:="_Knyu_kkn_ybnkyk_mei", DbType:="NVarChar(8)")>
    Public Property Knyu_kkn_ybnkyk_mei() As String
        Get
            Return Me._Knyu_kkn_ybnkyk_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Knyu_kkn_ybnkyk_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Knyu_kkn_ybnkyk_mei = value
                Me.SendPropertyChanged("Knyu_kkn_ybnkyk_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The same text rule applies as for Knyu_kkn_koza_no, with the same 20-character limit.
    ''' </summary>
    <Column(Name:="knyu_kkn_ychkn_no", Storage:="_Knyu_kkn_ychkn_no", DbType:="NVarChar(20)")>
    Public Property Knyu_kkn_ychkn_no() As String
        Get
            Return Me._Knyu_kkn_ychkn_no
        End Get
        Set(ByVal value As String)
            ' The comparison is ordinal text, so "12-34" and "1234" are different values, and
            ' either can be stored.
            If (String.Equals(Me._Knyu_kkn_ychkn_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Knyu_kkn_ychkn_no = value
                Me.SendPropertyChanged("Knyu_kkn_ychkn_no")
            End If
        End Set
    End Property

    <Column(Name:="tkngys_mei", Storage:="_Tkngys_mei", DbType:="NVarChar(12)")>
    Public Property Tkngys_mei() As String
        Get
            Return Me._Tkngys_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tkngys_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tkngys_mei = value
                Me.SendPropertyChanged("Tkngys_mei")
            End If
        End Set
    End Property

    <Column(Name:="tkngys_shzi_mei", Storage:="_Tkngys_shzi_mei", DbType:="NVarChar(30)")>
    Public Property Tkngys_shzi_mei() As String
        Get
            Return Me._Tkngys_shzi_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tkngys_shzi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tkngys_shzi_mei = value
                Me.SendPropertyChanged("Tkngys_shzi_mei")
            End If
        End Set
    End Property

    <Column(Name:="tngz_kri_kbn", Storage:="_Tngz_kri_kbn", DbType:="TinyInt")>
    Public Property Tngz_kri_kbn() As Nullable(Of Byte)
        Get
            Return Me._Tngz_kri_kbn
        End Get
        Set(ByVal value As Nullable(Of Byte))
            ' Tngz_kri_kbn changes only through this setter. Filling or clearing a Tngz slot does
            ' not touch it.
            If (Me._Tngz_kri_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_kri_kbn = value
                Me.SendPropertyChanged("Tngz_kri_kbn")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d1_ssn_shri_mei", Storage:="_Tngz_d1_ssn_shri_mei", DbType:="NVarChar(10)")>
    Public Property Tngz_d1_ssn_shri_mei() As String
        Get
            Return Me._Tngz_d1_ssn_shri_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tngz_d1_ssn_shri_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d1_ssn_shri_mei = value
                Me.SendPropertyChanged("Tngz_d1_ssn_shri_mei")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d1_ssn_shtk_date", Storage:="_Tngz_d1_ssn_shtk_date", DbType:="Int")>
    Public Property Tngz_d1_ssn_shtk_date() As Nullable(Of Integer)
        Get
            Return Me._Tngz_d1_ssn_shtk_date
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' The comparison is numeric: 20 over 20 is no change, while 20 over Nothing is a
            ' change and is written.
            If (Me._Tngz_d1_ssn_shtk_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d1_ssn_shtk_date = value
                Me.SendPropertyChanged("Tngz_d1_ssn_shtk_date")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d1_ssn_trhk_kngk", Storage:="_Tngz_d1_ssn_trhk_kngk", DbType:="Money")>
    Public Property Tngz_d1_ssn_trhk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Tngz_d1_ssn_trhk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Tngz_d1_ssn_trhk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d1_ssn_trhk_kngk = value
                Me.SendPropertyChanged("Tngz_d1_ssn_trhk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is stored as 13-character text, so leading zeros and non-digit characters are kept as
    ''' entered. Nothing checks its length or content before submit. The other trk_no columns follow
    ''' the same rule.
    ''' </summary>
    <Column(Name:="tngz_d1_ssn_trk_no", Storage:="_Tngz_d1_ssn_trk_no", DbType:="NVarChar(13)")>
    Public Property Tngz_d1_ssn_trk_no() As String
        Get
            Return Me._Tngz_d1_ssn_trk_no
        End Get
        Set(ByVal value As String)
            ' Leading and trailing spaces count. " 123" differs from "123" and is stored with the
            ' space, which uses one of the 13 characters.
            If (String.Equals(Me._Tngz_d1_ssn_trk_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d1_ssn_trk_no = value
                Me.SendPropertyChanged("Tngz_d1_ssn_trk_no")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d1_ssn_mei", Storage:="_Tngz_d1_ssn_mei", DbType:="NVarChar(12)")>
    Public Property Tngz_d1_ssn_mei() As String
        Get
            Return Me._Tngz_d1_ssn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tngz_d1_ssn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d1_ssn_mei = value
                Me.SendPropertyChanged("Tngz_d1_ssn_mei")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d1_ssn_shzi_mei", Storage:="_Tngz_d1_ssn_shzi_mei", DbType:="NVarChar(30)")>
    Public Property Tngz_d1_ssn_shzi_mei() As String
        Get
            Return Me._Tngz_d1_ssn_shzi_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tngz_d1_ssn_shzi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d1_ssn_shzi_mei = value
                Me.SendPropertyChanged("Tngz_d1_ssn_shzi_mei")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d2_ssn_shri_mei", Storage:="_Tngz_d2_ssn_shri_mei", DbType:="NVarChar(10)")>
    Public Property Tngz_d2_ssn_shri_mei() As String
        Get
            Return Me._Tngz_d2_ssn_shri_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tngz_d2_ssn_shri_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d2_ssn_shri_mei = value
                Me.SendPropertyChanged("Tngz_d2_ssn_shri_mei")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d2_ssn_shtk_date", Storage:="_Tngz_d2_ssn_shtk_date", DbType:="Int")>
    Public Property Tngz_d2_ssn_shtk_date() As Nullable(Of Integer)
        Get
            Return Me._Tngz_d2_ssn_shtk_date
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._Tngz_d2_ssn_shtk_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d2_ssn_shtk_date = value
                Me.SendPropertyChanged("Tngz_d2_ssn_shtk_date")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d2_ssn_trhk_kngk", Storage:="_Tngz_d2_ssn_trhk_kngk", DbType:="Money")>
    Public Property Tngz_d2_ssn_trhk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Tngz_d2_ssn_trhk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Tngz_d2_ssn_trhk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d2_ssn_trhk_kngk = value
                Me.SendPropertyChanged("Tngz_d2_ssn_trhk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Every trk_no column in the class is NVarChar(13), so values move between the Tngz and
    ''' unprefixed slots with no width difference.
    ''' </summary>
    <Column(Name:="tngz_d2_ssn_trk_no", Storage:="_Tngz_d2_ssn_trk_no", DbType:="NVarChar(13)")>
    Public Property Tngz_d2_ssn_trk_no() As String
        Get
            Return Me._Tngz_d2_ssn_trk_no
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tngz_d2_ssn_trk_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d2_ssn_trk_no = value
                Me.SendPropertyChanged("Tngz_d2_ssn_trk_no")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d2_ssn_mei", Storage:="_Tngz_d2_ssn_mei", DbType:="NVarChar(12)")>
    Public Property Tngz_d2_ssn_mei() As String
        Get
            Return Me._Tngz_d2_ssn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tngz_d2_ssn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d2_ssn_mei = value
                Me.SendPropertyChanged("Tngz_d2_ssn_mei")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d2_ssn_shzi_mei", Storage:="_Tngz_d2_ssn_shzi_mei", DbType:="NVarChar(30)")>
    Public Property Tngz_d2_ssn_shzi_mei() As String
        Get
            Return Me._Tngz_d2_ssn_shzi_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tngz_d2_ssn_shzi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d2_ssn_shzi_mei = value
                Me.SendPropertyChanged("Tngz_d2_ssn_shzi_mei")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d3_ssn_shri_mei", Storage:="_Tngz_d3_ssn_shri_mei", DbType:="NVarChar(10)")>
    Public Property Tngz_d3_ssn_shri_mei() As String
        Get
            Return Me._Tngz_d3_ssn_shri_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tngz_d3_ssn_shri_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d3_ssn_shri_mei = value
                Me.SendPropertyChanged("Tngz_d3_ssn_shri_mei")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d3_ssn_shtk_date", Storage:="_Tngz_d3_ssn_shtk_date", DbType:="Int")>
    Public Property Tngz_d3_ssn_shtk_date() As Nullable(Of Integer)
        Get
            Return Me._Tngz_d3_ssn_shtk_date
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._Tngz_d3_ssn_shtk_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d3_ssn_shtk_date = value
                Me.SendPropertyChanged("Tngz_d3_ssn_shtk_date")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d3_ssn_trhk_kngk", Storage:="_Tngz_d3_ssn_trhk_kngk", DbType:="Money")>
    Public Property Tngz_d3_ssn_trhk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Tngz_d3_ssn_trhk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Tngz_d3_ssn_trhk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d3_ssn_trhk_kngk = value
                Me.SendPropertyChanged("Tngz_d3_ssn_trhk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d3_ssn_trk_no", Storage:="_Tngz_d3_ssn_trk_no", DbType:="NVarChar(13)")>
    Public Property Tngz_d3_ssn_trk_no() As String
        Get
            Return Me._Tngz_d3_ssn_trk_no
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tngz_d3_ssn_trk_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d3_ssn_trk_no = value
                Me.SendPropertyChanged("Tngz_d3_ssn_trk_no")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d3_ssn_mei", Storage:="_Tngz_d3_ssn_mei", DbType:="NVarChar(12)")>
    Public Property Tngz_d3_ssn_mei() As String
        Get
            Return Me._Tngz_d3_ssn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tngz_d3_ssn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d3_ssn_mei = value
                Me.SendPropertyChanged("Tngz_d3_ssn_mei")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d3_ssn_shzi_mei", Storage:="_Tngz_d3_ssn_shzi_mei", DbType:="NVarChar(30)")>
    Public Property Tngz_d3_ssn_shzi_mei() As String
        Get
            Return Me._Tngz_d3_ssn_shzi_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tngz_d3_ssn_shzi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d3_ssn_shzi_mei = value
                Me.SendPropertyChanged("Tngz_d3_ssn_shzi_mei")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d4_ssn_shri_mei", Storage:="_Tngz_d4_ssn_shri_mei", DbType:="NVarChar(10)")>
    Public Property Tngz_d4_ssn_shri_mei() As String
        Get
            Return Me._Tngz_d4_ssn_shri_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tngz_d4_ssn_shri_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d4_ssn_shri_mei = value
                Me.SendPropertyChanged("Tngz_d4_ssn_shri_mei")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d4_ssn_shtk_date", Storage:="_Tngz_d4_ssn_shtk_date", DbType:="Int")>
    Public Property Tngz_d4_ssn_shtk_date() As Nullable(Of Integer)
        Get
            Return Me._Tngz_d4_ssn_shtk_date
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._Tngz_d4_ssn_shtk_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d4_ssn_shtk_date = value
                Me.SendPropertyChanged("Tngz_d4_ssn_shtk_date")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d4_ssn_trhk_kngk", Storage:="_Tngz_d4_ssn_trhk_kngk", DbType:="Money")>
    Public Property Tngz_d4_ssn_trhk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Tngz_d4_ssn_trhk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Tngz_d4_ssn_trhk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d4_ssn_trhk_kngk = value
                Me.SendPropertyChanged("Tngz_d4_ssn_trhk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d4_ssn_trk_no", Storage:="_Tngz_d4_ssn_trk_no", DbType:="NVarChar(13)")>
    Public Property Tngz_d4_ssn_trk_no() As String
        Get
            Return Me._Tngz_d4_ssn_trk_no
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tngz_d4_ssn_trk_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d4_ssn_trk_no = value
                Me.SendPropertyChanged("Tngz_d4_ssn_trk_no")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d4_ssn_mei", Storage:="_Tngz_d4_ssn_mei", DbType:="NVarChar(12)")>
    Public Property Tngz_d4_ssn_mei() As String
        Get
            Return Me._Tngz_d4_ssn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tngz_d4_ssn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d4_ssn_mei = value
                Me.SendPropertyChanged("Tngz_d4_ssn_mei")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d4_ssn_shzi_mei", Storage:="_Tngz_d4_ssn_shzi_mei", DbType:="NVarChar(30)")>
    Public Property Tngz_d4_ssn_shzi_mei() As String
        Get
            Return Me._Tngz_d4_ssn_shzi_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tngz_d4_ssn_shzi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d4_ssn_shzi_mei = value
                Me.SendPropertyChanged("Tngz_d4_ssn_shzi_mei")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d5_ssn_shri_mei", Storage:="_Tngz_d5_ssn_shri_mei", DbType:="NVarChar(10)")>
    Public Property Tngz_d5_ssn_shri_mei() As String
        Get
            Return Me._Tngz_d5_ssn_shri_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tngz_d5_ssn_shri_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d5_ssn_shri_mei = value
                Me.SendPropertyChanged("Tngz_d5_ssn_shri_mei")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d5_ssn_shtk_date", Storage:="_Tngz_d5_ssn_shtk_date", DbType:="Int")>
    Public Property Tngz_d5_ssn_shtk_date() As Nullable(Of Integer)
        Get
            Return Me._Tngz_d5_ssn_shtk_date
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._Tngz_d5_ssn_shtk_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d5_ssn_shtk_date = value
                Me.SendPropertyChanged("Tngz_d5_ssn_shtk_date")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d5_ssn_trhk_kngk", Storage:="_Tngz_d5_ssn_trhk_kngk", DbType:="Money")>
    Public Property Tngz_d5_ssn_trhk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Tngz_d5_ssn_trhk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Tngz_d5_ssn_trhk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d5_ssn_trhk_kngk = value
                Me.SendPropertyChanged("Tngz_d5_ssn_trhk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d5_ssn_trk_no", Storage:="_Tngz_d5_ssn_trk_no", DbType:="NVarChar(13)")>
    Public Property Tngz_d5_ssn_trk_no() As String
        Get
            Return Me._Tngz_d5_ssn_trk_no
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tngz_d5_ssn_trk_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d5_ssn_trk_no = value
                Me.SendPropertyChanged("Tngz_d5_ssn_trk_no")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d5_ssn_mei", Storage:="_Tngz_d5_ssn_mei", DbType:="NVarChar(12)")>
    Public Property Tngz_d5_ssn_mei() As String
        Get
            Return Me._Tngz_d5_ssn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tngz_d5_ssn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d5_ssn_mei = value
                Me.SendPropertyChanged("Tngz_d5_ssn_mei")
            End If
        End Set
    End Property

    <Column(Name:="tngz_d5_ssn_shzi_mei", Storage:="_Tngz_d5_ssn_shzi_mei", DbType:="NVarChar(30)")>
    Public Property Tngz_d5_ssn_shzi_mei() As String
        Get
            Return Me._Tngz_d5_ssn_shzi_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tngz_d5_ssn_shzi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tngz_d5_ssn_shzi_mei = value
                Me.SendPropertyChanged("Tngz_d5_ssn_shzi_mei")
            End If
        End Set
    End Property

    <Column(Name:="ktsn_kri_kbn", Storage:="_Ktsn_kri_kbn", DbType:="TinyInt")>
    Public Property Ktsn_kri_kbn() As Nullable(Of Byte)
        Get
            Return Me._Ktsn_kri_kbn
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If (Me._Ktsn_kri_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ktsn_kri_kbn = value
                Me.SendPropertyChanged("Ktsn_kri_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' In the database these are the d1_ssn_ columns. The property names capitalize only the first
    ''' letter, as in D1_ssn_shri_mei.
    ''' </summary>
    <Column(Name:="d1_ssn_shri_mei", Storage:="_D1_ssn_shri_mei", DbType:="NVarChar(10)")>
    Public Property D1_ssn_shri_mei() As String
        Get
            Return Me._D1_ssn_shri_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._D1_ssn_shri_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._D1_ssn_shri_mei = value
                Me.SendPropertyChanged("D1_ssn_shri_mei")
            End If
        End Set
    End Property

    <Column(Name:="d1_ssn_shtk_date", Storage:="_D1_ssn_shtk_date", DbType:="Int")>
    Public Property D1_ssn_shtk_date() As Nullable(Of Integer)
        Get
            Return Me._D1_ssn_shtk_date
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' A date copied from Tngz_d1_ssn_shtk_date needs no conversion, since both are
            ' Nullable(Of Integer) on Int columns.
            If (Me._D1_ssn_shtk_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._D1_ssn_shtk_date = value
                Me.SendPropertyChanged("D1_ssn_shtk_date")
            End If
        End Set
    End Property

    <Column(Name:="d1_ssn_trhk_kngk", Storage:="_D1_ssn_trhk_kngk", DbType:="Money")>
    Public Property D1_ssn_trhk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._D1_ssn_trhk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' D1's amount is Money, like Tngz_d1_ssn_trhk_kngk, so a value copied between them
            ' keeps all four stored decimal places.
            If (Me._D1_ssn_trhk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._D1_ssn_trhk_kngk = value
                Me.SendPropertyChanged("D1_ssn_trhk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="d1_ssn_trk_no", Storage:="_D1_ssn_trk_no", DbType:="NVarChar(13)")>
    Public Property D1_ssn_trk_no() As String
        Get
            Return Me._D1_ssn_trk_no
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._D1_ssn_trk_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._D1_ssn_trk_no = value
                Me.SendPropertyChanged("D1_ssn_trk_no")
            End If
        End Set
    End Property

    <Column(Name:="d1_ssn_mei", Storage:="_D1_ssn_mei", DbType:="NVarChar(12)")>
    Public Property D1_ssn_mei() As String
        Get
            Return Me._D1_ssn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._D1_ssn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._D1_ssn_mei = value
                Me.SendPropertyChanged("D1_ssn_mei")
            End If
        End Set
    End Property

    <Column(Name:="d1_ssn_shzi_mei", Storage:="_D1_ssn_shzi_mei", DbType:="NVarChar(30)")>
    Public Property D1_ssn_shzi_mei() As String
        Get
            Return Me._D1_ssn_shzi_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._D1_ssn_shzi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._D1_ssn_shzi_mei = value
                Me.SendPropertyChanged("D1_ssn_shzi_mei")
            End If
        End Set
    End Property

    <Column(Name:="d2_ssn_shri_mei", Storage:="_D2_ssn_shri_mei", DbType:="NVarChar(10)")>
    Public Property D2_ssn_shri_mei() As String
        Get
            Return Me._D2_ssn_shri_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._D2_ssn_shri_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._D2_ssn_shri_mei = value
                Me.SendPropertyChanged("D2_ssn_shri_mei")
            End If
        End Set
    End Property

    <Column(Name:="d2_ssn_shtk_date", Storage:="_D2_ssn_shtk_date", DbType:="Int")>
    Public Property D2_ssn_shtk_date() As Nullable(Of Integer)
        Get
            Return Me._D2_ssn_shtk_date
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._D2_ssn_shtk_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._D2_ssn_shtk_date = value
                Me.SendPropertyChanged("D2_ssn_shtk_date")
            End If
        End Set
    End Property

    <Column(Name:="d2_ssn_trhk_kngk", Storage:="_D2_ssn_trhk_kngk", DbType:="Money")>
    Public Property D2_ssn_trhk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._D2_ssn_trhk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._D2_ssn_trhk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._D2_ssn_trhk_kngk = value
                Me.SendPropertyChanged("D2_ssn_trhk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="d2_ssn_trk_no", Storage:="_D2_ssn_trk_no", DbType:="NVarChar(13)")>
    Public Property D2_ssn_trk_no() As String
        Get
            Return Me._D2_ssn_trk_no
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._D2_ssn_trk_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._D2_ssn_trk_no = value
                Me.SendPropertyChanged("D2_ssn_trk_no")
            End If
        End Set
    End Property

    <Column(Name:="d2_ssn_mei", Storage:="_D2_ssn_mei", DbType:="NVarChar(12)")>
    Public Property D2_ssn_mei() As String
        Get
            Return Me._D2_ssn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._D2_ssn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._D2_ssn_mei = value
                Me.SendPropertyChanged("D2_ssn_mei")
            End If
        End Set
    End Property

    <Column(Name:="d2_ssn_shzi_mei", Storage:="_D2_ssn_shzi_mei", DbType:="NVarChar(30)")>
    Public Property D2_ssn_shzi_mei() As String
        Get
            Return Me._D2_ssn_shzi_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._D2_ssn_shzi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._D2_ssn_shzi_mei = value
                Me.SendPropertyChanged("D2_ssn_shzi_mei")
            End If
        End Set
    End Property

    <Column(Name:="d3_ssn_shri_mei", Storage:="_D3_ssn_shri_mei", DbType:="NVarChar(10)")>
    Public Property D3_ssn_shri_mei() As String
        Get
            Return Me._D3_ssn_shri_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._D3_ssn_shri_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._D3_ssn_shri_mei = value
                Me.SendPropertyChanged("D3_ssn_shri_mei")
            End If
        End Set
    End Property

    <Column(Name:="d3_ssn_shtk_date", Storage:="_D3_ssn_shtk_date", DbType:="Int")>
    Public Property D3_ssn_shtk_date() As Nullable(Of Integer)
        Get
            Return Me._D3_ssn_shtk_date
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._D3_ssn_shtk_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._D3_ssn_shtk_date = value
                Me.SendPropertyChanged("D3_ssn_shtk_date")
            End If
        End Set
    End Property

    <Column(Name:="d3_ssn_trhk_kngk", Storage:="_D3_ssn_trhk_kngk", DbType:="Money")>
    Public Property D3_ssn_trhk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._D3_ssn_trhk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._D3_ssn_trhk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._D3_ssn_trhk_kngk = value
                Me.SendPropertyChanged("D3_ssn_trhk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="d3_ssn_trk_no", Storage:="_D3_ssn_trk_no", DbType:="NVarChar(13)")>
    Public Property D3_ssn_trk_no() As String
        Get
            Return Me._D3_ssn_trk_no
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._D3_ssn_trk_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._D3_ssn_trk_no = value
                Me.SendPropertyChanged("D3_ssn_trk_no")
            End If
        End Set
    End Property

    <Column(Name:="d3_ssn_mei", Storage:="_D3_ssn_mei", DbType:="NVarChar(12)")>
    Public Property D3_ssn_mei() As String
        Get
            Return Me._D3_ssn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._D3_ssn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._D3_ssn_mei = value
                Me.SendPropertyChanged("D3_ssn_mei")
            End If
        End Set
    End Property

    <Column(Name:="d3_ssn_shzi_mei", Storage:="_D3_ssn_shzi_mei", DbType:="NVarChar(30)")>
    Public Property D3_ssn_shzi_mei() As String
        Get
            Return Me._D3_ssn_shzi_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._D3_ssn_shzi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._D3_ssn_shzi_mei = value
                Me.SendPropertyChanged("D3_ssn_shzi_mei")
            End If
        End Set
    End Property

    <Column(Name:="d4_ssn_shri_mei", Storage:="_D4_ssn_shri_mei", DbType:="NVarChar(10)")>
    Public Property D4_ssn_shri_mei() As String
        Get
            Return Me._D4_ssn_shri_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._D4_ssn_shri_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._D4_ssn_shri_mei = value
                Me.SendPropertyChanged("D4_ssn_shri_mei")
            End If
        End Set
    End Property

    <Column(Name:="d4_ssn_shtk_date", Storage:="_D4_ssn_shtk_date", DbType:="Int")>
    Public Property D4_ssn_shtk_date() As Nullable(Of Integer)
        Get
            Return Me._D4_ssn_shtk_date
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._D4_ssn_shtk_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._D4_ssn_shtk_date = value
                Me.SendPropertyChanged("D4_ssn_shtk_date")
            End If
        End Set
    End Property

    <Column(Name:="d4_ssn_trhk_kngk", Storage:="_D4_ssn_trhk_kngk", DbType:="Money")>
    Public Property D4_ssn_trhk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._D4_ssn_trhk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._D4_ssn_trhk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._D4_ssn_trhk_kngk = value
                Me.SendPropertyChanged("D4_ssn_trhk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="d4_ssn_trk_no", Storage:="_D4_ssn_trk_no", DbType:="NVarChar(13)")>
    Public Property D4_ssn_trk_no() As String
        Get
            Return Me._D4_ssn_trk_no
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._D4_ssn_trk_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._D4_ssn_trk_no = value
                Me.SendPropertyChanged("D4_ssn_trk_no")
            End If
        End Set
    End Property

    <Column(Name:="d4_ssn_mei", Storage:="_D4_ssn_mei", DbType:="NVarChar(12)")>
    Public Property D4_ssn_mei() As String
        Get
            Return Me._D4_ssn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._D4_ssn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._D4_ssn_mei = value
                Me.SendPropertyChanged("D4_ssn_mei")
            End If
        End Set
    End Property

    <Column(Name:="d4_ssn_shzi_mei", Storage:="_D4_ssn_shzi_mei", DbType:="NVarChar(30)")>
    Public Property D4_ssn_shzi_mei() As String
        Get
            Return Me._D4_ssn_shzi_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._D4_ssn_shzi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._D4_ssn_shzi_mei = value
                Me.SendPropertyChanged("D4_ssn_shzi_mei")
            End If
        End Set
    End Property

    <Column(Name:="d5_ssn_shri_mei", Storage:="_D5_ssn_shri_mei", DbType:="NVarChar(10)")>
    Public Property D5_ssn_shri_mei() As String
        Get
            Return Me._D5_ssn_shri_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._D5_ssn_shri_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._D5_ssn_shri_mei = value
                Me.SendPropertyChanged("D5_ssn_shri_mei")
            End If
        End Set
    End Property

    <Column(Name:="d5_ssn_shtk_date", Storage:="_D5_ssn_shtk_date", DbType:="Int")>
    Public Property D5_ssn_shtk_date() As Nullable(Of Integer)
        Get
            Return Me._D5_ssn_shtk_date
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._D5_ssn_shtk_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._D5_ssn_shtk_date = value
                Me.SendPropertyChanged("D5_ssn_shtk_date")
            End If
        End Set
    End Property

    <Column(Name:="d5_ssn_trhk_kngk", Storage:="_D5_ssn_trhk_kngk", DbType:="Money")>
    Public Property D5_ssn_trhk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._D5_ssn_trhk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._D5_ssn_trhk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._D5_ssn_trhk_kngk = value
                Me.SendPropertyChanged("D5_ssn_trhk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="d5_ssn_trk_no", Storage:="_D5_ssn_trk_no", DbType:="NVarChar(13)")>
    Public Property D5_ssn_trk_no() As String
        Get
            Return Me._D5_ssn_trk_no
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._D5_ssn_trk_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._D5_ssn_trk_no = value
                Me.SendPropertyChanged("D5_ssn_trk_no")
            End If
        End Set
    End Property

    <Column(Name:="d5_ssn_mei", Storage:="_D5_ssn_mei", DbType:="NVarChar(12)")>
    Public Property D5_ssn_mei() As String
        Get
            Return Me._D5_ssn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._D5_ssn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._D5_ssn_mei = value
                Me.SendPropertyChanged("D5_ssn_mei")
            End If
        End Set
    End Property

    <Column(Name:="d5_ssn_shzi_mei", Storage:="_D5_ssn_shzi_mei", DbType:="NVarChar(30)")>
    Public Property D5_ssn_shzi_mei() As String
        Get
            Return Me._D5_ssn_shzi_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._D5_ssn_shzi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._D5_ssn_shzi_mei = value
                Me.SendPropertyChanged("D5_ssn_shzi_mei")
            End If
        End Set
    End Property

    <Column(Name:="tksh_jjo_date", Storage:="_Tksh_jjo_date", DbType:="Int")>
    Public Property Tksh_jjo_date() As Nullable(Of Integer)
        Get
            Return Me._Tksh_jjo_date
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Any Integer passes here, including 0 and negative numbers. Reading Value while the
            ' date is Nothing throws InvalidOperationException.
            If (Me._Tksh_jjo_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tksh_jjo_date = value
                Me.SendPropertyChanged("Tksh_jjo_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' At 172 characters, this is the widest text column in the class. Text beyond that length is
    ''' not shortened here.
    ''' </summary>
    <Column(Name:="tksh_jjo_mei", Storage:="_Tksh_jjo_mei", DbType:="NVarChar(172)")>
    Public Property Tksh_jjo_mei() As String
        Get
            Return Me._Tksh_jjo_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tksh_jjo_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tksh_jjo_mei = value
                Me.SendPropertyChanged("Tksh_jjo_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Kzkkn_ji_date and Kzkkn_itr_date are independent Ints. Nothing requires one to come before
    ''' the other or to be set together.
    ''' </summary>
    <Column(Name:="kzkkn_ji_date", Storage:="_Kzkkn_ji_date", DbType:="Int")>
    Public Property Kzkkn_ji_date() As Nullable(Of Integer)
        Get
            Return Me._Kzkkn_ji_date
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._Kzkkn_ji_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzkkn_ji_date = value
                Me.SendPropertyChanged("Kzkkn_ji_date")
            End If
        End Set
    End Property

    <Column(Name:="kzkkn_itr_date", Storage:="_Kzkkn_itr_date", DbType:="Int")>
    Public Property Kzkkn_itr_date() As Nullable(Of Integer)
        Get
            Return Me._Kzkkn_itr_date
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._Kzkkn_itr_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kzkkn_itr_date = value
                Me.SendPropertyChanged("Kzkkn_itr_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never takes this stamp out of the optimistic concurrency check. Every other
    ''' non-key column keeps the default check. With no version column in the class, LINQ to SQL
    ''' puts the loaded values of those columns into the UPDATE's WHERE clause. If another writer
    ''' has changed any of them since this object was read, SubmitChanges raises
    ''' ChangeConflictException. A difference in this stamp alone never causes a conflict.
    ''' </summary>
    <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Sishksn_date() As Nullable(Of Date)
        Get
            ' The datetime column holds no time-zone information, so whether an assigned Date was
            ' local or UTC is not stored with the value.
            Return Me._Sishksn_date
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' Date equality compares ticks. The datetime column rounds times to steps of about 3
            ' milliseconds, so a value read back after saving can differ from the one assigned.
            ' Assigning the unrounded value again then counts as a change.
            If (Me._Sishksn_date.Equals(value) = False) Then
                ' A set here still raises PropertyChanging, so the change tracker records the
                ' object as changed even when this stamp is the only member set. The UPDATE then
                ' carries this column, even if nothing else differs.
                Me.SendPropertyChanging()
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike Sishksn_date, this column keeps the default update check. A different value saved by
    ''' another writer since load causes a change conflict.
    ''' </summary>
    <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>
    Public Property Sishksnusr_mei() As String
        Get
            Return Me._Sishksnusr_mei
        End Get
        Set(ByVal value As String)
            ' The comparison is ordinal, as in every text setter, so a user name that differs only
            ' in letter case counts as a change and is written.
            If (String.Equals(Me._Sishksnusr_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This must run before the backing field is written. LINQ to SQL subscribes to this event on
    ''' objects attached to a DataContext. The first time it fires, LINQ to SQL copies the object's
    ''' current values as the originals. If the event fired after the assignment, that copy would
    ''' already hold the new value, no difference would be found, and no UPDATE would be sent. An
    ''' override that skips the raise leaves every edit on the object untracked.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' This is the same guard for PropertyChanging. An object that is neither attached to a
        ' DataContext nor bound has no subscriber, and its sets go through without notifying
        ' anyone.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            ' Every property passes the same shared, nameless argument, so a handler cannot tell
            ' which member is about to change. The name arrives only with PropertyChanged.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' The name must match the property name exactly, including case. Bindings look the property up
    ''' by this string, so a wrong name leaves bound views unrefreshed, and nothing reports it.
    ''' Every setter passes a literal, so renaming a property also means editing the literal in its
    ''' setter.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' PropertyChangedEvent is the delegate field that Visual Basic generates behind the
        ' PropertyChanged event. It is Nothing until something subscribes. In that case no
        ' argument object is allocated and nothing is raised.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' A new argument object is created for each raise because it carries the name, unlike
            ' the shared changing argument.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
