' Maps one row of a database table for LINQ to SQL, keyed by the pair Kaik_nend and Jgynusi_mei.
' Every mapped property follows one pattern: the getter returns its backing field, and the setter
' does nothing unless the new value differs from the stored one. When it differs, the setter
' raises PropertyChanging through SendPropertyChanging, stores the value, then raises
' PropertyChanged through SendPropertyChanged with the property's name. A change tracker such as a
' DataContext can listen to these events to learn that the entity is being modified before the
' field changes.
Imports System.Data.Linq.Mapping

Namespace Common
''' <summary>
''' The Table attribute gives no Name, so LINQ to SQL maps this class to a table named after the
''' class itself.
''' </summary>
<Table()> _
Public Class T207_snkknr
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging event
    ''' on every object of this class. Handlers therefore learn only that some property is about to
    ''' change, not which one.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Backing field for the integer half of the composite primary key. A new object holds 0 here
    ''' until it is set.
    ''' </summary>
    Private _Kaik_nend As Integer

    ''' <summary>
    ''' Backing field for the string half of the primary key. It starts as Nothing, even though the
    ''' column is mapped as NOT NULL.
    ''' </summary>
    Private _Jgynusi_mei As String

    Private _Kaik_nend_wrk As String

    Private _Jgysho_mei As String

    Private _S_B_bnr_flg As String

    ''' <summary>
    ''' Nullable Boolean fields such as this one back Bit columns that allow NULL. Nothing, meaning
    ''' no value, is a third state distinct from False.
    ''' </summary>
    Private _Krks_flg As System.Nullable(Of Boolean)

    Private _Jush_mei As String

    Private _Kysh_mei As String

    Private _Znnn_krks_flg As System.Nullable(Of Boolean)

    Private _Zrsh_ippn_mei As String

    Private _Zrsh_ippn_tel_no As String

    Private _Zrsh_fdsn_mei As String

    Private _Zrsh_fdsn_tel_no As String

    Private _Zrsh_ngy_mei As String

    Private _Zrsh_ngy_tel_no As String

    Private _Shtk_gk_bnrnzk_kngk As System.Nullable(Of Decimal)

    Private _Shtk_gk_bnrfkm_kngk As System.Nullable(Of Decimal)

    Private _Shme_dblchk_flg As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Plain Boolean fields back the two Bit NOT NULL columns. They can never hold a database NULL
    ''' and start as False.
    ''' </summary>
    Private _Aoir_sn_flg As Boolean

    Private _Inp_slct_flg As Boolean

    Private _Yotei_nozei_flg As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Backing field for the one column whose Column attribute opts out of the update check.
    ''' </summary>
    Private _Sishksn_date As System.Nullable(Of Date)

    Private _Sishksnusr_mei As String

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Leaves every field at its default: strings are Nothing, the Integer is 0, Booleans are False
    ''' and Nullable fields have no value. Each key column has to be set before the row can be
    ''' identified.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Storage names the private field, so LINQ to SQL writes the field directly when it loads a
    ''' row. Loading therefore bypasses this setter and raises no change events.
    ''' </summary>
    <Column(Name:="kaik_nend", Storage:="_Kaik_nend", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property Kaik_nend() As Integer
        Get
            Return Me._Kaik_nend
        End Get
        Set(ByVal value As Integer)
            ' For example, assigning 2020 when the field already holds 2020 skips the whole block,
            ' so no events fire and the row is not marked as changed.
            If (Me._Kaik_nend <> value) Then
                ' Raised before the assignment, so a listener can still read the old value when it
                ' snapshots the original state.
                Me.SendPropertyChanging()
                Me._Kaik_nend = value
                Me.SendPropertyChanged("Kaik_nend")
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull False and NVarChar(24) describe the column only. The setter itself accepts Nothing
    ''' or a longer string, and the database rejects such a value only when it is written.
    ''' </summary>
    <Column(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property Jgynusi_mei() As String
        Get
            Return Me._Jgynusi_mei
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals treats two Nothing values as equal but Nothing and "" as
            ' different. It compares ordinally and is case-sensitive, so changing "a" to "A"
            ' counts as a change.
            If (System.String.Equals(Me._Jgynusi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Jgynusi_mei = value
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property

    <Column(Name:="kaik_nend_wrk", Storage:="_Kaik_nend_wrk", DbType:="NChar(2)")>
    Public Property Kaik_nend_wrk() As String
        Get
            Return Me._Kaik_nend_wrk
        End Get
        Set(ByVal value As String)
            ' The same ordinal comparison applies to this fixed-length NChar(2) column. A value
            ' read back may carry padding spaces, so "1" and "1 " count as different.
            If (System.String.Equals(Me._Kaik_nend_wrk, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kaik_nend_wrk = value
                Me.SendPropertyChanged("Kaik_nend_wrk")
            End If
        End Set
    End Property

    <Column(Name:="jgysho_mei", Storage:="_Jgysho_mei", DbType:="NVarChar(30)")>
    Public Property Jgysho_mei() As String
        Get
            Return Me._Jgysho_mei
        End Get
        Set(ByVal value As String)
            If (System.String.Equals(Me._Jgysho_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Jgysho_mei = value
                Me.SendPropertyChanged("Jgysho_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' With no Name given, the column name defaults to the member name, S_B_bnr_flg.
    ''' </summary>
    <Column(Storage:="_S_B_bnr_flg", DbType:="NChar(3)")>
    Public Property S_B_bnr_flg() As String
        Get
            Return Me._S_B_bnr_flg
        End Get
        Set(ByVal value As String)
            If (System.String.Equals(Me._S_B_bnr_flg, value) = False) Then
                Me.SendPropertyChanging()
                Me._S_B_bnr_flg = value
                Me.SendPropertyChanged("S_B_bnr_flg")
            End If
        End Set
    End Property

    <Column(Name:="krks_flg", Storage:="_Krks_flg", DbType:="Bit")>
    Public Property Krks_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Krks_flg
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            ' Nullable.Equals treats two empty values as equal and an empty value as different
            ' from any value. Setting False over Nothing therefore raises both events.
            If (Me._Krks_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Krks_flg = value
                Me.SendPropertyChanged("Krks_flg")
            End If
        End Set
    End Property

    <Column(Name:="jush_mei", Storage:="_Jush_mei", DbType:="NVarChar(30)")>
    Public Property Jush_mei() As String
        Get
            Return Me._Jush_mei
        End Get
        Set(ByVal value As String)
            If (System.String.Equals(Me._Jush_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Jush_mei = value
                Me.SendPropertyChanged("Jush_mei")
            End If
        End Set
    End Property

    <Column(Name:="kysh_mei", Storage:="_Kysh_mei", DbType:="NVarChar(30)")>
    Public Property Kysh_mei() As String
        Get
            Return Me._Kysh_mei
        End Get
        Set(ByVal value As String)
            If (System.String.Equals(Me._Kysh_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kysh_mei = value
                Me.SendPropertyChanged("Kysh_mei")
            End If
        End Set
    End Property

    <Column(Name:="znnn_krks_flg", Storage:="_Znnn_krks_flg", DbType:="Bit")>
    Public Property Znnn_krks_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Znnn_krks_flg
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._Znnn_krks_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Znnn_krks_flg = value
                Me.SendPropertyChanged("Znnn_krks_flg")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This column and the two other name columns that follow each pair with a telephone column.
    ''' The names are mapped as NVarChar(10) and the numbers as NVarChar(14), and the setters do not
    ''' enforce these lengths.
    ''' </summary>
    <Column(Name:="zrsh_ippn_mei", Storage:="_Zrsh_ippn_mei", DbType:="NVarChar(10)")>
    Public Property Zrsh_ippn_mei() As String
        Get
            Return Me._Zrsh_ippn_mei
        End Get
        Set(ByVal value As String)
            If (System.String.Equals(Me._Zrsh_ippn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Zrsh_ippn_mei = value
                Me.SendPropertyChanged("Zrsh_ippn_mei")
            End If
        End Set
    End Property

    <Column(Name:="zrsh_ippn_tel_no", Storage:="_Zrsh_ippn_tel_no", DbType:="NVarChar(14)")>
    Public Property Zrsh_ippn_tel_no() As String
        Get
            Return Me._Zrsh_ippn_tel_no
        End Get
        Set(ByVal value As String)
            If (System.String.Equals(Me._Zrsh_ippn_tel_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Zrsh_ippn_tel_no = value
                Me.SendPropertyChanged("Zrsh_ippn_tel_no")
            End If
        End Set
    End Property

    <Column(Name:="zrsh_fdsn_mei", Storage:="_Zrsh_fdsn_mei", DbType:="NVarChar(10)")>
    Public Property Zrsh_fdsn_mei() As String
        Get
            Return Me._Zrsh_fdsn_mei
        End Get
        Set(ByVal value As String)
            If (System.String.Equals(Me._Zrsh_fdsn_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Zrsh_fdsn_mei = value
                Me.SendPropertyChanged("Zrsh_fdsn_mei")
            End If
        End Set
    End Property

    <Column(Name:="zrsh_fdsn_tel_no", Storage:="_Zrsh_fdsn_tel_no", DbType:="NVarChar(14)")>
    Public Property Zrsh_fdsn_tel_no() As String
        Get
            Return Me._Zrsh_fdsn_tel_no
        End Get
        Set(ByVal value As String)
            If (System.String.Equals(Me._Zrsh_fdsn_tel_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Zrsh_fdsn_tel_no = value
                Me.SendPropertyChanged("Zrsh_fdsn_tel_no")
            End If
        End Set
    End Property

    <Column(Name:="zrsh_ngy_mei", Storage:="_Zrsh_ngy_mei", DbType:="NVarChar(10)")>
    Public Property Zrsh_ngy_mei() As String
        Get
            Return Me._Zrsh_ngy_mei
        End Get
        Set(ByVal value As String)
            If (System.String.Equals(Me._Zrsh_ngy_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Zrsh_ngy_mei = value
                Me.SendPropertyChanged("Zrsh_ngy_mei")
            End If
        End Set
    End Property

    <Column(Name:="zrsh_ngy_tel_no", Storage:="_Zrsh_ngy_tel_no", DbType:="NVarChar(14)")>
    Public Property Zrsh_ngy_tel_no() As String
        Get
            Return Me._Zrsh_ngy_tel_no
        End Get
        Set(ByVal value As String)
            If (System.String.Equals(Me._Zrsh_ngy_tel_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Zrsh_ngy_tel_no = value
                Me.SendPropertyChanged("Zrsh_ngy_tel_no")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal comparison is by numeric value, so assigning 1.00 over a stored 1.0 counts as no
    ''' change. In that case the field keeps the old value, including its scale.
    ''' </summary>
    <Column(Name:="shtk_gk_bnrnzk_kngk", Storage:="_Shtk_gk_bnrnzk_kngk", DbType:="Money")>
    Public Property Shtk_gk_bnrnzk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shtk_gk_bnrnzk_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Shtk_gk_bnrnzk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Shtk_gk_bnrnzk_kngk = value
                Me.SendPropertyChanged("Shtk_gk_bnrnzk_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same Money mapping and value comparison as the property above. Clearing it to Nothing from
    ''' any amount counts as a change.
    ''' </summary>
    <Column(Name:="shtk_gk_bnrfkm_kngk", Storage:="_Shtk_gk_bnrfkm_kngk", DbType:="Money")>
    Public Property Shtk_gk_bnrfkm_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shtk_gk_bnrfkm_kngk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Shtk_gk_bnrfkm_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Shtk_gk_bnrfkm_kngk = value
                Me.SendPropertyChanged("Shtk_gk_bnrfkm_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Bit, so callers must handle the three states True, False and Nothing.
    ''' </summary>
    <Column(Name:="shme_dblchk_flg", Storage:="_Shme_dblchk_flg", DbType:="Bit")>
    Public Property Shme_dblchk_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Shme_dblchk_flg
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._Shme_dblchk_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Shme_dblchk_flg = value
                Me.SendPropertyChanged("Shme_dblchk_flg")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit NOT NULL maps to a non-nullable Boolean, and the inequality test below compares plain
    ''' values.
    ''' </summary>
    <Column(Name:="aoir_sn_flg", Storage:="_Aoir_sn_flg", DbType:="Bit NOT NULL")>
    Public Property Aoir_sn_flg() As Boolean
        Get
            Return Me._Aoir_sn_flg
        End Get
        Set(ByVal value As Boolean)
            ' A fresh object already holds False, so setting False on it raises nothing.
            If (Me._Aoir_sn_flg <> value) Then
                Me.SendPropertyChanging()
                Me._Aoir_sn_flg = value
                Me.SendPropertyChanged("Aoir_sn_flg")
            End If
        End Set
    End Property

    <Column(Name:="inp_slct_flg", Storage:="_Inp_slct_flg", DbType:="Bit NOT NULL")>
    Public Property Inp_slct_flg() As Boolean
        Get
            Return Me._Inp_slct_flg
        End Get
        Set(ByVal value As Boolean)
            If (Me._Inp_slct_flg <> value) Then
                Me.SendPropertyChanging()
                Me._Inp_slct_flg = value
                Me.SendPropertyChanged("Inp_slct_flg")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Follows the same Nullable(Of Boolean) comparison as the other nullable flags.
    ''' </summary>
    <Column(Name:="yotei_nozei_flg", Storage:="_Yotei_nozei_flg", DbType:="Bit")>
    Public Property Yotei_nozei_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Yotei_nozei_flg
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._Yotei_nozei_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Yotei_nozei_flg = value
                Me.SendPropertyChanged("Yotei_nozei_flg")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the optimistic concurrency check when LINQ to
    ''' SQL builds an update or delete. A change made elsewhere to this column alone does not cause
    ''' a conflict.
    ''' </summary>
    <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Sishksn_date() As System.Nullable(Of Date)
        Get
            Return Me._Sishksn_date
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' DateTime equality compares ticks only and ignores Kind. Replacing a local time with
            ' a UTC time that has the same ticks is therefore not treated as a change.
            If (Me._Sishksn_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(40) column paired with the date above.
    ''' </summary>
    <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>
    Public Property Sishksnusr_mei() As String
        Get
            Return Me._Sishksnusr_mei
        End Get
        Set(ByVal value As String)
            If (System.String.Equals(Me._Sishksnusr_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Overridable, so a subclass can add behaviour before every change. It reads the delegate
    ''' field that Visual Basic generates for the PropertyChanging event, which is Nothing while no
    ''' handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            ' Passes the shared empty-name arguments, so no allocation happens per call.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Receives the literal property name from each setter. Renaming a property without updating
    ''' its string would send a name that no longer matches.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' Unlike the changing event, each call allocates new arguments that carry the specific
            ' property name.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
