''' <summary>
''' 月日および時刻の属性値の定義クラス
''' </summary>
Friend Structure MonthDateAttribute

	''' <summary>月</summary>
	Public month As ComplementAttribute
	''' <summary>日</summary>
	Public day As ComplementAttribute
	''' <summary>時</summary>
	Public hour As ComplementAttribute
	''' <summary>分</summary>
	Public minute As ComplementAttribute
	''' <summary>秒</summary>
	Public sec As ComplementAttribute

End Structure
