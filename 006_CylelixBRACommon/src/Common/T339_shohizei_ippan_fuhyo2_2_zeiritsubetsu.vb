' Maps one database row per pair of Surrogate_key and Zeiritsu_kubun to a LINQ to SQL entity; the
' table name defaults to the class name. The two key columns, the nineteen nullable Money amounts
' and the last-update date and user each name a backing field in the Storage argument, so a
' DataContext fills fields directly on load without raising events. Every setter follows one
' order: compare with the stored value, and only on a difference raise PropertyChanging, write the
' field, then raise PropertyChanged. No member derives one amount from another, so each value is
' stored exactly as assigned.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


Namespace Common
<Global.System.Data.Linq.Mapping.TableAttribute()> _
Public Class T339_shohizei_ippan_fuhyo2_2_zeiritsubetsu
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' A single shared args object with an empty property name goes with every PropertyChanging
	''' event, which saves an allocation per change. The cost is that handlers cannot tell from the
	''' args which member is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _Surrogate_key As Integer
	
	Private _Zeiritsu_kubun As Byte
	
	Private _Kazeishisan_kazeiuriage_gaku_zeinuki As System.Nullable(Of Decimal)
	
	Private _Kazeishiire_kazeishiire_gaku As System.Nullable(Of Decimal)
	
	Private _Kazeishiire_kazeishiire_shohi_zei_gaku As System.Nullable(Of Decimal)
	
	Private _Kazeishiire_noinvoice_kazeishiire_gaku As System.Nullable(Of Decimal)
	
	Private _Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku As System.Nullable(Of Decimal)
	
	Private _Kazeishiire_kazeikamotsu_shohi_zei_gaku As System.Nullable(Of Decimal)
	
	Private _Kazeishiire_nouzeimenjo_chosei_gaku As System.Nullable(Of Decimal)
	
	Private _Kazeishiire_shiire_zei_gaku_gokei As System.Nullable(Of Decimal)
	
	Private _Zengakukojotaisho_shiire_zei_gaku As System.Nullable(Of Decimal)
	
	Private _Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku As System.Nullable(Of Decimal)
	
	Private _Kobetsutaio_kyotsutaio_shohi_zei_gaku As System.Nullable(Of Decimal)
	
	Private _Kobetsutaio_kojo_shohi_zei_gaku As System.Nullable(Of Decimal)
	
	Private _Ikkatsuhireihaibun_kojo_shohi_zei_gaku As System.Nullable(Of Decimal)
	
	Private _Kojozeigakuchosei_kazeiwariai_hendo As System.Nullable(Of Decimal)
	
	Private _Kojozeigakuchosei_gyomutenyo As System.Nullable(Of Decimal)
	
	Private _Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku As System.Nullable(Of Decimal)
	
	Private _Kojo_taisho_shiire_zei_gaku As System.Nullable(Of Decimal)
	
	Private _Kojokadai_chosei_zei_gaku As System.Nullable(Of Decimal)
	
	Private _Kashidaore_kaishu_shohi_zei_gaku As System.Nullable(Of Decimal)
	
	Private _Saishukoshin_date As System.Nullable(Of Date)
	
	Private _Saishukoshin_user As String
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' First half of a composite primary key together with Zeiritsu_kubun, so identity is the pair.
	''' For example, rows (5, 1) and (5, 2) are distinct entities that share this value. The key is
	''' not database-generated, so the caller assigns it before insert.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Surrogate_key", Name:="surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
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
	
	''' <summary>
	''' Byte matches TinyInt, giving a range of 0 to 255. As a key member it must not change once
	''' LINQ to SQL tracks the entity, so set it only on objects not yet attached.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Zeiritsu_kubun", Name:="zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property Zeiritsu_kubun() As Byte
		Get
			Return Me._Zeiritsu_kubun
		End Get
		Set
			' Both key members are value types, so plain = comparison is enough and there is no
			' Nothing case. An unassigned field stays 0 and would be stored as key value 0.
			If ((Me._Zeiritsu_kubun = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Zeiritsu_kubun = value
				Me.SendPropertyChanged("Zeiritsu_kubun")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Money columns hold four decimal places, but the setter does no rounding. A value such as
	''' 1.23456 therefore stays as assigned in memory until it is saved.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kazeishisan_kazeiuriage_gaku_zeinuki", Name:="kazeishisan_kazeiuriage_gaku_zeinuki", DbType:="Money")>  _
	Public Property Kazeishisan_kazeiuriage_gaku_zeinuki() As System.Nullable(Of Decimal)
		Get
			Return Me._Kazeishisan_kazeiuriage_gaku_zeinuki
		End Get
		Set
			' Decimal equality ignores trailing zeros, so replacing a stored 100.0 with 100.00
			' compares equal. No events fire, and the field keeps the stored scale.
			If (Me._Kazeishisan_kazeiuriage_gaku_zeinuki.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kazeishisan_kazeiuriage_gaku_zeinuki = value
				Me.SendPropertyChanged("Kazeishisan_kazeiuriage_gaku_zeinuki")
			End If
		End Set
	End Property
	
	''' <summary>
	''' No UpdateCheck is given, so the default check applies. If another writer changed this column
	''' since the row was loaded, SubmitChanges reports a conflict instead of overwriting it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kazeishiire_kazeishiire_gaku", Name:="kazeishiire_kazeishiire_gaku", DbType:="Money")>  _
	Public Property Kazeishiire_kazeishiire_gaku() As System.Nullable(Of Decimal)
		Get
			Return Me._Kazeishiire_kazeishiire_gaku
		End Get
		Set
			If (Me._Kazeishiire_kazeishiire_gaku.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kazeishiire_kazeishiire_gaku = value
				Me.SendPropertyChanged("Kazeishiire_kazeishiire_gaku")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kazeishiire_kazeishiire_shohi_zei_gaku", Name:="kazeishiire_kazeishiire_shohi_zei_gaku", DbType:="Money")>  _
	Public Property Kazeishiire_kazeishiire_shohi_zei_gaku() As System.Nullable(Of Decimal)
		Get
			Return Me._Kazeishiire_kazeishiire_shohi_zei_gaku
		End Get
		Set
			' Assigning Nothing where the field holds 0 counts as a change, because Nullable
			' Equals treats Nothing and 0 as different. The row is marked dirty and NULL is
			' written on submit.
			If (Me._Kazeishiire_kazeishiire_shohi_zei_gaku.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kazeishiire_kazeishiire_shohi_zei_gaku = value
				Me.SendPropertyChanged("Kazeishiire_kazeishiire_shohi_zei_gaku")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kazeishiire_noinvoice_kazeishiire_gaku", Name:="kazeishiire_noinvoice_kazeishiire_gaku", DbType:="Money")>  _
	Public Property Kazeishiire_noinvoice_kazeishiire_gaku() As System.Nullable(Of Decimal)
		Get
			Return Me._Kazeishiire_noinvoice_kazeishiire_gaku
		End Get
		Set
			' Assigning 0 where the field holds Nothing is likewise a change. Code that needs "no
			' amount" and "zero amount" to mean the same must choose one form consistently, or
			' rows become dirty without a real edit.
			If (Me._Kazeishiire_noinvoice_kazeishiire_gaku.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kazeishiire_noinvoice_kazeishiire_gaku = value
				Me.SendPropertyChanged("Kazeishiire_noinvoice_kazeishiire_gaku")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku", Name:="kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku", DbType:="Money")>  _
	Public Property Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku() As System.Nullable(Of Decimal)
		Get
			Return Me._Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku
		End Get
		Set
			' Negative amounts pass through unchanged, because no setter validates sign or range.
			If (Me._Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku = value
				Me.SendPropertyChanged("Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kazeishiire_kazeikamotsu_shohi_zei_gaku", Name:="kazeishiire_kazeikamotsu_shohi_zei_gaku", DbType:="Money")>  _
	Public Property Kazeishiire_kazeikamotsu_shohi_zei_gaku() As System.Nullable(Of Decimal)
		Get
			Return Me._Kazeishiire_kazeikamotsu_shohi_zei_gaku
		End Get
		Set
			' PropertyChanged is raised only after the field is written. A handler that throws
			' here therefore leaves the new value in place, even though the exception reaches the
			' caller of the setter.
			If (Me._Kazeishiire_kazeikamotsu_shohi_zei_gaku.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kazeishiire_kazeikamotsu_shohi_zei_gaku = value
				Me.SendPropertyChanged("Kazeishiire_kazeikamotsu_shohi_zei_gaku")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kazeishiire_nouzeimenjo_chosei_gaku", Name:="kazeishiire_nouzeimenjo_chosei_gaku", DbType:="Money")>  _
	Public Property Kazeishiire_nouzeimenjo_chosei_gaku() As System.Nullable(Of Decimal)
		Get
			Return Me._Kazeishiire_nouzeimenjo_chosei_gaku
		End Get
		Set
			' Each setter raises events only for its own property name. Listeners that show a
			' derived figure must watch each input property themselves.
			If (Me._Kazeishiire_nouzeimenjo_chosei_gaku.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kazeishiire_nouzeimenjo_chosei_gaku = value
				Me.SendPropertyChanged("Kazeishiire_nouzeimenjo_chosei_gaku")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This amount is stored as given; nothing in this class keeps it in line with the other
	''' Kazeishiire_ amounts. Any code that changes those amounts must also set this one if they are
	''' meant to agree.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kazeishiire_shiire_zei_gaku_gokei", Name:="kazeishiire_shiire_zei_gaku_gokei", DbType:="Money")>  _
	Public Property Kazeishiire_shiire_zei_gaku_gokei() As System.Nullable(Of Decimal)
		Get
			Return Me._Kazeishiire_shiire_zei_gaku_gokei
		End Get
		Set
			If (Me._Kazeishiire_shiire_zei_gaku_gokei.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kazeishiire_shiire_zei_gaku_gokei = value
				Me.SendPropertyChanged("Kazeishiire_shiire_zei_gaku_gokei")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Zengakukojotaisho_shiire_zei_gaku", Name:="zengakukojotaisho_shiire_zei_gaku", DbType:="Money")>  _
	Public Property Zengakukojotaisho_shiire_zei_gaku() As System.Nullable(Of Decimal)
		Get
			Return Me._Zengakukojotaisho_shiire_zei_gaku
		End Get
		Set
			' Setting the same value twice in a row raises events only on the first call. The
			' second comparison finds the values equal and returns without touching the field.
			If (Me._Zengakukojotaisho_shiire_zei_gaku.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Zengakukojotaisho_shiire_zei_gaku = value
				Me.SendPropertyChanged("Zengakukojotaisho_shiire_zei_gaku")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku", Name:="kobetsutaio_kazeiuriagetaio_shohi_zei_gaku", DbType:="Money")>  _
	Public Property Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku() As System.Nullable(Of Decimal)
		Get
			Return Me._Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku
		End Get
		Set
			' Every Money property from here down uses the same nullable comparison and event
			' order as the ones above. A new column added to this class should copy that exact
			' order so change tracking keeps working.
			If (Me._Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku = value
				Me.SendPropertyChanged("Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kobetsutaio_kyotsutaio_shohi_zei_gaku", Name:="kobetsutaio_kyotsutaio_shohi_zei_gaku", DbType:="Money")>  _
	Public Property Kobetsutaio_kyotsutaio_shohi_zei_gaku() As System.Nullable(Of Decimal)
		Get
			Return Me._Kobetsutaio_kyotsutaio_shohi_zei_gaku
		End Get
		Set
			If (Me._Kobetsutaio_kyotsutaio_shohi_zei_gaku.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kobetsutaio_kyotsutaio_shohi_zei_gaku = value
				Me.SendPropertyChanged("Kobetsutaio_kyotsutaio_shohi_zei_gaku")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kobetsutaio_kojo_shohi_zei_gaku", Name:="kobetsutaio_kojo_shohi_zei_gaku", DbType:="Money")>  _
	Public Property Kobetsutaio_kojo_shohi_zei_gaku() As System.Nullable(Of Decimal)
		Get
			Return Me._Kobetsutaio_kojo_shohi_zei_gaku
		End Get
		Set
			If (Me._Kobetsutaio_kojo_shohi_zei_gaku.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kobetsutaio_kojo_shohi_zei_gaku = value
				Me.SendPropertyChanged("Kobetsutaio_kojo_shohi_zei_gaku")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Ikkatsuhireihaibun_kojo_shohi_zei_gaku", Name:="ikkatsuhireihaibun_kojo_shohi_zei_gaku", DbType:="Money")>  _
	Public Property Ikkatsuhireihaibun_kojo_shohi_zei_gaku() As System.Nullable(Of Decimal)
		Get
			Return Me._Ikkatsuhireihaibun_kojo_shohi_zei_gaku
		End Get
		Set
			' Like the other amounts, this column is checked for concurrency by default. Two users
			' saving different values for it on the same row cause a conflict rather than a silent
			' overwrite.
			If (Me._Ikkatsuhireihaibun_kojo_shohi_zei_gaku.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Ikkatsuhireihaibun_kojo_shohi_zei_gaku = value
				Me.SendPropertyChanged("Ikkatsuhireihaibun_kojo_shohi_zei_gaku")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kojozeigakuchosei_kazeiwariai_hendo", Name:="kojozeigakuchosei_kazeiwariai_hendo", DbType:="Money")>  _
	Public Property Kojozeigakuchosei_kazeiwariai_hendo() As System.Nullable(Of Decimal)
		Get
			Return Me._Kojozeigakuchosei_kazeiwariai_hendo
		End Get
		Set
			' Decimal keeps the sign of zero-valued scale differences out of equality, so 0.0 and
			' 0 compare equal here. Replacing one with the other raises no events.
			If (Me._Kojozeigakuchosei_kazeiwariai_hendo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kojozeigakuchosei_kazeiwariai_hendo = value
				Me.SendPropertyChanged("Kojozeigakuchosei_kazeiwariai_hendo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kojozeigakuchosei_gyomutenyo", Name:="kojozeigakuchosei_gyomutenyo", DbType:="Money")>  _
	Public Property Kojozeigakuchosei_gyomutenyo() As System.Nullable(Of Decimal)
		Get
			Return Me._Kojozeigakuchosei_gyomutenyo
		End Get
		Set
			If (Me._Kojozeigakuchosei_gyomutenyo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kojozeigakuchosei_gyomutenyo = value
				Me.SendPropertyChanged("Kojozeigakuchosei_gyomutenyo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku", Name:="kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku", DbType:="Money")>  _
	Public Property Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku() As System.Nullable(Of Decimal)
		Get
			Return Me._Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku
		End Get
		Set
			If (Me._Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku = value
				Me.SendPropertyChanged("Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kojo_taisho_shiire_zei_gaku", Name:="kojo_taisho_shiire_zei_gaku", DbType:="Money")>  _
	Public Property Kojo_taisho_shiire_zei_gaku() As System.Nullable(Of Decimal)
		Get
			Return Me._Kojo_taisho_shiire_zei_gaku
		End Get
		Set
			' Stored independently of the two key members. Changing Zeiritsu_kubun does not move
			' or reset this amount; it still belongs to the same object.
			If (Me._Kojo_taisho_shiire_zei_gaku.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kojo_taisho_shiire_zei_gaku = value
				Me.SendPropertyChanged("Kojo_taisho_shiire_zei_gaku")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kojokadai_chosei_zei_gaku", Name:="kojokadai_chosei_zei_gaku", DbType:="Money")>  _
	Public Property Kojokadai_chosei_zei_gaku() As System.Nullable(Of Decimal)
		Get
			Return Me._Kojokadai_chosei_zei_gaku
		End Get
		Set
			' Nothing here is written to NULL on submit and read back as Nothing on load. Nullable
			' fields round-trip an empty column without turning it into 0.
			If (Me._Kojokadai_chosei_zei_gaku.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kojokadai_chosei_zei_gaku = value
				Me.SendPropertyChanged("Kojokadai_chosei_zei_gaku")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kashidaore_kaishu_shohi_zei_gaku", Name:="kashidaore_kaishu_shohi_zei_gaku", DbType:="Money")>  _
	Public Property Kashidaore_kaishu_shohi_zei_gaku() As System.Nullable(Of Decimal)
		Get
			Return Me._Kashidaore_kaishu_shohi_zei_gaku
		End Get
		Set
			' This is the last Money column in the class. All nineteen amount setters share the
			' compare-then-notify pattern, which the DataContext needs in order to record original
			' values before edits.
			If (Me._Kashidaore_kaishu_shohi_zei_gaku.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Kashidaore_kaishu_shohi_zei_gaku = value
				Me.SendPropertyChanged("Kashidaore_kaishu_shohi_zei_gaku")
			End If
		End Set
	End Property
	
	''' <summary>
	''' UpdateCheck.Never leaves this date out of the concurrency WHERE clause. A changed date on
	''' the server alone does not cause a conflict, unlike the amount columns, which use the default
	''' check.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Saishukoshin_date", Name:="saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Saishukoshin_date() As System.Nullable(Of Date)
		Get
			Return Me._Saishukoshin_date
		End Get
		Set
			' Date equality compares the full value including time of day. A date that differs
			' only by milliseconds still counts as a change and marks the row dirty.
			If (Me._Saishukoshin_date.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Saishukoshin_date = value
				Me.SendPropertyChanged("Saishukoshin_date")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The column holds at most 40 characters, and the setter does not check length. Because no
	''' UpdateCheck is given, this user column takes part in concurrency checks while the date
	''' beside it does not.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Saishukoshin_user", Name:="saishukoshin_user", DbType:="NVarChar(40)")>  _
	Public Property Saishukoshin_user() As String
		Get
			Return Me._Saishukoshin_user
		End Get
		Set
			' The shared String.Equals handles Nothing on either side and is case-sensitive.
			' Changing only the letter case of the stored user therefore raises both events.
			If (String.Equals(Me._Saishukoshin_user, value) = false) Then
				Me.SendPropertyChanging
				Me._Saishukoshin_user = value
				Me.SendPropertyChanged("Saishukoshin_user")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Raises PropertyChanging only when a handler is attached, and always with the shared
	''' empty-name args. Being Overridable, a subclass can add work that runs before any field
	''' write.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Allocates a new args object per call, carrying the property name. It is raised after the
	''' field write, so handlers that read the property see the new value.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
End Namespace
