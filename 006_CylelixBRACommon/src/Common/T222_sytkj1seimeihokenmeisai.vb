' Maps one row to an object for LINQ to SQL under the class name, with each property bound to its
' column and backing field through its Column attribute. The key has three parts, Kaik_nend,
' Jgynusi_mei and Idx_cd, so several rows can share the first two and differ only by Idx_cd.
' Setters act only on a real change: they raise PropertyChanging before writing the field and
' PropertyChanged after it, which lets a tracking DataContext see the old state.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

Namespace Common
<Table()> Public Class T222_sytkj1seimeihokenmeisai
    Implements System.ComponentModel.INotifyPropertyChanging
    Implements System.ComponentModel.INotifyPropertyChanged
    ''' <summary>
    ''' This object is shared by every instance and every property, so PropertyChanging never says
    ''' which member is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    Private _Kaik_nend As Integer
    Private _Jgynusi_mei As String
    ''' <summary>
    ''' Idx_cd is the third key part and starts at 0 on a new object. Two new rows with the same
    ''' Kaik_nend and Jgynusi_mei would share one key unless Idx_cd is set to distinct values before
    ''' submit.
    ''' </summary>
    Private _Idx_cd As Integer
    ''' <summary>
    ''' TinyInt maps to Nullable(Of Byte), so only 0 to 255 or Nothing fit. The caller must convert
    ''' larger types, and an Integer of 300 fails that conversion.
    ''' </summary>
    Private _Hoken_kubun As System.Nullable(Of Byte)
    Private _Seimei_hoken_kaishamei As String
    Private _Seimei_hoken_kingaku As System.Nullable(Of Decimal)
    Private _Sishksn_date As System.Nullable(Of Date)
    Private _Sishksnusr_mei As String

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    <Column(Name:="kaik_nend", Storage:="_Kaik_nend", DbType:="Int NOT NULL", IsPrimaryKey:=True)> Public Property Kaik_nend() As Integer
        Get
            Return Me._Kaik_nend
        End Get
        Set(ByVal value As Integer)
            If (Me._Kaik_nend <> value) Then
                ' This is called before the field is written so listeners still see the old value.
                Me.SendPropertyChanging()
                Me._Kaik_nend = value
                Me.SendPropertyChanged("Kaik_nend")
            End If
        End Set
    End Property
    <Column(Name:="jgynusi_mei", Storage:="_Jgynusi_mei", DbType:="NVarChar(24) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> Public Property Jgynusi_mei() As String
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
    <Column(Name:="idx_cd", Storage:="_Idx_cd", DbType:="Int NOT NULL", IsPrimaryKey:=True)> Public Property Idx_cd() As Integer
        Get
            Return Me._Idx_cd
        End Get
        Set(ByVal value As Integer)
            If (Me._Idx_cd <> value) Then
                Me.SendPropertyChanging()
                Me._Idx_cd = value
                Me.SendPropertyChanged("Idx_cd")
            End If
        End Set
    End Property
    <Column(Name:="hoken_kubun", Storage:="_Hoken_kubun", DbType:="TinyInt")> Public Property Hoken_kubun() As System.Nullable(Of Byte)
        Get
            Return Me._Hoken_kubun
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._Hoken_kubun.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Hoken_kubun = value
                Me.SendPropertyChanged("Hoken_kubun")
            End If
        End Set
    End Property
    ''' <summary>
    ''' The setter does not check the NVarChar(30) limit. String.Equals is ordinal, so an edit that
    ''' changes only letter case counts as a change.
    ''' </summary>
    <Column(Name:="seimei_hoken_kaishamei", Storage:="_Seimei_hoken_kaishamei", DbType:="NVarChar(30)")> Public Property Seimei_hoken_kaishamei() As String
        Get
            Return Me._Seimei_hoken_kaishamei
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Seimei_hoken_kaishamei, value) = False) Then
                Me.SendPropertyChanging()
                Me._Seimei_hoken_kaishamei = value
                Me.SendPropertyChanged("Seimei_hoken_kaishamei")
            End If
        End Set
    End Property
    <Column(Name:="seimei_hoken_kingaku", Storage:="_Seimei_hoken_kingaku", DbType:="Money")> Public Property Seimei_hoken_kingaku() As System.Nullable(Of Decimal)
        Get
            Return Me._Seimei_hoken_kingaku
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Decimal equality ignores scale: a stored 2.0 and a new 2.00 are equal, so nothing is
            ' raised and 2.0 stays.
            If (Me._Seimei_hoken_kingaku.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Seimei_hoken_kingaku = value
                Me.SendPropertyChanged("Seimei_hoken_kingaku")
            End If
        End Set
    End Property
    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the conflict check on update and delete, while
    ''' the other columns here keep the default check.
    ''' </summary>
    <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> Public Property Sishksn_date() As System.Nullable(Of Date)
        Get
            Return Me._Sishksn_date
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._Sishksn_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property
    <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")> Public Property Sishksnusr_mei() As String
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
    ''' The event is raised only when a handler is attached, and it carries the shared arguments
    ''' with no name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Fresh arguments are created on each call so the property name reaches the listener.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
