Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel


Namespace Common
''' <summary>
''' Entity for LINQ to SQL. With no Name given on the Table attribute, the table name is taken from
''' the class name, so renaming the class changes the table it maps to. No property here is computed
''' from another; every amount is stored as given.
''' </summary>
<Table()> _
Public Class T108_ksn4ngy
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared args object with an empty property name serves every PropertyChanging raise, so a
    ''' set allocates nothing for it. Listeners cannot tell from it which property is about to
    ''' change. The LINQ to SQL change tracker only needs to know that the entity is about to
    ''' change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs =
     New PropertyChangingEventArgs(String.Empty)

#Region "列定義"
    ''' <summary>
    ''' Backing fields named in each Column attribute's Storage. LINQ to SQL reads and writes these
    ''' fields directly when loading rows and building updates, bypassing the property setters.
    ''' Loading a row therefore raises no change events and does not mark the entity as modified.
    ''' </summary>
    Private _Kssnsh_skbt_kbn As String
    ''' <summary>
    ''' Every amount is nullable. Nothing means the column is NULL in the row, which is not the same
    ''' as zero. Assigning 0 to an amount that is Nothing counts as a change and is written as 0.
    ''' </summary>
    Private _Kbthyk_hnnb_krir_kngk As Nullable(Of Decimal)
    ''' <summary>
    ''' Like each amount field in this region, it is a Nullable(Of Decimal) whose name must equal
    ''' the Storage string on its property's Column attribute. LINQ to SQL finds the field through
    ''' that string. Renaming the field without editing the attribute breaks the mapping when the
    ''' DataContext builds its model, not when this class compiles.
    ''' </summary>
    Private _Ikkthyk_ksdr_hkat_krir_chngn_gk_kngk As Nullable(Of Decimal)
    Private _Hnnb_krir_kngk As Nullable(Of Decimal)
    Private _Hnnb_fdsn_shtk_kngk As Nullable(Of Decimal)
    ''' <summary>
    ''' Holds the NVarChar(252) text. Nothing stands for a NULL column and an empty string for an
    ''' empty one. The setter's String.Equals treats the two as different, so switching between them
    ''' is a real change and is written.
    ''' </summary>
    Private _Hnn_tksh_jjo_mei As String
    ''' <summary>
    ''' From here most fields come in ksh_ and kmt_ pairs that share the rest of their name. Each
    ''' half backs its own Money column and is set on its own.
    ''' </summary>
    Private _Ksh_gnkn_kngk As Nullable(Of Decimal)
    Private _Kmt_gnkn_kngk As Nullable(Of Decimal)
    Private _Ksh_ftyk_kngk As Nullable(Of Decimal)
    Private _Kmt_ftyk_kngk As Nullable(Of Decimal)
    Private _Ksh_tkyk_kngk As Nullable(Of Decimal)
    Private _Kmt_tkyk_kngk As Nullable(Of Decimal)
    Private _Ksh_othyk_kngk As Nullable(Of Decimal)
    Private _Kmt_othyk_kngk As Nullable(Of Decimal)
    Private _Ksh_urkk_kngk As Nullable(Of Decimal)
    Private _Kmt_urkk_kngk As Nullable(Of Decimal)
    Private _Ksh_msh_kngk As Nullable(Of Decimal)
    Private _Kmt_msh_kngk As Nullable(Of Decimal)
    Private _Ksh_ykshkn_kngk As Nullable(Of Decimal)
    Private _Kmt_ykshkn_kngk As Nullable(Of Decimal)
    Private _Ksh_nsbt_kngk As Nullable(Of Decimal)
    Private _Kmt_nsbt_kngk As Nullable(Of Decimal)
    Private _Ksh_mshkk_nsbt_kngk As Nullable(Of Decimal)
    Private _Kmt_mshkk_nsbt_kngk As Nullable(Of Decimal)
    Private _Ksh_msiksi_kjgyba_kngk As Nullable(Of Decimal)
    Private _Kmt_msiksi_kjgyba_kngk As Nullable(Of Decimal)
    Private _Ksh_hry_chzhn_kngk As Nullable(Of Decimal)
    Private _Kmt_hry_chzhn_kngk As Nullable(Of Decimal)
    Private _Ksh_mebri_kngk As Nullable(Of Decimal)
    Private _Kmt_mebri_kngk As Nullable(Of Decimal)
    Private _Ksh_kstsk_kngk As Nullable(Of Decimal)
    Private _Kmt_kstsk_kngk As Nullable(Of Decimal)
    Private _Ksh_knchk_kozo_kngk As Nullable(Of Decimal)
    Private _Kmt_knchk_kozo_kngk As Nullable(Of Decimal)
    Private _Ksh_nokg_kngk As Nullable(Of Decimal)
    Private _Kmt_nokg_kngk As Nullable(Of Decimal)
    Private _Ksh_kjgyba_kngk As Nullable(Of Decimal)
    Private _Kmt_kjgyba_kngk As Nullable(Of Decimal)
    Private _Ksh_tch_kngk As Nullable(Of Decimal)
    Private _Kmt_tch_kngk As Nullable(Of Decimal)
    Private _Ksh_tchkaijgy_ftn_kngk As Nullable(Of Decimal)
    Private _Kmt_tchkaijgy_ftn_kngk As Nullable(Of Decimal)
    ''' <summary>
    ''' The repeating slot fields start here. Each slot has a code, a second code, a level name and
    ''' two amounts, five fields in all. Twenty slots follow in three runs, 11 to 15, 21 to 28 and
    ''' 31 to 37, with standalone amounts between the runs.
    ''' </summary>
    Private _Kmk11_cd As String
    Private _Hjkmk11_cd As String
    Private _Kmk11_lvl_mei As String
    Private _Kmk11_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk11_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk12_cd As String
    Private _Hjkmk12_cd As String
    Private _Kmk12_lvl_mei As String
    Private _Kmk12_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk12_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk13_cd As String
    Private _Hjkmk13_cd As String
    Private _Kmk13_lvl_mei As String
    Private _Kmk13_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk13_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk14_cd As String
    Private _Hjkmk14_cd As String
    Private _Kmk14_lvl_mei As String
    Private _Kmk14_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk14_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk15_cd As String
    Private _Hjkmk15_cd As String
    Private _Kmk15_lvl_mei As String
    Private _Kmk15_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk15_kmt_kngk As Nullable(Of Decimal)
    ''' <summary>
    ''' A standalone amount between the first and second slot runs. Unlike the ksh_ and kmt_ amounts
    ''' around it, it has no partner field.
    ''' </summary>
    Private _Jgynusi_ksh_kngk As Nullable(Of Decimal)
    Private _Ksh_kikk_kngk As Nullable(Of Decimal)
    Private _Kmt_kikk_kngk As Nullable(Of Decimal)
    Private _Ksh_krir_kngk As Nullable(Of Decimal)
    Private _Kmt_krir_kngk As Nullable(Of Decimal)
    Private _Ksh_mbri_kngk As Nullable(Of Decimal)
    Private _Kmt_mbri_kngk As Nullable(Of Decimal)
    Private _Ksh_meuk_kngk As Nullable(Of Decimal)
    Private _Kmt_meuk_kngk As Nullable(Of Decimal)
    Private _Ksh_azkr_kngk As Nullable(Of Decimal)
    Private _Kmt_azkr_kngk As Nullable(Of Decimal)
    Private _Kmk21_cd As String
    Private _Hjkmk21_cd As String
    Private _Kmk21_lvl_mei As String
    Private _Kmk21_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk21_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk22_cd As String
    Private _Hjkmk22_cd As String
    Private _Kmk22_lvl_mei As String
    Private _Kmk22_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk22_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk23_cd As String
    Private _Hjkmk23_cd As String
    Private _Kmk23_lvl_mei As String
    Private _Kmk23_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk23_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk24_cd As String
    Private _Hjkmk24_cd As String
    Private _Kmk24_lvl_mei As String
    Private _Kmk24_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk24_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk25_cd As String
    Private _Hjkmk25_cd As String
    Private _Kmk25_lvl_mei As String
    Private _Kmk25_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk25_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk26_cd As String
    Private _Hjkmk26_cd As String
    Private _Kmk26_lvl_mei As String
    Private _Kmk26_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk26_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk27_cd As String
    ''' <summary>
    ''' This member of slot 27 is spelled Hjkmk272 in the field, the property and the column name
    ''' alike. Code that builds member or column names from a slot number must use this exact
    ''' spelling for slot 27, because no member named Hjkmk27_cd exists in this class.
    ''' </summary>
    Private _Hjkmk272_cd As String
    Private _Kmk27_lvl_mei As String
    Private _Kmk27_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk27_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk28_cd As String
    Private _Hjkmk28_cd As String
    Private _Kmk28_lvl_mei As String
    Private _Kmk28_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk28_kmt_kngk As Nullable(Of Decimal)
    ''' <summary>
    ''' A ksh_ and kmt_ pair that sits between the second and third slot runs. It is mapped like the
    ''' pairs above and belongs to no slot.
    ''' </summary>
    Private _Ksh_ksdr_kngk As Nullable(Of Decimal)
    Private _Kmt_ksdr_kngk As Nullable(Of Decimal)
    Private _Kmk31_cd As String
    Private _Hjkmk31_cd As String
    Private _Kmk31_lvl_mei As String
    Private _Kmk31_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk31_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk32_cd As String
    Private _Hjkmk32_cd As String
    Private _Kmk32_lvl_mei As String
    Private _Kmk32_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk32_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk33_cd As String
    Private _Hjkmk33_cd As String
    Private _Kmk33_lvl_mei As String
    Private _Kmk33_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk33_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk34_cd As String
    Private _Hjkmk34_cd As String
    Private _Kmk34_lvl_mei As String
    Private _Kmk34_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk34_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk35_cd As String
    Private _Hjkmk35_cd As String
    Private _Kmk35_lvl_mei As String
    Private _Kmk35_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk35_kmt_kngk As Nullable(Of Decimal)
    ''' <summary>
    ''' The code member of slot 36 is spelled Kmk365 in the field, the property and the column,
    ''' while the other four members of that slot use 36. Lookups driven by slot number must use
    ''' this spelling for this one code.
    ''' </summary>
    Private _Kmk365_cd As String
    Private _Hjkmk36_cd As String
    Private _Kmk36_lvl_mei As String
    Private _Kmk36_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk36_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk37_cd As String
    Private _Hjkmk37_cd As String
    Private _Kmk37_lvl_mei As String
    Private _Kmk37_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk37_kmt_kngk As Nullable(Of Decimal)
    ''' <summary>
    ''' A standalone amount after the third slot run, without a kmt_ partner.
    ''' </summary>
    Private _Jgynusi_kri_kngk As Nullable(Of Decimal)
    Private _Ksh_mtir_kngk As Nullable(Of Decimal)
    Private _Kmt_mtir_kngk As Nullable(Of Decimal)
    Private _Ksh_ssngk_kngk As Nullable(Of Decimal)
    Private _Kmt_ssngk_kngk As Nullable(Of Decimal)
    Private _Ksh_fsishn_gk_kngk As Nullable(Of Decimal)
    Private _Kmt_fsishn_gk_kngk As Nullable(Of Decimal)
    ''' <summary>
    ''' Two standalone hnnn_ amounts, each nullable and set independently of the ksh_ and kmt_
    ''' columns.
    ''' </summary>
    Private _Hnnn_krir_gnd_kngk As Nullable(Of Decimal)
    Private _Hnnn_ksdr_krir_kngk As Nullable(Of Decimal)
    Private _Izrk_skni_kngk As Nullable(Of Decimal)
    ''' <summary>
    ''' Five aoirsnk amounts close the money columns. None is derived from another, and any of them
    ''' may be Nothing while the others hold values.
    ''' </summary>
    Private _Aoirsnk65_kngk As Nullable(Of Decimal)
    Private _Aoirsnk10_kngk As Nullable(Of Decimal)
    Private _Aoirsnk_other_kngk As Nullable(Of Decimal)
    Private _Aoirsnk_jgy_kngk As Nullable(Of Decimal)
    Private _Aoirsnk_sytk_kngk As Nullable(Of Decimal)
    ''' <summary>
    ''' Nothing maps to a NULL datetime. SQL datetime covers a narrower range than DateTime, so a
    ''' value such as DateTime.MinValue is accepted here and fails only when it is written.
    ''' </summary>
    Private _Sishksn_date As Nullable(Of DateTime)
    ''' <summary>
    ''' Backing field for the NVarChar(40) name column. Nothing maps to NULL, and an empty string is
    ''' stored as an empty value.
    ''' </summary>
    Private _Sishksnusr_mei As String
#End Region

    ''' <summary>
    ''' LINQ to SQL needs this parameterless constructor to materialize rows. A new instance starts
    ''' with every field Nothing, including the key, which must be set before insert because its
    ''' column is NOT NULL.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' The only primary key column, so the table holds at most one row per value. Its identity is
    ''' what the DataContext tracks. Changing it on an entity the context is already tracking makes
    ''' SubmitChanges throw instead of updating the key. NChar(2) is fixed width: a one-character
    ''' value is padded with a space in the database and comes back with the space.
    ''' </summary>
    <Column(Name:="kssnsh_skbt_kbn", Storage:="_Kssnsh_skbt_kbn", DbType:="NChar(2) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property Kssnsh_skbt_kbn() As String
        Get
            ' Returns the key as stored. After a load from the database it carries any padding
            ' that the NChar(2) column added, so compare loaded keys with the padding in mind.
            Return Me._Kssnsh_skbt_kbn
        End Get
        Set(value As String)
            ' String.Equals is ordinal and case-sensitive, and it accepts Nothing on either side.
            ' Example: a loaded "A " and a new "A" differ, so the assignment raises both events
            ' and is treated as a key change.
            If (String.Equals(Me._Kssnsh_skbt_kbn, value) = False) Then
                ' Must run before the field is assigned. Because the class implements
                ' INotifyPropertyChanging, LINQ to SQL only treats the entity as modified once it
                ' has been notified here. If this call is skipped, the new value stays in memory
                ' and is never written.
                Me.SendPropertyChanging()
                ' Assigned as given, with no trimming, padding or length check. A three-character
                ' key is accepted here and fails only when SubmitChanges writes it.
                Me._Kssnsh_skbt_kbn = value
                ' The name passed must match the property name exactly. Bindings and listeners
                ' look the property up by this string, and a mismatch leaves them showing the old
                ' value.
                Me.SendPropertyChanged("Kssnsh_skbt_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money keeps four decimal places and is limited to roughly ±922 trillion. The setter checks
    ''' neither. A Decimal outside that range is accepted here and fails only when SubmitChanges
    ''' sends it. Extra decimal places are not kept, so the value read back later can differ from
    ''' the one set.
    ''' </summary>
    <Column(Name:="kbthyk_hnnb_krir_kngk", Storage:="_Kbthyk_hnnb_krir_kngk", DbType:="Money")> _
    Public Property Kbthyk_hnnb_krir_kngk() As Nullable(Of Decimal)
        Get
            ' Returns Nothing until a value is assigned or loaded. VB arithmetic on nullable
            ' decimals carries Nothing through, so 5D plus this property gives Nothing, not 5,
            ' while the column is NULL. Use GetValueOrDefault where a NULL should count as zero.
            Return Me._Kbthyk_hnnb_krir_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            ' Nullable(Of Decimal).Equals treats two Nothing values as equal and compares decimals
            ' by value, ignoring scale. Example: replacing 100D with 100.00D raises no events and
            ' is not saved. Nothing against 0 compares unequal.
            If (Me._Kbthyk_hnnb_krir_kngk.Equals(value) = False) Then
                ' The changing and changed pair brackets the assignment. PropertyChanging handlers
                ' still see the old value through the property, and PropertyChanged handlers see
                ' the new one. If a PropertyChanging handler throws, the field keeps its old
                ' value.
                Me.SendPropertyChanging()
                ' This is the field named in the attribute's Storage, the same one LINQ to SQL
                ' fills directly when it loads the row. A load therefore overwrites it without
                ' passing through the check above.
                Me._Kbthyk_hnnb_krir_kngk = value
                ' Sent only when the value actually differed, so setting the same value again
                ' neither notifies listeners nor adds the column to the update.
                Me.SendPropertyChanged("Kbthyk_hnnb_krir_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Name string decides the SQL column, and the property name differs from it only in the
    ''' case of its first letter. If Name does not match a real column, every query and update that
    ''' includes this entity fails on the server.
    ''' </summary>
    <Column(Name:="ikkthyk_ksdr_hkat_krir_chngn_gk_kngk", Storage:="_Ikkthyk_ksdr_hkat_krir_chngn_gk_kngk", DbType:="Money")> _
    Public Property Ikkthyk_ksdr_hkat_krir_chngn_gk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ikkthyk_ksdr_hkat_krir_chngn_gk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            ' Example: the field holds 12.50 and 12.5 is assigned. Decimal equality goes by value,
            ' so the condition is False and nothing happens. Assigning Nothing over 12.50 compares
            ' unequal, so the column is set to NULL on the next submit.
            If (Me._Ikkthyk_ksdr_hkat_krir_chngn_gk_kngk.Equals(value) = False) Then
                ' On the first such notification for a tracked entity, the change tracker keeps a
                ' copy of the original values. The next update compares against that copy, which
                ' is why this call comes before the field changes.
                Me.SendPropertyChanging()
                ' Stored with the scale it was given, so 12.500 reads back as 12.500 until the row
                ' is reloaded from the column.
                Me._Ikkthyk_ksdr_hkat_krir_chngn_gk_kngk = value
                ' Listeners learn the property name only from this event, because the matching
                ' PropertyChanging carried an empty name.
                Me.SendPropertyChanged("Ikkthyk_ksdr_hkat_krir_chngn_gk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The DbType has no NOT NULL and the attribute sets no CanBeNull, so the column accepts NULL.
    ''' An insert with this property left at Nothing writes NULL, not zero.
    ''' </summary>
    <Column(Name:="hnnb_krir_kngk", Storage:="_Hnnb_krir_kngk", DbType:="Money")> _
    Public Property Hnnb_krir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Hnnb_krir_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            ' The comparison runs before any event. Reading the property and assigning the same
            ' value straight back raises nothing and leaves the entity unmarked.
            If (Me._Hnnb_krir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Hnnb_krir_kngk = value
                ' The string is the property name, not the column name. Here the two differ only
                ' in the case of the first letter, and listeners match on the property name.
                Me.SendPropertyChanged("Hnnb_krir_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' None of the Money columns sets UpdateCheck, so each one takes part in the conflict check of
    ''' an update. Example: another writer changes only this column after the row was loaded. An
    ''' update that changes some other column of this entity then matches no row and fails.
    ''' </summary>
    <Column(Name:="hnnb_fdsn_shtk_kngk", Storage:="_Hnnb_fdsn_shtk_kngk", DbType:="Money")> _
    Public Property Hnnb_fdsn_shtk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Hnnb_fdsn_shtk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            ' No range is checked. Example: 1,000,000,000,000,000 is larger than the Money limit,
            ' yet it passes this comparison, is stored and raises both events, and fails only at
            ' SubmitChanges.
            If (Me._Hnnb_fdsn_shtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                ' The field changes even when no one listens. On an untracked instance the value
                ' is kept in memory, and the events above have no subscribers.
                Me._Hnnb_fdsn_shtk_kngk = value
                Me.SendPropertyChanged("Hnnb_fdsn_shtk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(252) is not checked here. A longer string is held in memory and fails only when
    ''' SubmitChanges writes it.
    ''' </summary>
    <Column(Name:="hnn_tksh_jjo_mei", Storage:="_Hnn_tksh_jjo_mei", DbType:="NVarChar(252)")> _
    Public Property Hnn_tksh_jjo_mei() As String
        Get
            ' Returns Nothing on a new instance. After a load it returns the stored text without
            ' the padding that the NChar columns get.
            Return Me._Hnn_tksh_jjo_mei
        End Get
        Set(value As String)
            ' Example: the field is Nothing and "" is assigned. String.Equals(Nothing, "") is
            ' False, so both events are raised and the column becomes an empty string instead of
            ' NULL.
            If (String.Equals(Me._Hnn_tksh_jjo_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hnn_tksh_jjo_mei = value
                ' Sent only after the text is in the field, so a handler that reads
                ' Hnn_tksh_jjo_mei sees the new value.
                Me.SendPropertyChanged("Hnn_tksh_jjo_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Columns named ksh_ and kmt_ come in pairs, each mapped and set on its own. Nothing here
    ''' keeps the two halves of a pair consistent.
    ''' </summary>
    <Column(Name:="ksh_gnkn_kngk", Storage:="_Ksh_gnkn_kngk", DbType:="Money")> _
    Public Property Ksh_gnkn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_gnkn_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            ' Compared with this half's own field only. Setting the ksh_ half never reads or
            ' changes Kmt_gnkn_kngk, so a caller that keeps the pair in step must set both.
            If (Me._Ksh_gnkn_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_gnkn_kngk = value
                Me.SendPropertyChanged("Ksh_gnkn_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The kmt_ half of the pair, with its own column and storage. A form that edits both halves
    ''' raises two separate changing and changed pairs, one per property.
    ''' </summary>
    <Column(Name:="kmt_gnkn_kngk", Storage:="_Kmt_gnkn_kngk", DbType:="Money")> _
    Public Property Kmt_gnkn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_gnkn_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmt_gnkn_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_gnkn_kngk = value
                Me.SendPropertyChanged("Kmt_gnkn_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each setter works alone on its own field. The order in which callers set the columns of one
    ''' entity does not change what is saved, only the final values do.
    ''' </summary>
    <Column(Name:="ksh_ftyk_kngk", Storage:="_Ksh_ftyk_kngk", DbType:="Money")> _
    Public Property Ksh_ftyk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_ftyk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            ' Negative amounts pass like any other. Example: -3000 replacing Nothing raises both
            ' events and is written as -3000, because no sign rule is applied here.
            If (Me._Ksh_ftyk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_ftyk_kngk = value
                Me.SendPropertyChanged("Ksh_ftyk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing links this property to Ksh_ftyk_kngk. One can be Nothing while the other holds an
    ''' amount, and both states are stored as given.
    ''' </summary>
    <Column(Name:="kmt_ftyk_kngk", Storage:="_Kmt_ftyk_kngk", DbType:="Money")> _
    Public Property Kmt_ftyk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_ftyk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmt_ftyk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_ftyk_kngk = value
                Me.SendPropertyChanged("Kmt_ftyk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Example of the four-place limit: a value with six decimal places is stored here unchanged.
    ''' After a save and reload it comes back with at most four decimal places, so a later
    ''' comparison with the original value can differ.
    ''' </summary>
    <Column(Name:="ksh_tkyk_kngk", Storage:="_Ksh_tkyk_kngk", DbType:="Money")> _
    Public Property Ksh_tkyk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_tkyk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            ' An amount that is still Nothing compared with an assigned Nothing is equal, so
            ' clearing an already empty column raises no events and does not mark the entity.
            If (Me._Ksh_tkyk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_tkyk_kngk = value
                Me.SendPropertyChanged("Ksh_tkyk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmt_tkyk_kngk", Storage:="_Kmt_tkyk_kngk", DbType:="Money")> _
    Public Property Kmt_tkyk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_tkyk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmt_tkyk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_tkyk_kngk = value
                Me.SendPropertyChanged("Kmt_tkyk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' As with every column here, the property is public and settable. Any code holding the entity
    ''' can change this amount, and the change is written at the next SubmitChanges of the tracking
    ''' context.
    ''' </summary>
    <Column(Name:="ksh_othyk_kngk", Storage:="_Ksh_othyk_kngk", DbType:="Money")> _
    Public Property Ksh_othyk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_othyk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            ' Nothing here takes a lock. Comparison, events and assignment are separate steps, so
            ' callers that share one instance across threads must synchronize the sets themselves.
            If (Me._Ksh_othyk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_othyk_kngk = value
                Me.SendPropertyChanged("Ksh_othyk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmt_othyk_kngk", Storage:="_Kmt_othyk_kngk", DbType:="Money")> _
    Public Property Kmt_othyk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_othyk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmt_othyk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_othyk_kngk = value
                Me.SendPropertyChanged("Kmt_othyk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The mapping comes from attributes alone. To move this property to another column, edit Name
    ''' here; Storage must keep naming the backing field.
    ''' </summary>
    <Column(Name:="ksh_urkk_kngk", Storage:="_Ksh_urkk_kngk", DbType:="Money")> _
    Public Property Ksh_urkk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_urkk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            ' Example: the field holds 0 and 0.00 is assigned. The two decimals are equal by
            ' value, so nothing is raised and the column keeps 0.
            If (Me._Ksh_urkk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_urkk_kngk = value
                Me.SendPropertyChanged("Ksh_urkk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmt_urkk_kngk", Storage:="_Kmt_urkk_kngk", DbType:="Money")> _
    Public Property Kmt_urkk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_urkk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmt_urkk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_urkk_kngk = value
                Me.SendPropertyChanged("Kmt_urkk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A plain pass-through: the getter returns the field and the setter stores what it is given,
    ''' with no rounding to the column's four places.
    ''' </summary>
    <Column(Name:="ksh_msh_kngk", Storage:="_Ksh_msh_kngk", DbType:="Money")> _
    Public Property Ksh_msh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_msh_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            ' Example: Nothing replaced by 0 counts as a change, because a NULL column and a zero
            ' amount are different rows to the database.
            If (Me._Ksh_msh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_msh_kngk = value
                Me.SendPropertyChanged("Ksh_msh_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmt_msh_kngk", Storage:="_Kmt_msh_kngk", DbType:="Money")> _
    Public Property Kmt_msh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_msh_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmt_msh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_msh_kngk = value
                Me.SendPropertyChanged("Kmt_msh_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each property's setter raises the events only for itself. A handler that needs to know about
    ''' a group of amounts has to watch every property of that group.
    ''' </summary>
    <Column(Name:="ksh_ykshkn_kngk", Storage:="_Ksh_ykshkn_kngk", DbType:="Money")> _
    Public Property Ksh_ykshkn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_ykshkn_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Ksh_ykshkn_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_ykshkn_kngk = value
                Me.SendPropertyChanged("Ksh_ykshkn_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmt_ykshkn_kngk", Storage:="_Kmt_ykshkn_kngk", DbType:="Money")> _
    Public Property Kmt_ykshkn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_ykshkn_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmt_ykshkn_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_ykshkn_kngk = value
                Me.SendPropertyChanged("Kmt_ykshkn_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable comparisons in VB yield Nothing when either side is Nothing. Example: Ksh_nsbt_kngk
    ''' &gt; 0 is Nothing while the column is NULL, and an If on it takes the False branch.
    ''' </summary>
    <Column(Name:="ksh_nsbt_kngk", Storage:="_Ksh_nsbt_kngk", DbType:="Money")> _
    Public Property Ksh_nsbt_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_nsbt_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Ksh_nsbt_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_nsbt_kngk = value
                Me.SendPropertyChanged("Ksh_nsbt_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmt_nsbt_kngk", Storage:="_Kmt_nsbt_kngk", DbType:="Money")> _
    Public Property Kmt_nsbt_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_nsbt_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmt_nsbt_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_nsbt_kngk = value
                Me.SendPropertyChanged("Kmt_nsbt_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The mshkk_nsbt pair shares the end of its name with the nsbt pair above, but the two pairs
    ''' map to different columns and are set independently.
    ''' </summary>
    <Column(Name:="ksh_mshkk_nsbt_kngk", Storage:="_Ksh_mshkk_nsbt_kngk", DbType:="Money")> _
    Public Property Ksh_mshkk_nsbt_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_mshkk_nsbt_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Ksh_mshkk_nsbt_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_mshkk_nsbt_kngk = value
                Me.SendPropertyChanged("Ksh_mshkk_nsbt_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmt_mshkk_nsbt_kngk", Storage:="_Kmt_mshkk_nsbt_kngk", DbType:="Money")> _
    Public Property Kmt_mshkk_nsbt_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_mshkk_nsbt_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmt_mshkk_nsbt_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_mshkk_nsbt_kngk = value
                Me.SendPropertyChanged("Kmt_mshkk_nsbt_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Another independently set Money column. Its value is never checked against
    ''' Kmt_msiksi_kjgyba_kngk or against the kjgyba pair further down.
    ''' </summary>
    <Column(Name:="ksh_msiksi_kjgyba_kngk", Storage:="_Ksh_msiksi_kjgyba_kngk", DbType:="Money")> _
    Public Property Ksh_msiksi_kjgyba_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_msiksi_kjgyba_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Ksh_msiksi_kjgyba_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_msiksi_kjgyba_kngk = value
                Me.SendPropertyChanged("Ksh_msiksi_kjgyba_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmt_msiksi_kjgyba_kngk", Storage:="_Kmt_msiksi_kjgyba_kngk", DbType:="Money")> _
    Public Property Kmt_msiksi_kjgyba_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_msiksi_kjgyba_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmt_msiksi_kjgyba_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_msiksi_kjgyba_kngk = value
                Me.SendPropertyChanged("Kmt_msiksi_kjgyba_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stores exactly what is assigned. Sums or checks involving this amount are left to callers.
    ''' </summary>
    <Column(Name:="ksh_hry_chzhn_kngk", Storage:="_Ksh_hry_chzhn_kngk", DbType:="Money")> _
    Public Property Ksh_hry_chzhn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_hry_chzhn_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Ksh_hry_chzhn_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_hry_chzhn_kngk = value
                Me.SendPropertyChanged("Ksh_hry_chzhn_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmt_hry_chzhn_kngk", Storage:="_Kmt_hry_chzhn_kngk", DbType:="Money")> _
    Public Property Kmt_hry_chzhn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_hry_chzhn_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmt_hry_chzhn_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_hry_chzhn_kngk = value
                Me.SendPropertyChanged("Kmt_hry_chzhn_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The mebri columns are not the mbri columns further down, even though the names are close.
    ''' Each name maps to its own column, and mixing them up writes the wrong column without any
    ''' error.
    ''' </summary>
    <Column(Name:="ksh_mebri_kngk", Storage:="_Ksh_mebri_kngk", DbType:="Money")> _
    Public Property Ksh_mebri_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_mebri_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Ksh_mebri_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_mebri_kngk = value
                Me.SendPropertyChanged("Ksh_mebri_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmt_mebri_kngk", Storage:="_Kmt_mebri_kngk", DbType:="Money")> _
    Public Property Kmt_mebri_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_mebri_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmt_mebri_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_mebri_kngk = value
                Me.SendPropertyChanged("Kmt_mebri_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' If a PropertyChanging handler throws during this set, the exception leaves the setter, and
    ''' both the field and the tracked state keep their old values.
    ''' </summary>
    <Column(Name:="ksh_kstsk_kngk", Storage:="_Ksh_kstsk_kngk", DbType:="Money")> _
    Public Property Ksh_kstsk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_kstsk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Ksh_kstsk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_kstsk_kngk = value
                Me.SendPropertyChanged("Ksh_kstsk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmt_kstsk_kngk", Storage:="_Kmt_kstsk_kngk", DbType:="Money")> _
    Public Property Kmt_kstsk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_kstsk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmt_kstsk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_kstsk_kngk = value
                Me.SendPropertyChanged("Kmt_kstsk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like every amount, this is a Money column with no NOT NULL, read as Nothing whenever the row
    ''' holds NULL.
    ''' </summary>
    <Column(Name:="ksh_knchk_kozo_kngk", Storage:="_Ksh_knchk_kozo_kngk", DbType:="Money")> _
    Public Property Ksh_knchk_kozo_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_knchk_kozo_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Ksh_knchk_kozo_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_knchk_kozo_kngk = value
                Me.SendPropertyChanged("Ksh_knchk_kozo_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmt_knchk_kozo_kngk", Storage:="_Kmt_knchk_kozo_kngk", DbType:="Money")> _
    Public Property Kmt_knchk_kozo_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_knchk_kozo_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmt_knchk_kozo_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_knchk_kozo_kngk = value
                Me.SendPropertyChanged("Kmt_knchk_kozo_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Example: the field holds 250 and 250.0000 is assigned. The two compare equal, so the entity
    ''' is not marked and no update includes this column.
    ''' </summary>
    <Column(Name:="ksh_nokg_kngk", Storage:="_Ksh_nokg_kngk", DbType:="Money")> _
    Public Property Ksh_nokg_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_nokg_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Ksh_nokg_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_nokg_kngk = value
                Me.SendPropertyChanged("Ksh_nokg_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmt_nokg_kngk", Storage:="_Kmt_nokg_kngk", DbType:="Money")> _
    Public Property Kmt_nokg_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_nokg_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmt_nokg_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_nokg_kngk = value
                Me.SendPropertyChanged("Kmt_nokg_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The kjgyba pair is distinct from the msiksi_kjgyba pair above. Each has its own columns and
    ''' storage fields.
    ''' </summary>
    <Column(Name:="ksh_kjgyba_kngk", Storage:="_Ksh_kjgyba_kngk", DbType:="Money")> _
    Public Property Ksh_kjgyba_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_kjgyba_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Ksh_kjgyba_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_kjgyba_kngk = value
                Me.SendPropertyChanged("Ksh_kjgyba_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmt_kjgyba_kngk", Storage:="_Kmt_kjgyba_kngk", DbType:="Money")> _
    Public Property Kmt_kjgyba_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_kjgyba_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmt_kjgyba_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_kjgyba_kngk = value
                Me.SendPropertyChanged("Kmt_kjgyba_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' An independently mapped Money column. Assigning it raises events for this property name
    ''' only.
    ''' </summary>
    <Column(Name:="ksh_tch_kngk", Storage:="_Ksh_tch_kngk", DbType:="Money")> _
    Public Property Ksh_tch_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_tch_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Ksh_tch_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_tch_kngk = value
                Me.SendPropertyChanged("Ksh_tch_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmt_tch_kngk", Storage:="_Kmt_tch_kngk", DbType:="Money")> _
    Public Property Kmt_tch_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_tch_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmt_tch_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_tch_kngk = value
                Me.SendPropertyChanged("Kmt_tch_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The last ksh_ and kmt_ pair before the first slot run. Its values are stored as given, with
    ''' no link to any slot amount.
    ''' </summary>
    <Column(Name:="ksh_tchkaijgy_ftn_kngk", Storage:="_Ksh_tchkaijgy_ftn_kngk", DbType:="Money")> _
    Public Property Ksh_tchkaijgy_ftn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_tchkaijgy_ftn_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Ksh_tchkaijgy_ftn_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_tchkaijgy_ftn_kngk = value
                Me.SendPropertyChanged("Ksh_tchkaijgy_ftn_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmt_tchkaijgy_ftn_kngk", Storage:="_Kmt_tchkaijgy_ftn_kngk", DbType:="Money")> _
    Public Property Kmt_tchkaijgy_ftn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_tchkaijgy_ftn_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            ' The same value check as the other amounts. A value outside the Money range still
            ' passes here and fails only when written.
            If (Me._Kmt_tchkaijgy_ftn_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_tchkaijgy_ftn_kngk = value
                Me.SendPropertyChanged("Kmt_tchkaijgy_ftn_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' First of a slot of five columns: kmk11_cd, hjkmk11_cd, kmk11_lvl_mei, kmk11_ksh_kngk and
    ''' kmk11_kmt_kngk. Slots 11 to 15, 21 to 28 and 31 to 37 repeat the same shape. The columns of
    ''' a slot are independent properties, so any of them may be null while others are filled.
    ''' NChar(3) pads shorter codes with spaces, so a code shorter than three characters comes back
    ''' with trailing spaces and no longer equals the value first assigned.
    ''' </summary>
    <Column(Name:="kmk11_cd", Storage:="_Kmk11_cd", DbType:="NChar(3)")> _
    Public Property Kmk11_cd() As String
        Get
            ' After a reload, a short code comes back padded to three characters. Compare it with
            ' Trim or with padded literals rather than with the value first assigned.
            Return Me._Kmk11_cd
        End Get
        Set(value As String)
            ' Example: a loaded "AB " is compared with a newly assigned "AB". The strings differ,
            ' so an update is sent even though the database pads the value back to "AB ".
            If (String.Equals(Me._Kmk11_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk11_cd = value
                Me.SendPropertyChanged("Kmk11_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The second code of slot 11, also NChar(3). Nothing ties it to Kmk11_cd, so one code may be
    ''' set while the other stays Nothing.
    ''' </summary>
    <Column(Name:="hjkmk11_cd", Storage:="_Hjkmk11_cd", DbType:="NChar(3)")> _
    Public Property Hjkmk11_cd() As String
        Get
            Return Me._Hjkmk11_cd
        End Get
        Set(value As String)
            ' The comparison is case-sensitive. Example: "ab" replacing "AB" is a change and is
            ' written, whatever collation the column uses.
            If (String.Equals(Me._Hjkmk11_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk11_cd = value
                Me.SendPropertyChanged("Hjkmk11_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(12), unchecked until SubmitChanges, as with the other string columns.
    ''' </summary>
    <Column(Name:="kmk11_lvl_mei", Storage:="_Kmk11_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk11_lvl_mei() As String
        Get
            ' NVarChar does not pad, so this level name is not padded on read, unlike the two
            ' NChar codes of the same slot.
            Return Me._Kmk11_lvl_mei
        End Get
        Set(value As String)
            ' Example for the NVarChar(12) limit: a twelve-character name passes this check and is
            ' written. A thirteen-character name also passes this check but fails when
            ' SubmitChanges writes it.
            If (String.Equals(Me._Kmk11_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk11_lvl_mei = value
                Me.SendPropertyChanged("Kmk11_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A slot amount. Nothing checks that the slot's codes are set when this amount is, so an
    ''' amount may be stored for a slot whose codes are Nothing.
    ''' </summary>
    <Column(Name:="kmk11_ksh_kngk", Storage:="_Kmk11_ksh_kngk", DbType:="Money")> _
    Public Property Kmk11_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk11_ksh_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            ' Example: the field is Nothing and 1500 is assigned, so the values differ. Both
            ' events fire and the next submit writes 1500 to kmk11_ksh_kngk.
            If (Me._Kmk11_ksh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk11_ksh_kngk = value
                Me.SendPropertyChanged("Kmk11_ksh_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The second amount of slot 11. It is independent of Kmk11_ksh_kngk, and no total of the two
    ''' is kept anywhere in this class.
    ''' </summary>
    <Column(Name:="kmk11_kmt_kngk", Storage:="_Kmk11_kmt_kngk", DbType:="Money")> _
    Public Property Kmk11_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk11_kmt_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk11_kmt_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk11_kmt_kngk = value
                Me.SendPropertyChanged("Kmk11_kmt_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Example of padding: "7" is stored here as "7" but comes back from the column as "7" followed
    ''' by two spaces. Assigning "7" again after that reload counts as a change.
    ''' </summary>
    <Column(Name:="kmk12_cd", Storage:="_Kmk12_cd", DbType:="NChar(3)")> _
    Public Property Kmk12_cd() As String
        Get
            Return Me._Kmk12_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk12_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk12_cd = value
                Me.SendPropertyChanged("Kmk12_cd")
            End If
        End Set
    End Property

    <Column(Name:="hjkmk12_cd", Storage:="_Hjkmk12_cd", DbType:="NChar(3)")> _
    Public Property Hjkmk12_cd() As String
        Get
            Return Me._Hjkmk12_cd
        End Get
        Set(value As String)
            ' The same ordinal comparison as every other string setter. Example: Nothing against
            ' "" differs, so an empty code is written as an empty NChar(3), which reads back as
            ' three spaces.
            If (String.Equals(Me._Hjkmk12_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk12_cd = value
                Me.SendPropertyChanged("Hjkmk12_cd")
            End If
        End Set
    End Property

    <Column(Name:="kmk12_lvl_mei", Storage:="_Kmk12_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk12_lvl_mei() As String
        Get
            Return Me._Kmk12_lvl_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk12_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk12_lvl_mei = value
                Me.SendPropertyChanged("Kmk12_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The slot 12 amounts follow the slot 11 pattern: a nullable Money value with its own column,
    ''' set without reference to the slot's codes.
    ''' </summary>
    <Column(Name:="kmk12_ksh_kngk", Storage:="_Kmk12_ksh_kngk", DbType:="Money")> _
    Public Property Kmk12_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk12_ksh_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk12_ksh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk12_ksh_kngk = value
                Me.SendPropertyChanged("Kmk12_ksh_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmk12_kmt_kngk", Storage:="_Kmk12_kmt_kngk", DbType:="Money")> _
    Public Property Kmk12_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk12_kmt_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk12_kmt_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk12_kmt_kngk = value
                Me.SendPropertyChanged("Kmk12_kmt_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The code of slot 13. Like every NChar(3) code, a value longer than three characters is
    ''' accepted here and fails only when written.
    ''' </summary>
    <Column(Name:="kmk13_cd", Storage:="_Kmk13_cd", DbType:="NChar(3)")> _
    Public Property Kmk13_cd() As String
        Get
            Return Me._Kmk13_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk13_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk13_cd = value
                Me.SendPropertyChanged("Kmk13_cd")
            End If
        End Set
    End Property

    <Column(Name:="hjkmk13_cd", Storage:="_Hjkmk13_cd", DbType:="NChar(3)")> _
    Public Property Hjkmk13_cd() As String
        Get
            Return Me._Hjkmk13_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Hjkmk13_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk13_cd = value
                Me.SendPropertyChanged("Hjkmk13_cd")
            End If
        End Set
    End Property

    <Column(Name:="kmk13_lvl_mei", Storage:="_Kmk13_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk13_lvl_mei() As String
        Get
            Return Me._Kmk13_lvl_mei
        End Get
        Set(value As String)
            ' Example: a level name equal to the stored one except for a trailing space is a
            ' different string, so the assignment raises both events and is written.
            If (String.Equals(Me._Kmk13_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk13_lvl_mei = value
                Me.SendPropertyChanged("Kmk13_lvl_mei")
            End If
        End Set
    End Property

    <Column(Name:="kmk13_ksh_kngk", Storage:="_Kmk13_ksh_kngk", DbType:="Money")> _
    Public Property Kmk13_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk13_ksh_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk13_ksh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk13_ksh_kngk = value
                Me.SendPropertyChanged("Kmk13_ksh_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmk13_kmt_kngk", Storage:="_Kmk13_kmt_kngk", DbType:="Money")> _
    Public Property Kmk13_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk13_kmt_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk13_kmt_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk13_kmt_kngk = value
                Me.SendPropertyChanged("Kmk13_kmt_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Slot 14 repeats the five-column shape. Its members are found by name only, so code that
    ''' walks slots must build each name exactly as these properties spell it.
    ''' </summary>
    <Column(Name:="kmk14_cd", Storage:="_Kmk14_cd", DbType:="NChar(3)")> _
    Public Property Kmk14_cd() As String
        Get
            Return Me._Kmk14_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk14_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk14_cd = value
                Me.SendPropertyChanged("Kmk14_cd")
            End If
        End Set
    End Property

    <Column(Name:="hjkmk14_cd", Storage:="_Hjkmk14_cd", DbType:="NChar(3)")> _
    Public Property Hjkmk14_cd() As String
        Get
            Return Me._Hjkmk14_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Hjkmk14_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk14_cd = value
                Me.SendPropertyChanged("Hjkmk14_cd")
            End If
        End Set
    End Property

    <Column(Name:="kmk14_lvl_mei", Storage:="_Kmk14_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk14_lvl_mei() As String
        Get
            Return Me._Kmk14_lvl_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk14_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk14_lvl_mei = value
                Me.SendPropertyChanged("Kmk14_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' An independent slot amount. Nothing here clears it when the slot's codes are cleared, so
    ''' clearing a slot means setting all five properties.
    ''' </summary>
    <Column(Name:="kmk14_ksh_kngk", Storage:="_Kmk14_ksh_kngk", DbType:="Money")> _
    Public Property Kmk14_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk14_ksh_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk14_ksh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk14_ksh_kngk = value
                Me.SendPropertyChanged("Kmk14_ksh_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmk14_kmt_kngk", Storage:="_Kmk14_kmt_kngk", DbType:="Money")> _
    Public Property Kmk14_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk14_kmt_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk14_kmt_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk14_kmt_kngk = value
                Me.SendPropertyChanged("Kmk14_kmt_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The code of slot 15, the last slot of the first run. The standalone amounts that follow are
    ''' not part of any slot.
    ''' </summary>
    <Column(Name:="kmk15_cd", Storage:="_Kmk15_cd", DbType:="NChar(3)")> _
    Public Property Kmk15_cd() As String
        Get
            Return Me._Kmk15_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk15_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk15_cd = value
                Me.SendPropertyChanged("Kmk15_cd")
            End If
        End Set
    End Property

    <Column(Name:="hjkmk15_cd", Storage:="_Hjkmk15_cd", DbType:="NChar(3)")> _
    Public Property Hjkmk15_cd() As String
        Get
            Return Me._Hjkmk15_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Hjkmk15_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk15_cd = value
                Me.SendPropertyChanged("Hjkmk15_cd")
            End If
        End Set
    End Property

    <Column(Name:="kmk15_lvl_mei", Storage:="_Kmk15_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk15_lvl_mei() As String
        Get
            Return Me._Kmk15_lvl_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk15_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk15_lvl_mei = value
                Me.SendPropertyChanged("Kmk15_lvl_mei")
            End If
        End Set
    End Property

    <Column(Name:="kmk15_ksh_kngk", Storage:="_Kmk15_ksh_kngk", DbType:="Money")> _
    Public Property Kmk15_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk15_ksh_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            ' Example: 0.00001 replacing Nothing is a change and is stored as given. After a save
            ' and reload it comes back with at most four decimal places.
            If (Me._Kmk15_ksh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk15_ksh_kngk = value
                Me.SendPropertyChanged("Kmk15_ksh_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmk15_kmt_kngk", Storage:="_Kmk15_kmt_kngk", DbType:="Money")> _
    Public Property Kmk15_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk15_kmt_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk15_kmt_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk15_kmt_kngk = value
                Me.SendPropertyChanged("Kmk15_kmt_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A standalone amount between the first and second slot runs, with no kmt_ counterpart among
    ''' the properties.
    ''' </summary>
    <Column(Name:="jgynusi_ksh_kngk", Storage:="_Jgynusi_ksh_kngk", DbType:="Money")> _
    Public Property Jgynusi_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgynusi_ksh_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            ' Compared and stored like the slot amounts. Assigning the value the field already
            ' holds raises nothing.
            If (Me._Jgynusi_ksh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jgynusi_ksh_kngk = value
                Me.SendPropertyChanged("Jgynusi_ksh_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The kikk pair starts a run of ksh_ and kmt_ pairs between the slot runs. Each half maps to
    ''' its own column.
    ''' </summary>
    <Column(Name:="ksh_kikk_kngk", Storage:="_Ksh_kikk_kngk", DbType:="Money")> _
    Public Property Ksh_kikk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_kikk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Ksh_kikk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_kikk_kngk = value
                Me.SendPropertyChanged("Ksh_kikk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmt_kikk_kngk", Storage:="_Kmt_kikk_kngk", DbType:="Money")> _
    Public Property Kmt_kikk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_kikk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmt_kikk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_kikk_kngk = value
                Me.SendPropertyChanged("Kmt_kikk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The krir pair is separate from the other krir amounts near the top of the class. Every one
    ''' of them maps to its own column.
    ''' </summary>
    <Column(Name:="ksh_krir_kngk", Storage:="_Ksh_krir_kngk", DbType:="Money")> _
    Public Property Ksh_krir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_krir_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Ksh_krir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_krir_kngk = value
                Me.SendPropertyChanged("Ksh_krir_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmt_krir_kngk", Storage:="_Kmt_krir_kngk", DbType:="Money")> _
    Public Property Kmt_krir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_krir_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmt_krir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_krir_kngk = value
                Me.SendPropertyChanged("Kmt_krir_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The mbri columns are distinct from the mebri columns above. The two spellings are separate
    ''' mappings and are never kept in step.
    ''' </summary>
    <Column(Name:="ksh_mbri_kngk", Storage:="_Ksh_mbri_kngk", DbType:="Money")> _
    Public Property Ksh_mbri_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_mbri_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Ksh_mbri_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_mbri_kngk = value
                Me.SendPropertyChanged("Ksh_mbri_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmt_mbri_kngk", Storage:="_Kmt_mbri_kngk", DbType:="Money")> _
    Public Property Kmt_mbri_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_mbri_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmt_mbri_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_mbri_kngk = value
                Me.SendPropertyChanged("Kmt_mbri_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Independently mapped Money column. Its setter raises events for Ksh_meuk_kngk alone.
    ''' </summary>
    <Column(Name:="ksh_meuk_kngk", Storage:="_Ksh_meuk_kngk", DbType:="Money")> _
    Public Property Ksh_meuk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_meuk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Ksh_meuk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_meuk_kngk = value
                Me.SendPropertyChanged("Ksh_meuk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmt_meuk_kngk", Storage:="_Kmt_meuk_kngk", DbType:="Money")> _
    Public Property Kmt_meuk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_meuk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmt_meuk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_meuk_kngk = value
                Me.SendPropertyChanged("Kmt_meuk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The last pair before the second slot run. Like every pair, the two halves may hold unrelated
    ''' values or be Nothing on their own.
    ''' </summary>
    <Column(Name:="ksh_azkr_kngk", Storage:="_Ksh_azkr_kngk", DbType:="Money")> _
    Public Property Ksh_azkr_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_azkr_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Ksh_azkr_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_azkr_kngk = value
                Me.SendPropertyChanged("Ksh_azkr_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmt_azkr_kngk", Storage:="_Kmt_azkr_kngk", DbType:="Money")> _
    Public Property Kmt_azkr_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_azkr_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            ' Example: clearing this amount from 800 to Nothing is a change, and the next update
            ' writes NULL to kmt_azkr_kngk.
            If (Me._Kmt_azkr_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_azkr_kngk = value
                Me.SendPropertyChanged("Kmt_azkr_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Second block of slots. Same five-column shape and same padding rules as slot 11, with one
    ''' slot per number from 21 to 28.
    ''' </summary>
    <Column(Name:="kmk21_cd", Storage:="_Kmk21_cd", DbType:="NChar(3)")> _
    Public Property Kmk21_cd() As String
        Get
            ' Returns the code as held. After a reload, that means the NChar(3) form with trailing
            ' spaces for codes shorter than three characters.
            Return Me._Kmk21_cd
        End Get
        Set(value As String)
            ' Example: Nothing against "A" differs, so a first assignment always raises both
            ' events on an instance whose code is still unset.
            If (String.Equals(Me._Kmk21_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk21_cd = value
                Me.SendPropertyChanged("Kmk21_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The second code of slot 21. Like the other second codes, it is stored independently of the
    ''' slot's first code.
    ''' </summary>
    <Column(Name:="hjkmk21_cd", Storage:="_Hjkmk21_cd", DbType:="NChar(3)")> _
    Public Property Hjkmk21_cd() As String
        Get
            Return Me._Hjkmk21_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Hjkmk21_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk21_cd = value
                Me.SendPropertyChanged("Hjkmk21_cd")
            End If
        End Set
    End Property

    <Column(Name:="kmk21_lvl_mei", Storage:="_Kmk21_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk21_lvl_mei() As String
        Get
            Return Me._Kmk21_lvl_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk21_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk21_lvl_mei = value
                Me.SendPropertyChanged("Kmk21_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Slot 21's first amount. The second slot run repeats the amounts of the first run under its
    ''' own column names.
    ''' </summary>
    <Column(Name:="kmk21_ksh_kngk", Storage:="_Kmk21_ksh_kngk", DbType:="Money")> _
    Public Property Kmk21_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk21_ksh_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk21_ksh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk21_ksh_kngk = value
                Me.SendPropertyChanged("Kmk21_ksh_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmk21_kmt_kngk", Storage:="_Kmk21_kmt_kngk", DbType:="Money")> _
    Public Property Kmk21_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk21_kmt_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk21_kmt_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk21_kmt_kngk = value
                Me.SendPropertyChanged("Kmk21_kmt_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The code of slot 22. NChar(3) padding applies, so a two-character code reads back with one
    ''' trailing space.
    ''' </summary>
    <Column(Name:="kmk22_cd", Storage:="_Kmk22_cd", DbType:="NChar(3)")> _
    Public Property Kmk22_cd() As String
        Get
            Return Me._Kmk22_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk22_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk22_cd = value
                Me.SendPropertyChanged("Kmk22_cd")
            End If
        End Set
    End Property

    <Column(Name:="hjkmk22_cd", Storage:="_Hjkmk22_cd", DbType:="NChar(3)")> _
    Public Property Hjkmk22_cd() As String
        Get
            Return Me._Hjkmk22_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Hjkmk22_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk22_cd = value
                Me.SendPropertyChanged("Hjkmk22_cd")
            End If
        End Set
    End Property

    <Column(Name:="kmk22_lvl_mei", Storage:="_Kmk22_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk22_lvl_mei() As String
        Get
            Return Me._Kmk22_lvl_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk22_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk22_lvl_mei = value
                Me.SendPropertyChanged("Kmk22_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' An independent slot amount. A value outside the Money range is accepted here like any other
    ''' and fails only when written.
    ''' </summary>
    <Column(Name:="kmk22_ksh_kngk", Storage:="_Kmk22_ksh_kngk", DbType:="Money")> _
    Public Property Kmk22_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk22_ksh_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk22_ksh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk22_ksh_kngk = value
                Me.SendPropertyChanged("Kmk22_ksh_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmk22_kmt_kngk", Storage:="_Kmk22_kmt_kngk", DbType:="Money")> _
    Public Property Kmk22_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk22_kmt_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk22_kmt_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk22_kmt_kngk = value
                Me.SendPropertyChanged("Kmk22_kmt_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The code of slot 23. Its column, kmk23_cd, is named only in this attribute.
    ''' </summary>
    <Column(Name:="kmk23_cd", Storage:="_Kmk23_cd", DbType:="NChar(3)")> _
    Public Property Kmk23_cd() As String
        Get
            Return Me._Kmk23_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk23_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk23_cd = value
                Me.SendPropertyChanged("Kmk23_cd")
            End If
        End Set
    End Property

    <Column(Name:="hjkmk23_cd", Storage:="_Hjkmk23_cd", DbType:="NChar(3)")> _
    Public Property Hjkmk23_cd() As String
        Get
            Return Me._Hjkmk23_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Hjkmk23_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk23_cd = value
                Me.SendPropertyChanged("Hjkmk23_cd")
            End If
        End Set
    End Property

    <Column(Name:="kmk23_lvl_mei", Storage:="_Kmk23_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk23_lvl_mei() As String
        Get
            Return Me._Kmk23_lvl_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk23_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk23_lvl_mei = value
                Me.SendPropertyChanged("Kmk23_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Example: 42 replacing 42.0000 loaded from the column compares equal, so nothing is raised
    ''' and the entity stays unmarked.
    ''' </summary>
    <Column(Name:="kmk23_ksh_kngk", Storage:="_Kmk23_ksh_kngk", DbType:="Money")> _
    Public Property Kmk23_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk23_ksh_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk23_ksh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk23_ksh_kngk = value
                Me.SendPropertyChanged("Kmk23_ksh_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmk23_kmt_kngk", Storage:="_Kmk23_kmt_kngk", DbType:="Money")> _
    Public Property Kmk23_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk23_kmt_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk23_kmt_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk23_kmt_kngk = value
                Me.SendPropertyChanged("Kmk23_kmt_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The code of slot 24. Like every slot code, it is mapped and set on its own.
    ''' </summary>
    <Column(Name:="kmk24_cd", Storage:="_Kmk24_cd", DbType:="NChar(3)")> _
    Public Property Kmk24_cd() As String
        Get
            Return Me._Kmk24_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk24_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk24_cd = value
                Me.SendPropertyChanged("Kmk24_cd")
            End If
        End Set
    End Property

    <Column(Name:="hjkmk24_cd", Storage:="_Hjkmk24_cd", DbType:="NChar(3)")> _
    Public Property Hjkmk24_cd() As String
        Get
            Return Me._Hjkmk24_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Hjkmk24_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk24_cd = value
                Me.SendPropertyChanged("Hjkmk24_cd")
            End If
        End Set
    End Property

    <Column(Name:="kmk24_lvl_mei", Storage:="_Kmk24_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk24_lvl_mei() As String
        Get
            Return Me._Kmk24_lvl_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk24_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk24_lvl_mei = value
                Me.SendPropertyChanged("Kmk24_lvl_mei")
            End If
        End Set
    End Property

    <Column(Name:="kmk24_ksh_kngk", Storage:="_Kmk24_ksh_kngk", DbType:="Money")> _
    Public Property Kmk24_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk24_ksh_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk24_ksh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk24_ksh_kngk = value
                Me.SendPropertyChanged("Kmk24_ksh_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmk24_kmt_kngk", Storage:="_Kmk24_kmt_kngk", DbType:="Money")> _
    Public Property Kmk24_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk24_kmt_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk24_kmt_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk24_kmt_kngk = value
                Me.SendPropertyChanged("Kmk24_kmt_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The code of slot 25. Nothing here validates codes, so any string up to the column width is
    ''' stored as given.
    ''' </summary>
    <Column(Name:="kmk25_cd", Storage:="_Kmk25_cd", DbType:="NChar(3)")> _
    Public Property Kmk25_cd() As String
        Get
            Return Me._Kmk25_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk25_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk25_cd = value
                Me.SendPropertyChanged("Kmk25_cd")
            End If
        End Set
    End Property

    <Column(Name:="hjkmk25_cd", Storage:="_Hjkmk25_cd", DbType:="NChar(3)")> _
    Public Property Hjkmk25_cd() As String
        Get
            Return Me._Hjkmk25_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Hjkmk25_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk25_cd = value
                Me.SendPropertyChanged("Hjkmk25_cd")
            End If
        End Set
    End Property

    <Column(Name:="kmk25_lvl_mei", Storage:="_Kmk25_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk25_lvl_mei() As String
        Get
            Return Me._Kmk25_lvl_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk25_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk25_lvl_mei = value
                Me.SendPropertyChanged("Kmk25_lvl_mei")
            End If
        End Set
    End Property

    <Column(Name:="kmk25_ksh_kngk", Storage:="_Kmk25_ksh_kngk", DbType:="Money")> _
    Public Property Kmk25_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk25_ksh_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk25_ksh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk25_ksh_kngk = value
                Me.SendPropertyChanged("Kmk25_ksh_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmk25_kmt_kngk", Storage:="_Kmk25_kmt_kngk", DbType:="Money")> _
    Public Property Kmk25_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk25_kmt_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk25_kmt_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk25_kmt_kngk = value
                Me.SendPropertyChanged("Kmk25_kmt_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The code of slot 26. The slot's level name and amounts are set through their own properties.
    ''' </summary>
    <Column(Name:="kmk26_cd", Storage:="_Kmk26_cd", DbType:="NChar(3)")> _
    Public Property Kmk26_cd() As String
        Get
            Return Me._Kmk26_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk26_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk26_cd = value
                Me.SendPropertyChanged("Kmk26_cd")
            End If
        End Set
    End Property

    <Column(Name:="hjkmk26_cd", Storage:="_Hjkmk26_cd", DbType:="NChar(3)")> _
    Public Property Hjkmk26_cd() As String
        Get
            Return Me._Hjkmk26_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Hjkmk26_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk26_cd = value
                Me.SendPropertyChanged("Hjkmk26_cd")
            End If
        End Set
    End Property

    <Column(Name:="kmk26_lvl_mei", Storage:="_Kmk26_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk26_lvl_mei() As String
        Get
            Return Me._Kmk26_lvl_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk26_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk26_lvl_mei = value
                Me.SendPropertyChanged("Kmk26_lvl_mei")
            End If
        End Set
    End Property

    <Column(Name:="kmk26_ksh_kngk", Storage:="_Kmk26_ksh_kngk", DbType:="Money")> _
    Public Property Kmk26_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk26_ksh_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk26_ksh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk26_ksh_kngk = value
                Me.SendPropertyChanged("Kmk26_ksh_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmk26_kmt_kngk", Storage:="_Kmk26_kmt_kngk", DbType:="Money")> _
    Public Property Kmk26_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk26_kmt_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk26_kmt_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk26_kmt_kngk = value
                Me.SendPropertyChanged("Kmk26_kmt_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The code of slot 27. The slot's second code is the property spelled Hjkmk272_cd.
    ''' </summary>
    <Column(Name:="kmk27_cd", Storage:="_Kmk27_cd", DbType:="NChar(3)")> _
    Public Property Kmk27_cd() As String
        Get
            Return Me._Kmk27_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk27_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk27_cd = value
                Me.SendPropertyChanged("Kmk27_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The property name, the Storage and the column Name all carry the 272 spelling. If that
    ''' spelling changes, all three must change together: a mismatched Storage breaks the mapping,
    ''' and a mismatched Name breaks the SQL.
    ''' </summary>
    <Column(Name:="hjkmk272_cd", Storage:="_Hjkmk272_cd", DbType:="NChar(3)")> _
    Public Property Hjkmk272_cd() As String
        Get
            Return Me._Hjkmk272_cd
        End Get
        Set(value As String)
            ' The property name string passed further down uses the same 272 spelling. Listeners
            ' that bind to slot 27's second code must use Hjkmk272_cd.
            If (String.Equals(Me._Hjkmk272_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk272_cd = value
                Me.SendPropertyChanged("Hjkmk272_cd")
            End If
        End Set
    End Property

    <Column(Name:="kmk27_lvl_mei", Storage:="_Kmk27_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk27_lvl_mei() As String
        Get
            Return Me._Kmk27_lvl_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk27_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk27_lvl_mei = value
                Me.SendPropertyChanged("Kmk27_lvl_mei")
            End If
        End Set
    End Property

    <Column(Name:="kmk27_ksh_kngk", Storage:="_Kmk27_ksh_kngk", DbType:="Money")> _
    Public Property Kmk27_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk27_ksh_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk27_ksh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk27_ksh_kngk = value
                Me.SendPropertyChanged("Kmk27_ksh_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmk27_kmt_kngk", Storage:="_Kmk27_kmt_kngk", DbType:="Money")> _
    Public Property Kmk27_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk27_kmt_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk27_kmt_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk27_kmt_kngk = value
                Me.SendPropertyChanged("Kmk27_kmt_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The code of slot 28, the last slot of the second run.
    ''' </summary>
    <Column(Name:="kmk28_cd", Storage:="_Kmk28_cd", DbType:="NChar(3)")> _
    Public Property Kmk28_cd() As String
        Get
            Return Me._Kmk28_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk28_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk28_cd = value
                Me.SendPropertyChanged("Kmk28_cd")
            End If
        End Set
    End Property

    <Column(Name:="hjkmk28_cd", Storage:="_Hjkmk28_cd", DbType:="NChar(3)")> _
    Public Property Hjkmk28_cd() As String
        Get
            Return Me._Hjkmk28_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Hjkmk28_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk28_cd = value
                Me.SendPropertyChanged("Hjkmk28_cd")
            End If
        End Set
    End Property

    <Column(Name:="kmk28_lvl_mei", Storage:="_Kmk28_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk28_lvl_mei() As String
        Get
            Return Me._Kmk28_lvl_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk28_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk28_lvl_mei = value
                Me.SendPropertyChanged("Kmk28_lvl_mei")
            End If
        End Set
    End Property

    <Column(Name:="kmk28_ksh_kngk", Storage:="_Kmk28_ksh_kngk", DbType:="Money")> _
    Public Property Kmk28_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk28_ksh_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk28_ksh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk28_ksh_kngk = value
                Me.SendPropertyChanged("Kmk28_ksh_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmk28_kmt_kngk", Storage:="_Kmk28_kmt_kngk", DbType:="Money")> _
    Public Property Kmk28_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk28_kmt_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk28_kmt_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk28_kmt_kngk = value
                Me.SendPropertyChanged("Kmk28_kmt_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A ksh_ and kmt_ pair between the second and third slot runs. It belongs to no slot.
    ''' </summary>
    <Column(Name:="ksh_ksdr_kngk", Storage:="_Ksh_ksdr_kngk", DbType:="Money")> _
    Public Property Ksh_ksdr_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_ksdr_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Ksh_ksdr_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_ksdr_kngk = value
                Me.SendPropertyChanged("Ksh_ksdr_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmt_ksdr_kngk", Storage:="_Kmt_ksdr_kngk", DbType:="Money")> _
    Public Property Kmt_ksdr_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_ksdr_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmt_ksdr_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_ksdr_kngk = value
                Me.SendPropertyChanged("Kmt_ksdr_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Third block of slots, numbered 31 to 37, with the same five-column shape as slot 11.
    ''' </summary>
    <Column(Name:="kmk31_cd", Storage:="_Kmk31_cd", DbType:="NChar(3)")> _
    Public Property Kmk31_cd() As String
        Get
            ' The code of slot 31, the first slot of the third run. The runs share the slot shape
            ' but not their columns.
            Return Me._Kmk31_cd
        End Get
        Set(value As String)
            ' Example: "X" replacing "x" differs under the ordinal comparison, so the update is
            ' sent even where a case-insensitive column would treat the two as the same.
            If (String.Equals(Me._Kmk31_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk31_cd = value
                Me.SendPropertyChanged("Kmk31_cd")
            End If
        End Set
    End Property

    <Column(Name:="hjkmk31_cd", Storage:="_Hjkmk31_cd", DbType:="NChar(3)")> _
    Public Property Hjkmk31_cd() As String
        Get
            Return Me._Hjkmk31_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Hjkmk31_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk31_cd = value
                Me.SendPropertyChanged("Hjkmk31_cd")
            End If
        End Set
    End Property

    <Column(Name:="kmk31_lvl_mei", Storage:="_Kmk31_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk31_lvl_mei() As String
        Get
            Return Me._Kmk31_lvl_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk31_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk31_lvl_mei = value
                Me.SendPropertyChanged("Kmk31_lvl_mei")
            End If
        End Set
    End Property

    <Column(Name:="kmk31_ksh_kngk", Storage:="_Kmk31_ksh_kngk", DbType:="Money")> _
    Public Property Kmk31_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk31_ksh_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk31_ksh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk31_ksh_kngk = value
                Me.SendPropertyChanged("Kmk31_ksh_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Slot 31's second amount. No running total across slots is kept, so any sum must be computed
    ''' by the caller.
    ''' </summary>
    <Column(Name:="kmk31_kmt_kngk", Storage:="_Kmk31_kmt_kngk", DbType:="Money")> _
    Public Property Kmk31_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk31_kmt_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk31_kmt_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk31_kmt_kngk = value
                Me.SendPropertyChanged("Kmk31_kmt_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmk32_cd", Storage:="_Kmk32_cd", DbType:="NChar(3)")> _
    Public Property Kmk32_cd() As String
        Get
            Return Me._Kmk32_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk32_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk32_cd = value
                Me.SendPropertyChanged("Kmk32_cd")
            End If
        End Set
    End Property

    <Column(Name:="hjkmk32_cd", Storage:="_Hjkmk32_cd", DbType:="NChar(3)")> _
    Public Property Hjkmk32_cd() As String
        Get
            Return Me._Hjkmk32_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Hjkmk32_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk32_cd = value
                Me.SendPropertyChanged("Hjkmk32_cd")
            End If
        End Set
    End Property

    <Column(Name:="kmk32_lvl_mei", Storage:="_Kmk32_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk32_lvl_mei() As String
        Get
            Return Me._Kmk32_lvl_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk32_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk32_lvl_mei = value
                Me.SendPropertyChanged("Kmk32_lvl_mei")
            End If
        End Set
    End Property

    <Column(Name:="kmk32_ksh_kngk", Storage:="_Kmk32_ksh_kngk", DbType:="Money")> _
    Public Property Kmk32_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk32_ksh_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk32_ksh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk32_ksh_kngk = value
                Me.SendPropertyChanged("Kmk32_ksh_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmk32_kmt_kngk", Storage:="_Kmk32_kmt_kngk", DbType:="Money")> _
    Public Property Kmk32_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk32_kmt_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk32_kmt_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk32_kmt_kngk = value
                Me.SendPropertyChanged("Kmk32_kmt_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The code of slot 33. Padding and case rules are the same as for every NChar(3) code.
    ''' </summary>
    <Column(Name:="kmk33_cd", Storage:="_Kmk33_cd", DbType:="NChar(3)")> _
    Public Property Kmk33_cd() As String
        Get
            Return Me._Kmk33_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk33_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk33_cd = value
                Me.SendPropertyChanged("Kmk33_cd")
            End If
        End Set
    End Property

    <Column(Name:="hjkmk33_cd", Storage:="_Hjkmk33_cd", DbType:="NChar(3)")> _
    Public Property Hjkmk33_cd() As String
        Get
            Return Me._Hjkmk33_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Hjkmk33_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk33_cd = value
                Me.SendPropertyChanged("Hjkmk33_cd")
            End If
        End Set
    End Property

    <Column(Name:="kmk33_lvl_mei", Storage:="_Kmk33_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk33_lvl_mei() As String
        Get
            Return Me._Kmk33_lvl_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk33_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk33_lvl_mei = value
                Me.SendPropertyChanged("Kmk33_lvl_mei")
            End If
        End Set
    End Property

    <Column(Name:="kmk33_ksh_kngk", Storage:="_Kmk33_ksh_kngk", DbType:="Money")> _
    Public Property Kmk33_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk33_ksh_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk33_ksh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk33_ksh_kngk = value
                Me.SendPropertyChanged("Kmk33_ksh_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmk33_kmt_kngk", Storage:="_Kmk33_kmt_kngk", DbType:="Money")> _
    Public Property Kmk33_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk33_kmt_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk33_kmt_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk33_kmt_kngk = value
                Me.SendPropertyChanged("Kmk33_kmt_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The code of slot 34. Each slot property raises events under its own name only.
    ''' </summary>
    <Column(Name:="kmk34_cd", Storage:="_Kmk34_cd", DbType:="NChar(3)")> _
    Public Property Kmk34_cd() As String
        Get
            Return Me._Kmk34_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk34_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk34_cd = value
                Me.SendPropertyChanged("Kmk34_cd")
            End If
        End Set
    End Property

    <Column(Name:="hjkmk34_cd", Storage:="_Hjkmk34_cd", DbType:="NChar(3)")> _
    Public Property Hjkmk34_cd() As String
        Get
            Return Me._Hjkmk34_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Hjkmk34_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk34_cd = value
                Me.SendPropertyChanged("Hjkmk34_cd")
            End If
        End Set
    End Property

    <Column(Name:="kmk34_lvl_mei", Storage:="_Kmk34_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk34_lvl_mei() As String
        Get
            Return Me._Kmk34_lvl_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk34_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk34_lvl_mei = value
                Me.SendPropertyChanged("Kmk34_lvl_mei")
            End If
        End Set
    End Property

    <Column(Name:="kmk34_ksh_kngk", Storage:="_Kmk34_ksh_kngk", DbType:="Money")> _
    Public Property Kmk34_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk34_ksh_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk34_ksh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk34_ksh_kngk = value
                Me.SendPropertyChanged("Kmk34_ksh_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmk34_kmt_kngk", Storage:="_Kmk34_kmt_kngk", DbType:="Money")> _
    Public Property Kmk34_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk34_kmt_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk34_kmt_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk34_kmt_kngk = value
                Me.SendPropertyChanged("Kmk34_kmt_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The code of slot 35.
    ''' </summary>
    <Column(Name:="kmk35_cd", Storage:="_Kmk35_cd", DbType:="NChar(3)")> _
    Public Property Kmk35_cd() As String
        Get
            Return Me._Kmk35_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk35_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk35_cd = value
                Me.SendPropertyChanged("Kmk35_cd")
            End If
        End Set
    End Property

    <Column(Name:="hjkmk35_cd", Storage:="_Hjkmk35_cd", DbType:="NChar(3)")> _
    Public Property Hjkmk35_cd() As String
        Get
            Return Me._Hjkmk35_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Hjkmk35_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk35_cd = value
                Me.SendPropertyChanged("Hjkmk35_cd")
            End If
        End Set
    End Property

    <Column(Name:="kmk35_lvl_mei", Storage:="_Kmk35_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk35_lvl_mei() As String
        Get
            Return Me._Kmk35_lvl_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk35_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk35_lvl_mei = value
                Me.SendPropertyChanged("Kmk35_lvl_mei")
            End If
        End Set
    End Property

    <Column(Name:="kmk35_ksh_kngk", Storage:="_Kmk35_ksh_kngk", DbType:="Money")> _
    Public Property Kmk35_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk35_ksh_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk35_ksh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk35_ksh_kngk = value
                Me.SendPropertyChanged("Kmk35_ksh_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmk35_kmt_kngk", Storage:="_Kmk35_kmt_kngk", DbType:="Money")> _
    Public Property Kmk35_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk35_kmt_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk35_kmt_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk35_kmt_kngk = value
                Me.SendPropertyChanged("Kmk35_kmt_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The code of slot 36 uses the Kmk365 spelling in property name, Storage and Name. The other
    ''' members of slot 36, such as Hjkmk36_cd below, use 36.
    ''' </summary>
    <Column(Name:="kmk365_cd", Storage:="_Kmk365_cd", DbType:="NChar(3)")> _
    Public Property Kmk365_cd() As String
        Get
            Return Me._Kmk365_cd
        End Get
        Set(value As String)
            ' The change notification for this code carries the name Kmk365_cd, so bindings must
            ' use that spelling.
            If (String.Equals(Me._Kmk365_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk365_cd = value
                Me.SendPropertyChanged("Kmk365_cd")
            End If
        End Set
    End Property

    <Column(Name:="hjkmk36_cd", Storage:="_Hjkmk36_cd", DbType:="NChar(3)")> _
    Public Property Hjkmk36_cd() As String
        Get
            Return Me._Hjkmk36_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Hjkmk36_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk36_cd = value
                Me.SendPropertyChanged("Hjkmk36_cd")
            End If
        End Set
    End Property

    <Column(Name:="kmk36_lvl_mei", Storage:="_Kmk36_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk36_lvl_mei() As String
        Get
            Return Me._Kmk36_lvl_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk36_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk36_lvl_mei = value
                Me.SendPropertyChanged("Kmk36_lvl_mei")
            End If
        End Set
    End Property

    <Column(Name:="kmk36_ksh_kngk", Storage:="_Kmk36_ksh_kngk", DbType:="Money")> _
    Public Property Kmk36_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk36_ksh_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk36_ksh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk36_ksh_kngk = value
                Me.SendPropertyChanged("Kmk36_ksh_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmk36_kmt_kngk", Storage:="_Kmk36_kmt_kngk", DbType:="Money")> _
    Public Property Kmk36_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk36_kmt_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk36_kmt_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk36_kmt_kngk = value
                Me.SendPropertyChanged("Kmk36_kmt_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The code of slot 37, the last slot. The properties that follow are standalone amounts and
    ''' the two audit columns.
    ''' </summary>
    <Column(Name:="kmk37_cd", Storage:="_Kmk37_cd", DbType:="NChar(3)")> _
    Public Property Kmk37_cd() As String
        Get
            Return Me._Kmk37_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk37_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk37_cd = value
                Me.SendPropertyChanged("Kmk37_cd")
            End If
        End Set
    End Property

    <Column(Name:="hjkmk37_cd", Storage:="_Hjkmk37_cd", DbType:="NChar(3)")> _
    Public Property Hjkmk37_cd() As String
        Get
            Return Me._Hjkmk37_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Hjkmk37_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk37_cd = value
                Me.SendPropertyChanged("Hjkmk37_cd")
            End If
        End Set
    End Property

    <Column(Name:="kmk37_lvl_mei", Storage:="_Kmk37_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Kmk37_lvl_mei() As String
        Get
            Return Me._Kmk37_lvl_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._Kmk37_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk37_lvl_mei = value
                Me.SendPropertyChanged("Kmk37_lvl_mei")
            End If
        End Set
    End Property

    <Column(Name:="kmk37_ksh_kngk", Storage:="_Kmk37_ksh_kngk", DbType:="Money")> _
    Public Property Kmk37_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk37_ksh_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk37_ksh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk37_ksh_kngk = value
                Me.SendPropertyChanged("Kmk37_ksh_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmk37_kmt_kngk", Storage:="_Kmk37_kmt_kngk", DbType:="Money")> _
    Public Property Kmk37_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmk37_kmt_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmk37_kmt_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk37_kmt_kngk = value
                Me.SendPropertyChanged("Kmk37_kmt_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A standalone amount after the third slot run, set like the others, with no partner.
    ''' </summary>
    <Column(Name:="jgynusi_kri_kngk", Storage:="_Jgynusi_kri_kngk", DbType:="Money")> _
    Public Property Jgynusi_kri_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgynusi_kri_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Jgynusi_kri_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jgynusi_kri_kngk = value
                Me.SendPropertyChanged("Jgynusi_kri_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The mtir pair, mapped and set independently like the pairs above.
    ''' </summary>
    <Column(Name:="ksh_mtir_kngk", Storage:="_Ksh_mtir_kngk", DbType:="Money")> _
    Public Property Ksh_mtir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_mtir_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Ksh_mtir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_mtir_kngk = value
                Me.SendPropertyChanged("Ksh_mtir_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmt_mtir_kngk", Storage:="_Kmt_mtir_kngk", DbType:="Money")> _
    Public Property Kmt_mtir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_mtir_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmt_mtir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_mtir_kngk = value
                Me.SendPropertyChanged("Kmt_mtir_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The ssngk pair. Each half stores what it is given, NULL included.
    ''' </summary>
    <Column(Name:="ksh_ssngk_kngk", Storage:="_Ksh_ssngk_kngk", DbType:="Money")> _
    Public Property Ksh_ssngk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_ssngk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Ksh_ssngk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_ssngk_kngk = value
                Me.SendPropertyChanged("Ksh_ssngk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmt_ssngk_kngk", Storage:="_Kmt_ssngk_kngk", DbType:="Money")> _
    Public Property Kmt_ssngk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_ssngk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmt_ssngk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_ssngk_kngk = value
                Me.SendPropertyChanged("Kmt_ssngk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The fsishn_gk pair. The names share parts with other columns, but each property maps only to
    ''' the column named in its own attribute.
    ''' </summary>
    <Column(Name:="ksh_fsishn_gk_kngk", Storage:="_Ksh_fsishn_gk_kngk", DbType:="Money")> _
    Public Property Ksh_fsishn_gk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksh_fsishn_gk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Ksh_fsishn_gk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_fsishn_gk_kngk = value
                Me.SendPropertyChanged("Ksh_fsishn_gk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kmt_fsishn_gk_kngk", Storage:="_Kmt_fsishn_gk_kngk", DbType:="Money")> _
    Public Property Kmt_fsishn_gk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kmt_fsishn_gk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Kmt_fsishn_gk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_fsishn_gk_kngk = value
                Me.SendPropertyChanged("Kmt_fsishn_gk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' One of two standalone hnnn_ amounts. Neither is derived from the other.
    ''' </summary>
    <Column(Name:="hnnn_krir_gnd_kngk", Storage:="_Hnnn_krir_gnd_kngk", DbType:="Money")> _
    Public Property Hnnn_krir_gnd_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Hnnn_krir_gnd_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Hnnn_krir_gnd_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Hnnn_krir_gnd_kngk = value
                Me.SendPropertyChanged("Hnnn_krir_gnd_kngk")
            End If
        End Set
    End Property

    <Column(Name:="hnnn_ksdr_krir_kngk", Storage:="_Hnnn_ksdr_krir_kngk", DbType:="Money")> _
    Public Property Hnnn_ksdr_krir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Hnnn_ksdr_krir_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Hnnn_ksdr_krir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Hnnn_ksdr_krir_kngk = value
                Me.SendPropertyChanged("Hnnn_ksdr_krir_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A standalone amount. Nothing means NULL here, as it does for every amount.
    ''' </summary>
    <Column(Name:="izrk_skni_kngk", Storage:="_Izrk_skni_kngk", DbType:="Money")> _
    Public Property Izrk_skni_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Izrk_skni_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            ' Example: 0 replacing Nothing is a change and is written as 0. Setting Nothing again
            ' afterward is another change and writes NULL.
            If (Me._Izrk_skni_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Izrk_skni_kngk = value
                Me.SendPropertyChanged("Izrk_skni_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The digits in this property's name are part of the mapped column name aoirsnk65_kngk and
    ''' must be kept exactly as spelled.
    ''' </summary>
    <Column(Name:="aoirsnk65_kngk", Storage:="_Aoirsnk65_kngk", DbType:="Money")> _
    Public Property Aoirsnk65_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Aoirsnk65_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            ' Compared by value like every amount, so 65 and 65.00 are the same and assigning one
            ' over the other does nothing.
            If (Me._Aoirsnk65_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Aoirsnk65_kngk = value
                Me.SendPropertyChanged("Aoirsnk65_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Another aoirsnk amount, independent of the other four.
    ''' </summary>
    <Column(Name:="aoirsnk10_kngk", Storage:="_Aoirsnk10_kngk", DbType:="Money")> _
    Public Property Aoirsnk10_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Aoirsnk10_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Aoirsnk10_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Aoirsnk10_kngk = value
                Me.SendPropertyChanged("Aoirsnk10_kngk")
            End If
        End Set
    End Property

    <Column(Name:="aoirsnk_other_kngk", Storage:="_Aoirsnk_other_kngk", DbType:="Money")> _
    Public Property Aoirsnk_other_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Aoirsnk_other_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Aoirsnk_other_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Aoirsnk_other_kngk = value
                Me.SendPropertyChanged("Aoirsnk_other_kngk")
            End If
        End Set
    End Property

    <Column(Name:="aoirsnk_jgy_kngk", Storage:="_Aoirsnk_jgy_kngk", DbType:="Money")> _
    Public Property Aoirsnk_jgy_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Aoirsnk_jgy_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Aoirsnk_jgy_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Aoirsnk_jgy_kngk = value
                Me.SendPropertyChanged("Aoirsnk_jgy_kngk")
            End If
        End Set
    End Property

    <Column(Name:="aoirsnk_sytk_kngk", Storage:="_Aoirsnk_sytk_kngk", DbType:="Money")> _
    Public Property Aoirsnk_sytk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Aoirsnk_sytk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            ' The last amount setter. It follows the same check, notify, store, notify order as
            ' all the others.
            If (Me._Aoirsnk_sytk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Aoirsnk_sytk_kngk = value
                Me.SendPropertyChanged("Aoirsnk_sytk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Every column without its own UpdateCheck setting defaults to UpdateCheck.Always, because
    ''' this entity has no version column. An update therefore matches on the original value of
    ''' every other column, and zero matched rows raise a ChangeConflictException. This date is left
    ''' out of that match, so a different value in the database cannot cause a conflict. SQL
    ''' datetime stores time only to about 1/300 of a second, so a DateTime read back can differ
    ''' from the one assigned.
    ''' </summary>
    <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property Sishksn_date() As Nullable(Of DateTime)
        Get
            ' Example of datetime precision: a time ending in .999 seconds comes back from the
            ' column as the next whole second. Comparing a reloaded value with the one assigned
            ' can therefore fail.
            Return Me._Sishksn_date
        End Get
        Set(value As Nullable(Of DateTime))
            ' Nullable(Of DateTime).Equals compares ticks. Assigning a value that differs only
            ' below the column's precision still counts as a change and is written again.
            If (Me._Sishksn_date.Equals(value) = False) Then
                ' UpdateCheck.Never only keeps this column out of the conflict match. A changed
                ' value is still marked and written in the update.
                Me.SendPropertyChanging()
                ' Stored with full tick precision until the row is reloaded. Only then does the
                ' column's coarser precision show.
                Me._Sishksn_date = value
                ' The date is not set automatically anywhere in this class. Callers must assign
                ' it, and only the assignment raises this event.
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike the date above, this audit column keeps the default update check. A different value
    ''' in the database makes an update of this entity conflict. NVarChar(40) is not enforced until
    ''' submit.
    ''' </summary>
    <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")> _
    Public Property Sishksnusr_mei() As String
        Get
            ' Returns the name as stored. An NVarChar value is not padded on read.
            Return Me._Sishksnusr_mei
        End Get
        Set(value As String)
            ' Example: a stored "abc" against an assigned "ABC" differs under the ordinal
            ' comparison, so the change is raised and written.
            If (String.Equals(Me._Sishksnusr_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' LINQ to SQL subscribes to this event when it starts tracking the entity. An instance that is
    ''' not attached to a DataContext and not bound to a UI has no subscribers.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    ''' <summary>
    ''' Raised once per effective change, after the field holds the new value, carrying that
    ''' property's name.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Every setter calls this before it assigns its field. An override that does not raise
    ''' PropertyChanging stops LINQ to SQL from seeing the entity as modified, and edits are then
    ''' silently not saved.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' The event's backing field stays Nothing until a handler is added, so on an untracked
        ' entity the raise is skipped.
        If (Not PropertyChangingEvent Is Nothing) Then
            ' Always passes the shared empty-name args, whichever property is changing.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Called only after a setter has found the value different and stored it. An override must
    ''' raise PropertyChanged with the same name, or bound views keep showing stale values.
    ''' Persistence does not depend on this event, only on PropertyChanging.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        ' PropertyChangedEvent is the hidden backing field that VB creates for the PropertyChanged
        ' event. With no subscriber it is Nothing, so no args object is built and the name goes
        ' unused.
        If PropertyChangedEvent IsNot Nothing Then
            ' A new args object is allocated per raise because, unlike PropertyChanging, it
            ' carries the property name. If a handler throws here, the new value has already been
            ' stored and the change has already been recorded.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
End Namespace
