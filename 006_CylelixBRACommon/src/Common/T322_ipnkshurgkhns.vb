' Represents one row of the T322_ipnkshurgkhns table for LINQ to SQL. The row is identified by
' seven key columns: Kaik_nen_date, Jgynusi_mei, Zeiritsu_kubun, Ksnhysyk_kbn, Kmk_cd, Hj_kmk_cd
' and Idx_cd. It also carries fourteen optional columns, most of them nullable Money amounts.
' Because each Column attribute points Storage at a private field, query results go straight into
' the fields without passing through the setters. A setter skips equal values and otherwise raises
' PropertyChanging, stores the value, then raises PropertyChanged; the change tracker keeps the
' original values from PropertyChanging, and SubmitChanges compares against them to build the
' UPDATE.
Imports System
Imports System.Data
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


Namespace Common
    ''' <summary>
    ''' A Table attribute without a Name maps the class to a table of the same name.
    ''' </summary>
    <Table()>
    Public Class T322_ipnkshurgkhns
        Implements INotifyPropertyChanging, INotifyPropertyChanged


        ''' <summary>
        ''' This instance is shared across all objects and reused on every raise. Its empty property
        ''' name tells a PropertyChanging handler only that this entity is about to change, not
        ''' which member.
        ''' </summary>
        Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

        ''' <summary>
        ''' These fields are the Storage targets of the columns below, and LINQ to SQL reads and
        ''' writes them directly. Assigning a field from inside this class would therefore bypass
        ''' change notification.
        ''' </summary>
        Private _Kaik_nen_date As Integer

        Private _Jgynusi_mei As String

        Private _Zeiritsu_kubun As Byte

        Private _Ksnhysyk_kbn As Byte

        Private _Kmk_cd As String

        Private _Hj_kmk_cd As String

        Private _Idx_cd As Integer

        Private _Nyur_mei As String

        Private _Nyur2_mei As String

        ''' <summary>
        ''' Nothing in any of these Nullable(Of Decimal) fields is written as NULL to its Money
        ''' column, which is distinct from 0. Syk_kmk1_kngk = 0 and Syk_kmk1_kngk = Nothing are
        ''' different values to the setter and to the database.
        ''' </summary>
        Private _Syk_kmk1_kngk As Nullable(Of Decimal)

        Private _Syk_kmk2_kngk As Nullable(Of Decimal)

        Private _Kazei_shiire_daka As Nullable(Of Decimal)

        Private _Kazei_shiire_daka_invns As Nullable(Of Decimal)

        Private _Syk_kmk3_kngk As Nullable(Of Decimal)

        Private _Syk_kmk3_invns_kngk As Nullable(Of Decimal)

        Private _Syk_kmk4_kngk As Nullable(Of Decimal)

        Private _Syk_kmk4_invns_kngk As Nullable(Of Decimal)

        Private _Syk_kmk5_kngk As Nullable(Of Decimal)

        Private _Syk_kmk5_invns_kngk As Nullable(Of Decimal)

        Private _Sishksn_date As Nullable(Of Date)

        Private _Sishksnusr_mei As String

        ''' <summary>
        ''' LINQ to SQL calls this parameterless constructor when materializing rows. Keys start at
        ''' 0 or Nothing, and amounts start at Nothing until set.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' LINQ to SQL rejects a change to an identity member of an object it already tracks.
        ''' Values for this and the other six key properties therefore need to be set before the
        ''' entity is inserted or attached.
        ''' </summary>
        <Column(Name:="kaik_nen_date", Storage:="_Kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=true)> _
        Public Property Kaik_nen_date() As Integer
            Get
                Return Me._Kaik_nen_date
            End Get
            Set(ByVal value As Integer)
                ' An unchanged value, such as setting 2 over a stored 2, returns early and leaves
                ' the object unmodified for the tracker.
                If (Me._Kaik_nen_date <> value) Then
                    ' This event is raised before the field is overwritten, so a listener taking a
                    ' snapshot still sees the previous value.
                    Me.SendPropertyChanging()
                    Me._Kaik_nen_date = value
                    Me.SendPropertyChanged("Kaik_nen_date")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Nothing passes this setter but fails when written to the NOT NULL column. Strings over
        ''' 24 characters are only stopped by the database.
        ''' </summary>
        <Column(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)> _
        Public Property Jgynusi_mei() As String
            Get
                Return Me._Jgynusi_mei
            End Get
            Set(ByVal value As String)
                ' The Shared String.Equals accepts Nothing on both sides and is case-sensitive, so
                ' replacing "x" with "X" counts as a change.
                If (String.Equals(Me._Jgynusi_mei, value) = false) Then
                    Me.SendPropertyChanging()
                    Me._Jgynusi_mei = value
                    Me.SendPropertyChanged("Jgynusi_mei")
                End If
            End Set
        End Property

        <Column(Name:="zeiritsu_kubun", Storage:="_Zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)> _
        Public Property Zeiritsu_kubun() As Byte
            Get
                Return Me._Zeiritsu_kubun
            End Get
            Set(ByVal value As Byte)
                If (Me._Zeiritsu_kubun <> value) Then
                    Me.SendPropertyChanging()
                    Me._Zeiritsu_kubun = value
                    Me.SendPropertyChanged("Zeiritsu_kubun")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Byte matches TinyInt, so only values from 0 to 255 can reach this setter.
        ''' </summary>
        <Column(Name:="ksnhysyk_kbn", Storage:="_Ksnhysyk_kbn", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)> _
        Public Property Ksnhysyk_kbn() As Byte
            Get
                Return Me._Ksnhysyk_kbn
            End Get
            Set(ByVal value As Byte)
                If (Me._Ksnhysyk_kbn <> value) Then
                    Me.SendPropertyChanging()
                    Me._Ksnhysyk_kbn = value
                    Me.SendPropertyChanged("Ksnhysyk_kbn")
                End If
            End Set
        End Property

        ''' <summary>
        ''' NChar(3) is fixed-length, so SQL Server pads a shorter value: "A" comes back as "A  " on
        ''' the next read. Setting "A" again then differs under String.Equals and marks the row
        ''' changed.
        ''' </summary>
        <Column(Name:="kmk_cd", Storage:="_Kmk_cd", DbType:="NChar(3) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)> _
        Public Property Kmk_cd() As String
            Get
                Return Me._Kmk_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kmk_cd, value) = false) Then
                    Me.SendPropertyChanging()
                    Me._Kmk_cd = value
                    Me.SendPropertyChanged("Kmk_cd")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This is a separate key part next to Kmk_cd, so rows that share Kmk_cd but differ here
        ''' are distinct entities.
        ''' </summary>
        <Column(Name:="hj_kmk_cd", Storage:="_Hj_kmk_cd", DbType:="NChar(3) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)> _
        Public Property Hj_kmk_cd() As String
            Get
                Return Me._Hj_kmk_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Hj_kmk_cd, value) = false) Then
                    Me.SendPropertyChanging()
                    Me._Hj_kmk_cd = value
                    Me.SendPropertyChanged("Hj_kmk_cd")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Integer defaults to 0, so an Idx_cd that is never assigned is saved as 0.
        ''' </summary>
        <Column(Name:="idx_cd", Storage:="_Idx_cd", DbType:="Int NOT NULL", IsPrimaryKey:=true)> _
        Public Property Idx_cd() As Integer
            Get
                Return Me._Idx_cd
            End Get
            Set(ByVal value As Integer)
                If (Me._Idx_cd <> value) Then
                    Me.SendPropertyChanging()
                    Me._Idx_cd = value
                    Me.SendPropertyChanged("Idx_cd")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This column has neither NOT NULL nor CanBeNull false, so Nothing is stored as NULL. The
        ''' 30-character limit is left to the database.
        ''' </summary>
        <Column(Name:="nyur_mei", Storage:="_Nyur_mei", DbType:="NVarChar(30)")> _
        Public Property Nyur_mei() As String
            Get
                Return Me._Nyur_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Nyur_mei, value) = false) Then
                    Me.SendPropertyChanging()
                    Me._Nyur_mei = value
                    Me.SendPropertyChanged("Nyur_mei")
                End If
            End Set
        End Property

        <Column(Name:="nyur2_mei", Storage:="_Nyur2_mei", DbType:="NVarChar(30)")> _
        Public Property Nyur2_mei() As String
            Get
                Return Me._Nyur2_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Nyur2_mei, value) = false) Then
                    Me.SendPropertyChanging()
                    Me._Nyur2_mei = value
                    Me.SendPropertyChanged("Nyur2_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The setter adds no rounding or range check of its own before the value is sent to the
        ''' Money column.
        ''' </summary>
        <Column(Name:="syk_kmk1_kngk", Storage:="_Syk_kmk1_kngk", DbType:="Money")> _
        Public Property Syk_kmk1_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk1_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                ' Under Nullable Equals, two empty values are equal, while empty and 0 are not,
                ' and Decimals compare by value. So setting 5.0 over a stored 5 is skipped and the
                ' stored 5 is kept.
                If (Me._Syk_kmk1_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk1_kngk = value
                    Me.SendPropertyChanged("Syk_kmk1_kngk")
                End If
            End Set
        End Property

        <Column(Name:="syk_kmk2_kngk", Storage:="_Syk_kmk2_kngk", DbType:="Money")> _
        Public Property Syk_kmk2_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk2_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Syk_kmk2_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk2_kngk = value
                    Me.SendPropertyChanged("Syk_kmk2_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kazei_shiire_daka", Storage:="_Kazei_shiire_daka", DbType:="Money")> _
        Public Property Kazei_shiire_daka() As Nullable(Of Decimal)
            Get
                Return Me._Kazei_shiire_daka
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Kazei_shiire_daka.Equals(value) = false) Then
                    Me.SendPropertyChanging()
                    Me._Kazei_shiire_daka = value
                    Me.SendPropertyChanged("Kazei_shiire_daka")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Each _invns column sits beside a matching amount as its own nullable field. Nothing in
        ''' this class keeps the pair in step, so each must be set separately.
        ''' </summary>
        <Column(Name:="kazei_shiire_daka_invns", Storage:="_Kazei_shiire_daka_invns", DbType:="Money")> _
        Public Property Kazei_shiire_daka_invns() As Nullable(Of Decimal)
            Get
                Return Me._Kazei_shiire_daka_invns
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Kazei_shiire_daka_invns.Equals(value) = false) Then
                    Me.SendPropertyChanging()
                    Me._Kazei_shiire_daka_invns = value
                    Me.SendPropertyChanged("Kazei_shiire_daka_invns")
                End If
            End Set
        End Property

        <Column(Name:="syk_kmk3_kngk", Storage:="_Syk_kmk3_kngk", DbType:="Money")> _
        Public Property Syk_kmk3_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk3_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Syk_kmk3_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk3_kngk = value
                    Me.SendPropertyChanged("Syk_kmk3_kngk")
                End If
            End Set
        End Property

        <Column(Name:="syk_kmk3_invns_kngk", Storage:="_Syk_kmk3_invns_kngk", DbType:="Money")> _
        Public Property Syk_kmk3_invns_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk3_invns_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Syk_kmk3_invns_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk3_invns_kngk = value
                    Me.SendPropertyChanged("Syk_kmk3_invns_kngk")
                End If
            End Set
        End Property

        <Column(Name:="syk_kmk4_kngk", Storage:="_Syk_kmk4_kngk", DbType:="Money")> _
        Public Property Syk_kmk4_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk4_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Syk_kmk4_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk4_kngk = value
                    Me.SendPropertyChanged("Syk_kmk4_kngk")
                End If
            End Set
        End Property

        <Column(Name:="syk_kmk4_invns_kngk", Storage:="_Syk_kmk4_invns_kngk", DbType:="Money")> _
        Public Property Syk_kmk4_invns_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk4_invns_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Syk_kmk4_invns_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk4_invns_kngk = value
                    Me.SendPropertyChanged("Syk_kmk4_invns_kngk")
                End If
            End Set
        End Property

        <Column(Name:="syk_kmk5_kngk", Storage:="_Syk_kmk5_kngk", DbType:="Money")> _
        Public Property Syk_kmk5_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk5_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Syk_kmk5_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk5_kngk = value
                    Me.SendPropertyChanged("Syk_kmk5_kngk")
                End If
            End Set
        End Property

        <Column(Name:="syk_kmk5_invns_kngk", Storage:="_Syk_kmk5_invns_kngk", DbType:="Money")> _
        Public Property Syk_kmk5_invns_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk5_invns_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Syk_kmk5_invns_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging()
                    Me._Syk_kmk5_invns_kngk = value
                    Me.SendPropertyChanged("Syk_kmk5_invns_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This column is not compared against the database during an optimistic-concurrency
        ''' UPDATE. The other non-key columns take the default check and cause a
        ''' ChangeConflictException when their database values differ from the originals.
        ''' </summary>
        <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
        Public Property Sishksn_date() As Nullable(Of Date)
            Get
                Return Me._Sishksn_date
            End Get
            Set(ByVal value As Nullable(Of Date))
                If (Me._Sishksn_date.Equals(value) = false) Then
                    Me.SendPropertyChanging()
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Nothing in this class fills this column or Sishksn_date automatically, so the caller
        ''' supplies both.
        ''' </summary>
        <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")> _
        Public Property Sishksnusr_mei() As String
            Get
                Return Me._Sishksnusr_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Sishksnusr_mei, value) = false) Then
                    Me.SendPropertyChanging()
                    Me._Sishksnusr_mei = value
                    Me.SendPropertyChanged("Sishksnusr_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Each effective set raises PropertyChanging before the assignment, with no name, and
        ''' PropertyChanged after it, with the property's name.
        ''' </summary>
        Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Nothing is raised when no handler is attached. An override that stops raising the event
        ''' hides changes from a subscribed change tracker.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            If (Not (Me.PropertyChangingEvent) Is Nothing) Then
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub

        ''' <summary>
        ''' A fresh PropertyChangedEventArgs is built per call from the literal each setter passes.
        ''' That literal must stay equal to the property name.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
            If (Not (Me.PropertyChangedEvent) Is Nothing) Then
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

End Namespace
