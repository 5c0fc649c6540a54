' Maps one database row to an object for LINQ to SQL and tells listeners about every property
' change. Each column property reads and writes a private field, named by the column's Storage
' setting. LINQ to SQL fills those fields directly when it loads a row, so loading raises no
' events. A public setter first checks whether the value really differs. If it does, it calls
' SendPropertyChanging, assigns the field, then calls SendPropertyChanged. That order lets a
' change tracker see the old state before the write and the new state after it.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel

Namespace Common
''' <summary>
''' With no Name given, the mapped table name defaults to the class name.
''' </summary>
<Table()>
Public Class T355_shohizei_ippan_fuhyo2_1
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance serves every changing notification, so no object is created per change.
    ''' It carries no property name, so a PropertyChanging listener cannot tell which property is
    ''' about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _Surrogate_key As Integer

    Private _Kazeikikan_start As System.Nullable(Of Date)

    Private _Kazeikikan_end As System.Nullable(Of Date)

    Private _Shimei_meisho As String

    Private _Kazeishisan_menzeiuriage_gaku As System.Nullable(Of Decimal)

    Private _Kazeishisan_hikazeishisan_yushutsu_gaku As System.Nullable(Of Decimal)

    Private _Kazeishisan_jototaika As System.Nullable(Of Decimal)

    Private _Shisan_kazeishisan_jototaika As System.Nullable(Of Decimal)

    Private _Shisan_hikazeiuriage_gaku As System.Nullable(Of Decimal)

    Private _Shisan_jototaika As System.Nullable(Of Decimal)

    Private _Kazeiuriage_wariai As System.Nullable(Of Decimal)

    Private _Saishukoshin_date As System.Nullable(Of Date)

    Private _Saishukoshin_user As String

    Public Sub New()
    End Sub
    ''' <summary>
    ''' This is the only primary key column. It has no IsDbGenerated flag, so the caller must set
    ''' the value before an insert. Its default UpdateCheck takes part in optimistic concurrency
    ''' checks on update and delete.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="surrogate_key", Storage:="_Surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property Surrogate_key() As Integer
        Get
            Return Me._Surrogate_key
        End Get
        Set(ByVal value As Integer)
            ' Integer equality means setting the same key again raises no events and marks nothing
            ' as changed.
            If ((Me._Surrogate_key = value) = False) Then
                Me.SendPropertyChanging
                Me._Surrogate_key = value
                Me.SendPropertyChanged("Surrogate_key")
            End If
        End Set
    End Property
    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the concurrency comparison. A value changed in
    ''' the database since the row was loaded does not cause a conflict on submit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kazeikikan_start", Storage:="_Kazeikikan_start", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Kazeikikan_start() As System.Nullable(Of Date)
        Get
            Return Me._Kazeikikan_start
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable.Equals treats two Nothing values as equal and Nothing against a date as
            ' unequal. Clearing an empty value stays silent, but clearing a set date raises both
            ' events.
            If (Me._Kazeikikan_start.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Kazeikikan_start = value
                Me.SendPropertyChanged("Kazeikikan_start")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kazeikikan_end", Storage:="_Kazeikikan_end", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Kazeikikan_end() As System.Nullable(Of Date)
        Get
            Return Me._Kazeikikan_end
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._Kazeikikan_end.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Kazeikikan_end = value
                Me.SendPropertyChanged("Kazeikikan_end")
            End If
        End Set
    End Property
    ''' <summary>
    ''' The 12-character limit exists only in the column type. The setter accepts a string of any
    ''' length.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shimei_meisho", Storage:="_Shimei_meisho", DbType:="NVarChar(12)")>
    Public Property Shimei_meisho() As String
        Get
            Return Me._Shimei_meisho
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals handles Nothing on either side and compares ordinally.
            ' Changing "abc" to "ABC" counts as a change, and so does switching between Nothing
            ' and any non-Nothing string.
            If (String.Equals(Me._Shimei_meisho, value) = False) Then
                Me.SendPropertyChanging
                Me._Shimei_meisho = value
                Me.SendPropertyChanged("Shimei_meisho")
            End If
        End Set
    End Property
    ''' <summary>
    ''' SQL Server Money stores four decimal places. A Decimal with more fractional digits is
    ''' rounded by the database, not here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kazeishisan_menzeiuriage_gaku", Storage:="_Kazeishisan_menzeiuriage_gaku", DbType:="Money")>
    Public Property Kazeishisan_menzeiuriage_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Kazeishisan_menzeiuriage_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Decimal equality compares numeric value, not scale. Replacing 1.0 with 1.00 raises
            ' no events, so the stored scale stays as it was.
            If (Me._Kazeishisan_menzeiuriage_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Kazeishisan_menzeiuriage_gaku = value
                Me.SendPropertyChanged("Kazeishisan_menzeiuriage_gaku")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kazeishisan_hikazeishisan_yushutsu_gaku", Storage:="_Kazeishisan_hikazeishisan_yushutsu_gaku", DbType:="Money")>
    Public Property Kazeishisan_hikazeishisan_yushutsu_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Kazeishisan_hikazeishisan_yushutsu_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kazeishisan_hikazeishisan_yushutsu_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Kazeishisan_hikazeishisan_yushutsu_gaku = value
                Me.SendPropertyChanged("Kazeishisan_hikazeishisan_yushutsu_gaku")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kazeishisan_jototaika", Storage:="_Kazeishisan_jototaika", DbType:="Money")>
    Public Property Kazeishisan_jototaika() As System.Nullable(Of Decimal)
        Get
            Return Me._Kazeishisan_jototaika
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kazeishisan_jototaika.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Kazeishisan_jototaika = value
                Me.SendPropertyChanged("Kazeishisan_jototaika")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shisan_kazeishisan_jototaika", Storage:="_Shisan_kazeishisan_jototaika", DbType:="Money")>
    Public Property Shisan_kazeishisan_jototaika() As System.Nullable(Of Decimal)
        Get
            Return Me._Shisan_kazeishisan_jototaika
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Shisan_kazeishisan_jototaika.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Shisan_kazeishisan_jototaika = value
                Me.SendPropertyChanged("Shisan_kazeishisan_jototaika")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shisan_hikazeiuriage_gaku", Storage:="_Shisan_hikazeiuriage_gaku", DbType:="Money")>
    Public Property Shisan_hikazeiuriage_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Shisan_hikazeiuriage_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Shisan_hikazeiuriage_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Shisan_hikazeiuriage_gaku = value
                Me.SendPropertyChanged("Shisan_hikazeiuriage_gaku")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shisan_jototaika", Storage:="_Shisan_jototaika", DbType:="Money")>
    Public Property Shisan_jototaika() As System.Nullable(Of Decimal)
        Get
            Return Me._Shisan_jototaika
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Shisan_jototaika.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Shisan_jototaika = value
                Me.SendPropertyChanged("Shisan_jototaika")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Decimal(4,1) allows at most four digits with one after the point, so the column holds -999.9
    ''' to 999.9. 12.34 would be stored with one decimal place. The setter checks neither range nor
    ''' scale.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kazeiuriage_wariai", Storage:="_Kazeiuriage_wariai", DbType:="Decimal(4,1)")>
    Public Property Kazeiuriage_wariai() As System.Nullable(Of Decimal)
        Get
            Return Me._Kazeiuriage_wariai
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kazeiuriage_wariai.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Kazeiuriage_wariai = value
                Me.SendPropertyChanged("Kazeiuriage_wariai")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Like the period columns, this one is excluded from concurrency checks. Updates to it by
    ''' others do not block a submit from this object.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="saishukoshin_date", Storage:="_Saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Saishukoshin_date() As System.Nullable(Of Date)
        Get
            Return Me._Saishukoshin_date
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._Saishukoshin_date.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Saishukoshin_date = value
                Me.SendPropertyChanged("Saishukoshin_date")
            End If
        End Set
    End Property
    ''' <summary>
    ''' The setter follows the same ordinal, Nothing-aware comparison as the other string column.
    ''' The 40-character limit is enforced only by the column type.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="saishukoshin_user", Storage:="_Saishukoshin_user", DbType:="NVarChar(40)")>
    Public Property Saishukoshin_user() As String
        Get
            Return Me._Saishukoshin_user
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Saishukoshin_user, value) = False) Then
                Me.SendPropertyChanging
                Me._Saishukoshin_user = value
                Me.SendPropertyChanged("Saishukoshin_user")
            End If
        End Set
    End Property

    ''' <summary>
    ''' LINQ to SQL's change tracking subscribes here to learn an entity is about to change. A
    ''' setter that skipped SendPropertyChanging would leave the edit untracked.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Binding and other listeners subscribe here. Each notification names the property whose field
    ''' has just been assigned.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises only when at least one handler is attached. An override that does not call the base
    ''' stops change tracking for every property.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A new args object is built for each call because each one carries the property name. Callers
    ''' pass the property's own name as a literal, so renaming a property also means updating that
    ''' string.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
End Namespace
