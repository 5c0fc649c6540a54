Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


Namespace Common
	<Table()> _
	Public Class T001_swk
		Implements INotifyPropertyChanging, INotifyPropertyChanged


        Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

        Private _Kaik_nend As Integer

        Private _Dnpy_main_no As Integer

        Private _Dnpy_sub_no As Byte

        Private _Denp_date As Date

        Private _Krkt_kmk_cd As String

        Private _Krkt_hj_kmk_cd As String

        Private _Krkt_kmk_kngk As Nullable(Of Decimal)

        Private _Kskt_kmk_cd As String

        Private _Kskt_hj_kmk_cd As String

        Private _Kskt_kmk_kngk As Nullable(Of Decimal)

        Private _Tky_mei As String

        Private _Fti_jh_kbn As Nullable(Of Byte)

        Private _Krkt_z_kbn As Nullable(Of Byte)

        Private _Kskt_z_kbn As Nullable(Of Byte)

        Private _Shse_cnt As Nullable(Of Integer)

        Private _Keikasoti_info As Nullable(Of Integer)

        Private _Sishksn_date As Nullable(Of Date)

        Private _Sishksnusr_mei As String

#Region "Extensibility Method Definitions"
        Public Sub New()
            MyBase.New()
        End Sub

#End Region

        <Column(Name:="kaik_nend", Storage:="_Kaik_nend", DbType:="Int NOT NULL", IsPrimaryKey:=true)> _
        Public Property Kaik_nend() As Integer
            Get
                Return Me._Kaik_nend
            End Get
            Set(ByVal value As Integer)
                If ((Me._Kaik_nend = value)  _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Kaik_nend = value
                    Me.SendPropertyChanged("Kaik_nend")
                End If
            End Set
        End Property

        <Column(Name:="dnpy_main_no", Storage:="_Dnpy_main_no", DbType:="Int NOT NULL", IsPrimaryKey:=true)> _
        Public Property Dnpy_main_no() As Integer
            Get
                Return Me._Dnpy_main_no
            End Get
            Set(ByVal value As Integer)
                If ((Me._Dnpy_main_no = value)  _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Dnpy_main_no = value
                    Me.SendPropertyChanged("Dnpy_main_no")
                End If
            End Set
        End Property

        <Column(Name:="dnpy_sub_no", Storage:="_Dnpy_sub_no", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)> _
        Public Property Dnpy_sub_no() As Byte
            Get
                Return Me._Dnpy_sub_no
            End Get
            Set(ByVal value As Byte)
                If ((Me._Dnpy_sub_no = value)  _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Dnpy_sub_no = value
                    Me.SendPropertyChanged("Dnpy_sub_no")
                End If
            End Set
        End Property

        <Column(Name:="denp_date", Storage:="_Denp_date", DbType:="DateTime NOT NULL", UpdateCheck:=UpdateCheck.Never)> _
        Public Property Denp_date() As Date
            Get
                Return Me._Denp_date
            End Get
            Set(ByVal value As Date)
                If (Date.Compare(Me._Denp_date, value) <> 0) Then
                    Me.SendPropertyChanging
                    Me._Denp_date = value
                    Me.SendPropertyChanged("Denp_date")
                End If
            End Set
        End Property

        <Column(Name:="krkt_kmk_cd", Storage:="_Krkt_kmk_cd", DbType:="NChar(3)")> _
        Public Property Krkt_kmk_cd() As String
            Get
                Return Me._Krkt_kmk_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Krkt_kmk_cd, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Krkt_kmk_cd = value
                    Me.SendPropertyChanged("Krkt_kmk_cd")
                End If
            End Set
        End Property

        <Column(Name:="krkt_hj_kmk_cd", Storage:="_Krkt_hj_kmk_cd", DbType:="NChar(3)")> _
        Public Property Krkt_hj_kmk_cd() As String
            Get
                Return Me._Krkt_hj_kmk_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Krkt_hj_kmk_cd, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Krkt_hj_kmk_cd = value
                    Me.SendPropertyChanged("Krkt_hj_kmk_cd")
                End If
            End Set
        End Property

        <Column(Name:="krkt_kmk_kngk", Storage:="_Krkt_kmk_kngk", DbType:="Money")> _
        Public Property Krkt_kmk_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Krkt_kmk_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Krkt_kmk_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Krkt_kmk_kngk = value
                    Me.SendPropertyChanged("Krkt_kmk_kngk")
                End If
            End Set
        End Property

        <Column(Name:="kskt_kmk_cd", Storage:="_Kskt_kmk_cd", DbType:="NChar(3)")> _
        Public Property Kskt_kmk_cd() As String
            Get
                Return Me._Kskt_kmk_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kskt_kmk_cd, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kskt_kmk_cd = value
                    Me.SendPropertyChanged("Kskt_kmk_cd")
                End If
            End Set
        End Property

        <Column(Name:="kskt_hj_kmk_cd", Storage:="_Kskt_hj_kmk_cd", DbType:="NChar(3)")> _
        Public Property Kskt_hj_kmk_cd() As String
            Get
                Return Me._Kskt_hj_kmk_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kskt_hj_kmk_cd, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kskt_hj_kmk_cd = value
                    Me.SendPropertyChanged("Kskt_hj_kmk_cd")
                End If
            End Set
        End Property

        <Column(Name:="kskt_kmk_kngk", Storage:="_Kskt_kmk_kngk", DbType:="Money")> _
        Public Property Kskt_kmk_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Kskt_kmk_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Kskt_kmk_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kskt_kmk_kngk = value
                    Me.SendPropertyChanged("Kskt_kmk_kngk")
                End If
            End Set
        End Property

        <Column(Name:="tky_mei", Storage:="_Tky_mei", DbType:="NVarChar(28)")> _
        Public Property Tky_mei() As String
            Get
                Return Me._Tky_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Tky_mei, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Tky_mei = value
                    Me.SendPropertyChanged("Tky_mei")
                End If
            End Set
        End Property

        <Column(Name:="fti_jh_kbn", Storage:="_Fti_jh_kbn", DbType:="TinyInt")> _
        Public Property Fti_jh_kbn() As Nullable(Of Byte)
            Get
                Return Me._Fti_jh_kbn
            End Get
            Set(ByVal value As Nullable(Of Byte))
                If (Me._Fti_jh_kbn.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Fti_jh_kbn = value
                    Me.SendPropertyChanged("Fti_jh_kbn")
                End If
            End Set
        End Property

        <Column(Name:="krkt_z_kbn", Storage:="_Krkt_z_kbn", DbType:="TinyInt")> _
        Public Property Krkt_z_kbn() As Nullable(Of Byte)
            Get
                Return Me._Krkt_z_kbn
            End Get
            Set(ByVal value As Nullable(Of Byte))
                If (Me._Krkt_z_kbn.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Krkt_z_kbn = value
                    Me.SendPropertyChanged("Krkt_z_kbn")
                End If
            End Set
        End Property

        <Column(Name:="kskt_z_kbn", Storage:="_Kskt_z_kbn", DbType:="TinyInt")> _
        Public Property Kskt_z_kbn() As Nullable(Of Byte)
            Get
                Return Me._Kskt_z_kbn
            End Get
            Set(ByVal value As Nullable(Of Byte))
                If (Me._Kskt_z_kbn.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kskt_z_kbn = value
                    Me.SendPropertyChanged("Kskt_z_kbn")
                End If
            End Set
        End Property

        <Column(Name:="shse_cnt", Storage:="_Shse_cnt", DbType:="Int")> _
        Public Property Shse_cnt() As Nullable(Of Integer)
            Get
                Return Me._Shse_cnt
            End Get
            Set(ByVal value As Nullable(Of Integer))
                If (Me._Shse_cnt.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Shse_cnt = value
                    Me.SendPropertyChanged("Shse_cnt")
                End If
            End Set
        End Property

        <Column(Name:="keikasoti_info", Storage:="_Keikasoti_info", DbType:="Int")> _
        Public Property Keikasoti_info() As Nullable(Of Integer)
            Get
                Return Me._Keikasoti_info
            End Get
            Set(ByVal value As Nullable(Of Integer))
                If (Me._Keikasoti_info.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Keikasoti_info = value
                    Me.SendPropertyChanged("Keikasoti_info")
                End If
            End Set
        End Property

        <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
        Public Property Sishksn_date() As Nullable(Of Date)
            Get
                Return Me._Sishksn_date
            End Get
            Set(ByVal value As Nullable(Of Date))
                If (Me._Sishksn_date.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property

        <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")> _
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


        Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Overridable Sub SendPropertyChanging()
            If (Not (Me.PropertyChangingEvent) Is Nothing) Then
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub

        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
            If (Not (Me.PropertyChangedEvent) Is Nothing) Then
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub

    End Class

End Namespace
