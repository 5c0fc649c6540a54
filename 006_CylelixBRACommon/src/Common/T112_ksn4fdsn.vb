Imports System.Data.Linq.Mapping
Namespace Common

''' <summary>
''' Without a Name, the Table attribute maps this class to a table of the same name, T112_ksn4fdsn.
''' Because the class implements both notification interfaces, a DataContext follows edits through
''' events and keeps no snapshot of each loaded row. Each setter therefore has to raise Changing
''' before and Changed after every real change.
''' </summary>
<Table()>
Public Class T112_ksn4fdsn
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

#Region "Entity Property"

    ''' <summary>
    ''' Each field is the Storage target of one Column attribute. LINQ to SQL writes these fields
    ''' directly when it materializes a row, bypassing the setters, so loading raises no events.
    ''' Renaming a field means changing the matching Storage string, which is checked only at
    ''' runtime.
    ''' </summary>
    Private _Kssnsh_skbt_kbn As String
    ''' <summary>
    ''' Holds the text column hnn_tksh_jjo_mei and starts as Nothing on a new instance. LINQ to SQL
    ''' lists every mapped column in its INSERT, so a row inserted without this text sends NULL
    ''' explicitly, and any default declared on the column in the database is not applied.
    ''' </summary>
    Private _Hnn_tksh_jjo_mei As String
    ''' <summary>
    ''' Most amount fields come in Ksh_/Kmt_ pairs that share the same middle part. Each field of a
    ''' pair is its own nullable column, and nothing in this class keeps the two in step or requires
    ''' both to be set.
    ''' </summary>
    Private _Ksh_gnkn_kngk As Nullable(Of Decimal)
    ''' <summary>
    ''' Starts with no value on a new instance, and so is inserted as NULL unless assigned. It may
    ''' stay empty while its Ksh_ partner on the line above holds an amount, and the row is still
    ''' valid to this class.
    ''' </summary>
    Private _Kmt_gnkn_kngk As Nullable(Of Decimal)
    Private _Ksh_ftsyk_kngk As Nullable(Of Decimal)
    Private _Kmt_ftsyk_kngk As Nullable(Of Decimal)
    Private _Ksh_tkyk_kngk As Nullable(Of Decimal)
    Private _Kmt_tkyk_kngk As Nullable(Of Decimal)
    Private _Ksh_othyk_kngk As Nullable(Of Decimal)
    Private _Kmt_othyk_kngk As Nullable(Of Decimal)
    Private _Ksh_uktrtgt_kngk As Nullable(Of Decimal)
    Private _Kmt_uktrtgt_kngk As Nullable(Of Decimal)
    Private _Ksh_mshchnti_kngk As Nullable(Of Decimal)
    Private _Kmt_mshchnti_kngk As Nullable(Of Decimal)
    Private _Ksh_msh_kngk As Nullable(Of Decimal)
    Private _Kmt_msh_kngk As Nullable(Of Decimal)
    Private _Ksh_ykshkn_kngk As Nullable(Of Decimal)
    Private _Kmt_ykshkn_kngk As Nullable(Of Decimal)
    Private _Ksh_mebri_kngk As Nullable(Of Decimal)
    Private _Kmt_mebri_kngk As Nullable(Of Decimal)
    Private _Ksh_kstsk_kngk As Nullable(Of Decimal)
    Private _Kmt_kstsk_kngk As Nullable(Of Decimal)
    Private _Ksh_ttmn_kngk As Nullable(Of Decimal)
    Private _Kmt_ttmn_kngk As Nullable(Of Decimal)
    Private _Ksh_ttmnfzk_kngk As Nullable(Of Decimal)
    Private _Kmt_ttmnfzk_kngk As Nullable(Of Decimal)
    Private _Ksh_kchkbts_kngk As Nullable(Of Decimal)
    Private _Kmt_kchkbts_kngk As Nullable(Of Decimal)
    Private _Ksh_snpk_kngk As Nullable(Of Decimal)
    Private _Kmt_snpk_kngk As Nullable(Of Decimal)
    Private _Ksh_kgbihn_kngk As Nullable(Of Decimal)
    Private _Kmt_kgbihn_kngk As Nullable(Of Decimal)
    Private _Ksh_tch_kngk As Nullable(Of Decimal)
    Private _Kmt_tch_kngk As Nullable(Of Decimal)
    Private _Ksh_shkchkn_kngk As Nullable(Of Decimal)
    Private _Kmt_shkchkn_kngk As Nullable(Of Decimal)
    Private _Ksh_kkyshsts_ftn_kngk As Nullable(Of Decimal)
    ''' <summary>
    ''' Last of the first run of Ksh_/Kmt_ pairs. After it the declarations switch to numbered Kmk
    ''' items, and pairs named this way return only at _Ksh_krir_kngk.
    ''' </summary>
    Private _Kmt_kkyshsts_ftn_kngk As Nullable(Of Decimal)
    ''' <summary>
    ''' The Kmk fields are declared item by item in the same five-column order as their properties,
    ''' and the later blocks repeat that layout.
    ''' </summary>
    Private _Kmk11_cd As String
    ''' <summary>
    ''' The second of item 11's five fields. Because the column is NChar(3), a value read from the
    ''' database is either Nothing or exactly three characters long, with spaces added after shorter
    ''' codes.
    ''' </summary>
    Private _Kmk11_hj_cd As String
    ''' <summary>
    ''' The label field for item 11. It maps to NVarChar, so a value read back keeps the length it
    ''' was saved with and is never padded like the two code fields before it.
    ''' </summary>
    Private _Kmk11_lbl_mei As String
    Private _Kmk11_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk11_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk12_cd As String
    Private _Kmk12_hj_cd As String
    Private _Kmk12_lbl_mei As String
    Private _Kmk12_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk12_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk13_cd As String
    Private _Kmk13_hj_cd As String
    Private _Kmk13_lbl_mei As String
    Private _Kmk13_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk13_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk14_cd As String
    Private _Kmk14_hj_cd As String
    Private _Kmk14_lbl_mei As String
    Private _Kmk14_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk14_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk15_cd As String
    Private _Kmk15_hj_cd As String
    Private _Kmk15_lbl_mei As String
    Private _Kmk15_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk15_kmt_kngk As Nullable(Of Decimal)
    ''' <summary>
    ''' Declaration order plays no part in the mapping, which comes only from the Column attribute
    ''' on the property. Moving this field elsewhere leaves the column it fills unchanged.
    ''' </summary>
    Private _Jgynusi_ksh_kngk As Nullable(Of Decimal)
    Private _Ksh_krir_kngk As Nullable(Of Decimal)
    Private _Kmt_krir_kngk As Nullable(Of Decimal)
    Private _Ksh_mbri_kngk As Nullable(Of Decimal)
    Private _Kmt_mbri_kngk As Nullable(Of Decimal)
    Private _Ksh_hosh_skkn_kngk As Nullable(Of Decimal)
    Private _Kmt_hosh_skkn_kngk As Nullable(Of Decimal)
    ''' <summary>
    ''' Item 21 opens the second block with the same field types as item 11: two NChar(3) codes, one
    ''' NVarChar(12) label and two Money amounts, in that order.
    ''' </summary>
    Private _Kmk21_cd As String
    Private _Kmk21_hj_cd As String
    Private _Kmk21_lbl_mei As String
    Private _Kmk21_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk21_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk22_cd As String
    Private _Kmk22_hj_cd As String
    Private _Kmk22_lbl_mei As String
    Private _Kmk22_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk22_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk23_cd As String
    Private _Kmk23_hj_cd As String
    Private _Kmk23_lbl_mei As String
    Private _Kmk23_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk23_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk24_cd As String
    Private _Kmk24_hj_cd As String
    Private _Kmk24_lbl_mei As String
    Private _Kmk24_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk24_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk25_cd As String
    Private _Kmk25_hj_cd As String
    Private _Kmk25_lbl_mei As String
    Private _Kmk25_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk25_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk26_cd As String
    Private _Kmk26_hj_cd As String
    Private _Kmk26_lbl_mei As String
    Private _Kmk26_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk26_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk27_cd As String
    Private _Kmk27_hj_cd As String
    Private _Kmk27_lbl_mei As String
    Private _Kmk27_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk27_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk28_cd As String
    Private _Kmk28_hj_cd As String
    Private _Kmk28_lbl_mei As String
    Private _Kmk28_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk28_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk29_cd As String
    Private _Kmk29_hj_cd As String
    Private _Kmk29_lbl_mei As String
    Private _Kmk29_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk29_kmt_kngk As Nullable(Of Decimal)
    ''' <summary>
    ''' From here the item names carry three digits after Kmk. Concatenation gives "Kmk2" &amp; 10 =
    ''' "Kmk210", so code that builds names in a loop over 1 to 18 reaches these. A plain text
    ''' search for "Kmk21" also matches Kmk210 through Kmk218.
    ''' </summary>
    Private _Kmk210_cd As String
    Private _Kmk210_hj_cd As String
    Private _Kmk210_lbl_mei As String
    Private _Kmk210_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk210_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk211_cd As String
    Private _Kmk211_hj_cd As String
    Private _Kmk211_lbl_mei As String
    Private _Kmk211_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk211_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk212_cd As String
    Private _Kmk212_hj_cd As String
    Private _Kmk212_lbl_mei As String
    Private _Kmk212_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk212_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk213_cd As String
    Private _Kmk213_hj_cd As String
    Private _Kmk213_lbl_mei As String
    Private _Kmk213_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk213_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk214_cd As String
    Private _Kmk214_hj_cd As String
    Private _Kmk214_lbl_mei As String
    Private _Kmk214_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk214_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk215_cd As String
    Private _Kmk215_hj_cd As String
    Private _Kmk215_lbl_mei As String
    Private _Kmk215_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk215_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk216_cd As String
    Private _Kmk216_hj_cd As String
    Private _Kmk216_lbl_mei As String
    Private _Kmk216_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk216_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk217_cd As String
    Private _Kmk217_hj_cd As String
    Private _Kmk217_lbl_mei As String
    Private _Kmk217_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk217_kmt_kngk As Nullable(Of Decimal)
    Private _Kmk218_cd As String
    Private _Kmk218_hj_cd As String
    Private _Kmk218_lbl_mei As String
    Private _Kmk218_ksh_kngk As Nullable(Of Decimal)
    Private _Kmk218_kmt_kngk As Nullable(Of Decimal)
    ''' <summary>
    ''' The first field after the last item of the second block. It belongs to no item and is read
    ''' and written on its own.
    ''' </summary>
    Private _Jgynusi_kri_kngk As Nullable(Of Decimal)
    Private _Ksh_mtir_kngk As Nullable(Of Decimal)
    Private _Kmt_mtir_kngk As Nullable(Of Decimal)
    Private _Ksh_gk_ssnb_kngk As Nullable(Of Decimal)
    Private _Kmt_gk_ssnb_kngk As Nullable(Of Decimal)
    Private _Aoir_shnkok_koj_mae_shotk_kngk As Nullable(Of Decimal)
    Private _Ksh_gk_hsi_ssnb_kngk As Nullable(Of Decimal)
    Private _Kmt_gk_hsi_ssnb_kngk As Nullable(Of Decimal)
    ''' <summary>
    ''' Nothing in this field is written as NULL. A non-empty value must fit SQL datetime, which
    ''' cannot hold DateTime.MinValue, and the failure shows only at submit.
    ''' </summary>
    Private _Sishksn_date As Nullable(Of DateTime)
    ''' <summary>
    ''' Backs an NVarChar(40) column. Nothing here is written as NULL, while "" is written as an
    ''' empty string.
    ''' </summary>
    Private _Sishksnusr_mei As String

#End Region

#Region "Column Mapping"

    ''' <summary>
    ''' This is the only key column, so the table holds at most one row per value. LINQ to SQL uses
    ''' it as identity: loading the same value twice through one DataContext yields the same
    ''' instance. LINQ to SQL rejects a changed key on an object it already tracks when changes are
    ''' submitted, so changing the value means deleting one row and inserting another. The setter
    ''' itself accepts Nothing despite NOT NULL, and only the database refuses it.
    ''' </summary>
    <Column(Storage:="_Kssnsh_skbt_kbn", Name:="kssnsh_skbt_kbn", DbType:="NChar(2) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property Kssnsh_skbt_kbn() As String
        Get
            ' The getter returns the stored field with no defaulting, so a new instance returns
            ' Nothing here until the key is set.
            Return _Kssnsh_skbt_kbn
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally, case
            ' by case. NChar(2) pads on read, so a key saved as "1" comes back as "1 ". SQL Server
            ' ignores trailing spaces when it compares, but here "1" and "1 " differ. Assigning
            ' "1" to a loaded row therefore raises a change, and that change counts as a key
            ' change.
            If (String.Equals(_Kssnsh_skbt_kbn, value) = False) Then
                ' Raised before the field changes, so a DataContext tracking a loaded row records
                ' the old key first. That record is how SubmitChanges later sees that the identity
                ' changed and refuses it. On a row made with New and not yet tracked, no one has
                ' subscribed, and the call returns at once.
                SendPropertyChanging
                ' The value is stored exactly as given, with no trimming or padding. A key set to
                ' "1" stays one character in memory until the row is read again, and only then
                ' does it come back padded to two.
                _Kssnsh_skbt_kbn = value
                ' The literal must stay equal to the property name. Renaming the property without
                ' it breaks bindings that listen by name.
                SendPropertyChanged("Kssnsh_skbt_kbn")
            End If
        End Set
    End Property ' Kssnsh_skbt_kbn

    ''' <summary>
    ''' The column allows 481 characters, and the setter does not check length. Any limit on longer
    ''' text is applied only by the database at submit.
    ''' </summary>
    <Column(Storage:="_Hnn_tksh_jjo_mei", Name:="hnn_tksh_jjo_mei", DbType:="NVarChar(481)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Hnn_tksh_jjo_mei() As String
        Get
            ' Unlike the NChar columns, NVarChar is not padded on read, so text saved as "abc"
            ' comes back as "abc", and assigning the same text to a loaded row raises nothing.
            Return _Hnn_tksh_jjo_mei
        End Get
        Set(ByVal value As String)
            ' Nothing and "" are different to String.Equals. Going from Nothing to "" raises a
            ' change and stores an empty string rather than NULL, while assigning Nothing again
            ' raises nothing.
            If (String.Equals(_Hnn_tksh_jjo_mei, value) = False) Then
                ' Reached only after the comparison finds a difference, and that comparison is
                ' case-sensitive. Assigning "abc" over a loaded "abc" costs no event and no
                ' UPDATE, while "abc" over "ABC" raises both events and rewrites the column.
                SendPropertyChanging
                _Hnn_tksh_jjo_mei = value
                ' This is the only place the name of this property travels with the event. A
                ' handler that refreshes one bound control per name relies on this literal, not on
                ' the property itself.
                SendPropertyChanged("Hnn_tksh_jjo_mei")
            End If
        End Set
    End Property ' Hnn_tksh_jjo_mei

    ''' <summary>
    ''' The Money column holds four decimal places and a range of about plus or minus
    ''' 922,337,203,685,477.58. The setter checks neither, so an amount like 10.12345, which has a
    ''' fifth decimal, is not stored exactly, and an amount outside the range fails only at submit.
    ''' An empty value maps to NULL, not to 0.
    ''' </summary>
    <Column(Storage:="_Ksh_gnkn_kngk", Name:="ksh_gnkn_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Ksh_gnkn_kngk() As Nullable(Of Decimal)
        Get
            ' The getter returns Nothing for a NULL column and does not substitute 0. VB's lifted
            ' arithmetic makes 100 + Nothing equal Nothing, so a sum over these amounts is empty
            ' if any part is empty, unless each part goes through GetValueOrDefault.
            Return _Ksh_gnkn_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Equals boxes the argument and compares through Nullable, so two empty values are
            ' equal and raise no events, while empty against 0 counts as a change. Decimal
            ' equality ignores scale: replacing 1.0 with 1.00 raises nothing, and the field keeps
            ' 1.0 with its old scale.
            If (_Ksh_gnkn_kngk.Equals(value) = False) Then
                ' Changing is raised before the field is overwritten because a DataContext
                ' tracking this object records the original column values when it receives this
                ' event. Those originals feed the concurrency WHERE clause and decide which
                ' columns the UPDATE writes. If the event came after the assignment, the new value
                ' would be recorded as the original, and the edit would compare equal to itself
                ' and never be written.
                SendPropertyChanging
                ' The field takes the Decimal with all of its digits. Rounding to the four places
                ' Money keeps happens only in the database, so until the row is reloaded the
                ' in-memory amount can carry digits the stored one lacks.
                _Ksh_gnkn_kngk = value
                ' After an assignment to an equal value, neither event fires, so a loaded row that
                ' is reassigned the same amounts stays unmodified and gets no UPDATE.
                SendPropertyChanged("Ksh_gnkn_kngk")
            End If
        End Set
    End Property ' Ksh_gnkn_kngk

    ''' <summary>
    ''' Maps kmt_gnkn_kngk and pairs with Ksh_gnkn_kngk, but each is compared, raised and written
    ''' separately. Changing only this amount puts only kmt_gnkn_kngk into the SET list of the
    ''' UPDATE, while the WHERE clause still carries the loaded values of the checked columns.
    ''' </summary>
    <Column(Storage:="_Kmt_gnkn_kngk", Name:="kmt_gnkn_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmt_gnkn_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmt_gnkn_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Worked case: the field holds 0 and Nothing is assigned. Boxing Nothing gives a null
            ' reference, 0 does not equal it, so both events fire and the column is later written
            ' as NULL. Assigning 0 afterwards compares an empty value with a boxed 0, which is
            ' also unequal, and flips it back.
            If (_Kmt_gnkn_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmt_gnkn_kngk = value
                SendPropertyChanged("Kmt_gnkn_kngk")
            End If
        End Set
    End Property ' Kmt_gnkn_kngk

    ''' <summary>
    ''' Maps ksh_ftsyk_kngk. LINQ to SQL puts every non-generated column in its INSERT, so a new row
    ''' left with this property unset sends NULL explicitly rather than letting any column default
    ''' in the database apply.
    ''' </summary>
    <Column(Storage:="_Ksh_ftsyk_kngk", Name:="ksh_ftsyk_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Ksh_ftsyk_kngk() As Nullable(Of Decimal)
        Get
            Return _Ksh_ftsyk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Ksh_ftsyk_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Ksh_ftsyk_kngk = value
                SendPropertyChanged("Ksh_ftsyk_kngk")
            End If
        End Set
    End Property ' Ksh_ftsyk_kngk

    ''' <summary>
    ''' Maps kmt_ftsyk_kngk. Neither getter nor setter looks at the sign, so -500 is kept and
    ''' written as given. A rule that these amounts be zero or above is not enforced anywhere in
    ''' this class.
    ''' </summary>
    <Column(Storage:="_Kmt_ftsyk_kngk", Name:="kmt_ftsyk_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmt_ftsyk_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmt_ftsyk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmt_ftsyk_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmt_ftsyk_kngk = value
                SendPropertyChanged("Kmt_ftsyk_kngk")
            End If
        End Set
    End Property ' Kmt_ftsyk_kngk

    ''' <summary>
    ''' Maps ksh_tkyk_kngk. With the default update check, its loaded value joins the WHERE clause
    ''' of each UPDATE or DELETE of the row. If another writer changes this column after the read,
    ''' SubmitChanges matches no row and raises ChangeConflictException.
    ''' </summary>
    <Column(Storage:="_Ksh_tkyk_kngk", Name:="ksh_tkyk_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Ksh_tkyk_kngk() As Nullable(Of Decimal)
        Get
            Return _Ksh_tkyk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Ksh_tkyk_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Ksh_tkyk_kngk = value
                SendPropertyChanged("Ksh_tkyk_kngk")
            End If
        End Set
    End Property ' Ksh_tkyk_kngk

    ''' <summary>
    ''' Maps kmt_tkyk_kngk. Because Decimal equality ignores scale, 250 and 250.0000 count as the
    ''' same amount. Copying a value with a different scale over a loaded 250 raises nothing and
    ''' leaves the row unmodified.
    ''' </summary>
    <Column(Storage:="_Kmt_tkyk_kngk", Name:="kmt_tkyk_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmt_tkyk_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmt_tkyk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmt_tkyk_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmt_tkyk_kngk = value
                SendPropertyChanged("Kmt_tkyk_kngk")
            End If
        End Set
    End Property ' Kmt_tkyk_kngk

    ''' <summary>
    ''' Maps ksh_othyk_kngk. A test such as Ksh_othyk_kngk &gt; Kmt_othyk_kngk yields Nothing when
    ''' either side is empty, and VB's If treats that as False. Code comparing the pair therefore
    ''' takes the Else branch for a missing amount unless it checks HasValue first.
    ''' </summary>
    <Column(Storage:="_Ksh_othyk_kngk", Name:="ksh_othyk_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Ksh_othyk_kngk() As Nullable(Of Decimal)
        Get
            Return _Ksh_othyk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Ksh_othyk_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Ksh_othyk_kngk = value
                SendPropertyChanged("Ksh_othyk_kngk")
            End If
        End Set
    End Property ' Ksh_othyk_kngk

    ''' <summary>
    ''' Maps kmt_othyk_kngk. To clear it, assign Nothing, not 0. The first writes NULL and the
    ''' second writes the amount zero, and the setter treats them as different values, each raising
    ''' a change.
    ''' </summary>
    <Column(Storage:="_Kmt_othyk_kngk", Name:="kmt_othyk_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmt_othyk_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmt_othyk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmt_othyk_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmt_othyk_kngk = value
                SendPropertyChanged("Kmt_othyk_kngk")
            End If
        End Set
    End Property ' Kmt_othyk_kngk

    ''' <summary>
    ''' Maps ksh_uktrtgt_kngk. Assigning 0 to a new row whose field is still empty raises
    ''' PropertyChanging with the shared empty-name args, then PropertyChanged carrying
    ''' "Ksh_uktrtgt_kngk", each only if a handler is attached.
    ''' </summary>
    <Column(Storage:="_Ksh_uktrtgt_kngk", Name:="ksh_uktrtgt_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Ksh_uktrtgt_kngk() As Nullable(Of Decimal)
        Get
            Return _Ksh_uktrtgt_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Ksh_uktrtgt_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Ksh_uktrtgt_kngk = value
                SendPropertyChanged("Ksh_uktrtgt_kngk")
            End If
        End Set
    End Property ' Ksh_uktrtgt_kngk

    ''' <summary>
    ''' Maps kmt_uktrtgt_kngk through the private field named in Storage. Code inside this class
    ''' that writes that field directly raises no events, so a tracking DataContext does not see the
    ''' edit. Changes meant to be saved must go through this property.
    ''' </summary>
    <Column(Storage:="_Kmt_uktrtgt_kngk", Name:="kmt_uktrtgt_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmt_uktrtgt_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmt_uktrtgt_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmt_uktrtgt_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmt_uktrtgt_kngk = value
                SendPropertyChanged("Kmt_uktrtgt_kngk")
            End If
        End Set
    End Property ' Kmt_uktrtgt_kngk

    ''' <summary>
    ''' Maps ksh_mshchnti_kngk. To total this pair when one side may be empty,
    ''' Ksh_mshchnti_kngk.GetValueOrDefault() + Kmt_mshchnti_kngk.GetValueOrDefault() gives 120 for
    ''' 120 and Nothing, where the plain sum gives Nothing.
    ''' </summary>
    <Column(Storage:="_Ksh_mshchnti_kngk", Name:="ksh_mshchnti_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Ksh_mshchnti_kngk() As Nullable(Of Decimal)
        Get
            Return _Ksh_mshchnti_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Ksh_mshchnti_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Ksh_mshchnti_kngk = value
                SendPropertyChanged("Ksh_mshchnti_kngk")
            End If
        End Set
    End Property ' Ksh_mshchnti_kngk

    ''' <summary>
    ''' Maps kmt_mshchnti_kngk. HasValue False means the column was NULL when loaded or has been
    ''' cleared since, and the getter does not tell these two cases apart.
    ''' </summary>
    <Column(Storage:="_Kmt_mshchnti_kngk", Name:="kmt_mshchnti_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmt_mshchnti_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmt_mshchnti_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmt_mshchnti_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmt_mshchnti_kngk = value
                SendPropertyChanged("Kmt_mshchnti_kngk")
            End If
        End Set
    End Property ' Kmt_mshchnti_kngk

    ''' <summary>
    ''' Maps ksh_msh_kngk. The setter accepts any Decimal, so a result such as 1D / 3D, with 28
    ''' decimal places, is kept in full in memory even though the Money column holds only four.
    ''' </summary>
    <Column(Storage:="_Ksh_msh_kngk", Name:="ksh_msh_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Ksh_msh_kngk() As Nullable(Of Decimal)
        Get
            Return _Ksh_msh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Ksh_msh_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Ksh_msh_kngk = value
                SendPropertyChanged("Ksh_msh_kngk")
            End If
        End Set
    End Property ' Ksh_msh_kngk

    ''' <summary>
    ''' Maps kmt_msh_kngk. An amount of 1,000,000,000,000,000 is a valid Decimal and passes the
    ''' setter, but it lies beyond the Money range, so the error appears only when SubmitChanges
    ''' sends it.
    ''' </summary>
    <Column(Storage:="_Kmt_msh_kngk", Name:="kmt_msh_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmt_msh_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmt_msh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmt_msh_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmt_msh_kngk = value
                SendPropertyChanged("Kmt_msh_kngk")
            End If
        End Set
    End Property ' Kmt_msh_kngk

    ''' <summary>
    ''' Maps ksh_ykshkn_kngk. The getter only reads a field, with no lazy loading or database
    ''' access, so grids and calculations may call it as often as they like without extra queries.
    ''' </summary>
    <Column(Storage:="_Ksh_ykshkn_kngk", Name:="ksh_ykshkn_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Ksh_ykshkn_kngk() As Nullable(Of Decimal)
        Get
            Return _Ksh_ykshkn_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Ksh_ykshkn_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Ksh_ykshkn_kngk = value
                SendPropertyChanged("Ksh_ykshkn_kngk")
            End If
        End Set
    End Property ' Ksh_ykshkn_kngk

    ''' <summary>
    ''' Maps kmt_ykshkn_kngk. At submit, LINQ to SQL compares current values with the recorded
    ''' originals. Changing this amount from 80 to 90 and back to 80 before submitting raises events
    ''' both times but leaves the column out of the UPDATE.
    ''' </summary>
    <Column(Storage:="_Kmt_ykshkn_kngk", Name:="kmt_ykshkn_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmt_ykshkn_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmt_ykshkn_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmt_ykshkn_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmt_ykshkn_kngk = value
                SendPropertyChanged("Kmt_ykshkn_kngk")
            End If
        End Set
    End Property ' Kmt_ykshkn_kngk

    ''' <summary>
    ''' Maps ksh_mebri_kngk. Note the spelling mebri, which differs from mbri in Ksh_mbri_kngk
    ''' further down. The two pairs are separate properties bound to separate columns, and a typo
    ''' between them compiles without complaint.
    ''' </summary>
    <Column(Storage:="_Ksh_mebri_kngk", Name:="ksh_mebri_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Ksh_mebri_kngk() As Nullable(Of Decimal)
        Get
            Return _Ksh_mebri_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Ksh_mebri_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Ksh_mebri_kngk = value
                SendPropertyChanged("Ksh_mebri_kngk")
            End If
        End Set
    End Property ' Ksh_mebri_kngk

    ''' <summary>
    ''' Maps kmt_mebri_kngk. The setter boxes its argument for Equals on every call, even an
    ''' unchanged one. A loop that reassigns many amounts therefore allocates per call, yet still
    ''' raises no events for equal values.
    ''' </summary>
    <Column(Storage:="_Kmt_mebri_kngk", Name:="kmt_mebri_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmt_mebri_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmt_mebri_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmt_mebri_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmt_mebri_kngk = value
                SendPropertyChanged("Kmt_mebri_kngk")
            End If
        End Set
    End Property ' Kmt_mebri_kngk

    ''' <summary>
    ''' Maps ksh_kstsk_kngk. On a row fetched with NULL here, the getter returns an empty value, and
    ''' reading .Value from it throws InvalidOperationException. Callers that need a number use
    ''' GetValueOrDefault or check HasValue first.
    ''' </summary>
    <Column(Storage:="_Ksh_kstsk_kngk", Name:="ksh_kstsk_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Ksh_kstsk_kngk() As Nullable(Of Decimal)
        Get
            Return _Ksh_kstsk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Ksh_kstsk_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Ksh_kstsk_kngk = value
                SendPropertyChanged("Ksh_kstsk_kngk")
            End If
        End Set
    End Property ' Ksh_kstsk_kngk

    ''' <summary>
    ''' Maps kmt_kstsk_kngk. A control bound to this property refreshes when its setter raises
    ''' PropertyChanged with "Kmt_kstsk_kngk". An equal assignment raises nothing, so the view keeps
    ''' what it shows.
    ''' </summary>
    <Column(Storage:="_Kmt_kstsk_kngk", Name:="kmt_kstsk_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmt_kstsk_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmt_kstsk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmt_kstsk_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmt_kstsk_kngk = value
                SendPropertyChanged("Kmt_kstsk_kngk")
            End If
        End Set
    End Property ' Kmt_kstsk_kngk

    ''' <summary>
    ''' Maps ksh_ttmn_kngk. The middle part ttmn is also the start of ttmnfzk in the next pair, so a
    ''' name search for "ttmn" finds both pairs, although they map four distinct columns.
    ''' </summary>
    <Column(Storage:="_Ksh_ttmn_kngk", Name:="ksh_ttmn_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Ksh_ttmn_kngk() As Nullable(Of Decimal)
        Get
            Return _Ksh_ttmn_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Ksh_ttmn_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Ksh_ttmn_kngk = value
                SendPropertyChanged("Ksh_ttmn_kngk")
            End If
        End Set
    End Property ' Ksh_ttmn_kngk

    ''' <summary>
    ''' Maps kmt_ttmn_kngk. A DELETE of the row also carries this column's loaded value in its WHERE
    ''' clause, so the delete fails with a change conflict if another writer has altered this amount
    ''' since the load.
    ''' </summary>
    <Column(Storage:="_Kmt_ttmn_kngk", Name:="kmt_ttmn_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmt_ttmn_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmt_ttmn_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmt_ttmn_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmt_ttmn_kngk = value
                SendPropertyChanged("Kmt_ttmn_kngk")
            End If
        End Set
    End Property ' Kmt_ttmn_kngk

    ''' <summary>
    ''' Maps ksh_ttmnfzk_kngk. Money keeps four decimal places, so 12.5 and 12.5000 are the same
    ''' stored amount, and the setter agrees by treating them as equal.
    ''' </summary>
    <Column(Storage:="_Ksh_ttmnfzk_kngk", Name:="ksh_ttmnfzk_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Ksh_ttmnfzk_kngk() As Nullable(Of Decimal)
        Get
            Return _Ksh_ttmnfzk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Ksh_ttmnfzk_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Ksh_ttmnfzk_kngk = value
                SendPropertyChanged("Ksh_ttmnfzk_kngk")
            End If
        End Set
    End Property ' Ksh_ttmnfzk_kngk

    ''' <summary>
    ''' Maps kmt_ttmnfzk_kngk. The pair has no coupling: setting this to 200 while Ksh_ttmnfzk_kngk
    ''' stays empty is accepted, and the row is written with 200 and NULL.
    ''' </summary>
    <Column(Storage:="_Kmt_ttmnfzk_kngk", Name:="kmt_ttmnfzk_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmt_ttmnfzk_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmt_ttmnfzk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmt_ttmnfzk_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmt_ttmnfzk_kngk = value
                SendPropertyChanged("Kmt_ttmnfzk_kngk")
            End If
        End Set
    End Property ' Kmt_ttmnfzk_kngk

    ''' <summary>
    ''' Maps ksh_kchkbts_kngk. LINQ to SQL passes amounts to SQL Server as typed parameters, not as
    ''' text, so the decimal separator of the current culture has no effect on what is stored.
    ''' </summary>
    <Column(Storage:="_Ksh_kchkbts_kngk", Name:="ksh_kchkbts_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Ksh_kchkbts_kngk() As Nullable(Of Decimal)
        Get
            Return _Ksh_kchkbts_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Ksh_kchkbts_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Ksh_kchkbts_kngk = value
                SendPropertyChanged("Ksh_kchkbts_kngk")
            End If
        End Set
    End Property ' Ksh_kchkbts_kngk

    ''' <summary>
    ''' Maps kmt_kchkbts_kngk. Calling ToString on this Nullable returns an empty string when it has
    ''' no value, so text built from it shows a blank rather than 0.
    ''' </summary>
    <Column(Storage:="_Kmt_kchkbts_kngk", Name:="kmt_kchkbts_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmt_kchkbts_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmt_kchkbts_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmt_kchkbts_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmt_kchkbts_kngk = value
                SendPropertyChanged("Kmt_kchkbts_kngk")
            End If
        End Set
    End Property ' Kmt_kchkbts_kngk

    ''' <summary>
    ''' Maps ksh_snpk_kngk. Ordering rows by this column in a query puts NULL amounts first in
    ''' ascending order on SQL Server, and in-memory ordering of Nullable values does the same.
    ''' </summary>
    <Column(Storage:="_Ksh_snpk_kngk", Name:="ksh_snpk_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Ksh_snpk_kngk() As Nullable(Of Decimal)
        Get
            Return _Ksh_snpk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Ksh_snpk_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Ksh_snpk_kngk = value
                SendPropertyChanged("Ksh_snpk_kngk")
            End If
        End Set
    End Property ' Ksh_snpk_kngk

    ''' <summary>
    ''' Maps kmt_snpk_kngk. A Sum over this column inside a LINQ to SQL query becomes SQL SUM, which
    ''' skips NULLs, while adding the properties with + in VB gives Nothing. The two can disagree
    ''' for the same rows.
    ''' </summary>
    <Column(Storage:="_Kmt_snpk_kngk", Name:="kmt_snpk_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmt_snpk_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmt_snpk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmt_snpk_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmt_snpk_kngk = value
                SendPropertyChanged("Kmt_snpk_kngk")
            End If
        End Set
    End Property ' Kmt_snpk_kngk

    ''' <summary>
    ''' Maps ksh_kgbihn_kngk. Querying the same row again through the same DataContext returns this
    ''' instance with its current values kept. A change made here by another process stays unseen
    ''' until Refresh is called or a new context is used.
    ''' </summary>
    <Column(Storage:="_Ksh_kgbihn_kngk", Name:="ksh_kgbihn_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Ksh_kgbihn_kngk() As Nullable(Of Decimal)
        Get
            Return _Ksh_kgbihn_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Ksh_kgbihn_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Ksh_kgbihn_kngk = value
                SendPropertyChanged("Ksh_kgbihn_kngk")
            End If
        End Set
    End Property ' Ksh_kgbihn_kngk

    ''' <summary>
    ''' Maps kmt_kgbihn_kngk. For a row made with New and passed to InsertOnSubmit, the value
    ''' present at SubmitChanges is the one inserted, whether or not any events fired before.
    ''' </summary>
    <Column(Storage:="_Kmt_kgbihn_kngk", Name:="kmt_kgbihn_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmt_kgbihn_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmt_kgbihn_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmt_kgbihn_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmt_kgbihn_kngk = value
                SendPropertyChanged("Kmt_kgbihn_kngk")
            End If
        End Set
    End Property ' Kmt_kgbihn_kngk

    ''' <summary>
    ''' Maps ksh_tch_kngk. A query filter such as x.Ksh_tch_kngk = 0 becomes an SQL comparison that
    ''' is never true for NULL, so rows with no amount drop out of it rather than counting as zero.
    ''' </summary>
    <Column(Storage:="_Ksh_tch_kngk", Name:="ksh_tch_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Ksh_tch_kngk() As Nullable(Of Decimal)
        Get
            Return _Ksh_tch_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Ksh_tch_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Ksh_tch_kngk = value
                SendPropertyChanged("Ksh_tch_kngk")
            End If
        End Set
    End Property ' Ksh_tch_kngk

    ''' <summary>
    ''' Maps kmt_tch_kngk. To select rows where this amount is empty, filter on Not
    ''' x.Kmt_tch_kngk.HasValue, which LINQ to SQL turns into an IS NULL test.
    ''' </summary>
    <Column(Storage:="_Kmt_tch_kngk", Name:="kmt_tch_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmt_tch_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmt_tch_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmt_tch_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmt_tch_kngk = value
                SendPropertyChanged("Kmt_tch_kngk")
            End If
        End Set
    End Property ' Kmt_tch_kngk

    ''' <summary>
    ''' Maps ksh_shkchkn_kngk. A test written as Ksh_shkchkn_kngk = Nothing yields Nothing through
    ''' VB's lifted comparison, and If treats that as False even when the amount is empty. Is
    ''' Nothing or HasValue gives the intended answer.
    ''' </summary>
    <Column(Storage:="_Ksh_shkchkn_kngk", Name:="ksh_shkchkn_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Ksh_shkchkn_kngk() As Nullable(Of Decimal)
        Get
            Return _Ksh_shkchkn_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Ksh_shkchkn_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Ksh_shkchkn_kngk = value
                SendPropertyChanged("Ksh_shkchkn_kngk")
            End If
        End Set
    End Property ' Ksh_shkchkn_kngk

    ''' <summary>
    ''' Maps kmt_shkchkn_kngk. Updating both amounts of this pair raises four events: Changing and
    ''' Changed for each property, in the order the caller assigns them, and the two setters never
    ''' call each other.
    ''' </summary>
    <Column(Storage:="_Kmt_shkchkn_kngk", Name:="kmt_shkchkn_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmt_shkchkn_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmt_shkchkn_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmt_shkchkn_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmt_shkchkn_kngk = value
                SendPropertyChanged("Kmt_shkchkn_kngk")
            End If
        End Set
    End Property ' Kmt_shkchkn_kngk

    ''' <summary>
    ''' Maps ksh_kkyshsts_ftn_kngk. Its middle part holds an extra underscore, so splitting the name
    ''' on "_" gives four pieces where the other pairs give three. Code that derives a pair's name
    ''' from its parts must allow for this.
    ''' </summary>
    <Column(Storage:="_Ksh_kkyshsts_ftn_kngk", Name:="ksh_kkyshsts_ftn_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Ksh_kkyshsts_ftn_kngk() As Nullable(Of Decimal)
        Get
            Return _Ksh_kkyshsts_ftn_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Ksh_kkyshsts_ftn_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Ksh_kkyshsts_ftn_kngk = value
                SendPropertyChanged("Ksh_kkyshsts_ftn_kngk")
            End If
        End Set
    End Property ' Ksh_kkyshsts_ftn_kngk

    ''' <summary>
    ''' Maps kmt_kkyshsts_ftn_kngk and closes the first run of pairs. The next property is Kmk11_cd,
    ''' the first of the numbered items.
    ''' </summary>
    <Column(Storage:="_Kmt_kkyshsts_ftn_kngk", Name:="kmt_kkyshsts_ftn_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmt_kkyshsts_ftn_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmt_kkyshsts_ftn_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmt_kkyshsts_ftn_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmt_kkyshsts_ftn_kngk = value
                SendPropertyChanged("Kmt_kkyshsts_ftn_kngk")
            End If
        End Set
    End Property ' Kmt_kkyshsts_ftn_kngk

    ''' <summary>
    ''' Each numbered item spans five columns: _cd and _hj_cd as NChar(3), _lbl_mei as NVarChar(12),
    ''' and _ksh_kngk and _kmt_kngk as Money. This block has items 11 to 15, and a later block has
    ''' 21 to 218, giving 5 + 18 = 23 items. Nothing ties an item's five columns together: setting
    ''' an amount leaves its code and label as they were, and any of them may be NULL alone.
    ''' </summary>
    <Column(Storage:="_Kmk11_cd", Name:="kmk11_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk11_cd() As String
        Get
            Return _Kmk11_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk11_cd, value) = False) Then
                SendPropertyChanging
                _Kmk11_cd = value
                SendPropertyChanged("Kmk11_cd")
            End If
        End Set
    End Property ' Kmk11_cd

    ''' <summary>
    ''' NChar(3) pads on read, so "7" comes back as "7  ", and String.Equals against "7" is then
    ''' False. The setter compares exactly, so reassigning the unpadded text to a loaded row counts
    ''' as a change.
    ''' </summary>
    <Column(Storage:="_Kmk11_hj_cd", Name:="kmk11_hj_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk11_hj_cd() As String
        Get
            Return _Kmk11_hj_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk11_hj_cd, value) = False) Then
                SendPropertyChanging
                _Kmk11_hj_cd = value
                SendPropertyChanged("Kmk11_hj_cd")
            End If
        End Set
    End Property ' Kmk11_hj_cd

    ''' <summary>
    ''' NVarChar(12) allows twelve UTF-16 characters. The setter neither cuts nor checks length, so
    ''' a thirteen-character label reaches the database unchanged.
    ''' </summary>
    <Column(Storage:="_Kmk11_lbl_mei", Name:="kmk11_lbl_mei", DbType:="NVarChar(12)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk11_lbl_mei() As String
        Get
            Return _Kmk11_lbl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk11_lbl_mei, value) = False) Then
                SendPropertyChanging
                _Kmk11_lbl_mei = value
                SendPropertyChanged("Kmk11_lbl_mei")
            End If
        End Set
    End Property ' Kmk11_lbl_mei

    ''' <summary>
    ''' Maps kmk11_ksh_kngk. Item amounts put the item prefix first and write ksh in lower case, so
    ''' a case-sensitive search for "Ksh_" finds the paired amounts but none of the item amounts.
    ''' </summary>
    <Column(Storage:="_Kmk11_ksh_kngk", Name:="kmk11_ksh_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk11_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk11_ksh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk11_ksh_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk11_ksh_kngk = value
                SendPropertyChanged("Kmk11_ksh_kngk")
            End If
        End Set
    End Property ' Kmk11_ksh_kngk

    <Column(Storage:="_Kmk11_kmt_kngk", Name:="kmk11_kmt_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk11_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk11_kmt_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk11_kmt_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk11_kmt_kngk = value
                SendPropertyChanged("Kmk11_kmt_kngk")
            End If
        End Set
    End Property ' Kmk11_kmt_kngk

    ''' <summary>
    ''' Maps kmk12_cd. The comparison is ordinal and case-sensitive, so assigning "a1" to a row
    ''' loaded with "A1 " raises a change for two reasons at once: the letter case and the padding.
    ''' </summary>
    <Column(Storage:="_Kmk12_cd", Name:="kmk12_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk12_cd() As String
        Get
            Return _Kmk12_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk12_cd, value) = False) Then
                SendPropertyChanging
                _Kmk12_cd = value
                SendPropertyChanged("Kmk12_cd")
            End If
        End Set
    End Property ' Kmk12_cd

    ''' <summary>
    ''' Maps kmk12_hj_cd. The setter does not trim, so a caller that wants "05" to count as
    ''' unchanged against a loaded "05 " has to compare trimmed text itself before assigning.
    ''' </summary>
    <Column(Storage:="_Kmk12_hj_cd", Name:="kmk12_hj_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk12_hj_cd() As String
        Get
            Return _Kmk12_hj_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk12_hj_cd, value) = False) Then
                SendPropertyChanging
                _Kmk12_hj_cd = value
                SendPropertyChanged("Kmk12_hj_cd")
            End If
        End Set
    End Property ' Kmk12_hj_cd

    ''' <summary>
    ''' Maps kmk12_lbl_mei. NVarChar(12) counts UTF-16 code units, the same units String.Length
    ''' counts, so a character outside the Basic Multilingual Plane uses two of the twelve.
    ''' </summary>
    <Column(Storage:="_Kmk12_lbl_mei", Name:="kmk12_lbl_mei", DbType:="NVarChar(12)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk12_lbl_mei() As String
        Get
            Return _Kmk12_lbl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk12_lbl_mei, value) = False) Then
                SendPropertyChanging
                _Kmk12_lbl_mei = value
                SendPropertyChanged("Kmk12_lbl_mei")
            End If
        End Set
    End Property ' Kmk12_lbl_mei

    ''' <summary>
    ''' Maps kmk12_ksh_kngk. Summing one amount across items 11 to 15 with + gives Nothing as soon
    ''' as one item is empty. For example, 10 + 20 + Nothing gives Nothing, not 30.
    ''' </summary>
    <Column(Storage:="_Kmk12_ksh_kngk", Name:="kmk12_ksh_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk12_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk12_ksh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk12_ksh_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk12_ksh_kngk = value
                SendPropertyChanged("Kmk12_ksh_kngk")
            End If
        End Set
    End Property ' Kmk12_ksh_kngk

    <Column(Storage:="_Kmk12_kmt_kngk", Name:="kmk12_kmt_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk12_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk12_kmt_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk12_kmt_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk12_kmt_kngk = value
                SendPropertyChanged("Kmk12_kmt_kngk")
            End If
        End Set
    End Property ' Kmk12_kmt_kngk

    ''' <summary>
    ''' Maps kmk13_cd. Assigning "" stores a blank code, not NULL. NChar(3) pads it, so it reads
    ''' back as three spaces, and String.Equals("", "   ") is False on the next assignment of "".
    ''' </summary>
    <Column(Storage:="_Kmk13_cd", Name:="kmk13_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk13_cd() As String
        Get
            Return _Kmk13_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk13_cd, value) = False) Then
                SendPropertyChanging
                _Kmk13_cd = value
                SendPropertyChanged("Kmk13_cd")
            End If
        End Set
    End Property ' Kmk13_cd

    ''' <summary>
    ''' Maps kmk13_hj_cd. In a LINQ to SQL query, x.Kmk13_hj_cd = "7" is compared by SQL Server,
    ''' which ignores trailing spaces, so it matches the stored "7  " even though the setter's
    ''' String.Equals would not.
    ''' </summary>
    <Column(Storage:="_Kmk13_hj_cd", Name:="kmk13_hj_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk13_hj_cd() As String
        Get
            Return _Kmk13_hj_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk13_hj_cd, value) = False) Then
                SendPropertyChanging
                _Kmk13_hj_cd = value
                SendPropertyChanged("Kmk13_hj_cd")
            End If
        End Set
    End Property ' Kmk13_hj_cd

    ''' <summary>
    ''' Maps kmk13_lbl_mei. Nothing and "" are both accepted. The first is written as NULL and the
    ''' second as an empty label, and they stay distinct when read back.
    ''' </summary>
    <Column(Storage:="_Kmk13_lbl_mei", Name:="kmk13_lbl_mei", DbType:="NVarChar(12)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk13_lbl_mei() As String
        Get
            Return _Kmk13_lbl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk13_lbl_mei, value) = False) Then
                SendPropertyChanging
                _Kmk13_lbl_mei = value
                SendPropertyChanged("Kmk13_lbl_mei")
            End If
        End Set
    End Property ' Kmk13_lbl_mei

    <Column(Storage:="_Kmk13_ksh_kngk", Name:="kmk13_ksh_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk13_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk13_ksh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk13_ksh_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk13_ksh_kngk = value
                SendPropertyChanged("Kmk13_ksh_kngk")
            End If
        End Set
    End Property ' Kmk13_ksh_kngk

    ''' <summary>
    ''' Maps kmk13_kmt_kngk, the last of item 13's five columns. Any of the five may be changed
    ''' alone, and only the changed ones appear in the UPDATE.
    ''' </summary>
    <Column(Storage:="_Kmk13_kmt_kngk", Name:="kmk13_kmt_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk13_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk13_kmt_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk13_kmt_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk13_kmt_kngk = value
                SendPropertyChanged("Kmk13_kmt_kngk")
            End If
        End Set
    End Property ' Kmk13_kmt_kngk

    ''' <summary>
    ''' Maps kmk14_cd. Whether a query for "ab" finds a stored "AB " depends on the column's
    ''' collation in SQL Server, but the setter always treats the two as different.
    ''' </summary>
    <Column(Storage:="_Kmk14_cd", Name:="kmk14_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk14_cd() As String
        Get
            Return _Kmk14_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk14_cd, value) = False) Then
                SendPropertyChanging
                _Kmk14_cd = value
                SendPropertyChanged("Kmk14_cd")
            End If
        End Set
    End Property ' Kmk14_cd

    <Column(Storage:="_Kmk14_hj_cd", Name:="kmk14_hj_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk14_hj_cd() As String
        Get
            Return _Kmk14_hj_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk14_hj_cd, value) = False) Then
                SendPropertyChanging
                _Kmk14_hj_cd = value
                SendPropertyChanged("Kmk14_hj_cd")
            End If
        End Set
    End Property ' Kmk14_hj_cd

    ''' <summary>
    ''' Maps kmk14_lbl_mei. The label is independent of the code before it: replacing Kmk14_cd
    ''' leaves this text as it was, and nothing here looks a label up from a code.
    ''' </summary>
    <Column(Storage:="_Kmk14_lbl_mei", Name:="kmk14_lbl_mei", DbType:="NVarChar(12)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk14_lbl_mei() As String
        Get
            Return _Kmk14_lbl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk14_lbl_mei, value) = False) Then
                SendPropertyChanging
                _Kmk14_lbl_mei = value
                SendPropertyChanged("Kmk14_lbl_mei")
            End If
        End Set
    End Property ' Kmk14_lbl_mei

    <Column(Storage:="_Kmk14_ksh_kngk", Name:="kmk14_ksh_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk14_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk14_ksh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk14_ksh_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk14_ksh_kngk = value
                SendPropertyChanged("Kmk14_ksh_kngk")
            End If
        End Set
    End Property ' Kmk14_ksh_kngk

    <Column(Storage:="_Kmk14_kmt_kngk", Name:="kmk14_kmt_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk14_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk14_kmt_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk14_kmt_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk14_kmt_kngk = value
                SendPropertyChanged("Kmk14_kmt_kngk")
            End If
        End Set
    End Property ' Kmk14_kmt_kngk

    ''' <summary>
    ''' Maps kmk15_cd, the first column of the last item in the first block. After Kmk15_kmt_kngk
    ''' the properties leave the item layout for Jgynusi_ksh_kngk.
    ''' </summary>
    <Column(Storage:="_Kmk15_cd", Name:="kmk15_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk15_cd() As String
        Get
            Return _Kmk15_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk15_cd, value) = False) Then
                SendPropertyChanging
                _Kmk15_cd = value
                SendPropertyChanged("Kmk15_cd")
            End If
        End Set
    End Property ' Kmk15_cd

    <Column(Storage:="_Kmk15_hj_cd", Name:="kmk15_hj_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk15_hj_cd() As String
        Get
            Return _Kmk15_hj_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk15_hj_cd, value) = False) Then
                SendPropertyChanging
                _Kmk15_hj_cd = value
                SendPropertyChanged("Kmk15_hj_cd")
            End If
        End Set
    End Property ' Kmk15_hj_cd

    <Column(Storage:="_Kmk15_lbl_mei", Name:="kmk15_lbl_mei", DbType:="NVarChar(12)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk15_lbl_mei() As String
        Get
            Return _Kmk15_lbl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk15_lbl_mei, value) = False) Then
                SendPropertyChanging
                _Kmk15_lbl_mei = value
                SendPropertyChanged("Kmk15_lbl_mei")
            End If
        End Set
    End Property ' Kmk15_lbl_mei

    <Column(Storage:="_Kmk15_ksh_kngk", Name:="kmk15_ksh_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk15_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk15_ksh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk15_ksh_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk15_ksh_kngk = value
                SendPropertyChanged("Kmk15_ksh_kngk")
            End If
        End Set
    End Property ' Kmk15_ksh_kngk

    ''' <summary>
    ''' Maps kmk15_kmt_kngk. This is the last item amount before the second block, which starts at
    ''' Kmk21 rather than Kmk16. A loop running from 11 to 20 would name properties this class does
    ''' not have.
    ''' </summary>
    <Column(Storage:="_Kmk15_kmt_kngk", Name:="kmk15_kmt_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk15_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk15_kmt_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk15_kmt_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk15_kmt_kngk = value
                SendPropertyChanged("Kmk15_kmt_kngk")
            End If
        End Set
    End Property ' Kmk15_kmt_kngk

    ''' <summary>
    ''' Unlike the Ksh_/Kmt_ amounts, this column has no paired partner in this class, and it is set
    ''' and stored on its own.
    ''' </summary>
    <Column(Storage:="_Jgynusi_ksh_kngk", Name:="jgynusi_ksh_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Jgynusi_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return _Jgynusi_ksh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Jgynusi_ksh_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Jgynusi_ksh_kngk = value
                SendPropertyChanged("Jgynusi_ksh_kngk")
            End If
        End Set
    End Property ' Jgynusi_ksh_kngk

    ''' <summary>
    ''' Maps ksh_krir_kngk, where the Ksh_/Kmt_ pairs resume after the first item block. It follows
    ''' the same Money, nullable and update-check rules as the earlier pairs.
    ''' </summary>
    <Column(Storage:="_Ksh_krir_kngk", Name:="ksh_krir_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Ksh_krir_kngk() As Nullable(Of Decimal)
        Get
            Return _Ksh_krir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Ksh_krir_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Ksh_krir_kngk = value
                SendPropertyChanged("Ksh_krir_kngk")
            End If
        End Set
    End Property ' Ksh_krir_kngk

    ''' <summary>
    ''' Maps kmt_krir_kngk. The spelling krir differs from kri in Jgynusi_kri_kngk, and the two map
    ''' different columns.
    ''' </summary>
    <Column(Storage:="_Kmt_krir_kngk", Name:="kmt_krir_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmt_krir_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmt_krir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmt_krir_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmt_krir_kngk = value
                SendPropertyChanged("Kmt_krir_kngk")
            End If
        End Set
    End Property ' Kmt_krir_kngk

    ''' <summary>
    ''' Maps ksh_mbri_kngk, which differs from the mebri pair above by one letter. Each setter
    ''' raises events under its own name, so a handler keyed on "Ksh_mebri_kngk" ignores this one.
    ''' </summary>
    <Column(Storage:="_Ksh_mbri_kngk", Name:="ksh_mbri_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Ksh_mbri_kngk() As Nullable(Of Decimal)
        Get
            Return _Ksh_mbri_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Ksh_mbri_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Ksh_mbri_kngk = value
                SendPropertyChanged("Ksh_mbri_kngk")
            End If
        End Set
    End Property ' Ksh_mbri_kngk

    ''' <summary>
    ''' Maps kmt_mbri_kngk. Like the other amounts it starts empty on a new instance and is inserted
    ''' as NULL unless assigned.
    ''' </summary>
    <Column(Storage:="_Kmt_mbri_kngk", Name:="kmt_mbri_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmt_mbri_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmt_mbri_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmt_mbri_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmt_mbri_kngk = value
                SendPropertyChanged("Kmt_mbri_kngk")
            End If
        End Set
    End Property ' Kmt_mbri_kngk

    ''' <summary>
    ''' Maps ksh_hosh_skkn_kngk. The name has two parts between Ksh_ and _kngk, like
    ''' Ksh_kkyshsts_ftn_kngk, so splitting on "_" again gives four pieces.
    ''' </summary>
    <Column(Storage:="_Ksh_hosh_skkn_kngk", Name:="ksh_hosh_skkn_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Ksh_hosh_skkn_kngk() As Nullable(Of Decimal)
        Get
            Return _Ksh_hosh_skkn_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Ksh_hosh_skkn_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Ksh_hosh_skkn_kngk = value
                SendPropertyChanged("Ksh_hosh_skkn_kngk")
            End If
        End Set
    End Property ' Ksh_hosh_skkn_kngk

    ''' <summary>
    ''' Maps kmt_hosh_skkn_kngk, the last pair before the second item block begins with Kmk21_cd.
    ''' </summary>
    <Column(Storage:="_Kmt_hosh_skkn_kngk", Name:="kmt_hosh_skkn_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmt_hosh_skkn_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmt_hosh_skkn_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmt_hosh_skkn_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmt_hosh_skkn_kngk = value
                SendPropertyChanged("Kmt_hosh_skkn_kngk")
            End If
        End Set
    End Property ' Kmt_hosh_skkn_kngk

    ''' <summary>
    ''' The second item block starts here and runs 21 to 29, then 210 to 218, using the same
    ''' five-column layout as items 11 to 15.
    ''' </summary>
    <Column(Storage:="_Kmk21_cd", Name:="kmk21_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk21_cd() As String
        Get
            Return _Kmk21_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk21_cd, value) = False) Then
                SendPropertyChanging
                _Kmk21_cd = value
                SendPropertyChanged("Kmk21_cd")
            End If
        End Set
    End Property ' Kmk21_cd

    ''' <summary>
    ''' Maps kmk21_hj_cd. It is the same NChar(3) code as in the first block, so its value reads
    ''' back padded and compares with the setter's exact rules.
    ''' </summary>
    <Column(Storage:="_Kmk21_hj_cd", Name:="kmk21_hj_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk21_hj_cd() As String
        Get
            Return _Kmk21_hj_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk21_hj_cd, value) = False) Then
                SendPropertyChanging
                _Kmk21_hj_cd = value
                SendPropertyChanged("Kmk21_hj_cd")
            End If
        End Set
    End Property ' Kmk21_hj_cd

    ''' <summary>
    ''' Maps kmk21_lbl_mei. In the second block the labels stay NVarChar(12), the same width as in
    ''' the first block.
    ''' </summary>
    <Column(Storage:="_Kmk21_lbl_mei", Name:="kmk21_lbl_mei", DbType:="NVarChar(12)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk21_lbl_mei() As String
        Get
            Return _Kmk21_lbl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk21_lbl_mei, value) = False) Then
                SendPropertyChanging
                _Kmk21_lbl_mei = value
                SendPropertyChanged("Kmk21_lbl_mei")
            End If
        End Set
    End Property ' Kmk21_lbl_mei

    <Column(Storage:="_Kmk21_ksh_kngk", Name:="kmk21_ksh_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk21_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk21_ksh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk21_ksh_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk21_ksh_kngk = value
                SendPropertyChanged("Kmk21_ksh_kngk")
            End If
        End Set
    End Property ' Kmk21_ksh_kngk

    <Column(Storage:="_Kmk21_kmt_kngk", Name:="kmk21_kmt_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk21_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk21_kmt_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk21_kmt_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk21_kmt_kngk = value
                SendPropertyChanged("Kmk21_kmt_kngk")
            End If
        End Set
    End Property ' Kmk21_kmt_kngk

    ''' <summary>
    ''' Maps kmk22_cd. In name order Kmk22 sorts after Kmk210 through Kmk218, so a list of
    ''' properties ordered by name shows item 22 near the end of this block.
    ''' </summary>
    <Column(Storage:="_Kmk22_cd", Name:="kmk22_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk22_cd() As String
        Get
            Return _Kmk22_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk22_cd, value) = False) Then
                SendPropertyChanging
                _Kmk22_cd = value
                SendPropertyChanged("Kmk22_cd")
            End If
        End Set
    End Property ' Kmk22_cd

    <Column(Storage:="_Kmk22_hj_cd", Name:="kmk22_hj_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk22_hj_cd() As String
        Get
            Return _Kmk22_hj_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk22_hj_cd, value) = False) Then
                SendPropertyChanging
                _Kmk22_hj_cd = value
                SendPropertyChanged("Kmk22_hj_cd")
            End If
        End Set
    End Property ' Kmk22_hj_cd

    <Column(Storage:="_Kmk22_lbl_mei", Name:="kmk22_lbl_mei", DbType:="NVarChar(12)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk22_lbl_mei() As String
        Get
            Return _Kmk22_lbl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk22_lbl_mei, value) = False) Then
                SendPropertyChanging
                _Kmk22_lbl_mei = value
                SendPropertyChanged("Kmk22_lbl_mei")
            End If
        End Set
    End Property ' Kmk22_lbl_mei

    ''' <summary>
    ''' Maps kmk22_ksh_kngk. Lifted arithmetic also reaches products: Kmk22_ksh_kngk * 2 is Nothing
    ''' when the amount is empty, not 0.
    ''' </summary>
    <Column(Storage:="_Kmk22_ksh_kngk", Name:="kmk22_ksh_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk22_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk22_ksh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk22_ksh_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk22_ksh_kngk = value
                SendPropertyChanged("Kmk22_ksh_kngk")
            End If
        End Set
    End Property ' Kmk22_ksh_kngk

    <Column(Storage:="_Kmk22_kmt_kngk", Name:="kmk22_kmt_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk22_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk22_kmt_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk22_kmt_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk22_kmt_kngk = value
                SendPropertyChanged("Kmk22_kmt_kngk")
            End If
        End Set
    End Property ' Kmk22_kmt_kngk

    ''' <summary>
    ''' Maps kmk23_cd. A code longer than three characters passes the setter unchecked, and what
    ''' happens to the extra characters is left to the database at submit.
    ''' </summary>
    <Column(Storage:="_Kmk23_cd", Name:="kmk23_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk23_cd() As String
        Get
            Return _Kmk23_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk23_cd, value) = False) Then
                SendPropertyChanging
                _Kmk23_cd = value
                SendPropertyChanged("Kmk23_cd")
            End If
        End Set
    End Property ' Kmk23_cd

    <Column(Storage:="_Kmk23_hj_cd", Name:="kmk23_hj_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk23_hj_cd() As String
        Get
            Return _Kmk23_hj_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk23_hj_cd, value) = False) Then
                SendPropertyChanging
                _Kmk23_hj_cd = value
                SendPropertyChanged("Kmk23_hj_cd")
            End If
        End Set
    End Property ' Kmk23_hj_cd

    <Column(Storage:="_Kmk23_lbl_mei", Name:="kmk23_lbl_mei", DbType:="NVarChar(12)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk23_lbl_mei() As String
        Get
            Return _Kmk23_lbl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk23_lbl_mei, value) = False) Then
                SendPropertyChanging
                _Kmk23_lbl_mei = value
                SendPropertyChanged("Kmk23_lbl_mei")
            End If
        End Set
    End Property ' Kmk23_lbl_mei

    ''' <summary>
    ''' Maps kmk23_ksh_kngk. It shares the update check of the other amounts, so a concurrent change
    ''' to this item by another writer also blocks SubmitChanges for the whole row.
    ''' </summary>
    <Column(Storage:="_Kmk23_ksh_kngk", Name:="kmk23_ksh_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk23_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk23_ksh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk23_ksh_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk23_ksh_kngk = value
                SendPropertyChanged("Kmk23_ksh_kngk")
            End If
        End Set
    End Property ' Kmk23_ksh_kngk

    <Column(Storage:="_Kmk23_kmt_kngk", Name:="kmk23_kmt_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk23_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk23_kmt_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk23_kmt_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk23_kmt_kngk = value
                SendPropertyChanged("Kmk23_kmt_kngk")
            End If
        End Set
    End Property ' Kmk23_kmt_kngk

    ''' <summary>
    ''' Maps kmk24_cd. Reading it from a freshly created instance returns Nothing, and the getter
    ''' never substitutes blanks or a default code.
    ''' </summary>
    <Column(Storage:="_Kmk24_cd", Name:="kmk24_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk24_cd() As String
        Get
            Return _Kmk24_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk24_cd, value) = False) Then
                SendPropertyChanging
                _Kmk24_cd = value
                SendPropertyChanged("Kmk24_cd")
            End If
        End Set
    End Property ' Kmk24_cd

    <Column(Storage:="_Kmk24_hj_cd", Name:="kmk24_hj_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk24_hj_cd() As String
        Get
            Return _Kmk24_hj_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk24_hj_cd, value) = False) Then
                SendPropertyChanging
                _Kmk24_hj_cd = value
                SendPropertyChanged("Kmk24_hj_cd")
            End If
        End Set
    End Property ' Kmk24_hj_cd

    ''' <summary>
    ''' Maps kmk24_lbl_mei. Trailing spaces given by a caller are kept and compared, so "Rent" and
    ''' "Rent " are different labels to the setter.
    ''' </summary>
    <Column(Storage:="_Kmk24_lbl_mei", Name:="kmk24_lbl_mei", DbType:="NVarChar(12)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk24_lbl_mei() As String
        Get
            Return _Kmk24_lbl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk24_lbl_mei, value) = False) Then
                SendPropertyChanging
                _Kmk24_lbl_mei = value
                SendPropertyChanged("Kmk24_lbl_mei")
            End If
        End Set
    End Property ' Kmk24_lbl_mei

    <Column(Storage:="_Kmk24_ksh_kngk", Name:="kmk24_ksh_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk24_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk24_ksh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk24_ksh_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk24_ksh_kngk = value
                SendPropertyChanged("Kmk24_ksh_kngk")
            End If
        End Set
    End Property ' Kmk24_ksh_kngk

    <Column(Storage:="_Kmk24_kmt_kngk", Name:="kmk24_kmt_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk24_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk24_kmt_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk24_kmt_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk24_kmt_kngk = value
                SendPropertyChanged("Kmk24_kmt_kngk")
            End If
        End Set
    End Property ' Kmk24_kmt_kngk

    ''' <summary>
    ''' Maps kmk25_cd. Its five columns are mapped by name, not by position, so reordering these
    ''' properties in code does not move data between items.
    ''' </summary>
    <Column(Storage:="_Kmk25_cd", Name:="kmk25_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk25_cd() As String
        Get
            Return _Kmk25_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk25_cd, value) = False) Then
                SendPropertyChanging
                _Kmk25_cd = value
                SendPropertyChanged("Kmk25_cd")
            End If
        End Set
    End Property ' Kmk25_cd

    <Column(Storage:="_Kmk25_hj_cd", Name:="kmk25_hj_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk25_hj_cd() As String
        Get
            Return _Kmk25_hj_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk25_hj_cd, value) = False) Then
                SendPropertyChanging
                _Kmk25_hj_cd = value
                SendPropertyChanged("Kmk25_hj_cd")
            End If
        End Set
    End Property ' Kmk25_hj_cd

    <Column(Storage:="_Kmk25_lbl_mei", Name:="kmk25_lbl_mei", DbType:="NVarChar(12)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk25_lbl_mei() As String
        Get
            Return _Kmk25_lbl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk25_lbl_mei, value) = False) Then
                SendPropertyChanging
                _Kmk25_lbl_mei = value
                SendPropertyChanged("Kmk25_lbl_mei")
            End If
        End Set
    End Property ' Kmk25_lbl_mei

    ''' <summary>
    ''' Maps kmk25_ksh_kngk. Copying an amount from another item, as in Kmk25_ksh_kngk =
    ''' Kmk24_ksh_kngk, copies an empty value as empty and so may write NULL over a stored amount.
    ''' </summary>
    <Column(Storage:="_Kmk25_ksh_kngk", Name:="kmk25_ksh_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk25_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk25_ksh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk25_ksh_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk25_ksh_kngk = value
                SendPropertyChanged("Kmk25_ksh_kngk")
            End If
        End Set
    End Property ' Kmk25_ksh_kngk

    <Column(Storage:="_Kmk25_kmt_kngk", Name:="kmk25_kmt_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk25_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk25_kmt_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk25_kmt_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk25_kmt_kngk = value
                SendPropertyChanged("Kmk25_kmt_kngk")
            End If
        End Set
    End Property ' Kmk25_kmt_kngk

    ''' <summary>
    ''' Maps kmk26_cd. Assigning the padded text read back from another NChar(3) column, such as "12
    ''' ", matches a loaded "12 " exactly and raises nothing.
    ''' </summary>
    <Column(Storage:="_Kmk26_cd", Name:="kmk26_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk26_cd() As String
        Get
            Return _Kmk26_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk26_cd, value) = False) Then
                SendPropertyChanging
                _Kmk26_cd = value
                SendPropertyChanged("Kmk26_cd")
            End If
        End Set
    End Property ' Kmk26_cd

    <Column(Storage:="_Kmk26_hj_cd", Name:="kmk26_hj_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk26_hj_cd() As String
        Get
            Return _Kmk26_hj_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk26_hj_cd, value) = False) Then
                SendPropertyChanging
                _Kmk26_hj_cd = value
                SendPropertyChanged("Kmk26_hj_cd")
            End If
        End Set
    End Property ' Kmk26_hj_cd

    <Column(Storage:="_Kmk26_lbl_mei", Name:="kmk26_lbl_mei", DbType:="NVarChar(12)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk26_lbl_mei() As String
        Get
            Return _Kmk26_lbl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk26_lbl_mei, value) = False) Then
                SendPropertyChanging
                _Kmk26_lbl_mei = value
                SendPropertyChanged("Kmk26_lbl_mei")
            End If
        End Set
    End Property ' Kmk26_lbl_mei

    ''' <summary>
    ''' Maps kmk26_ksh_kngk. A negative amount here is accepted like any other Decimal, with no
    ''' range check beyond what Money enforces at submit.
    ''' </summary>
    <Column(Storage:="_Kmk26_ksh_kngk", Name:="kmk26_ksh_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk26_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk26_ksh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk26_ksh_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk26_ksh_kngk = value
                SendPropertyChanged("Kmk26_ksh_kngk")
            End If
        End Set
    End Property ' Kmk26_ksh_kngk

    <Column(Storage:="_Kmk26_kmt_kngk", Name:="kmk26_kmt_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk26_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk26_kmt_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk26_kmt_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk26_kmt_kngk = value
                SendPropertyChanged("Kmk26_kmt_kngk")
            End If
        End Set
    End Property ' Kmk26_kmt_kngk

    ''' <summary>
    ''' Maps kmk27_cd. Bindings that refresh by name receive "Kmk27_cd" from this setter, which must
    ''' keep matching the property name as each item's literals are edited.
    ''' </summary>
    <Column(Storage:="_Kmk27_cd", Name:="kmk27_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk27_cd() As String
        Get
            Return _Kmk27_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk27_cd, value) = False) Then
                SendPropertyChanging
                _Kmk27_cd = value
                SendPropertyChanged("Kmk27_cd")
            End If
        End Set
    End Property ' Kmk27_cd

    <Column(Storage:="_Kmk27_hj_cd", Name:="kmk27_hj_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk27_hj_cd() As String
        Get
            Return _Kmk27_hj_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk27_hj_cd, value) = False) Then
                SendPropertyChanging
                _Kmk27_hj_cd = value
                SendPropertyChanged("Kmk27_hj_cd")
            End If
        End Set
    End Property ' Kmk27_hj_cd

    <Column(Storage:="_Kmk27_lbl_mei", Name:="kmk27_lbl_mei", DbType:="NVarChar(12)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk27_lbl_mei() As String
        Get
            Return _Kmk27_lbl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk27_lbl_mei, value) = False) Then
                SendPropertyChanging
                _Kmk27_lbl_mei = value
                SendPropertyChanged("Kmk27_lbl_mei")
            End If
        End Set
    End Property ' Kmk27_lbl_mei

    ''' <summary>
    ''' Maps kmk27_ksh_kngk. Its own PropertyChanged carries only this name, so a view showing a
    ''' total of item amounts has to recompute on each item name it cares about.
    ''' </summary>
    <Column(Storage:="_Kmk27_ksh_kngk", Name:="kmk27_ksh_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk27_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk27_ksh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk27_ksh_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk27_ksh_kngk = value
                SendPropertyChanged("Kmk27_ksh_kngk")
            End If
        End Set
    End Property ' Kmk27_ksh_kngk

    <Column(Storage:="_Kmk27_kmt_kngk", Name:="kmk27_kmt_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk27_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk27_kmt_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk27_kmt_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk27_kmt_kngk = value
                SendPropertyChanged("Kmk27_kmt_kngk")
            End If
        End Set
    End Property ' Kmk27_kmt_kngk

    ''' <summary>
    ''' Maps kmk28_cd. Codes are read and compared as given, so "008" and "8" are different values
    ''' to the setter even if they mean the same code elsewhere.
    ''' </summary>
    <Column(Storage:="_Kmk28_cd", Name:="kmk28_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk28_cd() As String
        Get
            Return _Kmk28_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk28_cd, value) = False) Then
                SendPropertyChanging
                _Kmk28_cd = value
                SendPropertyChanged("Kmk28_cd")
            End If
        End Set
    End Property ' Kmk28_cd

    <Column(Storage:="_Kmk28_hj_cd", Name:="kmk28_hj_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk28_hj_cd() As String
        Get
            Return _Kmk28_hj_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk28_hj_cd, value) = False) Then
                SendPropertyChanging
                _Kmk28_hj_cd = value
                SendPropertyChanged("Kmk28_hj_cd")
            End If
        End Set
    End Property ' Kmk28_hj_cd

    <Column(Storage:="_Kmk28_lbl_mei", Name:="kmk28_lbl_mei", DbType:="NVarChar(12)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk28_lbl_mei() As String
        Get
            Return _Kmk28_lbl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk28_lbl_mei, value) = False) Then
                SendPropertyChanging
                _Kmk28_lbl_mei = value
                SendPropertyChanged("Kmk28_lbl_mei")
            End If
        End Set
    End Property ' Kmk28_lbl_mei

    ''' <summary>
    ''' Maps kmk28_ksh_kngk. Like every item amount, an empty value here stays empty through
    ''' assignments of Nothing and raises nothing on repeat.
    ''' </summary>
    <Column(Storage:="_Kmk28_ksh_kngk", Name:="kmk28_ksh_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk28_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk28_ksh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk28_ksh_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk28_ksh_kngk = value
                SendPropertyChanged("Kmk28_ksh_kngk")
            End If
        End Set
    End Property ' Kmk28_ksh_kngk

    <Column(Storage:="_Kmk28_kmt_kngk", Name:="kmk28_kmt_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk28_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk28_kmt_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk28_kmt_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk28_kmt_kngk = value
                SendPropertyChanged("Kmk28_kmt_kngk")
            End If
        End Set
    End Property ' Kmk28_kmt_kngk

    ''' <summary>
    ''' Maps kmk29_cd, the last single-digit item of the second block. The next item is Kmk210, not
    ''' Kmk30.
    ''' </summary>
    <Column(Storage:="_Kmk29_cd", Name:="kmk29_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk29_cd() As String
        Get
            Return _Kmk29_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk29_cd, value) = False) Then
                SendPropertyChanging
                _Kmk29_cd = value
                SendPropertyChanged("Kmk29_cd")
            End If
        End Set
    End Property ' Kmk29_cd

    <Column(Storage:="_Kmk29_hj_cd", Name:="kmk29_hj_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk29_hj_cd() As String
        Get
            Return _Kmk29_hj_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk29_hj_cd, value) = False) Then
                SendPropertyChanging
                _Kmk29_hj_cd = value
                SendPropertyChanged("Kmk29_hj_cd")
            End If
        End Set
    End Property ' Kmk29_hj_cd

    <Column(Storage:="_Kmk29_lbl_mei", Name:="kmk29_lbl_mei", DbType:="NVarChar(12)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk29_lbl_mei() As String
        Get
            Return _Kmk29_lbl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk29_lbl_mei, value) = False) Then
                SendPropertyChanging
                _Kmk29_lbl_mei = value
                SendPropertyChanged("Kmk29_lbl_mei")
            End If
        End Set
    End Property ' Kmk29_lbl_mei

    <Column(Storage:="_Kmk29_ksh_kngk", Name:="kmk29_ksh_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk29_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk29_ksh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk29_ksh_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk29_ksh_kngk = value
                SendPropertyChanged("Kmk29_ksh_kngk")
            End If
        End Set
    End Property ' Kmk29_ksh_kngk

    ''' <summary>
    ''' Maps kmk29_kmt_kngk. After it the item names grow by one digit, which changes how they sort
    ''' as text but not how they map.
    ''' </summary>
    <Column(Storage:="_Kmk29_kmt_kngk", Name:="kmk29_kmt_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk29_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk29_kmt_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk29_kmt_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk29_kmt_kngk = value
                SendPropertyChanged("Kmk29_kmt_kngk")
            End If
        End Set
    End Property ' Kmk29_kmt_kngk

    ''' <summary>
    ''' Kmk210 follows Kmk29, so sorting these names as text puts Kmk210 between Kmk21 and Kmk22.
    ''' Code that walks the items by name must order them by the number, not by the string.
    ''' </summary>
    <Column(Storage:="_Kmk210_cd", Name:="kmk210_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk210_cd() As String
        Get
            Return _Kmk210_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk210_cd, value) = False) Then
                SendPropertyChanging
                _Kmk210_cd = value
                SendPropertyChanged("Kmk210_cd")
            End If
        End Set
    End Property ' Kmk210_cd

    ''' <summary>
    ''' Maps kmk210_hj_cd. Its column name, kmk210_hj_cd, follows the property name in lower case,
    ''' as for every other item, so the mapping is clear from the name.
    ''' </summary>
    <Column(Storage:="_Kmk210_hj_cd", Name:="kmk210_hj_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk210_hj_cd() As String
        Get
            Return _Kmk210_hj_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk210_hj_cd, value) = False) Then
                SendPropertyChanging
                _Kmk210_hj_cd = value
                SendPropertyChanged("Kmk210_hj_cd")
            End If
        End Set
    End Property ' Kmk210_hj_cd

    <Column(Storage:="_Kmk210_lbl_mei", Name:="kmk210_lbl_mei", DbType:="NVarChar(12)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk210_lbl_mei() As String
        Get
            Return _Kmk210_lbl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk210_lbl_mei, value) = False) Then
                SendPropertyChanging
                _Kmk210_lbl_mei = value
                SendPropertyChanged("Kmk210_lbl_mei")
            End If
        End Set
    End Property ' Kmk210_lbl_mei

    ''' <summary>
    ''' Maps kmk210_ksh_kngk. A property lookup by name such as "Kmk21" &amp; "0" &amp; "_ksh_kngk"
    ''' lands here, so building names by joining digits must keep the item number whole.
    ''' </summary>
    <Column(Storage:="_Kmk210_ksh_kngk", Name:="kmk210_ksh_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk210_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk210_ksh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk210_ksh_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk210_ksh_kngk = value
                SendPropertyChanged("Kmk210_ksh_kngk")
            End If
        End Set
    End Property ' Kmk210_ksh_kngk

    <Column(Storage:="_Kmk210_kmt_kngk", Name:="kmk210_kmt_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk210_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk210_kmt_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk210_kmt_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk210_kmt_kngk = value
                SendPropertyChanged("Kmk210_kmt_kngk")
            End If
        End Set
    End Property ' Kmk210_kmt_kngk

    ''' <summary>
    ''' Maps kmk211_cd. In text order Kmk211 sorts before Kmk22, so loops over sorted names visit
    ''' items 210 to 218 before item 22.
    ''' </summary>
    <Column(Storage:="_Kmk211_cd", Name:="kmk211_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk211_cd() As String
        Get
            Return _Kmk211_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk211_cd, value) = False) Then
                SendPropertyChanging
                _Kmk211_cd = value
                SendPropertyChanged("Kmk211_cd")
            End If
        End Set
    End Property ' Kmk211_cd

    <Column(Storage:="_Kmk211_hj_cd", Name:="kmk211_hj_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk211_hj_cd() As String
        Get
            Return _Kmk211_hj_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk211_hj_cd, value) = False) Then
                SendPropertyChanging
                _Kmk211_hj_cd = value
                SendPropertyChanged("Kmk211_hj_cd")
            End If
        End Set
    End Property ' Kmk211_hj_cd

    <Column(Storage:="_Kmk211_lbl_mei", Name:="kmk211_lbl_mei", DbType:="NVarChar(12)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk211_lbl_mei() As String
        Get
            Return _Kmk211_lbl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk211_lbl_mei, value) = False) Then
                SendPropertyChanging
                _Kmk211_lbl_mei = value
                SendPropertyChanged("Kmk211_lbl_mei")
            End If
        End Set
    End Property ' Kmk211_lbl_mei

    ''' <summary>
    ''' Maps kmk211_ksh_kngk. Its setter is independent of Kmk211_cd, so an amount may be saved
    ''' under an item whose code is still Nothing.
    ''' </summary>
    <Column(Storage:="_Kmk211_ksh_kngk", Name:="kmk211_ksh_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk211_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk211_ksh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk211_ksh_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk211_ksh_kngk = value
                SendPropertyChanged("Kmk211_ksh_kngk")
            End If
        End Set
    End Property ' Kmk211_ksh_kngk

    <Column(Storage:="_Kmk211_kmt_kngk", Name:="kmk211_kmt_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk211_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk211_kmt_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk211_kmt_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk211_kmt_kngk = value
                SendPropertyChanged("Kmk211_kmt_kngk")
            End If
        End Set
    End Property ' Kmk211_kmt_kngk

    ''' <summary>
    ''' Maps kmk212_cd. The key of the row is Kssnsh_skbt_kbn, not this code, so two items in one
    ''' row may hold the same code without any check here.
    ''' </summary>
    <Column(Storage:="_Kmk212_cd", Name:="kmk212_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk212_cd() As String
        Get
            Return _Kmk212_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk212_cd, value) = False) Then
                SendPropertyChanging
                _Kmk212_cd = value
                SendPropertyChanged("Kmk212_cd")
            End If
        End Set
    End Property ' Kmk212_cd

    <Column(Storage:="_Kmk212_hj_cd", Name:="kmk212_hj_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk212_hj_cd() As String
        Get
            Return _Kmk212_hj_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk212_hj_cd, value) = False) Then
                SendPropertyChanging
                _Kmk212_hj_cd = value
                SendPropertyChanged("Kmk212_hj_cd")
            End If
        End Set
    End Property ' Kmk212_hj_cd

    <Column(Storage:="_Kmk212_lbl_mei", Name:="kmk212_lbl_mei", DbType:="NVarChar(12)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk212_lbl_mei() As String
        Get
            Return _Kmk212_lbl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk212_lbl_mei, value) = False) Then
                SendPropertyChanging
                _Kmk212_lbl_mei = value
                SendPropertyChanged("Kmk212_lbl_mei")
            End If
        End Set
    End Property ' Kmk212_lbl_mei

    ''' <summary>
    ''' Maps kmk212_ksh_kngk. An amount loaded from Money and reassigned unchanged keeps the row
    ''' unmodified, even across several screens that write it back.
    ''' </summary>
    <Column(Storage:="_Kmk212_ksh_kngk", Name:="kmk212_ksh_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk212_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk212_ksh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk212_ksh_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk212_ksh_kngk = value
                SendPropertyChanged("Kmk212_ksh_kngk")
            End If
        End Set
    End Property ' Kmk212_ksh_kngk

    <Column(Storage:="_Kmk212_kmt_kngk", Name:="kmk212_kmt_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk212_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk212_kmt_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk212_kmt_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk212_kmt_kngk = value
                SendPropertyChanged("Kmk212_kmt_kngk")
            End If
        End Set
    End Property ' Kmk212_kmt_kngk

    ''' <summary>
    ''' Maps kmk213_cd. NChar(3) reads back padded, so a lookup against a table of codes compares
    ''' "AB " unless the caller trims first.
    ''' </summary>
    <Column(Storage:="_Kmk213_cd", Name:="kmk213_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk213_cd() As String
        Get
            Return _Kmk213_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk213_cd, value) = False) Then
                SendPropertyChanging
                _Kmk213_cd = value
                SendPropertyChanged("Kmk213_cd")
            End If
        End Set
    End Property ' Kmk213_cd

    <Column(Storage:="_Kmk213_hj_cd", Name:="kmk213_hj_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk213_hj_cd() As String
        Get
            Return _Kmk213_hj_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk213_hj_cd, value) = False) Then
                SendPropertyChanging
                _Kmk213_hj_cd = value
                SendPropertyChanged("Kmk213_hj_cd")
            End If
        End Set
    End Property ' Kmk213_hj_cd

    <Column(Storage:="_Kmk213_lbl_mei", Name:="kmk213_lbl_mei", DbType:="NVarChar(12)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk213_lbl_mei() As String
        Get
            Return _Kmk213_lbl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk213_lbl_mei, value) = False) Then
                SendPropertyChanging
                _Kmk213_lbl_mei = value
                SendPropertyChanged("Kmk213_lbl_mei")
            End If
        End Set
    End Property ' Kmk213_lbl_mei

    ''' <summary>
    ''' Maps kmk213_ksh_kngk. The setter keeps a value beyond four decimal places in memory, and the
    ''' stored value is known only after a reload.
    ''' </summary>
    <Column(Storage:="_Kmk213_ksh_kngk", Name:="kmk213_ksh_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk213_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk213_ksh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk213_ksh_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk213_ksh_kngk = value
                SendPropertyChanged("Kmk213_ksh_kngk")
            End If
        End Set
    End Property ' Kmk213_ksh_kngk

    <Column(Storage:="_Kmk213_kmt_kngk", Name:="kmk213_kmt_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk213_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk213_kmt_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk213_kmt_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk213_kmt_kngk = value
                SendPropertyChanged("Kmk213_kmt_kngk")
            End If
        End Set
    End Property ' Kmk213_kmt_kngk

    ''' <summary>
    ''' Maps kmk214_cd. Assigning Nothing to a loaded code writes NULL, while assigning "   " writes
    ''' a blank code that is not NULL.
    ''' </summary>
    <Column(Storage:="_Kmk214_cd", Name:="kmk214_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk214_cd() As String
        Get
            Return _Kmk214_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk214_cd, value) = False) Then
                SendPropertyChanging
                _Kmk214_cd = value
                SendPropertyChanged("Kmk214_cd")
            End If
        End Set
    End Property ' Kmk214_cd

    <Column(Storage:="_Kmk214_hj_cd", Name:="kmk214_hj_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk214_hj_cd() As String
        Get
            Return _Kmk214_hj_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk214_hj_cd, value) = False) Then
                SendPropertyChanging
                _Kmk214_hj_cd = value
                SendPropertyChanged("Kmk214_hj_cd")
            End If
        End Set
    End Property ' Kmk214_hj_cd

    <Column(Storage:="_Kmk214_lbl_mei", Name:="kmk214_lbl_mei", DbType:="NVarChar(12)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk214_lbl_mei() As String
        Get
            Return _Kmk214_lbl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk214_lbl_mei, value) = False) Then
                SendPropertyChanging
                _Kmk214_lbl_mei = value
                SendPropertyChanged("Kmk214_lbl_mei")
            End If
        End Set
    End Property ' Kmk214_lbl_mei

    ''' <summary>
    ''' Maps kmk214_ksh_kngk. Like the other amounts, reading .Value when it is empty throws, and
    ''' GetValueOrDefault returns 0.
    ''' </summary>
    <Column(Storage:="_Kmk214_ksh_kngk", Name:="kmk214_ksh_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk214_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk214_ksh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk214_ksh_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk214_ksh_kngk = value
                SendPropertyChanged("Kmk214_ksh_kngk")
            End If
        End Set
    End Property ' Kmk214_ksh_kngk

    <Column(Storage:="_Kmk214_kmt_kngk", Name:="kmk214_kmt_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk214_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk214_kmt_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk214_kmt_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk214_kmt_kngk = value
                SendPropertyChanged("Kmk214_kmt_kngk")
            End If
        End Set
    End Property ' Kmk214_kmt_kngk

    ''' <summary>
    ''' Maps kmk215_cd. Setting the code does not touch the label, so a changed code can sit beside
    ''' the label of the old one until the label is also set.
    ''' </summary>
    <Column(Storage:="_Kmk215_cd", Name:="kmk215_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk215_cd() As String
        Get
            Return _Kmk215_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk215_cd, value) = False) Then
                SendPropertyChanging
                _Kmk215_cd = value
                SendPropertyChanged("Kmk215_cd")
            End If
        End Set
    End Property ' Kmk215_cd

    <Column(Storage:="_Kmk215_hj_cd", Name:="kmk215_hj_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk215_hj_cd() As String
        Get
            Return _Kmk215_hj_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk215_hj_cd, value) = False) Then
                SendPropertyChanging
                _Kmk215_hj_cd = value
                SendPropertyChanged("Kmk215_hj_cd")
            End If
        End Set
    End Property ' Kmk215_hj_cd

    <Column(Storage:="_Kmk215_lbl_mei", Name:="kmk215_lbl_mei", DbType:="NVarChar(12)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk215_lbl_mei() As String
        Get
            Return _Kmk215_lbl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk215_lbl_mei, value) = False) Then
                SendPropertyChanging
                _Kmk215_lbl_mei = value
                SendPropertyChanged("Kmk215_lbl_mei")
            End If
        End Set
    End Property ' Kmk215_lbl_mei

    ''' <summary>
    ''' Maps kmk215_ksh_kngk. It is part of the default concurrency check, so even an item that no
    ''' screen edits can cause a change conflict if another writer changes it.
    ''' </summary>
    <Column(Storage:="_Kmk215_ksh_kngk", Name:="kmk215_ksh_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk215_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk215_ksh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk215_ksh_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk215_ksh_kngk = value
                SendPropertyChanged("Kmk215_ksh_kngk")
            End If
        End Set
    End Property ' Kmk215_ksh_kngk

    <Column(Storage:="_Kmk215_kmt_kngk", Name:="kmk215_kmt_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk215_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk215_kmt_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk215_kmt_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk215_kmt_kngk = value
                SendPropertyChanged("Kmk215_kmt_kngk")
            End If
        End Set
    End Property ' Kmk215_kmt_kngk

    ''' <summary>
    ''' Maps kmk216_cd. Codes reach SQL as parameters, so quotes or other special characters inside
    ''' them are stored as text and not interpreted.
    ''' </summary>
    <Column(Storage:="_Kmk216_cd", Name:="kmk216_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk216_cd() As String
        Get
            Return _Kmk216_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk216_cd, value) = False) Then
                SendPropertyChanging
                _Kmk216_cd = value
                SendPropertyChanged("Kmk216_cd")
            End If
        End Set
    End Property ' Kmk216_cd

    <Column(Storage:="_Kmk216_hj_cd", Name:="kmk216_hj_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk216_hj_cd() As String
        Get
            Return _Kmk216_hj_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk216_hj_cd, value) = False) Then
                SendPropertyChanging
                _Kmk216_hj_cd = value
                SendPropertyChanged("Kmk216_hj_cd")
            End If
        End Set
    End Property ' Kmk216_hj_cd

    <Column(Storage:="_Kmk216_lbl_mei", Name:="kmk216_lbl_mei", DbType:="NVarChar(12)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk216_lbl_mei() As String
        Get
            Return _Kmk216_lbl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk216_lbl_mei, value) = False) Then
                SendPropertyChanging
                _Kmk216_lbl_mei = value
                SendPropertyChanged("Kmk216_lbl_mei")
            End If
        End Set
    End Property ' Kmk216_lbl_mei

    ''' <summary>
    ''' Maps kmk216_ksh_kngk. An amount above the Money range passes here and fails only at
    ''' SubmitChanges, which then leaves the whole batch unsubmitted.
    ''' </summary>
    <Column(Storage:="_Kmk216_ksh_kngk", Name:="kmk216_ksh_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk216_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk216_ksh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk216_ksh_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk216_ksh_kngk = value
                SendPropertyChanged("Kmk216_ksh_kngk")
            End If
        End Set
    End Property ' Kmk216_ksh_kngk

    <Column(Storage:="_Kmk216_kmt_kngk", Name:="kmk216_kmt_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk216_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk216_kmt_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk216_kmt_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk216_kmt_kngk = value
                SendPropertyChanged("Kmk216_kmt_kngk")
            End If
        End Set
    End Property ' Kmk216_kmt_kngk

    ''' <summary>
    ''' Maps kmk217_cd. The comparison is ordinal, so full-width and half-width forms of the same
    ''' digit count as different codes.
    ''' </summary>
    <Column(Storage:="_Kmk217_cd", Name:="kmk217_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk217_cd() As String
        Get
            Return _Kmk217_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk217_cd, value) = False) Then
                SendPropertyChanging
                _Kmk217_cd = value
                SendPropertyChanged("Kmk217_cd")
            End If
        End Set
    End Property ' Kmk217_cd

    <Column(Storage:="_Kmk217_hj_cd", Name:="kmk217_hj_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk217_hj_cd() As String
        Get
            Return _Kmk217_hj_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk217_hj_cd, value) = False) Then
                SendPropertyChanging
                _Kmk217_hj_cd = value
                SendPropertyChanged("Kmk217_hj_cd")
            End If
        End Set
    End Property ' Kmk217_hj_cd

    <Column(Storage:="_Kmk217_lbl_mei", Name:="kmk217_lbl_mei", DbType:="NVarChar(12)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk217_lbl_mei() As String
        Get
            Return _Kmk217_lbl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk217_lbl_mei, value) = False) Then
                SendPropertyChanging
                _Kmk217_lbl_mei = value
                SendPropertyChanged("Kmk217_lbl_mei")
            End If
        End Set
    End Property ' Kmk217_lbl_mei

    ''' <summary>
    ''' Maps kmk217_ksh_kngk. Changing it alone adds only kmk217_ksh_kngk to the SET list, and the
    ''' other item columns keep their stored values.
    ''' </summary>
    <Column(Storage:="_Kmk217_ksh_kngk", Name:="kmk217_ksh_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk217_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk217_ksh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk217_ksh_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk217_ksh_kngk = value
                SendPropertyChanged("Kmk217_ksh_kngk")
            End If
        End Set
    End Property ' Kmk217_ksh_kngk

    <Column(Storage:="_Kmk217_kmt_kngk", Name:="kmk217_kmt_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk217_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk217_kmt_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk217_kmt_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk217_kmt_kngk = value
                SendPropertyChanged("Kmk217_kmt_kngk")
            End If
        End Set
    End Property ' Kmk217_kmt_kngk

    ''' <summary>
    ''' Maps kmk218_cd, the first column of the last item. Items 21 to 29 and 210 to 218 make
    ''' eighteen items in this block.
    ''' </summary>
    <Column(Storage:="_Kmk218_cd", Name:="kmk218_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk218_cd() As String
        Get
            Return _Kmk218_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk218_cd, value) = False) Then
                SendPropertyChanging
                _Kmk218_cd = value
                SendPropertyChanged("Kmk218_cd")
            End If
        End Set
    End Property ' Kmk218_cd

    <Column(Storage:="_Kmk218_hj_cd", Name:="kmk218_hj_cd", DbType:="NChar(3)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk218_hj_cd() As String
        Get
            Return _Kmk218_hj_cd
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk218_hj_cd, value) = False) Then
                SendPropertyChanging
                _Kmk218_hj_cd = value
                SendPropertyChanged("Kmk218_hj_cd")
            End If
        End Set
    End Property ' Kmk218_hj_cd

    <Column(Storage:="_Kmk218_lbl_mei", Name:="kmk218_lbl_mei", DbType:="NVarChar(12)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk218_lbl_mei() As String
        Get
            Return _Kmk218_lbl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(_Kmk218_lbl_mei, value) = False) Then
                SendPropertyChanging
                _Kmk218_lbl_mei = value
                SendPropertyChanged("Kmk218_lbl_mei")
            End If
        End Set
    End Property ' Kmk218_lbl_mei

    <Column(Storage:="_Kmk218_ksh_kngk", Name:="kmk218_ksh_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk218_ksh_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk218_ksh_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk218_ksh_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk218_ksh_kngk = value
                SendPropertyChanged("Kmk218_ksh_kngk")
            End If
        End Set
    End Property ' Kmk218_ksh_kngk

    ''' <summary>
    ''' Maps kmk218_kmt_kngk, the last item column. The next property, Jgynusi_kri_kngk, stands
    ''' outside the item layout.
    ''' </summary>
    <Column(Storage:="_Kmk218_kmt_kngk", Name:="kmk218_kmt_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmk218_kmt_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmk218_kmt_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmk218_kmt_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmk218_kmt_kngk = value
                SendPropertyChanged("Kmk218_kmt_kngk")
            End If
        End Set
    End Property ' Kmk218_kmt_kngk

    ''' <summary>
    ''' This is another unpaired amount. Nothing in this class derives it from other columns, so it
    ''' changes only when assigned.
    ''' </summary>
    <Column(Storage:="_Jgynusi_kri_kngk", Name:="jgynusi_kri_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Jgynusi_kri_kngk() As Nullable(Of Decimal)
        Get
            Return _Jgynusi_kri_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Jgynusi_kri_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Jgynusi_kri_kngk = value
                SendPropertyChanged("Jgynusi_kri_kngk")
            End If
        End Set
    End Property ' Jgynusi_kri_kngk

    ''' <summary>
    ''' Maps ksh_mtir_kngk, where the Ksh_/Kmt_ pairs resume after the second item block. The same
    ''' nullable Money rules apply.
    ''' </summary>
    <Column(Storage:="_Ksh_mtir_kngk", Name:="ksh_mtir_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Ksh_mtir_kngk() As Nullable(Of Decimal)
        Get
            Return _Ksh_mtir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Ksh_mtir_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Ksh_mtir_kngk = value
                SendPropertyChanged("Ksh_mtir_kngk")
            End If
        End Set
    End Property ' Ksh_mtir_kngk

    ''' <summary>
    ''' Maps kmt_mtir_kngk. An empty value here plus an amount in Ksh_mtir_kngk is stored as given,
    ''' and the setter never copies one into the other.
    ''' </summary>
    <Column(Storage:="_Kmt_mtir_kngk", Name:="kmt_mtir_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmt_mtir_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmt_mtir_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmt_mtir_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmt_mtir_kngk = value
                SendPropertyChanged("Kmt_mtir_kngk")
            End If
        End Set
    End Property ' Kmt_mtir_kngk

    ''' <summary>
    ''' This amount is stored as given. Nothing in this class recomputes it when the other amounts
    ''' change, so keeping it consistent is the caller's task.
    ''' </summary>
    <Column(Storage:="_Ksh_gk_ssnb_kngk", Name:="ksh_gk_ssnb_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Ksh_gk_ssnb_kngk() As Nullable(Of Decimal)
        Get
            Return _Ksh_gk_ssnb_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Ksh_gk_ssnb_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Ksh_gk_ssnb_kngk = value
                SendPropertyChanged("Ksh_gk_ssnb_kngk")
            End If
        End Set
    End Property ' Ksh_gk_ssnb_kngk

    ''' <summary>
    ''' Maps kmt_gk_ssnb_kngk. It is no more derived than its Ksh_ partner: assigning the amounts it
    ''' might sum up leaves it as it was.
    ''' </summary>
    <Column(Storage:="_Kmt_gk_ssnb_kngk", Name:="kmt_gk_ssnb_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmt_gk_ssnb_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmt_gk_ssnb_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmt_gk_ssnb_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmt_gk_ssnb_kngk = value
                SendPropertyChanged("Kmt_gk_ssnb_kngk")
            End If
        End Set
    End Property ' Kmt_gk_ssnb_kngk

    ''' <summary>
    ''' This is the only Aoir_ column and has no Ksh_ or Kmt_ partner. Like every other amount, it
    ''' may be NULL.
    ''' </summary>
    <Column(Storage:="_Aoir_shnkok_koj_mae_shotk_kngk", Name:="aoir_shnkok_koj_mae_shotk_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Aoir_shnkok_koj_mae_shotk_kngk() As Nullable(Of Decimal)
        Get
            Return _Aoir_shnkok_koj_mae_shotk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Equals boxes the argument here too, so an empty amount assigned over an empty one
            ' raises nothing, and 0 over empty raises both events.
            If (_Aoir_shnkok_koj_mae_shotk_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Aoir_shnkok_koj_mae_shotk_kngk = value
                SendPropertyChanged("Aoir_shnkok_koj_mae_shotk_kngk")
            End If
        End Set
    End Property ' Aoir_shnkok_koj_mae_shotk_kngk

    ''' <summary>
    ''' This is also stored as assigned, with no link to other columns enforced here.
    ''' </summary>
    <Column(Storage:="_Ksh_gk_hsi_ssnb_kngk", Name:="ksh_gk_hsi_ssnb_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Ksh_gk_hsi_ssnb_kngk() As Nullable(Of Decimal)
        Get
            Return _Ksh_gk_hsi_ssnb_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Ksh_gk_hsi_ssnb_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Ksh_gk_hsi_ssnb_kngk = value
                SendPropertyChanged("Ksh_gk_hsi_ssnb_kngk")
            End If
        End Set
    End Property ' Ksh_gk_hsi_ssnb_kngk

    ''' <summary>
    ''' Maps kmt_gk_hsi_ssnb_kngk, the last amount of the row. After it only the date and the name
    ''' column remain, and neither is an amount.
    ''' </summary>
    <Column(Storage:="_Kmt_gk_hsi_ssnb_kngk", Name:="kmt_gk_hsi_ssnb_kngk", DbType:="Money", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Kmt_gk_hsi_ssnb_kngk() As Nullable(Of Decimal)
        Get
            Return _Kmt_gk_hsi_ssnb_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kmt_gk_hsi_ssnb_kngk.Equals(value) = False) Then
                SendPropertyChanging
                _Kmt_gk_hsi_ssnb_kngk = value
                SendPropertyChanged("Kmt_gk_hsi_ssnb_kngk")
            End If
        End Set
    End Property ' Kmt_gk_hsi_ssnb_kngk

    ''' <summary>
    ''' UpdateCheck.Never keeps this column out of the WHERE clause LINQ to SQL builds for updates
    ''' and deletes. A different value saved here by another writer therefore never causes a
    ''' ChangeConflictException, while every other column in this class uses the default check and
    ''' does take part. SQL datetime stores time in steps of about 3 ms, so 12:00:00.001 is read
    ''' back as 12:00:00.000. A value held in memory may not equal the stored one.
    ''' </summary>
    <Column(Storage:="_Sishksn_date", Name:="sishksn_date", DbType:="DateTime", CanBeNull:=True, UpdateCheck:=UpdateCheck.Never)>
    Public Property Sishksn_date() As Nullable(Of DateTime)
        Get
            ' Returns Nothing when the column is NULL. A value read from SQL datetime comes back
            ' with Kind Unspecified, whatever Kind was assigned before it was saved.
            Return _Sishksn_date
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ' DateTime equality compares ticks only and ignores Kind. Replacing a Local value with
            ' a Utc value of the same ticks raises no events, and the field keeps the old Kind.
            If (_Sishksn_date.Equals(value) = False) Then
                ' UpdateCheck.Never removes this column only from the WHERE clause. A real change
                ' still raises this event, is recorded by a tracking DataContext, and is written
                ' in the UPDATE's SET list.
                SendPropertyChanging
                ' The DateTime is stored with its full tick precision in memory. The database
                ' keeps only about 3 ms steps, so the field and the stored value can differ until
                ' the row is reloaded.
                _Sishksn_date = value
                SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property ' Sishksn_date

    ''' <summary>
    ''' The column allows 40 characters, and the setter does not check length before submit.
    ''' </summary>
    <Column(Storage:="_Sishksnusr_mei", Name:="sishksnusr_mei", DbType:="NVarChar(40)", CanBeNull:=True, IsPrimaryKey:=False)>
    Public Property Sishksnusr_mei() As String
        Get
            ' Returns the name text as stored. NVarChar does not pad on read, so a saved value
            ' comes back at the length it was given.
            Return _Sishksnusr_mei
        End Get
        Set(ByVal value As String)
            ' As with the other strings, Nothing and "" differ here, so clearing this value to ""
            ' writes an empty string instead of NULL.
            If (String.Equals(_Sishksnusr_mei, value) = False) Then
                ' Raised before the assignment, as for every column. This column keeps the default
                ' update check, so its loaded value also joins the WHERE clause of later updates
                ' and deletes.
                SendPropertyChanging
                _Sishksnusr_mei = value
                SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property ' Sishksnusr_mei

#End Region

#Region "Property Changing And Changed"

    ''' <summary>
    ''' PropertyChanging is raised before the field changes, so its handlers still read the old
    ''' value. PropertyChanged follows once the new value is in place.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    ''' <summary>
    ''' Handlers run on the thread that calls the setter. The events add no locking, so concurrent
    ''' assignments on one instance can interleave.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' One shared args object with an empty name serves every instance and every property.
    ''' PropertyChanging therefore never says which property is about to change, only that one is,
    ''' and no args are allocated per assignment. Handlers that need the name must use
    ''' PropertyChanged.
    ''' </summary>
    Shared emptyChangingEventArgs As New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' An override that does not raise this event leaves a tracking DataContext unaware of the
    ''' edit. For objects that implement INotifyPropertyChanging the DataContext keeps no copy to
    ''' compare against, so SubmitChanges then writes nothing for the row.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is Nothing while no one has subscribed, for example on a row
        ' created with New that is not bound or tracked. The setters then only assign the field,
        ' and nothing is recorded as changed.
        If (PropertyChangingEvent IsNot Nothing) Then
            ' The sender is Me, so handlers tell instances apart through sender. The shared args
            ' carry no property name, and a DataContext records the row's state whichever property
            ' is about to change.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub ' Sub SendPropertyChanging

    ''' <summary>
    ''' This is called only after the field is assigned, so handlers that read the property see the
    ''' new value. An override should still raise the event, or bound views keep showing the old
    ''' value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' When there is no listener, no args object is built, so assignments on untracked rows
        ' allocate nothing.
        If (PropertyChangedEvent IsNot Nothing) Then
            ' A new args object carries the exact name passed in. The literals in the setters must
            ' match the property names, because bindings look the member up by that name. A
            ' misspelt literal leaves the real property stale on screen.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub ' Sub SendPropertyChanged

#End Region

End Class
End Namespace
