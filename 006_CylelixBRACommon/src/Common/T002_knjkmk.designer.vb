Namespace Common
<Global.System.Data.Linq.Mapping.TableAttribute()>  _
Public Class T002_knjkmk
    Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _Kmk_main_cd As String
    
    Private _Kmk_sub_cd As String
    
    Private _Kmk_cd As String
    
    Private _Hj_kmk_cd As String
    
    Private _Kmk_mei As String
    
    Private _Kurors_flg As Global.System.Nullable(Of Boolean)
    
    Private _Srvc_flg As Global.System.Nullable(Of Boolean)
    
    Private _Siz_flg As Global.System.Nullable(Of Boolean)
    
    Private _Knchk_flg As Global.System.Nullable(Of Boolean)
    
    Private _Inshk_flg As Global.System.Nullable(Of Boolean)
    
    Private _Rbyo_flg As Global.System.Nullable(Of Boolean)
    
    Private _Unso_flg As Global.System.Nullable(Of Boolean)
    
    Private _Fdsnchnti_flg As Global.System.Nullable(Of Boolean)
    
    Private _Nogy_flg As Global.System.Nullable(Of Boolean)
    
    Private _Othe_flg As Global.System.Nullable(Of Boolean)
    
    Private _Fsk_kbn As Global.System.Nullable(Of Byte)
    
    Private _Krkt_kaiszndk_kngk As Global.System.Nullable(Of Decimal)
    
    Private _Kskt_kaiszndk_kngk As Global.System.Nullable(Of Decimal)
    
    Private _Hj_kmk_umu_kbn As Global.System.Nullable(Of Byte)
    
    Private _Shhz_kbn As Global.System.Nullable(Of Byte)
    
    Private _Kwd_roman_mei As String
    
    Private _Kwd_kana_mei As String
    
    Private _Wpold_cd As String
    
    Private _Hj_kbn As Global.System.Nullable(Of Byte)
    
    Private _Systmmng_flg As Global.System.Nullable(Of Boolean)
    
    Private _Fdsnchntikng_flg As Global.System.Nullable(Of Boolean)
    
    Private _Nogykng_flg As Global.System.Nullable(Of Boolean)
    
    Private _Szgenkaksn_flg As Global.System.Nullable(Of Boolean)
    
    Private _Knikz_flg As Global.System.Nullable(Of Boolean)
    
    Private _Use_cnt As Global.System.Nullable(Of Integer)
    
    Private _Kaiszndk_nyrk_flg As Global.System.Nullable(Of Boolean)
    
    Private _Kjbn_flg As Global.System.Nullable(Of Boolean)
    
    Private _Sishksn_date As Global.System.Nullable(Of Date)
    
    Private _Sishksnusr_mei As String
    
    Private _Modifiable_zei_kbn_flg As Global.System.Nullable(Of Boolean)
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk_main_cd", Storage:="_Kmk_main_cd", DbType:="NChar(3) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property Kmk_main_cd() As String
        Get
            Return Me._Kmk_main_cd
        End Get
        Set
            If (String.Equals(Me._Kmk_main_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk_main_cd = value
                Me.SendPropertyChanged("Kmk_main_cd")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk_sub_cd", Storage:="_Kmk_sub_cd", DbType:="NChar(3) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property Kmk_sub_cd() As String
        Get
            Return Me._Kmk_sub_cd
        End Get
        Set
            If (String.Equals(Me._Kmk_sub_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Kmk_sub_cd = value
                Me.SendPropertyChanged("Kmk_sub_cd")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk_cd", Storage:="_Kmk_cd", DbType:="NChar(3) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hj_kmk_cd", Storage:="_Hj_kmk_cd", DbType:="NChar(3) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kmk_mei", Storage:="_Kmk_mei", DbType:="NVarChar(12)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kurors_flg", Storage:="_Kurors_flg", DbType:="Bit")>  _
    Public Property Kurors_flg() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._Kurors_flg
        End Get
        Set
            If (Me._Kurors_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kurors_flg = value
                Me.SendPropertyChanged("Kurors_flg")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="srvc_flg", Storage:="_Srvc_flg", DbType:="Bit")>  _
    Public Property Srvc_flg() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._Srvc_flg
        End Get
        Set
            If (Me._Srvc_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Srvc_flg = value
                Me.SendPropertyChanged("Srvc_flg")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="siz_flg", Storage:="_Siz_flg", DbType:="Bit")>  _
    Public Property Siz_flg() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._Siz_flg
        End Get
        Set
            If (Me._Siz_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Siz_flg = value
                Me.SendPropertyChanged("Siz_flg")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="knchk_flg", Storage:="_Knchk_flg", DbType:="Bit")>  _
    Public Property Knchk_flg() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._Knchk_flg
        End Get
        Set
            If (Me._Knchk_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Knchk_flg = value
                Me.SendPropertyChanged("Knchk_flg")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="inshk_flg", Storage:="_Inshk_flg", DbType:="Bit")>  _
    Public Property Inshk_flg() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._Inshk_flg
        End Get
        Set
            If (Me._Inshk_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Inshk_flg = value
                Me.SendPropertyChanged("Inshk_flg")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="rbyo_flg", Storage:="_Rbyo_flg", DbType:="Bit")>  _
    Public Property Rbyo_flg() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._Rbyo_flg
        End Get
        Set
            If (Me._Rbyo_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Rbyo_flg = value
                Me.SendPropertyChanged("Rbyo_flg")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="unso_flg", Storage:="_Unso_flg", DbType:="Bit")>  _
    Public Property Unso_flg() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._Unso_flg
        End Get
        Set
            If (Me._Unso_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Unso_flg = value
                Me.SendPropertyChanged("Unso_flg")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsnchnti_flg", Storage:="_Fdsnchnti_flg", DbType:="Bit")>  _
    Public Property Fdsnchnti_flg() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._Fdsnchnti_flg
        End Get
        Set
            If (Me._Fdsnchnti_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Fdsnchnti_flg = value
                Me.SendPropertyChanged("Fdsnchnti_flg")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nogy_flg", Storage:="_Nogy_flg", DbType:="Bit")>  _
    Public Property Nogy_flg() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._Nogy_flg
        End Get
        Set
            If (Me._Nogy_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nogy_flg = value
                Me.SendPropertyChanged("Nogy_flg")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="othe_flg", Storage:="_Othe_flg", DbType:="Bit")>  _
    Public Property Othe_flg() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._Othe_flg
        End Get
        Set
            If (Me._Othe_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Othe_flg = value
                Me.SendPropertyChanged("Othe_flg")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fsk_kbn", Storage:="_Fsk_kbn", DbType:="TinyInt")>  _
    Public Property Fsk_kbn() As Global.System.Nullable(Of Byte)
        Get
            Return Me._Fsk_kbn
        End Get
        Set
            If (Me._Fsk_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Fsk_kbn = value
                Me.SendPropertyChanged("Fsk_kbn")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="krkt_kaiszndk_kngk", Storage:="_Krkt_kaiszndk_kngk", DbType:="Money")>  _
    Public Property Krkt_kaiszndk_kngk() As Global.System.Nullable(Of Decimal)
        Get
            Return Me._Krkt_kaiszndk_kngk
        End Get
        Set
            If (Me._Krkt_kaiszndk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Krkt_kaiszndk_kngk = value
                Me.SendPropertyChanged("Krkt_kaiszndk_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kskt_kaiszndk_kngk", Storage:="_Kskt_kaiszndk_kngk", DbType:="Money")>  _
    Public Property Kskt_kaiszndk_kngk() As Global.System.Nullable(Of Decimal)
        Get
            Return Me._Kskt_kaiszndk_kngk
        End Get
        Set
            If (Me._Kskt_kaiszndk_kngk.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kskt_kaiszndk_kngk = value
                Me.SendPropertyChanged("Kskt_kaiszndk_kngk")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hj_kmk_umu_kbn", Storage:="_Hj_kmk_umu_kbn", DbType:="TinyInt")>  _
    Public Property Hj_kmk_umu_kbn() As Global.System.Nullable(Of Byte)
        Get
            Return Me._Hj_kmk_umu_kbn
        End Get
        Set
            If (Me._Hj_kmk_umu_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Hj_kmk_umu_kbn = value
                Me.SendPropertyChanged("Hj_kmk_umu_kbn")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shhz_kbn", Storage:="_Shhz_kbn", DbType:="TinyInt")>  _
    Public Property Shhz_kbn() As Global.System.Nullable(Of Byte)
        Get
            Return Me._Shhz_kbn
        End Get
        Set
            If (Me._Shhz_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Shhz_kbn = value
                Me.SendPropertyChanged("Shhz_kbn")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kwd_roman_mei", Storage:="_Kwd_roman_mei", DbType:="NVarChar(27)")>  _
    Public Property Kwd_roman_mei() As String
        Get
            Return Me._Kwd_roman_mei
        End Get
        Set
            If (String.Equals(Me._Kwd_roman_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Kwd_roman_mei = value
                Me.SendPropertyChanged("Kwd_roman_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kwd_kana_mei", Storage:="_Kwd_kana_mei", DbType:="NVarChar(9)")>  _
    Public Property Kwd_kana_mei() As String
        Get
            Return Me._Kwd_kana_mei
        End Get
        Set
            If (String.Equals(Me._Kwd_kana_mei, value) = false) Then
                Me.SendPropertyChanging
                Me._Kwd_kana_mei = value
                Me.SendPropertyChanged("Kwd_kana_mei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="wpold_cd", Storage:="_Wpold_cd", DbType:="NVarChar(6)")>  _
    Public Property Wpold_cd() As String
        Get
            Return Me._Wpold_cd
        End Get
        Set
            If (String.Equals(Me._Wpold_cd, value) = false) Then
                Me.SendPropertyChanging
                Me._Wpold_cd = value
                Me.SendPropertyChanged("Wpold_cd")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="hj_kbn", Storage:="_Hj_kbn", DbType:="TinyInt")>  _
    Public Property Hj_kbn() As Global.System.Nullable(Of Byte)
        Get
            Return Me._Hj_kbn
        End Get
        Set
            If (Me._Hj_kbn.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Hj_kbn = value
                Me.SendPropertyChanged("Hj_kbn")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="systmmng_flg", Storage:="_Systmmng_flg", DbType:="Bit")>  _
    Public Property Systmmng_flg() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._Systmmng_flg
        End Get
        Set
            If (Me._Systmmng_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Systmmng_flg = value
                Me.SendPropertyChanged("Systmmng_flg")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="fdsnchntikng_flg", Storage:="_Fdsnchntikng_flg", DbType:="Bit")>  _
    Public Property Fdsnchntikng_flg() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._Fdsnchntikng_flg
        End Get
        Set
            If (Me._Fdsnchntikng_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Fdsnchntikng_flg = value
                Me.SendPropertyChanged("Fdsnchntikng_flg")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nogykng_flg", Storage:="_Nogykng_flg", DbType:="Bit")>  _
    Public Property Nogykng_flg() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._Nogykng_flg
        End Get
        Set
            If (Me._Nogykng_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Nogykng_flg = value
                Me.SendPropertyChanged("Nogykng_flg")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="szgenkaksn_flg", Storage:="_Szgenkaksn_flg", DbType:="Bit")>  _
    Public Property Szgenkaksn_flg() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._Szgenkaksn_flg
        End Get
        Set
            If (Me._Szgenkaksn_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Szgenkaksn_flg = value
                Me.SendPropertyChanged("Szgenkaksn_flg")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="knikz_flg", Storage:="_Knikz_flg", DbType:="Bit")>  _
    Public Property Knikz_flg() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._Knikz_flg
        End Get
        Set
            If (Me._Knikz_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Knikz_flg = value
                Me.SendPropertyChanged("Knikz_flg")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="use_cnt", Storage:="_Use_cnt", DbType:="Int")>  _
    Public Property Use_cnt() As Global.System.Nullable(Of Integer)
        Get
            Return Me._Use_cnt
        End Get
        Set
            If (Me._Use_cnt.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Use_cnt = value
                Me.SendPropertyChanged("Use_cnt")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaiszndk_nyrk_flg", Storage:="_Kaiszndk_nyrk_flg", DbType:="Bit")>  _
    Public Property Kaiszndk_nyrk_flg() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._Kaiszndk_nyrk_flg
        End Get
        Set
            If (Me._Kaiszndk_nyrk_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kaiszndk_nyrk_flg = value
                Me.SendPropertyChanged("Kaiszndk_nyrk_flg")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kjbn_flg", Storage:="_Kjbn_flg", DbType:="Bit")>  _
    Public Property Kjbn_flg() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._Kjbn_flg
        End Get
        Set
            If (Me._Kjbn_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kjbn_flg = value
                Me.SendPropertyChanged("Kjbn_flg")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
    Public Property Sishksn_date() As Global.System.Nullable(Of Date)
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="modifiable_zei_kbn_flg", Storage:="_Modifiable_zei_kbn_flg", DbType:="Bit")>  _
    Public Property Modifiable_zei_kbn_flg() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._Modifiable_zei_kbn_flg
        End Get
        Set
            If (Me._Modifiable_zei_kbn_flg.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Modifiable_zei_kbn_flg = value
                Me.SendPropertyChanged("Modifiable_zei_kbn_flg")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' 減価償却資産 (T114_gnkssn) of this account: joined on Kmk_cd and Hj_kmk_cd, the columns both tables have.
    ''' </summary>
    Private _T114_gnkssn As New Global.System.Data.Linq.EntitySet(Of T114_gnkssn)

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Storage:="_T114_gnkssn", ThisKey:="Kmk_cd,Hj_kmk_cd", OtherKey:="Kmk_cd,Hj_kmk_cd")>  _
    Public Property T114_gnkssn() As Global.System.Data.Linq.EntitySet(Of T114_gnkssn)
        Get
            Return Me._T114_gnkssn
        End Get
        Set
            Me._T114_gnkssn.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
