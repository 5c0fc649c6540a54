Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
	
	<Table()>  _
	Partial Public Class T336_shohizei_ippan_fuhyo1
		Implements INotifyPropertyChanging, INotifyPropertyChanged
		
		Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
		
		Private _Surrogate_key As Integer
		
		Private _Kazeikikan_start As System.Nullable(Of Date)
		
		Private _Kazeikikan_end As System.Nullable(Of Date)
		
		Private _Shimei_meisho As String
		
		Private _Saishukoshin_date As System.Nullable(Of Date)
		
		Private _Saishukoshin_user As String
		
		<Column(Name:="surrogate_key", Storage:="_Surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
		Public Property Surrogate_key() As Integer
			Get
				Return Me._Surrogate_key
			End Get
			Set
				If ((Me._Surrogate_key = value)  _
							= false) Then
					Me.SendPropertyChanging
					Me._Surrogate_key = value
					Me.SendPropertyChanged("Surrogate_key")
				End If
			End Set
		End Property
		
		<Column(Name:="kazeikikan_start", Storage:="_Kazeikikan_start", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
		Public Property Kazeikikan_start() As System.Nullable(Of Date)
			Get
				Return Me._Kazeikikan_start
			End Get
			Set
				If (Me._Kazeikikan_start.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kazeikikan_start = value
					Me.SendPropertyChanged("Kazeikikan_start")
				End If
			End Set
		End Property
		
		<Column(Name:="kazeikikan_end", Storage:="_Kazeikikan_end", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
		Public Property Kazeikikan_end() As System.Nullable(Of Date)
			Get
				Return Me._Kazeikikan_end
			End Get
			Set
				If (Me._Kazeikikan_end.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kazeikikan_end = value
					Me.SendPropertyChanged("Kazeikikan_end")
				End If
			End Set
		End Property
		
		<Column(Name:="shimei_meisho", Storage:="_Shimei_meisho", DbType:="NVarChar(12)")>  _
		Public Property Shimei_meisho() As String
			Get
				Return Me._Shimei_meisho
			End Get
			Set
				If (String.Equals(Me._Shimei_meisho, value) = false) Then
					Me.SendPropertyChanging
					Me._Shimei_meisho = value
					Me.SendPropertyChanged("Shimei_meisho")
				End If
			End Set
		End Property
		
		<Column(Name:="saishukoshin_date", Storage:="_Saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
		Public Property Saishukoshin_date() As System.Nullable(Of Date)
			Get
				Return Me._Saishukoshin_date
			End Get
			Set
				If (Me._Saishukoshin_date.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Saishukoshin_date = value
					Me.SendPropertyChanged("Saishukoshin_date")
				End If
			End Set
		End Property
		
		<Column(Name:="saishukoshin_user", Storage:="_Saishukoshin_user", DbType:="NVarChar(40)")>  _
		Public Property Saishukoshin_user() As String
			Get
				Return Me._Saishukoshin_user
			End Get
			Set
				If (String.Equals(Me._Saishukoshin_user, value) = false) Then
					Me.SendPropertyChanging
					Me._Saishukoshin_user = value
					Me.SendPropertyChanged("Saishukoshin_user")
				End If
			End Set
		End Property
		
		Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging 
		
		Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged 
		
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
	
	<Table()>  _
	Partial Public Class T337_shohizei_ippan_fuhyo1_zeiritsubetsu
		Implements INotifyPropertyChanging, INotifyPropertyChanged
		
		Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
		
		Private _Surrogate_key As Integer
		
		Private _Zeiritsu_kubun As Byte
		
		Private _Kazeihyojun_gaku As System.Nullable(Of Decimal)
		
		Private _Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku As System.Nullable(Of Decimal)
		
		Private _Shohi_zei_gaku As System.Nullable(Of Decimal)
		
		Private _Kojokadai_chosei_zei_gaku As System.Nullable(Of Decimal)
		
		Private _Kojozeigaku_kojo_taisho_shiire_zei_gaku As System.Nullable(Of Decimal)
		
		Private _Kojozeigaku_henkan_taika_zei_gaku As System.Nullable(Of Decimal)
		
		Private _Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku As System.Nullable(Of Decimal)
		
		Private _Kojozeigaku_kashidaore_zei_gaku As System.Nullable(Of Decimal)
		
		Private _Kojozeigaku_kojo_zei_gaku_shokei As System.Nullable(Of Decimal)
		
		Private _Kojofusoku_kampu_zei_gaku As System.Nullable(Of Decimal)
		
		Private _Sashihiki_zei_gaku As System.Nullable(Of Decimal)
		
		Private _Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku As System.Nullable(Of Decimal)
		
		Private _Chiho_kazeihyojun_sashihiki_zei_gaku As System.Nullable(Of Decimal)
		
		Private _Gokei_sashihiki_chiho_kazeihyojun_zei_gaku As System.Nullable(Of Decimal)
		
		Private _Jotowari_gaku_kampu_gaku As System.Nullable(Of Decimal)
		
		Private _Jotowari_gaku_nouzei_gaku As System.Nullable(Of Decimal)
		
		Private _Saishukoshin_date As System.Nullable(Of Date)
		
		Private _Saishukoshin_user As String
		
		<Column(Name:="surrogate_key", Storage:="_Surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
		Public Property Surrogate_key() As Integer
			Get
				Return Me._Surrogate_key
			End Get
			Set
				If ((Me._Surrogate_key = value)  _
							= false) Then
					Me.SendPropertyChanging
					Me._Surrogate_key = value
					Me.SendPropertyChanged("Surrogate_key")
				End If
			End Set
		End Property
		
		<Column(Name:="zeiritsu_kubun", Storage:="_Zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)>  _
		Public Property Zeiritsu_kubun() As Byte
			Get
				Return Me._Zeiritsu_kubun
			End Get
			Set
				If ((Me._Zeiritsu_kubun = value)  _
							= false) Then
					Me.SendPropertyChanging
					Me._Zeiritsu_kubun = value
					Me.SendPropertyChanged("Zeiritsu_kubun")
				End If
			End Set
		End Property
		
		<Column(Name:="kazeihyojun_gaku", Storage:="_Kazeihyojun_gaku", DbType:="Money")>  _
		Public Property Kazeihyojun_gaku() As System.Nullable(Of Decimal)
			Get
				Return Me._Kazeihyojun_gaku
			End Get
			Set
				If (Me._Kazeihyojun_gaku.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kazeihyojun_gaku = value
					Me.SendPropertyChanged("Kazeihyojun_gaku")
				End If
			End Set
		End Property
		
		<Column(Name:="uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku", Storage:="_Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku", DbType:="Money")>  _
		Public Property Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku() As System.Nullable(Of Decimal)
			Get
				Return Me._Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku
			End Get
			Set
				If (Me._Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku = value
					Me.SendPropertyChanged("Uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku")
				End If
			End Set
		End Property
		
		<Column(Name:="shohi_zei_gaku", Storage:="_Shohi_zei_gaku", DbType:="Money")>  _
		Public Property Shohi_zei_gaku() As System.Nullable(Of Decimal)
			Get
				Return Me._Shohi_zei_gaku
			End Get
			Set
				If (Me._Shohi_zei_gaku.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Shohi_zei_gaku = value
					Me.SendPropertyChanged("Shohi_zei_gaku")
				End If
			End Set
		End Property
		
		<Column(Name:="kojokadai_chosei_zei_gaku", Storage:="_Kojokadai_chosei_zei_gaku", DbType:="Money")>  _
		Public Property Kojokadai_chosei_zei_gaku() As System.Nullable(Of Decimal)
			Get
				Return Me._Kojokadai_chosei_zei_gaku
			End Get
			Set
				If (Me._Kojokadai_chosei_zei_gaku.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kojokadai_chosei_zei_gaku = value
					Me.SendPropertyChanged("Kojokadai_chosei_zei_gaku")
				End If
			End Set
		End Property
		
		<Column(Name:="kojozeigaku_kojo_taisho_shiire_zei_gaku", Storage:="_Kojozeigaku_kojo_taisho_shiire_zei_gaku", DbType:="Money")>  _
		Public Property Kojozeigaku_kojo_taisho_shiire_zei_gaku() As System.Nullable(Of Decimal)
			Get
				Return Me._Kojozeigaku_kojo_taisho_shiire_zei_gaku
			End Get
			Set
				If (Me._Kojozeigaku_kojo_taisho_shiire_zei_gaku.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kojozeigaku_kojo_taisho_shiire_zei_gaku = value
					Me.SendPropertyChanged("Kojozeigaku_kojo_taisho_shiire_zei_gaku")
				End If
			End Set
		End Property
		
		<Column(Name:="kojozeigaku_henkan_taika_zei_gaku", Storage:="_Kojozeigaku_henkan_taika_zei_gaku", DbType:="Money")>  _
		Public Property Kojozeigaku_henkan_taika_zei_gaku() As System.Nullable(Of Decimal)
			Get
				Return Me._Kojozeigaku_henkan_taika_zei_gaku
			End Get
			Set
				If (Me._Kojozeigaku_henkan_taika_zei_gaku.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kojozeigaku_henkan_taika_zei_gaku = value
					Me.SendPropertyChanged("Kojozeigaku_henkan_taika_zei_gaku")
				End If
			End Set
		End Property
		
		<Column(Name:="kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku", Storage:="_Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku", DbType:="Money")>  _
		Public Property Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku() As System.Nullable(Of Decimal)
			Get
				Return Me._Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku
			End Get
			Set
				If (Me._Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku = value
					Me.SendPropertyChanged("Kojozeigaku_uchiwake_henkan_taika_zei_gaku_uriage_henkan_zei_gaku")
				End If
			End Set
		End Property
		
		<Column(Name:="kojozeigaku_kashidaore_zei_gaku", Storage:="_Kojozeigaku_kashidaore_zei_gaku", DbType:="Money")>  _
		Public Property Kojozeigaku_kashidaore_zei_gaku() As System.Nullable(Of Decimal)
			Get
				Return Me._Kojozeigaku_kashidaore_zei_gaku
			End Get
			Set
				If (Me._Kojozeigaku_kashidaore_zei_gaku.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kojozeigaku_kashidaore_zei_gaku = value
					Me.SendPropertyChanged("Kojozeigaku_kashidaore_zei_gaku")
				End If
			End Set
		End Property
		
		<Column(Name:="kojozeigaku_kojo_zei_gaku_shokei", Storage:="_Kojozeigaku_kojo_zei_gaku_shokei", DbType:="Money")>  _
		Public Property Kojozeigaku_kojo_zei_gaku_shokei() As System.Nullable(Of Decimal)
			Get
				Return Me._Kojozeigaku_kojo_zei_gaku_shokei
			End Get
			Set
				If (Me._Kojozeigaku_kojo_zei_gaku_shokei.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kojozeigaku_kojo_zei_gaku_shokei = value
					Me.SendPropertyChanged("Kojozeigaku_kojo_zei_gaku_shokei")
				End If
			End Set
		End Property
		
		<Column(Name:="kojofusoku_kampu_zei_gaku", Storage:="_Kojofusoku_kampu_zei_gaku", DbType:="Money")>  _
		Public Property Kojofusoku_kampu_zei_gaku() As System.Nullable(Of Decimal)
			Get
				Return Me._Kojofusoku_kampu_zei_gaku
			End Get
			Set
				If (Me._Kojofusoku_kampu_zei_gaku.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Kojofusoku_kampu_zei_gaku = value
					Me.SendPropertyChanged("Kojofusoku_kampu_zei_gaku")
				End If
			End Set
		End Property
		
		<Column(Name:="sashihiki_zei_gaku", Storage:="_Sashihiki_zei_gaku", DbType:="Money")>  _
		Public Property Sashihiki_zei_gaku() As System.Nullable(Of Decimal)
			Get
				Return Me._Sashihiki_zei_gaku
			End Get
			Set
				If (Me._Sashihiki_zei_gaku.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Sashihiki_zei_gaku = value
					Me.SendPropertyChanged("Sashihiki_zei_gaku")
				End If
			End Set
		End Property
		
		<Column(Name:="chiho_kazeihyojun_kojofusoku_kampu_zei_gaku", Storage:="_Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku", DbType:="Money")>  _
		Public Property Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku() As System.Nullable(Of Decimal)
			Get
				Return Me._Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku
			End Get
			Set
				If (Me._Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku = value
					Me.SendPropertyChanged("Chiho_kazeihyojun_kojofusoku_kampu_zei_gaku")
				End If
			End Set
		End Property
		
		<Column(Name:="chiho_kazeihyojun_sashihiki_zei_gaku", Storage:="_Chiho_kazeihyojun_sashihiki_zei_gaku", DbType:="Money")>  _
		Public Property Chiho_kazeihyojun_sashihiki_zei_gaku() As System.Nullable(Of Decimal)
			Get
				Return Me._Chiho_kazeihyojun_sashihiki_zei_gaku
			End Get
			Set
				If (Me._Chiho_kazeihyojun_sashihiki_zei_gaku.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Chiho_kazeihyojun_sashihiki_zei_gaku = value
					Me.SendPropertyChanged("Chiho_kazeihyojun_sashihiki_zei_gaku")
				End If
			End Set
		End Property
		
		<Column(Name:="gokei_sashihiki_chiho_kazeihyojun_zei_gaku", Storage:="_Gokei_sashihiki_chiho_kazeihyojun_zei_gaku", DbType:="Money")>  _
		Public Property Gokei_sashihiki_chiho_kazeihyojun_zei_gaku() As System.Nullable(Of Decimal)
			Get
				Return Me._Gokei_sashihiki_chiho_kazeihyojun_zei_gaku
			End Get
			Set
				If (Me._Gokei_sashihiki_chiho_kazeihyojun_zei_gaku.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Gokei_sashihiki_chiho_kazeihyojun_zei_gaku = value
					Me.SendPropertyChanged("Gokei_sashihiki_chiho_kazeihyojun_zei_gaku")
				End If
			End Set
		End Property
		
		<Column(Name:="jotowari_gaku_kampu_gaku", Storage:="_Jotowari_gaku_kampu_gaku", DbType:="Money")>  _
		Public Property Jotowari_gaku_kampu_gaku() As System.Nullable(Of Decimal)
			Get
				Return Me._Jotowari_gaku_kampu_gaku
			End Get
			Set
				If (Me._Jotowari_gaku_kampu_gaku.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Jotowari_gaku_kampu_gaku = value
					Me.SendPropertyChanged("Jotowari_gaku_kampu_gaku")
				End If
			End Set
		End Property
		
		<Column(Name:="jotowari_gaku_nouzei_gaku", Storage:="_Jotowari_gaku_nouzei_gaku", DbType:="Money")>  _
		Public Property Jotowari_gaku_nouzei_gaku() As System.Nullable(Of Decimal)
			Get
				Return Me._Jotowari_gaku_nouzei_gaku
			End Get
			Set
				If (Me._Jotowari_gaku_nouzei_gaku.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Jotowari_gaku_nouzei_gaku = value
					Me.SendPropertyChanged("Jotowari_gaku_nouzei_gaku")
				End If
			End Set
		End Property
		
		<Column(Name:="saishukoshin_date", Storage:="_Saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
		Public Property Saishukoshin_date() As System.Nullable(Of Date)
			Get
				Return Me._Saishukoshin_date
			End Get
			Set
				If (Me._Saishukoshin_date.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Saishukoshin_date = value
					Me.SendPropertyChanged("Saishukoshin_date")
				End If
			End Set
		End Property
		
		<Column(Name:="saishukoshin_user", Storage:="_Saishukoshin_user", DbType:="NVarChar(40)")>  _
		Public Property Saishukoshin_user() As String
			Get
				Return Me._Saishukoshin_user
			End Get
			Set
				If (String.Equals(Me._Saishukoshin_user, value) = false) Then
					Me.SendPropertyChanging
					Me._Saishukoshin_user = value
					Me.SendPropertyChanged("Saishukoshin_user")
				End If
			End Set
		End Property
		
		Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging 
		
		Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged 
		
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
