Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

Namespace Common
''' <summary>
''' No Name is given, so LINQ to SQL maps this class to a table of the same name; renaming the class
''' changes the table it reads and writes. The primary key is the pair Kaik_nend and Jgynusi_mei. No
''' member is marked IsVersion, so every column without UpdateCheck.Never is compared with its
''' loaded value in the WHERE clause of updates and deletes. If another session has changed any such
''' column since the row was loaded, the statement matches no row and SubmitChanges reports a change
''' conflict.
''' </summary>
<Table()>
Public Class T200_snkb1
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Every instance shares this object, and nothing writes to it after it is created.
    ''' SendPropertyChanging explains why its name is empty.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' LINQ to SQL fills these fields directly through the Storage names in the Column attributes
    ''' and skips the setters, so loading a row raises no change events. Code in this class that
    ''' writes one of these fields directly, instead of through its property, skips change tracking
    ''' in the same way.
    ''' </summary>
    Private _Kaik_nend As Integer

    ''' <summary>
    ''' Like every String field in this class, this starts as Nothing in an instance made with New,
    ''' so a new record needs a value here before its insert is submitted. Two records with the same
    ''' Kaik_nend and the same text here cannot both be stored: the second insert breaks the primary
    ''' key and its SubmitChanges fails.
    ''' </summary>
    Private _Jgynusi_mei As String

    ''' <summary>
    ''' This column allows NULL and adds no padding, so the field has three distinct states. Nothing
    ''' is written as NULL, an empty string is written as an empty string, and any other text is
    ''' written as given. SQL Server does not treat NULL and an empty string as equal, so a query
    ''' that tests for one of them misses rows that hold the other.
    ''' </summary>
    Private _Zmsho_mei As String

    ''' <summary>
    ''' A Nullable(Of Date) field starts without a value, so a new record writes NULL to teshts_date
    ''' unless it is assigned. Reading .Value while it is Nothing throws InvalidOperationException.
    ''' GetValueOrDefault returns Date.MinValue instead, and passing that result back into any of
    ''' this class's date properties makes that record's submit fail.
    ''' </summary>
    Private _Teshts_date As Nullable(Of Date)

    Private _Teshts_mm As String

    Private _Teshts_dd As String

    ''' <summary>
    ''' This is a two-character string column outside the key, while _Kaik_nend is the Integer key
    ''' column. No setter here derives one from the other, so changing Kaik_nend leaves this value
    ''' as it was. Changing this value on a tracked record is allowed, where changing Kaik_nend is
    ''' not.
    ''' </summary>
    Private _Kaik_nend_wrk As String

    Private _Snkksh_mei As String

    ''' <summary>
    ''' Like every Nullable(Of Byte) code here, this starts as Nothing, not 0. GetValueOrDefault
    ''' returns 0 for an unset code, so code that reads it that way cannot tell an unset code from
    ''' an explicit 0. HasValue separates the two cases.
    ''' </summary>
    Private _Jush_kbn As Nullable(Of Byte)

    Private _Post_no As String

    ''' <summary>
    ''' This and _Post_no are separate columns with separate setters. Nothing in this class builds
    ''' one from the other, so a record can carry seven characters in Post_no and an unrelated
    ''' value, or Nothing, here.
    ''' </summary>
    Private _Post_no_4kt As String

    Private _Jush_mei As String

    Private _Jush_kdn_mei As String

    Private _Gngo_0101_mei As String

    Private _Jush_0101_mei As String

    Private _Shme_kana As String

    Private _Shme_mei As String

    Private _Sex_kbn As Nullable(Of Byte)

    Private _Shkgy_mei As String

    Private _Meish_mei As String

    Private _Stinsh_shme_mei As String

    Private _Stinsh_zkgr_kbn As Nullable(Of Byte)

    Private _Birth_gngo_kbn As Nullable(Of Byte)

    Private _Birth_date As Nullable(Of Date)

    Private _Birth_mm As String

    Private _Birth_dd As String

    Private _Tel_no As String

    ''' <summary>
    ''' In VB, an If test on a Nullable(Of Boolean) that is Nothing takes the Else branch, and Not
    ''' applied to Nothing gives Nothing again. For an unset flag, both If rec.Frke_kizk_flg Then
    ''' and If Not rec.Frke_kizk_flg Then skip their Then branch, so a two-way test written that way
    ''' silently drops the unset case. HasValue, or a comparison with Is Nothing, is needed to catch
    ''' it.
    ''' </summary>
    Private _Frke_kizk_flg As Nullable(Of Boolean)

    Private _Snkk_aoir_flg As Nullable(Of Boolean)

    Private _Snkk_bnri_flg As Nullable(Of Boolean)

    Private _Shinkoku_kokushutsu_flg As Nullable(Of Boolean)

    Private _Snkk_snshts_flg As Nullable(Of Boolean)

    Private _Snkk_snshts_snsi_flg As Nullable(Of Boolean)

    Private _Snkk_shusi_flg As Nullable(Of Boolean)

    Private _Tkno_hyj_flg As Nullable(Of Boolean)

    ''' <summary>
    ''' Read back from the eight-character column, a value such as "1234" arrives with four spaces
    ''' after it. TrimEnd turns it back into "1234". A direct comparison with "1234", or a
    ''' dictionary lookup that mixes padded and unpadded text, treats the two as different values.
    ''' </summary>
    Private _Seir_no As String

    Private _Eigy_shny_kbn As Nullable(Of Byte)

    ''' <summary>
    ''' Decimal holds values up to about 7.9 × 10^28, while the Money column stops near 922 trillion
    ''' and keeps four decimal places. The field therefore accepts amounts the column cannot store.
    ''' Like the other amounts, it starts as Nothing and is written as NULL until it is assigned.
    ''' </summary>
    Private _Eigy_shny_kngk As Nullable(Of Decimal)

    Private _Ngy_shny_kbn As Nullable(Of Byte)

    Private _Ngy_shny_kngk As Nullable(Of Decimal)

    Private _Fdsn_shny_kbn As Nullable(Of Byte)

    Private _Fdsn_shny_kbn2 As Nullable(Of Byte)

    ''' <summary>
    ''' Money keeps four decimal places. An amount assigned as 10.12346 stays 10.12346 in this
    ''' field, but the column stores 10.1235. This record goes on returning 10.12346 until it is
    ''' loaded again, and the reloaded record returns 10.1235.
    ''' </summary>
    Private _Fdsn_shny_kngk As Nullable(Of Decimal)

    Private _Rsh_shny_kngk As Nullable(Of Decimal)

    Private _Hito_shny_kngk As Nullable(Of Decimal)

    Private _Kyy_shny_kngk As Nullable(Of Decimal)

    Private _Kyy_shny_kbn As Nullable(Of Byte)

    Private _Zts_nnkn_shny_kngk As Nullable(Of Decimal)

    Private _Zts_gyum_shny_kbn As Nullable(Of Byte)

    Private _Zts_gyum_shny_kngk As Nullable(Of Decimal)

    Private _Zts_othe_shny_kbn As Nullable(Of Byte)

    Private _Zts_othe_shny_kngk As Nullable(Of Decimal)

    Private _Sgjot_tnk_shny_kngk As Nullable(Of Decimal)

    Private _Sgjot_chk_shny_kngk As Nullable(Of Decimal)

    Private _Ichj_shny_kngk As Nullable(Of Decimal)

    Private _Eigy_shtk_kngk As Nullable(Of Decimal)

    Private _Ngy_shtk_kngk As Nullable(Of Decimal)

    Private _Fdsn_shtk_kngk As Nullable(Of Decimal)

    Private _Rsh_shtk_kngk As Nullable(Of Decimal)

    Private _Hito_shtk_kngk As Nullable(Of Decimal)

    Private _Kyy_shtk_kngk As Nullable(Of Decimal)

    ''' <summary>
    ''' Unlike the Nullable(Of Byte) codes, this code is a String. Moving a value between it and a
    ''' TinyInt code such as _Kyy_shny_kbn takes an explicit conversion, and a value read from this
    ''' column brings its trailing padding into that conversion.
    ''' </summary>
    Private _Kyy_shtk_kbn As String

    Private _Zts_nnkn_shtk_kngk As Nullable(Of Decimal)

    Private _Zts_gyum_shtk_kngk As Nullable(Of Decimal)

    Private _Zts_othe_shtk_kngk As Nullable(Of Decimal)

    Private _Zts_shtk_kngk As Nullable(Of Decimal)

    Private _Sgjot_ichj_shtk_kngk As Nullable(Of Decimal)

    Private _Gk_shtk_kngk As Nullable(Of Decimal)

    Private _Ztsson_koj_kngk As Nullable(Of Decimal)

    Private _Iryh_koj_kngk As Nullable(Of Decimal)

    Private _Shkihkn_koj_kngk As Nullable(Of Decimal)

    Private _Shkbkgy_kysi_koj_kngk As Nullable(Of Decimal)

    Private _Semehkn_koj_kngk As Nullable(Of Decimal)

    Private _Jshnhkn_koj_kngk As Nullable(Of Decimal)

    Private _Kfkn_koj_kngk As Nullable(Of Decimal)

    Private _Kfkn_koj_kbn As Nullable(Of Byte)

    Private _Kaf_koj_kngk As Nullable(Of Decimal)

    Private _Kaf_koj_kbn As Nullable(Of Byte)

    Private _Knrogkse_shgish_koj_kngk As Nullable(Of Decimal)

    Private _Higush_tkbts_koj_kbn As Nullable(Of Byte)

    Private _Higush_tkbts_koj_kbn2 As Nullable(Of Byte)

    Private _Higush_higushtkbts_koj_kngk As Nullable(Of Decimal)

    Private _Higush_koj_kngk As Nullable(Of Decimal)

    Private _Higush_tkbts_koj_kngk As Nullable(Of Decimal)

    Private _Fyo_koj_kngk As Nullable(Of Decimal)

    Private _Fyo_koj_kbn As Nullable(Of Byte)

    Private _Kis_koj_kngk As Nullable(Of Decimal)

    Private _Nencho_tekiyou_bunrui_kojo_gokei As Nullable(Of Decimal)

    Private _Gk_koj_knfk As Nullable(Of Decimal)

    Private _Kz_shtk_kngk As Nullable(Of Decimal)

    Private _Kz_shtk_zegk_kngk As Nullable(Of Decimal)

    Private _Hito_koj_kngk As Nullable(Of Decimal)

    Private _Tos_zegk_mei As String

    Private _Tos_zegk_flg As Nullable(Of Byte)

    Private _Tos_zegk_tkbts_koj_kngk As Nullable(Of Decimal)

    Private _Jutk_krir_tkbts_koj_kngk As Nullable(Of Decimal)

    Private _Jutk_krir_tkbts_koj_kbn As Nullable(Of Byte)

    Private _Jutk_krir_tkbts_koj_kbn2 As Nullable(Of Byte)

    Private _Seto_kfkn_tkbts_koj_kngk As Nullable(Of Decimal)

    Private _Seto_kfkn_tkbts_koj_kbn As Nullable(Of Byte)

    Private _Jutk_tishn_tkbts_koj_kbn As Nullable(Of Byte)

    Private _Jutk_tishn_tkbts_koj_kngk As Nullable(Of Decimal)

    Private _Dens_shmei_tkri_koj_kngk As Nullable(Of Decimal)

    Private _Sshhk_shtk_zegk_kngk As Nullable(Of Decimal)

    ''' <summary>
    ''' A Boolean cannot be Nothing, so a record made with New and a record whose column holds 0
    ''' both return False. Code reading this value cannot tell whether False was assigned on purpose
    ''' or left at its default.
    ''' </summary>
    Private _Saigi_gnmn_flg As Boolean

    Private _Gikk_zegk_koj_flg As Boolean

    ''' <summary>
    ''' The name ends in flg, but the field is Nullable(Of Decimal) and its column is Money. It
    ''' holds an amount with up to four decimal places, or Nothing, not True and False. Its setter
    ''' follows the amount pattern, so 0 and 0.00 compare equal and raise nothing.
    ''' </summary>
    Private _Saigi_gikk_koj_flg As Nullable(Of Decimal)

    Private _Saigi_gnmn_kngk As Nullable(Of Decimal)

    Private _Sai_sshhk_shtk_zegk_kngk As Nullable(Of Decimal)

    ''' <summary>
    ''' Nullable(Of Byte) holds 0 through 255 or Nothing. VB checks integer overflow by default, so
    ''' converting 300 to Byte at the call site throws OverflowException before this property's
    ''' setter runs, and the field keeps its old value.
    ''' </summary>
    Private _Riw6_tkbts_zegk_koj_nnzu As Nullable(Of Byte)

    Private _Riw6_tkbts_zegk_koj_nnzu_2 As Nullable(Of Byte)

    Private _Riw6_tkbts_zegk_koj_kngk As Nullable(Of Decimal)

    Private _Sai_sai_sshhk_shtk_zegk_kngk As Nullable(Of Decimal)

    Private _Fku_tkbts_shtk_zigk As Nullable(Of Decimal)

    Private _Stkzi_oyb_fku_tkbts_shtk_zigk As Nullable(Of Decimal)

    Private _Gikk_zegk_koj_kngk As Nullable(Of Decimal)

    Private _Gikk_zegk_koj_kbn As Nullable(Of Byte)

    Private _Snkk_noz_kngk As Nullable(Of Decimal)

    Private _Yot_noz_kngk As Nullable(Of Decimal)

    Private _Q3_noz_kngk As Nullable(Of Decimal)

    Private _Q3_knp_kngk As Nullable(Of Decimal)

    Private _Shusi_before_Q3_noz_kngk As Nullable(Of Decimal)

    Private _Shusi_Q3_noz_zuk_kngk As Nullable(Of Decimal)

    Private _Gk_nnkn_igi_shtk_kngk As Nullable(Of Decimal)

    Private _Gk_higsh_shtk_kngk As Nullable(Of Decimal)

    Private _Gk_snjsh_kyy_kngk As Nullable(Of Decimal)

    Private _Aoir_tkbts_koj_kngk As Nullable(Of Decimal)

    Private _Gk_zts_ichj_gnsn_kngk As Nullable(Of Decimal)

    Private _Minof_gnsn_zegk_kngk As Nullable(Of Decimal)

    Private _Hnnn_sshhk_krks_snshts_kngk As Nullable(Of Decimal)

    Private _Hekn_kze_kngk As Nullable(Of Decimal)

    Private _Hend_rinj_shtk_kbn As Nullable(Of Byte)

    Private _Hend_rinj_shtk_kngk As Nullable(Of Decimal)

    Private _Shnse_kgn_nof_kngk As Nullable(Of Decimal)

    Private _Enno_tdk_kngk As Nullable(Of Decimal)

    Private _Knyu_kkn_mei As String

    Private _Knyu_kkn_kbn As Nullable(Of Byte)

    Private _Knyu_kkn_stn_mei As String

    Private _Knyu_kkn_hstn_kbn As Nullable(Of Byte)

    Private _Knyu_kkn_ybnkyk_mei As String

    Private _Knyu_kkn_yknshri_othe_mei As String

    ''' <summary>
    ''' The text in _Knyu_kkn_yknshri_othe_mei and this flag have separate setters. Setting one
    ''' leaves the other as it was. A record can therefore hold text there while this flag is
    ''' Nothing or False, or hold True here with no text.
    ''' </summary>
    Private _Knyu_kkn_yknshri_othe_flg As Nullable(Of Boolean)

    Private _Knyu_kkn_yknshri_fts_flg As Nullable(Of Boolean)

    Private _Knyu_kkn_yknshri_toz_flg As Nullable(Of Boolean)

    Private _Knyu_kkn_yknshri_nozjunb_flg As Nullable(Of Boolean)

    Private _Knyu_kkn_yknshri_chochk_flg As Nullable(Of Boolean)

    Private _Knyu_kkn_koza_no As String

    Private _Knyu_kkn_kuknuktr_kuzturk_dui_flg As Nullable(Of Boolean)

    Private _Knyu_kkn_kuknuktr_kuzturk_ryu_flg As Nullable(Of Boolean)

    Private _Jgyu_eigyutu_tkritkyurn As String

    Private _Jgyu_nugyu_tkritkyurn As String

    Private _Hdusn_tkritkyurn As String

    Private _Zts_tkritkyurn As String

    Private _Zts_gyum_tkritkyurn As String

    Private _Zts_othe_tkritkyurn As String

    Private _Sshksytkzigk_tkritkyurn As String

    Private _Iryh_koj_kngk_kbn As Nullable(Of Byte)

    Private _Etax_check_flg As Nullable(Of Boolean)

    Private _Sishksn_date As Nullable(Of Date)

    ''' <summary>
    ''' Only the three DateTime columns skip the concurrency check. This name is not one of them, so
    ''' its loaded value appears in the WHERE clause of every update. If another session rewrote it
    ''' after this record was loaded, the update fails with a change conflict, even though the date
    ''' beside it would not cause one.
    ''' </summary>
    Private _Sishksnusr_mei As String

    ''' <summary>
    ''' This is part of the composite key. An Integer starts at 0, so a new record whose Kaik_nend
    ''' is never set is inserted with 0 in this key column. LINQ to SQL refuses to submit a change
    ''' to a key member of a record it already tracks. To move a record to another key, insert a new
    ''' record and delete the old one.
    ''' </summary>
    <Column(Name:="kaik_nend", Storage:="_Kaik_nend", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property Kaik_nend As Integer
        Get
            ' Reading raises no event and never marks the record modified. A record made with New
            ' returns 0 here until it is assigned, and any Integer, including a negative one,
            ' passes the setter. Within one DataContext, a second query for the same key returns
            ' the same tracked object, so its in-memory values win over the row's. After a failed
            ' SubmitChanges the field still holds the last assigned value, since nothing in this
            ' class puts the old one back.
            Return Me._Kaik_nend
        End Get

        Set
            ' The comparison stops an assignment of the current value from raising either event.
            ' Setting unchanged data again therefore does not mark the record as modified or add
            ' it to the next update.
            If (Me._Kaik_nend <> value) Then
                ' This must run before the field is written. LINQ to SQL copies the record's
                ' original values when this notification arrives. Raised after the assignment,
                ' that copy would already hold the new value, and SubmitChanges would find nothing
                ' to update.
                Me.SendPropertyChanging()
                ' If a PropertyChanging handler throws, execution never reaches this line and the
                ' field keeps its old value. A PropertyChanged handler that throws runs after the
                ' field has already changed, so the new value stays in place and the record stays
                ' marked as modified.
                Me._Kaik_nend = value
                ' This is raised after the assignment, so a handler that reads Kaik_nend sees the
                ' new value. The compiler does not tie the name string to the property. Renaming a
                ' property without also changing its string leaves listeners waiting for a name
                ' that is never sent.
                Me.SendPropertyChanged("Kaik_nend")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the other half of the key. String.Equals here compares ordinally, so "abc" and "ABC"
    ''' are different values in memory, yet under a case-insensitive collation SQL Server treats
    ''' them as the same key. SQL Server also ignores trailing spaces when it compares strings, so
    ''' "abc" and "abc " collide as keys. The setter accepts Nothing, but the NOT NULL column makes
    ''' the submit fail.
    ''' </summary>
    <Column(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property Jgynusi_mei As String
        Get
            ' A record loaded from the database returns the text exactly as the column holds it.
            ' Under a case-insensitive collation, a query for "abc" can return a row whose key
            ' reads "ABC". Code that then compares this result ordinally with the text it searched
            ' for sees two different values.
            Return Me._Jgynusi_mei
        End Get

        Set
            ' The shared String.Equals accepts Nothing on either side. Nothing equals Nothing, but
            ' Nothing differs from "", so replacing Nothing with "" counts as a change and writes
            ' the column.
            If (String.Equals(Me._Jgynusi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Jgynusi_mei = value
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar lengths count UTF-16 code units, not visible characters. Six ordinary characters
    ''' fit this column. A character outside the Basic Multilingual Plane takes two of the six
    ''' units, so only three such characters fit.
    ''' </summary>
    <Column(Name:="zmsho_mei", Storage:="_Zmsho_mei", DbType:="NVarChar(6)")>
    Public Property Zmsho_mei As String
        Get
            Return Me._Zmsho_mei
        End Get

        Set
            ' String.Equals here is ordinal and case-sensitive. Changing "ab" to "AB" raises both
            ' events and sends the column in the next update, even where the database collation
            ' would call the two equal. Changing "ab" to "ab " is a change here as well.
            If (String.Equals(Me._Zmsho_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Zmsho_mei = value
                Me.SendPropertyChanged("Zmsho_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the WHERE clause that detects concurrent edits.
    ''' A value that another session changed after this row was loaded is overwritten without any
    ''' conflict. A SQL Server datetime keeps time only to about 1/300 of a second and cannot hold
    ''' Date.MinValue, which makes the submit fail. Use Nothing for an absent date.
    ''' </summary>
    <Column(Name:="teshts_date", Storage:="_Teshts_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Teshts_date As Nullable(Of Date)
        Get
            ' Nullable(Of Date) is a structure, so the caller receives a copy. Nothing a caller
            ' does with that copy reaches the record; only an assignment through the setter
            ' changes the field and raises the events.
            Return Me._Teshts_date
        End Get

        Set
            ' Nullable Equals treats two Nothing values as equal and treats Nothing as different
            ' from any date. Date equality compares ticks only, so changing just the Kind of an
            ' otherwise equal value raises no notification.
            If (Me._Teshts_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                ' The field keeps full tick precision, but the datetime column rounds to steps of
                ' about three milliseconds. A time ending in .001 seconds is saved as .000. A copy
                ' of this record loaded later returns a Date that does not equal the one held
                ' here, and assigning this value to that copy raises the change events again.
                Me._Teshts_date = value
                Me.SendPropertyChanged("Teshts_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(2) has a fixed length, so a shorter value comes back padded with spaces: "3" is read
    ''' back as "3 ". String.Equals compares exactly, so assigning "3" to a loaded "3 " counts as a
    ''' change and marks the record as modified. Nothing in this class keeps this field in step with
    ''' Teshts_date; each setter changes only its own field.
    ''' </summary>
    <Column(Name:="teshts_mm", Storage:="_Teshts_mm", DbType:="NChar(2)")>
    Public Property Teshts_mm As String
        Get
            Return Me._Teshts_mm
        End Get

        Set
            ' A full two-character value such as "03" is stored and read back as "03". Assigning
            ' "03" again to that loaded record finds the strings equal and raises nothing.
            If (String.Equals(Me._Teshts_mm, value) = False) Then
                Me.SendPropertyChanging()
                Me._Teshts_mm = value
                Me.SendPropertyChanged("Teshts_mm")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This has the same two-character padding as Teshts_mm: "7" is read back as "7 ".
    ''' </summary>
    <Column(Name:="teshts_dd", Storage:="_Teshts_dd", DbType:="NChar(2)")>
    Public Property Teshts_dd As String
        Get
            Return Me._Teshts_dd
        End Get

        Set
            If (String.Equals(Me._Teshts_dd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Teshts_dd = value
                Me.SendPropertyChanged("Teshts_dd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is NOT NULL and fixed at two characters. A one-character value is stored and read
    ''' back with one trailing space, and Nothing makes the submit fail.
    ''' </summary>
    <Column(Name:="kaik_nend_wrk", Storage:="_Kaik_nend_wrk", DbType:="NChar(2) NOT NULL", CanBeNull:=False)>
    Public Property Kaik_nend_wrk As String
        Get
            Return Me._Kaik_nend_wrk
        End Get

        Set
            ' A PropertyChanged handler that assigns this property again re-enters this setter.
            ' The equality test ends that chain as soon as the handler assigns the value already
            ' stored. A handler that keeps assigning a different value keeps re-entering.
            If (String.Equals(Me._Kaik_nend_wrk, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kaik_nend_wrk = value
                Me.SendPropertyChanged("Kaik_nend_wrk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This follows the same two-character padding and NOT NULL rule as Kaik_nend_wrk.
    ''' </summary>
    <Column(Name:="snkksh_mei", Storage:="_Snkksh_mei", DbType:="NChar(2) NOT NULL", CanBeNull:=False)>
    Public Property Snkksh_mei As String
        Get
            Return Me._Snkksh_mei
        End Get

        Set
            ' An empty string is not Nothing, so it passes the NOT NULL rule. In an NChar(2)
            ' column it is stored as two spaces and read back as two spaces. Assigning "" to that
            ' loaded record then counts as a change again.
            If (String.Equals(Me._Snkksh_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Snkksh_mei = value
                Me.SendPropertyChanged("Snkksh_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the first of the TinyInt codes; the Byte type already limits values to 0 through
    ''' 255. Nothing and 0 are different values, so changing Nothing to 0 raises the change events
    ''' and writes the column.
    ''' </summary>
    <Column(Name:="jush_kbn", Storage:="_Jush_kbn", DbType:="TinyInt")>
    Public Property Jush_kbn As Nullable(Of Byte)
        Get
            Return Me._Jush_kbn
        End Get

        Set
            ' When both sides have a value, Nullable Equals compares the Bytes: 3 to 3 raises
            ' nothing, and 3 to 4 raises both events. 3 to Nothing also raises both events,
            ' because only one side has a value, and the column is then written as NULL.
            If (Me._Jush_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jush_kbn = value
                Me.SendPropertyChanged("Jush_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is NOT NULL and holds seven fixed characters. A shorter value such as "12345" is
    ''' read back as "12345" followed by two spaces, and Nothing makes the submit fail.
    ''' </summary>
    <Column(Name:="post_no", Storage:="_Post_no", DbType:="NChar(7) NOT NULL", CanBeNull:=False)>
    Public Property Post_no As String
        Get
            Return Me._Post_no
        End Get

        Set
            ' Seven characters such as "1234567" fill the column exactly and come back unchanged.
            ' "123-4567" has eight characters, one more than the column holds. The setter takes it
            ' anyway, because only the column limits the length.
            If (String.Equals(Me._Post_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Post_no = value
                Me.SendPropertyChanged("Post_no")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column holds four fixed characters, so "12" is read back as "12" followed by two spaces.
    ''' </summary>
    <Column(Name:="post_no_4kt", Storage:="_Post_no_4kt", DbType:="NChar(4)")>
    Public Property Post_no_4kt As String
        Get
            Return Me._Post_no_4kt
        End Get

        Set
            If (String.Equals(Me._Post_no_4kt, value) = False) Then
                Me.SendPropertyChanging()
                Me._Post_no_4kt = value
                Me.SendPropertyChanged("Post_no_4kt")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar columns add no padding. The setter accepts a string of any length, and nothing in
    ''' this class limits it to the column's 30 characters.
    ''' </summary>
    <Column(Name:="jush_mei", Storage:="_Jush_mei", DbType:="NVarChar(30)")>
    Public Property Jush_mei As String
        Get
            Return Me._Jush_mei
        End Get

        Set
            ' String.Equals compares characters, not references. Assigning a different String
            ' object with the same text, such as one built by concatenation, raises nothing and
            ' leaves the record unmodified.
            If (String.Equals(Me._Jush_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Jush_mei = value
                Me.SendPropertyChanged("Jush_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Because Name is given, the column stays jush_kdn_mei if the property is renamed. The string
    ''' passed to SendPropertyChanged does not follow a rename, and neither do data bindings that
    ''' name the property.
    ''' </summary>
    <Column(Name:="jush_kdn_mei", Storage:="_Jush_kdn_mei", DbType:="NVarChar(30)")>
    Public Property Jush_kdn_mei As String
        Get
            Return Me._Jush_kdn_mei
        End Get

        Set
            If (String.Equals(Me._Jush_kdn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Jush_kdn_mei = value
                Me.SendPropertyChanged("Jush_kdn_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is NOT NULL and fixed at two characters, padded like Kaik_nend_wrk.
    ''' </summary>
    <Column(Name:="gngo_0101_mei", Storage:="_Gngo_0101_mei", DbType:="NChar(2) NOT NULL", CanBeNull:=False)>
    Public Property Gngo_0101_mei As String
        Get
            Return Me._Gngo_0101_mei
        End Get

        Set
            If (String.Equals(Me._Gngo_0101_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Gngo_0101_mei = value
                Me.SendPropertyChanged("Gngo_0101_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Storage string must name an existing field of this class. If the field is renamed and
    ''' this string is not, LINQ to SQL throws when it builds the mapping for the class, before any
    ''' row is read.
    ''' </summary>
    <Column(Name:="jush_0101_mei", Storage:="_Jush_0101_mei", DbType:="NVarChar(30)")>
    Public Property Jush_0101_mei As String
        Get
            Return Me._Jush_0101_mei
        End Get

        Set
            If (String.Equals(Me._Jush_0101_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Jush_0101_mei = value
                Me.SendPropertyChanged("Jush_0101_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' DbType is used when DataContext.CreateDatabase builds the table, and it gives the type of
    ''' the parameters in the commands that LINQ to SQL sends. Editing it here does not alter a
    ''' table that already exists.
    ''' </summary>
    <Column(Name:="shme_kana", Storage:="_Shme_kana", DbType:="NVarChar(24)")>
    Public Property Shme_kana As String
        Get
            Return Me._Shme_kana
        End Get

        Set
            If (String.Equals(Me._Shme_kana, value) = False) Then
                Me.SendPropertyChanging()
                Me._Shme_kana = value
                Me.SendPropertyChanged("Shme_kana")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This column takes twelve UTF-16 code units, half the 24 that Shme_kana allows. Text that
    ''' fits Shme_kana can be too long here, and neither setter checks length.
    ''' </summary>
    <Column(Name:="shme_mei", Storage:="_Shme_mei", DbType:="NVarChar(12)")>
    Public Property Shme_mei As String
        Get
            Return Me._Shme_mei
        End Get

        Set
            If (String.Equals(Me._Shme_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Shme_mei = value
                Me.SendPropertyChanged("Shme_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' In VB, = on a Nullable(Of Byte) is lifted: rec.Sex_kbn = Nothing gives Nothing, and If
    ''' treats that as False, so the test never succeeds. Is Nothing or HasValue finds an unset
    ''' code. For an unset code, rec.Sex_kbn = 1 also gives Nothing, which If treats as False.
    ''' </summary>
    <Column(Name:="sex_kbn", Storage:="_Sex_kbn", DbType:="TinyInt")>
    Public Property Sex_kbn As Nullable(Of Byte)
        Get
            Return Me._Sex_kbn
        End Get

        Set
            If (Me._Sex_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Sex_kbn = value
                Me.SendPropertyChanged("Sex_kbn")
            End If
        End Set
    End Property

    <Column(Name:="shkgy_mei", Storage:="_Shkgy_mei", DbType:="NVarChar(12)")>
    Public Property Shkgy_mei As String
        Get
            Return Me._Shkgy_mei
        End Get

        Set
            If (String.Equals(Me._Shkgy_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Shkgy_mei = value
                Me.SendPropertyChanged("Shkgy_mei")
            End If
        End Set
    End Property

    <Column(Name:="meish_mei", Storage:="_Meish_mei", DbType:="NVarChar(60)")>
    Public Property Meish_mei As String
        Get
            Return Me._Meish_mei
        End Get

        Set
            If (String.Equals(Me._Meish_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Meish_mei = value
                Me.SendPropertyChanged("Meish_mei")
            End If
        End Set
    End Property

    <Column(Name:="stinsh_shme_mei", Storage:="_Stinsh_shme_mei", DbType:="NVarChar(12)")>
    Public Property Stinsh_shme_mei As String
        Get
            Return Me._Stinsh_shme_mei
        End Get

        Set
            If (String.Equals(Me._Stinsh_shme_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Stinsh_shme_mei = value
                Me.SendPropertyChanged("Stinsh_shme_mei")
            End If
        End Set
    End Property

    <Column(Name:="stinsh_zkgr_kbn", Storage:="_Stinsh_zkgr_kbn", DbType:="TinyInt")>
    Public Property Stinsh_zkgr_kbn As Nullable(Of Byte)
        Get
            Return Me._Stinsh_zkgr_kbn
        End Get

        Set
            If (Me._Stinsh_zkgr_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Stinsh_zkgr_kbn = value
                Me.SendPropertyChanged("Stinsh_zkgr_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This code, Birth_date, Birth_mm and Birth_dd each have a separate setter. Filling all four
    ''' raises four PropertyChanging and four PropertyChanged events. A handler that runs between
    ''' them sees some birth fields already new and others still old.
    ''' </summary>
    <Column(Name:="birth_gngo_kbn", Storage:="_Birth_gngo_kbn", DbType:="TinyInt")>
    Public Property Birth_gngo_kbn As Nullable(Of Byte)
        Get
            Return Me._Birth_gngo_kbn
        End Get

        Set
            If (Me._Birth_gngo_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Birth_gngo_kbn = value
                Me.SendPropertyChanged("Birth_gngo_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The same concurrency and range rules apply as for Teshts_date. Nothing in this class keeps
    ''' this value in step with Birth_mm, Birth_dd or Birth_gngo_kbn.
    ''' </summary>
    <Column(Name:="birth_date", Storage:="_Birth_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Birth_date As Nullable(Of Date)
        Get
            Return Me._Birth_date
        End Get

        Set
            ' A datetime column keeps no DateTimeKind. A Utc value assigned here is saved as its
            ' clock time, and a reloaded copy returns Kind Unspecified. Because Date equality
            ' ignores Kind, assigning the original Utc value to that reloaded record raises
            ' nothing when the ticks match.
            If (Me._Birth_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Birth_date = value
                Me.SendPropertyChanged("Birth_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This holds two fixed characters like Teshts_mm, so "5" is read back as "5 ".
    ''' </summary>
    <Column(Name:="birth_mm", Storage:="_Birth_mm", DbType:="NChar(2)")>
    Public Property Birth_mm As String
        Get
            Return Me._Birth_mm
        End Get

        Set
            If (String.Equals(Me._Birth_mm, value) = False) Then
                Me.SendPropertyChanging()
                Me._Birth_mm = value
                Me.SendPropertyChanged("Birth_mm")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This has the same two-character padding, so "9" is read back as "9 ".
    ''' </summary>
    <Column(Name:="birth_dd", Storage:="_Birth_dd", DbType:="NChar(2)")>
    Public Property Birth_dd As String
        Get
            Return Me._Birth_dd
        End Get

        Set
            If (String.Equals(Me._Birth_dd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Birth_dd = value
                Me.SendPropertyChanged("Birth_dd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Every checked column takes part in the WHERE clause, whichever members changed. For example,
    ''' session A loads a row with Eigy_shny_kngk 100, and session B sets it to 200 and saves. A
    ''' then changes only Tel_no and submits. A's update requires eigy_shny_kngk = 100, matches no
    ''' row, and raises a change conflict.
    ''' </summary>
    <Column(Name:="tel_no", Storage:="_Tel_no", DbType:="NVarChar(16)")>
    Public Property Tel_no As String
        Get
            Return Me._Tel_no
        End Get

        Set
            ' The UPDATE that LINQ to SQL sends sets only the members whose setters raised events.
            ' If Tel_no is the only property changed on a loaded record, the SET clause holds
            ' tel_no alone, while the WHERE clause still lists the key and every checked column.
            If (String.Equals(Me._Tel_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tel_no = value
                Me.SendPropertyChanged("Tel_no")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the first of the nullable Bit flags, which have three states. Nothing and False are
    ''' different, so setting False on a record that holds Nothing raises the events and writes the
    ''' column. Code that reads these flags must handle Nothing as well as True and False.
    ''' </summary>
    <Column(Name:="frke_kizk_flg", Storage:="_Frke_kizk_flg", DbType:="Bit")>
    Public Property Frke_kizk_flg As Nullable(Of Boolean)
        Get
            Return Me._Frke_kizk_flg
        End Get

        Set
            If (Me._Frke_kizk_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Frke_kizk_flg = value
                Me.SendPropertyChanged("Frke_kizk_flg")
            End If
        End Set
    End Property

    <Column(Name:="snkk_aoir_flg", Storage:="_Snkk_aoir_flg", DbType:="Bit")>
    Public Property Snkk_aoir_flg As Nullable(Of Boolean)
        Get
            Return Me._Snkk_aoir_flg
        End Get

        Set
            If (Me._Snkk_aoir_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Snkk_aoir_flg = value
                Me.SendPropertyChanged("Snkk_aoir_flg")
            End If
        End Set
    End Property

    <Column(Name:="snkk_bnri_flg", Storage:="_Snkk_bnri_flg", DbType:="Bit")>
    Public Property Snkk_bnri_flg As Nullable(Of Boolean)
        Get
            Return Me._Snkk_bnri_flg
        End Get

        Set
            If (Me._Snkk_bnri_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Snkk_bnri_flg = value
                Me.SendPropertyChanged("Snkk_bnri_flg")
            End If
        End Set
    End Property

    <Column(Name:="shinkoku_kokushutsu_flg", Storage:="_Shinkoku_kokushutsu_flg", DbType:="Bit")>
    Public Property Shinkoku_kokushutsu_flg As Nullable(Of Boolean)
        Get
            Return Me._Shinkoku_kokushutsu_flg
        End Get

        Set
            If (Me._Shinkoku_kokushutsu_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Shinkoku_kokushutsu_flg = value
                Me.SendPropertyChanged("Shinkoku_kokushutsu_flg")
            End If
        End Set
    End Property

    <Column(Name:="snkk_snshts_flg", Storage:="_Snkk_snshts_flg", DbType:="Bit")>
    Public Property Snkk_snshts_flg As Nullable(Of Boolean)
        Get
            Return Me._Snkk_snshts_flg
        End Get

        Set
            If (Me._Snkk_snshts_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Snkk_snshts_flg = value
                Me.SendPropertyChanged("Snkk_snshts_flg")
            End If
        End Set
    End Property

    <Column(Name:="snkk_snshts_snsi_flg", Storage:="_Snkk_snshts_snsi_flg", DbType:="Bit")>
    Public Property Snkk_snshts_snsi_flg As Nullable(Of Boolean)
        Get
            Return Me._Snkk_snshts_snsi_flg
        End Get

        Set
            If (Me._Snkk_snshts_snsi_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Snkk_snshts_snsi_flg = value
                Me.SendPropertyChanged("Snkk_snshts_snsi_flg")
            End If
        End Set
    End Property

    <Column(Name:="snkk_shusi_flg", Storage:="_Snkk_shusi_flg", DbType:="Bit")>
    Public Property Snkk_shusi_flg As Nullable(Of Boolean)
        Get
            Return Me._Snkk_shusi_flg
        End Get

        Set
            If (Me._Snkk_shusi_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Snkk_shusi_flg = value
                Me.SendPropertyChanged("Snkk_shusi_flg")
            End If
        End Set
    End Property

    <Column(Name:="tkno_hyj_flg", Storage:="_Tkno_hyj_flg", DbType:="Bit")>
    Public Property Tkno_hyj_flg As Nullable(Of Boolean)
        Get
            Return Me._Tkno_hyj_flg
        End Get

        Set
            If (Me._Tkno_hyj_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tkno_hyj_flg = value
                Me.SendPropertyChanged("Tkno_hyj_flg")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column holds eight fixed characters, so "1234" is read back with four trailing spaces,
    ''' and comparing it with "1234" in code fails.
    ''' </summary>
    <Column(Name:="seir_no", Storage:="_Seir_no", DbType:="NChar(8)")>
    Public Property Seir_no As String
        Get
            Return Me._Seir_no
        End Get

        Set
            If (String.Equals(Me._Seir_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Seir_no = value
                Me.SendPropertyChanged("Seir_no")
            End If
        End Set
    End Property

    <Column(Name:="eigy_shny_kbn", Storage:="_Eigy_shny_kbn", DbType:="TinyInt")>
    Public Property Eigy_shny_kbn As Nullable(Of Byte)
        Get
            Return Me._Eigy_shny_kbn
        End Get

        Set
            If (Me._Eigy_shny_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Eigy_shny_kbn = value
                Me.SendPropertyChanged("Eigy_shny_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the first Money amount. The column keeps four decimal places and has a much smaller
    ''' range than Decimal, so a value beyond that range fails when submitted. Decimal equality
    ''' ignores scale: 100 and 100.00 compare equal. Replacing one with the other therefore raises
    ''' no event and leaves the record unmodified.
    ''' </summary>
    <Column(Name:="eigy_shny_kngk", Storage:="_Eigy_shny_kngk", DbType:="Money")>
    Public Property Eigy_shny_kngk As Nullable(Of Decimal)
        Get
            ' A Money column is read as a Decimal with four decimal places, so a stored 1500 is
            ' returned as 1500.0000, and ToString shows all four places. A format string such as
            ' "N0" controls what is shown without changing the value.
            Return Me._Eigy_shny_kngk
        End Get

        Set
            ' Changing Nothing to 0 raises both events, because Nullable Equals returns False when
            ' only one side has a value. The column goes from NULL to 0.0000, and the record joins
            ' the next update.
            If (Me._Eigy_shny_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Eigy_shny_kngk = value
                Me.SendPropertyChanged("Eigy_shny_kngk")
            End If
        End Set
    End Property

    <Column(Name:="ngy_shny_kbn", Storage:="_Ngy_shny_kbn", DbType:="TinyInt")>
    Public Property Ngy_shny_kbn As Nullable(Of Byte)
        Get
            Return Me._Ngy_shny_kbn
        End Get

        Set
            If (Me._Ngy_shny_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ngy_shny_kbn = value
                Me.SendPropertyChanged("Ngy_shny_kbn")
            End If
        End Set
    End Property

    <Column(Name:="ngy_shny_kngk", Storage:="_Ngy_shny_kngk", DbType:="Money")>
    Public Property Ngy_shny_kngk As Nullable(Of Decimal)
        Get
            Return Me._Ngy_shny_kngk
        End Get

        Set
            If (Me._Ngy_shny_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ngy_shny_kngk = value
                Me.SendPropertyChanged("Ngy_shny_kngk")
            End If
        End Set
    End Property

    <Column(Name:="fdsn_shny_kbn", Storage:="_Fdsn_shny_kbn", DbType:="TinyInt")>
    Public Property Fdsn_shny_kbn As Nullable(Of Byte)
        Get
            Return Me._Fdsn_shny_kbn
        End Get

        Set
            If (Me._Fdsn_shny_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Fdsn_shny_kbn = value
                Me.SendPropertyChanged("Fdsn_shny_kbn")
            End If
        End Set
    End Property

    <Column(Name:="fdsn_shny_kbn2", Storage:="_Fdsn_shny_kbn2", DbType:="TinyInt")>
    Public Property Fdsn_shny_kbn2 As Nullable(Of Byte)
        Get
            Return Me._Fdsn_shny_kbn2
        End Get

        Set
            If (Me._Fdsn_shny_kbn2.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Fdsn_shny_kbn2 = value
                Me.SendPropertyChanged("Fdsn_shny_kbn2")
            End If
        End Set
    End Property

    <Column(Name:="fdsn_shny_kngk", Storage:="_Fdsn_shny_kngk", DbType:="Money")>
    Public Property Fdsn_shny_kngk As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_shny_kngk
        End Get

        Set
            If (Me._Fdsn_shny_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Fdsn_shny_kngk = value
                Me.SendPropertyChanged("Fdsn_shny_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter accepts negative amounts, zero and Nothing alike. Nothing in this class limits
    ''' the sign or range beyond what Decimal itself allows.
    ''' </summary>
    <Column(Name:="rsh_shny_kngk", Storage:="_Rsh_shny_kngk", DbType:="Money")>
    Public Property Rsh_shny_kngk As Nullable(Of Decimal)
        Get
            Return Me._Rsh_shny_kngk
        End Get

        Set
            If (Me._Rsh_shny_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Rsh_shny_kngk = value
                Me.SendPropertyChanged("Rsh_shny_kngk")
            End If
        End Set
    End Property

    <Column(Name:="hito_shny_kngk", Storage:="_Hito_shny_kngk", DbType:="Money")>
    Public Property Hito_shny_kngk As Nullable(Of Decimal)
        Get
            Return Me._Hito_shny_kngk
        End Get

        Set
            If (Me._Hito_shny_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Hito_shny_kngk = value
                Me.SendPropertyChanged("Hito_shny_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kyy_shny_kngk", Storage:="_Kyy_shny_kngk", DbType:="Money")>
    Public Property Kyy_shny_kngk As Nullable(Of Decimal)
        Get
            Return Me._Kyy_shny_kngk
        End Get

        Set
            If (Me._Kyy_shny_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kyy_shny_kngk = value
                Me.SendPropertyChanged("Kyy_shny_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kyy_shny_kbn", Storage:="_Kyy_shny_kbn", DbType:="TinyInt")>
    Public Property Kyy_shny_kbn As Nullable(Of Byte)
        Get
            Return Me._Kyy_shny_kbn
        End Get

        Set
            If (Me._Kyy_shny_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kyy_shny_kbn = value
                Me.SendPropertyChanged("Kyy_shny_kbn")
            End If
        End Set
    End Property

    <Column(Name:="zts_nnkn_shny_kngk", Storage:="_Zts_nnkn_shny_kngk", DbType:="Money")>
    Public Property Zts_nnkn_shny_kngk As Nullable(Of Decimal)
        Get
            Return Me._Zts_nnkn_shny_kngk
        End Get

        Set
            If (Me._Zts_nnkn_shny_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Zts_nnkn_shny_kngk = value
                Me.SendPropertyChanged("Zts_nnkn_shny_kngk")
            End If
        End Set
    End Property

    <Column(Name:="zts_gyum_shny_kbn", Storage:="_Zts_gyum_shny_kbn", DbType:="TinyInt")>
    Public Property Zts_gyum_shny_kbn As Nullable(Of Byte)
        Get
            Return Me._Zts_gyum_shny_kbn
        End Get

        Set
            If (Me._Zts_gyum_shny_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Zts_gyum_shny_kbn = value
                Me.SendPropertyChanged("Zts_gyum_shny_kbn")
            End If
        End Set
    End Property

    <Column(Name:="zts_gyum_shny_kngk", Storage:="_Zts_gyum_shny_kngk", DbType:="Money")>
    Public Property Zts_gyum_shny_kngk As Nullable(Of Decimal)
        Get
            Return Me._Zts_gyum_shny_kngk
        End Get

        Set
            If (Me._Zts_gyum_shny_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Zts_gyum_shny_kngk = value
                Me.SendPropertyChanged("Zts_gyum_shny_kngk")
            End If
        End Set
    End Property

    <Column(Name:="zts_othe_shny_kbn", Storage:="_Zts_othe_shny_kbn", DbType:="TinyInt")>
    Public Property Zts_othe_shny_kbn As Nullable(Of Byte)
        Get
            Return Me._Zts_othe_shny_kbn
        End Get

        Set
            If (Me._Zts_othe_shny_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Zts_othe_shny_kbn = value
                Me.SendPropertyChanged("Zts_othe_shny_kbn")
            End If
        End Set
    End Property

    <Column(Name:="zts_othe_shny_kngk", Storage:="_Zts_othe_shny_kngk", DbType:="Money")>
    Public Property Zts_othe_shny_kngk As Nullable(Of Decimal)
        Get
            Return Me._Zts_othe_shny_kngk
        End Get

        Set
            If (Me._Zts_othe_shny_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Zts_othe_shny_kngk = value
                Me.SendPropertyChanged("Zts_othe_shny_kngk")
            End If
        End Set
    End Property

    <Column(Name:="sgjot_tnk_shny_kngk", Storage:="_Sgjot_tnk_shny_kngk", DbType:="Money")>
    Public Property Sgjot_tnk_shny_kngk As Nullable(Of Decimal)
        Get
            Return Me._Sgjot_tnk_shny_kngk
        End Get

        Set
            If (Me._Sgjot_tnk_shny_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Sgjot_tnk_shny_kngk = value
                Me.SendPropertyChanged("Sgjot_tnk_shny_kngk")
            End If
        End Set
    End Property

    <Column(Name:="sgjot_chk_shny_kngk", Storage:="_Sgjot_chk_shny_kngk", DbType:="Money")>
    Public Property Sgjot_chk_shny_kngk As Nullable(Of Decimal)
        Get
            Return Me._Sgjot_chk_shny_kngk
        End Get

        Set
            If (Me._Sgjot_chk_shny_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Sgjot_chk_shny_kngk = value
                Me.SendPropertyChanged("Sgjot_chk_shny_kngk")
            End If
        End Set
    End Property

    <Column(Name:="ichj_shny_kngk", Storage:="_Ichj_shny_kngk", DbType:="Money")>
    Public Property Ichj_shny_kngk As Nullable(Of Decimal)
        Get
            Return Me._Ichj_shny_kngk
        End Get

        Set
            If (Me._Ichj_shny_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ichj_shny_kngk = value
                Me.SendPropertyChanged("Ichj_shny_kngk")
            End If
        End Set
    End Property

    <Column(Name:="eigy_shtk_kngk", Storage:="_Eigy_shtk_kngk", DbType:="Money")>
    Public Property Eigy_shtk_kngk As Nullable(Of Decimal)
        Get
            ' VB lifts comparisons on nullable amounts. rec.Eigy_shtk_kngk > 0 gives Nothing when
            ' the amount is unset, and If treats that as False, so an unset amount falls into the
            ' same branch as 0 or a negative one.
            Return Me._Eigy_shtk_kngk
        End Get

        Set
            If (Me._Eigy_shtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Eigy_shtk_kngk = value
                Me.SendPropertyChanged("Eigy_shtk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="ngy_shtk_kngk", Storage:="_Ngy_shtk_kngk", DbType:="Money")>
    Public Property Ngy_shtk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Ngy_shtk_kngk
        End Get

        Set
            If (Me._Ngy_shtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ngy_shtk_kngk = value
                Me.SendPropertyChanged("Ngy_shtk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="fdsn_shtk_kngk", Storage:="_Fdsn_shtk_kngk", DbType:="Money")>
    Public Property Fdsn_shtk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Fdsn_shtk_kngk
        End Get

        Set
            If (Me._Fdsn_shtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Fdsn_shtk_kngk = value
                Me.SendPropertyChanged("Fdsn_shtk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="rsh_shtk_kngk", Storage:="_Rsh_shtk_kngk", DbType:="Money")>
    Public Property Rsh_shtk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Rsh_shtk_kngk
        End Get

        Set
            If (Me._Rsh_shtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Rsh_shtk_kngk = value
                Me.SendPropertyChanged("Rsh_shtk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="hito_shtk_kngk", Storage:="_Hito_shtk_kngk", DbType:="Money")>
    Public Property Hito_shtk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Hito_shtk_kngk
        End Get

        Set
            If (Me._Hito_shtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Hito_shtk_kngk = value
                Me.SendPropertyChanged("Hito_shtk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kyy_shtk_kngk", Storage:="_Kyy_shtk_kngk", DbType:="Money")>
    Public Property Kyy_shtk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Kyy_shtk_kngk
        End Get

        Set
            If (Me._Kyy_shtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kyy_shtk_kngk = value
                Me.SendPropertyChanged("Kyy_shtk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike the TinyInt codes, this code is a three-character NChar string. "1" is read back as
    ''' "1" followed by two spaces, so comparing it with "1" in code fails.
    ''' </summary>
    <Column(Name:="kyy_shtk_kbn", Storage:="_Kyy_shtk_kbn", DbType:="NChar(3)")>
    Public Property Kyy_shtk_kbn As String
        Get
            Return Me._Kyy_shtk_kbn
        End Get

        Set
            ' Assigning "1" to a record loaded with the padded value raises both events and writes
            ' "1", which the column pads again. The next load returns the padded text once more,
            ' so the same assignment marks the record modified after every load.
            If (String.Equals(Me._Kyy_shtk_kbn, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kyy_shtk_kbn = value
                Me.SendPropertyChanged("Kyy_shtk_kbn")
            End If
        End Set
    End Property

    <Column(Name:="zts_nnkn_shtk_kngk", Storage:="_Zts_nnkn_shtk_kngk", DbType:="Money")>
    Public Property Zts_nnkn_shtk_kngk As Nullable(Of Decimal)
        Get
            ' VB arithmetic on nullable amounts propagates Nothing. For example, 100 + Nothing
            ' gives Nothing, so a sum over several amounts here becomes Nothing as soon as one of
            ' them is unset. GetValueOrDefault on each term turns the unset ones into 0 instead.
            Return Me._Zts_nnkn_shtk_kngk
        End Get

        Set
            If (Me._Zts_nnkn_shtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Zts_nnkn_shtk_kngk = value
                Me.SendPropertyChanged("Zts_nnkn_shtk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="zts_gyum_shtk_kngk", Storage:="_Zts_gyum_shtk_kngk", DbType:="Money")>
    Public Property Zts_gyum_shtk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Zts_gyum_shtk_kngk
        End Get

        Set
            If (Me._Zts_gyum_shtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Zts_gyum_shtk_kngk = value
                Me.SendPropertyChanged("Zts_gyum_shtk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="zts_othe_shtk_kngk", Storage:="_Zts_othe_shtk_kngk", DbType:="Money")>
    Public Property Zts_othe_shtk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Zts_othe_shtk_kngk
        End Get

        Set
            If (Me._Zts_othe_shtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Zts_othe_shtk_kngk = value
                Me.SendPropertyChanged("Zts_othe_shtk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing in this class computes this value from Zts_nnkn_shtk_kngk, Zts_gyum_shtk_kngk or
    ''' Zts_othe_shtk_kngk. Each is stored exactly as assigned. Changing one of those three leaves
    ''' this amount unchanged until code outside this class assigns it.
    ''' </summary>
    <Column(Name:="zts_shtk_kngk", Storage:="_Zts_shtk_kngk", DbType:="Money")>
    Public Property Zts_shtk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Zts_shtk_kngk
        End Get

        Set
            If (Me._Zts_shtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Zts_shtk_kngk = value
                Me.SendPropertyChanged("Zts_shtk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="sgjot_ichj_shtk_kngk", Storage:="_Sgjot_ichj_shtk_kngk", DbType:="Money")>
    Public Property Sgjot_ichj_shtk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Sgjot_ichj_shtk_kngk
        End Get

        Set
            If (Me._Sgjot_ichj_shtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Sgjot_ichj_shtk_kngk = value
                Me.SendPropertyChanged("Sgjot_ichj_shtk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like every amount in this class, this value is returned as stored. No getter adds up other
    ''' members, and no setter updates any member but its own.
    ''' </summary>
    <Column(Name:="gk_shtk_kngk", Storage:="_Gk_shtk_kngk", DbType:="Money")>
    Public Property Gk_shtk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Gk_shtk_kngk
        End Get

        Set
            If (Me._Gk_shtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Gk_shtk_kngk = value
                Me.SendPropertyChanged("Gk_shtk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="ztsson_koj_kngk", Storage:="_Ztsson_koj_kngk", DbType:="Money")>
    Public Property Ztsson_koj_kngk As Nullable(Of Decimal)
        Get
            Return Me._Ztsson_koj_kngk
        End Get

        Set
            If (Me._Ztsson_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ztsson_koj_kngk = value
                Me.SendPropertyChanged("Ztsson_koj_kngk")
            End If
        End Set
    End Property

    <Column(Name:="iryh_koj_kngk", Storage:="_Iryh_koj_kngk", DbType:="Money")>
    Public Property Iryh_koj_kngk As Nullable(Of Decimal)
        Get
            Return Me._Iryh_koj_kngk
        End Get

        Set
            If (Me._Iryh_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Iryh_koj_kngk = value
                Me.SendPropertyChanged("Iryh_koj_kngk")
            End If
        End Set
    End Property

    <Column(Name:="shkihkn_koj_kngk", Storage:="_Shkihkn_koj_kngk", DbType:="Money")>
    Public Property Shkihkn_koj_kngk As Nullable(Of Decimal)
        Get
            Return Me._Shkihkn_koj_kngk
        End Get

        Set
            If (Me._Shkihkn_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Shkihkn_koj_kngk = value
                Me.SendPropertyChanged("Shkihkn_koj_kngk")
            End If
        End Set
    End Property

    <Column(Name:="shkbkgy_kysi_koj_kngk", Storage:="_Shkbkgy_kysi_koj_kngk", DbType:="Money")>
    Public Property Shkbkgy_kysi_koj_kngk As Nullable(Of Decimal)
        Get
            Return Me._Shkbkgy_kysi_koj_kngk
        End Get

        Set
            If (Me._Shkbkgy_kysi_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Shkbkgy_kysi_koj_kngk = value
                Me.SendPropertyChanged("Shkbkgy_kysi_koj_kngk")
            End If
        End Set
    End Property

    <Column(Name:="semehkn_koj_kngk", Storage:="_Semehkn_koj_kngk", DbType:="Money")>
    Public Property Semehkn_koj_kngk As Nullable(Of Decimal)
        Get
            Return Me._Semehkn_koj_kngk
        End Get

        Set
            If (Me._Semehkn_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Semehkn_koj_kngk = value
                Me.SendPropertyChanged("Semehkn_koj_kngk")
            End If
        End Set
    End Property

    <Column(Name:="jshnhkn_koj_kngk", Storage:="_Jshnhkn_koj_kngk", DbType:="Money")>
    Public Property Jshnhkn_koj_kngk As Nullable(Of Decimal)
        Get
            Return Me._Jshnhkn_koj_kngk
        End Get

        Set
            If (Me._Jshnhkn_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jshnhkn_koj_kngk = value
                Me.SendPropertyChanged("Jshnhkn_koj_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kfkn_koj_kngk", Storage:="_Kfkn_koj_kngk", DbType:="Money")>
    Public Property Kfkn_koj_kngk As Nullable(Of Decimal)
        Get
            Return Me._Kfkn_koj_kngk
        End Get

        Set
            If (Me._Kfkn_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kfkn_koj_kngk = value
                Me.SendPropertyChanged("Kfkn_koj_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kfkn_koj_kbn", Storage:="_Kfkn_koj_kbn", DbType:="TinyInt")>
    Public Property Kfkn_koj_kbn As Nullable(Of Byte)
        Get
            Return Me._Kfkn_koj_kbn
        End Get

        Set
            If (Me._Kfkn_koj_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kfkn_koj_kbn = value
                Me.SendPropertyChanged("Kfkn_koj_kbn")
            End If
        End Set
    End Property

    <Column(Name:="kaf_koj_kngk", Storage:="_Kaf_koj_kngk", DbType:="Money")>
    Public Property Kaf_koj_kngk As Nullable(Of Decimal)
        Get
            Return Me._Kaf_koj_kngk
        End Get

        Set
            If (Me._Kaf_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kaf_koj_kngk = value
                Me.SendPropertyChanged("Kaf_koj_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kaf_koj_kbn", Storage:="_Kaf_koj_kbn", DbType:="TinyInt")>
    Public Property Kaf_koj_kbn As Nullable(Of Byte)
        Get
            Return Me._Kaf_koj_kbn
        End Get

        Set
            If (Me._Kaf_koj_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kaf_koj_kbn = value
                Me.SendPropertyChanged("Kaf_koj_kbn")
            End If
        End Set
    End Property

    <Column(Name:="knrogkse_shgish_koj_kngk", Storage:="_Knrogkse_shgish_koj_kngk", DbType:="Money")>
    Public Property Knrogkse_shgish_koj_kngk As Nullable(Of Decimal)
        Get
            Return Me._Knrogkse_shgish_koj_kngk
        End Get

        Set
            If (Me._Knrogkse_shgish_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Knrogkse_shgish_koj_kngk = value
                Me.SendPropertyChanged("Knrogkse_shgish_koj_kngk")
            End If
        End Set
    End Property

    <Column(Name:="higush_tkbts_koj_kbn", Storage:="_Higush_tkbts_koj_kbn", DbType:="TinyInt")>
    Public Property Higush_tkbts_koj_kbn As Nullable(Of Byte)
        Get
            Return Me._Higush_tkbts_koj_kbn
        End Get

        Set
            If (Me._Higush_tkbts_koj_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Higush_tkbts_koj_kbn = value
                Me.SendPropertyChanged("Higush_tkbts_koj_kbn")
            End If
        End Set
    End Property

    <Column(Name:="higush_tkbts_koj_kbn2", Storage:="_Higush_tkbts_koj_kbn2", DbType:="TinyInt")>
    Public Property Higush_tkbts_koj_kbn2 As Nullable(Of Byte)
        Get
            Return Me._Higush_tkbts_koj_kbn2
        End Get

        Set
            If (Me._Higush_tkbts_koj_kbn2.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Higush_tkbts_koj_kbn2 = value
                Me.SendPropertyChanged("Higush_tkbts_koj_kbn2")
            End If
        End Set
    End Property

    <Column(Name:="higush_higushtkbts_koj_kngk", Storage:="_Higush_higushtkbts_koj_kngk", DbType:="Money")>
    Public Property Higush_higushtkbts_koj_kngk As Nullable(Of Decimal)
        Get
            Return Me._Higush_higushtkbts_koj_kngk
        End Get

        Set
            If (Me._Higush_higushtkbts_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Higush_higushtkbts_koj_kngk = value
                Me.SendPropertyChanged("Higush_higushtkbts_koj_kngk")
            End If
        End Set
    End Property

    <Column(Name:="higush_koj_kngk", Storage:="_Higush_koj_kngk", DbType:="Money")>
    Public Property Higush_koj_kngk As Nullable(Of Decimal)
        Get
            Return Me._Higush_koj_kngk
        End Get

        Set
            If (Me._Higush_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Higush_koj_kngk = value
                Me.SendPropertyChanged("Higush_koj_kngk")
            End If
        End Set
    End Property

    <Column(Name:="higush_tkbts_koj_kngk", Storage:="_Higush_tkbts_koj_kngk", DbType:="Money")>
    Public Property Higush_tkbts_koj_kngk As Nullable(Of Decimal)
        Get
            Return Me._Higush_tkbts_koj_kngk
        End Get

        Set
            If (Me._Higush_tkbts_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Higush_tkbts_koj_kngk = value
                Me.SendPropertyChanged("Higush_tkbts_koj_kngk")
            End If
        End Set
    End Property

    <Column(Name:="fyo_koj_kngk", Storage:="_Fyo_koj_kngk", DbType:="Money")>
    Public Property Fyo_koj_kngk As Nullable(Of Decimal)
        Get
            Return Me._Fyo_koj_kngk
        End Get

        Set
            If (Me._Fyo_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Fyo_koj_kngk = value
                Me.SendPropertyChanged("Fyo_koj_kngk")
            End If
        End Set
    End Property

    <Column(Name:="fyo_koj_kbn", Storage:="_Fyo_koj_kbn", DbType:="TinyInt")>
    Public Property Fyo_koj_kbn As Nullable(Of Byte)
        Get
            Return Me._Fyo_koj_kbn
        End Get

        Set
            If (Me._Fyo_koj_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Fyo_koj_kbn = value
                Me.SendPropertyChanged("Fyo_koj_kbn")
            End If
        End Set
    End Property

    <Column(Name:="kis_koj_kngk", Storage:="_Kis_koj_kngk", DbType:="Money")>
    Public Property Kis_koj_kngk As Nullable(Of Decimal)
        Get
            Return Me._Kis_koj_kngk
        End Get

        Set
            If (Me._Kis_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kis_koj_kngk = value
                Me.SendPropertyChanged("Kis_koj_kngk")
            End If
        End Set
    End Property

    <Column(Name:="nencho_tekiyou_bunrui_kojo_gokei", Storage:="_Nencho_tekiyou_bunrui_kojo_gokei", DbType:="Money")>
    Public Property Nencho_tekiyou_bunrui_kojo_gokei As Nullable(Of Decimal)
        Get
            Return Me._Nencho_tekiyou_bunrui_kojo_gokei
        End Get

        Set
            If (Me._Nencho_tekiyou_bunrui_kojo_gokei.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Nencho_tekiyou_bunrui_kojo_gokei = value
                Me.SendPropertyChanged("Nencho_tekiyou_bunrui_kojo_gokei")
            End If
        End Set
    End Property

    <Column(Name:="gk_koj_knfk", Storage:="_Gk_koj_knfk", DbType:="Money")>
    Public Property Gk_koj_knfk As Nullable(Of Decimal)
        Get
            Return Me._Gk_koj_knfk
        End Get

        Set
            If (Me._Gk_koj_knfk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Gk_koj_knfk = value
                Me.SendPropertyChanged("Gk_koj_knfk")
            End If
        End Set
    End Property

    <Column(Name:="kz_shtk_kngk", Storage:="_Kz_shtk_kngk", DbType:="Money")>
    Public Property Kz_shtk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Kz_shtk_kngk
        End Get

        Set
            If (Me._Kz_shtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kz_shtk_kngk = value
                Me.SendPropertyChanged("Kz_shtk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="kz_shtk_zegk_kngk", Storage:="_Kz_shtk_zegk_kngk", DbType:="Money")>
    Public Property Kz_shtk_zegk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Kz_shtk_zegk_kngk
        End Get

        Set
            If (Me._Kz_shtk_zegk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kz_shtk_zegk_kngk = value
                Me.SendPropertyChanged("Kz_shtk_zegk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="hito_koj_kngk", Storage:="_Hito_koj_kngk", DbType:="Money")>
    Public Property Hito_koj_kngk As Nullable(Of Decimal)
        Get
            Return Me._Hito_koj_kngk
        End Get

        Set
            If (Me._Hito_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Hito_koj_kngk = value
                Me.SendPropertyChanged("Hito_koj_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column holds five fixed characters, so "12" is read back as "12" followed by three
    ''' spaces.
    ''' </summary>
    <Column(Name:="tos_zegk_mei", Storage:="_Tos_zegk_mei", DbType:="NChar(5)")>
    Public Property Tos_zegk_mei As String
        Get
            Return Me._Tos_zegk_mei
        End Get

        Set
            If (String.Equals(Me._Tos_zegk_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tos_zegk_mei = value
                Me.SendPropertyChanged("Tos_zegk_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is stored as a nullable TinyInt, so code reading it compares numbers from 0 to 255 or
    ''' Nothing, not True and False.
    ''' </summary>
    <Column(Name:="tos_zegk_flg", Storage:="_Tos_zegk_flg", DbType:="TinyInt")>
    Public Property Tos_zegk_flg As Nullable(Of Byte)
        Get
            Return Me._Tos_zegk_flg
        End Get

        Set
            ' Changing 1 to 2 raises both events. Only equal Byte values, or Nothing on both
            ' sides, leave the record unmodified.
            If (Me._Tos_zegk_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tos_zegk_flg = value
                Me.SendPropertyChanged("Tos_zegk_flg")
            End If
        End Set
    End Property

    <Column(Name:="tos_zegk_tkbts_koj_kngk", Storage:="_Tos_zegk_tkbts_koj_kngk", DbType:="Money")>
    Public Property Tos_zegk_tkbts_koj_kngk As Nullable(Of Decimal)
        Get
            Return Me._Tos_zegk_tkbts_koj_kngk
        End Get

        Set
            If (Me._Tos_zegk_tkbts_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tos_zegk_tkbts_koj_kngk = value
                Me.SendPropertyChanged("Tos_zegk_tkbts_koj_kngk")
            End If
        End Set
    End Property

    <Column(Name:="jutk_krir_tkbts_koj_kngk", Storage:="_Jutk_krir_tkbts_koj_kngk", DbType:="Money")>
    Public Property Jutk_krir_tkbts_koj_kngk As Nullable(Of Decimal)
        Get
            Return Me._Jutk_krir_tkbts_koj_kngk
        End Get

        Set
            If (Me._Jutk_krir_tkbts_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jutk_krir_tkbts_koj_kngk = value
                Me.SendPropertyChanged("Jutk_krir_tkbts_koj_kngk")
            End If
        End Set
    End Property

    <Column(Name:="jutk_krir_tkbts_koj_kbn", Storage:="_Jutk_krir_tkbts_koj_kbn", DbType:="TinyInt")>
    Public Property Jutk_krir_tkbts_koj_kbn As Nullable(Of Byte)
        Get
            Return Me._Jutk_krir_tkbts_koj_kbn
        End Get

        Set
            If (Me._Jutk_krir_tkbts_koj_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jutk_krir_tkbts_koj_kbn = value
                Me.SendPropertyChanged("Jutk_krir_tkbts_koj_kbn")
            End If
        End Set
    End Property

    <Column(Name:="jutk_krir_tkbts_koj_kbn2", Storage:="_Jutk_krir_tkbts_koj_kbn2", DbType:="TinyInt")>
    Public Property Jutk_krir_tkbts_koj_kbn2 As Nullable(Of Byte)
        Get
            Return Me._Jutk_krir_tkbts_koj_kbn2
        End Get

        Set
            If (Me._Jutk_krir_tkbts_koj_kbn2.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jutk_krir_tkbts_koj_kbn2 = value
                Me.SendPropertyChanged("Jutk_krir_tkbts_koj_kbn2")
            End If
        End Set
    End Property

    <Column(Name:="seto_kfkn_tkbts_koj_kngk", Storage:="_Seto_kfkn_tkbts_koj_kngk", DbType:="Money")>
    Public Property Seto_kfkn_tkbts_koj_kngk As Nullable(Of Decimal)
        Get
            Return Me._Seto_kfkn_tkbts_koj_kngk
        End Get

        Set
            If (Me._Seto_kfkn_tkbts_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Seto_kfkn_tkbts_koj_kngk = value
                Me.SendPropertyChanged("Seto_kfkn_tkbts_koj_kngk")
            End If
        End Set
    End Property

    <Column(Name:="seto_kfkn_tkbts_koj_kbn", Storage:="_Seto_kfkn_tkbts_koj_kbn", DbType:="TinyInt")>
    Public Property Seto_kfkn_tkbts_koj_kbn As Nullable(Of Byte)
        Get
            Return Me._Seto_kfkn_tkbts_koj_kbn
        End Get

        Set
            If (Me._Seto_kfkn_tkbts_koj_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Seto_kfkn_tkbts_koj_kbn = value
                Me.SendPropertyChanged("Seto_kfkn_tkbts_koj_kbn")
            End If
        End Set
    End Property

    <Column(Name:="jutk_tishn_tkbts_koj_kbn", Storage:="_Jutk_tishn_tkbts_koj_kbn", DbType:="TinyInt")>
    Public Property Jutk_tishn_tkbts_koj_kbn As Nullable(Of Byte)
        Get
            Return Me._Jutk_tishn_tkbts_koj_kbn
        End Get

        Set
            If (Me._Jutk_tishn_tkbts_koj_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jutk_tishn_tkbts_koj_kbn = value
                Me.SendPropertyChanged("Jutk_tishn_tkbts_koj_kbn")
            End If
        End Set
    End Property

    <Column(Name:="jutk_tishn_tkbts_koj_kngk", Storage:="_Jutk_tishn_tkbts_koj_kngk", DbType:="Money")>
    Public Property Jutk_tishn_tkbts_koj_kngk As Nullable(Of Decimal)
        Get
            Return Me._Jutk_tishn_tkbts_koj_kngk
        End Get

        Set
            If (Me._Jutk_tishn_tkbts_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jutk_tishn_tkbts_koj_kngk = value
                Me.SendPropertyChanged("Jutk_tishn_tkbts_koj_kngk")
            End If
        End Set
    End Property

    <Column(Name:="dens_shmei_tkri_koj_kngk", Storage:="_Dens_shmei_tkri_koj_kngk", DbType:="Money")>
    Public Property Dens_shmei_tkri_koj_kngk As Nullable(Of Decimal)
        Get
            Return Me._Dens_shmei_tkri_koj_kngk
        End Get

        Set
            If (Me._Dens_shmei_tkri_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Dens_shmei_tkri_koj_kngk = value
                Me.SendPropertyChanged("Dens_shmei_tkri_koj_kngk")
            End If
        End Set
    End Property

    <Column(Name:="sshhk_shtk_zegk_kngk", Storage:="_Sshhk_shtk_zegk_kngk", DbType:="Money")>
    Public Property Sshhk_shtk_zegk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Sshhk_shtk_zegk_kngk
        End Get

        Set
            If (Me._Sshhk_shtk_zegk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Sshhk_shtk_zegk_kngk = value
                Me.SendPropertyChanged("Sshhk_shtk_zegk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is a plain Boolean on a Bit NOT NULL column, so it has no Nothing state. A new record
    ''' starts with False and inserts False unless the value is set. Because a Boolean cannot be
    ''' Nothing, the setter can compare with &lt;&gt;.
    ''' </summary>
    <Column(Name:="saigi_gnmn_flg", Storage:="_Saigi_gnmn_flg", DbType:="Bit NOT NULL")>
    Public Property Saigi_gnmn_flg As Boolean
        Get
            ' This getter returns a plain Boolean, so If rec.Saigi_gnmn_flg Then reaches either
            ' its Then or its Else branch in every case. That differs from the Nullable(Of
            ' Boolean) flags, whose unset state matches neither a test for True nor a test for
            ' Not.
            Return Me._Saigi_gnmn_flg
        End Get

        Set
            If (Me._Saigi_gnmn_flg <> value) Then
                Me.SendPropertyChanging()
                Me._Saigi_gnmn_flg = value
                Me.SendPropertyChanged("Saigi_gnmn_flg")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This follows the same non-nullable rule as Saigi_gnmn_flg: it starts as False and has no
    ''' Nothing state.
    ''' </summary>
    <Column(Name:="gikk_zegk_koj_flg", Storage:="_Gikk_zegk_koj_flg", DbType:="Bit NOT NULL")>
    Public Property Gikk_zegk_koj_flg As Boolean
        Get
            Return Me._Gikk_zegk_koj_flg
        End Get

        Set
            If (Me._Gikk_zegk_koj_flg <> value) Then
                Me.SendPropertyChanging()
                Me._Gikk_zegk_koj_flg = value
                Me.SendPropertyChanged("Gikk_zegk_koj_flg")
            End If
        End Set
    End Property

    <Column(Name:="saigi_gikk_koj_flg", Storage:="_Saigi_gikk_koj_flg", DbType:="Money")>
    Public Property Saigi_gikk_koj_flg As Nullable(Of Decimal)
        Get
            Return Me._Saigi_gikk_koj_flg
        End Get

        Set
            If (Me._Saigi_gikk_koj_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Saigi_gikk_koj_flg = value
                Me.SendPropertyChanged("Saigi_gikk_koj_flg")
            End If
        End Set
    End Property

    <Column(Name:="saigi_gnmn_kngk", Storage:="_Saigi_gnmn_kngk", DbType:="Money")>
    Public Property Saigi_gnmn_kngk As Nullable(Of Decimal)
        Get
            Return Me._Saigi_gnmn_kngk
        End Get

        Set
            If (Me._Saigi_gnmn_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Saigi_gnmn_kngk = value
                Me.SendPropertyChanged("Saigi_gnmn_kngk")
            End If
        End Set
    End Property

    <Column(Name:="sai_sshhk_shtk_zegk_kngk", Storage:="_Sai_sshhk_shtk_zegk_kngk", DbType:="Money")>
    Public Property Sai_sshhk_shtk_zegk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Sai_sshhk_shtk_zegk_kngk
        End Get

        Set
            If (Me._Sai_sshhk_shtk_zegk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Sai_sshhk_shtk_zegk_kngk = value
                Me.SendPropertyChanged("Sai_sshhk_shtk_zegk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="riw6_tkbts_zegk_koj_nnzu", Storage:="_Riw6_tkbts_zegk_koj_nnzu", DbType:="TinyInt")>
    Public Property Riw6_tkbts_zegk_koj_nnzu As Nullable(Of Byte)
        Get
            Return Me._Riw6_tkbts_zegk_koj_nnzu
        End Get

        Set
            If (Me._Riw6_tkbts_zegk_koj_nnzu.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Riw6_tkbts_zegk_koj_nnzu = value
                Me.SendPropertyChanged("Riw6_tkbts_zegk_koj_nnzu")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This differs from Riw6_tkbts_zegk_koj_nnzu only by the _2 suffix. Name, Storage and the
    ''' string in SendPropertyChanged each carry that suffix, and mixing any of them up maps or
    ''' reports the wrong member.
    ''' </summary>
    <Column(Name:="riw6_tkbts_zegk_koj_nnzu_2", Storage:="_Riw6_tkbts_zegk_koj_nnzu_2", DbType:="TinyInt")>
    Public Property Riw6_tkbts_zegk_koj_nnzu_2 As Nullable(Of Byte)
        Get
            Return Me._Riw6_tkbts_zegk_koj_nnzu_2
        End Get

        Set
            If (Me._Riw6_tkbts_zegk_koj_nnzu_2.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Riw6_tkbts_zegk_koj_nnzu_2 = value
                Me.SendPropertyChanged("Riw6_tkbts_zegk_koj_nnzu_2")
            End If
        End Set
    End Property

    <Column(Name:="riw6_tkbts_zegk_koj_kngk", Storage:="_Riw6_tkbts_zegk_koj_kngk", DbType:="Money")>
    Public Property Riw6_tkbts_zegk_koj_kngk As Nullable(Of Decimal)
        Get
            Return Me._Riw6_tkbts_zegk_koj_kngk
        End Get

        Set
            If (Me._Riw6_tkbts_zegk_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Riw6_tkbts_zegk_koj_kngk = value
                Me.SendPropertyChanged("Riw6_tkbts_zegk_koj_kngk")
            End If
        End Set
    End Property

    <Column(Name:="sai_sai_sshhk_shtk_zegk_kngk", Storage:="_Sai_sai_sshhk_shtk_zegk_kngk", DbType:="Money")>
    Public Property Sai_sai_sshhk_shtk_zegk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Sai_sai_sshhk_shtk_zegk_kngk
        End Get

        Set
            If (Me._Sai_sai_sshhk_shtk_zegk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Sai_sai_sshhk_shtk_zegk_kngk = value
                Me.SendPropertyChanged("Sai_sai_sshhk_shtk_zegk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="fku_tkbts_shtk_zigk", Storage:="_Fku_tkbts_shtk_zigk", DbType:="Money")>
    Public Property Fku_tkbts_shtk_zigk As Nullable(Of Decimal)
        Get
            Return Me._Fku_tkbts_shtk_zigk
        End Get

        Set
            If (Me._Fku_tkbts_shtk_zigk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Fku_tkbts_shtk_zigk = value
                Me.SendPropertyChanged("Fku_tkbts_shtk_zigk")
            End If
        End Set
    End Property

    <Column(Name:="stkzi_oyb_fku_tkbts_shtk_zigk", Storage:="_Stkzi_oyb_fku_tkbts_shtk_zigk", DbType:="Money")>
    Public Property Stkzi_oyb_fku_tkbts_shtk_zigk As Nullable(Of Decimal)
        Get
            Return Me._Stkzi_oyb_fku_tkbts_shtk_zigk
        End Get

        Set
            If (Me._Stkzi_oyb_fku_tkbts_shtk_zigk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Stkzi_oyb_fku_tkbts_shtk_zigk = value
                Me.SendPropertyChanged("Stkzi_oyb_fku_tkbts_shtk_zigk")
            End If
        End Set
    End Property

    <Column(Name:="gikk_zegk_koj_kngk", Storage:="_Gikk_zegk_koj_kngk", DbType:="Money")>
    Public Property Gikk_zegk_koj_kngk As Nullable(Of Decimal)
        Get
            Return Me._Gikk_zegk_koj_kngk
        End Get

        Set
            If (Me._Gikk_zegk_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Gikk_zegk_koj_kngk = value
                Me.SendPropertyChanged("Gikk_zegk_koj_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Gikk_zegk_koj_flg is a non-nullable Boolean, while this code is a nullable TinyInt. No
    ''' setter ties them together, so a record can hold False there and any code, or Nothing, here.
    ''' </summary>
    <Column(Name:="gikk_zegk_koj_kbn", Storage:="_Gikk_zegk_koj_kbn", DbType:="TinyInt")>
    Public Property Gikk_zegk_koj_kbn As Nullable(Of Byte)
        Get
            Return Me._Gikk_zegk_koj_kbn
        End Get

        Set
            If (Me._Gikk_zegk_koj_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Gikk_zegk_koj_kbn = value
                Me.SendPropertyChanged("Gikk_zegk_koj_kbn")
            End If
        End Set
    End Property

    <Column(Name:="snkk_noz_kngk", Storage:="_Snkk_noz_kngk", DbType:="Money")>
    Public Property Snkk_noz_kngk As Nullable(Of Decimal)
        Get
            Return Me._Snkk_noz_kngk
        End Get

        Set
            If (Me._Snkk_noz_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Snkk_noz_kngk = value
                Me.SendPropertyChanged("Snkk_noz_kngk")
            End If
        End Set
    End Property

    <Column(Name:="yot_noz_kngk", Storage:="_Yot_noz_kngk", DbType:="Money")>
    Public Property Yot_noz_kngk As Nullable(Of Decimal)
        Get
            Return Me._Yot_noz_kngk
        End Get

        Set
            If (Me._Yot_noz_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Yot_noz_kngk = value
                Me.SendPropertyChanged("Yot_noz_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Name is given, so the column name is taken from the property: Q3_noz_kngk. Renaming this
    ''' property also renames the column it maps to, unlike the members that carry an explicit Name.
    ''' </summary>
    <Column(Storage:="_Q3_noz_kngk", DbType:="Money")>
    Public Property Q3_noz_kngk As Nullable(Of Decimal)
        Get
            Return Me._Q3_noz_kngk
        End Get

        Set
            If (Me._Q3_noz_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Q3_noz_kngk = value
                Me.SendPropertyChanged("Q3_noz_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' As with Q3_noz_kngk, the column name comes from the property, so renaming the property
    ''' changes the mapped column.
    ''' </summary>
    <Column(Storage:="_Q3_knp_kngk", DbType:="Money")>
    Public Property Q3_knp_kngk As Nullable(Of Decimal)
        Get
            Return Me._Q3_knp_kngk
        End Get

        Set
            If (Me._Q3_knp_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Q3_knp_kngk = value
                Me.SendPropertyChanged("Q3_knp_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The explicit Name is written in mixed case. Whether that case must match the table depends
    ''' on the database collation.
    ''' </summary>
    <Column(Name:="shusi_before_Q3_noz_kngk", Storage:="_Shusi_before_Q3_noz_kngk", DbType:="Money")>
    Public Property Shusi_before_Q3_noz_kngk As Nullable(Of Decimal)
        Get
            Return Me._Shusi_before_Q3_noz_kngk
        End Get

        Set
            If (Me._Shusi_before_Q3_noz_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Shusi_before_Q3_noz_kngk = value
                Me.SendPropertyChanged("Shusi_before_Q3_noz_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike the Q3_ properties, this one gives Name, so the column stays shusi_Q3_noz_zuk_kngk if
    ''' the property is renamed.
    ''' </summary>
    <Column(Name:="shusi_Q3_noz_zuk_kngk", Storage:="_Shusi_Q3_noz_zuk_kngk", DbType:="Money")>
    Public Property Shusi_Q3_noz_zuk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Shusi_Q3_noz_zuk_kngk
        End Get

        Set
            If (Me._Shusi_Q3_noz_zuk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Shusi_Q3_noz_zuk_kngk = value
                Me.SendPropertyChanged("Shusi_Q3_noz_zuk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="gk_nnkn_igi_shtk_kngk", Storage:="_Gk_nnkn_igi_shtk_kngk", DbType:="Money")>
    Public Property Gk_nnkn_igi_shtk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Gk_nnkn_igi_shtk_kngk
        End Get

        Set
            If (Me._Gk_nnkn_igi_shtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Gk_nnkn_igi_shtk_kngk = value
                Me.SendPropertyChanged("Gk_nnkn_igi_shtk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="gk_higsh_shtk_kngk", Storage:="_Gk_higsh_shtk_kngk", DbType:="Money")>
    Public Property Gk_higsh_shtk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Gk_higsh_shtk_kngk
        End Get

        Set
            If (Me._Gk_higsh_shtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Gk_higsh_shtk_kngk = value
                Me.SendPropertyChanged("Gk_higsh_shtk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="gk_snjsh_kyy_kngk", Storage:="_Gk_snjsh_kyy_kngk", DbType:="Money")>
    Public Property Gk_snjsh_kyy_kngk As Nullable(Of Decimal)
        Get
            Return Me._Gk_snjsh_kyy_kngk
        End Get

        Set
            If (Me._Gk_snjsh_kyy_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Gk_snjsh_kyy_kngk = value
                Me.SendPropertyChanged("Gk_snjsh_kyy_kngk")
            End If
        End Set
    End Property

    <Column(Name:="aoir_tkbts_koj_kngk", Storage:="_Aoir_tkbts_koj_kngk", DbType:="Money")>
    Public Property Aoir_tkbts_koj_kngk As Nullable(Of Decimal)
        Get
            Return Me._Aoir_tkbts_koj_kngk
        End Get

        Set
            If (Me._Aoir_tkbts_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Aoir_tkbts_koj_kngk = value
                Me.SendPropertyChanged("Aoir_tkbts_koj_kngk")
            End If
        End Set
    End Property

    <Column(Name:="gk_zts_ichj_gnsn_kngk", Storage:="_Gk_zts_ichj_gnsn_kngk", DbType:="Money")>
    Public Property Gk_zts_ichj_gnsn_kngk As Nullable(Of Decimal)
        Get
            Return Me._Gk_zts_ichj_gnsn_kngk
        End Get

        Set
            If (Me._Gk_zts_ichj_gnsn_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Gk_zts_ichj_gnsn_kngk = value
                Me.SendPropertyChanged("Gk_zts_ichj_gnsn_kngk")
            End If
        End Set
    End Property

    <Column(Name:="minof_gnsn_zegk_kngk", Storage:="_Minof_gnsn_zegk_kngk", DbType:="Money")>
    Public Property Minof_gnsn_zegk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Minof_gnsn_zegk_kngk
        End Get

        Set
            If (Me._Minof_gnsn_zegk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Minof_gnsn_zegk_kngk = value
                Me.SendPropertyChanged("Minof_gnsn_zegk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="hnnn_sshhk_krks_snshts_kngk", Storage:="_Hnnn_sshhk_krks_snshts_kngk", DbType:="Money")>
    Public Property Hnnn_sshhk_krks_snshts_kngk As Nullable(Of Decimal)
        Get
            Return Me._Hnnn_sshhk_krks_snshts_kngk
        End Get

        Set
            If (Me._Hnnn_sshhk_krks_snshts_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Hnnn_sshhk_krks_snshts_kngk = value
                Me.SendPropertyChanged("Hnnn_sshhk_krks_snshts_kngk")
            End If
        End Set
    End Property

    <Column(Name:="hekn_kze_kngk", Storage:="_Hekn_kze_kngk", DbType:="Money")>
    Public Property Hekn_kze_kngk As Nullable(Of Decimal)
        Get
            Return Me._Hekn_kze_kngk
        End Get

        Set
            If (Me._Hekn_kze_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Hekn_kze_kngk = value
                Me.SendPropertyChanged("Hekn_kze_kngk")
            End If
        End Set
    End Property

    <Column(Name:="hend_rinj_shtk_kbn", Storage:="_Hend_rinj_shtk_kbn", DbType:="TinyInt")>
    Public Property Hend_rinj_shtk_kbn As Nullable(Of Byte)
        Get
            Return Me._Hend_rinj_shtk_kbn
        End Get

        Set
            If (Me._Hend_rinj_shtk_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Hend_rinj_shtk_kbn = value
                Me.SendPropertyChanged("Hend_rinj_shtk_kbn")
            End If
        End Set
    End Property

    <Column(Name:="hend_rinj_shtk_kngk", Storage:="_Hend_rinj_shtk_kngk", DbType:="Money")>
    Public Property Hend_rinj_shtk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Hend_rinj_shtk_kngk
        End Get

        Set
            If (Me._Hend_rinj_shtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Hend_rinj_shtk_kngk = value
                Me.SendPropertyChanged("Hend_rinj_shtk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="shnse_kgn_nof_kngk", Storage:="_Shnse_kgn_nof_kngk", DbType:="Money")>
    Public Property Shnse_kgn_nof_kngk As Nullable(Of Decimal)
        Get
            Return Me._Shnse_kgn_nof_kngk
        End Get

        Set
            If (Me._Shnse_kgn_nof_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Shnse_kgn_nof_kngk = value
                Me.SendPropertyChanged("Shnse_kgn_nof_kngk")
            End If
        End Set
    End Property

    <Column(Name:="enno_tdk_kngk", Storage:="_Enno_tdk_kngk", DbType:="Money")>
    Public Property Enno_tdk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Enno_tdk_kngk
        End Get

        Set
            If (Me._Enno_tdk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Enno_tdk_kngk = value
                Me.SendPropertyChanged("Enno_tdk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="knyu_kkn_mei", Storage:="_Knyu_kkn_mei", DbType:="NVarChar(10)")>
    Public Property Knyu_kkn_mei As String
        Get
            Return Me._Knyu_kkn_mei
        End Get

        Set
            If (String.Equals(Me._Knyu_kkn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Knyu_kkn_mei = value
                Me.SendPropertyChanged("Knyu_kkn_mei")
            End If
        End Set
    End Property

    <Column(Name:="knyu_kkn_kbn", Storage:="_Knyu_kkn_kbn", DbType:="TinyInt")>
    Public Property Knyu_kkn_kbn As Nullable(Of Byte)
        Get
            Return Me._Knyu_kkn_kbn
        End Get

        Set
            If (Me._Knyu_kkn_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Knyu_kkn_kbn = value
                Me.SendPropertyChanged("Knyu_kkn_kbn")
            End If
        End Set
    End Property

    <Column(Name:="knyu_kkn_stn_mei", Storage:="_Knyu_kkn_stn_mei", DbType:="NVarChar(10)")>
    Public Property Knyu_kkn_stn_mei As String
        Get
            Return Me._Knyu_kkn_stn_mei
        End Get

        Set
            If (String.Equals(Me._Knyu_kkn_stn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Knyu_kkn_stn_mei = value
                Me.SendPropertyChanged("Knyu_kkn_stn_mei")
            End If
        End Set
    End Property

    <Column(Name:="knyu_kkn_hstn_kbn", Storage:="_Knyu_kkn_hstn_kbn", DbType:="TinyInt")>
    Public Property Knyu_kkn_hstn_kbn As Nullable(Of Byte)
        Get
            Return Me._Knyu_kkn_hstn_kbn
        End Get

        Set
            If (Me._Knyu_kkn_hstn_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Knyu_kkn_hstn_kbn = value
                Me.SendPropertyChanged("Knyu_kkn_hstn_kbn")
            End If
        End Set
    End Property

    <Column(Name:="knyu_kkn_ybnkyk_mei", Storage:="_Knyu_kkn_ybnkyk_mei", DbType:="NVarChar(8)")>
    Public Property Knyu_kkn_ybnkyk_mei As String
        Get
            Return Me._Knyu_kkn_ybnkyk_mei
        End Get

        Set
            If (String.Equals(Me._Knyu_kkn_ybnkyk_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Knyu_kkn_ybnkyk_mei = value
                Me.SendPropertyChanged("Knyu_kkn_ybnkyk_mei")
            End If
        End Set
    End Property

    <Column(Name:="knyu_kkn_yknshri_othe_mei", Storage:="_Knyu_kkn_yknshri_othe_mei", DbType:="NVarChar(4)")>
    Public Property Knyu_kkn_yknshri_othe_mei As String
        Get
            Return Me._Knyu_kkn_yknshri_othe_mei
        End Get

        Set
            If (String.Equals(Me._Knyu_kkn_yknshri_othe_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Knyu_kkn_yknshri_othe_mei = value
                Me.SendPropertyChanged("Knyu_kkn_yknshri_othe_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing in this class makes the five Knyu_kkn_yknshri flags exclusive. Several can be True
    ''' at once, and setting one to True leaves the other four as they were. Code that needs only
    ''' one of them set has to clear the others itself.
    ''' </summary>
    <Column(Name:="knyu_kkn_yknshri_othe_flg", Storage:="_Knyu_kkn_yknshri_othe_flg", DbType:="Bit")>
    Public Property Knyu_kkn_yknshri_othe_flg As Nullable(Of Boolean)
        Get
            Return Me._Knyu_kkn_yknshri_othe_flg
        End Get

        Set
            If (Me._Knyu_kkn_yknshri_othe_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Knyu_kkn_yknshri_othe_flg = value
                Me.SendPropertyChanged("Knyu_kkn_yknshri_othe_flg")
            End If
        End Set
    End Property

    <Column(Name:="knyu_kkn_yknshri_fts_flg", Storage:="_Knyu_kkn_yknshri_fts_flg", DbType:="Bit")>
    Public Property Knyu_kkn_yknshri_fts_flg As Nullable(Of Boolean)
        Get
            Return Me._Knyu_kkn_yknshri_fts_flg
        End Get

        Set
            If (Me._Knyu_kkn_yknshri_fts_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Knyu_kkn_yknshri_fts_flg = value
                Me.SendPropertyChanged("Knyu_kkn_yknshri_fts_flg")
            End If
        End Set
    End Property

    <Column(Name:="knyu_kkn_yknshri_toz_flg", Storage:="_Knyu_kkn_yknshri_toz_flg", DbType:="Bit")>
    Public Property Knyu_kkn_yknshri_toz_flg As Nullable(Of Boolean)
        Get
            Return Me._Knyu_kkn_yknshri_toz_flg
        End Get

        Set
            If (Me._Knyu_kkn_yknshri_toz_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Knyu_kkn_yknshri_toz_flg = value
                Me.SendPropertyChanged("Knyu_kkn_yknshri_toz_flg")
            End If
        End Set
    End Property

    <Column(Name:="knyu_kkn_yknshri_nozjunb_flg", Storage:="_Knyu_kkn_yknshri_nozjunb_flg", DbType:="Bit")>
    Public Property Knyu_kkn_yknshri_nozjunb_flg As Nullable(Of Boolean)
        Get
            Return Me._Knyu_kkn_yknshri_nozjunb_flg
        End Get

        Set
            If (Me._Knyu_kkn_yknshri_nozjunb_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Knyu_kkn_yknshri_nozjunb_flg = value
                Me.SendPropertyChanged("Knyu_kkn_yknshri_nozjunb_flg")
            End If
        End Set
    End Property

    <Column(Name:="knyu_kkn_yknshri_chochk_flg", Storage:="_Knyu_kkn_yknshri_chochk_flg", DbType:="Bit")>
    Public Property Knyu_kkn_yknshri_chochk_flg As Nullable(Of Boolean)
        Get
            Return Me._Knyu_kkn_yknshri_chochk_flg
        End Get

        Set
            If (Me._Knyu_kkn_yknshri_chochk_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Knyu_kkn_yknshri_chochk_flg = value
                Me.SendPropertyChanged("Knyu_kkn_yknshri_chochk_flg")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The account number is held as text, so leading zeros are kept. NVarChar adds no padding,
    ''' unlike the NChar columns.
    ''' </summary>
    <Column(Name:="knyu_kkn_koza_no", Storage:="_Knyu_kkn_koza_no", DbType:="NVarChar(14)")>
    Public Property Knyu_kkn_koza_no As String
        Get
            Return Me._Knyu_kkn_koza_no
        End Get

        Set
            If (String.Equals(Me._Knyu_kkn_koza_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Knyu_kkn_koza_no = value
                Me.SendPropertyChanged("Knyu_kkn_koza_no")
            End If
        End Set
    End Property

    ''' <summary>
    ''' As with the Knyu_kkn_yknshri flags, this flag and Knyu_kkn_kuknuktr_kuzturk_ryu_flg are
    ''' independent columns. Both can be True, both can be Nothing, or they can hold any mix.
    ''' </summary>
    <Column(Name:="knyu_kkn_kuknuktr_kuzturk_dui_flg", Storage:="_Knyu_kkn_kuknuktr_kuzturk_dui_flg", DbType:="Bit")>
    Public Property Knyu_kkn_kuknuktr_kuzturk_dui_flg As Nullable(Of Boolean)
        Get
            Return Me._Knyu_kkn_kuknuktr_kuzturk_dui_flg
        End Get

        Set
            If (Me._Knyu_kkn_kuknuktr_kuzturk_dui_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Knyu_kkn_kuknuktr_kuzturk_dui_flg = value
                Me.SendPropertyChanged("Knyu_kkn_kuknuktr_kuzturk_dui_flg")
            End If
        End Set
    End Property

    <Column(Name:="knyu_kkn_kuknuktr_kuzturk_ryu_flg", Storage:="_Knyu_kkn_kuknuktr_kuzturk_ryu_flg", DbType:="Bit")>
    Public Property Knyu_kkn_kuknuktr_kuzturk_ryu_flg As Nullable(Of Boolean)
        Get
            Return Me._Knyu_kkn_kuknuktr_kuzturk_ryu_flg
        End Get

        Set
            If (Me._Knyu_kkn_kuknuktr_kuzturk_ryu_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Knyu_kkn_kuknuktr_kuzturk_ryu_flg = value
                Me.SendPropertyChanged("Knyu_kkn_kuknuktr_kuzturk_ryu_flg")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This begins seven NVarChar(3) columns. NVarChar keeps the length assigned, so "1" is stored
    ''' and read back as "1". The NChar(3) Kyy_shtk_kbn behaves differently: it returns "1" followed
    ''' by two spaces.
    ''' </summary>
    <Column(Name:="jgyu_eigyutu_tkritkyurn", Storage:="_Jgyu_eigyutu_tkritkyurn", DbType:="NVarChar(3)")>
    Public Property Jgyu_eigyutu_tkritkyurn As String
        Get
            Return Me._Jgyu_eigyutu_tkritkyurn
        End Get

        Set
            If (String.Equals(Me._Jgyu_eigyutu_tkritkyurn, value) = False) Then
                Me.SendPropertyChanging()
                Me._Jgyu_eigyutu_tkritkyurn = value
                Me.SendPropertyChanged("Jgyu_eigyutu_tkritkyurn")
            End If
        End Set
    End Property

    <Column(Name:="jgyu_nugyu_tkritkyurn", Storage:="_Jgyu_nugyu_tkritkyurn", DbType:="NVarChar(3)")>
    Public Property Jgyu_nugyu_tkritkyurn As String
        Get
            Return Me._Jgyu_nugyu_tkritkyurn
        End Get

        Set
            If (String.Equals(Me._Jgyu_nugyu_tkritkyurn, value) = False) Then
                Me.SendPropertyChanging()
                Me._Jgyu_nugyu_tkritkyurn = value
                Me.SendPropertyChanged("Jgyu_nugyu_tkritkyurn")
            End If
        End Set
    End Property

    <Column(Name:="hdusn_tkritkyurn", Storage:="_Hdusn_tkritkyurn", DbType:="NVarChar(3)")>
    Public Property Hdusn_tkritkyurn As String
        Get
            Return Me._Hdusn_tkritkyurn
        End Get

        Set
            If (String.Equals(Me._Hdusn_tkritkyurn, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hdusn_tkritkyurn = value
                Me.SendPropertyChanged("Hdusn_tkritkyurn")
            End If
        End Set
    End Property

    <Column(Name:="zts_tkritkyurn", Storage:="_Zts_tkritkyurn", DbType:="NVarChar(3)")>
    Public Property Zts_tkritkyurn As String
        Get
            Return Me._Zts_tkritkyurn
        End Get

        Set
            If (String.Equals(Me._Zts_tkritkyurn, value) = False) Then
                Me.SendPropertyChanging()
                Me._Zts_tkritkyurn = value
                Me.SendPropertyChanged("Zts_tkritkyurn")
            End If
        End Set
    End Property

    <Column(Name:="zts_gyum_tkritkyurn", Storage:="_Zts_gyum_tkritkyurn", DbType:="NVarChar(3)")>
    Public Property Zts_gyum_tkritkyurn As String
        Get
            Return Me._Zts_gyum_tkritkyurn
        End Get

        Set
            If (String.Equals(Me._Zts_gyum_tkritkyurn, value) = False) Then
                Me.SendPropertyChanging()
                Me._Zts_gyum_tkritkyurn = value
                Me.SendPropertyChanged("Zts_gyum_tkritkyurn")
            End If
        End Set
    End Property

    <Column(Name:="zts_othe_tkritkyurn", Storage:="_Zts_othe_tkritkyurn", DbType:="NVarChar(3)")>
    Public Property Zts_othe_tkritkyurn As String
        Get
            Return Me._Zts_othe_tkritkyurn
        End Get

        Set
            If (String.Equals(Me._Zts_othe_tkritkyurn, value) = False) Then
                Me.SendPropertyChanging()
                Me._Zts_othe_tkritkyurn = value
                Me.SendPropertyChanged("Zts_othe_tkritkyurn")
            End If
        End Set
    End Property

    <Column(Name:="sshksytkzigk_tkritkyurn", Storage:="_Sshksytkzigk_tkritkyurn", DbType:="NVarChar(3)")>
    Public Property Sshksytkzigk_tkritkyurn As String
        Get
            Return Me._Sshksytkzigk_tkritkyurn
        End Get

        Set
            If (String.Equals(Me._Sshksytkzigk_tkritkyurn, value) = False) Then
                Me.SendPropertyChanging()
                Me._Sshksytkzigk_tkritkyurn = value
                Me.SendPropertyChanged("Sshksytkzigk_tkritkyurn")
            End If
        End Set
    End Property

    <Column(Name:="iryh_koj_kngk_kbn", Storage:="_Iryh_koj_kngk_kbn", DbType:="TinyInt")>
    Public Property Iryh_koj_kngk_kbn As Nullable(Of Byte)
        Get
            Return Me._Iryh_koj_kngk_kbn
        End Get

        Set
            If (Me._Iryh_koj_kngk_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Iryh_koj_kngk_kbn = value
                Me.SendPropertyChanged("Iryh_koj_kngk_kbn")
            End If
        End Set
    End Property

    <Column(Name:="etax_check_flg", Storage:="_Etax_check_flg", DbType:="Bit")>
    Public Property Etax_check_flg As Nullable(Of Boolean)
        Get
            Return Me._Etax_check_flg
        End Get

        Set
            If (Me._Etax_check_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Etax_check_flg = value
                Me.SendPropertyChanged("Etax_check_flg")
            End If
        End Set
    End Property

    ''' <summary>
    ''' As with Teshts_date, this column is left out of the concurrency check. When two sessions
    ''' save the same row, both saves succeed and the last write to this column stays.
    ''' </summary>
    <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Sishksn_date As Nullable(Of Date)
        Get
            Return Me._Sishksn_date
        End Get

        Set
            If (Me._Sishksn_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property

    <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>
    Public Property Sishksnusr_mei As String
        Get
            Return Me._Sishksnusr_mei
        End Get

        Set
            If (String.Equals(Me._Sishksnusr_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' VB backs this event with a hidden PropertyChangingEvent field, which SendPropertyChanging
    ''' tests. Handlers run synchronously on the thread that called the setter, so a slow handler
    ''' slows every assignment.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' This is backed by the hidden PropertyChangedEvent field. It fires only after a value has
    ''' actually changed and been stored.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' An override that does not call this base method stops the PropertyChanging event. LINQ to
    ''' SQL is then never told before a tracked record changes, so edits can be left out of
    ''' SubmitChanges.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent stays Nothing until a handler subscribes, as LINQ to SQL does for
        ' a record it tracks. A record made with New and not yet attached, or read through a
        ' DataContext with object tracking turned off, has no handler. Its setters then only
        ' compare and store.
        If (PropertyChangingEvent IsNot Nothing) Then
            ' Every change passes the same shared args object, whose property name is empty. LINQ
            ' to SQL only needs to know that this record is about to change, not which member is
            ' changing. Reusing one instance saves an allocation on each assignment. Handlers of
            ' this event therefore cannot tell which property is about to change.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing notification, this sends the real property name in a new args object on
    ''' every call, so data-bound listeners can refresh just that member.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' Each handler receives the name that the setter passed in. By the data-binding
        ' convention, an empty or Nothing name means that every property changed. Every setter
        ' here passes its own property name, so listeners refresh one member at a time.
        If (PropertyChangedEvent IsNot Nothing) Then
            ' A handler that throws stops this RaiseEvent, so any later handlers in the list are
            ' not called. The exception then passes back through the setter to the code that made
            ' the assignment.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
