' Maps one row of a LINQ to SQL table onto a change-tracking entity whose columns form two
' parallel groups of names, a TinyInt code and Money amounts, followed by a timestamp and a user
' name. Every property setter compares the incoming value with its backing field and, only when
' they differ, raises PropertyChanging, stores the value, then raises PropertyChanged with the
' property name. A DataContext tracking an instance uses PropertyChanging to snapshot original
' values before the first edit, so SubmitChanges can send an UPDATE for just the changed columns.
' Data_no is the primary key that identifies the row.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common

''' <summary>
''' Table is given no Name, so LINQ to SQL maps the class to a table named after the class,
''' T118_jdychuwk; renaming the class changes the mapped table.
''' </summary>
<Table()> _
Public Class T118_jdychuwk
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Shared across all instances and all properties: PropertyChanging is always raised with an
    ''' empty property name, so one args object is reused instead of being allocated on every set.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Integer key defaults to 0 until set or loaded, and 0 is an ordinary key value to the
    ''' database, not an unset marker.
    ''' </summary>
    Private _Data_no As Integer
    ''' <summary>
    ''' The fields from here on come in two parallel groups, suffix 1 and suffix 2, with the same
    ''' .NET type and database type at each position.
    ''' </summary>
    Private _Jdych_shrsak_jshme1_mei As String
    Private _Jdych_chnshk_bkkn1_mei As String
    ''' <summary>
    ''' Nullable(Of Byte) mirrors a nullable TinyInt column: stored values range from 0 to 255, and
    ''' Nothing stands for SQL NULL.
    ''' </summary>
    Private _Jdych_knrksn1_kbn As Nullable(Of Byte)
    ''' <summary>
    ''' The class does no rounding or range check of its own; the Money column limits the stored
    ''' scale to four decimal places.
    ''' </summary>
    Private _Jdych_knrksn1_kngk As Nullable(Of Decimal)
    Private _Jdych_chnshak1_kngk As Nullable(Of Decimal)
    Private _Jdych_htyokh_snny1_kngk As Nullable(Of Decimal)
    Private _Jdych_shrsak_jshme2_mei As String
    Private _Jdych_chnshk_bkkn2_mei As String
    Private _Jdych_knrksn2_kbn As Nullable(Of Byte)
    Private _Jdych_knrksn2_kngk As Nullable(Of Decimal)
    Private _Jdych_chnshak2_kngk As Nullable(Of Decimal)
    Private _Jdych_htyokh_snny2_kngk As Nullable(Of Decimal)
    ''' <summary>
    ''' Nothing maps to NULL; a non-null value must fall within SQL datetime's range (year 1753
    ''' onward), so Date.MinValue, the default of an unset Date, cannot be stored.
    ''' </summary>
    Private _Sishksn_date As Nullable(Of Date)
    Private _Sishksnusr_mei As String

    ''' <summary>
    ''' LINQ to SQL needs this parameterless constructor to create instances when it materializes
    ''' query results, then fills the fields named by each Storage.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Storage points LINQ to SQL at the field, so loaded rows bypass the setter and raise no
    ''' events; IsPrimaryKey makes this value the identity used to match cached instances and to
    ''' locate the row in updates and deletes.
    ''' </summary>
    <Column(Name:="data_no", Storage:="_Data_no", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property Data_no() As Integer
        Get
            Return Me._Data_no
        End Get
        Set(ByVal value As Integer)
            ' Assigning the value already held does nothing, so re-setting a loaded key neither
            ' raises events nor marks the entity changed.
            If ((Me._Data_no = value) _
                        = False) Then
                ' Order matters: Changing fires before the field is written so a tracking
                ' DataContext can copy the original value, and Changed fires after so listeners
                ' read the new one.
                Me.SendPropertyChanging()
                Me._Data_no = value
                Me.SendPropertyChanged("Data_no")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Length is not checked here; a string over 40 characters is accepted by the setter and only
    ''' meets the NVarChar(40) limit when the row is submitted.
    ''' </summary>
    <Column(Name:="jdych_shrsak_jshme1_mei", Storage:="_Jdych_shrsak_jshme1_mei", DbType:="NVarChar(40)")> _
    Public Property Jdych_shrsak_jshme1_mei() As String
        Get
            Return Me._Jdych_shrsak_jshme1_mei
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side, but Nothing and "" count as
            ' different, so assigning "" over Nothing raises both events and on submit stores an
            ' empty string instead of NULL.
            If (String.Equals(Me._Jdych_shrsak_jshme1_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Jdych_shrsak_jshme1_mei = value
                Me.SendPropertyChanged("Jdych_shrsak_jshme1_mei")
            End If
        End Set
    End Property

    <Column(Name:="jdych_chnshk_bkkn1_mei", Storage:="_Jdych_chnshk_bkkn1_mei", DbType:="NVarChar(20)")> _
    Public Property Jdych_chnshk_bkkn1_mei() As String
        Get
            Return Me._Jdych_chnshk_bkkn1_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Jdych_chnshk_bkkn1_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Jdych_chnshk_bkkn1_mei = value
                Me.SendPropertyChanged("Jdych_chnshk_bkkn1_mei")
            End If
        End Set
    End Property

    <Column(Name:="jdych_knrksn1_kbn", Storage:="_Jdych_knrksn1_kbn", DbType:="TinyInt")> _
    Public Property Jdych_knrksn1_kbn() As Nullable(Of Byte)
        Get
            Return Me._Jdych_knrksn1_kbn
        End Get
        Set(ByVal value As Nullable(Of Byte))
            ' Nullable.Equals treats two Nothing values as equal and Nothing versus 0 as
            ' different, so going from Nothing to 0 or from 0 to Nothing both count as changes.
            If (Me._Jdych_knrksn1_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jdych_knrksn1_kbn = value
                Me.SendPropertyChanged("Jdych_knrksn1_kbn")
            End If
        End Set
    End Property

    <Column(Name:="jdych_knrksn1_kngk", Storage:="_Jdych_knrksn1_kngk", DbType:="Money")> _
    Public Property Jdych_knrksn1_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jdych_knrksn1_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Decimal equality ignores trailing zeros, so replacing 100.0 with 100.00 is not a
            ' change and raises nothing.
            If (Me._Jdych_knrksn1_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jdych_knrksn1_kngk = value
                Me.SendPropertyChanged("Jdych_knrksn1_kngk")
            End If
        End Set
    End Property

    <Column(Name:="jdych_chnshak1_kngk", Storage:="_Jdych_chnshak1_kngk", DbType:="Money")> _
    Public Property Jdych_chnshak1_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jdych_chnshak1_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Jdych_chnshak1_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jdych_chnshak1_kngk = value
                Me.SendPropertyChanged("Jdych_chnshak1_kngk")
            End If
        End Set
    End Property

    <Column(Name:="jdych_htyokh_snny1_kngk", Storage:="_Jdych_htyokh_snny1_kngk", DbType:="Money")> _
    Public Property Jdych_htyokh_snny1_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jdych_htyokh_snny1_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Jdych_htyokh_snny1_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jdych_htyokh_snny1_kngk = value
                Me.SendPropertyChanged("Jdych_htyokh_snny1_kngk")
            End If
        End Set
    End Property

    <Column(Name:="jdych_shrsak_jshme2_mei", Storage:="_Jdych_shrsak_jshme2_mei", DbType:="NVarChar(40)")> _
    Public Property Jdych_shrsak_jshme2_mei() As String
        Get
            Return Me._Jdych_shrsak_jshme2_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Jdych_shrsak_jshme2_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Jdych_shrsak_jshme2_mei = value
                Me.SendPropertyChanged("Jdych_shrsak_jshme2_mei")
            End If
        End Set
    End Property

    <Column(Name:="jdych_chnshk_bkkn2_mei", Storage:="_Jdych_chnshk_bkkn2_mei", DbType:="NVarChar(20)")> _
    Public Property Jdych_chnshk_bkkn2_mei() As String
        Get
            Return Me._Jdych_chnshk_bkkn2_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Jdych_chnshk_bkkn2_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Jdych_chnshk_bkkn2_mei = value
                Me.SendPropertyChanged("Jdych_chnshk_bkkn2_mei")
            End If
        End Set
    End Property

    <Column(Name:="jdych_knrksn2_kbn", Storage:="_Jdych_knrksn2_kbn", DbType:="TinyInt")> _
    Public Property Jdych_knrksn2_kbn() As Nullable(Of Byte)
        Get
            Return Me._Jdych_knrksn2_kbn
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If (Me._Jdych_knrksn2_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jdych_knrksn2_kbn = value
                Me.SendPropertyChanged("Jdych_knrksn2_kbn")
            End If
        End Set
    End Property

    <Column(Name:="jdych_knrksn2_kngk", Storage:="_Jdych_knrksn2_kngk", DbType:="Money")> _
    Public Property Jdych_knrksn2_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jdych_knrksn2_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Jdych_knrksn2_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jdych_knrksn2_kngk = value
                Me.SendPropertyChanged("Jdych_knrksn2_kngk")
            End If
        End Set
    End Property

    <Column(Name:="jdych_chnshak2_kngk", Storage:="_Jdych_chnshak2_kngk", DbType:="Money")> _
    Public Property Jdych_chnshak2_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jdych_chnshak2_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Jdych_chnshak2_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jdych_chnshak2_kngk = value
                Me.SendPropertyChanged("Jdych_chnshak2_kngk")
            End If
        End Set
    End Property

    <Column(Name:="jdych_htyokh_snny2_kngk", Storage:="_Jdych_htyokh_snny2_kngk", DbType:="Money")> _
    Public Property Jdych_htyokh_snny2_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Jdych_htyokh_snny2_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Jdych_htyokh_snny2_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Jdych_htyokh_snny2_kngk = value
                Me.SendPropertyChanged("Jdych_htyokh_snny2_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the optimistic concurrency check, so a different
    ''' value saved elsewhere meanwhile causes no change conflict; the other columns keep the
    ''' default check.
    ''' </summary>
    <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property Sishksn_date() As Nullable(Of Date)
        Get
            Return Me._Sishksn_date
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._Sishksn_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property

    <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")> _
    Public Property Sishksnusr_mei() As String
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
    ''' A DataContext subscribes to this event when it starts tracking the instance, which is how it
    ''' learns that an edit is about to happen.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable so a subclass can add behaviour; an override that skips this base call stops the
    ''' event, and edits made through the setters may then go unnoticed by SubmitChanges.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the event's backing delegate; when it is Nothing there are no
        ' handlers, so nothing is raised.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' A fresh args object per call carries the property name, so binding listeners can
            ' refresh just that property.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
End Namespace
