' Gathers the constants used when importing medical-expense detail XML: the file dialog's starting
' folder and filter, two-character check-result codes, the XML element names read while validating
' and classifying the data, a category value, and the texts of the import confirmation dialog. The
' paired confirmation text combines one of three first lines with a shared second line.
' Single-condition imports use a one-line question instead.
Namespace Common
''' <summary>
''' 医療費等明細取込で使用する定数クラス
''' </summary>
''' <remarks>大意の補正など他所でも参照される定数</remarks>
Public Class IryouhiMeisaiConst
    ''' <summary>
    ''' Only a private constructor is declared, so no code outside the class can create an instance.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>取込ファイル選択時の初期フォルダ</summary>
    Public Const InitialDirectory As String = "BlueReturnA\IryouhiMeisai\DATA"

    ''' <summary>取込ファイル選択時のフィルタ</summary>
    Public Const Filter As String = "医療費等明細書データ(*.xml)|*.xml"

    ''' <summary>チェック結果：正常</summary>
    Public Const CheckResult_Success As String = "00"
    ''' <summary>チェック結果：解析エラー</summary>
    Public Const CheckResult_ParseError As String = "01"
    ''' <summary>チェック結果：ルートタグなし</summary>
    Public Const CheckResult_RootTagNotFound As String = "02"
    ''' <summary>チェック結果：年度不一致</summary>
    Public Const CheckResult_DifferentYears As String = "03"
    ''' <summary>チェック結果：控除額なし</summary>
    Public Const CheckResult_KoujogakuNotFound As String = "04"
    ''' <summary>チェック結果：控除額不一致</summary>
    Public Const CheckResult_DifferentKoujogaku As String = "05"
    ''' <summary>チェック結果：税制不一致</summary>
    Public Const CheckResult_DifferentTaxRegime As String = "06"
    ''' <summary>チェック結果：正常（総合譲渡なし）</summary>
    Public Const CheckResult_Success_No_Jouto As String = "07"

    ''' <summary>タグ名：ルート</summary>
    ''' <remarks>取込対象データの判別用、ルート直下の要素名とデータを対応付ける際の識別名</remarks>
    Public Const TagName_Root As String = "IRYOUHI_MEISAI"

    ''' <summary>
    ''' 各階層の子ノードの1個目(Item(0))は固定で要素を繰り返す
    ''' XML内で繰り返す回数によらないため比較用の文字列定数を追加
    ''' </summary>
    Public Const TagName_REPEAT As String = "REPEAT"

    ''' <summary>タグ名：年度</summary>
    ''' <remarks>取込対象データが指定年であることを確認する</remarks>
    Public Const TagName_Year As String = "YEAR"

    ''' <summary>タグ名：医療費</summary>
    ''' <remarks>取込のタイプを判別する際の参照先</remarks>
    Public Const TagName_IryouhiRoot As String = "IRYOUHI"

    ''' <summary>タグ名：医療費の控除額</summary>
    ''' <remarks>取込対象データの作成条件の確認に使用する</remarks>
    Public Const TagName_IryouhiKoujogaku As String = "IRYOUHI_KOUJOGAKU"

    ''' <summary>タグ名：セルフメディケーション</summary>
    ''' <remarks>取込のタイプを判別する際の参照先</remarks>
    Public Const TagName_SelfMedicationRoot As String = "SELF_MEDICATION"
    ''' <summary>タグ名：セルフメディケーションの控除額</summary>
    ''' <remarks>取込対象データの作成条件の確認に使用する</remarks>
    Public Const TagName_SelfKoujogaku As String = "SELF_KOUJOGAKU"

    ''' <summary>総合譲渡 帳票の分類名</summary>
    Public Const TagName_JoutoRoot As String = "JOUTO_SOUGOU"

    ''' <summary>@区分：セルフメディケーション</summary>
    ''' <remarks>他区分で使用することがないため非依存定数とする</remarks>
    Public Const Kubun_SelfMedication As Byte = 1

    ''' <summary>取込時の確認メッセージ</summary>
    ''' <remarks>条件の組み合わせによって1行目が異なる</remarks>
    Public Const Message_importCheck_iryouhi_first_line As String = "医療費控除が適用されているため、"
    ''' <summary>
    ''' First line for the case where only comprehensive transfer income applies, paired with the
    ''' common second line below.
    ''' </summary>
    Public Const Message_importCheck_jouto_first_line As String = "総合譲渡の収入があるため、"
    ''' <summary>
    ''' First line for the case where medical expense deduction and comprehensive transfer income
    ''' both apply, covering the combination of the two single-condition first lines.
    ''' </summary>
    Public Const Message_importCheck_iryouhi_jouto_first_line As String = "医療費控除の適用、また総合譲渡の収入があるため、"
    ''' <summary>共通 取込時の確認メッセージ</summary>
    Public Const Message_importCheck_second_line As String = "ＢＲＡ医療費等明細ツールで作成した明細書データを取り込みますか？"

    ''' <summary>
    ''' 単一条件の場合の取込時の確認メッセージ
    ''' 2行構成は採用せず
    ''' </summary>
    Public Const Message_import_iryouhi_line As String = "医療費控除データを取り込みますか？"
    ''' <summary>
    ''' One-line question for a transfer-only import, the counterpart of the medical-expense
    ''' question above. Unlike the paired lines, it has no shared second line.
    ''' </summary>
    Public Const Message_import_jouto_line As String = "譲渡所得の内訳書データを取り込みますか？"

    ''' <summary>取込時の確認ダイアログ名</summary>
    Public Const DialogName_importCheck As String = "連携プログラム"

End Class
End Namespace
