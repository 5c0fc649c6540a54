' Maps one row of a database table onto an object for LINQ to SQL. The row is keyed by the pair
' Kaik_nen_date and Jgynusi_mei and holds strings, nullable integers, many nullable decimal
' amounts and a nullable date. Each public property reads and writes a private storage field, and
' its setter acts only when the value really differs. It then calls a Changing hook, raises
' PropertyChanging, stores the value, raises PropertyChanged and calls a Changed hook, in that
' order. The two events let a tracking DataContext notice edits before they happen and let bound
' views refresh after. The constructor runs OnCreated, and the other empty partial methods are
' hooks for loading, validation and per-property changes.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common

<Table()>
 Partial Public Class T303_knifhy5
Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared PropertyChangingEventArgs with an empty property name serves every setter of
    ''' every instance, so raising PropertyChanging allocates nothing. As a result, listeners learn
    ''' that the object is about to change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Plain Integer, so it starts at 0 and cannot hold a database NULL, matching the NOT NULL
    ''' column. Because the Column attribute names it as Storage, LINQ to SQL fills it directly when
    ''' loading a row, without running the setter, hooks or events.
    ''' </summary>
    Private _Kaik_nen_date As Integer
    
    ''' <summary>
    ''' Starts as Nothing in a new object even though its column is NOT NULL, so an object inserted
    ''' without setting it hands a NULL to that column.
    ''' </summary>
    Private _Jgynusi_mei As String
    
    ''' <summary>
    ''' A NULL in the nullable Int column comes back as a Nullable with HasValue False, and reading
    ''' .Value on it without checking throws InvalidOperationException. The same holds for the end
    ''' value below.
    ''' </summary>
    Private _Kzkkn_str_date As System.Nullable(Of Integer)
    
    Private _Kzkkn_end_date As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Nullable string for a column of at most 12 characters; the length is not checked here.
    ''' </summary>
    Private _Mesh_mei As String
    
    ''' <summary>
    ''' From here through _Fhy5_30r_kngk every field is Nullable(Of Decimal) and starts with no
    ''' value. All map to Money columns except the five _uragwr_su fields, which map to
    ''' Decimal(4,1).
    ''' </summary>
    Private _Fhy5_1r_kngk As System.Nullable(Of Decimal)
    
    Private _Fhy5_2r_kngk As System.Nullable(Of Decimal)
    
    Private _Fhy5_3r_kngk As System.Nullable(Of Decimal)
    
    Private _Fhy5_4r_kngk As System.Nullable(Of Decimal)
    
    Private _Fhy5_5r_kngk As System.Nullable(Of Decimal)
    
    Private _Fhy5_6r_kngk As System.Nullable(Of Decimal)
    
    Private _Fhy5_12r_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' For 7r through 11r the fields come in trios: a kzurag Money amount, a uragwr Decimal(4,1)
    ''' figure, and a shohz Money amount numbered six higher (7r sits with 13r, 8r with 14r, up to
    ''' 11r with 17r).
    ''' </summary>
    Private _Fhy5_7r_kzurag_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Unlike its neighbours, this maps to Decimal(4,1), so the database keeps at most three digits
    ''' before the point and one after it.
    ''' </summary>
    Private _Fhy5_7r_uragwr_su As System.Nullable(Of Decimal)
    
    Private _Fhy5_13r_shohz_kngk As System.Nullable(Of Decimal)
    
    Private _Fhy5_8r_kzurag_kngk As System.Nullable(Of Decimal)
    
    Private _Fhy5_8r_uragwr_su As System.Nullable(Of Decimal)
    
    Private _Fhy5_14r_shohz_kngk As System.Nullable(Of Decimal)
    
    Private _Fhy5_9r_kzurag_kngk As System.Nullable(Of Decimal)
    
    Private _Fhy5_9r_uragwr_su As System.Nullable(Of Decimal)
    
    Private _Fhy5_15r_shohz_kngk As System.Nullable(Of Decimal)
    
    Private _Fhy5_10r_kzurag_kngk As System.Nullable(Of Decimal)
    
    Private _Fhy5_10r_uragwr_su As System.Nullable(Of Decimal)
    
    Private _Fhy5_16r_shohz_kngk As System.Nullable(Of Decimal)
    
    Private _Fhy5_11r_kzurag_kngk As System.Nullable(Of Decimal)
    
    Private _Fhy5_11r_uragwr_su As System.Nullable(Of Decimal)
    
    Private _Fhy5_17r_shohz_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' The thirteen fields 18r to 30r are standalone Money amounts with no partner fields.
    ''' </summary>
    Private _Fhy5_18r_kngk As System.Nullable(Of Decimal)
    
    Private _Fhy5_19r_kngk As System.Nullable(Of Decimal)
    
    Private _Fhy5_20r_kngk As System.Nullable(Of Decimal)
    
    Private _Fhy5_21r_kngk As System.Nullable(Of Decimal)
    
    Private _Fhy5_22r_kngk As System.Nullable(Of Decimal)
    
    Private _Fhy5_23r_kngk As System.Nullable(Of Decimal)
    
    Private _Fhy5_24r_kngk As System.Nullable(Of Decimal)
    
    Private _Fhy5_25r_kngk As System.Nullable(Of Decimal)
    
    Private _Fhy5_26r_kngk As System.Nullable(Of Decimal)
    
    Private _Fhy5_27r_kngk As System.Nullable(Of Decimal)
    
    Private _Fhy5_28r_kngk As System.Nullable(Of Decimal)
    
    Private _Fhy5_29r_kngk As System.Nullable(Of Decimal)
    
    Private _Fhy5_30r_kngk As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Nullable date whose column is left out of update conflict checks; see the attribute on its
    ''' property.
    ''' </summary>
    Private _Sishksn_date As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Nullable string for a column of at most 40 characters.
    ''' </summary>
    Private _Sishksnusr_mei As String
    
    #Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(action As System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
    Partial Private Sub OnKaik_nen_dateChanging(value As Integer)
    End Sub
    Partial Private Sub OnKaik_nen_dateChanged()
    End Sub
    Partial Private Sub OnJgynusi_meiChanging(value As String)
    End Sub
    Partial Private Sub OnJgynusi_meiChanged()
    End Sub
    Partial Private Sub OnKzkkn_str_dateChanging(value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnKzkkn_str_dateChanged()
    End Sub
    Partial Private Sub OnKzkkn_end_dateChanging(value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnKzkkn_end_dateChanged()
    End Sub
    Partial Private Sub OnMesh_meiChanging(value As String)
    End Sub
    Partial Private Sub OnMesh_meiChanged()
    End Sub
    Partial Private Sub OnFhy5_1r_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_1r_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_2r_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_2r_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_3r_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_3r_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_4r_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_4r_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_5r_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_5r_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_6r_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_6r_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_12r_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_12r_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_7r_kzurag_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_7r_kzurag_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_7r_uragwr_suChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_7r_uragwr_suChanged()
    End Sub
    Partial Private Sub OnFhy5_13r_shohz_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_13r_shohz_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_8r_kzurag_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_8r_kzurag_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_8r_uragwr_suChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_8r_uragwr_suChanged()
    End Sub
    Partial Private Sub OnFhy5_14r_shohz_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_14r_shohz_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_9r_kzurag_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_9r_kzurag_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_9r_uragwr_suChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_9r_uragwr_suChanged()
    End Sub
    Partial Private Sub OnFhy5_15r_shohz_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_15r_shohz_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_10r_kzurag_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_10r_kzurag_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_10r_uragwr_suChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_10r_uragwr_suChanged()
    End Sub
    Partial Private Sub OnFhy5_16r_shohz_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_16r_shohz_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_11r_kzurag_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_11r_kzurag_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_11r_uragwr_suChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_11r_uragwr_suChanged()
    End Sub
    Partial Private Sub OnFhy5_17r_shohz_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_17r_shohz_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_18r_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_18r_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_19r_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_19r_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_20r_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_20r_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_21r_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_21r_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_22r_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_22r_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_23r_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_23r_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_24r_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_24r_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_25r_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_25r_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_26r_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_26r_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_27r_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_27r_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_28r_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_28r_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_29r_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_29r_kngkChanged()
    End Sub
    Partial Private Sub OnFhy5_30r_kngkChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnFhy5_30r_kngkChanged()
    End Sub
    Partial Private Sub OnSishksn_dateChanging(value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OnSishksn_dateChanged()
    End Sub
    Partial Private Sub OnSishksnusr_meiChanging(value As String)
    End Sub
    Partial Private Sub OnSishksnusr_meiChanged()
    End Sub
    #End Region
    
    ''' <summary>
    ''' Runs the base Object constructor, then the OnCreated hook, while every field still holds its
    ''' type default. LINQ to SQL builds objects from query results through this parameterless
    ''' constructor too, so OnCreated also runs for loaded rows, before their fields are filled.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' OnCreated has no body here, and the language drops calls to a partial method without an
        ' implementation, so this line does nothing unless one is supplied.
        Me.OnCreated
    End Sub
    
    ''' <summary>
    ''' Together with Jgynusi_mei this forms a two-column primary key. LINQ to SQL uses that key to
    ''' identify the object in its cache and to find the row in the WHERE clause of updates and
    ''' deletes.
    ''' </summary>
    <Column(Name:="kaik_nen_date", Storage:="_Kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property Kaik_nen_date() As Integer
        Get
            ' Reads return the field as is and never raise events or call hooks.
            Return Me._Kaik_nen_date
        End Get
        Set
            ' Compares with = and proceeds only when the result is false. Assigning the current
            ' value, for example 5 over 5, therefore raises no events and leaves the change
            ' tracker unaware of any edit.
            If ((Me._Kaik_nen_date = value)  _
                        = false) Then
                ' Runs first so the hook sees the incoming value while the field still holds the
                ' old one.
                Me.OnKaik_nen_dateChanging(value)
                ' Must fire before the field is overwritten, because a tracking DataContext reacts
                ' to PropertyChanging by keeping a copy of the original values. Raised after the
                ' assignment, that copy would already hold the new value and the edit would not be
                ' written on submit.
                Me.SendPropertyChanging
                Me._Kaik_nen_date = value
                ' The name string must match the property name exactly; a binding that listens for
                ' Kaik_nen_date misses the notice if one is renamed without the other.
                Me.SendPropertyChanged("Kaik_nen_date")
                ' Runs last, after listeners have been told, so the hook observes the stored
                ' value.
                Me.OnKaik_nen_dateChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' CanBeNull false and NOT NULL declare the column non-nullable, but the setter accepts Nothing
    ''' and any length; the 24-character limit is enforced only by the database.
    ''' </summary>
    <Column(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property Jgynusi_mei() As String
        Get
            Return Me._Jgynusi_mei
        End Get
        Set
            ' The shared String.Equals overload copes with Nothing on either side. Nothing over
            ' Nothing is no change, but Nothing over an empty string is one. The comparison is
            ' ordinal and case-sensitive, so "ab" over "AB" raises both events.
            If (String.Equals(Me._Jgynusi_mei, value) = false) Then
                Me.OnJgynusi_meiChanging(value)
                Me.SendPropertyChanging
                Me._Jgynusi_mei = value
                Me.SendPropertyChanged("Jgynusi_mei")
                Me.OnJgynusi_meiChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Int column that allows NULL, mapped to Nullable(Of Integer).
    ''' </summary>
    <Column(Name:="kzkkn_str_date", Storage:="_Kzkkn_str_date", DbType:="Int")>  _
    Public Property Kzkkn_str_date() As System.Nullable(Of Integer)
        Get
            Return Me._Kzkkn_str_date
        End Get
        Set
            ' Nullable.Equals treats two empty values as equal and an empty value as different
            ' from any number, so Nothing over Nothing skips the update while Nothing over 0 runs
            ' it.
            If (Me._Kzkkn_str_date.Equals(value) = false) Then
                Me.OnKzkkn_str_dateChanging(value)
                Me.SendPropertyChanging
                Me._Kzkkn_str_date = value
                Me.SendPropertyChanged("Kzkkn_str_date")
                Me.OnKzkkn_str_dateChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No check ties this value to Kzkkn_str_date: either can be set alone, and an end before the
    ''' start is accepted.
    ''' </summary>
    <Column(Name:="kzkkn_end_date", Storage:="_Kzkkn_end_date", DbType:="Int")>  _
    Public Property Kzkkn_end_date() As System.Nullable(Of Integer)
        Get
            Return Me._Kzkkn_end_date
        End Get
        Set
            If (Me._Kzkkn_end_date.Equals(value) = false) Then
                Me.OnKzkkn_end_dateChanging(value)
                Me.SendPropertyChanging
                Me._Kzkkn_end_date = value
                Me.SendPropertyChanged("Kzkkn_end_date")
                Me.OnKzkkn_end_dateChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable column of at most 12 characters, unlike the NOT NULL key string above.
    ''' </summary>
    <Column(Name:="mesh_mei", Storage:="_Mesh_mei", DbType:="NVarChar(12)")>  _
    Public Property Mesh_mei() As String
        Get
            Return Me._Mesh_mei
        End Get
        Set
            ' Uses the same ordinal comparison as Jgynusi_mei, but here Nothing is a legal value
            ' to store because the column allows NULL.
            If (String.Equals(Me._Mesh_mei, value) = false) Then
                Me.OnMesh_meiChanging(value)
                Me.SendPropertyChanging
                Me._Mesh_mei = value
                Me.SendPropertyChanged("Mesh_mei")
                Me.OnMesh_meiChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Money keeps four digits after the point, so a Decimal such as 1.23456 is held in full here
    ''' but reaches the column with only four fraction digits. Its range is far narrower than
    ''' Decimal's.
    ''' </summary>
    <Column(Name:="fhy5_1r_kngk", Storage:="_Fhy5_1r_kngk", DbType:="Money")>  _
    Public Property Fhy5_1r_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_1r_kngk
        End Get
        Set
            ' Decimal equality ignores trailing zeros, so setting 1.50 when 1.5 is held counts as
            ' no change. No events fire, and the field keeps the scale of 1.5.
            If (Me._Fhy5_1r_kngk.Equals(value) = false) Then
                Me.OnFhy5_1r_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_1r_kngk = value
                Me.SendPropertyChanged("Fhy5_1r_kngk")
                Me.OnFhy5_1r_kngkChanged
            End If
        End Set
    End Property
    
    <Column(Name:="fhy5_2r_kngk", Storage:="_Fhy5_2r_kngk", DbType:="Money")>  _
    Public Property Fhy5_2r_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_2r_kngk
        End Get
        Set
            ' If the Changing hook throws, the exception leaves before SendPropertyChanging and
            ' the assignment, so the field keeps its old value and no events fire.
            If (Me._Fhy5_2r_kngk.Equals(value) = false) Then
                Me.OnFhy5_2r_kngkChanging(value)
                ' SendPropertyChanging is Overridable, so in a derived class an override runs here
                ' in place of the one at the end of this class.
                Me.SendPropertyChanging
                Me._Fhy5_2r_kngk = value
                ' A new PropertyChangedEventArgs is created per change when someone listens,
                ' unlike the shared args used for PropertyChanging.
                Me.SendPropertyChanged("Fhy5_2r_kngk")
                Me.OnFhy5_2r_kngkChanged
            End If
        End Set
    End Property
    
    <Column(Name:="fhy5_3r_kngk", Storage:="_Fhy5_3r_kngk", DbType:="Money")>  _
    Public Property Fhy5_3r_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_3r_kngk
        End Get
        Set
            ' Setting an amount to Nothing while it holds a value counts as a change, and a later
            ' submit writes NULL to the column.
            If (Me._Fhy5_3r_kngk.Equals(value) = false) Then
                Me.OnFhy5_3r_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_3r_kngk = value
                Me.SendPropertyChanged("Fhy5_3r_kngk")
                Me.OnFhy5_3r_kngkChanged
            End If
        End Set
    End Property
    
    <Column(Name:="fhy5_4r_kngk", Storage:="_Fhy5_4r_kngk", DbType:="Money")>  _
    Public Property Fhy5_4r_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_4r_kngk
        End Get
        Set
            ' Negative and very large amounts pass through unchecked; no range is enforced here
            ' beyond what Decimal itself can hold.
            If (Me._Fhy5_4r_kngk.Equals(value) = false) Then
                Me.OnFhy5_4r_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_4r_kngk = value
                Me.SendPropertyChanged("Fhy5_4r_kngk")
                Me.OnFhy5_4r_kngkChanged
            End If
        End Set
    End Property
    
    <Column(Name:="fhy5_5r_kngk", Storage:="_Fhy5_5r_kngk", DbType:="Money")>  _
    Public Property Fhy5_5r_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_5r_kngk
        End Get
        Set
            ' A PropertyChanged handler that assigns the same value back meets the equality test
            ' and ends there, because the field already holds it, so no recursion follows.
            If (Me._Fhy5_5r_kngk.Equals(value) = false) Then
                Me.OnFhy5_5r_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_5r_kngk = value
                Me.SendPropertyChanged("Fhy5_5r_kngk")
                Me.OnFhy5_5r_kngkChanged
            End If
        End Set
    End Property
    
    <Column(Name:="fhy5_6r_kngk", Storage:="_Fhy5_6r_kngk", DbType:="Money")>  _
    Public Property Fhy5_6r_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_6r_kngk
        End Get
        Set
            ' Each Fhy5 property differs from the others only in its field, hooks, Column
            ' attribute and name string. Copying one to add a column means changing all of them
            ' together, or events will carry the wrong name or update the wrong field.
            If (Me._Fhy5_6r_kngk.Equals(value) = false) Then
                Me.OnFhy5_6r_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_6r_kngk = value
                Me.SendPropertyChanged("Fhy5_6r_kngk")
                Me.OnFhy5_6r_kngkChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Declared between 6r and the 7r trio, out of numeric order; columns are matched by the Name
    ''' in the Column attribute, not by position in the class.
    ''' </summary>
    <Column(Name:="fhy5_12r_kngk", Storage:="_Fhy5_12r_kngk", DbType:="Money")>  _
    Public Property Fhy5_12r_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_12r_kngk
        End Get
        Set
            If (Me._Fhy5_12r_kngk.Equals(value) = false) Then
                Me.OnFhy5_12r_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_12r_kngk = value
                Me.SendPropertyChanged("Fhy5_12r_kngk")
                Me.OnFhy5_12r_kngkChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' First of five kzurag amounts, 7r to 11r, each a Money column like the plain amounts.
    ''' </summary>
    <Column(Name:="fhy5_7r_kzurag_kngk", Storage:="_Fhy5_7r_kzurag_kngk", DbType:="Money")>  _
    Public Property Fhy5_7r_kzurag_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_7r_kzurag_kngk
        End Get
        Set
            If (Me._Fhy5_7r_kzurag_kngk.Equals(value) = false) Then
                Me.OnFhy5_7r_kzurag_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_7r_kzurag_kngk = value
                Me.SendPropertyChanged("Fhy5_7r_kzurag_kngk")
                Me.OnFhy5_7r_kzurag_kngkChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Decimal(4,1) holds values from -999.9 to 999.9: 12.5 fits, 1000 does not. The property
    ''' itself accepts any Decimal, so an out-of-range value is rejected only when the row is
    ''' written.
    ''' </summary>
    <Column(Name:="fhy5_7r_uragwr_su", Storage:="_Fhy5_7r_uragwr_su", DbType:="Decimal(4,1)")>  _
    Public Property Fhy5_7r_uragwr_su() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_7r_uragwr_su
        End Get
        Set
            ' Decimal equality applies here too, so 12.5 and 12.50 are the same and only a
            ' numerically different value triggers the events.
            If (Me._Fhy5_7r_uragwr_su.Equals(value) = false) Then
                Me.OnFhy5_7r_uragwr_suChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_7r_uragwr_su = value
                Me.SendPropertyChanged("Fhy5_7r_uragwr_su")
                Me.OnFhy5_7r_uragwr_suChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Money amount declared right after the 7r pair, repeating the kzurag, uragwr, shohz order
    ''' used for 8r to 11r below.
    ''' </summary>
    <Column(Name:="fhy5_13r_shohz_kngk", Storage:="_Fhy5_13r_shohz_kngk", DbType:="Money")>  _
    Public Property Fhy5_13r_shohz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_13r_shohz_kngk
        End Get
        Set
            If (Me._Fhy5_13r_shohz_kngk.Equals(value) = false) Then
                Me.OnFhy5_13r_shohz_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_13r_shohz_kngk = value
                Me.SendPropertyChanged("Fhy5_13r_shohz_kngk")
                Me.OnFhy5_13r_shohz_kngkChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Begins the 8r trio, mapped exactly like Fhy5_7r_kzurag_kngk.
    ''' </summary>
    <Column(Name:="fhy5_8r_kzurag_kngk", Storage:="_Fhy5_8r_kzurag_kngk", DbType:="Money")>  _
    Public Property Fhy5_8r_kzurag_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_8r_kzurag_kngk
        End Get
        Set
            If (Me._Fhy5_8r_kzurag_kngk.Equals(value) = false) Then
                Me.OnFhy5_8r_kzurag_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_8r_kzurag_kngk = value
                Me.SendPropertyChanged("Fhy5_8r_kzurag_kngk")
                Me.OnFhy5_8r_kzurag_kngkChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same Decimal(4,1) limits and equality rules as Fhy5_7r_uragwr_su.
    ''' </summary>
    <Column(Name:="fhy5_8r_uragwr_su", Storage:="_Fhy5_8r_uragwr_su", DbType:="Decimal(4,1)")>  _
    Public Property Fhy5_8r_uragwr_su() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_8r_uragwr_su
        End Get
        Set
            If (Me._Fhy5_8r_uragwr_su.Equals(value) = false) Then
                Me.OnFhy5_8r_uragwr_suChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_8r_uragwr_su = value
                Me.SendPropertyChanged("Fhy5_8r_uragwr_su")
                Me.OnFhy5_8r_uragwr_suChanged
            End If
        End Set
    End Property
    
    <Column(Name:="fhy5_14r_shohz_kngk", Storage:="_Fhy5_14r_shohz_kngk", DbType:="Money")>  _
    Public Property Fhy5_14r_shohz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_14r_shohz_kngk
        End Get
        Set
            If (Me._Fhy5_14r_shohz_kngk.Equals(value) = false) Then
                Me.OnFhy5_14r_shohz_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_14r_shohz_kngk = value
                Me.SendPropertyChanged("Fhy5_14r_shohz_kngk")
                Me.OnFhy5_14r_shohz_kngkChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The per-property hooks see one value at a time; OnValidate receives the ChangeAction for the
    ''' whole object when changes are submitted, where several amounts can be looked at together.
    ''' </summary>
    <Column(Name:="fhy5_9r_kzurag_kngk", Storage:="_Fhy5_9r_kzurag_kngk", DbType:="Money")>  _
    Public Property Fhy5_9r_kzurag_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_9r_kzurag_kngk
        End Get
        Set
            If (Me._Fhy5_9r_kzurag_kngk.Equals(value) = false) Then
                Me.OnFhy5_9r_kzurag_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_9r_kzurag_kngk = value
                Me.SendPropertyChanged("Fhy5_9r_kzurag_kngk")
                Me.OnFhy5_9r_kzurag_kngkChanged
            End If
        End Set
    End Property
    
    <Column(Name:="fhy5_9r_uragwr_su", Storage:="_Fhy5_9r_uragwr_su", DbType:="Decimal(4,1)")>  _
    Public Property Fhy5_9r_uragwr_su() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_9r_uragwr_su
        End Get
        Set
            If (Me._Fhy5_9r_uragwr_su.Equals(value) = false) Then
                Me.OnFhy5_9r_uragwr_suChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_9r_uragwr_su = value
                Me.SendPropertyChanged("Fhy5_9r_uragwr_su")
                Me.OnFhy5_9r_uragwr_suChanged
            End If
        End Set
    End Property
    
    <Column(Name:="fhy5_15r_shohz_kngk", Storage:="_Fhy5_15r_shohz_kngk", DbType:="Money")>  _
    Public Property Fhy5_15r_shohz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_15r_shohz_kngk
        End Get
        Set
            If (Me._Fhy5_15r_shohz_kngk.Equals(value) = false) Then
                Me.OnFhy5_15r_shohz_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_15r_shohz_kngk = value
                Me.SendPropertyChanged("Fhy5_15r_shohz_kngk")
                Me.OnFhy5_15r_shohz_kngkChanged
            End If
        End Set
    End Property
    
    <Column(Name:="fhy5_10r_kzurag_kngk", Storage:="_Fhy5_10r_kzurag_kngk", DbType:="Money")>  _
    Public Property Fhy5_10r_kzurag_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_10r_kzurag_kngk
        End Get
        Set
            If (Me._Fhy5_10r_kzurag_kngk.Equals(value) = false) Then
                Me.OnFhy5_10r_kzurag_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_10r_kzurag_kngk = value
                Me.SendPropertyChanged("Fhy5_10r_kzurag_kngk")
                Me.OnFhy5_10r_kzurag_kngkChanged
            End If
        End Set
    End Property
    
    <Column(Name:="fhy5_10r_uragwr_su", Storage:="_Fhy5_10r_uragwr_su", DbType:="Decimal(4,1)")>  _
    Public Property Fhy5_10r_uragwr_su() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_10r_uragwr_su
        End Get
        Set
            If (Me._Fhy5_10r_uragwr_su.Equals(value) = false) Then
                Me.OnFhy5_10r_uragwr_suChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_10r_uragwr_su = value
                Me.SendPropertyChanged("Fhy5_10r_uragwr_su")
                Me.OnFhy5_10r_uragwr_suChanged
            End If
        End Set
    End Property
    
    <Column(Name:="fhy5_16r_shohz_kngk", Storage:="_Fhy5_16r_shohz_kngk", DbType:="Money")>  _
    Public Property Fhy5_16r_shohz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_16r_shohz_kngk
        End Get
        Set
            If (Me._Fhy5_16r_shohz_kngk.Equals(value) = false) Then
                Me.OnFhy5_16r_shohz_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_16r_shohz_kngk = value
                Me.SendPropertyChanged("Fhy5_16r_shohz_kngk")
                Me.OnFhy5_16r_shohz_kngkChanged
            End If
        End Set
    End Property
    
    <Column(Name:="fhy5_11r_kzurag_kngk", Storage:="_Fhy5_11r_kzurag_kngk", DbType:="Money")>  _
    Public Property Fhy5_11r_kzurag_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_11r_kzurag_kngk
        End Get
        Set
            If (Me._Fhy5_11r_kzurag_kngk.Equals(value) = false) Then
                Me.OnFhy5_11r_kzurag_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_11r_kzurag_kngk = value
                Me.SendPropertyChanged("Fhy5_11r_kzurag_kngk")
                Me.OnFhy5_11r_kzurag_kngkChanged
            End If
        End Set
    End Property
    
    <Column(Name:="fhy5_11r_uragwr_su", Storage:="_Fhy5_11r_uragwr_su", DbType:="Decimal(4,1)")>  _
    Public Property Fhy5_11r_uragwr_su() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_11r_uragwr_su
        End Get
        Set
            If (Me._Fhy5_11r_uragwr_su.Equals(value) = false) Then
                Me.OnFhy5_11r_uragwr_suChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_11r_uragwr_su = value
                Me.SendPropertyChanged("Fhy5_11r_uragwr_su")
                Me.OnFhy5_11r_uragwr_suChanged
            End If
        End Set
    End Property
    
    <Column(Name:="fhy5_17r_shohz_kngk", Storage:="_Fhy5_17r_shohz_kngk", DbType:="Money")>  _
    Public Property Fhy5_17r_shohz_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_17r_shohz_kngk
        End Get
        Set
            If (Me._Fhy5_17r_shohz_kngk.Equals(value) = false) Then
                Me.OnFhy5_17r_shohz_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_17r_shohz_kngk = value
                Me.SendPropertyChanged("Fhy5_17r_shohz_kngk")
                Me.OnFhy5_17r_shohz_kngkChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The amounts 18r to 30r are independent. Setting one never touches another, and no total or
    ''' derived value is kept in step with them.
    ''' </summary>
    <Column(Name:="fhy5_18r_kngk", Storage:="_Fhy5_18r_kngk", DbType:="Money")>  _
    Public Property Fhy5_18r_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_18r_kngk
        End Get
        Set
            If (Me._Fhy5_18r_kngk.Equals(value) = false) Then
                Me.OnFhy5_18r_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_18r_kngk = value
                Me.SendPropertyChanged("Fhy5_18r_kngk")
                Me.OnFhy5_18r_kngkChanged
            End If
        End Set
    End Property
    
    <Column(Name:="fhy5_19r_kngk", Storage:="_Fhy5_19r_kngk", DbType:="Money")>  _
    Public Property Fhy5_19r_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_19r_kngk
        End Get
        Set
            If (Me._Fhy5_19r_kngk.Equals(value) = false) Then
                Me.OnFhy5_19r_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_19r_kngk = value
                Me.SendPropertyChanged("Fhy5_19r_kngk")
                Me.OnFhy5_19r_kngkChanged
            End If
        End Set
    End Property
    
    <Column(Name:="fhy5_20r_kngk", Storage:="_Fhy5_20r_kngk", DbType:="Money")>  _
    Public Property Fhy5_20r_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_20r_kngk
        End Get
        Set
            If (Me._Fhy5_20r_kngk.Equals(value) = false) Then
                Me.OnFhy5_20r_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_20r_kngk = value
                Me.SendPropertyChanged("Fhy5_20r_kngk")
                Me.OnFhy5_20r_kngkChanged
            End If
        End Set
    End Property
    
    <Column(Name:="fhy5_21r_kngk", Storage:="_Fhy5_21r_kngk", DbType:="Money")>  _
    Public Property Fhy5_21r_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_21r_kngk
        End Get
        Set
            If (Me._Fhy5_21r_kngk.Equals(value) = false) Then
                Me.OnFhy5_21r_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_21r_kngk = value
                Me.SendPropertyChanged("Fhy5_21r_kngk")
                Me.OnFhy5_21r_kngkChanged
            End If
        End Set
    End Property
    
    <Column(Name:="fhy5_22r_kngk", Storage:="_Fhy5_22r_kngk", DbType:="Money")>  _
    Public Property Fhy5_22r_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_22r_kngk
        End Get
        Set
            If (Me._Fhy5_22r_kngk.Equals(value) = false) Then
                Me.OnFhy5_22r_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_22r_kngk = value
                Me.SendPropertyChanged("Fhy5_22r_kngk")
                Me.OnFhy5_22r_kngkChanged
            End If
        End Set
    End Property
    
    <Column(Name:="fhy5_23r_kngk", Storage:="_Fhy5_23r_kngk", DbType:="Money")>  _
    Public Property Fhy5_23r_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_23r_kngk
        End Get
        Set
            If (Me._Fhy5_23r_kngk.Equals(value) = false) Then
                Me.OnFhy5_23r_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_23r_kngk = value
                Me.SendPropertyChanged("Fhy5_23r_kngk")
                Me.OnFhy5_23r_kngkChanged
            End If
        End Set
    End Property
    
    <Column(Name:="fhy5_24r_kngk", Storage:="_Fhy5_24r_kngk", DbType:="Money")>  _
    Public Property Fhy5_24r_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_24r_kngk
        End Get
        Set
            If (Me._Fhy5_24r_kngk.Equals(value) = false) Then
                Me.OnFhy5_24r_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_24r_kngk = value
                Me.SendPropertyChanged("Fhy5_24r_kngk")
                Me.OnFhy5_24r_kngkChanged
            End If
        End Set
    End Property
    
    <Column(Name:="fhy5_25r_kngk", Storage:="_Fhy5_25r_kngk", DbType:="Money")>  _
    Public Property Fhy5_25r_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_25r_kngk
        End Get
        Set
            If (Me._Fhy5_25r_kngk.Equals(value) = false) Then
                Me.OnFhy5_25r_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_25r_kngk = value
                Me.SendPropertyChanged("Fhy5_25r_kngk")
                Me.OnFhy5_25r_kngkChanged
            End If
        End Set
    End Property
    
    <Column(Name:="fhy5_26r_kngk", Storage:="_Fhy5_26r_kngk", DbType:="Money")>  _
    Public Property Fhy5_26r_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_26r_kngk
        End Get
        Set
            If (Me._Fhy5_26r_kngk.Equals(value) = false) Then
                Me.OnFhy5_26r_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_26r_kngk = value
                Me.SendPropertyChanged("Fhy5_26r_kngk")
                Me.OnFhy5_26r_kngkChanged
            End If
        End Set
    End Property
    
    <Column(Name:="fhy5_27r_kngk", Storage:="_Fhy5_27r_kngk", DbType:="Money")>  _
    Public Property Fhy5_27r_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_27r_kngk
        End Get
        Set
            If (Me._Fhy5_27r_kngk.Equals(value) = false) Then
                Me.OnFhy5_27r_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_27r_kngk = value
                Me.SendPropertyChanged("Fhy5_27r_kngk")
                Me.OnFhy5_27r_kngkChanged
            End If
        End Set
    End Property
    
    <Column(Name:="fhy5_28r_kngk", Storage:="_Fhy5_28r_kngk", DbType:="Money")>  _
    Public Property Fhy5_28r_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_28r_kngk
        End Get
        Set
            If (Me._Fhy5_28r_kngk.Equals(value) = false) Then
                Me.OnFhy5_28r_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_28r_kngk = value
                Me.SendPropertyChanged("Fhy5_28r_kngk")
                Me.OnFhy5_28r_kngkChanged
            End If
        End Set
    End Property
    
    <Column(Name:="fhy5_29r_kngk", Storage:="_Fhy5_29r_kngk", DbType:="Money")>  _
    Public Property Fhy5_29r_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_29r_kngk
        End Get
        Set
            If (Me._Fhy5_29r_kngk.Equals(value) = false) Then
                Me.OnFhy5_29r_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_29r_kngk = value
                Me.SendPropertyChanged("Fhy5_29r_kngk")
                Me.OnFhy5_29r_kngkChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Last of the amounts; the two properties after it are the only non-amount columns that
    ''' follow.
    ''' </summary>
    <Column(Name:="fhy5_30r_kngk", Storage:="_Fhy5_30r_kngk", DbType:="Money")>  _
    Public Property Fhy5_30r_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Fhy5_30r_kngk
        End Get
        Set
            If (Me._Fhy5_30r_kngk.Equals(value) = false) Then
                Me.OnFhy5_30r_kngkChanging(value)
                Me.SendPropertyChanging
                Me._Fhy5_30r_kngk = value
                Me.SendPropertyChanged("Fhy5_30r_kngk")
                Me.OnFhy5_30r_kngkChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the optimistic concurrency check, so an update
    ''' is not refused when another writer changed only this column. The other mapped columns keep
    ''' the default check and take part in it.
    ''' </summary>
    <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property Sishksn_date() As System.Nullable(Of Date)
        Get
            Return Me._Sishksn_date
        End Get
        Set
            ' Date equality compares ticks only, so two values for the same tick but with
            ' different Kind count as equal and do not trigger an update.
            If (Me._Sishksn_date.Equals(value) = false) Then
                Me.OnSishksn_dateChanging(value)
                Me.SendPropertyChanging
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
                Me.OnSishksn_dateChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable string for a column of at most 40 characters; longer text reaches the database
    ''' unchecked.
    ''' </summary>
    <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>  _
    Public Property Sishksnusr_mei() As String
        Get
            Return Me._Sishksnusr_mei
        End Get
        Set
            If (String.Equals(Me._Sishksnusr_mei, value) = false) Then
                Me.OnSishksnusr_meiChanging(value)
                Me.SendPropertyChanging
                Me._Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
                Me.OnSishksnusr_meiChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Raised before each real change with an empty property name; a DataContext that tracks this
    ''' object listens here.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    ''' <summary>
    ''' Raised after each real change with the property's own name, for bindings and other
    ''' observers.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Called by every setter between its Changing hook and the assignment; it is the only place
    ''' PropertyChanging is raised.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden field the language creates for the event. It is
        ' Nothing while no handler is attached, and then this method does nothing.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            ' Sends this object as sender with the shared empty-name args, whichever property is
            ' changing.
            RaiseEvent PropertyChanging(Me, T303_knifhy5.emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Sends whatever name it is given without checking it against real properties, so a mistyped
    ''' literal in a setter goes out as is.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' Skips the work when no handler is attached, so objects nobody observes create no event
        ' args.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' Builds fresh args on each call, carrying the name of the property that has just been
            ' stored.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
End Class

End Namespace
