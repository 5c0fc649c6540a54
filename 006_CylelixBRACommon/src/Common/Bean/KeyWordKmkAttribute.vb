' Carries one item's values as five independent properties: a code and a name at each of two
' levels, held as strings, plus a T002_knjkmk value. There is no constructor and no logic, so each
' string stays Nothing until it is assigned. Nothing keeps the code and name properties consistent
' with KnjKmkRecord or with each other.
Namespace Common.Bean
''' <summary>
''' 補助科目のItemに保持する内容をバインドするためのbean
''' </summary>
''' <remarks></remarks>
Public Class KeyWordKmkAttribute


    ''' <summary>
    ''' 基幹科目コード
    ''' </summary>
    Private _knjKmkCd As String
    Public Property KnjKmkCd() As String
        Get
            Return Me._knjKmkCd
        End Get
        Set(value As String)
            Me._knjKmkCd = value
        End Set
    End Property

    ''' <summary>
    ''' 基幹科目名
    ''' </summary>
    Private _knjKmkMei As String
    Public Property KnjKmkMei() As String
        Get
            Return Me._knjKmkMei
        End Get
        Set(value As String)
            Me._knjKmkMei = value
        End Set
    End Property

    ''' <summary>
    ''' 補助科目コード
    ''' </summary>
    Private _hjkmkCd As String
    Public Property HjkmkCd() As String
        Get
            Return Me._hjkmkCd
        End Get
        Set(value As String)
            Me._hjkmkCd = value
        End Set
    End Property

    ''' <summary>
    ''' 補助科目名
    ''' </summary>
    Private _hjkmkMei As String
    Public Property HjkmkMei() As String
        Get
            Return Me._hjkmkMei
        End Get
        Set(value As String)
            Me._hjkmkMei = value
        End Set
    End Property

    ''' <summary>
    ''' 基幹科目情報
    ''' </summary>
    ''' <remarks>T002_knjkmkオブジェクト</remarks>
    Private _knjKmkRecord As T002_knjkmk
    ''' <summary>
    ''' The getter returns exactly what the last assignment stored. It is never filled from KnjKmkCd
    ''' or KnjKmkMei, so callers set both sides themselves.
    ''' </summary>
    Public Property KnjKmkRecord() As T002_knjkmk
        Get
            Return Me._knjKmkRecord
        End Get
        Set(value As T002_knjkmk)
            Me._knjKmkRecord = value
        End Set
    End Property
End Class
End Namespace
