Imports Cylelix.BRA.Common
Namespace Global.Cylelix.BRA
''' <summary>
''' エディションチェック
''' </summary>
Public Class EditionCheck

    ''' <summary>
    ''' 製品版
    ''' </summary>
    Private _productEdition As Boolean = False

    ''' <summary>
    ''' トライアル版
    ''' </summary>
    Private _trialEdition As Boolean = False

    ''' <summary>
    ''' 単品版
    ''' </summary>
    Private _singleCAEdition As Boolean = False

    ''' <summary>
    ''' 単品版
    ''' </summary>
    Private _singleREdition As Boolean = False

    ''' <summary>
    ''' 単品版(事務局)
    ''' </summary>
    Private _secretariatNetEdition As Boolean = False

    ''' <summary>
    ''' 製品AC
    ''' </summary>
    Private _productACEdition As Boolean = False

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()

        'カスタム定数を確認
        Call CheckCustomConstant()

    End Sub

    ''' <summary>
    ''' 製品版の取得
    ''' </summary>
    Public Function GetProductEdition() As Boolean
        ' All getters only read flags fixed in the constructor, so the result is the same for
        ' every call and every instance.
        Return _productEdition
    End Function

    ''' <summary>
    ''' トライアル版の取得
    ''' </summary>
    Public Function GetTrialEdition() As Boolean
        Return _trialEdition
    End Function

    ''' <summary>
    ''' 単品版(税額計算)の取得
    ''' </summary>
    Public Function GetSingleCAEdition() As Boolean
        Return _singleCAEdition
    End Function
    ''' <summary>
    ''' 単品版(出力機能)の取得
    ''' </summary>
    Public Function GetSingleREdition() As Boolean
        Return _singleREdition
    End Function

    ''' <summary>
    ''' 単品版(事務局)の取得
    ''' </summary>
    Public Function GetSecretariatNetEdition() As Boolean
        Return _secretariatNetEdition
    End Function

    ''' <summary>
    ''' 製品ACの取得
    ''' </summary>
    Public Function GetProductACEdition() As Boolean
        Return _productACEdition
    End Function

    ''' <summary>
    ''' カスタム定数を確認
    ''' </summary>
    Private Sub CheckCustomConstant()

        ' The flags are set from constants, not from any runtime input. Every instance reports the
        ' product edition and no other, and nothing in this class changes them after construction.
        _productEdition = True
        _trialEdition = False
        _singleCAEdition = False
        _singleREdition = False
        _secretariatNetEdition = False
        _productACEdition = False

    End Sub

End Class


End Namespace
