Namespace Common

    ''' <summary>
    ''' ナレッジ公開時などに書き換える可能性がある値を集約.
    ''' </summary>
    Public Class PackageEnv

        Public Const SeriesName = "連携プログラム"

        Public Const PackageYear = "2024" '本年度(当年度)
        ''' <summary>
        ''' Parsed once at type initialisation, so a PackageYear that is not a plain integer makes
        ''' the first use of this class throw.
        ''' </summary>
        Public Shared ReadOnly PackageYearNumber As Integer = Integer.Parse(PackageYear)


        ''' <summary>
        ''' Derived from PackageYear, so "2024" gives 2024 - 1 = 2023 and the text "2023".
        ''' </summary>
        Public Shared ReadOnly PreviousPackageYear As String = (PackageYearNumber - 1).ToString() '旧年度(本年度-1年)

        Public Const InstallerVersion = "2024.0.0.0"

        Public Const Trademark = "ブルーリターン"

        Public Const PackageName = SeriesName & " " & PackageYear
        Public Const CompanyName = "株式会社サンプルシステム"
        Public Const Copyright = "Copyright " & CompanyName & " 2000-" & PackageYear & " All rights reserved."

        Public Const Description = Trademark & "Ａ " & PackageYear & " 電子申告連携"

        ' 初期化処理は何も行わない (インスタンスを生成できない様にする)
        Private Sub New()
        End Sub

    End Class

End Namespace
