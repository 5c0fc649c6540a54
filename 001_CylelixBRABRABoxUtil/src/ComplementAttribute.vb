''' <summary>
''' 補完属性
''' </summary>
''' <remarks>期間を補完する場合の補完対象の期間の補完方法</remarks>
Friend Enum ComplementAttribute

	''' <summary>年度開始日</summary>
	FISCAL = 1
	''' <summary>現在</summary>
	NOW = 2
	''' <summary>開始</summary>
	START_ERA = 3
	''' <summary>数値指定</summary>
	NUMBER = 98
	''' <summary>その他</summary>
	OTHER = 99

End Enum
