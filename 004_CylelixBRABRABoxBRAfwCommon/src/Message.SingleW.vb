''' <summary>
''' 値型singleをオブジェクトとして扱うためのSingleWクラス。
''' このクラスはフレームワーク内部でのみ使用する。
''' </summary>
<Serializable(), CLSCompliant(True)> _
Friend Class SingleW

#Region " フィールド "

    '# Singleのラップクラス
    Private _SingleW As Single

#End Region

#Region " プロパティ "

    ''' <summary>
    ''' Singleラッププロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property SingleValue() As Single
        Set(ByVal Value As Single)
            ' No validation is done, so NaN and the infinities are stored as given.
            _SingleW = Value
        End Set
        Get
            ' Until a value is set, the default constructor leaves this at 0.
            Return _SingleW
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
    ''' <param name="SingleValue"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal SingleValue As Single)
        ' Util.IsSingleItemType recognises this wrapper only by the full name string
        ' "Cylelix.BRA.BRABox.BRAfw.Common.SingleW". Renaming or moving the class removes it from
        ' that check.
        _SingleW = SingleValue
    End Sub

#End Region

#Region " Chipで使用するオーバーライドObject "

    ''' <summary>
    ''' ToStringメソッドオーバーロード
    ''' </summary>
    ''' <param name="format"></param>
    ''' <param name="provider"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overloads Function ToString(ByVal format As String, _
                             ByVal provider As IFormatProvider) As String
        ' Formatting is delegated to Single.ToString, so Single's rules apply. For example, 1234.5
        ' with "N2" and the invariant culture gives "1,234.50".
        Return _SingleW.ToString(format, provider)
    End Function

    ''' <summary>
    ''' The provider alone picks the decimal separator, so 1.5 gives "1,5" under a culture that uses
    ''' a comma.
    ''' </summary>
    Public Overloads Function ToString(ByVal provider As IFormatProvider) As String
        Return _SingleW.ToString(provider)
    End Function

    Public Overloads Function ToString(ByVal format As String) As String
        Return _SingleW.ToString(format)
    End Function

    ''' <summary>
    ''' Overriding the parameterless form makes concatenation and display show the number rather
    ''' than the type name.
    ''' </summary>
    Public Overloads Overrides Function ToString() As String
        Return _SingleW.ToString()
    End Function

#End Region

End Class
