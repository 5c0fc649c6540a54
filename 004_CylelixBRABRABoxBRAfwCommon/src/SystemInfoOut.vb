''' <summary>
''' システムインフォクラス（出力）。
''' フレームワーク・ユーザー業務ロジック間受渡し専用情報となる。
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class SystemInfoOut

#Region " フィールド定義 "

    '# エラーコード
    Private _errorCode As String

    '# エラーメッセージ
    Private _errorMessage As String

    '# エラー例外
    Private _errorException As Exception

    '# 件数（ヒット総件数）
    Private _totalCount As Integer

    '# 件数（取得要求件数）
    Private _hitCount As Integer

    '# 拡張フィールド1 ※拡張用
    Private _extend1 As Object

    '# 拡張フィールド2 ※拡張用
    Private _extend2 As Object

#End Region

#Region " プロパティ定義 "

    ''' <summary>
    ''' エラーコードの設定・取得する prop
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Property ErrorCode() As String
        Set(ByVal value As String)
            ' The field has no initialiser, so this reads Nothing until set, unlike the string
            ' fields of SystemInfoIn, which start as "".
            _errorCode = value
        End Set
        Get
            Return _errorCode
        End Get
    End Property

    ''' <summary>
    ''' エラーメッセージの設定・取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Property ErrorMessage() As String
        Set(ByVal value As String)
            ' The message is stored independently of ErrorCode. Nothing here keeps the code and
            ' the message consistent with each other.
            _errorMessage = value
        End Set
        Get
            Return _errorMessage
        End Get
    End Property

    ''' <summary>
    ''' エラー例外を格納する。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Property ErrorException() As Exception
        Set(ByVal value As Exception)
            ' The exception is held by reference, so later changes to that object, such as its
            ' Data collection, show through this property.
            _errorException = value
        End Set
        Get
            Return _errorException
        End Get
    End Property

    ''' <summary>
    ''' 件数（ヒット総件数）
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)> _
    Public Property TotalCount() As Integer
        Set(ByVal value As Integer)
            ' Defaults to 0. No relation to HitCount is enforced, so HitCount may be set larger
            ' than TotalCount.
            _totalCount = value
        End Set
        Get
            Return _totalCount
        End Get
    End Property

    ''' <summary>
    ''' 件数（実際の取得件数）
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)> _
    Public Property HitCount() As Integer
        Set(ByVal value As Integer)
            ' Defaults to 0, and like TotalCount it is stored without any check.
            _hitCount = value
        End Set
        Get
            Return _hitCount
        End Get
    End Property

    ''' <summary>
    ''' このプロパティは拡張用である。標準プロパティ化の要望があれば、拡張されたプロパティを追加する。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Property Extend1() As Object
        Set(ByVal value As Object)
            ' Typed Object, so value types are boxed and readers must cast the value back to its
            ' stored type.
            _extend1 = value
        End Set
        Get
            Return _extend1
        End Get
    End Property

    ''' <summary>
    ''' このプロパティは拡張用である。標準プロパティ化の要望があれば、拡張されたプロパティを追加する。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Property Extend2() As Object
        Set(ByVal value As Object)
            ' Independent of Extend1 and of the Extend fields on SystemInfoIn; nothing copies
            ' values between them.
            _extend2 = value
        End Set
        Get
            Return _extend2
        End Get
    End Property

#End Region

End Class
