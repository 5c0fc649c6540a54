''' <summary>
''' 結果返却クラス
''' </summary>
<Serializable()> _
Public Class ReturnValue

#Region " フィールド定義 "

    '# システムインフォ
    Private _systemInfoOut As New SystemInfoOut

    '# データ
    Private _data As IParam

#End Region

#Region " プロパティ定義 "
    ''' <summary>
    ''' システムインフォ。処理に関する情報が格納される。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)> _
    Public Property SystemInfoOut() As SystemInfoOut
        Set(ByVal value As SystemInfoOut)
            ' The setter accepts Nothing, so the instance created with the field can be replaced
            ' by Nothing and readers must not assume a value.
            _systemInfoOut = value
        End Set
        Get
            Return _systemInfoOut
        End Get
    End Property

    ''' <summary>
    ''' 処理結果データ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)> _
    Public Property Data() As IParam
        Set(ByVal value As IParam)
            ' Unlike SystemInfoOut, Data has no default instance and stays Nothing until a caller
            ' assigns it.
            _data = value
        End Set
        Get
            Return _data
        End Get
    End Property
#End Region

End Class
