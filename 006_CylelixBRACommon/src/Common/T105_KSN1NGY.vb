' Maps one row of a LINQ to SQL table onto change-notifying properties: each Column attribute
' binds a column to a private backing field that a public property reads and writes. The Table
' attribute gives no name, so LINQ to SQL uses the class name as the table name, and
' Kssnsh_skbt_kbn is the only key column. Every setter compares the incoming value with the stored
' one and, only when they differ, calls SendPropertyChanging, stores the value, then calls
' SendPropertyChanged with the property name. That order lets a change tracker copy the old state
' before the field moves, and reassigning an equal value leaves the entity unmodified.
Option Strict On
Option Explicit On

Imports System.Data.Linq.Mapping

Namespace Common
''' <summary>
''' 全人原テーブル計算金額（マスター）
''' </summary>
<Table()>
Public Class T105_ksn1ngy
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged


    ''' <summary>
    ''' One PropertyChangingEventArgs is created once, shared by all instances, and passed on every
    ''' PropertyChanging raise, so assignments allocate nothing for that event. Its PropertyName is
    ''' String.Empty, so a PropertyChanging handler cannot tell which property is about to change;
    ''' only PropertyChanged carries the name. LINQ to SQL needs no name here, because it reacts to
    ''' PropertyChanging by copying the whole entity's original values.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Backing field for the key column. LINQ to SQL fills it directly through the Storage name
    ''' when it reads a row, so the setter and its events do not run during loading and a freshly
    ''' loaded object starts unmodified. The column is NChar(2), which is fixed width, so a
    ''' one-character code such as "1" comes back from the database as "1 " with a trailing space.
    ''' </summary>
    Private _Kssnsh_skbt_kbn As String

    ''' <summary>
    ''' The four period fields map TinyInt columns, so each holds Nothing or a whole number from 0
    ''' to 255. Under Option Strict a wider integer needs an explicit conversion, and CByte(300)
    ''' throws OverflowException before the setter is ever reached.
    ''' </summary>
    Private _Kaik_kkn_str_yy As System.Nullable(Of Byte)

    ''' <summary>
    ''' Start and end are each split into two separate Byte fields. Nothing in this class checks
    ''' that both parts of a pair are set or that the end pair lies after the start pair, so any mix
    ''' of values and Nothing is accepted.
    ''' </summary>
    Private _Kaik_kkn_str_dd As System.Nullable(Of Byte)

    Private _Kaik_kkn_end_yy As System.Nullable(Of Byte)

    ''' <summary>
    ''' Nothing and 0 are different values here. The setter's equality test treats them as unequal,
    ''' so changing one to the other raises both events and marks the row as changed, and the
    ''' database stores NULL and 0 differently.
    ''' </summary>
    Private _Kaik_kkn_end_dd As System.Nullable(Of Byte)

    ''' <summary>
    ''' First of the amount fields, each mapped to a SQL Server money column. Money keeps four
    ''' decimal places within roughly plus or minus 922 trillion, a narrower range than Decimal, so
    ''' an out-of-range Decimal is accepted by the property and is only rejected when the row is
    ''' written.
    ''' </summary>
    Private _Hnbi_kngk As System.Nullable(Of Decimal)

    Private _Kjshh_jgyshh_kngk As System.Nullable(Of Decimal)

    Private _Zts_shny_kngk As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Ksh_nskmts, Kmt_nskmts, and later Ksh_nskigi and Kmt_nskigi, are four independent columns.
    ''' No code here keeps any of them in step with another, so each has to be set on its own.
    ''' </summary>
    Private _Ksh_nskmts_tnorsh_kngk As System.Nullable(Of Decimal)

    Private _Kmt_nskmts_tnorsh_kngk As System.Nullable(Of Decimal)

    Private _Soz_kok_kngk As System.Nullable(Of Decimal)

    Private _Tannae_kngk As System.Nullable(Of Decimal)

    Private _Mtchk_kngk As System.Nullable(Of Decimal)

    Private _Hiry_kngk As System.Nullable(Of Decimal)

    Private _Shry_kngk As System.Nullable(Of Decimal)

    Private _Nog_kngk As System.Nullable(Of Decimal)

    Private _Noyk_eise_kngk As System.Nullable(Of Decimal)

    Private _Shziry_kngk As System.Nullable(Of Decimal)

    Private _Shzn_kngk As System.Nullable(Of Decimal)

    Private _Doryk_knets_kngk As System.Nullable(Of Decimal)

    Private _Sgyy_iry_kngk As System.Nullable(Of Decimal)

    Private _Ngy_kysai_kngk As System.Nullable(Of Decimal)

    Private _Gnk_shkyk_kngk As System.Nullable(Of Decimal)

    Private _Nzkr_unch_kngk As System.Nullable(Of Decimal)

    Private _Ytinn_kngk As System.Nullable(Of Decimal)

    Private _Rish_wrbk_kngk As System.Nullable(Of Decimal)

    Private _Jidi_ychn_kngk As System.Nullable(Of Decimal)

    Private _Tch_kiry_kngk As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Keh1 to Keh4 are four separately named columns rather than an indexed list, so code that
    ''' handles all of them has to name each property in turn.
    ''' </summary>
    Private _Keh1_kngk As System.Nullable(Of Decimal)

    Private _Keh2_kngk As System.Nullable(Of Decimal)

    Private _Keh3_kngk As System.Nullable(Of Decimal)

    Private _Keh4_kngk As System.Nullable(Of Decimal)

    Private _Zapi_kngk As System.Nullable(Of Decimal)

    Private _Ksh_nskigi_tnorsh_kngk As System.Nullable(Of Decimal)

    Private _Kmt_nskigi_tnorsh_kngk As System.Nullable(Of Decimal)

    Private _Kju_gyba_iksi_kngk As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Ksdr_hkat_krmd with Krmd1 and Krmd2, and Ksdr_hkat_krir with Krir1 and Krir2, form two
    ''' parallel groups of three amounts. The Kmk_krmd and Kmk_krir code fields further down carry
    ''' the same 1 and 2 numbering.
    ''' </summary>
    Private _Ksdr_hkat_krmd_kngk As System.Nullable(Of Decimal)

    Private _Krmd1_kngk As System.Nullable(Of Decimal)

    Private _Krmd2_kngk As System.Nullable(Of Decimal)

    Private _Snjsh_kyy_kngk As System.Nullable(Of Decimal)

    Private _Ksdr_hkat_krir_kngk As System.Nullable(Of Decimal)

    Private _Krir1_kngk As System.Nullable(Of Decimal)

    Private _Krir2_kngk As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Last amount of the first money block. The fields that follow are strings, and their setters
    ''' compare with String.Equals instead of the Nullable Equals used for the amounts.
    ''' </summary>
    Private _Nikgy_tkri_tkyo_kngk As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Each numbered group is a code, an Hj-prefixed code and a level name. The codes are NChar(3),
    ''' a fixed width, so a two-character code is padded on storage: "12" is read back as "12 ", and
    ''' String.Equals("12 ", "12") is False.
    ''' </summary>
    Private _Kmk1_cd As String

    Private _Hjkmk1_cd As String

    ''' <summary>
    ''' Level names are NVarChar(12). The setter neither trims nor checks length, so a longer string
    ''' is held in memory unchanged and the limit only comes into play when the row is written to
    ''' the database.
    ''' </summary>
    Private _Kmk1_lvl_mei As String

    Private _Kmk2_cd As String

    Private _Hjkmk2_cd As String

    Private _Kmk2_lvl_mei As String

    Private _Kmk3_cd As String

    Private _Hjkmk3_cd As String

    Private _Kmk3_lvl_mei As String

    Private _Kmk4_cd As String

    Private _Hjkmk4_cd As String

    Private _Kmk4_lvl_mei As String

    ''' <summary>
    ''' The krmd1, krmd2, krir1 and krir2 groups repeat the code, Hj code and level-name triple of
    ''' the numbered groups. They use the same NChar(3) and NVarChar(12) column types and get the
    ''' same padding on read.
    ''' </summary>
    Private _Kmk_krmd1_cd As String

    Private _Hjkmk_krmd1_cd As String

    Private _Kmk_krmd1_lvl_mei As String

    Private _Kmk_krmd2_cd As String

    Private _Hjkmk_krmd2_cd As String

    Private _Kmk_krmd2_lvl_mei As String

    Private _Kmk_krir1_cd As String

    Private _Hjkmk_krir1_cd As String

    Private _Kmk_krir1_lvl_mei As String

    Private _Kmk_krir2_cd As String

    Private _Hjkmk_krir2_cd As String

    Private _Kmk_krir2_lvl_mei As String

    ''' <summary>
    ''' Free-text fields follow, with widths that vary from column to column. The setter treats
    ''' Nothing and an empty string as different, so clearing a field from Nothing to "" raises both
    ''' events and marks the row as changed, and the database then stores an empty string rather
    ''' than NULL.
    ''' </summary>
    Private _Jush_mei As String

    Private _Shme_kana As String

    Private _Shme_mei As String

    Private _Gysh_mei As String

    Private _Noen_kana As String

    ''' <summary>
    ''' A telephone number is held as three parts of width 6, 4 and 4, each its own column. This
    ''' class neither joins nor validates them, so any text within the widths is accepted, digits or
    ''' not.
    ''' </summary>
    Private _Jtk_tel1_no As String

    Private _Jtk_tel2_no As String

    Private _Jtk_tel3_no As String

    ''' <summary>
    ''' The Zrsh_ fields follow the same layout: two name parts of width 24 and 10, then telephone
    ''' parts of width 6, 4 and 4. Each is compared and notified separately.
    ''' </summary>
    Private _Zrsh_shzi_mei As String

    Private _Zrsh_shme_mei As String

    Private _Zrsh_tel1_no As String

    Private _Zrsh_tel2_no As String

    Private _Zrsh_tel3_no As String

    ''' <summary>
    ''' NVarChar(8) text column. Like the other strings it is compared ordinally, so a change of
    ''' letter case alone counts as a change.
    ''' </summary>
    Private _Nzsh_no As String

    ''' <summary>
    ''' Second money block. As in the first, Nothing means NULL in the database and is distinct from
    ''' 0, both there and in the setter's equality test.
    ''' </summary>
    Private _Sk_shny_kngk As System.Nullable(Of Decimal)

    Private _Gk_shny_kngk As System.Nullable(Of Decimal)

    Private _Sk_keh_kngk As System.Nullable(Of Decimal)

    Private _Gk_keh_kngk As System.Nullable(Of Decimal)

    Private _Sshhk_kngk As System.Nullable(Of Decimal)

    Private _Gk_krmdg_kngk As System.Nullable(Of Decimal)

    Private _Gk_krire_kngk As System.Nullable(Of Decimal)

    ''' <summary>
    ''' The Aoir and Shotk amounts are stored columns like the rest. No code here computes any of
    ''' them from the other amounts, so changing any other amount leaves them untouched until other
    ''' code assigns them.
    ''' </summary>
    Private _Aoir_shnkok_koj_mae_shotk_kngk As System.Nullable(Of Decimal)

    Private _Aoir_shnkok_koj_kngk As System.Nullable(Of Decimal)

    Private _Shotk_kngk As System.Nullable(Of Decimal)

    Private _Zmsh_use_ran_mei As String

    ''' <summary>
    ''' Shtk_ksn_tkri1_mei maps NVarChar(3) while Shtk_ksn_tkri2_mei maps NVarChar(30), so the two
    ''' similarly named fields have very different length limits in the database.
    ''' </summary>
    Private _Shtk_ksn_tkri1_mei As String

    Private _Shtk_ksn_tkri2_mei As String

    ''' <summary>
    ''' Maps a DateTime column. SQL Server datetime cannot hold Date.MinValue and rounds times to
    ''' steps of about three milliseconds, so a value written and read back can differ slightly from
    ''' the one that was assigned.
    ''' </summary>
    Private _Sishksn_date As System.Nullable(Of Date)

    ''' <summary>
    ''' NVarChar(40) and the last backing field. Every field above has a matching property below,
    ''' bound to it through the Storage name.
    ''' </summary>
    Private _Sishksnusr_mei As String

    ''' <summary>
    ''' 主キー：申込資格区分
    ''' </summary>
    <Column(Name:="kssnsh_skbt_kbn", Storage:="_Kssnsh_skbt_kbn", DbType:="NChar(2) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property Kssnsh_skbt_kbn() As String
        Get
            ' Getters return the backing field as is, with no conversion or default. On a new
            ' instance every property, the key included, returns Nothing until it is set or
            ' loaded.
            Return Me._Kssnsh_skbt_kbn
        End Get
        Set
            ' The shared String.Equals(String, String) compares ordinally and by case, and treats
            ' two Nothing values as equal. It also does not throw when the stored value is
            ' Nothing. So "AB" over "ab" counts as a change, while Nothing over Nothing does not.
            If (String.Equals(Me._Kssnsh_skbt_kbn, value) = False) Then
                ' PropertyChanging goes out before the assignment so that a tracking DataContext
                ' can copy the original values while the field still holds the old key. If it were
                ' raised afterwards, the copy would already contain the new value.
                Me.SendPropertyChanging()
                ' LINQ to SQL does not let the identity of a tracked object change, so assigning a
                ' different key to an attached instance is rejected when changes are submitted.
                ' Set the key on new instances before they are attached.
                Me._Kssnsh_skbt_kbn = value
                ' The name string must match the property name exactly, because bindings look
                ' properties up by that string. Renaming a property without updating its literal
                ' stops notifications for it without any error.
                Me.SendPropertyChanged("Kssnsh_skbt_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 開始期間（年度）
    ''' </summary>
    <Column(Name:="kaik_kkn_str_yy", Storage:="_Kaik_kkn_str_yy", DbType:="TinyInt")>
    Public Property Kaik_kkn_str_yy() As System.Nullable(Of Byte)
        Get
            Return Me._Kaik_kkn_str_yy
        End Get
        Set
            ' Nullable(Of Byte).Equals checks HasValue before the value: Nothing against Nothing
            ' is equal, Nothing against 0 is not, and 7 against 7 is equal. So with Nothing
            ' stored, assigning 0 raises both events; with 7 stored, assigning 7 does nothing at
            ' all.
            If (Me._Kaik_kkn_str_yy.Equals(value) = False) Then
                ' Reached only when the value really differs, so assigning the same value again
                ' does not mark the row as modified and produces no UPDATE for this column.
                Me.SendPropertyChanging()
                Me._Kaik_kkn_str_yy = value
                ' LINQ to SQL works out what to update by comparing the current values with the
                ' copy taken at PropertyChanging. This event serves listeners such as data
                ' bindings that need the new value and its name.
                Me.SendPropertyChanged("Kaik_kkn_str_yy")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 開始期間（月日）
    ''' </summary>
    <Column(Name:="kaik_kkn_str_dd", Storage:="_Kaik_kkn_str_dd", DbType:="TinyInt")>
    Public Property Kaik_kkn_str_dd() As System.Nullable(Of Byte)
        Get
            Return Me._Kaik_kkn_str_dd
        End Get
        Set
            ' The day part is compared the same way as the year part, and the two are independent.
            ' Changing both raises two separate pairs of events, one per property.
            If (Me._Kaik_kkn_str_dd.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kaik_kkn_str_dd = value
                Me.SendPropertyChanged("Kaik_kkn_str_dd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 終了期間（年度）
    ''' </summary>
    <Column(Name:="kaik_kkn_end_yy", Storage:="_Kaik_kkn_end_yy", DbType:="TinyInt")>
    Public Property Kaik_kkn_end_yy() As System.Nullable(Of Byte)
        Get
            Return Me._Kaik_kkn_end_yy
        End Get
        Set
            ' End year. Nothing ties it to the start year, so an end smaller than the start is
            ' stored as given.
            If (Me._Kaik_kkn_end_yy.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kaik_kkn_end_yy = value
                Me.SendPropertyChanged("Kaik_kkn_end_yy")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 終了期間（月日）
    ''' </summary>
    <Column(Name:="kaik_kkn_end_dd", Storage:="_Kaik_kkn_end_dd", DbType:="TinyInt")>
    Public Property Kaik_kkn_end_dd() As System.Nullable(Of Byte)
        Get
            Return Me._Kaik_kkn_end_dd
        End Get
        Set
            If (Me._Kaik_kkn_end_dd.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kaik_kkn_end_dd = value
                Me.SendPropertyChanged("Kaik_kkn_end_dd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 一般
    ''' </summary>
    <Column(Name:="hnbi_kngk", Storage:="_Hnbi_kngk", DbType:="Money")>
    Public Property Hnbi_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Hnbi_kngk
        End Get
        Set
            ' Nullable(Of Decimal).Equals uses Decimal value equality, which ignores scale. With
            ' 1.0 stored, assigning 1.00 counts as equal and raises nothing, while 1.0001 differs
            ' and raises both events.
            If (Me._Hnbi_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                ' No rounding to money's four decimal places happens here. A value with more
                ' decimals stays exactly as given in memory and can differ from the value the
                ' database returns after a reload.
                Me._Hnbi_kngk = value
                ' PropertyChanged fires after the field has changed, so a handler reading the
                ' property sees the new value. PropertyChanging fired earlier, while the old value
                ' was still in place.
                Me.SendPropertyChanged("Hnbi_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 児童費等負担金
    ''' </summary>
    <Column(Name:="kjshh_jgyshh_kngk", Storage:="_Kjshh_jgyshh_kngk", DbType:="Money")>
    Public Property Kjshh_jgyshh_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kjshh_jgyshh_kngk
        End Get
        Set
            If (Me._Kjshh_jgyshh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kjshh_jgyshh_kngk = value
                Me.SendPropertyChanged("Kjshh_jgyshh_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 証明手数料
    ''' </summary>
    <Column(Name:="zts_shny_kngk", Storage:="_Zts_shny_kngk", DbType:="Money")>
    Public Property Zts_shny_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Zts_shny_kngk
        End Get
        Set
            If (Me._Zts_shny_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Zts_shny_kngk = value
                Me.SendPropertyChanged("Zts_shny_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 入所保育料（保護者用）
    ''' </summary>
    <Column(Name:="ksh_nskmts_tnorsh_kngk", Storage:="_Ksh_nskmts_tnorsh_kngk", DbType:="Money")>
    Public Property Ksh_nskmts_tnorsh_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ksh_nskmts_tnorsh_kngk
        End Get
        Set
            If (Me._Ksh_nskmts_tnorsh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_nskmts_tnorsh_kngk = value
                Me.SendPropertyChanged("Ksh_nskmts_tnorsh_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 特例入所保育料（保護者用）
    ''' </summary>
    <Column(Name:="kmt_nskmts_tnorsh_kngk", Storage:="_Kmt_nskmts_tnorsh_kngk", DbType:="Money")>
    Public Property Kmt_nskmts_tnorsh_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kmt_nskmts_tnorsh_kngk
        End Get
        Set
            If (Me._Kmt_nskmts_tnorsh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_nskmts_tnorsh_kngk = value
                Me.SendPropertyChanged("Kmt_nskmts_tnorsh_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 損害金
    ''' </summary>
    <Column(Name:="soz_kok_kngk", Storage:="_Soz_kok_kngk", DbType:="Money")>
    Public Property Soz_kok_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Soz_kok_kngk
        End Get
        Set
            If (Me._Soz_kok_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Soz_kok_kngk = value
                Me.SendPropertyChanged("Soz_kok_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 短期入所
    ''' </summary>
    <Column(Name:="tannae_kngk", Storage:="_Tannae_kngk", DbType:="Money")>
    Public Property Tannae_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tannae_kngk
        End Get
        Set
            If (Me._Tannae_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tannae_kngk = value
                Me.SendPropertyChanged("Tannae_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 無償化
    ''' </summary>
    <Column(Name:="mtchk_kngk", Storage:="_Mtchk_kngk", DbType:="Money")>
    Public Property Mtchk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Mtchk_kngk
        End Get
        Set
            ' If a PropertyChanging handler throws, the exception leaves the setter before the
            ' assignment, so the field keeps its old value and PropertyChanged is not raised.
            If (Me._Mtchk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Mtchk_kngk = value
                ' If a PropertyChanged handler throws, the field already holds the new value, so
                ' the change stays in effect even though the caller receives an exception.
                Me.SendPropertyChanged("Mtchk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 費用
    ''' </summary>
    <Column(Name:="hiry_kngk", Storage:="_Hiry_kngk", DbType:="Money")>
    Public Property Hiry_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Hiry_kngk
        End Get
        Set
            If (Me._Hiry_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Hiry_kngk = value
                Me.SendPropertyChanged("Hiry_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 賞与差
    ''' </summary>
    <Column(Name:="shry_kngk", Storage:="_Shry_kngk", DbType:="Money")>
    Public Property Shry_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shry_kngk
        End Get
        Set
            If (Me._Shry_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Shry_kngk = value
                Me.SendPropertyChanged("Shry_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 納期
    ''' </summary>
    <Column(Name:="nog_kngk", Storage:="_Nog_kngk", DbType:="Money")>
    Public Property Nog_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Nog_kngk
        End Get
        Set
            If (Me._Nog_kngk.Equals(value) = False) Then
                ' A handler that assigns another property of this instance runs that setter's full
                ' compare, events and store first. Its nested notifications therefore finish
                ' before this field is assigned.
                Me.SendPropertyChanging()
                Me._Nog_kngk = value
                Me.SendPropertyChanged("Nog_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 納期延期
    ''' </summary>
    <Column(Name:="noyk_eise_kngk", Storage:="_Noyk_eise_kngk", DbType:="Money")>
    Public Property Noyk_eise_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Noyk_eise_kngk
        End Get
        Set
            If (Me._Noyk_eise_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Noyk_eise_kngk = value
                Me.SendPropertyChanged("Noyk_eise_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 指導費用
    ''' </summary>
    <Column(Name:="shziry_kngk", Storage:="_Shziry_kngk", DbType:="Money")>
    Public Property Shziry_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shziry_kngk
        End Get
        Set
            If (Me._Shziry_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Shziry_kngk = value
                Me.SendPropertyChanged("Shziry_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 雑費
    ''' </summary>
    <Column(Name:="shzn_kngk", Storage:="_Shzn_kngk", DbType:="Money")>
    Public Property Shzn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shzn_kngk
        End Get
        Set
            If (Me._Shzn_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Shzn_kngk = value
                Me.SendPropertyChanged("Shzn_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 督促手数料
    ''' </summary>
    <Column(Name:="doryk_knets_kngk", Storage:="_Doryk_knets_kngk", DbType:="Money")>
    Public Property Doryk_knets_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Doryk_knets_kngk
        End Get
        Set
            If (Me._Doryk_knets_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Doryk_knets_kngk = value
                Me.SendPropertyChanged("Doryk_knets_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 差異飲食費
    ''' </summary>
    <Column(Name:="sgyy_iry_kngk", Storage:="_Sgyy_iry_kngk", DbType:="Money")>
    Public Property Sgyy_iry_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Sgyy_iry_kngk
        End Get
        Set
            If (Me._Sgyy_iry_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Sgyy_iry_kngk = value
                Me.SendPropertyChanged("Sgyy_iry_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 日用消耗品
    ''' </summary>
    <Column(Name:="ngy_kysai_kngk", Storage:="_Ngy_kysai_kngk", DbType:="Money")>
    Public Property Ngy_kysai_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ngy_kysai_kngk
        End Get
        Set
            If (Me._Ngy_kysai_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ngy_kysai_kngk = value
                Me.SendPropertyChanged("Ngy_kysai_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 学校給食費
    ''' </summary>
    <Column(Name:="gnk_shkyk_kngk", Storage:="_Gnk_shkyk_kngk", DbType:="Money")>
    Public Property Gnk_shkyk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gnk_shkyk_kngk
        End Get
        Set
            If (Me._Gnk_shkyk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Gnk_shkyk_kngk = value
                Me.SendPropertyChanged("Gnk_shkyk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 日用消耗品暫定用
    ''' </summary>
    <Column(Name:="nzkr_unch_kngk", Storage:="_Nzkr_unch_kngk", DbType:="Money")>
    Public Property Nzkr_unch_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Nzkr_unch_kngk
        End Get
        Set
            If (Me._Nzkr_unch_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Nzkr_unch_kngk = value
                Me.SendPropertyChanged("Nzkr_unch_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    '''  繰入額 遺失物返還金 
    ''' </summary>
    <Column(Name:="ytinn_kngk", Storage:="_Ytinn_kngk", DbType:="Money")>
    Public Property Ytinn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ytinn_kngk
        End Get
        Set
            If (Me._Ytinn_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ytinn_kngk = value
                Me.SendPropertyChanged("Ytinn_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 立替払い（日用雑貨品代）
    ''' </summary>
    <Column(Name:="rish_wrbk_kngk", Storage:="_Rish_wrbk_kngk", DbType:="Money")>
    Public Property Rish_wrbk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Rish_wrbk_kngk
        End Get
        Set
            If (Me._Rish_wrbk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Rish_wrbk_kngk = value
                Me.SendPropertyChanged("Rish_wrbk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 次月持込
    ''' </summary>
    <Column(Name:="jidi_ychn_kngk", Storage:="_Jidi_ychn_kngk", DbType:="Money")>
    Public Property Jidi_ychn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Jidi_ychn_kngk
        End Get
        Set
            If (Me._Jidi_ychn_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jidi_ychn_kngk = value
                Me.SendPropertyChanged("Jidi_ychn_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 添乳器リース
    ''' </summary>
    <Column(Name:="tch_kiry_kngk", Storage:="_Tch_kiry_kngk", DbType:="Money")>
    Public Property Tch_kiry_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tch_kiry_kngk
        End Get
        Set
            If (Me._Tch_kiry_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Tch_kiry_kngk = value
                Me.SendPropertyChanged("Tch_kiry_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 家計補助１（保護者用）
    ''' </summary>
    <Column(Name:="keh1_kngk", Storage:="_Keh1_kngk", DbType:="Money")>
    Public Property Keh1_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Keh1_kngk
        End Get
        Set
            ' Each of Keh1 to Keh4 raises PropertyChanged with its own name, so a binding on
            ' Keh2_kngk is not told when Keh1_kngk changes.
            If (Me._Keh1_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Keh1_kngk = value
                Me.SendPropertyChanged("Keh1_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 家計補助２（保護者用）
    ''' </summary>
    <Column(Name:="keh2_kngk", Storage:="_Keh2_kngk", DbType:="Money")>
    Public Property Keh2_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Keh2_kngk
        End Get
        Set
            If (Me._Keh2_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Keh2_kngk = value
                Me.SendPropertyChanged("Keh2_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 家計補助３（保護者用）
    ''' </summary>
    <Column(Name:="keh3_kngk", Storage:="_Keh3_kngk", DbType:="Money")>
    Public Property Keh3_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Keh3_kngk
        End Get
        Set
            If (Me._Keh3_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Keh3_kngk = value
                Me.SendPropertyChanged("Keh3_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 家計補助4（保護者用）
    ''' </summary>
    <Column(Name:="keh4_kngk", Storage:="_Keh4_kngk", DbType:="Money")>
    Public Property Keh4_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Keh4_kngk
        End Get
        Set
            If (Me._Keh4_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Keh4_kngk = value
                Me.SendPropertyChanged("Keh4_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 他額
    ''' </summary>
    <Column(Name:="zapi_kngk", Storage:="_Zapi_kngk", DbType:="Money")>
    Public Property Zapi_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Zapi_kngk
        End Get
        Set
            If (Me._Zapi_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Zapi_kngk = value
                Me.SendPropertyChanged("Zapi_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 入所保育料（施設用）
    ''' </summary>
    <Column(Name:="ksh_nskigi_tnorsh_kngk", Storage:="_Ksh_nskigi_tnorsh_kngk", DbType:="Money")>
    Public Property Ksh_nskigi_tnorsh_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ksh_nskigi_tnorsh_kngk
        End Get
        Set
            If (Me._Ksh_nskigi_tnorsh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksh_nskigi_tnorsh_kngk = value
                Me.SendPropertyChanged("Ksh_nskigi_tnorsh_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 特例入所保育料（施設用）
    ''' </summary>
    <Column(Name:="kmt_nskigi_tnorsh_kngk", Storage:="_Kmt_nskigi_tnorsh_kngk", DbType:="Money")>
    Public Property Kmt_nskigi_tnorsh_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kmt_nskigi_tnorsh_kngk
        End Get
        Set
            If (Me._Kmt_nskigi_tnorsh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmt_nskigi_tnorsh_kngk = value
                Me.SendPropertyChanged("Kmt_nskigi_tnorsh_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 就業給付金，委託料
    ''' </summary>
    <Column(Name:="kju_gyba_iksi_kngk", Storage:="_Kju_gyba_iksi_kngk", DbType:="Money")>
    Public Property Kju_gyba_iksi_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kju_gyba_iksi_kngk
        End Get
        Set
            If (Me._Kju_gyba_iksi_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kju_gyba_iksi_kngk = value
                Me.SendPropertyChanged("Kju_gyba_iksi_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 次世代育成支援対策拠点整備交付金（保護者用）
    ''' </summary>
    <Column(Name:="ksdr_hkat_krmd_kngk", Storage:="_Ksdr_hkat_krmd_kngk", DbType:="Money")>
    Public Property Ksdr_hkat_krmd_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ksdr_hkat_krmd_kngk
        End Get
        Set
            If (Me._Ksdr_hkat_krmd_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksdr_hkat_krmd_kngk = value
                Me.SendPropertyChanged("Ksdr_hkat_krmd_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 拠点施設活動経費（保護者用１）
    ''' </summary>
    <Column(Name:="krmd1_kngk", Storage:="_Krmd1_kngk", DbType:="Money")>
    Public Property Krmd1_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Krmd1_kngk
        End Get
        Set
            ' Krmd1_kngk and Ksdr_hkat_krmd_kngk are set independently; changing one never updates
            ' or notifies the other.
            If (Me._Krmd1_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Krmd1_kngk = value
                Me.SendPropertyChanged("Krmd1_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 拠点施設活動経費（保護者用２）
    ''' </summary>
    <Column(Name:="krmd2_kngk", Storage:="_Krmd2_kngk", DbType:="Money")>
    Public Property Krmd2_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Krmd2_kngk
        End Get
        Set
            If (Me._Krmd2_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Krmd2_kngk = value
                Me.SendPropertyChanged("Krmd2_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 産後ケア事業保護者用（定額）
    ''' </summary>
    <Column(Name:="snjsh_kyy_kngk", Storage:="_Snjsh_kyy_kngk", DbType:="Money")>
    Public Property Snjsh_kyy_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Snjsh_kyy_kngk
        End Get
        Set
            If (Me._Snjsh_kyy_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Snjsh_kyy_kngk = value
                Me.SendPropertyChanged("Snjsh_kyy_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 次世代育成支援対策拠点整備交付金（施設用）
    ''' </summary>
    <Column(Name:="ksdr_hkat_krir_kngk", Storage:="_Ksdr_hkat_krir_kngk", DbType:="Money")>
    Public Property Ksdr_hkat_krir_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ksdr_hkat_krir_kngk
        End Get
        Set
            If (Me._Ksdr_hkat_krir_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksdr_hkat_krir_kngk = value
                Me.SendPropertyChanged("Ksdr_hkat_krir_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 拠点施設活動経費（施設用１）
    ''' </summary>
    <Column(Name:="krir1_kngk", Storage:="_Krir1_kngk", DbType:="Money")>
    Public Property Krir1_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Krir1_kngk
        End Get
        Set
            If (Me._Krir1_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Krir1_kngk = value
                Me.SendPropertyChanged("Krir1_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 拠点施設活動経費（施設用２）
    ''' </summary>
    <Column(Name:="krir2_kngk", Storage:="_Krir2_kngk", DbType:="Money")>
    Public Property Krir2_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Krir2_kngk
        End Get
        Set
            If (Me._Krir2_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Krir2_kngk = value
                Me.SendPropertyChanged("Krir2_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 繰入額 入級アレルギー対応食材料費（定額）
    ''' </summary>
    <Column(Name:="nikgy_tkri_tkyo_kngk", Storage:="_Nikgy_tkri_tkyo_kngk", DbType:="Money")>
    Public Property Nikgy_tkri_tkyo_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Nikgy_tkri_tkyo_kngk
        End Get
        Set
            If (Me._Nikgy_tkri_tkyo_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Nikgy_tkri_tkyo_kngk = value
                Me.SendPropertyChanged("Nikgy_tkri_tkyo_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 課目１コード
    ''' </summary>
    <Column(Name:="kmk1_cd", Storage:="_Kmk1_cd", DbType:="NChar(3)")>
    Public Property Kmk1_cd() As String
        Get
            ' Returns the stored text including any trailing spaces added by the NChar(3) column,
            ' so code that compares codes has to trim or pad both sides the same way.
            Return Me._Kmk1_cd
        End Get
        Set
            ' Because loaded codes carry padding, assigning the trimmed form of a loaded value,
            ' such as "12" over "12 ", counts as a change. It marks the row as modified even
            ' though the database would pad it back to the same "12 ".
            If (String.Equals(Me._Kmk1_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk1_cd = value
                Me.SendPropertyChanged("Kmk1_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 補助費科目１コード
    ''' </summary>
    <Column(Name:="hjkmk1_cd", Storage:="_Hjkmk1_cd", DbType:="NChar(3)")>
    Public Property Hjkmk1_cd() As String
        Get
            Return Me._Hjkmk1_cd
        End Get
        Set
            If (String.Equals(Me._Hjkmk1_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk1_cd = value
                Me.SendPropertyChanged("Hjkmk1_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 課目１名称
    ''' </summary>
    <Column(Name:="kmk1_lvl_mei", Storage:="_Kmk1_lvl_mei", DbType:="NVarChar(12)")>
    Public Property Kmk1_lvl_mei() As String
        Get
            Return Me._Kmk1_lvl_mei
        End Get
        Set
            ' Level names are variable width, so unlike the codes they come back without padding:
            ' "ABC" is stored and read back as "ABC".
            If (String.Equals(Me._Kmk1_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk1_lvl_mei = value
                Me.SendPropertyChanged("Kmk1_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 課目２コード
    ''' </summary>
    <Column(Name:="kmk2_cd", Storage:="_Kmk2_cd", DbType:="NChar(3)")>
    Public Property Kmk2_cd() As String
        Get
            Return Me._Kmk2_cd
        End Get
        Set
            If (String.Equals(Me._Kmk2_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk2_cd = value
                Me.SendPropertyChanged("Kmk2_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 補助費科目２コード
    ''' </summary>
    <Column(Name:="hjkmk2_cd", Storage:="_Hjkmk2_cd", DbType:="NChar(3)")>
    Public Property Hjkmk2_cd() As String
        Get
            Return Me._Hjkmk2_cd
        End Get
        Set
            If (String.Equals(Me._Hjkmk2_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk2_cd = value
                Me.SendPropertyChanged("Hjkmk2_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 課目２名称
    ''' </summary>
    <Column(Name:="kmk2_lvl_mei", Storage:="_Kmk2_lvl_mei", DbType:="NVarChar(12)")>
    Public Property Kmk2_lvl_mei() As String
        Get
            Return Me._Kmk2_lvl_mei
        End Get
        Set
            If (String.Equals(Me._Kmk2_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk2_lvl_mei = value
                Me.SendPropertyChanged("Kmk2_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 課目３コード
    ''' </summary>
    <Column(Name:="kmk3_cd", Storage:="_Kmk3_cd", DbType:="NChar(3)")>
    Public Property Kmk3_cd() As String
        Get
            Return Me._Kmk3_cd
        End Get
        Set
            If (String.Equals(Me._Kmk3_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk3_cd = value
                Me.SendPropertyChanged("Kmk3_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 補助費科目３コード
    ''' </summary>
    <Column(Name:="hjkmk3_cd", Storage:="_Hjkmk3_cd", DbType:="NChar(3)")>
    Public Property Hjkmk3_cd() As String
        Get
            Return Me._Hjkmk3_cd
        End Get
        Set
            If (String.Equals(Me._Hjkmk3_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk3_cd = value
                Me.SendPropertyChanged("Hjkmk3_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 課目３名称
    ''' </summary>
    <Column(Name:="kmk3_lvl_mei", Storage:="_Kmk3_lvl_mei", DbType:="NVarChar(12)")>
    Public Property Kmk3_lvl_mei() As String
        Get
            Return Me._Kmk3_lvl_mei
        End Get
        Set
            If (String.Equals(Me._Kmk3_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk3_lvl_mei = value
                Me.SendPropertyChanged("Kmk3_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 課目４コード
    ''' </summary>
    <Column(Name:="kmk4_cd", Storage:="_Kmk4_cd", DbType:="NChar(3)")>
    Public Property Kmk4_cd() As String
        Get
            Return Me._Kmk4_cd
        End Get
        Set
            If (String.Equals(Me._Kmk4_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk4_cd = value
                Me.SendPropertyChanged("Kmk4_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 補助費科目４コード
    ''' </summary>
    <Column(Name:="hjkmk4_cd", Storage:="_Hjkmk4_cd", DbType:="NChar(3)")>
    Public Property Hjkmk4_cd() As String
        Get
            Return Me._Hjkmk4_cd
        End Get
        Set
            If (String.Equals(Me._Hjkmk4_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk4_cd = value
                Me.SendPropertyChanged("Hjkmk4_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 課目４名称
    ''' </summary>
    <Column(Name:="kmk4_lvl_mei", Storage:="_Kmk4_lvl_mei", DbType:="NVarChar(12)")>
    Public Property Kmk4_lvl_mei() As String
        Get
            Return Me._Kmk4_lvl_mei
        End Get
        Set
            If (String.Equals(Me._Kmk4_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk4_lvl_mei = value
                Me.SendPropertyChanged("Kmk4_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 課目拠点１コード
    ''' </summary>
    <Column(Name:="kmk_krmd1_cd", Storage:="_Kmk_krmd1_cd", DbType:="NChar(3)")>
    Public Property Kmk_krmd1_cd() As String
        Get
            Return Me._Kmk_krmd1_cd
        End Get
        Set
            ' Same NChar(3) padding as the numbered codes. A three-character value such as "123"
            ' is stored and read back unchanged.
            If (String.Equals(Me._Kmk_krmd1_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk_krmd1_cd = value
                Me.SendPropertyChanged("Kmk_krmd1_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 補助費科目拠点１コード
    ''' </summary>
    <Column(Name:="hjkmk_krmd1_cd", Storage:="_Hjkmk_krmd1_cd", DbType:="NChar(3)")>
    Public Property Hjkmk_krmd1_cd() As String
        Get
            Return Me._Hjkmk_krmd1_cd
        End Get
        Set
            If (String.Equals(Me._Hjkmk_krmd1_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk_krmd1_cd = value
                Me.SendPropertyChanged("Hjkmk_krmd1_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 課目拠点１レベル名称
    ''' </summary>
    <Column(Name:="kmk_krmd1_lvl_mei", Storage:="_Kmk_krmd1_lvl_mei", DbType:="NVarChar(12)")>
    Public Property Kmk_krmd1_lvl_mei() As String
        Get
            Return Me._Kmk_krmd1_lvl_mei
        End Get
        Set
            If (String.Equals(Me._Kmk_krmd1_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk_krmd1_lvl_mei = value
                Me.SendPropertyChanged("Kmk_krmd1_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 課目拠点２コード
    ''' </summary>
    <Column(Name:="kmk_krmd2_cd", Storage:="_Kmk_krmd2_cd", DbType:="NChar(3)")>
    Public Property Kmk_krmd2_cd() As String
        Get
            Return Me._Kmk_krmd2_cd
        End Get
        Set
            If (String.Equals(Me._Kmk_krmd2_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk_krmd2_cd = value
                Me.SendPropertyChanged("Kmk_krmd2_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 補助費科目拠点２コード
    ''' </summary>
    <Column(Name:="hjkmk_krmd2_cd", Storage:="_Hjkmk_krmd2_cd", DbType:="NChar(3)")>
    Public Property Hjkmk_krmd2_cd() As String
        Get
            Return Me._Hjkmk_krmd2_cd
        End Get
        Set
            If (String.Equals(Me._Hjkmk_krmd2_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk_krmd2_cd = value
                Me.SendPropertyChanged("Hjkmk_krmd2_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 課目拠点２レベル名称
    ''' </summary>
    <Column(Name:="kmk_krmd2_lvl_mei", Storage:="_Kmk_krmd2_lvl_mei", DbType:="NVarChar(12)")>
    Public Property Kmk_krmd2_lvl_mei() As String
        Get
            Return Me._Kmk_krmd2_lvl_mei
        End Get
        Set
            If (String.Equals(Me._Kmk_krmd2_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk_krmd2_lvl_mei = value
                Me.SendPropertyChanged("Kmk_krmd2_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 課目拠点１コード
    ''' </summary>
    <Column(Name:="kmk_krir1_cd", Storage:="_Kmk_krir1_cd", DbType:="NChar(3)")>
    Public Property Kmk_krir1_cd() As String
        Get
            Return Me._Kmk_krir1_cd
        End Get
        Set
            ' The krir codes are columns separate from the krmd codes, each notified under its own
            ' name; setting one group never touches the other.
            If (String.Equals(Me._Kmk_krir1_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk_krir1_cd = value
                Me.SendPropertyChanged("Kmk_krir1_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 補助費科目拠点１コード
    ''' </summary>
    <Column(Name:="hjkmk_krir1_cd", Storage:="_Hjkmk_krir1_cd", DbType:="NChar(3)")>
    Public Property Hjkmk_krir1_cd() As String
        Get
            Return Me._Hjkmk_krir1_cd
        End Get
        Set
            If (String.Equals(Me._Hjkmk_krir1_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk_krir1_cd = value
                Me.SendPropertyChanged("Hjkmk_krir1_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 課目拠点１レベル名称
    ''' </summary>
    <Column(Name:="kmk_krir1_lvl_mei", Storage:="_Kmk_krir1_lvl_mei", DbType:="NVarChar(12)")>
    Public Property Kmk_krir1_lvl_mei() As String
        Get
            Return Me._Kmk_krir1_lvl_mei
        End Get
        Set
            If (String.Equals(Me._Kmk_krir1_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk_krir1_lvl_mei = value
                Me.SendPropertyChanged("Kmk_krir1_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 課目拠点２コード
    ''' </summary>
    <Column(Name:="kmk_krir2_cd", Storage:="_Kmk_krir2_cd", DbType:="NChar(3)")>
    Public Property Kmk_krir2_cd() As String
        Get
            Return Me._Kmk_krir2_cd
        End Get
        Set
            If (String.Equals(Me._Kmk_krir2_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk_krir2_cd = value
                Me.SendPropertyChanged("Kmk_krir2_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 補助費科目拠点２コード
    ''' </summary>
    <Column(Name:="hjkmk_krir2_cd", Storage:="_Hjkmk_krir2_cd", DbType:="NChar(3)")>
    Public Property Hjkmk_krir2_cd() As String
        Get
            Return Me._Hjkmk_krir2_cd
        End Get
        Set
            If (String.Equals(Me._Hjkmk_krir2_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Hjkmk_krir2_cd = value
                Me.SendPropertyChanged("Hjkmk_krir2_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 課目拠点２レベル名称
    ''' </summary>
    <Column(Name:="kmk_krir2_lvl_mei", Storage:="_Kmk_krir2_lvl_mei", DbType:="NVarChar(12)")>
    Public Property Kmk_krir2_lvl_mei() As String
        Get
            Return Me._Kmk_krir2_lvl_mei
        End Get
        Set
            If (String.Equals(Me._Kmk_krir2_lvl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kmk_krir2_lvl_mei = value
                Me.SendPropertyChanged("Kmk_krir2_lvl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 事務所名称
    ''' </summary>
    <Column(Name:="jush_mei", Storage:="_Jush_mei", DbType:="NVarChar(30)")>
    Public Property Jush_mei() As String
        Get
            Return Me._Jush_mei
        End Get
        Set
            ' Compared ordinally, so two strings that look alike but differ in character width,
            ' such as full-width and half-width digits, count as different and raise the events.
            If (String.Equals(Me._Jush_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Jush_mei = value
                Me.SendPropertyChanged("Jush_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 氏名（カナ）
    ''' </summary>
    <Column(Name:="shme_kana", Storage:="_Shme_kana", DbType:="NVarChar(24)")>
    Public Property Shme_kana() As String
        Get
            Return Me._Shme_kana
        End Get
        Set
            ' The kana column allows 24 characters while Shme_mei below allows 12. The two are
            ' separate values and are not kept in step.
            If (String.Equals(Me._Shme_kana, value) = False) Then
                Me.SendPropertyChanging()
                Me._Shme_kana = value
                Me.SendPropertyChanged("Shme_kana")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 氏名
    ''' </summary>
    <Column(Name:="shme_mei", Storage:="_Shme_mei", DbType:="NVarChar(12)")>
    Public Property Shme_mei() As String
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
    ''' 御芳　名　下
    ''' </summary>
    <Column(Name:="gysh_mei", Storage:="_Gysh_mei", DbType:="NVarChar(12)")>
    Public Property Gysh_mei() As String
        Get
            Return Me._Gysh_mei
        End Get
        Set
            If (String.Equals(Me._Gysh_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Gysh_mei = value
                Me.SendPropertyChanged("Gysh_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 御円名カナ
    ''' </summary>
    <Column(Name:="noen_kana", Storage:="_Noen_kana", DbType:="NVarChar(12)")>
    Public Property Noen_kana() As String
        Get
            Return Me._Noen_kana
        End Get
        Set
            If (String.Equals(Me._Noen_kana, value) = False) Then
                Me.SendPropertyChanging()
                Me._Noen_kana = value
                Me.SendPropertyChanged("Noen_kana")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 自宅電話番号その１
    ''' </summary>
    <Column(Name:="jtk_tel1_no", Storage:="_Jtk_tel1_no", DbType:="NVarChar(6)")>
    Public Property Jtk_tel1_no() As String
        Get
            Return Me._Jtk_tel1_no
        End Get
        Set
            ' The first telephone part allows 6 characters and the next two allow 4 each. A part
            ' left as Nothing stays NULL in the database instead of becoming an empty string.
            If (String.Equals(Me._Jtk_tel1_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Jtk_tel1_no = value
                Me.SendPropertyChanged("Jtk_tel1_no")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 自宅電話番号その２
    ''' </summary>
    <Column(Name:="jtk_tel2_no", Storage:="_Jtk_tel2_no", DbType:="NVarChar(4)")>
    Public Property Jtk_tel2_no() As String
        Get
            Return Me._Jtk_tel2_no
        End Get
        Set
            If (String.Equals(Me._Jtk_tel2_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Jtk_tel2_no = value
                Me.SendPropertyChanged("Jtk_tel2_no")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 自宅電話番号第３
    ''' </summary>
    <Column(Name:="jtk_tel3_no", Storage:="_Jtk_tel3_no", DbType:="NVarChar(4)")>
    Public Property Jtk_tel3_no() As String
        Get
            Return Me._Jtk_tel3_no
        End Get
        Set
            If (String.Equals(Me._Jtk_tel3_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Jtk_tel3_no = value
                Me.SendPropertyChanged("Jtk_tel3_no")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 慶弔氏名（姓）
    ''' </summary>
    <Column(Name:="zrsh_shzi_mei", Storage:="_Zrsh_shzi_mei", DbType:="NVarChar(24)")>
    Public Property Zrsh_shzi_mei() As String
        Get
            Return Me._Zrsh_shzi_mei
        End Get
        Set
            If (String.Equals(Me._Zrsh_shzi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Zrsh_shzi_mei = value
                Me.SendPropertyChanged("Zrsh_shzi_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 慶弔氏名（名）
    ''' </summary>
    <Column(Name:="zrsh_shme_mei", Storage:="_Zrsh_shme_mei", DbType:="NVarChar(10)")>
    Public Property Zrsh_shme_mei() As String
        Get
            Return Me._Zrsh_shme_mei
        End Get
        Set
            ' Allows 10 characters, against 24 for Zrsh_shzi_mei. The two parts are independent,
            ' and either may be Nothing while the other is set.
            If (String.Equals(Me._Zrsh_shme_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Zrsh_shme_mei = value
                Me.SendPropertyChanged("Zrsh_shme_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 慶弔電話番号その１
    ''' </summary>
    <Column(Name:="zrsh_tel1_no", Storage:="_Zrsh_tel1_no", DbType:="NVarChar(6)")>
    Public Property Zrsh_tel1_no() As String
        Get
            Return Me._Zrsh_tel1_no
        End Get
        Set
            If (String.Equals(Me._Zrsh_tel1_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Zrsh_tel1_no = value
                Me.SendPropertyChanged("Zrsh_tel1_no")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 慶弔電話番号その２
    ''' </summary>
    <Column(Name:="zrsh_tel2_no", Storage:="_Zrsh_tel2_no", DbType:="NVarChar(4)")>
    Public Property Zrsh_tel2_no() As String
        Get
            Return Me._Zrsh_tel2_no
        End Get
        Set
            If (String.Equals(Me._Zrsh_tel2_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Zrsh_tel2_no = value
                Me.SendPropertyChanged("Zrsh_tel2_no")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 慶弔電話番号その３
    ''' </summary>
    <Column(Name:="zrsh_tel3_no", Storage:="_Zrsh_tel3_no", DbType:="NVarChar(4)")>
    Public Property Zrsh_tel3_no() As String
        Get
            Return Me._Zrsh_tel3_no
        End Get
        Set
            If (String.Equals(Me._Zrsh_tel3_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Zrsh_tel3_no = value
                Me.SendPropertyChanged("Zrsh_tel3_no")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 仮受領書人証番号
    ''' </summary>
    <Column(Name:="nzsh_no", Storage:="_Nzsh_no", DbType:="NVarChar(8)")>
    Public Property Nzsh_no() As String
        Get
            Return Me._Nzsh_no
        End Get
        Set
            ' The value is text, so leading zeros are kept; "0012" and "12" are different values
            ' to the setter.
            If (String.Equals(Me._Nzsh_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Nzsh_no = value
                Me.SendPropertyChanged("Nzsh_no")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 請求金額（公費）
    ''' </summary>
    <Column(Name:="sk_shny_kngk", Storage:="_Sk_shny_kngk", DbType:="Money")>
    Public Property Sk_shny_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Sk_shny_kngk
        End Get
        Set
            If (Me._Sk_shny_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Sk_shny_kngk = value
                Me.SendPropertyChanged("Sk_shny_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 課税所得金額（公費）
    ''' </summary>
    <Column(Name:="gk_shny_kngk", Storage:="_Gk_shny_kngk", DbType:="Money")>
    Public Property Gk_shny_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gk_shny_kngk
        End Get
        Set
            If (Me._Gk_shny_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Gk_shny_kngk = value
                Me.SendPropertyChanged("Gk_shny_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    '''請求金額（家計）
    ''' </summary>
    <Column(Name:="sk_keh_kngk", Storage:="_Sk_keh_kngk", DbType:="Money")>
    Public Property Sk_keh_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Sk_keh_kngk
        End Get
        Set
            If (Me._Sk_keh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Sk_keh_kngk = value
                Me.SendPropertyChanged("Sk_keh_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 課税所得金額（家計）
    ''' </summary>
    <Column(Name:="gk_keh_kngk", Storage:="_Gk_keh_kngk", DbType:="Money")>
    Public Property Gk_keh_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gk_keh_kngk
        End Get
        Set
            If (Me._Gk_keh_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Gk_keh_kngk = value
                Me.SendPropertyChanged("Gk_keh_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 差引請求金額（保護者）
    ''' </summary>
    <Column(Name:="sshhk_kngk", Storage:="_Sshhk_kngk", DbType:="Money")>
    Public Property Sshhk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Sshhk_kngk
        End Get
        Set
            If (Me._Sshhk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Sshhk_kngk = value
                Me.SendPropertyChanged("Sshhk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 課税所得金額（保護者）
    ''' </summary>
    <Column(Name:="gk_krmdg_kngk", Storage:="_Gk_krmdg_kngk", DbType:="Money")>
    Public Property Gk_krmdg_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gk_krmdg_kngk
        End Get
        Set
            If (Me._Gk_krmdg_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Gk_krmdg_kngk = value
                Me.SendPropertyChanged("Gk_krmdg_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 課税所得金額（施設者）
    ''' </summary>
    <Column(Name:="gk_krire_kngk", Storage:="_Gk_krire_kngk", DbType:="Money")>
    Public Property Gk_krire_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gk_krire_kngk
        End Get
        Set
            If (Me._Gk_krire_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Gk_krire_kngk = value
                Me.SendPropertyChanged("Gk_krire_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 天引申込前集計請求金額
    ''' </summary>
    <Column(Name:="aoir_shnkok_koj_mae_shotk_kngk", Storage:="_Aoir_shnkok_koj_mae_shotk_kngk", DbType:="Money")>
    Public Property Aoir_shnkok_koj_mae_shotk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Aoir_shnkok_koj_mae_shotk_kngk
        End Get
        Set
            ' Each of the Aoir and Shotk totals notifies under its own name, so a listener for
            ' Shotk_kngk hears nothing when only an Aoir amount changes.
            If (Me._Aoir_shnkok_koj_mae_shotk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Aoir_shnkok_koj_mae_shotk_kngk = value
                Me.SendPropertyChanged("Aoir_shnkok_koj_mae_shotk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    '''  天引申込後集計請求金額
    ''' </summary>
    <Column(Name:="aoir_shnkok_koj_kngk", Storage:="_Aoir_shnkok_koj_kngk", DbType:="Money")>
    Public Property Aoir_shnkok_koj_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Aoir_shnkok_koj_kngk
        End Get
        Set
            If (Me._Aoir_shnkok_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Aoir_shnkok_koj_kngk = value
                Me.SendPropertyChanged("Aoir_shnkok_koj_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    '''  集計請求金額
    ''' </summary>
    <Column(Name:="shotk_kngk", Storage:="_Shotk_kngk", DbType:="Money")>
    Public Property Shotk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shotk_kngk
        End Get
        Set
            If (Me._Shotk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Shotk_kngk = value
                Me.SendPropertyChanged("Shotk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 全銀データ名称
    ''' </summary>
    <Column(Name:="zmsh_use_ran_mei", Storage:="_Zmsh_use_ran_mei", DbType:="NVarChar(30)")>
    Public Property Zmsh_use_ran_mei() As String
        Get
            Return Me._Zmsh_use_ran_mei
        End Get
        Set
            If (String.Equals(Me._Zmsh_use_ran_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Zmsh_use_ran_mei = value
                Me.SendPropertyChanged("Zmsh_use_ran_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 支出科目１名称
    ''' </summary>
    <Column(Name:="shtk_ksn_tkri1_mei", Storage:="_Shtk_ksn_tkri1_mei", DbType:="NVarChar(3)")>
    Public Property Shtk_ksn_tkri1_mei() As String
        Get
            Return Me._Shtk_ksn_tkri1_mei
        End Get
        Set
            ' This column allows only 3 characters, a tenth of the Shtk_ksn_tkri2_mei limit. The
            ' setter accepts longer text, which only meets the limit when the row is written.
            If (String.Equals(Me._Shtk_ksn_tkri1_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Shtk_ksn_tkri1_mei = value
                Me.SendPropertyChanged("Shtk_ksn_tkri1_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 支出科目２名称
    ''' </summary>
    <Column(Name:="shtk_ksn_tkri2_mei", Storage:="_Shtk_ksn_tkri2_mei", DbType:="NVarChar(30)")>
    Public Property Shtk_ksn_tkri2_mei() As String
        Get
            Return Me._Shtk_ksn_tkri2_mei
        End Get
        Set
            If (String.Equals(Me._Shtk_ksn_tkri2_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Shtk_ksn_tkri2_mei = value
                Me.SendPropertyChanged("Shtk_ksn_tkri2_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 所持期間.締処理日付
    ''' </summary>
    <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Sishksn_date() As System.Nullable(Of Date)
        Get
            ' Returns Nothing until a value is set or a non-NULL value is loaded. A DateTime read
            ' back from the database carries DateTimeKind.Unspecified.
            Return Me._Sishksn_date
        End Get
        Set
            ' DateTime equality compares ticks only and ignores Kind. Assigning the same clock
            ' value marked as Local over one marked as Utc therefore counts as equal and raises
            ' nothing.
            If (Me._Sishksn_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                ' The column is marked UpdateCheck.Never, so its original value is left out of the
                ' optimistic-concurrency test of UPDATE statements. A change made elsewhere to
                ' this column alone causes no conflict, while every other column keeps the default
                ' check and can raise ChangeConflictException.
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 所持期間.締処理ユーザー名称
    ''' </summary>
    <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>
    Public Property Sishksnusr_mei() As String
        Get
            Return Me._Sishksnusr_mei
        End Get
        Set
            ' NVarChar(40), the widest text column here. It is compared and notified like every
            ' other string property.
            If (String.Equals(Me._Sishksnusr_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Implementing INotifyPropertyChanging lets LINQ to SQL copy an entity's original values only
    ''' when a setter is about to change it, instead of keeping a copy of every entity it loads.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Carries the changed property's name, so data bindings and other listeners can refresh just
    ''' that property.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    '''<summary>更新前イベント</summary>
    Protected Overridable Sub SendPropertyChanging()
        ' Overridable, so a derived class can act before every change. The test on the hidden
        ' PropertyChangingEvent field skips the raise when nobody has subscribed.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            ' Uses the shared empty-name args instead of a name, which is why this method takes no
            ' parameter and every setter calls it the same way.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    '''<summary>更新後イベント</summary>
    ''' 
    '''<param name = "propertyName">更新プロパティ名</param>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' The subscriber test comes before the allocation, so with no PropertyChanged subscriber
        ' no event arguments are created. Each raise with a subscriber allocates a new
        ' PropertyChangedEventArgs carrying the name.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' Handlers run in subscription order. A derived class that overrides this method has
            ' to call the base version, or setters stop raising PropertyChanged.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
End Namespace
