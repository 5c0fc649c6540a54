' Maps a LINQ to SQL row onto an entity keyed by six columns: an Integer, a string, three Bytes
' and an Integer. The row also carries one optional name, one optional Money amount, and the date
' and user name pair. Each setter raises PropertyChanging, stores the value and then raises
' PropertyChanged named after the property, and it skips all three steps when the new value equals
' the stored one. Both events are raised only through the two overridable Send methods, and the
' changing event never names its property.
Imports System
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


Namespace Common
    <Table()>
    Public Class T324_ipnkshsrgns
        Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Reused for every PropertyChanging raised by any instance of this class, so the event
        ''' costs no allocation per write.
        ''' </summary>
        Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

        ''' <summary>
        ''' When LINQ to SQL loads a row it writes these fields through each column's Storage name,
        ''' bypassing the setters and their events.
        ''' </summary>
        Private _Kaik_nen_date As Integer

        Private _Jgynusi_mei As String

        Private _Zeiritsu_kubun As Byte

        Private _Gysh_kbn As Byte

        Private _Hnsh_kmk_kbn As Byte

        Private _Idx_cd As Integer

        Private _Menz_urag_ksdr_kaishknjkmk_mei As String

        Private _Menz_urag_ksdr_kaishksn_kngk As System.Nullable(Of Decimal)

        Private _Sishksn_date As System.Nullable(Of Date)

        Private _Sishksnusr_mei As String

        ''' <summary>
        ''' A new instance has all six key members at their defaults, zero or Nothing, until the
        ''' caller assigns them.
        ''' </summary>
        Public Sub New()
            MyBase.New

        End Sub

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kaik_nen_date", Name:="kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
        Public Property Kaik_nen_date() As Integer
            Get
                Return Me._Kaik_nen_date
            End Get
            Set(ByVal value As Integer)
                If ((Me._Kaik_nen_date = value)  _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Kaik_nen_date = value
                    Me.SendPropertyChanged("Kaik_nen_date")
                End If

            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Jgynusi_mei", Name:="jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
        Public Property Jgynusi_mei() As String
            Get
                Return Me._Jgynusi_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Jgynusi_mei, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Jgynusi_mei = value
                    Me.SendPropertyChanged("Jgynusi_mei")
                End If

            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Zeiritsu_kubun", Name:="zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)>  _
        Public Property Zeiritsu_kubun() As Byte
            Get
                Return Me._Zeiritsu_kubun
            End Get
            Set(ByVal value As Byte)
                If ((Me._Zeiritsu_kubun = value)  _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Zeiritsu_kubun = value
                    Me.SendPropertyChanged("Zeiritsu_kubun")
                End If

            End Set
        End Property

        ''' <summary>
        ''' One of the Byte key columns that bring the key to six members; changing any key member
        ''' changes which row the entity identifies.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Gysh_kbn", Name:="gysh_kbn", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)>  _
        Public Property Gysh_kbn() As Byte
            Get
                Return Me._Gysh_kbn
            End Get
            Set(ByVal value As Byte)
                ' Byte equality only: setting 3 over 3 raises nothing, while 3 over 4 raises both
                ' events in order.
                If ((Me._Gysh_kbn = value)  _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Gysh_kbn = value
                    Me.SendPropertyChanged("Gysh_kbn")
                End If

            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Hnsh_kmk_kbn", Name:="hnsh_kmk_kbn", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)>  _
        Public Property Hnsh_kmk_kbn() As Byte
            Get
                Return Me._Hnsh_kmk_kbn
            End Get
            Set(ByVal value As Byte)
                If ((Me._Hnsh_kmk_kbn = value)  _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Hnsh_kmk_kbn = value
                    Me.SendPropertyChanged("Hnsh_kmk_kbn")
                End If

            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Idx_cd", Name:="idx_cd", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
        Public Property Idx_cd() As Integer
            Get
                Return Me._Idx_cd
            End Get
            Set(ByVal value As Integer)
                If ((Me._Idx_cd = value)  _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Idx_cd = value
                    Me.SendPropertyChanged("Idx_cd")
                End If

            End Set
        End Property

        ''' <summary>
        ''' The setter does not check the column's 30-character limit; only the database applies it
        ''' when the value is written.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Menz_urag_ksdr_kaishknjkmk_mei", Name:="menz_urag_ksdr_kaishknjkmk_mei", DbType:="NVarChar(30)")>  _
        Public Property Menz_urag_ksdr_kaishknjkmk_mei() As String
            Get
                Return Me._Menz_urag_ksdr_kaishknjkmk_mei
            End Get
            Set(ByVal value As String)
                ' Ordinal comparison, so a value that differs only in case or trailing spaces
                ' still counts as a change and is tracked.
                If (String.Equals(Me._Menz_urag_ksdr_kaishknjkmk_mei, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Menz_urag_ksdr_kaishknjkmk_mei = value
                    Me.SendPropertyChanged("Menz_urag_ksdr_kaishknjkmk_mei")
                End If

            End Set
        End Property

        ''' <summary>
        ''' Has no value when the column is NULL, which is distinct from an amount of 0.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Menz_urag_ksdr_kaishksn_kngk", Name:="menz_urag_ksdr_kaishksn_kngk", DbType:="Money")>  _
        Public Property Menz_urag_ksdr_kaishksn_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Menz_urag_ksdr_kaishksn_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                ' Nullable equality treats 0 and 0.00 as equal, and Nothing and Nothing as equal,
                ' so neither triggers change tracking.
                If (Me._Menz_urag_ksdr_kaishksn_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Menz_urag_ksdr_kaishksn_kngk = value
                    Me.SendPropertyChanged("Menz_urag_ksdr_kaishksn_kngk")
                End If

            End Set
        End Property

        ''' <summary>
        ''' Left out of the concurrency check at submit, unlike the other non-key columns, so it can
        ''' change in the database without making this entity's update fail.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sishksn_date", Name:="sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
        Public Property Sishksn_date() As System.Nullable(Of Date)
            Get
                Return Me._Sishksn_date
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                If (Me._Sishksn_date.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If

            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sishksnusr_mei", Name:="sishksnusr_mei", DbType:="NVarChar(40)")>  _
        Public Property Sishksnusr_mei() As String
            Get
                Return Me._Sishksnusr_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Sishksnusr_mei, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Sishksnusr_mei = value
                    Me.SendPropertyChanged("Sishksnusr_mei")
                End If

            End Set
        End Property

        Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

        Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Overridable so a subclass can add its own reaction to an impending write; calling MyBase
        ''' keeps the event itself firing.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            If ((Me.PropertyChangingEvent Is Nothing)  _
                        = false) Then
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If

        End Sub

        ''' <summary>
        ''' Receives the exact property name string, so the name must match the property for
        ''' bindings keyed on that name to refresh.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
            If ((Me.PropertyChangedEvent Is Nothing)  _
                        = false) Then
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If

        End Sub

    End Class

End Namespace
