' Maps one row of a database table to a LINQ to SQL entity whose key is the pair Surrogate_key
' plus Zeiritsu_kubun, so one Surrogate_key can hold a separate set of amounts for each
' Zeiritsu_kubun value. Every property setter follows one pattern. It compares the new value with
' the stored field and, only when they differ, raises PropertyChanging, stores the value, and then
' raises PropertyChanged with the property name. A DataContext that tracks the object relies on
' that order, because it copies the old values when PropertyChanging fires, before the field is
' overwritten. The amounts are nullable decimals mapped to Money columns, so Nothing and zero are
' distinct states, and the last two columns hold a DateTime and a short string.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
    <Table()>
    Partial Public Class T356_shohizei_ippan_fuhyo2_1_zeiritsubetsu
        Implements INotifyPropertyChanging, INotifyPropertyChanged

        Partial Private Sub OnCreated()
        End Sub

        ''' <summary>
        ''' Backing field for the first half of the composite key. As an Integer it defaults to 0,
        ''' so an object made with New has Surrogate_key 0 until it is set.
        ''' </summary>
        Private _Surrogate_key As Integer


        ''' <summary>
        ''' Second key field. Byte limits it to 0 through 255, which matches TinyInt, and it also
        ''' starts at 0.
        ''' </summary>
        Private _Zeiritsu_kubun As Byte


        ''' <summary>
        ''' Each nullable Decimal field like this one starts as Nothing, which the mapping writes as
        ''' a database NULL rather than 0.
        ''' </summary>
        Private _Kazeishisan_kazeiuriage_gaku_zeinuki As Global.System.Nullable(Of Decimal)


        Private _Kazeishiire_kazeishiire_gaku As Global.System.Nullable(Of Decimal)


        Private _Kazeishiire_kazeishiire_shohi_zei_gaku As Global.System.Nullable(Of Decimal)


        Private _Kazeishiire_noinvoice_kazeishiire_gaku As Global.System.Nullable(Of Decimal)


        Private _Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku As Global.System.Nullable(Of Decimal)


        Private _Kazeishiire_kazeikamotsu_shohi_zei_gaku As Global.System.Nullable(Of Decimal)


        Private _Kazeishiire_nouzeimenjo_chosei_gaku As Global.System.Nullable(Of Decimal)


        Private _Kazeishiire_shiire_zei_gaku_gokei As Global.System.Nullable(Of Decimal)


        Private _Zengakukojotaisho_shiire_zei_gaku As Global.System.Nullable(Of Decimal)


        Private _Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku As Global.System.Nullable(Of Decimal)


        Private _Kobetsutaio_kyotsutaio_shohi_zei_gaku As Global.System.Nullable(Of Decimal)


        Private _Kobetsutaio_kojo_shohi_zei_gaku As Global.System.Nullable(Of Decimal)


        Private _Ikkatsuhireihaibun_kojo_shohi_zei_gaku As Global.System.Nullable(Of Decimal)


        Private _Kojozeigakuchosei_kazeiwariai_hendo As Global.System.Nullable(Of Decimal)


        Private _Kojozeigakuchosei_gyomutenyo As Global.System.Nullable(Of Decimal)


        Private _Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku As Global.System.Nullable(Of Decimal)


        Private _Kojo_taisho_shiire_zei_gaku As Global.System.Nullable(Of Decimal)


        Private _Kojokadai_chosei_zei_gaku As Global.System.Nullable(Of Decimal)


        Private _Kashidaore_kaishu_shohi_zei_gaku As Global.System.Nullable(Of Decimal)


        ''' <summary>
        ''' Starts as Nothing. Its column is left out of update conflict checks; see the mapping on
        ''' Saishukoshin_date.
        ''' </summary>
        Private _Saishukoshin_date As Global.System.Nullable(Of Date)


        ''' <summary>
        ''' Reference field that stays Nothing until set. Unlike the nullable value fields, its
        ''' setter compares with String.Equals.
        ''' </summary>
        Private _Saishukoshin_user As String

        ''' <summary>
        ''' Runs the OnCreated hook after base construction. Another part of this partial class may
        ''' implement it; without an implementation the call has no effect. All fields keep their
        ''' defaults, so both keys are 0 and every other member is Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            OnCreated()
        End Sub

        ''' <summary>
        ''' Part of the composite primary key together with Zeiritsu_kubun. The context identifies
        ''' and caches rows by both values, so two objects with the same Surrogate_key but different
        ''' Zeiritsu_kubun are different rows. LINQ to SQL rejects a change to a key member of an
        ''' object it already tracks, so set both keys before inserting or attaching.
        ''' </summary>
        <Column(Name:="surrogate_key", Storage:="_Surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
        Public Property Surrogate_key() As Integer
            Get
                Return Me._Surrogate_key
            End Get
            Set(ByVal value As Integer)
                ' Plain integer comparison. Assigning the same number again raises no events, and
                ' the object is not marked as changed.
                If ((Me._Surrogate_key = value) = False) Then
                    ' Must fire before the field is written, so a tracking context can still read
                    ' the old value.
                    Me.SendPropertyChanging()
                    Me._Surrogate_key = value
                    ' The name string must match the property name exactly, or listeners bound by
                    ' name will not see the change.
                    Me.SendPropertyChanged("Surrogate_key")
                End If
            End Set
        End Property

        ''' <summary>
        ''' TinyInt NOT NULL maps to a non-nullable Byte, so this key can never be Nothing. A number
        ''' above 255 fails in the conversion to Byte before the setter runs.
        ''' </summary>
        <Column(Name:="zeiritsu_kubun", Storage:="_Zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)>
        Public Property Zeiritsu_kubun() As Byte
            Get
                Return Me._Zeiritsu_kubun
            End Get
            Set(ByVal value As Byte)
                If ((Me._Zeiritsu_kubun = value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Zeiritsu_kubun = value
                    Me.SendPropertyChanged("Zeiritsu_kubun")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Money columns map to Nullable(Of Decimal). Every amount property from here through
        ''' Kashidaore_kaishu_shohi_zei_gaku uses the same mapping and the same setter shape, and
        ''' all of them keep the default UpdateCheck, unlike Saishukoshin_date.
        ''' </summary>
        <Column(Name:="kazeishisan_kazeiuriage_gaku_zeinuki", Storage:="_Kazeishisan_kazeiuriage_gaku_zeinuki", DbType:="Money")>
        Public Property Kazeishisan_kazeiuriage_gaku_zeinuki() As Global.System.Nullable(Of Decimal)
            Get
                Return Me._Kazeishisan_kazeiuriage_gaku_zeinuki
            End Get
            Set(ByVal value As Global.System.Nullable(Of Decimal))
                ' Nullable.Equals treats two Nothing values as equal, but Nothing versus 0 as
                ' different, so setting 0 on a fresh object raises events and marks the row
                ' changed. Decimal comparison ignores scale: with 1.0 stored, assigning 1.00
                ' counts as equal, no events fire, and the stored 1.0 is kept.
                If (Me._Kazeishisan_kazeiuriage_gaku_zeinuki.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kazeishisan_kazeiuriage_gaku_zeinuki = value
                    Me.SendPropertyChanged("Kazeishisan_kazeiuriage_gaku_zeinuki")
                End If
            End Set
        End Property

        <Column(Name:="kazeishiire_kazeishiire_gaku", Storage:="_Kazeishiire_kazeishiire_gaku", DbType:="Money")>
        Public Property Kazeishiire_kazeishiire_gaku() As Global.System.Nullable(Of Decimal)
            Get
                Return Me._Kazeishiire_kazeishiire_gaku
            End Get
            Set(ByVal value As Global.System.Nullable(Of Decimal))
                ' Same comparison as above. Clearing a stored amount to Nothing counts as a change
                ' and causes NULL to be written.
                If (Me._Kazeishiire_kazeishiire_gaku.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kazeishiire_kazeishiire_gaku = value
                    Me.SendPropertyChanged("Kazeishiire_kazeishiire_gaku")
                End If
            End Set
        End Property

        <Column(Name:="kazeishiire_kazeishiire_shohi_zei_gaku", Storage:="_Kazeishiire_kazeishiire_shohi_zei_gaku", DbType:="Money")>
        Public Property Kazeishiire_kazeishiire_shohi_zei_gaku() As Global.System.Nullable(Of Decimal)
            Get
                Return Me._Kazeishiire_kazeishiire_shohi_zei_gaku
            End Get
            Set(ByVal value As Global.System.Nullable(Of Decimal))
                If (Me._Kazeishiire_kazeishiire_shohi_zei_gaku.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kazeishiire_kazeishiire_shohi_zei_gaku = value
                    Me.SendPropertyChanged("Kazeishiire_kazeishiire_shohi_zei_gaku")
                End If
            End Set
        End Property

        <Column(Name:="kazeishiire_noinvoice_kazeishiire_gaku", Storage:="_Kazeishiire_noinvoice_kazeishiire_gaku", DbType:="Money")>
        Public Property Kazeishiire_noinvoice_kazeishiire_gaku() As Global.System.Nullable(Of Decimal)
            Get
                Return Me._Kazeishiire_noinvoice_kazeishiire_gaku
            End Get
            Set(ByVal value As Global.System.Nullable(Of Decimal))
                If (Me._Kazeishiire_noinvoice_kazeishiire_gaku.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kazeishiire_noinvoice_kazeishiire_gaku = value
                    Me.SendPropertyChanged("Kazeishiire_noinvoice_kazeishiire_gaku")
                End If
            End Set
        End Property

        <Column(Name:="kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku", Storage:="_Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku", DbType:="Money")>
        Public Property Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku() As Global.System.Nullable(Of Decimal)
            Get
                Return Me._Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku
            End Get
            Set(ByVal value As Global.System.Nullable(Of Decimal))
                If (Me._Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku = value
                    Me.SendPropertyChanged("Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku")
                End If
            End Set
        End Property

        <Column(Name:="kazeishiire_kazeikamotsu_shohi_zei_gaku", Storage:="_Kazeishiire_kazeikamotsu_shohi_zei_gaku", DbType:="Money")>
        Public Property Kazeishiire_kazeikamotsu_shohi_zei_gaku() As Global.System.Nullable(Of Decimal)
            Get
                Return Me._Kazeishiire_kazeikamotsu_shohi_zei_gaku
            End Get
            Set(ByVal value As Global.System.Nullable(Of Decimal))
                If (Me._Kazeishiire_kazeikamotsu_shohi_zei_gaku.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kazeishiire_kazeikamotsu_shohi_zei_gaku = value
                    Me.SendPropertyChanged("Kazeishiire_kazeikamotsu_shohi_zei_gaku")
                End If
            End Set
        End Property

        <Column(Name:="kazeishiire_nouzeimenjo_chosei_gaku", Storage:="_Kazeishiire_nouzeimenjo_chosei_gaku", DbType:="Money")>
        Public Property Kazeishiire_nouzeimenjo_chosei_gaku() As Global.System.Nullable(Of Decimal)
            Get
                Return Me._Kazeishiire_nouzeimenjo_chosei_gaku
            End Get
            Set(ByVal value As Global.System.Nullable(Of Decimal))
                If (Me._Kazeishiire_nouzeimenjo_chosei_gaku.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kazeishiire_nouzeimenjo_chosei_gaku = value
                    Me.SendPropertyChanged("Kazeishiire_nouzeimenjo_chosei_gaku")
                End If
            End Set
        End Property

        ''' <summary>
        ''' No setter in this class derives one amount from another. Each column holds exactly what
        ''' was last assigned, so any totals must be computed and set by the caller.
        ''' </summary>
        <Column(Name:="kazeishiire_shiire_zei_gaku_gokei", Storage:="_Kazeishiire_shiire_zei_gaku_gokei", DbType:="Money")>
        Public Property Kazeishiire_shiire_zei_gaku_gokei() As Global.System.Nullable(Of Decimal)
            Get
                Return Me._Kazeishiire_shiire_zei_gaku_gokei
            End Get
            Set(ByVal value As Global.System.Nullable(Of Decimal))
                If (Me._Kazeishiire_shiire_zei_gaku_gokei.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kazeishiire_shiire_zei_gaku_gokei = value
                    Me.SendPropertyChanged("Kazeishiire_shiire_zei_gaku_gokei")
                End If
            End Set
        End Property

        <Column(Name:="zengakukojotaisho_shiire_zei_gaku", Storage:="_Zengakukojotaisho_shiire_zei_gaku", DbType:="Money")>
        Public Property Zengakukojotaisho_shiire_zei_gaku() As Global.System.Nullable(Of Decimal)
            Get
                Return Me._Zengakukojotaisho_shiire_zei_gaku
            End Get
            Set(ByVal value As Global.System.Nullable(Of Decimal))
                If (Me._Zengakukojotaisho_shiire_zei_gaku.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Zengakukojotaisho_shiire_zei_gaku = value
                    Me.SendPropertyChanged("Zengakukojotaisho_shiire_zei_gaku")
                End If
            End Set
        End Property

        <Column(Name:="kobetsutaio_kazeiuriagetaio_shohi_zei_gaku", Storage:="_Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku", DbType:="Money")>
        Public Property Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku() As Global.System.Nullable(Of Decimal)
            Get
                Return Me._Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku
            End Get
            Set(ByVal value As Global.System.Nullable(Of Decimal))
                If (Me._Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku = value
                    Me.SendPropertyChanged("Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku")
                End If
            End Set
        End Property

        <Column(Name:="kobetsutaio_kyotsutaio_shohi_zei_gaku", Storage:="_Kobetsutaio_kyotsutaio_shohi_zei_gaku", DbType:="Money")>
        Public Property Kobetsutaio_kyotsutaio_shohi_zei_gaku() As Global.System.Nullable(Of Decimal)
            Get
                Return Me._Kobetsutaio_kyotsutaio_shohi_zei_gaku
            End Get
            Set(ByVal value As Global.System.Nullable(Of Decimal))
                If (Me._Kobetsutaio_kyotsutaio_shohi_zei_gaku.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kobetsutaio_kyotsutaio_shohi_zei_gaku = value
                    Me.SendPropertyChanged("Kobetsutaio_kyotsutaio_shohi_zei_gaku")
                End If
            End Set
        End Property

        <Column(Name:="kobetsutaio_kojo_shohi_zei_gaku", Storage:="_Kobetsutaio_kojo_shohi_zei_gaku", DbType:="Money")>
        Public Property Kobetsutaio_kojo_shohi_zei_gaku() As Global.System.Nullable(Of Decimal)
            Get
                Return Me._Kobetsutaio_kojo_shohi_zei_gaku
            End Get
            Set(ByVal value As Global.System.Nullable(Of Decimal))
                If (Me._Kobetsutaio_kojo_shohi_zei_gaku.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kobetsutaio_kojo_shohi_zei_gaku = value
                    Me.SendPropertyChanged("Kobetsutaio_kojo_shohi_zei_gaku")
                End If
            End Set
        End Property

        <Column(Name:="ikkatsuhireihaibun_kojo_shohi_zei_gaku", Storage:="_Ikkatsuhireihaibun_kojo_shohi_zei_gaku", DbType:="Money")>
        Public Property Ikkatsuhireihaibun_kojo_shohi_zei_gaku() As Global.System.Nullable(Of Decimal)
            Get
                Return Me._Ikkatsuhireihaibun_kojo_shohi_zei_gaku
            End Get
            Set(ByVal value As Global.System.Nullable(Of Decimal))
                If (Me._Ikkatsuhireihaibun_kojo_shohi_zei_gaku.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Ikkatsuhireihaibun_kojo_shohi_zei_gaku = value
                    Me.SendPropertyChanged("Ikkatsuhireihaibun_kojo_shohi_zei_gaku")
                End If
            End Set
        End Property

        <Column(Name:="kojozeigakuchosei_kazeiwariai_hendo", Storage:="_Kojozeigakuchosei_kazeiwariai_hendo", DbType:="Money")>
        Public Property Kojozeigakuchosei_kazeiwariai_hendo() As Global.System.Nullable(Of Decimal)
            Get
                Return Me._Kojozeigakuchosei_kazeiwariai_hendo
            End Get
            Set(ByVal value As Global.System.Nullable(Of Decimal))
                If (Me._Kojozeigakuchosei_kazeiwariai_hendo.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kojozeigakuchosei_kazeiwariai_hendo = value
                    Me.SendPropertyChanged("Kojozeigakuchosei_kazeiwariai_hendo")
                End If
            End Set
        End Property

        <Column(Name:="kojozeigakuchosei_gyomutenyo", Storage:="_Kojozeigakuchosei_gyomutenyo", DbType:="Money")>
        Public Property Kojozeigakuchosei_gyomutenyo() As Global.System.Nullable(Of Decimal)
            Get
                Return Me._Kojozeigakuchosei_gyomutenyo
            End Get
            Set(ByVal value As Global.System.Nullable(Of Decimal))
                If (Me._Kojozeigakuchosei_gyomutenyo.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kojozeigakuchosei_gyomutenyo = value
                    Me.SendPropertyChanged("Kojozeigakuchosei_gyomutenyo")
                End If
            End Set
        End Property

        <Column(Name:="kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku", Storage:="_Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku", DbType:="Money")>
        Public Property Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku() As Global.System.Nullable(Of Decimal)
            Get
                Return Me._Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku
            End Get
            Set(ByVal value As Global.System.Nullable(Of Decimal))
                If (Me._Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku = value
                    Me.SendPropertyChanged("Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Reading any amount gives Nothing when its column is NULL, and Visual Basic nullable
        ''' arithmetic carries that through. For example, 100 plus a Nothing amount gives Nothing,
        ''' not 100, so callers summing these values must check HasValue.
        ''' </summary>
        <Column(Name:="kojo_taisho_shiire_zei_gaku", Storage:="_Kojo_taisho_shiire_zei_gaku", DbType:="Money")>
        Public Property Kojo_taisho_shiire_zei_gaku() As Global.System.Nullable(Of Decimal)
            Get
                Return Me._Kojo_taisho_shiire_zei_gaku
            End Get
            Set(ByVal value As Global.System.Nullable(Of Decimal))
                If (Me._Kojo_taisho_shiire_zei_gaku.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kojo_taisho_shiire_zei_gaku = value
                    Me.SendPropertyChanged("Kojo_taisho_shiire_zei_gaku")
                End If
            End Set
        End Property

        <Column(Name:="kojokadai_chosei_zei_gaku", Storage:="_Kojokadai_chosei_zei_gaku", DbType:="Money")>
        Public Property Kojokadai_chosei_zei_gaku() As Global.System.Nullable(Of Decimal)
            Get
                Return Me._Kojokadai_chosei_zei_gaku
            End Get
            Set(ByVal value As Global.System.Nullable(Of Decimal))
                If (Me._Kojokadai_chosei_zei_gaku.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kojokadai_chosei_zei_gaku = value
                    Me.SendPropertyChanged("Kojokadai_chosei_zei_gaku")
                End If
            End Set
        End Property

        <Column(Name:="kashidaore_kaishu_shohi_zei_gaku", Storage:="_Kashidaore_kaishu_shohi_zei_gaku", DbType:="Money")>
        Public Property Kashidaore_kaishu_shohi_zei_gaku() As Global.System.Nullable(Of Decimal)
            Get
                Return Me._Kashidaore_kaishu_shohi_zei_gaku
            End Get
            Set(ByVal value As Global.System.Nullable(Of Decimal))
                If (Me._Kashidaore_kaishu_shohi_zei_gaku.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kashidaore_kaishu_shohi_zei_gaku = value
                    Me.SendPropertyChanged("Kashidaore_kaishu_shohi_zei_gaku")
                End If
            End Set
        End Property

        ''' <summary>
        ''' UpdateCheck.Never leaves this column out of the WHERE clause the context builds for
        ''' optimistic concurrency. A row whose stored timestamp was changed elsewhere therefore
        ''' still updates without a conflict.
        ''' </summary>
        <Column(Name:="saishukoshin_date", Storage:="_Saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
        Public Property Saishukoshin_date() As Global.System.Nullable(Of Date)
            Get
                Return Me._Saishukoshin_date
            End Get
            Set(ByVal value As Global.System.Nullable(Of Date))
                ' Nullable(Of Date).Equals compares full DateTime values, so two times that differ
                ' by one millisecond count as a change.
                If (Me._Saishukoshin_date.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Saishukoshin_date = value
                    Me.SendPropertyChanged("Saishukoshin_date")
                End If
            End Set
        End Property

        ''' <summary>
        ''' NVarChar(40) describes the column to the context. The setter checks no length, so a
        ''' value longer than 40 characters is passed on as it is.
        ''' </summary>
        <Column(Name:="saishukoshin_user", Storage:="_Saishukoshin_user", DbType:="NVarChar(40)")>
        Public Property Saishukoshin_user() As String
            Get
                Return Me._Saishukoshin_user
            End Get
            Set(ByVal value As String)
                ' String.Equals here is ordinal and case-sensitive, and it accepts Nothing on
                ' either side. A change only in letter case counts as a change, and so does
                ' Nothing versus an empty string.
                If (String.Equals(Me._Saishukoshin_user, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Saishukoshin_user = value
                    Me.SendPropertyChanged("Saishukoshin_user")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Raised with an empty property name before any field changes. A DataContext subscribes
        ''' here to copy the original values.
        ''' </summary>
        Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

        ''' <summary>
        ''' Raised after the field is stored, carrying the property name, for data binding and other
        ''' listeners.
        ''' </summary>
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' One shared instance with an empty name is reused by every object and every property. No
        ''' allocation happens per change, but listeners cannot tell from these arguments which
        ''' property is about to change.
        ''' </summary>
        Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

        ''' <summary>
        ''' Overridable, so a derived class can add work before each change. The check skips raising
        ''' when nothing is subscribed, so an object that is neither attached nor bound just stores
        ''' values.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            If ((Me.PropertyChangingEvent Is Nothing) = False) Then
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub

        ''' <summary>
        ''' Creates new arguments on every call, unlike the changing side, because each one carries
        ''' the specific property name.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
            If ((Me.PropertyChangedEvent Is Nothing) = False) Then
                RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
