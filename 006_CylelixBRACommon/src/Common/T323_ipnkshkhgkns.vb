' Maps one row of a LINQ to SQL table onto an entity. The table takes the class name because the
' Table attribute gives no name. Five columns form the key: an Integer, a string, two Bytes and
' another Integer. Every property setter works in the same order: it compares the new value with
' the stored field, and only if they differ it raises PropertyChanging, writes the field, then
' raises PropertyChanged with the property's name. The two protected Send methods are the only
' places either event is raised, so a subclass that overrides them sees every change. The nullable
' Money amounts and the trailing date and user name columns have no key role and hold no value
' until assigned.
Imports System
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


Namespace Common
    <Table()>
    Public Class T323_ipnkshkhgkns
        Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Shared by every instance and every setter, so raising PropertyChanging allocates
        ''' nothing; its empty property name tells listeners only that some member is changing, not
        ''' which one.
        ''' </summary>
        Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

        ''' <summary>
        ''' LINQ to SQL reads and writes these fields through each column's Storage setting, so
        ''' loading a row from a query fills them directly and raises no change events.
        ''' </summary>
        Private _Kaik_nen_date As Integer

        Private _Jgynusi_mei As String

        Private _Zeiritsu_kubun As Byte

        Private _Ksnhysyk_kbn As Byte

        Private _Idx_cd As Integer

        Private _Nyur_mei As String

        Private _Syk_kmk1_kngk As System.Nullable(Of Decimal)

        Private _Syk_kmk2_kngk As System.Nullable(Of Decimal)

        Private _Kazei_shiire_daka As System.Nullable(Of Decimal)

        Private _Kazei_shiire_daka_invns As System.Nullable(Of Decimal)

        Private _Syk_kmk3_kngk As System.Nullable(Of Decimal)

        Private _Syk_kmk3_invns_kngk As System.Nullable(Of Decimal)

        Private _Syk_kmk4_kngk As System.Nullable(Of Decimal)

        Private _Syk_kmk4_invns_kngk As System.Nullable(Of Decimal)

        Private _Syk_kmk5_kngk As System.Nullable(Of Decimal)

        Private _Syk_kmk5_invns_kngk As System.Nullable(Of Decimal)

        Private _Sishksn_date As System.Nullable(Of Date)

        Private _Sishksnusr_mei As String

        ''' <summary>
        ''' Leaves every field at its default: Integer and Byte keys at 0, strings Nothing, and the
        ''' nullable amounts and date without a value.
        ''' </summary>
        Public Sub New()
            MyBase.New

        End Sub

        ''' <summary>
        ''' First of the five IsPrimaryKey members; together they form the composite identity LINQ
        ''' to SQL uses to find the row for updates and deletes.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kaik_nen_date", Name:="kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
        Public Property Kaik_nen_date() As Integer
            Get
                Return Me._Kaik_nen_date
            End Get
            Set(ByVal value As Integer)
                ' Plain value comparison, so assigning 5 over 5 raises neither event and leaves
                ' the entity unchanged for change tracking.
                If ((Me._Kaik_nen_date = value)  _
                            = false) Then
                    ' Changing must fire before the field is written so that change tracking can
                    ' capture the old value; writing first would record the new value as the
                    ' original.
                    Me.SendPropertyChanging
                    Me._Kaik_nen_date = value
                    Me.SendPropertyChanged("Kaik_nen_date")
                End If

            End Set
        End Property

        ''' <summary>
        ''' Declared NOT NULL with at most 24 characters, but the setter checks neither; a Nothing
        ''' or overlong value is refused only when the row reaches the database.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Jgynusi_mei", Name:="jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
        Public Property Jgynusi_mei() As String
            Get
                Return Me._Jgynusi_mei
            End Get
            Set(ByVal value As String)
                ' String.Equals here is ordinal and case-sensitive, so "abc" replacing "ABC"
                ' counts as a change, while Nothing replacing Nothing does not.
                If (String.Equals(Me._Jgynusi_mei, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Jgynusi_mei = value
                    Me.SendPropertyChanged("Jgynusi_mei")
                End If

            End Set
        End Property

        ''' <summary>
        ''' Byte covers exactly the TinyInt range of 0 to 255, so no value can overflow between the
        ''' column and this property.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Zeiritsu_kubun", Name:="zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)>  _
        Public Property Zeiritsu_kubun() As Byte
            Get
                Return Me._Zeiritsu_kubun
            End Get
            Set(ByVal value As Byte)
                If ((Me._Zeiritsu_kubun = value)  _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Zeiritsu_kubun = value
                    Me.SendPropertyChanged("Zeiritsu_kubun")
                End If

            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Ksnhysyk_kbn", Name:="ksnhysyk_kbn", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)>  _
        Public Property Ksnhysyk_kbn() As Byte
            Get
                Return Me._Ksnhysyk_kbn
            End Get
            Set(ByVal value As Byte)
                If ((Me._Ksnhysyk_kbn = value)  _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Ksnhysyk_kbn = value
                    Me.SendPropertyChanged("Ksnhysyk_kbn")
                End If

            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Idx_cd", Name:="idx_cd", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
        Public Property Idx_cd() As Integer
            Get
                Return Me._Idx_cd
            End Get
            Set(ByVal value As Integer)
                If ((Me._Idx_cd = value)  _
                            = false) Then
                    Me.SendPropertyChanging
                    Me._Idx_cd = value
                    Me.SendPropertyChanged("Idx_cd")
                End If

            End Set
        End Property

        ''' <summary>
        ''' Optional text column of up to 30 characters; unlike the key string it may hold Nothing.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Nyur_mei", Name:="nyur_mei", DbType:="NVarChar(30)")>  _
        Public Property Nyur_mei() As String
            Get
                Return Me._Nyur_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Nyur_mei, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Nyur_mei = value
                    Me.SendPropertyChanged("Nyur_mei")
                End If

            End Set
        End Property

        ''' <summary>
        ''' Money maps to a nullable Decimal, so a NULL column reads back as a Nullable with no
        ''' value rather than as zero.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk1_kngk", Name:="syk_kmk1_kngk", DbType:="Money")>  _
        Public Property Syk_kmk1_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk1_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                ' Nullable Equals compares the Decimals numerically, so replacing 100 with 100.00
                ' raises no events; two Nullables without values are also equal, so Nothing over
                ' Nothing is ignored.
                If (Me._Syk_kmk1_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Syk_kmk1_kngk = value
                    Me.SendPropertyChanged("Syk_kmk1_kngk")
                End If

            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk2_kngk", Name:="syk_kmk2_kngk", DbType:="Money")>  _
        Public Property Syk_kmk2_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk2_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Syk_kmk2_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Syk_kmk2_kngk = value
                    Me.SendPropertyChanged("Syk_kmk2_kngk")
                End If

            End Set
        End Property

        ''' <summary>
        ''' This column and its invns companion, like the numbered Syk_kmk pairs, are independent
        ''' nullable columns; the class computes nothing between them.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kazei_shiire_daka", Name:="kazei_shiire_daka", DbType:="Money")>  _
        Public Property Kazei_shiire_daka() As System.Nullable(Of Decimal)
            Get
                Return Me._Kazei_shiire_daka
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kazei_shiire_daka.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kazei_shiire_daka = value
                    Me.SendPropertyChanged("Kazei_shiire_daka")
                End If

            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kazei_shiire_daka_invns", Name:="kazei_shiire_daka_invns", DbType:="Money")>  _
        Public Property Kazei_shiire_daka_invns() As System.Nullable(Of Decimal)
            Get
                Return Me._Kazei_shiire_daka_invns
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Kazei_shiire_daka_invns.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Kazei_shiire_daka_invns = value
                    Me.SendPropertyChanged("Kazei_shiire_daka_invns")
                End If

            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk3_kngk", Name:="syk_kmk3_kngk", DbType:="Money")>  _
        Public Property Syk_kmk3_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk3_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Syk_kmk3_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Syk_kmk3_kngk = value
                    Me.SendPropertyChanged("Syk_kmk3_kngk")
                End If

            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk3_invns_kngk", Name:="syk_kmk3_invns_kngk", DbType:="Money")>  _
        Public Property Syk_kmk3_invns_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk3_invns_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Syk_kmk3_invns_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Syk_kmk3_invns_kngk = value
                    Me.SendPropertyChanged("Syk_kmk3_invns_kngk")
                End If

            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk4_kngk", Name:="syk_kmk4_kngk", DbType:="Money")>  _
        Public Property Syk_kmk4_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk4_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Syk_kmk4_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Syk_kmk4_kngk = value
                    Me.SendPropertyChanged("Syk_kmk4_kngk")
                End If

            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk4_invns_kngk", Name:="syk_kmk4_invns_kngk", DbType:="Money")>  _
        Public Property Syk_kmk4_invns_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk4_invns_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Syk_kmk4_invns_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Syk_kmk4_invns_kngk = value
                    Me.SendPropertyChanged("Syk_kmk4_invns_kngk")
                End If

            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk5_kngk", Name:="syk_kmk5_kngk", DbType:="Money")>  _
        Public Property Syk_kmk5_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk5_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Syk_kmk5_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Syk_kmk5_kngk = value
                    Me.SendPropertyChanged("Syk_kmk5_kngk")
                End If

            End Set
        End Property

        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Syk_kmk5_invns_kngk", Name:="syk_kmk5_invns_kngk", DbType:="Money")>  _
        Public Property Syk_kmk5_invns_kngk() As System.Nullable(Of Decimal)
            Get
                Return Me._Syk_kmk5_invns_kngk
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                If (Me._Syk_kmk5_invns_kngk.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Syk_kmk5_invns_kngk = value
                    Me.SendPropertyChanged("Syk_kmk5_invns_kngk")
                End If

            End Set
        End Property

        ''' <summary>
        ''' UpdateCheck.Never leaves this column out of the optimistic concurrency check, so a
        ''' concurrent change to it alone causes no conflict on submit, while the other non-key
        ''' columns keep the default check.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sishksn_date", Name:="sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
        Public Property Sishksn_date() As System.Nullable(Of Date)
            Get
                Return Me._Sishksn_date
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                If (Me._Sishksn_date.Equals(value) = false) Then
                    Me.SendPropertyChanging
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If

            End Set
        End Property

        ''' <summary>
        ''' Up to 40 characters and nullable; it is paired with the date above but, unlike it, stays
        ''' in the concurrency check.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sishksnusr_mei", Name:="sishksnusr_mei", DbType:="NVarChar(40)")>  _
        Public Property Sishksnusr_mei() As String
            Get
                Return Me._Sishksnusr_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Sishksnusr_mei, value) = false) Then
                    Me.SendPropertyChanging
                    Me._Sishksnusr_mei = value
                    Me.SendPropertyChanged("Sishksnusr_mei")
                End If

            End Set
        End Property

        Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

        Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Fires without a property name, so a handler cannot tell which member is about to change,
        ''' only that a write is coming.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            ' PropertyChangingEvent is the hidden delegate field that VB creates for the event; it
            ' is Nothing until a handler attaches.
            If ((Me.PropertyChangingEvent Is Nothing)  _
                        = false) Then
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If

        End Sub

        ''' <summary>
        ''' Called after the field is written, so handlers that read the property see the new value.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
            ' Testing for handlers first means no PropertyChangedEventArgs is allocated when
            ' nobody listens.
            If ((Me.PropertyChangedEvent Is Nothing)  _
                        = false) Then
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If

        End Sub

    End Class

End Namespace
