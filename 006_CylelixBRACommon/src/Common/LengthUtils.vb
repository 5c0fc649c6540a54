Option Strict On

Namespace Common
    ''' <summary>
    ''' 長さユーティリティ。
    ''' </summary>
    Public NotInheritable Class LengthUtils
        ''' <summary>
        ''' Private constructor, so this class holds only shared conversions and cannot be
        ''' instantiated; NotInheritable also blocks subclassing.
        ''' </summary>
        Private Sub New() ' インスタンス化できません
        End Sub
        ''' <summary>
        ''' ミリメートル単位の長さをDIPs単位に変換します。
        ''' </summary>
        ''' <param name="millimeters">ミリメートル単位の長さ。</param>
        ''' <returns>DIPs単位の長さ。</returns>
        Public Shared Function ConvertMillimetersToDIPs(ByVal millimeters As Double) As Double
            ' 1 インチ = 96 DIPs/inch（固定値）
            ' 1 インチ = 25.4 ｍｍ（定義値）
            ' 1 DIPs = 25.4 / 96 ｍｍ
            ' ミリメートル単位から上記の値に換算する
            Return millimeters * 96 / 25.4
        End Function
        ''' <summary>
        ''' DIPs単位の長さをミリメートル単位に変換します。
        ''' </summary>
        ''' <param name="dips">DIPs単位の長さ。</param>
        ''' <returns>ミリメートル単位の長さ。</returns>
        Public Shared Function ConvertDIPsToMillimeters(ByVal dips As Double) As Double
            ' 1 インチ = 96 DIPs/inch（固定値）
            ' 1 インチ = 25.4 ｍｍ（定義値）
            ' 1 DIPs = 25.4 / 96 ｍｍ
            ' DIPs 単位から上記の値に換算する
            Return dips * 25.4 / 96
        End Function
        ''' <summary>
        ''' twips単位の長さをミリメートル単位に変換します。
        ''' </summary>
        ''' <param name="twips">twips単位の長さ</param>
        ''' <returns>ミリメートル単位の長さ</returns>
        Public Shared Function ConvertTwipsToMillimeters(ByVal twips As Double) As Double
            ' Converts twips to hundredths of an inch, then reuses that conversion; e.g. 1440
            ' twips gives 100 hundredths, then 25.4 mm.
            Return ConvertCentiInchToMillimeters(twips * 100 / 1440)
        End Function
        ''' <summary>
        ''' 百分の一インチ単位をtwips単位に変換します。
        ''' </summary>
        ''' <param name="centiInch">百分の一インチ単位</param>
        ''' <returns>twips単位の長さ</returns>
        Public Shared Function ConvertCentiInchToTwips(ByVal centiInch As Double) As Double
            ' １twips=1/1440インチだから次の式
            Return centiInch / 100 * 1440
        End Function
        ''' <summary>
        ''' ミリメートル単位をtwips単位に変換します。
        ''' </summary>
        ''' <param name="millimeters">ミリメートル単位</param>
        ''' <returns>twips単位の長さ</returns>
        Public Shared Function ConvertMillimetersToTwips(ByVal millimeters As Double) As Double
            ' １twips=2.54/1440ｃｍなので１ミリは次の式
            Return 1440 / 25.4 * millimeters
        End Function
        ''' <summary>
        ''' ミリメートル単位を百分の一インチ単位に変換します。
        ''' </summary>
        ''' <param name="millimeters">ミリメートル単位</param>
        ''' <returns>百分の一インチ単位の長さ</returns>
        Public Shared Function ConvertMillimetersToCentiInch(ByVal millimeters As Double) As Double
            ' One hundredth of an inch is 0.254 mm (25.4 / 100); e.g. 25.4 mm gives 100.
            Return millimeters / 0.254
        End Function
        ''' <summary>
        ''' 百分の一インチ単位をミリメートル単位に変換します。
        ''' </summary>
        ''' <param name="centiInch">百分の一インチ単位</param>
        ''' <returns>ミリメートル単位の長さ</returns>
        Public Shared Function ConvertCentiInchToMillimeters(ByVal centiInch As Double) As Double
            ' Inverse of ConvertMillimetersToCentiInch; e.g. 100 gives 25.4 mm. Double arithmetic,
            ' so a round trip may differ in the last digits.
            Return centiInch * 0.254
        End Function
    End Class
End Namespace
