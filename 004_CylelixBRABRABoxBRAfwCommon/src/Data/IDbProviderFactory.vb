Namespace Data
''' <summary>
''' プロバイダーファクトリーに実装されているインターフェース
''' </summary>
<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
Public Interface IDbProviderFactory

    ''' <summary>
    ''' コネクションオブジェクトのインスタンスを取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property GetConnection() As IDbConnection

    ''' <summary>
    ''' コマンドオブジェクトのインスタンスの取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property GetCommand() As IDbCommand

    ''' <summary>
    ''' パラメーターオビジェクトのTypeの取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property GetParameterType() As Type

    ''' <summary>
    ''' アダプターオブジェクトのTypeの取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property GetDbDataAdapterType() As Type

    ''' <summary>
    ''' コマンドオブジェクトをトランザクション範囲内に含める設定が行われているかを取得
    ''' 当該値はプロバイダファクトリーが生成したコマンドオビジェクトから利用する
    ''' プロバイダーファクトリーに実装されるオブジェクトは、DataBaseマネージャー共通処理がコール
    ''' するメソッド実行前に当該フラグ値をコール後に戻す必要がある
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property GetIncludeCommandInTransaction() As Boolean


End Interface
End Namespace
