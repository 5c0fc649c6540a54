' Maps one row of a database table onto a LINQ to SQL entity. The row has a two-column primary
' key, a run of nullable money columns, repeated groups of three-character code columns paired
' with short name columns, and a date and user-name pair. Every property follows one pattern:
' compare the incoming value with the backing field, and only on a difference raise
' PropertyChanging, store the value, then raise PropertyChanged with the property name. A
' DataContext that tracks this object relies on that order to snapshot original values before the
' first edit, and data-bound UI can listen to the same events.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Namespace Common

    ''' <summary>
    ''' Table carries no Name, so LINQ to SQL maps this class to a table named like the class. The
    ''' Column attributes below supply each column's name, SQL type, nullability and key membership.
    ''' </summary>
    <Table()>
    Public Class T328_ksn1fdsn_syn
        Implements INotifyPropertyChanging, INotifyPropertyChanged

        ''' <summary>
        ''' One instance is shared by every object and every property, so PropertyChanging always
        ''' arrives with an empty property name. A listener learns only that this object is about to
        ''' change, not which member. Reusing it avoids allocating event arguments on each set.
        ''' </summary>
        Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

        ''' <summary>
        ''' Each Column attribute names its backing field as Storage, so LINQ to SQL writes these
        ''' fields directly when it materialises a row from a query; no setter runs then and no
        ''' events are raised for loaded values.
        ''' </summary>
        Private _Kaik_nen_date As Integer

        Private _Jgynusi_mei As String

        ''' <summary>
        ''' Money columns use Nullable(Of Decimal) so a database NULL reads back as Nothing rather
        ''' than 0; the setters treat Nothing and 0 as different values.
        ''' </summary>
        Private _Chinti_kngk As Nullable(Of Decimal)

        Private _Rkn_skkn_kosn_kngk As Nullable(Of Decimal)

        Private _Shny1_kngk As Nullable(Of Decimal)

        Private _Soz_kok_kngk As Nullable(Of Decimal)

        Private _Sonpo_kngk As Nullable(Of Decimal)

        Private _Shzn_kngk As Nullable(Of Decimal)

        Private _Gnk_shkyk_kngk As Nullable(Of Decimal)

        Private _Rsh_krir_kngk As Nullable(Of Decimal)

        Private _Jidi_ychn_kngk As Nullable(Of Decimal)

        Private _Kyr_chng_kngk As Nullable(Of Decimal)

        Private _Keh1_kngk As Nullable(Of Decimal)

        Private _Keh2_kngk As Nullable(Of Decimal)

        Private _Keh3_kngk As Nullable(Of Decimal)

        Private _Keh4_kngk As Nullable(Of Decimal)

        Private _Keh5_kngk As Nullable(Of Decimal)

        Private _Keh_oth_kngk As Nullable(Of Decimal)

        ''' <summary>
        ''' Codes and names come in groups of three: a Kmk code, an Hjkmk code and a lvl_mei name,
        ''' once for shny1 and once for each of levels 1 through 5. No member links the members of a
        ''' group.
        ''' </summary>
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

        Private _Shny_kngk_sum As Nullable(Of Decimal)

        Private _Keh_kngk_sum As Nullable(Of Decimal)

        Private _Sabk_kngk As Nullable(Of Decimal)

        Private _Sishksn_date As Nullable(Of Date)

        Private _Sishksnusr_mei As String

        ''' <summary>
        ''' First half of the composite primary key. It is a non-nullable Integer matching Int NOT
        ''' NULL, so a new instance holds 0 until assigned. Together with Jgynusi_mei it forms the
        ''' identity LINQ to SQL uses to track and look up this entity, so changing either on an
        ''' attached instance is refused when changes are submitted.
        ''' </summary>
        <Column(Storage:="_Kaik_nen_date", Name:="kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
        Public Property Kaik_nen_date() As Integer
            Get
                Return Me._Kaik_nen_date
            End Get
            Set(ByVal value As Integer)
                ' Assigning the value already held returns without raising either event. For
                ' example, setting 2023 over 2023 leaves the entity unmodified as far as the
                ' change tracker is concerned.
                If ((Me._Kaik_nen_date = value) _
                  = False) Then
                    ' Raised before the field changes so a tracker can record the original value.
                    ' If the assignment came first, the tracker would capture the new value as the
                    ' original and the update would be lost.
                    Me.SendPropertyChanging()
                    Me._Kaik_nen_date = value
                    ' The name string has to match the property name exactly, because binding
                    ' listeners match on it.
                    Me.SendPropertyChanged("Kaik_nen_date")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Second key column. CanBeNull False and NOT NULL describe the database column only. The
        ''' setter itself accepts Nothing or text longer than 24 characters; those limits are
        ''' applied by the database when the row is written.
        ''' </summary>
        <Column(Storage:="_Jgynusi_mei", Name:="jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
        Public Property Jgynusi_mei() As String
            Get
                Return Me._Jgynusi_mei
            End Get
            Set(ByVal value As String)
                ' String.Equals(String, String) is ordinal and case-sensitive, and treats two
                ' Nothing values as equal. So changing "abc" to "ABC" counts as a change, and
                ' Nothing against an empty string does not match either.
                If (String.Equals(Me._Jgynusi_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Jgynusi_mei = value
                    Me.SendPropertyChanged("Jgynusi_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Money is SQL Server's fixed four-decimal type. A Decimal carrying more decimal places
        ''' than that cannot be stored exactly, so a later read may return a slightly different
        ''' value than the one set here.
        ''' </summary>
        <Column(Storage:="_Chinti_kngk", Name:="chinti_kngk", DbType:="Money")>
        Public Property Chinti_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Chinti_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                ' Nullable(Of Decimal).Equals is True when both are Nothing or both hold
                ' numerically equal values. Decimal equality ignores scale, so writing 1.00 over
                ' 1.0 raises no events and the field keeps 1.0, while writing 0 over Nothing is a
                ' change.
                If (Me._Chinti_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Chinti_kngk = value
                    Me.SendPropertyChanged("Chinti_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Each amount property from here through Keh_oth_kngk uses the same equality test and
        ''' event order as Chinti_kngk and differs only in the field and column it maps.
        ''' </summary>
        <Column(Storage:="_Rkn_skkn_kosn_kngk", Name:="rkn_skkn_kosn_kngk", DbType:="Money")>
        Public Property Rkn_skkn_kosn_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Rkn_skkn_kosn_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Rkn_skkn_kosn_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Rkn_skkn_kosn_kngk = value
                    Me.SendPropertyChanged("Rkn_skkn_kosn_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Shny1_kngk", Name:="shny1_kngk", DbType:="Money")>
        Public Property Shny1_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Shny1_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Shny1_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Shny1_kngk = value
                    Me.SendPropertyChanged("Shny1_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Soz_kok_kngk", Name:="soz_kok_kngk", DbType:="Money")>
        Public Property Soz_kok_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Soz_kok_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Soz_kok_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Soz_kok_kngk = value
                    Me.SendPropertyChanged("Soz_kok_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Sonpo_kngk", Name:="sonpo_kngk", DbType:="Money")>
        Public Property Sonpo_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Sonpo_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Sonpo_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sonpo_kngk = value
                    Me.SendPropertyChanged("Sonpo_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Shzn_kngk", Name:="shzn_kngk", DbType:="Money")>
        Public Property Shzn_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Shzn_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Shzn_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Shzn_kngk = value
                    Me.SendPropertyChanged("Shzn_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Gnk_shkyk_kngk", Name:="gnk_shkyk_kngk", DbType:="Money")>
        Public Property Gnk_shkyk_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Gnk_shkyk_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Gnk_shkyk_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Gnk_shkyk_kngk = value
                    Me.SendPropertyChanged("Gnk_shkyk_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Rsh_krir_kngk", Name:="rsh_krir_kngk", DbType:="Money")>
        Public Property Rsh_krir_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Rsh_krir_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Rsh_krir_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Rsh_krir_kngk = value
                    Me.SendPropertyChanged("Rsh_krir_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Jidi_ychn_kngk", Name:="jidi_ychn_kngk", DbType:="Money")>
        Public Property Jidi_ychn_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Jidi_ychn_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Jidi_ychn_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Jidi_ychn_kngk = value
                    Me.SendPropertyChanged("Jidi_ychn_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Kyr_chng_kngk", Name:="kyr_chng_kngk", DbType:="Money")>
        Public Property Kyr_chng_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Kyr_chng_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Kyr_chng_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kyr_chng_kngk = value
                    Me.SendPropertyChanged("Kyr_chng_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Keh1 through Keh5 and Keh_oth form a numbered series of parallel money columns. Setting
        ''' one of them leaves Keh_kngk_sum untouched, since no setter here recalculates any other
        ''' member.
        ''' </summary>
        <Column(Storage:="_Keh1_kngk", Name:="keh1_kngk", DbType:="Money")>
        Public Property Keh1_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Keh1_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Keh1_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Keh1_kngk = value
                    Me.SendPropertyChanged("Keh1_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Keh2_kngk", Name:="keh2_kngk", DbType:="Money")>
        Public Property Keh2_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Keh2_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Keh2_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Keh2_kngk = value
                    Me.SendPropertyChanged("Keh2_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Keh3_kngk", Name:="keh3_kngk", DbType:="Money")>
        Public Property Keh3_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Keh3_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Keh3_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Keh3_kngk = value
                    Me.SendPropertyChanged("Keh3_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Keh4_kngk", Name:="keh4_kngk", DbType:="Money")>
        Public Property Keh4_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Keh4_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Keh4_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Keh4_kngk = value
                    Me.SendPropertyChanged("Keh4_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Keh5_kngk", Name:="keh5_kngk", DbType:="Money")>
        Public Property Keh5_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Keh5_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Keh5_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Keh5_kngk = value
                    Me.SendPropertyChanged("Keh5_kngk")
                End If
            End Set
        End Property

        <Column(Storage:="_Keh_oth_kngk", Name:="keh_oth_kngk", DbType:="Money")>
        Public Property Keh_oth_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Keh_oth_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Keh_oth_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Keh_oth_kngk = value
                    Me.SendPropertyChanged("Keh_oth_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' NChar(3) is fixed-length, so shorter codes come back from the database padded with
        ''' trailing spaces. Writing "A" over a loaded "A  " is an ordinal mismatch, raises both
        ''' events and marks the row changed.
        ''' </summary>
        <Column(Storage:="_Kmk_shny1_cd", Name:="kmk_shny1_cd", DbType:="NChar(3)")>
        Public Property Kmk_shny1_cd() As String
            Get
                Return Me._Kmk_shny1_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kmk_shny1_cd, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kmk_shny1_cd = value
                    Me.SendPropertyChanged("Kmk_shny1_cd")
                End If
            End Set
        End Property

        <Column(Storage:="_Hjkmk_shny1_cd", Name:="hjkmk_shny1_cd", DbType:="NChar(3)")>
        Public Property Hjkmk_shny1_cd() As String
            Get
                Return Me._Hjkmk_shny1_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Hjkmk_shny1_cd, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Hjkmk_shny1_cd = value
                    Me.SendPropertyChanged("Hjkmk_shny1_cd")
                End If
            End Set
        End Property

        ''' <summary>
        ''' NVarChar(12) keeps text unpadded. The setter neither trims nor checks length, so
        ''' whatever string is given is what LINQ to SQL sends on submit.
        ''' </summary>
        <Column(Storage:="_Kmk_shny1_lvl_mei", Name:="kmk_shny1_lvl_mei", DbType:="NVarChar(12)")>
        Public Property Kmk_shny1_lvl_mei() As String
            Get
                Return Me._Kmk_shny1_lvl_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kmk_shny1_lvl_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kmk_shny1_lvl_mei = value
                    Me.SendPropertyChanged("Kmk_shny1_lvl_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Level 1 of five parallel code groups. Setting a code does not clear or refresh the
        ''' matching Hjkmk code or lvl_mei name; each is stored independently.
        ''' </summary>
        <Column(Storage:="_Kmk1_cd", Name:="kmk1_cd", DbType:="NChar(3)")>
        Public Property Kmk1_cd() As String
            Get
                Return Me._Kmk1_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kmk1_cd, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kmk1_cd = value
                    Me.SendPropertyChanged("Kmk1_cd")
                End If
            End Set
        End Property

        <Column(Storage:="_Hjkmk1_cd", Name:="hjkmk1_cd", DbType:="NChar(3)")>
        Public Property Hjkmk1_cd() As String
            Get
                Return Me._Hjkmk1_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Hjkmk1_cd, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Hjkmk1_cd = value
                    Me.SendPropertyChanged("Hjkmk1_cd")
                End If
            End Set
        End Property

        <Column(Storage:="_Kmk1_lvl_mei", Name:="kmk1_lvl_mei", DbType:="NVarChar(12)")>
        Public Property Kmk1_lvl_mei() As String
            Get
                Return Me._Kmk1_lvl_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kmk1_lvl_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kmk1_lvl_mei = value
                    Me.SendPropertyChanged("Kmk1_lvl_mei")
                End If
            End Set
        End Property

        <Column(Storage:="_Kmk2_cd", Name:="kmk2_cd", DbType:="NChar(3)")>
        Public Property Kmk2_cd() As String
            Get
                Return Me._Kmk2_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kmk2_cd, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kmk2_cd = value
                    Me.SendPropertyChanged("Kmk2_cd")
                End If
            End Set
        End Property

        <Column(Storage:="_Hjkmk2_cd", Name:="hjkmk2_cd", DbType:="NChar(3)")>
        Public Property Hjkmk2_cd() As String
            Get
                Return Me._Hjkmk2_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Hjkmk2_cd, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Hjkmk2_cd = value
                    Me.SendPropertyChanged("Hjkmk2_cd")
                End If
            End Set
        End Property

        <Column(Storage:="_Kmk2_lvl_mei", Name:="kmk2_lvl_mei", DbType:="NVarChar(12)")>
        Public Property Kmk2_lvl_mei() As String
            Get
                Return Me._Kmk2_lvl_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kmk2_lvl_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kmk2_lvl_mei = value
                    Me.SendPropertyChanged("Kmk2_lvl_mei")
                End If
            End Set
        End Property

        <Column(Storage:="_Kmk3_cd", Name:="kmk3_cd", DbType:="NChar(3)")>
        Public Property Kmk3_cd() As String
            Get
                Return Me._Kmk3_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kmk3_cd, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kmk3_cd = value
                    Me.SendPropertyChanged("Kmk3_cd")
                End If
            End Set
        End Property

        <Column(Storage:="_Hjkmk3_cd", Name:="hjkmk3_cd", DbType:="NChar(3)")>
        Public Property Hjkmk3_cd() As String
            Get
                Return Me._Hjkmk3_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Hjkmk3_cd, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Hjkmk3_cd = value
                    Me.SendPropertyChanged("Hjkmk3_cd")
                End If
            End Set
        End Property

        <Column(Storage:="_Kmk3_lvl_mei", Name:="kmk3_lvl_mei", DbType:="NVarChar(12)")>
        Public Property Kmk3_lvl_mei() As String
            Get
                Return Me._Kmk3_lvl_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kmk3_lvl_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kmk3_lvl_mei = value
                    Me.SendPropertyChanged("Kmk3_lvl_mei")
                End If
            End Set
        End Property

        <Column(Storage:="_Kmk4_cd", Name:="kmk4_cd", DbType:="NChar(3)")>
        Public Property Kmk4_cd() As String
            Get
                Return Me._Kmk4_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kmk4_cd, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kmk4_cd = value
                    Me.SendPropertyChanged("Kmk4_cd")
                End If
            End Set
        End Property

        <Column(Storage:="_Hjkmk4_cd", Name:="hjkmk4_cd", DbType:="NChar(3)")>
        Public Property Hjkmk4_cd() As String
            Get
                Return Me._Hjkmk4_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Hjkmk4_cd, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Hjkmk4_cd = value
                    Me.SendPropertyChanged("Hjkmk4_cd")
                End If
            End Set
        End Property

        <Column(Storage:="_Kmk4_lvl_mei", Name:="kmk4_lvl_mei", DbType:="NVarChar(12)")>
        Public Property Kmk4_lvl_mei() As String
            Get
                Return Me._Kmk4_lvl_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kmk4_lvl_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kmk4_lvl_mei = value
                    Me.SendPropertyChanged("Kmk4_lvl_mei")
                End If
            End Set
        End Property

        <Column(Storage:="_Kmk5_cd", Name:="kmk5_cd", DbType:="NChar(3)")>
        Public Property Kmk5_cd() As String
            Get
                Return Me._Kmk5_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kmk5_cd, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kmk5_cd = value
                    Me.SendPropertyChanged("Kmk5_cd")
                End If
            End Set
        End Property

        <Column(Storage:="_Hjkmk5_cd", Name:="hjkmk5_cd", DbType:="NChar(3)")>
        Public Property Hjkmk5_cd() As String
            Get
                Return Me._Hjkmk5_cd
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Hjkmk5_cd, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Hjkmk5_cd = value
                    Me.SendPropertyChanged("Hjkmk5_cd")
                End If
            End Set
        End Property

        <Column(Storage:="_Kmk5_lvl_mei", Name:="kmk5_lvl_mei", DbType:="NVarChar(12)")>
        Public Property Kmk5_lvl_mei() As String
            Get
                Return Me._Kmk5_lvl_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Kmk5_lvl_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Kmk5_lvl_mei = value
                    Me.SendPropertyChanged("Kmk5_lvl_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Stored as its own column. This class never computes it from the individual amounts, and
        ''' setting it does not check that it matches them.
        ''' </summary>
        <Column(Storage:="_Shny_kngk_sum", Name:="shny_kngk_sum", DbType:="Money")>
        Public Property Shny_kngk_sum() As Nullable(Of Decimal)
            Get
                Return Me._Shny_kngk_sum
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Shny_kngk_sum.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Shny_kngk_sum = value
                    Me.SendPropertyChanged("Shny_kngk_sum")
                End If
            End Set
        End Property

        <Column(Storage:="_Keh_kngk_sum", Name:="keh_kngk_sum", DbType:="Money")>
        Public Property Keh_kngk_sum() As Nullable(Of Decimal)
            Get
                Return Me._Keh_kngk_sum
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Keh_kngk_sum.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Keh_kngk_sum = value
                    Me.SendPropertyChanged("Keh_kngk_sum")
                End If
            End Set
        End Property

        <Column(Storage:="_Sabk_kngk", Name:="sabk_kngk", DbType:="Money")>
        Public Property Sabk_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Sabk_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                If (Me._Sabk_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sabk_kngk = value
                    Me.SendPropertyChanged("Sabk_kngk")
                End If
            End Set
        End Property

        ''' <summary>
        ''' UpdateCheck.Never leaves this column out of the WHERE clause LINQ to SQL builds for
        ''' optimistic concurrency on update and delete. Another writer changing only this value
        ''' therefore causes no change conflict. Every other column here keeps the default check.
        ''' </summary>
        <Column(Storage:="_Sishksn_date", Name:="sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
        Public Property Sishksn_date() As Nullable(Of Date)
            Get
                Return Me._Sishksn_date
            End Get
            Set(ByVal value As Nullable(Of Date))
                ' Nullable(Of Date).Equals compares exact ticks. Because the SQL DateTime type
                ' stores coarser fractions of a second, a value set here and later read back can
                ' compare unequal and count as a change.
                If (Me._Sishksn_date.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Paired by name with Sishksn_date but not kept in step with it: each is set on its own,
        ''' and this column, unlike the date, is part of the concurrency check.
        ''' </summary>
        <Column(Storage:="_Sishksnusr_mei", Name:="sishksnusr_mei", DbType:="NVarChar(40)")>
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

        ''' <summary>
        ''' VB generates the PropertyChangingEvent backing field for this event, and
        ''' SendPropertyChanging tests that field before raising.
        ''' </summary>
        Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

        ''' <summary>
        ''' Raised after each successful set, carrying the exact property name passed by the setter.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Overridable so a subclass can add work before every property change. An override that
        ''' skips the base call stops PropertyChanging for all properties, which leaves a tracking
        ''' DataContext without original-value snapshots.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            ' The backing field is Nothing until a handler is attached, for example when a
            ' DataContext begins tracking this object. With no listener, nothing is raised.
            If (Not (Me.PropertyChangingEvent) Is Nothing) Then
                ' Passes the shared empty-name arguments rather than the property name. Handlers
                ' must not rely on PropertyName here.
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If

        End Sub

        ''' <summary>
        ''' Called last in each setter, after the field already holds the new value, so handlers
        ''' that read the property back see the updated value.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
            ' Checking for listeners first means PropertyChangedEventArgs is only allocated when
            ' someone has subscribed.
            If (Not (Me.PropertyChangedEvent) Is Nothing) Then
                ' A new argument object is created per call to carry the property name, unlike the
                ' single shared empty one used for PropertyChanging.
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If

        End Sub

    End Class

End Namespace
