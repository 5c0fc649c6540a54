Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


Namespace Common

    <Global.System.Data.Linq.Mapping.TableAttribute()> _
    Public Class T300_ipnkniknr
        Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

        Private _Kaik_nen_date As Integer

        Private _Jgynusi_mei As String

        Private _Shohz_tio_flg As Boolean

        Private _Krk_date As System.Nullable(Of Integer)

        Private _Shohz_kni_flg As Boolean

        Private _Shohz_ipn_flg As Boolean

        Private _Aoir_sn_flg As Boolean

        Private _Inp_slct_flg As Boolean

        Private _Kzkkn_fhy_urag_kngk As System.Nullable(Of Decimal)

        Private _Kzkkn_fhy_kyy_kngk As System.Nullable(Of Decimal)

        Private _Tktkkn_urag_kngk As System.Nullable(Of Decimal)

        Private _Tktkkn_kyy_kngk As System.Nullable(Of Decimal)

        Private _Chukan_shinkoku_flg As System.Nullable(Of Boolean)

        Private _Shohz_trk_info As System.Nullable(Of Byte)

        Private _Sishksn_date As System.Nullable(Of Date)

        Private _Sishksnusr_mei As String

        Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

        Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

        Public Sub New()
            MyBase.New()
        End Sub

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_nen_date", Storage:="_Kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=true)> _
        Public Property Kaik_nen_date() As Integer
            Get
                Return Me._Kaik_nen_date
            End Get
            Set(ByVal value As Integer)
                If ((Me._Kaik_nen_date = value) _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Kaik_nen_date = value
                    Me.SendPropertyChanged("Kaik_nen_date")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)> _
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

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shohz_tio_flg", Storage:="_Shohz_tio_flg", DbType:="Bit NOT NULL")> _
        Public Property Shohz_tio_flg() As Boolean
            Get
                Return Me._Shohz_tio_flg
            End Get
            Set(ByVal value As Boolean)
                If ((Me._Shohz_tio_flg = value) _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Shohz_tio_flg = value
                    Me.SendPropertyChanged("Shohz_tio_flg")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="krk_date", Storage:="_Krk_date", DbType:="Int")> _
        Public Property Krk_date() As System.Nullable(Of Integer)
            Get
                Return Me._Krk_date
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                If (Me._Krk_date.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Krk_date = value
                    Me.SendPropertyChanged("Krk_date")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shohz_kni_flg", Storage:="_Shohz_kni_flg", DbType:="Bit NOT NULL")> _
        Public Property Shohz_kni_flg() As Boolean
            Get
                Return Me._Shohz_kni_flg
            End Get
            Set(ByVal value As Boolean)
                If ((Me._Shohz_kni_flg = value) _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Shohz_kni_flg = value
                    Me.SendPropertyChanged("Shohz_kni_flg")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shohz_ipn_flg", Storage:="_Shohz_ipn_flg", DbType:="Bit NOT NULL")> _
        Public Property Shohz_ipn_flg() As Boolean
            Get
                Return Me._Shohz_ipn_flg
            End Get
            Set(ByVal value As Boolean)
                If ((Me._Shohz_ipn_flg = value) _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Shohz_ipn_flg = value
                    Me.SendPropertyChanged("Shohz_ipn_flg")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="aoir_sn_flg", Storage:="_Aoir_sn_flg", DbType:="Bit NOT NULL")> _
        Public Property Aoir_sn_flg() As Boolean
            Get
                Return Me._Aoir_sn_flg
            End Get
            Set(ByVal value As Boolean)
                If ((Me._Aoir_sn_flg = value) _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Aoir_sn_flg = value
                    Me.SendPropertyChanged("Aoir_sn_flg")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="inp_slct_flg", Storage:="_Inp_slct_flg", DbType:="Bit NOT NULL")> _
        Public Property Inp_slct_flg() As Boolean
            Get
                Return Me._Inp_slct_flg
            End Get
            Set(ByVal value As Boolean)
                If ((Me._Inp_slct_flg = value) _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Inp_slct_flg = value
                    Me.SendPropertyChanged("Inp_slct_flg")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kzkkn_fhy_urag_kngk", Storage:="_Kzkkn_fhy_urag_kngk", DbType:="Money")> _
        Public Property Kzkkn_fhy_urag_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kzkkn_fhy_urag_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kzkkn_fhy_urag_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kzkkn_fhy_urag_kngk = value
                    Me.SendPropertyChanged("Kzkkn_fhy_urag_kngk")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kzkkn_fhy_kyy_kngk", Storage:="_Kzkkn_fhy_kyy_kngk", DbType:="Money")> _
        Public Property Kzkkn_fhy_kyy_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kzkkn_fhy_kyy_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kzkkn_fhy_kyy_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kzkkn_fhy_kyy_kngk = value
                    Me.SendPropertyChanged("Kzkkn_fhy_kyy_kngk")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tktkkn_urag_kngk", Storage:="_Tktkkn_urag_kngk", DbType:="Money")> _
        Public Property Tktkkn_urag_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Tktkkn_urag_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Tktkkn_urag_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Tktkkn_urag_kngk = value
                    Me.SendPropertyChanged("Tktkkn_urag_kngk")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tktkkn_kyy_kngk", Storage:="_Tktkkn_kyy_kngk", DbType:="Money")> _
        Public Property Tktkkn_kyy_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Tktkkn_kyy_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Tktkkn_kyy_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Tktkkn_kyy_kngk = value
                    Me.SendPropertyChanged("Tktkkn_kyy_kngk")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chukan_shinkoku_flg", Storage:="_Chukan_shinkoku_flg", DbType:="Bit")> _
        Public Property Chukan_shinkoku_flg() As System.Nullable(Of Boolean)
            Get
                Return Me._Chukan_shinkoku_flg
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                If (Me._Chukan_shinkoku_flg.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Chukan_shinkoku_flg = value
                    Me.SendPropertyChanged("Chukan_shinkoku_flg")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shohz_trk_info", Storage:="_Shohz_trk_info", DbType:="TinyInt")> _
        Public Property Shohz_trk_info() As System.Nullable(Of Byte)
            Get
                Return Me._Shohz_trk_info
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Shohz_trk_info.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Shohz_trk_info = value
                    Me.SendPropertyChanged("Shohz_trk_info")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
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

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")> _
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

        Protected Overridable Sub SendPropertyChanging()
            If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                        = true) Then
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub

        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
            If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                        = true) Then
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub

    End Class

End Namespace
