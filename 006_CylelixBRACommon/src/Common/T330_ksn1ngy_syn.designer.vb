Option Strict Off
Option Explicit On

Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


Namespace Common
	<global.System.Data.Linq.Mapping.TableAttribute()>  _
	Partial Public Class T330_ksn1ngy_syn
		Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
		
		Private _Kaik_nen_date As Integer
		
		Private _Jgynusi_mei As String
		
		Private _Hnbi_kngk As Nullable(Of Decimal)
		
		Private _Kjshh_jgyshh_kngk As Nullable(Of Decimal)
		
		Private _Zts_shny_kngk As Nullable(Of Decimal)
		
		Private _Ksh_nskmts_tnorsh_kngk As Nullable(Of Decimal)
		
		Private _Kmt_nskmts_tnorsh_kngk As Nullable(Of Decimal)
		
		Private _Soz_kok_kngk As Nullable(Of Decimal)
		
		Private _Tannae_kngk As Nullable(Of Decimal)
		
		Private _Mtchk_kngk As Nullable(Of Decimal)
		
		Private _Hiry_kngk As Nullable(Of Decimal)
		
		Private _Shry_kngk As Nullable(Of Decimal)
		
		Private _Nog_kngk As Nullable(Of Decimal)
		
		Private _Noyk_eise_kngk As Nullable(Of Decimal)
		
		Private _Shziry_kngk As Nullable(Of Decimal)
		
		Private _Shzn_kngk As Nullable(Of Decimal)
		
		Private _Doryk_knets_kngk As Nullable(Of Decimal)
		
		Private _Sgyy_iry_kngk As Nullable(Of Decimal)
		
		Private _Ngy_kysai_kngk As Nullable(Of Decimal)
		
		Private _Gnk_shkyk_kngk As Nullable(Of Decimal)
		
		Private _Nzkr_unch_kngk As Nullable(Of Decimal)
		
		Private _Ytinn_kngk As Nullable(Of Decimal)
		
		Private _Rish_wrbk_kngk As Nullable(Of Decimal)
		
		Private _Jidi_ychn_kngk As Nullable(Of Decimal)
		
		Private _Tch_kiry_kngk As Nullable(Of Decimal)
		
		Private _Keh1_kngk As Nullable(Of Decimal)
		
		Private _Keh2_kngk As Nullable(Of Decimal)
		
		Private _Keh3_kngk As Nullable(Of Decimal)
		
		Private _Keh4_kngk As Nullable(Of Decimal)
		
		Private _Zapi_kngk As Nullable(Of Decimal)
		
		Private _Ksh_nskigi_tnorsh_kngk As Nullable(Of Decimal)
		
		Private _Kmt_nskigi_tnorsh_kngk As Nullable(Of Decimal)
		
		Private _Kju_gyba_iksi_kngk As Nullable(Of Decimal)
		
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
		
		Private _Sk_shny_kngk As Nullable(Of Decimal)
		
		Private _Gk_shny_kngk As Nullable(Of Decimal)
		
		Private _Sk_keh_kngk As Nullable(Of Decimal)
		
		Private _Gk_keh_kngk As Nullable(Of Decimal)
		
		Private _Sshhk_kngk As Nullable(Of Decimal)
		
		Private _Sishksn_date As Nullable(Of Date)
		
		Private _Sishksnusr_mei As String
		
		Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
		
		Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
		
		Public Sub New()
			MyBase.New
		End Sub
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kaik_nen_date", Name:="kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
		Public Property Kaik_nen_date() As Integer
			Get
				Return Me._Kaik_nen_date
			End Get
			Set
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
			Set
				If (String.Equals(Me._Jgynusi_mei, value) = false) Then
					Me.SendPropertyChanging
					Me._Jgynusi_mei = value
					Me.SendPropertyChanged("Jgynusi_mei")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Hnbi_kngk", Name:="hnbi_kngk", DbType:="Money")>  _
		Public Property Hnbi_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Hnbi_kngk
			End Get
			Set
				If (Me._Hnbi_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Hnbi_kngk = value
					Me.SendPropertyChanged("Hnbi_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kjshh_jgyshh_kngk", Name:="kjshh_jgyshh_kngk", DbType:="Money")>  _
		Public Property Kjshh_jgyshh_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Kjshh_jgyshh_kngk
			End Get
			Set
				If (Me._Kjshh_jgyshh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kjshh_jgyshh_kngk = value
					Me.SendPropertyChanged("Kjshh_jgyshh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Zts_shny_kngk", Name:="zts_shny_kngk", DbType:="Money")>  _
		Public Property Zts_shny_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Zts_shny_kngk
			End Get
			Set
				If (Me._Zts_shny_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Zts_shny_kngk = value
					Me.SendPropertyChanged("Zts_shny_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Ksh_nskmts_tnorsh_kngk", Name:="ksh_nskmts_tnorsh_kngk", DbType:="Money")>  _
		Public Property Ksh_nskmts_tnorsh_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Ksh_nskmts_tnorsh_kngk
			End Get
			Set
				If (Me._Ksh_nskmts_tnorsh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_nskmts_tnorsh_kngk = value
					Me.SendPropertyChanged("Ksh_nskmts_tnorsh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kmt_nskmts_tnorsh_kngk", Name:="kmt_nskmts_tnorsh_kngk", DbType:="Money")>  _
		Public Property Kmt_nskmts_tnorsh_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Kmt_nskmts_tnorsh_kngk
			End Get
			Set
				If (Me._Kmt_nskmts_tnorsh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_nskmts_tnorsh_kngk = value
					Me.SendPropertyChanged("Kmt_nskmts_tnorsh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Soz_kok_kngk", Name:="soz_kok_kngk", DbType:="Money")>  _
		Public Property Soz_kok_kngk() As Nullable(Of Decimal)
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tannae_kngk", Name:="tannae_kngk", DbType:="Money")>  _
		Public Property Tannae_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Tannae_kngk
			End Get
			Set
				If (Me._Tannae_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Tannae_kngk = value
					Me.SendPropertyChanged("Tannae_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Mtchk_kngk", Name:="mtchk_kngk", DbType:="Money")>  _
		Public Property Mtchk_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Mtchk_kngk
			End Get
			Set
				If (Me._Mtchk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Mtchk_kngk = value
					Me.SendPropertyChanged("Mtchk_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Hiry_kngk", Name:="hiry_kngk", DbType:="Money")>  _
		Public Property Hiry_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Hiry_kngk
			End Get
			Set
				If (Me._Hiry_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Hiry_kngk = value
					Me.SendPropertyChanged("Hiry_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Shry_kngk", Name:="shry_kngk", DbType:="Money")>  _
		Public Property Shry_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Shry_kngk
			End Get
			Set
				If (Me._Shry_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Shry_kngk = value
					Me.SendPropertyChanged("Shry_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Nog_kngk", Name:="nog_kngk", DbType:="Money")>  _
		Public Property Nog_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Nog_kngk
			End Get
			Set
				If (Me._Nog_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Nog_kngk = value
					Me.SendPropertyChanged("Nog_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Noyk_eise_kngk", Name:="noyk_eise_kngk", DbType:="Money")>  _
		Public Property Noyk_eise_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Noyk_eise_kngk
			End Get
			Set
				If (Me._Noyk_eise_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Noyk_eise_kngk = value
					Me.SendPropertyChanged("Noyk_eise_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Shziry_kngk", Name:="shziry_kngk", DbType:="Money")>  _
		Public Property Shziry_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Shziry_kngk
			End Get
			Set
				If (Me._Shziry_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Shziry_kngk = value
					Me.SendPropertyChanged("Shziry_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Shzn_kngk", Name:="shzn_kngk", DbType:="Money")>  _
		Public Property Shzn_kngk() As Nullable(Of Decimal)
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Doryk_knets_kngk", Name:="doryk_knets_kngk", DbType:="Money")>  _
		Public Property Doryk_knets_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Doryk_knets_kngk
			End Get
			Set
				If (Me._Doryk_knets_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Doryk_knets_kngk = value
					Me.SendPropertyChanged("Doryk_knets_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sgyy_iry_kngk", Name:="sgyy_iry_kngk", DbType:="Money")>  _
		Public Property Sgyy_iry_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Sgyy_iry_kngk
			End Get
			Set
				If (Me._Sgyy_iry_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Sgyy_iry_kngk = value
					Me.SendPropertyChanged("Sgyy_iry_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Ngy_kysai_kngk", Name:="ngy_kysai_kngk", DbType:="Money")>  _
		Public Property Ngy_kysai_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Ngy_kysai_kngk
			End Get
			Set
				If (Me._Ngy_kysai_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ngy_kysai_kngk = value
					Me.SendPropertyChanged("Ngy_kysai_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Gnk_shkyk_kngk", Name:="gnk_shkyk_kngk", DbType:="Money")>  _
		Public Property Gnk_shkyk_kngk() As Nullable(Of Decimal)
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Nzkr_unch_kngk", Name:="nzkr_unch_kngk", DbType:="Money")>  _
		Public Property Nzkr_unch_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Nzkr_unch_kngk
			End Get
			Set
				If (Me._Nzkr_unch_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Nzkr_unch_kngk = value
					Me.SendPropertyChanged("Nzkr_unch_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Ytinn_kngk", Name:="ytinn_kngk", DbType:="Money")>  _
		Public Property Ytinn_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Ytinn_kngk
			End Get
			Set
				If (Me._Ytinn_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ytinn_kngk = value
					Me.SendPropertyChanged("Ytinn_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Rish_wrbk_kngk", Name:="rish_wrbk_kngk", DbType:="Money")>  _
		Public Property Rish_wrbk_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Rish_wrbk_kngk
			End Get
			Set
				If (Me._Rish_wrbk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Rish_wrbk_kngk = value
					Me.SendPropertyChanged("Rish_wrbk_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Jidi_ychn_kngk", Name:="jidi_ychn_kngk", DbType:="Money")>  _
		Public Property Jidi_ychn_kngk() As Nullable(Of Decimal)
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tch_kiry_kngk", Name:="tch_kiry_kngk", DbType:="Money")>  _
		Public Property Tch_kiry_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Tch_kiry_kngk
			End Get
			Set
				If (Me._Tch_kiry_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Tch_kiry_kngk = value
					Me.SendPropertyChanged("Tch_kiry_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Keh1_kngk", Name:="keh1_kngk", DbType:="Money")>  _
		Public Property Keh1_kngk() As Nullable(Of Decimal)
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Keh2_kngk", Name:="keh2_kngk", DbType:="Money")>  _
		Public Property Keh2_kngk() As Nullable(Of Decimal)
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Keh3_kngk", Name:="keh3_kngk", DbType:="Money")>  _
		Public Property Keh3_kngk() As Nullable(Of Decimal)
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Keh4_kngk", Name:="keh4_kngk", DbType:="Money")>  _
		Public Property Keh4_kngk() As Nullable(Of Decimal)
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Zapi_kngk", Name:="zapi_kngk", DbType:="Money")>  _
		Public Property Zapi_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Zapi_kngk
			End Get
			Set
				If (Me._Zapi_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Zapi_kngk = value
					Me.SendPropertyChanged("Zapi_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Ksh_nskigi_tnorsh_kngk", Name:="ksh_nskigi_tnorsh_kngk", DbType:="Money")>  _
		Public Property Ksh_nskigi_tnorsh_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Ksh_nskigi_tnorsh_kngk
			End Get
			Set
				If (Me._Ksh_nskigi_tnorsh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Ksh_nskigi_tnorsh_kngk = value
					Me.SendPropertyChanged("Ksh_nskigi_tnorsh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kmt_nskigi_tnorsh_kngk", Name:="kmt_nskigi_tnorsh_kngk", DbType:="Money")>  _
		Public Property Kmt_nskigi_tnorsh_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Kmt_nskigi_tnorsh_kngk
			End Get
			Set
				If (Me._Kmt_nskigi_tnorsh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kmt_nskigi_tnorsh_kngk = value
					Me.SendPropertyChanged("Kmt_nskigi_tnorsh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kju_gyba_iksi_kngk", Name:="kju_gyba_iksi_kngk", DbType:="Money")>  _
		Public Property Kju_gyba_iksi_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Kju_gyba_iksi_kngk
			End Get
			Set
				If (Me._Kju_gyba_iksi_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kju_gyba_iksi_kngk = value
					Me.SendPropertyChanged("Kju_gyba_iksi_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kmk1_cd", Name:="kmk1_cd", DbType:="NChar(3)")>  _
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Hjkmk1_cd", Name:="hjkmk1_cd", DbType:="NChar(3)")>  _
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kmk1_lvl_mei", Name:="kmk1_lvl_mei", DbType:="NVarChar(12)")>  _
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kmk2_cd", Name:="kmk2_cd", DbType:="NChar(3)")>  _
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Hjkmk2_cd", Name:="hjkmk2_cd", DbType:="NChar(3)")>  _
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kmk2_lvl_mei", Name:="kmk2_lvl_mei", DbType:="NVarChar(12)")>  _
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kmk3_cd", Name:="kmk3_cd", DbType:="NChar(3)")>  _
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Hjkmk3_cd", Name:="hjkmk3_cd", DbType:="NChar(3)")>  _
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kmk3_lvl_mei", Name:="kmk3_lvl_mei", DbType:="NVarChar(12)")>  _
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kmk4_cd", Name:="kmk4_cd", DbType:="NChar(3)")>  _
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Hjkmk4_cd", Name:="hjkmk4_cd", DbType:="NChar(3)")>  _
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kmk4_lvl_mei", Name:="kmk4_lvl_mei", DbType:="NVarChar(12)")>  _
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sk_shny_kngk", Name:="sk_shny_kngk", DbType:="Money")>  _
		Public Property Sk_shny_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Sk_shny_kngk
			End Get
			Set
				If (Me._Sk_shny_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Sk_shny_kngk = value
					Me.SendPropertyChanged("Sk_shny_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Gk_shny_kngk", Name:="gk_shny_kngk", DbType:="Money")>  _
		Public Property Gk_shny_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Gk_shny_kngk
			End Get
			Set
				If (Me._Gk_shny_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Gk_shny_kngk = value
					Me.SendPropertyChanged("Gk_shny_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sk_keh_kngk", Name:="sk_keh_kngk", DbType:="Money")>  _
		Public Property Sk_keh_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Sk_keh_kngk
			End Get
			Set
				If (Me._Sk_keh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Sk_keh_kngk = value
					Me.SendPropertyChanged("Sk_keh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Gk_keh_kngk", Name:="gk_keh_kngk", DbType:="Money")>  _
		Public Property Gk_keh_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Gk_keh_kngk
			End Get
			Set
				If (Me._Gk_keh_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Gk_keh_kngk = value
					Me.SendPropertyChanged("Gk_keh_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sshhk_kngk", Name:="sshhk_kngk", DbType:="Money")>  _
		Public Property Sshhk_kngk() As Nullable(Of Decimal)
			Get
				Return Me._Sshhk_kngk
			End Get
			Set
				If (Me._Sshhk_kngk.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Sshhk_kngk = value
					Me.SendPropertyChanged("Sshhk_kngk")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sishksn_date", Name:="sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
		Public Property Sishksn_date() As Nullable(Of Date)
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sishksnusr_mei", Name:="sishksnusr_mei", DbType:="NVarChar(40)")>  _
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
