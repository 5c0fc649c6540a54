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
    Public Class T223_sytkj1kifukinkojomeisai
        Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

        Private _Kaik_nend As Integer

        Private _Jgynusi_mei As String

        Private _Kaik_nend_wrk As String

        Private _Idx_cd As Integer

        Private _Jumnze_kbn_frst As System.Nullable(Of Boolean)

        Private _Jumnze_kbn_nssk As System.Nullable(Of Boolean)

        Private _Jumnze_kbn_tdfkn As System.Nullable(Of Boolean)

        Private _Jumnze_kbn_shchsn As System.Nullable(Of Boolean)

        Private _Kifu_gngo_kbn As System.Nullable(Of Byte)

        Private _Kifu_date As System.Nullable(Of Date)

        Private _Kfsk_shozi As String

        Private _Kfkn_kngk As System.Nullable(Of Decimal)

        Private _Kfkn_kbn As System.Nullable(Of Byte)

        Private _Sishksn_date As System.Nullable(Of Date)

        Private _Sishksnusr_mei As String

        Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

        Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

        Public Sub New()
            MyBase.New()
        End Sub

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_nend", Storage:="_Kaik_nend", DbType:="Int NOT NULL", IsPrimaryKey:=true)> _
        Public Property Kaik_nend() As Integer
            Get
                Return Me._Kaik_nend
            End Get
            Set(ByVal value As Integer)
                If ((Me._Kaik_nend = value) _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Kaik_nend = value
                    Me.SendPropertyChanged("Kaik_nend")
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

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_nend_wrk", Storage:="_Kaik_nend_wrk", DbType:="NChar(2) NOT NULL", CanBeNull:=false)> _
        Public Property Kaik_nend_wrk() As String
            Get
                Return Me._Kaik_nend_wrk
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kaik_nend_wrk, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kaik_nend_wrk = value
                    Me.SendPropertyChanged("Kaik_nend_wrk")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="idx_cd", Storage:="_Idx_cd", DbType:="Int NOT NULL", IsPrimaryKey:=true)> _
        Public Property Idx_cd() As Integer
            Get
                Return Me._Idx_cd
            End Get
            Set(ByVal value As Integer)
                If ((Me._Idx_cd = value) _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Idx_cd = value
                    Me.SendPropertyChanged("Idx_cd")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jumnze_kbn_frst", Storage:="_Jumnze_kbn_frst", DbType:="Bit")> _
        Public Property Jumnze_kbn_frst() As System.Nullable(Of Boolean)
            Get
                Return Me._Jumnze_kbn_frst
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                If (Me._Jumnze_kbn_frst.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Jumnze_kbn_frst = value
                    Me.SendPropertyChanged("Jumnze_kbn_frst")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jumnze_kbn_nssk", Storage:="_Jumnze_kbn_nssk", DbType:="Bit")> _
        Public Property Jumnze_kbn_nssk() As System.Nullable(Of Boolean)
            Get
                Return Me._Jumnze_kbn_nssk
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                If (Me._Jumnze_kbn_nssk.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Jumnze_kbn_nssk = value
                    Me.SendPropertyChanged("Jumnze_kbn_nssk")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jumnze_kbn_tdfkn", Storage:="_Jumnze_kbn_tdfkn", DbType:="Bit")> _
        Public Property Jumnze_kbn_tdfkn() As System.Nullable(Of Boolean)
            Get
                Return Me._Jumnze_kbn_tdfkn
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                If (Me._Jumnze_kbn_tdfkn.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Jumnze_kbn_tdfkn = value
                    Me.SendPropertyChanged("Jumnze_kbn_tdfkn")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jumnze_kbn_shchsn", Storage:="_Jumnze_kbn_shchsn", DbType:="Bit")> _
        Public Property Jumnze_kbn_shchsn() As System.Nullable(Of Boolean)
            Get
                Return Me._Jumnze_kbn_shchsn
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                If (Me._Jumnze_kbn_shchsn.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Jumnze_kbn_shchsn = value
                    Me.SendPropertyChanged("Jumnze_kbn_shchsn")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kifu_gngo_kbn", Storage:="_Kifu_gngo_kbn", DbType:="TinyInt")> _
        Public Property Kifu_gngo_kbn() As System.Nullable(Of Byte)
            Get
                Return Me._Kifu_gngo_kbn
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Kifu_gngo_kbn.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kifu_gngo_kbn = value
                    Me.SendPropertyChanged("Kifu_gngo_kbn")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kifu_date", Storage:="_Kifu_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
        Public Property Kifu_date() As System.Nullable(Of Date)
            Get
                Return Me._Kifu_date
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                If (Me._Kifu_date.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kifu_date = value
                    Me.SendPropertyChanged("Kifu_date")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kfsk_shozi", Storage:="_Kfsk_shozi", DbType:="NVarChar(24)")> _
        Public Property Kfsk_shozi() As String
            Get
                Return Me._Kfsk_shozi
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kfsk_shozi, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kfsk_shozi = value
                    Me.SendPropertyChanged("Kfsk_shozi")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kfkn_kngk", Storage:="_Kfkn_kngk", DbType:="Money")> _
        Public Property Kfkn_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kfkn_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kfkn_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kfkn_kngk = value
                    Me.SendPropertyChanged("Kfkn_kngk")
                End If
            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kfkn_kbn", Storage:="_Kfkn_kbn", DbType:="TinyInt")> _
        Public Property Kfkn_kbn() As System.Nullable(Of Byte)
            Get
                Return Me._Kfkn_kbn
            End Get
            Set(ByVal value As System.Nullable(Of Byte))
                If (Me._Kfkn_kbn.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kfkn_kbn = value
                    Me.SendPropertyChanged("Kfkn_kbn")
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
