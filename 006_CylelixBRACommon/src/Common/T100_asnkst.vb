' Maps one row of the T100_asnkst table for LINQ to SQL, with each Column attribute tying a
' property to its database column and to the private field named in Storage. Every setter takes
' the same path: compare the new value with the stored one, and only if they differ raise
' PropertyChanging, write the field, then raise PropertyChanged with the property's name. A
' DataContext that tracks an instance learns from PropertyChanging that the row is about to be
' modified, so a value written straight into a backing field from other code in this class would
' bypass that notification. Kssnsh_skbt_kbn is the only column marked as primary key, so it alone
' gives each row its identity.
Namespace Common

    ''' <summary>
    ''' Without a Name argument LINQ to SQL takes the table name from the class name, so renaming
    ''' the class changes which table it reads and writes.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.Table()>
    Public Class T100_asnkst
        Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

#Region "T100_asnkstテーブルのPROPERTY"
        '追加日: 2021.08.11

        ' 青色申告特別控除後の所得金額
        Private _Aoir_shnkok_koj_kngk As Decimal

        ' 損益通算前所得金額
        Private _Sth_sgk_koj_kngk As Decimal

        ' 損益通算前　租税特別措置法退職所得、山林所得を除く所得金額　売上
        Private _Sochihosagaku_kojogai_uriage As Decimal

        ' 損益通算前　租税特別措置法退職所得、山林所得を除く所得金額　経費
        Private _Sochihosagaku_kojogai_keihi As Decimal

        ' 業種選択コード
        Private _Gyosh_sntk_cd As Decimal

        ' 確定申告時控除入力済フラグ
        Private _Koj_ksnj_flg As Boolean

        ' 課税標準額等の計算で使用する箇所に警告アイコンを表示するかどうかのフラグ（消費税）
        Private _Kssnsh_te_fig As Boolean

        ' 課税標準額等の計算で使用する箇所に警告アイコンを表示するかどうかのフラグ（個人事業税）
        Private _Kojkngk_te_flg As Boolean

        ' 控除額選択区分　0:未入力 1:青色申告特別控除額　2:定額控除を選択　4:電子申告control
        Private _Jogn_kngk_sntk_kbn As Byte

        ' 第4表表示フラグ
        Private _Ksn4men_prt_flg As Boolean

        ' 青色申告特別控除額の選択操作を最後操作したフラグ
        Private _Aoir_seny_te_flg As Boolean

        ' 入力選択フラグ(令和6年度改正:入力しなかった項目の自動計算)
        Private _Inp_slct_flg As Boolean

        ' 消費税申告種別区分(00:インボイス-インボイス,01:インボイス-免税事業者,
        Private _Kssnsh_skbt_kbn As String

        ' 「更新後の消費税課税売上割合に準ずる割合の適用承認書」を添付する場合
        Private _After_conversion_asnkst_kakunin_flg As Boolean

        ' 「事業区分別収入金額等の計算に関する明細書」を用いた経過控除対象仕入税額の計算
        Private _After_conversion_kyrchngn5_sakujo_flg As Boolean

        '　電子申告制御
        Private _Etax_check_flg As Boolean

        '最終使用日時 2025.04.04 BRA-334
        Private _Sishksn_date As System.Nullable(Of Date)

        '最終使用者 2025.04.04 BRA-334
        Private _Sishksnusr_mei As String

#End Region

#Region "Event部分"
        ''' <summary>
        ''' Raised before a mapped value is replaced; a tracking DataContext listens here to mark
        ''' the entity changed, so every setter must raise it before assigning.
        ''' </summary>
        Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
        ''' <summary>
        ''' Raised after assignment with the property name, for data binding and other listeners
        ''' that need to know which value changed.
        ''' </summary>
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' One shared instance with an empty property name serves every PropertyChanging call, so
        ''' no arguments object is built per change; handlers cannot tell from it which property is
        ''' changing.
        ''' </summary>
        Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

        ''' <summary>
        ''' Overridable, so a derived class can change how the pre-change notice is sent; the
        ''' setters call it only when the new value differs from the stored one.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            ' PropertyChangingEvent is the hidden field Visual Basic generates for the event and
            ' stays Nothing until a handler is added.
            If (Not (Me.PropertyChangingEvent) Is Nothing) Then
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub

        ''' <summary>
        ''' Each setter passes a literal that matches its own property name; a misspelt literal
        ''' would notify listeners about a property that does not exist.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
            If (Not (Me.PropertyChangedEvent) Is Nothing) Then
                ' A new arguments object is built per call because each carries a different
                ' property name, unlike the shared changing arguments.
                RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
#End Region

#Region "ADD COLUMN"
        ' 追加日：2021.08.11

        <Global.System.Data.Linq.Mapping.Column(Name:="aoir_shnkok_koj_kngk", Storage:="_Aoir_shnkok_koj_kngk", DbType:="Money NOT NULL")> _
        Public Property Aoir_shnkok_koj_kngk() As Decimal
            Get
                ' Storage points LINQ to SQL at this field, so rows loaded from the database are
                ' written here directly without running the setter or raising either event.
                Return Me._Aoir_shnkok_koj_kngk
            End Get
            Set(ByVal value As Decimal)
                ' Decimal equality ignores trailing zeros: with 1.0 stored, assigning 1.00
                ' compares equal, raises nothing and keeps 1.0, so the entity is not reported as
                ' changed.
                If ((Me._Aoir_shnkok_koj_kngk = value) _
                    = False) Then
                    ' Changing comes before the assignment so a tracking DataContext is told of
                    ' the change while the old value is still in place.
                    Me.SendPropertyChanging()
                    Me._Aoir_shnkok_koj_kngk = value
                    Me.SendPropertyChanged("Aoir_shnkok_koj_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Money NOT NULL maps to a non-nullable Decimal, so a new instance holds 0 and inserts 0,
        ''' never NULL.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.Column(Name:="sth_sgk_koj_kngk", Storage:="_Sth_sgk_koj_kngk", DbType:="Money NOT NULL")> _
        Public Property Sth_sgk_koj_kngk() As Decimal
            Get
                Return Me._Sth_sgk_koj_kngk
            End Get
            Set(ByVal value As Decimal)
                If ((Me._Sth_sgk_koj_kngk = value) _
                    = False) Then
                    Me.SendPropertyChanging()
                    Me._Sth_sgk_koj_kngk = value
                    Me.SendPropertyChanged("Sth_sgk_koj_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Stored as given together with Sochihosagaku_kojogai_keihi; the class computes nothing
        ''' from the pair.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.Column(Name:="sochihosagaku_kojogai_uriage", Storage:="_Sochihosagaku_kojogai_uriage", DbType:="Money NOT NULL")> _
        Public Property Sochihosagaku_kojogai_uriage() As Decimal
            Get
                Return Me._Sochihosagaku_kojogai_uriage
            End Get
            Set(ByVal value As Decimal)
                If ((Me._Sochihosagaku_kojogai_uriage = value) _
                    = False) Then
                    Me.SendPropertyChanging()
                    Me._Sochihosagaku_kojogai_uriage = value
                    Me.SendPropertyChanged("Sochihosagaku_kojogai_uriage")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.Column(Name:="sochihosagaku_kojogai_keihi", Storage:="_Sochihosagaku_kojogai_keihi", DbType:="Money NOT NULL")> _
        Public Property Sochihosagaku_kojogai_keihi() As Decimal
            Get
                Return Me._Sochihosagaku_kojogai_keihi
            End Get
            Set(ByVal value As Decimal)
                If ((Me._Sochihosagaku_kojogai_keihi = value) _
                    = False) Then
                    Me.SendPropertyChanging()
                    Me._Sochihosagaku_kojogai_keihi = value
                    Me.SendPropertyChanged("Sochihosagaku_kojogai_keihi")
                End If
            End Set
        End Property


        ''' <summary>
        ''' Decimal(4,3) holds four digits with three after the point, so the column can only hold
        ''' values from -9.999 to 9.999 although the property accepts any Decimal.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.Column(Name:="gyosh_sntk_cd", Storage:="_Gyosh_sntk_cd", DbType:="Decimal(4,3) NOT NULL")> _
        Public Property Gyosh_sntk_cd() As Decimal
            Get
                Return Me._Gyosh_sntk_cd
            End Get
            Set(ByVal value As Decimal)
                If ((Me._Gyosh_sntk_cd = value) _
                    = False) Then
                    Me.SendPropertyChanging()
                    Me._Gyosh_sntk_cd = value
                    Me.SendPropertyChanged("Gyosh_sntk_cd")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Bit NOT NULL maps to Boolean, so a new instance starts as False and saves False until
        ''' set.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.Column(Name:="koj_ksnj_flg", Storage:="_Koj_ksnj_flg", DbType:="Bit NOT NULL")> _
        Public Property Koj_ksnj_flg() As Boolean
            Get
                Return Me._Koj_ksnj_flg
            End Get
            Set(ByVal value As Boolean)
                If ((Me._Koj_ksnj_flg = value) _
                    = False) Then
                    Me.SendPropertyChanging()
                    Me._Koj_ksnj_flg = value
                    Me.SendPropertyChanged("Koj_ksnj_flg")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.Column(Name:="kssnsh_te_fig", Storage:="_Kssnsh_te_fig", DbType:="Bit NOT NULL")> _
        Public Property Kssnsh_te_fig() As Boolean
            Get
                Return Me._Kssnsh_te_fig
            End Get
            Set(ByVal value As Boolean)
                If ((Me._Kssnsh_te_fig = value) _
                    = False) Then
                    Me.SendPropertyChanging()
                    Me._Kssnsh_te_fig = value
                    Me.SendPropertyChanged("Kssnsh_te_fig")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.Column(Name:="kojkngk_te_flg", Storage:="_Kojkngk_te_flg", DbType:="Bit NOT NULL")> _
        Public Property Kojkngk_te_flg() As Boolean
            Get
                Return Me._Kojkngk_te_flg
            End Get
            Set(ByVal value As Boolean)
                If ((Me._Kojkngk_te_flg = value) _
                    = False) Then
                    Me.SendPropertyChanging()
                    Me._Kojkngk_te_flg = value
                    Me.SendPropertyChanged("Kojkngk_te_flg")
                End If
            End Set
        End Property

        ''' <summary>
        ''' TinyInt maps to Byte, limiting the value to 0 through 255; the field comment lists 0, 1,
        ''' 2 and 4 as the values in use.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.Column(Name:="jogn_kngk_sntk_kbn", Storage:="_Jogn_kngk_sntk_kbn", DbType:="TinyInt NOT NULL")> _
        Public Property Jogn_kngk_sntk_kbn() As Byte
            Get
                Return Me._Jogn_kngk_sntk_kbn
            End Get
            Set(ByVal value As Byte)
                If ((Me._Jogn_kngk_sntk_kbn = value) _
                    = False) Then
                    Me.SendPropertyChanging()
                    Me._Jogn_kngk_sntk_kbn = value
                    Me.SendPropertyChanged("Jogn_kngk_sntk_kbn")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.Column(Name:="ksn4men_prt_flg", Storage:="_Ksn4men_prt_flg", DbType:="Bit NOT NULL")> _
        Public Property Ksn4men_prt_flg() As Boolean
            Get
                Return Me._Ksn4men_prt_flg
            End Get
            Set(ByVal value As Boolean)
                If ((Me._Ksn4men_prt_flg = value) _
                    = False) Then
                    Me.SendPropertyChanging()
                    Me._Ksn4men_prt_flg = value
                    Me.SendPropertyChanged("Ksn4men_prt_flg")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.Column(Name:="aoir_seny_te_flg", Storage:="_Aoir_seny_te_flg", DbType:="Bit NOT NULL")> _
        Public Property Aoir_seny_te_flg() As Boolean
            Get
                Return Me._Aoir_seny_te_flg
            End Get
            Set(ByVal value As Boolean)
                If ((Me._Aoir_seny_te_flg = value) _
                    = False) Then
                    Me.SendPropertyChanging()
                    Me._Aoir_seny_te_flg = value
                    Me.SendPropertyChanged("Aoir_seny_te_flg")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.Column(Name:="inp_slct_flg", Storage:="_Inp_slct_flg", DbType:="Bit NOT NULL")> _
        Public Property Inp_slct_flg() As Boolean
            Get
                Return Me._Inp_slct_flg
            End Get
            Set(ByVal value As Boolean)
                If ((Me._Inp_slct_flg = value) _
                    = False) Then
                    Me.SendPropertyChanging()
                    Me._Inp_slct_flg = value
                    Me.SendPropertyChanged("Inp_slct_flg")
                End If
            End Set
        End Property

		''' <summary>
		''' The only column marked IsPrimaryKey, so a DataContext identifies each row by this code
		''' alone; LINQ to SQL does not accept a changed key on an entity it already tracks, so set
		''' it before the entity is inserted or attached. NChar(2) is fixed length, so a
		''' one-character code comes back from the database padded with a trailing space.
		''' </summary>
		<Global.System.Data.Linq.Mapping.Column(Name:="kssnsh_skbt_kbn", Storage:="_Kssnsh_skbt_kbn", DbType:="NChar(2) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)> _
		Public Property Kssnsh_skbt_kbn() As String
			Get
				Return Me._Kssnsh_skbt_kbn
			End Get
			Set
                ' Set has no parameter list, so Visual Basic supplies an implicit String parameter
                ' named value. Shared String.Equals compares ordinally and accepts Nothing on
                ' either side, so Nothing and an empty string count as different and raise both
                ' events.
                If String.Equals(Me._Kssnsh_skbt_kbn, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Kssnsh_skbt_kbn = value
                    Me.SendPropertyChanged("Kssnsh_skbt_kbn")
                End If
			End Set
		End Property

        <Global.System.Data.Linq.Mapping.Column(Name:="after_conversion_asnkst_kakunin_flg", Storage:="_After_conversion_asnkst_kakunin_flg", DbType:="Bit NOT NULL")> _
        Public Property After_conversion_asnkst_kakunin_flg() As Boolean
            Get
                Return Me._After_conversion_asnkst_kakunin_flg
            End Get
            Set(ByVal value As Boolean)
                ' Compared and notified like the other Bit flags, so assigning the value already
                ' held leaves the entity unreported.
                If ((Me._After_conversion_asnkst_kakunin_flg = value) _
                = False) Then
                    Me.SendPropertyChanging()
                    Me._After_conversion_asnkst_kakunin_flg = value
                    Me.SendPropertyChanged("After_conversion_asnkst_kakunin_flg")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.Column(Name:="after_conversion_kyrchngn5_sakujo_flg", Storage:="_After_conversion_kyrchngn5_sakujo_flg", DbType:="Bit NOT NULL")> _
        Public Property After_conversion_kyrchngn5_sakujo_flg() As Boolean
            Get
                Return Me._After_conversion_kyrchngn5_sakujo_flg
            End Get
            Set(ByVal value As Boolean)
                If ((Me._After_conversion_kyrchngn5_sakujo_flg = value) _
                = False) Then
                    Me.SendPropertyChanging()
                    Me._After_conversion_kyrchngn5_sakujo_flg = value
                    Me.SendPropertyChanged("After_conversion_kyrchngn5_sakujo_flg")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.Column(Name:="etax_check_flg", Storage:="_Etax_check_flg", DbType:="Bit NOT NULL")> _
        Public Property Etax_check_flg() As Boolean
            Get
                Return Me._Etax_check_flg
            End Get
            Set(ByVal value As Boolean)
                ' Without this guard, re-assigning the same flag would still tell a tracking
                ' DataContext that the row is about to change.
                If ((Me._Etax_check_flg = value) _
                    = False) Then
                    Me.SendPropertyChanging()
                    Me._Etax_check_flg = value
                    Me.SendPropertyChanged("Etax_check_flg")
                End If
            End Set
        End Property

        '最終使用日時 2025.04.04 BRA-334
        <Global.System.Data.Linq.Mapping.Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
        Public Property Sishksn_date() As System.Nullable(Of Date)
            Get
                ' The column is mapped with UpdateCheck.Never, so it is left out of the optimistic
                ' concurrency check: if another session changed only this column, SubmitChanges
                ' reports no conflict, while the other mapped columns, with the default check, are
                ' compared against their loaded values.
                Return Me._Sishksn_date
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                ' Nullable Equals is True when both sides are Nothing or both hold the same date,
                ' so clearing an already empty value raises nothing, while going from Nothing to a
                ' date raises both events.
                If (Me._Sishksn_date.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property

        '最終使用者 2025.04.04 BRA-334
        <Global.System.Data.Linq.Mapping.Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")> _
        Public Property Sishksnusr_mei() As String
            Get
                ' NVarChar(40) without NOT NULL makes this the one string column that may be
                ' Nothing; the column holds at most 40 characters.
                Return Me._Sishksnusr_mei
            End Get
            Set(ByVal value As String)
                ' Same ordinal, Nothing-aware comparison as the key setter, so a change in letter
                ' case alone counts as a change.
                If String.Equals(Me._Sishksnusr_mei, value) = False Then
                    Me.SendPropertyChanging()
                    Me._Sishksnusr_mei = value
                    Me.SendPropertyChanged("Sishksnusr_mei")
                End If
            End Set
        End Property

#End Region

    End Class

End Namespace
