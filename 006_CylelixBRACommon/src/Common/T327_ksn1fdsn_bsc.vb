' Maps one row of a database table to an object through LINQ to SQL attributes, with one private
' field and one public property per column. Each Column attribute names its field as Storage, so
' LINQ to SQL reads and writes the fields directly when loading rows, without running the setters.
' Code that changes a value goes through a setter instead. The setter compares the new value with
' the old one and, only if they differ, calls SendPropertyChanging, writes the field and then
' calls SendPropertyChanged. This lets a data context or a bound UI track changes.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
    ''' <summary>
    ''' A Table attribute with no Name makes LINQ to SQL use the class name as the table name.
    ''' </summary>
    <Table()> _
    Public Class T327_ksn1fdsn_bsc
        Implements INotifyPropertyChanging, INotifyPropertyChanged
#Region "Declare Variable"
        ''' <summary>
        ''' These fields are the Storage targets named in the Column attributes, so their names must
        ''' match those strings exactly or mapping fails at run time.
        ''' </summary>
        Private _Kaik_nen_date As Integer
        Private _Jgynusi_mei As String
        ''' <summary>
        ''' Nullable(Of Byte) matches a nullable TinyInt column, so only Nothing or 0 to 255 can be
        ''' stored here and in the next three fields.
        ''' </summary>
        Private _Kaik_kkn_str_yy As Nullable(Of Byte)
        Private _Kaik_kkn_str_dd As Nullable(Of Byte)
        Private _Kaik_kkn_end_yy As Nullable(Of Byte)
        Private _Kaik_kkn_end_dd As Nullable(Of Byte)
        Private _Jush_mei As String
        Private _Jgysh_shzi_mei As String
        Private _Meish_mei As String
        Private _Shme_kana As String
        Private _Shme_mei As String
        Private _Tel1_no As String
        Private _Tel2_no As String
        Private _Tel3_no As String
        Private _Ksdr_kngk As Nullable(Of Decimal)
        Private _Nzsh_no As String
        Private _Sishksn_date As Nullable(Of DateTime)
        Private _Sishksnusr_mei As String

#End Region

#Region "Declare Property"

        ''' <summary>
        ''' This is one half of a composite primary key together with Jgynusi_mei, so the pair
        ''' identifies the row and both appear in the WHERE clause of updates and deletes.
        ''' </summary>
        <Column(Name:="kaik_nen_date", Storage:="_Kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
        Public Property Kaik_nen_date() As Integer
            Get
                Return Me._Kaik_nen_date
            End Get
            Set(value As Integer)
                ' Setting the current value again raises no events, so the entity is not marked
                ' modified and no UPDATE is generated for it.
                If (Me._Kaik_nen_date <> value) Then
                    ' The changing notification must come before the field is written, so a
                    ' listening data context can still see the old value and record it as the
                    ' original.
                    Me.SendPropertyChanging()
                    Me._Kaik_nen_date = value
                    Me.SendPropertyChanged("Kaik_nen_date")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The second key column; the setter itself does not reject Nothing, so a missing value
        ''' only surfaces when the row is submitted.
        ''' </summary>
        <Column(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
        Public Property Jgynusi_mei() As String
            Get
                Return Me._Jgynusi_mei
            End Get
            Set(value As String)
                ' The shared String.Equals accepts Nothing on either side and compares ordinally,
                ' so "abc" to "ABC" counts as a change, and so does Nothing to an empty string.
                If (String.Equals(Me._Jgynusi_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Jgynusi_mei = value
                    Me.SendPropertyChanged("Jgynusi_mei")
                End If
            End Set
        End Property

        <Column(Name:="kaik_kkn_str_yy", Storage:="_Kaik_kkn_str_yy", DbType:="TinyInt")> _
        Public Property Kaik_kkn_str_yy() As Nullable(Of Byte)
            Get
                Return Me._Kaik_kkn_str_yy
            End Get
            Set(value As Nullable(Of Byte))
                ' Nullable.Equals treats two Nothing values as equal, but Nothing and 0 as
                ' different, so assigning 0 to a null field raises both events.
                If (Me._Kaik_kkn_str_yy.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kaik_kkn_str_yy = value
                    Me.SendPropertyChanged("Kaik_kkn_str_yy")
                End If
            End Set
        End Property

        <Column(Name:="kaik_kkn_str_dd", Storage:="_Kaik_kkn_str_dd", DbType:="TinyInt")> _
        Public Property Kaik_kkn_str_dd() As Nullable(Of Byte)
            Get
                Return Me._Kaik_kkn_str_dd
            End Get
            Set(value As Nullable(Of Byte))
                If (Me._Kaik_kkn_str_dd.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kaik_kkn_str_dd = value
                    Me.SendPropertyChanged("Kaik_kkn_str_dd")
                End If
            End Set
        End Property

        <Column(Name:="kaik_kkn_end_yy", Storage:="_Kaik_kkn_end_yy", DbType:="TinyInt")> _
        Public Property Kaik_kkn_end_yy() As Nullable(Of Byte)
            Get
                Return Me._Kaik_kkn_end_yy
            End Get
            Set(value As Nullable(Of Byte))
                If (Me._Kaik_kkn_end_yy.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kaik_kkn_end_yy = value
                    Me.SendPropertyChanged("Kaik_kkn_end_yy")
                End If
            End Set
        End Property

        <Column(Name:="kaik_kkn_end_dd", Storage:="_Kaik_kkn_end_dd", DbType:="TinyInt")> _
        Public Property Kaik_kkn_end_dd() As Nullable(Of Byte)
            Get
                Return Me._Kaik_kkn_end_dd
            End Get
            Set(value As Nullable(Of Byte))
                If (Me._Kaik_kkn_end_dd.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kaik_kkn_end_dd = value
                    Me.SendPropertyChanged("Kaik_kkn_end_dd")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The setter does not check the NVarChar(30) limit; a longer string is accepted here and
        ''' only fails or is cut when sent to the database.
        ''' </summary>
        <Column(Name:="jush_mei", Storage:="_Jush_mei", DbType:="NVarChar(30)")> _
        Public Property Jush_mei() As String
            Get
                Return Me._Jush_mei
            End Get
            Set(value As String)
                If (String.Equals(Me._Jush_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Jush_mei = value
                    Me.SendPropertyChanged("Jush_mei")
                End If
            End Set
        End Property
        <Column(Name:="jgysh_shzi_mei", Storage:="_Jgysh_shzi_mei", DbType:="NVarChar(30)")> _
        Public Property Jgysh_shzi_mei() As String
            Get
                Return Me._Jgysh_shzi_mei
            End Get
            Set(value As String)
                If (String.Equals(Me._Jgysh_shzi_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Jgysh_shzi_mei = value
                    Me.SendPropertyChanged("Jgysh_shzi_mei")
                End If
            End Set
        End Property

        <Column(Name:="meish_mei", Storage:="_Meish_mei", DbType:="NVarChar(14)")> _
        Public Property Meish_mei() As String
            Get
                Return Me._Meish_mei
            End Get
            Set(value As String)
                If (String.Equals(Me._Meish_mei, value) = False) Then
                    Me.SendPropertyChanging()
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
            Set(value As String)
                If (String.Equals(Me._Shme_kana, value) = False) Then
                    Me.SendPropertyChanging()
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
            Set(value As String)
                If (String.Equals(Me._Shme_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Shme_mei = value
                    Me.SendPropertyChanged("Shme_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The telephone number is held in three separately mapped parts of at most 6, 4 and 4
        ''' characters.
        ''' </summary>
        <Column(Name:="tel1_no", Storage:="_Tel1_no", DbType:="NVarChar(6)")> _
        Public Property Tel1_no() As String
            Get
                Return Me._Tel1_no
            End Get
            Set(value As String)
                If (String.Equals(Me._Tel1_no, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Tel1_no = value
                    Me.SendPropertyChanged("Tel1_no")
                End If
            End Set
        End Property
        <Column(Name:="tel2_no", Storage:="_Tel2_no", DbType:="NVarChar(4)")> _
        Public Property Tel2_no() As String
            Get
                Return Me._Tel2_no
            End Get
            Set(value As String)
                If (String.Equals(Me._Tel2_no, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Tel2_no = value
                    Me.SendPropertyChanged("Tel2_no")
                End If
            End Set
        End Property

        <Column(Name:="tel3_no", Storage:="_Tel3_no", DbType:="NVarChar(4)")> _
        Public Property Tel3_no() As String
            Get
                Return Me._Tel3_no
            End Get
            Set(value As String)
                If (String.Equals(Me._Tel3_no, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Tel3_no = value
                    Me.SendPropertyChanged("Tel3_no")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Money maps to Decimal. Decimal equality compares numeric value and ignores scale, so
        ''' replacing 1.0 with 1.00 raises no events.
        ''' </summary>
        <Column(Name:="ksdr_kngk", Storage:="_Ksdr_kngk", DbType:="Money")> _
        Public Property Ksdr_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Ksdr_kngk
            End Get
            Set(value As Nullable(Of Decimal))
                If (Me._Ksdr_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Ksdr_kngk = value
                    Me.SendPropertyChanged("Ksdr_kngk")
                End If
            End Set
        End Property

        <Column(Name:="nzsh_no", Storage:="_Nzsh_no", DbType:="NVarChar(8)")> _
        Public Property Nzsh_no() As String
            Get
                Return Me._Nzsh_no
            End Get
            Set(value As String)
                If (String.Equals(Me._Nzsh_no, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Nzsh_no = value
                    Me.SendPropertyChanged("Nzsh_no")
                End If
            End Set
        End Property

        ''' <summary>
        ''' UpdateCheck.Never leaves this column out of the optimistic concurrency check, so a
        ''' different value in the database does not cause a conflict on update. The other columns
        ''' keep the default check.
        ''' </summary>
        <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
        Public Property Sishksn_date() As Nullable(Of DateTime)
            Get
                Return Me._Sishksn_date
            End Get
            Set(value As Nullable(Of DateTime))
                ' DateTime equality compares ticks only, so two values with the same ticks but a
                ' different Kind count as unchanged.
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
            Set(value As String)
                If (String.Equals(Me._Sishksnusr_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sishksnusr_mei = value
                    Me.SendPropertyChanged("Sishksnusr_mei")
                End If
            End Set
        End Property

#Region "Declare Event"
        ''' <summary>
        ''' Raised by SendPropertyChanging before any mapped field is changed through its setter.
        ''' </summary>
        Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
        ''' <summary>
        ''' Raised by SendPropertyChanged after the field is written, carrying the property's name.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
#End Region

#Region "Function for event"

        ''' <summary>
        ''' One shared, immutable args object is reused for every changing notification, so no
        ''' allocation happens on each set. It names no property, so listeners learn only that the
        ''' object is about to change.
        ''' </summary>
        Private Shared ReadOnly emptyChangingEventArgs As PropertyChangingEventArgs = _
                New PropertyChangingEventArgs(String.Empty)
        ''' <summary>
        ''' Overridable, so a derived class can add work before each change or replace how the
        ''' notification is raised.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            ' PropertyChangingEvent is the hidden delegate field Visual Basic generates for the
            ' event; when no handler is attached, nothing is raised.
            If (Not PropertyChangingEvent Is Nothing) Then
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub

        ''' <summary>
        ''' The setters pass a literal property name, which must match the property exactly for
        ''' bound controls to refresh the right value.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(propertyName As String)
            If (Not PropertyChangedEvent Is Nothing) Then
                ' A new args object is built on each call because it carries the property name,
                ' unlike the single shared object used for the changing event.
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
#End Region
#End Region

    End Class
End Namespace
