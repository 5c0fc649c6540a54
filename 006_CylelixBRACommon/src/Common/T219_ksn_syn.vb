Imports System.Data.Linq.Mapping

Namespace Common
''' <summary>
''' The attribute gives no name, so the mapped table name is the class name T219_ksn_syn. The class
''' computes, validates and rounds nothing. Every amount, including any total, is stored exactly as
''' assigned. Implementing INotifyPropertyChanging lets the DataContext copy a record's values only
''' when it is about to change, instead of keeping a copy of every loaded record.
''' </summary>
<Table()>
Public Class T219_ksn_syn
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

#Region "プライベート変数宣言"

    ''' <summary>
    ''' Each field is the Storage target named in its Column attribute. LINQ to SQL writes these
    ''' fields directly when it loads a row, bypassing the setters, so loading raises no events and
    ''' marks nothing changed. The Storage strings are matched to field names at run time. Renaming
    ''' a field without changing its Storage string breaks the mapping. Before any value is set,
    ''' amounts, codes, labels and the date are Nothing, and the year is 0.
    ''' </summary>
    Private _Kaik_nend As Integer, _Jgynusi_mei As String, _Ksnsetei_aoir_shnkok_koj_kngk As Nullable(Of Decimal),
            _Sth_sgk_koj_kngk As Nullable(Of Decimal), _Jgy_urag_kngk As Nullable(Of Decimal),
            _Jgy_kish_tnor_zndk_kngk As Nullable(Of Decimal), _Jgy_shir_kngk As Nullable(Of Decimal),
            _Jgy_kimz_tnor_zndk_kngk As Nullable(Of Decimal), _Jgy_soz_kok_kngk As Nullable(Of Decimal),
            _Jgy_nzkr_unch_kngk As Nullable(Of Decimal), _Jgy_suid_knets_kngk As Nullable(Of Decimal),
            _Jgy_ryoh_kots_kngk As Nullable(Of Decimal), _Jgy_tsshn_kngk As Nullable(Of Decimal),
            _Jgy_kok_send_kngk As Nullable(Of Decimal), _Jgy_setti_kosi_kngk As Nullable(Of Decimal),
            _Jgy_sonpo_kngk As Nullable(Of Decimal), _Jgy_shzn_kngk As Nullable(Of Decimal),
            _Jgy_shmo_kngk As Nullable(Of Decimal), _Jgy_gnk_shkyk_kngk As Nullable(Of Decimal),
            _Jgy_fkr_kose_kngk As Nullable(Of Decimal), _Jgy_kyr_chng_kngk As Nullable(Of Decimal),
            _Jgy_gich_koch_kngk As Nullable(Of Decimal), _Jgy_rish_wrbk_kngk As Nullable(Of Decimal),
            _Jgy_jidi_ychn_kngk As Nullable(Of Decimal), _Jgy_ksdr_kngk As Nullable(Of Decimal),
            _Jgy_keh1_kngk As Nullable(Of Decimal), _Jgy_keh2_kngk As Nullable(Of Decimal),
            _Jgy_keh3_kngk As Nullable(Of Decimal), _Jgy_keh4_kngk As Nullable(Of Decimal),
            _Jgy_keh5_kngk As Nullable(Of Decimal), _Jgy_keh6_kngk As Nullable(Of Decimal),
            _Jgy_zapi_kngk As Nullable(Of Decimal), _Jgy_kmk1_cd As String, _Jgy_hjkmk1_cd As String,
            _Jgy_kmk1_lvl_mei As String, _Jgy_kmk2_cd As String, _Jgy_hjkmk2_cd As String, _Jgy_kmk2_lvl_mei As String,
            _Jgy_kmk3_cd As String, _Jgy_hjkmk3_cd As String, _Jgy_kmk3_lvl_mei As String, _Jgy_kmk4_cd As String,
            _Jgy_hjkmk4_cd As String, _Jgy_kmk4_lvl_mei As String, _Jgy_kmk5_cd As String, _Jgy_hjkmk5_cd As String,
            _Jgy_kmk5_lvl_mei As String, _Jgy_kmk6_cd As String, _Jgy_hjkmk6_cd As String, _Jgy_kmk6_lvl_mei As String,
            _Jgy_krmd_kei_kngk As Nullable(Of Decimal), _Jgy_krir_kei_kngk As Nullable(Of Decimal),
            _Jgy_uraggnk_sshhk_gnk_kngk As Nullable(Of Decimal), _Jgy_keh_kei_kngk As Nullable(Of Decimal),
            _Jgy_urag_keh_sshhk_kngk As Nullable(Of Decimal), _Fdsn_chinti_kngk As Nullable(Of Decimal),
            _Fdsn_rkn_skkn_kosn_kngk As Nullable(Of Decimal), _Fdsn_shny1_kngk As Nullable(Of Decimal),
            _Fdsn_soz_kok_kngk As Nullable(Of Decimal), _Fdsn_sonpo_kngk As Nullable(Of Decimal),
            _Fdsn_shzn_kngk As Nullable(Of Decimal), _Fdsn_gnk_shkyk_kngk As Nullable(Of Decimal),
            _Fdsn_rsh_krir_kngk As Nullable(Of Decimal), _Fdsn_jidi_ychn_kngk As Nullable(Of Decimal),
            _Fdsn_kyr_chng_kngk As Nullable(Of Decimal), _Fdsn_keh1_kngk As Nullable(Of Decimal),
            _Fdsn_keh2_kngk As Nullable(Of Decimal), _Fdsn_keh3_kngk As Nullable(Of Decimal),
            _Fdsn_keh4_kngk As Nullable(Of Decimal), _Fdsn_keh5_kngk As Nullable(Of Decimal),
            _Fdsn_keh_oth_kngk As Nullable(Of Decimal), _Fdsn_kmk_shny1_cd As String, _Fdsn_hjkmk_shny1_cd As String,
            _Fdsn_kmk_shny1_lvl_mei As String, _Fdsn_kmk1_cd As String, _Fdsn_hjkmk1_cd As String,
            _Fdsn_kmk1_lvl_mei As String, _Fdsn_kmk2_cd As String, _Fdsn_hjkmk2_cd As String,
            _Fdsn_kmk2_lvl_mei As String, _Fdsn_kmk3_cd As String, _Fdsn_hjkmk3_cd As String,
            _Fdsn_kmk3_lvl_mei As String, _Fdsn_kmk4_cd As String, _Fdsn_hjkmk4_cd As String,
            _Fdsn_kmk4_lvl_mei As String, _Fdsn_kmk5_cd As String, _Fdsn_hjkmk5_cd As String,
            _Fdsn_kmk5_lvl_mei As String, _Fdsn_shny_kngk_sum As Nullable(Of Decimal),
            _Fdsn_keh_kngk_sum As Nullable(Of Decimal), _Fdsn_sabk_kngk As Nullable(Of Decimal),
            _Fdsn_snjsh_kyy_kngk As Nullable(Of Decimal), _Fdsn_tchshtk_fsirish_kngk As Nullable(Of Decimal),
            _Ngy_hnbi_kngk As Nullable(Of Decimal), _Ngy_kjshh_jgyshh_kngk As Nullable(Of Decimal),
            _Ngy_zts_shny_kngk As Nullable(Of Decimal), _Ngy_ksh_nskmts_tnorsh_kngk As Nullable(Of Decimal),
            _Ngy_kmt_nskmts_tnorsh_kngk As Nullable(Of Decimal), _Ngy_soz_kok_kngk As Nullable(Of Decimal),
            _Ngy_tannae_kngk As Nullable(Of Decimal), _Ngy_mtchk_kngk As Nullable(Of Decimal),
            _Ngy_hiry_kngk As Nullable(Of Decimal), _Ngy_shry_kngk As Nullable(Of Decimal),
            _Ngy_nog_kngk As Nullable(Of Decimal), _Ngy_noyk_eise_kngk As Nullable(Of Decimal),
            _Ngy_shziry_kngk As Nullable(Of Decimal), _Ngy_shzn_kngk As Nullable(Of Decimal),
            _Ngy_doryk_knets_kngk As Nullable(Of Decimal), _Ngy_sgyy_iry_kngk As Nullable(Of Decimal),
            _Ngy_ngy_kysai_kngk As Nullable(Of Decimal), _Ngy_gnk_shkyk_kngk As Nullable(Of Decimal),
            _Ngy_nzkr_unch_kngk As Nullable(Of Decimal), _Ngy_ytinn_kngk As Nullable(Of Decimal),
            _Ngy_rish_wrbk_kngk As Nullable(Of Decimal), _Ngy_jidi_ychn_kngk As Nullable(Of Decimal),
            _Ngy_tch_kiry_kngk As Nullable(Of Decimal), _Ngy_keh1_kngk As Nullable(Of Decimal),
            _Ngy_keh2_kngk As Nullable(Of Decimal), _Ngy_keh3_kngk As Nullable(Of Decimal),
            _Ngy_keh4_kngk As Nullable(Of Decimal), _Ngy_zapi_kngk As Nullable(Of Decimal),
            _Ngy_ksh_nskigi_tnorsh_kngk As Nullable(Of Decimal), _Ngy_kmt_nskigi_tnorsh_kngk As Nullable(Of Decimal),
            _Ngy_kju_gyba_iksi_kngk As Nullable(Of Decimal), _Ngy_kmk1_cd As String, _Ngy_hjkmk1_cd As String,
            _Ngy_kmk1_lvl_mei As String, _Ngy_kmk2_cd As String, _Ngy_hjkmk2_cd As String, _Ngy_kmk2_lvl_mei As String,
            _Ngy_kmk3_cd As String, _Ngy_hjkmk3_cd As String, _Ngy_kmk3_lvl_mei As String, _Ngy_kmk4_cd As String,
            _Ngy_hjkmk4_cd As String, _Ngy_kmk4_lvl_mei As String, _Ngy_sk_shny_kngk As Nullable(Of Decimal),
            _Ngy_gk_shny_kngk As Nullable(Of Decimal), _Ngy_sk_keh_kngk As Nullable(Of Decimal),
            _Ngy_gk_krmdg_kngk As Nullable(Of Decimal), _Ngy_gk_krire_kngk As Nullable(Of Decimal),
            _Ngy_gk_keh_kngk As Nullable(Of Decimal), _Ngy_nikgy_tkri_tkyo_kngk As Nullable(Of Decimal),
            _Sishksn_date As Nullable(Of DateTime), _Sishksnusr_mei As String

#End Region

#Region "イベント"
    ''' <summary>
    ''' The DataContext subscribes here for each entity it tracks. A detached instance usually has
    ''' no handler, so its changes reach no tracker until it is attached.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler _
    Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging


    ''' <summary>
    ''' For every real change, PropertyChanging fires once and then this event fires once with the
    ''' property name. Windows Forms data binding listens here to refresh controls.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler _
      Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
#End Region

    ''' <summary>
    ''' One shared instance with an empty property name serves every changing notice on every
    ''' record. The args carry no per-call data, so a handler cannot tell which property is about to
    ''' change. A listener that needs the name must use PropertyChanged.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Every setter goes through here. An override that neither calls the base method nor raises
    ''' the event leaves the DataContext without its snapshot, and later assignments are then not
    ''' saved.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the backing delegate Visual Basic creates for the event. It is
        ' Nothing while no handler is attached, and then nothing is raised.
        If (Me.PropertyChangingEvent IsNot Nothing) Then RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    ''' <summary>
    ''' Each setter calls this last, passing its own name as a literal. Unlike the changing notice,
    ''' each call builds new args that carry that name, so one handler can serve every property by
    ''' switching on PropertyName. An override that skips the base call leaves bound listeners
    ''' showing stale values. The DataContext relies on the changing notice, so in that case it
    ''' still saves the change.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' A new args object is created only when a handler is attached. Otherwise a setter
        ' allocates nothing.
        If (Me.PropertyChangedEvent IsNot Nothing) Then RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub

#Region "コンストラクタ"

    ''' <summary>
    ''' LINQ to SQL creates instances through this parameterless constructor when it materializes
    ''' rows, then fills the fields directly. It sets nothing, so a new record has no amounts, year
    ''' 0 and no name until they are assigned.
    ''' </summary>
    Public Sub New()

    End Sub

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' Kaik_nend and Jgynusi_mei together form the primary key, and the DataContext identifies the
    ''' row by this pair. Two instances with the same pair stand for the same row. Changing either
    ''' part on an entity the DataContext already tracks is refused when changes are submitted. To
    ''' move the figures to another year or name, insert a new row and delete the old one. The key
    ''' is not database-generated, so it is written as held. An instance whose year was never set is
    ''' inserted with year 0.
    ''' </summary>
    <Column([Name]:="kaik_nend", Storage:="_Kaik_nend", DbType:="Int NOT NULL", IsPrimaryKey:=True)> Public Property Kaik_nend() As Integer
        Get
            ' The getter returns the field unchecked. A record whose year was never assigned
            ' reports 0 instead of failing, so code that reads the year cannot tell an unset year
            ' from one set to 0 on purpose. Any Integer is accepted, including negative values.
            Return Me._Kaik_nend
        End Get
        Set(ByVal value As Integer)
            ' Assigning the value already held raises nothing, so the record is not marked
            ' changed. On a new instance the field is 0, so setting year 0 raises no event at all.
            If (Me._Kaik_nend <> value) Then
                ' The changing notice must go out before the field is written. The DataContext
                ' listens for it to copy the entity's current values as the original snapshot. If
                ' the field were assigned first, the snapshot would already hold the new value,
                ' the column would look unchanged and the change would not be saved. Only the
                ' first notice on a tracked entity takes the snapshot. For example, a row loaded
                ' with 500 in one amount and then set to 600 and then 700 is saved as 700 and
                ' checked against 500.
                Me.SendPropertyChanging()
                ' If a PropertyChanging handler throws, this assignment never runs. The field
                ' keeps its old year and no changed notice follows. Once this line has run, the
                ' new year stays even if a PropertyChanged handler then throws, and that exception
                ' reaches the code that set the property.
                Me._Kaik_nend = value
                ' Raised after the assignment so that a listener reading the property, such as a
                ' Windows Forms binding, sees the new value. The string must match the property
                ' name exactly. A mismatched name leaves bound controls showing the old value.
                Me.SendPropertyChanged("Kaik_nend")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Second part of the key. It is NOT NULL and holds at most 24 characters, but it starts as
    ''' Nothing and nothing here checks either rule. It must be set before the record is inserted,
    ''' or the insert fails.
    ''' </summary>
    <Column([Name]:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
Public Property Jgynusi_mei() As String
        Get
            ' Returns the held reference as it is. A new instance returns Nothing here, so callers
            ' that trim or compare the name must handle Nothing before calling string methods on
            ' the result.
            Return Me._Jgynusi_mei
        End Get
        Set(ByVal value As String)
            ' String.Equals here is ordinal and case-sensitive, and Nothing differs from an empty
            ' string. "abc" to "ABC" and Nothing to "" both raise the events. On a tracked entity,
            ' either kind of change to this key is refused when changes are submitted.
            If Not String.Equals(Me._Jgynusi_mei, value) Then
                ' Nothing here refuses the assignment. The setter accepts any string, including
                ' Nothing, an empty string or one longer than 24 characters, and readers see the
                ' new value at once.
                Me.SendPropertyChanging()
                ' Only the reference is stored. Strings are immutable, so the caller cannot alter
                ' the key later through the string it passed in.
                Me._Jgynusi_mei = value
                ' A handler that reads both key parts at this point sees the new name paired with
                ' the current year, because the two parts are set by separate assignments with
                ' separate notices.
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money columns keep four decimal places and a range of about plus or minus 922 trillion. A
    ''' Decimal outside that range fails with an overflow error when changes are submitted. Extra
    ''' decimal places are rounded by the database: 1000.12346 is stored as 1000.1235, while this
    ''' instance keeps 1000.12346 until the row is reloaded.
    ''' </summary>
    <Column([Name]:="ksnsetei_aoir_shnkok_koj_kngk", Storage:="_Ksnsetei_aoir_shnkok_koj_kngk", DbType:="Money")> _
Public Property Ksnsetei_aoir_shnkok_koj_kngk() As Nullable(Of Decimal)
        Get
            ' Returns a copy of the nullable value. Reading .Value on the result when it holds
            ' Nothing throws InvalidOperationException. GetValueOrDefault() returns 0 instead,
            ' which hides the difference between NULL and zero.
            Return Me._Ksnsetei_aoir_shnkok_koj_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Nullable(Of Decimal).Equals treats Nothing as equal to Nothing and as different from
            ' 0. It compares decimals by value, ignoring scale. Changing 1.5 to 1.50 therefore
            ' raises nothing and writes nothing. Changing 0 to Nothing is a change and writes
            ' NULL.
            If Not Me._Ksnsetei_aoir_shnkok_koj_kngk.Equals(value) Then
                ' The snapshot taken on this notice holds the loaded value of every column. For
                ' example, if an amount was loaded as 200 and is now set to 260, the later UPDATE
                ' sends 260 in its SET list and compares the column with 200 in its WHERE clause.
                Me.SendPropertyChanging()
                ' The sign is not limited, so -1500.25 is stored and written as -1500.25.
                Me._Ksnsetei_aoir_shnkok_koj_kngk = value
                ' A PropertyChanged handler that sets this property to the value it just received
                ' stops at the equality check, so nothing loops. A handler that assigns a
                ' different value raises a nested changing and changed pair before this call
                ' returns.
                Me.SendPropertyChanged("Ksnsetei_aoir_shnkok_koj_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' No NOT NULL appears in the DbType, so Nothing writes NULL, and a row with NULL here loads as
    ''' Nothing.
    ''' </summary>
    <Column([Name]:="sth_sgk_koj_kngk", Storage:="_Sth_sgk_koj_kngk", DbType:="Money")> _
Public Property Sth_sgk_koj_kngk() As Nullable(Of Decimal)
        Get
            ' Visual Basic lifts arithmetic over nullable values. While this property holds
            ' Nothing, Sth_sgk_koj_kngk + 100 yields Nothing, not 100.
            Return Me._Sth_sgk_koj_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Nothing equals Nothing here. Clearing an amount that is already Nothing, even on a
            ' record just loaded with NULL, raises no events and leaves the record unmarked.
            If Not Me._Sth_sgk_koj_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Sth_sgk_koj_kngk = value
                Me.SendPropertyChanged("Sth_sgk_koj_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing in this class links the Jgy amounts to one another or to the Jgy totals further
    ''' down. Each property is written only by its own setter.
    ''' </summary>
    <Column([Name]:="jgy_urag_kngk", Storage:="_Jgy_urag_kngk", DbType:="Money")> _
    Public Property Jgy_urag_kngk() As Nullable(Of Decimal)
        Get
            ' In a Visual Basic If statement, Jgy_urag_kngk > 0 yields Nothing when the amount is
            ' Nothing, and If treats that as False. A NULL amount therefore takes the Else branch,
            ' just as zero or a negative amount does.
            Return Me._Jgy_urag_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' The comparison is made against the current field, not against the loaded value.
            ' Setting 500 to 600 and back to 500 raises two pairs of events, yet at submit the
            ' column again equals its original value, so no new value is written for it.
            If Not Me._Jgy_urag_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_urag_kngk = value
                Me.SendPropertyChanged("Jgy_urag_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' An INSERT lists every mapped column. An amount that is still Nothing on a new record is
    ''' therefore written as NULL, not left to any database default.
    ''' </summary>
    <Column([Name]:="jgy_kish_tnor_zndk_kngk", Storage:="_Jgy_kish_tnor_zndk_kngk", DbType:="Money")> _
    Public Property Jgy_kish_tnor_zndk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_kish_tnor_zndk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_kish_tnor_zndk_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_kish_tnor_zndk_kngk = value
                Me.SendPropertyChanged("Jgy_kish_tnor_zndk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' An UPDATE sets only the columns whose current value differs from the loaded one. If only
    ''' this amount changed, it alone appears in the SET list, while the WHERE clause still compares
    ''' every checked column.
    ''' </summary>
    <Column([Name]:="jgy_shir_kngk", Storage:="_Jgy_shir_kngk", DbType:="Money")> _
    Public Property Jgy_shir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_shir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_shir_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_shir_kngk = value
                Me.SendPropertyChanged("Jgy_shir_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reloading returns money values with four decimal places. Assigning 12.5 to a reloaded
    ''' 12.5000 is no change, because Decimal equality ignores trailing zeros.
    ''' </summary>
    <Column([Name]:="jgy_kimz_tnor_zndk_kngk", Storage:="_Jgy_kimz_tnor_zndk_kngk", DbType:="Money")> _
    Public Property Jgy_kimz_tnor_zndk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_kimz_tnor_zndk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_kimz_tnor_zndk_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_kimz_tnor_zndk_kngk = value
                Me.SendPropertyChanged("Jgy_kimz_tnor_zndk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Name gives the column as it is spelled in the table and Storage names the field, so the
    ''' property name plays no part in the SQL. The literal passed to SendPropertyChanged follows
    ''' the property's own spelling, not the column's.
    ''' </summary>
    <Column([Name]:="jgy_soz_kok_kngk", Storage:="_Jgy_soz_kok_kngk", DbType:="Money")> _
    Public Property Jgy_soz_kok_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_soz_kok_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_soz_kok_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_soz_kok_kngk = value
                Me.SendPropertyChanged("Jgy_soz_kok_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each DataContext keeps its own instance per key. Setting an amount here changes nothing in
    ''' an instance that another context loaded for the same row.
    ''' </summary>
    <Column([Name]:="jgy_nzkr_unch_kngk", Storage:="_Jgy_nzkr_unch_kngk", DbType:="Money")> _
    Public Property Jgy_nzkr_unch_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_nzkr_unch_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_nzkr_unch_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_nzkr_unch_kngk = value
                Me.SendPropertyChanged("Jgy_nzkr_unch_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal keeps more places than the column does. For example, 12.34567 stays 12.34567 here
    ''' but is stored as 12.3457. A total computed in memory before a save can therefore differ from
    ''' the same total computed after a reload.
    ''' </summary>
    <Column([Name]:="jgy_suid_knets_kngk", Storage:="_Jgy_suid_knets_kngk", DbType:="Money")> _
    Public Property Jgy_suid_knets_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_suid_knets_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_suid_knets_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_suid_knets_kngk = value
                Me.SendPropertyChanged("Jgy_suid_knets_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' An empty Nullable(Of Decimal) boxes to Nothing, so the Equals call treats an empty field and
    ''' a Nothing argument alike. No exception arises for Nothing on either side.
    ''' </summary>
    <Column([Name]:="jgy_ryoh_kots_kngk", Storage:="_Jgy_ryoh_kots_kngk", DbType:="Money")> _
    Public Property Jgy_ryoh_kots_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_ryoh_kots_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_ryoh_kots_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_ryoh_kots_kngk = value
                Me.SendPropertyChanged("Jgy_ryoh_kots_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A listener that wants the old amount must read it during PropertyChanging, when the property
    ''' still holds, say, 800. By PropertyChanged it holds the new 850. The changing args are shared
    ''' and unnamed, so such a listener must read the old values of every property it cares about.
    ''' </summary>
    <Column([Name]:="jgy_tsshn_kngk", Storage:="_Jgy_tsshn_kngk", DbType:="Money")> _
    Public Property Jgy_tsshn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_tsshn_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_tsshn_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_tsshn_kngk = value
                Me.SendPropertyChanged("Jgy_tsshn_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Assigning 0 to an amount loaded as NULL also counts as a change. Code that fills blanks with
    ''' 0 before saving marks each such record modified and sends an UPDATE for it.
    ''' </summary>
    <Column([Name]:="jgy_kok_send_kngk", Storage:="_Jgy_kok_send_kngk", DbType:="Money")> _
    Public Property Jgy_kok_send_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_kok_send_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_kok_send_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_kok_send_kngk = value
                Me.SendPropertyChanged("Jgy_kok_send_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing in this class undoes an assignment. If submitting fails, the field still holds the
    ''' new amount, and the record stays marked as changed in its DataContext.
    ''' </summary>
    <Column([Name]:="jgy_setti_kosi_kngk", Storage:="_Jgy_setti_kosi_kngk", DbType:="Money")> _
    Public Property Jgy_setti_kosi_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_setti_kosi_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_setti_kosi_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_setti_kosi_kngk = value
                Me.SendPropertyChanged("Jgy_setti_kosi_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Assigning the same amount twice raises events only the first time. The second assignment
    ''' finds the values equal and returns without touching the record.
    ''' </summary>
    <Column([Name]:="jgy_sonpo_kngk", Storage:="_Jgy_sonpo_kngk", DbType:="Money")> _
    Public Property Jgy_sonpo_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_sonpo_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_sonpo_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_sonpo_kngk = value
                Me.SendPropertyChanged("Jgy_sonpo_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' GetValueOrDefault treats Nothing as 0. For the amounts 100, Nothing and 50, summing with it
    ''' gives 150, while plain lifted addition of the same three values gives Nothing.
    ''' </summary>
    <Column([Name]:="jgy_shzn_kngk", Storage:="_Jgy_shzn_kngk", DbType:="Money")> _
    Public Property Jgy_shzn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_shzn_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_shzn_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_shzn_kngk = value
                Me.SendPropertyChanged("Jgy_shzn_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' In a LINQ to SQL query, Sum over this property runs in the database, where SUM skips NULLs
    ''' but returns NULL when every row is NULL. Enumerable.Sum over loaded nullable decimals also
    ''' skips Nothing, but returns 0 in that all-Nothing case.
    ''' </summary>
    <Column([Name]:="jgy_shmo_kngk", Storage:="_Jgy_shmo_kngk", DbType:="Money")> _
    Public Property Jgy_shmo_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_shmo_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_shmo_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_shmo_kngk = value
                Me.SendPropertyChanged("Jgy_shmo_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Windows Forms binding writes back through this setter when a bound control is validated.
    ''' Because an equal value returns early, validating a control whose value has not changed
    ''' leaves the record unmarked.
    ''' </summary>
    <Column([Name]:="jgy_gnk_shkyk_kngk", Storage:="_Jgy_gnk_shkyk_kngk", DbType:="Money")> _
    Public Property Jgy_gnk_shkyk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_gnk_shkyk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_gnk_shkyk_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_gnk_shkyk_kngk = value
                Me.SendPropertyChanged("Jgy_gnk_shkyk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable(Of Decimal) is a structure. Copying this value into a local and changing the local
    ''' leaves the field as it was, and only the setter changes the field.
    ''' </summary>
    <Column([Name]:="jgy_fkr_kose_kngk", Storage:="_Jgy_fkr_kose_kngk", DbType:="Money")> _
    Public Property Jgy_fkr_kose_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_fkr_kose_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_fkr_kose_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_fkr_kose_kngk = value
                Me.SendPropertyChanged("Jgy_fkr_kose_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Handlers run on the thread that makes the assignment, before the setter returns. Assigning
    ''' ten amounts in a row on a tracked record raises ten pairs of events, and any slow handler
    ''' slows every one of those assignments.
    ''' </summary>
    <Column([Name]:="jgy_kyr_chng_kngk", Storage:="_Jgy_kyr_chng_kngk", DbType:="Money")> _
    Public Property Jgy_kyr_chng_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_kyr_chng_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_kyr_chng_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_kyr_chng_kngk = value
                Me.SendPropertyChanged("Jgy_kyr_chng_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter checks nothing but equality. A value the database rejects therefore surfaces only
    ''' as an exception from SubmitChanges, well after the assignment that caused it.
    ''' </summary>
    <Column([Name]:="jgy_gich_koch_kngk", Storage:="_Jgy_gich_koch_kngk", DbType:="Money")> _
    Public Property Jgy_gich_koch_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_gich_koch_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_gich_koch_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_gich_koch_kngk = value
                Me.SendPropertyChanged("Jgy_gich_koch_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' When this amount was loaded as NULL, the concurrency check of a later UPDATE tests the
    ''' column for NULL instead of comparing it with a value. Another session's change from NULL to
    ''' 0 still counts as a conflict.
    ''' </summary>
    <Column([Name]:="jgy_rish_wrbk_kngk", Storage:="_Jgy_rish_wrbk_kngk", DbType:="Money")> _
    Public Property Jgy_rish_wrbk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_rish_wrbk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_rish_wrbk_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_rish_wrbk_kngk = value
                Me.SendPropertyChanged("Jgy_rish_wrbk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Field 5, assign 10, and a PropertyChanging handler assigns 20. The nested setter writes 20
    ''' and raises its changed notice, then the outer assignment writes 10, so the amount ends at 10
    ''' after two changed notices.
    ''' </summary>
    <Column([Name]:="jgy_jidi_ychn_kngk", Storage:="_Jgy_jidi_ychn_kngk", DbType:="Money")> _
    Public Property Jgy_jidi_ychn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_jidi_ychn_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_jidi_ychn_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_jidi_ychn_kngk = value
                Me.SendPropertyChanged("Jgy_jidi_ychn_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter keeps exactly what the caller passes. A blank input that the caller maps to
    ''' Nothing is stored as NULL, one mapped to 0 stores 0, and the two are not equal afterwards.
    ''' </summary>
    <Column([Name]:="jgy_ksdr_kngk", Storage:="_Jgy_ksdr_kngk", DbType:="Money")> _
    Public Property Jgy_ksdr_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_ksdr_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_ksdr_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_ksdr_kngk = value
                Me.SendPropertyChanged("Jgy_ksdr_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The numbered amount slots are separate columns, not a list. A seventh slot would need a new
    ''' field, a property with its own Column attribute and Storage string, and a table column.
    ''' </summary>
    <Column([Name]:="jgy_keh1_kngk", Storage:="_Jgy_keh1_kngk", DbType:="Money")> _
    Public Property Jgy_keh1_kngk() As Nullable(Of Decimal)
        Get
            ' A slot that was never filled reads as Nothing, the same as a slot loaded from NULL.
            ' A loop over the six slots cannot tell an unused slot from an emptied one.
            Return Me._Jgy_keh1_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_keh1_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_keh1_kngk = value
                ' Only this slot's name is raised. A listener that shows a total over the slots
                ' must recompute it on each slot's notice, because no notice is raised for any
                ' total.
                Me.SendPropertyChanged("Jgy_keh1_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The class does not order or pack the slots. Filling slot 2 while slot 1 is Nothing is
    ''' allowed, and clearing a slot moves no values between slots.
    ''' </summary>
    <Column([Name]:="jgy_keh2_kngk", Storage:="_Jgy_keh2_kngk", DbType:="Money")> _
    Public Property Jgy_keh2_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_keh2_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_keh2_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_keh2_kngk = value
                Me.SendPropertyChanged("Jgy_keh2_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Code that reaches slots by building the property name from "Jgy_keh", a number and "_kngk"
    ''' must stay within 1 to 6, because reflection finds no Jgy_keh7_kngk property.
    ''' </summary>
    <Column([Name]:="jgy_keh3_kngk", Storage:="_Jgy_keh3_kngk", DbType:="Money")> _
    Public Property Jgy_keh3_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_keh3_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_keh3_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_keh3_kngk = value
                Me.SendPropertyChanged("Jgy_keh3_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing links an amount slot to the code slot with the same number. Jgy_keh4_kngk can hold a
    ''' value while Jgy_kmk4_cd is Nothing, and the reverse.
    ''' </summary>
    <Column([Name]:="jgy_keh4_kngk", Storage:="_Jgy_keh4_kngk", DbType:="Money")> _
    Public Property Jgy_keh4_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_keh4_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_keh4_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_keh4_kngk = value
                Me.SendPropertyChanged("Jgy_keh4_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A new instance reads Nothing in every slot. A caller that sets only slots 1 to 3 inserts
    ''' NULL for slots 4, 5 and 6.
    ''' </summary>
    <Column([Name]:="jgy_keh5_kngk", Storage:="_Jgy_keh5_kngk", DbType:="Money")> _
    Public Property Jgy_keh5_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_keh5_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_keh5_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_keh5_kngk = value
                Me.SendPropertyChanged("Jgy_keh5_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The last numbered Jgy slot. Clearing it with Nothing when it holds 75 raises both events
    ''' once and stores NULL, and clearing it again does nothing.
    ''' </summary>
    <Column([Name]:="jgy_keh6_kngk", Storage:="_Jgy_keh6_kngk", DbType:="Money")> _
    Public Property Jgy_keh6_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_keh6_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_keh6_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_keh6_kngk = value
                Me.SendPropertyChanged("Jgy_keh6_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The order is the same here as in every setter: changing, then the write, then changed. A
    ''' handler attached only to PropertyChanged never sees the value from before the write.
    ''' </summary>
    <Column([Name]:="jgy_zapi_kngk", Storage:="_Jgy_zapi_kngk", DbType:="Money")> _
    Public Property Jgy_zapi_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_zapi_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_zapi_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_zapi_kngk = value
                Me.SendPropertyChanged("Jgy_zapi_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(3) is fixed width, so the database pads shorter values with spaces. "12" reads back as
    ''' "12 ", with a trailing space. The setter compares ordinally, so assigning "12" to a loaded
    ''' "12 " counts as a change and marks the record for writing again. Nothing here checks that a
    ''' value fits in three characters.
    ''' </summary>
    <Column([Name]:="jgy_kmk1_cd", Storage:="_Jgy_kmk1_cd", DbType:="NChar(3)")> _
    Public Property Jgy_kmk1_cd() As String
        Get
            ' Returns the stored string with any padding. Comparing the result with a literal such
            ' as "12" fails for a loaded "12 " unless the caller trims it first.
            Return Me._Jgy_kmk1_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Jgy_kmk1_cd, value) Then
                Me.SendPropertyChanging()
                Me._Jgy_kmk1_cd = value
                Me.SendPropertyChanged("Jgy_kmk1_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each numbered slot has a code, a second code and a label, and all three are set
    ''' independently. Clearing the code leaves the second code and the label as they were, and
    ''' nothing checks that a code and its label belong together.
    ''' </summary>
    <Column([Name]:="jgy_hjkmk1_cd", Storage:="_Jgy_hjkmk1_cd", DbType:="NChar(3)")> _
    Public Property Jgy_hjkmk1_cd() As String
        Get
            ' No lookup checks that the code exists anywhere. A mistyped code is stored just as a
            ' correct one is.
            Return Me._Jgy_hjkmk1_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Jgy_hjkmk1_cd, value) Then
                Me.SendPropertyChanging()
                Me._Jgy_hjkmk1_cd = value
                Me.SendPropertyChanged("Jgy_hjkmk1_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(12) is variable width, so no padding is added. Trailing spaces are stored as
    ''' assigned and are compared ordinally by the setter.
    ''' </summary>
    <Column([Name]:="jgy_kmk1_lvl_mei", Storage:="_Jgy_kmk1_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Jgy_kmk1_lvl_mei() As String
        Get
            ' An empty string and Nothing differ here as well. "" writes an empty string, Nothing
            ' writes NULL, and switching between the two counts as a change.
            Return Me._Jgy_kmk1_lvl_mei
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Jgy_kmk1_lvl_mei, value) Then
                Me.SendPropertyChanging()
                Me._Jgy_kmk1_lvl_mei = value
                Me.SendPropertyChanged("Jgy_kmk1_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' An empty string assigned to this fixed-width column is stored as three spaces. It reads back
    ''' as "   ", not as "" and not as Nothing, and assigning "" again to the reloaded value counts
    ''' as a change.
    ''' </summary>
    <Column([Name]:="jgy_kmk2_cd", Storage:="_Jgy_kmk2_cd", DbType:="NChar(3)")> _
    Public Property Jgy_kmk2_cd() As String
        Get
            Return Me._Jgy_kmk2_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Jgy_kmk2_cd, value) Then
                Me.SendPropertyChanging()
                Me._Jgy_kmk2_cd = value
                Me.SendPropertyChanged("Jgy_kmk2_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Ordinal comparison treats upper and lower case letters, and a full-width digit and an ASCII
    ''' digit, as different codes. Each such difference raises events and marks the record changed.
    ''' </summary>
    <Column([Name]:="jgy_hjkmk2_cd", Storage:="_Jgy_hjkmk2_cd", DbType:="NChar(3)")> _
    Public Property Jgy_hjkmk2_cd() As String
        Get
            Return Me._Jgy_hjkmk2_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Jgy_hjkmk2_cd, value) Then
                Me.SendPropertyChanging()
                Me._Jgy_hjkmk2_cd = value
                Me.SendPropertyChanged("Jgy_hjkmk2_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(12) limits length, not content. Leading spaces and line breaks are stored as
    ''' assigned and count toward the twelve characters.
    ''' </summary>
    <Column([Name]:="jgy_kmk2_lvl_mei", Storage:="_Jgy_kmk2_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Jgy_kmk2_lvl_mei() As String
        Get
            Return Me._Jgy_kmk2_lvl_mei
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Jgy_kmk2_lvl_mei, value) Then
                Me.SendPropertyChanging()
                Me._Jgy_kmk2_lvl_mei = value
                Me.SendPropertyChanged("Jgy_kmk2_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A code of exactly three characters needs no padding. "123" reads back as "123", reassigning
    ''' it raises nothing, and only shorter codes come back altered.
    ''' </summary>
    <Column([Name]:="jgy_kmk3_cd", Storage:="_Jgy_kmk3_cd", DbType:="NChar(3)")> _
    Public Property Jgy_kmk3_cd() As String
        Get
            Return Me._Jgy_kmk3_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Jgy_kmk3_cd, value) Then
                Me.SendPropertyChanging()
                Me._Jgy_kmk3_cd = value
                Me.SendPropertyChanged("Jgy_kmk3_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A code equal to the one held, including the padded form read from the database, leaves the
    ''' record unmarked. Copying this property between two loaded records that already share the
    ''' code sends no update for it.
    ''' </summary>
    <Column([Name]:="jgy_hjkmk3_cd", Storage:="_Jgy_hjkmk3_cd", DbType:="NChar(3)")> _
    Public Property Jgy_hjkmk3_cd() As String
        Get
            Return Me._Jgy_hjkmk3_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Jgy_hjkmk3_cd, value) Then
                Me.SendPropertyChanging()
                Me._Jgy_hjkmk3_cd = value
                Me.SendPropertyChanged("Jgy_hjkmk3_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Strings are immutable, so the getter can return the stored reference without letting a
    ''' caller alter the label. A new label goes through this setter and its events.
    ''' </summary>
    <Column([Name]:="jgy_kmk3_lvl_mei", Storage:="_Jgy_kmk3_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Jgy_kmk3_lvl_mei() As String
        Get
            Return Me._Jgy_kmk3_lvl_mei
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Jgy_kmk3_lvl_mei, value) Then
                Me.SendPropertyChanging()
                Me._Jgy_kmk3_lvl_mei = value
                Me.SendPropertyChanged("Jgy_kmk3_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing writes NULL on insert, and this class never replaces it with blanks. A record with
    ''' only some code slots filled keeps NULL in the rest.
    ''' </summary>
    <Column([Name]:="jgy_kmk4_cd", Storage:="_Jgy_kmk4_cd", DbType:="NChar(3)")> _
    Public Property Jgy_kmk4_cd() As String
        Get
            Return Me._Jgy_kmk4_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Jgy_kmk4_cd, value) Then
                Me.SendPropertyChanging()
                Me._Jgy_kmk4_cd = value
                Me.SendPropertyChanged("Jgy_kmk4_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Whether a code made only of spaces means empty is left to callers. This setter stores "   "
    ''' and Nothing as different values and compares them ordinally.
    ''' </summary>
    <Column([Name]:="jgy_hjkmk4_cd", Storage:="_Jgy_hjkmk4_cd", DbType:="NChar(3)")> _
    Public Property Jgy_hjkmk4_cd() As String
        Get
            Return Me._Jgy_hjkmk4_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Jgy_hjkmk4_cd, value) Then
                Me.SendPropertyChanging()
                Me._Jgy_hjkmk4_cd = value
                Me.SendPropertyChanged("Jgy_hjkmk4_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing here truncates a longer label. A 13-character string stays whole in this instance
    ''' and in what listeners read, and the column width applies only at the database.
    ''' </summary>
    <Column([Name]:="jgy_kmk4_lvl_mei", Storage:="_Jgy_kmk4_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Jgy_kmk4_lvl_mei() As String
        Get
            Return Me._Jgy_kmk4_lvl_mei
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Jgy_kmk4_lvl_mei, value) Then
                Me.SendPropertyChanging()
                Me._Jgy_kmk4_lvl_mei = value
                Me.SendPropertyChanged("Jgy_kmk4_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each code slot raises its own pair of events. Setting a code, its second code and its label
    ''' on a tracked record raises three pairs, all after a single snapshot.
    ''' </summary>
    <Column([Name]:="jgy_kmk5_cd", Storage:="_Jgy_kmk5_cd", DbType:="NChar(3)")> _
    Public Property Jgy_kmk5_cd() As String
        Get
            Return Me._Jgy_kmk5_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Jgy_kmk5_cd, value) Then
                Me.SendPropertyChanging()
                Me._Jgy_kmk5_cd = value
                Me.SendPropertyChanged("Jgy_kmk5_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Listeners receive the property's spelling, "Jgy_hjkmk5_cd", not the column name in the Name
    ''' string. A handler that filters on names must use the property spelling.
    ''' </summary>
    <Column([Name]:="jgy_hjkmk5_cd", Storage:="_Jgy_hjkmk5_cd", DbType:="NChar(3)")> _
    Public Property Jgy_hjkmk5_cd() As String
        Get
            Return Me._Jgy_hjkmk5_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Jgy_hjkmk5_cd, value) Then
                Me.SendPropertyChanging()
                Me._Jgy_hjkmk5_cd = value
                Me.SendPropertyChanged("Jgy_hjkmk5_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A label loaded from NULL reads as Nothing. Length or Trim called on that result throws
    ''' NullReferenceException, while String.IsNullOrEmpty handles both Nothing and "".
    ''' </summary>
    <Column([Name]:="jgy_kmk5_lvl_mei", Storage:="_Jgy_kmk5_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Jgy_kmk5_lvl_mei() As String
        Get
            Return Me._Jgy_kmk5_lvl_mei
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Jgy_kmk5_lvl_mei, value) Then
                Me.SendPropertyChanging()
                Me._Jgy_kmk5_lvl_mei = value
                Me.SendPropertyChanged("Jgy_kmk5_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The last Jgy code slot, so the group has six code slots, matching its six amount slots in
    ''' count. No member ties this slot's code to Jgy_keh6_kngk.
    ''' </summary>
    <Column([Name]:="jgy_kmk6_cd", Storage:="_Jgy_kmk6_cd", DbType:="NChar(3)")> _
    Public Property Jgy_kmk6_cd() As String
        Get
            Return Me._Jgy_kmk6_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Jgy_kmk6_cd, value) Then
                Me.SendPropertyChanging()
                Me._Jgy_kmk6_cd = value
                Me.SendPropertyChanged("Jgy_kmk6_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The code columns are part of the concurrency check too. If another session changes this code
    ''' after this instance loaded it, saving an amount change here fails, although this instance
    ''' never touched the code.
    ''' </summary>
    <Column([Name]:="jgy_hjkmk6_cd", Storage:="_Jgy_hjkmk6_cd", DbType:="NChar(3)")> _
    Public Property Jgy_hjkmk6_cd() As String
        Get
            Return Me._Jgy_hjkmk6_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Jgy_hjkmk6_cd, value) Then
                Me.SendPropertyChanging()
                Me._Jgy_hjkmk6_cd = value
                Me.SendPropertyChanged("Jgy_hjkmk6_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A label can be set without its code, and a code without its label. Inserting a record with
    ''' only the slot 6 label stores NULL in the slot's two code columns.
    ''' </summary>
    <Column([Name]:="jgy_kmk6_lvl_mei", Storage:="_Jgy_kmk6_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Jgy_kmk6_lvl_mei() As String
        Get
            Return Me._Jgy_kmk6_lvl_mei
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Jgy_kmk6_lvl_mei, value) Then
                Me.SendPropertyChanging()
                Me._Jgy_kmk6_lvl_mei = value
                Me.SendPropertyChanged("Jgy_kmk6_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is a stored column, not a computed one. Assigning any item amount in this class leaves
    ''' it unchanged, so whoever sets the item amounts must also set this value if the two are to
    ''' agree.
    ''' </summary>
    <Column([Name]:="jgy_krmd_kei_kngk", Storage:="_Jgy_krmd_kei_kngk", DbType:="Money")> _
    Public Property Jgy_krmd_kei_kngk() As Nullable(Of Decimal)
        Get
            ' The getter returns only what was stored. After item amounts 100 and 200 are set on a
            ' new instance, this still reads Nothing until a total is assigned.
            Return Me._Jgy_krmd_kei_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_krmd_kei_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_krmd_kei_kngk = value
                Me.SendPropertyChanged("Jgy_krmd_kei_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A caller that computes this amount from nullable items with + gets Nothing if any item is
    ''' Nothing, and that Nothing is then saved as NULL.
    ''' </summary>
    <Column([Name]:="jgy_krir_kei_kngk", Storage:="_Jgy_krir_kei_kngk", DbType:="Money")> _
    Public Property Jgy_krir_kei_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_krir_kei_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_krir_kei_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_krir_kei_kngk = value
                Me.SendPropertyChanged("Jgy_krir_kei_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A value derived from other amounts is fixed at the moment it is assigned. If one of those
    ''' amounts changes later, this property keeps the old result until it is assigned again.
    ''' </summary>
    <Column([Name]:="jgy_uraggnk_sshhk_gnk_kngk", Storage:="_Jgy_uraggnk_sshhk_gnk_kngk", DbType:="Money")> _
    Public Property Jgy_uraggnk_sshhk_gnk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_uraggnk_sshhk_gnk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_uraggnk_sshhk_gnk_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_uraggnk_sshhk_gnk_kngk = value
                Me.SendPropertyChanged("Jgy_uraggnk_sshhk_gnk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' No member sums the six Jgy_keh slots. If this total is to agree with them, for slots 10, 20
    ''' and 30 the caller must assign 60 here.
    ''' </summary>
    <Column([Name]:="jgy_keh_kei_kngk", Storage:="_Jgy_keh_kei_kngk", DbType:="Money")> _
    Public Property Jgy_keh_kei_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_keh_kei_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_keh_kei_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_keh_kei_kngk = value
                Me.SendPropertyChanged("Jgy_keh_kei_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter compares this value with nothing but its own field. A record whose amounts do not
    ''' add up is accepted by this class as readily as one whose amounts do.
    ''' </summary>
    <Column([Name]:="jgy_urag_keh_sshhk_kngk", Storage:="_Jgy_urag_keh_sshhk_kngk", DbType:="Money")> _
    Public Property Jgy_urag_keh_sshhk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jgy_urag_keh_sshhk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Jgy_urag_keh_sshhk_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jgy_urag_keh_sshhk_kngk = value
                Me.SendPropertyChanged("Jgy_urag_keh_sshhk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NULL and 0 are distinct stored values for every amount, and nothing here turns one into the
    ''' other. Code that adds amounts must decide how to treat Nothing.
    ''' </summary>
    <Column([Name]:="fdsn_chinti_kngk", Storage:="_Fdsn_chinti_kngk", DbType:="Money")> _
    Public Property Fdsn_chinti_kngk() As Nullable(Of Decimal)
        Get
            ' If(Fdsn_chinti_kngk, 0D) gives 0 for Nothing and the held value otherwise. It leaves
            ' the stored NULL untouched, because it only reads the property.
            Return Me._Fdsn_chinti_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Fdsn_chinti_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_chinti_kngk = value
                Me.SendPropertyChanged("Fdsn_chinti_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Setting this amount changes no other Fdsn amount, including the two sums further down. A
    ''' form that shows both must update them separately.
    ''' </summary>
    <Column([Name]:="fdsn_rkn_skkn_kosn_kngk", Storage:="_Fdsn_rkn_skkn_kosn_kngk", DbType:="Money")> _
    Public Property Fdsn_rkn_skkn_kosn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_rkn_skkn_kosn_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Fdsn_rkn_skkn_kosn_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_rkn_skkn_kosn_kngk = value
                Me.SendPropertyChanged("Fdsn_rkn_skkn_kosn_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This amount shares the shny1 part of its name with Fdsn_kmk_shny1_cd, but nothing in this
    ''' class links the two.
    ''' </summary>
    <Column([Name]:="fdsn_shny1_kngk", Storage:="_Fdsn_shny1_kngk", DbType:="Money")> _
    Public Property Fdsn_shny1_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_shny1_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Fdsn_shny1_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_shny1_kngk = value
                Me.SendPropertyChanged("Fdsn_shny1_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Jgy, Fdsn and Ngy each have an amount ending in soz_kok_kngk. They are three separate
    ''' columns, and setting one leaves the other two as they were.
    ''' </summary>
    <Column([Name]:="fdsn_soz_kok_kngk", Storage:="_Fdsn_soz_kok_kngk", DbType:="Money")> _
    Public Property Fdsn_soz_kok_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_soz_kok_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Fdsn_soz_kok_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_soz_kok_kngk = value
                Me.SendPropertyChanged("Fdsn_soz_kok_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A PropertyChanged handler receives the record as sender. One handler attached to many
    ''' records can tell the record from the sender and the property from the args.
    ''' </summary>
    <Column([Name]:="fdsn_sonpo_kngk", Storage:="_Fdsn_sonpo_kngk", DbType:="Money")> _
    Public Property Fdsn_sonpo_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_sonpo_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Fdsn_sonpo_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_sonpo_kngk = value
                Me.SendPropertyChanged("Fdsn_sonpo_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Copying equal values from another record into every amount raises no events and leaves the
    ''' record unmodified, because each setter compares before it writes.
    ''' </summary>
    <Column([Name]:="fdsn_shzn_kngk", Storage:="_Fdsn_shzn_kngk", DbType:="Money")> _
    Public Property Fdsn_shzn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_shzn_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Fdsn_shzn_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_shzn_kngk = value
                Me.SendPropertyChanged("Fdsn_shzn_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' An amount assigned on an instance that is later passed to InsertOnSubmit is written in the
    ''' INSERT. No changing notice is needed for that, because a new row is written in full.
    ''' </summary>
    <Column([Name]:="fdsn_gnk_shkyk_kngk", Storage:="_Fdsn_gnk_shkyk_kngk", DbType:="Money")> _
    Public Property Fdsn_gnk_shkyk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_gnk_shkyk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Fdsn_gnk_shkyk_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_gnk_shkyk_kngk = value
                Me.SendPropertyChanged("Fdsn_gnk_shkyk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Visual Basic evaluates Nothing = Nothing as Nothing, not True. Comparing two of these
    ''' amounts with = treats two NULLs as unknown, while the setter's Equals call treats them as
    ''' equal.
    ''' </summary>
    <Column([Name]:="fdsn_rsh_krir_kngk", Storage:="_Fdsn_rsh_krir_kngk", DbType:="Money")> _
    Public Property Fdsn_rsh_krir_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_rsh_krir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Fdsn_rsh_krir_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_rsh_krir_kngk = value
                Me.SendPropertyChanged("Fdsn_rsh_krir_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' If a PropertyChanging handler for this property assigns it a different value, the outer
    ''' assignment overwrites that value when control returns. The value the caller passed is the
    ''' one that remains.
    ''' </summary>
    <Column([Name]:="fdsn_jidi_ychn_kngk", Storage:="_Fdsn_jidi_ychn_kngk", DbType:="Money")> _
    Public Property Fdsn_jidi_ychn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_jidi_ychn_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Fdsn_jidi_ychn_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_jidi_ychn_kngk = value
                Me.SendPropertyChanged("Fdsn_jidi_ychn_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' With a loaded 40, assigning 40.0000 raises nothing because the values are equal. Assigning
    ''' 40.00001 raises both events, but the four-place column stores 40 again.
    ''' </summary>
    <Column([Name]:="fdsn_kyr_chng_kngk", Storage:="_Fdsn_kyr_chng_kngk", DbType:="Money")> _
    Public Property Fdsn_kyr_chng_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_kyr_chng_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Fdsn_kyr_chng_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_kyr_chng_kngk = value
                Me.SendPropertyChanged("Fdsn_kyr_chng_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This group has five numbered amount slots, with Fdsn_keh_oth_kngk beside them. The Jgy group
    ''' has six and the Ngy group has four. Code that loops over slots must use each group's own
    ''' count.
    ''' </summary>
    <Column([Name]:="fdsn_keh1_kngk", Storage:="_Fdsn_keh1_kngk", DbType:="Money")> _
    Public Property Fdsn_keh1_kngk() As Nullable(Of Decimal)
        Get
            ' This field is separate from those behind Jgy_keh1_kngk and Ngy_keh1_kngk. A slot
            ' number alone does not identify a column.
            Return Me._Fdsn_keh1_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Fdsn_keh1_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_keh1_kngk = value
                Me.SendPropertyChanged("Fdsn_keh1_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Slots stay Nothing until assigned. An insert with only slots 1 and 2 set writes NULL to
    ''' slots 3, 4 and 5 and to Fdsn_keh_oth_kngk.
    ''' </summary>
    <Column([Name]:="fdsn_keh2_kngk", Storage:="_Fdsn_keh2_kngk", DbType:="Money")> _
    Public Property Fdsn_keh2_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_keh2_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Fdsn_keh2_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_keh2_kngk = value
                Me.SendPropertyChanged("Fdsn_keh2_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Names built at run time for this group must stop at 5. Fdsn_keh6_kngk does not exist,
    ''' although Jgy_keh6_kngk does.
    ''' </summary>
    <Column([Name]:="fdsn_keh3_kngk", Storage:="_Fdsn_keh3_kngk", DbType:="Money")> _
    Public Property Fdsn_keh3_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_keh3_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Fdsn_keh3_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_keh3_kngk = value
                Me.SendPropertyChanged("Fdsn_keh3_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A slot holding 0 and a slot holding Nothing both add nothing to a GetValueOrDefault sum.
    ''' Only the slot holding 0 has HasValue True, so a count of filled slots differs between them.
    ''' </summary>
    <Column([Name]:="fdsn_keh4_kngk", Storage:="_Fdsn_keh4_kngk", DbType:="Money")> _
    Public Property Fdsn_keh4_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_keh4_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Fdsn_keh4_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_keh4_kngk = value
                Me.SendPropertyChanged("Fdsn_keh4_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The highest numbered Fdsn slot. Declaration order does not affect which column receives a
    ''' value or how the row is saved.
    ''' </summary>
    <Column([Name]:="fdsn_keh5_kngk", Storage:="_Fdsn_keh5_kngk", DbType:="Money")> _
    Public Property Fdsn_keh5_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_keh5_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Fdsn_keh5_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_keh5_kngk = value
                Me.SendPropertyChanged("Fdsn_keh5_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is a separate column from the numbered slots beside it. Setting it changes no other
    ''' property and no stored total.
    ''' </summary>
    <Column([Name]:="fdsn_keh_oth_kngk", Storage:="_Fdsn_keh_oth_kngk", DbType:="Money")> _
    Public Property Fdsn_keh_oth_kngk() As Nullable(Of Decimal)
        Get
            ' Code that sums slots 1 to 5 by name pattern never reaches this amount, because its
            ' name has no number. It has to be added by name.
            Return Me._Fdsn_keh_oth_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Fdsn_keh_oth_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_keh_oth_kngk = value
                Me.SendPropertyChanged("Fdsn_keh_oth_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This group's code slots are one named shny1 slot followed by slots 1 to 5. Loops over the
    ''' Fdsn code columns therefore cover six slots under two naming patterns.
    ''' </summary>
    <Column([Name]:="fdsn_kmk_shny1_cd", Storage:="_Fdsn_kmk_shny1_cd", DbType:="NChar(3)")> _
    Public Property Fdsn_kmk_shny1_cd() As String
        Get
            ' The fixed-width rules of the numbered code slots apply here too, so a shorter code
            ' reads back padded to three characters.
            Return Me._Fdsn_kmk_shny1_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Fdsn_kmk_shny1_cd, value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_kmk_shny1_cd = value
                Me.SendPropertyChanged("Fdsn_kmk_shny1_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The second code of the shny1 slot uses the Fdsn_hjkmk_ prefix. Fdsn_hjkmk1_cd is a different
    ''' column that belongs to numbered slot 1.
    ''' </summary>
    <Column([Name]:="fdsn_hjkmk_shny1_cd", Storage:="_Fdsn_hjkmk_shny1_cd", DbType:="NChar(3)")> _
    Public Property Fdsn_hjkmk_shny1_cd() As String
        Get
            Return Me._Fdsn_hjkmk_shny1_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Fdsn_hjkmk_shny1_cd, value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_hjkmk_shny1_cd = value
                Me.SendPropertyChanged("Fdsn_hjkmk_shny1_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The label column for the shny1 slot is NVarChar(12), the same width as the numbered labels.
    ''' </summary>
    <Column([Name]:="fdsn_kmk_shny1_lvl_mei", Storage:="_Fdsn_kmk_shny1_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Fdsn_kmk_shny1_lvl_mei() As String
        Get
            ' The label reads Nothing until it is set or loaded with a value, whether or not the
            ' shny1 code is set.
            Return Me._Fdsn_kmk_shny1_lvl_mei
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Fdsn_kmk_shny1_lvl_mei, value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_kmk_shny1_lvl_mei = value
                Me.SendPropertyChanged("Fdsn_kmk_shny1_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Numbered slot 1 is distinct from the shny1 slot before it. Filling either one leaves the
    ''' other as it was.
    ''' </summary>
    <Column([Name]:="fdsn_kmk1_cd", Storage:="_Fdsn_kmk1_cd", DbType:="NChar(3)")> _
    Public Property Fdsn_kmk1_cd() As String
        Get
            Return Me._Fdsn_kmk1_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Fdsn_kmk1_cd, value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_kmk1_cd = value
                Me.SendPropertyChanged("Fdsn_kmk1_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each code raises events under its own literal name. A listener watching Fdsn_hjkmk1_cd is
    ''' not notified when Fdsn_hjkmk_shny1_cd changes.
    ''' </summary>
    <Column([Name]:="fdsn_hjkmk1_cd", Storage:="_Fdsn_hjkmk1_cd", DbType:="NChar(3)")> _
    Public Property Fdsn_hjkmk1_cd() As String
        Get
            Return Me._Fdsn_hjkmk1_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Fdsn_hjkmk1_cd, value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_hjkmk1_cd = value
                Me.SendPropertyChanged("Fdsn_hjkmk1_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The same label text may be assigned to every slot. Nothing here keeps labels unique across
    ''' slots or groups.
    ''' </summary>
    <Column([Name]:="fdsn_kmk1_lvl_mei", Storage:="_Fdsn_kmk1_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Fdsn_kmk1_lvl_mei() As String
        Get
            Return Me._Fdsn_kmk1_lvl_mei
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Fdsn_kmk1_lvl_mei, value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_kmk1_lvl_mei = value
                Me.SendPropertyChanged("Fdsn_kmk1_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Before a reload, this instance returns a code as it was assigned, for example "5". After a
    ''' reload it returns "5" padded with two spaces, so comparing records from the two sources
    ''' shows them as different.
    ''' </summary>
    <Column([Name]:="fdsn_kmk2_cd", Storage:="_Fdsn_kmk2_cd", DbType:="NChar(3)")> _
    Public Property Fdsn_kmk2_cd() As String
        Get
            Return Me._Fdsn_kmk2_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Fdsn_kmk2_cd, value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_kmk2_cd = value
                Me.SendPropertyChanged("Fdsn_kmk2_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' An empty code and an all-space code both read back as three spaces after a reload. Once
    ''' saved, "" and " " can no longer be told apart.
    ''' </summary>
    <Column([Name]:="fdsn_hjkmk2_cd", Storage:="_Fdsn_hjkmk2_cd", DbType:="NChar(3)")> _
    Public Property Fdsn_hjkmk2_cd() As String
        Get
            Return Me._Fdsn_hjkmk2_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Fdsn_hjkmk2_cd, value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_hjkmk2_cd = value
                Me.SendPropertyChanged("Fdsn_hjkmk2_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The whole label is compared, so a label that differs from the one held only by a trailing
    ''' space counts as a change.
    ''' </summary>
    <Column([Name]:="fdsn_kmk2_lvl_mei", Storage:="_Fdsn_kmk2_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Fdsn_kmk2_lvl_mei() As String
        Get
            Return Me._Fdsn_kmk2_lvl_mei
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Fdsn_kmk2_lvl_mei, value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_kmk2_lvl_mei = value
                Me.SendPropertyChanged("Fdsn_kmk2_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing stays Nothing through save and reload. Only non-null strings are padded, so an unset
    ''' code slot does not turn into spaces.
    ''' </summary>
    <Column([Name]:="fdsn_kmk3_cd", Storage:="_Fdsn_kmk3_cd", DbType:="NChar(3)")> _
    Public Property Fdsn_kmk3_cd() As String
        Get
            Return Me._Fdsn_kmk3_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Fdsn_kmk3_cd, value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_kmk3_cd = value
                Me.SendPropertyChanged("Fdsn_kmk3_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Two Nothing values compare equal, so clearing a code that is already Nothing raises no
    ''' events.
    ''' </summary>
    <Column([Name]:="fdsn_hjkmk3_cd", Storage:="_Fdsn_hjkmk3_cd", DbType:="NChar(3)")> _
    Public Property Fdsn_hjkmk3_cd() As String
        Get
            Return Me._Fdsn_hjkmk3_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Fdsn_hjkmk3_cd, value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_hjkmk3_cd = value
                Me.SendPropertyChanged("Fdsn_hjkmk3_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The label and code setters run separately. Listeners see the label and the code change in
    ''' whichever order the caller assigns them.
    ''' </summary>
    <Column([Name]:="fdsn_kmk3_lvl_mei", Storage:="_Fdsn_kmk3_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Fdsn_kmk3_lvl_mei() As String
        Get
            Return Me._Fdsn_kmk3_lvl_mei
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Fdsn_kmk3_lvl_mei, value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_kmk3_lvl_mei = value
                Me.SendPropertyChanged("Fdsn_kmk3_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Listeners of PropertyChanged see a code assigned here at once. It reaches the database only
    ''' when the owning DataContext submits changes.
    ''' </summary>
    <Column([Name]:="fdsn_kmk4_cd", Storage:="_Fdsn_kmk4_cd", DbType:="NChar(3)")> _
    Public Property Fdsn_kmk4_cd() As String
        Get
            Return Me._Fdsn_kmk4_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Fdsn_kmk4_cd, value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_kmk4_cd = value
                Me.SendPropertyChanged("Fdsn_kmk4_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Codes are strings, so "04" and "4" are different values to this setter. The database keeps
    ''' each as given, padded to three characters.
    ''' </summary>
    <Column([Name]:="fdsn_hjkmk4_cd", Storage:="_Fdsn_hjkmk4_cd", DbType:="NChar(3)")> _
    Public Property Fdsn_hjkmk4_cd() As String
        Get
            Return Me._Fdsn_hjkmk4_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Fdsn_hjkmk4_cd, value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_hjkmk4_cd = value
                Me.SendPropertyChanged("Fdsn_hjkmk4_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A label copied from another record stores the same string reference. Because strings cannot
    ''' change, the two records still hold independent values, and each changes only through its own
    ''' setter.
    ''' </summary>
    <Column([Name]:="fdsn_kmk4_lvl_mei", Storage:="_Fdsn_kmk4_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Fdsn_kmk4_lvl_mei() As String
        Get
            Return Me._Fdsn_kmk4_lvl_mei
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Fdsn_kmk4_lvl_mei, value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_kmk4_lvl_mei = value
                Me.SendPropertyChanged("Fdsn_kmk4_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The last numbered Fdsn code slot. With shny1, the group has six code slots against five keh
    ''' amount slots, so codes and amounts do not pair up one to one by number.
    ''' </summary>
    <Column([Name]:="fdsn_kmk5_cd", Storage:="_Fdsn_kmk5_cd", DbType:="NChar(3)")> _
    Public Property Fdsn_kmk5_cd() As String
        Get
            Return Me._Fdsn_kmk5_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Fdsn_kmk5_cd, value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_kmk5_cd = value
                Me.SendPropertyChanged("Fdsn_kmk5_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The shared String.Equals accepts Nothing on either side, so no null check is needed before
    ''' the comparison.
    ''' </summary>
    <Column([Name]:="fdsn_hjkmk5_cd", Storage:="_Fdsn_hjkmk5_cd", DbType:="NChar(3)")> _
    Public Property Fdsn_hjkmk5_cd() As String
        Get
            Return Me._Fdsn_hjkmk5_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Fdsn_hjkmk5_cd, value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_hjkmk5_cd = value
                Me.SendPropertyChanged("Fdsn_hjkmk5_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' No setter in the Fdsn code block touches any Fdsn amount. A label change marks no amount as
    ''' modified, so the UPDATE carries only the label column.
    ''' </summary>
    <Column([Name]:="fdsn_kmk5_lvl_mei", Storage:="_Fdsn_kmk5_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Fdsn_kmk5_lvl_mei() As String
        Get
            Return Me._Fdsn_kmk5_lvl_mei
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Fdsn_kmk5_lvl_mei, value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_kmk5_lvl_mei = value
                Me.SendPropertyChanged("Fdsn_kmk5_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Holds only what is assigned. After Fdsn_chinti_kngk is changed from 100 to 150, this
    ''' property still holds its earlier value. No setter in the class writes to another property.
    ''' </summary>
    <Column([Name]:="fdsn_shny_kngk_sum", Storage:="_Fdsn_shny_kngk_sum", DbType:="Money")> _
    Public Property Fdsn_shny_kngk_sum() As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_shny_kngk_sum
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' The comparison is by value, so assigning a freshly computed sum equal to the stored
            ' one, 1250 against 1250.0000, leaves the record unchanged.
            If Not Me._Fdsn_shny_kngk_sum.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_shny_kngk_sum = value
                Me.SendPropertyChanged("Fdsn_shny_kngk_sum")
            End If
        End Set
    End Property

    ''' <summary>
    ''' For slots 10, Nothing and 30, a lifted sum gives Nothing, which would be saved here as NULL.
    ''' Summing with GetValueOrDefault on each slot gives 40.
    ''' </summary>
    <Column([Name]:="fdsn_keh_kngk_sum", Storage:="_Fdsn_keh_kngk_sum", DbType:="Money")> _
    Public Property Fdsn_keh_kngk_sum() As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_keh_kngk_sum
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Fdsn_keh_kngk_sum.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_keh_kngk_sum = value
                Me.SendPropertyChanged("Fdsn_keh_kngk_sum")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored as given, like every other amount. A NULL here stays NULL even when the amounts
    ''' beside it are all set.
    ''' </summary>
    <Column([Name]:="fdsn_sabk_kngk", Storage:="_Fdsn_sabk_kngk", DbType:="Money")> _
    Public Property Fdsn_sabk_kngk() As Nullable(Of Decimal)
        Get
            ' If this amount is to follow from the two sums above, for example 500 − 300 = 200,
            ' the caller must compute and assign 200. Setting only the sums leaves the old value
            ' in place.
            Return Me._Fdsn_sabk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Fdsn_sabk_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_sabk_kngk = value
                Me.SendPropertyChanged("Fdsn_sabk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The value read here is the one last assigned or loaded, not a figure computed from the sums
    ''' or the difference above it.
    ''' </summary>
    <Column([Name]:="fdsn_snjsh_kyy_kngk", Storage:="_Fdsn_snjsh_kyy_kngk", DbType:="Money")> _
    Public Property Fdsn_snjsh_kyy_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_snjsh_kyy_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Fdsn_snjsh_kyy_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_snjsh_kyy_kngk = value
                Me.SendPropertyChanged("Fdsn_snjsh_kyy_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The last Fdsn column. Like each one before it, it is independent of the others and compared
    ''' by value when assigned.
    ''' </summary>
    <Column([Name]:="fdsn_tchshtk_fsirish_kngk", Storage:="_Fdsn_tchshtk_fsirish_kngk", DbType:="Money")> _
    Public Property Fdsn_tchshtk_fsirish_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_tchshtk_fsirish_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Fdsn_tchshtk_fsirish_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Fdsn_tchshtk_fsirish_kngk = value
                Me.SendPropertyChanged("Fdsn_tchshtk_fsirish_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Ngy amounts follow the same pattern: Money columns that allow NULL and are checked for
    ''' concurrency on every update.
    ''' </summary>
    <Column([Name]:="ngy_hnbi_kngk", Storage:="_Ngy_hnbi_kngk", DbType:="Money")> _
    Public Property Ngy_hnbi_kngk() As Nullable(Of Decimal)
        Get
            ' Reading an amount adds no tracking. Only the setter's changing notice informs the
            ' DataContext, so merely displaying Ngy amounts never marks a record changed.
            Return Me._Ngy_hnbi_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_hnbi_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_hnbi_kngk = value
                Me.SendPropertyChanged("Ngy_hnbi_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A conflict on any checked column fails the whole UPDATE of the record. No other changed
    ''' column of the record is saved by that statement.
    ''' </summary>
    <Column([Name]:="ngy_kjshh_jgyshh_kngk", Storage:="_Ngy_kjshh_jgyshh_kngk", DbType:="Money")> _
    Public Property Ngy_kjshh_jgyshh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_kjshh_jgyshh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_kjshh_jgyshh_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_kjshh_jgyshh_kngk = value
                Me.SendPropertyChanged("Ngy_kjshh_jgyshh_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Two instances in different DataContexts can hold different values here for the same key. If
    ''' both have changes to send, the one that submits second fails the concurrency check whenever
    ''' the first changed any checked column.
    ''' </summary>
    <Column([Name]:="ngy_zts_shny_kngk", Storage:="_Ngy_zts_shny_kngk", DbType:="Money")> _
    Public Property Ngy_zts_shny_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_zts_shny_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_zts_shny_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_zts_shny_kngk = value
                Me.SendPropertyChanged("Ngy_zts_shny_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing in this class relates this amount to Ngy_kmt_nskmts_tnorsh_kngk below. Both are set
    ''' independently, although their names differ in only one part.
    ''' </summary>
    <Column([Name]:="ngy_ksh_nskmts_tnorsh_kngk", Storage:="_Ngy_ksh_nskmts_tnorsh_kngk", DbType:="Money")> _
    Public Property Ngy_ksh_nskmts_tnorsh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_ksh_nskmts_tnorsh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_ksh_nskmts_tnorsh_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_ksh_nskmts_tnorsh_kngk = value
                Me.SendPropertyChanged("Ngy_ksh_nskmts_tnorsh_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' When this amount and Ngy_ksh_nskmts_tnorsh_kngk are both assigned, each raises its own pair
    ''' of events. Nothing combines them into one notice.
    ''' </summary>
    <Column([Name]:="ngy_kmt_nskmts_tnorsh_kngk", Storage:="_Ngy_kmt_nskmts_tnorsh_kngk", DbType:="Money")> _
    Public Property Ngy_kmt_nskmts_tnorsh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_kmt_nskmts_tnorsh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_kmt_nskmts_tnorsh_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_kmt_nskmts_tnorsh_kngk = value
                Me.SendPropertyChanged("Ngy_kmt_nskmts_tnorsh_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Negative values such as -2000 pass through this setter and the events unchanged. Any rule
    ''' about the sign of this amount lies outside this class.
    ''' </summary>
    <Column([Name]:="ngy_soz_kok_kngk", Storage:="_Ngy_soz_kok_kngk", DbType:="Money")> _
    Public Property Ngy_soz_kok_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_soz_kok_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_soz_kok_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_soz_kok_kngk = value
                Me.SendPropertyChanged("Ngy_soz_kok_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' If the amount was loaded as 1000 and then assigned 1200, the UPDATE sets 1200 while its
    ''' WHERE clause still compares the column with 1000.
    ''' </summary>
    <Column([Name]:="ngy_tannae_kngk", Storage:="_Ngy_tannae_kngk", DbType:="Money")> _
    Public Property Ngy_tannae_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_tannae_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_tannae_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_tannae_kngk = value
                Me.SendPropertyChanged("Ngy_tannae_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Assigning Nothing on a new instance raises nothing, because the field already holds Nothing.
    ''' The amount is still inserted as NULL.
    ''' </summary>
    <Column([Name]:="ngy_mtchk_kngk", Storage:="_Ngy_mtchk_kngk", DbType:="Money")> _
    Public Property Ngy_mtchk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_mtchk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_mtchk_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_mtchk_kngk = value
                Me.SendPropertyChanged("Ngy_mtchk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal.Equals treats 250 and 250.00 as equal. A value formatted for a two-place display and
    ''' parsed back does not mark the record changed when it matches.
    ''' </summary>
    <Column([Name]:="ngy_hiry_kngk", Storage:="_Ngy_hiry_kngk", DbType:="Money")> _
    Public Property Ngy_hiry_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_hiry_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_hiry_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_hiry_kngk = value
                Me.SendPropertyChanged("Ngy_hiry_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' By the time a PropertyChanged handler runs, the amount is already stored. Undoing the
    ''' assignment means setting the old value again, which raises another pair of events.
    ''' </summary>
    <Column([Name]:="ngy_shry_kngk", Storage:="_Ngy_shry_kngk", DbType:="Money")> _
    Public Property Ngy_shry_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_shry_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_shry_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_shry_kngk = value
                Me.SendPropertyChanged("Ngy_shry_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Readers get Nothing for a NULL column and a Decimal for a loaded money value. The getter
    ''' applies no rounding of its own.
    ''' </summary>
    <Column([Name]:="ngy_nog_kngk", Storage:="_Ngy_nog_kngk", DbType:="Money")> _
    Public Property Ngy_nog_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_nog_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_nog_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_nog_kngk = value
                Me.SendPropertyChanged("Ngy_nog_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Setting this amount does not recompute Ngy_sk_keh_kngk or Ngy_gk_keh_kngk further down.
    ''' Those hold whatever was last assigned to them.
    ''' </summary>
    <Column([Name]:="ngy_noyk_eise_kngk", Storage:="_Ngy_noyk_eise_kngk", DbType:="Money")> _
    Public Property Ngy_noyk_eise_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_noyk_eise_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_noyk_eise_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_noyk_eise_kngk = value
                Me.SendPropertyChanged("Ngy_noyk_eise_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' If a PropertyChanging handler throws during this assignment, only this property keeps its
    ''' old value. Assignments made earlier in the same batch stay in place.
    ''' </summary>
    <Column([Name]:="ngy_shziry_kngk", Storage:="_Ngy_shziry_kngk", DbType:="Money")> _
    Public Property Ngy_shziry_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_shziry_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_shziry_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_shziry_kngk = value
                Me.SendPropertyChanged("Ngy_shziry_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' For a record loaded from NULL, GetValueOrDefault gives 0 and HasValue gives False. A report
    ''' that checks HasValue shows a blank where one using the default shows 0 for the same row.
    ''' </summary>
    <Column([Name]:="ngy_shzn_kngk", Storage:="_Ngy_shzn_kngk", DbType:="Money")> _
    Public Property Ngy_shzn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_shzn_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_shzn_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_shzn_kngk = value
                Me.SendPropertyChanged("Ngy_shzn_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Values are stored to four places. Entering 33.33333 stores 33.3333, so three such amounts
    ''' saved separately total 99.9999 after reload, not 100.
    ''' </summary>
    <Column([Name]:="ngy_doryk_knets_kngk", Storage:="_Ngy_doryk_knets_kngk", DbType:="Money")> _
    Public Property Ngy_doryk_knets_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_doryk_knets_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_doryk_knets_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_doryk_knets_kngk = value
                Me.SendPropertyChanged("Ngy_doryk_knets_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Assigning this amount in a loop over many records raises events only for records whose value
    ''' differs. Only those records are sent in UPDATE statements on submit.
    ''' </summary>
    <Column([Name]:="ngy_sgyy_iry_kngk", Storage:="_Ngy_sgyy_iry_kngk", DbType:="Money")> _
    Public Property Ngy_sgyy_iry_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_sgyy_iry_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_sgyy_iry_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_sgyy_iry_kngk = value
                Me.SendPropertyChanged("Ngy_sgyy_iry_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The name contains ngy twice in the column, the field and the property alike. Name, Storage
    ''' and the literal passed to SendPropertyChanged are each used exactly as written.
    ''' </summary>
    <Column([Name]:="ngy_ngy_kysai_kngk", Storage:="_Ngy_ngy_kysai_kngk", DbType:="Money")> _
    Public Property Ngy_ngy_kysai_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_ngy_kysai_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_ngy_kysai_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_ngy_kysai_kngk = value
                Me.SendPropertyChanged("Ngy_ngy_kysai_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' An amount left unchanged on a tracked record is absent from the SET list. Its loaded value
    ''' is still compared in the WHERE clause of any UPDATE of the record.
    ''' </summary>
    <Column([Name]:="ngy_gnk_shkyk_kngk", Storage:="_Ngy_gnk_shkyk_kngk", DbType:="Money")> _
    Public Property Ngy_gnk_shkyk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_gnk_shkyk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_gnk_shkyk_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_gnk_shkyk_kngk = value
                Me.SendPropertyChanged("Ngy_gnk_shkyk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter checks equality before touching anything. Copying Jgy_nzkr_unch_kngk here when
    ''' both already hold 90 leaves this record unchanged.
    ''' </summary>
    <Column([Name]:="ngy_nzkr_unch_kngk", Storage:="_Ngy_nzkr_unch_kngk", DbType:="Money")> _
    Public Property Ngy_nzkr_unch_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_nzkr_unch_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_nzkr_unch_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_nzkr_unch_kngk = value
                Me.SendPropertyChanged("Ngy_nzkr_unch_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing is converted on the way in. The Decimal passed is stored, announced to listeners by
    ''' property name only, and sent to the database on submit.
    ''' </summary>
    <Column([Name]:="ngy_ytinn_kngk", Storage:="_Ngy_ytinn_kngk", DbType:="Money")> _
    Public Property Ngy_ytinn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_ytinn_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_ytinn_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_ytinn_kngk = value
                Me.SendPropertyChanged("Ngy_ytinn_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A PropertyChanged handler receives only the name, not the old or new amount. It reads the
    ''' new amount from the record passed as sender.
    ''' </summary>
    <Column([Name]:="ngy_rish_wrbk_kngk", Storage:="_Ngy_rish_wrbk_kngk", DbType:="Money")> _
    Public Property Ngy_rish_wrbk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_rish_wrbk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_rish_wrbk_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_rish_wrbk_kngk = value
                Me.SendPropertyChanged("Ngy_rish_wrbk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal values carry no unit. The amount is stored as the bare number given, and any unit is
    ''' decided by the callers that read and write it.
    ''' </summary>
    <Column([Name]:="ngy_jidi_ychn_kngk", Storage:="_Ngy_jidi_ychn_kngk", DbType:="Money")> _
    Public Property Ngy_jidi_ychn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_jidi_ychn_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_jidi_ychn_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_jidi_ychn_kngk = value
                Me.SendPropertyChanged("Ngy_jidi_ychn_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reading works the same on a detached instance as on a tracked one. Only assignment depends
    ''' on whether a DataContext has attached its handler.
    ''' </summary>
    <Column([Name]:="ngy_tch_kiry_kngk", Storage:="_Ngy_tch_kiry_kngk", DbType:="Money")> _
    Public Property Ngy_tch_kiry_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_tch_kiry_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_tch_kiry_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_tch_kiry_kngk = value
                Me.SendPropertyChanged("Ngy_tch_kiry_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Ngy slots run from 1 to 4 and are followed by Ngy_zapi_kngk. This slot 1 is a different
    ''' column from Jgy_keh1_kngk and Fdsn_keh1_kngk.
    ''' </summary>
    <Column([Name]:="ngy_keh1_kngk", Storage:="_Ngy_keh1_kngk", DbType:="Money")> _
    Public Property Ngy_keh1_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_keh1_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_keh1_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_keh1_kngk = value
                Me.SendPropertyChanged("Ngy_keh1_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A slot set to 15 and then cleared with Nothing raises two pairs of events. If the row was
    ''' loaded with NULL, the column ends equal to its original value and is left out of the UPDATE.
    ''' </summary>
    <Column([Name]:="ngy_keh2_kngk", Storage:="_Ngy_keh2_kngk", DbType:="Money")> _
    Public Property Ngy_keh2_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_keh2_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_keh2_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_keh2_kngk = value
                Me.SendPropertyChanged("Ngy_keh2_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Names built at run time for this group must stop at 4, because Ngy_keh5_kngk and
    ''' Ngy_keh6_kngk do not exist.
    ''' </summary>
    <Column([Name]:="ngy_keh3_kngk", Storage:="_Ngy_keh3_kngk", DbType:="Money")> _
    Public Property Ngy_keh3_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_keh3_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_keh3_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_keh3_kngk = value
                Me.SendPropertyChanged("Ngy_keh3_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The last Ngy slot. An insert with only slots 1 to 3 filled writes NULL here unless a value
    ''' was assigned.
    ''' </summary>
    <Column([Name]:="ngy_keh4_kngk", Storage:="_Ngy_keh4_kngk", DbType:="Money")> _
    Public Property Ngy_keh4_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_keh4_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_keh4_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_keh4_kngk = value
                Me.SendPropertyChanged("Ngy_keh4_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Jgy_zapi_kngk and this amount are separate columns. Setting one leaves the other untouched,
    ''' and neither is summed into any stored total by this class.
    ''' </summary>
    <Column([Name]:="ngy_zapi_kngk", Storage:="_Ngy_zapi_kngk", DbType:="Money")> _
    Public Property Ngy_zapi_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_zapi_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_zapi_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_zapi_kngk = value
                Me.SendPropertyChanged("Ngy_zapi_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reassigning 0 to a field that holds 0 raises nothing, while assigning 0 to a field that
    ''' holds Nothing raises both events.
    ''' </summary>
    <Column([Name]:="ngy_ksh_nskigi_tnorsh_kngk", Storage:="_Ngy_ksh_nskigi_tnorsh_kngk", DbType:="Money")> _
    Public Property Ngy_ksh_nskigi_tnorsh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_ksh_nskigi_tnorsh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_ksh_nskigi_tnorsh_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_ksh_nskigi_tnorsh_kngk = value
                Me.SendPropertyChanged("Ngy_ksh_nskigi_tnorsh_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This amount has no link to the nskmts amounts earlier in the group. Each of the four is
    ''' assigned and saved on its own.
    ''' </summary>
    <Column([Name]:="ngy_kmt_nskigi_tnorsh_kngk", Storage:="_Ngy_kmt_nskigi_tnorsh_kngk", DbType:="Money")> _
    Public Property Ngy_kmt_nskigi_tnorsh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_kmt_nskigi_tnorsh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_kmt_nskigi_tnorsh_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_kmt_nskigi_tnorsh_kngk = value
                Me.SendPropertyChanged("Ngy_kmt_nskigi_tnorsh_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The last Ngy item amount before the code slots. Its value enters no stored sum unless a
    ''' caller adds it and assigns the result.
    ''' </summary>
    <Column([Name]:="ngy_kju_gyba_iksi_kngk", Storage:="_Ngy_kju_gyba_iksi_kngk", DbType:="Money")> _
    Public Property Ngy_kju_gyba_iksi_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_kju_gyba_iksi_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_kju_gyba_iksi_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_kju_gyba_iksi_kngk = value
                Me.SendPropertyChanged("Ngy_kju_gyba_iksi_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Ngy group has four code slots, fewer than the six in the Jgy group.
    ''' </summary>
    <Column([Name]:="ngy_kmk1_cd", Storage:="_Ngy_kmk1_cd", DbType:="NChar(3)")> _
    Public Property Ngy_kmk1_cd() As String
        Get
            ' Codes read from a loaded record carry padding to three characters, as in the other
            ' groups.
            Return Me._Ngy_kmk1_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Ngy_kmk1_cd, value) Then
                Me.SendPropertyChanging()
                Me._Ngy_kmk1_cd = value
                Me.SendPropertyChanged("Ngy_kmk1_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Ngy_hjkmk1_cd is a separate column from Jgy_hjkmk1_cd and Fdsn_hjkmk1_cd. Copying a code
    ''' between groups takes one assignment per property.
    ''' </summary>
    <Column([Name]:="ngy_hjkmk1_cd", Storage:="_Ngy_hjkmk1_cd", DbType:="NChar(3)")> _
    Public Property Ngy_hjkmk1_cd() As String
        Get
            Return Me._Ngy_hjkmk1_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Ngy_hjkmk1_cd, value) Then
                Me.SendPropertyChanging()
                Me._Ngy_hjkmk1_cd = value
                Me.SendPropertyChanged("Ngy_hjkmk1_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The database holds at most twelve characters. The in-memory string, and the one listeners
    ''' read, can be longer until a save is attempted.
    ''' </summary>
    <Column([Name]:="ngy_kmk1_lvl_mei", Storage:="_Ngy_kmk1_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Ngy_kmk1_lvl_mei() As String
        Get
            Return Me._Ngy_kmk1_lvl_mei
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Ngy_kmk1_lvl_mei, value) Then
                Me.SendPropertyChanging()
                Me._Ngy_kmk1_lvl_mei = value
                Me.SendPropertyChanged("Ngy_kmk1_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Assigning a padded code read from another loaded record, such as "9" plus two spaces, to a
    ''' code that already reads the same raises nothing.
    ''' </summary>
    <Column([Name]:="ngy_kmk2_cd", Storage:="_Ngy_kmk2_cd", DbType:="NChar(3)")> _
    Public Property Ngy_kmk2_cd() As String
        Get
            Return Me._Ngy_kmk2_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Ngy_kmk2_cd, value) Then
                Me.SendPropertyChanging()
                Me._Ngy_kmk2_cd = value
                Me.SendPropertyChanged("Ngy_kmk2_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A second code can be set while the slot's first code is Nothing. The insert then writes NULL
    ''' for Ngy_kmk2_cd and the given value here.
    ''' </summary>
    <Column([Name]:="ngy_hjkmk2_cd", Storage:="_Ngy_hjkmk2_cd", DbType:="NChar(3)")> _
    Public Property Ngy_hjkmk2_cd() As String
        Get
            Return Me._Ngy_hjkmk2_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Ngy_hjkmk2_cd, value) Then
                Me.SendPropertyChanging()
                Me._Ngy_hjkmk2_cd = value
                Me.SendPropertyChanged("Ngy_hjkmk2_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A single space, "" and Nothing are three different values to this setter. Moving from any
    ''' one of them to another is a change.
    ''' </summary>
    <Column([Name]:="ngy_kmk2_lvl_mei", Storage:="_Ngy_kmk2_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Ngy_kmk2_lvl_mei() As String
        Get
            Return Me._Ngy_kmk2_lvl_mei
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Ngy_kmk2_lvl_mei, value) Then
                Me.SendPropertyChanging()
                Me._Ngy_kmk2_lvl_mei = value
                Me.SendPropertyChanged("Ngy_kmk2_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A loop that builds Ngy_kmk names must stop at 4, two slots short of the Jgy group.
    ''' </summary>
    <Column([Name]:="ngy_kmk3_cd", Storage:="_Ngy_kmk3_cd", DbType:="NChar(3)")> _
    Public Property Ngy_kmk3_cd() As String
        Get
            Return Me._Ngy_kmk3_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Ngy_kmk3_cd, value) Then
                Me.SendPropertyChanging()
                Me._Ngy_kmk3_cd = value
                Me.SendPropertyChanged("Ngy_kmk3_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Passing the same string to several records gives each an equal value. On any record that
    ''' held a different code, that assignment still counts as a change.
    ''' </summary>
    <Column([Name]:="ngy_hjkmk3_cd", Storage:="_Ngy_hjkmk3_cd", DbType:="NChar(3)")> _
    Public Property Ngy_hjkmk3_cd() As String
        Get
            Return Me._Ngy_hjkmk3_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Ngy_hjkmk3_cd, value) Then
                Me.SendPropertyChanging()
                Me._Ngy_hjkmk3_cd = value
                Me.SendPropertyChanged("Ngy_hjkmk3_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A listener learns which label changed only from the name "Ngy_kmk3_lvl_mei". The slot number
    ''' is part of that string, not a separate value.
    ''' </summary>
    <Column([Name]:="ngy_kmk3_lvl_mei", Storage:="_Ngy_kmk3_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Ngy_kmk3_lvl_mei() As String
        Get
            Return Me._Ngy_kmk3_lvl_mei
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Ngy_kmk3_lvl_mei, value) Then
                Me.SendPropertyChanging()
                Me._Ngy_kmk3_lvl_mei = value
                Me.SendPropertyChanged("Ngy_kmk3_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The last Ngy code slot. There is no Ngy_kmk5_cd member.
    ''' </summary>
    <Column([Name]:="ngy_kmk4_cd", Storage:="_Ngy_kmk4_cd", DbType:="NChar(3)")> _
    Public Property Ngy_kmk4_cd() As String
        Get
            Return Me._Ngy_kmk4_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Ngy_kmk4_cd, value) Then
                Me.SendPropertyChanging()
                Me._Ngy_kmk4_cd = value
                Me.SendPropertyChanged("Ngy_kmk4_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like the other second codes, this one is stored with no check against Ngy_kmk4_cd. Either
    ''' can be Nothing while the other holds a value.
    ''' </summary>
    <Column([Name]:="ngy_hjkmk4_cd", Storage:="_Ngy_hjkmk4_cd", DbType:="NChar(3)")> _
    Public Property Ngy_hjkmk4_cd() As String
        Get
            Return Me._Ngy_hjkmk4_cd
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Ngy_hjkmk4_cd, value) Then
                Me.SendPropertyChanging()
                Me._Ngy_hjkmk4_cd = value
                Me.SendPropertyChanged("Ngy_hjkmk4_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This label is independent of the slot's codes. Changing Ngy_kmk4_cd raises no notice for it.
    ''' </summary>
    <Column([Name]:="ngy_kmk4_lvl_mei", Storage:="_Ngy_kmk4_lvl_mei", DbType:="NVarChar(12)")> _
    Public Property Ngy_kmk4_lvl_mei() As String
        Get
            Return Me._Ngy_kmk4_lvl_mei
        End Get
        Set(ByVal value As String)
            If Not String.Equals(Me._Ngy_kmk4_lvl_mei, value) Then
                Me.SendPropertyChanging()
                Me._Ngy_kmk4_lvl_mei = value
                Me.SendPropertyChanged("Ngy_kmk4_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' These amounts are stored, not derived. Setting any of the Ngy item amounts leaves them
    ''' unchanged.
    ''' </summary>
    <Column([Name]:="ngy_sk_shny_kngk", Storage:="_Ngy_sk_shny_kngk", DbType:="Money")> _
    Public Property Ngy_sk_shny_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_sk_shny_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Totals are compared by value like the item amounts, so assigning a recomputed total
            ' of 4800 against a stored 4800.0000 raises nothing.
            If Not Me._Ngy_sk_shny_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_sk_shny_kngk = value
                Me.SendPropertyChanged("Ngy_sk_shny_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' If a caller recomputes this total with lifted addition and one of the amounts is Nothing,
    ''' the result is Nothing. Storing it replaces a previous number with NULL.
    ''' </summary>
    <Column([Name]:="ngy_gk_shny_kngk", Storage:="_Ngy_gk_shny_kngk", DbType:="Money")> _
    Public Property Ngy_gk_shny_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_gk_shny_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_gk_shny_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_gk_shny_kngk = value
                Me.SendPropertyChanged("Ngy_gk_shny_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Two instances for the same key can hold different totals here if their amounts were edited
    ''' in different contexts. Whichever submits second fails the concurrency check if the first
    ''' changed this column.
    ''' </summary>
    <Column([Name]:="ngy_sk_keh_kngk", Storage:="_Ngy_sk_keh_kngk", DbType:="Money")> _
    Public Property Ngy_sk_keh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_sk_keh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_sk_keh_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_sk_keh_kngk = value
                Me.SendPropertyChanged("Ngy_sk_keh_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Negative results are kept as given. A caller that assigns 300 − 450 stores -150 here.
    ''' </summary>
    <Column([Name]:="ngy_gk_krmdg_kngk", Storage:="_Ngy_gk_krmdg_kngk", DbType:="Money")> _
    Public Property Ngy_gk_krmdg_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_gk_krmdg_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_gk_krmdg_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_gk_krmdg_kngk = value
                Me.SendPropertyChanged("Ngy_gk_krmdg_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The getter returns whatever was last stored. A total read right after its item amounts
    ''' changed still shows the old figure.
    ''' </summary>
    <Column([Name]:="ngy_gk_krire_kngk", Storage:="_Ngy_gk_krire_kngk", DbType:="Money")> _
    Public Property Ngy_gk_krire_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_gk_krire_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_gk_krire_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_gk_krire_kngk = value
                Me.SendPropertyChanged("Ngy_gk_krire_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' No member keeps this total in step with the four Ngy slots. For slots 10, 20, 30 and 40, the
    ''' caller must assign 100 here.
    ''' </summary>
    <Column([Name]:="ngy_gk_keh_kngk", Storage:="_Ngy_gk_keh_kngk", DbType:="Money")> _
    Public Property Ngy_gk_keh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_gk_keh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_gk_keh_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_gk_keh_kngk = value
                Me.SendPropertyChanged("Ngy_gk_keh_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The last amount column before the save date and name. It is independent of every other
    ''' amount and is stored and checked like them.
    ''' </summary>
    <Column([Name]:="ngy_nikgy_tkri_tkyo_kngk", Storage:="_Ngy_nikgy_tkri_tkyo_kngk", DbType:="Money")> _
    Public Property Ngy_nikgy_tkri_tkyo_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ngy_nikgy_tkri_tkyo_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not Me._Ngy_nikgy_tkri_tkyo_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Ngy_nikgy_tkri_tkyo_kngk = value
                Me.SendPropertyChanged("Ngy_nikgy_tkri_tkyo_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the only column marked UpdateCheck.Never. No member is marked IsVersion, so every
    ''' other column keeps the default check: an UPDATE or DELETE for this row matches only if each
    ''' of those columns still holds the value that was loaded. Suppose another session changes
    ''' Jgy_urag_kngk from 500 to 550 after this instance loaded 500. Saving this instance then
    ''' finds no matching row and fails with a change conflict, even if this instance changed a
    ''' different column. This column alone may differ in the database without causing a conflict.
    ''' </summary>
    <Column([Name]:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property Sishksn_date() As Nullable(Of DateTime)
        Get
            ' Returns the date exactly as it was last assigned or loaded. Values read back from
            ' the database have DateTimeKind.Unspecified, whatever Kind was assigned before the
            ' save.
            Return Me._Sishksn_date
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ' DateTime equality compares ticks only and ignores Kind, so a local and a UTC value
            ' with the same ticks count as equal. The SQL datetime type stores time in steps of
            ' about 3 milliseconds. A saved and reloaded value can therefore differ from the one
            ' assigned, and with this column excluded from the concurrency check, that difference
            ' cannot cause a conflict. DateTime.MinValue lies outside the SQL datetime range and
            ' fails on write.
            If Not Me._Sishksn_date.Equals(value) Then
                Me.SendPropertyChanging()
                ' Excluding this column from the check affects only the WHERE clause. Assigning a
                ' new date on a tracked record still marks it changed, and an UPDATE that sets
                ' only this column still compares every other checked column.
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(40) is not fixed width, so nothing is padded. Unlike Sishksn_date, this column is
    ''' part of the concurrency check. A name changed by another session after loading makes saving
    ''' this instance fail with a change conflict.
    ''' </summary>
    <Column([Name]:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")> _
    Public Property Sishksnusr_mei() As String
        Get
            ' A record loaded with NULL returns Nothing here, and an instance on which the name
            ' was never assigned is inserted with NULL.
            Return Me._Sishksnusr_mei
        End Get
        Set(ByVal value As String)
            ' The comparison is ordinal and handles Nothing. Writing the same name again on each
            ' save raises nothing, and the column is left out of the UPDATE when it has not
            ' changed.
            If Not String.Equals(Me._Sishksnusr_mei, value) Then
                Me.SendPropertyChanging()
                Me._Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property
#End Region

End Class
End Namespace
