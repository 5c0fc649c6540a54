' Maps one row of a database table to a LINQ to SQL entity with change notification. Each column
' is a private field exposed through a property whose Column attribute names the column, its SQL
' type and, for the key, its primary-key role. Every setter compares the stored and incoming
' values and, only when they differ, raises PropertyChanging, stores the value, then raises
' PropertyChanged with the property's name. This order lets a listener such as a DataContext's
' change tracker see the object before the write and learn which property changed after it.
Namespace Common
''' <summary>
''' With no Name given, LINQ to SQL maps this class to a table named after the class itself.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute()>
Public Class T376_shohizei_ippan_fuhyo2_3
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance serves every changing notification from every object of this class, so
    ''' listeners get an empty property name and cannot tell from these args which property is about
    ''' to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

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

    ''' <summary>
    ''' LINQ to SQL needs a parameterless constructor to build entities from query rows; all fields
    ''' start as Nothing, or 0 for the key.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' As the primary key, this value identifies the row when the DataContext issues updates and
    ''' deletes and when it tracks object identity.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Surrogate_key", Name:="surrogate_key", DbType:="Int NOT NULL",
                                                     IsPrimaryKey:=True)>
    Public Property Surrogate_key() As Integer
        Get
            Return Me._Surrogate_key
        End Get
        Set(ByVal value As Integer)
            ' Assigning the current value again raises no events, so the object is not marked
            ' changed.
            If (Me._Surrogate_key <> value) Then
                Me.SendPropertyChanging()
                Me._Surrogate_key = value
                Me.SendPropertyChanged("Surrogate_key")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves this column's original value out of the optimistic-concurrency
    ''' WHERE clause on update; the Money, string and ratio columns keep the default check.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kazeikikan_start", Name:="kazeikikan_start", DbType:="DateTime",
                                                     UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Kazeikikan_start() As System.Nullable(Of Date)
        Get
            Return Me._Kazeikikan_start
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable.Equals counts two Nothing values as equal and Nothing against a date as
            ' different, so clearing a date to Nothing still raises both events.
            If (Me._Kazeikikan_start.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kazeikikan_start = value
                Me.SendPropertyChanged("Kazeikikan_start")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kazeikikan_end", Name:="kazeikikan_end", DbType:="DateTime",
                                                     UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Kazeikikan_end() As System.Nullable(Of Date)
        Get
            Return Me._Kazeikikan_end
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._Kazeikikan_end.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kazeikikan_end = value
                Me.SendPropertyChanged("Kazeikikan_end")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter does not check length against NVarChar(12); a longer string is kept in the field
    ''' and handed to the database as is.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Shimei_meisho", Name:="shimei_meisho", DbType:="NVarChar(12)")>
    Public Property Shimei_meisho() As String
        Get
            Return Me._Shimei_meisho
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals is ordinal and case-sensitive and accepts Nothing on either
            ' side, so changing "a" to "A" counts as a change while Nothing to Nothing does not.
            If (String.Equals(Me._Shimei_meisho, value) = False) Then
                Me.SendPropertyChanging()
                Me._Shimei_meisho = value
                Me.SendPropertyChanged("Shimei_meisho")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money columns are held as Nullable Decimal, so a database NULL reads back as Nothing rather
    ''' than 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kazeishisan_menzeiuriage_gaku", Name:="kazeishisan_menzeiuriage_gaku",
                                                     DbType:="Money")>
    Public Property Kazeishisan_menzeiuriage_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Kazeishisan_menzeiuriage_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Decimal equality ignores scale: with 1.0 stored, assigning 1.00 compares equal and
            ' raises no events, even though the digits differ.
            If (Me._Kazeishisan_menzeiuriage_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kazeishisan_menzeiuriage_gaku = value
                Me.SendPropertyChanged("Kazeishisan_menzeiuriage_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same compare-notify-store pattern as the other Money properties; only the field and name
    ''' string differ.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kazeishisan_hikazeishisan_yushutsu_gaku",
                                                     Name:="kazeishisan_hikazeishisan_yushutsu_gaku", DbType:="Money")>
    Public Property Kazeishisan_hikazeishisan_yushutsu_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Kazeishisan_hikazeishisan_yushutsu_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kazeishisan_hikazeishisan_yushutsu_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kazeishisan_hikazeishisan_yushutsu_gaku = value
                Me.SendPropertyChanged("Kazeishisan_hikazeishisan_yushutsu_gaku")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kazeishisan_jototaika", Name:="kazeishisan_jototaika", DbType:="Money")>
    Public Property Kazeishisan_jototaika() As System.Nullable(Of Decimal)
        Get
            Return Me._Kazeishisan_jototaika
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kazeishisan_jototaika.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kazeishisan_jototaika = value
                Me.SendPropertyChanged("Kazeishisan_jototaika")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The name passed to SendPropertyChanged must match the property name exactly, or bound
    ''' listeners refresh the wrong member or none.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Shisan_kazeishisan_jototaika", Name:="shisan_kazeishisan_jototaika",
                                                     DbType:="Money")>
    Public Property Shisan_kazeishisan_jototaika() As System.Nullable(Of Decimal)
        Get
            Return Me._Shisan_kazeishisan_jototaika
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Shisan_kazeishisan_jototaika.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Shisan_kazeishisan_jototaika = value
                Me.SendPropertyChanged("Shisan_kazeishisan_jototaika")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Shisan_hikazeiuriage_gaku", Name:="shisan_hikazeiuriage_gaku",
                                                     DbType:="Money")>
    Public Property Shisan_hikazeiuriage_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Shisan_hikazeiuriage_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Shisan_hikazeiuriage_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Shisan_hikazeiuriage_gaku = value
                Me.SendPropertyChanged("Shisan_hikazeiuriage_gaku")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Shisan_jototaika", Name:="shisan_jototaika", DbType:="Money")>
    Public Property Shisan_jototaika() As System.Nullable(Of Decimal)
        Get
            Return Me._Shisan_jototaika
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Shisan_jototaika.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Shisan_jototaika = value
                Me.SendPropertyChanged("Shisan_jototaika")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(4,1) allows up to three digits before the point and one after; the setter neither
    ''' rounds nor range-checks, so 12.34 stays 12.34 in the field until the database side narrows
    ''' it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kazeiuriage_wariai", Name:="kazeiuriage_wariai", DbType:="Decimal(4,1)")>
    Public Property Kazeiuriage_wariai() As System.Nullable(Of Decimal)
        Get
            Return Me._Kazeiuriage_wariai
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kazeiuriage_wariai.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kazeiuriage_wariai = value
                Me.SendPropertyChanged("Kazeiuriage_wariai")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like the period dates, the last-update date is excluded from concurrency checks, so a
    ''' changed value in the database does not by itself make an update fail.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Saishukoshin_date", Name:="saishukoshin_date", DbType:="DateTime",
                                                     UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>
    Public Property Saishukoshin_date() As System.Nullable(Of Date)
        Get
            Return Me._Saishukoshin_date
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._Saishukoshin_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Saishukoshin_date = value
                Me.SendPropertyChanged("Saishukoshin_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter does not enforce the NVarChar(40) limit; length is left to the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Saishukoshin_user", Name:="saishukoshin_user", DbType:="NVarChar(40)")>
    Public Property Saishukoshin_user() As String
        Get
            Return Me._Saishukoshin_user
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Saishukoshin_user, value) = False) Then
                Me.SendPropertyChanging()
                Me._Saishukoshin_user = value
                Me.SendPropertyChanged("Saishukoshin_user")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised after a setter stores a new value, carrying that property's name.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements _
        System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raised before a setter overwrites a field, always with the shared empty-name args.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements _
        System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' PropertyChangingEvent is the delegate field Visual Basic creates for the event; it stays
    ''' Nothing until a handler attaches. Overrides must still raise the event before the write,
    ''' since setters rely on this call to announce a change.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent IsNot Nothing) _
            = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing notification, each call builds fresh args carrying the name passed by
    ''' the setter, so handlers can react to that one property.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent IsNot Nothing) _
            = True) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
