''' <summary>
''' システムインフォクラス（入力）。
''' フレームワーク・ユーザー業務ロジック間受渡し専用情報となる。
''' </summary>

<Serializable()> _
Public Class SystemInfoIn

#Region "フィールド定義"

    '# ユーザーID
    Private _userID As String = ""

    '# クライアントID（Webセッション識別文字列）
    Private _sessionID As String = ""

    '# クライアントIPアドレス
    Private _clientIPAddress As String = ""

    '# 現在ユーザー業務処理呼び出しているクラス名
    Private _currentClassName As String = ""

    '# 現在ユーザー業務処理呼び出しているメソッド名
    Private _currentMethodName As String = ""

    '# トランザクション処理指示（True：トランザクションをコントロールする）
    Private _transactCtrl As Boolean

    '# LOCK処理指示（True：LOCKをかける対象メソッド、False：LOCKをかけない対象メソッド）
    Private _lockCtrl As Boolean

    '# 実体数取得指示（True：実体数を取得する、False：実体数を取得しない）
    Private _countCtrl As Boolean

    '# 取得開始位置
    '　初期値：1（先頭から取得）
    Private _from As Integer = 1

    '# 取得件数
    Private _count As Integer

    '# 拡張フィールド1 ※拡張用
    Private _extend1 As Object

    '# 拡張フィールド2 ※拡張用
    Private _extend2 As Object

    '# DataBaseコネクションリスト
    '　フレームワークが使用する
    Private _dbConnectionList As New Hashtable

    '# DataBaseコネクション
    '　作業ユーザーがこの変数を操作する必要はない
    Private _dbConnection As Data.DbConnection

#End Region

#Region "プロパティ定義"

    ''' <summary>
    ''' ユーザーIDを設定・取得する。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)> _
    Public Property UserID() As String
        Set(ByVal value As String)
            ' The "" default only holds until a value is set. The setter stores anything,
            ' including Nothing, so readers cannot rely on getting a non-Nothing string.
            _userID = value
        End Set
        Get
            Return _userID
        End Get
    End Property

    ''' <summary>
    ''' クライアントIDを設定・取得する。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)> _
    Public Property SessionID() As String
        Set(ByVal value As String)
            ' The value is stored without any format or length check.
            _sessionID = value
        End Set
        Get
            Return _sessionID
        End Get
    End Property

    ''' <summary>
    ''' クライアントIPアドレスを設定・取得する。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)> _
    Public Property ClientIPAddress() As String
        Set(ByVal value As String)
            _clientIPAddress = value
        End Set
        Get
            Return _clientIPAddress
        End Get
    End Property

    ''' <summary>
    ''' 現在処理中のクラス名を設定・取得する。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)> _
    Public Property CurrentClassName() As String
        Set(ByVal value As String)
            ' Nothing in this class updates the name itself, so it stays "" until a caller writes
            ' it.
            _currentClassName = value
        End Set
        Get
            Return _currentClassName
        End Get
    End Property

    ''' <summary>
    ''' 現在処理中のメソッド名を設定・取得する。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)> _
    Public Property CurrentMethodName() As String
        Set(ByVal value As String)
            ' Like CurrentClassName, this stays "" until some caller assigns it.
            _currentMethodName = value
        End Set
        Get
            Return _currentMethodName
        End Get
    End Property

    ''' <summary>
    ''' トランザクション処理の有無を設定・取得する。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)> _
    Public Property TransactCtrl() As Boolean
        Set(ByVal value As Boolean)
            ' A Boolean field with no initialiser, so this is False until set.
            _transactCtrl = value
        End Set
        Get
            Return _transactCtrl
        End Get
    End Property

    ''' <summary>
    ''' LOCK処理の有無を設定・取得する。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)> _
    Public Property LockCtrl() As Boolean
        Set(ByVal value As Boolean)
            ' Defaults to False; it is independent of TransactCtrl, and no combination of the two
            ' is checked here.
            _lockCtrl = value
        End Set
        Get
            Return _lockCtrl
        End Get
    End Property

    ''' <summary>
    ''' 実体数を取得するかどうかの有無を設定・取得する。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)> _
    Public Property CountCtrl() As Boolean
        Set(ByVal value As Boolean)
            ' Defaults to False. It is separate from Count, so setting one has no effect on the
            ' other.
            _countCtrl = value
        End Set
        Get
            Return _countCtrl
        End Get
    End Property

    ''' <summary>
    ''' 取得開始位置
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)> _
    Public Property From() As Integer
        Set(ByVal value As Integer)
            ' No range check is made, so 0 or negative values are stored unchanged and the default
            ' of 1 holds only until the first assignment.
            _from = value
        End Set
        Get
            Return _from
        End Get
    End Property

    ''' <summary>
    ''' 取得件数
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)> _
    Public Property Count() As Integer
        Set(ByVal value As Integer)
            ' Defaults to 0, and like From it is stored without validation.
            _count = value
        End Set
        Get
            Return _count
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
            ' The property is typed Object, so value types are boxed and readers must cast back.
            ' If the instance is binary-serialized, whatever is stored here must itself be
            ' serializable.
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
            ' Same rules as Extend1; the two slots are independent of each other.
            _extend2 = value
        End Set
        Get
            Return _extend2
        End Get
    End Property

    ''' <summary>
    ''' DbConnectionリストを格納するプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Property DbConnectionList() As Hashtable
        Set(ByVal value As Hashtable)
            ' The setter replaces the table created at construction rather than merging into it.
            ' Nothing is accepted, after which the getter returns Nothing.
            _dbConnectionList = value
        End Set
        Get
            ' The getter returns the live table, not a copy. Entries added through one reference
            ' are seen by all code sharing this SystemInfoIn.
            Return _dbConnectionList
        End Get
    End Property

    ''' <summary>
    ''' 現在処理のDBコネクションを設定・取得する。
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)> _
    Public Property Connection() As Data.DbConnection
        Set(ByVal value As Data.DbConnection)
            ' Setting Connection does not touch DbConnectionList, and the reverse holds too;
            ' keeping them consistent is up to the caller.
            _dbConnection = value
        End Set
        Get
            ' Returns Nothing until a connection has been assigned.
            Return _dbConnection
        End Get
    End Property

#End Region

End Class
