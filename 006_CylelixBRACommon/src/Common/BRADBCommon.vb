' Two LINQ to SQL entity classes each map one table, named after the class since Table() has no
' Name, and each is keyed by the same three columns: Kaik_nend, Jgynusi_mei and Idx_cd. Every
' property setter follows one sequence: compare the new value with the backing field, and only
' when they differ raise PropertyChanging, store the value, then raise PropertyChanged with the
' property name. Each Column attribute's Storage names the private field, so rows loaded from the
' database are written straight into the fields and raise no events. Change notifications fire
' only for later assignments through the properties. The two classes share no base type, and each
' declares its own copy of the event members.
Imports System.Data.Linq.Mapping

Namespace Common
    'それぞれのテーブルに持たせた情報（列名、DB型）を取得
    <Table()>
    Public Class T211_snkb2sytms   '■実消費税集計データ（対象年度,事業所No,インデックスコード）
        Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' First of three primary-key columns, together with Jgynusi_mei and Idx_cd. LINQ to SQL
        ''' identifies a row object by all three together, so two objects agreeing on only one or
        ''' two of them are different rows.
        ''' </summary>
        Private _Kaik_nend As Integer
        ''' <summary>
        ''' Storage makes LINQ to SQL read and write _Kaik_nend directly when loading or refreshing.
        ''' The setter below, and so its events, runs only when code assigns the property.
        ''' </summary>
        <Column(Name:="kaik_nend", Storage:="_Kaik_nend", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
        Public Property Kaik_nend() As Integer
            Get
                Return Me._Kaik_nend
            End Get
            Set(ByVal value As Integer)
                ' Assigning the value already held raises nothing. Example: if the field is 5,
                ' setting 5 does nothing, while setting 6 raises PropertyChanging, stores 6, and
                ' then raises PropertyChanged("Kaik_nend").
                If (_Kaik_nend <> value) Then
                    ' PropertyChanging must come before the store so a listener, such as a change
                    ' tracker, still sees the old value when it handles the event.
                    Me.SendPropertyChanging()
                    Me._Kaik_nend = value
                    Me.SendPropertyChanged("Kaik_nend")
                End If
            End Set
        End Property

        Private _Jgynusi_mei As String
        ''' <summary>
        ''' The key column is NOT NULL and CanBeNull is False, so a row must carry a non-Nothing
        ''' name here before it can be inserted. The 24-character limit is enforced by the database,
        ''' not by this setter.
        ''' </summary>
        <Column(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", IsPrimaryKey:=True, CanBeNull:=False)>
        Public Property Jgynusi_mei() As String
            Get
                Return Me._Jgynusi_mei
            End Get
            Set(ByVal value As String)
                ' The shared String.Equals accepts Nothing on either side and compares ordinally
                ' and case-sensitively. Nothing to Nothing is no change, Nothing to "a" is a
                ' change, and "abc" to "ABC" is a change.
                If (String.Equals(_Jgynusi_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Jgynusi_mei = value
                    Me.SendPropertyChanged("Jgynusi_mei")
                End If
            End Set
        End Property

        Private _Idx_cd As Integer
        <Column(Name:="idx_cd", Storage:="_Idx_cd", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
        Public Property Idx_cd() As Integer
            Get
                Return Me._Idx_cd
            End Get
            Set(ByVal value As Integer)
                If (_Idx_cd <> value) Then
                    Me.SendPropertyChanging()
                    Me._Idx_cd = value
                    Me.SendPropertyChanged("Idx_cd")
                End If
            End Set
        End Property

        Private _Kaik_nend_wrk As String
        ''' <summary>
        ''' NChar(2) is fixed length, so the database pads shorter values with spaces. A stored "1"
        ''' comes back as "1 ", which String.Equals then treats as different from "1".
        ''' </summary>
        <Column(Name:="kaik_nend_wrk", Storage:="_Kaik_nend_wrk", DbType:="NChar(2) NOT NULL", CanBeNull:=False)>
        Public Property Kaik_nend_wrk() As String
            Get
                Return Me._Kaik_nend_wrk
            End Get
            Set(ByVal value As String)
                If (String.Equals(_Kaik_nend_wrk, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kaik_nend_wrk = value
                    Me.SendPropertyChanged("Kaik_nend_wrk")
                End If
            End Set
        End Property

        Private _Shtk_cd As Nullable(Of Byte)
        ''' <summary>
        ''' TinyInt maps to Nullable(Of Byte), holding 0 to 255 or Nothing for a database NULL.
        ''' </summary>
        <Column(Name:="shtk_cd", Storage:="_Shtk_cd", DbType:="TinyInt")>
        Public Property Shtk_cd() As Nullable(Of Byte)
            Get
                Return Me._Shtk_cd
            End Get
            Set(ByVal value As Nullable(Of Byte))
                ' Nullable.Equals treats two Nothings as equal and Nothing versus 0 as different.
                ' Clearing a stored 0 to Nothing therefore raises both events.
                If (_Shtk_cd.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Shtk_cd = value
                    Me.SendPropertyChanged("Shtk_cd")
                End If
            End Set
        End Property

        Private _Shmk As String
        ''' <summary>
        ''' Length limits on these NVarChar columns are not checked in the setters. An over-long
        ''' value is accepted here and only rejected by the database when changes are submitted.
        ''' </summary>
        <Column(Name:="shmk", Storage:="_Shmk", DbType:="NVarChar(10)")>
        Public Property Shmk() As String
            Get
                Return Me._Shmk
            End Get
            Set(ByVal value As String)
                If (String.Equals(_Shmk, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Shmk = value
                    Me.SendPropertyChanged("Shmk")
                End If
            End Set
        End Property

        Private _Shtk_shzr_bsh_mei As String
        <Column(Name:="shtk_shzr_bsh_mei", Storage:="_Shtk_shzr_bsh_mei", DbType:="NVarChar(48)")>
        Public Property Shtk_shzr_bsh_mei() As String
            Get
                Return Me._Shtk_shzr_bsh_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(_Shtk_shzr_bsh_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Shtk_shzr_bsh_mei = value
                    Me.SendPropertyChanged("Shtk_shzr_bsh_mei")
                End If
            End Set
        End Property

        Private _Shny_kngk As Nullable(Of Decimal)
        ''' <summary>
        ''' Money maps to Nullable(Of Decimal). Decimal equality ignores trailing zeros, so
        ''' replacing 1.0 with 1.00 counts as no change and raises no events.
        ''' </summary>
        <Column(Name:="shny_kngk", Storage:="_Shny_kngk", DbType:="Money")>
        Public Property Shny_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Shny_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                ' Comparing through Nullable.Equals lets Nothing and a value be compared without
                ' unwrapping, so a NULL amount never throws here.
                If (_Shny_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Shny_kngk = value
                    Me.SendPropertyChanged("Shny_kngk")
                End If
            End Set
        End Property

        Private _Gnsn_chsh_kngk As Nullable(Of Decimal)
        ''' <summary>
        ''' Same Money mapping and Nothing-aware comparison as Shny_kngk.
        ''' </summary>
        <Column(Name:="gnsn_chsh_kngk", Storage:="_Gnsn_chsh_kngk", DbType:="Money")>
        Public Property Gnsn_chsh_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Gnsn_chsh_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (_Gnsn_chsh_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Gnsn_chsh_kngk = value
                    Me.SendPropertyChanged("Gnsn_chsh_kngk")
                End If
            End Set
        End Property

        Private _Sishksn_date As Nullable(Of Date)
        ''' <summary>
        ''' UpdateCheck.Never leaves this column out of the optimistic concurrency check on update
        ''' and delete. The other columns use the default check, so their original values are
        ''' compared in the WHERE clause, while a concurrent change to this one goes undetected.
        ''' </summary>
        <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
        Public Property Sishksn_date() As Nullable(Of Date)
            Get
                Return Me._Sishksn_date
            End Get
            Set(ByVal value As Nullable(Of Date))
                If (_Sishksn_date.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property

        Private _Sishksnusr_mei As String
        ''' <summary>
        ''' Plain nullable string column. It has no UpdateCheck setting, so its original value takes
        ''' part in concurrency checks.
        ''' </summary>
        <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>
        Public Property Sishksnusr_mei() As String
            Get
                Return Me._Sishksnusr_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(_Sishksnusr_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sishksnusr_mei = value
                    Me.SendPropertyChanged("Sishksnusr_mei")
                End If
            End Set
        End Property

#Region "INotifyPropertyChangedメンバ"
        ''' <summary>
        ''' Both events are the ones declared by INotifyPropertyChanging and INotifyPropertyChanged,
        ''' which LINQ to SQL and data binding subscribe to.
        ''' </summary>
        Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' One shared argument object with an empty property name is reused for every
        ''' PropertyChanging raised by any instance of this class. A listener learns which property
        ''' changed only from the PropertyChanged that follows.
        ''' </summary>
        Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
        ''' <summary>
        ''' Overridable, so a derived class can replace how the before-change notification is
        ''' raised. Every setter still calls it before storing.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            ' PropertyChangingEvent is the delegate field Visual Basic generates for the event. It
            ' is Nothing when no handler is attached, in which case nothing is raised.
            If (Me.PropertyChangingEvent IsNot Nothing) Then
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub

        ''' <summary>
        ''' Called after the field has been stored, so handlers reading the property see the new
        ''' value.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
            ' Checking for subscribers first avoids allocating a new PropertyChangedEventArgs when
            ' no one is listening.
            If (Me.PropertyChangedEvent IsNot Nothing) Then
                RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Second entity, keyed like T211_snkb2sytms by Kaik_nend, Jgynusi_mei and Idx_cd, with its own
    ''' descriptive columns. It repeats the same compare, notify, store, notify setter pattern.
    ''' </summary>
    <Table()>
    Public Class T212_snkb2jgsms   '■実消費税集計_事業主データ（対象年度、事業所No,インデックスコード）
        Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Part of the three-column primary key. Rows in this table and in T211_snkb2sytms carry
        ''' the same key shape, but no association between the two classes is mapped here.
        ''' </summary>
        Private _Kaik_nend As Integer
        <Column(Name:="kaik_nend", Storage:="_Kaik_nend", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
        Public Property Kaik_nend() As Integer
            Get
                Return Me._Kaik_nend
            End Get
            Set(ByVal value As Integer)
                ' Equal value means no events. Only a real change raises PropertyChanging and then
                ' PropertyChanged("Kaik_nend").
                If (_Kaik_nend <> value) Then
                    Me.SendPropertyChanging()
                    Me._Kaik_nend = value
                    Me.SendPropertyChanged("Kaik_nend")
                End If
            End Set
        End Property

        Private _Jgynusi_mei As String
        ''' <summary>
        ''' NOT NULL key string. It must be non-Nothing before insert, and the 24-character limit is
        ''' left to the database.
        ''' </summary>
        <Column(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", IsPrimaryKey:=True, CanBeNull:=False)>
        Public Property Jgynusi_mei() As String
            Get
                Return Me._Jgynusi_mei
            End Get
            Set(ByVal value As String)
                ' Ordinal, case-sensitive, Nothing-aware comparison, the same as in the first
                ' class.
                If (String.Equals(_Jgynusi_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Jgynusi_mei = value
                    Me.SendPropertyChanged("Jgynusi_mei")
                End If
            End Set
        End Property

        Private _Idx_cd As Integer
        <Column(Name:="idx_cd", Storage:="_Idx_cd", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
        Public Property Idx_cd() As Integer
            Get
                Return Me._Idx_cd
            End Get
            Set(ByVal value As Integer)
                If (_Idx_cd <> value) Then
                    Me.SendPropertyChanging()
                    Me._Idx_cd = value
                    Me.SendPropertyChanged("Idx_cd")
                End If
            End Set
        End Property

        Private _Kaik_nend_wrk As String
        ''' <summary>
        ''' Fixed-length NChar(2). Values shorter than two characters come back space-padded after a
        ''' round trip.
        ''' </summary>
        <Column(Name:="kaik_nend_wrk", Storage:="_Kaik_nend_wrk", DbType:="NChar(2) NOT NULL", CanBeNull:=False)>
        Public Property Kaik_nend_wrk() As String
            Get
                Return Me._Kaik_nend_wrk
            End Get
            Set(ByVal value As String)
                If (String.Equals(_Kaik_nend_wrk, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kaik_nend_wrk = value
                    Me.SendPropertyChanged("Kaik_nend_wrk")
                End If
            End Set
        End Property

        Private _Shme_mei As String
        ''' <summary>
        ''' Optional name column of up to 12 characters. Nothing maps to NULL.
        ''' </summary>
        <Column(Name:="shme_mei", Storage:="_Shme_mei", DbType:="NVarChar(12)")>
        Public Property Shme_mei() As String
            Get
                Return Me._Shme_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(_Shme_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Shme_mei = value
                    Me.SendPropertyChanged("Shme_mei")
                End If
            End Set
        End Property

        Private _Birth_gngo_kbn As Nullable(Of Byte)
        ''' <summary>
        ''' TinyInt code held as Nullable(Of Byte), from 0 to 255 or Nothing.
        ''' </summary>
        <Column(Name:="birth_gngo_kbn", Storage:="_Birth_gngo_kbn", DbType:="TinyInt")>
        Public Property Birth_gngo_kbn() As Nullable(Of Byte)
            Get
                Return Me._Birth_gngo_kbn
            End Get
            Set(ByVal value As Nullable(Of Byte))
                ' Nothing and 0 compare as different, so clearing a zero code raises both events.
                If (_Birth_gngo_kbn.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Birth_gngo_kbn = value
                    Me.SendPropertyChanged("Birth_gngo_kbn")
                End If
            End Set
        End Property

        Private _Birth_date As Nullable(Of Date)
        ''' <summary>
        ''' Like Sishksn_date, this column is excluded from concurrency checks by UpdateCheck.Never,
        ''' so an update to this row will not notice that another writer changed Birth_date.
        ''' </summary>
        <Column(Name:="birth_date", Storage:="_Birth_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
        Public Property Birth_date() As Nullable(Of Date)
            Get
                Return Me._Birth_date
            End Get
            Set(ByVal value As Nullable(Of Date))
                ' Nullable(Of Date) equality compares the full date and time value, so two dates
                ' on the same day but with different times count as a change.
                If (_Birth_date.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Birth_date = value
                    Me.SendPropertyChanged("Birth_date")
                End If
            End Set
        End Property

        Private _Stinsh_zkgr_kbn As String
        ''' <summary>
        ''' Short string code of up to four characters. Shorter values stay unpadded because the
        ''' column is NVarChar, not NChar.
        ''' </summary>
        <Column(Name:="stinsh_zkgr_kbn", Storage:="_Stinsh_zkgr_kbn", DbType:="NVarChar(4)")>
        Public Property Stinsh_zkgr_kbn() As String
            Get
                Return Me._Stinsh_zkgr_kbn
            End Get
            Set(ByVal value As String)
                If (String.Equals(_Stinsh_zkgr_kbn, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Stinsh_zkgr_kbn = value
                    Me.SendPropertyChanged("Stinsh_zkgr_kbn")
                End If
            End Set
        End Property

        Private _Shgto_niyo_mei As String
        ''' <summary>
        ''' Optional text column of up to 20 characters, compared ordinally in its setter.
        ''' </summary>
        <Column(Name:="shgto_niyo_mei", Storage:="_Shgto_niyo_mei", DbType:="NVarChar(20)")>
        Public Property Shgto_niyo_mei() As String
            Get
                Return Me._Shgto_niyo_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(_Shgto_niyo_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Shgto_niyo_mei = value
                    Me.SendPropertyChanged("Shgto_niyo_mei")
                End If
            End Set
        End Property

        Private _Koj_kngk As Nullable(Of Decimal)
        ''' <summary>
        ''' Money amount as Nullable(Of Decimal). 2.50 replacing 2.5 raises no events, because the
        ''' decimal values are equal.
        ''' </summary>
        <Column(Name:="koj_kngk", Storage:="_Koj_kngk", DbType:="Money")>
        Public Property Koj_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Koj_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (_Koj_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Koj_kngk = value
                    Me.SendPropertyChanged("Koj_kngk")
                End If
            End Set
        End Property

        Private _Sishksn_date As Nullable(Of Date)
        ''' <summary>
        ''' Excluded from concurrency checks like the matching column in T211_snkb2sytms.
        ''' </summary>
        <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
        Public Property Sishksn_date() As Nullable(Of Date)
            Get
                Return Me._Sishksn_date
            End Get
            Set(ByVal value As Nullable(Of Date))
                If (_Sishksn_date.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property

        Private _Sishksnusr_mei As String
        ''' <summary>
        ''' Up to 40 characters and nullable. It takes part in concurrency checks by default.
        ''' </summary>
        <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>
        Public Property Sishksnusr_mei() As String
            Get
                Return Me._Sishksnusr_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(_Sishksnusr_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sishksnusr_mei = value
                    Me.SendPropertyChanged("Sishksnusr_mei")
                End If
            End Set
        End Property

#Region "INotifyPropertyChangedメンバ"
        Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' This shared argument object belongs to T212_snkb2jgsms alone. The first class keeps its
        ''' own separate instance.
        ''' </summary>
        Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
        ''' <summary>
        ''' Called by every setter before it stores, and skipped when the value is unchanged.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            If (Me.PropertyChangingEvent IsNot Nothing) Then
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub

        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
            ' The property name passed by the setter is the only way listeners learn which column
            ' changed.
            If (Me.PropertyChangedEvent IsNot Nothing) Then
                RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
#End Region

    End Class

End Namespace
