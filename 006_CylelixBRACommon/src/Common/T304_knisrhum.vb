' Maps one row of a database table to an object for LINQ to SQL, with one property per column and
' a composite key of Kaik_nen_date and Jgynusi_mei. Every setter follows the same sequence. It
' compares the incoming value with the stored field, and only when they differ does it raise
' PropertyChanging, assign the field, then raise PropertyChanged with the property's name. That
' pair of notifications lets a DataContext or a bound UI track edits. When rows are loaded, the
' Storage settings let LINQ to SQL fill the private fields directly, so setters and their events
' are bypassed during materialization.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
''' <summary>
''' With no Name given, LINQ to SQL takes the table name from the class name, so renaming the class
''' changes which table is queried unless a Name is added.
''' </summary>
<Table()> _
Public Class T304_knisrhum
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' A single shared instance with an empty property name is reused for every PropertyChanging
    ''' notification, so nothing is allocated per change. Handlers cannot tell from these arguments
    ''' which property is about to change, only that this object is.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Backs the first key column; as a non-nullable Integer it reads 0 on a new object, and that
    ''' default cannot be told apart from an assigned 0.
    ''' </summary>
    Private _Kaik_nen_date As Integer

    ''' <summary>
    ''' Second key column; it holds Nothing on a new object even though its mapping declares NOT
    ''' NULL and CanBeNull False.
    ''' </summary>
    Private _Jgynusi_mei As String

    ''' <summary>
    ''' The nullable Integer fields can hold no value at all, which maps to a database NULL; an
    ''' empty value here is distinct from 0.
    ''' </summary>
    Private _Kzkkn_str_date As System.Nullable(Of Integer)

    Private _Kzkkn_end_date As System.Nullable(Of Integer)

    ''' <summary>
    ''' Money amounts are held as Nullable(Of Decimal), so an unset amount is Nothing rather than
    ''' zero, and arithmetic over several of these has to handle the empty case.
    ''' </summary>
    Private _Kjkkn_kzurag_kngk As System.Nullable(Of Decimal)

    Private _Znnen_kzurag_kngk As System.Nullable(Of Decimal)

    Private _Chkn_nfz_kngk As System.Nullable(Of Decimal)

    Private _Chkn_nfjotwr_kngk As System.Nullable(Of Decimal)

    Private _Shnse_date As System.Nullable(Of Integer)

    Private _Zmshcho_mei As String

    Private _Nozch_mei As String

    Private _Nozch_tel_no As String

    Private _Meish_kana As String

    Private _Meish_mei As String

    Private _Shme_kana As String

    Private _Shme_mei As String

    Private _Kri_tnto_mei As String

    Private _Knyu_kkn_mei As String

    ''' <summary>
    ''' TinyInt columns map to Byte, so only 0 through 255 fit; a wider number has to be converted
    ''' by the caller, and an out-of-range conversion fails before it reaches this setter.
    ''' </summary>
    Private _Knyu_kkn_kbn As System.Nullable(Of Byte)

    Private _Knyu_kkn_stn_mei As String

    Private _Knyu_kkn_hstn_kbn As System.Nullable(Of Byte)

    Private _Knyu_kkn_ykn_mei As String

    Private _Knyu_kkn_koza_no As String

    Private _Knyu_kkn_ybnkyk_mei As String

    Private _Knyu_kkn_ychkn_no As String

    ''' <summary>
    ''' Tri-state: True, False or Nothing, matching a nullable Bit column.
    ''' </summary>
    Private _Knyu_kkn_kuknuktr_kuzturk_ryu_flg As System.Nullable(Of Boolean)

    ''' <summary>
    ''' The only DateTime column; its mapping at the Sishksn_date property excludes it from
    ''' concurrency checks.
    ''' </summary>
    Private _Sishksn_date As System.Nullable(Of Date)

    Private _Sishksnusr_mei As String

    ''' <summary>
    ''' Leaves every field at its default: Integer 0, strings Nothing and each Nullable without a
    ''' value. LINQ to SQL relies on a public parameterless constructor like this one to create
    ''' objects for query results.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Marked as a primary key together with Jgynusi_mei, so the two values form the row's
    ''' identity. LINQ to SQL uses the pair to match tracked objects to rows and to locate the row
    ''' for updates and deletes.
    ''' </summary>
    <Column(Name:="kaik_nen_date", Storage:="_Kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property Kaik_nen_date() As Integer
        Get
            Return Me._Kaik_nen_date
        End Get
        Set(ByVal value As Integer)
            ' Only a real change raises notifications. Setting 5 when the field already holds 5
            ' does nothing, while going from 5 to 6 raises PropertyChanging, stores 6, then raises
            ' PropertyChanged.
            If ((Me._Kaik_nen_date = value) _
                        = False) Then
                ' Changing is raised before the assignment so a listener such as a change tracker
                ' still sees the old value at that moment; raising it afterwards would hand that
                ' listener the new value instead.
                Me.SendPropertyChanging
                Me._Kaik_nen_date = value
                Me.SendPropertyChanged("Kaik_nen_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull False records in the mapping that this key column does not accept null, although
    ''' the setter itself still accepts Nothing.
    ''' </summary>
    <Column(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property Jgynusi_mei() As String
        Get
            Return Me._Jgynusi_mei
        End Get
        Set(ByVal value As String)
            ' String.Equals on two strings compares ordinally and case-sensitively, and treats
            ' Nothing as equal only to Nothing. So "abc" to "ABC", or Nothing to an empty string,
            ' both count as changes and raise both events.
            If (String.Equals(Me._Jgynusi_mei, value) = False) Then
                Me.SendPropertyChanging
                Me._Jgynusi_mei = value
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property

    <Column(Name:="kzkkn_str_date", Storage:="_Kzkkn_str_date", DbType:="Int")> _
    Public Property Kzkkn_str_date() As System.Nullable(Of Integer)
        Get
            Return Me._Kzkkn_str_date
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals counts two empty values as equal and an empty value as unequal to
            ' any number. Nothing to Nothing raises nothing, Nothing to 20 raises both events, and
            ' 20 to Nothing does the same.
            If (Me._Kzkkn_str_date.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Kzkkn_str_date = value
                Me.SendPropertyChanged("Kzkkn_str_date")
            End If
        End Set
    End Property

    <Column(Name:="kzkkn_end_date", Storage:="_Kzkkn_end_date", DbType:="Int")> _
    Public Property Kzkkn_end_date() As System.Nullable(Of Integer)
        Get
            Return Me._Kzkkn_end_date
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Kzkkn_end_date.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Kzkkn_end_date = value
                Me.SendPropertyChanged("Kzkkn_end_date")
            End If
        End Set
    End Property

    <Column(Name:="kjkkn_kzurag_kngk", Storage:="_Kjkkn_kzurag_kngk", DbType:="Money")> _
    Public Property Kjkkn_kzurag_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kjkkn_kzurag_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kjkkn_kzurag_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Kjkkn_kzurag_kngk = value
                Me.SendPropertyChanged("Kjkkn_kzurag_kngk")
            End If
        End Set
    End Property

    <Column(Name:="znnen_kzurag_kngk", Storage:="_Znnen_kzurag_kngk", DbType:="Money")> _
    Public Property Znnen_kzurag_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Znnen_kzurag_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Znnen_kzurag_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Znnen_kzurag_kngk = value
                Me.SendPropertyChanged("Znnen_kzurag_kngk")
            End If
        End Set
    End Property

    <Column(Name:="chkn_nfz_kngk", Storage:="_Chkn_nfz_kngk", DbType:="Money")> _
    Public Property Chkn_nfz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chkn_nfz_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Chkn_nfz_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Chkn_nfz_kngk = value
                Me.SendPropertyChanged("Chkn_nfz_kngk")
            End If
        End Set
    End Property

    <Column(Name:="chkn_nfjotwr_kngk", Storage:="_Chkn_nfjotwr_kngk", DbType:="Money")> _
    Public Property Chkn_nfjotwr_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chkn_nfjotwr_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Chkn_nfjotwr_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Chkn_nfjotwr_kngk = value
                Me.SendPropertyChanged("Chkn_nfjotwr_kngk")
            End If
        End Set
    End Property

    <Column(Name:="shnse_date", Storage:="_Shnse_date", DbType:="Int")> _
    Public Property Shnse_date() As System.Nullable(Of Integer)
        Get
            Return Me._Shnse_date
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Shnse_date.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Shnse_date = value
                Me.SendPropertyChanged("Shnse_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The NVarChar length in each mapping, here 6 characters, is not checked by the setter; a
    ''' longer string is accepted in memory, and any rejection can only come from the database side.
    ''' </summary>
    <Column(Name:="zmshcho_mei", Storage:="_Zmshcho_mei", DbType:="NVarChar(6)")> _
    Public Property Zmshcho_mei() As String
        Get
            Return Me._Zmshcho_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Zmshcho_mei, value) = False) Then
                Me.SendPropertyChanging
                Me._Zmshcho_mei = value
                Me.SendPropertyChanged("Zmshcho_mei")
            End If
        End Set
    End Property

    <Column(Name:="nozch_mei", Storage:="_Nozch_mei", DbType:="NVarChar(30)")> _
    Public Property Nozch_mei() As String
        Get
            Return Me._Nozch_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Nozch_mei, value) = False) Then
                Me.SendPropertyChanging
                Me._Nozch_mei = value
                Me.SendPropertyChanged("Nozch_mei")
            End If
        End Set
    End Property

    <Column(Name:="nozch_tel_no", Storage:="_Nozch_tel_no", DbType:="NVarChar(16)")> _
    Public Property Nozch_tel_no() As String
        Get
            Return Me._Nozch_tel_no
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Nozch_tel_no, value) = False) Then
                Me.SendPropertyChanging
                Me._Nozch_tel_no = value
                Me.SendPropertyChanged("Nozch_tel_no")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Kana and plain name columns come in pairs with different lengths, 120 against 60 here and 24
    ''' against 12 for Shme. Each column of a pair is set independently, and nothing in this class
    ''' keeps the two in step.
    ''' </summary>
    <Column(Name:="meish_kana", Storage:="_Meish_kana", DbType:="NVarChar(120)")> _
    Public Property Meish_kana() As String
        Get
            Return Me._Meish_kana
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Meish_kana, value) = False) Then
                Me.SendPropertyChanging
                Me._Meish_kana = value
                Me.SendPropertyChanged("Meish_kana")
            End If
        End Set
    End Property

    <Column(Name:="meish_mei", Storage:="_Meish_mei", DbType:="NVarChar(60)")> _
    Public Property Meish_mei() As String
        Get
            Return Me._Meish_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Meish_mei, value) = False) Then
                Me.SendPropertyChanging
                Me._Meish_mei = value
                Me.SendPropertyChanged("Meish_mei")
            End If
        End Set
    End Property

    <Column(Name:="shme_kana", Storage:="_Shme_kana", DbType:="NVarChar(24)")> _
    Public Property Shme_kana() As String
        Get
            Return Me._Shme_kana
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Shme_kana, value) = False) Then
                Me.SendPropertyChanging
                Me._Shme_kana = value
                Me.SendPropertyChanged("Shme_kana")
            End If
        End Set
    End Property

    <Column(Name:="shme_mei", Storage:="_Shme_mei", DbType:="NVarChar(12)")> _
    Public Property Shme_mei() As String
        Get
            Return Me._Shme_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Shme_mei, value) = False) Then
                Me.SendPropertyChanging
                Me._Shme_mei = value
                Me.SendPropertyChanged("Shme_mei")
            End If
        End Set
    End Property

    <Column(Name:="kri_tnto_mei", Storage:="_Kri_tnto_mei", DbType:="NVarChar(12)")> _
    Public Property Kri_tnto_mei() As String
        Get
            Return Me._Kri_tnto_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Kri_tnto_mei, value) = False) Then
                Me.SendPropertyChanging
                Me._Kri_tnto_mei = value
                Me.SendPropertyChanged("Kri_tnto_mei")
            End If
        End Set
    End Property

    <Column(Name:="knyu_kkn_mei", Storage:="_Knyu_kkn_mei", DbType:="NVarChar(10)")> _
    Public Property Knyu_kkn_mei() As String
        Get
            Return Me._Knyu_kkn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Knyu_kkn_mei, value) = False) Then
                Me.SendPropertyChanging
                Me._Knyu_kkn_mei = value
                Me.SendPropertyChanged("Knyu_kkn_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable(Of Byte) equality works like the other nullable setters, so clearing the value to
    ''' Nothing counts as a change even when the old value was 0.
    ''' </summary>
    <Column(Name:="knyu_kkn_kbn", Storage:="_Knyu_kkn_kbn", DbType:="TinyInt")> _
    Public Property Knyu_kkn_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Knyu_kkn_kbn
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._Knyu_kkn_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Knyu_kkn_kbn = value
                Me.SendPropertyChanged("Knyu_kkn_kbn")
            End If
        End Set
    End Property

    <Column(Name:="knyu_kkn_stn_mei", Storage:="_Knyu_kkn_stn_mei", DbType:="NVarChar(10)")> _
    Public Property Knyu_kkn_stn_mei() As String
        Get
            Return Me._Knyu_kkn_stn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Knyu_kkn_stn_mei, value) = False) Then
                Me.SendPropertyChanging
                Me._Knyu_kkn_stn_mei = value
                Me.SendPropertyChanged("Knyu_kkn_stn_mei")
            End If
        End Set
    End Property

    <Column(Name:="knyu_kkn_hstn_kbn", Storage:="_Knyu_kkn_hstn_kbn", DbType:="TinyInt")> _
    Public Property Knyu_kkn_hstn_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Knyu_kkn_hstn_kbn
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._Knyu_kkn_hstn_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Knyu_kkn_hstn_kbn = value
                Me.SendPropertyChanged("Knyu_kkn_hstn_kbn")
            End If
        End Set
    End Property

    <Column(Name:="knyu_kkn_ykn_mei", Storage:="_Knyu_kkn_ykn_mei", DbType:="NVarChar(4)")> _
    Public Property Knyu_kkn_ykn_mei() As String
        Get
            Return Me._Knyu_kkn_ykn_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Knyu_kkn_ykn_mei, value) = False) Then
                Me.SendPropertyChanging
                Me._Knyu_kkn_ykn_mei = value
                Me.SendPropertyChanged("Knyu_kkn_ykn_mei")
            End If
        End Set
    End Property

    <Column(Name:="knyu_kkn_koza_no", Storage:="_Knyu_kkn_koza_no", DbType:="NVarChar(20)")> _
    Public Property Knyu_kkn_koza_no() As String
        Get
            Return Me._Knyu_kkn_koza_no
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Knyu_kkn_koza_no, value) = False) Then
                Me.SendPropertyChanging
                Me._Knyu_kkn_koza_no = value
                Me.SendPropertyChanged("Knyu_kkn_koza_no")
            End If
        End Set
    End Property

    <Column(Name:="knyu_kkn_ybnkyk_mei", Storage:="_Knyu_kkn_ybnkyk_mei", DbType:="NVarChar(8)")> _
    Public Property Knyu_kkn_ybnkyk_mei() As String
        Get
            Return Me._Knyu_kkn_ybnkyk_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Knyu_kkn_ybnkyk_mei, value) = False) Then
                Me.SendPropertyChanging
                Me._Knyu_kkn_ybnkyk_mei = value
                Me.SendPropertyChanged("Knyu_kkn_ybnkyk_mei")
            End If
        End Set
    End Property

    <Column(Name:="knyu_kkn_ychkn_no", Storage:="_Knyu_kkn_ychkn_no", DbType:="NVarChar(20)")> _
    Public Property Knyu_kkn_ychkn_no() As String
        Get
            Return Me._Knyu_kkn_ychkn_no
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Knyu_kkn_ychkn_no, value) = False) Then
                Me.SendPropertyChanging
                Me._Knyu_kkn_ychkn_no = value
                Me.SendPropertyChanged("Knyu_kkn_ychkn_no")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A Nullable Boolean gives three states; setting False over Nothing is a change and raises
    ''' both events, because an empty Nullable never equals False.
    ''' </summary>
    <Column(Name:="knyu_kkn_kuknuktr_kuzturk_ryu_flg", Storage:="_Knyu_kkn_kuknuktr_kuzturk_ryu_flg", DbType:="Bit")> _
    Public Property Knyu_kkn_kuknuktr_kuzturk_ryu_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Knyu_kkn_kuknuktr_kuzturk_ryu_flg
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._Knyu_kkn_kuknuktr_kuzturk_ryu_flg.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Knyu_kkn_kuknuktr_kuzturk_ryu_flg = value
                Me.SendPropertyChanged("Knyu_kkn_kuknuktr_kuzturk_ryu_flg")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of LINQ to SQL's optimistic concurrency comparison.
    ''' An update therefore does not conflict merely because this value changed in the database
    ''' since the row was read, while the other columns use the default check.
    ''' </summary>
    <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property Sishksn_date() As System.Nullable(Of Date)
        Get
            Return Me._Sishksn_date
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._Sishksn_date.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like every other column, this one notifies listeners only through its setter, so code that
    ''' writes _Sishksnusr_mei directly skips change tracking.
    ''' </summary>
    <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")> _
    Public Property Sishksnusr_mei() As String
        Get
            Return Me._Sishksnusr_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Sishksnusr_mei, value) = False) Then
                Me.SendPropertyChanging
                Me._Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised through SendPropertyChanging with the shared empty-name arguments, just before a
    ''' field changes.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised through SendPropertyChanged after a field changes, carrying the property name string
    ''' that each setter passes in literally.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable, so a derived class can add work before each change; an override that does not
    ''' call this base method stops the event from being raised.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging() 
        ' PropertyChangingEvent is the delegate field Visual Basic generates for the event. It is
        ' Nothing when no handler is attached, and then nothing is raised.
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Called only after the field is assigned, so handlers that read the property get the new
    ''' value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String]) 
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            ' Unlike the changing notification, a fresh PropertyChangedEventArgs is created on
            ' each call so the property name can travel with it.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class
End Namespace
