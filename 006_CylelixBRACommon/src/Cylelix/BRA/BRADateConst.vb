' Shared constants for Japanese-era date handling: the name of an XML configuration file, the
' element names for each era's code, symbol and name and its start and end year, month and day,
' date format patterns, separator strings, and the first and last moments of a day. The class
' cannot be inherited or created, so its members are only reached as constants through the class
' name.
Imports Cylelix.BRA.Common
Namespace Global.Cylelix.BRA
' 和暦年月日共通定数クラス
Public NotInheritable Class BRADateConst
    ''' <summary>
    ''' 共通
    ''' </summary>
    Public Const BRA_DATE_XML_FILE As String = "BRADateConfig.xml"
    ''' <summary>
    ''' Each tag except the code, symbol and name comes as a start/end pair for year, month and day,
    ''' so an era's range is described by two year-month-day triples.
    ''' </summary>
    Public Const BRA_DATE_XML_TAG_ERACODE As String = "era-code"
    Public Const BRA_DATE_XML_TAG_ERASYMBOL As String = "era-symbol"
    Public Const BRA_DATE_XML_TAG_ERANAME As String = "era-name"
    Public Const BRA_DATE_XML_TAG_STARTYEAR As String = "start-year"
    Public Const BRA_DATE_XML_TAG_ENDYEAR As String = "end-year"
    Public Const BRA_DATE_XML_TAG_STARTMONTH As String = "start-month"
    Public Const BRA_DATE_XML_TAG_ENDMONTH As String = "end-month"
    Public Const BRA_DATE_XML_TAG_STARTDAY As String = "start-day"
    Public Const BRA_DATE_XML_TAG_ENDDAY As String = "end-day"

    ''' <summary>
    ''' Pattern letters are case-sensitive: uppercase M means month, while a lowercase m would mean
    ''' minutes in .NET date formatting.
    ''' </summary>
    Public Const BRA_DATE_XML_FORMAT_GGJJMMDD As String = "ggjjMMdd"
    Public Const BRA_DATE_XML_FORMAT_GJJMMDD As String = "gjjMMdd"
    Public Const BRA_DATE_XML_FORMAT_GJJ As String = "gjj"
    ''' <summary>
    ''' In .NET custom date formats an unquoted "/" becomes the culture's date separator rather than
    ''' a literal slash.
    ''' </summary>
    Public Const BRA_DATE_XML_FORMAT_GGGGJJSMMSDD As String = "ggggjj/MM/dd"
    Public Const BRA_DATE_XML_FORMAT_GJSM As String = "gj/M"
    Public Const BRA_DATE_XML_FORMAT_GJJMM As String = "gjjMM"
    Public Const BRA_DATE_XML_FORMAT_GGGGJJSMM As String = "ggggjj/MM"

    Public Const STRING_SLASH As String = "/"
    Public Const STRING_EMPTY As String = ""

    ''' <summary>
    ''' 和暦(jp)用xmlタグ群
    ''' </summary>
    Public Const BRA_DATE_XML_FORMAT_D As String = "d"
    Public Const BRA_DATE_XML_FORMAT_DD As String = "dd"
    Public Const BRA_DATE_XML_FORMAT_JJ As String = "jj"
    ''' <summary>
    ''' A single "M" writes the month without padding and "MM" pads it to two digits, so March gives
    ''' "3" and "03".
    ''' </summary>
    Public Const BRA_DATE_XML_FORMAT_M As String = "M"
    Public Const BRA_DATE_XML_FORMAT_MM As String = "MM"
    Public Const BRA_DATE_XML_FORMAT_MMDD As String = "MMdd"
    Public Const BRA_DATE_XML_FORMAT_MSD As String = "M/d"
    Public Const BRA_DATE_XML_FORMAT_YYYY As String = "yyyy"
    Public Const BRA_DATE_XML_FORMAT_YYYYSMSD As String = "yyyy/M/d"
    Public Const BRA_DATE_XML_FORMAT_YYYYSMMSDD As String = "yyyy/MM/dd"
    Public Const BRA_DATE_XML_FORMAT_YYYYMMDD As String = "yyyyMMdd"
    Public Const BRA_DATE_XML_FORMAT_GGJJ As String = "ggjj"
    Public Const BRA_DATE_XML_FORMAT_GGJJMM As String = "ggjjMM"

    ' 01
    Public Const FIRST_DAY As String = "01"
    ' 01
    Public Const FIRST_MONTH As String = "01"
    '1
    Public Const START_MONTH As Integer = 1
    '1
    Public Const START_DAY As Integer = 1
    ' = 0
    Public Const START_HOUR As Integer = 0
    ' = 0
    Public Const START_MINUTE As Integer = 0
    ' = 0
    Public Const START_SECOND As Integer = 0
    ' = 0
    Public Const START_MILLISECOND As Integer = 0
    ' = " 00:00:00"
    Public Const START_TIME As String = " 00:00:00"

    ' = 23
    Public Const END_HOUR As Integer = 23
    ' = 59
    Public Const END_MINUTE As Integer = 59
    ' = 59
    Public Const END_SECOND As Integer = 59
    ' = 999
    Public Const END_MILLISECOND As Integer = 999
    ' = " 23:59:59"
    Public Const END_TIME As String = " 23:59:59"

    ' 0
    Public Const STRING_ZERO As String = "0"
    ' .
    Public Const STRING_PERIOD As String = "."
    ' :
    Public Const STRING_COLON As String = ":"
    ' " "
    Public Const STRING_SPACE As String = " "

    ' T006_共通コード 元号名を表すコード区分
    Public Const T006_CODE_KBN_ERA_NAME As String = "101"
    ' T006_共通コード 元号記号を表すコード区分
    Public Const T006_CODE_KBN_ERA_SYMBOL As String = "102"

    ''' <summary>
    ''' The private constructor blocks instantiation, so the class only serves as a holder for its
    ''' constants.
    ''' </summary>
    Private Sub New()
    End Sub

End Class

End Namespace
