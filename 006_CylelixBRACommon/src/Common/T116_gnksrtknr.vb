' Maps one database row, keyed by a single TinyInt column, to a LINQ to SQL entity holding nine
' required decimal columns and a required date and user-name pair. Each property is backed by the
' private field named as Storage in its Column attribute, which LINQ to SQL writes directly when
' materializing a row, so loading raises no notifications. Afterwards each setter ignores an equal
' value and otherwise raises PropertyChanging, stores the value and raises PropertyChanged with
' its own name. That order lets a listener capture the original value before it is lost.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Namespace Common
    ''' <summary>
    ''' No table name is given, so the Table attribute takes it from the class name.
    ''' </summary>
    <Table>
    Public Class T116_gnksrtknr
        Implements INotifyPropertyChanging, INotifyPropertyChanged

        Private _Tiy_nen_su As Byte

        ''' <summary>
        ''' Decimal fields start at 0, which every decimal column here can hold, so an unset value
        ''' is stored as zero rather than rejected.
        ''' </summary>
        Private _Stgh_shkyak_rts_su As Decimal

        Private _Strh_shkyak_rts_su As Decimal

        Private _Kt_shkyak_rts_su As Decimal

        Private _Hs_shkyak_rts_su As Decimal

        Private _Ktgh_shkyak_rts_su As Decimal

        Private _Ktrh_shkyak_rts_su As Decimal

        Private _H24ksg_trh_shkyak_rts_su As Decimal

        Private _H24ksg_kt_shkyak_rts_su As Decimal

        Private _H24ksg_hs_shkyak_rts_su As Decimal

        Private _Sishksn_date As Date

        Private _Sishksnusr_mei As String

        ''' <summary>
        ''' Sole primary key; LINQ to SQL identifies the row by it in updates and deletes, and a
        ''' Byte allows only 256 distinct key values, 0 to 255.
        ''' </summary>
        <Column(Name:="tiy_nen_su", Storage:="_Tiy_nen_su", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)>
        Public Property Tiy_nen_su() As Byte
            Get
                Return Me._Tiy_nen_su
            End Get
            Set(ByVal value As Byte)
                If (Me._Tiy_nen_su <> value) Then
                    Me.SendPropertyChanging()
                    Me._Tiy_nen_su = value
                    Me.SendPropertyChanged("Tiy_nen_su")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Decimal(4,3) keeps four digits, three after the point, so values run from -9.999 to
        ''' 9.999; the setter applies no range check of its own.
        ''' </summary>
        <Column(Name:="stgh_shkyak_rts_su", Storage:="_Stgh_shkyak_rts_su", DbType:="Decimal(4,3) NOT NULL")>
        Public Property Stgh_shkyak_rts_su() As Decimal
            Get
                Return Me._Stgh_shkyak_rts_su
            End Get
            Set(ByVal value As Decimal)
                ' Decimal comparison ignores trailing zeros, so assigning 1.500 over 1.5 is no
                ' change and raises nothing, though the scale differs.
                If (Me._Stgh_shkyak_rts_su <> value) Then
                    Me.SendPropertyChanging()
                    Me._Stgh_shkyak_rts_su = value
                    Me.SendPropertyChanged("Stgh_shkyak_rts_su")
                End If
            End Set
        End Property

        <Column(Name:="strh_shkyak_rts_su", Storage:="_Strh_shkyak_rts_su", DbType:="Decimal(4,3) NOT NULL")>
        Public Property Strh_shkyak_rts_su() As Decimal
            Get
                Return Me._Strh_shkyak_rts_su
            End Get
            Set(ByVal value As Decimal)
                If (Me._Strh_shkyak_rts_su <> value) Then
                    Me.SendPropertyChanging()
                    Me._Strh_shkyak_rts_su = value
                    Me.SendPropertyChanged("Strh_shkyak_rts_su")
                End If
            End Set
        End Property

        <Column(Name:="kt_shkyak_rts_su", Storage:="_Kt_shkyak_rts_su", DbType:="Decimal(4,3) NOT NULL")>
        Public Property Kt_shkyak_rts_su() As Decimal
            Get
                Return Me._Kt_shkyak_rts_su
            End Get
            Set(ByVal value As Decimal)
                If (Me._Kt_shkyak_rts_su <> value) Then
                    Me.SendPropertyChanging()
                    Me._Kt_shkyak_rts_su = value
                    Me.SendPropertyChanged("Kt_shkyak_rts_su")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Decimal(6,5) gives five fractional digits but still one before the point, limiting
        ''' magnitude to 9.99999.
        ''' </summary>
        <Column(Name:="hs_shkyak_rts_su", Storage:="_Hs_shkyak_rts_su", DbType:="Decimal(6,5) NOT NULL")>
        Public Property Hs_shkyak_rts_su() As Decimal
            Get
                Return Me._Hs_shkyak_rts_su
            End Get
            Set(ByVal value As Decimal)
                If (Me._Hs_shkyak_rts_su <> value) Then
                    Me.SendPropertyChanging()
                    Me._Hs_shkyak_rts_su = value
                    Me.SendPropertyChanged("Hs_shkyak_rts_su")
                End If
            End Set
        End Property

        <Column(Name:="ktgh_shkyak_rts_su", Storage:="_Ktgh_shkyak_rts_su", DbType:="Decimal(4,3) NOT NULL")>
        Public Property Ktgh_shkyak_rts_su() As Decimal
            Get
                Return Me._Ktgh_shkyak_rts_su
            End Get
            Set(ByVal value As Decimal)
                If (Me._Ktgh_shkyak_rts_su <> value) Then
                    Me.SendPropertyChanging()
                    Me._Ktgh_shkyak_rts_su = value
                    Me.SendPropertyChanged("Ktgh_shkyak_rts_su")
                End If
            End Set
        End Property

        <Column(Name:="ktrh_shkyak_rts_su", Storage:="_Ktrh_shkyak_rts_su", DbType:="Decimal(4,3) NOT NULL")>
        Public Property Ktrh_shkyak_rts_su() As Decimal
            Get
                Return Me._Ktrh_shkyak_rts_su
            End Get
            Set(ByVal value As Decimal)
                If (Me._Ktrh_shkyak_rts_su <> value) Then
                    Me.SendPropertyChanging()
                    Me._Ktrh_shkyak_rts_su = value
                    Me.SendPropertyChanged("Ktrh_shkyak_rts_su")
                End If
            End Set
        End Property

        <Column(Name:="h24ksg_trh_shkyak_rts_su", Storage:="_H24ksg_trh_shkyak_rts_su", DbType:="Decimal(4,3) NOT NULL")>
        Public Property H24ksg_trh_shkyak_rts_su() As Decimal
            Get
                Return Me._H24ksg_trh_shkyak_rts_su
            End Get
            Set(ByVal value As Decimal)
                If (Me._H24ksg_trh_shkyak_rts_su <> value) Then
                    Me.SendPropertyChanging()
                    Me._H24ksg_trh_shkyak_rts_su = value
                    Me.SendPropertyChanged("H24ksg_trh_shkyak_rts_su")
                End If
            End Set
        End Property

        <Column(Name:="h24ksg_kt_shkyak_rts_su", Storage:="_H24ksg_kt_shkyak_rts_su", DbType:="Decimal(4,3) NOT NULL")>
        Public Property H24ksg_kt_shkyak_rts_su() As Decimal
            Get
                Return Me._H24ksg_kt_shkyak_rts_su
            End Get
            Set(ByVal value As Decimal)
                If (Me._H24ksg_kt_shkyak_rts_su <> value) Then
                    Me.SendPropertyChanging()
                    Me._H24ksg_kt_shkyak_rts_su = value
                    Me.SendPropertyChanged("H24ksg_kt_shkyak_rts_su")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Same Decimal(6,5) shape as Hs_shkyak_rts_su, unlike the other two H24ksg columns, which
        ''' use Decimal(4,3).
        ''' </summary>
        <Column(Name:="h24ksg_hs_shkyak_rts_su", Storage:="_H24ksg_hs_shkyak_rts_su", DbType:="Decimal(6,5) NOT NULL")>
        Public Property H24ksg_hs_shkyak_rts_su() As Decimal
            Get
                Return Me._H24ksg_hs_shkyak_rts_su
            End Get
            Set(ByVal value As Decimal)
                If (Me._H24ksg_hs_shkyak_rts_su <> value) Then
                    Me.SendPropertyChanging()
                    Me._H24ksg_hs_shkyak_rts_su = value
                    Me.SendPropertyChanged("H24ksg_hs_shkyak_rts_su")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Excluded from concurrency checks by UpdateCheck.Never; as a non-nullable Date it starts
        ''' below the SQL DateTime range, so it must be assigned before insert.
        ''' </summary>
        <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime NOT NULL", UpdateCheck:=UpdateCheck.Never)>
        Public Property Sishksn_date() As Date
            Get
                Return Me._Sishksn_date
            End Get
            Set(ByVal value As Date)
                If (Me._Sishksn_date <> value) Then
                    Me.SendPropertyChanging()
                    Me._Sishksn_date = value
                    Me.SendPropertyChanged("Sishksn_date")
                End If
            End Set
        End Property

        <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40) NOT NULL", CanBeNull:=False)>
        Public Property Sishksnusr_mei() As String
            Get
                Return Me._Sishksnusr_mei
            End Get
            Set(ByVal value As String)
                ' The ordinal, null-aware comparison means Nothing to Nothing raises no events,
                ' but Nothing to any string does.
                If (String.Equals(Me._Sishksnusr_mei, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._Sishksnusr_mei = value
                    Me.SendPropertyChanged("Sishksnusr_mei")
                End If
            End Set
        End Property

        ''' <summary>
        ''' LINQ to SQL can subscribe to PropertyChanging to copy an entity's original values on its
        ''' first edit instead of at load time.
        ''' </summary>
        Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Shared across all instances and reused on every raise; its empty name signals a change
        ''' without naming the property.
        ''' </summary>
        Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

        Protected Overridable Sub SendPropertyChanging()
            ' The backing delegate stays Nothing until a handler subscribes, in which case the
            ' call does nothing.
            If (Me.PropertyChangingEvent IsNot Nothing) Then
                RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
            End If
        End Sub

        Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
            If (Me.PropertyChangedEvent IsNot Nothing) Then
                ' A fresh args object per call carries the property name, so bound listeners can
                ' refresh just that value.
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
