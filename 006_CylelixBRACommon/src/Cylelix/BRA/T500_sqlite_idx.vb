' Maps each row of a database table to a LINQ to SQL entity whose key is the pair Trkm_mei and
' File_mei. Each column lives in a private field named by the Storage attribute, so query results
' are loaded straight into the fields. Code that sets a property instead goes through a setter
' that raises PropertyChanging, writes the field and then raises PropertyChanged. These two events
' let a DataContext learn which entities were edited, and SendPropertyChanging and
' SendPropertyChanged are the only places that fire them.
Imports Cylelix.BRA.Common
Imports System.Data.Linq.Mapping


Namespace Global.Cylelix.BRA

''' <summary>
''' With no Name given, the Table attribute maps the class to a table named after the class itself,
''' T500_sqlite_idx.
''' </summary>
<Table()>
Public Class T500_sqlite_idx
    Implements ComponentModel.INotifyPropertyChanging, ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Because the Column attribute names this field as Storage, rows read from the database fill
    ''' it directly, so loading an entity raises no change events; the same holds for every field
    ''' below.
    ''' </summary>
    Private _Kain_no As String

    Private _Jgynusi_mei As String

    ''' <summary>
    ''' Nullable(Of Byte) matches the TinyInt column and lets a database NULL come back as Nothing
    ''' instead of 0.
    ''' </summary>
    Private _Gysh_kbn As System.Nullable(Of System.Byte)

    Private _Kaik_nend As System.Nullable(Of Integer)

    ''' <summary>
    ''' Dates use Nullable(Of Date), so a NULL DateTime column reads as Nothing rather than as
    ''' Date.MinValue.
    ''' </summary>
    Private _Update_date As System.Nullable(Of Date)

    Private _Trkm_mei As String

    ''' <summary>
    ''' The Bit columns are Nullable(Of Boolean), so each flag has three states: True, False, and
    ''' Nothing for NULL.
    ''' </summary>
    Private _Fdsnchntikng_flg As System.Nullable(Of Boolean)

    Private _Nogykng_flg As System.Nullable(Of Boolean)

    Private _Ssyswkdnpy_no As System.Nullable(Of Integer)

    Private _Ssk_cd As String

    Private _File_mei As String

    Private _Ver_cd As String

    Private _Pswd_flg As System.Nullable(Of Boolean)

    Private _Ht_flg As System.Nullable(Of Boolean)

    Private _Bk_mei As String

    Private _Rnkkain_no As String

    Private _Rnkkssn_no As String

    Private _Rnkkaik_nend As System.Nullable(Of Integer)

    Private _Ksn_cnt As System.Nullable(Of Integer)

    Private _Sishksn_date As System.Nullable(Of Date)

    Private _Sishksnusr_mei As String

    Private _Ssyswkdnpy_jnd_no As System.Nullable(Of Integer)

    Private _Ht_syuc_user_mei As String

    Public Event PropertyChanging(sender As Object, e As ComponentModel.PropertyChangingEventArgs) Implements ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged(sender As Object, e As ComponentModel.PropertyChangedEventArgs) Implements ComponentModel.INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' One shared args object carrying String.Empty is reused for every PropertyChanging, so
    ''' handlers learn that some property is about to change but not which one, and no object is
    ''' allocated per set.
    ''' </summary>
    Private Shared emptyChangingEventArgs As ComponentModel.PropertyChangingEventArgs = New ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' The DBType text is not enforced by this class: the setter accepts a string of any length, so
    ''' a Kain_no longer than 20 characters goes on to the database as it is.
    ''' </summary>
    <Column(Name:="kain_no", Storage:="_Kain_no", DBType:="NChar(20)")>
    Public Property Kain_no As String
        Get
            Return _Kain_no
        End Get
        Set(value As String)
            ' String.Equals on two strings compares ordinally and case-sensitively, and Nothing
            ' differs from an empty string: setting "" over Nothing raises both events, while
            ' setting "ABC" over "ABC" raises none.
            If (String.Equals(Me._Kain_no, value) = False) Then
                ' PropertyChanging is raised before the field is written so listeners can still
                ' read the old value; the order of changing, assign, then changed must be kept.
                Me.SendPropertyChanging()
                Me._Kain_no = value
                Me.SendPropertyChanged("Kain_no")
            End If
        End Set
    End Property

    <Column(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DBType:="NVarChar(12)")>
    Public Property Jgynusi_mei As String
        Get
            Return _Jgynusi_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._Jgynusi_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Jgynusi_mei = value
                Me.SendPropertyChanged("Jgynusi_mei")
            End If
        End Set
    End Property

    <Column(Name:="gysh_kbn", Storage:="_Gysh_kbn", DBType:="TinyInt")>
    Public Property Gysh_kbn As System.Nullable(Of System.Byte)
        Get
            Return _Gysh_kbn
        End Get
        Set(value As System.Nullable(Of System.Byte))
            ' The shared Object.Equals boxes both nullables, and an empty nullable boxes to
            ' Nothing: setting Nothing over Nothing compares equal and skips the events, while 3
            ' over 3 compares by value.
            If (Equals(Me._Gysh_kbn, value) = False) Then
                Me.SendPropertyChanging()
                Me._Gysh_kbn = value
                Me.SendPropertyChanged("Gysh_kbn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Int columns map to Nullable(Of Integer), where 0 and Nothing are distinct, so setting 0 over
    ''' Nothing raises both events.
    ''' </summary>
    <Column(Name:="kaik_nend", Storage:="_Kaik_nend", DBType:="Int")>
    Public Property Kaik_nend As System.Nullable(Of Integer)
        Get
            Return _Kaik_nend
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Equals(Me._Kaik_nend, value) = False) Then
                Me.SendPropertyChanging()
                Me._Kaik_nend = value
                Me.SendPropertyChanged("Kaik_nend")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves update_date out of the WHERE clause that LINQ to SQL builds for
    ''' optimistic concurrency, so a differing value in the database causes no conflict on update.
    ''' </summary>
    <Column(Name:="update_date", Storage:="_Update_date", DBType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Update_date As System.Nullable(Of Date)
        Get
            Return _Update_date
        End Get
        Set(value As System.Nullable(Of Date))
            If (Equals(Me._Update_date, value) = False) Then
                Me.SendPropertyChanging()
                Me._Update_date = value
                Me.SendPropertyChanged("Update_date")
            End If
        End Set
    End Property

    ''' <summary>
    ''' trkm_mei is one half of the composite primary key and is declared NOT NULL; the DataContext
    ''' identifies a tracked entity by Trkm_mei together with File_mei.
    ''' </summary>
    <Column(Name:="trkm_mei", Storage:="_Trkm_mei", DBType:="NVarChar(255) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property Trkm_mei As String
        Get
            Return _Trkm_mei
        End Get
        Set(value As String)
            ' LINQ to SQL rejects a change to a key member of an entity it already tracks, even
            ' though this setter itself accepts the new value and raises both events.
            If (String.Equals(Me._Trkm_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Trkm_mei = value
                Me.SendPropertyChanged("Trkm_mei")
            End If
        End Set
    End Property

    <Column(Name:="fdsnchntikng_flg", Storage:="_Fdsnchntikng_flg", DBType:="Bit")>
    Public Property Fdsnchntikng_flg As System.Nullable(Of Boolean)
        Get
            Return _Fdsnchntikng_flg
        End Get
        Set(value As System.Nullable(Of Boolean))
            If (Equals(Me._Fdsnchntikng_flg, value) = False) Then
                Me.SendPropertyChanging()
                Me._Fdsnchntikng_flg = value
                Me.SendPropertyChanged("Fdsnchntikng_flg")
            End If
        End Set
    End Property

    <Column(Name:="nogykng_flg", Storage:="_Nogykng_flg", DBType:="Bit")>
    Public Property Nogykng_flg As System.Nullable(Of Boolean)
        Get
            Return _Nogykng_flg
        End Get
        Set(value As System.Nullable(Of Boolean))
            If (Equals(Me._Nogykng_flg, value) = False) Then
                Me.SendPropertyChanging()
                Me._Nogykng_flg = value
                Me.SendPropertyChanged("Nogykng_flg")
            End If
        End Set
    End Property

    <Column(Name:="ssyswkdnpy_no", Storage:="_Ssyswkdnpy_no", DBType:="Int")>
    Public Property Ssyswkdnpy_no As System.Nullable(Of Integer)
        Get
            Return _Ssyswkdnpy_no
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Equals(Me._Ssyswkdnpy_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ssyswkdnpy_no = value
                Me.SendPropertyChanged("Ssyswkdnpy_no")
            End If
        End Set
    End Property

    <Column(Name:="ssk_cd", Storage:="_Ssk_cd", DBType:="NChar(8)")>
    Public Property Ssk_cd As String
        Get
            Return _Ssk_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Ssk_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ssk_cd = value
                Me.SendPropertyChanged("Ssk_cd")
            End If
        End Set
    End Property

    ''' <summary>
    ''' file_mei is the other key column and is marked CanBeNull False, yet the property itself
    ''' still accepts Nothing without complaint.
    ''' </summary>
    <Column(Name:="file_mei", Storage:="_File_mei", DBType:="NVarChar(75) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property File_mei As String
        Get
            Return _File_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._File_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._File_mei = value
                Me.SendPropertyChanged("File_mei")
            End If
        End Set
    End Property

    <Column(Name:="ver_cd", Storage:="_Ver_cd", DBType:="NChar(20)")>
    Public Property Ver_cd As String
        Get
            Return _Ver_cd
        End Get
        Set(value As String)
            If (String.Equals(Me._Ver_cd, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ver_cd = value
                Me.SendPropertyChanged("Ver_cd")
            End If
        End Set
    End Property

    <Column(Name:="pswd_flg", Storage:="_Pswd_flg", DBType:="Bit")>
    Public Property Pswd_flg As System.Nullable(Of Boolean)
        Get
            Return _Pswd_flg
        End Get
        Set(value As System.Nullable(Of Boolean))
            If (Equals(Me._Pswd_flg, value) = False) Then
                Me.SendPropertyChanging()
                Me._Pswd_flg = value
                Me.SendPropertyChanged("Pswd_flg")
            End If
        End Set
    End Property

    <Column(Name:="ht_flg", Storage:="_Ht_flg", DBType:="Bit")>
    Public Property Ht_flg As System.Nullable(Of System.Boolean)
        Get
            Return Me._Ht_flg
        End Get
        Set(ByVal value As System.Nullable(Of System.Boolean))
            ' Here the comparison calls Nullable(Of Boolean).Equals on the field; it gives the
            ' same results as the shared Equals used elsewhere, including True when both sides are
            ' Nothing, so the events fire only on a real change.
            If (Me._Ht_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Ht_flg = value
                Me.SendPropertyChanged("Ht_flg")
            End If
        End Set
    End Property


    <Column(Name:="bk_mei", Storage:="_Bk_mei", DBType:="NVarChar(8)")>
    Public Property Bk_mei As String
        Get
            Return _Bk_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._Bk_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Bk_mei = value
                Me.SendPropertyChanged("Bk_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The ordinal string comparison counts trailing spaces, so for this fixed-width NChar(6)
    ''' column "01" and "01 " are different values and switching between them raises both events.
    ''' </summary>
    <Column(Name:="rnkkain_no", Storage:="_Rnkkain_no", DBType:="NChar(6)")>
    Public Property Rnkkain_no As String
        Get
            Return _Rnkkain_no
        End Get
        Set(value As String)
            If (String.Equals(Me._Rnkkain_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Rnkkain_no = value
                Me.SendPropertyChanged("Rnkkain_no")
            End If
        End Set
    End Property

    <Column(Name:="rnkkssn_no", Storage:="_Rnkkssn_no", DBType:="NChar(2)")>
    Public Property Rnkkssn_no As String
        Get
            Return _Rnkkssn_no
        End Get
        Set(value As String)
            If (String.Equals(Me._Rnkkssn_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Rnkkssn_no = value
                Me.SendPropertyChanged("Rnkkssn_no")
            End If
        End Set
    End Property

    <Column(Name:="rnkkaik_nend", Storage:="_Rnkkaik_nend", DBType:="Int")>
    Public Property Rnkkaik_nend As System.Nullable(Of Integer)
        Get
            Return _Rnkkaik_nend
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Equals(Me._Rnkkaik_nend, value) = False) Then
                Me.SendPropertyChanging()
                Me._Rnkkaik_nend = value
                Me.SendPropertyChanged("Rnkkaik_nend")
            End If
        End Set
    End Property

    <Column(Name:="ksn_cnt", Storage:="_Ksn_cnt", DBType:="Int")>
    Public Property Ksn_cnt As System.Nullable(Of Integer)
        Get
            Return _Ksn_cnt
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Equals(Me._Ksn_cnt, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ksn_cnt = value
                Me.SendPropertyChanged("Ksn_cnt")
            End If
        End Set
    End Property

    ''' <summary>
    ''' As with update_date, UpdateCheck.Never keeps sishksn_date out of concurrency checks.
    ''' </summary>
    <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DBType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property Sishksn_date As System.Nullable(Of Date)
        Get
            Return _Sishksn_date
        End Get
        Set(value As System.Nullable(Of Date))
            If (Equals(Me._Sishksn_date, value) = False) Then
                Me.SendPropertyChanging()
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property

    <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DBType:="NVarChar(40)")>
    Public Property Sishksnusr_mei As String
        Get
            Return _Sishksnusr_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._Sishksnusr_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property

    <Column(Name:="ssyswkdnpy_jnd_no", Storage:="_Ssyswkdnpy_jnd_no", DBType:="Int")>
    Public Property Ssyswkdnpy_jnd_no As System.Nullable(Of Integer)
        Get
            Return _Ssyswkdnpy_jnd_no
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Equals(Me._Ssyswkdnpy_jnd_no, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ssyswkdnpy_jnd_no = value
                Me.SendPropertyChanged("Ssyswkdnpy_jnd_no")
            End If
        End Set
    End Property

    <Column(Name:="ht_syuc_user_mei", Storage:="_Ht_syuc_user_mei", DBType:="NVarChar(63)")>
    Public Property Ht_syuc_user_mei As String
        Get
            Return _Ht_syuc_user_mei
        End Get
        Set(value As String)
            If (String.Equals(Me._Ht_syuc_user_mei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ht_syuc_user_mei = value
                Me.SendPropertyChanged("Ht_syuc_user_mei")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Overridable so a subclass can add work around the notification; testing the hidden
    ''' PropertyChangingEvent field skips raising when no handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If Not (Me.PropertyChangingEvent Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(propertyName As String)
        If Not (Me.PropertyChangedEvent Is Nothing) Then
            ' A new args object is created for each call and carries the property name as written
            ' in the setter, for example "Ht_syuc_user_mei", which differs in case from the column
            ' name ht_syuc_user_mei.
            RaiseEvent PropertyChanged(Me, New ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

End Namespace
