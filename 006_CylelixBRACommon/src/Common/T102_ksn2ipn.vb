Option Strict On
Option Explicit On

Imports System
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.Data
Imports System.ComponentModel

Namespace Common
    <Table()>
    Partial Public Class T102_ksn2ipn
        Implements INotifyPropertyChanging, INotifyPropertyChanged


        ''' <summary>
        ''' Each instance is one row of the table named by the Table attribute. With no Name given,
        ''' LINQ to SQL takes the table name from the class name, so renaming the class changes
        ''' which table the row is read from and written to.
        ''' </summary>
        Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

        ''' <summary>
        ''' Each property reads and writes the field named in the Storage argument of its Column
        ''' attribute. LINQ to SQL fills these fields directly when it loads a row, so loading
        ''' raises no change events. A field renamed without its Storage string makes the mapping
        ''' fail at run time.
        ''' </summary>
        Private _Kssnsh_skbt_kbn As String

        ''' <summary>
        ''' Group 1 of the Kyr groups begins with this field and ends at _Kyr_gnsn1_kngk. Groups 1
        ''' to 5 each declare one String, two Nullable(Of Byte) counts and three Nullable(Of
        ''' Decimal) amounts, in that order. The group number appears in the field, property and
        ''' column names, so each group maps to six columns of its own and shares no storage with
        ''' another group.
        ''' </summary>
        Private _Kyr_shme1_mei As String

        ''' <summary>
        ''' Count fields are Nullable(Of Byte) to match TinyInt columns, which range from 0 to 255.
        ''' Under Option Strict an Integer must go through CByte before assignment, and CByte(256)
        ''' throws OverflowException, so larger counts cannot reach the column.
        ''' </summary>
        Private _Kyr_nnr1_su As System.Nullable(Of Byte)

        ''' <summary>
        ''' Nothing and 0 are separate states for every count: Nothing is written as NULL and 0 as a
        ''' zero TinyInt. Arithmetic on two counts stays in Byte, so 150 plus 150 throws
        ''' OverflowException. A lifted sum with Nothing on either side gives Nothing. Widen each
        ''' count to Integer, and decide how Nothing should count, before adding them.
        ''' </summary>
        Private _Kyr_juj_tsk1_su As System.Nullable(Of Byte)

        ''' <summary>
        ''' Amount fields are Nullable(Of Decimal) for Money columns. Nothing is stored as database
        ''' NULL and stays distinct from 0.
        ''' </summary>
        Private _Kyr_chngn1_kngk As System.Nullable(Of Decimal)

        ''' <summary>
        ''' The three amounts of a group are separate columns, and no setter reads another field, so
        ''' nothing ties them together. For example, chngn 100, shoy 40 and gnsn 0 are stored
        ''' exactly as given. Changing one of them raises events for that property alone and leaves
        ''' the other two untouched.
        ''' </summary>
        Private _Kyr_shoy1_kngk As System.Nullable(Of Decimal)

        ''' <summary>
        ''' Group 1 ends with this amount. Nothing in this class checks the sign: -1000 passes the
        ''' setter unchanged, fits the Money range, and is stored as -1000.0000.
        ''' </summary>
        Private _Kyr_gnsn1_kngk As System.Nullable(Of Decimal)

        ''' <summary>
        ''' Group 2 starts here. Each Column attribute below ties a column to one of these fields
        ''' through its Storage string, for example "_Kyr_shme2_mei". The digit in the Storage
        ''' string therefore has to agree with the digit in the column Name, or a group-2 column
        ''' does not land in a group-2 field.
        ''' </summary>
        Private _Kyr_shme2_mei As String

        ''' <summary>
        ''' The type is written out as System.Nullable(Of Byte); Byte? names the same type in VB, so
        ''' either spelling leaves the mapping unchanged.
        ''' </summary>
        Private _Kyr_nnr2_su As System.Nullable(Of Byte)

        Private _Kyr_juj_tsk2_su As System.Nullable(Of Byte)

        ''' <summary>
        ''' Assigning Kyr_chngn2_kngk leaves _Kyr_chngn1_kngk as it was. The name raised with
        ''' PropertyChanged is "Kyr_chngn2_kngk", so a binding to the group-1 property is not
        ''' refreshed by a change to group 2.
        ''' </summary>
        Private _Kyr_chngn2_kngk As System.Nullable(Of Decimal)

        Private _Kyr_shoy2_kngk As System.Nullable(Of Decimal)

        Private _Kyr_gnsn2_kngk As System.Nullable(Of Decimal)

        ''' <summary>
        ''' Group 3 begins. Its six columns run from kyr_shme3_mei to kyr_gnsn3_kngk with the same
        ''' types and order as groups 1 and 2, and groups 4 and 5 follow the same pattern.
        ''' </summary>
        Private _Kyr_shme3_mei As String

        Private _Kyr_nnr3_su As System.Nullable(Of Byte)

        Private _Kyr_juj_tsk3_su As System.Nullable(Of Byte)

        Private _Kyr_chngn3_kngk As System.Nullable(Of Decimal)

        Private _Kyr_shoy3_kngk As System.Nullable(Of Decimal)

        Private _Kyr_gnsn3_kngk As System.Nullable(Of Decimal)

        Private _Kyr_shme4_mei As String

        Private _Kyr_nnr4_su As System.Nullable(Of Byte)

        Private _Kyr_juj_tsk4_su As System.Nullable(Of Byte)

        Private _Kyr_chngn4_kngk As System.Nullable(Of Decimal)

        Private _Kyr_shoy4_kngk As System.Nullable(Of Decimal)

        Private _Kyr_gnsn4_kngk As System.Nullable(Of Decimal)

        ''' <summary>
        ''' Group 5 is the last group that starts with a name. After its three amounts come
        ''' _Othe_nn_su and then group 6, which begins directly with a count.
        ''' </summary>
        Private _Kyr_shme5_mei As String

        Private _Kyr_nnr5_su As System.Nullable(Of Byte)

        Private _Kyr_juj_tsk5_su As System.Nullable(Of Byte)

        Private _Kyr_chngn5_kngk As System.Nullable(Of Decimal)

        Private _Kyr_shoy5_kngk As System.Nullable(Of Decimal)

        Private _Kyr_gnsn5_kngk As System.Nullable(Of Decimal)

        ''' <summary>
        ''' Othe_nn_su comes just before the sixth Kyr group. That group has no _shme6_mei name
        ''' field, unlike groups 1 to 5.
        ''' </summary>
        Private _Othe_nn_su As System.Nullable(Of Byte)

        ''' <summary>
        ''' Group 6 has no name field, so there is no Kyr_shme6_mei property either. Code that walks
        ''' the groups from 1 to 6 and reads a name for each finds names for the first five groups
        ''' only.
        ''' </summary>
        Private _Kyr_nnr6_su As System.Nullable(Of Byte)

        Private _Kyr_juj_tsk6_su As System.Nullable(Of Byte)

        Private _Kyr_chngn6_kngk As System.Nullable(Of Decimal)

        Private _Kyr_shoy6_kngk As System.Nullable(Of Decimal)

        ''' <summary>
        ''' Group 6 ends here with five members rather than six. Kyr_goki6_kngk further down carries
        ''' the same number, which matches it to this group by name only; no code here links the
        ''' two.
        ''' </summary>
        Private _Kyr_gnsn6_kngk As System.Nullable(Of Decimal)

        ''' <summary>
        ''' The Snjkyr groups run from 1 to 5. Each has the fields of a Kyr group plus a
        ''' two-character zkgr name and a birth date.
        ''' </summary>
        Private _Snjkyr_shme1_mei As String

        ''' <summary>
        ''' Each Snjkyr group places this short text between its name and its counts. The five
        ''' fields _Snjkyr_zkgr1_mei to _Snjkyr_zkgr5_mei have no counterpart in the Kyr groups, so
        ''' code that copies a Snjkyr group into a Kyr group has no place to put this value.
        ''' </summary>
        Private _Snjkyr_zkgr1_mei As String

        Private _Snjkyr_nnr1_su As System.Nullable(Of Byte)

        Private _Snjkyr_juj_tsk1_su As System.Nullable(Of Byte)

        Private _Snjkyr_chngn1_kngk As System.Nullable(Of Decimal)

        Private _Snjkyr_shoy1_kngk As System.Nullable(Of Decimal)

        Private _Snjkyr_gnsn1_kngk As System.Nullable(Of Decimal)

        ''' <summary>
        ''' Each Snjkyr group ends with a birth date kept as Nullable(Of Date). Each group has eight
        ''' members: the name, the zkgr text, two counts, three amounts and the date. Snjkyr groups
        ''' 1 to 5 therefore declare forty fields.
        ''' </summary>
        Private _Snjkyr_birth_date1 As System.Nullable(Of Date)

        ''' <summary>
        ''' Snjkyr group 2 starts here and repeats group 1's eight members, with 2 in place of 1 in
        ''' every field, property and column name. Groups 3 to 5 continue the same way.
        ''' </summary>
        Private _Snjkyr_shme2_mei As String

        Private _Snjkyr_zkgr2_mei As String

        Private _Snjkyr_nnr2_su As System.Nullable(Of Byte)

        Private _Snjkyr_juj_tsk2_su As System.Nullable(Of Byte)

        Private _Snjkyr_chngn2_kngk As System.Nullable(Of Decimal)

        Private _Snjkyr_shoy2_kngk As System.Nullable(Of Decimal)

        Private _Snjkyr_gnsn2_kngk As System.Nullable(Of Decimal)

        Private _Snjkyr_birth_date2 As System.Nullable(Of Date)

        Private _Snjkyr_shme3_mei As String

        Private _Snjkyr_zkgr3_mei As String

        Private _Snjkyr_nnr3_su As System.Nullable(Of Byte)

        Private _Snjkyr_juj_tsk3_su As System.Nullable(Of Byte)

        Private _Snjkyr_chngn3_kngk As System.Nullable(Of Decimal)

        Private _Snjkyr_shoy3_kngk As System.Nullable(Of Decimal)

        Private _Snjkyr_gnsn3_kngk As System.Nullable(Of Decimal)

        Private _Snjkyr_birth_date3 As System.Nullable(Of Date)

        Private _Snjkyr_shme4_mei As String

        Private _Snjkyr_zkgr4_mei As String

        Private _Snjkyr_nnr4_su As System.Nullable(Of Byte)

        Private _Snjkyr_juj_tsk4_su As System.Nullable(Of Byte)

        Private _Snjkyr_chngn4_kngk As System.Nullable(Of Decimal)

        Private _Snjkyr_shoy4_kngk As System.Nullable(Of Decimal)

        Private _Snjkyr_gnsn4_kngk As System.Nullable(Of Decimal)

        Private _Snjkyr_birth_date4 As System.Nullable(Of Date)

        Private _Snjkyr_shme5_mei As String

        Private _Snjkyr_zkgr5_mei As String

        Private _Snjkyr_nnr5_su As System.Nullable(Of Byte)

        Private _Snjkyr_juj_tsk5_su As System.Nullable(Of Byte)

        Private _Snjkyr_chngn5_kngk As System.Nullable(Of Decimal)

        Private _Snjkyr_shoy5_kngk As System.Nullable(Of Decimal)

        Private _Snjkyr_gnsn5_kngk As System.Nullable(Of Decimal)

        Private _Snjkyr_birth_date5 As System.Nullable(Of Date)

        ''' <summary>
        ''' From here on, every field is a Nullable(Of Decimal) on a Money column except the last
        ''' two, _Sishksn_date and _Sishksnusr_mei. None belongs to a Kyr or Snjkyr group, although
        ''' some names start with Kyr or Snjkyr and reuse the group numbers.
        ''' </summary>
        Private _Kbthyk_hnnb_krir_kngk As System.Nullable(Of Decimal)

        ''' <summary>
        ''' The Column attribute for this field spells the name twice: once as the database column
        ''' in Name and once as this field in Storage. A misspelling in Name shows up as an invalid
        ''' column error when a query runs against the table. A misspelling in Storage shows up when
        ''' LINQ to SQL first builds the mapping for this class.
        ''' </summary>
        Private _Ikkthyk_ksdr_hkat_krir_chngn_gk_kngk As System.Nullable(Of Decimal)

        Private _Hnnb_krir_kngk As System.Nullable(Of Decimal)

        Private _Hnnb_fdsn_shtk_kngk As System.Nullable(Of Decimal)

        Private _Aoir_shnkok_koj_mae_shotk_kngk As System.Nullable(Of Decimal)

        ''' <summary>
        ''' _Urag_1g_kngk to _Urag_12g_kngk are twelve Money fields declared in numeric order. A
        ''' property name built as "Urag_" &amp; n &amp; "g_kngk" exists for n from 1 to 12 and for
        ''' no other n, and each one maps to its own column.
        ''' </summary>
        Private _Urag_1g_kngk As System.Nullable(Of Decimal)

        Private _Urag_2g_kngk As System.Nullable(Of Decimal)

        Private _Urag_3g_kngk As System.Nullable(Of Decimal)

        Private _Urag_4g_kngk As System.Nullable(Of Decimal)

        Private _Urag_5g_kngk As System.Nullable(Of Decimal)

        Private _Urag_6g_kngk As System.Nullable(Of Decimal)

        Private _Urag_7g_kngk As System.Nullable(Of Decimal)

        Private _Urag_8g_kngk As System.Nullable(Of Decimal)

        Private _Urag_9g_kngk As System.Nullable(Of Decimal)

        Private _Urag_10g_kngk As System.Nullable(Of Decimal)

        Private _Urag_11g_kngk As System.Nullable(Of Decimal)

        Private _Urag_12g_kngk As System.Nullable(Of Decimal)

        ''' <summary>
        ''' _Kjshoh_etc_kngk and _Ztsshyn_kngk sit between the Urag and Sir runs, but they carry no
        ''' number and belong to neither run.
        ''' </summary>
        Private _Kjshoh_etc_kngk As System.Nullable(Of Decimal)

        Private _Ztsshyn_kngk As System.Nullable(Of Decimal)

        ''' <summary>
        ''' _Sir_1g_kngk to _Sir_12g_kngk mirror the Urag run one for one. The n-th Sir field and
        ''' the n-th Urag field share a number in their names, and no code here relates their
        ''' values.
        ''' </summary>
        Private _Sir_1g_kngk As System.Nullable(Of Decimal)

        Private _Sir_2g_kngk As System.Nullable(Of Decimal)

        Private _Sir_3g_kngk As System.Nullable(Of Decimal)

        Private _Sir_4g_kngk As System.Nullable(Of Decimal)

        Private _Sir_5g_kngk As System.Nullable(Of Decimal)

        Private _Sir_6g_kngk As System.Nullable(Of Decimal)

        Private _Sir_7g_kngk As System.Nullable(Of Decimal)

        Private _Sir_8g_kngk As System.Nullable(Of Decimal)

        Private _Sir_9g_kngk As System.Nullable(Of Decimal)

        Private _Sir_10g_kngk As System.Nullable(Of Decimal)

        Private _Sir_11g_kngk As System.Nullable(Of Decimal)

        Private _Sir_12g_kngk As System.Nullable(Of Decimal)

        ''' <summary>
        ''' The two totals follow both runs. With Urag_1g_kngk to Urag_12g_kngk all set to 10,
        ''' _Urag_tsk_goki_kngk still holds Nothing until 120, or any other value, is assigned,
        ''' because no setter writes it.
        ''' </summary>
        Private _Urag_tsk_goki_kngk As System.Nullable(Of Decimal)

        Private _Sir_tsk_goki_kngk As System.Nullable(Of Decimal)

        ''' <summary>
        ''' These two fields use spelled-out words where their neighbours use abbreviations. The
        ''' mapping treats them like any other nullable Money column, and their Storage strings
        ''' repeat these longer names.
        ''' </summary>
        Private _Uriage_keigen_zeiritsu_kingaku As System.Nullable(Of Decimal)

        Private _Shire_keigen_zeiritsu_kingaku As System.Nullable(Of Decimal)

        ''' <summary>
        ''' _Kyr_goki1_kngk to _Kyr_goki6_kngk are six amounts numbered like the Kyr groups but
        ''' declared apart from them. Assigning Kyr_goki1_kngk raises events for that property alone
        ''' and changes no field of Kyr group 1.
        ''' </summary>
        Private _Kyr_goki1_kngk As System.Nullable(Of Decimal)

        Private _Kyr_goki2_kngk As System.Nullable(Of Decimal)

        Private _Kyr_goki3_kngk As System.Nullable(Of Decimal)

        Private _Kyr_goki4_kngk As System.Nullable(Of Decimal)

        Private _Kyr_goki5_kngk As System.Nullable(Of Decimal)

        Private _Kyr_goki6_kngk As System.Nullable(Of Decimal)

        ''' <summary>
        ''' These two _su fields are Decimal, while the per-group _su fields are Byte. They map to
        ''' Money columns, so they accept fractions and values above 255.
        ''' </summary>
        Private _Kyr_nb_juj_tsk_su As System.Nullable(Of Decimal)

        ''' <summary>
        ''' These Kyr totals carry no group number, and no setter fills them from the groups. With
        ''' Kyr_chngn1_kngk at 100 and Kyr_chngn2_kngk at 200, this field still reads Nothing until
        ''' 300, or another value, is assigned.
        ''' </summary>
        Private _Kyr_chngn_kei_kngk As System.Nullable(Of Decimal)

        Private _Kyr_shoy_kei_kngk As System.Nullable(Of Decimal)

        Private _Kyr_chngn_goki_kei_kngk As System.Nullable(Of Decimal)

        Private _Kyr_gnsn_kngk As System.Nullable(Of Decimal)

        ''' <summary>
        ''' There are five Snjkyr_goki fields, one for each of the five Snjkyr groups, against six
        ''' Kyr_goki fields for the six Kyr groups.
        ''' </summary>
        Private _Snjkyr_goki1_kngk As System.Nullable(Of Decimal)

        Private _Snjkyr_goki2_kngk As System.Nullable(Of Decimal)

        Private _Snjkyr_goki3_kngk As System.Nullable(Of Decimal)

        Private _Snjkyr_goki4_kngk As System.Nullable(Of Decimal)

        Private _Snjkyr_goki5_kngk As System.Nullable(Of Decimal)

        ''' <summary>
        ''' This field is Decimal like _Kyr_nb_juj_tsk_su, while each Snjkyr group's own counts are
        ''' Byte. Copying this value into one of those counts under Option Strict needs CByte. CByte
        ''' rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4, and it throws OverflowException
        ''' for 300.
        ''' </summary>
        Private _Snjkyr_nb_juj_tsk_su As System.Nullable(Of Decimal)

        Private _Snjkyr_chngn_kei_kngk As System.Nullable(Of Decimal)

        Private _Snjkyr_shoy_kei_kngk As System.Nullable(Of Decimal)

        Private _Snjkyr_chngn_goki_kei_kngk As System.Nullable(Of Decimal)

        Private _Snjkyr_gnsn_kngk As System.Nullable(Of Decimal)

        ''' <summary>
        ''' _Hnnb_krir_gnd_kngk and _Hnnb_ksdr_hkat_krir_kngk share the Hnnb prefix with
        ''' _Hnnb_krir_kngk and _Hnnb_fdsn_shtk_kngk, declared earlier. Each is an independent
        ''' column, and none is computed from another.
        ''' </summary>
        Private _Hnnb_krir_gnd_kngk As System.Nullable(Of Decimal)

        Private _Hnnb_ksdr_hkat_krir_kngk As System.Nullable(Of Decimal)

        ''' <summary>
        ''' The Yen65mn and Yen10mn fields form two pairs, each a sknihu amount followed by an
        ''' aoir_shnkok_koj amount. The digits are part of the names only; no code here reads them
        ''' as numbers.
        ''' </summary>
        Private _Yen65mn_sknihu_kngk As System.Nullable(Of Decimal)

        Private _Yen65mn_aoir_shnkok_koj_kngk As System.Nullable(Of Decimal)

        Private _Yen10mn_sknihu_kngk As System.Nullable(Of Decimal)

        Private _Yen10mn_aoir_shnkok_koj_kngk As System.Nullable(Of Decimal)

        ''' <summary>
        ''' Nothing in this class sets Sishksn_date or Sishksnusr_mei. They hold whatever the caller
        ''' assigns before the row is submitted.
        ''' </summary>
        Private _Sishksn_date As System.Nullable(Of Date)

        ''' <summary>
        ''' On an UPDATE of a loaded row, leaving this unassigned keeps the stored name, because
        ''' only columns whose values changed go into the SET list. On an INSERT of a new row, an
        ''' unassigned name is written as NULL.
        ''' </summary>
        Private _Sishksnusr_mei As String

        ''' <summary>
        ''' A new row starts with every field Nothing, including the key Kssnsh_skbt_kbn. Its column
        ''' is NOT NULL, so the key has to be assigned before the row is inserted.
        ''' </summary>
        Public Sub New()
            ' Only Object's constructor runs, so every field starts as Nothing. The instance is
            ' untracked until it is passed to InsertOnSubmit or Attach on a DataContext's Table(Of
            ' T102_ksn2ipn). Values assigned before InsertOnSubmit are simply inserted. Values
            ' assigned before Attach become the originals that later changes are compared against.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Kssnsh_skbt_kbn is the only key column, so the table holds at most one row per value.
        ''' NChar(2) is fixed length: SQL Server pads a one-character value with a space, so a row
        ''' saved with "A" loads back as "A ". Assigning "A" to it afterwards then counts as a
        ''' change.
        ''' </summary>
        <Column(Name:="kssnsh_skbt_kbn", Storage:="_Kssnsh_skbt_kbn", DbType:="NChar(2) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
        Public Property Kssnsh_skbt_kbn() As String
            Get
                ' With object tracking on, which is the DataContext default, two queries in one
                ' context that return the row with the same key give back this same instance, so a
                ' change made through one reference is seen through the other. The returned key
                ' keeps its NChar padding, and under VB's default binary comparison "A" = "A " is
                ' False, so trim it before comparing it with a literal.
                Return Me._Kssnsh_skbt_kbn
            End Get
            Set(ByVal value As String)
                ' The shared String.Equals is ordinal and case-sensitive and accepts Nothing on
                ' either side. Nothing and "" differ, and so do "ab" and "AB", so each such
                ' assignment raises both events.
                If (String.Equals(Me._Kssnsh_skbt_kbn, value) = False) Then
                    ' PropertyChanging must come before the field changes. If it fired after the
                    ' assignment, the tracker would copy the new value as the original, see no
                    ' difference, and leave the column out of the UPDATE.
                    Me.SendPropertyChanging()
                    ' LINQ to SQL does not let an identity member change on a row it already
                    ' tracks, and SubmitChanges throws InvalidOperationException when it finds
                    ' such a change. Set the key on a new row before InsertOnSubmit. To move a
                    ' stored row to another key, delete it and insert a new one.
                    Me._Kssnsh_skbt_kbn = value
                    ' The name passed must equal the property name exactly. A binding that listens
                    ' for this name misses the change if the property is renamed and the string is
                    ' not.
                    Me.SendPropertyChanged("Kssnsh_skbt_kbn")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The setter accepts any length, but the NVarChar(10) column holds at most 10 characters.
        ''' The same limit applies to every _shme name.
        ''' </summary>
        <Column(Name:="kyr_shme1_mei", Storage:="_Kyr_shme1_mei", DbType:="NVarChar(10)")> _
        Public Property Kyr_shme1_mei() As String
            Get
                ' The getter hands back whatever was last loaded or assigned. Nothing here trims,
                ' pads or shortens the text, so text longer than the ten-character column stays
                ' whole in memory until the row is submitted.
                Return Me._Kyr_shme1_mei
            End Get
            Set(ByVal value As String)
                ' VB's = operator treats Nothing and "" as equal, but this test uses
                ' String.Equals, which does not. Assigning "" over Nothing therefore raises both
                ' events and marks the row changed, even though Kyr_shme1_mei = "" was already
                ' True. Trailing spaces count too, so "abc " over "abc" is a change.
                If (String.Equals(Me._Kyr_shme1_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    ' The assignment sits between the two events. If a PropertyChanging handler
                    ' throws, control leaves before this line and the field keeps its old value.
                    ' If a PropertyChanged handler throws, the field already holds the new value
                    ' and the DataContext has already taken its snapshot.
                    Me._Kyr_shme1_mei = value
                    Me.SendPropertyChanged("Kyr_shme1_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Nullable(Of Byte).Equals treats two Nothing values as equal and Nothing as different
        ''' from 0. Clearing a count that holds 0 therefore raises both events.
        ''' </summary>
        <Column(Name:="kyr_nnr1_su", Storage:="_Kyr_nnr1_su", DbType:="TinyInt")> _
        Public Property Kyr_nnr1_su() As System.Nullable(Of Byte)
            Get
                ' Reading .Value on the result throws InvalidOperationException when the column
                ' was NULL. GetValueOrDefault() returns 0 in that case, and HasValue tells NULL
                ' and 0 apart when they must be treated differently.
                Return Me._Kyr_nnr1_su
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                ' Worked cases for this test: 5 over 5 raises nothing, 5 over Nothing raises both
                ' events, Nothing over 5 raises both, and Nothing over Nothing raises nothing.
                ' Only the cases that raise events reach the DataContext as changes.
                If (Me._Kyr_nnr1_su.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    ' By this point a DataContext that tracks the row has copied the old count in
                    ' response to PropertyChanging. That old copy is what the next UPDATE compares
                    ' in its WHERE clause, and the value stored here is what goes into its SET
                    ' clause.
                    Me._Kyr_nnr1_su = value
                    Me.SendPropertyChanged("Kyr_nnr1_su")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This count is mapped like Kyr_nnr1_su to a nullable TinyInt. A NULL in the column loads
        ''' as Nothing rather than 0, and a Nothing assigned here is written back as NULL.
        ''' </summary>
        <Column(Name:="kyr_juj_tsk1_su", Storage:="_Kyr_juj_tsk1_su", DbType:="TinyInt")> _
        Public Property Kyr_juj_tsk1_su() As System.Nullable(Of Byte)
            Get
                ' Nullable(Of Byte) is a structure, so the getter returns a copy. Calling
                ' GetValueOrDefault or comparing the result leaves the stored count as it is; only
                ' the setter changes it.
                Return Me._Kyr_juj_tsk1_su
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Kyr_juj_tsk1_su.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_juj_tsk1_su = value
                    Me.SendPropertyChanged("Kyr_juj_tsk1_su")
                End If
            End Set
        End Property

        ''' <summary>
        ''' A Money column keeps four decimal places, in a range of about plus or minus 922
        ''' trillion. A Decimal with more places is rounded when stored, so 1.23456 comes back as
        ''' 1.2346 and no longer equals the value assigned.
        ''' </summary>
        <Column(Name:="kyr_chngn1_kngk", Storage:="_Kyr_chngn1_kngk", DbType:="Money")> _
        Public Property Kyr_chngn1_kngk() As System.Nullable(Of Decimal)
            Get
                ' A value loaded from the Money column carries four decimal places, so 100 reads
                ' back as 100.0000. ToString() prints all four places unless a format such as "N0"
                ' is passed. Under the scale rule in the setter, writing 100 back over it is not a
                ' change.
                Return Me._Kyr_chngn1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                ' Decimal equality ignores scale: 100.0 and 100.00 compare equal. Assigning one
                ' over the other raises no event and leaves the row unchanged for the tracker.
                If (Me._Kyr_chngn1_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    ' The snapshot taken when PropertyChanging fired still holds the loaded
                    ' amount. If the caller assigns 150 and then the loaded 100 again before
                    ' submitting, the current value equals the snapshot. SubmitChanges then sends
                    ' no change for this column, even though both events were raised twice.
                    Me._Kyr_chngn1_kngk = value
                    Me.SendPropertyChanged("Kyr_chngn1_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This uses the same Money mapping as Kyr_chngn1_kngk. Under the default update check, a
        ''' value that was NULL when loaded is matched in the UPDATE's WHERE clause with IS NULL. If
        ''' another user has filled it in since, the UPDATE matches no row and SubmitChanges throws
        ''' ChangeConflictException.
        ''' </summary>
        <Column(Name:="kyr_shoy1_kngk", Storage:="_Kyr_shoy1_kngk", DbType:="Money")> _
        Public Property Kyr_shoy1_kngk() As System.Nullable(Of Decimal)
            Get
                ' The getter returns a copy of the structure. The expression If(Kyr_shoy1_kngk,
                ' 0D) gives a plain Decimal with NULL read as 0 in a single expression.
                Return Me._Kyr_shoy1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_shoy1_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_shoy1_kngk = value
                    Me.SendPropertyChanged("Kyr_shoy1_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This is the last amount of group 1. If only this property changed on a loaded row, the
        ''' UPDATE lists kyr_gnsn1_kngk alone in its SET clause. Its WHERE clause still compares the
        ''' key and every other column that keeps the default update check.
        ''' </summary>
        <Column(Name:="kyr_gnsn1_kngk", Storage:="_Kyr_gnsn1_kngk", DbType:="Money")> _
        Public Property Kyr_gnsn1_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_gnsn1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_gnsn1_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_gnsn1_kngk = value
                    Me.SendPropertyChanged("Kyr_gnsn1_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Group 2's name column has the same NVarChar(10) width as group 1's. The width counts
        ''' UTF-16 code units, so a character outside the Basic Multilingual Plane uses two of the
        ''' ten, and String.Length counts it the same way.
        ''' </summary>
        <Column(Name:="kyr_shme2_mei", Storage:="_Kyr_shme2_mei", DbType:="NVarChar(10)")> _
        Public Property Kyr_shme2_mei() As String
            Get
                Return Me._Kyr_shme2_mei
            End Get
            Set(ByVal value As String)
                ' The comparison is case-sensitive. Replacing "abc" with "ABC" raises both events
                ' and puts the column in the UPDATE, even where the database's collation would
                ' compare the two as equal.
                If (String.Equals(Me._Kyr_shme2_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_shme2_mei = value
                    Me.SendPropertyChanged("Kyr_shme2_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This is group 2's first count, a TinyInt like group 1's. Neither the column nor Byte
        ''' allows negative values, so a count of -1 cannot be assigned at all: CByte(-1) throws
        ''' OverflowException before the setter runs.
        ''' </summary>
        <Column(Name:="kyr_nnr2_su", Storage:="_Kyr_nnr2_su", DbType:="TinyInt")> _
        Public Property Kyr_nnr2_su() As System.Nullable(Of Byte)
            Get
                Return Me._Kyr_nnr2_su
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Kyr_nnr2_su.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_nnr2_su = value
                    Me.SendPropertyChanged("Kyr_nnr2_su")
                End If
            End Set
        End Property

        <Column(Name:="kyr_juj_tsk2_su", Storage:="_Kyr_juj_tsk2_su", DbType:="TinyInt")> _
        Public Property Kyr_juj_tsk2_su() As System.Nullable(Of Byte)
            Get
                Return Me._Kyr_juj_tsk2_su
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                ' Each count raises its own PropertyChanged name. A form showing a group's two
                ' counts side by side gets one notification for each count that actually changed,
                ' and none for a count assigned its current value.
                If (Me._Kyr_juj_tsk2_su.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_juj_tsk2_su = value
                    Me.SendPropertyChanged("Kyr_juj_tsk2_su")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This column keeps the default update check. For example, two users load the row with 100
        ''' here, and the first changes it to 120 and submits. When the second changes any column
        ''' and submits, the UPDATE's WHERE clause still expects 100, so no row matches and
        ''' SubmitChanges throws ChangeConflictException. DataContext.Refresh with a RefreshMode
        ''' reloads the stored values before a retry.
        ''' </summary>
        <Column(Name:="kyr_chngn2_kngk", Storage:="_Kyr_chngn2_kngk", DbType:="Money")> _
        Public Property Kyr_chngn2_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_chngn2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_chngn2_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_chngn2_kngk = value
                    Me.SendPropertyChanged("Kyr_chngn2_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The setter compares with Nullable(Of Decimal).Equals, so 0 over Nothing raises both
        ''' events and Nothing over Nothing raises none. Input cleared to Nothing keeps NULL in the
        ''' column, while input cleared to 0 stores 0.0000.
        ''' </summary>
        <Column(Name:="kyr_shoy2_kngk", Storage:="_Kyr_shoy2_kngk", DbType:="Money")> _
        Public Property Kyr_shoy2_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_shoy2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_shoy2_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_shoy2_kngk = value
                    Me.SendPropertyChanged("Kyr_shoy2_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' VB's Decimal arithmetic checks overflow only near Decimal's own limit, which lies far
        ''' above the Money range. A sum that fits Decimal but exceeds Money passes this setter and
        ''' fails only when the row is submitted.
        ''' </summary>
        <Column(Name:="kyr_gnsn2_kngk", Storage:="_Kyr_gnsn2_kngk", DbType:="Money")> _
        Public Property Kyr_gnsn2_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_gnsn2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_gnsn2_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_gnsn2_kngk = value
                    Me.SendPropertyChanged("Kyr_gnsn2_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This is group 3's name. Assigning "" stores an empty string, which the column keeps as
        ''' an empty value rather than NULL; only Nothing is written as NULL.
        ''' </summary>
        <Column(Name:="kyr_shme3_mei", Storage:="_Kyr_shme3_mei", DbType:="NVarChar(10)")> _
        Public Property Kyr_shme3_mei() As String
            Get
                Return Me._Kyr_shme3_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kyr_shme3_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_shme3_mei = value
                    Me.SendPropertyChanged("Kyr_shme3_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' In a LINQ to SQL query ordered ascending by this count, SQL Server places rows with NULL
        ''' before rows with 0, so Nothing and 0 sort apart.
        ''' </summary>
        <Column(Name:="kyr_nnr3_su", Storage:="_Kyr_nnr3_su", DbType:="TinyInt")> _
        Public Property Kyr_nnr3_su() As System.Nullable(Of Byte)
            Get
                Return Me._Kyr_nnr3_su
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Kyr_nnr3_su.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_nnr3_su = value
                    Me.SendPropertyChanged("Kyr_nnr3_su")
                End If
            End Set
        End Property

        <Column(Name:="kyr_juj_tsk3_su", Storage:="_Kyr_juj_tsk3_su", DbType:="TinyInt")> _
        Public Property Kyr_juj_tsk3_su() As System.Nullable(Of Byte)
            Get
                Return Me._Kyr_juj_tsk3_su
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Kyr_juj_tsk3_su.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_juj_tsk3_su = value
                    Me.SendPropertyChanged("Kyr_juj_tsk3_su")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Division in Decimal keeps many more places than the column. For example, 10D / 3D is
        ''' 3.3333333333333333333333333333 in memory but 3.3333 once stored, so the value held right
        ''' after assignment differs from the value loaded later.
        ''' </summary>
        <Column(Name:="kyr_chngn3_kngk", Storage:="_Kyr_chngn3_kngk", DbType:="Money")> _
        Public Property Kyr_chngn3_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_chngn3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_chngn3_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_chngn3_kngk = value
                    Me.SendPropertyChanged("Kyr_chngn3_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kyr_shoy3_kngk", Storage:="_Kyr_shoy3_kngk", DbType:="Money")> _
        Public Property Kyr_shoy3_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_shoy3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_shoy3_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_shoy3_kngk = value
                    Me.SendPropertyChanged("Kyr_shoy3_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' A query filter such as Where(Function(r) r.Kyr_gnsn3_kngk = 0) runs as SQL. Rows where
        ''' the column is NULL are skipped, because a comparison with NULL is not true in SQL.
        ''' </summary>
        <Column(Name:="kyr_gnsn3_kngk", Storage:="_Kyr_gnsn3_kngk", DbType:="Money")> _
        Public Property Kyr_gnsn3_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_gnsn3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_gnsn3_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_gnsn3_kngk = value
                    Me.SendPropertyChanged("Kyr_gnsn3_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kyr_shme4_mei", Storage:="_Kyr_shme4_mei", DbType:="NVarChar(10)")> _
        Public Property Kyr_shme4_mei() As String
            Get
                Return Me._Kyr_shme4_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kyr_shme4_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_shme4_mei = value
                    Me.SendPropertyChanged("Kyr_shme4_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Reading counts widens them implicitly. Kyr_nnr4_su.Value * 2 uses Integer arithmetic
        ''' because the literal 2 is Integer, giving 400 for a count of 200. Kyr_nnr4_su.Value +
        ''' Kyr_juj_tsk4_su.Value stays Byte and throws for 150 plus 150.
        ''' </summary>
        <Column(Name:="kyr_nnr4_su", Storage:="_Kyr_nnr4_su", DbType:="TinyInt")> _
        Public Property Kyr_nnr4_su() As System.Nullable(Of Byte)
            Get
                Return Me._Kyr_nnr4_su
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Kyr_nnr4_su.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_nnr4_su = value
                    Me.SendPropertyChanged("Kyr_nnr4_su")
                End If
            End Set
        End Property

        <Column(Name:="kyr_juj_tsk4_su", Storage:="_Kyr_juj_tsk4_su", DbType:="TinyInt")> _
        Public Property Kyr_juj_tsk4_su() As System.Nullable(Of Byte)
            Get
                Return Me._Kyr_juj_tsk4_su
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Kyr_juj_tsk4_su.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_juj_tsk4_su = value
                    Me.SendPropertyChanged("Kyr_juj_tsk4_su")
                End If
            End Set
        End Property

        ''' <summary>
        ''' A caller that refreshes the row from the same source values each time raises no events
        ''' after the first pass, because each setter returns without notifying when the value is
        ''' unchanged. Only amounts that really differ reach the change tracker.
        ''' </summary>
        <Column(Name:="kyr_chngn4_kngk", Storage:="_Kyr_chngn4_kngk", DbType:="Money")> _
        Public Property Kyr_chngn4_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_chngn4_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_chngn4_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_chngn4_kngk = value
                    Me.SendPropertyChanged("Kyr_chngn4_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Summing this column inside a LINQ to SQL query runs SQL SUM, which skips NULL rows.
        ''' Adding the same values in memory with + as Nullable(Of Decimal) yields Nothing as soon
        ''' as one is missing.
        ''' </summary>
        <Column(Name:="kyr_shoy4_kngk", Storage:="_Kyr_shoy4_kngk", DbType:="Money")> _
        Public Property Kyr_shoy4_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_shoy4_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_shoy4_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_shoy4_kngk = value
                    Me.SendPropertyChanged("Kyr_shoy4_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kyr_gnsn4_kngk", Storage:="_Kyr_gnsn4_kngk", DbType:="Money")> _
        Public Property Kyr_gnsn4_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_gnsn4_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_gnsn4_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_gnsn4_kngk = value
                    Me.SendPropertyChanged("Kyr_gnsn4_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This is group 5's name, the last Kyr name column. Like the other four, it is
        ''' NVarChar(10) and accepts Nothing, which is written as NULL.
        ''' </summary>
        <Column(Name:="kyr_shme5_mei", Storage:="_Kyr_shme5_mei", DbType:="NVarChar(10)")> _
        Public Property Kyr_shme5_mei() As String
            Get
                Return Me._Kyr_shme5_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kyr_shme5_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_shme5_mei = value
                    Me.SendPropertyChanged("Kyr_shme5_mei")
                End If
            End Set
        End Property

        <Column(Name:="kyr_nnr5_su", Storage:="_Kyr_nnr5_su", DbType:="TinyInt")> _
        Public Property Kyr_nnr5_su() As System.Nullable(Of Byte)
            Get
                Return Me._Kyr_nnr5_su
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Kyr_nnr5_su.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_nnr5_su = value
                    Me.SendPropertyChanged("Kyr_nnr5_su")
                End If
            End Set
        End Property

        <Column(Name:="kyr_juj_tsk5_su", Storage:="_Kyr_juj_tsk5_su", DbType:="TinyInt")> _
        Public Property Kyr_juj_tsk5_su() As System.Nullable(Of Byte)
            Get
                Return Me._Kyr_juj_tsk5_su
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Kyr_juj_tsk5_su.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_juj_tsk5_su = value
                    Me.SendPropertyChanged("Kyr_juj_tsk5_su")
                End If
            End Set
        End Property

        <Column(Name:="kyr_chngn5_kngk", Storage:="_Kyr_chngn5_kngk", DbType:="Money")> _
        Public Property Kyr_chngn5_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_chngn5_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_chngn5_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_chngn5_kngk = value
                    Me.SendPropertyChanged("Kyr_chngn5_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' ToString on these amounts uses the current culture's decimal separator, so 1234.5 prints
        ''' as 1234.5 or 1234,5 depending on the machine. Parsing text back into the property needs
        ''' the same culture.
        ''' </summary>
        <Column(Name:="kyr_shoy5_kngk", Storage:="_Kyr_shoy5_kngk", DbType:="Money")> _
        Public Property Kyr_shoy5_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_shoy5_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_shoy5_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_shoy5_kngk = value
                    Me.SendPropertyChanged("Kyr_shoy5_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kyr_gnsn5_kngk", Storage:="_Kyr_gnsn5_kngk", DbType:="Money")> _
        Public Property Kyr_gnsn5_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_gnsn5_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_gnsn5_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_gnsn5_kngk = value
                    Me.SendPropertyChanged("Kyr_gnsn5_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Like the other counts, this is a TinyInt and cannot exceed 255.
        ''' </summary>
        <Column(Name:="othe_nn_su", Storage:="_Othe_nn_su", DbType:="TinyInt")> _
        Public Property Othe_nn_su() As System.Nullable(Of Byte)
            Get
                Return Me._Othe_nn_su
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                ' This uses the same comparison as the group counts: 3 over 3 raises nothing,
                ' while 4 over 3 raises both events. The name raised is "Othe_nn_su", the property
                ' name, not the lower-case column name othe_nn_su.
                If (Me._Othe_nn_su.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Othe_nn_su = value
                    Me.SendPropertyChanged("Othe_nn_su")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Group 6 starts with this count. Its column kyr_nnr6_su has the same TinyInt type, and
        ''' its property the same Nullable(Of Byte) type, as the counts of groups 1 to 5.
        ''' </summary>
        <Column(Name:="kyr_nnr6_su", Storage:="_Kyr_nnr6_su", DbType:="TinyInt")> _
        Public Property Kyr_nnr6_su() As System.Nullable(Of Byte)
            Get
                Return Me._Kyr_nnr6_su
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Kyr_nnr6_su.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_nnr6_su = value
                    Me.SendPropertyChanged("Kyr_nnr6_su")
                End If
            End Set
        End Property

        <Column(Name:="kyr_juj_tsk6_su", Storage:="_Kyr_juj_tsk6_su", DbType:="TinyInt")> _
        Public Property Kyr_juj_tsk6_su() As System.Nullable(Of Byte)
            Get
                Return Me._Kyr_juj_tsk6_su
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Kyr_juj_tsk6_su.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_juj_tsk6_su = value
                    Me.SendPropertyChanged("Kyr_juj_tsk6_su")
                End If
            End Set
        End Property

        <Column(Name:="kyr_chngn6_kngk", Storage:="_Kyr_chngn6_kngk", DbType:="Money")> _
        Public Property Kyr_chngn6_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_chngn6_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_chngn6_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_chngn6_kngk = value
                    Me.SendPropertyChanged("Kyr_chngn6_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kyr_shoy6_kngk", Storage:="_Kyr_shoy6_kngk", DbType:="Money")> _
        Public Property Kyr_shoy6_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_shoy6_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_shoy6_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_shoy6_kngk = value
                    Me.SendPropertyChanged("Kyr_shoy6_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kyr_gnsn6_kngk", Storage:="_Kyr_gnsn6_kngk", DbType:="Money")> _
        Public Property Kyr_gnsn6_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_gnsn6_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_gnsn6_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_gnsn6_kngk = value
                    Me.SendPropertyChanged("Kyr_gnsn6_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This is Snjkyr group 1's name, NVarChar(10) like the Kyr names. Kyr_shme1_mei and
        ''' Snjkyr_shme1_mei are separate columns that share only the number 1, so they can hold
        ''' different text, and neither setter reads the other.
        ''' </summary>
        <Column(Name:="snjkyr_shme1_mei", Storage:="_Snjkyr_shme1_mei", DbType:="NVarChar(10)")> _
        Public Property Snjkyr_shme1_mei() As String
            Get
                Return Me._Snjkyr_shme1_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Snjkyr_shme1_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_shme1_mei = value
                    Me.SendPropertyChanged("Snjkyr_shme1_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The NVarChar(2) column holds at most two characters; the setter does not limit the
        ''' length.
        ''' </summary>
        <Column(Name:="snjkyr_zkgr1_mei", Storage:="_Snjkyr_zkgr1_mei", DbType:="NVarChar(2)")> _
        Public Property Snjkyr_zkgr1_mei() As String
            Get
                Return Me._Snjkyr_zkgr1_mei
            End Get
            Set(ByVal value As String)
                ' "a" and "a " compare unequal here, and each assignment between them raises both
                ' events. SQL Server, however, pads the shorter value when comparing strings with
                ' =, so the UPDATE's WHERE check treats the two as the same stored value.
                If (String.Equals(Me._Snjkyr_zkgr1_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_zkgr1_mei = value
                    Me.SendPropertyChanged("Snjkyr_zkgr1_mei")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_nnr1_su", Storage:="_Snjkyr_nnr1_su", DbType:="TinyInt")> _
        Public Property Snjkyr_nnr1_su() As System.Nullable(Of Byte)
            Get
                Return Me._Snjkyr_nnr1_su
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Snjkyr_nnr1_su.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_nnr1_su = value
                    Me.SendPropertyChanged("Snjkyr_nnr1_su")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Snjkyr counts share the TinyInt mapping of the Kyr counts, so a value copied from
        ''' Kyr_juj_tsk1_su fits without conversion. A value copied from Snjkyr_nb_juj_tsk_su, which
        ''' is Decimal, needs CByte.
        ''' </summary>
        <Column(Name:="snjkyr_juj_tsk1_su", Storage:="_Snjkyr_juj_tsk1_su", DbType:="TinyInt")> _
        Public Property Snjkyr_juj_tsk1_su() As System.Nullable(Of Byte)
            Get
                Return Me._Snjkyr_juj_tsk1_su
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Snjkyr_juj_tsk1_su.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_juj_tsk1_su = value
                    Me.SendPropertyChanged("Snjkyr_juj_tsk1_su")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This is Snjkyr group 1's first amount. Its Kyr namesake Kyr_chngn1_kngk is a separate
        ''' column, and assigning either one leaves the other unchanged.
        ''' </summary>
        <Column(Name:="snjkyr_chngn1_kngk", Storage:="_Snjkyr_chngn1_kngk", DbType:="Money")> _
        Public Property Snjkyr_chngn1_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Snjkyr_chngn1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Snjkyr_chngn1_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_chngn1_kngk = value
                    Me.SendPropertyChanged("Snjkyr_chngn1_kngk")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_shoy1_kngk", Storage:="_Snjkyr_shoy1_kngk", DbType:="Money")> _
        Public Property Snjkyr_shoy1_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Snjkyr_shoy1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Snjkyr_shoy1_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_shoy1_kngk = value
                    Me.SendPropertyChanged("Snjkyr_shoy1_kngk")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_gnsn1_kngk", Storage:="_Snjkyr_gnsn1_kngk", DbType:="Money")> _
        Public Property Snjkyr_gnsn1_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Snjkyr_gnsn1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Snjkyr_gnsn1_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_gnsn1_kngk = value
                    Me.SendPropertyChanged("Snjkyr_gnsn1_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' UpdateCheck.Never keeps this column out of the WHERE clause LINQ to SQL builds for
        ''' UPDATE and DELETE. A change another user made only to this date is not reported as a
        ''' conflict. Every other non-key column here keeps the default check and is compared.
        ''' </summary>
        <Column(Name:="snjkyr_birth_date1", Storage:="_Snjkyr_birth_date1", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
        Public Property Snjkyr_birth_date1() As System.Nullable(Of Date)
            Get
                ' Values loaded from the DateTime column come in steps of about three milliseconds
                ' and with Kind Unspecified. A time of 12:00:00.001 assigned and saved therefore
                ' reads back as 12:00:00.000 on the next load, and assigning the original value
                ' again counts as a change.
                Return Me._Snjkyr_birth_date1
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                ' Nullable(Of Date).Equals compares ticks only. A value that differs just in Kind
                ' counts as equal and raises no event.
                If (Me._Snjkyr_birth_date1.Equals(value) = False) Then
                    ' Date.MinValue lies outside the range of the DateTime column. Assigning it
                    ' instead of Nothing passes this setter but makes SubmitChanges fail, so
                    ' Nothing is the way to leave the birth date empty.
                    Me.SendPropertyChanging()
                    Me._Snjkyr_birth_date1 = value
                    Me.SendPropertyChanged("Snjkyr_birth_date1")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_shme2_mei", Storage:="_Snjkyr_shme2_mei", DbType:="NVarChar(10)")> _
        Public Property Snjkyr_shme2_mei() As String
            Get
                Return Me._Snjkyr_shme2_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Snjkyr_shme2_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_shme2_mei = value
                    Me.SendPropertyChanged("Snjkyr_shme2_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Each zkgr column is NVarChar(2), so one or two characters are stored as given without
        ''' padding. The NChar(2) key, by contrast, pads a single character to two.
        ''' </summary>
        <Column(Name:="snjkyr_zkgr2_mei", Storage:="_Snjkyr_zkgr2_mei", DbType:="NVarChar(2)")> _
        Public Property Snjkyr_zkgr2_mei() As String
            Get
                Return Me._Snjkyr_zkgr2_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Snjkyr_zkgr2_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_zkgr2_mei = value
                    Me.SendPropertyChanged("Snjkyr_zkgr2_mei")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_nnr2_su", Storage:="_Snjkyr_nnr2_su", DbType:="TinyInt")> _
        Public Property Snjkyr_nnr2_su() As System.Nullable(Of Byte)
            Get
                Return Me._Snjkyr_nnr2_su
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Snjkyr_nnr2_su.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_nnr2_su = value
                    Me.SendPropertyChanged("Snjkyr_nnr2_su")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_juj_tsk2_su", Storage:="_Snjkyr_juj_tsk2_su", DbType:="TinyInt")> _
        Public Property Snjkyr_juj_tsk2_su() As System.Nullable(Of Byte)
            Get
                Return Me._Snjkyr_juj_tsk2_su
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Snjkyr_juj_tsk2_su.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_juj_tsk2_su = value
                    Me.SendPropertyChanged("Snjkyr_juj_tsk2_su")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_chngn2_kngk", Storage:="_Snjkyr_chngn2_kngk", DbType:="Money")> _
        Public Property Snjkyr_chngn2_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Snjkyr_chngn2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Snjkyr_chngn2_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_chngn2_kngk = value
                    Me.SendPropertyChanged("Snjkyr_chngn2_kngk")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_shoy2_kngk", Storage:="_Snjkyr_shoy2_kngk", DbType:="Money")> _
        Public Property Snjkyr_shoy2_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Snjkyr_shoy2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Snjkyr_shoy2_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_shoy2_kngk = value
                    Me.SendPropertyChanged("Snjkyr_shoy2_kngk")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_gnsn2_kngk", Storage:="_Snjkyr_gnsn2_kngk", DbType:="Money")> _
        Public Property Snjkyr_gnsn2_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Snjkyr_gnsn2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Snjkyr_gnsn2_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_gnsn2_kngk = value
                    Me.SendPropertyChanged("Snjkyr_gnsn2_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Excluded from the update check in the same way as Snjkyr_birth_date1.
        ''' </summary>
        <Column(Name:="snjkyr_birth_date2", Storage:="_Snjkyr_birth_date2", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
        Public Property Snjkyr_birth_date2() As System.Nullable(Of Date)
            Get
                ' Because this column is left out of the update check, a later save can overwrite
                ' it without a conflict. For example, two users load the row, and the first
                ' changes Snjkyr_birth_date2 and submits. If the second then assigns a different
                ' date and submits, the second UPDATE sets snjkyr_birth_date2 without checking it,
                ' and the first user's date is replaced.
                Return Me._Snjkyr_birth_date2
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                If (Me._Snjkyr_birth_date2.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_birth_date2 = value
                    Me.SendPropertyChanged("Snjkyr_birth_date2")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_shme3_mei", Storage:="_Snjkyr_shme3_mei", DbType:="NVarChar(10)")> _
        Public Property Snjkyr_shme3_mei() As String
            Get
                Return Me._Snjkyr_shme3_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Snjkyr_shme3_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_shme3_mei = value
                    Me.SendPropertyChanged("Snjkyr_shme3_mei")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_zkgr3_mei", Storage:="_Snjkyr_zkgr3_mei", DbType:="NVarChar(2)")> _
        Public Property Snjkyr_zkgr3_mei() As String
            Get
                Return Me._Snjkyr_zkgr3_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Snjkyr_zkgr3_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_zkgr3_mei = value
                    Me.SendPropertyChanged("Snjkyr_zkgr3_mei")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_nnr3_su", Storage:="_Snjkyr_nnr3_su", DbType:="TinyInt")> _
        Public Property Snjkyr_nnr3_su() As System.Nullable(Of Byte)
            Get
                Return Me._Snjkyr_nnr3_su
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Snjkyr_nnr3_su.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_nnr3_su = value
                    Me.SendPropertyChanged("Snjkyr_nnr3_su")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_juj_tsk3_su", Storage:="_Snjkyr_juj_tsk3_su", DbType:="TinyInt")> _
        Public Property Snjkyr_juj_tsk3_su() As System.Nullable(Of Byte)
            Get
                Return Me._Snjkyr_juj_tsk3_su
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Snjkyr_juj_tsk3_su.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_juj_tsk3_su = value
                    Me.SendPropertyChanged("Snjkyr_juj_tsk3_su")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_chngn3_kngk", Storage:="_Snjkyr_chngn3_kngk", DbType:="Money")> _
        Public Property Snjkyr_chngn3_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Snjkyr_chngn3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Snjkyr_chngn3_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_chngn3_kngk = value
                    Me.SendPropertyChanged("Snjkyr_chngn3_kngk")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_shoy3_kngk", Storage:="_Snjkyr_shoy3_kngk", DbType:="Money")> _
        Public Property Snjkyr_shoy3_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Snjkyr_shoy3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Snjkyr_shoy3_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_shoy3_kngk = value
                    Me.SendPropertyChanged("Snjkyr_shoy3_kngk")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_gnsn3_kngk", Storage:="_Snjkyr_gnsn3_kngk", DbType:="Money")> _
        Public Property Snjkyr_gnsn3_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Snjkyr_gnsn3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Snjkyr_gnsn3_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_gnsn3_kngk = value
                    Me.SendPropertyChanged("Snjkyr_gnsn3_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Excluded from the update check in the same way as Snjkyr_birth_date1.
        ''' </summary>
        <Column(Name:="snjkyr_birth_date3", Storage:="_Snjkyr_birth_date3", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
        Public Property Snjkyr_birth_date3() As System.Nullable(Of Date)
            Get
                Return Me._Snjkyr_birth_date3
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                ' A Date with a time part keeps that time in the column. A value taken from Now
                ' stores its time of day, so assigning the same day at midnight later compares
                ' unequal and counts as a change.
                If (Me._Snjkyr_birth_date3.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_birth_date3 = value
                    Me.SendPropertyChanged("Snjkyr_birth_date3")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_shme4_mei", Storage:="_Snjkyr_shme4_mei", DbType:="NVarChar(10)")> _
        Public Property Snjkyr_shme4_mei() As String
            Get
                Return Me._Snjkyr_shme4_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Snjkyr_shme4_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_shme4_mei = value
                    Me.SendPropertyChanged("Snjkyr_shme4_mei")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_zkgr4_mei", Storage:="_Snjkyr_zkgr4_mei", DbType:="NVarChar(2)")> _
        Public Property Snjkyr_zkgr4_mei() As String
            Get
                Return Me._Snjkyr_zkgr4_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Snjkyr_zkgr4_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_zkgr4_mei = value
                    Me.SendPropertyChanged("Snjkyr_zkgr4_mei")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_nnr4_su", Storage:="_Snjkyr_nnr4_su", DbType:="TinyInt")> _
        Public Property Snjkyr_nnr4_su() As System.Nullable(Of Byte)
            Get
                Return Me._Snjkyr_nnr4_su
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Snjkyr_nnr4_su.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_nnr4_su = value
                    Me.SendPropertyChanged("Snjkyr_nnr4_su")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_juj_tsk4_su", Storage:="_Snjkyr_juj_tsk4_su", DbType:="TinyInt")> _
        Public Property Snjkyr_juj_tsk4_su() As System.Nullable(Of Byte)
            Get
                Return Me._Snjkyr_juj_tsk4_su
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Snjkyr_juj_tsk4_su.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_juj_tsk4_su = value
                    Me.SendPropertyChanged("Snjkyr_juj_tsk4_su")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_chngn4_kngk", Storage:="_Snjkyr_chngn4_kngk", DbType:="Money")> _
        Public Property Snjkyr_chngn4_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Snjkyr_chngn4_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Snjkyr_chngn4_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_chngn4_kngk = value
                    Me.SendPropertyChanged("Snjkyr_chngn4_kngk")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_shoy4_kngk", Storage:="_Snjkyr_shoy4_kngk", DbType:="Money")> _
        Public Property Snjkyr_shoy4_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Snjkyr_shoy4_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Snjkyr_shoy4_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_shoy4_kngk = value
                    Me.SendPropertyChanged("Snjkyr_shoy4_kngk")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_gnsn4_kngk", Storage:="_Snjkyr_gnsn4_kngk", DbType:="Money")> _
        Public Property Snjkyr_gnsn4_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Snjkyr_gnsn4_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Snjkyr_gnsn4_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_gnsn4_kngk = value
                    Me.SendPropertyChanged("Snjkyr_gnsn4_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Excluded from the update check in the same way as Snjkyr_birth_date1.
        ''' </summary>
        <Column(Name:="snjkyr_birth_date4", Storage:="_Snjkyr_birth_date4", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
        Public Property Snjkyr_birth_date4() As System.Nullable(Of Date)
            Get
                Return Me._Snjkyr_birth_date4
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                If (Me._Snjkyr_birth_date4.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_birth_date4 = value
                    Me.SendPropertyChanged("Snjkyr_birth_date4")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_shme5_mei", Storage:="_Snjkyr_shme5_mei", DbType:="NVarChar(10)")> _
        Public Property Snjkyr_shme5_mei() As String
            Get
                Return Me._Snjkyr_shme5_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Snjkyr_shme5_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_shme5_mei = value
                    Me.SendPropertyChanged("Snjkyr_shme5_mei")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_zkgr5_mei", Storage:="_Snjkyr_zkgr5_mei", DbType:="NVarChar(2)")> _
        Public Property Snjkyr_zkgr5_mei() As String
            Get
                Return Me._Snjkyr_zkgr5_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Snjkyr_zkgr5_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_zkgr5_mei = value
                    Me.SendPropertyChanged("Snjkyr_zkgr5_mei")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_nnr5_su", Storage:="_Snjkyr_nnr5_su", DbType:="TinyInt")> _
        Public Property Snjkyr_nnr5_su() As System.Nullable(Of Byte)
            Get
                Return Me._Snjkyr_nnr5_su
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Snjkyr_nnr5_su.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_nnr5_su = value
                    Me.SendPropertyChanged("Snjkyr_nnr5_su")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_juj_tsk5_su", Storage:="_Snjkyr_juj_tsk5_su", DbType:="TinyInt")> _
        Public Property Snjkyr_juj_tsk5_su() As System.Nullable(Of Byte)
            Get
                Return Me._Snjkyr_juj_tsk5_su
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Snjkyr_juj_tsk5_su.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_juj_tsk5_su = value
                    Me.SendPropertyChanged("Snjkyr_juj_tsk5_su")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_chngn5_kngk", Storage:="_Snjkyr_chngn5_kngk", DbType:="Money")> _
        Public Property Snjkyr_chngn5_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Snjkyr_chngn5_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Snjkyr_chngn5_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_chngn5_kngk = value
                    Me.SendPropertyChanged("Snjkyr_chngn5_kngk")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_shoy5_kngk", Storage:="_Snjkyr_shoy5_kngk", DbType:="Money")> _
        Public Property Snjkyr_shoy5_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Snjkyr_shoy5_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Snjkyr_shoy5_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_shoy5_kngk = value
                    Me.SendPropertyChanged("Snjkyr_shoy5_kngk")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_gnsn5_kngk", Storage:="_Snjkyr_gnsn5_kngk", DbType:="Money")> _
        Public Property Snjkyr_gnsn5_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Snjkyr_gnsn5_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Snjkyr_gnsn5_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_gnsn5_kngk = value
                    Me.SendPropertyChanged("Snjkyr_gnsn5_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Excluded from the update check in the same way as Snjkyr_birth_date1.
        ''' </summary>
        <Column(Name:="snjkyr_birth_date5", Storage:="_Snjkyr_birth_date5", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
        Public Property Snjkyr_birth_date5() As System.Nullable(Of Date)
            Get
                Return Me._Snjkyr_birth_date5
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                If (Me._Snjkyr_birth_date5.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_birth_date5 = value
                    Me.SendPropertyChanged("Snjkyr_birth_date5")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This is the first of the standalone amounts. It keeps the default update check, so
        ''' unlike the birth dates above, a change another user made to it after this row was loaded
        ''' makes this row's next UPDATE or DELETE fail with ChangeConflictException.
        ''' </summary>
        <Column(Name:="kbthyk_hnnb_krir_kngk", Storage:="_Kbthyk_hnnb_krir_kngk", DbType:="Money")> _
        Public Property Kbthyk_hnnb_krir_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kbthyk_hnnb_krir_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kbthyk_hnnb_krir_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kbthyk_hnnb_krir_kngk = value
                    Me.SendPropertyChanged("Kbthyk_hnnb_krir_kngk")
                End If
            End Set
        End Property

        <Column(Name:="ikkthyk_ksdr_hkat_krir_chngn_gk_kngk", Storage:="_Ikkthyk_ksdr_hkat_krir_chngn_gk_kngk", DbType:="Money")> _
        Public Property Ikkthyk_ksdr_hkat_krir_chngn_gk_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Ikkthyk_ksdr_hkat_krir_chngn_gk_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Ikkthyk_ksdr_hkat_krir_chngn_gk_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Ikkthyk_ksdr_hkat_krir_chngn_gk_kngk = value
                    Me.SendPropertyChanged("Ikkthyk_ksdr_hkat_krir_chngn_gk_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Hnnb_krir_kngk, Hnnb_krir_gnd_kngk and Kbthyk_hnnb_krir_kngk share parts of their names
        ''' but are three independent columns. Assigning one raises events for it alone and leaves
        ''' the others as loaded.
        ''' </summary>
        <Column(Name:="hnnb_krir_kngk", Storage:="_Hnnb_krir_kngk", DbType:="Money")> _
        Public Property Hnnb_krir_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Hnnb_krir_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Hnnb_krir_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Hnnb_krir_kngk = value
                    Me.SendPropertyChanged("Hnnb_krir_kngk")
                End If
            End Set
        End Property

        <Column(Name:="hnnb_fdsn_shtk_kngk", Storage:="_Hnnb_fdsn_shtk_kngk", DbType:="Money")> _
        Public Property Hnnb_fdsn_shtk_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Hnnb_fdsn_shtk_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Hnnb_fdsn_shtk_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Hnnb_fdsn_shtk_kngk = value
                    Me.SendPropertyChanged("Hnnb_fdsn_shtk_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This column and the two Yen..._aoir_shnkok_koj_kngk columns further down share only
        ''' parts of their names; none is computed from another here.
        ''' </summary>
        <Column(Name:="aoir_shnkok_koj_mae_shotk_kngk", Storage:="_Aoir_shnkok_koj_mae_shotk_kngk", DbType:="Money")> _
        Public Property Aoir_shnkok_koj_mae_shotk_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Aoir_shnkok_koj_mae_shotk_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Aoir_shnkok_koj_mae_shotk_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Aoir_shnkok_koj_mae_shotk_kngk = value
                    Me.SendPropertyChanged("Aoir_shnkok_koj_mae_shotk_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Urag_1g through Urag_12g are twelve independent columns. No property here sums them, so
        ''' Urag_tsk_goki_kngk keeps whatever the caller assigns, even when it differs from their
        ''' sum.
        ''' </summary>
        <Column(Name:="urag_1g_kngk", Storage:="_Urag_1g_kngk", DbType:="Money")> _
        Public Property Urag_1g_kngk() As System.Nullable(Of Decimal)
            Get
                ' This reads Nothing while the column is NULL. Adding the twelve Urag values
                ' directly as Nullable(Of Decimal) gives Nothing as soon as one of them is
                ' Nothing, so a single NULL entry wipes out the whole sum unless each value goes
                ' through GetValueOrDefault first.
                Return Me._Urag_1g_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Urag_1g_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Urag_1g_kngk = value
                    Me.SendPropertyChanged("Urag_1g_kngk")
                End If
            End Set
        End Property

        <Column(Name:="urag_2g_kngk", Storage:="_Urag_2g_kngk", DbType:="Money")> _
        Public Property Urag_2g_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Urag_2g_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Urag_2g_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Urag_2g_kngk = value
                    Me.SendPropertyChanged("Urag_2g_kngk")
                End If
            End Set
        End Property

        <Column(Name:="urag_3g_kngk", Storage:="_Urag_3g_kngk", DbType:="Money")> _
        Public Property Urag_3g_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Urag_3g_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Urag_3g_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Urag_3g_kngk = value
                    Me.SendPropertyChanged("Urag_3g_kngk")
                End If
            End Set
        End Property

        <Column(Name:="urag_4g_kngk", Storage:="_Urag_4g_kngk", DbType:="Money")> _
        Public Property Urag_4g_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Urag_4g_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Urag_4g_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Urag_4g_kngk = value
                    Me.SendPropertyChanged("Urag_4g_kngk")
                End If
            End Set
        End Property

        <Column(Name:="urag_5g_kngk", Storage:="_Urag_5g_kngk", DbType:="Money")> _
        Public Property Urag_5g_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Urag_5g_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Urag_5g_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Urag_5g_kngk = value
                    Me.SendPropertyChanged("Urag_5g_kngk")
                End If
            End Set
        End Property

        <Column(Name:="urag_6g_kngk", Storage:="_Urag_6g_kngk", DbType:="Money")> _
        Public Property Urag_6g_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Urag_6g_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Urag_6g_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Urag_6g_kngk = value
                    Me.SendPropertyChanged("Urag_6g_kngk")
                End If
            End Set
        End Property

        <Column(Name:="urag_7g_kngk", Storage:="_Urag_7g_kngk", DbType:="Money")> _
        Public Property Urag_7g_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Urag_7g_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Urag_7g_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Urag_7g_kngk = value
                    Me.SendPropertyChanged("Urag_7g_kngk")
                End If
            End Set
        End Property

        <Column(Name:="urag_8g_kngk", Storage:="_Urag_8g_kngk", DbType:="Money")> _
        Public Property Urag_8g_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Urag_8g_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Urag_8g_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Urag_8g_kngk = value
                    Me.SendPropertyChanged("Urag_8g_kngk")
                End If
            End Set
        End Property

        <Column(Name:="urag_9g_kngk", Storage:="_Urag_9g_kngk", DbType:="Money")> _
        Public Property Urag_9g_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Urag_9g_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Urag_9g_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Urag_9g_kngk = value
                    Me.SendPropertyChanged("Urag_9g_kngk")
                End If
            End Set
        End Property

        <Column(Name:="urag_10g_kngk", Storage:="_Urag_10g_kngk", DbType:="Money")> _
        Public Property Urag_10g_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Urag_10g_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Urag_10g_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Urag_10g_kngk = value
                    Me.SendPropertyChanged("Urag_10g_kngk")
                End If
            End Set
        End Property

        <Column(Name:="urag_11g_kngk", Storage:="_Urag_11g_kngk", DbType:="Money")> _
        Public Property Urag_11g_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Urag_11g_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Urag_11g_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Urag_11g_kngk = value
                    Me.SendPropertyChanged("Urag_11g_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This is the last of the twelve Urag columns. After urag_12g_kngk come kjshoh_etc_kngk
        ''' and ztsshyn_kngk, and then the Sir run starts.
        ''' </summary>
        <Column(Name:="urag_12g_kngk", Storage:="_Urag_12g_kngk", DbType:="Money")> _
        Public Property Urag_12g_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Urag_12g_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Urag_12g_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Urag_12g_kngk = value
                    Me.SendPropertyChanged("Urag_12g_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This is one of two unnumbered amounts between the Urag and Sir runs. It keeps the
        ''' default update check, so it is one more column that the UPDATE's WHERE clause compares
        ''' with its value at load time.
        ''' </summary>
        <Column(Name:="kjshoh_etc_kngk", Storage:="_Kjshoh_etc_kngk", DbType:="Money")> _
        Public Property Kjshoh_etc_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kjshoh_etc_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kjshoh_etc_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kjshoh_etc_kngk = value
                    Me.SendPropertyChanged("Kjshoh_etc_kngk")
                End If
            End Set
        End Property

        <Column(Name:="ztsshyn_kngk", Storage:="_Ztsshyn_kngk", DbType:="Money")> _
        Public Property Ztsshyn_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Ztsshyn_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Ztsshyn_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Ztsshyn_kngk = value
                    Me.SendPropertyChanged("Ztsshyn_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Sir_1g through Sir_12g stand in the same relation to Sir_tsk_goki_kngk: no property here
        ''' derives the total from the months.
        ''' </summary>
        <Column(Name:="sir_1g_kngk", Storage:="_Sir_1g_kngk", DbType:="Money")> _
        Public Property Sir_1g_kngk() As System.Nullable(Of Decimal)
            Get
                ' Like Urag_1g_kngk, this reads Nothing when NULL. GetValueOrDefault() returns 0
                ' in that case, which keeps one NULL from turning the whole sum of Sir_1g_kngk to
                ' Sir_12g_kngk into Nothing.
                Return Me._Sir_1g_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Sir_1g_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sir_1g_kngk = value
                    Me.SendPropertyChanged("Sir_1g_kngk")
                End If
            End Set
        End Property

        <Column(Name:="sir_2g_kngk", Storage:="_Sir_2g_kngk", DbType:="Money")> _
        Public Property Sir_2g_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Sir_2g_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Sir_2g_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sir_2g_kngk = value
                    Me.SendPropertyChanged("Sir_2g_kngk")
                End If
            End Set
        End Property

        <Column(Name:="sir_3g_kngk", Storage:="_Sir_3g_kngk", DbType:="Money")> _
        Public Property Sir_3g_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Sir_3g_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Sir_3g_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sir_3g_kngk = value
                    Me.SendPropertyChanged("Sir_3g_kngk")
                End If
            End Set
        End Property

        <Column(Name:="sir_4g_kngk", Storage:="_Sir_4g_kngk", DbType:="Money")> _
        Public Property Sir_4g_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Sir_4g_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Sir_4g_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sir_4g_kngk = value
                    Me.SendPropertyChanged("Sir_4g_kngk")
                End If
            End Set
        End Property

        <Column(Name:="sir_5g_kngk", Storage:="_Sir_5g_kngk", DbType:="Money")> _
        Public Property Sir_5g_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Sir_5g_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Sir_5g_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sir_5g_kngk = value
                    Me.SendPropertyChanged("Sir_5g_kngk")
                End If
            End Set
        End Property

        <Column(Name:="sir_6g_kngk", Storage:="_Sir_6g_kngk", DbType:="Money")> _
        Public Property Sir_6g_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Sir_6g_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Sir_6g_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sir_6g_kngk = value
                    Me.SendPropertyChanged("Sir_6g_kngk")
                End If
            End Set
        End Property

        <Column(Name:="sir_7g_kngk", Storage:="_Sir_7g_kngk", DbType:="Money")> _
        Public Property Sir_7g_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Sir_7g_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Sir_7g_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sir_7g_kngk = value
                    Me.SendPropertyChanged("Sir_7g_kngk")
                End If
            End Set
        End Property

        <Column(Name:="sir_8g_kngk", Storage:="_Sir_8g_kngk", DbType:="Money")> _
        Public Property Sir_8g_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Sir_8g_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Sir_8g_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sir_8g_kngk = value
                    Me.SendPropertyChanged("Sir_8g_kngk")
                End If
            End Set
        End Property

        <Column(Name:="sir_9g_kngk", Storage:="_Sir_9g_kngk", DbType:="Money")> _
        Public Property Sir_9g_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Sir_9g_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Sir_9g_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sir_9g_kngk = value
                    Me.SendPropertyChanged("Sir_9g_kngk")
                End If
            End Set
        End Property

        <Column(Name:="sir_10g_kngk", Storage:="_Sir_10g_kngk", DbType:="Money")> _
        Public Property Sir_10g_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Sir_10g_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Sir_10g_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sir_10g_kngk = value
                    Me.SendPropertyChanged("Sir_10g_kngk")
                End If
            End Set
        End Property

        <Column(Name:="sir_11g_kngk", Storage:="_Sir_11g_kngk", DbType:="Money")> _
        Public Property Sir_11g_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Sir_11g_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Sir_11g_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sir_11g_kngk = value
                    Me.SendPropertyChanged("Sir_11g_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This is the last of the twelve Sir columns. Matching the Urag run, a property name built
        ''' as "Sir_" &amp; n &amp; "g_kngk" exists for n from 1 to 12.
        ''' </summary>
        <Column(Name:="sir_12g_kngk", Storage:="_Sir_12g_kngk", DbType:="Money")> _
        Public Property Sir_12g_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Sir_12g_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Sir_12g_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sir_12g_kngk = value
                    Me.SendPropertyChanged("Sir_12g_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This is the total column for the Urag run. Continuing the twelve-times-10 example, a
        ''' caller that changes Urag_5g_kngk from 10 to 15 and wants the total to follow has to
        ''' assign 125 here as well, because neither setter touches the other field.
        ''' </summary>
        <Column(Name:="urag_tsk_goki_kngk", Storage:="_Urag_tsk_goki_kngk", DbType:="Money")> _
        Public Property Urag_tsk_goki_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Urag_tsk_goki_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Urag_tsk_goki_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Urag_tsk_goki_kngk = value
                    Me.SendPropertyChanged("Urag_tsk_goki_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The same holds for the Sir run. If Sir_3g_kngk is set to 50 and the other eleven are 0,
        ''' this total still reads Nothing until 50 is assigned here explicitly.
        ''' </summary>
        <Column(Name:="sir_tsk_goki_kngk", Storage:="_Sir_tsk_goki_kngk", DbType:="Money")> _
        Public Property Sir_tsk_goki_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Sir_tsk_goki_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Sir_tsk_goki_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sir_tsk_goki_kngk = value
                    Me.SendPropertyChanged("Sir_tsk_goki_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This property is spelled with full words, so a search for "Urag" does not find it, and a
        ''' search for "Sir" does not find Shire_keigen_zeiritsu_kingaku below.
        ''' </summary>
        <Column(Name:="uriage_keigen_zeiritsu_kingaku", Storage:="_Uriage_keigen_zeiritsu_kingaku", DbType:="Money")> _
        Public Property Uriage_keigen_zeiritsu_kingaku() As System.Nullable(Of Decimal)
            Get
                Return Me._Uriage_keigen_zeiritsu_kingaku
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Uriage_keigen_zeiritsu_kingaku.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Uriage_keigen_zeiritsu_kingaku = value
                    Me.SendPropertyChanged("Uriage_keigen_zeiritsu_kingaku")
                End If
            End Set
        End Property

        <Column(Name:="shire_keigen_zeiritsu_kingaku", Storage:="_Shire_keigen_zeiritsu_kingaku", DbType:="Money")> _
        Public Property Shire_keigen_zeiritsu_kingaku() As System.Nullable(Of Decimal)
            Get
                Return Me._Shire_keigen_zeiritsu_kingaku
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Shire_keigen_zeiritsu_kingaku.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Shire_keigen_zeiritsu_kingaku = value
                    Me.SendPropertyChanged("Shire_keigen_zeiritsu_kingaku")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Kyr_goki runs from 1 to 6 like the Kyr groups, and Snjkyr_goki from 1 to 5 like the
        ''' Snjkyr groups. No property here computes them from the group fields.
        ''' </summary>
        <Column(Name:="kyr_goki1_kngk", Storage:="_Kyr_goki1_kngk", DbType:="Money")> _
        Public Property Kyr_goki1_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_goki1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_goki1_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_goki1_kngk = value
                    Me.SendPropertyChanged("Kyr_goki1_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kyr_goki2_kngk", Storage:="_Kyr_goki2_kngk", DbType:="Money")> _
        Public Property Kyr_goki2_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_goki2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_goki2_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_goki2_kngk = value
                    Me.SendPropertyChanged("Kyr_goki2_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kyr_goki3_kngk", Storage:="_Kyr_goki3_kngk", DbType:="Money")> _
        Public Property Kyr_goki3_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_goki3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_goki3_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_goki3_kngk = value
                    Me.SendPropertyChanged("Kyr_goki3_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kyr_goki4_kngk", Storage:="_Kyr_goki4_kngk", DbType:="Money")> _
        Public Property Kyr_goki4_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_goki4_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_goki4_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_goki4_kngk = value
                    Me.SendPropertyChanged("Kyr_goki4_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kyr_goki5_kngk", Storage:="_Kyr_goki5_kngk", DbType:="Money")> _
        Public Property Kyr_goki5_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_goki5_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_goki5_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_goki5_kngk = value
                    Me.SendPropertyChanged("Kyr_goki5_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This is the sixth Kyr_goki column, numbered like Kyr group 6. The Snjkyr_goki columns
        ''' stop at 5, so there is no Snjkyr_goki6_kngk to match it.
        ''' </summary>
        <Column(Name:="kyr_goki6_kngk", Storage:="_Kyr_goki6_kngk", DbType:="Money")> _
        Public Property Kyr_goki6_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_goki6_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_goki6_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_goki6_kngk = value
                    Me.SendPropertyChanged("Kyr_goki6_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This column is Money, so unlike the TinyInt counts it takes fractional values, for
        ''' example 2.5.
        ''' </summary>
        <Column(Name:="kyr_nb_juj_tsk_su", Storage:="_Kyr_nb_juj_tsk_su", DbType:="Money")> _
        Public Property Kyr_nb_juj_tsk_su() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_nb_juj_tsk_su
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                ' Worked cases: 2.5 over 2.50 raises nothing under the scale rule, and 2.5 over 2
                ' raises both events. Decimal holds 2.5 and 0.1 exactly, unlike Double, so a value
                ' read back and assigned again compares equal rather than differing in its last
                ' bit.
                If (Me._Kyr_nb_juj_tsk_su.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_nb_juj_tsk_su = value
                    Me.SendPropertyChanged("Kyr_nb_juj_tsk_su")
                End If
            End Set
        End Property

        <Column(Name:="kyr_chngn_kei_kngk", Storage:="_Kyr_chngn_kei_kngk", DbType:="Money")> _
        Public Property Kyr_chngn_kei_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_chngn_kei_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_chngn_kei_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_chngn_kei_kngk = value
                    Me.SendPropertyChanged("Kyr_chngn_kei_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kyr_shoy_kei_kngk", Storage:="_Kyr_shoy_kei_kngk", DbType:="Money")> _
        Public Property Kyr_shoy_kei_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_shoy_kei_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_shoy_kei_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_shoy_kei_kngk = value
                    Me.SendPropertyChanged("Kyr_shoy_kei_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Kyr_chngn_goki_kei_kngk is one more independent total. Neither it nor Kyr_chngn_kei_kngk
        ''' is derived from the other, so the two columns can hold unrelated values.
        ''' </summary>
        <Column(Name:="kyr_chngn_goki_kei_kngk", Storage:="_Kyr_chngn_goki_kei_kngk", DbType:="Money")> _
        Public Property Kyr_chngn_goki_kei_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_chngn_goki_kei_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_chngn_goki_kei_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_chngn_goki_kei_kngk = value
                    Me.SendPropertyChanged("Kyr_chngn_goki_kei_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Unlike Kyr_gnsn1_kngk to Kyr_gnsn6_kngk, this column has no number. Reading it returns
        ''' only what was loaded or assigned, not anything computed from those six.
        ''' </summary>
        <Column(Name:="kyr_gnsn_kngk", Storage:="_Kyr_gnsn_kngk", DbType:="Money")> _
        Public Property Kyr_gnsn_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyr_gnsn_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kyr_gnsn_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_gnsn_kngk = value
                    Me.SendPropertyChanged("Kyr_gnsn_kngk")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_goki1_kngk", Storage:="_Snjkyr_goki1_kngk", DbType:="Money")> _
        Public Property Snjkyr_goki1_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Snjkyr_goki1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Snjkyr_goki1_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_goki1_kngk = value
                    Me.SendPropertyChanged("Snjkyr_goki1_kngk")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_goki2_kngk", Storage:="_Snjkyr_goki2_kngk", DbType:="Money")> _
        Public Property Snjkyr_goki2_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Snjkyr_goki2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Snjkyr_goki2_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_goki2_kngk = value
                    Me.SendPropertyChanged("Snjkyr_goki2_kngk")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_goki3_kngk", Storage:="_Snjkyr_goki3_kngk", DbType:="Money")> _
        Public Property Snjkyr_goki3_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Snjkyr_goki3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Snjkyr_goki3_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_goki3_kngk = value
                    Me.SendPropertyChanged("Snjkyr_goki3_kngk")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_goki4_kngk", Storage:="_Snjkyr_goki4_kngk", DbType:="Money")> _
        Public Property Snjkyr_goki4_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Snjkyr_goki4_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Snjkyr_goki4_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_goki4_kngk = value
                    Me.SendPropertyChanged("Snjkyr_goki4_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This is the last of the five Snjkyr_goki columns, one per Snjkyr group, while the
        ''' Kyr_goki columns run to six.
        ''' </summary>
        <Column(Name:="snjkyr_goki5_kngk", Storage:="_Snjkyr_goki5_kngk", DbType:="Money")> _
        Public Property Snjkyr_goki5_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Snjkyr_goki5_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Snjkyr_goki5_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_goki5_kngk = value
                    Me.SendPropertyChanged("Snjkyr_goki5_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This column is Money as well, so it accepts fractions and values above 255.
        ''' </summary>
        <Column(Name:="snjkyr_nb_juj_tsk_su", Storage:="_Snjkyr_nb_juj_tsk_su", DbType:="Money")> _
        Public Property Snjkyr_nb_juj_tsk_su() As System.Nullable(Of Decimal)
            Get
                Return Me._Snjkyr_nb_juj_tsk_su
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Snjkyr_nb_juj_tsk_su.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_nb_juj_tsk_su = value
                    Me.SendPropertyChanged("Snjkyr_nb_juj_tsk_su")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_chngn_kei_kngk", Storage:="_Snjkyr_chngn_kei_kngk", DbType:="Money")> _
        Public Property Snjkyr_chngn_kei_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Snjkyr_chngn_kei_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Snjkyr_chngn_kei_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_chngn_kei_kngk = value
                    Me.SendPropertyChanged("Snjkyr_chngn_kei_kngk")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_shoy_kei_kngk", Storage:="_Snjkyr_shoy_kei_kngk", DbType:="Money")> _
        Public Property Snjkyr_shoy_kei_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Snjkyr_shoy_kei_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Snjkyr_shoy_kei_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_shoy_kei_kngk = value
                    Me.SendPropertyChanged("Snjkyr_shoy_kei_kngk")
                End If
            End Set
        End Property

        <Column(Name:="snjkyr_chngn_goki_kei_kngk", Storage:="_Snjkyr_chngn_goki_kei_kngk", DbType:="Money")> _
        Public Property Snjkyr_chngn_goki_kei_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Snjkyr_chngn_goki_kei_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Snjkyr_chngn_goki_kei_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_chngn_goki_kei_kngk = value
                    Me.SendPropertyChanged("Snjkyr_chngn_goki_kei_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Snjkyr_gnsn_kngk stands to the Snjkyr groups as Kyr_gnsn_kngk stands to the Kyr groups.
        ''' It is unnumbered and is not computed here from Snjkyr_gnsn1_kngk to Snjkyr_gnsn5_kngk.
        ''' </summary>
        <Column(Name:="snjkyr_gnsn_kngk", Storage:="_Snjkyr_gnsn_kngk", DbType:="Money")> _
        Public Property Snjkyr_gnsn_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Snjkyr_gnsn_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Snjkyr_gnsn_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Snjkyr_gnsn_kngk = value
                    Me.SendPropertyChanged("Snjkyr_gnsn_kngk")
                End If
            End Set
        End Property

        <Column(Name:="hnnb_krir_gnd_kngk", Storage:="_Hnnb_krir_gnd_kngk", DbType:="Money")> _
        Public Property Hnnb_krir_gnd_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Hnnb_krir_gnd_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Hnnb_krir_gnd_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Hnnb_krir_gnd_kngk = value
                    Me.SendPropertyChanged("Hnnb_krir_gnd_kngk")
                End If
            End Set
        End Property

        <Column(Name:="hnnb_ksdr_hkat_krir_kngk", Storage:="_Hnnb_ksdr_hkat_krir_kngk", DbType:="Money")> _
        Public Property Hnnb_ksdr_hkat_krir_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Hnnb_ksdr_hkat_krir_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Hnnb_ksdr_hkat_krir_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Hnnb_ksdr_hkat_krir_kngk = value
                    Me.SendPropertyChanged("Hnnb_ksdr_hkat_krir_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This is the first of the Yen65mn pair; its partner Yen65mn_aoir_shnkok_koj_kngk is the
        ''' next property. The Yen10mn pair follows with the same two suffixes and the same Money
        ''' mapping.
        ''' </summary>
        <Column(Name:="yen65mn_sknihu_kngk", Storage:="_Yen65mn_sknihu_kngk", DbType:="Money")> _
        Public Property Yen65mn_sknihu_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Yen65mn_sknihu_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Yen65mn_sknihu_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Yen65mn_sknihu_kngk = value
                    Me.SendPropertyChanged("Yen65mn_sknihu_kngk")
                End If
            End Set
        End Property

        <Column(Name:="yen65mn_aoir_shnkok_koj_kngk", Storage:="_Yen65mn_aoir_shnkok_koj_kngk", DbType:="Money")> _
        Public Property Yen65mn_aoir_shnkok_koj_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Yen65mn_aoir_shnkok_koj_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Yen65mn_aoir_shnkok_koj_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Yen65mn_aoir_shnkok_koj_kngk = value
                    Me.SendPropertyChanged("Yen65mn_aoir_shnkok_koj_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The Yen10mn pair repeats the Yen65mn layout: this sknihu amount first, then
        ''' Yen10mn_aoir_shnkok_koj_kngk.
        ''' </summary>
        <Column(Name:="yen10mn_sknihu_kngk", Storage:="_Yen10mn_sknihu_kngk", DbType:="Money")> _
        Public Property Yen10mn_sknihu_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Yen10mn_sknihu_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Yen10mn_sknihu_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Yen10mn_sknihu_kngk = value
                    Me.SendPropertyChanged("Yen10mn_sknihu_kngk")
                End If
            End Set
        End Property

        <Column(Name:="yen10mn_aoir_shnkok_koj_kngk", Storage:="_Yen10mn_aoir_shnkok_koj_kngk", DbType:="Money")> _
        Public Property Yen10mn_aoir_shnkok_koj_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Yen10mn_aoir_shnkok_koj_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Yen10mn_aoir_shnkok_koj_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Yen10mn_aoir_shnkok_koj_kngk = value
                    Me.SendPropertyChanged("Yen10mn_aoir_shnkok_koj_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Excluding this column from the update check means two saves that differ only in this
        ''' value do not raise a change conflict.
        ''' </summary>
        <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
        Public Property Sishksn_date() As System.Nullable(Of Date)
            Get
                ' A value read after a load has Kind Unspecified, whatever Kind was assigned
                ' before saving. ToLocalTime() therefore treats it as UTC and returns a shifted
                ' time for a stamp that was saved from Date.Now.
                Return Me._Sishksn_date
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                ' The setter still raises both events when a new Date is assigned, so the column
                ' goes into the UPDATE's SET list. Leaving it out of the update check changes only
                ' the WHERE clause.
                If (Me._Sishksn_date.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The NVarChar(40) column holds at most 40 characters. The comparison below is
        ''' case-sensitive, so a name assigned again in different case counts as a change.
        ''' </summary>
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

        ''' <summary>
        ''' These two events are the row's whole change-notification contract. A DataContext listens
        ''' to PropertyChanging on the rows it tracks.
        ''' </summary>
        Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
        ''' <summary>
        ''' This is raised only after the field holds the new value. A handler that reads the
        ''' property back sees the value just set, and one that assigns that same value again raises
        ''' nothing further.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' An override that does not call this base method stops PropertyChanging. The DataContext
        ''' then never copies the original values, treats the row as unchanged, and sends no UPDATE
        ''' for it.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            ' PropertyChangingEvent is the backing field VB generates for the event. It stays
            ' Nothing until a handler is added.
            If ((Not (Me.PropertyChangingEvent) Is Nothing)) Then
                ' Every call passes the one shared args object, whose PropertyName is empty. A
                ' listener learns that this row is about to change, but not which property. Change
                ' tracking copies the whole row's original values at this point, so it needs no
                ' name, and no allocation happens per assignment.
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub

        ''' <summary>
        ''' An override must pass propertyName through unchanged, because binding code matches it
        ''' against property names.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
            ' The check avoids allocating PropertyChangedEventArgs when nobody listens. A row
            ' filled before any handler is attached costs no event allocation per assignment.
            If ((Not (Me.PropertyChangedEvent) Is Nothing)) Then
                ' A new PropertyChangedEventArgs is created on each raise and carries the name
                ' passed in, so a listener can refresh just that property. Two assignments to
                ' different properties arrive as two separate events, in the order they were made.
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

End Namespace
