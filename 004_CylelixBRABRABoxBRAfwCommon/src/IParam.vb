''' <summary>
''' 処理結果データ(ReturnValue.Data)として受け渡すクラスが実装するマーカーインタフェース。
''' </summary>
Public Interface IParam
End Interface
