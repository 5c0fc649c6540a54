''' <summary>
''' 業務部品(データアクセス層など)の基底クラス。DB接続・ログ出力の機能を継承し、結果の返却を受け持つ。
''' </summary>
<Serializable()>
Public MustInherit Class PgFrameworkBaseV2
    Inherits Data.PgDbBase

    ''' <summary>
    ''' 処理情報と処理結果データから返却値を作成する。
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)>
    Protected Function CreateReturnValue(ByVal systemInfoOut As SystemInfoOut, ByVal data As IParam) As ReturnValue
        ' The two given values are paired in a new ReturnValue without any checks, so Nothing
        ' passes through as Nothing.
        Dim result As New ReturnValue
        result.SystemInfoOut = systemInfoOut
        result.Data = data
        Return result
    End Function

End Class
