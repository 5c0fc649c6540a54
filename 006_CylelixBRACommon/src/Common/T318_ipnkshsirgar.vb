' Maps rows of a database table onto a LINQ to SQL entity keyed by six columns, with one optional
' text column, one nullable money amount, a nullable DateTime and a second text column. The
' setters use the same pattern as T317_ipnkshsshkngkar: compare, call SendPropertyChanging, store
' the private field named in Storage, then call SendPropertyChanged with the property name, doing
' nothing when the value is unchanged. LINQ to SQL loads rows straight into the fields, so only
' writes through the properties raise events.
Namespace Common
    ''' <summary>
    ''' With no Name given, the table name comes from the class name, so renaming the class changes
    ''' which table is read and written.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.TableAttribute()> _
    Public Class T318_ipnkshsirgar
        Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
        ''' <summary>
        ''' One shared instance with an empty property name is reused for every PropertyChanging
        ''' raise. Listeners learn which property changed only from PropertyChanged.
        ''' </summary>
        Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
        Private _Kaik_nen_date As Integer
        Private _Jgynusi_mei As String
        Private _Zeiritsu_kubun As Byte
        Private _Gysh_kbn As Byte
        Private _Hnsh_kmk_kbn As Byte
        Private _Idx_cd As Integer
        ''' <summary>
        ''' Nothing until set. Its column allows NULL and is NVarChar(30), a limit the setter does
        ''' not check, so a longer string fails only at the database.
        ''' </summary>
        Private _Menz_urag_ksdr_kaishknjkmk_mei As String
        ''' <summary>
        ''' The only money amount in this class. It is Nullable so that NULL reads back as Nothing
        ''' rather than 0, and the Money column keeps at most four decimal places.
        ''' </summary>
        Private _Menz_urag_ksdr_kaishksn_kngk As Nullable(Of Decimal)
        Private _Sishksn_date As Nullable(Of Date)
        Private _Sishksnusr_mei As String
        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' Six IsPrimaryKey columns (Kaik_nen_date, Jgynusi_mei, Zeiritsu_kubun, Gysh_kbn,
        ''' Hnsh_kmk_kbn and Idx_cd) together identify a row. Two objects that differ only in
        ''' Gysh_kbn, such as 1 and 2, are separate rows.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kaik_nen_date", Name:="kaik_nen_date", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
        Public Property Kaik_nen_date() As Integer
            Get
                Return Me._Kaik_nen_date
            End Get
            Set(ByVal value As Integer)
                If ((Me._Kaik_nen_date = value) _
                            = False) Then
                    Me.SendPropertyChanging()
                    Me._Kaik_nen_date = value
                    Me.SendPropertyChanged("Kaik_nen_date")
                End If
            End Set
        End Property
        ''' <summary>
        ''' NOT NULL and CanBeNull False, yet a new object holds Nothing here, so it must be set
        ''' before insert. String.Equals below treats "ABC" and "abc" as different.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Jgynusi_mei", Name:="jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
        Public Property Jgynusi_mei() As String
            Get
                Return Me._Jgynusi_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Jgynusi_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Jgynusi_mei = value
                    Me.SendPropertyChanged("Jgynusi_mei")
                End If
            End Set
        End Property
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Zeiritsu_kubun", Name:="zeiritsu_kubun", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)> _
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
        ''' TinyInt key, so values run from 0 to 255. Changing any key of an object the DataContext
        ''' already tracks is rejected by LINQ to SQL.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Gysh_kbn", Name:="gysh_kbn", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)> _
        Public Property Gysh_kbn() As Byte
            Get
                Return Me._Gysh_kbn
            End Get
            Set(ByVal value As Byte)
                If ((Me._Gysh_kbn = value) _
                            = False) Then
                    Me.SendPropertyChanging()
                    Me._Gysh_kbn = value
                    Me.SendPropertyChanged("Gysh_kbn")
                End If
            End Set
        End Property
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Hnsh_kmk_kbn", Name:="hnsh_kmk_kbn", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)> _
        Public Property Hnsh_kmk_kbn() As Byte
            Get
                Return Me._Hnsh_kmk_kbn
            End Get
            Set(ByVal value As Byte)
                If ((Me._Hnsh_kmk_kbn = value) _
                            = False) Then
                    Me.SendPropertyChanging()
                    Me._Hnsh_kmk_kbn = value
                    Me.SendPropertyChanged("Hnsh_kmk_kbn")
                End If
            End Set
        End Property
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Idx_cd", Name:="idx_cd", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
        Public Property Idx_cd() As Integer
            Get
                Return Me._Idx_cd
            End Get
            Set(ByVal value As Integer)
                If ((Me._Idx_cd = value) _
                            = False) Then
                    Me.SendPropertyChanging()
                    Me._Idx_cd = value
                    Me.SendPropertyChanged("Idx_cd")
                End If
            End Set
        End Property
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Menz_urag_ksdr_kaishknjkmk_mei", Name:="menz_urag_ksdr_kaishknjkmk_mei", DbType:="NVarChar(30)")> _
        Public Property Menz_urag_ksdr_kaishknjkmk_mei() As String
            Get
                Return Me._Menz_urag_ksdr_kaishknjkmk_mei
            End Get
            Set(ByVal value As String)
                If (String.Equals(Me._Menz_urag_ksdr_kaishknjkmk_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Menz_urag_ksdr_kaishknjkmk_mei = value
                    Me.SendPropertyChanged("Menz_urag_ksdr_kaishknjkmk_mei")
                End If
            End Set
        End Property
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Menz_urag_ksdr_kaishksn_kngk", Name:="menz_urag_ksdr_kaishksn_kngk", DbType:="Money")> _
        Public Property Menz_urag_ksdr_kaishksn_kngk() As Nullable(Of Decimal)
            Get
                Return Me._Menz_urag_ksdr_kaishksn_kngk
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                ' Nothing over Nothing raises no events, while 0 over Nothing raises both, because
                ' Nullable Equals treats Nothing as unequal to every number.
                If (Me._Menz_urag_ksdr_kaishksn_kngk.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Menz_urag_ksdr_kaishksn_kngk = value
                    Me.SendPropertyChanged("Menz_urag_ksdr_kaishksn_kngk")
                End If
            End Set
        End Property
        ''' <summary>
        ''' UpdateCheck Never keeps this column out of the optimistic concurrency check. The other
        ''' non-key columns take part in it by default.
        ''' </summary>
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sishksn_date", Name:="sishksn_date", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
        Public Property Sishksn_date() As Nullable(Of Date)
            Get
                Return Me._Sishksn_date
            End Get
            Set(ByVal value As Nullable(Of Date))
                If (Me._Sishksn_date.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property
        <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sishksnusr_mei", Name:="sishksnusr_mei", DbType:="NVarChar(40)")> _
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
        Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        ''' <summary>
        ''' Overridable so that a derived class can intercept every setter's Changing notification
        ''' in one place.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanging()
            ' Skips the raise when no handler is attached to the generated PropertyChangingEvent
            ' field.
            If (Not (Me.PropertyChangingEvent) Is Nothing) Then
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub
        ''' <summary>
        ''' Receives the literal each setter passes, which must match the property name exactly for
        ''' listeners to recognise it.
        ''' </summary>
        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
            ' Arguments are allocated only when a PropertyChanged handler is attached.
            If (Not (Me.PropertyChangedEvent) Is Nothing) Then
                RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
