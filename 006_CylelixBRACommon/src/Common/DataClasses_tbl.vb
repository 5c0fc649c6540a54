' Maps three database tables to LINQ to SQL entity classes that hold stored aggregate figures. The
' row shapes are one row per surrogate key and tax-rate code, one row per surrogate key, and one
' row per surrogate key, business code and line number. Each class follows the same pattern: a
' private field backs each property, and the Column attribute tells the DataContext which field to
' read and write. Each setter raises PropertyChanging, assigns the field, then raises
' PropertyChanged, and does so only when the value really differs. The DataContext relies on that
' order to snapshot original values for change tracking. No class computes any figure; callers
' fill the amounts and submit.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

Namespace Common

#Region "販売管理用消費税簡易売上集計明細関連（T340_消費税簡易売上集計明細_販売管理 T341_消費税簡易売上集_対象内外区分 T342_消費税簡易売上集_対象内外_事業別）"
#Region "販売管理用消費税簡易売上集計明細（共通_税率別）（T340_消費税簡易売上集計明細_販売管理）"
    ''' <summary>
    ''' A Table attribute without a Name makes LINQ to SQL use the class name itself as the table
    ''' name, so renaming the class changes which table is queried unless a Name is added.
    ''' </summary>
    <Table()>
    Public Class T340_shohizei_kani_uriageseirihyo_kyotsu_zeiritsubetsu
        Implements INotifyPropertyChanging, INotifyPropertyChanged

        ''' <summary>
        ''' Shared by all instances because it carries no per-instance data. Its empty property name
        ''' tells listeners only that something is about to change, which is enough for the
        ''' DataContext to copy the original values before the first edit.
        ''' </summary>
        Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)


        '代理キー
        Private _Surrogate_key As Integer
        ''' <summary>
        ''' IsDbGenerated is not set, so the caller must assign this value, and a new object left
        ''' untouched keeps 0. Together with Zeiritsu_kubun it forms a two-column primary key: one
        ''' surrogate key can own several rows, one per tax-rate code, and a second row with the
        ''' same pair fails on submit.
        ''' </summary>
        <Column(Storage:="_Surrogate_key", Name:="surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
        Public Property Surrogate_key() As Integer
            Get
                Return Me._Surrogate_key
            End Get
            Set(ByVal value As Integer)
                ' Comparing first keeps a repeated assignment of the same value from raising
                ' events. For example, setting 0 on a freshly created object raises nothing and
                ' does not mark it modified.
                If (Me._Surrogate_key <> value) Then
                    ' Must come before the field write, because the change tracker copies the
                    ' current values when it receives this event. Writing first would make that
                    ' copy already hold the new value, and the edit would not be seen as a change.
                    Me.SendPropertyChanging()
                    Me._Surrogate_key = value
                    Me.SendPropertyChanged("Surrogate_key")
                End If
            End Set
        End Property

        '税率区分
        Private _Zeiritsu_kubun As Byte
        ''' <summary>
        ''' Byte matches the TinyInt column, so codes are limited to 0 through 255, and CByte on a
        ''' larger Integer throws OverflowException before this setter runs. As a primary-key
        ''' member, LINQ to SQL does not accept a change to it on an object it already tracks;
        ''' delete and insert a row instead.
        ''' </summary>
        <Column(Storage:="_Zeiritsu_kubun", Name:="zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)>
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

        'ksdr_kaish_gk[課税取引金額計集計値]
        Private _Ksdr_kaish_gk_kngk As Decimal?
        ''' <summary>
        ''' Money columns map to nullable Decimal so that a database NULL reads back as Nothing
        ''' rather than 0. SQL Server money keeps four decimal places, so further digits are not
        ''' preserved.
        ''' </summary>
        <Column(Storage:="_Ksdr_kaish_gk_kngk", Name:="ksdr_kaish_gk_kngk", DbType:="Money")>
        Public Property Ksdr_kaish_gk_kngk() As Decimal?
            Get
                Return Me._Ksdr_kaish_gk_kngk
            End Get
            Set(ByVal value As Decimal?)
                ' Nullable Equals treats two Nothing values as equal but Nothing and 0 as
                ' different, so writing 0 over Nothing raises both events. Decimal equality
                ' ignores scale, so replacing 100.0 with 100.00 raises nothing.
                If (Not Me._Ksdr_kaish_gk_kngk.Equals(value)) Then
                    Me.SendPropertyChanging()
                    Me._Ksdr_kaish_gk_kngk = value
                    Me.SendPropertyChanged("Ksdr_kaish_gk_kngk")
                End If
            End Set
        End Property

        '課税取引消費税額集計値ksdr_kaish_shohz[課税取引消費税額計集計値]
        Private _Ksdr_kaish_shohz_kngk As Decimal?
        <Column(Storage:="_Ksdr_kaish_shohz_kngk", Name:="ksdr_kaish_shohz_kngk", DbType:="Money")>
        Public Property Ksdr_kaish_shohz_kngk() As Decimal?
            Get
                Return Me._Ksdr_kaish_shohz_kngk
            End Get
            Set(ByVal value As Decimal?)
                If (Not Me._Ksdr_kaish_shohz_kngk.Equals(value)) Then
                    Me.SendPropertyChanging()
                    Me._Ksdr_kaish_shohz_kngk = value
                    Me.SendPropertyChanged("Ksdr_kaish_shohz_kngk")
                End If
            End Set
        End Property

        '課税売上高集計値ksdr_gk
        Private _Ksdr_gk_kngk As Decimal?
        <Column(Storage:="_Ksdr_gk_kngk", Name:="ksdr_gk_kngk", DbType:="Money")>
        Public Property Ksdr_gk_kngk() As Decimal?
            Get
                Return Me._Ksdr_gk_kngk
            End Get
            Set(ByVal value As Decimal?)
                If (Not Me._Ksdr_gk_kngk.Equals(value)) Then
                    Me.SendPropertyChanging()
                    Me._Ksdr_gk_kngk = value
                    Me.SendPropertyChanged("Ksdr_gk_kngk")
                End If
            End Set
        End Property

        '課税売上高消費税額集計値ksdr_shohz
        Private _Ksdr_shohz_kngk As Decimal?
        <Column(Storage:="_Ksdr_shohz_kngk", Name:="ksdr_shohz_kngk", DbType:="Money")>
        Public Property Ksdr_shohz_kngk() As Decimal?
            Get
                Return Me._Ksdr_shohz_kngk
            End Get
            Set(ByVal value As Decimal?)
                If (Not Me._Ksdr_shohz_kngk.Equals(value)) Then
                    Me.SendPropertyChanging()
                    Me._Ksdr_shohz_kngk = value
                    Me.SendPropertyChanged("Ksdr_shohz_kngk")
                End If
            End Set
        End Property

        '最終更新日履歴登録日sishksn_date
        Private _Sishksn_date As Date?
        ''' <summary>
        ''' UpdateCheck.Never leaves this column out of the optimistic-concurrency WHERE clause on
        ''' update and delete, while the other columns keep the default check. A timestamp changed
        ''' by someone else therefore does not by itself cause a ChangeConflictException.
        ''' </summary>
        <Column(Storage:="_Sishksn_date", Name:="sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
        Public Property Sishksn_date() As Date?
            Get
                Return Me._Sishksn_date
            End Get
            Set(value As Date?)
                If (Not Me._Sishksn_date.Equals(value)) Then
                    Me.SendPropertyChanging()
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property

        '最終更新者履歴担当者名sishksnusr_mei
        Private _Sishksnusr_mei As String
        ''' <summary>
        ''' The 40-character length is used by DataContext.CreateDatabase and is not checked on the
        ''' client, so a longer name is only caught by the server on submit.
        ''' </summary>
        <Column(Storage:="_Sishksnusr_mei", Name:="sishksnusr_mei", DbType:="NVarChar(40)")>
        Public Property Sishksnusr_mei() As String
            Get
                Return Me._Sishksnusr_mei
            End Get
            Set(value As String)
                ' The shared String.Equals compares ordinally and accepts Nothing on either side.
                ' Nothing and an empty string therefore count as different values, as does a
                ' change of letter case only.
                If Not String.Equals(Me._Sishksnusr_mei, value) Then
                    Me.SendPropertyChanging()
                    Me._Sishksnusr_mei = value
                    Me.SendPropertyChanged("Sishksnusr_mei")
                End If
            End Set
        End Property

        Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Overridable so a subclass can add work around the notification; an override must still
        ''' raise PropertyChanging, or change tracking stops seeing edits.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            If (Not PropertyChangingEvent Is Nothing) Then
                ' PropertyChangingEvent is the backing field that Visual Basic generates for the
                ' event; testing it skips the raise when nothing is subscribed.
                RaiseEvent PropertyChanging(Me, T340_shohizei_kani_uriageseirihyo_kyotsu_zeiritsubetsu.emptyChangingEventArgs)
            End If
        End Sub

        ''' <summary>
        ''' Unlike the changing notice, this one carries the property name, so bound controls can
        ''' refresh just that member; a new args object is allocated only when a handler exists.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
            If (Not PropertyChangedEvent Is Nothing) Then
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub

    End Class
#End Region

#Region "販売管理用消費税簡易売上集計明細（対象内外区分集計）（T341_消費税簡易売上集計_対象内外区分）"
    ''' <summary>
    ''' Same class-name-as-table-name rule as above. Here Surrogate_key alone is the primary key, so
    ''' there is at most one row per surrogate key.
    ''' </summary>
    <Table()>
    Public Class T341_shohizei_kani_uriageseirihyo_taioshinai
        Implements INotifyPropertyChanging, INotifyPropertyChanged

        Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

        '代理キー
        Private _Surrogate_key As Integer
        ''' <summary>
        ''' Sole key column and not database-generated; the caller must assign a value unique in the
        ''' table before insert.
        ''' </summary>
        <Column(Storage:="_Surrogate_key", Name:="surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
        Public Property Surrogate_key() As Integer
            Get
                Return Me._Surrogate_key
            End Get
            Set(ByVal value As Integer)
                If (Me._Surrogate_key <> value) Then
                    Me.SendPropertyChanging()
                    Me._Surrogate_key = value
                    Me.SendPropertyChanged("Surrogate_key")
                End If
            End Set
        End Property

        '免税売上集計値menzei_uriage
        Private _Menzei_uriagedaka As Decimal?
        ''' <summary>
        ''' A single nullable money total: Nothing is written as NULL, which reads back differently
        ''' from a stored 0.
        ''' </summary>
        <Column(Storage:="_Menzei_uriagedaka", Name:="menzei_uriagedaka", DbType:="Money")>
        Public Property Menzei_uriagedaka() As Decimal?
            Get
                Return Me._Menzei_uriagedaka
            End Get
            Set(ByVal value As Decimal?)
                If (Not Me._Menzei_uriagedaka.Equals(value)) Then
                    Me.SendPropertyChanging()
                    Me._Menzei_uriagedaka = value
                    Me.SendPropertyChanged("Menzei_uriagedaka")
                End If
            End Set
        End Property

        '最終更新日履歴登録日sishksn_date
        Private _Saishukoshin_date As Date?
        ''' <summary>
        ''' Plays the same role as Sishksn_date in the T340 class but maps to a differently named
        ''' column, saishukoshin_date, so property and column names cannot be copied between the
        ''' classes. UpdateCheck.Never likewise keeps it out of conflict checks.
        ''' </summary>
        <Column(Storage:="_Saishukoshin_date", Name:="saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
        Public Property Saishukoshin_date() As Date?
            Get
                Return Me._Saishukoshin_date
            End Get
            Set(value As Date?)
                If (Not Me._Saishukoshin_date.Equals(value)) Then
                    Me.SendPropertyChanging()
                    Me._Saishukoshin_date = value
                    Me.SendPropertyChanged("Saishukoshin_date")
                End If
            End Set
        End Property

        '最終更新者履歴担当者名sishksnusr_mei
        Private _Saishukoshin_user As String
        ''' <summary>
        ''' The column actually read and written is the one in Name, saishukoshin_user; the
        ''' 40-character limit is left to the server as in the T340 class.
        ''' </summary>
        <Column(Storage:="_Saishukoshin_user", Name:="saishukoshin_user", DbType:="NVarChar(40)")>
        Public Property Saishukoshin_user() As String
            Get
                Return Me._Saishukoshin_user
            End Get
            Set(value As String)
                If Not String.Equals(Me._Saishukoshin_user, value) Then
                    Me.SendPropertyChanging()
                    Me._Saishukoshin_user = value
                    Me.SendPropertyChanged("Saishukoshin_user")
                End If
            End Set
        End Property

        Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Overridable Sub SendPropertyChanging()
            If (Not PropertyChangingEvent Is Nothing) Then
                RaiseEvent PropertyChanging(Me, T341_shohizei_kani_uriageseirihyo_taioshinai.emptyChangingEventArgs)
            End If
        End Sub

        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
            If (Not PropertyChangedEvent Is Nothing) Then
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub

    End Class
#End Region

#Region "販売管理用消費税簡易売上集計明細（対象内外区分_事業別）（T342_消費税簡易売上集計_対象内外_事業別）"
    ''' <summary>
    ''' The primary key spans three columns: Surrogate_key, Jigyo_kubun and Gyo_bango. One surrogate
    ''' key can therefore hold many rows, for instance business codes 1 and 2 with line numbers 1 to
    ''' 3 each give six rows.
    ''' </summary>
    <Table()>
    Public Class T342_shohizei_kani_uriageseirihyo_taioshinai_jigyobetsu
        Implements INotifyPropertyChanging, INotifyPropertyChanged

        Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

        '代理キー
        Private _Surrogate_key As Integer
        <Column(Storage:="_Surrogate_key", Name:="surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
        Public Property Surrogate_key() As Integer
            Get
                Return Me._Surrogate_key
            End Get
            Set(ByVal value As Integer)
                If (Me._Surrogate_key <> value) Then
                    Me.SendPropertyChanging()
                    Me._Surrogate_key = value
                    Me.SendPropertyChanged("Surrogate_key")
                End If
            End Set
        End Property

        '事業区分jigyo_kubun
        Private _Jigyo_kubun As Byte
        ''' <summary>
        ''' Byte key column limited to 0 through 255, and as part of the identity it cannot be
        ''' changed on a tracked object.
        ''' </summary>
        <Column(Storage:="_Jigyo_kubun", Name:="jigyo_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)>
        Public Property Jigyo_kubun() As Byte
            Get
                Return Me._Jigyo_kubun
            End Get
            Set(ByVal value As Byte)
                If (Me._Jigyo_kubun <> value) Then
                    Me.SendPropertyChanging()
                    Me._Jigyo_kubun = value
                    Me.SendPropertyChanged("Jigyo_kubun")
                End If
            End Set
        End Property

        '行番号gyo_bango(横一行に入力している事業分類について,事業区分の上から順番に通し番号を付与する)
        Private _Gyo_bango As Byte
        ''' <summary>
        ''' Also a Byte key part, so a surrogate key and business code pair can carry at most 256
        ''' line numbers (0 to 255). The numbering is assigned by the code that fills the rows;
        ''' nothing here generates it.
        ''' </summary>
        <Column(Storage:="_Gyo_bango", Name:="gyo_bango", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)>
        Public Property Gyo_bango() As Byte
            Get
                Return Me._Gyo_bango
            End Get
            Set(ByVal value As Byte)
                If (Me._Gyo_bango <> value) Then
                    Me.SendPropertyChanging()
                    Me._Gyo_bango = value
                    Me.SendPropertyChanged("Gyo_bango")
                End If
            End Set
        End Property

        '事業分類jigyo_mei
        Private _Jigyo_mei As String
        ''' <summary>
        ''' Not part of the key, so two rows may carry the same name; the 10-character limit is
        ''' enforced by the server, not here.
        ''' </summary>
        <Column(Storage:="_Jigyo_mei", Name:="jigyo_mei", DbType:="NVarChar(10)")>
        Public Property Jigyo_mei() As String
            Get
                Return Me._Jigyo_mei
            End Get
            Set(value As String)
                If Not String.Equals(Me._Jigyo_mei, value) Then
                    Me.SendPropertyChanging()
                    Me._Jigyo_mei = value
                    Me.SendPropertyChanged("Jigyo_mei")
                End If
            End Set
        End Property


        'kessan(決算書上の売上高,事業別欄から事業区分５（不動産所得）を除いた事業区分の全事業分類に入力された金額を集計し,帳票の横に入力する)
        Private _Kessan As Decimal?
        ''' <summary>
        ''' Each amount below is stored exactly as given. The class does not derive Kazei_uriagedaka
        ''' from Kessan and Kazei_igai, so any relation between these columns must be kept by the
        ''' code that fills them.
        ''' </summary>
        <Column(Storage:="_Kessan", Name:="kessan", DbType:="Money")>
        Public Property Kessan() As Decimal?
            Get
                Return Me._Kessan
            End Get
            Set(ByVal value As Decimal?)
                If (Not Me._Kessan.Equals(value)) Then
                    Me.SendPropertyChanging()
                    Me._Kessan = value
                    Me.SendPropertyChanged("Kessan")
                End If
            End Set
        End Property

        '課税売上計算上の特例(課税売上金額から除かれる決算書上の売上高,事業別欄に入力された金額を集計し,帳票の横に入力する)
        Private _Kazei_igai As Decimal?
        <Column(Storage:="_Kazei_igai", Name:="kazei_igai", DbType:="Money")>
        Public Property Kazei_igai() As Decimal?
            Get
                Return Me._Kazei_igai
            End Get
            Set(ByVal value As Decimal?)
                If (Not Me._Kazei_igai.Equals(value)) Then
                    Me.SendPropertyChanging()
                    Me._Kazei_igai = value
                    Me.SendPropertyChanged("Kazei_igai")
                End If
            End Set
        End Property

        '課税売上金額(算出した金額を帳票の横に転記する)
        Private _Kazei_uriagedaka As Decimal?
        <Column(Storage:="_Kazei_uriagedaka", Name:="kazei_uriagedaka", DbType:="Money")>
        Public Property Kazei_uriagedaka() As Decimal?
            Get
                Return Me._Kazei_uriagedaka
            End Get
            Set(ByVal value As Decimal?)
                If (Not Me._Kazei_uriagedaka.Equals(value)) Then
                    Me.SendPropertyChanging()
                    Me._Kazei_uriagedaka = value
                    Me.SendPropertyChanged("Kazei_uriagedaka")
                End If
            End Set
        End Property

        '内訳 うち5％が適用される資産等の譲渡対価
        Private _Uchi_5pc_bun As Decimal?
        ''' <summary>
        ''' The four breakdown amounts are independent nullable columns. Nothing checks that they
        ''' add up to Kazei_uriagedaka, and a Nothing entry stays NULL rather than counting as 0.
        ''' </summary>
        <Column(Storage:="_Uchi_5pc_bun", Name:="uchi_5pc_bun", DbType:="Money")>
        Public Property Uchi_5pc_bun() As Decimal?
            Get
                Return Me._Uchi_5pc_bun
            End Get
            Set(ByVal value As Decimal?)
                If (Not Me._Uchi_5pc_bun.Equals(value)) Then
                    Me.SendPropertyChanging()
                    Me._Uchi_5pc_bun = value
                    Me.SendPropertyChanged("Uchi_5pc_bun")
                End If
            End Set
        End Property

        '内訳 うち8％が適用される資産等の譲渡対価
        Private _Uchi_8pc_bun As Decimal?
        <Column(Storage:="_Uchi_8pc_bun", Name:="uchi_8pc_bun", DbType:="Money")>
        Public Property Uchi_8pc_bun() As Decimal?
            Get
                Return Me._Uchi_8pc_bun
            End Get
            Set(ByVal value As Decimal?)
                If (Not Me._Uchi_8pc_bun.Equals(value)) Then
                    Me.SendPropertyChanging()
                    Me._Uchi_8pc_bun = value
                    Me.SendPropertyChanged("Uchi_8pc_bun")
                End If
            End Set
        End Property

        '内訳 うち軽8％が適用される資産等の譲渡対価
        Private _Uchi_Kei8pc_bun As Decimal?
        ''' <summary>
        ''' This Name differs in letter case from its neighbours; whether the server matches it
        ''' case-insensitively depends on the database collation, so keep it exactly as the table
        ''' defines it.
        ''' </summary>
        <Column(Storage:="_Uchi_Kei8pc_bun", Name:="uchi_Kei8pc_bun", DbType:="Money")>
        Public Property Uchi_Kei8pc_bun() As Decimal?
            Get
                Return Me._Uchi_Kei8pc_bun
            End Get
            Set(ByVal value As Decimal?)
                If (Not Me._Uchi_Kei8pc_bun.Equals(value)) Then
                    Me.SendPropertyChanging()
                    Me._Uchi_Kei8pc_bun = value
                    Me.SendPropertyChanged("Uchi_Kei8pc_bun")
                End If
            End Set
        End Property

        '内訳 うち10％が適用される資産等の譲渡対価
        Private _Uchi_10pc_bun As Decimal?
        <Column(Storage:="_Uchi_10pc_bun", Name:="uchi_10pc_bun", DbType:="Money")>
        Public Property Uchi_10pc_bun() As Decimal?
            Get
                Return Me._Uchi_10pc_bun
            End Get
            Set(ByVal value As Decimal?)
                If (Not Me._Uchi_10pc_bun.Equals(value)) Then
                    Me.SendPropertyChanging()
                    Me._Uchi_10pc_bun = value
                    Me.SendPropertyChanged("Uchi_10pc_bun")
                End If
            End Set
        End Property

        '最終更新日履歴登録日sishksn_date
        Private _Saishukoshin_date As Date?
        ''' <summary>
        ''' Excluded from optimistic-concurrency checks by UpdateCheck.Never, the same as in the
        ''' T341 class.
        ''' </summary>
        <Column(Storage:="_Saishukoshin_date", Name:="saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
        Public Property Saishukoshin_date() As Date?
            Get
                Return Me._Saishukoshin_date
            End Get
            Set(value As Date?)
                If (Not Me._Saishukoshin_date.Equals(value)) Then
                    Me.SendPropertyChanging()
                    Me._Saishukoshin_date = value
                    Me.SendPropertyChanged("Saishukoshin_date")
                End If
            End Set
        End Property

        '最終更新者履歴担当者名sishksnusr_mei
        Private _Saishukoshin_user As String
        <Column(Storage:="_Saishukoshin_user", Name:="saishukoshin_user", DbType:="NVarChar(40)")>
        Public Property Saishukoshin_user() As String
            Get
                Return Me._Saishukoshin_user
            End Get
            Set(value As String)
                If Not String.Equals(Me._Saishukoshin_user, value) Then
                    Me.SendPropertyChanging()
                    Me._Saishukoshin_user = value
                    Me.SendPropertyChanged("Saishukoshin_user")
                End If
            End Set
        End Property

        ''' <summary>
        ''' LINQ to SQL change tracking relies on PropertyChanging; PropertyChanged serves data
        ''' binding and any other listeners.
        ''' </summary>
        Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' The cached shared args are reused for every property, so a handler cannot tell from this
        ''' event which member is about to change.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            If (Not PropertyChangingEvent Is Nothing) Then
                RaiseEvent PropertyChanging(Me, T342_shohizei_kani_uriageseirihyo_taioshinai_jigyobetsu.emptyChangingEventArgs)
            End If
        End Sub

        ''' <summary>
        ''' Raised only after the field holds the new value, so a handler that reads the property
        ''' back sees the updated value.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
            If (Not PropertyChangedEvent Is Nothing) Then
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub

    End Class
#End Region
#End Region

End Namespace
