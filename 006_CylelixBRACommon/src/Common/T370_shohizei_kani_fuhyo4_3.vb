' Maps one database row, keyed by an integer surrogate column, onto an object for LINQ to SQL. The
' row holds two nullable dates, a 12-character text column, six money amounts, and the date and
' user of the last update. Every setter compares the new value with its stored field and, only on
' a difference, raises PropertyChanging, assigns and raises PropertyChanged with the property's
' name. LINQ to SQL loads rows by writing the Storage fields directly, so reading data raises no
' events; only setter calls made afterwards are seen by a tracking DataContext.
Imports System.Data.Linq.Mapping

Namespace Common
    ''' <summary>
    ''' No Name is given, so LINQ to SQL uses the class name as the table name.
    ''' </summary>
    <Table()>
    Public Class T370_shohizei_kani_fuhyo4_3
        Implements System.ComponentModel.INotifyPropertyChanging
        Implements System.ComponentModel.INotifyPropertyChanged

#Region "プロパティ"

        ''' <summary>
        ''' サロゲートキー
        ''' </summary>
        <Column(Name:="surrogate_key", Storage:="_Surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
        Public Property Surrogate_key() As Integer
            Get
                Return Me._Surrogate_key
            End Get
            Set(ByVal value As Integer)
                ' The key is not marked as generated by the database, so the caller must assign it
                ' before the object is inserted. Left unset it stays at Integer's default 0, and
                ' two unset new objects would both carry key 0.
                If ((Me._Surrogate_key = value) _
                    = False) Then
                    Me.SendPropertyChanging()
                    Me._Surrogate_key = value
                    Me.SendPropertyChanged("Surrogate_key")
                End If
            End Set
        End Property
        Private _Surrogate_key As Integer

        ''' <summary>
        ''' 課税期間始期
        ''' </summary>
        <Column(Name:="kazeikikan_start", Storage:="_Kazeikikan_start", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
        Public Property Kazeikikan_start() As System.Nullable(Of Date)
            Get
                ' The start and end are stored independently; nothing here checks that either is
                ' set or that the start comes before the end. Both are excluded from the update
                ' concurrency check by UpdateCheck.Never.
                Return Me._Kazeikikan_start
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                If (Me._Kazeikikan_start.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kazeikikan_start = value
                    Me.SendPropertyChanged("Kazeikikan_start")
                End If
            End Set
        End Property
        Private _Kazeikikan_start As System.Nullable(Of Date)

        ''' <summary>
        ''' 課税期間終期
        ''' </summary>
        <Column(Name:="kazeikikan_end", Storage:="_Kazeikikan_end", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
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
        Private _Kazeikikan_end As System.Nullable(Of Date)

        ''' <summary>
        ''' 氏名又は名称
        ''' </summary>
        <Column(Name:="shimei_meisho", Storage:="_Shimei_meisho", DbType:="NVarChar(12)")>
        Public Property Shimei_meisho() As String
            Get
                Return Me._Shimei_meisho
            End Get
            Set(ByVal value As String)
                ' NVarChar(12) exists only in the mapping. The setter accepts a string of any
                ' length, so longer values are passed on to the database unchanged.
                If (String.Equals(Me._Shimei_meisho, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Shimei_meisho = value
                    Me.SendPropertyChanged("Shimei_meisho")
                End If
            End Set
        End Property
        Private _Shimei_meisho As String

        ''' <summary>
        ''' 控除不足還付税額の付表４－３，付表６の⑯の金額または28の金額の計
        ''' </summary>
        <Column(Name:="kojofusoku_kampu_zei_gaku", Storage:="_Kojofusoku_kampu_zei_gaku", DbType:="Money")>
        Public Property Kojofusoku_kampu_zei_gaku() As System.Nullable(Of Decimal)
            Get
                Return Me._Kojofusoku_kampu_zei_gaku
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                ' Decimal equality ignores scale. If the field holds 1500.0 and 1500.00 is
                ' assigned, Equals returns True, no event is raised and the column is not marked
                ' changed. The same holds for the other five amounts.
                If (Me._Kojofusoku_kampu_zei_gaku.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kojofusoku_kampu_zei_gaku = value
                    Me.SendPropertyChanged("Kojofusoku_kampu_zei_gaku")
                End If
            End Set
        End Property
        Private _Kojofusoku_kampu_zei_gaku As System.Nullable(Of Decimal)

        ''' <summary>
        ''' 差引税額の付表４－３，付表６の⑲の金額または30の金額の計
        ''' </summary>
        <Column(Name:="sashihiki_zei_gaku", Storage:="_Sashihiki_zei_gaku", DbType:="Money")>
        Public Property Sashihiki_zei_gaku() As System.Nullable(Of Decimal)
            Get
                Return Me._Sashihiki_zei_gaku
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                ' Nothing and 0 are different here. Assigning 0 to an amount that holds Nothing
                ' raises both events, so an unfilled amount and a zero amount are stored
                ' differently.
                If (Me._Sashihiki_zei_gaku.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sashihiki_zei_gaku = value
                    Me.SendPropertyChanged("Sashihiki_zei_gaku")
                End If
            End Set
        End Property
        Private _Sashihiki_zei_gaku As System.Nullable(Of Decimal)

        ''' <summary>
        ''' 地方消費税の控除不足還付税額の20の金額の計
        ''' </summary>
        <Column(Name:="chiho_kazeihyojun_kojofusoku_kampu_zei_gaku", Storage:="_Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku", DbType:="Money")>
        Public Property Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku() As System.Nullable(Of Decimal)
            Get
                Return Me._Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                ' The money column type keeps four decimal places, so a Decimal with more digits
                ' set here comes back with at most four after the row is saved and read again.
                If (Me._Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku = value
                    Me.SendPropertyChanged("Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku")
                End If
            End Set
        End Property
        Private _Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku As System.Nullable(Of Decimal)

        ''' <summary>
        ''' 地方消費税の譲渡割額の21の金額の計
        ''' </summary>
        <Column(Name:="chiho_kazeihyojun_sashihiki_zei_gaku", Storage:="_Chiho_kazeihyojun_sashihiki_zei_gaku", DbType:="Money")>
        Public Property Chiho_kazeihyojun_sashihiki_zei_gaku() As System.Nullable(Of Decimal)
            Get
                Return Me._Chiho_kazeihyojun_sashihiki_zei_gaku
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Chiho_kazeihyojun_sashihiki_zei_gaku.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Chiho_kazeihyojun_sashihiki_zei_gaku = value
                    Me.SendPropertyChanged("Chiho_kazeihyojun_sashihiki_zei_gaku")
                End If
            End Set
        End Property
        Private _Chiho_kazeihyojun_sashihiki_zei_gaku As System.Nullable(Of Decimal)

        ''' <summary>
        ''' 譲渡割額の付表５－３の「１」欄，付表６－８の「１」欄の金額の計
        ''' </summary>
        <Column(Name:="jotowari_gaku_kampu_gaku", Storage:="_Jotowari_gaku_kampu_gaku", DbType:="Money")>
        Public Property Jotowari_gaku_kampu_gaku() As System.Nullable(Of Decimal)
            Get
                Return Me._Jotowari_gaku_kampu_gaku
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                ' Like the other amount setters, this one accepts negative values and performs no
                ' range check; any limit must be applied by the caller.
                If (Me._Jotowari_gaku_kampu_gaku.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Jotowari_gaku_kampu_gaku = value
                    Me.SendPropertyChanged("Jotowari_gaku_kampu_gaku")
                End If
            End Set
        End Property
        Private _Jotowari_gaku_kampu_gaku As System.Nullable(Of Decimal)

        ''' <summary>
        ''' 譲渡割額の納税額
        ''' </summary>
        <Column(Name:="jotowari_gaku_nouzei_gaku", Storage:="_Jotowari_gaku_nouzei_gaku", DbType:="Money")>
        Public Property Jotowari_gaku_nouzei_gaku() As System.Nullable(Of Decimal)
            Get
                Return Me._Jotowari_gaku_nouzei_gaku
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                ' UpdateCheck stays at its default for each amount. If a stored amount was changed
                ' elsewhere since loading, submitting an update for this object fails with a
                ' conflict.
                If (Me._Jotowari_gaku_nouzei_gaku.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Jotowari_gaku_nouzei_gaku = value
                    Me.SendPropertyChanged("Jotowari_gaku_nouzei_gaku")
                End If
            End Set
        End Property
        Private _Jotowari_gaku_nouzei_gaku As System.Nullable(Of Decimal)

        ''' <summary>
        ''' 最終更新日付
        ''' </summary>
        <Column(Name:="saishukoshin_date", Storage:="_Saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
        Public Property Saishukoshin_date() As System.Nullable(Of Date)
            Get
                Return Me._Saishukoshin_date
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                ' Unlike the amounts, this column is excluded from the concurrency check, as are
                ' the two period dates.
                If (Me._Saishukoshin_date.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Saishukoshin_date = value
                    Me.SendPropertyChanged("Saishukoshin_date")
                End If
            End Set
        End Property
        Private _Saishukoshin_date As System.Nullable(Of Date)

        ''' <summary>
        ''' 最終更新者
        ''' </summary>
        <Column(Name:="saishukoshin_user", Storage:="_Saishukoshin_user", DbType:="NVarChar(40)")>
        Public Property Saishukoshin_user() As String
            Get
                Return Me._Saishukoshin_user
            End Get
            Set(ByVal value As String)
                ' Comparison is ordinal and case-sensitive, so a change of letter case alone
                ' raises both events. The NVarChar(40) limit is not checked here.
                If (String.Equals(Me._Saishukoshin_user, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Saishukoshin_user = value
                    Me.SendPropertyChanged("Saishukoshin_user")
                End If
            End Set
        End Property
        Private _Saishukoshin_user As String
#End Region

#Region "IPropertyChangingインターフェース実装"
        Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler _
            Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
        ''' <summary>
        ''' A single empty-named args object is reused for all instances because it never varies.
        ''' Listeners therefore know only that some property of this object is about to change.
        ''' </summary>
        Private Shared emptyChangingEventArgs As _
            System.ComponentModel.PropertyChangingEventArgs = _
            New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

        Protected Overridable Sub SendPropertyChanging()
            ' The hidden PropertyChangingEvent field is Nothing until something subscribes, and
            ' with no listener no event is raised.
            If (Not (Me.PropertyChangingEvent) Is Nothing) Then
                RaiseEvent PropertyChanging(Me, _
                        emptyChangingEventArgs)
            End If
        End Sub
#End Region

#Region "IPropertyChangedインターフェース実装"
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler _
            Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Overridable so a derived class can change notification. Unlike the shared changing args,
        ''' each call builds new args carrying the property name.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
            If (Not (Me.PropertyChangedEvent) Is Nothing) Then
                RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
#End Region
    End Class
End Namespace
