' Maps each instance to one database row through LINQ to SQL, identified by the pair of an integer
' key and a byte-sized category. The row also holds eight nullable money amounts plus a
' last-update date and a user string. Several rows can share a Surrogate_key as long as
' Zeiritsu_kubun differs. Each setter compares the incoming value with its backing field; only on
' a difference does it raise PropertyChanging, store the value, then raise PropertyChanged.
' Because Storage names the private fields, materialized rows bypass the setters and raise no
' events.
Option Explicit On

Imports System.Data.Linq.Mapping

Namespace Common
''' <summary>
''' The mapped table name defaults to the class name.
''' </summary>
<Table()>
Public Class T381_shohizei_fuhyo6_zeiritsubetsu
    Implements System.ComponentModel.INotifyPropertyChanged
    Implements System.ComponentModel.INotifyPropertyChanging

    ''' <summary>
    ''' サロゲートキー
    ''' </summary>
    ''' <remarks></remarks>
    Dim _Surrogate_key As Integer

    ''' <summary>
    ''' 税率区分
    ''' </summary>
    ''' <remarks></remarks>
    Dim _Zeiritsu_kubun As Byte

    ''' <summary>
    ''' 課税資産の譲渡等の対価の額
    ''' </summary>
    ''' <remarks>NULL許容</remarks>
    Dim _Kazei_shisan_joto_gaku As Nullable(Of Decimal)

    ''' <summary>
    ''' 課税標準額
    ''' </summary>
    ''' <remarks>NULL許容</remarks>
    Dim _Kazeihyojun_gaku As Nullable(Of Decimal)

    ''' <summary>
    ''' 課税標準額に対する消費税額
    ''' </summary>
    ''' <remarks>NULL許容</remarks>
    Dim _Kazeihyojun_shohi_zei_gaku As Nullable(Of Decimal)

    ''' <summary>
    ''' 貸倒回収に係る消費税額
    ''' </summary>
    ''' <remarks>NULL許容</remarks>
    Dim _Kashidaore_kaishu_shohi_zei_gaku As Nullable(Of Decimal)

    ''' <summary>
    ''' 売上げの返還等対応税額
    ''' </summary>
    ''' <remarks>NULL許容</remarks>
    Dim _Urag_hnkn_shohi_zei_gaku As Nullable(Of Decimal)

    ''' <summary>
    ''' 控除対象仕入税額
    ''' </summary>
    ''' <remarks>NULL許容</remarks>
    Dim _Koj_shiire_shohi_zei_gaku As Nullable(Of Decimal)

    ''' <summary>
    ''' 特別控除税額
    ''' </summary>
    ''' <remarks>NULL許容</remarks>
    Dim _Tkbt_koj_zei_gaku As Nullable(Of Decimal)

    ''' <summary>
    ''' 貸倒れに係る税額
    ''' </summary>
    ''' <remarks>NULL許容</remarks>
    Dim _Kashidaore_zei_gaku As Nullable(Of Decimal)

    ''' <summary>
    ''' 最終更新日
    ''' </summary>
    ''' <remarks>NULL許容</remarks>
    Dim _Saishukoshin_date As Nullable(Of DateTime)

    ''' <summary>
    ''' 最終更新者
    ''' </summary>
    ''' <remarks></remarks>
    Dim _Saishukoshin_user As String

    ''' <summary>
    ''' Reused for every PropertyChanging event; its empty property name tells listeners that
    ''' something will change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Required by LINQ to SQL, which creates instances with it before filling fields through
    ''' Storage.
    ''' </summary>
    Public Sub New()
    End Sub


    ''' <summary>
    ''' First half of a composite primary key; together with Zeiritsu_kubun it identifies the row,
    ''' so neither column alone needs to be unique, and both are used in update and delete lookups.
    ''' </summary>
    <Column(Name:="surrogate_key", Storage:="_Surrogate_key", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property Surrogate_key() As Integer
        Get
            Return _Surrogate_key
        End Get
        Set(ByVal value As Integer)
            If ((_Surrogate_key = value) = False) Then
                Me.SendPropertyChanging()
                _Surrogate_key = value
                Me.SendPropertyChanged("Surrogate_key")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Second key column, TinyInt mapped to Byte, so valid values run from 0 to 255; for example,
    ''' key 5 may hold one row for each distinct Zeiritsu_kubun value.
    ''' </summary>
    <Column(Name:="zeiritsu_kubun", Storage:="_Zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property Zeiritsu_kubun() As Byte
        Get
            Return _Zeiritsu_kubun
        End Get
        Set(ByVal value As Byte)
            ' Byte comparison; assigning the same value again raises no events.
            If ((_Zeiritsu_kubun = value) = False) Then
                Me.SendPropertyChanging()
                _Zeiritsu_kubun = value
                Me.SendPropertyChanged("Zeiritsu_kubun")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money columns map to Decimal, and the setter applies no rounding, so any digits beyond the
    ''' money type's four decimal places are dealt with by the database on submit.
    ''' </summary>
    <Column(Name:="kazei_shisan_joto_gaku", Storage:="_Kazei_shisan_joto_gaku", DbType:="Money")> _
    Public Property Kazei_shisan_joto_gaku() As Nullable(Of Decimal)
        Get
            Return _Kazei_shisan_joto_gaku
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Decimal equality ignores scale: with 100.0 stored, assigning 100.00 compares equal,
            ' raises no events and keeps 100.0 in the field. Nothing against 0 is unequal, so
            ' clearing an amount to Nothing is a real change.
            If (_Kazei_shisan_joto_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Kazei_shisan_joto_gaku = value
                Me.SendPropertyChanged("Kazei_shisan_joto_gaku")
            End If
        End Set
    End Property

    <Column(Name:="kazeihyojun_gaku", Storage:="_Kazeihyojun_gaku", DbType:="Money")> _
    Public Property Kazeihyojun_gaku() As Nullable(Of Decimal)
        Get
            Return _Kazeihyojun_gaku
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Nothing and zero stay distinct here too: replacing Nothing with 0 raises both
            ' events, and the value is written as 0 rather than NULL.
            If (_Kazeihyojun_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Kazeihyojun_gaku = value
                Me.SendPropertyChanged("Kazeihyojun_gaku")
            End If
        End Set
    End Property

    <Column(Name:="kazeihyojun_shohi_zei_gaku", Storage:="_Kazeihyojun_shohi_zei_gaku", DbType:="Money")> _
    Public Property Kazeihyojun_shohi_zei_gaku() As Nullable(Of Decimal)
        Get
            Return _Kazeihyojun_shohi_zei_gaku
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kazeihyojun_shohi_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Kazeihyojun_shohi_zei_gaku = value
                Me.SendPropertyChanged("Kazeihyojun_shohi_zei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each amount setter is independent; no amount in this class is derived from or recomputed by
    ''' another.
    ''' </summary>
    <Column(Name:="kashidaore_kaishu_shohi_zei_gaku", Storage:="_Kashidaore_kaishu_shohi_zei_gaku", DbType:="Money")> _
    Public Property Kashidaore_kaishu_shohi_zei_gaku() As Nullable(Of Decimal)
        Get
            Return _Kashidaore_kaishu_shohi_zei_gaku
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kashidaore_kaishu_shohi_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Kashidaore_kaishu_shohi_zei_gaku = value
                Me.SendPropertyChanged("Kashidaore_kaishu_shohi_zei_gaku")
            End If
        End Set
    End Property

    <Column(Name:="urag_hnkn_shohi_zei_gaku", Storage:="_Urag_hnkn_shohi_zei_gaku", DbType:="Money")> _
    Public Property Urag_hnkn_shohi_zei_gaku() As Nullable(Of Decimal)
        Get
            Return _Urag_hnkn_shohi_zei_gaku
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Urag_hnkn_shohi_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Urag_hnkn_shohi_zei_gaku = value
                Me.SendPropertyChanged("Urag_hnkn_shohi_zei_gaku")
            End If
        End Set
    End Property

    <Column(Name:="koj_shiire_shohi_zei_gaku", Storage:="_Koj_shiire_shohi_zei_gaku", DbType:="Money")> _
    Public Property Koj_shiire_shohi_zei_gaku() As Nullable(Of Decimal)
        Get
            Return _Koj_shiire_shohi_zei_gaku
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Koj_shiire_shohi_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Koj_shiire_shohi_zei_gaku = value
                Me.SendPropertyChanged("Koj_shiire_shohi_zei_gaku")
            End If
        End Set
    End Property

    <Column(Name:="tkbt_koj_zei_gaku", Storage:="_Tkbt_koj_zei_gaku", DbType:="Money")> _
    Public Property Tkbt_koj_zei_gaku() As Nullable(Of Decimal)
        Get
            Return _Tkbt_koj_zei_gaku
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' As with every amount column, no sign or range check is made; negative values pass
            ' straight into the field.
            If (_Tkbt_koj_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Tkbt_koj_zei_gaku = value
                Me.SendPropertyChanged("Tkbt_koj_zei_gaku")
            End If
        End Set
    End Property

    <Column(Name:="kashidaore_zei_gaku", Storage:="_Kashidaore_zei_gaku", DbType:="Money")> _
    Public Property Kashidaore_zei_gaku() As Nullable(Of Decimal)
        Get
            Return _Kashidaore_zei_gaku
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (_Kashidaore_zei_gaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Kashidaore_zei_gaku = value
                Me.SendPropertyChanged("Kashidaore_zei_gaku")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never drops this column from the concurrency comparison, while every other
    ''' mapped column here keeps the default check on update.
    ''' </summary>
    <Column(Name:="saishukoshin_date", Storage:="_Saishukoshin_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property Saishukoshin_date() As Nullable(Of DateTime)
        Get
            Return _Saishukoshin_date
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            If (_Saishukoshin_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Saishukoshin_date = value
                Me.SendPropertyChanged("Saishukoshin_date")
            End If
        End Set
    End Property

    <Column(Name:="saishukoshin_user", Storage:="_Saishukoshin_user", DbType:="NVarChar(40)")> _
    Public Property Saishukoshin_user() As String
        Get
            Return _Saishukoshin_user
        End Get
        Set(ByVal value As String)
            ' Ordinal, null-tolerant comparison; the NVarChar(40) length is not checked, so the
            ' limit applies only when the row reaches the database.
            If (String.Equals(_Saishukoshin_user, value) = False) Then
                Me.SendPropertyChanging()
                _Saishukoshin_user = value
                Me.SendPropertyChanged("Saishukoshin_user")
            End If
        End Set
    End Property

#Region "INotifyPropertyChanging メンバー"

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Must fire before the store: LINQ to SQL takes a copy of the entity's current values when it
    ''' sees this event, and that copy serves as the original for the update.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Me.PropertyChangingEvent IsNot Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

#End Region

#Region "INotifyPropertyChanged メンバー"

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Skips building the args when no handler is attached; when the event is raised, the field
    ''' already holds the new value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Me.PropertyChangedEvent IsNot Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#End Region

End Class
End Namespace
