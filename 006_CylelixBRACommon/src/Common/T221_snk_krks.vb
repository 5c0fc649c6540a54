' Maps one database row to an object for LINQ to SQL, with the table named after the class because
' the Table attribute gives no name. Each property is tied to a column by its Column attribute,
' which also names the private field LINQ to SQL writes directly when it loads a row, bypassing
' the setters. Every setter follows one pattern: it compares the new value with the stored one,
' and only on a real change calls SendPropertyChanging, assigns the field, then calls
' SendPropertyChanged with the property name.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

Namespace Common
<Table()> Public Class T221_snk_krks
    Implements System.ComponentModel.INotifyPropertyChanging
    Implements System.ComponentModel.INotifyPropertyChanged
    ''' <summary>
    ''' One shared argument object with an empty name goes with every PropertyChanging event from
    ''' every instance. A listener therefore learns that the object is about to change but not which
    ''' property; the name arrives only with PropertyChanged.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    ''' <summary>
    ''' LINQ to SQL reads and writes these fields through the Storage names in the Column
    ''' attributes, so renaming a field without updating its attribute breaks the mapping.
    ''' </summary>
    Private _Kaik_nend As Integer
    Private _Jgynusi_mei As String
    ''' <summary>
    ''' The Money columns map to Nullable(Of Decimal), so a database NULL comes back as Nothing
    ''' rather than zero.
    ''' </summary>
    Private _Hsijsnst_aosr_C1_kngk_bk As System.Nullable(Of Decimal)
    Private _Krks_zts_snshts_tkti_C1_kngk_bk As System.Nullable(Of Decimal)
    Private _Krks_blu_sanrinigi_ykngitu_jnsnshts_C2_kngk_bk As System.Nullable(Of Decimal)
    Private _Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C2_kngk_bk As System.Nullable(Of Decimal)
    Private _Hsijsnst_aosr_C2_kngk_bk As System.Nullable(Of Decimal)
    Private _Krks_zts_snshts_tkti_C2_kngk_bk As System.Nullable(Of Decimal)
    Private _Krks_blu_sanrinigi_ykngitu_jnsnshts_C3_kngk_bk As System.Nullable(Of Decimal)
    Private _Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C3_kngk_bk As System.Nullable(Of Decimal)
    Private _Sishksn_date As System.Nullable(Of Date)
    Private _Sishksnusr_mei As String

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Kaik_nend and Jgynusi_mei together form the composite primary key. A new object starts at 0,
    ''' so assigning 0 raises no events, while assigning 5 raises both.
    ''' </summary>
    <Column(Name:="kaik_nend", Storage:="_Kaik_nend", DbType:="Int NOT NULL", IsPrimaryKey:=True)> Public Property Kaik_nend() As Integer
        Get
            Return Me._Kaik_nend
        End Get
        Set(ByVal value As Integer)
            ' Because of this comparison, assigning an equal value raises no events, so a tracking
            ' DataContext is not told of any change.
            If (Me._Kaik_nend <> value) Then
                ' This is raised before the assignment so a listener can still read the old value.
                ' Moving it after the assignment would give the tracker the new state as the
                ' original.
                Me.SendPropertyChanging()
                Me._Kaik_nend = value
                Me.SendPropertyChanged("Kaik_nend")
            End If
        End Set
    End Property
    ''' <summary>
    ''' CanBeNull is False here, but the setter itself accepts Nothing and does not check the
    ''' 24-character limit. Both rules are left to the mapping and the database.
    ''' </summary>
    <Column(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> Public Property Jgynusi_mei() As String
        Get
            Return Me._Jgynusi_mei
        End Get
        Set(ByVal value As String)
            ' String.Equals is ordinal and case-sensitive, and it treats Nothing as equal only to
            ' Nothing. A change of letter case alone therefore counts as a change and raises both
            ' events.
            If (String.Equals(Me._Jgynusi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Jgynusi_mei = value
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property
    <Column(Name:="hsijsnst_aosr_C1_kngk_bk", Storage:="_Hsijsnst_aosr_C1_kngk_bk", DbType:="Money")> Public Property Hsijsnst_aosr_C1_kngk_bk() As System.Nullable(Of Decimal)
        Get
            Return Me._Hsijsnst_aosr_C1_kngk_bk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable Equals compares values and treats Nothing as equal to Nothing. Decimal
            ' equality ignores trailing zeros, so replacing 1.5 with 1.50 raises no events and
            ' keeps 1.5 stored.
            If (Me._Hsijsnst_aosr_C1_kngk_bk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Hsijsnst_aosr_C1_kngk_bk = value
                Me.SendPropertyChanged("Hsijsnst_aosr_C1_kngk_bk")
            End If
        End Set
    End Property
    <Column(Name:="krks_zts_snshts_tkti_C1_kngk_bk", Storage:="_Krks_zts_snshts_tkti_C1_kngk_bk", DbType:="Money")> Public Property Krks_zts_snshts_tkti_C1_kngk_bk() As System.Nullable(Of Decimal)
        Get
            Return Me._Krks_zts_snshts_tkti_C1_kngk_bk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Krks_zts_snshts_tkti_C1_kngk_bk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Krks_zts_snshts_tkti_C1_kngk_bk = value
                Me.SendPropertyChanged("Krks_zts_snshts_tkti_C1_kngk_bk")
            End If
        End Set
    End Property
    <Column(Name:="krks_blu_sanrinigi_ykngitu_jnsnshts_C2_kngk_bk", Storage:="_Krks_blu_sanrinigi_ykngitu_jnsnshts_C2_kngk_bk", DbType:="Money")> Public Property Krks_blu_sanrinigi_ykngitu_jnsnshts_C2_kngk_bk() As System.Nullable(Of Decimal)
        Get
            Return Me._Krks_blu_sanrinigi_ykngitu_jnsnshts_C2_kngk_bk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Krks_blu_sanrinigi_ykngitu_jnsnshts_C2_kngk_bk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Krks_blu_sanrinigi_ykngitu_jnsnshts_C2_kngk_bk = value
                Me.SendPropertyChanged("Krks_blu_sanrinigi_ykngitu_jnsnshts_C2_kngk_bk")
            End If
        End Set
    End Property
    <Column(Name:="krks_wht_sanrinigi_ykngitu_tktijnsnshts_C2_kngk_bk", Storage:="_Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C2_kngk_bk", DbType:="Money")> Public Property Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C2_kngk_bk() As System.Nullable(Of Decimal)
        Get
            Return Me._Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C2_kngk_bk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C2_kngk_bk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C2_kngk_bk = value
                Me.SendPropertyChanged("Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C2_kngk_bk")
            End If
        End Set
    End Property
    <Column(Name:="hsijsnst_aosr_C2_kngk_bk", Storage:="_Hsijsnst_aosr_C2_kngk_bk", DbType:="Money")> Public Property Hsijsnst_aosr_C2_kngk_bk() As System.Nullable(Of Decimal)
        Get
            Return Me._Hsijsnst_aosr_C2_kngk_bk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Hsijsnst_aosr_C2_kngk_bk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Hsijsnst_aosr_C2_kngk_bk = value
                Me.SendPropertyChanged("Hsijsnst_aosr_C2_kngk_bk")
            End If
        End Set
    End Property
    <Column(Name:="krks_zts_snshts_tkti_C2_kngk_bk", Storage:="_Krks_zts_snshts_tkti_C2_kngk_bk", DbType:="Money")> Public Property Krks_zts_snshts_tkti_C2_kngk_bk() As System.Nullable(Of Decimal)
        Get
            Return Me._Krks_zts_snshts_tkti_C2_kngk_bk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Krks_zts_snshts_tkti_C2_kngk_bk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Krks_zts_snshts_tkti_C2_kngk_bk = value
                Me.SendPropertyChanged("Krks_zts_snshts_tkti_C2_kngk_bk")
            End If
        End Set
    End Property
    <Column(Name:="krks_blu_sanrinigi_ykngitu_jnsnshts_C3_kngk_bk", Storage:="_Krks_blu_sanrinigi_ykngitu_jnsnshts_C3_kngk_bk", DbType:="Money")> Public Property Krks_blu_sanrinigi_ykngitu_jnsnshts_C3_kngk_bk() As System.Nullable(Of Decimal)
        Get
            Return Me._Krks_blu_sanrinigi_ykngitu_jnsnshts_C3_kngk_bk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Krks_blu_sanrinigi_ykngitu_jnsnshts_C3_kngk_bk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Krks_blu_sanrinigi_ykngitu_jnsnshts_C3_kngk_bk = value
                Me.SendPropertyChanged("Krks_blu_sanrinigi_ykngitu_jnsnshts_C3_kngk_bk")
            End If
        End Set
    End Property
    <Column(Name:="krks_wht_sanrinigi_ykngitu_tktijnsnshts_C3_kngk_bk", Storage:="_Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C3_kngk_bk", DbType:="Money")> Public Property Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C3_kngk_bk() As System.Nullable(Of Decimal)
        Get
            Return Me._Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C3_kngk_bk
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C3_kngk_bk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C3_kngk_bk = value
                Me.SendPropertyChanged("Krks_wht_sanrinigi_ykngitu_tktijnsnshts_C3_kngk_bk")
            End If
        End Set
    End Property
    ''' <summary>
    ''' UpdateCheck.Never keeps this column out of the optimistic-concurrency comparison on update
    ''' and delete, so a differing value in the database causes no conflict. The other columns use
    ''' the default check.
    ''' </summary>
    <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> Public Property Sishksn_date() As System.Nullable(Of Date)
        Get
            Return Me._Sishksn_date
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Date equality compares ticks, so values that differ only in milliseconds still count
            ' as a change.
            If (Me._Sishksn_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property
    ''' <summary>
    ''' The 40-character limit is not checked here; a longer value reaches the database on submit.
    ''' </summary>
    <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")> Public Property Sishksnusr_mei() As String
        Get
            Return Me._Sishksnusr_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Sishksnusr_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' PropertyChangingEvent is the backing field that VB creates for the event. It is Nothing when
    ''' no handler is attached, and then nothing is raised.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike SendPropertyChanging, this method builds new arguments with the property name on
    ''' every call, so a listener can tell which property changed. The name passed in must match the
    ''' property exactly, as it does in each setter.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
