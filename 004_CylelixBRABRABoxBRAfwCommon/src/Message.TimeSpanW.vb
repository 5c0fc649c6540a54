''' <summary>
''' 値型TimeSpanをオブジェクトとして扱うためのTimeSpanWクラス。
''' このクラスはフレームワーク内部で使用する。
''' </summary>
<Serializable(), CLSCompliant(True)> _
Friend Class TimeSpanW

#Region " フィールド "

    '# timespanのラップクラス
    Private _TimeSpanW As TimeSpan

#End Region

#Region " プロパティ "

    ''' <summary>
    ''' TimeSpanラッププロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property TimeSpanValue() As TimeSpan
        Set(ByVal Value As TimeSpan)
            _TimeSpanW = Value
        End Set
        Get
            Return _TimeSpanW
        End Get
    End Property

#End Region

#Region " コンストラクタ "

    ''' <summary>
    ''' 既定のコンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' 初期値設定コンストラクタ
    ''' </summary>
    ''' <param name="TimeSpanValue"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal TimeSpanValue As TimeSpan)
        _TimeSpanW = TimeSpanValue
    End Sub

#End Region

    Public Overrides Function ToString() As String
        Return _TimeSpanW.ToString()
    End Function

End Class
