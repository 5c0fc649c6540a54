Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

Namespace Common
    
    <Global.System.Data.Linq.Mapping.TableAttribute()>  _
    Public Class T215_snkb3kbksms22
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
        
        Private _Kaik_nend As Integer
        
        Private _Jgynusi_mei As String
        
        Private _Idx_cd As Integer
        
        Private _Kaik_nend_wrk As String
        
        Private _Kbsk_kbn As System.Nullable(Of Byte)
        
        Private _Kbsk_jot_date As System.Nullable(Of Date)
        
        Private _Kbsk_jot_mei As String
        
        Private _Kbsk_jot_su As System.Nullable(Of Decimal)
        
        Private _Kbsk_jot_sak_mei As String
        
        Private _Kbsk_jot_shny_kngk As System.Nullable(Of Decimal)
        
        Private _Kbsk_sytkh As System.Nullable(Of Decimal)
        
        Private _Kbsk_jot_itk_tsry As System.Nullable(Of Decimal)
        
        Private _Kbsk_shtk_jdn_date As System.Nullable(Of Date)
        
        Private _Kbsk_shtk_kdn_date As System.Nullable(Of Date)
        
        Private _Sishksn_date As System.Nullable(Of Date)
        
        Private _Sishksnusr_mei As String
        
        Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
        
        Public Sub New()
            MyBase.New
        End Sub
        
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_nend", Storage:="_Kaik_nend", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
        Public Property Kaik_nend() As Integer
            Get
                Return Me._Kaik_nend
            End Get
            Set
                If ((Me._Kaik_nend = value)  _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Kaik_nend = value
                    Me.SendPropertyChanged("Kaik_nend")
                End If
            End Set
        End Property
        
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
        Public Property Jgynusi_mei() As String
            Get
                Return Me._Jgynusi_mei
            End Get
            Set
                If (String.Equals(Me._Jgynusi_mei, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Jgynusi_mei = value
                    Me.SendPropertyChanged("Jgynusi_mei")
                End If
            End Set
        End Property
        
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="idx_cd", Storage:="_Idx_cd", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
        Public Property Idx_cd() As Integer
            Get
                Return Me._Idx_cd
            End Get
            Set
                If ((Me._Idx_cd = value)  _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Idx_cd = value
                    Me.SendPropertyChanged("Idx_cd")
                End If
            End Set
        End Property
        
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_nend_wrk", Storage:="_Kaik_nend_wrk", DbType:="NChar(2) NOT NULL", CanBeNull:=false)>  _
        Public Property Kaik_nend_wrk() As String
            Get
                Return Me._Kaik_nend_wrk
            End Get
            Set
                If (String.Equals(Me._Kaik_nend_wrk, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kaik_nend_wrk = value
                    Me.SendPropertyChanged("Kaik_nend_wrk")
                End If
            End Set
        End Property
        
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kbsk_kbn", Storage:="_Kbsk_kbn", DbType:="TinyInt")>  _
        Public Property Kbsk_kbn() As System.Nullable(Of Byte)
            Get
                Return Me._Kbsk_kbn
            End Get
            Set
                If (Me._Kbsk_kbn.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kbsk_kbn = value
                    Me.SendPropertyChanged("Kbsk_kbn")
                End If
            End Set
        End Property
        
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kbsk_jot_date", Storage:="_Kbsk_jot_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
        Public Property Kbsk_jot_date() As System.Nullable(Of Date)
            Get
                Return Me._Kbsk_jot_date
            End Get
            Set
                If (Me._Kbsk_jot_date.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kbsk_jot_date = value
                    Me.SendPropertyChanged("Kbsk_jot_date")
                End If
            End Set
        End Property
        
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kbsk_jot_mei", Storage:="_Kbsk_jot_mei", DbType:="NVarChar(30)")>  _
        Public Property Kbsk_jot_mei() As String
            Get
                Return Me._Kbsk_jot_mei
            End Get
            Set
                If (String.Equals(Me._Kbsk_jot_mei, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kbsk_jot_mei = value
                    Me.SendPropertyChanged("Kbsk_jot_mei")
                End If
            End Set
        End Property
        
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kbsk_jot_su", Storage:="_Kbsk_jot_su", DbType:="Money")>  _
        Public Property Kbsk_jot_su() As System.Nullable(Of Decimal)
            Get
                Return Me._Kbsk_jot_su
            End Get
            Set
                If (Me._Kbsk_jot_su.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kbsk_jot_su = value
                    Me.SendPropertyChanged("Kbsk_jot_su")
                End If
            End Set
        End Property
        
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kbsk_jot_sak_mei", Storage:="_Kbsk_jot_sak_mei", DbType:="NVarChar(30)")>  _
        Public Property Kbsk_jot_sak_mei() As String
            Get
                Return Me._Kbsk_jot_sak_mei
            End Get
            Set
                If (String.Equals(Me._Kbsk_jot_sak_mei, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kbsk_jot_sak_mei = value
                    Me.SendPropertyChanged("Kbsk_jot_sak_mei")
                End If
            End Set
        End Property
        
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kbsk_jot_shny_kngk", Storage:="_Kbsk_jot_shny_kngk", DbType:="Money")>  _
        Public Property Kbsk_jot_shny_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kbsk_jot_shny_kngk
            End Get
            Set
                If (Me._Kbsk_jot_shny_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kbsk_jot_shny_kngk = value
                    Me.SendPropertyChanged("Kbsk_jot_shny_kngk")
                End If
            End Set
        End Property
        
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kbsk_sytkh", Storage:="_Kbsk_sytkh", DbType:="Money")>  _
        Public Property Kbsk_sytkh() As System.Nullable(Of Decimal)
            Get
                Return Me._Kbsk_sytkh
            End Get
            Set
                If (Me._Kbsk_sytkh.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kbsk_sytkh = value
                    Me.SendPropertyChanged("Kbsk_sytkh")
                End If
            End Set
        End Property
        
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kbsk_jot_itk_tsry", Storage:="_Kbsk_jot_itk_tsry", DbType:="Money")>  _
        Public Property Kbsk_jot_itk_tsry() As System.Nullable(Of Decimal)
            Get
                Return Me._Kbsk_jot_itk_tsry
            End Get
            Set
                If (Me._Kbsk_jot_itk_tsry.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kbsk_jot_itk_tsry = value
                    Me.SendPropertyChanged("Kbsk_jot_itk_tsry")
                End If
            End Set
        End Property
        
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kbsk_shtk_jdn_date", Storage:="_Kbsk_shtk_jdn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
        Public Property Kbsk_shtk_jdn_date() As System.Nullable(Of Date)
            Get
                Return Me._Kbsk_shtk_jdn_date
            End Get
            Set
                If (Me._Kbsk_shtk_jdn_date.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kbsk_shtk_jdn_date = value
                    Me.SendPropertyChanged("Kbsk_shtk_jdn_date")
                End If
            End Set
        End Property
        
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kbsk_shtk_kdn_date", Storage:="_Kbsk_shtk_kdn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
        Public Property Kbsk_shtk_kdn_date() As System.Nullable(Of Date)
            Get
                Return Me._Kbsk_shtk_kdn_date
            End Get
            Set
                If (Me._Kbsk_shtk_kdn_date.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kbsk_shtk_kdn_date = value
                    Me.SendPropertyChanged("Kbsk_shtk_kdn_date")
                End If
            End Set
        End Property
        
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
        Public Property Sishksn_date() As System.Nullable(Of Date)
            Get
                Return Me._Sishksn_date
            End Get
            Set
                If (Me._Sishksn_date.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property
        
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>  _
        Public Property Sishksnusr_mei() As String
            Get
                Return Me._Sishksnusr_mei
            End Get
            Set
                If (String.Equals(Me._Sishksnusr_mei, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Sishksnusr_mei = value
                    Me.SendPropertyChanged("Sishksnusr_mei")
                End If
            End Set
        End Property
        
        Protected Overridable Sub SendPropertyChanging()
            If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                        = true) Then
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub
        
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
            If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                        = true) Then
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <Global.System.Data.Linq.Mapping.TableAttribute()>  _
    Public Class T216_sytkj1jsnhknms
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
        
        Private _Kaik_nend As Integer
        
        Private _Jgynusi_mei As String
        
        Private _Idx_cd As Integer
        
        Private _Kaik_nend_wrk As String
        
        Private _Hkn_kbn As System.Nullable(Of Byte)
        
        Private _Jishin_hoken_kaishamei As String
        
        Private _Jshn_hkn_kngk As System.Nullable(Of Decimal)
        
        Private _Kyu_chk_sonpo_kngk As System.Nullable(Of Decimal)
        
        Private _Sishksn_date As System.Nullable(Of Date)
        
        Private _Sishksnusr_mei As String
        
        Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
        
        Public Sub New()
            MyBase.New
        End Sub
        
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_nend", Storage:="_Kaik_nend", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
        Public Property Kaik_nend() As Integer
            Get
                Return Me._Kaik_nend
            End Get
            Set
                If ((Me._Kaik_nend = value)  _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Kaik_nend = value
                    Me.SendPropertyChanged("Kaik_nend")
                End If
            End Set
        End Property
        
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
        Public Property Jgynusi_mei() As String
            Get
                Return Me._Jgynusi_mei
            End Get
            Set
                If (String.Equals(Me._Jgynusi_mei, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Jgynusi_mei = value
                    Me.SendPropertyChanged("Jgynusi_mei")
                End If
            End Set
        End Property
        
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="idx_cd", Storage:="_Idx_cd", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
        Public Property Idx_cd() As Integer
            Get
                Return Me._Idx_cd
            End Get
            Set
                If ((Me._Idx_cd = value)  _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Idx_cd = value
                    Me.SendPropertyChanged("Idx_cd")
                End If
            End Set
        End Property
        
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_nend_wrk", Storage:="_Kaik_nend_wrk", DbType:="NChar(2) NOT NULL", CanBeNull:=false)>  _
        Public Property Kaik_nend_wrk() As String
            Get
                Return Me._Kaik_nend_wrk
            End Get
            Set
                If (String.Equals(Me._Kaik_nend_wrk, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kaik_nend_wrk = value
                    Me.SendPropertyChanged("Kaik_nend_wrk")
                End If
            End Set
        End Property
        
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hkn_kbn", Storage:="_Hkn_kbn", DbType:="TinyInt")>  _
        Public Property Hkn_kbn() As System.Nullable(Of Byte)
            Get
                Return Me._Hkn_kbn
            End Get
            Set
                If (Me._Hkn_kbn.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Hkn_kbn = value
                    Me.SendPropertyChanged("Hkn_kbn")
                End If
            End Set
        End Property
        
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jishin_hoken_kaishamei", Storage:="_Jishin_hoken_kaishamei", DbType:="NVarChar(30)")>  _
        Public Property Jishin_hoken_kaishamei() As String
            Get
                Return Me._Jishin_hoken_kaishamei
            End Get
            Set
                If (String.Equals(Me._Jishin_hoken_kaishamei, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Jishin_hoken_kaishamei = value
                    Me.SendPropertyChanged("Jishin_hoken_kaishamei")
                End If
            End Set
        End Property
        
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jshn_hkn_kngk", Storage:="_Jshn_hkn_kngk", DbType:="Money")>  _
        Public Property Jshn_hkn_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Jshn_hkn_kngk
            End Get
            Set
                If (Me._Jshn_hkn_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Jshn_hkn_kngk = value
                    Me.SendPropertyChanged("Jshn_hkn_kngk")
                End If
            End Set
        End Property
        
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kyu_chk_sonpo_kngk", Storage:="_Kyu_chk_sonpo_kngk", DbType:="Money")>  _
        Public Property Kyu_chk_sonpo_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Kyu_chk_sonpo_kngk
            End Get
            Set
                If (Me._Kyu_chk_sonpo_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kyu_chk_sonpo_kngk = value
                    Me.SendPropertyChanged("Kyu_chk_sonpo_kngk")
                End If
            End Set
        End Property
        
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
        Public Property Sishksn_date() As System.Nullable(Of Date)
            Get
                Return Me._Sishksn_date
            End Get
            Set
                If (Me._Sishksn_date.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property
        
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")>  _
        Public Property Sishksnusr_mei() As String
            Get
                Return Me._Sishksnusr_mei
            End Get
            Set
                If (String.Equals(Me._Sishksnusr_mei, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Sishksnusr_mei = value
                    Me.SendPropertyChanged("Sishksnusr_mei")
                End If
            End Set
        End Property
        
        Protected Overridable Sub SendPropertyChanging()
            If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                        = true) Then
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub
        
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
            If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                        = true) Then
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
