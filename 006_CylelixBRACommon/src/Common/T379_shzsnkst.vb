' Maps each instance to one database row through LINQ to SQL attributes and announces changes to
' its properties. Every setter compares the new value with its backing field. Only when they
' differ does it raise PropertyChanging, store the value, then raise PropertyChanged with the
' property name. Because each Column names its private field as Storage, rows loaded from the
' database fill the fields directly and raise no events.
Option Explicit On

Imports System.Data.Linq.Mapping

Namespace Common
''' <summary>
''' No Name is given, so the mapped table name is the class name.
''' </summary>
<Table()>
Public Class T379_shzsnkst
    Implements System.ComponentModel.INotifyPropertyChanged
    Implements System.ComponentModel.INotifyPropertyChanging

    ''' <summary>
    ''' 情報識別子
    ''' </summary>
    ''' <remarks></remarks>
    Dim _Info_no As Integer

    ''' <summary>
    ''' 課税期間開始年月日
    ''' </summary>
    ''' <remarks></remarks>
    Dim _Kzikkn_st_date As Nullable(Of Integer)

    ''' <summary>
    ''' 課税期間開始年月日_按分
    ''' </summary>
    ''' <remarks></remarks>
    Dim _Kzikkn_st_date_anbn As Nullable(Of Integer)

    ''' <summary>
    ''' 納付税積み上げ対象フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Dim _Nwrtkri_tky_flg As Nullable(Of Boolean)

    ''' <summary>
    ''' 試算作成日
    ''' </summary>
    ''' <remarks>NULL許容</remarks>
    Dim _Sishksn_date As Nullable(Of DateTime)

    ''' <summary>
    ''' 試算作成ユーザー名
    ''' </summary>
    ''' <remarks></remarks>
    Dim _Sishksnusr_mei As String

    ''' <summary>
    ''' One shared args instance with an empty property name serves every PropertyChanging event,
    ''' which avoids an allocation per change; listeners cannot learn from it which property is
    ''' changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Public and parameterless so LINQ to SQL can construct instances while materializing query
    ''' results.
    ''' </summary>
    Public Sub New()
    End Sub


    ''' <summary>
    ''' The only primary key; the DataContext uses it to identify the row for updates and deletes.
    ''' </summary>
    <Column(Name:="info_no", Storage:="_Info_no", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property Info_no() As Integer
        Get
            Return _Info_no
        End Get
        Set(ByVal value As Integer)
            If ((_Info_no = value) = False) Then
                Me.SendPropertyChanging()
                _Info_no = value
                Me.SendPropertyChanged("Info_no")
            End If
        End Set
    End Property

    <Column(Name:="kzikkn_st_date", Storage:="_Kzikkn_st_date", DbType:="Int")> _
    Public Property Kzikkn_st_date() As Nullable(Of Integer)
        Get
            Return _Kzikkn_st_date
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Nullable Equals treats two Nothing values as equal and Nothing against any value as
            ' unequal, so both clearing a value and filling a cleared one raise the events.
            If (_Kzikkn_st_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Kzikkn_st_date = value
                Me.SendPropertyChanged("Kzikkn_st_date")
            End If
        End Set
    End Property

    <Column(Name:="kzikkn_st_date_anbn", Storage:="_Kzikkn_st_date_anbn", DbType:="Int")> _
    Public Property Kzikkn_st_date_anbn() As Nullable(Of Integer)
        Get
            Return _Kzikkn_st_date_anbn
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (_Kzikkn_st_date_anbn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Kzikkn_st_date_anbn = value
                Me.SendPropertyChanged("Kzikkn_st_date_anbn")
            End If
        End Set
    End Property

    <Column(Name:="nwrtkri_tky_flg", Storage:="_Nwrtkri_tky_flg", DbType:="Bit")> _
    Public Property Nwrtkri_tky_flg() As Nullable(Of Boolean)
        Get
            Return _Nwrtkri_tky_flg
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (_Nwrtkri_tky_flg.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Nwrtkri_tky_flg = value
                Me.SendPropertyChanged("Nwrtkri_tky_flg")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never keeps this column out of the optimistic-concurrency comparison on update,
    ''' so another user's change to this column alone does not cause a conflict.
    ''' </summary>
    <Column(Name:="sishksn_date", Storage:="_Sishksn_date", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property Sishksn_date() As Nullable(Of DateTime)
        Get
            Return _Sishksn_date
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            If (_Sishksn_date.Equals(value) = False) Then
                Me.SendPropertyChanging()
                _Sishksn_date = value
                Me.SendPropertyChanged("Sishksn_date")
            End If
        End Set
    End Property

    <Column(Name:="sishksnusr_mei", Storage:="_Sishksnusr_mei", DbType:="NVarChar(40)")> _
    Public Property Sishksnusr_mei() As String
        Get
            Return _Sishksnusr_mei
        End Get
        Set(ByVal value As String)
            ' Shared String.Equals accepts Nothing on either side and compares ordinally: Nothing
            ' and an empty string differ, and a change of letter case counts as a change.
            If (String.Equals(_Sishksnusr_mei, value) = False) Then
                Me.SendPropertyChanging()
                _Sishksnusr_mei = value
                Me.SendPropertyChanged("Sishksnusr_mei")
            End If
        End Set
    End Property

#Region "INotifyPropertyChanging メンバー"

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Runs before the field is overwritten so a tracking DataContext can still see the original
    ''' value; raising it afterwards would lose that value.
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
    ''' Raised after the field holds the new value; the args object is built only when a handler is
    ''' attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Me.PropertyChangedEvent IsNot Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#End Region

End Class
End Namespace
