Namespace Data
''' <summary>
''' コネクターに実装するインタフェイス
''' </summary>
<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
Public Interface IDbConnector
    ''' <summary>
    ''' PgDbTypeからDbTypeへの変換
    ''' </summary>
    ''' <param name="pgDbType"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function ConvertPgDbTypeToDbType(ByVal pgDbType As PgDbType) As DbType

    ''' <summary>
    ''' 文字による入力値のチェック
    ''' </summary>
    ''' <param name="pgDbType">格納先の型</param>
    ''' <param name="value">チェックする値</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function CheckParameterValue(ByVal pgDbType As PgDbType, _
                                 ByVal value As Object) As Boolean

    ''' <summary>
    ''' 文字への変換処理
    ''' </summary>
    ''' <param name="pgDbType">プロバイダ依存の型種</param>
    ''' <param name="value">値</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function GetParameterValue(ByVal pgDbType As PgDbType, _
                               ByVal value As Object) As Object

    ''' <summary>
    ''' サイズの算出処理
    ''' </summary>
    ''' <param name="pgDbType">プロバイダ依存の型種</param>
    ''' <param name="value">値</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function GetParameterSize(ByVal pgDbType As PgDbType, _
                              ByVal value As Object) As Integer

End Interface
End Namespace
