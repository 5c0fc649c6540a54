' Maps one database row, keyed by a single tinyint column, onto an object for LINQ to SQL and
' notifies listeners of each effective property change. Each setter compares the new value with
' its stored field, raises PropertyChanging, assigns, then raises PropertyChanged with the
' property name. LINQ to SQL fills the private fields named by each Column's Storage directly, so
' loading a row raises neither event.
Imports System.Data.Linq.Mapping

Namespace Common
    ''' <summary>
    ''' No Name is given, so LINQ to SQL takes the table name from the class name, and renaming the
    ''' class changes the table queried.
    ''' </summary>
    <Table()>
    Public Class T361_shohizei_ippan_taxrate_selection_taioshinai
        Implements System.ComponentModel.INotifyPropertyChanging
        Implements System.ComponentModel.INotifyPropertyChanged

#Region "プロパティ"

        ''' <summary>
        ''' 税率区分
        ''' </summary>
        <Column(Name:="zeiritsu_kubun", Storage:="_Zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)>
        Public Property Zeiritsu_kubun() As Byte
            Get
                Return Me._Zeiritsu_kubun
            End Get
            Set(ByVal value As Byte)
                If ((Me._Zeiritsu_kubun = value) _
                    = False) Then
                    ' PropertyChanging must fire while the field still holds the old value. A
                    ' change tracker that snapshots original values on this event would otherwise
                    ' record the new value and find nothing to save.
                    Me.SendPropertyChanging()
                    Me._Zeiritsu_kubun = value
                    Me.SendPropertyChanged("Zeiritsu_kubun")
                End If
            End Set
        End Property
        Private _Zeiritsu_kubun As Byte


        ''' <summary>
        ''' 税率名称
        ''' </summary>
        <Column(Name:="zeiritsu_name", Storage:="_Zeiritsu_name", DbType:="NVarChar(40)")>
        Public Property Zeiritsu_name() As String
            Get
                Return Me._Zeiritsu_name
            End Get
            Set(ByVal value As String)
                ' Shared String.Equals treats two Nothing values as equal but Nothing and an empty
                ' string as different. Changing Nothing to an empty string therefore raises both
                ' events and marks the column modified.
                If (String.Equals(Me._Zeiritsu_name, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Zeiritsu_name = value
                    Me.SendPropertyChanged("Zeiritsu_name")
                End If
            End Set
        End Property
        Private _Zeiritsu_name As String

        ''' <summary>
        ''' 適用有無
        ''' </summary>
        <Column(Name:="tekiyo_umu", Storage:="_Tekiyo_umu", DbType:="Bit")>
        Public Property Tekiyo_umu() As System.Nullable(Of Boolean)
            Get
                Return Me._Tekiyo_umu
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                ' Nullable Equals makes Nothing equal only to Nothing. Moving from Nothing to
                ' False counts as a change and raises both events, while Nothing to Nothing raises
                ' none.
                If (Me._Tekiyo_umu.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Tekiyo_umu = value
                    Me.SendPropertyChanged("Tekiyo_umu")
                End If
            End Set
        End Property
        Private _Tekiyo_umu As System.Nullable(Of Boolean)


        ''' <summary>
        ''' 最終更新日付
        ''' </summary>
        <Column(Name:="saishukoshin_date", Storage:="_Saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
        Public Property Saishukoshin_date() As System.Nullable(Of Date)
            Get
                ' UpdateCheck.Never keeps this column out of the optimistic concurrency comparison
                ' on update, so a different stored value causes no conflict. The other non-key
                ' columns keep the default check.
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
        ''' One shared args object with an empty property name serves every raise on every instance.
        ''' Listeners therefore cannot learn from this event which property is about to change.
        ''' </summary>
        Private Shared emptyChangingEventArgs As _
            System.ComponentModel.PropertyChangingEventArgs = _
            New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

        Protected Overridable Sub SendPropertyChanging()
            ' PropertyChangingEvent is the hidden delegate field behind the event. It is Nothing
            ' while no one is subscribed, and then nothing is raised.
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
