' Holds the values of one form about selling an asset as plain mutable auto-properties with no
' logic, so callers can fill or read them in any order. The fields follow the form's layout: the
' sold asset and its buyer, the sale reasons and payment receipt, the purchase and sale costs, and
' a gain calculation split into short-term and long-term blocks. Text and dates are kept as
' String. Amounts are Long?, so a blank amount stays Nothing rather than zero. Some sections also
' carry a List(Of List(Of Object)) for their rows.
Imports Cylelix.BRA.TjrMain.Player
Namespace Global.Cylelix.BRA.TjrMain
Public Class IryouhiMeisai_KOC020_1Model

    ''' <summary>
    ''' The descriptive fields of the sold asset are free text, and nothing in this class checks
    ''' their length or content.
    ''' </summary>
    Public Property 譲渡_売却された資産_譲渡された資産_名称 As String
    Public Property 譲渡_売却された資産_譲渡された資産_種類 As String
    Public Property 譲渡_売却された資産_譲渡された資産_利用状況 As String
    Public Property 譲渡_売却された資産_譲渡された資産_数量 As String
    Public Property 譲渡_売却された資産_譲渡された資産_所在地等 As String
    Public Property 譲渡_売却された資産_譲渡先_買主_住所_所在地 As String
    Public Property 譲渡_売却された資産_譲渡先_買主_氏名_名称 As String
    Public Property 譲渡_売却された資産_譲渡先_買主_職業 As String
    ''' <summary>
    ''' The contract, delivery and registration dates are Strings, so this class does no date
    ''' parsing or validation and accepts any format.
    ''' </summary>
    Public Property 譲渡_売却された資産_譲渡先_買主_売買契約の日 As String
    Public Property 譲渡_売却された資産_譲渡先_買主_引き渡した日 As String
    Public Property 譲渡_売却された資産_譲渡先_買主_登記_登録等の日 As String
    ''' <summary>
    ''' Each sale reason has its own String property instead of one choice field, so several reasons
    ''' can be set at once. The free-text reason for その他 is stored separately two properties below.
    ''' </summary>
    Public Property 譲渡_売却された資産_参考事項_売却理由_買主から頼まれたため As String
    Public Property 譲渡_売却された資産_参考事項_売却理由_他の資産を購入するため As String
    Public Property 譲渡_売却された資産_参考事項_売却理由_事業資金を捻出するため As String
    Public Property 譲渡_売却された資産_参考事項_売却理由_借入金を返済するため As String
    Public Property 譲渡_売却された資産_参考事項_売却理由_その他 As String
    Public Property 譲渡_売却された資産_参考事項_売却理由_その他_理由 As String
    ''' <summary>
    ''' Each row is a nested list of Object, and this class fixes neither the element types nor the
    ''' column order, so readers must cast each cell. The scalar date and amount properties beside
    ''' it share its prefix but are independent values.
    ''' </summary>
    Public Property 譲渡_売却された資産_参考事項_代金の受領状況_代金の受領 As List(Of List(Of Object))
    Public Property 譲渡_売却された資産_参考事項_代金の受領状況_代金の受領_年月日 As String
    Public Property 譲渡_売却された資産_参考事項_代金の受領状況_代金の受領_金額 As Long?
    Public Property 譲渡_売却された資産_参考事項_代金の受領状況_未収金_年月日 As String
    Public Property 譲渡_売却された資産_参考事項_代金の受領状況_未収金_金額 As Long?
    ''' <summary>
    ''' In VB, adding two Long? values where one is Nothing gives Nothing, so code that sums these
    ''' amounts must handle unset fields.
    ''' </summary>
    Public Property 譲渡_売却された資産_譲渡価額 As Long?
    Public Property 譲渡_売却された資産の購入代金_購入に要した費用_購入代金_購入先_支払先等_住所_所在地 As String
    Public Property 譲渡_売却された資産の購入代金_購入に要した費用_購入代金_購入先_支払先等_氏名_名称 As String
    Public Property 譲渡_売却された資産の購入代金_購入に要した費用_購入代金_購入_支払年月日 As String
    Public Property 譲渡_売却された資産の購入代金_購入に要した費用_購入代金_購入_支払価額 As Long?
    Public Property 譲渡_売却された資産の購入代金_購入に要した費用_追加項目分 As List(Of List(Of Object))
    Public Property 譲渡_売却された資産の購入代金_購入に要した費用_追加項目分_費用の種類 As String
    Public Property 譲渡_売却された資産の購入代金_購入に要した費用_追加項目分_購入先_支払先等_住所_所在地 As String
    Public Property 譲渡_売却された資産の購入代金_購入に要した費用_追加項目分_購入先_支払先等_氏名_名称 As String
    Public Property 譲渡_売却された資産の購入代金_購入に要した費用_追加項目分_購入_支払年月日 As String
    Public Property 譲渡_売却された資産の購入代金_購入に要した費用_追加項目分_購入_支払価額 As Long?
    Public Property 譲渡_売却された資産の購入代金_購入に要した費用_小計 As Long?
    Public Property 譲渡_売却された資産の購入代金_取得費_資産の購入価額 As Long?
    Public Property 譲渡_売却された資産の購入代金_取得費_償却費相当額 As Long?
    ''' <summary>
    ''' The acquisition cost is split into an upper String part and a lower Long? part, and the
    ''' necessary-expense fields below use the same pairing.
    ''' </summary>
    Public Property 譲渡_売却された資産の購入代金_取得費_取得費_上段 As String
    Public Property 譲渡_売却された資産の購入代金_取得費_取得費_下段 As Long?
    Public Property 譲渡_売却するために支払った費用_譲渡に要した費用 As List(Of List(Of Object))
    Public Property 譲渡_売却するために支払った費用_譲渡に要した費用_費用の種類 As String
    Public Property 譲渡_売却するために支払った費用_譲渡に要した費用_支払先_住所_所在地 As String
    Public Property 譲渡_売却するために支払った費用_譲渡に要した費用_支払先_氏名_名称 As String
    Public Property 譲渡_売却するために支払った費用_譲渡に要した費用_支払年月日 As String
    Public Property 譲渡_売却するために支払った費用_譲渡に要した費用_支払金額 As Long?
    Public Property 譲渡_売却するために支払った費用_譲渡費用 As Long?
    ''' <summary>
    ''' The short-term block holds flags for the two statute kinds, two lines of two article
    ''' numbers, then income, expenses, difference, special deduction and gain, and a matching set
    ''' of upper-line totals.
    ''' </summary>
    Public Property 譲渡所得金額の計算_短期_特例適用条文_特例適用条文の区分_所法 As String
    Public Property 譲渡所得金額の計算_短期_特例適用条文_特例適用条文の区分_措法 As String
    Public Property 譲渡所得金額の計算_短期_特例適用条文_上段_条1 As Long?
    Public Property 譲渡所得金額の計算_短期_特例適用条文_上段_条2 As Long?
    Public Property 譲渡所得金額の計算_短期_特例適用条文_下段_条1 As Long?
    Public Property 譲渡所得金額の計算_短期_特例適用条文_下段_条2 As Long?
    Public Property 譲渡所得金額の計算_短期_譲渡所得金額_収入金額_本書き As Long?
    Public Property 譲渡所得金額の計算_短期_譲渡所得金額_必要経費_上段 As String
    Public Property 譲渡所得金額の計算_短期_譲渡所得金額_必要経費_下段 As Long?
    Public Property 譲渡所得金額の計算_短期_譲渡所得金額_差引金額_本書き As Long?
    Public Property 譲渡所得金額の計算_短期_譲渡所得金額_特別控除額_本書き As Long?
    Public Property 譲渡所得金額の計算_短期_譲渡所得金額_譲渡所得金額_本書き As Long?
    Public Property 譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_収入金額_本書き As Long?
    Public Property 譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_必要経費_上段 As String
    Public Property 譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_必要経費_下段 As Long?
    Public Property 譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_差引金額_本書き As Long?
    Public Property 譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_特別控除額_本書き As Long?
    Public Property 譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_譲渡所得金額_本書き As Long?
    ''' <summary>
    ''' The long-term block mirrors the short-term fields name for name, differing only in the 長期
    ''' segment.
    ''' </summary>
    Public Property 譲渡所得金額の計算_長期_特例適用条文_特例適用条文の区分_所法 As String
    Public Property 譲渡所得金額の計算_長期_特例適用条文_特例適用条文の区分_措法 As String
    Public Property 譲渡所得金額の計算_長期_特例適用条文_上段_条1 As Long?
    Public Property 譲渡所得金額の計算_長期_特例適用条文_上段_条2 As Long?
    Public Property 譲渡所得金額の計算_長期_特例適用条文_下段_条1 As Long?
    Public Property 譲渡所得金額の計算_長期_特例適用条文_下段_条2 As Long?
    Public Property 譲渡所得金額の計算_長期_譲渡所得金額_収入金額_本書き As Long?
    Public Property 譲渡所得金額の計算_長期_譲渡所得金額_必要経費_上段 As String
    Public Property 譲渡所得金額の計算_長期_譲渡所得金額_必要経費_下段 As Long?
    Public Property 譲渡所得金額の計算_長期_譲渡所得金額_差引金額_本書き As Long?
    Public Property 譲渡所得金額の計算_長期_譲渡所得金額_特別控除額_本書き As Long?
    Public Property 譲渡所得金額の計算_長期_譲渡所得金額_譲渡所得金額_本書き As Long?
    Public Property 譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_収入金額_本書き As Long?
    Public Property 譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_必要経費_上段 As String
    Public Property 譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_必要経費_下段 As Long?
    Public Property 譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_差引金額_本書き As Long?
    Public Property 譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_特別控除額_本書き As Long?
    Public Property 譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_譲渡所得金額_本書き As Long?

End Class
End Namespace
