' Date helpers that validate year, month and day values and trim the era code lists shown in era
' combo boxes. setCurrentEraComboBoxData first runs setAllEraComboBoxData and then filters its
' result again. Both return their result by pointing the caller's ByRef variable at a new list,
' leaving the original list unchanged.
Option Strict On
Option Explicit On
Imports Cylelix.BRA.BRABox.Util

Namespace Common

''' <summary>
''' 日付操作に関する共通機能を提供します。
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class DateTimeUtils
  Private Sub New()
  End Sub

  ''' <summary>
  ''' 指定された日付がシステムで利用可能であるか判定します。
  ''' </summary>
  ''' <returns>有効な日付の時true</returns>
  ''' <remarks>
  ''' システムで利用可能な日付の範囲は1/1/1 ～ 9999/12/31とします。
  ''' </remarks>
  Public Shared Function IsValidDate(year As Integer, month As Integer, day As Integer) As Boolean

    ' Year and month are checked before Date.DaysInMonth is called, because that method throws
    ' ArgumentOutOfRangeException for an out-of-range year or month.
    If year < 1 OrElse year > 9999 Then
      Return False
    End If

    If month < 1 OrElse month > 12 Then
      Return False
    End If

    ' DaysInMonth counts leap years, so (2024, 2, 29) passes and (2023, 2, 29) fails.
    If day < 1 OrElse day > Date.DaysInMonth(year, month) Then
      Return False
    End If

    Return True

  End Function

  ''' <summary>
  ''' <para>指定日付のフォーマットが正しいかどうか判断する</para>
  ''' </summary>
  ''' <param name="year"></param>
  ''' <param name="month"></param>
  ''' <param name="day"></param>
  ''' <returns>true フォーマットが正しい</returns>
  ''' <remarks></remarks>
  Public Shared Function CheckDateExist(year As String, month As String, day As String) As Boolean
    Try
      ' Zero padding turns, for example, "5", "3", "7" into "0005/03/07" so it fits the fixed
      ' yyyy/MM/dd pattern.
      Dim strDate As String = String.Format("{0}/{1}/{2}", year.PadLeft(4, "0"c), month.PadLeft(2, "0"c), day.PadLeft(2, "0"c))
      Dim format As String = "yyyy/MM/dd"
      Return BRADateFormat.Check(format, strDate, BRADateFormatAttribute.[DEFAULT])
    Catch ex As Cylelix.BRA.BRABox.Common.BRAIllegalArgumentException
      Return False
    End Try
  End Function

  ''' <summary>
  ''' 全ての年号コンボボックスに表示されるデータを設定します
  ''' </summary>
  ''' <param name="t006_Cd">t006_Cd</param>
  ''' <remarks></remarks>
  Public Shared Sub setAllEraComboBoxData(ByRef t006_Cd As List(Of T006_cd), kaikei_nendo As Integer?)

    '2021/12/15 追加 BEGIN
    '2019年より前の場合は選択肢から「令和」を消す
    'オブジェクトを再生成し、コンボボックス内のアイテムから除去する事で
    '生成前にあった全てのアイテムを除去する事ができる
    Dim t006_cd_tmp As List(Of T006_cd) = t006_Cd
    ' If kaikei_nendo is Nothing, the nullable comparison gives Nothing, which If treats as false,
    ' so nothing is filtered.
    If kaikei_nendo < BRACommonConst.ERA_CHANGE_YEAR Then
      t006_Cd = New List(Of T006_cd)
      For i As Integer = 0 To t006_cd_tmp.Count - 1
        If "5".Equals(t006_cd_tmp(i).In_cd.Trim()) = False Then
          t006_Cd.Add(t006_cd_tmp(i))
        End If
      Next
    End If
    '2021/12/15 追加 END

  End Sub

  ''' <summary>
  ''' 最新の年号コンボボックスに表示されるデータを設定します
  ''' </summary>
  ''' <param name="t006_Cd">t006_Cd</param>
  ''' <remarks></remarks>
  Public Shared Sub setCurrentEraComboBoxData(ByRef t006_Cd As List(Of T006_cd), kaikei_nendo As Integer?)

    setAllEraComboBoxData(t006_Cd, kaikei_nendo)
    'オブジェクトを再生成し、コンボボックス内のアイテムから除去する事で
    '生成前にあった全てのアイテムを除去する事ができる
    Dim t006_cd_tmp As List(Of T006_cd) = t006_Cd
    ' This works on the list the previous call produced, so for a year before ERA_CHANGE_YEAR only
    ' the code "4" entries survive; In_cd is trimmed before it is compared.
    t006_Cd = New List(Of T006_cd)
    For i As Integer = 0 To t006_cd_tmp.Count - 1
      '  2014/08/01 追加 開始 平成・令和以外を消す
      If "4".Equals(t006_cd_tmp(i).In_cd.Trim()) OrElse "5".Equals(t006_cd_tmp(i).In_cd.Trim()) Then
        t006_Cd.Add(t006_cd_tmp(i))
      End If
      '  2014/08/01 追加 終了
    Next
  End Sub

End Class '  DateTimeUtils
End Namespace
