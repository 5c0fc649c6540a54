' Maps one database row to a LINQ to SQL entity. Each public property is bound by its Column
' attribute to a column of the same name and is backed by the private field named in Storage. When
' the DataContext materializes a row, it writes those fields directly, so the setters run only
' when application code assigns a value. Every setter follows the same order: skip an unchanged
' value, raise PropertyChanging, store the value, then raise PropertyChanged with the property's
' name. The change tracker uses the PropertyChanging notification to capture original values
' before the first edit, so SubmitChanges can send an UPDATE for only the modified columns.
Imports System.Data.Linq.Mapping

Namespace Common
''' <summary>
''' Table has no Name here, so the class is mapped to a table whose name is the class name itself.
''' Renaming the class therefore changes the table it reads and writes unless a Name is supplied.
''' </summary>
<Table()> _
Public Class T111_ksn3fdsn
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single shared instance is raised for every property, so a change does not allocate a new
    ''' argument object. The empty property name tells listeners that the object as a whole is about
    ''' to change, which is all the change tracker needs to take its snapshot.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' This field holds the primary key value. The DataContext fills it directly from the row
    ''' through the Storage mapping, and the setter fills it for new objects.
    ''' </summary>
    Private _Kssnsh_skbt_kbn As String

    Private _Jdych_shrsak_jshme1_mei As String

    Private _Jdych_chnshk_bkkn1_mei As String

    ''' <summary>
    ''' Nullable(Of Decimal) keeps a database NULL distinct from zero. Code reading any of the
    ''' amount properties must handle Nothing before doing arithmetic.
    ''' </summary>
    Private _Jdych_knrksn1_kngk As Nullable(Of Decimal)

    Private _Jdych_chnshak1_kngk As Nullable(Of Decimal)

    Private _Jdych_htyokh_snny1_kngk As Nullable(Of Decimal)

    Private _Jdych_shrsak_jshme2_mei As String

    Private _Jdych_chnshk_bkkn2_mei As String

    Private _Jdych_knrksn2_kngk As Nullable(Of Decimal)

    Private _Jdych_chnshak2_kngk As Nullable(Of Decimal)

    Private _Jdych_htyokh_snny2_kngk As Nullable(Of Decimal)

    Private _Krirsh_shrsak_jshme1_mei As String

    Private _Krirsh_kmtgnzi_krir1_kngk As Nullable(Of Decimal)

    Private _Krirsh_hnn_krirsh1_kngk As Nullable(Of Decimal)

    Private _Krirsh_htyokh_snny1_kngk As Nullable(Of Decimal)

    Private _Krirsh_shrsak_jshme2_mei As String

    Private _Krirsh_kmtgnzi_krir2_kngk As Nullable(Of Decimal)

    Private _Krirsh_hnn_krirsh2_kngk As Nullable(Of Decimal)

    Private _Krirsh_htyokh_snny2_kngk As Nullable(Of Decimal)

    Private _Krirsh_shrsak_jshme3_mei As String

    Private _Krirsh_kmtgnzi_krir3_kngk As Nullable(Of Decimal)

    Private _Krirsh_hnn_krirsh3_kngk As Nullable(Of Decimal)

    Private _Krirsh_htyokh_snn3_kngk As Nullable(Of Decimal)

    Private _Hsrk_shrsak_jshme1_mei As String

    Private _Hsrk_hnn_hs1_kngk As Nullable(Of Decimal)

    Private _Hsrk_htyokh_snny1_kngk As Nullable(Of Decimal)

    Private _Hsrk_gnsnchsh1_kngk As Nullable(Of Decimal)

    Private _Hsrk_shrsak_jshme2_mei As String

    Private _Hsrk_hnn_hs2_kngk As Nullable(Of Decimal)

    Private _Hsrk_htyokh_snny2_kngk As Nullable(Of Decimal)

    Private _Hsrk_gnsnchsh2_kngk As Nullable(Of Decimal)

    ''' <summary>
    ''' Nullable(Of Byte) matches the TinyInt column, so both the 0 to 255 range and NULL carry over
    ''' without conversion.
    ''' </summary>
    Private _Jdych_knrksn1_kbn As Nullable(Of Byte)

    Private _Jdych_knrksn2_kbn As Nullable(Of Byte)

    Private _Gk_hnnbn_fts_shkyk_kngk As Nullable(Of Decimal)

    Private _Gk_wrmsh_tkbt_shkyk_kngk As Nullable(Of Decimal)

    Private _Gk_hnnbn_shkyk_gk_kngk As Nullable(Of Decimal)

    Private _Gk_hnnn_htsykh_snny_kngk As Nullable(Of Decimal)

    Private _Gk_kmt_mshkyk_zndk_kngk As Nullable(Of Decimal)

    ''' <summary>
    ''' A Nothing date is stored as NULL. The column uses a different concurrency rule from every
    ''' other column; see its property.
    ''' </summary>
    Private _Sishksn_date As Nullable(Of Date)

    Private _Sishksnusr_mei As String

    ''' <summary>
    ''' LINQ to SQL needs a public parameterless constructor to create instances while reading rows.
    ''' Every field starts as Nothing, so a new object must have its key set before it is inserted,
    ''' because that column is NOT NULL.
    ''' </summary>
    Public Sub New()


    End Sub

    ''' <summary>
    ''' IsPrimaryKey makes this column the identity the DataContext uses to match rows for UPDATE
    ''' and DELETE and to reuse cached objects. LINQ to SQL rejects a change to this value on an
    ''' entity it is already tracking. NChar(2) is fixed length, so the database pads a
    ''' one-character value with a space: "A" is read back as "A ", and comparisons must allow for
    ''' that.
    ''' </summary>
    <Column(Name:="kssnsh_skbt_kbn", Storage:="_Kssnsh_skbt_kbn", DbType:="NChar(2) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)> _
    Public Property Kssnsh_skbt_kbn As String
        Get
            Return Me._Kssnsh_skbt_kbn
        End Get
        Set(value As String)
            ' String.Equals is ordinal and case-sensitive. Changing "ab" to "AB" counts as a
            ' change and raises both events, and so does changing Nothing to an empty string,
            ' because the two are not equal here.
            If Not String.Equals(Me._Kssnsh_skbt_kbn, value) Then
                ' PropertyChanging must be raised before the field is overwritten. The tracker
                ' takes its copy of the original values at that moment, and raising it after the
                ' assignment would record the new value as the original.
                Me.SendPropertyChanging()
                Me._Kssnsh_skbt_kbn = value
                ' The string passed here must match the property name exactly. A misspelled name
                ' raises no error, but bindings watching this property will not refresh.
                Me.SendPropertyChanged("Kssnsh_skbt_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull is not set, so the column accepts NULL. The 40-character limit comes only from the
    ''' database type; nothing in this class checks the length before SubmitChanges sends the value.
    ''' </summary>
    <Column(Name:="jdych_shrsak_jshme1_mei", Storage:="_Jdych_shrsak_jshme1_mei", DbType:="NVarChar(40)")> _
    Public Property Jdych_shrsak_jshme1_mei As String
        Get
            Return Me._Jdych_shrsak_jshme1_mei
        End Get
        Set(value As String)
            If Not String.Equals(Me._Jdych_shrsak_jshme1_mei, value) Then
                Me.SendPropertyChanging()
                Me._Jdych_shrsak_jshme1_mei = value
                Me.SendPropertyChanged("Jdych_shrsak_jshme1_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This name column allows 21 characters, fewer than the 40 of the neighbouring name columns,
    ''' and again only the database enforces the limit.
    ''' </summary>
    <Column(Name:="jdych_chnshk_bkkn1_mei", Storage:="_Jdych_chnshk_bkkn1_mei", DbType:="NVarChar(21)")> _
    Public Property Jdych_chnshk_bkkn1_mei As String
        Get
            Return Me._Jdych_chnshk_bkkn1_mei
        End Get
        Set(value As String)
            If Not String.Equals(Me._Jdych_chnshk_bkkn1_mei, value) Then
                Me.SendPropertyChanging()
                Me._Jdych_chnshk_bkkn1_mei = value
                Me.SendPropertyChanged("Jdych_chnshk_bkkn1_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The money type keeps four decimal places, while a Decimal can hold more. Digits beyond the
    ''' fourth place, as in 1.23456, do not survive the round trip to the database.
    ''' </summary>
    <Column(Name:="jdych_knrksn1_kngk", Storage:="_Jdych_knrksn1_kngk", DbType:="Money")> _
    Public Property Jdych_knrksn1_kngk As Nullable(Of Decimal)
        Get
            Return Me._Jdych_knrksn1_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            ' Nullable equality treats two Nothing values as equal but Nothing and 0 as different,
            ' so clearing an amount to Nothing raises events. Decimal equality ignores scale, so
            ' assigning 1.00 over 1.0 raises nothing and keeps the old scale.
            If Not Me._Jdych_knrksn1_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jdych_knrksn1_kngk = value
                Me.SendPropertyChanged("Jdych_knrksn1_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The amount properties all share the setter pattern above. Each maps to its own independent
    ''' column, and no code in this class derives one amount from another.
    ''' </summary>
    <Column(Name:="jdych_chnshak1_kngk", Storage:="_Jdych_chnshak1_kngk", DbType:="Money")> _
    Public Property Jdych_chnshak1_kngk As Nullable(Of Decimal)
        Get
            Return Me._Jdych_chnshak1_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Jdych_chnshak1_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jdych_chnshak1_kngk = value
                Me.SendPropertyChanged("Jdych_chnshak1_kngk")
            End If
        End Set
    End Property

    <Column(Name:="jdych_htyokh_snny1_kngk", Storage:="_Jdych_htyokh_snny1_kngk", DbType:="Money")> _
    Public Property Jdych_htyokh_snny1_kngk As Nullable(Of Decimal)
        Get
            Return Me._Jdych_htyokh_snny1_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Jdych_htyokh_snny1_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jdych_htyokh_snny1_kngk = value
                Me.SendPropertyChanged("Jdych_htyokh_snny1_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This second numbered set repeats the column layout of the set ending in 1. The two sets are
    ''' separate columns, and nothing here keeps them consistent with each other.
    ''' </summary>
    <Column(Name:="jdych_shrsak_jshme2_mei", Storage:="_Jdych_shrsak_jshme2_mei", DbType:="NVarChar(40)")> _
    Public Property Jdych_shrsak_jshme2_mei As String
        Get
            Return Me._Jdych_shrsak_jshme2_mei
        End Get
        Set(value As String)
            ' Assigning the same text again is a no-op. It raises no events and does not mark the
            ' object as modified, so an unchanged form field produces no UPDATE.
            If Not String.Equals(Me._Jdych_shrsak_jshme2_mei, value) Then
                Me.SendPropertyChanging()
                Me._Jdych_shrsak_jshme2_mei = value
                Me.SendPropertyChanged("Jdych_shrsak_jshme2_mei")
            End If
        End Set
    End Property

    <Column(Name:="jdych_chnshk_bkkn2_mei", Storage:="_Jdych_chnshk_bkkn2_mei", DbType:="NVarChar(21)")> _
    Public Property Jdych_chnshk_bkkn2_mei As String
        Get
            Return Me._Jdych_chnshk_bkkn2_mei
        End Get
        Set(value As String)
            If Not String.Equals(Me._Jdych_chnshk_bkkn2_mei, value) Then
                Me.SendPropertyChanging()
                Me._Jdych_chnshk_bkkn2_mei = value
                Me.SendPropertyChanged("Jdych_chnshk_bkkn2_mei")
            End If
        End Set
    End Property

    <Column(Name:="jdych_knrksn2_kngk", Storage:="_Jdych_knrksn2_kngk", DbType:="Money")> _
    Public Property Jdych_knrksn2_kngk As Nullable(Of Decimal)
        Get
            Return Me._Jdych_knrksn2_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Jdych_knrksn2_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jdych_knrksn2_kngk = value
                Me.SendPropertyChanged("Jdych_knrksn2_kngk")
            End If
        End Set
    End Property

    <Column(Name:="jdych_chnshak2_kngk", Storage:="_Jdych_chnshak2_kngk", DbType:="Money")> _
    Public Property Jdych_chnshak2_kngk As Nullable(Of Decimal)
        Get
            Return Me._Jdych_chnshak2_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Jdych_chnshak2_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jdych_chnshak2_kngk = value
                Me.SendPropertyChanged("Jdych_chnshak2_kngk")
            End If
        End Set
    End Property

    <Column(Name:="jdych_htyokh_snny2_kngk", Storage:="_Jdych_htyokh_snny2_kngk", DbType:="Money")> _
    Public Property Jdych_htyokh_snny2_kngk As Nullable(Of Decimal)
        Get
            Return Me._Jdych_htyokh_snny2_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Jdych_htyokh_snny2_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jdych_htyokh_snny2_kngk = value
                Me.SendPropertyChanged("Jdych_htyokh_snny2_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This prefix group has three numbered sets, one more than the groups before and after it.
    ''' Each set is an independent nullable column.
    ''' </summary>
    <Column(Name:="krirsh_shrsak_jshme1_mei", Storage:="_Krirsh_shrsak_jshme1_mei", DbType:="NVarChar(40)")> _
    Public Property Krirsh_shrsak_jshme1_mei As String
        Get
            Return Me._Krirsh_shrsak_jshme1_mei
        End Get
        Set(value As String)
            If Not String.Equals(Me._Krirsh_shrsak_jshme1_mei, value) Then
                Me.SendPropertyChanging()
                Me._Krirsh_shrsak_jshme1_mei = value
                Me.SendPropertyChanged("Krirsh_shrsak_jshme1_mei")
            End If
        End Set
    End Property

    <Column(Name:="krirsh_kmtgnzi_krir1_kngk", Storage:="_Krirsh_kmtgnzi_krir1_kngk", DbType:="Money")> _
    Public Property Krirsh_kmtgnzi_krir1_kngk As Nullable(Of Decimal)
        Get
            Return Me._Krirsh_kmtgnzi_krir1_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            ' The comparison runs before anything else, so repeated identical assignments from a
            ' UI keep the entity unmodified in the tracker.
            If Not Me._Krirsh_kmtgnzi_krir1_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Krirsh_kmtgnzi_krir1_kngk = value
                Me.SendPropertyChanged("Krirsh_kmtgnzi_krir1_kngk")
            End If
        End Set
    End Property

    <Column(Name:="krirsh_hnn_krirsh1_kngk", Storage:="_Krirsh_hnn_krirsh1_kngk", DbType:="Money")> _
    Public Property Krirsh_hnn_krirsh1_kngk As Nullable(Of Decimal)
        Get
            Return Me._Krirsh_hnn_krirsh1_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Krirsh_hnn_krirsh1_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Krirsh_hnn_krirsh1_kngk = value
                Me.SendPropertyChanged("Krirsh_hnn_krirsh1_kngk")
            End If
        End Set
    End Property

    <Column(Name:="krirsh_htyokh_snny1_kngk", Storage:="_Krirsh_htyokh_snny1_kngk", DbType:="Money")> _
    Public Property Krirsh_htyokh_snny1_kngk As Nullable(Of Decimal)
        Get
            Return Me._Krirsh_htyokh_snny1_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Krirsh_htyokh_snny1_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Krirsh_htyokh_snny1_kngk = value
                Me.SendPropertyChanged("Krirsh_htyokh_snny1_kngk")
            End If
        End Set
    End Property

    <Column(Name:="krirsh_shrsak_jshme2_mei", Storage:="_Krirsh_shrsak_jshme2_mei", DbType:="NVarChar(40)")> _
    Public Property Krirsh_shrsak_jshme2_mei As String
        Get
            Return Me._Krirsh_shrsak_jshme2_mei
        End Get
        Set(value As String)
            If Not String.Equals(Me._Krirsh_shrsak_jshme2_mei, value) Then
                Me.SendPropertyChanging()
                Me._Krirsh_shrsak_jshme2_mei = value
                Me.SendPropertyChanged("Krirsh_shrsak_jshme2_mei")
            End If
        End Set
    End Property

    <Column(Name:="krirsh_kmtgnzi_krir2_kngk", Storage:="_Krirsh_kmtgnzi_krir2_kngk", DbType:="Money")> _
    Public Property Krirsh_kmtgnzi_krir2_kngk As Nullable(Of Decimal)
        Get
            Return Me._Krirsh_kmtgnzi_krir2_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Krirsh_kmtgnzi_krir2_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Krirsh_kmtgnzi_krir2_kngk = value
                Me.SendPropertyChanged("Krirsh_kmtgnzi_krir2_kngk")
            End If
        End Set
    End Property

    <Column(Name:="krirsh_hnn_krirsh2_kngk", Storage:="_Krirsh_hnn_krirsh2_kngk", DbType:="Money")> _
    Public Property Krirsh_hnn_krirsh2_kngk As Nullable(Of Decimal)
        Get
            Return Me._Krirsh_hnn_krirsh2_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Krirsh_hnn_krirsh2_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Krirsh_hnn_krirsh2_kngk = value
                Me.SendPropertyChanged("Krirsh_hnn_krirsh2_kngk")
            End If
        End Set
    End Property

    <Column(Name:="krirsh_htyokh_snny2_kngk", Storage:="_Krirsh_htyokh_snny2_kngk", DbType:="Money")> _
    Public Property Krirsh_htyokh_snny2_kngk As Nullable(Of Decimal)
        Get
            Return Me._Krirsh_htyokh_snny2_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Krirsh_htyokh_snny2_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Krirsh_htyokh_snny2_kngk = value
                Me.SendPropertyChanged("Krirsh_htyokh_snny2_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The third name column in this group follows the same 40-character, NULL-allowed rules as the
    ''' first two.
    ''' </summary>
    <Column(Name:="krirsh_shrsak_jshme3_mei", Storage:="_Krirsh_shrsak_jshme3_mei", DbType:="NVarChar(40)")> _
    Public Property Krirsh_shrsak_jshme3_mei As String
        Get
            Return Me._Krirsh_shrsak_jshme3_mei
        End Get
        Set(value As String)
            If Not String.Equals(Me._Krirsh_shrsak_jshme3_mei, value) Then
                Me.SendPropertyChanging()
                Me._Krirsh_shrsak_jshme3_mei = value
                Me.SendPropertyChanged("Krirsh_shrsak_jshme3_mei")
            End If
        End Set
    End Property

    <Column(Name:="krirsh_kmtgnzi_krir3_kngk", Storage:="_Krirsh_kmtgnzi_krir3_kngk", DbType:="Money")> _
    Public Property Krirsh_kmtgnzi_krir3_kngk As Nullable(Of Decimal)
        Get
            Return Me._Krirsh_kmtgnzi_krir3_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Krirsh_kmtgnzi_krir3_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Krirsh_kmtgnzi_krir3_kngk = value
                Me.SendPropertyChanged("Krirsh_kmtgnzi_krir3_kngk")
            End If
        End Set
    End Property

    <Column(Name:="krirsh_hnn_krirsh3_kngk", Storage:="_Krirsh_hnn_krirsh3_kngk", DbType:="Money")> _
    Public Property Krirsh_hnn_krirsh3_kngk As Nullable(Of Decimal)
        Get
            Return Me._Krirsh_hnn_krirsh3_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Krirsh_hnn_krirsh3_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Krirsh_hnn_krirsh3_kngk = value
                Me.SendPropertyChanged("Krirsh_hnn_krirsh3_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column name, the Storage field and the property name all read snn3 rather than the snny
    ''' spelling of the sibling columns. Name and Storage must match the real column and field
    ''' exactly, so aligning the spelling with the siblings would break the mapping.
    ''' </summary>
    <Column(Name:="krirsh_htyokh_snn3_kngk", Storage:="_Krirsh_htyokh_snn3_kngk", DbType:="Money")> _
    Public Property Krirsh_htyokh_snn3_kngk As Nullable(Of Decimal)
        Get
            Return Me._Krirsh_htyokh_snn3_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Krirsh_htyokh_snn3_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Krirsh_htyokh_snn3_kngk = value
                Me.SendPropertyChanged("Krirsh_htyokh_snn3_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This group has two numbered sets, each made of one name column followed by three amount
    ''' columns.
    ''' </summary>
    <Column(Name:="hsrk_shrsak_jshme1_mei", Storage:="_Hsrk_shrsak_jshme1_mei", DbType:="NVarChar(40)")> _
    Public Property Hsrk_shrsak_jshme1_mei As String
        Get
            Return Me._Hsrk_shrsak_jshme1_mei
        End Get
        Set(value As String)
            If Not String.Equals(Me._Hsrk_shrsak_jshme1_mei, value) Then
                Me.SendPropertyChanging()
                Me._Hsrk_shrsak_jshme1_mei = value
                Me.SendPropertyChanged("Hsrk_shrsak_jshme1_mei")
            End If
        End Set
    End Property

    <Column(Name:="hsrk_hnn_hs1_kngk", Storage:="_Hsrk_hnn_hs1_kngk", DbType:="Money")> _
    Public Property Hsrk_hnn_hs1_kngk As Nullable(Of Decimal)
        Get
            Return Me._Hsrk_hnn_hs1_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Hsrk_hnn_hs1_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Hsrk_hnn_hs1_kngk = value
                Me.SendPropertyChanged("Hsrk_hnn_hs1_kngk")
            End If
        End Set
    End Property

    <Column(Name:="hsrk_htyokh_snny1_kngk", Storage:="_Hsrk_htyokh_snny1_kngk", DbType:="Money")> _
    Public Property Hsrk_htyokh_snny1_kngk As Nullable(Of Decimal)
        Get
            Return Me._Hsrk_htyokh_snny1_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Hsrk_htyokh_snny1_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Hsrk_htyokh_snny1_kngk = value
                Me.SendPropertyChanged("Hsrk_htyokh_snny1_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like every amount here, this value is stored as given. The class computes no totals or
    ''' differences between the amounts of a set.
    ''' </summary>
    <Column(Name:="hsrk_gnsnchsh1_kngk", Storage:="_Hsrk_gnsnchsh1_kngk", DbType:="Money")> _
    Public Property Hsrk_gnsnchsh1_kngk As Nullable(Of Decimal)
        Get
            Return Me._Hsrk_gnsnchsh1_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Hsrk_gnsnchsh1_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Hsrk_gnsnchsh1_kngk = value
                Me.SendPropertyChanged("Hsrk_gnsnchsh1_kngk")
            End If
        End Set
    End Property

    <Column(Name:="hsrk_shrsak_jshme2_mei", Storage:="_Hsrk_shrsak_jshme2_mei", DbType:="NVarChar(40)")> _
    Public Property Hsrk_shrsak_jshme2_mei As String
        Get
            Return Me._Hsrk_shrsak_jshme2_mei
        End Get
        Set(value As String)
            If Not String.Equals(Me._Hsrk_shrsak_jshme2_mei, value) Then
                Me.SendPropertyChanging()
                Me._Hsrk_shrsak_jshme2_mei = value
                Me.SendPropertyChanged("Hsrk_shrsak_jshme2_mei")
            End If
        End Set
    End Property

    <Column(Name:="hsrk_hnn_hs2_kngk", Storage:="_Hsrk_hnn_hs2_kngk", DbType:="Money")> _
    Public Property Hsrk_hnn_hs2_kngk As Nullable(Of Decimal)
        Get
            Return Me._Hsrk_hnn_hs2_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Hsrk_hnn_hs2_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Hsrk_hnn_hs2_kngk = value
                Me.SendPropertyChanged("Hsrk_hnn_hs2_kngk")
            End If
        End Set
    End Property

    <Column(Name:="hsrk_htyokh_snny2_kngk", Storage:="_Hsrk_htyokh_snny2_kngk", DbType:="Money")> _
    Public Property Hsrk_htyokh_snny2_kngk As Nullable(Of Decimal)
        Get
            Return Me._Hsrk_htyokh_snny2_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Hsrk_htyokh_snny2_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Hsrk_htyokh_snny2_kngk = value
                Me.SendPropertyChanged("Hsrk_htyokh_snny2_kngk")
            End If
        End Set
    End Property

    <Column(Name:="hsrk_gnsnchsh2_kngk", Storage:="_Hsrk_gnsnchsh2_kngk", DbType:="Money")> _
    Public Property Hsrk_gnsnchsh2_kngk As Nullable(Of Decimal)
        Get
            Return Me._Hsrk_gnsnchsh2_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Hsrk_gnsnchsh2_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Hsrk_gnsnchsh2_kngk = value
                Me.SendPropertyChanged("Hsrk_gnsnchsh2_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The VB conversion to Byte fails with an OverflowException for a value such as 256 before the
    ''' setter runs. Only 0 to 255 or Nothing can ever reach this field.
    ''' </summary>
    <Column(Name:="jdych_knrksn1_kbn", Storage:="_Jdych_knrksn1_kbn", DbType:="TinyInt")> _
    Public Property Jdych_knrksn1_kbn As Nullable(Of Byte)
        Get
            Return Me._Jdych_knrksn1_kbn
        End Get
        Set(value As Nullable(Of Byte))
            If Not Me._Jdych_knrksn1_kbn.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jdych_knrksn1_kbn = value
                Me.SendPropertyChanged("Jdych_knrksn1_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable(Of Byte).Equals follows the same rules as the decimal case: Nothing equals Nothing,
    ''' but Nothing and 0 differ.
    ''' </summary>
    <Column(Name:="jdych_knrksn2_kbn", Storage:="_Jdych_knrksn2_kbn", DbType:="TinyInt")> _
    Public Property Jdych_knrksn2_kbn As Nullable(Of Byte)
        Get
            Return Me._Jdych_knrksn2_kbn
        End Get
        Set(value As Nullable(Of Byte))
            If Not Me._Jdych_knrksn2_kbn.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Jdych_knrksn2_kbn = value
                Me.SendPropertyChanged("Jdych_knrksn2_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' These five amounts are plain stored columns. Nothing in this class totals them from the
    ''' numbered sets above, so any relationship between them is kept only by the code that writes
    ''' them.
    ''' </summary>
    <Column(Name:="gk_hnnbn_fts_shkyk_kngk", Storage:="_Gk_hnnbn_fts_shkyk_kngk", DbType:="Money")> _
    Public Property Gk_hnnbn_fts_shkyk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Gk_hnnbn_fts_shkyk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Gk_hnnbn_fts_shkyk_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Gk_hnnbn_fts_shkyk_kngk = value
                Me.SendPropertyChanged("Gk_hnnbn_fts_shkyk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="gk_wrmsh_tkbt_shkyk_kngk", Storage:="_Gk_wrmsh_tkbt_shkyk_kngk", DbType:="Money")> _
    Public Property Gk_wrmsh_tkbt_shkyk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Gk_wrmsh_tkbt_shkyk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Gk_wrmsh_tkbt_shkyk_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Gk_wrmsh_tkbt_shkyk_kngk = value
                Me.SendPropertyChanged("Gk_wrmsh_tkbt_shkyk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' As with every mapped column, assigning a value here only marks it as modified. Nothing is
    ''' written until SubmitChanges runs on the DataContext that tracks this object.
    ''' </summary>
    <Column(Name:="gk_hnnbn_shkyk_gk_kngk", Storage:="_Gk_hnnbn_shkyk_gk_kngk", DbType:="Money")> _
    Public Property Gk_hnnbn_shkyk_gk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Gk_hnnbn_shkyk_gk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Gk_hnnbn_shkyk_gk_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Gk_hnnbn_shkyk_gk_kngk = value
                Me.SendPropertyChanged("Gk_hnnbn_shkyk_gk_kngk")
            End If
        End Set
    End Property

    <Column(Name:="gk_hnnn_htsykh_snny_kngk", Storage:="_Gk_hnnn_htsykh_snny_kngk", DbType:="Money")> _
    Public Property Gk_hnnn_htsykh_snny_kngk As Nullable(Of Decimal)
        Get
            Return Me._Gk_hnnn_htsykh_snny_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Gk_hnnn_htsykh_snny_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Gk_hnnn_htsykh_snny_kngk = value
                Me.SendPropertyChanged("Gk_hnnn_htsykh_snny_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' When this property is left unassigned on a new object, it is inserted as NULL, because no
    ''' default is applied in this class.
    ''' </summary>
    <Column(Name:="gk_kmt_mshkyk_zndk_kngk", Storage:="_Gk_kmt_mshkyk_zndk_kngk", DbType:="Money")> _
    Public Property Gk_kmt_mshkyk_zndk_kngk As Nullable(Of Decimal)
        Get
            Return Me._Gk_kmt_mshkyk_zndk_kngk
        End Get
        Set(value As Nullable(Of Decimal))
            If Not Me._Gk_kmt_mshkyk_zndk_kngk.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Gk_kmt_mshkyk_zndk_kngk = value
                Me.SendPropertyChanged("Gk_kmt_mshkyk_zndk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the WHERE clause LINQ to SQL builds for
    ''' optimistic concurrency, while the other columns keep the default check. If another user
    ''' changed only this column after the row was read, an UPDATE from this object still succeeds
    ''' and overwrites it instead of raising a ChangeConflictException.
    ''' </summary>
    <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:= UpdateCheck.Never)> _
    Public Property Sishksn_date As Nullable(Of Date)
        Get
            Return Me._Sishksn_date
        End Get
        Set(value As Nullable(Of Date))
            ' Date equality compares ticks, so values that differ only in milliseconds are treated
            ' as a change. The DateTime column may still round such values when they are stored.
            If Not Me._Sishksn_date.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike the date column above it, this column keeps the default update check. A concurrent
    ''' change to it makes SubmitChanges report a conflict.
    ''' </summary>
    <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")> _
    Public Property Sishksnusr_mei As String
        Get
            Return Me._Sishksnusr_mei
        End Get
        Set(value As String)
            If Not String.Equals(Me._Sishksnusr_mei, value) Then
                Me.SendPropertyChanging()
                Me._Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A DataContext subscribes to this event when it begins tracking the object. Each setter
    ''' raises it before storing a new value.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Listeners get the specific property name through this event after the new value is stored,
    ''' so handlers can read the updated value.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' RaiseEvent does nothing when no handler is attached, so a detached object can be edited
    ''' freely. Overridable lets a derived class add work around the notification, but an override
    ''' that skips RaiseEvent stops change tracking for every property.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    ''' <summary>
    ''' A new argument object is created for each call because the property name differs. An empty
    ''' or wrong name here would make bindings refresh the wrong property or none at all.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
