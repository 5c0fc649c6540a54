''' <summary>
''' Holds the values for one form as plain auto-properties with no logic, validation or computed
''' members, so whatever fills or reads it must keep related fields consistent. Table-like sections
''' are nested lists of untyped cells. Amounts use Nullable(Of Long), so a blank entry stays Nothing
''' rather than becoming zero.
''' </summary>
Public Class IryouhiMeisai_KOC020_2Model
  ''' <summary>
  ''' Each inner list is one row of Object cells, so readers must cast each cell. The property stays
  ''' Nothing until it is assigned.
  ''' </summary>
  Public Property 買換_交換_代替資産_取得資産_買換資産等_買換資産等 As System.Collections.Generic.List(Of System.Collections.Generic.List(Of Object))
  Public Property Text01 As String
  Public Property Text02 As String
  Public Property Text03 As String
  Public Property Text04 As String
  Public Property Text05 As String
  Public Property Text06 As String
  Public Property Text07 As String
  Public Property 買換_交換_代替資産_取得資産_購入代金_取得資産の購入代金等 As System.Collections.Generic.List(Of System.Collections.Generic.List(Of Object))
  Public Property Text08 As String
  Public Property Text09 As String
  Public Property Text10 As String
  Public Property Text11 As String
  ''' <summary>
  ''' Nothing means no value was entered, which is distinct from 0.
  ''' </summary>
  Public Property Amount01 As System.Nullable(Of Long)
  ''' <summary>
  ''' This total is stored as given and is not summed from the rows of the list declared above.
  ''' </summary>
  Public Property 買換_交換_代替資産_取得資産_購入代金_買換_交換取得_代替資産の取得価額の合計額 As System.Nullable(Of Long)
  Public Property 譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_短期_長期の区分 As String
  Public Property 譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_上段_条1 As System.Nullable(Of Long)
  Public Property 譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_上段_条2 As System.Nullable(Of Long)
  Public Property 譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_下段_条1 As System.Nullable(Of Long)
  Public Property 譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_下段_条2 As System.Nullable(Of Long)
  Public Property 譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_収入金額 As System.Nullable(Of Long)
  ''' <summary>
  ''' The upper and middle expense parts are String, while the lower part is a Long amount, so only
  ''' the lower one is numeric.
  ''' </summary>
  Public Property 譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_必要経費_上段 As String
  Public Property 譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_必要経費_中段 As String
  Public Property 譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_必要経費_下段 As System.Nullable(Of Long)
  Public Property 譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_差引金額 As System.Nullable(Of Long)
  Public Property 譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_特別控除額 As System.Nullable(Of Long)
  ''' <summary>
  ''' This result is not derived from the difference and deduction above it, so all three must be
  ''' set together.
  ''' </summary>
  Public Property 譲渡所得金額の計算_特定の事業用資産の買換え_交換の場合_譲渡所得金額 As System.Nullable(Of Long)
  Public Property 譲渡所得金額の計算_固定資産の交換_収用代替の場合_短期_長期の区分 As String
  Public Property 譲渡所得金額の計算_固定資産の交換_収用代替の場合_特例適用条文の区分_所法 As String
  Public Property 譲渡所得金額の計算_固定資産の交換_収用代替の場合_特例適用条文の区分_措法 As String
  ''' <summary>
  ''' This section has only 条1 for each row, unlike the earlier section, which has both 条1 and 条2.
  ''' </summary>
  Public Property 譲渡所得金額の計算_固定資産の交換_収用代替の場合_上段_条1 As System.Nullable(Of Long)
  Public Property 譲渡所得金額の計算_固定資産の交換_収用代替の場合_下段_条1 As System.Nullable(Of Long)
  Public Property 譲渡所得金額の計算_固定資産の交換_収用代替の場合_収入金額 As System.Nullable(Of Long)
  Public Property 譲渡所得金額の計算_固定資産の交換_収用代替の場合_必要経費_上段 As String
  Public Property 譲渡所得金額の計算_固定資産の交換_収用代替の場合_必要経費_中段 As String
  Public Property 譲渡所得金額の計算_固定資産の交換_収用代替の場合_必要経費_下段 As System.Nullable(Of Long)
  Public Property 譲渡所得金額の計算_固定資産の交換_収用代替の場合_差引金額 As System.Nullable(Of Long)
  Public Property 譲渡所得金額の計算_固定資産の交換_収用代替の場合_特別控除額 As System.Nullable(Of Long)
  Public Property 譲渡所得金額の計算_固定資産の交換_収用代替の場合_譲渡所得金額 As System.Nullable(Of Long)
End Class
