' T211 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T211]DLayer「InsertT211snkb2sytms」向けinパラメータクラス
    ''' </summary>
    Public Class T211snkb2sytmsDLayer_InsertT211snkb2sytmsIn
        Public Property T211_snkb2sytms As T211_snkb2sytms
    End Class
End Namespace
