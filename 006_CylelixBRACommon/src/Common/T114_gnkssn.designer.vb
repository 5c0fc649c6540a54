Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


Namespace Common
<System.Data.Linq.Mapping.TableAttribute()>  _
Public Class T114_gnkssn
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _Kmk_cd As String
    
    Private _Hj_kmk_cd As String
    
    Private _Kmk_mei As String
    
    Private _Hj_kmk_mei As String
    
    Private _Gnkshkyk_ssn_mei As String
    
    Private _Gngo_cd As System.Nullable(Of Byte)
    
    Private _Ssn_shtk_yy As String
    
    Private _Ssn_shtk_mm As String
    
    Private _Mnsk_su As String
    
    Private _Shtk_kngk As System.Nullable(Of Decimal)
    
    Private _Shtk_kkst_kngk As System.Nullable(Of Decimal)
    
    Private _Shkyk_hoh_flg As System.Nullable(Of Byte)
    
    Private _Znzon_wrai_su As System.Nullable(Of Byte)
    
    Private _Shkyk_kis_kngk As System.Nullable(Of Decimal)
    
    Private _Ksh_mishkyak_kngk As System.Nullable(Of Decimal)
    
    Private _Ksh_mishkyak_kkst_kngk As System.Nullable(Of Decimal)
    
    Private _Tiy_nen_su As System.Nullable(Of Byte)
    
    Private _Kkst_tiy_nen_su As System.Nullable(Of Byte)
    
    Private _Shkyak_rts_su As System.Nullable(Of Decimal)
    
    Private _Hnnch_shkyk_kkn_mm As System.Nullable(Of Byte)
    
    Private _Hnnbn_fts_shkyk_kngk As System.Nullable(Of Decimal)
    
    Private _Wrmsh_tkbt_shkyk_kngk As System.Nullable(Of Decimal)
    
    Private _Hnnbn_shkyk_gk_kngk As System.Nullable(Of Decimal)
    
    Private _Seny_wr_su As System.Nullable(Of Decimal)
    
    Private _Hnnn_htsykh_snny_kngk As System.Nullable(Of Decimal)
    
    Private _Kmt_mshkyk_zndk_kngk As System.Nullable(Of Decimal)
    
    Private _Tky_mei As String
    
    Private _Jkyk_bikyk_flg As System.Nullable(Of Byte)
    
    Private _Nyryk_nend_date As System.Nullable(Of Date)
    
    Private _Trk_no As Integer
    
    Private _Hsh_rts_su As System.Nullable(Of Decimal)
    
    Private _Shkyk_hsho_kngk As System.Nullable(Of Decimal)
    
    Private _Kit_shtk_kngk As System.Nullable(Of Decimal)
    
    Private _Kaitei_shutoku_nyuryoku_flag As System.Nullable(Of Boolean)
    
    Private _Kit_shkyak_rts_su As System.Nullable(Of Decimal)
    
    Private _Chsemae_hsho_kngk As System.Nullable(Of Decimal)
    
    Private _Chsego_hsho_kngk As System.Nullable(Of Decimal)
    
    Private _Trth_kkst_sntk_flg As System.Nullable(Of Boolean)
    
    Private _Shhnkn_sists_sntk_flg As System.Nullable(Of Boolean)
    
    Private _Shgk_hsho_ssn_tkri_sntk_flg As System.Nullable(Of Boolean)
    
    Private _Gysh_bnr_cd As System.Nullable(Of Byte)
    
    Private _Swk_trk_umu_kbn As System.Nullable(Of Byte)
    
    Private _Tky_hyz As String
    
    Private _Shkyk_jyt_kbn As System.Nullable(Of Byte)
    
    Private _Sishksn_date As System.Nullable(Of Date)
    
    Private _Sishksnusr_mei As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk_cd", Storage:="_Kmk_cd", DbType:="NChar(3)")>  _
    Public Property Kmk_cd() As String
        Get
            Return Me._Kmk_cd
        End Get
        Set
            If (String.Equals(Me._Kmk_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk_cd = value
                Me.SendPropertyChanged("Kmk_cd")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hj_kmk_cd", Storage:="_Hj_kmk_cd", DbType:="NChar(3)")>  _
    Public Property Hj_kmk_cd() As String
        Get
            Return Me._Hj_kmk_cd
        End Get
        Set
            If (String.Equals(Me._Hj_kmk_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Hj_kmk_cd = value
                Me.SendPropertyChanged("Hj_kmk_cd")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk_mei", Storage:="_Kmk_mei", DbType:="NVarChar(8)")>  _
    Public Property Kmk_mei() As String
        Get
            Return Me._Kmk_mei
        End Get
        Set
            If (String.Equals(Me._Kmk_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk_mei = value
                Me.SendPropertyChanged("Kmk_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hj_kmk_mei", Storage:="_Hj_kmk_mei", DbType:="NVarChar(12)")>  _
    Public Property Hj_kmk_mei() As String
        Get
            Return Me._Hj_kmk_mei
        End Get
        Set
            If (String.Equals(Me._Hj_kmk_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Hj_kmk_mei = value
                Me.SendPropertyChanged("Hj_kmk_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gnkshkyk_ssn_mei", Storage:="_Gnkshkyk_ssn_mei", DbType:="NVarChar(12)")>  _
    Public Property Gnkshkyk_ssn_mei() As String
        Get
            Return Me._Gnkshkyk_ssn_mei
        End Get
        Set
            If (String.Equals(Me._Gnkshkyk_ssn_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Gnkshkyk_ssn_mei = value
                Me.SendPropertyChanged("Gnkshkyk_ssn_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gngo_cd", Storage:="_Gngo_cd", DbType:="TinyInt")>  _
    Public Property Gngo_cd() As System.Nullable(Of Byte)
        Get
            Return Me._Gngo_cd
        End Get
        Set
            If (Me._Gngo_cd.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gngo_cd = value
                Me.SendPropertyChanged("Gngo_cd")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ssn_shtk_yy", Storage:="_Ssn_shtk_yy", DbType:="NChar(2)")>  _
    Public Property Ssn_shtk_yy() As String
        Get
            Return Me._Ssn_shtk_yy
        End Get
        Set
            If (String.Equals(Me._Ssn_shtk_yy, value) = false) Then
                Me.SendPropertyChanging
                Me._Ssn_shtk_yy = value
                Me.SendPropertyChanged("Ssn_shtk_yy")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ssn_shtk_mm", Storage:="_Ssn_shtk_mm", DbType:="NChar(2)")>  _
    Public Property Ssn_shtk_mm() As String
        Get
            Return Me._Ssn_shtk_mm
        End Get
        Set
            If (String.Equals(Me._Ssn_shtk_mm, value) = false) Then
                Me.SendPropertyChanging
                Me._Ssn_shtk_mm = value
                Me.SendPropertyChanged("Ssn_shtk_mm")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="mnsk_su", Storage:="_Mnsk_su", DbType:="NVarChar(6)")>  _
    Public Property Mnsk_su() As String
        Get
            Return Me._Mnsk_su
        End Get
        Set
            If (String.Equals(Me._Mnsk_su, value) = false) Then
                Me.SendPropertyChanging
                Me._Mnsk_su = value
                Me.SendPropertyChanged("Mnsk_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shtk_kngk", Storage:="_Shtk_kngk", DbType:="Money")>  _
    Public Property Shtk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shtk_kngk
        End Get
        Set
            If (Me._Shtk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shtk_kngk = value
                Me.SendPropertyChanged("Shtk_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shtk_kkst_kngk", Storage:="_Shtk_kkst_kngk", DbType:="Money")>  _
    Public Property Shtk_kkst_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shtk_kkst_kngk
        End Get
        Set
            If (Me._Shtk_kkst_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shtk_kkst_kngk = value
                Me.SendPropertyChanged("Shtk_kkst_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkyk_hoh_flg", Storage:="_Shkyk_hoh_flg", DbType:="TinyInt")>  _
    Public Property Shkyk_hoh_flg() As System.Nullable(Of Byte)
        Get
            Return Me._Shkyk_hoh_flg
        End Get
        Set
            If (Me._Shkyk_hoh_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shkyk_hoh_flg = value
                Me.SendPropertyChanged("Shkyk_hoh_flg")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="znzon_wrai_su", Storage:="_Znzon_wrai_su", DbType:="TinyInt")>  _
    Public Property Znzon_wrai_su() As System.Nullable(Of Byte)
        Get
            Return Me._Znzon_wrai_su
        End Get
        Set
            If (Me._Znzon_wrai_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Znzon_wrai_su = value
                Me.SendPropertyChanged("Znzon_wrai_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkyk_kis_kngk", Storage:="_Shkyk_kis_kngk", DbType:="Money")>  _
    Public Property Shkyk_kis_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shkyk_kis_kngk
        End Get
        Set
            If (Me._Shkyk_kis_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shkyk_kis_kngk = value
                Me.SendPropertyChanged("Shkyk_kis_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_mishkyak_kngk", Storage:="_Ksh_mishkyak_kngk", DbType:="Money")>  _
    Public Property Ksh_mishkyak_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ksh_mishkyak_kngk
        End Get
        Set
            If (Me._Ksh_mishkyak_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ksh_mishkyak_kngk = value
                Me.SendPropertyChanged("Ksh_mishkyak_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksh_mishkyak_kkst_kngk", Storage:="_Ksh_mishkyak_kkst_kngk", DbType:="Money")>  _
    Public Property Ksh_mishkyak_kkst_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Ksh_mishkyak_kkst_kngk
        End Get
        Set
            If (Me._Ksh_mishkyak_kkst_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ksh_mishkyak_kkst_kngk = value
                Me.SendPropertyChanged("Ksh_mishkyak_kkst_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tiy_nen_su", Storage:="_Tiy_nen_su", DbType:="TinyInt")>  _
    Public Property Tiy_nen_su() As System.Nullable(Of Byte)
        Get
            Return Me._Tiy_nen_su
        End Get
        Set
            If (Me._Tiy_nen_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tiy_nen_su = value
                Me.SendPropertyChanged("Tiy_nen_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kkst_tiy_nen_su", Storage:="_Kkst_tiy_nen_su", DbType:="TinyInt")>  _
    Public Property Kkst_tiy_nen_su() As System.Nullable(Of Byte)
        Get
            Return Me._Kkst_tiy_nen_su
        End Get
        Set
            If (Me._Kkst_tiy_nen_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kkst_tiy_nen_su = value
                Me.SendPropertyChanged("Kkst_tiy_nen_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkyak_rts_su", Storage:="_Shkyak_rts_su", DbType:="Decimal(4,3)")>  _
    Public Property Shkyak_rts_su() As System.Nullable(Of Decimal)
        Get
            Return Me._Shkyak_rts_su
        End Get
        Set
            If (Me._Shkyak_rts_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shkyak_rts_su = value
                Me.SendPropertyChanged("Shkyak_rts_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hnnch_shkyk_kkn_mm", Storage:="_Hnnch_shkyk_kkn_mm", DbType:="TinyInt")>  _
    Public Property Hnnch_shkyk_kkn_mm() As System.Nullable(Of Byte)
        Get
            Return Me._Hnnch_shkyk_kkn_mm
        End Get
        Set
            If (Me._Hnnch_shkyk_kkn_mm.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Hnnch_shkyk_kkn_mm = value
                Me.SendPropertyChanged("Hnnch_shkyk_kkn_mm")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hnnbn_fts_shkyk_kngk", Storage:="_Hnnbn_fts_shkyk_kngk", DbType:="Money")>  _
    Public Property Hnnbn_fts_shkyk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Hnnbn_fts_shkyk_kngk
        End Get
        Set
            If (Me._Hnnbn_fts_shkyk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Hnnbn_fts_shkyk_kngk = value
                Me.SendPropertyChanged("Hnnbn_fts_shkyk_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="wrmsh_tkbt_shkyk_kngk", Storage:="_Wrmsh_tkbt_shkyk_kngk", DbType:="Money")>  _
    Public Property Wrmsh_tkbt_shkyk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Wrmsh_tkbt_shkyk_kngk
        End Get
        Set
            If (Me._Wrmsh_tkbt_shkyk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Wrmsh_tkbt_shkyk_kngk = value
                Me.SendPropertyChanged("Wrmsh_tkbt_shkyk_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hnnbn_shkyk_gk_kngk", Storage:="_Hnnbn_shkyk_gk_kngk", DbType:="Money")>  _
    Public Property Hnnbn_shkyk_gk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Hnnbn_shkyk_gk_kngk
        End Get
        Set
            If (Me._Hnnbn_shkyk_gk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Hnnbn_shkyk_gk_kngk = value
                Me.SendPropertyChanged("Hnnbn_shkyk_gk_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="seny_wr_su", Storage:="_Seny_wr_su", DbType:="Decimal(5,2)")>  _
    Public Property Seny_wr_su() As System.Nullable(Of Decimal)
        Get
            Return Me._Seny_wr_su
        End Get
        Set
            If (Me._Seny_wr_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Seny_wr_su = value
                Me.SendPropertyChanged("Seny_wr_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hnnn_htsykh_snny_kngk", Storage:="_Hnnn_htsykh_snny_kngk", DbType:="Money")>  _
    Public Property Hnnn_htsykh_snny_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Hnnn_htsykh_snny_kngk
        End Get
        Set
            If (Me._Hnnn_htsykh_snny_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Hnnn_htsykh_snny_kngk = value
                Me.SendPropertyChanged("Hnnn_htsykh_snny_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmt_mshkyk_zndk_kngk", Storage:="_Kmt_mshkyk_zndk_kngk", DbType:="Money")>  _
    Public Property Kmt_mshkyk_zndk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kmt_mshkyk_zndk_kngk
        End Get
        Set
            If (Me._Kmt_mshkyk_zndk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kmt_mshkyk_zndk_kngk = value
                Me.SendPropertyChanged("Kmt_mshkyk_zndk_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tky_mei", Storage:="_Tky_mei", DbType:="NVarChar(28)")>  _
    Public Property Tky_mei() As String
        Get
            Return Me._Tky_mei
        End Get
        Set
            If (String.Equals(Me._Tky_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Tky_mei = value
                Me.SendPropertyChanged("Tky_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jkyk_bikyk_flg", Storage:="_Jkyk_bikyk_flg", DbType:="TinyInt")>  _
    Public Property Jkyk_bikyk_flg() As System.Nullable(Of Byte)
        Get
            Return Me._Jkyk_bikyk_flg
        End Get
        Set
            If (Me._Jkyk_bikyk_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Jkyk_bikyk_flg = value
                Me.SendPropertyChanged("Jkyk_bikyk_flg")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nyryk_nend_date", Storage:="_Nyryk_nend_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
    Public Property Nyryk_nend_date() As System.Nullable(Of Date)
        Get
            Return Me._Nyryk_nend_date
        End Get
        Set
            If (Me._Nyryk_nend_date.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nyryk_nend_date = value
                Me.SendPropertyChanged("Nyryk_nend_date")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="trk_no", Storage:="_Trk_no", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property Trk_no() As Integer
        Get
            Return Me._Trk_no
        End Get
        Set
            If ((Me._Trk_no = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._Trk_no = value
                Me.SendPropertyChanged("Trk_no")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hsh_rts_su", Storage:="_Hsh_rts_su", DbType:="Decimal(6,5)")>  _
    Public Property Hsh_rts_su() As System.Nullable(Of Decimal)
        Get
            Return Me._Hsh_rts_su
        End Get
        Set
            If (Me._Hsh_rts_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Hsh_rts_su = value
                Me.SendPropertyChanged("Hsh_rts_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkyk_hsho_kngk", Storage:="_Shkyk_hsho_kngk", DbType:="Money")>  _
    Public Property Shkyk_hsho_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Shkyk_hsho_kngk
        End Get
        Set
            If (Me._Shkyk_hsho_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shkyk_hsho_kngk = value
                Me.SendPropertyChanged("Shkyk_hsho_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kit_shtk_kngk", Storage:="_Kit_shtk_kngk", DbType:="Money")>  _
    Public Property Kit_shtk_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Kit_shtk_kngk
        End Get
        Set
            If (Me._Kit_shtk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kit_shtk_kngk = value
                Me.SendPropertyChanged("Kit_shtk_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kaitei_shutoku_nyuryoku_flag", DbType:="Bit")>  _
    Public Property Kaitei_shutoku_nyuryoku_flag() As System.Nullable(Of Boolean)
        Get
            Return Me._Kaitei_shutoku_nyuryoku_flag
        End Get
        Set
            If (Me._Kaitei_shutoku_nyuryoku_flag.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kaitei_shutoku_nyuryoku_flag = value
                Me.SendPropertyChanged("Kaitei_shutoku_nyuryoku_flag")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kit_shkyak_rts_su", Storage:="_Kit_shkyak_rts_su", DbType:="Decimal(4,3)")>  _
    Public Property Kit_shkyak_rts_su() As System.Nullable(Of Decimal)
        Get
            Return Me._Kit_shkyak_rts_su
        End Get
        Set
            If (Me._Kit_shkyak_rts_su.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kit_shkyak_rts_su = value
                Me.SendPropertyChanged("Kit_shkyak_rts_su")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chsemae_hsho_kngk", Storage:="_Chsemae_hsho_kngk", DbType:="Money")>  _
    Public Property Chsemae_hsho_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chsemae_hsho_kngk
        End Get
        Set
            If (Me._Chsemae_hsho_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chsemae_hsho_kngk = value
                Me.SendPropertyChanged("Chsemae_hsho_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="chsego_hsho_kngk", Storage:="_Chsego_hsho_kngk", DbType:="Money")>  _
    Public Property Chsego_hsho_kngk() As System.Nullable(Of Decimal)
        Get
            Return Me._Chsego_hsho_kngk
        End Get
        Set
            If (Me._Chsego_hsho_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Chsego_hsho_kngk = value
                Me.SendPropertyChanged("Chsego_hsho_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="trth_kkst_sntk_flg", Storage:="_Trth_kkst_sntk_flg", DbType:="Bit")>  _
    Public Property Trth_kkst_sntk_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Trth_kkst_sntk_flg
        End Get
        Set
            If (Me._Trth_kkst_sntk_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Trth_kkst_sntk_flg = value
                Me.SendPropertyChanged("Trth_kkst_sntk_flg")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shhnkn_sists_sntk_flg", Storage:="_Shhnkn_sists_sntk_flg", DbType:="Bit")>  _
    Public Property Shhnkn_sists_sntk_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Shhnkn_sists_sntk_flg
        End Get
        Set
            If (Me._Shhnkn_sists_sntk_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shhnkn_sists_sntk_flg = value
                Me.SendPropertyChanged("Shhnkn_sists_sntk_flg")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shgk_hsho_ssn_tkri_sntk_flg", Storage:="_Shgk_hsho_ssn_tkri_sntk_flg", DbType:="Bit")>  _
    Public Property Shgk_hsho_ssn_tkri_sntk_flg() As System.Nullable(Of Boolean)
        Get
            Return Me._Shgk_hsho_ssn_tkri_sntk_flg
        End Get
        Set
            If (Me._Shgk_hsho_ssn_tkri_sntk_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shgk_hsho_ssn_tkri_sntk_flg = value
                Me.SendPropertyChanged("Shgk_hsho_ssn_tkri_sntk_flg")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gysh_bnr_cd", Storage:="_Gysh_bnr_cd", DbType:="TinyInt")>  _
    Public Property Gysh_bnr_cd() As System.Nullable(Of Byte)
        Get
            Return Me._Gysh_bnr_cd
        End Get
        Set
            If (Me._Gysh_bnr_cd.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Gysh_bnr_cd = value
                Me.SendPropertyChanged("Gysh_bnr_cd")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="swk_trk_umu_kbn", Storage:="_Swk_trk_umu_kbn", DbType:="TinyInt")>  _
    Public Property Swk_trk_umu_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Swk_trk_umu_kbn
        End Get
        Set
            If (Me._Swk_trk_umu_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Swk_trk_umu_kbn = value
                Me.SendPropertyChanged("Swk_trk_umu_kbn")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="tky_hyz", Storage:="_Tky_hyz", DbType:="NVarChar(28)")>  _
    Public Property Tky_hyz() As String
        Get
            Return Me._Tky_hyz
        End Get
        Set
            If (String.Equals(Me._Tky_hyz, value) = false) Then
                Me.SendPropertyChanging
                Me._Tky_hyz = value
                Me.SendPropertyChanged("Tky_hyz")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shkyk_jyt_kbn", Storage:="_Shkyk_jyt_kbn", DbType:="TinyInt")>  _
    Public Property Shkyk_jyt_kbn() As System.Nullable(Of Byte)
        Get
            Return Me._Shkyk_jyt_kbn
        End Get
        Set
            If (Me._Shkyk_jyt_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shkyk_jyt_kbn = value
                Me.SendPropertyChanged("Shkyk_jyt_kbn")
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
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
