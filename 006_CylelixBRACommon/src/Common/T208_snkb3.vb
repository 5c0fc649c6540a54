Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Data.Linq

Namespace Common
''' <summary>
''' The Table attribute gives no Name, so LINQ to SQL maps this class to a table named T208_snkb3.
''' Only members with a Column attribute are read and written.
''' </summary>
<Table()> _
Public Class T208_snkb3
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	''' <summary>
	''' One immutable PropertyChangingEventArgs with an empty property name is shared by every
	''' record and every property. The LINQ to SQL change tracker uses this event only as the signal
	''' to copy the original values, so it needs no name. A listener that needs to know which
	''' property changed must use PropertyChanged instead.
	''' </summary>
	Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' LINQ to SQL creates records through this parameterless constructor when it reads rows, then
	''' fills the Storage fields directly.
	''' </summary>
	Public Sub New()
		' MyBase.New only runs the Object constructor, and no instance field in this class has an
		' initializer, so a new record starts with every mapped field at its type default. The one
		' initialized field, emptyChangingEventArgs, is shared and is created once for the whole
		' class, not once per record.
		MyBase.New
	End Sub

#Region "Mapped Properties"
    ''' <summary>
    '''<para>Column Name:Kaik_nend</para>
    ''' </summary>
    <Column(Name:="kaik_nend", Storage:="_Kaik_nend", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property Kaik_nend() As Integer
        Get
            ' Reading never raises an event and never touches the change tracker, so code can
            ' inspect the key as often as it likes. The value is whatever the last setter call or
            ' the last load left in _Kaik_nend.
            Return Me._Kaik_nend
        End Get
        Set(ByVal value As Integer)
            ' Kaik_nend and Jgynusi_mei together form the primary key. LINQ to SQL does not allow
            ' an identity member of a record attached to a DataContext to change, so set both
            ' before the record is attached or inserted.
            If ((Me._Kaik_nend = value) _
                        = False) Then
                ' Changing fires while the field still holds the old value, and Changed fires
                ' after the new value is stored. Swapping or dropping either call breaks change
                ' tracking or leaves bound screens stale. Every setter in this class follows the
                ' same order.
                Me.SendPropertyChanging
                ' Example: with the field at 0, assigning 5 first raises PropertyChanging. If a
                ' handler of that event throws, control leaves the setter before this assignment,
                ' the field stays 0 and no PropertyChanged follows. Every setter here has the same
                ' shape, so the same holds for each property.
                Me._Kaik_nend = value
                ' The text "Kaik_nend" is the property name, and it differs in case from the
                ' column name "kaik_nend" in the Column attribute. Listeners look up the property,
                ' so this literal must follow the property name, not the column.
                Me.SendPropertyChanged("Kaik_nend")
            End If
        End Set
    End Property
    ''' <summary>
    ''' The Storage argument names this field. LINQ to SQL writes loaded values straight into it,
    ''' bypassing the setter, so loading a row raises no change events. Renaming the field means
    ''' changing the Storage string as well. An Integer cannot be empty, so a new record carries 0
    ''' here until a year is assigned, and 0 is written if none ever is.
    ''' </summary>
    Private _Kaik_nend As Integer
    
    ''' <summary>
    '''<para>Column Name:Jgynusi_mei</para>
    ''' </summary>
  <Column(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property Jgynusi_mei() As String
        Get
            ' With object tracking on, which is the default, a DataContext keeps one instance per
            ' key pair. A second query that returns the row with the same Kaik_nend and
            ' Jgynusi_mei hands back this same object with the values it already holds, unsaved
            ' edits included, rather than fresh values from the database.
            Return Me._Jgynusi_mei
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally,
            ' including case. Changing "a" to "A" therefore counts as a change, and so does
            ' replacing Nothing with "".
            If (String.Equals(Me._Jgynusi_mei, value) = False) Then
                ' This branch is taken when "ab" replaces "ab ", because the ordinal comparison
                ' treats a trailing space as a difference. SQL Server ignores trailing spaces when
                ' it compares strings, so in the database both texts match the same key.
                Me.SendPropertyChanging
                ' Nothing is stored as readily as any text. No code in this class enforces the
                ' CanBeNull:=False on this column, so a Nothing key value passes this setter
                ' unhindered.
                Me._Jgynusi_mei = value
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property
    ''' <summary>
    ''' This starts as Nothing, but the column is NOT NULL and part of the key, so an insert needs a
    ''' value. The setter does not check the 24-character column length.
    ''' </summary>
    Private _Jgynusi_mei As String
    
    ''' <summary>
    '''<para>Column Name:Kaik_nend_wrk</para>
    ''' </summary>
  <Column(Name:="kaik_nend_wrk", Storage:="_Kaik_nend_wrk", DbType:="NChar(2) NOT NULL", CanBeNull:=False)>
    Public Property Kaik_nend_wrk() As String
        Get
            ' After "1" is assigned and SubmitChanges succeeds, this same instance still returns
            ' "1". LINQ to SQL reads back only generated or version columns after a save, and this
            ' column is neither, so only a later fresh load returns the padded "1 ".
            Return Me._Kaik_nend_wrk
        End Get
        Set(ByVal value As String)
            ' Kaik_nend_wrk is NChar(2), and SQL Server pads shorter text with spaces. A
            ' one-character value such as "1" is read back as "1 ", and it no longer equals "1"
            ' under the comparison above. Assigning the unpadded text to a loaded record therefore
            ' raises change events and marks the record changed.
            If (String.Equals(Me._Kaik_nend_wrk, value) = False) Then
                Me.SendPropertyChanging
                Me._Kaik_nend_wrk = value
                Me.SendPropertyChanged("Kaik_nend_wrk")
            End If
        End Set
    End Property
    ''' <summary>
    ''' This column is not part of the key but is NOT NULL, so it must be set before an insert.
    ''' </summary>
    Private _Kaik_nend_wrk As String
    
    ''' <summary>
    '''<para>Column Name:Tkrtky_jbn_shho_1_flg</para>
    ''' </summary>
      <Column(Name:="tkrtky_jbn_shho_1_flg", Storage:="_Tkrtky_jbn_shho_1_flg",DbType:="Bit")>
    Public Property Tkrtky_jbn_shho_1_flg() As Nullable(Of Boolean)
        Get
            ' In a Visual Basic If statement a Nothing value acts as False, and Not Nothing is
            ' still Nothing. With this property at Nothing, neither "If flag Then" nor "If Not
            ' flag Then" enters its block.
            Return Me._Tkrtky_jbn_shho_1_flg
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            ' Nullable equality treats Nothing as equal only to Nothing, so this flag has three
            ' states. Moving between Nothing and False raises change events, even though
            ' GetValueOrDefault returns False for both.
            If (Me._Tkrtky_jbn_shho_1_flg.Equals(value) = False) Then
                ' Under a DataContext, the first PropertyChanging that a loaded record raises
                ' makes the tracker copy the whole record, not only this flag. That one copy then
                ' serves as the original for later edits to any other property of the same record.
                Me.SendPropertyChanging
                Me._Tkrtky_jbn_shho_1_flg = value
                Me.SendPropertyChanged("Tkrtky_jbn_shho_1_flg")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nothing is written to the Bit column as NULL.
    ''' </summary>
    Private _Tkrtky_jbn_shho_1_flg As Nullable(Of Boolean)
    
    ''' <summary>
    '''<para>Column Name:Tkrtky_jbn_chho_1_flg</para>
    ''' </summary>
    <Column(Name:="tkrtky_jbn_chho_1_flg", Storage:="_Tkrtky_jbn_chho_1_flg",DbType:="Bit")>
    Public Property Tkrtky_jbn_chho_1_flg() As Nullable(Of Boolean)
        Get
            ' Each of the groups numbered 1, 2 and 3 repeats the same seven columns in the same
            ' order: two Bit flags, an NVarChar(3), an NChar(2) and three NChar(1). Each is its
            ' own column, so setting a member of one group leaves the matching member of the other
            ' groups as it was.
            Return Me._Tkrtky_jbn_chho_1_flg
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            ' Nullable(Of Boolean).Equals takes an Object, so value is boxed first, and a Nothing
            ' nullable boxes to a null reference. Equals on an empty field returns True only for
            ' that null, which is how Nothing replacing Nothing counts as no change.
            If (Me._Tkrtky_jbn_chho_1_flg.Equals(value) = False) Then
                ' The setter keeps no copy of the old value; it overwrites the field. Only the
                ' DataContext snapshot, if the record is tracked, still remembers what was loaded.
                Me.SendPropertyChanging
                Me._Tkrtky_jbn_chho_1_flg = value
                Me.SendPropertyChanged("Tkrtky_jbn_chho_1_flg")
            End If
        End Set
    End Property
    ''' <summary>
    ''' On load LINQ to SQL writes the Bit straight into this field: 1 arrives as True, 0 as False
    ''' and NULL as Nothing.
    ''' </summary>
    Private _Tkrtky_jbn_chho_1_flg As Nullable(Of Boolean)
    
    ''' <summary>
    '''<para>Column Name:Tkrtky_jbn_jo1_1_mei</para>
    ''' </summary>
    <Column(Name:="tkrtky_jbn_jo1_1_mei", Storage:="_Tkrtky_jbn_jo1_1_mei", DbType:="NVarChar(3)")>
    Public Property Tkrtky_jbn_jo1_1_mei() As String
        Get
            ' No column of this group sets CanBeNull:=False, so Nothing is a valid value here.
            ' Nothing is written as NULL while "" is written as an empty string, and the two read
            ' back differently.
            Return Me._Tkrtky_jbn_jo1_1_mei
        End Get
        Set(ByVal value As String)
            ' NVarChar(3) keeps the text exactly as given. The NChar columns of this group pad
            ' with spaces. None of these setters checks length.
            If (String.Equals(Me._Tkrtky_jbn_jo1_1_mei, value) = False) Then
                Me.SendPropertyChanging
                Me._Tkrtky_jbn_jo1_1_mei = value
                Me.SendPropertyChanged("Tkrtky_jbn_jo1_1_mei")
            End If
        End Set
    End Property
    Private _Tkrtky_jbn_jo1_1_mei As String
    
    ''' <summary>
    '''<para>Column Name:Tkrtky_jbn_jo2_1_mei</para>
    ''' </summary>
    <Column(Name:="tkrtky_jbn_jo2_1_mei", Storage:="_Tkrtky_jbn_jo2_1_mei", DbType:="NChar(2)")>
    Public Property Tkrtky_jbn_jo2_1_mei() As String
        Get
            ' A two-character value such as "xy" fills the NChar(2) column exactly and reads back
            ' unchanged. Only shorter text gains spaces, so "x" returns as "x " and "" returns as
            ' two spaces.
            Return Me._Tkrtky_jbn_jo2_1_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tkrtky_jbn_jo2_1_mei, value) = False) Then
                Me.SendPropertyChanging
                Me._Tkrtky_jbn_jo2_1_mei = value
                Me.SendPropertyChanged("Tkrtky_jbn_jo2_1_mei")
            End If
        End Set
    End Property
    Private _Tkrtky_jbn_jo2_1_mei As String
    
    ''' <summary>
    '''<para>Column Name:Tkrtky_jbn_jo3_1_mei</para>
    ''' </summary>
    <Column(Name:="tkrtky_jbn_jo3_1_mei", Storage:="_Tkrtky_jbn_jo3_1_mei", DbType:="NChar(1)")>
    Public Property Tkrtky_jbn_jo3_1_mei() As String
        Get
            Return Me._Tkrtky_jbn_jo3_1_mei
        End Get
        Set(ByVal value As String)
            ' NChar(1) holds one character, and an empty string is read back as a single space, "
            ' ". Comparing "" with a loaded value therefore always counts as a change.
            If (String.Equals(Me._Tkrtky_jbn_jo3_1_mei, value) = False) Then
                Me.SendPropertyChanging
                Me._Tkrtky_jbn_jo3_1_mei = value
                Me.SendPropertyChanged("Tkrtky_jbn_jo3_1_mei")
            End If
        End Set
    End Property
    Private _Tkrtky_jbn_jo3_1_mei As String
    
    ''' <summary>
    '''<para>Column Name:Tkrtky_jbn_ko_1_mei</para>
    ''' </summary>
    <Column(Name:="tkrtky_jbn_ko_1_mei", Storage:="_Tkrtky_jbn_ko_1_mei", DbType:="NChar(1)")>
    Public Property Tkrtky_jbn_ko_1_mei() As String
        Get
            ' After a load this returns Nothing for NULL or exactly one character. Before a save
            ' it returns whatever was assigned, of any length, because the setter passes any
            ' string through.
            Return Me._Tkrtky_jbn_ko_1_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tkrtky_jbn_ko_1_mei, value) = False) Then
                ' If no DataContext tracks this record and no handler is attached, this call does
                ' nothing, and the setter reduces to the assignment alone.
                Me.SendPropertyChanging
                Me._Tkrtky_jbn_ko_1_mei = value
                ' PropertyChanged handlers run synchronously, before the setter returns. A handler
                ' that assigns this same value again finds String.Equals true and leaves without
                ' raising anything, so echoing the value back does not loop.
                Me.SendPropertyChanged("Tkrtky_jbn_ko_1_mei")
            End If
        End Set
    End Property
    Private _Tkrtky_jbn_ko_1_mei As String
    
    ''' <summary>
    '''<para>Column Name:Tkrtky_jbn_go_1_mei</para>
    ''' </summary>
    <Column(Name:="tkrtky_jbn_go_1_mei", Storage:="_Tkrtky_jbn_go_1_mei", DbType:="NChar(1)")>
    Public Property Tkrtky_jbn_go_1_mei() As String
        Get
            Return Me._Tkrtky_jbn_go_1_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tkrtky_jbn_go_1_mei, value) = False) Then
                Me.SendPropertyChanging
                Me._Tkrtky_jbn_go_1_mei = value
                Me.SendPropertyChanged("Tkrtky_jbn_go_1_mei")
            End If
        End Set
    End Property
    Private _Tkrtky_jbn_go_1_mei As String
    
    ''' <summary>
    '''<para>Column Name:Tkrtky_jbn_shho_2_flg</para>
    ''' </summary>
    <Column(Name:="tkrtky_jbn_shho_2_flg", Storage:="_Tkrtky_jbn_shho_2_flg",DbType:="Bit")>
    Public Property Tkrtky_jbn_shho_2_flg() As Nullable(Of Boolean)
        Get
            ' Worked states: with the field at Nothing, assigning True raises both events.
            ' Assigning True again raises none, and assigning Nothing after that raises both
            ' events once more.
            Return Me._Tkrtky_jbn_shho_2_flg
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._Tkrtky_jbn_shho_2_flg.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Tkrtky_jbn_shho_2_flg = value
                Me.SendPropertyChanged("Tkrtky_jbn_shho_2_flg")
            End If
        End Set
    End Property
    Private _Tkrtky_jbn_shho_2_flg As Nullable(Of Boolean)
    
    ''' <summary>
    '''<para>Column Name:Tkrtky_jbn_chho_2_flg</para>
    ''' </summary>
   <Column(Name:="tkrtky_jbn_chho_2_flg", Storage:="_Tkrtky_jbn_chho_2_flg",DbType:="Bit")>
    Public Property Tkrtky_jbn_chho_2_flg() As Nullable(Of Boolean)
        Get
            Return Me._Tkrtky_jbn_chho_2_flg
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._Tkrtky_jbn_chho_2_flg.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Tkrtky_jbn_chho_2_flg = value
                Me.SendPropertyChanged("Tkrtky_jbn_chho_2_flg")
            End If
        End Set
    End Property
    Private _Tkrtky_jbn_chho_2_flg As Nullable(Of Boolean)
    
    ''' <summary>
    '''<para>Column Name:Tkrtky_jbn_jo1_2_mei</para>
    ''' </summary>
    <Column(Name:="tkrtky_jbn_jo1_2_mei", Storage:="_Tkrtky_jbn_jo1_2_mei", DbType:="NVarChar(3)")>
    Public Property Tkrtky_jbn_jo1_2_mei() As String
        Get
            ' Like its counterpart in group 1, this NVarChar(3) column keeps text as given, so a
            ' loaded "ab" reads back as "ab" with no padding to trim.
            Return Me._Tkrtky_jbn_jo1_2_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tkrtky_jbn_jo1_2_mei, value) = False) Then
                Me.SendPropertyChanging
                Me._Tkrtky_jbn_jo1_2_mei = value
                Me.SendPropertyChanged("Tkrtky_jbn_jo1_2_mei")
            End If
        End Set
    End Property
    Private _Tkrtky_jbn_jo1_2_mei As String
    
    ''' <summary>
    '''<para>Column Name:Tkrtky_jbn_jo2_2_mei</para>
    ''' </summary>
    <Column(Name:="tkrtky_jbn_jo2_2_mei", Storage:="_Tkrtky_jbn_jo2_2_mei", DbType:="NChar(2)")>
    Public Property Tkrtky_jbn_jo2_2_mei() As String
        Get
            Return Me._Tkrtky_jbn_jo2_2_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tkrtky_jbn_jo2_2_mei, value) = False) Then
                Me.SendPropertyChanging
                Me._Tkrtky_jbn_jo2_2_mei = value
                Me.SendPropertyChanged("Tkrtky_jbn_jo2_2_mei")
            End If
        End Set
    End Property
    Private _Tkrtky_jbn_jo2_2_mei As String
    
    ''' <summary>
    '''<para>Column Name:Tkrtky_jbn_jo3_2_mei</para>
    ''' </summary>
    <Column(Name:="tkrtky_jbn_jo3_2_mei", Storage:="_Tkrtky_jbn_jo3_2_mei", DbType:="NChar(1)")>
    Public Property Tkrtky_jbn_jo3_2_mei() As String
        Get
            ' A value such as "x" fills this NChar(1) column exactly. For single characters the
            ' loaded text therefore equals the assigned text, and writing it back after a reload
            ' does not make the record look edited.
            Return Me._Tkrtky_jbn_jo3_2_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tkrtky_jbn_jo3_2_mei, value) = False) Then
                Me.SendPropertyChanging
                Me._Tkrtky_jbn_jo3_2_mei = value
                Me.SendPropertyChanged("Tkrtky_jbn_jo3_2_mei")
            End If
        End Set
    End Property
    Private _Tkrtky_jbn_jo3_2_mei As String
    
    ''' <summary>
    '''<para>Column Name:Tkrtky_jbn_ko_2_mei</para>
    ''' </summary>
    <Column(Name:="tkrtky_jbn_ko_2_mei", Storage:="_Tkrtky_jbn_ko_2_mei", DbType:="NChar(1)")>
    Public Property Tkrtky_jbn_ko_2_mei() As String
        Get
            Return Me._Tkrtky_jbn_ko_2_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tkrtky_jbn_ko_2_mei, value) = False) Then
                Me.SendPropertyChanging
                Me._Tkrtky_jbn_ko_2_mei = value
                Me.SendPropertyChanged("Tkrtky_jbn_ko_2_mei")
            End If
        End Set
    End Property
    Private _Tkrtky_jbn_ko_2_mei As String
    
    ''' <summary>
    '''<para>Column Name:Tkrtky_jbn_go_2_mei</para>
    ''' </summary>
    <Column(Name:="tkrtky_jbn_go_2_mei", Storage:="_Tkrtky_jbn_go_2_mei", DbType:="NChar(1)")>
    Public Property Tkrtky_jbn_go_2_mei() As String
        Get
            Return Me._Tkrtky_jbn_go_2_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tkrtky_jbn_go_2_mei, value) = False) Then
                Me.SendPropertyChanging
                Me._Tkrtky_jbn_go_2_mei = value
                Me.SendPropertyChanged("Tkrtky_jbn_go_2_mei")
            End If
        End Set
    End Property
    Private _Tkrtky_jbn_go_2_mei As String
    
    ''' <summary>
    '''<para>Column Name:Tkrtky_jbn_shho_3_flg</para>
    ''' </summary>
      <Column(Name:="tkrtky_jbn_shho_3_flg", Storage:="_Tkrtky_jbn_shho_3_flg",DbType:="Bit")>
    Public Property Tkrtky_jbn_shho_3_flg() As Nullable(Of Boolean)
        Get
            ' A Bit column returns exactly what was stored: True as True, False as False and NULL
            ' as Nothing. Unlike the padded text columns, a reload never makes this flag differ
            ' from what was assigned.
            Return Me._Tkrtky_jbn_shho_3_flg
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._Tkrtky_jbn_shho_3_flg.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Tkrtky_jbn_shho_3_flg = value
                Me.SendPropertyChanged("Tkrtky_jbn_shho_3_flg")
            End If
        End Set
    End Property
    Private _Tkrtky_jbn_shho_3_flg As Nullable(Of Boolean)
    
    ''' <summary>
    '''<para>Column Name:Tkrtky_jbn_chho_3_flg</para>
    ''' </summary>
      <Column(Name:="tkrtky_jbn_chho_3_flg", Storage:="_Tkrtky_jbn_chho_3_flg",DbType:="Bit")>
    Public Property Tkrtky_jbn_chho_3_flg() As Nullable(Of Boolean)
        Get
            Return Me._Tkrtky_jbn_chho_3_flg
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            ' To Visual Basic this Value is the same name as the lower-case value in the earlier
            ' setters, because identifiers ignore case. Only the string literals passed to
            ' SendPropertyChanged are case-sensitive.
            If (Me._Tkrtky_jbn_chho_3_flg.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Tkrtky_jbn_chho_3_flg = Value
                Me.SendPropertyChanged("Tkrtky_jbn_chho_3_flg")
            End If
        End Set
    End Property
    Private _Tkrtky_jbn_chho_3_flg As Nullable(Of Boolean)
    
    ''' <summary>
    '''<para>Column Name:Tkrtky_jbn_jo1_3_mei</para>
    ''' </summary>
    <Column(Name:="tkrtky_jbn_jo1_3_mei", Storage:="_Tkrtky_jbn_jo1_3_mei", DbType:="NVarChar(3)")>
    Public Property Tkrtky_jbn_jo1_3_mei() As String
        Get
            ' Text held here before a save is exactly what was assigned, trailing spaces included,
            ' because neither the getter nor the setter trims.
            Return Me._Tkrtky_jbn_jo1_3_mei
        End Get
        Set(ByVal Value As String)
            If (String.Equals(Me._Tkrtky_jbn_jo1_3_mei, Value) = False) Then
                Me.SendPropertyChanging
                Me._Tkrtky_jbn_jo1_3_mei = Value
                Me.SendPropertyChanged("Tkrtky_jbn_jo1_3_mei")
            End If
        End Set
    End Property
    Private _Tkrtky_jbn_jo1_3_mei As String
    
    ''' <summary>
    '''<para>Column Name:Tkrtky_jbn_jo2_3_mei</para>
    ''' </summary>
    <Column(Name:="tkrtky_jbn_jo2_3_mei", Storage:="_Tkrtky_jbn_jo2_3_mei", DbType:="NChar(2)")>
    Public Property Tkrtky_jbn_jo2_3_mei() As String
        Get
            ' A padded value read from this NChar(2) column, such as "x ", is returned with its
            ' space. Code that compares it with "x" has to allow for that space.
            Return Me._Tkrtky_jbn_jo2_3_mei
        End Get
        Set(ByVal Value As String)
            If (String.Equals(Me._Tkrtky_jbn_jo2_3_mei, Value) = False) Then
                Me.SendPropertyChanging
                Me._Tkrtky_jbn_jo2_3_mei = Value
                Me.SendPropertyChanged("Tkrtky_jbn_jo2_3_mei")
            End If
        End Set
    End Property
    Private _Tkrtky_jbn_jo2_3_mei As String
    
    ''' <summary>
    '''<para>Column Name:Tkrtky_jbn_jo3_3_mei</para>
    ''' </summary>
    <Column(Name:="tkrtky_jbn_jo3_3_mei", Storage:="_Tkrtky_jbn_jo3_3_mei", DbType:="NChar(1)")>
    Public Property Tkrtky_jbn_jo3_3_mei() As String
        Get
            Return Me._Tkrtky_jbn_jo3_3_mei
        End Get
        Set(ByVal Value As String)
            If (String.Equals(Me._Tkrtky_jbn_jo3_3_mei, Value) = False) Then
                Me.SendPropertyChanging
                Me._Tkrtky_jbn_jo3_3_mei = Value
                Me.SendPropertyChanged("Tkrtky_jbn_jo3_3_mei")
            End If
        End Set
    End Property
    Private _Tkrtky_jbn_jo3_3_mei As String
    
    ''' <summary>
    '''<para>Column Name:Tkrtky_jbn_ko_3_mei</para>
    ''' </summary>
    <Column(Name:="tkrtky_jbn_ko_3_mei", Storage:="_Tkrtky_jbn_ko_3_mei", DbType:="NChar(1)")>
    Public Property Tkrtky_jbn_ko_3_mei() As String
        Get
            Return Me._Tkrtky_jbn_ko_3_mei
        End Get
        Set(ByVal Value As String)
            If (String.Equals(Me._Tkrtky_jbn_ko_3_mei, Value) = False) Then
                Me.SendPropertyChanging
                Me._Tkrtky_jbn_ko_3_mei = Value
                Me.SendPropertyChanged("Tkrtky_jbn_ko_3_mei")
            End If
        End Set
    End Property
    Private _Tkrtky_jbn_ko_3_mei As String
    
    ''' <summary>
    '''<para>Column Name:Tkrtky_jbn_go_3_mei</para>
    ''' </summary>
    <Column(Name:="tkrtky_jbn_go_3_mei", Storage:="_Tkrtky_jbn_go_3_mei", DbType:="NChar(1)")>
    Public Property Tkrtky_jbn_go_3_mei() As String
        Get
            Return Me._Tkrtky_jbn_go_3_mei
        End Get
        Set(ByVal Value As String)
            If (String.Equals(Me._Tkrtky_jbn_go_3_mei, Value) = False) Then
                Me.SendPropertyChanging
                Me._Tkrtky_jbn_go_3_mei = Value
                Me.SendPropertyChanged("Tkrtky_jbn_go_3_mei")
            End If
        End Set
    End Property
    Private _Tkrtky_jbn_go_3_mei As String
    
    ''' <summary>
    '''<para>Column Name:Shny_bnrtnk_ipn_kngk</para>
    ''' </summary>
  <Column(Name:="shny_bnrtnk_ipn_kngk",Storage:="_Shny_bnrtnk_ipn_kngk" ,DbType:="Money")>
    Public Property Shny_bnrtnk_ipn_kngk() As Nullable(Of Decimal)
        Get
            ' A loaded value carries the four decimal places the Money column returns, so a stored
            ' 100 reads back as 100.0000. It equals 100 in comparisons, but ToString shows those
            ' places.
            Return Me._Shny_bnrtnk_ipn_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            ' Decimal equality compares numeric value, not scale, so replacing 100.00 with 100.0
            ' raises no event and writes nothing. The Money column keeps four decimal places, so
            ' 1234.56789 does not read back unchanged after a save and reload. Values beyond the
            ' Money range, about 922 trillion in either direction, fail when saved.
            If (Me._Shny_bnrtnk_ipn_kngk.Equals(Value) = False) Then
                ' This column keeps the default UpdateCheck, so an UPDATE of this record puts the
                ' originally loaded value of this column in its WHERE clause. If another user
                ' changed it in the meantime, no row matches and SubmitChanges raises a
                ' ChangeConflictException.
                Me.SendPropertyChanging
                Me._Shny_bnrtnk_ipn_kngk = Value
                Me.SendPropertyChanged("Shny_bnrtnk_ipn_kngk")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nothing here is written as NULL. Code that adds these amounts must decide how Nothing
    ''' counts, because Visual Basic nullable arithmetic gives Nothing: 5 + Nothing is Nothing, not
    ''' 5.
    ''' </summary>
    Private _Shny_bnrtnk_ipn_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Shny_bnrtnk_kgn_kngk</para>
    ''' </summary>
   <Column(Name:="shny_bnrtnk_kgn_kngk",Storage:="_Shny_bnrtnk_kgn_kngk" ,DbType:="Money")>
    Public Property Shny_bnrtnk_kgn_kngk() As Nullable(Of Decimal)
        Get
            ' A freshly constructed record returns Nothing here, not 0. Only a load from a row or
            ' an explicit assignment gives this property a number.
            Return Me._Shny_bnrtnk_kgn_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Shny_bnrtnk_kgn_kngk.Equals(Value) = False) Then
                ' If this value is changed and then set back to what was loaded, both events fire
                ' each time. SubmitChanges still compares current values with original ones, so it
                ' writes nothing for this column.
                Me.SendPropertyChanging
                Me._Shny_bnrtnk_kgn_kngk = Value
                Me.SendPropertyChanged("Shny_bnrtnk_kgn_kngk")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Written straight from the reader on load. A NULL column leaves Nothing here, so in this
    ''' field a record loaded from such a row looks the same as a new one.
    ''' </summary>
    Private _Shny_bnrtnk_kgn_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Shny_bnrchk_ipn_kngk</para>
    ''' </summary>
    <Column(Name:="shny_bnrchk_ipn_kngk",Storage:="_Shny_bnrchk_ipn_kngk" ,DbType:="Money")>
    Public Property Shny_bnrchk_ipn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Shny_bnrchk_ipn_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Shny_bnrchk_ipn_kngk.Equals(Value) = False) Then
                ' An UPDATE lists in its SET clause only the columns whose current value differs
                ' from the original. Assigning this one amount therefore does not rewrite the
                ' other Money columns of the row.
                Me.SendPropertyChanging
                Me._Shny_bnrchk_ipn_kngk = Value
                Me.SendPropertyChanged("Shny_bnrchk_ipn_kngk")
            End If
        End Set
    End Property
    Private _Shny_bnrchk_ipn_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Shny_bnrchk_tkti_kngk</para>
    ''' </summary>
    <Column(Name:="shny_bnrchk_tkti_kngk",Storage:="_Shny_bnrchk_tkti_kngk" ,DbType:="Money")>
    Public Property Shny_bnrchk_tkti_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Shny_bnrchk_tkti_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Shny_bnrchk_tkti_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Shny_bnrchk_tkti_kngk = Value
                ' A PropertyChanged handler that throws does so after the assignment, when
                ' PropertyChanging has already fired. The exception reaches the caller of the
                ' setter with the new amount already stored in the record.
                Me.SendPropertyChanged("Shny_bnrchk_tkti_kngk")
            End If
        End Set
    End Property
    Private _Shny_bnrchk_tkti_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Shny_bnrchk_kka_kngk</para>
    ''' </summary>
    <Column(Name:="shny_bnrchk_kka_kngk",Storage:="_Shny_bnrchk_kka_kngk" ,DbType:="Money")>
    Public Property Shny_bnrchk_kka_kngk() As Nullable(Of Decimal)
        Get
            ' The getter returns a copy of the Nullable structure, whose Value is read-only.
            ' Changing a local variable that holds the result never alters this field; only the
            ' setter does.
            Return Me._Shny_bnrchk_kka_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            ' Example: with the field at Nothing, assigning 0 calls Equals(0) on an empty
            ' nullable, which returns False. Both events fire, and 0 rather than NULL is saved.
            If (Me._Shny_bnrchk_kka_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Shny_bnrchk_kka_kngk = Value
                Me.SendPropertyChanged("Shny_bnrchk_kka_kngk")
            End If
        End Set
    End Property
    Private _Shny_bnrchk_kka_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Shny_kbsk_mkoki_kngk</para>
    ''' </summary>
    <Column(Name:="shny_kbsk_mkoki_kngk",Storage:="_Shny_kbsk_mkoki_kngk" ,DbType:="Money")>
    Public Property Shny_kbsk_mkoki_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Shny_kbsk_mkoki_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Shny_kbsk_mkoki_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Shny_kbsk_mkoki_kngk = Value
                Me.SendPropertyChanged("Shny_kbsk_mkoki_kngk")
            End If
        End Set
    End Property
    Private _Shny_kbsk_mkoki_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Shny_kbsk_jojo_kngk</para>
    ''' </summary>
    <Column(Name:="shny_kbsk_jojo_kngk",Storage:="_Shny_kbsk_jojo_kngk" ,DbType:="Money")>
    Public Property Shny_kbsk_jojo_kngk() As Nullable(Of Decimal)
        Get
            ' A bound control that writes back the same number, even with a different number of
            ' decimals, hits the equality test and raises nothing.
            Return Me._Shny_kbsk_jojo_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Shny_kbsk_jojo_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Shny_kbsk_jojo_kngk = Value
                Me.SendPropertyChanged("Shny_kbsk_jojo_kngk")
            End If
        End Set
    End Property
    Private _Shny_kbsk_jojo_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Shny_kbsk_jjhito_kngk</para>
    ''' </summary>
    <Column(Name:="shny_kbsk_jjhito_kngk",Storage:="_Shny_kbsk_jjhito_kngk" ,DbType:="Money")>
    Public Property Shny_kbsk_jjhito_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Shny_kbsk_jjhito_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Shny_kbsk_jjhito_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Shny_kbsk_jjhito_kngk = Value
                Me.SendPropertyChanged("Shny_kbsk_jjhito_kngk")
            End If
        End Set
    End Property
    Private _Shny_kbsk_jjhito_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Shny_bnrskmn_kngk</para>
    ''' </summary>
    <Column(Name:="shny_bnrskmn_kngk",Storage:="_Shny_bnrskmn_kngk" ,DbType:="Money")>
    Public Property Shny_bnrskmn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Shny_bnrskmn_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Shny_bnrskmn_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Shny_bnrskmn_kngk = Value
                Me.SendPropertyChanged("Shny_bnrskmn_kngk")
            End If
        End Set
    End Property
    Private _Shny_bnrskmn_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Shny_snrn_kngk</para>
    ''' </summary>
    <Column(Name:="shny_snrn_kngk",Storage:="_Shny_snrn_kngk" ,DbType:="Money")>
    Public Property Shny_snrn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Shny_snrn_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Shny_snrn_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Shny_snrn_kngk = Value
                Me.SendPropertyChanged("Shny_snrn_kngk")
            End If
        End Set
    End Property
    Private _Shny_snrn_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Shny_tishk_kngk</para>
    ''' </summary>
       <Column(Name:="shny_tishk_kngk",Storage:="_Shny_tishk_kngk" ,DbType:="Money")>
    Public Property Shny_tishk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Shny_tishk_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Shny_tishk_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Shny_tishk_kngk = Value
                Me.SendPropertyChanged("Shny_tishk_kngk")
            End If
        End Set
    End Property
    Private _Shny_tishk_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Shtk_bnrtnk_ipn_kngk</para>
    ''' </summary>
           <Column(Name:="shtk_bnrtnk_ipn_kngk",Storage:="_Shtk_bnrtnk_ipn_kngk" ,DbType:="Money")>
    Public Property Shtk_bnrtnk_ipn_kngk() As Nullable(Of Decimal)
        Get
            ' The Shny_ and Shtk_ members share the same eleven suffixes in the same order, from
            ' bnrtnk_ipn to tishk. Each is a separate Money column, and the class links none of
            ' them.
            Return Me._Shtk_bnrtnk_ipn_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Shtk_bnrtnk_ipn_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Shtk_bnrtnk_ipn_kngk = Value
                Me.SendPropertyChanged("Shtk_bnrtnk_ipn_kngk")
            End If
        End Set
    End Property
    Private _Shtk_bnrtnk_ipn_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Shtk_bnrtnk_kgn_kngk</para>
    ''' </summary>
              <Column(Name:="shtk_bnrtnk_kgn_kngk",Storage:="_Shtk_bnrtnk_kgn_kngk" ,DbType:="Money")>
    Public Property Shtk_bnrtnk_kgn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Shtk_bnrtnk_kgn_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Shtk_bnrtnk_kgn_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Shtk_bnrtnk_kgn_kngk = Value
                Me.SendPropertyChanged("Shtk_bnrtnk_kgn_kngk")
            End If
        End Set
    End Property
    Private _Shtk_bnrtnk_kgn_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Shtk_bnrchk_ipn_kngk</para>
    ''' </summary>
              <Column(Name:="shtk_bnrchk_ipn_kngk",Storage:="_Shtk_bnrchk_ipn_kngk" ,DbType:="Money")>
    Public Property Shtk_bnrchk_ipn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Shtk_bnrchk_ipn_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Shtk_bnrchk_ipn_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Shtk_bnrchk_ipn_kngk = Value
                Me.SendPropertyChanged("Shtk_bnrchk_ipn_kngk")
            End If
        End Set
    End Property
    Private _Shtk_bnrchk_ipn_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Shtk_bnrchk_tkti_kngk</para>
    ''' </summary>
                <Column(Name:="shtk_bnrchk_tkti_kngk",Storage:="_Shtk_bnrchk_tkti_kngk" ,DbType:="Money")>
    Public Property Shtk_bnrchk_tkti_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Shtk_bnrchk_tkti_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Shtk_bnrchk_tkti_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Shtk_bnrchk_tkti_kngk = Value
                Me.SendPropertyChanged("Shtk_bnrchk_tkti_kngk")
            End If
        End Set
    End Property
    Private _Shtk_bnrchk_tkti_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Shtk_bnrchk_kka_kngk</para>
    ''' </summary>
     <Column(Name:="shtk_bnrchk_kka_kngk",Storage:="_Shtk_bnrchk_kka_kngk" ,DbType:="Money")>
    Public Property Shtk_bnrchk_kka_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Shtk_bnrchk_kka_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Shtk_bnrchk_kka_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Shtk_bnrchk_kka_kngk = Value
                Me.SendPropertyChanged("Shtk_bnrchk_kka_kngk")
            End If
        End Set
    End Property
    Private _Shtk_bnrchk_kka_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Shtk_kbsk_mkoki_kngk</para>
    ''' </summary>
     <Column(Name:="shtk_kbsk_mkoki_kngk",Storage:="_Shtk_kbsk_mkoki_kngk" ,DbType:="Money")>
    Public Property Shtk_kbsk_mkoki_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Shtk_kbsk_mkoki_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Shtk_kbsk_mkoki_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Shtk_kbsk_mkoki_kngk = Value
                Me.SendPropertyChanged("Shtk_kbsk_mkoki_kngk")
            End If
        End Set
    End Property
    Private _Shtk_kbsk_mkoki_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Shtk_kbsk_jojo_kngk</para>
    ''' </summary>
      <Column(Name:="shtk_kbsk_jojo_kngk",Storage:="_Shtk_kbsk_jojo_kngk" ,DbType:="Money")>
    Public Property Shtk_kbsk_jojo_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Shtk_kbsk_jojo_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Shtk_kbsk_jojo_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Shtk_kbsk_jojo_kngk = Value
                Me.SendPropertyChanged("Shtk_kbsk_jojo_kngk")
            End If
        End Set
    End Property
    Private _Shtk_kbsk_jojo_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Shtk_kbsk_jjhito_kngk</para>
    ''' </summary>
   <Column(Name:="shtk_kbsk_jjhito_kngk",Storage:="_Shtk_kbsk_jjhito_kngk" ,DbType:="Money")>
    Public Property Shtk_kbsk_jjhito_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Shtk_kbsk_jjhito_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Shtk_kbsk_jjhito_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Shtk_kbsk_jjhito_kngk = Value
                Me.SendPropertyChanged("Shtk_kbsk_jjhito_kngk")
            End If
        End Set
    End Property
    Private _Shtk_kbsk_jjhito_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Shtk_bnrskmn_kngk</para>
    ''' </summary>
    <Column(Name:="shtk_bnrskmn_kngk",Storage:="_Shtk_bnrskmn_kngk" ,DbType:="Money")>
    Public Property Shtk_bnrskmn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Shtk_bnrskmn_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Shtk_bnrskmn_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Shtk_bnrskmn_kngk = Value
                Me.SendPropertyChanged("Shtk_bnrskmn_kngk")
            End If
        End Set
    End Property
    Private _Shtk_bnrskmn_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Shtk_snrn_kngk</para>
    ''' </summary>
    <Column(Name:="shtk_snrn_kngk",Storage:="_Shtk_snrn_kngk" ,DbType:="Money")>
    Public Property Shtk_snrn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Shtk_snrn_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Shtk_snrn_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Shtk_snrn_kngk = Value
                Me.SendPropertyChanged("Shtk_snrn_kngk")
            End If
        End Set
    End Property
    Private _Shtk_snrn_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Shtk_tishk_kngk</para>
    ''' </summary>
    <Column(Name:="shtk_tishk_kngk",Storage:="_Shtk_tishk_kngk" ,DbType:="Money")>
    Public Property Shtk_tishk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Shtk_tishk_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Shtk_tishk_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Shtk_tishk_kngk = Value
                Me.SendPropertyChanged("Shtk_tishk_kngk")
            End If
        End Set
    End Property
    Private _Shtk_tishk_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Zgks_gk_sgkz_kngk</para>
    ''' </summary>
    <Column(Name:="zgks_gk_sgkz_kngk",Storage:="_Zgks_gk_sgkz_kngk" ,DbType:="Money")>
    Public Property Zgks_gk_sgkz_kngk() As Nullable(Of Decimal)
        Get
            ' The Zgks_ members fall into runs. Zgks_kzshtk_ has eight suffixes from sg to tishk,
            ' including kbsk, while Zgks_zgk_ has seven and no kbsk. Zgks_gk_sgkz_kngk,
            ' Zgks_shtk_sshk_kngk and Zgks_gk_zgk_kngk stand alone.
            Return Me._Zgks_gk_sgkz_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Zgks_gk_sgkz_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Zgks_gk_sgkz_kngk = Value
                Me.SendPropertyChanged("Zgks_gk_sgkz_kngk")
            End If
        End Set
    End Property
    Private _Zgks_gk_sgkz_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Zgks_shtk_sshk_kngk</para>
    ''' </summary>
    <Column(Name:="zgks_shtk_sshk_kngk",Storage:="_Zgks_shtk_sshk_kngk" ,DbType:="Money")>
    Public Property Zgks_shtk_sshk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Zgks_shtk_sshk_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Zgks_shtk_sshk_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Zgks_shtk_sshk_kngk = Value
                Me.SendPropertyChanged("Zgks_shtk_sshk_kngk")
            End If
        End Set
    End Property
    Private _Zgks_shtk_sshk_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Zgks_kzshtk_sg_kngk</para>
    ''' </summary>
     <Column(Name:="zgks_kzshtk_sg_kngk",Storage:="_Zgks_kzshtk_sg_kngk" ,DbType:="Money")>
    Public Property Zgks_kzshtk_sg_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Zgks_kzshtk_sg_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Zgks_kzshtk_sg_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Zgks_kzshtk_sg_kngk = Value
                Me.SendPropertyChanged("Zgks_kzshtk_sg_kngk")
            End If
        End Set
    End Property
    Private _Zgks_kzshtk_sg_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Zgks_kzshtk_tnk_kngk</para>
    ''' </summary>
   <Column(Name:="zgks_kzshtk_tnk_kngk",Storage:="_Zgks_kzshtk_tnk_kngk" ,DbType:="Money")>
    Public Property Zgks_kzshtk_tnk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Zgks_kzshtk_tnk_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Zgks_kzshtk_tnk_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Zgks_kzshtk_tnk_kngk = Value
                Me.SendPropertyChanged("Zgks_kzshtk_tnk_kngk")
            End If
        End Set
    End Property
    Private _Zgks_kzshtk_tnk_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Zgks_kzshtk_chk_kngk</para>
    ''' </summary>
     <Column(Name:="zgks_kzshtk_chk_kngk",Storage:="_Zgks_kzshtk_chk_kngk" ,DbType:="Money")>
    Public Property Zgks_kzshtk_chk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Zgks_kzshtk_chk_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Zgks_kzshtk_chk_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Zgks_kzshtk_chk_kngk = Value
                Me.SendPropertyChanged("Zgks_kzshtk_chk_kngk")
            End If
        End Set
    End Property
    Private _Zgks_kzshtk_chk_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Zgks_kzshtk_kbsk_kngk</para>
    ''' </summary>
      <Column(Name:="zgks_kzshtk_kbsk_kngk",Storage:="_Zgks_kzshtk_kbsk_kngk" ,DbType:="Money")>
    Public Property Zgks_kzshtk_kbsk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Zgks_kzshtk_kbsk_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Zgks_kzshtk_kbsk_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Zgks_kzshtk_kbsk_kngk = Value
                Me.SendPropertyChanged("Zgks_kzshtk_kbsk_kngk")
            End If
        End Set
    End Property
    Private _Zgks_kzshtk_kbsk_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Zgks_kzshtk_jjhito_kngk</para>
    ''' </summary>
    <Column(Name:="zgks_kzshtk_jjhito_kngk",Storage:="_Zgks_kzshtk_jjhito_kngk" ,DbType:="Money")>
    Public Property Zgks_kzshtk_jjhito_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Zgks_kzshtk_jjhito_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Zgks_kzshtk_jjhito_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Zgks_kzshtk_jjhito_kngk = Value
                Me.SendPropertyChanged("Zgks_kzshtk_jjhito_kngk")
            End If
        End Set
    End Property
    Private _Zgks_kzshtk_jjhito_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Zgks_kzshtk_skmn_kngk</para>
    ''' </summary>
    <Column(Name:="zgks_kzshtk_skmn_kngk",Storage:="_Zgks_kzshtk_skmn_kngk" ,DbType:="Money")>
    Public Property Zgks_kzshtk_skmn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Zgks_kzshtk_skmn_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Zgks_kzshtk_skmn_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Zgks_kzshtk_skmn_kngk = Value
                Me.SendPropertyChanged("Zgks_kzshtk_skmn_kngk")
            End If
        End Set
    End Property
    Private _Zgks_kzshtk_skmn_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Zgks_kzshtk_snrn_kngk</para>
    ''' </summary>
     <Column(Name:="zgks_kzshtk_snrn_kngk",Storage:="_Zgks_kzshtk_snrn_kngk" ,DbType:="Money")>
    Public Property Zgks_kzshtk_snrn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Zgks_kzshtk_snrn_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Zgks_kzshtk_snrn_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Zgks_kzshtk_snrn_kngk = Value
                Me.SendPropertyChanged("Zgks_kzshtk_snrn_kngk")
            End If
        End Set
    End Property
    Private _Zgks_kzshtk_snrn_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Zgks_kzshtk_tishk_kngk</para>
    ''' </summary>
      <Column(Name:="zgks_kzshtk_tishk_kngk",Storage:="_Zgks_kzshtk_tishk_kngk" ,DbType:="Money")>
    Public Property Zgks_kzshtk_tishk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Zgks_kzshtk_tishk_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Zgks_kzshtk_tishk_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Zgks_kzshtk_tishk_kngk = Value
                Me.SendPropertyChanged("Zgks_kzshtk_tishk_kngk")
            End If
        End Set
    End Property
    Private _Zgks_kzshtk_tishk_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Zgks_zgk_sg_kngk</para>
    ''' </summary>
      <Column(Name:="zgks_zgk_sg_kngk",Storage:="_Zgks_zgk_sg_kngk" ,DbType:="Money")>
    Public Property Zgks_zgk_sg_kngk() As Nullable(Of Decimal)
        Get
            ' Zgks_zgk_sg_kngk begins the Zgks_zgk_ run. It is a separate column from
            ' Zgks_kzshtk_sg_kngk even though the two share a suffix.
            Return Me._Zgks_zgk_sg_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Zgks_zgk_sg_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Zgks_zgk_sg_kngk = Value
                Me.SendPropertyChanged("Zgks_zgk_sg_kngk")
            End If
        End Set
    End Property
    Private _Zgks_zgk_sg_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Zgks_zgk_tnk_kngk</para>
    ''' </summary>
    <Column(Name:="zgks_zgk_tnk_kngk",Storage:="_Zgks_zgk_tnk_kngk" ,DbType:="Money")>
    Public Property Zgks_zgk_tnk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Zgks_zgk_tnk_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Zgks_zgk_tnk_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Zgks_zgk_tnk_kngk = Value
                Me.SendPropertyChanged("Zgks_zgk_tnk_kngk")
            End If
        End Set
    End Property
    Private _Zgks_zgk_tnk_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Zgks_zgk_chk_kngk</para>
    ''' </summary>
    <Column(Name:="zgks_zgk_chk_kngk",Storage:="_Zgks_zgk_chk_kngk" ,DbType:="Money")>
    Public Property Zgks_zgk_chk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Zgks_zgk_chk_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Zgks_zgk_chk_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Zgks_zgk_chk_kngk = Value
                Me.SendPropertyChanged("Zgks_zgk_chk_kngk")
            End If
        End Set
    End Property
    Private _Zgks_zgk_chk_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Zgks_zgk_jjhito_kngk</para>
    ''' </summary>
  <Column(Name:="zgks_zgk_jjhito_kngk",Storage:="_Zgks_zgk_jjhito_kngk" ,DbType:="Money")>
    Public Property Zgks_zgk_jjhito_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Zgks_zgk_jjhito_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Zgks_zgk_jjhito_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Zgks_zgk_jjhito_kngk = Value
                Me.SendPropertyChanged("Zgks_zgk_jjhito_kngk")
            End If
        End Set
    End Property
    Private _Zgks_zgk_jjhito_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Zgks_zgk_skmn_kngk</para>
    ''' </summary>
    <Column(Name:="zgks_zgk_skmn_kngk",Storage:="_Zgks_zgk_skmn_kngk" ,DbType:="Money")>
    Public Property Zgks_zgk_skmn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Zgks_zgk_skmn_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Zgks_zgk_skmn_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Zgks_zgk_skmn_kngk = Value
                Me.SendPropertyChanged("Zgks_zgk_skmn_kngk")
            End If
        End Set
    End Property
    Private _Zgks_zgk_skmn_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Zgks_zgk_snrn_kngk</para>
    ''' </summary>
  <Column(Name:="zgks_zgk_snrn_kngk",Storage:="_Zgks_zgk_snrn_kngk" ,DbType:="Money")>
    Public Property Zgks_zgk_snrn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Zgks_zgk_snrn_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Zgks_zgk_snrn_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Zgks_zgk_snrn_kngk = Value
                Me.SendPropertyChanged("Zgks_zgk_snrn_kngk")
            End If
        End Set
    End Property
    Private _Zgks_zgk_snrn_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Zgks_zgk_tishk_kngk</para>
    ''' </summary>
    <Column(Name:="zgks_zgk_tishk_kngk",Storage:="_Zgks_zgk_tishk_kngk" ,DbType:="Money")>
    Public Property Zgks_zgk_tishk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Zgks_zgk_tishk_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Zgks_zgk_tishk_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Zgks_zgk_tishk_kngk = Value
                Me.SendPropertyChanged("Zgks_zgk_tishk_kngk")
            End If
        End Set
    End Property
    Private _Zgks_zgk_tishk_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Zgks_gk_zgk_kngk</para>
    ''' </summary>
    <Column(Name:="zgks_gk_zgk_kngk",Storage:="_Zgks_gk_zgk_kngk" ,DbType:="Money")>
    Public Property Zgks_gk_zgk_kngk() As Nullable(Of Decimal)
        Get
            ' No setter in this class derives one column from another. Whatever relation this
            ' column has to the others is kept by the code that assigns them, and the class saves
            ' inconsistent values as readily as consistent ones.
            Return Me._Zgks_gk_zgk_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Zgks_gk_zgk_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Zgks_gk_zgk_kngk = Value
                Me.SendPropertyChanged("Zgks_gk_zgk_kngk")
            End If
        End Set
    End Property
    Private _Zgks_gk_zgk_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Othe_kbsk_hnnn_sshk_krks_kngk</para>
    ''' </summary>
 <Column(Name:="othe_kbsk_hnnn_sshk_krks_kngk",Storage:="_Othe_kbsk_hnnn_sshk_krks_kngk" ,DbType:="Money")>
    Public Property Othe_kbsk_hnnn_sshk_krks_kngk() As Nullable(Of Decimal)
        Get
            ' The five Othe_ members pair a hnnn_sshk_krks column with a yknn_krks_snshts column
            ' for kbsk and for skmn, while hito has only the hnnn_sshk_krks one. All five are
            ' independent Money columns.
            Return Me._Othe_kbsk_hnnn_sshk_krks_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Othe_kbsk_hnnn_sshk_krks_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Othe_kbsk_hnnn_sshk_krks_kngk = Value
                Me.SendPropertyChanged("Othe_kbsk_hnnn_sshk_krks_kngk")
            End If
        End Set
    End Property
    Private _Othe_kbsk_hnnn_sshk_krks_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Othe_kbsk_yknn_krks_snshts_kngk</para>
    ''' </summary>
      <Column(Name:="othe_kbsk_yknn_krks_snshts_kngk",Storage:="_Othe_kbsk_yknn_krks_snshts_kngk" ,DbType:="Money")>
    Public Property Othe_kbsk_yknn_krks_snshts_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Othe_kbsk_yknn_krks_snshts_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Othe_kbsk_yknn_krks_snshts_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Othe_kbsk_yknn_krks_snshts_kngk = Value
                Me.SendPropertyChanged("Othe_kbsk_yknn_krks_snshts_kngk")
            End If
        End Set
    End Property
    Private _Othe_kbsk_yknn_krks_snshts_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Othe_hito_hnnn_sshk_krks_kngk</para>
    ''' </summary>
   <Column(Name:="othe_hito_hnnn_sshk_krks_kngk",Storage:="_Othe_hito_hnnn_sshk_krks_kngk" ,DbType:="Money")>
    Public Property Othe_hito_hnnn_sshk_krks_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Othe_hito_hnnn_sshk_krks_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Othe_hito_hnnn_sshk_krks_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Othe_hito_hnnn_sshk_krks_kngk = Value
                Me.SendPropertyChanged("Othe_hito_hnnn_sshk_krks_kngk")
            End If
        End Set
    End Property
    Private _Othe_hito_hnnn_sshk_krks_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Othe_skmn_hnnn_sshk_krks_kngk</para>
    ''' </summary>
    <Column(Name:="othe_skmn_hnnn_sshk_krks_kngk",Storage:="_Othe_skmn_hnnn_sshk_krks_kngk" ,DbType:="Money")>
    Public Property Othe_skmn_hnnn_sshk_krks_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Othe_skmn_hnnn_sshk_krks_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Othe_skmn_hnnn_sshk_krks_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Othe_skmn_hnnn_sshk_krks_kngk = Value
                Me.SendPropertyChanged("Othe_skmn_hnnn_sshk_krks_kngk")
            End If
        End Set
    End Property
    Private _Othe_skmn_hnnn_sshk_krks_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Othe_skmn_yknn_krks_snshts_kngk</para>
    ''' </summary>
   <Column(Name:="othe_skmn_yknn_krks_snshts_kngk",Storage:="_Othe_skmn_yknn_krks_snshts_kngk" ,DbType:="Money")>
    Public Property Othe_skmn_yknn_krks_snshts_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Othe_skmn_yknn_krks_snshts_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Othe_skmn_yknn_krks_snshts_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Othe_skmn_yknn_krks_snshts_kngk = Value
                Me.SendPropertyChanged("Othe_skmn_yknn_krks_snshts_kngk")
            End If
        End Set
    End Property
    Private _Othe_skmn_yknn_krks_snshts_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Ksn_shtk_kbsk_mkoki_kngk</para>
    ''' </summary>
   <Column(Name:="ksn_shtk_kbsk_mkoki_kngk",Storage:="_Ksn_shtk_kbsk_mkoki_kngk" ,DbType:="Money")>
    Public Property Ksn_shtk_kbsk_mkoki_kngk() As Nullable(Of Decimal)
        Get
            ' The Ksn_ members mix Money columns with two Int columns ending in zrts_su. The Int
            ' ones are typed Nullable(Of Integer) rather than Nullable(Of Decimal), so the Money
            ' scale and range do not apply to them.
            Return Me._Ksn_shtk_kbsk_mkoki_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Ksn_shtk_kbsk_mkoki_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Ksn_shtk_kbsk_mkoki_kngk = Value
                Me.SendPropertyChanged("Ksn_shtk_kbsk_mkoki_kngk")
            End If
        End Set
    End Property
    Private _Ksn_shtk_kbsk_mkoki_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Ksn_shtk_kbsk_jojo_kngk</para>
    ''' </summary>
       <Column(Name:="ksn_shtk_kbsk_jojo_kngk",Storage:="_Ksn_shtk_kbsk_jojo_kngk" ,DbType:="Money")>
    Public Property Ksn_shtk_kbsk_jojo_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksn_shtk_kbsk_jojo_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Ksn_shtk_kbsk_jojo_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Ksn_shtk_kbsk_jojo_kngk = Value
                Me.SendPropertyChanged("Ksn_shtk_kbsk_jojo_kngk")
            End If
        End Set
    End Property
    Private _Ksn_shtk_kbsk_jojo_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Ksn_shtk_kbsk_mkoki_zrts_su</para>
    ''' </summary>
    <Column(Name:="ksn_shtk_kbsk_mkoki_zrts_su",Storage:="_Ksn_shtk_kbsk_mkoki_zrts_su" ,DbType:="Int")>
    Public Property Ksn_shtk_kbsk_mkoki_zrts_su() As Nullable(Of Integer)
        Get
            Return Me._Ksn_shtk_kbsk_mkoki_zrts_su
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            ' This is a count held in an Int column, not an amount. Nothing and 0 are distinct
            ' states, and moving between them raises change events.
            If (Me._Ksn_shtk_kbsk_mkoki_zrts_su.Equals(Value) = False) Then
                ' Integer and the SQL Int column share the same range, from -2147483648 to
                ' 2147483647, so any value this property holds fits the column and none overflows
                ' on save.
                Me.SendPropertyChanging
                Me._Ksn_shtk_kbsk_mkoki_zrts_su = Value
                Me.SendPropertyChanged("Ksn_shtk_kbsk_mkoki_zrts_su")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Holds a whole number or Nothing. It is never sent as Money, so the four-place rounding of
    ''' the amount columns does not touch it.
    ''' </summary>
    Private _Ksn_shtk_kbsk_mkoki_zrts_su As Nullable(Of Integer)
    
    ''' <summary>
    '''<para>Column Name:Ksn_shtk_kbsk_jojo_zrts_su</para>
    ''' </summary>
      <Column(Name:="ksn_shtk_kbsk_jojo_zrts_su",Storage:="_Ksn_shtk_kbsk_jojo_zrts_su" ,DbType:="Int")>
    Public Property Ksn_shtk_kbsk_jojo_zrts_su() As Nullable(Of Integer)
        Get
            Return Me._Ksn_shtk_kbsk_jojo_zrts_su
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            If (Me._Ksn_shtk_kbsk_jojo_zrts_su.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Ksn_shtk_kbsk_jojo_zrts_su = Value
                Me.SendPropertyChanged("Ksn_shtk_kbsk_jojo_zrts_su")
            End If
        End Set
    End Property
    Private _Ksn_shtk_kbsk_jojo_zrts_su As Nullable(Of Integer)
    
    ''' <summary>
    '''<para>Column Name:Ksn_zgk_kbsk_mkoki_kngk</para>
    ''' </summary>
      <Column(Name:="ksn_zgk_kbsk_mkoki_kngk",Storage:="_Ksn_zgk_kbsk_mkoki_kngk" ,DbType:="Money")>
    Public Property Ksn_zgk_kbsk_mkoki_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksn_zgk_kbsk_mkoki_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Ksn_zgk_kbsk_mkoki_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Ksn_zgk_kbsk_mkoki_kngk = Value
                Me.SendPropertyChanged("Ksn_zgk_kbsk_mkoki_kngk")
            End If
        End Set
    End Property
    Private _Ksn_zgk_kbsk_mkoki_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Ksn_zgk_kbsk_jojo_kngk</para>
    ''' </summary>
    <Column(Name:="ksn_zgk_kbsk_jojo_kngk",Storage:="_Ksn_zgk_kbsk_jojo_kngk" ,DbType:="Money")>
    Public Property Ksn_zgk_kbsk_jojo_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksn_zgk_kbsk_jojo_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Ksn_zgk_kbsk_jojo_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Ksn_zgk_kbsk_jojo_kngk = Value
                Me.SendPropertyChanged("Ksn_zgk_kbsk_jojo_kngk")
            End If
        End Set
    End Property
    Private _Ksn_zgk_kbsk_jojo_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Ksn_gk_kngk</para>
    ''' </summary>
    <Column(Name:="ksn_gk_kngk",Storage:="_Ksn_gk_kngk" ,DbType:="Money")>
    Public Property Ksn_gk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksn_gk_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Ksn_gk_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Ksn_gk_kngk = Value
                Me.SendPropertyChanged("Ksn_gk_kngk")
            End If
        End Set
    End Property
    Private _Ksn_gk_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Bnrtnk_jkkbn1_mei</para>
    ''' </summary>
   <Column(Name:="bnrtnk_jkkbn1_mei",Storage:="_Bnrtnk_jkkbn1_mei" ,DbType:="NChar(4)")>
    Public Property Bnrtnk_jkkbn1_mei() As String
        Get
            ' A four-character value such as "abcd" fills the NChar(4) column exactly. "" reads
            ' back as four spaces, and Nothing stays NULL because this column allows it.
            Return Me._Bnrtnk_jkkbn1_mei
        End Get
        Set(ByVal Value As String)
            ' NChar(4) pads with spaces, so "ab" is read back as "ab  " and then no longer equals
            ' "ab".
            If (String.Equals(Me._Bnrtnk_jkkbn1_mei, Value) = False) Then
                Me.SendPropertyChanging
                Me._Bnrtnk_jkkbn1_mei = Value
                Me.SendPropertyChanged("Bnrtnk_jkkbn1_mei")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Holds the text as loaded, padding included, or as assigned. Nothing normalizes the value in
    ''' between.
    ''' </summary>
    Private _Bnrtnk_jkkbn1_mei As String
    
    ''' <summary>
    '''<para>Column Name:Bnrtnk_shtkshzr_bsh1_mei</para>
    ''' </summary>
    <Column(Name:="bnrtnk_shtkshzr_bsh1_mei",Storage:="_Bnrtnk_shtkshzr_bsh1_mei" ,DbType:="NVarChar(48)")>
    Public Property Bnrtnk_shtkshzr_bsh1_mei() As String
        Get
            ' The Bnrtnk_ members ending in 1 and in 2 form two groups of the same shape: an
            ' NChar(4), an NVarChar(48) and three Money columns in the order htsykh, sshk,
            ' tkbtskoj. Bnrtnk_jkkbn_kngk, which has no number, is a single Money column after
            ' them.
            Return Me._Bnrtnk_shtkshzr_bsh1_mei
        End Get
        Set(ByVal Value As String)
            ' NVarChar(48) keeps text as given. Text longer than 48 characters is not cut here and
            ' fails only when it reaches the database.
            If (String.Equals(Me._Bnrtnk_shtkshzr_bsh1_mei, Value) = False) Then
                Me.SendPropertyChanging
                Me._Bnrtnk_shtkshzr_bsh1_mei = Value
                Me.SendPropertyChanged("Bnrtnk_shtkshzr_bsh1_mei")
            End If
        End Set
    End Property
    Private _Bnrtnk_shtkshzr_bsh1_mei As String
    
    ''' <summary>
    '''<para>Column Name:Bnrtnk_htsykh1_kngk</para>
    ''' </summary>
      <Column(Name:="bnrtnk_htsykh1_kngk",Storage:="_Bnrtnk_htsykh1_kngk" ,DbType:="Money")>
    Public Property Bnrtnk_htsykh1_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Bnrtnk_htsykh1_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Bnrtnk_htsykh1_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Bnrtnk_htsykh1_kngk = Value
                Me.SendPropertyChanged("Bnrtnk_htsykh1_kngk")
            End If
        End Set
    End Property
    Private _Bnrtnk_htsykh1_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Bnrtnk_sshk1_kngk</para>
    ''' </summary>
    <Column(Name:="bnrtnk_sshk1_kngk",Storage:="_Bnrtnk_sshk1_kngk" ,DbType:="Money")>
    Public Property Bnrtnk_sshk1_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Bnrtnk_sshk1_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Bnrtnk_sshk1_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Bnrtnk_sshk1_kngk = Value
                Me.SendPropertyChanged("Bnrtnk_sshk1_kngk")
            End If
        End Set
    End Property
    Private _Bnrtnk_sshk1_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Bnrtnk_tkbtskoj1_kngk</para>
    ''' </summary>
    <Column(Name:="bnrtnk_tkbtskoj1_kngk",Storage:="_Bnrtnk_tkbtskoj1_kngk" ,DbType:="Money")>
    Public Property Bnrtnk_tkbtskoj1_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Bnrtnk_tkbtskoj1_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Bnrtnk_tkbtskoj1_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Bnrtnk_tkbtskoj1_kngk = Value
                Me.SendPropertyChanged("Bnrtnk_tkbtskoj1_kngk")
            End If
        End Set
    End Property
    Private _Bnrtnk_tkbtskoj1_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Bnrtnk_jkkbn2_mei</para>
    ''' </summary>
   <Column(Name:="bnrtnk_jkkbn2_mei",Storage:="_Bnrtnk_jkkbn2_mei" ,DbType:="NChar(4)")>
    Public Property Bnrtnk_jkkbn2_mei() As String
        Get
            ' Same NChar(4) rules as Bnrtnk_jkkbn1_mei. The two are separate columns, and the
            ' class never copies one into the other.
            Return Me._Bnrtnk_jkkbn2_mei
        End Get
        Set(ByVal Value As String)
            If (String.Equals(Me._Bnrtnk_jkkbn2_mei, Value) = False) Then
                Me.SendPropertyChanging
                Me._Bnrtnk_jkkbn2_mei = Value
                Me.SendPropertyChanged("Bnrtnk_jkkbn2_mei")
            End If
        End Set
    End Property
    Private _Bnrtnk_jkkbn2_mei As String
    
    ''' <summary>
    '''<para>Column Name:Bnrtnk_shtkshzr_bsh2_mei</para>
    ''' </summary>
    <Column(Name:="bnrtnk_shtkshzr_bsh2_mei",Storage:="_Bnrtnk_shtkshzr_bsh2_mei" ,DbType:="NVarChar(48)")>
    Public Property Bnrtnk_shtkshzr_bsh2_mei() As String
        Get
            Return Me._Bnrtnk_shtkshzr_bsh2_mei
        End Get
        Set(ByVal Value As String)
            If (String.Equals(Me._Bnrtnk_shtkshzr_bsh2_mei, Value) = False) Then
                Me.SendPropertyChanging
                Me._Bnrtnk_shtkshzr_bsh2_mei = Value
                Me.SendPropertyChanged("Bnrtnk_shtkshzr_bsh2_mei")
            End If
        End Set
    End Property
    Private _Bnrtnk_shtkshzr_bsh2_mei As String
    
    ''' <summary>
    '''<para>Column Name:Bnrtnk_htsykh2_kngk</para>
    ''' </summary>
    <Column(Name:="bnrtnk_htsykh2_kngk",Storage:="_Bnrtnk_htsykh2_kngk" ,DbType:="Money")>
    Public Property Bnrtnk_htsykh2_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Bnrtnk_htsykh2_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Bnrtnk_htsykh2_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Bnrtnk_htsykh2_kngk = Value
                Me.SendPropertyChanged("Bnrtnk_htsykh2_kngk")
            End If
        End Set
    End Property
    Private _Bnrtnk_htsykh2_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Bnrtnk_sshk2_kngk</para>
    ''' </summary>
    <Column(Name:="bnrtnk_sshk2_kngk",Storage:="_Bnrtnk_sshk2_kngk" ,DbType:="Money")>
    Public Property Bnrtnk_sshk2_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Bnrtnk_sshk2_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Bnrtnk_sshk2_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Bnrtnk_sshk2_kngk = Value
                Me.SendPropertyChanged("Bnrtnk_sshk2_kngk")
            End If
        End Set
    End Property
    Private _Bnrtnk_sshk2_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Bnrtnk_tkbtskoj2_kngk</para>
    ''' </summary>
      <Column(Name:="bnrtnk_tkbtskoj2_kngk",Storage:="_Bnrtnk_tkbtskoj2_kngk" ,DbType:="Money")>
    Public Property Bnrtnk_tkbtskoj2_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Bnrtnk_tkbtskoj2_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Bnrtnk_tkbtskoj2_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Bnrtnk_tkbtskoj2_kngk = Value
                Me.SendPropertyChanged("Bnrtnk_tkbtskoj2_kngk")
            End If
        End Set
    End Property
    Private _Bnrtnk_tkbtskoj2_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Bnrtnk_jkkbn_kngk</para>
    ''' </summary>
    <Column(Name:="bnrtnk_jkkbn_kngk",Storage:="_Bnrtnk_jkkbn_kngk" ,DbType:="Money")>
    Public Property Bnrtnk_jkkbn_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Bnrtnk_jkkbn_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Bnrtnk_jkkbn_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Bnrtnk_jkkbn_kngk = Value
                Me.SendPropertyChanged("Bnrtnk_jkkbn_kngk")
            End If
        End Set
    End Property
    Private _Bnrtnk_jkkbn_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Bunritanki_tokubetsu_kojo_gokei</para>
    ''' </summary>
       <Column(Name:="bunritanki_tokubetsu_kojo_gokei",Storage:="_Bunritanki_tokubetsu_kojo_gokei" ,DbType:="Money")>
    Public Property Bunritanki_tokubetsu_kojo_gokei() As Nullable(Of Decimal)
        Get
            ' Its column name is written out in full, unlike its neighbours, but it maps like any
            ' other Money column. The Name in the attribute must match the database spelling
            ' exactly.
            Return Me._Bunritanki_tokubetsu_kojo_gokei
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Bunritanki_tokubetsu_kojo_gokei.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Bunritanki_tokubetsu_kojo_gokei = Value
                Me.SendPropertyChanged("Bunritanki_tokubetsu_kojo_gokei")
            End If
        End Set
    End Property
    Private _Bunritanki_tokubetsu_kojo_gokei As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Jojo_joto_gensen_zeigaku_gokei</para>
    ''' </summary>
          <Column(Name:="jojo_joto_gensen_zeigaku_gokei",Storage:="_Jojo_joto_gensen_zeigaku_gokei" ,DbType:="Money")>
    Public Property Jojo_joto_gensen_zeigaku_gokei() As Nullable(Of Decimal)
        Get
            Return Me._Jojo_joto_gensen_zeigaku_gokei
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Jojo_joto_gensen_zeigaku_gokei.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Jojo_joto_gensen_zeigaku_gokei = Value
                Me.SendPropertyChanged("Jojo_joto_gensen_zeigaku_gokei")
            End If
        End Set
    End Property
    Private _Jojo_joto_gensen_zeigaku_gokei As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Bnrjojo_shtkshzr_bsh2_mei</para>
    ''' </summary>
      <Column(Name:="bnrjojo_shtkshzr_bsh2_mei",Storage:="_Bnrjojo_shtkshzr_bsh2_mei" ,DbType:="NVarChar(48)")>
    Public Property Bnrjojo_shtkshzr_bsh2_mei() As String
        Get
            ' An NVarChar(48) like the Bnrtnk_ text columns, so there is no padding. A loaded
            ' value equals the assigned one as long as it fit.
            Return Me._Bnrjojo_shtkshzr_bsh2_mei
        End Get
        Set(ByVal Value As String)
            If (String.Equals(Me._Bnrjojo_shtkshzr_bsh2_mei, Value) = False) Then
                Me.SendPropertyChanging
                Me._Bnrjojo_shtkshzr_bsh2_mei = Value
                Me.SendPropertyChanged("Bnrjojo_shtkshzr_bsh2_mei")
            End If
        End Set
    End Property
    Private _Bnrjojo_shtkshzr_bsh2_mei As String
    
    ''' <summary>
    '''<para>Column Name:Bnrjojo_shny_kngk</para>
    ''' </summary>
              <Column(Name:="bnrjojo_shny_kngk",Storage:="_Bnrjojo_shny_kngk" ,DbType:="Money")>
    Public Property Bnrjojo_shny_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Bnrjojo_shny_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Bnrjojo_shny_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Bnrjojo_shny_kngk = Value
                Me.SendPropertyChanged("Bnrjojo_shny_kngk")
            End If
        End Set
    End Property
    Private _Bnrjojo_shny_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Bnrjojo_fsirsh_kngk</para>
    ''' </summary>
    <Column(Name:="bnrjojo_fsirsh_kngk",Storage:="_Bnrjojo_fsirsh_kngk" ,DbType:="Money")>
    Public Property Bnrjojo_fsirsh_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Bnrjojo_fsirsh_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Bnrjojo_fsirsh_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Bnrjojo_fsirsh_kngk = Value
                Me.SendPropertyChanged("Bnrjojo_fsirsh_kngk")
            End If
        End Set
    End Property
    Private _Bnrjojo_fsirsh_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Bnrjojo_sshk_kngk</para>
    ''' </summary>
   <Column(Name:="bnrjojo_sshk_kngk",Storage:="_Bnrjojo_sshk_kngk" ,DbType:="Money")>
    Public Property Bnrjojo_sshk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Bnrjojo_sshk_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Bnrjojo_sshk_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Bnrjojo_sshk_kngk = Value
                Me.SendPropertyChanged("Bnrjojo_sshk_kngk")
            End If
        End Set
    End Property
    Private _Bnrjojo_sshk_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Tihshtk_shtkshzr_bsh_mei</para>
    ''' </summary>
    <Column(Name:="tihshtk_shtkshzr_bsh_mei",Storage:="_Tihshtk_shtkshzr_bsh_mei" ,DbType:="NVarChar(48)")>
    Public Property Tihshtk_shtkshzr_bsh_mei() As String
        Get
            ' The Tihshtk_ Money columns come in pairs: shny_kngk with shny_kngk2 and koj_kngk
            ' with koj_kngk2, while tnk and tkti_ykin each have a shny and a koj column. Every one
            ' of them is saved on its own.
            Return Me._Tihshtk_shtkshzr_bsh_mei
        End Get
        Set(ByVal Value As String)
            If (String.Equals(Me._Tihshtk_shtkshzr_bsh_mei, Value) = False) Then
                Me.SendPropertyChanging
                Me._Tihshtk_shtkshzr_bsh_mei = Value
                Me.SendPropertyChanged("Tihshtk_shtkshzr_bsh_mei")
            End If
        End Set
    End Property
    Private _Tihshtk_shtkshzr_bsh_mei As String
    
    ''' <summary>
    '''<para>Column Name:Tihshtk_shny_kngk</para>
    ''' </summary>
     <Column(Name:="tihshtk_shny_kngk",Storage:="_Tihshtk_shny_kngk" ,DbType:="Money")>
    Public Property Tihshtk_shny_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Tihshtk_shny_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Tihshtk_shny_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Tihshtk_shny_kngk = Value
                Me.SendPropertyChanged("Tihshtk_shny_kngk")
            End If
        End Set
    End Property
    Private _Tihshtk_shny_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Tihshtk_shny_kngk2</para>
    ''' </summary>
   <Column(Name:="tihshtk_shny_kngk2",Storage:="_Tihshtk_shny_kngk2" ,DbType:="Money")>
    Public Property Tihshtk_shny_kngk2() As Nullable(Of Decimal)
        Get
            ' Tihshtk_shny_kngk2 is its own Money column, separate from Tihshtk_shny_kngk. Setting
            ' one never changes the other.
            Return Me._Tihshtk_shny_kngk2
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Tihshtk_shny_kngk2.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Tihshtk_shny_kngk2 = Value
                Me.SendPropertyChanged("Tihshtk_shny_kngk2")
            End If
        End Set
    End Property
    Private _Tihshtk_shny_kngk2 As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Tihshtk_koj_kngk</para>
    ''' </summary>
     <Column(Name:="tihshtk_koj_kngk",Storage:="_Tihshtk_koj_kngk" ,DbType:="Money")>
    Public Property Tihshtk_koj_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Tihshtk_koj_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Tihshtk_koj_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Tihshtk_koj_kngk = Value
                Me.SendPropertyChanged("Tihshtk_koj_kngk")
            End If
        End Set
    End Property
    Private _Tihshtk_koj_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Tihshtk_koj_kngk2</para>
    ''' </summary>
     <Column(Name:="tihshtk_koj_kngk2",Storage:="_Tihshtk_koj_kngk2" ,DbType:="Money")>
    Public Property Tihshtk_koj_kngk2() As Nullable(Of Decimal)
        Get
            Return Me._Tihshtk_koj_kngk2
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Tihshtk_koj_kngk2.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Tihshtk_koj_kngk2 = Value
                Me.SendPropertyChanged("Tihshtk_koj_kngk2")
            End If
        End Set
    End Property
    Private _Tihshtk_koj_kngk2 As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Tihshtk_tnk_shny_kngk</para>
    ''' </summary>
   <Column(Name:="tihshtk_tnk_shny_kngk",Storage:="_Tihshtk_tnk_shny_kngk" ,DbType:="Money")>
    Public Property Tihshtk_tnk_shny_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Tihshtk_tnk_shny_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Tihshtk_tnk_shny_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Tihshtk_tnk_shny_kngk = Value
                Me.SendPropertyChanged("Tihshtk_tnk_shny_kngk")
            End If
        End Set
    End Property
    Private _Tihshtk_tnk_shny_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Tihshtk_tnk_koj_kngk</para>
    ''' </summary>
     <Column(Name:="tihshtk_tnk_koj_kngk",Storage:="_Tihshtk_tnk_koj_kngk" ,DbType:="Money")>
    Public Property Tihshtk_tnk_koj_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Tihshtk_tnk_koj_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Tihshtk_tnk_koj_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Tihshtk_tnk_koj_kngk = Value
                Me.SendPropertyChanged("Tihshtk_tnk_koj_kngk")
            End If
        End Set
    End Property
    Private _Tihshtk_tnk_koj_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Tihshtk_tkti_ykin_shny_kngk</para>
    ''' </summary>
   <Column(Name:="tihshtk_tkti_ykin_shny_kngk",Storage:="_Tihshtk_tkti_ykin_shny_kngk" ,DbType:="Money")>
    Public Property Tihshtk_tkti_ykin_shny_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Tihshtk_tkti_ykin_shny_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Tihshtk_tkti_ykin_shny_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Tihshtk_tkti_ykin_shny_kngk = Value
                Me.SendPropertyChanged("Tihshtk_tkti_ykin_shny_kngk")
            End If
        End Set
    End Property
    Private _Tihshtk_tkti_ykin_shny_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Tihshtk_tkti_ykin_koj_kngk</para>
    ''' </summary>
     <Column(Name:="tihshtk_tkti_ykin_koj_kngk",Storage:="_Tihshtk_tkti_ykin_koj_kngk" ,DbType:="Money")>
    Public Property Tihshtk_tkti_ykin_koj_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Tihshtk_tkti_ykin_koj_kngk
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            If (Me._Tihshtk_tkti_ykin_koj_kngk.Equals(Value) = False) Then
                Me.SendPropertyChanging
                Me._Tihshtk_tkti_ykin_koj_kngk = Value
                Me.SendPropertyChanged("Tihshtk_tkti_ykin_koj_kngk")
            End If
        End Set
    End Property
    Private _Tihshtk_tkti_ykin_koj_kngk As Nullable(Of Decimal)
    
    ''' <summary>
    '''<para>Column Name:Sishksn_date</para>
    ''' </summary>
   <Column(Name:="sishksn_date",Storage:="_Sishksn_date" ,DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Sishksn_date() As Nullable(Of Date)
        Get
            ' Date equality compares ticks, but the SQL DateTime column keeps only about a
            ' three-hundredth of a second. For example, a time ending in .1234567 seconds is read
            ' back as .123, so it no longer equals the value that was assigned.
            Return Me._Sishksn_date
        End Get
        Set(ByVal Value As Nullable(Of Date))
            ' UpdateCheck.Never leaves this column out of the optimistic concurrency check that
            ' LINQ to SQL adds to UPDATE and DELETE. Every other mapped column here uses the
            ' default check. So SubmitChanges reports a conflict if another user changed any of
            ' those columns after this record was loaded, but not if they changed only this one.
            If (Me._Sishksn_date.Equals(Value) = False) Then
                ' Date equality compares ticks only, not Kind, so a Utc value and a Local value
                ' with the same ticks count as equal and raise nothing. A value read from the
                ' DateTime column comes back with Kind Unspecified.
                Me.SendPropertyChanging
                ' Date.MinValue is far earlier than the SQL DateTime column accepts. Storing it
                ' here instead of Nothing passes the setter but fails when the record is saved.
                Me._Sishksn_date = Value
                ' The events fire even when the only difference lies below the column's precision,
                ' such as ticks the DateTime column will round away. Bound screens then refresh
                ' for a change the database will not keep.
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property
    ''' <summary>
    ''' A Nothing date is written as NULL. Because this column is left out of the concurrency check,
    ''' a stale value here does not block an update.
    ''' </summary>
    Private _Sishksn_date As Nullable(Of Date)
    
    ''' <summary>
    '''<para>Column Name:Sishksnusr_mei</para>
    ''' </summary>
    <Column(Name:="sishksnusr_mei",Storage:="_Sishksnusr_mei" ,DbType:="NVarChar(40)")>
    Public Property Sishksnusr_mei() As String
        Get
            ' Like every NVarChar column here, this returns loaded text without padding, and
            ' Nothing for NULL.
            Return Me._Sishksnusr_mei
        End Get
        Set(ByVal Value As String)
            ' NVarChar(40); the setter does not check length.
            If (String.Equals(Me._Sishksnusr_mei, Value) = False) Then
                Me.SendPropertyChanging
                Me._Sishksnusr_mei = Value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property
    Private _Sishksnusr_mei As String
#End Region
	
#Region "Notify Property Changed"
	''' <summary>
	''' A DataContext subscribes to this event on the records it tracks, which is how it learns that
	''' a record changed.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler _
				Implements INotifyPropertyChanging.PropertyChanging
	
	''' <summary>
	''' Bound screens subscribe to this event and refresh only the property named in each notice.
	''' </summary>
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Every setter calls this before writing its field, and only when the value really differs.
	''' Under a DataContext this is the moment the original values are captured for the later
	''' UPDATE. An override must still raise the event, and must raise it before the field changes,
	''' or the first edit of a loaded record is not tracked.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the backing delegate Visual Basic generates for the event. It
		' stays Nothing until someone subscribes.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			' The sender is this record, and the shared argument carries no property name.
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Every setter calls this after writing its field and passes its own property name as a
	''' literal, never Nothing or an empty name. Binding code commonly treats Nothing or an empty
	''' name as a signal to refresh all properties. An override that skips raising the event leaves
	''' listeners such as bound screens unaware of the new value.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		' Checking for a subscriber first avoids building a new argument object on every
		' assignment when no context or screen is listening.
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			' The name passed here must match the property name exactly, including case, because
			' bindings look it up by that text. If a property is renamed without changing the
			' string in its setter, bound screens go on showing the old value.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
#End Region
End Class
End Namespace
