' Maps one row of a LINQ to SQL table to an object, with thirty-six storage fields each exposed
' through a column-mapped property. TableAttribute gives no Name, so the table name comes from the
' class name. Kaik_nend and Jgynusi_mei together form the primary key. Every setter follows the
' same order: compare the new value with the stored one and return if they are equal; otherwise
' raise PropertyChanging, store the value, then raise PropertyChanged with the property's name.
' Option Strict Off permits implicit narrowing conversions and late binding in this file.
Option Strict Off
Option Explicit On

Namespace Common
#Region "T204_sytkj2"

''' <summary>
''' Marks the class as a LINQ to SQL entity. Rows are loaded into it and its edits are written back
''' through the columns declared on the properties below.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute()> _
Public Class T204_sytkj2
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged


#Region "プライベート変数"
    ''' <summary>
    ''' Each ColumnAttribute names one of these fields as Storage, so LINQ to SQL writes the field
    ''' directly when it loads a row and no change events fire during loading. Code in this class
    ''' that assigns a field directly also skips notification and change tracking, so edits should
    ''' go through the properties.
    ''' </summary>
    Private _Kaik_nend As Integer
    ''' <summary>
    ''' Starts as Nothing, although its column is NOT NULL and part of the key, so a new object
    ''' needs this value set before it is inserted.
    ''' </summary>
    Private _Jgynusi_mei As String
    ''' <summary>
    ''' Nullable fields map columns that allow NULL, and Nothing here is stored as database NULL.
    ''' Byte covers exactly TinyInt's range of 0 to 255.
    ''' </summary>
    Private _Kaf_kbn As Nullable(Of Byte)
    Private _Kaf_nyu_kbn As Nullable(Of Byte)
    Private _Kaf_koj_kngk As Nullable(Of Decimal)
    Private _Ksf_ronen_koj_kngk As Nullable(Of Decimal)
    Private _Knrogkse_schl_mei As String
    ''' <summary>
    ''' Nullable Boolean fields mirror Bit columns that allow NULL, so each has three states: True,
    ''' False and Nothing.
    ''' </summary>
    Private _Knrogkse_flg As Nullable(Of Boolean)
    Private _Nnchigi_snshgkku_flg As Nullable(Of Boolean)
    Private _Knrogkse_koj_kngk As Nullable(Of Decimal)
    Private _Shgish_kbn As Nullable(Of Byte)
    Private _Shgish_koj_kngk As Nullable(Of Decimal)
    Private _Knrogkse_shgish_koj_kngk As Nullable(Of Decimal)
    Private _Higush_shme_mei As String
    Private _Higush_birth_gngo_kbn As Nullable(Of Byte)
    ''' <summary>
    ''' This string and its neighbours for month and day are separate fixed-width columns. Nothing
    ''' in this class parses, combines or checks them.
    ''' </summary>
    Private _Higush_birth_date As String
    Private _Higush_birth_mm As String
    Private _Higush_birth_dd As String
    Private _Higush_gk_shtk_kngk As Nullable(Of Decimal)
    Private _Higush_doky_flg As Nullable(Of Boolean)
    Private _Higush_shgish_flg As Nullable(Of Boolean)
    Private _Higush_tkbt_shgish_flg As Nullable(Of Boolean)
    Private _Haigusha_bekkyo_address As String
    Private _Higush_koj_kngk As Nullable(Of Decimal)
    Private _Higush_tkbt_koj_kngk As Nullable(Of Decimal)
    Private _Higush_kokugai_kyoju_flg As Nullable(Of Boolean)
    Private _Higush_nnch_flg As Nullable(Of Boolean)
    Private _Higush_jutk_flg As Nullable(Of Boolean)
    Private _Higush_tasya_fyo_flg As Nullable(Of Boolean)
    Private _Higush_tigk_gnzi_hgito_flg As Nullable(Of Boolean)
    Private _Higush_gk_koj_kngk As Nullable(Of Decimal)
    Private _Kis_koj_kngk As Nullable(Of Decimal)
    Private _Nencho_tekiyou_bunrui_kojo_gokei As Nullable(Of Decimal)
    Private _Gk_koj_knfk As Nullable(Of Decimal)
    ''' <summary>
    ''' The mapped SQL DateTime column cannot store dates before the year 1753, so a Date such as
    ''' Date.MinValue is rejected when changes are submitted.
    ''' </summary>
    Private _Sishksn_date As Nullable(Of Date)
    Private _Sishksnusr_mei As String
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' First half of the composite key. Because it is a plain Integer, a new object has the key
    ''' value 0 until it is assigned.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaik_nend", Storage:="_Kaik_nend", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property Kaik_nend() As Integer
        Get
            Return Me._Kaik_nend
        End Get
        Set(ByVal value As Integer)
            ' If the number is unchanged, the setter returns without raising either event, so
            ' assigning the current value does not mark the object as modified.
            If ((Me._Kaik_nend = value) _
                        = False) Then
                ' The changing event is raised before the field is overwritten, so a listener such
                ' as a DataContext's change tracker can still see the old value. If a handler
                ' throws here, the field keeps its old value.
                Me.SendPropertyChanging()
                Me._Kaik_nend = value
                Me.SendPropertyChanged("Kaik_nend")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Second half of the composite key. The setter does not check the value against the
    ''' 24-character width; only the database column limits it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property Jgynusi_mei() As String
        Get
            Return Me._Jgynusi_mei
        End Get
        Set(ByVal value As String)
            ' String.Equals is ordinal and case-sensitive, and two Nothing values count as equal.
            ' Changing "ab" to "AB", or Nothing to any non-null string, therefore raises both
            ' events.
            If (String.Equals(Me._Jgynusi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Jgynusi_mei = value
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaf_kbn", Storage:="_Kaf_kbn", DbType:="TinyInt")> _
    Public Property Kaf_kbn() As Nullable(Of Byte)
        Get
            Return Me._Kaf_kbn
        End Get
        Set(ByVal value As Nullable(Of Byte))
            ' Nullable Equals treats Nothing as equal only to Nothing and compares two values as
            ' Bytes. Setting 0 over Nothing therefore counts as a change and raises both events.
            If (Me._Kaf_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kaf_kbn = value
                Me.SendPropertyChanged("Kaf_kbn")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaf_nyu_kbn", Storage:="_Kaf_nyu_kbn", DbType:="TinyInt")> _
    Public Property Kaf_nyu_kbn() As Nullable(Of Byte)
        Get
            Return Me._Kaf_nyu_kbn
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If (Me._Kaf_nyu_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kaf_nyu_kbn = value
                Me.SendPropertyChanged("Kaf_nyu_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A SQL money column keeps at most four decimal places. A value such as 1.23456 set here will
    ''' not come back unchanged after a save and reload.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kaf_koj_kngk", Storage:="_Kaf_koj_kngk", DbType:="Money")> _
    Public Property Kaf_koj_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kaf_koj_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Decimal equality compares numeric value, not scale. Replacing 1.0 with 1.00 raises
            ' no events and keeps the stored 1.0.
            If (Me._Kaf_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kaf_koj_kngk = value
                Me.SendPropertyChanged("Kaf_koj_kngk")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="ksf_ronen_koj_kngk", Storage:="_Ksf_ronen_koj_kngk", DbType:="Money")> _
    Public Property Ksf_ronen_koj_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Ksf_ronen_koj_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Ksf_ronen_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksf_ronen_koj_kngk = value
                Me.SendPropertyChanged("Ksf_ronen_koj_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter does not check length against NVarChar(12); any length is accepted here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="knrogkse_schl_mei", Storage:="_Knrogkse_schl_mei", DbType:="NVarChar(12)")> _
    Public Property Knrogkse_schl_mei() As String
        Get
            Return Me._Knrogkse_schl_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Knrogkse_schl_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Knrogkse_schl_mei = value
                Me.SendPropertyChanged("Knrogkse_schl_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A Bit column that allows NULL. Both False and Nothing can read as "not set" to a caller, but
    ''' they are different values to the setter and the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="knrogkse_flg", Storage:="_Knrogkse_flg", DbType:="Bit")> _
    Public Property Knrogkse_flg() As Nullable(Of Boolean)
        Get
            Return Me._Knrogkse_flg
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            ' Moving between Nothing and False in either direction counts as a change, because
            ' Nullable Equals treats Nothing as distinct from every value.
            If (Me._Knrogkse_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Knrogkse_flg = value
                Me.SendPropertyChanged("Knrogkse_flg")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nnchigi_snshgkku_flg", Storage:="_Nnchigi_snshgkku_flg", DbType:="Bit")> _
    Public Property Nnchigi_snshgkku_flg() As Nullable(Of Boolean)
        Get
            Return Me._Nnchigi_snshgkku_flg
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._Nnchigi_snshgkku_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Nnchigi_snshgkku_flg = value
                Me.SendPropertyChanged("Nnchigi_snshgkku_flg")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="knrogkse_koj_kngk", Storage:="_Knrogkse_koj_kngk", DbType:="Money")> _
    Public Property Knrogkse_koj_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Knrogkse_koj_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Knrogkse_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Knrogkse_koj_kngk = value
                Me.SendPropertyChanged("Knrogkse_koj_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A TinyInt column, so only values from 0 to 255 reach the database. The Byte type enforces
    ''' that range before the setter runs.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shgish_kbn", Storage:="_Shgish_kbn", DbType:="TinyInt")> _
    Public Property Shgish_kbn() As Nullable(Of Byte)
        Get
            Return Me._Shgish_kbn
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If (Me._Shgish_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Shgish_kbn = value
                Me.SendPropertyChanged("Shgish_kbn")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="shgish_koj_kngk", Storage:="_Shgish_koj_kngk", DbType:="Money")> _
    Public Property Shgish_koj_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Shgish_koj_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Shgish_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Shgish_koj_kngk = value
                Me.SendPropertyChanged("Shgish_koj_kngk")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="knrogkse_shgish_koj_kngk", Storage:="_Knrogkse_shgish_koj_kngk", DbType:="Money")> _
    Public Property Knrogkse_shgish_koj_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Knrogkse_shgish_koj_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Knrogkse_shgish_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Knrogkse_shgish_koj_kngk = value
                Me.SendPropertyChanged("Knrogkse_shgish_koj_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(12), with no length check in the setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_shme_mei", Storage:="_Higush_shme_mei", DbType:="NVarChar(12)")> _
    Public Property Higush_shme_mei() As String
        Get
            Return Me._Higush_shme_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Higush_shme_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Higush_shme_mei = value
                Me.SendPropertyChanged("Higush_shme_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored as a plain TinyInt. This class attaches no meaning to the number and does not check
    ''' it against the string columns that follow.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_birth_gngo_kbn", Storage:="_Higush_birth_gngo_kbn", DbType:="TinyInt")> _
    Public Property Higush_birth_gngo_kbn() As Nullable(Of Byte)
        Get
            Return Me._Higush_birth_gngo_kbn
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If (Me._Higush_birth_gngo_kbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Higush_birth_gngo_kbn = value
                Me.SendPropertyChanged("Higush_birth_gngo_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A fixed-length NChar(6) column pads shorter text with spaces. If "1234" is stored, it reads
    ''' back as "1234" followed by two spaces, and assigning "1234" again then counts as a change
    ''' under the ordinal comparison below.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_birth_date", Storage:="_Higush_birth_date", DbType:="NChar(6)")> _
    Public Property Higush_birth_date() As String
        Get
            Return Me._Higush_birth_date
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Higush_birth_date, value) = False) Then
                Me.SendPropertyChanging()
                Me._Higush_birth_date = value
                Me.SendPropertyChanged("Higush_birth_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(2) pads the same way. "5" is read back as "5 ", which differs from "05" and from "5"
    ''' when the setter compares.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_birth_mm", Storage:="_Higush_birth_mm", DbType:="NChar(2)")> _
    Public Property Higush_birth_mm() As String
        Get
            Return Me._Higush_birth_mm
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Higush_birth_mm, value) = False) Then
                Me.SendPropertyChanging()
                Me._Higush_birth_mm = value
                Me.SendPropertyChanged("Higush_birth_mm")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_birth_dd", Storage:="_Higush_birth_dd", DbType:="NChar(2)")> _
    Public Property Higush_birth_dd() As String
        Get
            Return Me._Higush_birth_dd
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Higush_birth_dd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Higush_birth_dd = value
                Me.SendPropertyChanged("Higush_birth_dd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Another Money column. The setter stores whatever Decimal is passed, including negatives,
    ''' without range checks.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_gk_shtk_kngk", Storage:="_Higush_gk_shtk_kngk", DbType:="Money")> _
    Public Property Higush_gk_shtk_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Higush_gk_shtk_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Higush_gk_shtk_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Higush_gk_shtk_kngk = value
                Me.SendPropertyChanged("Higush_gk_shtk_kngk")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_doky_flg", Storage:="_Higush_doky_flg", DbType:="Bit")> _
    Public Property Higush_doky_flg() As Nullable(Of Boolean)
        Get
            Return Me._Higush_doky_flg
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._Higush_doky_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Higush_doky_flg = value
                Me.SendPropertyChanged("Higush_doky_flg")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_shgish_flg", Storage:="_Higush_shgish_flg", DbType:="Bit")> _
    Public Property Higush_shgish_flg() As Nullable(Of Boolean)
        Get
            Return Me._Higush_shgish_flg
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._Higush_shgish_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Higush_shgish_flg = value
                Me.SendPropertyChanged("Higush_shgish_flg")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_tkbt_shgish_flg", Storage:="_Higush_tkbt_shgish_flg", DbType:="Bit")> _
    Public Property Higush_tkbt_shgish_flg() As Nullable(Of Boolean)
        Get
            Return Me._Higush_tkbt_shgish_flg
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._Higush_tkbt_shgish_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Higush_tkbt_shgish_flg = value
                Me.SendPropertyChanged("Higush_tkbt_shgish_flg")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(30), and the setter does not trim or limit the text.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="haigusha_bekkyo_address", Storage:="_Haigusha_bekkyo_address", DbType:="NVarChar(30)")> _
    Public Property Haigusha_bekkyo_address() As String
        Get
            Return Me._Haigusha_bekkyo_address
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Haigusha_bekkyo_address, value) = False) Then
                Me.SendPropertyChanging()
                Me._Haigusha_bekkyo_address = value
                Me.SendPropertyChanged("Haigusha_bekkyo_address")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like the other Money properties, this only stores the amount. Nothing in this class derives
    ''' it from the flag or string columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_koj_kngk", Storage:="_Higush_koj_kngk", DbType:="Money")> _
    Public Property Higush_koj_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Higush_koj_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Higush_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Higush_koj_kngk = value
                Me.SendPropertyChanged("Higush_koj_kngk")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_tkbt_koj_kngk", Storage:="_Higush_tkbt_koj_kngk", DbType:="Money")> _
    Public Property Higush_tkbt_koj_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Higush_tkbt_koj_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Higush_tkbt_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Higush_tkbt_koj_kngk = value
                Me.SendPropertyChanged("Higush_tkbt_koj_kngk")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_kokugai_kyoju_flg", Storage:="_Higush_kokugai_kyoju_flg", DbType:="Bit")> _
    Public Property Higush_kokugai_kyoju_flg() As Nullable(Of Boolean)
        Get
            Return Me._Higush_kokugai_kyoju_flg
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._Higush_kokugai_kyoju_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Higush_kokugai_kyoju_flg = value
                Me.SendPropertyChanged("Higush_kokugai_kyoju_flg")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_nnch_flg", Storage:="_Higush_nnch_flg", DbType:="Bit")> _
    Public Property Higush_nnch_flg() As Nullable(Of Boolean)
        Get
            Return Me._Higush_nnch_flg
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._Higush_nnch_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Higush_nnch_flg = value
                Me.SendPropertyChanged("Higush_nnch_flg")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_jutk_flg", Storage:="_Higush_jutk_flg", DbType:="Bit")> _
    Public Property Higush_jutk_flg() As Nullable(Of Boolean)
        Get
            Return Me._Higush_jutk_flg
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._Higush_jutk_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Higush_jutk_flg = value
                Me.SendPropertyChanged("Higush_jutk_flg")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_tasya_fyo_flg", Storage:="_Higush_tasya_fyo_flg", DbType:="Bit")> _
    Public Property Higush_tasya_fyo_flg() As Nullable(Of Boolean)
        Get
            Return Me._Higush_tasya_fyo_flg
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._Higush_tasya_fyo_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Higush_tasya_fyo_flg = value
                Me.SendPropertyChanged("Higush_tasya_fyo_flg")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_tigk_gnzi_hgito_flg", Storage:="_Higush_tigk_gnzi_hgito_flg", DbType:="Bit")> _
    Public Property Higush_tigk_gnzi_hgito_flg() As Nullable(Of Boolean)
        Get
            Return Me._Higush_tigk_gnzi_hgito_flg
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._Higush_tigk_gnzi_hgito_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Higush_tigk_gnzi_hgito_flg = value
                Me.SendPropertyChanged("Higush_tigk_gnzi_hgito_flg")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A stored amount, not computed here from the other amount columns. Keeping it consistent with
    ''' them is up to the code that sets it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="higush_gk_koj_kngk", Storage:="_Higush_gk_koj_kngk", DbType:="Money")> _
    Public Property Higush_gk_koj_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Higush_gk_koj_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Higush_gk_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Higush_gk_koj_kngk = value
                Me.SendPropertyChanged("Higush_gk_koj_kngk")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="kis_koj_kngk", Storage:="_Kis_koj_kngk", DbType:="Money")> _
    Public Property Kis_koj_kngk() As Nullable(Of Decimal)
        Get
            Return Me._Kis_koj_kngk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Kis_koj_kngk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Kis_koj_kngk = value
                Me.SendPropertyChanged("Kis_koj_kngk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money column holding a single stored total. Nothing in this class computes it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="nencho_tekiyou_bunrui_kojo_gokei", Storage:="_Nencho_tekiyou_bunrui_kojo_gokei", DbType:="Money")> _
    Public Property Nencho_tekiyou_bunrui_kojo_gokei() As Nullable(Of Decimal)
        Get
            Return Me._Nencho_tekiyou_bunrui_kojo_gokei
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Nencho_tekiyou_bunrui_kojo_gokei.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Nencho_tekiyou_bunrui_kojo_gokei = value
                Me.SendPropertyChanged("Nencho_tekiyou_bunrui_kojo_gokei")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="gk_koj_knfk", Storage:="_Gk_koj_knfk", DbType:="Money")> _
    Public Property Gk_koj_knfk() As Nullable(Of Decimal)
        Get
            Return Me._Gk_koj_knfk
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._Gk_koj_knfk.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Gk_koj_knfk = value
                Me.SendPropertyChanged("Gk_koj_knfk")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the optimistic-concurrency comparison LINQ to
    ''' SQL makes on update and delete. A different value in the database here alone therefore
    ''' causes no change conflict, while the other columns keep the default check.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property Sishksn_date() As Nullable(Of Date)
        Get
            Return Me._Sishksn_date
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' Compares two Nullable Dates including the time part. The same day with a different
            ' time counts as a change.
            If (Me._Sishksn_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(40), not checked for length in the setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")> _
    Public Property Sishksnusr_mei() As String
        Get
            Return Me._Sishksnusr_mei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Sishksnusr_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property
#End Region

#Region "INotifyPropertyPropertyChanging メンバー"
    ''' <summary>
    ''' Raised once per actual change, before the new value is stored. The setters raise it only
    ''' when the value differs.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    ''' <summary>
    ''' One shared instance serves every object and every property. The changing event therefore
    ''' carries no property name, and listeners learn only that something on the sender is about to
    ''' change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Overridable, so a derived class can add behaviour around the event. An override that does
    ''' not call this base method stops PropertyChanging from being raised for every property.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field Visual Basic creates for the event.
        ' It is Nothing while no handler is attached, and the check then skips raising.
        If (Me.PropertyChangingEvent IsNot Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

#End Region

#Region "INotifyPropertyChanged メンバー"
    ''' <summary>
    ''' Raised after the field holds the new value, so a handler that reads the property gets the
    ''' updated value.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Each setter passes its own name as a string literal. Renaming a property without updating
    ''' its literal leaves listeners watching the old name and missing the update.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Me.PropertyChangedEvent IsNot Nothing) Then
            ' A new argument object is created on each call, but only when at least one handler is
            ' attached.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#End Region

End Class
#End Region
End Namespace
