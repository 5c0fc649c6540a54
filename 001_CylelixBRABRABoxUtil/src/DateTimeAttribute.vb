''' <summary>
''' DATE型またはDATETIME型期間の属性値の定義クラス
''' </summary>
Friend Structure DateTimeAttribute

	''' <summary>年度</summary>
	Public year As ComplementAttribute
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
