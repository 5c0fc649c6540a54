' Maps one database row, keyed by a single tinyint column, onto an object for LINQ to SQL, holding
' a nullable flag plus the date and user of the last update. Setters follow the same order:
' compare, raise PropertyChanging, assign, raise PropertyChanged. Loading a row fills the Storage
' fields directly without raising events.
Imports System.Data.Linq.Mapping

Namespace Common
    ''' <summary>
    ''' The attribute gives no name, so the table name comes from the class name.
    ''' </summary>
    <Table()>
    Public Class T362_shohizei_oldtaxrate_transaction_existence
        Implements System.ComponentModel.INotifyPropertyChanging
        Implements System.ComponentModel.INotifyPropertyChanged

#Region "プロパティ"

        ''' <summary>
        ''' 課税方式
        ''' </summary>
        <Column(Name:="kazei_houshiki", Storage:="_Kazei_houshiki", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)>
        Public Property Kazei_houshiki() As Byte
            Get
                Return Me._Kazei_houshiki
            End Get
            Set(ByVal value As Byte)
                ' Byte and tinyint share the 0 to 255 range. As the key, this value is what LINQ
                ' to SQL uses to tell one tracked row from another.
                If ((Me._Kazei_houshiki = value) _
                    = False) Then
                    Me.SendPropertyChanging()
                    Me._Kazei_houshiki = value
                    Me.SendPropertyChanged("Kazei_houshiki")
                End If
            End Set
        End Property
        Private _Kazei_houshiki As Byte


        ''' <summary>
        ''' 取引有無
        ''' </summary>
        <Column(Name:="torihiki_umu", Storage:="_Torihiki_umu", DbType:="Bit")>
        Public Property Torihiki_umu() As System.Nullable(Of Boolean)
            Get
                Return Me._Torihiki_umu
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                ' The flag has three states, and a row holding Nothing differs from one holding
                ' False. A setter call moving between them raises both events and marks the column
                ' for update.
                If (Me._Torihiki_umu.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Torihiki_umu = value
                    Me.SendPropertyChanged("Torihiki_umu")
                End If
            End Set
        End Property
        Private _Torihiki_umu As System.Nullable(Of Boolean)

        ''' <summary>
        ''' 最終更新日付
        ''' </summary>
        <Column(Name:="saishukoshin_date", Storage:="_Saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
        Public Property Saishukoshin_date() As System.Nullable(Of Date)
            Get
                ' UpdateCheck.Never leaves this column out of the concurrency comparison, so
                ' unlike the flag and user columns it cannot cause an update conflict.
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
                ' String comparison here is ordinal and case-sensitive, so changing only letter
                ' case counts as a change. The setter does not enforce the NVarChar(40) length.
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
        Private Shared emptyChangingEventArgs As _
            System.ComponentModel.PropertyChangingEventArgs = _
            New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

        ''' <summary>
        ''' Overridable so a derived class can alter how the about-to-change notice is sent. The
        ''' base version raises nothing when there is no subscriber.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            If (Not (Me.PropertyChangingEvent) Is Nothing) Then
                RaiseEvent PropertyChanging(Me, _
                        emptyChangingEventArgs)
            End If
        End Sub
#End Region

#Region "IPropertyChangedインターフェース実装"
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler _
            Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
            If (Not (Me.PropertyChangedEvent) Is Nothing) Then
                RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
#End Region
    End Class

End Namespace
