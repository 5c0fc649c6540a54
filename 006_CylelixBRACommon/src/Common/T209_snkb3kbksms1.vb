' Maps a single row of a LINQ to SQL table onto an entity object, with one property per column and
' a composite primary key made of Kaik_nend and Jgynusi_mei. Every property setter follows the
' same path: it does nothing when the incoming value equals the stored one, and otherwise raises
' PropertyChanging, writes the backing field, then raises PropertyChanged with the property's
' name. Because the class implements INotifyPropertyChanging, a DataContext tracking it can copy
' original values only when that first event fires, instead of keeping a snapshot of every loaded
' row. The Column attributes give each column's name, SQL type and nullability, and point LINQ to
' SQL at the private Storage fields, so loading a row from a query writes those fields directly
' and raises no events.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
    ''' <summary>
    ''' Without a Name argument LINQ to SQL takes the table name from the class name, so renaming
    ''' this class also changes the table it reads and writes unless a Name is supplied here.
    ''' </summary>
    <Table()> _
    Public Class T209_snkb3kbksms1
        Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Ф╦е▀е╣"
        ''' <summary>
        ''' A single shared args object with an empty property name is reused for every
        ''' PropertyChanging event raised by every instance, so setters allocate nothing for this
        ''' event; in exchange a handler cannot learn from the args which property is about to
        ''' change, only that the sender is about to change.
        ''' </summary>
        Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)
        ''' <summary>
        ''' A value type, so a freshly constructed entity holds 0 here; as part of the key, an
        ''' object inserted without assigning it is keyed on 0.
        ''' </summary>
        Private _Kaik_nend As Integer
        ''' <summary>
        ''' Starts as Nothing on a new instance; the matching column is NOT NULL, so it has to be
        ''' assigned before the object is submitted.
        ''' </summary>
        Private _Jgynusi_mei As String
        Private _Kaik_nend_wrk As String
        Private _Seir_no As String
        Private _Jush_mei As String
        Private _Meish_mei As String
        Private _Shme_kana As String
        Private _Shme_mei As String
        Private _Tel_no As String
        Private _Rnrksak_mei As String
        Private _Shkgy_mei As String
        Private _Kny_zrsh_mei As String
        Private _Kny_zrsh_tel_no As String
        ''' <summary>
        ''' Every Decimal? field maps to a nullable Money column where Nothing means database NULL,
        ''' which is not the same as 0, so readers must check HasValue before using an amount.
        ''' </summary>
        Private _Kbsk_mkoki1_1_kngk As Decimal?
        Private _Kbsk_jojo1_1_kngk As Decimal?
        Private _Kbsk_mkoki1_2_kngk As Decimal?
        Private _Kbsk_jojo1_2_kngk As Decimal?
        Private _Kbsk_mkoki1_3_kngk As Decimal?
        Private _Kbsk_jojo1_3_kngk As Decimal?
        Private _Kbsk_mkoki1_4_kngk As Decimal?
        Private _Kbsk_jojo1_4_kngk As Decimal?
        Private _Kbsk_mkoki1_5_kngk As Decimal?
        Private _Kbsk_jojo1_5_kngk As Decimal?
        Private _Kbsk_niyo1_6_mei As String
        Private _Kbsk_mkoki1_6_kngk As Decimal?
        Private _Kbsk_jojo1_6_kngk As Decimal?
        Private _Kbsk_mkoki1_7_kngk As Decimal?
        Private _Kbsk_jojo1_7_kngk As Decimal?
        Private _Kbsk_mkoki1_8_kngk As Decimal?
        Private _Kbsk_mkoki1_9jdn_kngk As Decimal?
        Private _Kbsk_jojo1_9jdn_kngk As Decimal?
        Private _Kbsk_mkoki1_9kdn_kngk As Decimal?
        Private _Kbsk_jojo1_9kdn_kngk As Decimal?
        Private _Kbsk_mkoki1_10_kngk As Decimal?
        Private _Kbsk_jojo1_10_kngk As Decimal?
        Private _Kbsk_mkoki1_11_kngk As Decimal?
        Private _Kbsk_jojo1_11_kngk As Decimal?
        Private _Kbsk_mkoki1_12_kngk As Decimal?
        Private _Kbsk_jojo1_12_kngk As Decimal?
        Private _Kbsk_mkoki1_13_kngk As Decimal?
        Private _Kbsk_jojo1_13_kngk As Decimal?
        ''' <summary>
        ''' Nullable Integer backing an Int column; as with the amounts, Nothing and 0 are different
        ''' stored values.
        ''' </summary>
        Private _Tkrtky_jbn_jo1_su As Integer?
        Private _Tkrtky_jbn_ko1_mei As String
        Private _Tkrtky_jbn_jo2_su As Integer?
        Private _Tkrtky_jbn_ko2_mei As String
        Private _Ksn_shtk_kbsk_mkoki_kngk As Decimal?
        Private _Ksn_shtk_kbsk_jojo_kngk As Decimal?
        Private _Ksn_shtk_sshk_gk_kngk As Decimal?
        Private _Ksn_shtk_gk_kngk As Decimal?
        Private _Tktkoza_joto_tik_gk_kngk As Decimal?
        Private _Tktkoza_sytkh_jotohiyo_gk_kngk As Decimal?
        Private _Tktkoza_sshhk_gk_kngk As Decimal?
        Private _Tktkoza_gnsntysyzi_gk_kngk As Decimal?
        Private _Mkki_joto_syny_gk_kngk As Decimal?
        Private _Mkki_sytkh_gk_kngk As Decimal?
        Private _Mkki_joto_itktsry_gk_kngk As Decimal?
        Private _Jojo_joto_syny_gk_kngk As Decimal?
        Private _Jojo_sytkh_gk_kngk As Decimal?
        Private _Jojo_joto_itktsry_gk_kngk As Decimal?
        ''' <summary>
        ''' Backs the one column excluded from optimistic concurrency checks; see the attribute on
        ''' its property.
        ''' </summary>
        Private _Sishksn_date As DateTime?
        Private _Sishksnusr_mei As String
#End Region

#Region "ислуеоГе╪е└"
        ''' <summary>
        ''' First half of the composite primary key. LINQ to SQL finds the row to update or delete
        ''' by the original key values and keeps one object per key pair in each DataContext's
        ''' identity cache, and it refuses to submit a change to a key member of an attached object,
        ''' so a different key means deleting the row and inserting a new one.
        ''' </summary>
        <Column(Name:="kaik_nend", Storage:="_Kaik_nend", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
        Public Property Kaik_nend() As Integer
            Get
                ' Reads the backing field; when LINQ to SQL materialises a row it fills _Kaik_nend
                ' directly through the Storage mapping, so loading never passes through the setter
                ' below.
                Return Me._Kaik_nend
            End Get
            Set(ByVal value As Integer)
                ' Integers compare with =, so assigning the value already held, such as 2 over 2,
                ' skips both events and leaves the object unmarked by the change tracker.
                If Not ((Me._Kaik_nend = value)) Then
                    ' This has to run before the field is written: a DataContext listening for
                    ' PropertyChanging takes its copy of the original values at this moment, so
                    ' raising it after the write would record the new value as the original and
                    ' the update would be lost.
                    Me.SendPropertyChanging()
                    Me._Kaik_nend = value
                    ' The string must match the property name exactly; data-binding listeners
                    ' refresh only the named property, and a misspelt name compiles but leaves
                    ' bound controls showing the old value.
                    Me.SendPropertyChanged("Kaik_nend")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Second key column. NVarChar(24) with CanBeNull:=False, yet the setter checks neither
        ''' length nor Nothing, so a 25-character name or a missing one is rejected only when the
        ''' database receives it on submit.
        ''' </summary>
        <Column(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
        Public Property Jgynusi_mei() As String
            Get
                Return Me._Jgynusi_mei
            End Get
            Set(ByVal value As String)
                ' Two-argument String.Equals is ordinal and case-sensitive and counts two Nothing
                ' values as equal, so changing Nothing to an empty string, or "abc" to "ABC", is
                ' treated as a change and raises both events.
                If Not (String.Equals(Me._Jgynusi_mei, value)) Then
                    Me.SendPropertyChanging()
                    Me._Jgynusi_mei = value
                    ' Only reached when the value really differs, so a listener can treat every
                    ' PropertyChanged it receives as a real edit.
                    Me.SendPropertyChanged("Jgynusi_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' NChar(2) is fixed width: a one-character value such as "1" is stored padded with a
        ''' trailing space, and after a reload this property returns "1 " rather than "1".
        ''' </summary>
        <Column(Name:="kaik_nend_wrk", Storage:="_Kaik_nend_wrk", DbType:="NChar(2) NOT NULL", CanBeNull:=False)> _
        Public Property Kaik_nend_wrk() As String
            Get
                Return Me._Kaik_nend_wrk
            End Get
            Set(ByVal value As String)
                ' Under the ordinal comparison above, "1" and "1 " differ, so assigning the
                ' unpadded text to a loaded object raises both events and sends an update even
                ' though the stored value would not change.
                If Not (String.Equals(Me._Kaik_nend_wrk, value)) Then
                    Me.SendPropertyChanging()
                    Me._Kaik_nend_wrk = value
                    Me.SendPropertyChanged("Kaik_nend_wrk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Also fixed width but nullable: Nothing is stored as NULL, while an empty string is
        ''' stored as eight spaces and comes back that way.
        ''' </summary>
        <Column(Name:="seir_no", Storage:="_Seir_no", DbType:="NChar(8)")> _
        Public Property Seir_no() As String
            Get
                Return Me._Seir_no
            End Get
            Set(ByVal value As String)
                If Not (String.Equals(Me._Seir_no, value)) Then
                    Me.SendPropertyChanging()
                    Me._Seir_no = value
                    Me.SendPropertyChanged("Seir_no")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Nullable text of up to 30 characters; as with every string property here, the setter
        ''' neither trims nor truncates, so an over-long value surfaces as a database error at
        ''' submit time.
        ''' </summary>
        <Column(Name:="jush_mei", Storage:="_Jush_mei", DbType:="NVarChar(30)")> _
        Public Property Jush_mei() As String
            Get
                Return Me._Jush_mei
            End Get
            Set(ByVal value As String)
                If Not (String.Equals(Me._Jush_mei, value)) Then
                    Me.SendPropertyChanging()
                    Me._Jush_mei = value
                    Me.SendPropertyChanged("Jush_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' A separate 30-character column from Jush_mei; this class holds no rule linking the two.
        ''' </summary>
        <Column(Name:="meish_mei", Storage:="_Meish_mei", DbType:="NVarChar(30)")> _
        Public Property Meish_mei() As String
            Get
                Return Me._Meish_mei
            End Get
            Set(ByVal value As String)
                If Not (String.Equals(Me._Meish_mei, value)) Then
                    Me.SendPropertyChanging()
                    Me._Meish_mei = value
                    Me.SendPropertyChanged("Meish_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Limited to 24 characters in the database; Nothing and an empty string are stored
        ''' differently, as NULL and as an empty value.
        ''' </summary>
        <Column(Name:="shme_kana", Storage:="_Shme_kana", DbType:="NVarChar(24)")> _
        Public Property Shme_kana() As String
            Get
                Return Me._Shme_kana
            End Get
            Set(ByVal value As String)
                If Not (String.Equals(Me._Shme_kana, value)) Then
                    Me.SendPropertyChanging()
                    Me._Shme_kana = value
                    Me.SendPropertyChanged("Shme_kana")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Only 12 characters wide, narrower than the 24 allowed for Shme_kana, so text that fits
        ''' one column may not fit the other.
        ''' </summary>
        <Column(Name:="shme_mei", Storage:="_Shme_mei", DbType:="NVarChar(12)")> _
        Public Property Shme_mei() As String
            Get
                Return Me._Shme_mei
            End Get
            Set(ByVal value As String)
                If Not (String.Equals(Me._Shme_mei, value)) Then
                    Me.SendPropertyChanging()
                    Me._Shme_mei = value
                    Me.SendPropertyChanged("Shme_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Kept as text rather than a number, so leading zeros and separators survive; 16
        ''' characters is the column limit.
        ''' </summary>
        <Column(Name:="tel_no", Storage:="_Tel_no", DbType:="NVarChar(16)")> _
        Public Property Tel_no() As String
            Get
                Return Me._Tel_no
            End Get
            Set(ByVal value As String)
                If Not (String.Equals(Me._Tel_no, value)) Then
                    Me.SendPropertyChanging()
                    Me._Tel_no = value
                    Me.SendPropertyChanged("Tel_no")
                End If
            End Set
        End Property

        <Column(Name:="rnrksak_mei", Storage:="_Rnrksak_mei", DbType:="NVarChar(16)")> _
        Public Property Rnrksak_mei() As String
            Get
                Return Me._Rnrksak_mei
            End Get
            Set(ByVal value As String)
                If Not (String.Equals(Me._Rnrksak_mei, value)) Then
                    Me.SendPropertyChanging()
                    Me._Rnrksak_mei = value
                    Me.SendPropertyChanged("Rnrksak_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' 12-character nullable column, the same width as Shme_mei; values are not normalised
        ''' before comparison, so surrounding spaces make two otherwise equal strings differ.
        ''' </summary>
        <Column(Name:="shkgy_mei", Storage:="_Shkgy_mei", DbType:="NVarChar(12)")> _
        Public Property Shkgy_mei() As String
            Get
                Return Me._Shkgy_mei
            End Get
            Set(ByVal value As String)
                If Not (String.Equals(Me._Shkgy_mei, value)) Then
                    Me.SendPropertyChanging()
                    Me._Shkgy_mei = value
                    Me.SendPropertyChanged("Shkgy_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Ten characters wide; like the other optional text columns, Nothing maps to SQL NULL and
        ''' an empty string to an empty value.
        ''' </summary>
        <Column(Name:="kny_zrsh_mei", Storage:="_Kny_zrsh_mei", DbType:="NVarChar(10)")> _
        Public Property Kny_zrsh_mei() As String
            Get
                Return Me._Kny_zrsh_mei
            End Get
            Set(ByVal value As String)
                If Not (String.Equals(Me._Kny_zrsh_mei, value)) Then
                    Me.SendPropertyChanging()
                    Me._Kny_zrsh_mei = value
                    Me.SendPropertyChanged("Kny_zrsh_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' 16 characters, matching Tel_no; stored and compared as plain text with no format check.
        ''' </summary>
        <Column(Name:="kny_zrsh_tel_no", Storage:="_Kny_zrsh_tel_no", DbType:="NVarChar(16)")> _
        Public Property Kny_zrsh_tel_no() As String
            Get
                Return Me._Kny_zrsh_tel_no
            End Get
            Set(ByVal value As String)
                If Not (String.Equals(Me._Kny_zrsh_tel_no, value)) Then
                    Me.SendPropertyChanging()
                    Me._Kny_zrsh_tel_no = value
                    Me.SendPropertyChanged("Kny_zrsh_tel_no")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Money keeps four decimal places, so a Decimal with more fractional digits than that
        ''' cannot be stored exactly and will not read back as assigned.
        ''' </summary>
        <Column(Name:="kbsk_mkoki1_1_kngk", Storage:="_Kbsk_mkoki1_1_kngk", DbType:="Money")> _
        Public Property Kbsk_mkoki1_1_kngk() As Decimal?
            Get
                Return Me._Kbsk_mkoki1_1_kngk
            End Get
            Set(ByVal value As Decimal?)
                ' Nullable(Of Decimal).Equals is True for two Nothing values and False when only
                ' one side has a value; with values on both sides it compares numerically, so
                ' assigning 5.00 over a stored 5 raises no events and the field keeps 5 with its
                ' original scale.
                If Not ((Me._Kbsk_mkoki1_1_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_mkoki1_1_kngk = value
                    Me.SendPropertyChanged("Kbsk_mkoki1_1_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Shares the numeric index 1_1 with the property above; the two are stored and
        ''' change-tracked independently and nothing here derives one from the other.
        ''' </summary>
        <Column(Name:="kbsk_jojo1_1_kngk", Storage:="_Kbsk_jojo1_1_kngk", DbType:="Money")> _
        Public Property Kbsk_jojo1_1_kngk() As Decimal?
            Get
                Return Me._Kbsk_jojo1_1_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Kbsk_jojo1_1_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_jojo1_1_kngk = value
                    Me.SendPropertyChanged("Kbsk_jojo1_1_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Indexes 1_2 through 1_5 repeat the same pair layout with identical Money mapping and
        ''' setter logic.
        ''' </summary>
        <Column(Name:="kbsk_mkoki1_2_kngk", Storage:="_Kbsk_mkoki1_2_kngk", DbType:="Money")> _
        Public Property Kbsk_mkoki1_2_kngk() As Decimal?
            Get
                Return Me._Kbsk_mkoki1_2_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Kbsk_mkoki1_2_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_mkoki1_2_kngk = value
                    Me.SendPropertyChanged("Kbsk_mkoki1_2_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kbsk_jojo1_2_kngk", Storage:="_Kbsk_jojo1_2_kngk", DbType:="Money")> _
        Public Property Kbsk_jojo1_2_kngk() As Decimal?
            Get
                Return Me._Kbsk_jojo1_2_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Kbsk_jojo1_2_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_jojo1_2_kngk = value
                    Me.SendPropertyChanged("Kbsk_jojo1_2_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kbsk_mkoki1_3_kngk", Storage:="_Kbsk_mkoki1_3_kngk", DbType:="Money")> _
        Public Property Kbsk_mkoki1_3_kngk() As Decimal?
            Get
                Return Me._Kbsk_mkoki1_3_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Kbsk_mkoki1_3_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_mkoki1_3_kngk = value
                    Me.SendPropertyChanged("Kbsk_mkoki1_3_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kbsk_jojo1_3_kngk", Storage:="_Kbsk_jojo1_3_kngk", DbType:="Money")> _
        Public Property Kbsk_jojo1_3_kngk() As Decimal?
            Get
                Return Me._Kbsk_jojo1_3_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Kbsk_jojo1_3_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_jojo1_3_kngk = value
                    Me.SendPropertyChanged("Kbsk_jojo1_3_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kbsk_mkoki1_4_kngk", Storage:="_Kbsk_mkoki1_4_kngk", DbType:="Money")> _
        Public Property Kbsk_mkoki1_4_kngk() As Decimal?
            Get
                Return Me._Kbsk_mkoki1_4_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Kbsk_mkoki1_4_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_mkoki1_4_kngk = value
                    Me.SendPropertyChanged("Kbsk_mkoki1_4_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kbsk_jojo1_4_kngk", Storage:="_Kbsk_jojo1_4_kngk", DbType:="Money")> _
        Public Property Kbsk_jojo1_4_kngk() As Decimal?
            Get
                Return Me._Kbsk_jojo1_4_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Kbsk_jojo1_4_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_jojo1_4_kngk = value
                    Me.SendPropertyChanged("Kbsk_jojo1_4_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kbsk_mkoki1_5_kngk", Storage:="_Kbsk_mkoki1_5_kngk", DbType:="Money")> _
        Public Property Kbsk_mkoki1_5_kngk() As Decimal?
            Get
                Return Me._Kbsk_mkoki1_5_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Kbsk_mkoki1_5_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_mkoki1_5_kngk = value
                    Me.SendPropertyChanged("Kbsk_mkoki1_5_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kbsk_jojo1_5_kngk", Storage:="_Kbsk_jojo1_5_kngk", DbType:="Money")> _
        Public Property Kbsk_jojo1_5_kngk() As Decimal?
            Get
                Return Me._Kbsk_jojo1_5_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Kbsk_jojo1_5_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_jojo1_5_kngk = value
                    Me.SendPropertyChanged("Kbsk_jojo1_5_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The only text column among the numbered ones, NVarChar(15), sitting at index 1_6 beside
        ''' that index's two Money amounts.
        ''' </summary>
        <Column(Name:="kbsk_niyo1_6_mei", Storage:="_Kbsk_niyo1_6_mei", DbType:="NVarChar(15)")> _
        Public Property Kbsk_niyo1_6_mei() As String
            Get
                Return Me._Kbsk_niyo1_6_mei
            End Get
            Set(ByVal value As String)
                ' Compared as a string, not numerically like its neighbours, so the ordinal and
                ' case-sensitive rules apply here.
                If Not (String.Equals(Me._Kbsk_niyo1_6_mei, value)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_niyo1_6_mei = value
                    Me.SendPropertyChanged("Kbsk_niyo1_6_mei")
                End If
            End Set
        End Property

        <Column(Name:="kbsk_mkoki1_6_kngk", Storage:="_Kbsk_mkoki1_6_kngk", DbType:="Money")> _
        Public Property Kbsk_mkoki1_6_kngk() As Decimal?
            Get
                Return Me._Kbsk_mkoki1_6_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Kbsk_mkoki1_6_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_mkoki1_6_kngk = value
                    Me.SendPropertyChanged("Kbsk_mkoki1_6_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kbsk_jojo1_6_kngk", Storage:="_Kbsk_jojo1_6_kngk", DbType:="Money")> _
        Public Property Kbsk_jojo1_6_kngk() As Decimal?
            Get
                Return Me._Kbsk_jojo1_6_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Kbsk_jojo1_6_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_jojo1_6_kngk = value
                    Me.SendPropertyChanged("Kbsk_jojo1_6_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kbsk_mkoki1_7_kngk", Storage:="_Kbsk_mkoki1_7_kngk", DbType:="Money")> _
        Public Property Kbsk_mkoki1_7_kngk() As Decimal?
            Get
                Return Me._Kbsk_mkoki1_7_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Kbsk_mkoki1_7_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_mkoki1_7_kngk = value
                    Me.SendPropertyChanged("Kbsk_mkoki1_7_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kbsk_jojo1_7_kngk", Storage:="_Kbsk_jojo1_7_kngk", DbType:="Money")> _
        Public Property Kbsk_jojo1_7_kngk() As Decimal?
            Get
                Return Me._Kbsk_jojo1_7_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Kbsk_jojo1_7_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_jojo1_7_kngk = value
                    Me.SendPropertyChanged("Kbsk_jojo1_7_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Index 1_8 has only this one Money column, with no paired property, unlike the indexes on
        ''' either side.
        ''' </summary>
        <Column(Name:="kbsk_mkoki1_8_kngk", Storage:="_Kbsk_mkoki1_8_kngk", DbType:="Money")> _
        Public Property Kbsk_mkoki1_8_kngk() As Decimal?
            Get
                Return Me._Kbsk_mkoki1_8_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Kbsk_mkoki1_8_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_mkoki1_8_kngk = value
                    Me.SendPropertyChanged("Kbsk_mkoki1_8_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Index 1_9 is split by the jdn and kdn suffixes into two pairs, giving four Money columns
        ''' for that index instead of two.
        ''' </summary>
        <Column(Name:="kbsk_mkoki1_9jdn_kngk", Storage:="_Kbsk_mkoki1_9jdn_kngk", DbType:="Money")> _
        Public Property Kbsk_mkoki1_9jdn_kngk() As Decimal?
            Get
                Return Me._Kbsk_mkoki1_9jdn_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Kbsk_mkoki1_9jdn_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_mkoki1_9jdn_kngk = value
                    Me.SendPropertyChanged("Kbsk_mkoki1_9jdn_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kbsk_jojo1_9jdn_kngk", Storage:="_Kbsk_jojo1_9jdn_kngk", DbType:="Money")> _
        Public Property Kbsk_jojo1_9jdn_kngk() As Decimal?
            Get
                Return Me._Kbsk_jojo1_9jdn_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Kbsk_jojo1_9jdn_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_jojo1_9jdn_kngk = value
                    Me.SendPropertyChanged("Kbsk_jojo1_9jdn_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kbsk_mkoki1_9kdn_kngk", Storage:="_Kbsk_mkoki1_9kdn_kngk", DbType:="Money")> _
        Public Property Kbsk_mkoki1_9kdn_kngk() As Decimal?
            Get
                Return Me._Kbsk_mkoki1_9kdn_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Kbsk_mkoki1_9kdn_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_mkoki1_9kdn_kngk = value
                    Me.SendPropertyChanged("Kbsk_mkoki1_9kdn_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kbsk_jojo1_9kdn_kngk", Storage:="_Kbsk_jojo1_9kdn_kngk", DbType:="Money")> _
        Public Property Kbsk_jojo1_9kdn_kngk() As Decimal?
            Get
                Return Me._Kbsk_jojo1_9kdn_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Kbsk_jojo1_9kdn_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_jojo1_9kdn_kngk = value
                    Me.SendPropertyChanged("Kbsk_jojo1_9kdn_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Index 1_10 resumes the ordinary two-column layout after the split at 1_9.
        ''' </summary>
        <Column(Name:="kbsk_mkoki1_10_kngk", Storage:="_Kbsk_mkoki1_10_kngk", DbType:="Money")> _
        Public Property Kbsk_mkoki1_10_kngk() As Decimal?
            Get
                Return Me._Kbsk_mkoki1_10_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Kbsk_mkoki1_10_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_mkoki1_10_kngk = value
                    Me.SendPropertyChanged("Kbsk_mkoki1_10_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kbsk_jojo1_10_kngk", Storage:="_Kbsk_jojo1_10_kngk", DbType:="Money")> _
        Public Property Kbsk_jojo1_10_kngk() As Decimal?
            Get
                Return Me._Kbsk_jojo1_10_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Kbsk_jojo1_10_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_jojo1_10_kngk = value
                    Me.SendPropertyChanged("Kbsk_jojo1_10_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kbsk_mkoki1_11_kngk", Storage:="_Kbsk_mkoki1_11_kngk", DbType:="Money")> _
        Public Property Kbsk_mkoki1_11_kngk() As Decimal?
            Get
                Return Me._Kbsk_mkoki1_11_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Kbsk_mkoki1_11_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_mkoki1_11_kngk = value
                    Me.SendPropertyChanged("Kbsk_mkoki1_11_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kbsk_jojo1_11_kngk", Storage:="_Kbsk_jojo1_11_kngk", DbType:="Money")> _
        Public Property Kbsk_jojo1_11_kngk() As Decimal?
            Get
                Return Me._Kbsk_jojo1_11_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Kbsk_jojo1_11_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_jojo1_11_kngk = value
                    Me.SendPropertyChanged("Kbsk_jojo1_11_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' No range check is made on any amount, so negative values are accepted here as they are.
        ''' </summary>
        <Column(Name:="kbsk_mkoki1_12_kngk", Storage:="_Kbsk_mkoki1_12_kngk", DbType:="Money")> _
        Public Property Kbsk_mkoki1_12_kngk() As Decimal?
            Get
                Return Me._Kbsk_mkoki1_12_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Kbsk_mkoki1_12_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_mkoki1_12_kngk = value
                    Me.SendPropertyChanged("Kbsk_mkoki1_12_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kbsk_jojo1_12_kngk", Storage:="_Kbsk_jojo1_12_kngk", DbType:="Money")> _
        Public Property Kbsk_jojo1_12_kngk() As Decimal?
            Get
                Return Me._Kbsk_jojo1_12_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Kbsk_jojo1_12_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_jojo1_12_kngk = value
                    Me.SendPropertyChanged("Kbsk_jojo1_12_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Last of the numbered columns; from 1_1 to 1_13 there are 27 Money columns plus the one
        ''' text column at 1_6.
        ''' </summary>
        <Column(Name:="kbsk_mkoki1_13_kngk", Storage:="_Kbsk_mkoki1_13_kngk", DbType:="Money")> _
        Public Property Kbsk_mkoki1_13_kngk() As Decimal?
            Get
                Return Me._Kbsk_mkoki1_13_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Kbsk_mkoki1_13_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_mkoki1_13_kngk = value
                    Me.SendPropertyChanged("Kbsk_mkoki1_13_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kbsk_jojo1_13_kngk", Storage:="_Kbsk_jojo1_13_kngk", DbType:="Money")> _
        Public Property Kbsk_jojo1_13_kngk() As Decimal?
            Get
                Return Me._Kbsk_jojo1_13_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Kbsk_jojo1_13_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Kbsk_jojo1_13_kngk = value
                    Me.SendPropertyChanged("Kbsk_jojo1_13_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Nullable Int column mapped to Integer?, the first of two number-and-text pairs, followed
        ''' by Tkrtky_jbn_ko1_mei; the jo2 and ko2 pair below repeats the layout.
        ''' </summary>
        <Column(Name:="tkrtky_jbn_jo1_su", Storage:="_Tkrtky_jbn_jo1_su", DbType:="Int")> _
        Public Property Tkrtky_jbn_jo1_su() As Integer?
            Get
                Return Me._Tkrtky_jbn_jo1_su
            End Get
            Set(ByVal value As Integer?)
                ' Nullable(Of Integer).Equals treats Nothing and 0 as different, so replacing
                ' Nothing with 0 counts as a change and is written as 0 instead of NULL.
                If Not ((Me._Tkrtky_jbn_jo1_su.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Tkrtky_jbn_jo1_su = value
                    Me.SendPropertyChanged("Tkrtky_jbn_jo1_su")
                End If
            End Set
        End Property

        ''' <summary>
        ''' At seven characters this is the narrowest variable-length text column in the class.
        ''' </summary>
        <Column(Name:="tkrtky_jbn_ko1_mei", Storage:="_Tkrtky_jbn_ko1_mei", DbType:="NVarChar(7)")> _
        Public Property Tkrtky_jbn_ko1_mei() As String
            Get
                Return Me._Tkrtky_jbn_ko1_mei
            End Get
            Set(ByVal value As String)
                If Not (String.Equals(Me._Tkrtky_jbn_ko1_mei, value)) Then
                    Me.SendPropertyChanging()
                    Me._Tkrtky_jbn_ko1_mei = value
                    Me.SendPropertyChanged("Tkrtky_jbn_ko1_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Second number-and-text pair; it has its own columns and is not kept in step with the
        ''' first pair.
        ''' </summary>
        <Column(Name:="tkrtky_jbn_jo2_su", Storage:="_Tkrtky_jbn_jo2_su", DbType:="Int")> _
        Public Property Tkrtky_jbn_jo2_su() As Integer?
            Get
                Return Me._Tkrtky_jbn_jo2_su
            End Get
            Set(ByVal value As Integer?)
                If Not ((Me._Tkrtky_jbn_jo2_su.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Tkrtky_jbn_jo2_su = value
                    Me.SendPropertyChanged("Tkrtky_jbn_jo2_su")
                End If
            End Set
        End Property

        <Column(Name:="tkrtky_jbn_ko2_mei", Storage:="_Tkrtky_jbn_ko2_mei", DbType:="NVarChar(7)")> _
        Public Property Tkrtky_jbn_ko2_mei() As String
            Get
                Return Me._Tkrtky_jbn_ko2_mei
            End Get
            Set(ByVal value As String)
                If Not (String.Equals(Me._Tkrtky_jbn_ko2_mei, value)) Then
                    Me.SendPropertyChanging()
                    Me._Tkrtky_jbn_ko2_mei = value
                    Me.SendPropertyChanged("Tkrtky_jbn_ko2_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' From here to Jojo_joto_itktsry_gk_kngk, fourteen more nullable Money columns follow the
        ''' same pattern, grouped by their ksn_shtk, tktkoza, mkki and jojo prefixes.
        ''' </summary>
        <Column(Name:="ksn_shtk_kbsk_mkoki_kngk", Storage:="_Ksn_shtk_kbsk_mkoki_kngk", DbType:="Money")> _
        Public Property Ksn_shtk_kbsk_mkoki_kngk() As Decimal?
            Get
                Return Me._Ksn_shtk_kbsk_mkoki_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Ksn_shtk_kbsk_mkoki_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Ksn_shtk_kbsk_mkoki_kngk = value
                    Me.SendPropertyChanged("Ksn_shtk_kbsk_mkoki_kngk")
                End If
            End Set
        End Property

        <Column(Name:="ksn_shtk_kbsk_jojo_kngk", Storage:="_Ksn_shtk_kbsk_jojo_kngk", DbType:="Money")> _
        Public Property Ksn_shtk_kbsk_jojo_kngk() As Decimal?
            Get
                Return Me._Ksn_shtk_kbsk_jojo_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Ksn_shtk_kbsk_jojo_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Ksn_shtk_kbsk_jojo_kngk = value
                    Me.SendPropertyChanged("Ksn_shtk_kbsk_jojo_kngk")
                End If
            End Set
        End Property

        <Column(Name:="ksn_shtk_sshk_gk_kngk", Storage:="_Ksn_shtk_sshk_gk_kngk", DbType:="Money")> _
        Public Property Ksn_shtk_sshk_gk_kngk() As Decimal?
            Get
                Return Me._Ksn_shtk_sshk_gk_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Ksn_shtk_sshk_gk_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Ksn_shtk_sshk_gk_kngk = value
                    Me.SendPropertyChanged("Ksn_shtk_sshk_gk_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Stored as assigned and not computed from the other Ksn_shtk columns, so keeping the four
        ''' consistent is left to whichever code assigns them.
        ''' </summary>
        <Column(Name:="ksn_shtk_gk_kngk", Storage:="_Ksn_shtk_gk_kngk", DbType:="Money")> _
        Public Property Ksn_shtk_gk_kngk() As Decimal?
            Get
                Return Me._Ksn_shtk_gk_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Ksn_shtk_gk_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Ksn_shtk_gk_kngk = value
                    Me.SendPropertyChanged("Ksn_shtk_gk_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Start of the four tktkoza columns; each is assigned and tracked on its own, with no
        ''' check that they agree with one another.
        ''' </summary>
        <Column(Name:="tktkoza_joto_tik_gk_kngk", Storage:="_Tktkoza_joto_tik_gk_kngk", DbType:="Money")> _
        Public Property Tktkoza_joto_tik_gk_kngk() As Decimal?
            Get
                Return Me._Tktkoza_joto_tik_gk_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Tktkoza_joto_tik_gk_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Tktkoza_joto_tik_gk_kngk = value
                    Me.SendPropertyChanged("Tktkoza_joto_tik_gk_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The Storage value must name a field of this class; one that names no field makes LINQ to
        ''' SQL fail when it builds the mapping, not when this property is used.
        ''' </summary>
        <Column(Name:="tktkoza_sytkh_jotohiyo_gk_kngk", Storage:="_Tktkoza_sytkh_jotohiyo_gk_kngk", DbType:="Money")> _
        Public Property Tktkoza_sytkh_jotohiyo_gk_kngk() As Decimal?
            Get
                Return Me._Tktkoza_sytkh_jotohiyo_gk_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Tktkoza_sytkh_jotohiyo_gk_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Tktkoza_sytkh_jotohiyo_gk_kngk = value
                    Me.SendPropertyChanged("Tktkoza_sytkh_jotohiyo_gk_kngk")
                End If
            End Set
        End Property

        <Column(Name:="tktkoza_sshhk_gk_kngk", Storage:="_Tktkoza_sshhk_gk_kngk", DbType:="Money")> _
        Public Property Tktkoza_sshhk_gk_kngk() As Decimal?
            Get
                Return Me._Tktkoza_sshhk_gk_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Tktkoza_sshhk_gk_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Tktkoza_sshhk_gk_kngk = value
                    Me.SendPropertyChanged("Tktkoza_sshhk_gk_kngk")
                End If
            End Set
        End Property

        <Column(Name:="tktkoza_gnsntysyzi_gk_kngk", Storage:="_Tktkoza_gnsntysyzi_gk_kngk", DbType:="Money")> _
        Public Property Tktkoza_gnsntysyzi_gk_kngk() As Decimal?
            Get
                Return Me._Tktkoza_gnsntysyzi_gk_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Tktkoza_gnsntysyzi_gk_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Tktkoza_gnsntysyzi_gk_kngk = value
                    Me.SendPropertyChanged("Tktkoza_gnsntysyzi_gk_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Mkki group; the three columns here have Jojo counterparts with matching suffixes below.
        ''' </summary>
        <Column(Name:="mkki_joto_syny_gk_kngk", Storage:="_Mkki_joto_syny_gk_kngk", DbType:="Money")> _
        Public Property Mkki_joto_syny_gk_kngk() As Decimal?
            Get
                Return Me._Mkki_joto_syny_gk_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Mkki_joto_syny_gk_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Mkki_joto_syny_gk_kngk = value
                    Me.SendPropertyChanged("Mkki_joto_syny_gk_kngk")
                End If
            End Set
        End Property

        <Column(Name:="mkki_sytkh_gk_kngk", Storage:="_Mkki_sytkh_gk_kngk", DbType:="Money")> _
        Public Property Mkki_sytkh_gk_kngk() As Decimal?
            Get
                Return Me._Mkki_sytkh_gk_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Mkki_sytkh_gk_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Mkki_sytkh_gk_kngk = value
                    Me.SendPropertyChanged("Mkki_sytkh_gk_kngk")
                End If
            End Set
        End Property

        <Column(Name:="mkki_joto_itktsry_gk_kngk", Storage:="_Mkki_joto_itktsry_gk_kngk", DbType:="Money")> _
        Public Property Mkki_joto_itktsry_gk_kngk() As Decimal?
            Get
                Return Me._Mkki_joto_itktsry_gk_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Mkki_joto_itktsry_gk_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Mkki_joto_itktsry_gk_kngk = value
                    Me.SendPropertyChanged("Mkki_joto_itktsry_gk_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Jojo group, mirroring the three Mkki columns above suffix for suffix; each is tracked
        ''' separately.
        ''' </summary>
        <Column(Name:="jojo_joto_syny_gk_kngk", Storage:="_Jojo_joto_syny_gk_kngk", DbType:="Money")> _
        Public Property Jojo_joto_syny_gk_kngk() As Decimal?
            Get
                Return Me._Jojo_joto_syny_gk_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Jojo_joto_syny_gk_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Jojo_joto_syny_gk_kngk = value
                    Me.SendPropertyChanged("Jojo_joto_syny_gk_kngk")
                End If
            End Set
        End Property

        <Column(Name:="jojo_sytkh_gk_kngk", Storage:="_Jojo_sytkh_gk_kngk", DbType:="Money")> _
        Public Property Jojo_sytkh_gk_kngk() As Decimal?
            Get
                Return Me._Jojo_sytkh_gk_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Jojo_sytkh_gk_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Jojo_sytkh_gk_kngk = value
                    Me.SendPropertyChanged("Jojo_sytkh_gk_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Last Money column in the class; the two columns after it hold a date and a text value
        ''' instead of an amount.
        ''' </summary>
        <Column(Name:="jojo_joto_itktsry_gk_kngk", Storage:="_Jojo_joto_itktsry_gk_kngk", DbType:="Money")> _
        Public Property Jojo_joto_itktsry_gk_kngk() As Decimal?
            Get
                Return Me._Jojo_joto_itktsry_gk_kngk
            End Get
            Set(ByVal value As Decimal?)
                If Not ((Me._Jojo_joto_itktsry_gk_kngk.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    Me._Jojo_joto_itktsry_gk_kngk = value
                    Me.SendPropertyChanged("Jojo_joto_itktsry_gk_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' UpdateCheck.Never leaves this column out of the WHERE clause LINQ to SQL builds for
        ''' updates and deletes; every other non-key column keeps the default check, so a change to
        ''' any of them by another user since loading causes a ChangeConflictException on submit,
        ''' whereas a change only to this column does not.
        ''' </summary>
        <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
        Public Property Sishksn_date() As DateTime?
            Get
                Return Me._Sishksn_date
            End Get
            Set(ByVal value As DateTime?)
                ' DateTime equality compares ticks only, so two values that differ only in Kind
                ' count as equal and raise no events.
                If Not ((Me._Sishksn_date.Equals(value) = True)) Then
                    Me.SendPropertyChanging()
                    ' The SQL datetime type keeps roughly 3-millisecond precision and cannot hold
                    ' DateTime.MinValue, so a value read back may differ slightly from the one
                    ' assigned and an uninitialised DateTime fails on submit; Nothing is stored as
                    ' NULL.
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Nullable text up to 40 characters, the widest string column in the class; it is an
        ''' ordinary tracked column with the default concurrency check.
        ''' </summary>
        <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")> _
        Public Property Sishksnusr_mei() As String
            Get
                Return Me._Sishksnusr_mei
            End Get
            Set(ByVal value As String)
                ' The same ordinal comparison as every other string setter; a value that differs
                ' only in letter case is written as a change.
                If Not (String.Equals(Me._Sishksnusr_mei, value)) Then
                    Me.SendPropertyChanging()
                    Me._Sishksnusr_mei = value
                    Me.SendPropertyChanged("Sishksnusr_mei")
                End If
            End Set
        End Property

#End Region

#Region " INotifyPropertyChanging Members "

        ''' <summary>
        ''' Affects only static code analysis, not runtime behaviour; it silences the rule that asks
        ''' for the generic EventHandler form on this event.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1003:UseGenericEventHandlerInstances")> _
        Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

        ''' <summary>
        ''' Called by every setter just before a field is written. Protected and Overridable, so a
        ''' derived entity can override it, but an override that does not raise the event stops a
        ''' notification-tracking DataContext from recording original values.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            ' PropertyChangingEvent is the hidden delegate field Visual Basic generates for the
            ' event; it is Nothing until a handler is attached, and until then nothing is raised.
            If (Not PropertyChangingEvent Is Nothing) Then
                ' Passes the shared empty-name args, so every change on every instance reports the
                ' same args object and the sender is the only distinguishing information.
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub

#End Region

#Region " INotifyPropertyChanged Members "

        ''' <summary>
        ''' The same analysis suppression as on PropertyChanging, for the same rule.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1003:UseGenericEventHandlerInstances")> _
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Called by every setter right after the field is written, with that property's name, so
        ''' listeners read the new value when handling it.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
            ' Same guard as in SendPropertyChanging: with no handler attached, the call does
            ' nothing.
            If (Not PropertyChangedEvent Is Nothing) Then
                ' Unlike the changing event, a new args object is created per call because each
                ' one carries the specific property name.
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub

#End Region

    End Class

End Namespace
