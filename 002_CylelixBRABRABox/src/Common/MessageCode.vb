Namespace Common
    ''' <summary>
    ''' ログ設定(LogConfig)の検証エラーコード(定義)
    ''' 値は ExceptionManager.GetException の番号表に対応する。
    ''' </summary>
    Friend Enum MessageCode
        ''' <summary>必須のコンフィグレーションキーが定義されていない</summary>
        LibraryConfigurationError_0008 = 8
        ''' <summary>コンフィグレーションキーに不適切な値が定義されている</summary>
        LibraryConfigurationError_0009 = 9
        ''' <summary>ログ設定名が指定されていない</summary>
        LibraryConfigurationError_0011 = 11
    End Enum
End Namespace
