' Maps one row of a database table to an object for LINQ to SQL. Each private field holds one
' column, linked through the Storage setting of the property that exposes it, and the Column
' attributes declare the SQL type of each column. A row is identified by Kaik_nen_date and
' Jgynusi_mei together, which form the composite primary key. Every property setter compares the
' new value with the stored one, and only when they differ it raises PropertyChanging, writes the
' field and raises PropertyChanged, in that order. A DataContext listens to PropertyChanging to
' copy original values before the first edit and later turns the differences into UPDATE
' statements, while data-binding code can listen to PropertyChanged to refresh one property.
Namespace Common
''' <summary>
''' No Name is given, so LINQ to SQL maps the class to a table named after the class itself;
''' renaming the class changes the table it reads and writes.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute()>  _
Public Class T302_knisnk
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance serves every PropertyChanging notification from all instances of this
    ''' class, so an edit allocates nothing here. Its property name is String.Empty, so handlers
    ''' learn only that the object is about to change, not which property. The LINQ to SQL change
    ''' tracker needs no more than that to copy the original values before the first modification.
    ''' </summary>
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Each Column attribute names its backing field in its Storage setting, so LINQ to SQL writes
    ''' the field directly when it builds an object from a query result; that path bypasses the
    ''' setters and raises no change events. This field is a plain Integer, not a Nullable, so a new
    ''' instance holds 0 until the key is assigned.
    ''' </summary>
    Private _Kaik_nen_date As Integer

    ''' <summary>
    ''' Second part of the key; it is Nothing in a new instance, and the column is NOT NULL, so it
    ''' must be assigned before the object is inserted.
    ''' </summary>
    Private _Jgynusi_mei As String

    ''' <summary>
    ''' Nullable fields start as Nothing and are written as NULL if never assigned; the setters
    ''' treat Nothing and 0 as different values.
    ''' </summary>
    Private _Shnse_date As System.Nullable(Of Integer)

    Private _Zmshcho_mei As String

    Private _Nozch_mei As String

    Private _Nozch_tel_no As String

    Private _Meish_kana As String

    Private _Meish_mei As String

    Private _Shme_kana As String

    Private _Shme_mei As String

    ''' <summary>
    ''' Nullable(Of Boolean) matches a nullable Bit column and so has three states: Nothing, True
    ''' and False.
    ''' </summary>
    Private _Frke_kizk_flg As System.Nullable(Of Boolean)

    Private _Seir_no As String

    Private _Kzkkn_str_date As System.Nullable(Of Integer)

    Private _Kzkkn_end_date As System.Nullable(Of Integer)

    Private _Snkksh_mei As String

    Private _Chkn_snkk_str_date As System.Nullable(Of Integer)

    Private _Chkn_snkk_end_date As System.Nullable(Of Integer)

    ''' <summary>
    ''' Amount fields are Nullable(Of Decimal) for Money columns; a .NET Decimal can carry more
    ''' digits and decimal places than Money holds, and the setters check neither.
    ''' </summary>
    Private _Kzhyj_kngk As System.Nullable(Of Decimal)

    Private _Shohz_kngk As System.Nullable(Of Decimal)

    Private _Ksdr_kaish_shohz_kngk As System.Nullable(Of Decimal)

    Private _Koj_tish_sirz_kngk As System.Nullable(Of Decimal)

    Private _Knpt_tik_kngk As System.Nullable(Of Decimal)

    Private _Ksdr_kngk As System.Nullable(Of Decimal)

    Private _Kojz_shk_kngk As System.Nullable(Of Decimal)

    Private _Kojfsk_knpz_kngk As System.Nullable(Of Decimal)

    Private _Sshkz_kngk As System.Nullable(Of Decimal)

    Private _Chkn_nfz_kngk As System.Nullable(Of Decimal)

    Private _Nfz_kngk As System.Nullable(Of Decimal)

    Private _Chkn_nfknpz_kngk As System.Nullable(Of Decimal)

    Private _K_kktiz_kngk As System.Nullable(Of Decimal)

    Private _Sshk_nfz_kngk As System.Nullable(Of Decimal)

    Private _Kzkkn_kzurag_kngk As System.Nullable(Of Decimal)

    Private _Kjkkn_kzurag_kngk As System.Nullable(Of Decimal)

    Private _Chhokoj_fskknpz_kngk As System.Nullable(Of Decimal)

    Private _Chho_sshkz_kngk As System.Nullable(Of Decimal)

    Private _Chho_knp_kngk As System.Nullable(Of Decimal)

    Private _Chho_noz_kngk As System.Nullable(Of Decimal)

    Private _Chho_chknnf_jotwr_kngk As System.Nullable(Of Decimal)

    Private _Chho_nfjotwr_kngk As System.Nullable(Of Decimal)

    Private _Chho_chknnf_knpjotwr_kngk As System.Nullable(Of Decimal)

    Private _Chho_k_kkti_jotwr_kngk As System.Nullable(Of Decimal)

    Private _Chho_sshknof_jotwr_kngk As System.Nullable(Of Decimal)

    Private _Chhoz_chhoshohz_gki_kngk As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Byte fields map to TinyInt columns; both cover 0 to 255, so every Byte value fits its
    ''' column.
    ''' </summary>
    Private _Gep_kjn_kbn As System.Nullable(Of Byte)

    Private _Nbh_kjn_kbn As System.Nullable(Of Byte)

    Private _Koj_snkkjn_kbn As System.Nullable(Of Byte)

    Private _Gnknshg_kaik_kbn As System.Nullable(Of Byte)

    Private _Snkjkksk_kbn As System.Nullable(Of Byte)

    ''' <summary>
    ''' The D1 to D6 fields come in six numbered pairs, each a Money amount followed by a
    ''' Decimal(4,1) figure, mapped to columns with the same numbered names.
    ''' </summary>
    Private _D1kzurag_kngk As System.Nullable(Of Decimal)

    Private _D1urag_wrai_su As System.Nullable(Of Decimal)

    Private _D2kzurag_kngk As System.Nullable(Of Decimal)

    Private _D2urag_wrai_su As System.Nullable(Of Decimal)

    Private _D3kzurag_kngk As System.Nullable(Of Decimal)

    Private _D3urag_wrai_su As System.Nullable(Of Decimal)

    Private _D4kzurag_kngk As System.Nullable(Of Decimal)

    Private _D4urag_wrai_su As System.Nullable(Of Decimal)

    Private _D5kzurag_kngk As System.Nullable(Of Decimal)

    Private _D5urag_wrai_su As System.Nullable(Of Decimal)

    Private _D6kzurag_kngk As System.Nullable(Of Decimal)

    Private _D6urag_wrai_su As System.Nullable(Of Decimal)

    Private _Tkrksn_kbn As System.Nullable(Of Byte)

    Private _Zkoj_kikst_nwrtkri_flg As System.Nullable(Of Boolean)

    Private _Knyu_kkn_mei As String

    Private _Knyu_kkn_kbn As System.Nullable(Of Byte)

    Private _Knyu_kkn_stn_mei As String

    Private _Knyu_kkn_hstn_kbn As System.Nullable(Of Byte)

    Private _Knyu_kkn_ykn_mei As String

    Private _Knyu_kkn_koza_no As String

    Private _Knyu_kkn_ybnkyk_mei As String

    Private _Knyu_kkn_ychkn_no As String

    Private _Knyu_kkn_kuknuktr_kuzturk_ryu_flg As System.Nullable(Of Boolean)

    Private _Krksg_shkai_flg As System.Nullable(Of Boolean)

    Private _Etax_check_flg As System.Nullable(Of Boolean)

    ''' <summary>
    ''' This is the only field holding a DateTime; its column is left out of concurrency checks, as
    ''' its Column attribute shows.
    ''' </summary>
    Private _Sishksn_date As System.Nullable(Of Date)

    Private _Sishksnusr_mei As String

    ''' <summary>
    ''' Leaves every field at its default: the Integer key at 0 and all String and Nullable fields
    ''' at Nothing. LINQ to SQL uses a parameterless constructor like this one to create instances
    ''' when it reads rows.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' First half of the composite primary key, mapped to a NOT NULL Int column. The DataContext
    ''' identifies a row by this value and Jgynusi_mei together. Two objects with the same
    ''' Kaik_nen_date but different Jgynusi_mei are therefore separate rows. LINQ to SQL does not
    ''' allow an identity member of an attached entity to change and reports an error when changes
    ''' are submitted, so assign key values before the object is attached or inserted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_nen_date", Storage:="_Kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property Kaik_nen_date() As Integer
        Get
            Return Me._Kaik_nen_date
        End Get
        Set
            ' Plain Integer comparison means events fire only on a real change; for example,
            ' assigning 0 to a new instance, whose field is already 0, raises nothing.
            If ((Me._Kaik_nen_date = value)  _
                        = false) Then
                ' PropertyChanging must come before the field is written. The change tracker
                ' copies original values at this moment. If the field were assigned first, the
                ' copy would already hold the new value and the edit could go undetected at submit
                ' time.
                Me.SendPropertyChanging
                Me._Kaik_nen_date = value
                ' The string must match the property name exactly, because listeners such as data
                ' binding compare it with property names; a misspelling would leave bound views
                ' showing the old value.
                Me.SendPropertyChanged("Kaik_nen_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Second key column, NVarChar(24) NOT NULL with CanBeNull set to false, so a Nothing value
    ''' cannot be stored and an insert needs a string here. The setter itself does not check the
    ''' 24-character limit or reject Nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property Jgynusi_mei() As String
        Get
            Return Me._Jgynusi_mei
        End Get
        Set
            ' The shared String.Equals compares ordinally and treats two Nothing values as equal.
            ' Assigning Nothing over Nothing raises no events, while Nothing against any string
            ' counts as a change. Case matters: replacing "Abc" with "abc" raises both
            ' notifications.
            If (String.Equals(Me._Jgynusi_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Jgynusi_mei = value
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Int column outside the key; if it is never assigned, it is sent as NULL on insert.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shnse_date", Storage:="_Shnse_date", DbType:="Int")>  _
    Public Property Shnse_date() As System.Nullable(Of Integer)
        Get
            Return Me._Shnse_date
        End Get
        Set
            ' Nullable.Equals returns true when both sides are Nothing or both hold the same
            ' number, so setting Nothing on an unset field, or 5 on a field already holding 5,
            ' fires no events.
            If (Me._Shnse_date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shnse_date = value
                Me.SendPropertyChanged("Shnse_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(6) column that accepts NULL; the setter passes longer strings through without
    ''' checking the six-character limit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="zmshcho_mei", Storage:="_Zmshcho_mei", DbType:="NVarChar(6)")>  _
    Public Property Zmshcho_mei() As String
        Get
            Return Me._Zmshcho_mei
        End Get
        Set
            If (String.Equals(Me._Zmshcho_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Zmshcho_mei = value
                Me.SendPropertyChanged("Zmshcho_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The lengths in DbType describe the database column and are what LINQ to SQL uses when it
    ''' generates a schema; these setters do not consult them.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nozch_mei", Storage:="_Nozch_mei", DbType:="NVarChar(30)")>  _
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
    ''' Held as NVarChar(16) text rather than a number, so characters such as leading zeros or
    ''' separators are kept exactly as assigned and compared as text.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nozch_tel_no", Storage:="_Nozch_tel_no", DbType:="NVarChar(16)")>  _
    Public Property Nozch_tel_no() As String
        Get
            Return Me._Nozch_tel_no
        End Get
        Set
            If (String.Equals(Me._Nozch_tel_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Nozch_tel_no = value
                Me.SendPropertyChanged("Nozch_tel_no")
            End If
        End Set
    End Property

    ''' <summary>
    ''' At 120 characters this is the widest string column in the class; as with the other strings,
    ''' events fire only when String.Equals reports a difference.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="meish_kana", Storage:="_Meish_kana", DbType:="NVarChar(120)")>  _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="meish_mei", Storage:="_Meish_mei", DbType:="NVarChar(60)")>  _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shme_kana", Storage:="_Shme_kana", DbType:="NVarChar(24)")>  _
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
    ''' A NULL in the row arrives as Nothing, which differs from False, so code reading this value
    ''' must handle all three states.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="frke_kizk_flg", Storage:="_Frke_kizk_flg", DbType:="Bit")>  _
    Public Property Frke_kizk_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Frke_kizk_flg
        End Get
        Set
            ' Assigning False over Nothing counts as a change and raises both events, because
            ' Nullable.Equals treats a missing value and False as different.
            If (Me._Frke_kizk_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Frke_kizk_flg = value
                Me.SendPropertyChanged("Frke_kizk_flg")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is NVarChar(8) text, so values compare as strings: "007" and "7" are different,
    ''' and replacing one with the other raises events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="seir_no", Storage:="_Seir_no", DbType:="NVarChar(8)")>  _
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
    ''' Nullable Int column; the setter accepts any Integer and checks nothing about Kzkkn_end_date,
    ''' so the two values are stored as given whatever their order.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kzkkn_str_date", Storage:="_Kzkkn_str_date", DbType:="Int")>  _
    Public Property Kzkkn_str_date() As System.Nullable(Of Integer)
        Get
            Return Me._Kzkkn_str_date
        End Get
        Set
            If (Me._Kzkkn_str_date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzkkn_str_date = value
                Me.SendPropertyChanged("Kzkkn_str_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Independent of Kzkkn_str_date in this class; each of the two properties raises its own pair
    ''' of events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kzkkn_end_date", Storage:="_Kzkkn_end_date", DbType:="Int")>  _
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
    ''' NChar(5) is fixed-length. SQL Server pads shorter values with spaces, so "AB" written here
    ''' can come back as "AB" followed by three spaces. A later assignment of "AB" then compares as
    ''' different and raises events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snkksh_mei", Storage:="_Snkksh_mei", DbType:="NChar(5)")>  _
    Public Property Snkksh_mei() As String
        Get
            Return Me._Snkksh_mei
        End Get
        Set
            If (String.Equals(Me._Snkksh_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Snkksh_mei = value
                Me.SendPropertyChanged("Snkksh_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Int; like the other Int columns here, no range or format is checked before the
    ''' value is stored.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chkn_snkk_str_date", Storage:="_Chkn_snkk_str_date", DbType:="Int")>  _
    Public Property Chkn_snkk_str_date() As System.Nullable(Of Integer)
        Get
            Return Me._Chkn_snkk_str_date
        End Get
        Set
            If (Me._Chkn_snkk_str_date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chkn_snkk_str_date = value
                Me.SendPropertyChanged("Chkn_snkk_str_date")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chkn_snkk_end_date", Storage:="_Chkn_snkk_end_date", DbType:="Int")>  _
    Public Property Chkn_snkk_end_date() As System.Nullable(Of Integer)
        Get
            Return Me._Chkn_snkk_end_date
        End Get
        Set
            If (Me._Chkn_snkk_end_date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chkn_snkk_end_date = value
                Me.SendPropertyChanged("Chkn_snkk_end_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' First Money column. SQL Server Money keeps four decimal places, so a Decimal such as 1.23456
    ''' cannot be stored with all its digits.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kzhyj_kngk", Storage:="_Kzhyj_kngk", DbType:="Money")>  _
    Public Property Kzhyj_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzhyj_kngk
        End Get
        Set
            ' Decimal equality ignores trailing zeros. If the field holds 1.50 and 1.5 is
            ' assigned, Equals returns true and no events fire, so the field keeps 1.50 with its
            ' original scale.
            If (Me._Kzhyj_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzhyj_kngk = value
                Me.SendPropertyChanged("Kzhyj_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money column handled like Kzhyj_kngk; assigning Nothing over a value, or a value over
    ''' Nothing, counts as a change.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shohz_kngk", Storage:="_Shohz_kngk", DbType:="Money")>  _
    Public Property Shohz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shohz_kngk
        End Get
        Set
            If (Me._Shohz_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shohz_kngk = value
                Me.SendPropertyChanged("Shohz_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing in this class links this amount to Shohz_kngk or any other column; each amount is
    ''' set and tracked on its own.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksdr_kaish_shohz_kngk", Storage:="_Ksdr_kaish_shohz_kngk", DbType:="Money")>  _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="koj_tish_sirz_kngk", Storage:="_Koj_tish_sirz_kngk", DbType:="Money")>  _
    Public Property Koj_tish_sirz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Koj_tish_sirz_kngk
        End Get
        Set
            If (Me._Koj_tish_sirz_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Koj_tish_sirz_kngk = value
                Me.SendPropertyChanged("Koj_tish_sirz_kngk")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="knpt_tik_kngk", Storage:="_Knpt_tik_kngk", DbType:="Money")>  _
    Public Property Knpt_tik_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Knpt_tik_kngk
        End Get
        Set
            If (Me._Knpt_tik_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Knpt_tik_kngk = value
                Me.SendPropertyChanged("Knpt_tik_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Independent Money column; a derived or summed relation between amounts, if any, is not
    ''' computed in this class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksdr_kngk", Storage:="_Ksdr_kngk", DbType:="Money")>  _
    Public Property Ksdr_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ksdr_kngk
        End Get
        Set
            If (Me._Ksdr_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ksdr_kngk = value
                Me.SendPropertyChanged("Ksdr_kngk")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kojz_shk_kngk", Storage:="_Kojz_shk_kngk", DbType:="Money")>  _
    Public Property Kojz_shk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kojz_shk_kngk
        End Get
        Set
            If (Me._Kojz_shk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kojz_shk_kngk = value
                Me.SendPropertyChanged("Kojz_shk_kngk")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kojfsk_knpz_kngk", Storage:="_Kojfsk_knpz_kngk", DbType:="Money")>  _
    Public Property Kojfsk_knpz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kojfsk_knpz_kngk
        End Get
        Set
            If (Me._Kojfsk_knpz_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kojfsk_knpz_kngk = value
                Me.SendPropertyChanged("Kojfsk_knpz_kngk")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sshkz_kngk", Storage:="_Sshkz_kngk", DbType:="Money")>  _
    Public Property Sshkz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Sshkz_kngk
        End Get
        Set
            If (Me._Sshkz_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Sshkz_kngk = value
                Me.SendPropertyChanged("Sshkz_kngk")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chkn_nfz_kngk", Storage:="_Chkn_nfz_kngk", DbType:="Money")>  _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nfz_kngk", Storage:="_Nfz_kngk", DbType:="Money")>  _
    Public Property Nfz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Nfz_kngk
        End Get
        Set
            If (Me._Nfz_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nfz_kngk = value
                Me.SendPropertyChanged("Nfz_kngk")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chkn_nfknpz_kngk", Storage:="_Chkn_nfknpz_kngk", DbType:="Money")>  _
    Public Property Chkn_nfknpz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chkn_nfknpz_kngk
        End Get
        Set
            If (Me._Chkn_nfknpz_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chkn_nfknpz_kngk = value
                Me.SendPropertyChanged("Chkn_nfknpz_kngk")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="k_kktiz_kngk", Storage:="_K_kktiz_kngk", DbType:="Money")>  _
    Public Property K_kktiz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._K_kktiz_kngk
        End Get
        Set
            If (Me._K_kktiz_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._K_kktiz_kngk = value
                Me.SendPropertyChanged("K_kktiz_kngk")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sshk_nfz_kngk", Storage:="_Sshk_nfz_kngk", DbType:="Money")>  _
    Public Property Sshk_nfz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Sshk_nfz_kngk
        End Get
        Set
            If (Me._Sshk_nfz_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Sshk_nfz_kngk = value
                Me.SendPropertyChanged("Sshk_nfz_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money column; its value is stored as assigned, with no rounding applied by the setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kzkkn_kzurag_kngk", Storage:="_Kzkkn_kzurag_kngk", DbType:="Money")>  _
    Public Property Kzkkn_kzurag_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kzkkn_kzurag_kngk
        End Get
        Set
            If (Me._Kzkkn_kzurag_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kzkkn_kzurag_kngk = value
                Me.SendPropertyChanged("Kzkkn_kzurag_kngk")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kjkkn_kzurag_kngk", Storage:="_Kjkkn_kzurag_kngk", DbType:="Money")>  _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chhokoj_fskknpz_kngk", Storage:="_Chhokoj_fskknpz_kngk", DbType:="Money")>  _
    Public Property Chhokoj_fskknpz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chhokoj_fskknpz_kngk
        End Get
        Set
            If (Me._Chhokoj_fskknpz_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chhokoj_fskknpz_kngk = value
                Me.SendPropertyChanged("Chhokoj_fskknpz_kngk")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chho_sshkz_kngk", Storage:="_Chho_sshkz_kngk", DbType:="Money")>  _
    Public Property Chho_sshkz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chho_sshkz_kngk
        End Get
        Set
            If (Me._Chho_sshkz_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chho_sshkz_kngk = value
                Me.SendPropertyChanged("Chho_sshkz_kngk")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chho_knp_kngk", Storage:="_Chho_knp_kngk", DbType:="Money")>  _
    Public Property Chho_knp_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chho_knp_kngk
        End Get
        Set
            If (Me._Chho_knp_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chho_knp_kngk = value
                Me.SendPropertyChanged("Chho_knp_kngk")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chho_noz_kngk", Storage:="_Chho_noz_kngk", DbType:="Money")>  _
    Public Property Chho_noz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chho_noz_kngk
        End Get
        Set
            If (Me._Chho_noz_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chho_noz_kngk = value
                Me.SendPropertyChanged("Chho_noz_kngk")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chho_chknnf_jotwr_kngk", Storage:="_Chho_chknnf_jotwr_kngk", DbType:="Money")>  _
    Public Property Chho_chknnf_jotwr_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chho_chknnf_jotwr_kngk
        End Get
        Set
            If (Me._Chho_chknnf_jotwr_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chho_chknnf_jotwr_kngk = value
                Me.SendPropertyChanged("Chho_chknnf_jotwr_kngk")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chho_nfjotwr_kngk", Storage:="_Chho_nfjotwr_kngk", DbType:="Money")>  _
    Public Property Chho_nfjotwr_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chho_nfjotwr_kngk
        End Get
        Set
            If (Me._Chho_nfjotwr_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chho_nfjotwr_kngk = value
                Me.SendPropertyChanged("Chho_nfjotwr_kngk")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chho_chknnf_knpjotwr_kngk", Storage:="_Chho_chknnf_knpjotwr_kngk", DbType:="Money")>  _
    Public Property Chho_chknnf_knpjotwr_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chho_chknnf_knpjotwr_kngk
        End Get
        Set
            If (Me._Chho_chknnf_knpjotwr_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chho_chknnf_knpjotwr_kngk = value
                Me.SendPropertyChanged("Chho_chknnf_knpjotwr_kngk")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chho_k_kkti_jotwr_kngk", Storage:="_Chho_k_kkti_jotwr_kngk", DbType:="Money")>  _
    Public Property Chho_k_kkti_jotwr_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chho_k_kkti_jotwr_kngk
        End Get
        Set
            If (Me._Chho_k_kkti_jotwr_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chho_k_kkti_jotwr_kngk = value
                Me.SendPropertyChanged("Chho_k_kkti_jotwr_kngk")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chho_sshknof_jotwr_kngk", Storage:="_Chho_sshknof_jotwr_kngk", DbType:="Money")>  _
    Public Property Chho_sshknof_jotwr_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chho_sshknof_jotwr_kngk
        End Get
        Set
            If (Me._Chho_sshknof_jotwr_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chho_sshknof_jotwr_kngk = value
                Me.SendPropertyChanged("Chho_sshknof_jotwr_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Last of the Money amounts before the Byte columns; it follows the same compare, notify,
    ''' assign, notify order as the others.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chhoz_chhoshohz_gki_kngk", Storage:="_Chhoz_chhoshohz_gki_kngk", DbType:="Money")>  _
    Public Property Chhoz_chhoshohz_gki_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chhoz_chhoshohz_gki_kngk
        End Get
        Set
            If (Me._Chhoz_chhoshohz_gki_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chhoz_chhoshohz_gki_kngk = value
                Me.SendPropertyChanged("Chhoz_chhoshohz_gki_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt column exposed as Nullable(Of Byte); the setter accepts any Byte from 0 to 255
    ''' without checking it against a set of allowed values.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gep_kjn_kbn", Storage:="_Gep_kjn_kbn", DbType:="TinyInt")>  _
    Public Property Gep_kjn_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Gep_kjn_kbn
        End Get
        Set
            ' Byte comparison by value: setting 3 over 3 raises nothing, while setting 0 over
            ' Nothing raises both events.
            If (Me._Gep_kjn_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gep_kjn_kbn = value
                Me.SendPropertyChanged("Gep_kjn_kbn")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nbh_kjn_kbn", Storage:="_Nbh_kjn_kbn", DbType:="TinyInt")>  _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="koj_snkkjn_kbn", Storage:="_Koj_snkkjn_kbn", DbType:="TinyInt")>  _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gnknshg_kaik_kbn", Storage:="_Gnknshg_kaik_kbn", DbType:="TinyInt")>  _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snkjkksk_kbn", Storage:="_Snkjkksk_kbn", DbType:="TinyInt")>  _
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
    ''' Amount half of the D1 pair, a Money column like the other amounts.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="d1kzurag_kngk", Storage:="_D1kzurag_kngk", DbType:="Money")>  _
    Public Property D1kzurag_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._D1kzurag_kngk
        End Get
        Set
            If (Me._D1kzurag_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._D1kzurag_kngk = value
                Me.SendPropertyChanged("D1kzurag_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(4,1) allows four digits with one after the point, so the column holds values from
    ''' -999.9 to 999.9. A value such as 1000 does not fit and its write fails. A value such as
    ''' 12.34 keeps only one decimal place in the column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="d1urag_wrai_su", Storage:="_D1urag_wrai_su", DbType:="Decimal(4,1)")>  _
    Public Property D1urag_wrai_su() As System.Nullable(Of Decimal)
        Get
            Return Me._D1urag_wrai_su
        End Get
        Set
            ' Trailing zeros do not count as a difference: replacing 2.0 with 2 raises no events.
            If (Me._D1urag_wrai_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._D1urag_wrai_su = value
                Me.SendPropertyChanged("D1urag_wrai_su")
            End If
        End Set
    End Property

    ''' <summary>
    ''' D2 amount, with the same Money mapping as D1; the numbered pairs are not tied to each other
    ''' in this class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="d2kzurag_kngk", Storage:="_D2kzurag_kngk", DbType:="Money")>  _
    Public Property D2kzurag_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._D2kzurag_kngk
        End Get
        Set
            If (Me._D2kzurag_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._D2kzurag_kngk = value
                Me.SendPropertyChanged("D2kzurag_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same Decimal(4,1) range, -999.9 to 999.9, as D1urag_wrai_su.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="d2urag_wrai_su", Storage:="_D2urag_wrai_su", DbType:="Decimal(4,1)")>  _
    Public Property D2urag_wrai_su() As System.Nullable(Of Decimal)
        Get
            Return Me._D2urag_wrai_su
        End Get
        Set
            If (Me._D2urag_wrai_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._D2urag_wrai_su = value
                Me.SendPropertyChanged("D2urag_wrai_su")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="d3kzurag_kngk", Storage:="_D3kzurag_kngk", DbType:="Money")>  _
    Public Property D3kzurag_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._D3kzurag_kngk
        End Get
        Set
            If (Me._D3kzurag_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._D3kzurag_kngk = value
                Me.SendPropertyChanged("D3kzurag_kngk")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="d3urag_wrai_su", Storage:="_D3urag_wrai_su", DbType:="Decimal(4,1)")>  _
    Public Property D3urag_wrai_su() As System.Nullable(Of Decimal)
        Get
            Return Me._D3urag_wrai_su
        End Get
        Set
            If (Me._D3urag_wrai_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._D3urag_wrai_su = value
                Me.SendPropertyChanged("D3urag_wrai_su")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="d4kzurag_kngk", Storage:="_D4kzurag_kngk", DbType:="Money")>  _
    Public Property D4kzurag_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._D4kzurag_kngk
        End Get
        Set
            If (Me._D4kzurag_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._D4kzurag_kngk = value
                Me.SendPropertyChanged("D4kzurag_kngk")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="d4urag_wrai_su", Storage:="_D4urag_wrai_su", DbType:="Decimal(4,1)")>  _
    Public Property D4urag_wrai_su() As System.Nullable(Of Decimal)
        Get
            Return Me._D4urag_wrai_su
        End Get
        Set
            If (Me._D4urag_wrai_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._D4urag_wrai_su = value
                Me.SendPropertyChanged("D4urag_wrai_su")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="d5kzurag_kngk", Storage:="_D5kzurag_kngk", DbType:="Money")>  _
    Public Property D5kzurag_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._D5kzurag_kngk
        End Get
        Set
            If (Me._D5kzurag_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._D5kzurag_kngk = value
                Me.SendPropertyChanged("D5kzurag_kngk")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="d5urag_wrai_su", Storage:="_D5urag_wrai_su", DbType:="Decimal(4,1)")>  _
    Public Property D5urag_wrai_su() As System.Nullable(Of Decimal)
        Get
            Return Me._D5urag_wrai_su
        End Get
        Set
            If (Me._D5urag_wrai_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._D5urag_wrai_su = value
                Me.SendPropertyChanged("D5urag_wrai_su")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="d6kzurag_kngk", Storage:="_D6kzurag_kngk", DbType:="Money")>  _
    Public Property D6kzurag_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._D6kzurag_kngk
        End Get
        Set
            If (Me._D6kzurag_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._D6kzurag_kngk = value
                Me.SendPropertyChanged("D6kzurag_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(4,1) figure of the last numbered pair, with the same range as D1.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="d6urag_wrai_su", Storage:="_D6urag_wrai_su", DbType:="Decimal(4,1)")>  _
    Public Property D6urag_wrai_su() As System.Nullable(Of Decimal)
        Get
            Return Me._D6urag_wrai_su
        End Get
        Set
            If (Me._D6urag_wrai_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._D6urag_wrai_su = value
                Me.SendPropertyChanged("D6urag_wrai_su")
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt column; any Byte value is accepted and stored.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tkrksn_kbn", Storage:="_Tkrksn_kbn", DbType:="TinyInt")>  _
    Public Property Tkrksn_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Tkrksn_kbn
        End Get
        Set
            If (Me._Tkrksn_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tkrksn_kbn = value
                Me.SendPropertyChanged("Tkrksn_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit column; NULL, True and False are all possible here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="zkoj_kikst_nwrtkri_flg", Storage:="_Zkoj_kikst_nwrtkri_flg", DbType:="Bit")>  _
    Public Property Zkoj_kikst_nwrtkri_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Zkoj_kikst_nwrtkri_flg
        End Get
        Set
            If (Me._Zkoj_kikst_nwrtkri_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Zkoj_kikst_nwrtkri_flg = value
                Me.SendPropertyChanged("Zkoj_kikst_nwrtkri_flg")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(10) string; the setter does not enforce the ten-character limit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="knyu_kkn_mei", Storage:="_Knyu_kkn_mei", DbType:="NVarChar(10)")>  _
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

    ''' <summary>
    ''' TinyInt value stored separately from Knyu_kkn_mei; the class does not keep the two
    ''' consistent.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="knyu_kkn_kbn", Storage:="_Knyu_kkn_kbn", DbType:="TinyInt")>  _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="knyu_kkn_stn_mei", Storage:="_Knyu_kkn_stn_mei", DbType:="NVarChar(10)")>  _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="knyu_kkn_hstn_kbn", Storage:="_Knyu_kkn_hstn_kbn", DbType:="TinyInt")>  _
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
    ''' NVarChar(4) is the narrowest NVarChar column in the class; longer strings are not stopped by
    ''' the setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="knyu_kkn_ykn_mei", Storage:="_Knyu_kkn_ykn_mei", DbType:="NVarChar(4)")>  _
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
    ''' Held as NVarChar(20) text, so digit strings keep leading zeros and compare exactly as typed.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="knyu_kkn_koza_no", Storage:="_Knyu_kkn_koza_no", DbType:="NVarChar(20)")>  _
    Public Property Knyu_kkn_koza_no() As String
        Get
            Return Me._Knyu_kkn_koza_no
        End Get
        Set
            If (String.Equals(Me._Knyu_kkn_koza_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Knyu_kkn_koza_no = value
                Me.SendPropertyChanged("Knyu_kkn_koza_no")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="knyu_kkn_ybnkyk_mei", Storage:="_Knyu_kkn_ybnkyk_mei", DbType:="NVarChar(8)")>  _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="knyu_kkn_ychkn_no", Storage:="_Knyu_kkn_ychkn_no", DbType:="NVarChar(20)")>  _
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
    ''' Bit column with three states; the setter treats Nothing and False as different.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="knyu_kkn_kuknuktr_kuzturk_ryu_flg", Storage:="_Knyu_kkn_kuknuktr_kuzturk_ryu_flg", DbType:="Bit")>  _
    Public Property Knyu_kkn_kuknuktr_kuzturk_ryu_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Knyu_kkn_kuknuktr_kuzturk_ryu_flg
        End Get
        Set
            If (Me._Knyu_kkn_kuknuktr_kuzturk_ryu_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Knyu_kkn_kuknuktr_kuzturk_ryu_flg = value
                Me.SendPropertyChanged("Knyu_kkn_kuknuktr_kuzturk_ryu_flg")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="krksg_shkai_flg", Storage:="_Krksg_shkai_flg", DbType:="Bit")>  _
    Public Property Krksg_shkai_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Krksg_shkai_flg
        End Get
        Set
            If (Me._Krksg_shkai_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Krksg_shkai_flg = value
                Me.SendPropertyChanged("Krksg_shkai_flg")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit column; like the other flags, assigning the value it already holds raises no events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="etax_check_flg", Storage:="_Etax_check_flg", DbType:="Bit")>  _
    Public Property Etax_check_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Etax_check_flg
        End Get
        Set
            If (Me._Etax_check_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Etax_check_flg = value
                Me.SendPropertyChanged("Etax_check_flg")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the WHERE clause LINQ to SQL builds for
    ''' optimistic concurrency, so a change made to it by another writer causes no conflict. The
    ''' other columns keep the default check, since no column is marked as a version. A mismatch on
    ''' any of them makes SubmitChanges raise a ChangeConflictException.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
    Public Property Sishksn_date() As System.Nullable(Of Date)
        Get
            Return Me._Sishksn_date
        End Get
        Set
            ' DateTime equality compares ticks, so two timestamps one millisecond apart count as
            ' different and raise events.
            If (Me._Sishksn_date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(40) string, the last column in the mapping; it is compared with String.Equals like
    ''' the other strings.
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
    ''' When an object is attached to a DataContext, LINQ to SQL subscribes here to learn that the
    ''' object is about to change before any field is overwritten.
    ''' </summary>
    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after the field is updated, so a handler that reads the property sees the new value.
    ''' </summary>
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Takes no parameter because it sends the shared emptyChangingEventArgs for every property;
    ''' being Overridable, a derived class can add behaviour around the notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the delegate field Visual Basic declares implicitly for the
        ' event. It is Nothing when nobody has subscribed, for example on an object not attached
        ' to a DataContext, and the method then does nothing.
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Each setter calls this after writing its field and passes its own property name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' Testing for listeners first avoids creating an event-args object on every assignment
        ' when nobody is subscribed.
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            ' A new PropertyChangedEventArgs is built on each call because, unlike the changing
            ' notification, it carries the specific property name.
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
