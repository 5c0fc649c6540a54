''' <summary>
''' Holds the fields of one era section: name, short name, symbol, code and an inclusive start and
''' end date. EraManager fills one instance per section, after checking that both dates exist and
''' that the start is not after the end. It stores that same instance in its ordered list and in
''' every lookup table, so setting a property on an instance obtained from any of them changes what
''' all other callers see.
''' </summary>
Friend Class EraStruct

    Private _EraName As String
    Private _EraShortName As String
    Private _EraSymbol As String
    Private _EraCode As String
    Private _StartDateTime As DateTime
    Private _EndDateTime As DateTime

    Public Sub New()
    End Sub

    Public Property EraName() As String
        Get
            Return _EraName
        End Get
        Set(ByVal value As String)
            _EraName = value
        End Set
    End Property

    Public Property EraShortName() As String
        Get
            Return _EraShortName
        End Get
        Set(ByVal value As String)
            _EraShortName = value
        End Set
    End Property

    Public Property EraSymbol() As String
        Get
            Return _EraSymbol
        End Get
        Set(ByVal value As String)
            _EraSymbol = value
        End Set
    End Property

    Public Property EraCode() As String
        Get
            Return _EraCode
        End Get
        Set(ByVal value As String)
            _EraCode = value
        End Set
    End Property

    Public Property StartDateTime() As DateTime
        Get
            Return _StartDateTime
        End Get
        Set(ByVal value As DateTime)
            _StartDateTime = value
        End Set
    End Property

    Public Property EndDateTime() As DateTime
        Get
            Return _EndDateTime
        End Get
        Set(ByVal value As DateTime)
            _EndDateTime = value
        End Set
    End Property

End Class
