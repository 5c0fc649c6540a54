Imports Cylelix.BRA.BRABox.Common

''' <summary>
''' 例外を生成するクラス
''' </summary>
Friend Class ExceptionManager
	''' <summary>
	''' 例外生成
	''' </summary>
	''' <param name="exceptionNo">エラーNo</param>
	''' <returns>例外オブジェクト</returns>
	Public Overloads Shared Function GetException(exceptionNo As Integer) As Exception
		' Passes Nothing as the substitution list, so this overload fits only codes whose message
		' has no {n} placeholder; those cases never read the list.
		Return GetException(exceptionNo, Nothing)
	End Function

	''' <summary>
	''' 例外生成
	''' </summary>
	''' <param name="exceptionNo">エラーNo</param>
	''' <param name="embeddedStringList">文字埋め込み配列(No無い場合null)</param>
	''' <returns>例外オブジェクト</returns>
	Public Overloads Shared Function GetException(exceptionNo As Integer, ParamArray embeddedStringList() As String) As Exception

		' The first constructor argument groups the problem. In the messages shown, 520 goes with
		' faults in the format string itself, 521 with input text that does not match the pattern,
		' 522 with out-of-range values or nonexistent dates, 523 with duplicated fields that
		' disagree, and 526 with property or era problems. Numbers with no case, such as 5, 6, 9
		' or 122, fall through to Case Else.
		Select Case exceptionNo

			' Codes with a fixed message ignore embeddedStringList entirely, so any strings passed
			' with them are discarded.
			Case 1
				Return New BRAIllegalArgumentException(523, "日が重複し、それらの値の間に不整合があります。")
			' The string array goes straight to String.Format, where it fills the object parameter
			' array element by element. For example, code 2 with {"dd"} puts dd inside the corner
			' brackets of the message.
			Case 2
				Return New BRAIllegalArgumentException(521, String.Format("パターン文字列「{0}」では1～2桁の半角数字のみ解釈し、その文字列の示す値が1以上である必要があります。", embeddedStringList))
			Case 3
				Return New BRAIllegalArgumentException(521, String.Format("パターン文字列「{0}」では2桁の半角数字のみ解釈し、その文字列の示す値が1以上である必要があります。", embeddedStringList))
			Case 4
				Return New BRAIllegalArgumentException(523, "元号が重複し、それらの値の間に不整合があります。")
			Case 7
				Return New BRAIllegalArgumentException(521, String.Format("パターン文字列「{0}」では元号のみ解釈します。", embeddedStringList))
			Case 8
				Return New BRAIllegalArgumentException(523, "和暦年が重複し、それらの値の間に不整合があります。")
			Case 10
				Return New BRAIllegalArgumentException(521, String.Format("パターン文字列「{0}」では2桁の半角数字のみ解釈し、その文字列の示す値が1以上である必要があります。", embeddedStringList))
			Case 11
				Return New BRAIllegalArgumentException(523, "西暦年が重複し、それらの値の間に不整合があります。")
			Case 12
				Return New BRAIllegalArgumentException(521, String.Format("パターン文字列「{0}」では2桁の半角数字のみ解釈し、その文字列の示す値が0以上である必要があります。", embeddedStringList))
			Case 13
				Return New BRAIllegalArgumentException(521, String.Format("パターン文字列「{0}」では4桁の半角数字のみ解釈し、その文字列の示す値が1以上である必要があります。", embeddedStringList))
			Case 16
				Return New BRAIllegalArgumentException(521, String.Format("パターン文字列「{0}」では「元」および2桁の半角数字のみ解釈し、その文字列の示す値が1以上である必要があります。", embeddedStringList))
			Case 17
				Return New BRAIllegalArgumentException(523, "月が重複し、それらの値の間に不整合があります。")
			Case 18
				Return New BRAIllegalArgumentException(522, "指定した値が月の範囲（1～12）を超えています。")
			Case 19
				Return New BRAIllegalArgumentException(521, String.Format("パターン文字列「{0}」では1～2桁の半角数字のみ解釈し、その文字列の示す値が1以上である必要があります。", embeddedStringList))
			Case 21
				Return New BRAIllegalArgumentException(521, String.Format("パターン文字列「{0}」では2桁の半角数字のみ解釈し、その文字列の示す値が1以上である必要があります。", embeddedStringList))
			Case 22
				' Only the numeric code is supplied here and for 126 and 127, so the message text
				' comes from the exception class rather than from this method.
				Return New BRAIllegalArgumentException(525)
			Case 24
				Return New BRAIllegalArgumentException(521, "フォーマットに対して入力文字列が足りません。")
			Case 25
				Return New BRAIllegalArgumentException(521, "固定文字列がフォーマットと合いません。")
			Case 26
				Return New BRAIllegalArgumentException(521, "フォーマットに対して入力文字列が超過しています。")
			Case 27
				Return New BRAIllegalArgumentException(522, "元号が正しくない、もしくは年代が正しくありません。")
			Case 28
				Return New BRAIllegalArgumentException(523, "西暦と和暦が混在し、それぞれの年が等しくありません。")
			Case 29
				' Expects three strings in year, month, day order; {"Y","M","D"} yields
				' "Y/M/Dは実在しない日付です。". If the list has fewer elements than a placeholder index
				' requires, String.Format throws FormatException instead of this method returning.
				Return New BRAIllegalArgumentException(522, String.Format("{0}/{1}/{2}は実在しない日付です。", embeddedStringList))
			Case 30
				Return New BRAIllegalArgumentException(522, "元号が正しくない、もしくは年代が正しくありません。")
			Case 36
				Return New BRAIllegalArgumentException(520, "フォーマットとしてnullを許容しておりません。")
			Case 37
				Return New BRAIllegalArgumentException(520, "フォーマットとして空文字列を許容しておりません。")
			Case 38
				Return New BRAIllegalArgumentException(520, "「'」が閉じていません。")
			Case 39
				Return New BRAIllegalArgumentException(520, "「'」が閉じていません。")
			Case 43
				' Codes 43 and 124 are the only ones that return BRAIllegalStateException; 43
				' carries a code but no message text.
				Return New BRAIllegalStateException(101)
			Case 45
				Return New BRAIllegalArgumentException(520, "フォーマットに桁変動型の特殊パターンを続けて指定する事を許容しておりません。")
			Case 46
				Return New BRAIllegalArgumentException(520, "フォーマットに数値表現の前に桁変動型の特殊パターンを置くことを許容しておりません。")
			Case 49
				Return New BRAIllegalArgumentException(521, "フォーマットに対して入力文字列が合いません")
			Case 50
				Return New BRAIllegalArgumentException(522, "指定した値が日の範囲（1～31）を超えています。")
			Case 52
				Return New BRAIllegalArgumentException(521, String.Format("パターン文字列「{0}」では0埋めまたは空白埋めのみ解釈します。", embeddedStringList))
			Case 53
				Return New BRAIllegalArgumentException(521, String.Format("パターン文字列「{0}」では0埋めのみ解釈します。", embeddedStringList))
			Case 54
				' Code 54 echoes the rejected special-pattern text inside the corner brackets at
				' the end of the message.
				Return New BRAIllegalArgumentException(520, String.Format("特殊パターンとして不正な文字列です。「{0}」", embeddedStringList))
			Case 55
				Return New BRAIllegalArgumentException(520, "フォーマットに元号と和暦年が対で指定されていません。")
			Case 56
				Return New BRAIllegalArgumentException(522, "指定した値が時刻の範囲（0～23）を超えています。")
			Case 57
				Return New BRAIllegalArgumentException(522, "指定した値が分の範囲（0～59）を超えています。")
			Case 58
				Return New BRAIllegalArgumentException(522, "指定した値が秒の範囲（0～59）を超えています。")
			Case 59
				Return New BRAIllegalArgumentException(522, "指定した値がミリ秒の範囲（0～999）を超えています。")
			Case 60
				Return New BRAIllegalArgumentException(523, "時間が重複し、それらの値の間に不整合があります。")
			Case 61
				Return New BRAIllegalArgumentException(523, "分が重複し、それらの値の間に不整合があります。")
			Case 62
				Return New BRAIllegalArgumentException(523, "秒が重複し、それらの値の間に不整合があります。")
			Case 63
				Return New BRAIllegalArgumentException(523, "ミリ秒が重複し、それらの値の間に不整合があります。")
			Case 64
				Return New BRAIllegalArgumentException(521, String.Format("パターン文字列「{0}」では1桁の半角数字のみ解釈し、その文字列の示す値が0以上である必要があります。", embeddedStringList))
			Case 65
				Return New BRAIllegalArgumentException(521, String.Format("パターン文字列「{0}」では2桁の半角数字のみ解釈し、その文字列の示す値が0以上である必要があります。", embeddedStringList))
			Case 66
				Return New BRAIllegalArgumentException(521, String.Format("パターン文字列「{0}」では3桁の半角数字のみ解釈し、その文字列の示す値が0以上である必要があります。", embeddedStringList))
			Case 67
				Return New BRAIllegalArgumentException(521, "指定した値が月の範囲（1～12）を超えています。")
			Case 68
				Return New BRAIllegalArgumentException(521, "指定した値が日の範囲（1～31）を超えています。")
			Case 69
				Return New BRAIllegalArgumentException(521, "指定した値が時刻の範囲（0～23）を超えています。")
			Case 70
				Return New BRAIllegalArgumentException(521, "指定した値が分の範囲（0～59）を超えています。")
			Case 71
				Return New BRAIllegalArgumentException(521, "指定した値が秒の範囲（0～59）を超えています。")
			Case 72
				Return New BRAIllegalArgumentException(521, "指定した値がミリ秒の範囲（0～999）を超えています。")
			Case 73
				Return New BRAIllegalArgumentException(520, "フォーマットに和暦が指定されていません")
			Case 74
				' Codes 74 to 79 write the accepted day-of-week and AM/PM spellings directly into
				' the message text, so the text must be edited by hand whenever the accepted
				' values change.
				Return New BRAIllegalArgumentException(521, "指定した値が3桁固定の曜日の英字表記に対応する値(Sun,Mon,Tue,Wed,Thu,Fri,Sat)のいずれかでありません。")
			Case 75
				Return New BRAIllegalArgumentException(521, "指定した値がフルネームの曜日の英字表記に対応する値(Sunday,Monday,Tuesday,Wednesday,Thursday,Friday,Saturday)のいずれかでありません。")
			Case 76
				Return New BRAIllegalArgumentException(521, "指定した値が3桁固定の曜日の日本語表記に対応する値(日,月,火,水,木,金,土)のいずれかでありません。")
			Case 77
				Return New BRAIllegalArgumentException(521, "指定した値が午前/午後の英字表記に対応する値(am,pm)のいずれかでありません。")
			Case 78
				Return New BRAIllegalArgumentException(521, "指定した値が午前/午後の英字表記に対応する値(AM,PM)のいずれかでありません。")
			Case 79
				Return New BRAIllegalArgumentException(521, "指定した値が午前/午後の日本語表記に対応する値(午前,午後)のいずれかでありません。")
			Case 80
				' The 12-hour messages for codes 80, 82 and 83 all state a range of 0 to 11, not 1
				' to 12.
				Return New BRAIllegalArgumentException(521, "指定した値が時間(12時間制表記)の範囲（0～11）を超えています。")
			Case 81
				Return New BRAIllegalArgumentException(520, "フォーマットに時間(12時間制表記)と午前/午後が対で指定されていません。")
			Case 82
				Return New BRAIllegalArgumentException(521, "指定した値が12時間制表記時刻の範囲（0～11）を超えています。")
			Case 83
				Return New BRAIllegalArgumentException(521, "指定した値が12時間制表記時刻の範囲（0～11）を超えています。")
			Case 90
				Return New BRAIllegalArgumentException(521, String.Format("パターン文字列「{0}」では1～2桁の半角数字のみ解釈し、その文字列の示す値が1以上である必要があります。", embeddedStringList))
			Case 91
				Return New BRAIllegalArgumentException(521, String.Format("パターン文字列「{0}」では2桁の半角数字のみ解釈し、その文字列の示す値が1以上である必要があります。", embeddedStringList))
			Case 92
				Return New BRAIllegalArgumentException(523, "曜日が重複し、それらの値の間に不整合があります。")
			Case 93
				Return New BRAIllegalArgumentException(523, "午前/午後が重複し、それらの値の間に不整合があります。")
			Case 94
				Return New BRAIllegalArgumentException(523, "時間(12時間制)が重複し、それらの値の間に不整合があります。")
			Case 95
				Return New BRAIllegalArgumentException(523, "指定した日付の値と曜日の値に不整合があります。")
			Case 96
				' Code 96 appends the unknown era name, taken from the first string, after the
				' colon.
				Return New BRAIllegalArgumentException(526, String.Format("指定された元号は存在しません。元号：{0}", embeddedStringList))
			Case 97
				' Codes 97 and 98 need seven strings, from year through milliseconds in that
				' order. For example, {"Y","M","D","h","m","s","f"} renders as "Y/M/D h:m:s.f".
				Return New BRAIllegalArgumentException(522, String.Format("{0}/{1}/{2} {3}:{4}:{5}.{6}は実在しない日付時刻です。", embeddedStringList))
			Case 98
				Return New BRAIllegalArgumentException(522, String.Format("{0}/{1}/{2} {3}:{4}:{5}.{6}は不正です。", embeddedStringList))

			Case 99
				' Codes 99 to 121 and 129 return BRAConfigurationException with code 1. The
				' message names the configuration key and the field that was rejected. Except for
				' 117 to 119, none of these messages echoes the offending value.
				Dim bce As BRAConfigurationException = New BRAConfigurationException(1, "コンフィグ項目BRADateFormat_Complement_Dateの'年'情報として数字か[N]以外が指定されました。")
				Return bce
			Case 100
				Dim bce As BRAConfigurationException = New BRAConfigurationException(1, "コンフィグ項目BRADateFormat_Complement_Dateの'月'情報として数字か[N]以外が指定されました。")
				Return bce
			Case 101
				Dim bce As BRAConfigurationException = New BRAConfigurationException(1, "コンフィグ項目BRADateFormat_Complement_Dateの'日'情報として数字か[N]以外が指定されました。")
				Return bce
			Case 102
				Dim bce As BRAConfigurationException = New BRAConfigurationException(1, "コンフィグ項目BRADateFormat_Complement_Dateの'時'情報として数字か[N]以外が指定されました。")
				Return bce
			Case 103
				Dim bce As BRAConfigurationException = New BRAConfigurationException(1, "コンフィグ項目BRADateFormat_Complement_Dateの'分'情報として数字か[N]以外が指定されました。")
				Return bce
			Case 104
				Dim bce As BRAConfigurationException = New BRAConfigurationException(1, "コンフィグ項目BRADateFormat_Complement_Dateの'秒'情報として数字か[N]以外が指定されました。")
				Return bce
			Case 105
				' For BRADateFormat_Complement_First_Date_Of_Era, the month and day fields also
				' admit [S], while its time fields admit only a number or [N].
				Dim bce As BRAConfigurationException = New BRAConfigurationException(1, "コンフィグ項目BRADateFormat_Complement_First_Date_Of_Eraの'月'情報として数字か[N]か[S]以外が指定されました。")
				Return bce
			Case 106
				Dim bce As BRAConfigurationException = New BRAConfigurationException(1, "コンフィグ項目BRADateFormat_Complement_First_Date_Of_Eraの'日'情報として数字か[N]か[S]以外が指定されました。")
				Return bce
			Case 107
				Dim bce As BRAConfigurationException = New BRAConfigurationException(1, "コンフィグ項目BRADateFormat_Complement_First_Date_Of_Eraの'時'情報として数字か[N]以外が指定されました。")
				Return bce
			Case 108
				Dim bce As BRAConfigurationException = New BRAConfigurationException(1, "コンフィグ項目BRADateFormat_Complement_First_Date_Of_Eraの'分'情報として数字か[N]以外が指定されました。")
				Return bce
			Case 109
				Dim bce As BRAConfigurationException = New BRAConfigurationException(1, "コンフィグ項目BRADateFormat_Complement_First_Date_Of_Eraの'秒'情報として数字か[N]以外が指定されました。")
				Return bce
			Case 110
				Dim bce As BRAConfigurationException = New BRAConfigurationException(1, "コンフィグ項目BRADateFormat_Complement_Fiscal_Yearの'年'情報として数字か[N]以外が指定されました。")
				Return bce
			Case 111
				' Among the Fiscal_Year fields, only the month field also admits [F]; the others
				' accept a number or [N].
				Dim bce As BRAConfigurationException = New BRAConfigurationException(1, "コンフィグ項目BRADateFormat_Complement_Fiscal_Yearの'月'情報として数字か[N]か[F]以外が指定されました。")
				Return bce
			Case 112
				Dim bce As BRAConfigurationException = New BRAConfigurationException(1, "コンフィグ項目BRADateFormat_Complement_Fiscal_Yearの'日'情報として数字か[N]以外が指定されました。")
				Return bce
			Case 113
				Dim bce As BRAConfigurationException = New BRAConfigurationException(1, "コンフィグ項目BRADateFormat_Complement_Fiscal_Yearの'時'情報として数字か[N]以外が指定されました。")
				Return bce
			Case 114
				Dim bce As BRAConfigurationException = New BRAConfigurationException(1, "コンフィグ項目BRADateFormat_Complement_Fiscal_Yearの'分'情報として数字か[N]以外が指定されました。")
				Return bce
			Case 115
				Dim bce As BRAConfigurationException = New BRAConfigurationException(1, "コンフィグ項目BRADateFormat_Complement_Fiscal_Yearの'秒'情報として数字か[N]以外が指定されました。")
				Return bce
			Case 116
				' The time zone part of a configuration value is accepted only as the literal
				' LOCAL, according to this message.
				Dim bce As BRAConfigurationException = New BRAConfigurationException(1, "コンフィグ項目中のタイムゾーン情報として'LOCAL'以外が指定されました。")
				Return bce
			Case 117
				' Codes 117 to 119 each embed the rejected setting value as {0}, one code per
				' configuration key.
				Dim bce As BRAConfigurationException = New BRAConfigurationException(1, String.Format("コンフィグ項目BRADateFormat_Complement_Dateの設定値 {0} が不正です。", embeddedStringList))
				Return bce
			Case 118
				Dim bce As BRAConfigurationException = New BRAConfigurationException(1, String.Format("コンフィグ項目BRADateFormat_Complement_First_Date_Of_Eraの設定値 {0} が不正です。", embeddedStringList))
				Return bce
			Case 119
				Dim bce As BRAConfigurationException = New BRAConfigurationException(1, String.Format("コンフィグ項目BRADateFormat_Complement_Fiscal_Yearの設定値 {0} が不正です。", embeddedStringList))
				Return bce
			Case 120
				' The expected layouts are spelled out in the messages. The date and fiscal-year
				' keys take a full date, a time and a time zone, while the era key in 121 leaves
				' out the year.
				Dim bce As BRAConfigurationException = New BRAConfigurationException(1, "コンフィグ項目BRADateFormat_Complement_DateまたはBRADateFormat_Complement_Fiscal_Yearの記述形式が違います。'yyyy/mm/dd hh:mm:ss タイムゾーン'と指定してください。")
				Return bce
			Case 121
				Dim bce As BRAConfigurationException = New BRAConfigurationException(1, "コンフィグ項目BRADateFormat_Complement_First_Date_Of_Eraの記述形式が違います。'mm/dd hh:mm:ss タイムゾーン'と指定してください。")
				Return bce
			Case 123
				' Takes two strings: the Gengou property value first, then the era name found in
				' the text being checked or parsed.
				Return New BRAIllegalArgumentException(526, String.Format("Gengouプロパティで指定した元号とチェック・パース対象の元号が違います。Gengouプロパティ値：{0}  パース対象元号名称：{1}", embeddedStringList))
			Case 124
				' Code 124 inserts only the property name, while 125 takes the property name
				' followed by its value.
				Return New BRAIllegalStateException(102, String.Format("プロパティ名：{0}", embeddedStringList))
			Case 125
				Return New BRAIllegalArgumentException(526, String.Format("プロパティ名：{0} プロパティ値：{1}", embeddedStringList))
			Case 126
				Return New BRAIllegalArgumentException(528)
			Case 127
				Return New BRAIllegalArgumentException(529)
			Case 128
				Return New BRAIllegalArgumentException(526, String.Format("不正な和暦年度です。Gengouプロパティ値：{0}", embeddedStringList))
			Case 129
				Dim bce As BRAConfigurationException = New BRAConfigurationException(1, "コンフィグ定義にて[N]の配置が不正です。")
				Return bce
			Case 130
				' Expects three strings in this order: method name, property name, then the value
				' that was set.
				Return New BRAIllegalArgumentException(526, String.Format("設定禁止のプロパティに値が設定されました。メソッド名：{0} プロパティ名：{1} 設定値：{2}", embeddedStringList))
			Case 131
				' Code 131 names the pattern whose second character must be a digit.
				Return New BRAIllegalArgumentException(521, String.Format("パターン文字列「{0}」の２文字目では数字のみ解釈します。", embeddedStringList))
			Case 132
				' Code 132 inserts the name of the method that received a Nothing parameter
				' object.
				Return New BRAIllegalArgumentException(526, String.Format("パラメータクラス値がNullです。メソッド名：{0}", embeddedStringList))

			' Any other number returns a plain Exception with no BRA code and no specific message.
			' A call site with an unknown number still gets an object to throw, but the detailed
			' text is lost.
			Case Else
				Return New Exception
		End Select

	End Function

End Class
