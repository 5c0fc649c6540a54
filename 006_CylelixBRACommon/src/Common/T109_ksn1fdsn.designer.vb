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
Public Class T109_ksn1fdsn
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _Kssnsh_skbt_kbn As String
    
    Private _Kaik_kkn_str_yy As System.Nullable(Of Byte)
    
    Private _Kaik_kkn_str_dd As System.Nullable(Of Byte)
    
    Private _Kaik_kkn_end_yy As System.Nullable(Of Byte)
    
    Private _Kaik_kkn_end_dd As System.Nullable(Of Byte)
    
    Private _Chinti_kngk As System.Nullable(Of Decimal)
    
    Private _Rkn_skkn_kosn_kngk As System.Nullable(Of Decimal)
    
    Private _Shny1_kngk As System.Nullable(Of Decimal)
    
    Private _Soz_kok_kngk As System.Nullable(Of Decimal)
    
    Private _Sonpo_kngk As System.Nullable(Of Decimal)
    
    Private _Shzn_kngk As System.Nullable(Of Decimal)
    
    Private _Gnk_shkyk_kngk As System.Nullable(Of Decimal)
    
    Private _Rsh_krir_kngk As System.Nullable(Of Decimal)
    
    Private _Jidi_ychn_kngk As System.Nullable(Of Decimal)
    
    Private _Kyr_chng_kngk As System.Nullable(Of Decimal)
    
    Private _Keh1_kngk As System.Nullable(Of Decimal)
    
    Private _Keh2_kngk As System.Nullable(Of Decimal)
    
    Private _Keh3_kngk As System.Nullable(Of Decimal)
    
    Private _Keh4_kngk As System.Nullable(Of Decimal)
    
    Private _Keh5_kngk As System.Nullable(Of Decimal)
    
    Private _Keh_oth_kngk As System.Nullable(Of Decimal)
    
    Private _Snjsh_kyy_kngk As System.Nullable(Of Decimal)
    
    Private _Aoir_shnkok_koj_kngk As System.Nullable(Of Decimal)
    
    Private _Tchshtk_fsirish_kngk As System.Nullable(Of Decimal)
    
    Private _Kmk_shny1_cd As String
    
    Private _Hjkmk_shny1_cd As String
    
    Private _Kmk_shny1_lvl_mei As String
    
    Private _Kmk1_cd As String
    
    Private _Hjkmk1_cd As String
    
    Private _Kmk1_lvl_mei As String
    
    Private _Kmk2_cd As String
    
    Private _Hjkmk2_cd As String
    
    Private _Kmk2_lvl_mei As String
    
    Private _Kmk3_cd As String
    
    Private _Hjkmk3_cd As String
    
    Private _Kmk3_lvl_mei As String
    
    Private _Kmk4_cd As String
    
    Private _Hjkmk4_cd As String
    
    Private _Kmk4_lvl_mei As String
    
    Private _Kmk5_cd As String
    
    Private _Hjkmk5_cd As String
    
    Private _Kmk5_lvl_mei As String
    
    Private _Jush_mei As String
    
    Private _Shkgy_mei As String
    
    Private _Shme_kana As String
    
    Private _Shme_mei As String
    
    Private _Tel1_no As String
    
    Private _Tel2_no As String
    
    Private _Tel3_no As String
    
    Private _Zrsh_shzi_mei As String
    
    Private _Zrsh_shme_mei As String
    
    Private _Zrsh_tel1_no As String
    
    Private _Zrsh_tel2_no As String
    
    Private _Zrsh_tel3_no As String
    
    Private _Nzsh_no As String
    
    Private _Shny_kngk_sum As System.Nullable(Of Decimal)
    
    Private _Keh_kngk_sum As System.Nullable(Of Decimal)
    
    Private _Sabk_kngk As System.Nullable(Of Decimal)
    
    Private _Aoir_shnkok_koj_mae_shotk_kngk As System.Nullable(Of Decimal)
    
    Private _Sytk_kngk As System.Nullable(Of Decimal)
    
    Private _Zmsh_use_ran_mei As String
    
    Private _Shtk_ksn_tkri_mei As String
    
    Private _Sishksn_date As System.Nullable(Of Date)
    
    Private _Sishksnusr_mei As String
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kssnsh_skbt_kbn", Storage:="_Kssnsh_skbt_kbn", DbType:="NChar(2) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property Kssnsh_skbt_kbn() As String
        Get
            Return Me._Kssnsh_skbt_kbn
        End Get
        Set
            If (String.Equals(Me._Kssnsh_skbt_kbn, value) = false) Then
                Me.SendPropertyChanging
                Me._Kssnsh_skbt_kbn = value
                Me.SendPropertyChanged("Kssnsh_skbt_kbn")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_kkn_str_yy", Storage:="_Kaik_kkn_str_yy", DbType:="TinyInt")>  _
    Public Property Kaik_kkn_str_yy() As System.Nullable(Of Byte)
        Get
            Return Me._Kaik_kkn_str_yy
        End Get
        Set
            If (Me._Kaik_kkn_str_yy.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kaik_kkn_str_yy = value
                Me.SendPropertyChanged("Kaik_kkn_str_yy")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_kkn_str_dd", Storage:="_Kaik_kkn_str_dd", DbType:="TinyInt")>  _
    Public Property Kaik_kkn_str_dd() As System.Nullable(Of Byte)
        Get
            Return Me._Kaik_kkn_str_dd
        End Get
        Set
            If (Me._Kaik_kkn_str_dd.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kaik_kkn_str_dd = value
                Me.SendPropertyChanged("Kaik_kkn_str_dd")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_kkn_end_yy", Storage:="_Kaik_kkn_end_yy", DbType:="TinyInt")>  _
    Public Property Kaik_kkn_end_yy() As System.Nullable(Of Byte)
        Get
            Return Me._Kaik_kkn_end_yy
        End Get
        Set
            If (Me._Kaik_kkn_end_yy.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kaik_kkn_end_yy = value
                Me.SendPropertyChanged("Kaik_kkn_end_yy")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_kkn_end_dd", Storage:="_Kaik_kkn_end_dd", DbType:="TinyInt")>  _
    Public Property Kaik_kkn_end_dd() As System.Nullable(Of Byte)
        Get
            Return Me._Kaik_kkn_end_dd
        End Get
        Set
            If (Me._Kaik_kkn_end_dd.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kaik_kkn_end_dd = value
                Me.SendPropertyChanged("Kaik_kkn_end_dd")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chinti_kngk", Storage:="_Chinti_kngk", DbType:="Money")>  _
    Public Property Chinti_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chinti_kngk
        End Get
        Set
            If (Me._Chinti_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chinti_kngk = value
                Me.SendPropertyChanged("Chinti_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="rkn_skkn_kosn_kngk", Storage:="_Rkn_skkn_kosn_kngk", DbType:="Money")>  _
    Public Property Rkn_skkn_kosn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Rkn_skkn_kosn_kngk
        End Get
        Set
            If (Me._Rkn_skkn_kosn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Rkn_skkn_kosn_kngk = value
                Me.SendPropertyChanged("Rkn_skkn_kosn_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny1_kngk", Storage:="_Shny1_kngk", DbType:="Money")>  _
    Public Property Shny1_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny1_kngk
        End Get
        Set
            If (Me._Shny1_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny1_kngk = value
                Me.SendPropertyChanged("Shny1_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="soz_kok_kngk", Storage:="_Soz_kok_kngk", DbType:="Money")>  _
    Public Property Soz_kok_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Soz_kok_kngk
        End Get
        Set
            If (Me._Soz_kok_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Soz_kok_kngk = value
                Me.SendPropertyChanged("Soz_kok_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sonpo_kngk", Storage:="_Sonpo_kngk", DbType:="Money")>  _
    Public Property Sonpo_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Sonpo_kngk
        End Get
        Set
            If (Me._Sonpo_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Sonpo_kngk = value
                Me.SendPropertyChanged("Sonpo_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shzn_kngk", Storage:="_Shzn_kngk", DbType:="Money")>  _
    Public Property Shzn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shzn_kngk
        End Get
        Set
            If (Me._Shzn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shzn_kngk = value
                Me.SendPropertyChanged("Shzn_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gnk_shkyk_kngk", Storage:="_Gnk_shkyk_kngk", DbType:="Money")>  _
    Public Property Gnk_shkyk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Gnk_shkyk_kngk
        End Get
        Set
            If (Me._Gnk_shkyk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gnk_shkyk_kngk = value
                Me.SendPropertyChanged("Gnk_shkyk_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="rsh_krir_kngk", Storage:="_Rsh_krir_kngk", DbType:="Money")>  _
    Public Property Rsh_krir_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Rsh_krir_kngk
        End Get
        Set
            If (Me._Rsh_krir_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Rsh_krir_kngk = value
                Me.SendPropertyChanged("Rsh_krir_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jidi_ychn_kngk", Storage:="_Jidi_ychn_kngk", DbType:="Money")>  _
    Public Property Jidi_ychn_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Jidi_ychn_kngk
        End Get
        Set
            If (Me._Jidi_ychn_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jidi_ychn_kngk = value
                Me.SendPropertyChanged("Jidi_ychn_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kyr_chng_kngk", Storage:="_Kyr_chng_kngk", DbType:="Money")>  _
    Public Property Kyr_chng_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kyr_chng_kngk
        End Get
        Set
            If (Me._Kyr_chng_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kyr_chng_kngk = value
                Me.SendPropertyChanged("Kyr_chng_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="keh1_kngk", Storage:="_Keh1_kngk", DbType:="Money")>  _
    Public Property Keh1_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Keh1_kngk
        End Get
        Set
            If (Me._Keh1_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Keh1_kngk = value
                Me.SendPropertyChanged("Keh1_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="keh2_kngk", Storage:="_Keh2_kngk", DbType:="Money")>  _
    Public Property Keh2_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Keh2_kngk
        End Get
        Set
            If (Me._Keh2_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Keh2_kngk = value
                Me.SendPropertyChanged("Keh2_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="keh3_kngk", Storage:="_Keh3_kngk", DbType:="Money")>  _
    Public Property Keh3_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Keh3_kngk
        End Get
        Set
            If (Me._Keh3_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Keh3_kngk = value
                Me.SendPropertyChanged("Keh3_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="keh4_kngk", Storage:="_Keh4_kngk", DbType:="Money")>  _
    Public Property Keh4_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Keh4_kngk
        End Get
        Set
            If (Me._Keh4_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Keh4_kngk = value
                Me.SendPropertyChanged("Keh4_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="keh5_kngk", Storage:="_Keh5_kngk", DbType:="Money")>  _
    Public Property Keh5_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Keh5_kngk
        End Get
        Set
            If (Me._Keh5_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Keh5_kngk = value
                Me.SendPropertyChanged("Keh5_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="keh_oth_kngk", Storage:="_Keh_oth_kngk", DbType:="Money")>  _
    Public Property Keh_oth_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Keh_oth_kngk
        End Get
        Set
            If (Me._Keh_oth_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Keh_oth_kngk = value
                Me.SendPropertyChanged("Keh_oth_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="snjsh_kyy_kngk", Storage:="_Snjsh_kyy_kngk", DbType:="Money")>  _
    Public Property Snjsh_kyy_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Snjsh_kyy_kngk
        End Get
        Set
            If (Me._Snjsh_kyy_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Snjsh_kyy_kngk = value
                Me.SendPropertyChanged("Snjsh_kyy_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="aoir_shnkok_koj_kngk", Storage:="_Aoir_shnkok_koj_kngk", DbType:="Money")>  _
    Public Property Aoir_shnkok_koj_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Aoir_shnkok_koj_kngk
        End Get
        Set
            If (Me._Aoir_shnkok_koj_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Aoir_shnkok_koj_kngk = value
                Me.SendPropertyChanged("Aoir_shnkok_koj_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tchshtk_fsirish_kngk", Storage:="_Tchshtk_fsirish_kngk", DbType:="Money")>  _
    Public Property Tchshtk_fsirish_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Tchshtk_fsirish_kngk
        End Get
        Set
            If (Me._Tchshtk_fsirish_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tchshtk_fsirish_kngk = value
                Me.SendPropertyChanged("Tchshtk_fsirish_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk_shny1_cd", Storage:="_Kmk_shny1_cd", DbType:="NChar(3)")>  _
    Public Property Kmk_shny1_cd() As String
        Get
            Return Me._Kmk_shny1_cd
        End Get
        Set
            If (String.Equals(Me._Kmk_shny1_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk_shny1_cd = value
                Me.SendPropertyChanged("Kmk_shny1_cd")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hjkmk_shny1_cd", Storage:="_Hjkmk_shny1_cd", DbType:="NChar(3)")>  _
    Public Property Hjkmk_shny1_cd() As String
        Get
            Return Me._Hjkmk_shny1_cd
        End Get
        Set
            If (String.Equals(Me._Hjkmk_shny1_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Hjkmk_shny1_cd = value
                Me.SendPropertyChanged("Hjkmk_shny1_cd")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk_shny1_lvl_mei", Storage:="_Kmk_shny1_lvl_mei", DbType:="NVarChar(12)")>  _
    Public Property Kmk_shny1_lvl_mei() As String
        Get
            Return Me._Kmk_shny1_lvl_mei
        End Get
        Set
            If (String.Equals(Me._Kmk_shny1_lvl_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk_shny1_lvl_mei = value
                Me.SendPropertyChanged("Kmk_shny1_lvl_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk1_cd", Storage:="_Kmk1_cd", DbType:="NChar(3)")>  _
    Public Property Kmk1_cd() As String
        Get
            Return Me._Kmk1_cd
        End Get
        Set
            If (String.Equals(Me._Kmk1_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk1_cd = value
                Me.SendPropertyChanged("Kmk1_cd")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hjkmk1_cd", Storage:="_Hjkmk1_cd", DbType:="NChar(3)")>  _
    Public Property Hjkmk1_cd() As String
        Get
            Return Me._Hjkmk1_cd
        End Get
        Set
            If (String.Equals(Me._Hjkmk1_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Hjkmk1_cd = value
                Me.SendPropertyChanged("Hjkmk1_cd")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk1_lvl_mei", Storage:="_Kmk1_lvl_mei", DbType:="NVarChar(12)")>  _
    Public Property Kmk1_lvl_mei() As String
        Get
            Return Me._Kmk1_lvl_mei
        End Get
        Set
            If (String.Equals(Me._Kmk1_lvl_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk1_lvl_mei = value
                Me.SendPropertyChanged("Kmk1_lvl_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk2_cd", Storage:="_Kmk2_cd", DbType:="NChar(3)")>  _
    Public Property Kmk2_cd() As String
        Get
            Return Me._Kmk2_cd
        End Get
        Set
            If (String.Equals(Me._Kmk2_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk2_cd = value
                Me.SendPropertyChanged("Kmk2_cd")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hjkmk2_cd", Storage:="_Hjkmk2_cd", DbType:="NChar(3)")>  _
    Public Property Hjkmk2_cd() As String
        Get
            Return Me._Hjkmk2_cd
        End Get
        Set
            If (String.Equals(Me._Hjkmk2_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Hjkmk2_cd = value
                Me.SendPropertyChanged("Hjkmk2_cd")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk2_lvl_mei", Storage:="_Kmk2_lvl_mei", DbType:="NVarChar(12)")>  _
    Public Property Kmk2_lvl_mei() As String
        Get
            Return Me._Kmk2_lvl_mei
        End Get
        Set
            If (String.Equals(Me._Kmk2_lvl_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk2_lvl_mei = value
                Me.SendPropertyChanged("Kmk2_lvl_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk3_cd", Storage:="_Kmk3_cd", DbType:="NChar(3)")>  _
    Public Property Kmk3_cd() As String
        Get
            Return Me._Kmk3_cd
        End Get
        Set
            If (String.Equals(Me._Kmk3_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk3_cd = value
                Me.SendPropertyChanged("Kmk3_cd")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hjkmk3_cd", Storage:="_Hjkmk3_cd", DbType:="NChar(3)")>  _
    Public Property Hjkmk3_cd() As String
        Get
            Return Me._Hjkmk3_cd
        End Get
        Set
            If (String.Equals(Me._Hjkmk3_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Hjkmk3_cd = value
                Me.SendPropertyChanged("Hjkmk3_cd")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk3_lvl_mei", Storage:="_Kmk3_lvl_mei", DbType:="NVarChar(12)")>  _
    Public Property Kmk3_lvl_mei() As String
        Get
            Return Me._Kmk3_lvl_mei
        End Get
        Set
            If (String.Equals(Me._Kmk3_lvl_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk3_lvl_mei = value
                Me.SendPropertyChanged("Kmk3_lvl_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk4_cd", Storage:="_Kmk4_cd", DbType:="NChar(3)")>  _
    Public Property Kmk4_cd() As String
        Get
            Return Me._Kmk4_cd
        End Get
        Set
            If (String.Equals(Me._Kmk4_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk4_cd = value
                Me.SendPropertyChanged("Kmk4_cd")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hjkmk4_cd", Storage:="_Hjkmk4_cd", DbType:="NChar(3)")>  _
    Public Property Hjkmk4_cd() As String
        Get
            Return Me._Hjkmk4_cd
        End Get
        Set
            If (String.Equals(Me._Hjkmk4_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Hjkmk4_cd = value
                Me.SendPropertyChanged("Hjkmk4_cd")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk4_lvl_mei", Storage:="_Kmk4_lvl_mei", DbType:="NVarChar(12)")>  _
    Public Property Kmk4_lvl_mei() As String
        Get
            Return Me._Kmk4_lvl_mei
        End Get
        Set
            If (String.Equals(Me._Kmk4_lvl_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk4_lvl_mei = value
                Me.SendPropertyChanged("Kmk4_lvl_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk5_cd", Storage:="_Kmk5_cd", DbType:="NChar(3)")>  _
    Public Property Kmk5_cd() As String
        Get
            Return Me._Kmk5_cd
        End Get
        Set
            If (String.Equals(Me._Kmk5_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk5_cd = value
                Me.SendPropertyChanged("Kmk5_cd")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hjkmk5_cd", Storage:="_Hjkmk5_cd", DbType:="NChar(3)")>  _
    Public Property Hjkmk5_cd() As String
        Get
            Return Me._Hjkmk5_cd
        End Get
        Set
            If (String.Equals(Me._Hjkmk5_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Hjkmk5_cd = value
                Me.SendPropertyChanged("Hjkmk5_cd")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk5_lvl_mei", Storage:="_Kmk5_lvl_mei", DbType:="NVarChar(12)")>  _
    Public Property Kmk5_lvl_mei() As String
        Get
            Return Me._Kmk5_lvl_mei
        End Get
        Set
            If (String.Equals(Me._Kmk5_lvl_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk5_lvl_mei = value
                Me.SendPropertyChanged("Kmk5_lvl_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jush_mei", Storage:="_Jush_mei", DbType:="NVarChar(30)")>  _
    Public Property Jush_mei() As String
        Get
            Return Me._Jush_mei
        End Get
        Set
            If (String.Equals(Me._Jush_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Jush_mei = value
                Me.SendPropertyChanged("Jush_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkgy_mei", Storage:="_Shkgy_mei", DbType:="NVarChar(12)")>  _
    Public Property Shkgy_mei() As String
        Get
            Return Me._Shkgy_mei
        End Get
        Set
            If (String.Equals(Me._Shkgy_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Shkgy_mei = value
                Me.SendPropertyChanged("Shkgy_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shme_kana", Storage:="_Shme_kana", DbType:="NVarChar(24)")>  _
    Public Property Shme_kana() As String
        Get
            Return Me._Shme_kana
        End Get
        Set
            If (String.Equals(Me._Shme_kana, value) = false) Then
                Me.SendPropertyChanging
                Me._Shme_kana = value
                Me.SendPropertyChanged("Shme_kana")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shme_mei", Storage:="_Shme_mei", DbType:="NVarChar(12)")>  _
    Public Property Shme_mei() As String
        Get
            Return Me._Shme_mei
        End Get
        Set
            If (String.Equals(Me._Shme_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Shme_mei = value
                Me.SendPropertyChanged("Shme_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tel1_no", Storage:="_Tel1_no", DbType:="NVarChar(6)")>  _
    Public Property Tel1_no() As String
        Get
            Return Me._Tel1_no
        End Get
        Set
            If (String.Equals(Me._Tel1_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Tel1_no = value
                Me.SendPropertyChanged("Tel1_no")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tel2_no", Storage:="_Tel2_no", DbType:="NVarChar(4)")>  _
    Public Property Tel2_no() As String
        Get
            Return Me._Tel2_no
        End Get
        Set
            If (String.Equals(Me._Tel2_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Tel2_no = value
                Me.SendPropertyChanged("Tel2_no")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tel3_no", Storage:="_Tel3_no", DbType:="NVarChar(4)")>  _
    Public Property Tel3_no() As String
        Get
            Return Me._Tel3_no
        End Get
        Set
            If (String.Equals(Me._Tel3_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Tel3_no = value
                Me.SendPropertyChanged("Tel3_no")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="zrsh_shzi_mei", Storage:="_Zrsh_shzi_mei", DbType:="NVarChar(24)")>  _
    Public Property Zrsh_shzi_mei() As String
        Get
            Return Me._Zrsh_shzi_mei
        End Get
        Set
            If (String.Equals(Me._Zrsh_shzi_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Zrsh_shzi_mei = value
                Me.SendPropertyChanged("Zrsh_shzi_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="zrsh_shme_mei", Storage:="_Zrsh_shme_mei", DbType:="NVarChar(10)")>  _
    Public Property Zrsh_shme_mei() As String
        Get
            Return Me._Zrsh_shme_mei
        End Get
        Set
            If (String.Equals(Me._Zrsh_shme_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Zrsh_shme_mei = value
                Me.SendPropertyChanged("Zrsh_shme_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="zrsh_tel1_no", Storage:="_Zrsh_tel1_no", DbType:="NVarChar(6)")>  _
    Public Property Zrsh_tel1_no() As String
        Get
            Return Me._Zrsh_tel1_no
        End Get
        Set
            If (String.Equals(Me._Zrsh_tel1_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Zrsh_tel1_no = value
                Me.SendPropertyChanged("Zrsh_tel1_no")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="zrsh_tel2_no", Storage:="_Zrsh_tel2_no", DbType:="NVarChar(4)")>  _
    Public Property Zrsh_tel2_no() As String
        Get
            Return Me._Zrsh_tel2_no
        End Get
        Set
            If (String.Equals(Me._Zrsh_tel2_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Zrsh_tel2_no = value
                Me.SendPropertyChanged("Zrsh_tel2_no")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="zrsh_tel3_no", Storage:="_Zrsh_tel3_no", DbType:="NVarChar(4)")>  _
    Public Property Zrsh_tel3_no() As String
        Get
            Return Me._Zrsh_tel3_no
        End Get
        Set
            If (String.Equals(Me._Zrsh_tel3_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Zrsh_tel3_no = value
                Me.SendPropertyChanged("Zrsh_tel3_no")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nzsh_no", Storage:="_Nzsh_no", DbType:="NVarChar(8)")>  _
    Public Property Nzsh_no() As String
        Get
            Return Me._Nzsh_no
        End Get
        Set
            If (String.Equals(Me._Nzsh_no, value) = false) Then
                Me.SendPropertyChanging
                Me._Nzsh_no = value
                Me.SendPropertyChanged("Nzsh_no")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shny_kngk_sum", Storage:="_Shny_kngk_sum", DbType:="Money")>  _
    Public Property Shny_kngk_sum() As System.Nullable(Of Decimal)
        Get
            Return Me._Shny_kngk_sum
        End Get
        Set
            If (Me._Shny_kngk_sum.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shny_kngk_sum = value
                Me.SendPropertyChanged("Shny_kngk_sum")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="keh_kngk_sum", Storage:="_Keh_kngk_sum", DbType:="Money")>  _
    Public Property Keh_kngk_sum() As System.Nullable(Of Decimal)
        Get
            Return Me._Keh_kngk_sum
        End Get
        Set
            If (Me._Keh_kngk_sum.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Keh_kngk_sum = value
                Me.SendPropertyChanged("Keh_kngk_sum")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sabk_kngk", Storage:="_Sabk_kngk", DbType:="Money")>  _
    Public Property Sabk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Sabk_kngk
        End Get
        Set
            If (Me._Sabk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Sabk_kngk = value
                Me.SendPropertyChanged("Sabk_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="aoir_shnkok_koj_mae_shotk_kngk", Storage:="_Aoir_shnkok_koj_mae_shotk_kngk", DbType:="Money")>  _
    Public Property Aoir_shnkok_koj_mae_shotk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Aoir_shnkok_koj_mae_shotk_kngk
        End Get
        Set
            If (Me._Aoir_shnkok_koj_mae_shotk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Aoir_shnkok_koj_mae_shotk_kngk = value
                Me.SendPropertyChanged("Aoir_shnkok_koj_mae_shotk_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sytk_kngk", Storage:="_Sytk_kngk", DbType:="Money")>  _
    Public Property Sytk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Sytk_kngk
        End Get
        Set
            If (Me._Sytk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Sytk_kngk = value
                Me.SendPropertyChanged("Sytk_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="zmsh_use_ran_mei", Storage:="_Zmsh_use_ran_mei", DbType:="NVarChar(30)")>  _
    Public Property Zmsh_use_ran_mei() As String
        Get
            Return Me._Zmsh_use_ran_mei
        End Get
        Set
            If (String.Equals(Me._Zmsh_use_ran_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Zmsh_use_ran_mei = value
                Me.SendPropertyChanged("Zmsh_use_ran_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shtk_ksn_tkri_mei", Storage:="_Shtk_ksn_tkri_mei", DbType:="NVarChar(30)")>  _
    Public Property Shtk_ksn_tkri_mei() As String
        Get
            Return Me._Shtk_ksn_tkri_mei
        End Get
        Set
            If (String.Equals(Me._Shtk_ksn_tkri_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Shtk_ksn_tkri_mei = value
                Me.SendPropertyChanged("Shtk_ksn_tkri_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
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
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
