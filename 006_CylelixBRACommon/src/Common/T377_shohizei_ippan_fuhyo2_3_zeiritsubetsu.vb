' Maps one row of a database table to an object for LINQ to SQL. Each row is keyed by a surrogate
' key plus a rate-division byte and carries a series of nullable money amounts and two last-update
' audit columns. Every setter follows the same sequence: compare the incoming value with its
' backing field, and only when they differ raise PropertyChanging, write the field, then raise
' PropertyChanged with the property name. The change tracker relies on the changing notification
' arriving before the write so it can capture the original value. Rows read from the database fill
' the Storage fields directly and raise neither event.
Option Strict Off
Option Explicit On
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
''' <summary>
''' With no Name given, the Table attribute maps the class to a table named after the class; only
''' members carrying a Column attribute are read and written.
''' </summary>
<Table()> _
Public Class T377_shohizei_ippan_fuhyo2_3_zeiritsubetsu
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' A single instance is shared by all objects of this class because the changing notification
    ''' carries no property name, so no new args object is allocated per setter call.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Gives LINQ to SQL the parameterless constructor it uses to create instances when
    ''' materializing rows.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Each backing field is named by a Storage setting below, so LINQ to SQL reads and writes it
    ''' directly and bypasses the property setter and its events.
    ''' </summary>
    Private _Surrogate_key As Integer

    ''' <summary>
    ''' Byte matches the TinyInt column, so the value ranges from 0 to 255.
    ''' </summary>
    Private _Zeiritsu_kubun As Byte

    ''' <summary>
    ''' The amounts are Nullable so a database NULL stays distinct from zero: a Nothing field and an
    ''' incoming 0 compare unequal in the setters, so assigning 0 to a NULL amount marks the object
    ''' changed and saves 0.
    ''' </summary>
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

    ''' <summary>
    ''' Nullable, so an object whose timestamp is never set saves NULL; nothing in this class fills
    ''' it automatically.
    ''' </summary>
    Private _Saishukoshin_date As Nullable(Of DateTime)

    ''' <summary>
    ''' Starts as Nothing, so a new object saves NULL here unless a caller assigns a user.
    ''' </summary>
    Private _Saishukoshin_user As String

    ''' <summary>
    ''' Surrogate_key and Zeiritsu_kubun together form the composite primary key, so two rows may
    ''' share a surrogate key as long as their Zeiritsu_kubun differs; LINQ to SQL rejects a changed
    ''' key on an object it already tracks when changes are submitted.
    ''' </summary>
    <Column(Storage:="_Surrogate_key", Name:="surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property Surrogate_key() As Integer
        Get
            Return Me._Surrogate_key
        End Get
        Set(ByVal value As Integer)
            ' The events and the write happen only when the value actually differs, so reassigning
            ' the same key leaves the object unmodified in the change tracker.
            If ((Me._Surrogate_key = value) _
            = False) Then
                ' Raised before the field write so the change tracker can still record the
                ' original value.
                Me.SendPropertyChanging()
                Me._Surrogate_key = value
                ' The string must match the property name exactly; bound listeners look the
                ' property up by this text, so renaming the property without this string leaves
                ' them refreshing the wrong member.
                Me.SendPropertyChanged("Surrogate_key")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Under Option Strict Off an Integer assigned to this property is narrowed implicitly; a value
    ''' outside 0 to 255, such as 300, throws OverflowException before the setter body runs.
    ''' </summary>
    <Column(Storage:="_Zeiritsu_kubun", Name:="zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)>
    Public Property Zeiritsu_kubun() As Byte
        Get
            Return Me._Zeiritsu_kubun
        End Get
        Set(ByVal value As Byte)
            If ((Me._Zeiritsu_kubun = value) _
            = False) Then
                Me.SendPropertyChanging()
                Me._Zeiritsu_kubun = value
                Me.SendPropertyChanged("Zeiritsu_kubun")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Money column has no NOT NULL, so a Nothing value is written as NULL; this and the
    ''' following amounts are all optional at the database level.
    ''' </summary>
    <Column(Storage:="_Kazeishisan_kazeiuriage_gaku_zeinuki", Name:="kazeishisan_kazeiuriage_gaku_zeinuki", DbType:="Money")>
    Public Property Kazeishisan_kazeiuriage_gaku_zeinuki() As System.Nullable(Of Decimal)
        Get
            Return Me._Kazeishisan_kazeiuriage_gaku_zeinuki
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable.Equals compares by value: Nothing equals Nothing, and Nothing differs from
            ' every number. Because Decimal equality ignores scale, 100.00 is equal to 100.0, so
            ' writing 100.00 over 100.0 raises no events and keeps the old scale in the field.
            If (Me._Kazeishisan_kazeiuriage_gaku_zeinuki.Equals(value) = False) Then
                Me.SendPropertyChanging()
                ' The field is written only between the two notifications, so a listener on
                ' PropertyChanging still reads the old amount through the getter.
                Me._Kazeishisan_kazeiuriage_gaku_zeinuki = value
                Me.SendPropertyChanged("Kazeishisan_kazeiuriage_gaku_zeinuki")
            End If
        End Set
    End Property

    <Column(Storage:="_Kazeishiire_kazeishiire_gaku", Name:="kazeishiire_kazeishiire_gaku",
            DbType:="Money")>
    Public Property Kazeishiire_kazeishiire_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Kazeishiire_kazeishiire_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kazeishiire_kazeishiire_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kazeishiire_kazeishiire_gaku = value
                Me.SendPropertyChanged("Kazeishiire_kazeishiire_gaku")
            End If
        End Set
    End Property

    <Column(Storage:="_Kazeishiire_kazeishiire_shohi_zei_gaku", Name:="kazeishiire_kazeishiire_shohi_zei_gaku",
            DbType:="Money")>
    Public Property Kazeishiire_kazeishiire_shohi_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Kazeishiire_kazeishiire_shohi_zei_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kazeishiire_kazeishiire_shohi_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kazeishiire_kazeishiire_shohi_zei_gaku = value
                Me.SendPropertyChanged("Kazeishiire_kazeishiire_shohi_zei_gaku")
            End If
        End Set
    End Property

    <Column(Storage:="_Kazeishiire_noinvoice_kazeishiire_gaku", Name:="kazeishiire_noinvoice_kazeishiire_gaku",
            DbType:="Money")>
    Public Property Kazeishiire_noinvoice_kazeishiire_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Kazeishiire_noinvoice_kazeishiire_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kazeishiire_noinvoice_kazeishiire_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kazeishiire_noinvoice_kazeishiire_gaku = value
                Me.SendPropertyChanged("Kazeishiire_noinvoice_kazeishiire_gaku")
            End If
        End Set
    End Property

    <Column(Storage:="_Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku", Name:="kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku",
            DbType:="Money")>
    Public Property Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku = value
                Me.SendPropertyChanged("Kazeishiire_noinvoice_kazeishiire_shohi_zei_gaku")
            End If
        End Set
    End Property

    <Column(Storage:="_Kazeishiire_kazeikamotsu_shohi_zei_gaku", Name:="kazeishiire_kazeikamotsu_shohi_zei_gaku",
            DbType:="Money")>
    Public Property Kazeishiire_kazeikamotsu_shohi_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Kazeishiire_kazeikamotsu_shohi_zei_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kazeishiire_kazeikamotsu_shohi_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kazeishiire_kazeikamotsu_shohi_zei_gaku = value
                Me.SendPropertyChanged("Kazeishiire_kazeikamotsu_shohi_zei_gaku")
            End If
        End Set
    End Property

    <Column(Storage:="_Kazeishiire_nouzeimenjo_chosei_gaku", Name:="kazeishiire_nouzeimenjo_chosei_gaku",
            DbType:="Money")>
    Public Property Kazeishiire_nouzeimenjo_chosei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Kazeishiire_nouzeimenjo_chosei_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kazeishiire_nouzeimenjo_chosei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kazeishiire_nouzeimenjo_chosei_gaku = value
                Me.SendPropertyChanged("Kazeishiire_nouzeimenjo_chosei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The total is stored exactly as assigned; nothing in this class derives it from the purchase
    ''' amounts above or checks it against them.
    ''' </summary>
    <Column(Storage:="_Kazeishiire_shiire_zei_gaku_gokei", Name:="kazeishiire_shiire_zei_gaku_gokei",
            DbType:="Money")>
    Public Property Kazeishiire_shiire_zei_gaku_gokei() As System.Nullable(Of Decimal)
        Get
            Return Me._Kazeishiire_shiire_zei_gaku_gokei
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kazeishiire_shiire_zei_gaku_gokei.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kazeishiire_shiire_zei_gaku_gokei = value
                Me.SendPropertyChanged("Kazeishiire_shiire_zei_gaku_gokei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored as given; no relation to the other columns is enforced here.
    ''' </summary>
    <Column(Storage:="_Zengakukojotaisho_shiire_zei_gaku", Name:="zengakukojotaisho_shiire_zei_gaku",
            DbType:="Money")>
    Public Property Zengakukojotaisho_shiire_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Zengakukojotaisho_shiire_zei_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Zengakukojotaisho_shiire_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Zengakukojotaisho_shiire_zei_gaku = value
                Me.SendPropertyChanged("Zengakukojotaisho_shiire_zei_gaku")
            End If
        End Set
    End Property

    <Column(Storage:="_Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku", Name:="kobetsutaio_kazeiuriagetaio_shohi_zei_gaku",
            DbType:="Money")>
    Public Property Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku = value
                Me.SendPropertyChanged("Kobetsutaio_kazeiuriagetaio_shohi_zei_gaku")
            End If
        End Set
    End Property

    <Column(Storage:="_Kobetsutaio_kyotsutaio_shohi_zei_gaku", Name:="kobetsutaio_kyotsutaio_shohi_zei_gaku",
            DbType:="Money")>
    Public Property Kobetsutaio_kyotsutaio_shohi_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Kobetsutaio_kyotsutaio_shohi_zei_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kobetsutaio_kyotsutaio_shohi_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kobetsutaio_kyotsutaio_shohi_zei_gaku = value
                Me.SendPropertyChanged("Kobetsutaio_kyotsutaio_shohi_zei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored independently of the two Kobetsutaio amounts before it; this class does not add them
    ''' or compare them.
    ''' </summary>
    <Column(Storage:="_Kobetsutaio_kojo_shohi_zei_gaku", Name:="kobetsutaio_kojo_shohi_zei_gaku",
            DbType:="Money")>
    Public Property Kobetsutaio_kojo_shohi_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Kobetsutaio_kojo_shohi_zei_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kobetsutaio_kojo_shohi_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kobetsutaio_kojo_shohi_zei_gaku = value
                Me.SendPropertyChanged("Kobetsutaio_kojo_shohi_zei_gaku")
            End If
        End Set
    End Property

    <Column(Storage:="_Ikkatsuhireihaibun_kojo_shohi_zei_gaku", Name:="ikkatsuhireihaibun_kojo_shohi_zei_gaku",
            DbType:="Money")>
    Public Property Ikkatsuhireihaibun_kojo_shohi_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Ikkatsuhireihaibun_kojo_shohi_zei_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Ikkatsuhireihaibun_kojo_shohi_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ikkatsuhireihaibun_kojo_shohi_zei_gaku = value
                Me.SendPropertyChanged("Ikkatsuhireihaibun_kojo_shohi_zei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Adjustment amounts may be negative or positive; the setter applies no range or sign check.
    ''' </summary>
    <Column(Storage:="_Kojozeigakuchosei_kazeiwariai_hendo", Name:="kojozeigakuchosei_kazeiwariai_hendo",
            DbType:="Money")>
    Public Property Kojozeigakuchosei_kazeiwariai_hendo() As System.Nullable(Of Decimal)
        Get
            Return Me._Kojozeigakuchosei_kazeiwariai_hendo
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kojozeigakuchosei_kazeiwariai_hendo.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kojozeigakuchosei_kazeiwariai_hendo = value
                Me.SendPropertyChanged("Kojozeigakuchosei_kazeiwariai_hendo")
            End If
        End Set
    End Property

    <Column(Storage:="_Kojozeigakuchosei_gyomutenyo", Name:="kojozeigakuchosei_gyomutenyo",
            DbType:="Money")>
    Public Property Kojozeigakuchosei_gyomutenyo() As System.Nullable(Of Decimal)
        Get
            Return Me._Kojozeigakuchosei_gyomutenyo
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kojozeigakuchosei_gyomutenyo.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kojozeigakuchosei_gyomutenyo = value
                Me.SendPropertyChanged("Kojozeigakuchosei_gyomutenyo")
            End If
        End Set
    End Property

    <Column(Storage:="_Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku", Name:="kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku",
            DbType:="Money")>
    Public Property Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku = value
                Me.SendPropertyChanged("Kojozeigakuchosei_kyojuyouchintaitatemono_kasangaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored as assigned; any calculation that yields this amount happens outside this class.
    ''' </summary>
    <Column(Storage:="_Kojo_taisho_shiire_zei_gaku", Name:="kojo_taisho_shiire_zei_gaku",
            DbType:="Money")>
    Public Property Kojo_taisho_shiire_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Kojo_taisho_shiire_zei_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kojo_taisho_shiire_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kojo_taisho_shiire_zei_gaku = value
                Me.SendPropertyChanged("Kojo_taisho_shiire_zei_gaku")
            End If
        End Set
    End Property

    <Column(Storage:="_Kojokadai_chosei_zei_gaku", Name:="kojokadai_chosei_zei_gaku",
            DbType:="Money")>
    Public Property Kojokadai_chosei_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Kojokadai_chosei_zei_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kojokadai_chosei_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kojokadai_chosei_zei_gaku = value
                Me.SendPropertyChanged("Kojokadai_chosei_zei_gaku")
            End If
        End Set
    End Property

    <Column(Storage:="_Kashidaore_kaishu_shohi_zei_gaku", Name:="kashidaore_kaishu_shohi_zei_gaku",
            DbType:="Money")>
    Public Property Kashidaore_kaishu_shohi_zei_gaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Kashidaore_kaishu_shohi_zei_gaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._Kashidaore_kaishu_shohi_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kashidaore_kaishu_shohi_zei_gaku = value
                Me.SendPropertyChanged("Kashidaore_kaishu_shohi_zei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the optimistic-concurrency check, so an update
    ''' is not rejected just because another writer changed only this timestamp. All the other
    ''' columns in this class keep the default check.
    ''' </summary>
    <Column(Storage:="_Saishukoshin_date", Name:="saishukoshin_date",
            DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Saishukoshin_date() As Nullable(Of DateTime)
        Get
            Return Me._Saishukoshin_date
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ' DateTime equality compares ticks only, so a UTC and a local value with the same
            ' ticks count as equal and raise no events.
            If (Me._Saishukoshin_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Saishukoshin_date = value
                Me.SendPropertyChanged("Saishukoshin_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is NVarChar(40); no length check or truncation happens in this setter, so longer
    ''' strings reach the database unchanged.
    ''' </summary>
    <Column(Storage:="_Saishukoshin_user", Name:="saishukoshin_user", DbType:="NVarChar(40)")>
    Public Property Saishukoshin_user() As String
        Get
            Return Me._Saishukoshin_user
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side, where an instance call on a
            ' Nothing field would fail. It compares ordinally and with case, so writing "abc" over
            ' "ABC" counts as a change.
            If String.Equals(Me._Saishukoshin_user, value) = False Then
                Me.SendPropertyChanging()
                Me._Saishukoshin_user = value
                Me.SendPropertyChanged("Saishukoshin_user")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Implementing this event lets the LINQ to SQL change tracker wait for the first notification
    ''' before copying an object's original values, instead of keeping copies of every loaded
    ''' object.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler _
    Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler _
    Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' PropertyChangingEvent is the hidden delegate field Visual Basic creates for the event, so
    ''' the check skips raising when nothing is subscribed. Overridable lets a derived class add
    ''' work around every notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Creates new args on each call because they carry the property name, so bound listeners know
    ''' which column changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
