' Maps one database table row to a LINQ to SQL entity: an integer key, a period start and end
' date, a short name string, six nullable money amounts, and a last-update date and user. When
' LINQ to SQL loads a row it writes straight into the private fields named by each Column's
' Storage, so loading raises no events. Later assignments go through the setters. A setter that
' sees a different value raises PropertyChanging, stores the value, then raises PropertyChanged
' with the property's name, so a DataContext or a bound view can follow the edit before an UPDATE
' is built.
Imports System.ComponentModel
Imports System.Data.Linq.Mapping
Namespace Common
''' <summary>
''' Table has no Name, so LINQ to SQL uses the class name, T374_shohizei_ippan_fuhyo1_3, as the
''' table name. Renaming the class changes the table that is queried.
''' </summary>
<Table()>
<global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
Public Class T374_shohizei_ippan_fuhyo1_3
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name serves every property of every object.
	''' PropertyChanging listeners therefore learn that the object is about to change, but not which
	''' member.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	

#Region "プロパティ"
    ''' <summary>
    ''' These backing fields are the Storage targets of the Column attributes below. Renaming a
    ''' field without also changing its Storage string breaks the mapping.
    ''' </summary>
    Private _Surrogate_key As Integer
    Private _Kazeikikan_start As Global.System.Nullable(Of Date)

    Private _Kazeikikan_end As Global.System.Nullable(Of Date)

    Private _Shimei_meisho As String

	Private _Kojofusoku_kampu_zei_gaku As Nullable(Of Decimal)

    Private _Sashihiki_zei_gaku As Nullable(Of Decimal)

    Private _Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku As Global.System.Nullable(Of Decimal)

    Private _Chiho_kazeihyojun_sashihiki_zei_gaku As Global.System.Nullable(Of Decimal)

    Private _Jotowari_gaku_kampu_gaku As Global.System.Nullable(Of Decimal)

    Private _Jotowari_gaku_nouzei_gaku As Global.System.Nullable(Of Decimal)

    Private _Saishukoshin_date As Global.System.Nullable(Of Date)

    Private _Saishukoshin_user As String

    ''' <summary>
    ''' This is the sole primary key, so LINQ to SQL identifies the row by this value alone. A new
    ''' object starts at 0 until a value is assigned.
    ''' </summary>
    <Column(Name:="surrogate_key", Storage:="_Surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=true)>
    Public Property Surrogate_key As Integer
        Get
            Return Me._Surrogate_key
        End Get
        Set(value As Integer)
            ' Integer compares by value, so assigning the current key again raises no events. For
            ' example, setting 5 over 5 does nothing.
            If ((Me._Surrogate_key = value) = false) Then
                ' PropertyChanging must fire before the field is overwritten, because a listener
                ' such as the DataContext may capture the original values at this point. Raising
                ' it after the assignment would let the old value be lost.
                Me.SendPropertyChanging
                Me._Surrogate_key = value
                Me.SendPropertyChanged("Surrogate_key")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never keeps this column out of the optimistic concurrency check. The other
    ''' non-key columns here use the default and are compared against their loaded values when an
    ''' UPDATE or DELETE is issued.
    ''' </summary>
    <Column(Name:="kazeikikan_start", Storage:="_Kazeikikan_start", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Kazeikikan_start As Global.System.Nullable(Of Date)
        Get
            Return Me._Kazeikikan_start
        End Get
        Set(value As Global.System.Nullable(Of Date))
            ' Nullable.Equals treats two Nothing values as equal and a value as unequal to
            ' Nothing. Setting Nothing over Nothing raises nothing, while setting a date over
            ' Nothing raises both events.
            If (Me._Kazeikikan_start.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kazeikikan_start = value
                Me.SendPropertyChanged("Kazeikikan_start")
            End If
        End Set
    End Property

    <Column(Name:="kazeikikan_end", Storage:="_Kazeikikan_end", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Kazeikikan_end As Global.System.Nullable(Of Date)
        Get
            Return Me._Kazeikikan_end
        End Get
        Set(value As Global.System.Nullable(Of Date))
            If (Me._Kazeikikan_end.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kazeikikan_end = value
                Me.SendPropertyChanged("Kazeikikan_end")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(12) only describes the column; this setter does not check length, so any length
    ''' limit is enforced by the database on submit.
    ''' </summary>
    <Column(Name:="shimei_meisho", Storage:="_Shimei_meisho", DbType:="NVarChar(12)")>
    Public Property Shimei_meisho As String
        Get
            Return Me._Shimei_meisho
        End Get
        Set(value As String)
            ' Shared String.Equals is ordinal and case-sensitive, and it treats Nothing and "" as
            ' different. Replacing "" with Nothing counts as a change and raises both events.
            If (String.Equals(Me._Shimei_meisho, value) = false) Then
                Me.SendPropertyChanging
                Me._Shimei_meisho = value
                Me.SendPropertyChanged("Shimei_meisho")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money maps to Decimal, and Nothing stands for a database NULL.
    ''' </summary>
    <Column(Name:="kojofusoku_kampu_zei_gaku", Storage:="_Kojofusoku_kampu_zei_gaku", DbType:="Money")>
    Public Property Kojofusoku_kampu_zei_gaku As Nullable(Of Decimal)
        Get
            Return Me._Kojofusoku_kampu_zei_gaku
        End Get
        Set(value As Nullable(Of Decimal))
            ' Decimal equality compares numeric value, not scale. Replacing 100.0 with 100.00 is
            ' not a change and raises no events.
            If (Me._Kojofusoku_kampu_zei_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kojofusoku_kampu_zei_gaku = value
                Me.SendPropertyChanged("Kojofusoku_kampu_zei_gaku")
            End If
        End Set
    End Property

    <Column(Name:="sashihiki_zei_gaku", Storage:="_Sashihiki_zei_gaku", DbType:="Money")>
    Public Property Sashihiki_zei_gaku As Nullable(Of Decimal)
        Get
            Return Me._Sashihiki_zei_gaku
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Sashihiki_zei_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Sashihiki_zei_gaku = value
                Me.SendPropertyChanged("Sashihiki_zei_gaku")
            End If
        End Set
    End Property

    <Column(Name:="chiho_kazeihyojun_kojofusoku_kampu_zei_gaku", Storage:="_Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku", DbType:="Money")>
    Public Property Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku As Global.System.Nullable(Of Decimal)
        Get
            Return Me._Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku
        End Get
        Set(value As Global.System.Nullable(Of Decimal))
            If (Me._Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku = value
                Me.SendPropertyChanged("Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku")
            End If
        End Set
    End Property

    <Column(Name:="chiho_kazeihyojun_sashihiki_zei_gaku", Storage:="_Chiho_kazeihyojun_sashihiki_zei_gaku", DbType:="Money")>
    Public Property Chiho_kazeihyojun_sashihiki_zei_gaku As Global.System.Nullable(Of Decimal)
        Get
            Return Me._Chiho_kazeihyojun_sashihiki_zei_gaku
        End Get
        Set(value As Global.System.Nullable(Of Decimal))
            If (Me._Chiho_kazeihyojun_sashihiki_zei_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chiho_kazeihyojun_sashihiki_zei_gaku = value
                Me.SendPropertyChanged("Chiho_kazeihyojun_sashihiki_zei_gaku")
            End If
        End Set
    End Property

    <Column(Name:="jotowari_gaku_kampu_gaku", Storage:="_Jotowari_gaku_kampu_gaku", DbType:="Money")>
    Public Property Jotowari_gaku_kampu_gaku As Global.System.Nullable(Of Decimal)
        Get
            Return Me._Jotowari_gaku_kampu_gaku
        End Get
        Set(value As Global.System.Nullable(Of Decimal))
            If (Me._Jotowari_gaku_kampu_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jotowari_gaku_kampu_gaku = value
                Me.SendPropertyChanged("Jotowari_gaku_kampu_gaku")
            End If
        End Set
    End Property

    <Column(Name:="jotowari_gaku_nouzei_gaku", Storage:="_Jotowari_gaku_nouzei_gaku", DbType:="Money")>
    Public Property Jotowari_gaku_nouzei_gaku As Global.System.Nullable(Of Decimal)
        Get
            Return Me._Jotowari_gaku_nouzei_gaku
        End Get
        Set(value As Global.System.Nullable(Of Decimal))
            If (Me._Jotowari_gaku_nouzei_gaku.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jotowari_gaku_nouzei_gaku = value
                Me.SendPropertyChanged("Jotowari_gaku_nouzei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This column is also excluded from the concurrency check, so a differing stored timestamp
    ''' does not by itself make a submit fail.
    ''' </summary>
    <Column(Name:="saishukoshin_date", Storage:="_Saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Saishukoshin_date As Global.System.Nullable(Of Date)
        Get
            Return Me._Saishukoshin_date
        End Get
        Set(value As Global.System.Nullable(Of Date))
            If (Me._Saishukoshin_date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Saishukoshin_date = value
                Me.SendPropertyChanged("Saishukoshin_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same setter pattern as Shimei_meisho, but the column is declared as NVarChar(40).
    ''' </summary>
    <Column(Name:="saishukoshin_user", Storage:="_Saishukoshin_user", DbType:="NVarChar(40)")>
    Public Property Saishukoshin_user As String
        Get
            Return Me._Saishukoshin_user
        End Get
        Set(value As String)
            If (String.Equals(Me._Saishukoshin_user, value) = false) Then
                Me.SendPropertyChanging
                Me._Saishukoshin_user = value
                Me.SendPropertyChanged("Saishukoshin_user")
            End If
        End Set
    End Property
#End Region

#Region "イベント定義"

	''' <summary>
	''' Both events satisfy the interfaces a DataContext looks for when it tracks changes on an
	''' entity.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
#End Region

#Region "イベント処理"

    ''' <summary>
    ''' Overridable, so a subclass can add work around the notification. Every setter calls this
    ''' before writing its field.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field VB creates for the event; Nothing
        ' means no handler has subscribed.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

	''' <summary>
	''' Called after the field is written, with the property's name as a literal string. A renamed
	''' property needs this string updated too, or listeners will see the wrong name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		' With no subscriber the method does nothing, so setters run quietly on objects that
		' nobody observes.
		If (PropertyChangedEvent IsNot Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub

#End Region

End Class
End Namespace
