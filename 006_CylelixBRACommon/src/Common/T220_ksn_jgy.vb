' Maps one row of a LINQ to SQL table onto an editable object in which each column is a property
' backed by a private field. The Storage names in the Column attributes tell the DataContext which
' field to fill when it reads a row, so loading bypasses the setters and raises no events. After
' loading, each setter compares the new value with the stored one. Only when they differ does it
' call SendPropertyChanging, write the field and then call SendPropertyChanged with the property
' name. The DataContext's change tracker and any bound UI rely on that pair of events. A row is
' identified by Kaik_nend together with Jgynusi_mei, and the remaining columns repeat a few shapes
' in numbered groups.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
''' <summary>
''' With no Name given, Table maps the class to a table of the same name as the class. Objects are
''' created either by a DataContext when it materializes query results or by calling code before an
''' insert, and both paths rely on the public parameterless constructor.
''' </summary>
<Table()>
Public Class T220_ksn_jgy
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' A single args object is shared by every instance and every property, because the changing
    ''' notification here never carries a property name. A PropertyChanging handler therefore learns
    ''' only which object is about to change, not which member. Since the field is private and never
    ''' reassigned in this class, no allocation happens per set.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' First key part. A new instance starts at 0 until it is assigned, and as a plain Integer it
    ''' can never be Nothing, which matches Int NOT NULL.
    ''' </summary>
    Private _Kaik_nend As Integer

    ''' <summary>
    ''' Second key part. It starts as Nothing in a new instance, which the NOT NULL column cannot
    ''' store, so it has to be assigned before the row is inserted.
    ''' </summary>
    Private _Jgynusi_mei As String

    ''' <summary>
    ''' The fields from here up to the Fdsn ones form five numbered slots. Each slot holds a String
    ''' shme, a String zkgr, a Byte juj_tsk, a Decimal goki and a birth date. The slots are
    ''' independent: changing or clearing one never touches another.
    ''' </summary>
    Private _Jgy_snjkyr_shme1_mei As String

    Private _Jgy_snjkyr_zkgr1_mei As String

    ''' <summary>
    ''' Nullable, so that a NULL TinyInt column comes back as no value rather than 0. Readers have
    ''' to check HasValue instead of assuming a number.
    ''' </summary>
    Private _Jgy_snjkyr_juj_tsk1_su As System.Nullable(Of Byte)

    ''' <summary>
    ''' Nullable Decimal for a Money column. No value and zero are distinct states, and only no
    ''' value maps to NULL.
    ''' </summary>
    Private _Jgy_snjkyr_goki1_kngk As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Every DateTime column in this class, and only those, is marked UpdateCheck.Never in its
    ''' Column attribute.
    ''' </summary>
    Private _Jgy_snjkyr_birth_date1 As System.Nullable(Of Date)

    Private _Jgy_snjkyr_shme2_mei As String

    Private _Jgy_snjkyr_zkgr2_mei As String

    Private _Jgy_snjkyr_juj_tsk2_su As System.Nullable(Of Byte)

    Private _Jgy_snjkyr_goki2_kngk As System.Nullable(Of Decimal)

    Private _Jgy_snjkyr_birth_date2 As System.Nullable(Of Date)

    Private _Jgy_snjkyr_shme3_mei As String

    Private _Jgy_snjkyr_zkgr3_mei As String

    Private _Jgy_snjkyr_juj_tsk3_su As System.Nullable(Of Byte)

    Private _Jgy_snjkyr_goki3_kngk As System.Nullable(Of Decimal)

    Private _Jgy_snjkyr_birth_date3 As System.Nullable(Of Date)

    Private _Jgy_snjkyr_shme4_mei As String

    Private _Jgy_snjkyr_zkgr4_mei As String

    Private _Jgy_snjkyr_juj_tsk4_su As System.Nullable(Of Byte)

    Private _Jgy_snjkyr_goki4_kngk As System.Nullable(Of Decimal)

    Private _Jgy_snjkyr_birth_date4 As System.Nullable(Of Date)

    Private _Jgy_snjkyr_shme5_mei As String

    Private _Jgy_snjkyr_zkgr5_mei As String

    Private _Jgy_snjkyr_juj_tsk5_su As System.Nullable(Of Byte)

    Private _Jgy_snjkyr_goki5_kngk As System.Nullable(Of Decimal)

    Private _Jgy_snjkyr_birth_date5 As System.Nullable(Of Date)

    ''' <summary>
    ''' A single unnumbered slot with the same shapes as the Jgy slots. Its amount field is gk_snjys
    ''' instead of goki, and its date field is named _Fdsn_birth_date5.
    ''' </summary>
    Private _Fdsn_snjkyr_shme_mei As String

    Private _Fdsn_snjkyr_zkgr_mei As String

    Private _Fdsn_snjkyr_juj_tsk_su As System.Nullable(Of Byte)

    Private _Fdsn_gk_snjys_kngk As System.Nullable(Of Decimal)

    Private _Fdsn_birth_date5 As System.Nullable(Of Date)

    ''' <summary>
    ''' Four numbered Ngy slots follow, laid out like the Jgy slots. Their amount field is named
    ''' gk_snjkyrN_shky_kngk, where N is the slot number.
    ''' </summary>
    Private _Ngy_snjkyr_shme1_mei As String

    Private _Ngy_snjkyr_zkgr1_mei As String

    Private _Ngy_snjkyr_juj_tsk1_su As System.Nullable(Of Byte)

    Private _Ngy_gk_snjkyr1_shky_kngk As System.Nullable(Of Decimal)

    Private _Ngy_snjkyr_birth_date1 As System.Nullable(Of Date)

    Private _Ngy_snjkyr_shme2_mei As String

    Private _Ngy_snjkyr_zkgr2_mei As String

    Private _Ngy_snjkyr_juj_tsk2_su As System.Nullable(Of Byte)

    Private _Ngy_gk_snjkyr2_shky_kngk As System.Nullable(Of Decimal)

    Private _Ngy_snjkyr_birth_date2 As System.Nullable(Of Date)

    Private _Ngy_snjkyr_shme3_mei As String

    Private _Ngy_snjkyr_zkgr3_mei As String

    Private _Ngy_snjkyr_juj_tsk3_su As System.Nullable(Of Byte)

    Private _Ngy_gk_snjkyr3_shky_kngk As System.Nullable(Of Decimal)

    Private _Ngy_snjkyr_birth_date3 As System.Nullable(Of Date)

    Private _Ngy_snjkyr_shme4_mei As String

    Private _Ngy_snjkyr_zkgr4_mei As String

    Private _Ngy_snjkyr_juj_tsk4_su As System.Nullable(Of Byte)

    Private _Ngy_gk_snjkyr4_shky_kngk As System.Nullable(Of Decimal)

    Private _Ngy_snjkyr_birth_date4 As System.Nullable(Of Date)

    ''' <summary>
    ''' The last two fields sit outside any slot: a nullable date and a String mapped to
    ''' NVarChar(40).
    ''' </summary>
    Private _Sishksn_date As System.Nullable(Of Date)

    Private _Sishksnusr_mei As String

    ''' <summary>
    ''' Left empty because LINQ to SQL needs a public parameterless constructor to materialize rows.
    ''' Every field keeps its default (0, Nothing or no value) until it is loaded or set.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' First half of the composite primary key. The DataContext uses the key pair to find an
    ''' already tracked object for a row. It refuses a changed key value on an attached object when
    ''' changes are submitted, so a new value here only takes effect on objects not yet attached.
    ''' </summary>
    <Column(Name:="kaik_nend", Storage:="_Kaik_nend", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property Kaik_nend() As Integer
        Set(ByVal value As Integer)
            ' Plain Integer equality. With 5 stored, setting 5 raises no event, and the change
            ' tracker leaves the object unmodified.
            If ((_Kaik_nend = value) _
                        = False) Then
                ' This has to run before the field is written. The tracker reacts to
                ' PropertyChanging by copying the object's current values as its original state.
                ' Writing first would record the new value as the original, and the change would
                ' never reach the database.
                Me.SendPropertyChanging()
                _Kaik_nend = value
                ' Passes the property name rather than the column name, so listeners such as data
                ' bindings match it against Kaik_nend, not kaik_nend.
                Me.SendPropertyChanged("Kaik_nend")
            End If
        End Set
        Get
            Return _Kaik_nend
        End Get
    End Property

    ''' <summary>
    ''' Second key part, NVarChar(24) NOT NULL. CanBeNull False is only mapping metadata: the setter
    ''' below still accepts Nothing, and the database constraint takes effect only when the row is
    ''' written.
    ''' </summary>
    <Column(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property Jgynusi_mei() As String
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side without throwing and
            ' compares ordinally and case-sensitively. Going from Nothing to "x", or from "a" to
            ' "A", counts as a change and raises both events.
            If (String.Equals(_Jgynusi_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Jgynusi_mei = value
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
        Get
            Return _Jgynusi_mei
        End Get
    End Property

    ''' <summary>
    ''' Mapped to NVarChar(10). The setter checks no length, so an 11-character value is accepted in
    ''' memory and meets the limit only when the database receives it.
    ''' </summary>
    <Column(Name:="jgy_snjkyr_shme1_mei", Storage:="_Jgy_snjkyr_shme1_mei", DbType:="NVarChar(10)")>
    Public Property Jgy_snjkyr_shme1_mei() As String
        Set(ByVal value As String)
            If (String.Equals(_Jgy_snjkyr_shme1_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Jgy_snjkyr_shme1_mei = value
                Me.SendPropertyChanged("Jgy_snjkyr_shme1_mei")
            End If
        End Set
        Get
            Return _Jgy_snjkyr_shme1_mei
        End Get
    End Property

    ''' <summary>
    ''' NVarChar(2) gives this column room for at most two characters, the tightest string limit in
    ''' the class.
    ''' </summary>
    <Column(Name:="jgy_snjkyr_zkgr1_mei", Storage:="_Jgy_snjkyr_zkgr1_mei", DbType:="NVarChar(2)")>
    Public Property Jgy_snjkyr_zkgr1_mei() As String
        Set(ByVal value As String)
            If (String.Equals(_Jgy_snjkyr_zkgr1_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Jgy_snjkyr_zkgr1_mei = value
                Me.SendPropertyChanged("Jgy_snjkyr_zkgr1_mei")
            End If
        End Set
        Get
            Return _Jgy_snjkyr_zkgr1_mei
        End Get
    End Property

    ''' <summary>
    ''' TinyInt maps to Byte, so values lie between 0 and 255. Converting a larger Integer to Byte
    ''' in calling code overflows before this setter is reached.
    ''' </summary>
    <Column(Name:="jgy_snjkyr_juj_tsk1_su", Storage:="_Jgy_snjkyr_juj_tsk1_su", DbType:="TinyInt")>
    Public Property Jgy_snjkyr_juj_tsk1_su() As System.Nullable(Of Byte)
        Set(ByVal value As System.Nullable(Of Byte))
            ' Nullable.Equals treats two no-value states as equal and a no-value state versus any
            ' value as different. With no value stored, setting Nothing fires nothing. With 3
            ' stored, setting Nothing clears the field and raises both events.
            If (_Jgy_snjkyr_juj_tsk1_su.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Jgy_snjkyr_juj_tsk1_su = value
                Me.SendPropertyChanged("Jgy_snjkyr_juj_tsk1_su")
            End If
        End Set
        Get
            Return _Jgy_snjkyr_juj_tsk1_su
        End Get
    End Property

    ''' <summary>
    ''' SQL Server money keeps four decimal places, so a Decimal with more fractional digits is not
    ''' stored exactly as it is held here.
    ''' </summary>
    <Column(Name:="jgy_snjkyr_goki1_kngk", Storage:="_Jgy_snjkyr_goki1_kngk", DbType:="Money")>
    Public Property Jgy_snjkyr_goki1_kngk() As System.Nullable(Of Decimal)
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Decimal equality ignores scale. With 1.5 stored, setting 1.50 compares equal, so no
            ' events fire and the field keeps the value 1.5 with its original scale.
            If (_Jgy_snjkyr_goki1_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Jgy_snjkyr_goki1_kngk = value
                Me.SendPropertyChanged("Jgy_snjkyr_goki1_kngk")
            End If
        End Set
        Get
            Return _Jgy_snjkyr_goki1_kngk
        End Get
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the optimistic-concurrency WHERE clause the
    ''' DataContext builds for an update. A concurrent change to it alone therefore raises no change
    ''' conflict, while the non-date columns keep the default check.
    ''' </summary>
    <Column(Name:="jgy_snjkyr_birth_date1", Storage:="_Jgy_snjkyr_birth_date1", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Jgy_snjkyr_birth_date1() As System.Nullable(Of Date)
        Set(ByVal value As System.Nullable(Of Date))
            ' DateTime equality compares ticks only. Two values with the same ticks but a
            ' different Kind count as equal, so setting one over the other raises no events and
            ' keeps the stored Kind.
            If (_Jgy_snjkyr_birth_date1.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Jgy_snjkyr_birth_date1 = value
                Me.SendPropertyChanged("Jgy_snjkyr_birth_date1")
            End If
        End Set
        Get
            Return _Jgy_snjkyr_birth_date1
        End Get
    End Property

    ''' <summary>
    ''' Slot 2 repeats slot 1's column shapes and rules. Each slot property is mapped to its own
    ''' column, so setting slot 2 never copies into or shifts slot 1.
    ''' </summary>
    <Column(Name:="jgy_snjkyr_shme2_mei", Storage:="_Jgy_snjkyr_shme2_mei", DbType:="NVarChar(10)")>
    Public Property Jgy_snjkyr_shme2_mei() As String
        Set(ByVal value As String)
            If (String.Equals(_Jgy_snjkyr_shme2_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Jgy_snjkyr_shme2_mei = value
                Me.SendPropertyChanged("Jgy_snjkyr_shme2_mei")
            End If
        End Set
        Get
            Return _Jgy_snjkyr_shme2_mei
        End Get
    End Property

    <Column(Name:="jgy_snjkyr_zkgr2_mei", Storage:="_Jgy_snjkyr_zkgr2_mei", DbType:="NVarChar(2)")>
    Public Property Jgy_snjkyr_zkgr2_mei() As String
        Set(ByVal value As String)
            If (String.Equals(_Jgy_snjkyr_zkgr2_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Jgy_snjkyr_zkgr2_mei = value
                Me.SendPropertyChanged("Jgy_snjkyr_zkgr2_mei")
            End If
        End Set
        Get
            Return _Jgy_snjkyr_zkgr2_mei
        End Get
    End Property

    ''' <summary>
    ''' Same Byte range and Nullable comparison as slot 1. A value of 0 here is a real value and is
    ''' written as 0, not NULL.
    ''' </summary>
    <Column(Name:="jgy_snjkyr_juj_tsk2_su", Storage:="_Jgy_snjkyr_juj_tsk2_su", DbType:="TinyInt")>
    Public Property Jgy_snjkyr_juj_tsk2_su() As System.Nullable(Of Byte)
        Set(ByVal value As System.Nullable(Of Byte))
            If (_Jgy_snjkyr_juj_tsk2_su.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Jgy_snjkyr_juj_tsk2_su = value
                Me.SendPropertyChanged("Jgy_snjkyr_juj_tsk2_su")
            End If
        End Set
        Get
            Return _Jgy_snjkyr_juj_tsk2_su
        End Get
    End Property

    <Column(Name:="jgy_snjkyr_goki2_kngk", Storage:="_Jgy_snjkyr_goki2_kngk", DbType:="Money")>
    Public Property Jgy_snjkyr_goki2_kngk() As System.Nullable(Of Decimal)
        Set(ByVal value As System.Nullable(Of Decimal))
            If (_Jgy_snjkyr_goki2_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Jgy_snjkyr_goki2_kngk = value
                Me.SendPropertyChanged("Jgy_snjkyr_goki2_kngk")
            End If
        End Set
        Get
            Return _Jgy_snjkyr_goki2_kngk
        End Get
    End Property

    ''' <summary>
    ''' Because this date column is excluded from update checks, the WHERE clause of an update for
    ''' this row compares only the key and the non-date columns against their original values.
    ''' </summary>
    <Column(Name:="jgy_snjkyr_birth_date2", Storage:="_Jgy_snjkyr_birth_date2", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Jgy_snjkyr_birth_date2() As System.Nullable(Of Date)
        Set(ByVal value As System.Nullable(Of Date))
            If (_Jgy_snjkyr_birth_date2.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Jgy_snjkyr_birth_date2 = value
                Me.SendPropertyChanged("Jgy_snjkyr_birth_date2")
            End If
        End Set
        Get
            Return _Jgy_snjkyr_birth_date2
        End Get
    End Property

    ''' <summary>
    ''' Slot 3 follows the same pattern, with its own five columns.
    ''' </summary>
    <Column(Name:="jgy_snjkyr_shme3_mei", Storage:="_Jgy_snjkyr_shme3_mei", DbType:="NVarChar(10)")>
    Public Property Jgy_snjkyr_shme3_mei() As String
        Set(ByVal value As String)
            If (String.Equals(_Jgy_snjkyr_shme3_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Jgy_snjkyr_shme3_mei = value
                Me.SendPropertyChanged("Jgy_snjkyr_shme3_mei")
            End If
        End Set
        Get
            Return _Jgy_snjkyr_shme3_mei
        End Get
    End Property

    <Column(Name:="jgy_snjkyr_zkgr3_mei", Storage:="_Jgy_snjkyr_zkgr3_mei", DbType:="NVarChar(2)")>
    Public Property Jgy_snjkyr_zkgr3_mei() As String
        Set(ByVal value As String)
            If (String.Equals(_Jgy_snjkyr_zkgr3_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Jgy_snjkyr_zkgr3_mei = value
                Me.SendPropertyChanged("Jgy_snjkyr_zkgr3_mei")
            End If
        End Set
        Get
            Return _Jgy_snjkyr_zkgr3_mei
        End Get
    End Property

    <Column(Name:="jgy_snjkyr_juj_tsk3_su", Storage:="_Jgy_snjkyr_juj_tsk3_su", DbType:="TinyInt")>
    Public Property Jgy_snjkyr_juj_tsk3_su() As System.Nullable(Of Byte)
        Set(ByVal value As System.Nullable(Of Byte))
            If (_Jgy_snjkyr_juj_tsk3_su.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Jgy_snjkyr_juj_tsk3_su = value
                Me.SendPropertyChanged("Jgy_snjkyr_juj_tsk3_su")
            End If
        End Set
        Get
            Return _Jgy_snjkyr_juj_tsk3_su
        End Get
    End Property

    <Column(Name:="jgy_snjkyr_goki3_kngk", Storage:="_Jgy_snjkyr_goki3_kngk", DbType:="Money")>
    Public Property Jgy_snjkyr_goki3_kngk() As System.Nullable(Of Decimal)
        Set(ByVal value As System.Nullable(Of Decimal))
            If (_Jgy_snjkyr_goki3_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Jgy_snjkyr_goki3_kngk = value
                Me.SendPropertyChanged("Jgy_snjkyr_goki3_kngk")
            End If
        End Set
        Get
            Return _Jgy_snjkyr_goki3_kngk
        End Get
    End Property

    <Column(Name:="jgy_snjkyr_birth_date3", Storage:="_Jgy_snjkyr_birth_date3", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Jgy_snjkyr_birth_date3() As System.Nullable(Of Date)
        Set(ByVal value As System.Nullable(Of Date))
            If (_Jgy_snjkyr_birth_date3.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Jgy_snjkyr_birth_date3 = value
                Me.SendPropertyChanged("Jgy_snjkyr_birth_date3")
            End If
        End Set
        Get
            Return _Jgy_snjkyr_birth_date3
        End Get
    End Property

    ''' <summary>
    ''' Slot 4 follows the same pattern. Nothing in the class ties a slot's shme to its zkgr, so one
    ''' can hold a value while the other is Nothing.
    ''' </summary>
    <Column(Name:="jgy_snjkyr_shme4_mei", Storage:="_Jgy_snjkyr_shme4_mei", DbType:="NVarChar(10)")>
    Public Property Jgy_snjkyr_shme4_mei() As String
        Set(ByVal value As String)
            If (String.Equals(_Jgy_snjkyr_shme4_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Jgy_snjkyr_shme4_mei = value
                Me.SendPropertyChanged("Jgy_snjkyr_shme4_mei")
            End If
        End Set
        Get
            Return _Jgy_snjkyr_shme4_mei
        End Get
    End Property

    <Column(Name:="jgy_snjkyr_zkgr4_mei", Storage:="_Jgy_snjkyr_zkgr4_mei", DbType:="NVarChar(2)")>
    Public Property Jgy_snjkyr_zkgr4_mei() As String
        Set(ByVal value As String)
            If (String.Equals(_Jgy_snjkyr_zkgr4_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Jgy_snjkyr_zkgr4_mei = value
                Me.SendPropertyChanged("Jgy_snjkyr_zkgr4_mei")
            End If
        End Set
        Get
            Return _Jgy_snjkyr_zkgr4_mei
        End Get
    End Property

    <Column(Name:="jgy_snjkyr_juj_tsk4_su", Storage:="_Jgy_snjkyr_juj_tsk4_su", DbType:="TinyInt")>
    Public Property Jgy_snjkyr_juj_tsk4_su() As System.Nullable(Of Byte)
        Set(ByVal value As System.Nullable(Of Byte))
            If (_Jgy_snjkyr_juj_tsk4_su.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Jgy_snjkyr_juj_tsk4_su = value
                Me.SendPropertyChanged("Jgy_snjkyr_juj_tsk4_su")
            End If
        End Set
        Get
            Return _Jgy_snjkyr_juj_tsk4_su
        End Get
    End Property

    <Column(Name:="jgy_snjkyr_goki4_kngk", Storage:="_Jgy_snjkyr_goki4_kngk", DbType:="Money")>
    Public Property Jgy_snjkyr_goki4_kngk() As System.Nullable(Of Decimal)
        Set(ByVal value As System.Nullable(Of Decimal))
            If (_Jgy_snjkyr_goki4_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Jgy_snjkyr_goki4_kngk = value
                Me.SendPropertyChanged("Jgy_snjkyr_goki4_kngk")
            End If
        End Set
        Get
            Return _Jgy_snjkyr_goki4_kngk
        End Get
    End Property

    <Column(Name:="jgy_snjkyr_birth_date4", Storage:="_Jgy_snjkyr_birth_date4", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Jgy_snjkyr_birth_date4() As System.Nullable(Of Date)
        Set(ByVal value As System.Nullable(Of Date))
            If (_Jgy_snjkyr_birth_date4.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Jgy_snjkyr_birth_date4 = value
                Me.SendPropertyChanged("Jgy_snjkyr_birth_date4")
            End If
        End Set
        Get
            Return _Jgy_snjkyr_birth_date4
        End Get
    End Property

    ''' <summary>
    ''' Slot 5 is the last Jgy slot. No member moves data between slots, so a gap such as an empty
    ''' slot 3 with slot 5 filled is kept exactly as set.
    ''' </summary>
    <Column(Name:="jgy_snjkyr_shme5_mei", Storage:="_Jgy_snjkyr_shme5_mei", DbType:="NVarChar(10)")>
    Public Property Jgy_snjkyr_shme5_mei() As String
        Set(ByVal value As String)
            If (String.Equals(_Jgy_snjkyr_shme5_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Jgy_snjkyr_shme5_mei = value
                Me.SendPropertyChanged("Jgy_snjkyr_shme5_mei")
            End If
        End Set
        Get
            Return _Jgy_snjkyr_shme5_mei
        End Get
    End Property

    <Column(Name:="jgy_snjkyr_zkgr5_mei", Storage:="_Jgy_snjkyr_zkgr5_mei", DbType:="NVarChar(2)")>
    Public Property Jgy_snjkyr_zkgr5_mei() As String
        Set(ByVal value As String)
            If (String.Equals(_Jgy_snjkyr_zkgr5_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Jgy_snjkyr_zkgr5_mei = value
                Me.SendPropertyChanged("Jgy_snjkyr_zkgr5_mei")
            End If
        End Set
        Get
            Return _Jgy_snjkyr_zkgr5_mei
        End Get
    End Property

    <Column(Name:="jgy_snjkyr_juj_tsk5_su", Storage:="_Jgy_snjkyr_juj_tsk5_su", DbType:="TinyInt")>
    Public Property Jgy_snjkyr_juj_tsk5_su() As System.Nullable(Of Byte)
        Set(ByVal value As System.Nullable(Of Byte))
            If (_Jgy_snjkyr_juj_tsk5_su.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Jgy_snjkyr_juj_tsk5_su = value
                Me.SendPropertyChanged("Jgy_snjkyr_juj_tsk5_su")
            End If
        End Set
        Get
            Return _Jgy_snjkyr_juj_tsk5_su
        End Get
    End Property

    <Column(Name:="jgy_snjkyr_goki5_kngk", Storage:="_Jgy_snjkyr_goki5_kngk", DbType:="Money")>
    Public Property Jgy_snjkyr_goki5_kngk() As System.Nullable(Of Decimal)
        Set(ByVal value As System.Nullable(Of Decimal))
            If (_Jgy_snjkyr_goki5_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Jgy_snjkyr_goki5_kngk = value
                Me.SendPropertyChanged("Jgy_snjkyr_goki5_kngk")
            End If
        End Set
        Get
            Return _Jgy_snjkyr_goki5_kngk
        End Get
    End Property

    ''' <summary>
    ''' Last Jgy date column. Like the other dates, it is written on update but never compared for
    ''' conflicts.
    ''' </summary>
    <Column(Name:="jgy_snjkyr_birth_date5", Storage:="_Jgy_snjkyr_birth_date5", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Jgy_snjkyr_birth_date5() As System.Nullable(Of Date)
        Set(ByVal value As System.Nullable(Of Date))
            If (_Jgy_snjkyr_birth_date5.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Jgy_snjkyr_birth_date5 = value
                Me.SendPropertyChanged("Jgy_snjkyr_birth_date5")
            End If
        End Set
        Get
            Return _Jgy_snjkyr_birth_date5
        End Get
    End Property

    ''' <summary>
    ''' The single Fdsn slot has the same string limits as the numbered slots: NVarChar(10) here and
    ''' NVarChar(2) for its zkgr column.
    ''' </summary>
    <Column(Name:="fdsn_snjkyr_shme_mei", Storage:="_Fdsn_snjkyr_shme_mei", DbType:="NVarChar(10)")>
    Public Property Fdsn_snjkyr_shme_mei() As String
        Set(ByVal value As String)
            If (String.Equals(_Fdsn_snjkyr_shme_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Fdsn_snjkyr_shme_mei = value
                Me.SendPropertyChanged("Fdsn_snjkyr_shme_mei")
            End If
        End Set
        Get
            Return _Fdsn_snjkyr_shme_mei
        End Get
    End Property

    <Column(Name:="fdsn_snjkyr_zkgr_mei", Storage:="_Fdsn_snjkyr_zkgr_mei", DbType:="NVarChar(2)")>
    Public Property Fdsn_snjkyr_zkgr_mei() As String
        Set(ByVal value As String)
            If (String.Equals(_Fdsn_snjkyr_zkgr_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Fdsn_snjkyr_zkgr_mei = value
                Me.SendPropertyChanged("Fdsn_snjkyr_zkgr_mei")
            End If
        End Set
        Get
            Return _Fdsn_snjkyr_zkgr_mei
        End Get
    End Property

    ''' <summary>
    ''' Same Byte range and no-value handling as the juj_tsk columns of the Jgy slots.
    ''' </summary>
    <Column(Name:="fdsn_snjkyr_juj_tsk_su", Storage:="_Fdsn_snjkyr_juj_tsk_su", DbType:="TinyInt")>
    Public Property Fdsn_snjkyr_juj_tsk_su() As System.Nullable(Of Byte)
        Set(ByVal value As System.Nullable(Of Byte))
            If (_Fdsn_snjkyr_juj_tsk_su.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Fdsn_snjkyr_juj_tsk_su = value
                Me.SendPropertyChanged("Fdsn_snjkyr_juj_tsk_su")
            End If
        End Set
        Get
            Return _Fdsn_snjkyr_juj_tsk_su
        End Get
    End Property

    ''' <summary>
    ''' No value and 0 differ here. Setting 0 over no value raises both events and, once submitted,
    ''' writes 0 instead of NULL.
    ''' </summary>
    <Column(Name:="fdsn_gk_snjys_kngk", Storage:="_Fdsn_gk_snjys_kngk", DbType:="Money")>
    Public Property Fdsn_gk_snjys_kngk() As System.Nullable(Of Decimal)
        Set(ByVal value As System.Nullable(Of Decimal))
            If (_Fdsn_gk_snjys_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Fdsn_gk_snjys_kngk = value
                Me.SendPropertyChanged("Fdsn_gk_snjys_kngk")
            End If
        End Set
        Get
            Return _Fdsn_gk_snjys_kngk
        End Get
    End Property

    ''' <summary>
    ''' The property keeps the name of its field and column, fdsn_birth_date5. Like every DateTime
    ''' column here, it is excluded from update checks.
    ''' </summary>
    <Column(Name:="fdsn_birth_date5", Storage:="_Fdsn_birth_date5", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Fdsn_birth_date5() As System.Nullable(Of Date)
        Set(ByVal value As System.Nullable(Of Date))
            If (_Fdsn_birth_date5.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Fdsn_birth_date5 = value
                Me.SendPropertyChanged("Fdsn_birth_date5")
            End If
        End Set
        Get
            Return _Fdsn_birth_date5
        End Get
    End Property

    ''' <summary>
    ''' First Ngy slot. Its String, Byte and date columns follow the same rules as the Jgy slots.
    ''' </summary>
    <Column(Name:="ngy_snjkyr_shme1_mei", Storage:="_Ngy_snjkyr_shme1_mei", DbType:="NVarChar(10)")>
    Public Property Ngy_snjkyr_shme1_mei() As String
        Set(ByVal value As String)
            If (String.Equals(_Ngy_snjkyr_shme1_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Ngy_snjkyr_shme1_mei = value
                Me.SendPropertyChanged("Ngy_snjkyr_shme1_mei")
            End If
        End Set
        Get
            Return _Ngy_snjkyr_shme1_mei
        End Get
    End Property

    <Column(Name:="ngy_snjkyr_zkgr1_mei", Storage:="_Ngy_snjkyr_zkgr1_mei", DbType:="NVarChar(2)")>
    Public Property Ngy_snjkyr_zkgr1_mei() As String
        Set(ByVal value As String)
            If (String.Equals(_Ngy_snjkyr_zkgr1_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Ngy_snjkyr_zkgr1_mei = value
                Me.SendPropertyChanged("Ngy_snjkyr_zkgr1_mei")
            End If
        End Set
        Get
            Return _Ngy_snjkyr_zkgr1_mei
        End Get
    End Property

    <Column(Name:="ngy_snjkyr_juj_tsk1_su", Storage:="_Ngy_snjkyr_juj_tsk1_su", DbType:="TinyInt")>
    Public Property Ngy_snjkyr_juj_tsk1_su() As System.Nullable(Of Byte)
        Set(ByVal value As System.Nullable(Of Byte))
            If (_Ngy_snjkyr_juj_tsk1_su.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Ngy_snjkyr_juj_tsk1_su = value
                Me.SendPropertyChanged("Ngy_snjkyr_juj_tsk1_su")
            End If
        End Set
        Get
            Return _Ngy_snjkyr_juj_tsk1_su
        End Get
    End Property

    ''' <summary>
    ''' Amount of Ngy slot 1. The slot number sits inside the name, in gk_snjkyr1, rather than after
    ''' the column stem as in the goki names. Code that builds column or property names by pattern
    ''' has to handle these four differently.
    ''' </summary>
    <Column(Name:="ngy_gk_snjkyr1_shky_kngk", Storage:="_Ngy_gk_snjkyr1_shky_kngk", DbType:="Money")>
    Public Property Ngy_gk_snjkyr1_shky_kngk() As System.Nullable(Of Decimal)
        Set(ByVal value As System.Nullable(Of Decimal))
            If (_Ngy_gk_snjkyr1_shky_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Ngy_gk_snjkyr1_shky_kngk = value
                Me.SendPropertyChanged("Ngy_gk_snjkyr1_shky_kngk")
            End If
        End Set
        Get
            Return _Ngy_gk_snjkyr1_shky_kngk
        End Get
    End Property

    <Column(Name:="ngy_snjkyr_birth_date1", Storage:="_Ngy_snjkyr_birth_date1", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Ngy_snjkyr_birth_date1() As System.Nullable(Of Date)
        Set(ByVal value As System.Nullable(Of Date))
            If (_Ngy_snjkyr_birth_date1.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Ngy_snjkyr_birth_date1 = value
                Me.SendPropertyChanged("Ngy_snjkyr_birth_date1")
            End If
        End Set
        Get
            Return _Ngy_snjkyr_birth_date1
        End Get
    End Property

    <Column(Name:="ngy_snjkyr_shme2_mei", Storage:="_Ngy_snjkyr_shme2_mei", DbType:="NVarChar(10)")>
    Public Property Ngy_snjkyr_shme2_mei() As String
        Set(ByVal value As String)
            If (String.Equals(_Ngy_snjkyr_shme2_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Ngy_snjkyr_shme2_mei = value
                Me.SendPropertyChanged("Ngy_snjkyr_shme2_mei")
            End If
        End Set
        Get
            Return _Ngy_snjkyr_shme2_mei
        End Get
    End Property

    <Column(Name:="ngy_snjkyr_zkgr2_mei", Storage:="_Ngy_snjkyr_zkgr2_mei", DbType:="NVarChar(2)")>
    Public Property Ngy_snjkyr_zkgr2_mei() As String
        Set(ByVal value As String)
            If (String.Equals(_Ngy_snjkyr_zkgr2_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Ngy_snjkyr_zkgr2_mei = value
                Me.SendPropertyChanged("Ngy_snjkyr_zkgr2_mei")
            End If
        End Set
        Get
            Return _Ngy_snjkyr_zkgr2_mei
        End Get
    End Property

    <Column(Name:="ngy_snjkyr_juj_tsk2_su", Storage:="_Ngy_snjkyr_juj_tsk2_su", DbType:="TinyInt")>
    Public Property Ngy_snjkyr_juj_tsk2_su() As System.Nullable(Of Byte)
        Set(ByVal value As System.Nullable(Of Byte))
            If (_Ngy_snjkyr_juj_tsk2_su.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Ngy_snjkyr_juj_tsk2_su = value
                Me.SendPropertyChanged("Ngy_snjkyr_juj_tsk2_su")
            End If
        End Set
        Get
            Return _Ngy_snjkyr_juj_tsk2_su
        End Get
    End Property

    <Column(Name:="ngy_gk_snjkyr2_shky_kngk", Storage:="_Ngy_gk_snjkyr2_shky_kngk", DbType:="Money")>
    Public Property Ngy_gk_snjkyr2_shky_kngk() As System.Nullable(Of Decimal)
        Set(ByVal value As System.Nullable(Of Decimal))
            If (_Ngy_gk_snjkyr2_shky_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Ngy_gk_snjkyr2_shky_kngk = value
                Me.SendPropertyChanged("Ngy_gk_snjkyr2_shky_kngk")
            End If
        End Set
        Get
            Return _Ngy_gk_snjkyr2_shky_kngk
        End Get
    End Property

    ''' <summary>
    ''' Ngy dates, like the Jgy ones, are excluded from concurrency checks.
    ''' </summary>
    <Column(Name:="ngy_snjkyr_birth_date2", Storage:="_Ngy_snjkyr_birth_date2", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Ngy_snjkyr_birth_date2() As System.Nullable(Of Date)
        Set(ByVal value As System.Nullable(Of Date))
            If (_Ngy_snjkyr_birth_date2.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Ngy_snjkyr_birth_date2 = value
                Me.SendPropertyChanged("Ngy_snjkyr_birth_date2")
            End If
        End Set
        Get
            Return _Ngy_snjkyr_birth_date2
        End Get
    End Property

    <Column(Name:="ngy_snjkyr_shme3_mei", Storage:="_Ngy_snjkyr_shme3_mei", DbType:="NVarChar(10)")>
    Public Property Ngy_snjkyr_shme3_mei() As String
        Set(ByVal value As String)
            If (String.Equals(_Ngy_snjkyr_shme3_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Ngy_snjkyr_shme3_mei = value
                Me.SendPropertyChanged("Ngy_snjkyr_shme3_mei")
            End If
        End Set
        Get
            Return _Ngy_snjkyr_shme3_mei
        End Get
    End Property

    <Column(Name:="ngy_snjkyr_zkgr3_mei", Storage:="_Ngy_snjkyr_zkgr3_mei", DbType:="NVarChar(2)")>
    Public Property Ngy_snjkyr_zkgr3_mei() As String
        Set(ByVal value As String)
            If (String.Equals(_Ngy_snjkyr_zkgr3_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Ngy_snjkyr_zkgr3_mei = value
                Me.SendPropertyChanged("Ngy_snjkyr_zkgr3_mei")
            End If
        End Set
        Get
            Return _Ngy_snjkyr_zkgr3_mei
        End Get
    End Property

    <Column(Name:="ngy_snjkyr_juj_tsk3_su", Storage:="_Ngy_snjkyr_juj_tsk3_su", DbType:="TinyInt")>
    Public Property Ngy_snjkyr_juj_tsk3_su() As System.Nullable(Of Byte)
        Set(ByVal value As System.Nullable(Of Byte))
            If (_Ngy_snjkyr_juj_tsk3_su.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Ngy_snjkyr_juj_tsk3_su = value
                Me.SendPropertyChanged("Ngy_snjkyr_juj_tsk3_su")
            End If
        End Set
        Get
            Return _Ngy_snjkyr_juj_tsk3_su
        End Get
    End Property

    <Column(Name:="ngy_gk_snjkyr3_shky_kngk", Storage:="_Ngy_gk_snjkyr3_shky_kngk", DbType:="Money")>
    Public Property Ngy_gk_snjkyr3_shky_kngk() As System.Nullable(Of Decimal)
        Set(ByVal value As System.Nullable(Of Decimal))
            If (_Ngy_gk_snjkyr3_shky_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Ngy_gk_snjkyr3_shky_kngk = value
                Me.SendPropertyChanged("Ngy_gk_snjkyr3_shky_kngk")
            End If
        End Set
        Get
            Return _Ngy_gk_snjkyr3_shky_kngk
        End Get
    End Property

    <Column(Name:="ngy_snjkyr_birth_date3", Storage:="_Ngy_snjkyr_birth_date3", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Ngy_snjkyr_birth_date3() As System.Nullable(Of Date)
        Set(ByVal value As System.Nullable(Of Date))
            If (_Ngy_snjkyr_birth_date3.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Ngy_snjkyr_birth_date3 = value
                Me.SendPropertyChanged("Ngy_snjkyr_birth_date3")
            End If
        End Set
        Get
            Return _Ngy_snjkyr_birth_date3
        End Get
    End Property

    <Column(Name:="ngy_snjkyr_shme4_mei", Storage:="_Ngy_snjkyr_shme4_mei", DbType:="NVarChar(10)")>
    Public Property Ngy_snjkyr_shme4_mei() As String
        Set(ByVal value As String)
            If (String.Equals(_Ngy_snjkyr_shme4_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Ngy_snjkyr_shme4_mei = value
                Me.SendPropertyChanged("Ngy_snjkyr_shme4_mei")
            End If
        End Set
        Get
            Return _Ngy_snjkyr_shme4_mei
        End Get
    End Property

    <Column(Name:="ngy_snjkyr_zkgr4_mei", Storage:="_Ngy_snjkyr_zkgr4_mei", DbType:="NVarChar(2)")>
    Public Property Ngy_snjkyr_zkgr4_mei() As String
        Set(ByVal value As String)
            If (String.Equals(_Ngy_snjkyr_zkgr4_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Ngy_snjkyr_zkgr4_mei = value
                Me.SendPropertyChanged("Ngy_snjkyr_zkgr4_mei")
            End If
        End Set
        Get
            Return _Ngy_snjkyr_zkgr4_mei
        End Get
    End Property

    <Column(Name:="ngy_snjkyr_juj_tsk4_su", Storage:="_Ngy_snjkyr_juj_tsk4_su", DbType:="TinyInt")>
    Public Property Ngy_snjkyr_juj_tsk4_su() As System.Nullable(Of Byte)
        Set(ByVal value As System.Nullable(Of Byte))
            If (_Ngy_snjkyr_juj_tsk4_su.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Ngy_snjkyr_juj_tsk4_su = value
                Me.SendPropertyChanged("Ngy_snjkyr_juj_tsk4_su")
            End If
        End Set
        Get
            Return _Ngy_snjkyr_juj_tsk4_su
        End Get
    End Property

    <Column(Name:="ngy_gk_snjkyr4_shky_kngk", Storage:="_Ngy_gk_snjkyr4_shky_kngk", DbType:="Money")>
    Public Property Ngy_gk_snjkyr4_shky_kngk() As System.Nullable(Of Decimal)
        Set(ByVal value As System.Nullable(Of Decimal))
            If (_Ngy_gk_snjkyr4_shky_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Ngy_gk_snjkyr4_shky_kngk = value
                Me.SendPropertyChanged("Ngy_gk_snjkyr4_shky_kngk")
            End If
        End Set
        Get
            Return _Ngy_gk_snjkyr4_shky_kngk
        End Get
    End Property

    ''' <summary>
    ''' Last Ngy date. There is no fifth Ngy slot, so Ngy holds one slot fewer than Jgy.
    ''' </summary>
    <Column(Name:="ngy_snjkyr_birth_date4", Storage:="_Ngy_snjkyr_birth_date4", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Ngy_snjkyr_birth_date4() As System.Nullable(Of Date)
        Set(ByVal value As System.Nullable(Of Date))
            If (_Ngy_snjkyr_birth_date4.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Ngy_snjkyr_birth_date4 = value
                Me.SendPropertyChanged("Ngy_snjkyr_birth_date4")
            End If
        End Set
        Get
            Return _Ngy_snjkyr_birth_date4
        End Get
    End Property

    ''' <summary>
    ''' A nullable DateTime outside any slot, excluded from update checks like the other dates. No
    ''' member of this class assigns it, so it holds only what was loaded or what callers set.
    ''' </summary>
    <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Sishksn_date() As System.Nullable(Of Date)
        Set(ByVal value As System.Nullable(Of Date))
            If (_Sishksn_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
        Get
            Return _Sishksn_date
        End Get
    End Property

    ''' <summary>
    ''' NVarChar(40) is the widest string column in the class. Like the others, it accepts Nothing
    ''' and any length in memory.
    ''' </summary>
    <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>
    Public Property Sishksnusr_mei() As String
        Set(ByVal value As String)
            If (String.Equals(_Sishksnusr_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
        Get
            Return _Sishksnusr_mei
        End Get
    End Property

    ''' <summary>
    ''' Raised before a field changes, always with the shared nameless args. A DataContext
    ''' subscribes here for objects it tracks, which lets it copy original values only once an
    ''' object is actually modified.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after a field changes, carrying the property name, for bindings and other observers.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable so a subclass can add behaviour. An override still has to raise the event, or
    ''' the DataContext will miss changes made through the setters.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field that VB creates for the event. When
        ' it is Nothing, no one has subscribed and the raise is skipped.
        If (Me.PropertyChangingEvent IsNot Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Called only after the field is written, so a handler that reads the property back sees the
    ''' new value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Me.PropertyChangedEvent IsNot Nothing) Then
            ' A fresh args object is built for each call, unlike on the changing side, because
            ' each one carries the name of the property that changed.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

End Class
End Namespace
