' 申告書GetData用構造体
Public Class IryouhiMeisai_KOC020_1Model

    '  1 ページ目
    '  1 
    Public Property 譲渡_売却された資産_譲渡された資産_名称 As String
    '  2 
    Public Property 譲渡_売却された資産_譲渡された資産_種類 As String
    '  3 
    Public Property 譲渡_売却された資産_譲渡された資産_利用状況 As String
    '  4 
    Public Property 譲渡_売却された資産_譲渡された資産_数量 As String
    '  5 
    Public Property 譲渡_売却された資産_譲渡された資産_所在地等 As String
    '  6 
    Public Property 譲渡_売却された資産_譲渡先_買主_住所_所在地 As String
    '  7 
    Public Property 譲渡_売却された資産_譲渡先_買主_氏名_名称 As String
    '  8 
    Public Property 譲渡_売却された資産_譲渡先_買主_職業 As String
    '  9 
    Public Property 譲渡_売却された資産_譲渡先_買主_売買契約の日 As String
    ' 10 
    Public Property 譲渡_売却された資産_譲渡先_買主_引き渡した日 As String
    ' 11 
    Public Property 譲渡_売却された資産_参考事項_売却理由_区分 As String
    ' 12 
    Public Property 譲渡_売却された資産_参考事項_売却理由_買主から頼まれたため As String
    ' 13 
    Public Property 譲渡_売却された資産_参考事項_売却理由_他の資産を購入するため As String
    ' 14 
    Public Property 譲渡_売却された資産_参考事項_売却理由_事業資金を捻出するため As String
    ' 15 
    Public Property 譲渡_売却された資産_参考事項_売却理由_借入金を返済するため As String
    ' 16 
    Public Property 譲渡_売却された資産_参考事項_売却理由_その他 As String
    ' 17 
    Public Property 譲渡_売却された資産_参考事項_売却理由_その他_理由 As String
    ' 18 
    Public Property 譲渡_売却された資産_参考事項_代金の受領状況_代金の受領 As List(Of List(Of Object))
    ' 19 
    Public Property 譲渡_売却された資産_参考事項_代金の受領状況_代金の受領_年月日 As String
    ' 20 
    Public Property 譲渡_売却された資産_参考事項_代金の受領状況_代金の受領_金額 As System.Nullable(Of Long)
    ' 21 
    Public Property 譲渡_売却された資産_参考事項_代金の受領状況_未収金_年月日 As String
    ' 22 
    Public Property 譲渡_売却された資産_参考事項_代金の受領状況_未収金_金額 As System.Nullable(Of Long)
    ' 23 
    Public Property 譲渡_売却された資産_譲渡価額 As System.Nullable(Of Long)
    ' 24 
    Public Property 譲渡_売却された資産の購入代金_購入価額の内訳_購入先_住所_所在地 As String
    ' 25 
    Public Property 譲渡_売却された資産の購入代金_購入価額の内訳_購入先_氏名_名称 As String
    ' 26 
    Public Property 譲渡_売却された資産の購入代金_購入価額の内訳_購入年月日 As String
    ' 27 
    Public Property 譲渡_売却された資産の購入代金_購入価額の内訳_購入金額 As System.Nullable(Of Long)
    ' 28 
    Public Property 譲渡_売却された資産の購入代金_購入に要した費用_追加項目分 As List(Of List(Of Object))
    ' 29 
    Public Property 譲渡_売却された資産の購入代金_購入に要した費用_追加項目分_費用の種類 As String
    ' 30 
    Public Property 譲渡_売却された資産の購入代金_購入に要した費用_追加項目分_支払先_住所_所在地 As String
    ' 31 
    Public Property 譲渡_売却された資産の購入代金_購入に要した費用_追加項目分_支払先_氏名_名称 As String
    ' 32 
    Public Property 譲渡_売却された資産の購入代金_購入に要した費用_追加項目分_支払年月日 As String
    ' 33 
    Public Property 譲渡_売却された資産の購入代金_購入に要した費用_追加項目分_支払金額 As System.Nullable(Of Long)
    ' 34 
    Public Property 譲渡_売却された資産の購入代金_購入に要した費用_小計 As System.Nullable(Of Long)
    ' 35 
    Public Property 譲渡_売却された資産の購入代金_取得費_資産の購入価額 As System.Nullable(Of Long)
    ' 36 
    Public Property 譲渡_売却された資産の購入代金_取得費_償却費相当額 As System.Nullable(Of Long)
    ' 37 
    Public Property 譲渡_売却された資産の購入代金_取得費_取得費_上段 As String
    ' 38 
    Public Property 譲渡_売却された資産の購入代金_取得費_取得費_下段 As System.Nullable(Of Long)
    ' 39 
    Public Property 譲渡_売却するために支払った費用_譲渡に要した費用 As List(Of List(Of Object))
    ' 40 
    Public Property 譲渡_売却するために支払った費用_譲渡に要した費用_費用の種類 As String
    ' 41 
    Public Property 譲渡_売却するために支払った費用_譲渡に要した費用_支払先_住所_所在地 As String
    ' 42 
    Public Property 譲渡_売却するために支払った費用_譲渡に要した費用_支払先_氏名_名称 As String
    ' 43 
    Public Property 譲渡_売却するために支払った費用_譲渡に要した費用_支払年月日 As String
    ' 44 
    Public Property 譲渡_売却するために支払った費用_譲渡に要した費用_支払金額 As System.Nullable(Of Long)
    ' 45 
    Public Property 譲渡_売却するために支払った費用_譲渡費用 As System.Nullable(Of Long)
    ' 46 
    Public Property 譲渡所得金額の計算_短期_特例適用条文_特例適用条文の区分_所法 As String
    ' 47 
    Public Property 譲渡所得金額の計算_短期_特例適用条文_特例適用条文の区分_措法 As String
    ' 48 
    Public Property 譲渡所得金額の計算_短期_特例適用条文_上段_条1 As System.Nullable(Of Long)
    ' 49 
    Public Property 譲渡所得金額の計算_短期_特例適用条文_上段_条2 As System.Nullable(Of Long)
    ' 50 
    Public Property 譲渡所得金額の計算_短期_特例適用条文_下段_条1 As System.Nullable(Of Long)
    ' 51 
    Public Property 譲渡所得金額の計算_短期_特例適用条文_下段_条2 As System.Nullable(Of Long)
    ' 52 
    Public Property 譲渡所得金額の計算_短期_譲渡所得金額_収入金額_本書き As System.Nullable(Of Long)
    ' 53 
    Public Property 譲渡所得金額の計算_短期_譲渡所得金額_必要経費_上段 As String
    ' 54 
    Public Property 譲渡所得金額の計算_短期_譲渡所得金額_必要経費_下段 As System.Nullable(Of Long)
    ' 55 
    Public Property 譲渡所得金額の計算_短期_譲渡所得金額_差引金額_本書き As System.Nullable(Of Long)
    ' 56 
    Public Property 譲渡所得金額の計算_短期_譲渡所得金額_特別控除額_本書き As System.Nullable(Of Long)
    ' 57 
    Public Property 譲渡所得金額の計算_短期_譲渡所得金額_譲渡所得金額_本書き As System.Nullable(Of Long)
    ' 58 
    Public Property 譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_収入金額_本書き As System.Nullable(Of Long)
    ' 59 
    Public Property 譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_必要経費_上段 As String
    ' 60 
    Public Property 譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_必要経費_下段 As System.Nullable(Of Long)
    ' 61 
    Public Property 譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_差引金額_本書き As System.Nullable(Of Long)
    ' 62 
    Public Property 譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_特別控除額_本書き As System.Nullable(Of Long)
    ' 63 
    Public Property 譲渡所得金額の計算_短期_譲渡所得金額_上段合計額_譲渡所得金額_本書き As System.Nullable(Of Long)
    ' 64 
    Public Property 譲渡所得金額の計算_長期_特例適用条文_特例適用条文の区分_所法 As String
    ' 65 
    Public Property 譲渡所得金額の計算_長期_特例適用条文_特例適用条文の区分_措法 As String
    ' 66 
    Public Property 譲渡所得金額の計算_長期_特例適用条文_上段_条1 As System.Nullable(Of Long)
    ' 67 
    Public Property 譲渡所得金額の計算_長期_特例適用条文_上段_条2 As System.Nullable(Of Long)
    ' 68 
    Public Property 譲渡所得金額の計算_長期_特例適用条文_下段_条1 As System.Nullable(Of Long)
    ' 69 
    Public Property 譲渡所得金額の計算_長期_特例適用条文_下段_条2 As System.Nullable(Of Long)
    ' 70 
    Public Property 譲渡所得金額の計算_長期_譲渡所得金額_収入金額_本書き As System.Nullable(Of Long)
    ' 71 
    Public Property 譲渡所得金額の計算_長期_譲渡所得金額_必要経費_上段 As String
    ' 72 
    Public Property 譲渡所得金額の計算_長期_譲渡所得金額_必要経費_下段 As System.Nullable(Of Long)
    ' 73 
    Public Property 譲渡所得金額の計算_長期_譲渡所得金額_差引金額_本書き As System.Nullable(Of Long)
    ' 74 
    Public Property 譲渡所得金額の計算_長期_譲渡所得金額_特別控除額_本書き As System.Nullable(Of Long)
    ' 75 
    Public Property 譲渡所得金額の計算_長期_譲渡所得金額_譲渡所得金額_本書き As System.Nullable(Of Long)
    ' 76 
    Public Property 譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_収入金額_本書き As System.Nullable(Of Long)
    ' 77 
    Public Property 譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_必要経費_上段 As String
    ' 78 
    Public Property 譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_必要経費_下段 As System.Nullable(Of Long)
    ' 79 
    Public Property 譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_差引金額_本書き As System.Nullable(Of Long)
    ' 80 
    Public Property 譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_特別控除額_本書き As System.Nullable(Of Long)
    ' 81 
    Public Property 譲渡所得金額の計算_長期_譲渡所得金額_上段合計額_譲渡所得金額_本書き As System.Nullable(Of Long)
End Class
