Namespace Common
    ''' <summary>
    ''' ログ部品内部のメッセージコード(定義)
    ''' 値は ExceptionManager.GetException の番号表に対応する。
    ''' </summary>
    Friend Enum EnumLogMessageCode
        ''' <summary>引数にnull値が指定された</summary>
        MessageCode00000M = 0
        ''' <summary>ログ出力処理の実行時エラー</summary>
        MessageCode00001M = 1
        ''' <summary>ログ設定初期化エラー</summary>
        MessageCode00007E = 7
        ''' <summary>コンフィグレーションキーに不適切な値</summary>
        MessageCode00009E = 9
        ''' <summary>コンフィグファイルの読み取り失敗</summary>
        MessageCode00015E = 15
        ''' <summary>コンフィグファイル内のキー重複</summary>
        MessageCode00016E = 16
        ''' <summary>コンフィグファイル内の属性値未定義</summary>
        MessageCode00017E = 17
    End Enum
End Namespace
