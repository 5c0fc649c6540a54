''' <summary>
''' 月日および時刻の値の定義クラス
''' </summary>
Friend Structure MonthDateValue

	''' <summary>月</summary>
	Public month As Integer
	''' <summary>日</summary>
	Public day As Integer
	''' <summary>時</summary>
	Public hour As Integer
	''' <summary>分</summary>
	Public minute As Integer
	''' <summary>秒</summary>
	Public sec As Integer
	''' <summary>1000分の1秒</summary>
	Public millisec As Integer

End Structure
