' Holds the package's fixed identity strings and build-year values, and picks the running edition
' once. PackageYear is a compile-time constant, and the numeric year, the previous year and the
' build-version prefix are derived from it. Each edition is an EditionInfo whose BuildVersion
' joins that prefix, its code and a fixed suffix. The shared constructor asks EditionCheck about
' each edition in a fixed order, stores the first match in CurrentEdition, and throws when none
' matches.
Option Strict On
Option Explicit On

Namespace Common
''' <summary>
''' パッケージの環境情報を保持します。
''' </summary>
''' <remarks></remarks>
Public Class PackageEnv

  ''' <summary>
  ''' ソフト名称の公式表記を表します。
  ''' </summary>
  Public Const SeriesName As String = "ブルーリターンＡ"

#If IsQA00 Then
  ''' <summary>
  ''' データの年度情報  2017/06/28 追加
  ''' </summary>
  Public Const PackageYear As String = "2000"
#Else
  ''' <summary>
  ''' データの年度情報  2017/06/28 追加
  ''' </summary>
  Public Const PackageYear As String = "2025"
#End If

  ''' <summary>
  ''' データの年度情報  2017/06/28 追加
  ''' </summary>
  Public Shared ReadOnly PackageYearNumber As Integer = Integer.Parse(PackageYear)

  ''' <summary>
  ''' パッケージのバージョンを表します。
  ''' </summary>
  Private Shared ReadOnly BuildVersionPrefix As String = (PackageYearNumber Mod 100).ToString() & "."

  ''' <summary>
  ''' データの前年度年度
  ''' </summary>
  Public Shared ReadOnly PreviousPackageYear As String
  ''' <summary>
  ''' Set in the shared constructor, for example 2024 and "2024" for a package year of 2025.
  ''' </summary>
  Public Shared ReadOnly PreviousPackageYearNumber As Integer

  ''' <summary>
  ''' パッケージのバージョンを表します。
  ''' </summary>
  Public Const InstallerVersion As String = PackageYear & ".0.0.0"
  ''' <summary>
  ''' Added after the edition code, so the product edition's BuildVersion for 2025 is
  ''' "25.A0.01.001".
  ''' </summary>
  Public Const BuildVersionSuffix As String = ".01.001"

  ''' <summary>
  ''' e-Tax で利用者識別番号を取得する際に利用者自身が入力(ユーザー設定欄 3)する数値の最大値を表します。
  ''' </summary>
  Public Const ETaxUserNoMaxValue As Integer = 200000

  ''' <summary>
  ''' ソフトの呼称を表します。
  ''' </summary>
  Public Const Trademark As String = "ブルーリターン"

  ''' <summary>
  ''' パッケージの旧呼称を表します。
  ''' </summary>
  Public Const PackageName As String = SeriesName & " " & PackageYear

  ''' <summary>
  ''' パッケージの販売元を表します。
  ''' </summary>
  Public Const CompanyName As String = "株式会社サンプルソフト"

  ''' <summary>
  ''' パッケージの著作権情報を表します。
  ''' </summary>
  Public Const Copyright As String = "Copyright " & CompanyName & " 2000-" & PackageYear & " All rights reserved."

  ''' <summary>
  ''' パッケージの概要を表します。
  ''' </summary>
  Public Const Description As String = "青色申告会の会計ソフト"

  ''' <summary>
  ''' パッケージの既定のウインドウタイトルを表します。
  ''' </summary>
  Public Const DefaultTitle As String = Description & "　" & PackageName

  ''' <summary>
  ''' ソフトの製品版に関する情報を表します。
  ''' </summary>
  Public Shared ReadOnly ProductEdition As IEditionInfo = New EditionInfo("A0", "Product", DefaultTitle)

  ''' <summary>
  ''' ソフトの体験版に関する情報を表します。
  ''' </summary>
  Public Shared ReadOnly TrialEdition As IEditionInfo = New EditionInfo("D4", "Trial", Description & "　" & PackageName & "　(体験版)")

  ''' <summary>
  ''' ソフトの決算・申告用に関する情報を表します。
  ''' </summary>
  Public Shared ReadOnly SingleCAEdition As IEditionInfo
  ''' <summary>
  ''' These two are created only in the shared constructor and stay Nothing when IsQAOne is defined,
  ''' as does CurrentEdition.
  ''' </summary>
  Public Shared ReadOnly SingleREdition As IEditionInfo

  ''' <summary>
  ''' ソフトの事務局版に関する情報を表します。
  ''' </summary>
  Public Shared ReadOnly SecretariatNetEdition As IEditionInfo = New EditionInfo("A5", "SecretariatNet", Description & "　" & PackageName & "　(事務局版)")

  ''' <summary>
  ''' ソフトの記帳専用版に関する情報を表します。
  ''' </summary>
  Public Shared ReadOnly ProductACEdition As IEditionInfo = New EditionInfo("E6", "ProductAC", Description & "　" & PackageName & "　(記帳専用)")

  ''' <summary>
  ''' 現在のソフトの情報を表します。
  ''' </summary>
  Public Shared ReadOnly CurrentEdition As IEditionInfo
  Private Sub New()
  End Sub

  ''' <summary>
  ''' Shared field initializers run in declaration order before this body, so PackageYearNumber must
  ''' stay declared before BuildVersionPrefix, which reads it.
  ''' </summary>
  Shared Sub New()
    '  2017/06/28 追加
    PreviousPackageYearNumber = PackageYearNumber - 1
    '  2017/06/28 追加
    PreviousPackageYear = PreviousPackageYearNumber.ToString

#If Not IsQAOne Then
    ' Both editions must exist before the checks below can assign them to CurrentEdition.
    SingleREdition = New EditionInfo("C3", "SingleR", Description & "　" & PackageName & "　(単年版(記帳用))")
    SingleCAEdition = New EditionInfo("B2", "SingleR", Description & "　" & PackageName & "　(単年版(決算・申告用))")
    Dim e As New EditionCheck()
    ' The first check that passes wins, so a machine that passes several checks gets the earliest
    ' edition in this order.
    If e.GetProductEdition() Then
      CurrentEdition = ProductEdition
    ElseIf e.GetTrialEdition() Then
      CurrentEdition = TrialEdition
    ElseIf e.GetSingleCAEdition() Then
      CurrentEdition = SingleCAEdition
    ElseIf e.GetSingleREdition() Then
      CurrentEdition = SingleREdition
    ElseIf e.GetSecretariatNetEdition() Then
      CurrentEdition = SecretariatNetEdition
    ElseIf e.GetProductACEdition() Then
      CurrentEdition = ProductACEdition
    Else
      ' If no edition matches, type initialization fails, and any first use of PackageEnv then
      ' raises TypeInitializationException.
      Throw New InvalidOperationException()
    End If
#End If
  End Sub


  ''' <summary>
  ''' パッケージのエディション情報を表します。
  ''' </summary>
  Public Interface IEditionInfo
    ''' <summary>
    ''' エディション毎に割り当てられたコードを取得します。
    ''' </summary>
    ReadOnly Property Code As String
    ''' <summary>
    ''' エディションの識別子を取得します。
    ''' </summary>
    ReadOnly Property ID As String
    ''' <summary>
    ''' ウィンドウタイトル
    ''' </summary>
    ReadOnly Property Title As String
    ''' <summary>
    ''' バージョン文字列
    ''' </summary>
    ReadOnly Property BuildVersion As String
  End Interface 'IEditionInfo

  ''' <summary>
  ''' バージョンパラメータを表します。
  ''' </summary>
  Private Class EditionInfo
    Implements IEditionInfo

    Public Sub New(code As String, id As String, title As String)
      Me.CodeImpl = code
      Me.IDImpl = id
      Me.TitleImpl = title
    End Sub

    Public ReadOnly Property Code As String Implements IEditionInfo.Code
      Get
        Return CodeImpl
      End Get
    End Property
    Public Property CodeImpl As String

    Public ReadOnly Property ID As String Implements IEditionInfo.ID
      Get
        Return IDImpl
      End Get
    End Property
    Public Property IDImpl As String

    Public ReadOnly Property Title As String Implements IEditionInfo.Title
      Get
        Return TitleImpl
      End Get
    End Property
    Public Property TitleImpl As String

    Public ReadOnly Property BuildVersion As String Implements IEditionInfo.BuildVersion
      Get
        ' This is worked out on each read, for example "25." & "C3" & ".01.001" gives
        ' "25.C3.01.001"; under IsQA00 the prefix is "0." because 2000 Mod 100 is 0.
        Return PackageEnv.BuildVersionPrefix & Code & PackageEnv.BuildVersionSuffix
      End Get
    End Property

  End Class 'EditionInfo

End Class '  PackageEnv
End Namespace
