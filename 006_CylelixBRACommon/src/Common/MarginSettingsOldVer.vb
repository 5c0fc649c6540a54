Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Namespace Common
    ''' <summary>余白設定</summary>
    <DataContract(Name:="帳票印刷余白設定")>
    Public Class MarginSettingsOldVer
        Implements IExtensibleDataObject

#Region "変数・プロパティ"

        ''' <summary>
        ''' Every per-report yohaku starts at top 0 and left 0, not at the ...DEFAULT values. The
        ''' defaults are reached only through the shared properties further down. Each field gets
        ''' its own instance, so a setter for one report never changes another report's margins.
        ''' DataContract deserialization does not run this constructor. If stored data lacks the
        ''' element for one report, that field stays Nothing, and the margin properties for that
        ''' report throw NullReferenceException when read or written. A new yohaku field needs a
        ''' line here for the same reason. The DataContract gives no Namespace, so the XML namespace
        ''' is taken from the CLR namespace. Moving the class to another namespace, or renaming the
        ''' root contract 帳票印刷余白設定, stops existing data from being read.
        ''' </summary>
        Public Sub New()
            ' After New and before any setter runs, LAB01MarginTop reads 0. LAB01MARGINTOPMIN is 5
            ' and LAB01MARGINTOPDEFAULT is 5.7, so a fresh instance holds a value below the
            ' allowed range. It stays there until a caller copies a default in through the
            ' setters.
            Me._lab01report = New yohaku()
            Me._lab02report = New yohaku()
            Me._lab03report = New yohaku()
            Me._lab04report = New yohaku()
            Me._lab05report = New yohaku()
            Me._lab06report = New yohaku()
            Me._lab07report = New yohaku()
            Me._lab08report = New yohaku()
            ' _lab10report and _lab10report_01 on the next line get two distinct objects. If one
            ' yohaku were given to both, a write through LAB10MarginTop would also change
            ' LAB10_01MarginTop. Both elements would then be saved with identical numbers.
            Me._lab10report = New yohaku()
            Me._lab10report_01 = New yohaku()
            ' _pab01report and _pab01report_01 also get separate objects. This keeps the 総勘定元帳 and
            ' 総勘定元帳_科目コードなし margins independent of each other.
            Me._pab01report = New yohaku()
            Me._pab01report_01 = New yohaku()
            Me._pab02report = New yohaku()
            Me._pab03report = New yohaku()
            Me._pab04report = New yohaku()
            Me._pab05report = New yohaku()
            Me._pab06report = New yohaku()
            Me._pab07report = New yohaku()
            Me._pab08report = New yohaku()
            ' Settings is a Structure, so assigning Nothing gives its zero-filled default value,
            ' not a null reference. All three Adjustment parts start with Translate and Scale at X
            ' = 0, Y = 0. Kessan, Shotokuzei, ShohizeiIppan and ShohizeiKani therefore never
            ' return Nothing, even on a new instance.
            Me._kessan = Nothing 'initializeがエラーを吐くので
            Me._shotokuzei = Nothing 'initializeがエラーを吐くので
            Me._shohizeiIppan = Nothing 'initializeがエラーを吐くので
            Me._shohizeiKani = Nothing 'initializeがエラーを吐くので
            ' These lines go back to yohaku objects. A Structure field such as _kessan can never
            ' be Nothing, but a yohaku field can. Only the yohaku fields therefore need an
            ' explicit New here.
            Me._pja01report = New yohaku()
            Me._pja02report = New yohaku()
            Me._pja03report = New yohaku()
            Me._pja04report = New yohaku()
            Me._lab11report = New yohaku()
        End Sub

        ''' <summary>
        ''' IExtensibleDataObject keeps any element the serializer does not recognise, so reading
        ''' and then saving an instance writes those elements back instead of dropping them. No
        ''' DataMember below sets Order, so the serializer writes and expects members sorted by
        ''' their Name strings in ordinal order. An element that appears out of that order on
        ''' reading is not matched to its field. It lands here, and the field keeps its default.
        ''' </summary>
        Public Property ExtensionData As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData
        ' 保存されるプロパティ宣言
        Public Property OCRPrintType As String
            Get
                ' Returns Nothing on a new instance, because the constructor never sets this
                ' field. It is also Nothing after reading data that has no OCR帳票種別 element.
                Return Me._ocrPrintType
            End Get
            Set(value As String)
                ' The value is stored under OCR帳票種別 exactly as given, including Nothing or an
                ' empty string. Its name begins with ASCII letters, and in the ordinal sort these
                ' come before every Japanese member name here. So this is the first element
                ' written inside 帳票印刷余白設定.
                Me._ocrPrintType = value
            End Set
        End Property
        ''' <summary>
        ''' None of the wrapper properties carry DataMember, so they are never written. Only the
        ''' private fields marked further down are stored, under their Japanese Name values.
        ''' Renaming a private field is harmless to stored data; changing its Name is not. Each
        ''' Top/Left pair reads and writes one yohaku object, and setting LAB01MarginTop leaves
        ''' LAB01MarginLeft as it was. The setter does no range check: a value outside
        ''' LAB01MARGINTOPMIN to LAB01MARGINTOPMAX is stored as given.
        ''' </summary>
        Public Property LAB01MarginTop As Decimal
            Get
                ' On an instance read from stored data, this value is the 上 element nested inside
                ' 勘定科目設定_キーワード一覧表. It is 0 if that element held no 上.
                Return Me._lab01report.MarginTop
            End Get
            Set(value As Decimal)
                ' The write goes straight into the yohaku this instance holds, so the next save
                ' picks it up with no further call. Nothing else in the class is updated alongside
                ' it.
                Me._lab01report.MarginTop = value
            End Set
        End Property
        ''' <summary>
        ''' By its shared limits, LAB01 left may range from 5 to 11.1, a span of 6.1, with a default
        ''' of 7.1. The setter does not enforce this, so a value of 12 is stored as 12.
        ''' </summary>
        Public Property LAB01MarginLeft As Decimal
            Get
                Return Me._lab01report.MarginLeft
            End Get
            Set(value As Decimal)
                Me._lab01report.MarginLeft = value
            End Set
        End Property
        ''' <summary>
        ''' LAB02 top may move from 5 to 14.1, a span of 9.1. The default of 5 equals the minimum.
        ''' </summary>
        Public Property LAB02MarginTop() As Decimal
            Get
                Return Me._lab02report.MarginTop
            End Get
            Set(value As Decimal)
                Me._lab02report.MarginTop = value
            End Set
        End Property
        ''' <summary>
        ''' LAB02's limits fix left at 9, but this setter still accepts any Decimal. A value such as
        ''' 8.5 is stored and saved under 勘定科目一覧表 as given.
        ''' </summary>
        Public Property LAB02MarginLeft() As Decimal
            Get
                Return Me._lab02report.MarginLeft
            End Get
            Set(value As Decimal)
                Me._lab02report.MarginLeft = value
            End Set
        End Property
        ''' <summary>
        ''' LAB03's limits put top at 5 only, because min and max are both 5. Any other value
        ''' written here lies outside them and is kept anyway.
        ''' </summary>
        Public Property LAB03MarginTop() As Decimal
            Get
                Return Me._lab03report.MarginTop
            End Get
            Set(value As Decimal)
                Me._lab03report.MarginTop = value
            End Set
        End Property
        ''' <summary>
        ''' LAB03 left may move from 5 to 6, a span of only 1. The default of 6 sits at the maximum.
        ''' </summary>
        Public Property LAB03MarginLeft() As Decimal
            Get
                Return Me._lab03report.MarginLeft
            End Get
            Set(value As Decimal)
                Me._lab03report.MarginLeft = value
            End Set
        End Property
        ''' <summary>
        ''' LAB04 top runs from 5 to 5.7, a span of 0.7, with the default 5 at the minimum.
        ''' </summary>
        Public Property LAB04MarginTop() As Decimal
            Get
                Return Me._lab04report.MarginTop
            End Get
            Set(value As Decimal)
                Me._lab04report.MarginTop = value
            End Set
        End Property
        ''' <summary>
        ''' LAB04 left runs from 5 to 6, with a default of 5. Both LAB04 offsets are 0, so the
        ''' offset properties add nothing to consider for this report.
        ''' </summary>
        Public Property LAB04MarginLeft() As Decimal
            Get
                Return Me._lab04report.MarginLeft
            End Get
            Set(value As Decimal)
                Me._lab04report.MarginLeft = value
            End Set
        End Property
        ''' <summary>
        ''' LAB05 top runs from 5 to 9, a span of 4, with the default at the minimum of 5.
        ''' </summary>
        Public Property LAB05MarginTop() As Decimal
            Get
                Return Me._lab05report.MarginTop
            End Get
            Set(value As Decimal)
                Me._lab05report.MarginTop = value
            End Set
        End Property
        ''' <summary>
        ''' Among the LAB and PAB reports, only LAB05, LAB07, PAB03 and PAB08 allow a left margin as
        ''' low as 1. Every other one starts at 5, and LAB02 is fixed at 9.
        ''' </summary>
        Public Property LAB05MarginLeft() As Decimal
            Get
                Return Me._lab05report.MarginLeft
            End Get
            Set(value As Decimal)
                Me._lab05report.MarginLeft = value
            End Set
        End Property
        ''' <summary>
        ''' LAB06 top runs from 5 to 7, with a default of 5. Its offsets are 17 on top and 3 on
        ''' left.
        ''' </summary>
        Public Property LAB06MarginTop() As Decimal
            Get
                Return Me._lab06report.MarginTop
            End Get
            Set(value As Decimal)
                Me._lab06report.MarginTop = value
            End Set
        End Property
        ''' <summary>
        ''' LAB06 left runs from 5 to 6, with a default of 5. A written 6.5 exceeds
        ''' LAB06MARGINLEFTMAX and is still stored.
        ''' </summary>
        Public Property LAB06MarginLeft() As Decimal
            Get
                Return Me._lab06report.MarginLeft
            End Get
            Set(value As Decimal)
                Me._lab06report.MarginLeft = value
            End Set
        End Property
        ''' <summary>
        ''' LAB07 is the only LAB report, besides LAB10 and LAB10_01, whose top may go below 5. Even
        ''' so, a new instance's 0 is below its minimum of 1.
        ''' </summary>
        Public Property LAB07MarginTop() As Decimal
            Get
                Return Me._lab07report.MarginTop
            End Get
            Set(value As Decimal)
                Me._lab07report.MarginTop = value
            End Set
        End Property
        ''' <summary>
        ''' LAB07 left runs from 1 to 2, with a default of 1. Its left offset is 0, while its top
        ''' offset is 7.4.
        ''' </summary>
        Public Property LAB07MarginLeft() As Decimal
            Get
                Return Me._lab07report.MarginLeft
            End Get
            Set(value As Decimal)
                Me._lab07report.MarginLeft = value
            End Set
        End Property
        ''' <summary>
        ''' LAB08 allows 5 to 16 on both axes, a span of 11, with the default at 5. It is the only
        ''' LAB report whose top and left ranges are identical.
        ''' </summary>
        Public Property LAB08MarginTop() As Decimal
            Get
                Return Me._lab08report.MarginTop
            End Get
            Set(value As Decimal)
                Me._lab08report.MarginTop = value
            End Set
        End Property
        ''' <summary>
        ''' LAB08's offsets are 7 on top and 2 on left. This setter does not add them; it stores the
        ''' margin value alone.
        ''' </summary>
        Public Property LAB08MarginLeft() As Decimal
            Get
                Return Me._lab08report.MarginLeft
            End Get
            Set(value As Decimal)
                Me._lab08report.MarginLeft = value
            End Set
        End Property
        ''' <summary>
        ''' LAB10 top can only be 1 to 2, with a default of 1. This pair is saved under 仕訳帳, and the
        ''' LAB10_01 pair is saved under 仕訳帳_科目コードなし. In ordinal order 仕訳帳 is a prefix of the other
        ''' name, so it is written first.
        ''' </summary>
        Public Property LAB10MarginTop() As Decimal
            Get
                Return Me._lab10report.MarginTop
            End Get
            Set(value As Decimal)
                Me._lab10report.MarginTop = value
            End Set
        End Property
        ''' <summary>
        ''' LAB10 and LAB10_01 share the widest left span among the LAB reports: 5 to 19.9, that is
        ''' 14.9.
        ''' </summary>
        Public Property LAB10MarginLeft() As Decimal
            Get
                Return Me._lab10report.MarginLeft
            End Get
            Set(value As Decimal)
                Me._lab10report.MarginLeft = value
            End Set
        End Property
        ''' <summary>
        ''' Stored under its own element, 仕訳帳_科目コードなし, apart from LAB10's 仕訳帳. The two journal
        ''' margins are kept and edited independently, even though their shared limits have the same
        ''' numbers.
        ''' </summary>
        Public Property LAB10_01MarginTop() As Decimal
            Get
                ' Reads the 上 value stored under 仕訳帳_科目コードなし. The same 1 to 2 top limits as LAB10
                ' apply, read through the LAB10_01 shared properties.
                Return Me._lab10report_01.MarginTop
            End Get
            Set(value As Decimal)
                ' Writing here leaves LAB10MarginTop unchanged, because the two properties reach
                ' different yohaku objects.
                Me._lab10report_01.MarginTop = value
            End Set
        End Property
        ''' <summary>
        ''' Left limits are 5 to 19.9 with a default of 5, read through LAB10_01MARGINLEFTMIN,
        ''' LAB10_01MARGINLEFTMAX and LAB10_01MARGINLEFTDEFAULT.
        ''' </summary>
        Public Property LAB10_01MarginLeft() As Decimal
            Get
                Return Me._lab10report_01.MarginLeft
            End Get
            Set(value As Decimal)
                Me._lab10report_01.MarginLeft = value
            End Set
        End Property
        ''' <summary>
        ''' PAB01 top runs from 5 to 12, with a default of 5.
        ''' </summary>
        Public Property PAB01MarginTop() As Decimal
            Get
                Return Me._pab01report.MarginTop
            End Get
            Set(value As Decimal)
                Me._pab01report.MarginTop = value
            End Set
        End Property
        ''' <summary>
        ''' PAB01 left runs from 5 to 17, with a default of 5. Both PAB01 offsets are 0.
        ''' </summary>
        Public Property PAB01MarginLeft() As Decimal
            Get
                Return Me._pab01report.MarginLeft
            End Get
            Set(value As Decimal)
                Me._pab01report.MarginLeft = value
            End Set
        End Property
        ''' <summary>
        ''' Stored under 総勘定元帳_科目コードなし, apart from PAB01's 総勘定元帳. The two ledger margins are kept
        ''' independently, even though their shared limits match.
        ''' </summary>
        Public Property PAB01_01MarginTop() As Decimal
            Get
                ' Reads from _pab01report_01, the object saved as 総勘定元帳_科目コードなし. A write through
                ' PAB01MarginTop does not reach it.
                Return Me._pab01report_01.MarginTop
            End Get
            Set(value As Decimal)
                Me._pab01report_01.MarginTop = value
            End Set
        End Property
        ''' <summary>
        ''' The limits match PAB01: left 5 to 17 and top 5 to 12, with both defaults at 5. They are
        ''' read through the PAB01_01 shared properties, which hold their own objects.
        ''' </summary>
        Public Property PAB01_01MarginLeft() As Decimal
            Get
                Return Me._pab01report_01.MarginLeft
            End Get
            Set(value As Decimal)
                Me._pab01report_01.MarginLeft = value
            End Set
        End Property
        ''' <summary>
        ''' PAB02 top has the widest span of the PAB reports: 5 to 22, that is 17.
        ''' </summary>
        Public Property PAB02MarginTop() As Decimal
            Get
                Return Me._pab02report.MarginTop
            End Get
            Set(value As Decimal)
                Me._pab02report.MarginTop = value
            End Set
        End Property
        ''' <summary>
        ''' PAB02 left runs from 5 to 13, with a default of 5. Its offsets are 8 on top and 2 on
        ''' left.
        ''' </summary>
        Public Property PAB02MarginLeft() As Decimal
            Get
                Return Me._pab02report.MarginLeft
            End Get
            Set(value As Decimal)
                Me._pab02report.MarginLeft = value
            End Set
        End Property
        ''' <summary>
        ''' PAB03 top runs from 5 to 13, with a default of 5.
        ''' </summary>
        Public Property PAB03MarginTop() As Decimal
            Get
                Return Me._pab03report.MarginTop
            End Get
            Set(value As Decimal)
                Me._pab03report.MarginTop = value
            End Set
        End Property
        ''' <summary>
        ''' PAB03 left runs from 1 to 5 with a default of 4. The default therefore sits one step
        ''' below the maximum, not at the minimum as in most reports.
        ''' </summary>
        Public Property PAB03MarginLeft() As Decimal
            Get
                Return Me._pab03report.MarginLeft
            End Get
            Set(value As Decimal)
                Me._pab03report.MarginLeft = value
            End Set
        End Property
        ''' <summary>
        ''' PAB04 top runs from 5 to 15, with a default of 5.
        ''' </summary>
        Public Property PAB04MarginTop() As Decimal
            Get
                Return Me._pab04report.MarginTop
            End Get
            Set(value As Decimal)
                Me._pab04report.MarginTop = value
            End Set
        End Property
        ''' <summary>
        ''' PAB04 left runs from 5 to 16, with a default of 5. Its offsets are 6 on top and 3 on
        ''' left.
        ''' </summary>
        Public Property PAB04MarginLeft() As Decimal
            Get
                Return Me._pab04report.MarginLeft
            End Get
            Set(value As Decimal)
                Me._pab04report.MarginLeft = value
            End Set
        End Property
        ''' <summary>
        ''' PAB05 is the one PAB report whose top default is not 5. The default is 10, inside the
        ''' range of 5 to 19.
        ''' </summary>
        Public Property PAB05MarginTop() As Decimal
            Get
                Return Me._pab05report.MarginTop
            End Get
            Set(value As Decimal)
                Me._pab05report.MarginTop = value
            End Set
        End Property
        ''' <summary>
        ''' PAB05 left runs from 5 to 16 with a default of 7. Its offsets are 2 on top and 3 on
        ''' left.
        ''' </summary>
        Public Property PAB05MarginLeft() As Decimal
            Get
                Return Me._pab05report.MarginLeft
            End Get
            Set(value As Decimal)
                Me._pab05report.MarginLeft = value
            End Set
        End Property
        ''' <summary>
        ''' PAB06 top runs from 5 to 20, with a default of 5.
        ''' </summary>
        Public Property PAB06MarginTop() As Decimal
            Get
                Return Me._pab06report.MarginTop
            End Get
            Set(value As Decimal)
                Me._pab06report.MarginTop = value
            End Set
        End Property
        ''' <summary>
        ''' PAB06 left runs from 5 to 15 with a default of 8, which is 3 above the minimum.
        ''' </summary>
        Public Property PAB06MarginLeft() As Decimal
            Get
                Return Me._pab06report.MarginLeft
            End Get
            Set(value As Decimal)
                Me._pab06report.MarginLeft = value
            End Set
        End Property
        ''' <summary>
        ''' PAB07 top runs from 5 to 14, with a default of 5.
        ''' </summary>
        Public Property PAB07MarginTop() As Decimal
            Get
                Return Me._pab07report.MarginTop
            End Get
            Set(value As Decimal)
                Me._pab07report.MarginTop = value
            End Set
        End Property
        ''' <summary>
        ''' PAB07 left also runs from 5 to 14, but its default is 7. The two axes share a range but
        ''' not a default.
        ''' </summary>
        Public Property PAB07MarginLeft() As Decimal
            Get
                Return Me._pab07report.MarginLeft
            End Get
            Set(value As Decimal)
                Me._pab07report.MarginLeft = value
            End Set
        End Property
        ''' <summary>
        ''' PAB08 top runs from 5 to 13, with a default of 5. At 10, PAB08 has the largest top
        ''' offset of the PAB reports.
        ''' </summary>
        Public Property PAB08MarginTop() As Decimal
            Get
                Return Me._pab08report.MarginTop
            End Get
            Set(value As Decimal)
                Me._pab08report.MarginTop = value
            End Set
        End Property
        ''' <summary>
        ''' PAB08 left runs from 1 to 6 with a default of 4. That is one wider at the top than
        ''' PAB03's 1 to 5, with the same default.
        ''' </summary>
        Public Property PAB08MarginLeft() As Decimal
            Get
                Return Me._pab08report.MarginLeft
            End Get
            Set(value As Decimal)
                Me._pab08report.MarginLeft = value
            End Set
        End Property
        ''' <summary>
        ''' Settings is a value type, so this getter hands back a copy. VB rejects an assignment
        ''' into a part of that copy, such as Kessan.MainDocument = x, at compile time. To change
        ''' one part, read the whole value into a variable, change it there, and assign it back
        ''' through this setter. The same holds for Shotokuzei, ShohizeiIppan and ShohizeiKani.
        ''' </summary>
        Public Property Kessan As Settings
            Get
                ' On a new instance this returns a Settings whose twelve Decimal values are all 0:
                ' three parts, each with two Vectors of X and Y. The KSSN limits hold only one top
                ' and one left number, and nothing in this class compares this value with them.
                Return Me._kessan
            End Get
            Set(ByVal value As Settings)
                ' The assignment copies the whole structure into _kessan. A caller's variable that
                ' was passed in stays separate, so changing it afterwards does not change what is
                ' saved under 決算書.
                Me._kessan = value
            End Set
        End Property
        ''' <summary>
        ''' Saved under 所得税. The SHTK shared limits are separate numbers, and neither this getter
        ''' nor the setter checks the value against them.
        ''' </summary>
        Public Property Shotokuzei As Settings
            Get
                Return Me._shotokuzei
            End Get
            Set(ByVal value As Settings)
                ' Two read-modify-write sequences that both copy the value before either assigns
                ' it back lose the first change. The second assignment replaces the whole
                ' Settings, including the part the first one edited.
                Me._shotokuzei = value
            End Set
        End Property
        ''' <summary>
        ''' Saved under 消費税_一般. ShohizeiKani is saved in its own field, so setting one leaves the
        ''' other untouched even though their limits hold the same numbers.
        ''' </summary>
        Public Property ShohizeiIppan As Settings
            Get
                Return Me._shohizeiIppan
            End Get
            Set(ByVal value As Settings)
                Me._shohizeiIppan = value
            End Set
        End Property
        ''' <summary>
        ''' Saved under 消費税_簡易. The SHUHKNI defaults are 0 on both axes, which matches the
        ''' zero-filled value a new instance already holds.
        ''' </summary>
        Public Property ShohizeiKani As Settings
            Get
                Return Me._shohizeiKani
            End Get
            Set(ByVal value As Settings)
                Me._shohizeiKani = value
            End Set
        End Property
        ''' <summary>
        ''' PJA01 top limits run from 0 to 4, so a new instance's 0 equals the minimum.
        ''' </summary>
        Public Property PJA01MarginTop() As Decimal
            Get
                Return Me._pja01report.MarginTop
            End Get
            Set(value As Decimal)
                Me._pja01report.MarginTop = value
            End Set
        End Property
        ''' <summary>
        ''' PJA01 left limits run from 0 to 3. Its offsets are 5.5 on top and 8 on left.
        ''' </summary>
        Public Property PJA01MarginLeft() As Decimal
            Get
                Return Me._pja01report.MarginLeft
            End Get
            Set(value As Decimal)
                Me._pja01report.MarginLeft = value
            End Set
        End Property
        ''' <summary>
        ''' PJA02 allows 5 to 10 on both axes, with a default of 5. PJA02 has no offset properties.
        ''' </summary>
        Public Property PJA02MarginTop() As Decimal
            Get
                Return Me._pja02report.MarginTop
            End Get
            Set(value As Decimal)
                Me._pja02report.MarginTop = value
            End Set
        End Property
        ''' <summary>
        ''' PJA02 left runs from 5 to 10, with a default of 5. A value beyond 10 is stored as given.
        ''' </summary>
        Public Property PJA02MarginLeft() As Decimal
            Get
                Return Me._pja02report.MarginLeft
            End Get
            Set(value As Decimal)
                Me._pja02report.MarginLeft = value
            End Set
        End Property
        ''' <summary>
        ''' PJA03 top runs from 5 to 62. That is the largest maximum of any shared limit in this
        ''' class.
        ''' </summary>
        Public Property PJA03MarginTop() As Decimal
            Get
                Return Me._pja03report.MarginTop
            End Get
            Set(value As Decimal)
                Me._pja03report.MarginTop = value
            End Set
        End Property
        ''' <summary>
        ''' PJA03 left runs from 5 to 12, with a default of 5.
        ''' </summary>
        Public Property PJA03MarginLeft() As Decimal
            Get
                Return Me._pja03report.MarginLeft
            End Get
            Set(value As Decimal)
                Me._pja03report.MarginLeft = value
            End Set
        End Property
        ''' <summary>
        ''' PJA04 top runs from 5 to 48, with a default of 5. These are the same numbers as LAB11,
        ''' held in separate shared objects.
        ''' </summary>
        Public Property PJA04MarginTop() As Decimal
            Get
                Return Me._pja04report.MarginTop
            End Get
            Set(value As Decimal)
                Me._pja04report.MarginTop = value
            End Set
        End Property
        ''' <summary>
        ''' PJA04 left runs from 5 to 16, with a default of 5.
        ''' </summary>
        Public Property PJA04MarginLeft() As Decimal
            Get
                Return Me._pja04report.MarginLeft
            End Get
            Set(value As Decimal)
                Me._pja04report.MarginLeft = value
            End Set
        End Property
        ''' <remarks>NT8.105-(1)</remarks>
        Public Property LAB11MarginTop() As Decimal
            Get
                ' LAB11 top runs from 5 to 48, with a default of 5. The pair is saved under
                ' 指導相談メモ.
                Return Me._lab11report.MarginTop
            End Get
            Set(value As Decimal)
                ' No offset is added here. LAB11's offsets are 0 on both axes in any case.
                Me._lab11report.MarginTop = value
            End Set
        End Property
        'LAB11MarginLeft追加
        Public Property LAB11MarginLeft() As Decimal
            Get
                ' LAB11 left runs from 5 to 16, with a default of 5. Reading and writing it leaves
                ' LAB11MarginTop as it was.
                Return Me._lab11report.MarginLeft
            End Get
            Set(value As Decimal)
                Me._lab11report.MarginLeft = value
            End Set
        End Property

#End Region
#Region "メンバ変数　定義"

#Region "DC出力関連"
        ' OCR帳票種別
        <DataMemberAttribute(Name:="OCR帳票種別")>
        Private _ocrPrintType As String
        '0.03-(1) 2017/01/13 ------------------------
        ' LAB01キーワード一覧表
        <DataMemberAttribute(Name:="勘定科目設定_キーワード一覧表")>
        Private _lab01report As yohaku              '上下左右が一対である為、クラス管理に
        ' LAB02勘定科目一覧表
        <DataMemberAttribute(Name:="勘定科目一覧表")>
        Private _lab02report As yohaku
        ' LAB03仕訳の修正　削除記録一覧表
        <DataMemberAttribute(Name:="仕訳の修正_削除記録一覧表")>
        Private _lab03report As yohaku
        ' LAB04キーコード発行履歴一覧表
        <DataMemberAttribute(Name:="キーコード発行履歴一覧表")>
        Private _lab04report As yohaku
        ' LAB05仕訳事例一覧表
        <DataMemberAttribute(Name:="仕訳事例一覧表")>
        Private _lab05report As yohaku
        ' LAB06摘要事例一覧表
        <DataMemberAttribute(Name:="摘要事例一覧表")>
        Private _lab06report As yohaku
        ' LAB07メニュー入力事例一覧表
        <DataMemberAttribute(Name:="メニュー入力事例一覧表")>
        Private _lab07report As yohaku
        ' LAB08家事按分比率設定一覧表
        <DataMemberAttribute(Name:="家事按分比率設定一覧表")>
        Private _lab08report As yohaku
        ' LAB10仕訳帳
        <DataMemberAttribute(Name:="仕訳帳")>
        Private _lab10report As yohaku
        '0.03-(1) 2017/01/13 ------------------------↑
        '2017/03/16 NT8.135-(1) ↓ ------------------------
        ' LAB10仕訳帳(04の場合に仕訳帳の余白を切り替える)
        <DataMemberAttribute(Name:="仕訳帳_科目コードなし")>
        Private _lab10report_01 As yohaku
        ' PAB01総勘定元帳
        <DataMemberAttribute(Name:="総勘定元帳")>
        Private _pab01report As yohaku
        ' PAB01総勘定元帳(04の場合に総勘定元帳の余白を切り替える)
        <DataMemberAttribute(Name:="総勘定元帳_科目コードなし")>
        Private _pab01report_01 As yohaku
        ' PAB02合計残高試算表
        <DataMemberAttribute(Name:="合計残高試算表")>
        Private _pab02report As yohaku
        ' PAB03月別総括集計表
        <DataMemberAttribute(Name:="月別総括集計表")>
        Private _pab03report As yohaku
        ' PAB04月別合計残高試算表
        <DataMemberAttribute(Name:="月別合計残高試算表")>
        Private _pab04report As yohaku
        ' PAB05消費税等区分計算書
        <DataMemberAttribute(Name:="消費税等区分計算書")>
        Private _pab05report As yohaku
        ' PAB06損益計算書
        <DataMemberAttribute(Name:="損益計算書")>
        Private _pab06report As yohaku
        ' PAB07貸借対照表
        <DataMemberAttribute(Name:="貸借対照表")>
        Private _pab07report As yohaku
        ' PAB08年次対比比較表
        <DataMemberAttribute(Name:="年次対比比較表")>
        Private _pab08report As yohaku
        ' PJA00決算書
        <DataMemberAttribute(Name:="決算書")>
        Private _kessan As Settings
        ' PJB01所得税
        <DataMemberAttribute(Name:="所得税")>
        Private _shotokuzei As Settings
        ' PJC01消費税_一般
        <DataMemberAttribute(Name:="消費税_一般")>
        Private _shohizeiIppan As Settings
        ' PJC02消費税_簡易
        <DataMemberAttribute(Name:="消費税_簡易")>
        Private _shohizeiKani As Settings
        ' PJA01減価償却の計算
        <DataMemberAttribute(Name:="減価償却の計算")>
        Private _pja01report As yohaku
        ' PJA02償却予定一覧表
        <DataMemberAttribute(Name:="償却予定表")>
        Private _pja02report As yohaku
        ' PJA03償却予定一覧表詳細
        <DataMemberAttribute(Name:="償却予定一覧表詳細")>
        Private _pja03report As yohaku
        ' PJA04資産詳細
        <DataMemberAttribute(Name:="資産詳細")>
        Private _pja04report As yohaku
        ' LAB11指導相談メモ
        <DataMemberAttribute(Name:="指導相談メモ")>
        Private _lab11report As yohaku
#End Region
#Region "余白　定数"

#Region "DC出力関連"
#Region "LAB01キーワード一覧表"
        ''' <summary>
        ''' These shared limits are created once and carry no DataMember, so they are never part of
        ''' the saved data. Changing a number here affects every instance without touching stored
        ''' files. The constructor arguments are (top, left). For LAB01, top may range from 5 to
        ''' 20.7 and left from 5 to 11.1, with a default of 5.7 and 7.1. The literals are Double and
        ''' are converted to Decimal at each call. That conversion keeps 15 significant digits, so
        ''' 20.7 arrives as 20.7D. Turning Option Strict On would reject these calls unless the
        ''' literals get a D suffix.
        ''' </summary>
        <XmlIgnore>
        Private Shared _lab01reportMaxMargin As New yohaku(20.7, 11.1)              ' 最大値
        ''' <summary>
        ''' With a minimum of 5 and a maximum of 20.7, the LAB01 top span is 15.7. The left span, 5
        ''' to 11.1, is 6.1.
        ''' </summary>
        <XmlIgnore>
        Private Shared _lab01reportMinMargin As New yohaku(5, 5)                    ' 最小値
        ''' <summary>
        ''' The default (5.7, 7.1) lies inside both ranges. 5.7 is 0.7 above the top minimum, and
        ''' 7.1 is 2.1 above the left minimum.
        ''' </summary>
        <XmlIgnore>
        Private Shared _lab01reportDefaultMargin As New yohaku(5.7, 7.1)            ' デフォルト値
        ''' <summary>
        ''' The offset (4.3, 5.9) is a separate pair, read only through LAB01MARGINTOPOFFSET and
        ''' LAB01MARGINLEFTOFFSET. Nothing in this class adds it to a margin.
        ''' </summary>
        <XmlIgnore>
        Private Shared _lab01reportOffsetMargin As New yohaku(4.3, 5.9)             ' オフセット位置
#End Region
#Region "LAB02勘定科目一覧表"
        ''' <summary>
        ''' For LAB02, left min, max and default are all 9, so the left margin has one allowed
        ''' value. Only top can move, from 5 to 14.1. The offset (11, 6) is kept apart from the
        ''' default and is not limited by these bounds.
        ''' </summary>
        <XmlIgnore>
        Private Shared _lab02reportMaxMargin As New yohaku(14.1, 9)
        ''' <summary>
        ''' The minimum (5, 9) and the default below hold the same numbers in different objects.
        ''' Changing one pair does not move the other.
        ''' </summary>
        <XmlIgnore>
        Private Shared _lab02reportMinMargin As New yohaku(5, 9)
        <XmlIgnore>
        Private Shared _lab02reportDefaultMargin As New yohaku(5, 9)
        <XmlIgnore>
        Private Shared _lab02reportOffsetMargin As New yohaku(11, 6)                ' オフセット位置
#End Region
#Region "LAB03仕訳の修正　削除記録一覧表"
        ''' <summary>
        ''' For LAB03, top min and max are both 5, so the top margin is fixed at 5. Left may range
        ''' from 5 to 6, with a default of 6.
        ''' </summary>
        <XmlIgnore>
        Private Shared _lab03reportMaxMargin As New yohaku(5, 6)
        <XmlIgnore>
        Private Shared _lab03reportMinMargin As New yohaku(5, 5)
        <XmlIgnore>
        Private Shared _lab03reportDefaultMargin As New yohaku(5, 6)
        ''' <summary>
        ''' LAB03's offset is 10 on top and 4 on left.
        ''' </summary>
        <XmlIgnore>
        Private Shared _lab03reportOffsetMargin As New yohaku(10, 4)                ' オフセット位置
#End Region
#Region "LAB04キーコード発行履歴一覧表"
        ''' <summary>
        ''' LAB04 top may range from 5 to 5.7 and left from 5 to 6. The 5.7 is a Double literal,
        ''' converted to Decimal 5.7 at the call.
        ''' </summary>
        <XmlIgnore>
        Private Shared _lab04reportMaxMargin As New yohaku(5.7, 6)
        <XmlIgnore>
        Private Shared _lab04reportMinMargin As New yohaku(5, 5)
        ''' <summary>
        ''' The LAB04 default (5, 5) equals its minimum on both axes.
        ''' </summary>
        <XmlIgnore>
        Private Shared _lab04reportDefaultMargin As New yohaku(5, 5)
        ''' <summary>
        ''' Both LAB04 offsets are written as 0.0 Double literals and arrive as Decimal 0.
        ''' </summary>
        <XmlIgnore>
        Private Shared _lab04reportOffsetMargin As New yohaku(0.0, 0.0)             ' オフセット位置
#End Region
#Region "LAB05仕訳事例一覧表"
        ''' <summary>
        ''' For LAB05, the left range is narrow: 1 to 2, with a default of 1. Top runs from 5 to 9.
        ''' The offset is 15 on top and 0 on left.
        ''' </summary>
        <XmlIgnore>
        Private Shared _lab05reportMaxMargin As New yohaku(9, 2)
        <XmlIgnore>
        Private Shared _lab05reportMinMargin As New yohaku(5, 1)
        ''' <summary>
        ''' The LAB05 default (5, 1) equals the minimum on both axes.
        ''' </summary>
        <XmlIgnore>
        Private Shared _lab05reportDefaultMargin As New yohaku(5, 1)
        <XmlIgnore>
        Private Shared _lab05reportOffsetMargin As New yohaku(15, 0.0)              ' オフセット位置
#End Region
#Region "LAB06摘要事例一覧表"
        ''' <summary>
        ''' LAB06 top may range from 5 to 7 and left from 5 to 6, both with a default of 5.
        ''' </summary>
        <XmlIgnore>
        Private Shared _lab06reportMaxMargin As New yohaku(7, 6)
        <XmlIgnore>
        Private Shared _lab06reportMinMargin As New yohaku(5, 5)
        <XmlIgnore>
        Private Shared _lab06reportDefaultMargin As New yohaku(5, 5)
        ''' <summary>
        ''' The LAB06 top offset of 17 is larger than its maximum top margin of 7. Offsets are held
        ''' apart from the limits and are not bounded by them.
        ''' </summary>
        <XmlIgnore>
        Private Shared _lab06reportOffsetMargin As New yohaku(17, 3)                ' オフセット位置
#End Region
#Region "LAB07メニュー入力事例一覧表"
        ''' <summary>
        ''' For LAB07, top runs from 1 to 4.6 with a default of 2.6, inside the range. Left runs
        ''' from 1 to 2 with a default of 1.
        ''' </summary>
        <XmlIgnore>
        Private Shared _lab07reportMaxMargin As New yohaku(4.6, 2)
        <XmlIgnore>
        Private Shared _lab07reportMinMargin As New yohaku(1, 1)
        <XmlIgnore>
        Private Shared _lab07reportDefaultMargin As New yohaku(2.6, 1)
        ''' <summary>
        ''' LAB07's offset is 7.4 on top and 0 on left.
        ''' </summary>
        <XmlIgnore>
        Private Shared _lab07reportOffsetMargin As New yohaku(7.4, 0.0)             ' オフセット位置
#End Region
#Region "LAB08家事按分比率設定一覧表"
        ''' <summary>
        ''' LAB08 uses (16, 16) as its maximum and (5, 5) as both its minimum and its default.
        ''' </summary>
        <XmlIgnore>
        Private Shared _lab08reportMaxMargin As New yohaku(16, 16)
        <XmlIgnore>
        Private Shared _lab08reportMinMargin As New yohaku(5, 5)
        <XmlIgnore>
        Private Shared _lab08reportDefaultMargin As New yohaku(5, 5)
        ''' <summary>
        ''' The LAB08 offset is 7 on top and 2 on left.
        ''' </summary>
        <XmlIgnore>
        Private Shared _lab08reportOffsetMargin As New yohaku(7, 2)                 ' オフセット位置
#End Region
#Region "LAB10仕訳帳　"
        ''' <summary>
        ''' For LAB10, top runs from 1 to 2 and left from 5 to 19.9. Both defaults sit at the
        ''' minimum, and the offset is 0 on both axes.
        ''' </summary>
        <XmlIgnore>
        Private Shared _lab10reportMaxMargin As New yohaku(2, 19.9)
        <XmlIgnore>
        Private Shared _lab10reportMinMargin As New yohaku(1, 5)
        <XmlIgnore>
        Private Shared _lab10reportDefaultMargin As New yohaku(1, 5)
        <XmlIgnore>
        Private Shared _lab10reportOffsetMargin As New yohaku(0.0, 0.0)
#End Region
#Region "LAB10_01仕訳帳(04の場合に仕訳帳の余白を切り替える)"
        ''' <summary>
        ''' These are the same numbers as LAB10 but held in separate objects. Editing one set leaves
        ''' the other unchanged, so if the two journal layouts are meant to share limits, both sets
        ''' must be edited.
        ''' </summary>
        <XmlIgnore>
        Private Shared _lab10_01reportMaxMargin As New yohaku(2, 19.9)
        <XmlIgnore>
        Private Shared _lab10_01reportMinMargin As New yohaku(1, 5)
        <XmlIgnore>
        Private Shared _lab10_01reportDefaultMargin As New yohaku(1, 5)
        <XmlIgnore>
        Private Shared _lab10_01reportOffsetMargin As New yohaku(0.0, 0.0)
#End Region
#Region "LAB11指導相談メモ"
        '0.02-(1) 2016/10/21
        <XmlIgnore>
        Private Shared _lab11reportMaxMargin As New yohaku(48, 16)
        ''' <summary>
        ''' LAB11 has a maximum of (48, 16), with minimum and default both at (5, 5). That gives a
        ''' top span of 43 and a left span of 11. PJA04 uses the same numbers in its own fields.
        ''' </summary>
        <XmlIgnore>
        Private Shared _lab11reportMinMargin As New yohaku(5, 5)
        <XmlIgnore>
        Private Shared _lab11reportDefaultMargin As New yohaku(5, 5)
        ''' <summary>
        ''' Both LAB11 offsets are 0.
        ''' </summary>
        <XmlIgnore>
        Private Shared _lab11reportOffsetMargin As New yohaku(0.0, 0.0)
#End Region
#Region "PAB01総勘定元帳"
        ''' <summary>
        ''' PAB01 limits are top 5 to 12 and left 5 to 17.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pab01reportMaxMargin As New yohaku(12, 17)
        <XmlIgnore>
        Private Shared _pab01reportMinMargin As New yohaku(5, 5)
        ''' <summary>
        ''' The PAB01 default (5, 5) equals its minimum.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pab01reportDefaultMargin As New yohaku(5, 5)
        <XmlIgnore>
        Private Shared _pab01reportOffsetMargin As New yohaku(0.0, 0.0)             ' オフセット位置
#End Region
#Region "PAB01総勘定元帳(04の場合に総勘定元帳の余白を切り替える)"
        ''' <summary>
        ''' These are the same numbers as PAB01 but held in separate objects. A change to one set
        ''' does not carry over to the other.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pab01_01reportMaxMargin As New yohaku(12, 17)
        <XmlIgnore>
        Private Shared _pab01_01reportMinMargin As New yohaku(5, 5)
        <XmlIgnore>
        Private Shared _pab01_01reportDefaultMargin As New yohaku(5, 5)
        <XmlIgnore>
        Private Shared _pab01_01reportOffsetMargin As New yohaku(0.0, 0.0)             ' オフセット位置
#End Region
#Region "PAB02合計残高試算表"
        ''' <summary>
        ''' PAB02 limits are top 5 to 22 and left 5 to 13. The default is the minimum on both axes.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pab02reportMaxMargin As New yohaku(22, 13)
        <XmlIgnore>
        Private Shared _pab02reportMinMargin As New yohaku(5, 5)
        <XmlIgnore>
        Private Shared _pab02reportDefaultMargin As New yohaku(5, 5)
        ''' <summary>
        ''' The PAB02 offset is 8 on top and 2 on left, the same pair as PAB06, held in a separate
        ''' object.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pab02reportOffsetMargin As New yohaku(8, 2)                 ' オフセット位置
#End Region
#Region "PAB03月別総括集計表"
        ''' <summary>
        ''' PAB03 limits are top 5 to 13 and left 1 to 5.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pab03reportMaxMargin As New yohaku(13, 5)
        <XmlIgnore>
        Private Shared _pab03reportMinMargin As New yohaku(5, 1)
        ''' <summary>
        ''' The default (5, 4) puts top at its minimum and left 3 above its minimum of 1.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pab03reportDefaultMargin As New yohaku(5, 4)
        ''' <summary>
        ''' The PAB03 offset is 8 on top and 3 on left.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pab03reportOffsetMargin As New yohaku(8, 3)                 ' オフセット位置
#End Region
#Region "PAB04月別合計残高試算表"
        ''' <summary>
        ''' PAB04 limits are top 5 to 15 and left 5 to 16, with both defaults at the minimum.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pab04reportMaxMargin As New yohaku(15, 16)
        <XmlIgnore>
        Private Shared _pab04reportMinMargin As New yohaku(5, 5)
        <XmlIgnore>
        Private Shared _pab04reportDefaultMargin As New yohaku(5, 5)
        ''' <summary>
        ''' The PAB04 offset is 6 on top and 3 on left.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pab04reportOffsetMargin As New yohaku(6, 3)                 ' オフセット位置
#End Region
#Region "PAB05消費税等区分計算書"
        ''' <summary>
        ''' PAB05 limits are top 5 to 19 and left 5 to 16.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pab05reportMaxMargin As New yohaku(19, 16)
        <XmlIgnore>
        Private Shared _pab05reportMinMargin As New yohaku(5, 5)
        ''' <summary>
        ''' The default (10, 7) sits 5 above the top minimum and 2 above the left minimum.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pab05reportDefaultMargin As New yohaku(10, 7)
        ''' <summary>
        ''' The PAB05 offset is 2 on top and 3 on left.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pab05reportOffsetMargin As New yohaku(2, 3)                 ' オフセット位置
#End Region
#Region "PAB06損益計算書"
        ''' <summary>
        ''' PAB06 limits are top 5 to 20 and left 5 to 15.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pab06reportMaxMargin As New yohaku(20, 15)
        <XmlIgnore>
        Private Shared _pab06reportMinMargin As New yohaku(5, 5)
        ''' <summary>
        ''' In the default (5, 8), the left value is 3 above its minimum.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pab06reportDefaultMargin As New yohaku(5, 8)
        <XmlIgnore>
        Private Shared _pab06reportOffsetMargin As New yohaku(8, 2)                 ' オフセット位置
#End Region
#Region "PAB07貸借対照表"
        ''' <summary>
        ''' PAB07 limits are 5 to 14 on both axes.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pab07reportMaxMargin As New yohaku(14, 14)
        <XmlIgnore>
        Private Shared _pab07reportMinMargin As New yohaku(5, 5)
        ''' <summary>
        ''' The PAB07 default is (5, 7), so only the left default is raised above the minimum.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pab07reportDefaultMargin As New yohaku(5, 7)
        ''' <summary>
        ''' The PAB07 offset (7, 2) is the same pair as LAB08's offset, held in a separate object.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pab07reportOffsetMargin As New yohaku(7, 2)                 ' オフセット位置
#End Region
#Region "PAB08年次対比比較表"
        ''' <summary>
        ''' PAB08 limits are top 5 to 13 and left 1 to 6.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pab08reportMaxMargin As New yohaku(13, 6)
        <XmlIgnore>
        Private Shared _pab08reportMinMargin As New yohaku(5, 1)
        ''' <summary>
        ''' The PAB08 default is (5, 4), as it is for PAB03.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pab08reportDefaultMargin As New yohaku(5, 4)
        ''' <summary>
        ''' The PAB08 offset is 10 on top and 3 on left.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pab08reportOffsetMargin As New yohaku(10, 3)                ' オフセット位置
#End Region
#Region "PJA00決算書"
        '0.02- 2016/11/14
        <XmlIgnore>
        Private Shared _kssnMaxMargin As New yohaku(8.3, 7.3)
        ''' <summary>
        ''' The tax form groups have negative minimums, so their values may go below zero, unlike
        ''' the report margins above. For 決算書, top may range from -3.4 to 8.3, a span of 11.7, and
        ''' left from -2.4 to 7.3, a span of 9.7.
        ''' </summary>
        <XmlIgnore>
        Private Shared _kssnMinMargin As New yohaku(-3.4, -2.4)
        <XmlIgnore>
        Private Shared _kssnDefaultMargin As New yohaku(8.4, 7.4)
#End Region
#Region "PJB01所得税"
        <XmlIgnore>
        Private Shared _shtkMaxMargin As New yohaku(8.5, 6.7)
        ''' <summary>
        ''' For 所得税, top may range from -3.5 to 8.5, a span of 12. Left may range from -1.7 to 6.7,
        ''' a span of 8.4.
        ''' </summary>
        <XmlIgnore>
        Private Shared _shtkMinMargin As New yohaku(-3.5, -1.7)
        ''' <summary>
        ''' This default equals the maximum on both axes (8.5 and 6.7), so the default sits at the
        ''' top of the allowed range.
        ''' </summary>
        <XmlIgnore>
        Private Shared _shtkDefaultMargin As New yohaku(8.5, 6.7)
#End Region
#Region "PJC01消費税_一般"
        ''' <summary>
        ''' 消費税_一般 is symmetric: -5 to 5 on both axes, with the default 0 at the midpoint.
        ''' </summary>
        <XmlIgnore>
        Private Shared _shuhIpnMaxMargin As New yohaku(5, 5)
        ''' <summary>
        ''' The minimum (-5, -5) uses Integer literals, which widen to Decimal with no rounding
        ''' step.
        ''' </summary>
        <XmlIgnore>
        Private Shared _shuhIpnMinMargin As New yohaku(-5, -5)
        <XmlIgnore>
        Private Shared _shuhIpnDefaultMargin As New yohaku(0.0, 0.0)
#End Region
#Region "PJC02消費税_簡易"
        ''' <summary>
        ''' 消費税_簡易 has the same numbers as 消費税_一般 but its own objects, so the two ranges can be
        ''' changed independently.
        ''' </summary>
        <XmlIgnore>
        Private Shared _shuhKniMaxMargin As New yohaku(5, 5)
        <XmlIgnore>
        Private Shared _shuhKniMinMargin As New yohaku(-5, -5)
        <XmlIgnore>
        Private Shared _shuhKniDefaultMargin As New yohaku(0.0, 0.0)
#End Region
#Region "PJA01減価償却の計算"
        ''' <summary>
        ''' PJA01 is the only group whose minimum is 0 on both axes. Its maximum is 4 on top and 3
        ''' on left.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pja01reportMaxMargin As New yohaku(4, 3)
        <XmlIgnore>
        Private Shared _pja01reportMinMargin As New yohaku(0.0, 0.0)
        <XmlIgnore>
        Private Shared _pja01reportDefaultMargin As New yohaku(7.5, 9.5)
        ''' <summary>
        ''' The PJA01 offset is 5.5 on top and 8 on left. The 8 is an Integer literal and widens to
        ''' Decimal directly.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pja01reportOffsetMargin As New yohaku(5.5, 8)               ' オフセット位置
#End Region
#Region "PJA02償却予定一覧表"
        ''' <summary>
        ''' PJA02, PJA03 and PJA04, like the tax form groups, define only max, min and default. None
        ''' of them has an offset, so there is no ...OFFSET property for them.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pja02reportMaxMargin As New yohaku(10, 10)
        ''' <summary>
        ''' The PJA02 minimum (5, 5) against its maximum (10, 10) gives a span of 5 on both axes.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pja02reportMinMargin As New yohaku(5, 5)
        <XmlIgnore>
        Private Shared _pja02reportDefaultMargin As New yohaku(5, 5)
#End Region
#Region "PJA03償却予定一覧表詳細"
        ''' <summary>
        ''' PJA03 limits are top 5 to 62, a span of 57, and left 5 to 12, a span of 7.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pja03reportMaxMargin As New yohaku(62, 12)
        <XmlIgnore>
        Private Shared _pja03reportMinMargin As New yohaku(5, 5)
        <XmlIgnore>
        Private Shared _pja03reportDefaultMargin As New yohaku(5, 5)
#End Region
#Region "PJA04資産詳細"
        ''' <summary>
        ''' PJA04 limits are top 5 to 48 and left 5 to 16, with a default of (5, 5). The numbers
        ''' match LAB11 but live in separate fields.
        ''' </summary>
        <XmlIgnore>
        Private Shared _pja04reportMaxMargin As New yohaku(48, 16)
        <XmlIgnore>
        Private Shared _pja04reportMinMargin As New yohaku(5, 5)
        <XmlIgnore>
        Private Shared _pja04reportDefaultMargin As New yohaku(5, 5)
#End Region
#End Region

#End Region
#End Region

#Region "定数プロパティ"
#Region "DC出力関連"
#Region "LAB01キーワード一覧表"
        ''' <summary>
        ''' Decimal is a value type, so this returns a copy of the shared number, and callers cannot
        ''' change the limit through it. Every ...MAX, ...MIN, ...DEFAULT and ...OFFSET property
        ''' below has the same shape: the report's shared yohaku, read on one axis.
        ''' </summary>
        Public Shared ReadOnly Property LAB01MARGINTOPMAX() As Decimal
            Get
                Return _lab01reportMaxMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB01MARGINLEFTMAX() As Decimal
            Get
                Return _lab01reportMaxMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB01MARGINTOPMIN() As Decimal
            Get
                Return _lab01reportMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB01MARGINLEFTMIN() As Decimal
            Get
                Return _lab01reportMinMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB01MARGINTOPDEFAULT() As Decimal
            Get
                Return _lab01reportDefaultMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB01MARGINLEFTDEFAULT() As Decimal
            Get
                Return _lab01reportDefaultMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB01MARGINTOPOFFSET() As Decimal
            Get
                Return _lab01reportOffsetMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB01MARGINLEFTOFFSET() As Decimal
            Get
                Return _lab01reportOffsetMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "LAB02勘定科目一覧表"
        ''' <summary>
        ''' Returns 14.1, and LAB02MARGINTOPMIN returns 5. A caller clamping a top value of 20
        ''' against this pair ends with 14.1.
        ''' </summary>
        Public Shared ReadOnly Property LAB02MARGINTOPMAX() As Decimal
            Get
                Return _lab02reportMaxMargin.MarginTop
            End Get
        End Property
        ''' <summary>
        ''' Returns 9, the same value as LAB02MARGINLEFTMIN and LAB02MARGINLEFTDEFAULT.
        ''' </summary>
        Public Shared ReadOnly Property LAB02MARGINLEFTMAX() As Decimal
            Get
                Return _lab02reportMaxMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB02MARGINTOPMIN() As Decimal
            Get
                Return _lab02reportMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB02MARGINLEFTMIN() As Decimal
            Get
                Return _lab02reportMinMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB02MARGINTOPDEFAULT() As Decimal
            Get
                Return _lab02reportDefaultMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB02MARGINLEFTDEFAULT() As Decimal
            Get
                Return _lab02reportDefaultMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB02MARGINTOPOFFSET() As Decimal
            Get
                Return _lab02reportOffsetMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB02MARGINLEFTOFFSET() As Decimal
            Get
                Return _lab02reportOffsetMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "LAB03仕訳の修正　削除記録一覧表"
        ''' <summary>
        ''' Returns 5, equal to LAB03MARGINTOPMIN.
        ''' </summary>
        Public Shared ReadOnly Property LAB03MARGINTOPMAX() As Decimal
            Get
                Return _lab03reportMaxMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB03MARGINLEFTMAX() As Decimal
            Get
                Return _lab03reportMaxMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB03MARGINTOPMIN() As Decimal
            Get
                Return _lab03reportMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB03MARGINLEFTMIN() As Decimal
            Get
                Return _lab03reportMinMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB03MARGINTOPDEFAULT() As Decimal
            Get
                Return _lab03reportDefaultMargin.MarginTop
            End Get
        End Property
        ''' <summary>
        ''' Returns 6, equal to LAB03MARGINLEFTMAX.
        ''' </summary>
        Public Shared ReadOnly Property LAB03MARGINLEFTDEFAULT() As Decimal
            Get
                Return _lab03reportDefaultMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB03MARGINTOPOFFSET() As Decimal
            Get
                Return _lab03reportOffsetMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB03MARGINLEFTOFFSET() As Decimal
            Get
                Return _lab03reportOffsetMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "LAB04キーコード発行履歴一覧表"
        ''' <summary>
        ''' Returns 5.7 for LAB04's top maximum.
        ''' </summary>
        Public Shared ReadOnly Property LAB04MARGINTOPMAX() As Decimal
            Get
                Return _lab04reportMaxMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB04MARGINLEFTMAX() As Decimal
            Get
                Return _lab04reportMaxMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB04MARGINTOPMIN() As Decimal
            Get
                Return _lab04reportMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB04MARGINLEFTMIN() As Decimal
            Get
                Return _lab04reportMinMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB04MARGINTOPDEFAULT() As Decimal
            Get
                Return _lab04reportDefaultMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB04MARGINLEFTDEFAULT() As Decimal
            Get
                Return _lab04reportDefaultMargin.MarginLeft
            End Get
        End Property
        ''' <summary>
        ''' Both LAB04 offset properties return 0.
        ''' </summary>
        Public Shared ReadOnly Property LAB04MARGINTOPOFFSET() As Decimal
            Get
                Return _lab04reportOffsetMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB04MARGINLEFTOFFSET() As Decimal
            Get
                Return _lab04reportOffsetMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "LAB05仕訳事例一覧表"
        ''' <summary>
        ''' Returns 9. With LAB05MARGINTOPMIN at 5, the top span is 4.
        ''' </summary>
        Public Shared ReadOnly Property LAB05MARGINTOPMAX() As Decimal
            Get
                Return _lab05reportMaxMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB05MARGINLEFTMAX() As Decimal
            Get
                Return _lab05reportMaxMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB05MARGINTOPMIN() As Decimal
            Get
                Return _lab05reportMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB05MARGINLEFTMIN() As Decimal
            Get
                Return _lab05reportMinMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB05MARGINTOPDEFAULT() As Decimal
            Get
                Return _lab05reportDefaultMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB05MARGINLEFTDEFAULT() As Decimal
            Get
                Return _lab05reportDefaultMargin.MarginLeft
            End Get
        End Property
        ''' <summary>
        ''' Returns 15, the LAB05 top offset. LAB05MARGINLEFTOFFSET returns 0.
        ''' </summary>
        Public Shared ReadOnly Property LAB05MARGINTOPOFFSET() As Decimal
            Get
                Return _lab05reportOffsetMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB05MARGINLEFTOFFSET() As Decimal
            Get
                Return _lab05reportOffsetMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "LAB06摘要事例一覧表"
        ''' <summary>
        ''' Returns 7, so LAB06 top spans 5 to 7.
        ''' </summary>
        Public Shared ReadOnly Property LAB06MARGINTOPMAX() As Decimal
            Get
                Return _lab06reportMaxMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB06MARGINLEFTMAX() As Decimal
            Get
                Return _lab06reportMaxMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB06MARGINTOPMIN() As Decimal
            Get
                Return _lab06reportMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB06MARGINLEFTMIN() As Decimal
            Get
                Return _lab06reportMinMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB06MARGINTOPDEFAULT() As Decimal
            Get
                Return _lab06reportDefaultMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB06MARGINLEFTDEFAULT() As Decimal
            Get
                Return _lab06reportDefaultMargin.MarginLeft
            End Get
        End Property
        ''' <summary>
        ''' Returns 17, and LAB06MARGINLEFTOFFSET returns 3.
        ''' </summary>
        Public Shared ReadOnly Property LAB06MARGINTOPOFFSET() As Decimal
            Get
                Return _lab06reportOffsetMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB06MARGINLEFTOFFSET() As Decimal
            Get
                Return _lab06reportOffsetMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "LAB07メニュー入力事例一覧表"
        ''' <summary>
        ''' Returns 4.6. LAB07MARGINTOPMIN returns 1 and LAB07MARGINTOPDEFAULT returns 2.6.
        ''' </summary>
        Public Shared ReadOnly Property LAB07MARGINTOPMAX() As Decimal
            Get
                Return _lab07reportMaxMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB07MARGINLEFTMAX() As Decimal
            Get
                Return _lab07reportMaxMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB07MARGINTOPMIN() As Decimal
            Get
                Return _lab07reportMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB07MARGINLEFTMIN() As Decimal
            Get
                Return _lab07reportMinMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB07MARGINTOPDEFAULT() As Decimal
            Get
                Return _lab07reportDefaultMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB07MARGINLEFTDEFAULT() As Decimal
            Get
                Return _lab07reportDefaultMargin.MarginLeft
            End Get
        End Property
        ''' <summary>
        ''' Returns 7.4.
        ''' </summary>
        Public Shared ReadOnly Property LAB07MARGINTOPOFFSET() As Decimal
            Get
                Return _lab07reportOffsetMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB07MARGINLEFTOFFSET() As Decimal
            Get
                Return _lab07reportOffsetMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "LAB08家事按分比率設定一覧表"
        ''' <summary>
        ''' Returns 16, as LAB08MARGINLEFTMAX does.
        ''' </summary>
        Public Shared ReadOnly Property LAB08MARGINTOPMAX() As Decimal
            Get
                Return _lab08reportMaxMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB08MARGINLEFTMAX() As Decimal
            Get
                Return _lab08reportMaxMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB08MARGINTOPMIN() As Decimal
            Get
                Return _lab08reportMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB08MARGINLEFTMIN() As Decimal
            Get
                Return _lab08reportMinMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB08MARGINTOPDEFAULT() As Decimal
            Get
                Return _lab08reportDefaultMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB08MARGINLEFTDEFAULT() As Decimal
            Get
                Return _lab08reportDefaultMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB08MARGINTOPOFFSET() As Decimal
            Get
                Return _lab08reportOffsetMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB08MARGINLEFTOFFSET() As Decimal
            Get
                Return _lab08reportOffsetMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "LAB10仕訳帳　"
        ''' <summary>
        ''' Returns 2, so LAB10 top spans only 1 above its minimum of 1.
        ''' </summary>
        Public Shared ReadOnly Property LAB10MARGINTOPMAX() As Decimal
            Get
                Return _lab10reportMaxMargin.MarginTop
            End Get
        End Property
        ''' <summary>
        ''' Returns 19.9.
        ''' </summary>
        Public Shared ReadOnly Property LAB10MARGINLEFTMAX() As Decimal
            Get
                Return _lab10reportMaxMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB10MARGINTOPMIN() As Decimal
            Get
                Return _lab10reportMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB10MARGINLEFTMIN() As Decimal
            Get
                Return _lab10reportMinMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB10MARGINTOPDEFAULT() As Decimal
            Get
                Return _lab10reportDefaultMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB10MARGINLEFTDEFAULT() As Decimal
            Get
                Return _lab10reportDefaultMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB10MARGINTOPOFFSET() As Decimal
            Get
                Return _lab10reportOffsetMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB10MARGINLEFTOFFSET() As Decimal
            Get
                Return _lab10reportOffsetMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "LAB10_01仕訳帳(04の場合に仕訳帳の余白を切り替える)"
        ''' <summary>
        ''' Reads _lab10_01reportMaxMargin, not the LAB10 object, although both hold (2, 19.9).
        ''' </summary>
        Public Shared ReadOnly Property LAB10_01MARGINTOPMAX() As Decimal
            Get
                Return _lab10_01reportMaxMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB10_01MARGINLEFTMAX() As Decimal
            Get
                Return _lab10_01reportMaxMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB10_01MARGINTOPMIN() As Decimal
            Get
                Return _lab10_01reportMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB10_01MARGINLEFTMIN() As Decimal
            Get
                Return _lab10_01reportMinMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB10_01MARGINTOPDEFAULT() As Decimal
            Get
                Return _lab10_01reportDefaultMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB10_01MARGINLEFTDEFAULT() As Decimal
            Get
                Return _lab10_01reportDefaultMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB10_01MARGINTOPOFFSET() As Decimal
            Get
                Return _lab10_01reportOffsetMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB10_01MARGINLEFTOFFSET() As Decimal
            Get
                Return _lab10_01reportOffsetMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "LAB11指導相談メモ"
        '0.02-(1) 2016/10/21 開始 ------------------
        Public Shared ReadOnly Property LAB11MARGINTOPMAX() As Decimal
            Get
                ' Returns 48, and LAB11MARGINLEFTMAX returns 16.
                Return _lab11reportMaxMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB11MARGINLEFTMAX() As Decimal
            Get
                Return _lab11reportMaxMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB11MARGINTOPMIN() As Decimal
            Get
                Return _lab11reportMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB11MARGINLEFTMIN() As Decimal
            Get
                Return _lab11reportMinMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property LAB11MARGINTOPDEFAULT() As Decimal
            Get
                Return _lab11reportDefaultMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB11MARGINLEFTDEFAULT() As Decimal
            Get
                Return _lab11reportDefaultMargin.MarginLeft
            End Get
        End Property
        ''' <summary>
        ''' Both LAB11 offset properties return 0.
        ''' </summary>
        Public Shared ReadOnly Property LAB11MARGINTOPOFFSET() As Decimal
            Get
                Return _lab11reportOffsetMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property LAB11MARGINLEFTOFFSET() As Decimal
            Get
                Return _lab11reportOffsetMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "PAB01総勘定元帳"
        ''' <summary>
        ''' Returns 12, and PAB01MARGINLEFTMAX returns 17.
        ''' </summary>
        Public Shared ReadOnly Property PAB01MARGINTOPMAX() As Decimal
            Get
                Return _pab01reportMaxMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB01MARGINLEFTMAX() As Decimal
            Get
                Return _pab01reportMaxMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PAB01MARGINTOPMIN() As Decimal
            Get
                Return _pab01reportMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB01MARGINLEFTMIN() As Decimal
            Get
                Return _pab01reportMinMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PAB01MARGINTOPDEFAULT() As Decimal
            Get
                Return _pab01reportDefaultMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB01MARGINLEFTDEFAULT() As Decimal
            Get
                Return _pab01reportDefaultMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PAB01MARGINTOPOFFSET() As Decimal
            Get
                Return _pab01reportOffsetMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB01MARGINLEFTOFFSET() As Decimal
            Get
                Return _pab01reportOffsetMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "PAB01_01総勘定元帳(04の場合に総勘定元帳の余白を切り替える)"
        ''' <summary>
        ''' Reads the PAB01_01 objects. Their values match PAB01: a top maximum of 12 and a left
        ''' maximum of 17.
        ''' </summary>
        Public Shared ReadOnly Property PAB01_01MARGINTOPMAX() As Decimal
            Get
                Return _pab01_01reportMaxMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB01_01MARGINLEFTMAX() As Decimal
            Get
                Return _pab01_01reportMaxMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PAB01_01MARGINTOPMIN() As Decimal
            Get
                Return _pab01_01reportMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB01_01MARGINLEFTMIN() As Decimal
            Get
                Return _pab01_01reportMinMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PAB01_01MARGINTOPDEFAULT() As Decimal
            Get
                Return _pab01_01reportDefaultMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB01_01MARGINLEFTDEFAULT() As Decimal
            Get
                Return _pab01_01reportDefaultMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PAB01_01MARGINTOPOFFSET() As Decimal
            Get
                Return _pab01_01reportOffsetMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB01_01MARGINLEFTOFFSET() As Decimal
            Get
                Return _pab01_01reportOffsetMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "PAB02合計残高試算表"
        ''' <summary>
        ''' Returns 22, the largest top maximum among the PAB reports.
        ''' </summary>
        Public Shared ReadOnly Property PAB02MARGINTOPMAX() As Decimal
            Get
                Return _pab02reportMaxMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB02MARGINLEFTMAX() As Decimal
            Get
                Return _pab02reportMaxMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PAB02MARGINTOPMIN() As Decimal
            Get
                Return _pab02reportMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB02MARGINLEFTMIN() As Decimal
            Get
                Return _pab02reportMinMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PAB02MARGINTOPDEFAULT() As Decimal
            Get
                Return _pab02reportDefaultMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB02MARGINLEFTDEFAULT() As Decimal
            Get
                Return _pab02reportDefaultMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PAB02MARGINTOPOFFSET() As Decimal
            Get
                Return _pab02reportOffsetMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB02MARGINLEFTOFFSET() As Decimal
            Get
                Return _pab02reportOffsetMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "PAB03月別総括集計表"
        ''' <summary>
        ''' Returns 13.
        ''' </summary>
        Public Shared ReadOnly Property PAB03MARGINTOPMAX() As Decimal
            Get
                Return _pab03reportMaxMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB03MARGINLEFTMAX() As Decimal
            Get
                Return _pab03reportMaxMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PAB03MARGINTOPMIN() As Decimal
            Get
                Return _pab03reportMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB03MARGINLEFTMIN() As Decimal
            Get
                Return _pab03reportMinMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PAB03MARGINTOPDEFAULT() As Decimal
            Get
                Return _pab03reportDefaultMargin.MarginTop
            End Get
        End Property
        ''' <summary>
        ''' Returns 4, while PAB03MARGINLEFTMIN returns 1.
        ''' </summary>
        Public Shared ReadOnly Property PAB03MARGINLEFTDEFAULT() As Decimal
            Get
                Return _pab03reportDefaultMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PAB03MARGINTOPOFFSET() As Decimal
            Get
                Return _pab03reportOffsetMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB03MARGINLEFTOFFSET() As Decimal
            Get
                Return _pab03reportOffsetMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "PAB04月別合計残高試算表"
        ''' <summary>
        ''' Returns 15.
        ''' </summary>
        Public Shared ReadOnly Property PAB04MARGINTOPMAX() As Decimal
            Get
                Return _pab04reportMaxMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB04MARGINLEFTMAX() As Decimal
            Get
                Return _pab04reportMaxMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PAB04MARGINTOPMIN() As Decimal
            Get
                Return _pab04reportMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB04MARGINLEFTMIN() As Decimal
            Get
                Return _pab04reportMinMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PAB04MARGINTOPDEFAULT() As Decimal
            Get
                Return _pab04reportDefaultMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB04MARGINLEFTDEFAULT() As Decimal
            Get
                Return _pab04reportDefaultMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PAB04MARGINTOPOFFSET() As Decimal
            Get
                Return _pab04reportOffsetMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB04MARGINLEFTOFFSET() As Decimal
            Get
                Return _pab04reportOffsetMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "PAB05消費税等区分計算書"
        Public Shared ReadOnly Property PAB05MARGINTOPMAX() As Decimal
            Get
                Return _pab05reportMaxMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB05MARGINLEFTMAX() As Decimal
            Get
                Return _pab05reportMaxMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PAB05MARGINTOPMIN() As Decimal
            Get
                Return _pab05reportMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB05MARGINLEFTMIN() As Decimal
            Get
                Return _pab05reportMinMargin.MarginLeft
            End Get
        End Property
        ''' <summary>
        ''' Returns 10, the only PAB top default other than 5.
        ''' </summary>
        Public Shared ReadOnly Property PAB05MARGINTOPDEFAULT() As Decimal
            Get
                Return _pab05reportDefaultMargin.MarginTop
            End Get
        End Property
        ''' <summary>
        ''' Returns 7.
        ''' </summary>
        Public Shared ReadOnly Property PAB05MARGINLEFTDEFAULT() As Decimal
            Get
                Return _pab05reportDefaultMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PAB05MARGINTOPOFFSET() As Decimal
            Get
                Return _pab05reportOffsetMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB05MARGINLEFTOFFSET() As Decimal
            Get
                Return _pab05reportOffsetMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "PAB06損益計算書"
        Public Shared ReadOnly Property PAB06MARGINTOPMAX() As Decimal
            Get
                Return _pab06reportMaxMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB06MARGINLEFTMAX() As Decimal
            Get
                Return _pab06reportMaxMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PAB06MARGINTOPMIN() As Decimal
            Get
                Return _pab06reportMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB06MARGINLEFTMIN() As Decimal
            Get
                Return _pab06reportMinMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PAB06MARGINTOPDEFAULT() As Decimal
            Get
                Return _pab06reportDefaultMargin.MarginTop
            End Get
        End Property
        ''' <summary>
        ''' Returns 8.
        ''' </summary>
        Public Shared ReadOnly Property PAB06MARGINLEFTDEFAULT() As Decimal
            Get
                Return _pab06reportDefaultMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PAB06MARGINTOPOFFSET() As Decimal
            Get
                Return _pab06reportOffsetMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB06MARGINLEFTOFFSET() As Decimal
            Get
                Return _pab06reportOffsetMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "PAB07貸借対照表"
        Public Shared ReadOnly Property PAB07MARGINTOPMAX() As Decimal
            Get
                Return _pab07reportMaxMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB07MARGINLEFTMAX() As Decimal
            Get
                Return _pab07reportMaxMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PAB07MARGINTOPMIN() As Decimal
            Get
                Return _pab07reportMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB07MARGINLEFTMIN() As Decimal
            Get
                Return _pab07reportMinMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PAB07MARGINTOPDEFAULT() As Decimal
            Get
                Return _pab07reportDefaultMargin.MarginTop
            End Get
        End Property
        ''' <summary>
        ''' Returns 7.
        ''' </summary>
        Public Shared ReadOnly Property PAB07MARGINLEFTDEFAULT() As Decimal
            Get
                Return _pab07reportDefaultMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PAB07MARGINTOPOFFSET() As Decimal
            Get
                Return _pab07reportOffsetMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB07MARGINLEFTOFFSET() As Decimal
            Get
                Return _pab07reportOffsetMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "PAB08年次対比比較表"
        Public Shared ReadOnly Property PAB08MARGINTOPMAX() As Decimal
            Get
                Return _pab08reportMaxMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB08MARGINLEFTMAX() As Decimal
            Get
                Return _pab08reportMaxMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PAB08MARGINTOPMIN() As Decimal
            Get
                Return _pab08reportMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB08MARGINLEFTMIN() As Decimal
            Get
                Return _pab08reportMinMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PAB08MARGINTOPDEFAULT() As Decimal
            Get
                Return _pab08reportDefaultMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB08MARGINLEFTDEFAULT() As Decimal
            Get
                Return _pab08reportDefaultMargin.MarginLeft
            End Get
        End Property
        ''' <summary>
        ''' Returns 10.
        ''' </summary>
        Public Shared ReadOnly Property PAB08MARGINTOPOFFSET() As Decimal
            Get
                Return _pab08reportOffsetMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PAB08MARGINLEFTOFFSET() As Decimal
            Get
                Return _pab08reportOffsetMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "PJA00決算書"
        '0.02- 2016/11/14
        Public Shared ReadOnly Property KSSNMARGINTOPMAX() As Decimal
            Get
                ' Returns 8.3. The KSSN group has no OFFSET properties.
                Return _kssnMaxMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property KSSNMARGINLEFTMAX() As Decimal
            Get
                Return _kssnMaxMargin.MarginLeft
            End Get
        End Property
        ''' <summary>
        ''' Returns -3.4, and KSSNMARGINLEFTMIN returns -2.4.
        ''' </summary>
        Public Shared ReadOnly Property KSSNMARGINTOPMIN() As Decimal
            Get
                Return _kssnMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property KSSNMARGINLEFTMIN() As Decimal
            Get
                Return _kssnMinMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property KSSNMARGINTOPDEFAULT() As Decimal
            Get
                Return _kssnDefaultMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property KSSNMARGINLEFTDEFAULT() As Decimal
            Get
                Return _kssnDefaultMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "PJB01所得税"
        ''' <summary>
        ''' Returns 8.5, the same value SHTKMARGINTOPDEFAULT returns from its own object.
        ''' </summary>
        Public Shared ReadOnly Property SHTKMARGINTOPMAX() As Decimal
            Get
                Return _shtkMaxMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property SHTKMARGINLEFTMAX() As Decimal
            Get
                Return _shtkMaxMargin.MarginLeft
            End Get
        End Property
        ''' <summary>
        ''' Returns -3.5, and SHTKMARGINLEFTMIN returns -1.7.
        ''' </summary>
        Public Shared ReadOnly Property SHTKMARGINTOPMIN() As Decimal
            Get
                Return _shtkMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property SHTKMARGINLEFTMIN() As Decimal
            Get
                Return _shtkMinMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property SHTKMARGINTOPDEFAULT() As Decimal
            Get
                Return _shtkDefaultMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property SHTKMARGINLEFTDEFAULT() As Decimal
            Get
                Return _shtkDefaultMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "PJC01消費税_一般"
        ''' <summary>
        ''' Returns 5, and SHUHIPNMARGINTOPMIN returns -5.
        ''' </summary>
        Public Shared ReadOnly Property SHUHIPNMARGINTOPMAX() As Decimal
            Get
                Return _shuhIpnMaxMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property SHUHIPNMARGINLEFTMAX() As Decimal
            Get
                Return _shuhIpnMaxMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property SHUHIPNMARGINTOPMIN() As Decimal
            Get
                Return _shuhIpnMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property SHUHIPNMARGINLEFTMIN() As Decimal
            Get
                Return _shuhIpnMinMargin.MarginLeft
            End Get
        End Property
        ''' <summary>
        ''' Returns 0, the midpoint of -5 and 5.
        ''' </summary>
        Public Shared ReadOnly Property SHUHIPNMARGINTOPDEFAULT() As Decimal
            Get
                Return _shuhIpnDefaultMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property SHUHIPNMARGINLEFTDEFAULT() As Decimal
            Get
                Return _shuhIpnDefaultMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "PJC02消費税_簡易"
        ''' <summary>
        ''' Reads the 消費税_簡易 objects. They hold the same numbers as 消費税_一般: 5, -5 and 0.
        ''' </summary>
        Public Shared ReadOnly Property SHUHKNIMARGINTOPMAX() As Decimal
            Get
                Return _shuhKniMaxMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property SHUHKNIMARGINLEFTMAX() As Decimal
            Get
                Return _shuhKniMaxMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property SHUHKNIMARGINTOPMIN() As Decimal
            Get
                Return _shuhKniMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property SHUHKNIMARGINLEFTMIN() As Decimal
            Get
                Return _shuhKniMinMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property SHUHKNIMARGINTOPDEFAULT() As Decimal
            Get
                Return _shuhKniDefaultMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property SHUHKNIMARGINLEFTDEFAULT() As Decimal
            Get
                Return _shuhKniDefaultMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "PJA01減価償却の計算"
        ''' <summary>
        ''' Returns 4, and PJA01MARGINTOPMIN returns 0.
        ''' </summary>
        Public Shared ReadOnly Property PJA01MARGINTOPMAX() As Decimal
            Get
                Return _pja01reportMaxMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PJA01MARGINLEFTMAX() As Decimal
            Get
                Return _pja01reportMaxMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PJA01MARGINTOPMIN() As Decimal
            Get
                Return _pja01reportMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PJA01MARGINLEFTMIN() As Decimal
            Get
                Return _pja01reportMinMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PJA01MARGINTOPDEFAULT() As Decimal
            Get
                Return _pja01reportDefaultMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PJA01MARGINLEFTDEFAULT() As Decimal
            Get
                Return _pja01reportDefaultMargin.MarginLeft
            End Get
        End Property
        ''' <summary>
        ''' Returns 5.5, and PJA01MARGINLEFTOFFSET returns 8.
        ''' </summary>
        Public Shared ReadOnly Property PJA01MARGINTOPOFFSET() As Decimal
            Get
                Return _pja01reportOffsetMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PJA01MARGINLEFTOFFSET() As Decimal
            Get
                Return _pja01reportOffsetMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "PJA02償却予定一覧表"
        ''' <summary>
        ''' There is no PJA02MARGINTOPOFFSET or PJA02MARGINLEFTOFFSET, because PJA02 has no offset
        ''' field. The same holds for PJA03, PJA04 and the tax form groups.
        ''' </summary>
        Public Shared ReadOnly Property PJA02MARGINTOPMAX() As Decimal
            Get
                ' Returns 10, as PJA02MARGINLEFTMAX does.
                Return _pja02reportMaxMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PJA02MARGINLEFTMAX() As Decimal
            Get
                Return _pja02reportMaxMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PJA02MARGINTOPMIN() As Decimal
            Get
                Return _pja02reportMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PJA02MARGINLEFTMIN() As Decimal
            Get
                Return _pja02reportMinMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PJA02MARGINTOPDEFAULT() As Decimal
            Get
                Return _pja02reportDefaultMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PJA02MARGINLEFTDEFAULT() As Decimal
            Get
                Return _pja02reportDefaultMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "PJA03償却予定一覧表詳細"
        ''' <summary>
        ''' Returns 62, the largest maximum among all the shared limits here.
        ''' </summary>
        Public Shared ReadOnly Property PJA03MARGINTOPMAX() As Decimal
            Get
                Return _pja03reportMaxMargin.MarginTop
            End Get
        End Property
        ''' <summary>
        ''' Returns 12.
        ''' </summary>
        Public Shared ReadOnly Property PJA03MARGINLEFTMAX() As Decimal
            Get
                Return _pja03reportMaxMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PJA03MARGINTOPMIN() As Decimal
            Get
                Return _pja03reportMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PJA03MARGINLEFTMIN() As Decimal
            Get
                Return _pja03reportMinMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PJA03MARGINTOPDEFAULT() As Decimal
            Get
                Return _pja03reportDefaultMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PJA03MARGINLEFTDEFAULT() As Decimal
            Get
                Return _pja03reportDefaultMargin.MarginLeft
            End Get
        End Property
#End Region
#Region "PJA04資産詳細"
        ''' <summary>
        ''' Returns 48, the same value as LAB11MARGINTOPMAX, from a separate object.
        ''' </summary>
        Public Shared ReadOnly Property PJA04MARGINTOPMAX() As Decimal
            Get
                Return _pja04reportMaxMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PJA04MARGINLEFTMAX() As Decimal
            Get
                Return _pja04reportMaxMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PJA04MARGINTOPMIN() As Decimal
            Get
                Return _pja04reportMinMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PJA04MARGINLEFTMIN() As Decimal
            Get
                Return _pja04reportMinMargin.MarginLeft
            End Get
        End Property
        Public Shared ReadOnly Property PJA04MARGINTOPDEFAULT() As Decimal
            Get
                Return _pja04reportDefaultMargin.MarginTop
            End Get
        End Property
        Public Shared ReadOnly Property PJA04MARGINLEFTDEFAULT() As Decimal
            Get
                Return _pja04reportDefaultMargin.MarginLeft
            End Get
        End Property
#End Region
#End Region
#End Region

#Region "保存されるクラス構造"
        ''' <summary>余白・調整の単位クラス(保存用)</summary>
        <DataContractAttribute>
        Protected Class yohaku
            ''' <summary>
            ''' yohaku is Protected, so code outside this class and its subclasses cannot name it
            ''' and sees margins only as the Decimal properties. 上 and 左 are the stored element
            ''' names for top and left. Changing either stops existing values from being read back.
            ''' Those values would then fall into ExtensionData, and the field would read as 0.
            ''' </summary>
            <DataMemberAttribute(Name:="上")>
            Public MarginTop As Decimal = 0D
            ''' <summary>
            ''' Both are public fields of a reference object. A write through an outer Decimal
            ''' property changes the instance held in the outer field in place, with no copy and no
            ''' change notification. 上 sorts before 左 in ordinal order, so top is written first.
            ''' </summary>
            <DataMemberAttribute(Name:="左")>
            Public MarginLeft As Decimal = 0D
            ''' <summary>
            ''' Deserialization skips both this constructor and the field initializers. A stored
            ''' yohaku missing 上 or 左 still reads as 0 on that axis, because a Decimal field starts
            ''' at zero.
            ''' </summary>
            Public Sub New()
                MarginTop = 0D
                MarginLeft = 0D
            End Sub
            ''' <summary>
            ''' Used only by the shared limit fields. Arguments are (top, left), in that order. For
            ''' example, New yohaku(14.1, 9) means top 14.1 and left 9.
            ''' </summary>
            Public Sub New(initTop As Decimal, initLeft As Decimal)
                ' There is no range check. Negative arguments, such as the -3.4 used for the 決算書
                ' minimum, are stored as given.
                MarginTop = initTop
                MarginLeft = initLeft
            End Sub
        End Class

        ''' <summary>ベクター(保存用)</summary>
        <DataContractAttribute() _
        > Public Structure Vector
            ''' <summary>
            ''' VB names are not case sensitive, so inside this constructor the parameter x hides
            ''' the field X. Me. is what makes the left side the field. Without it the line would
            ''' assign the parameter to itself and leave the field at 0. The same applies to y and
            ''' Y.
            ''' </summary>
            Public Sub New(x As Decimal, y As Decimal)
                Me.X = x
                Me.Y = y
            End Sub
            ''' <summary>
            ''' 横 and 縦 are the stored element names for X and Y. Changing either makes existing
            ''' values read as 0.
            ''' </summary>
            <DataMemberAttribute(Name:="横")>
            Public X As Decimal
            ''' <summary>
            ''' 横 sorts before 縦 in ordinal order, so X is written before Y whatever the declaration
            ''' order. A Vector stored without 縦 keeps Y at 0.
            ''' </summary>
            <DataMemberAttribute(Name:="縦")>
            Public Y As Decimal
        End Structure
        ''' <summary>調整(保存用)</summary>
        <DataContractAttribute()> Public Structure Adjustment
            ''' <summary>
            ''' As in Vector, the parameters translate and scale hide the fields Translate and Scale
            ''' because VB ignores case. Me. is what makes each assignment reach the field.
            ''' </summary>
            Public Sub New(translate As Vector, scale As Vector)
                ' Both Vector arguments are copied in. Later changes to the caller's variables do
                ' not reach this Adjustment.
                Me.Translate = translate
                Me.Scale = scale
            End Sub
            ''' <summary>
            ''' Scale is not assigned here, so it keeps the structure default of X = 0, Y = 0. For
            ''' example, New Adjustment(New Vector(1.5D, 2D)) gives Translate (1.5, 2) and Scale (0,
            ''' 0). VB allows a Structure constructor to leave fields unassigned.
            ''' </summary>
            Public Sub New(translate As Vector)
                ' With only Translate given, a later save still writes 縮尺幅 with X 0 and Y 0,
                ' because the DataMember keeps the default of emitting default values.
                Me.Translate = translate
            End Sub
            ''' <summary>
            ''' 開始位置 and 縮尺幅 are the stored element names for Translate and Scale. A stored
            ''' Adjustment missing either element reads that Vector as (0, 0).
            ''' </summary>
            <DataMemberAttribute(Name:="開始位置")>
            Public Translate As Vector
            ''' <summary>
            ''' 縮尺幅 sorts before 開始位置 in ordinal order, so Scale is written before Translate even
            ''' though it is declared second.
            ''' </summary>
            <DataMemberAttribute(Name:="縮尺幅")>
            Public Scale As Vector
        End Structure
        ''' <summary>設定(保存用)</summary>
        <DataContractAttribute()> Public Structure Settings
            ''' <summary>
            ''' itemAdditional and reference hide the fields ItemAdditional and Reference in the
            ''' same case-insensitive way, so Me. is needed on those two lines. mainDoc has a
            ''' different name from MainDocument and does not clash.
            ''' </summary>
            Public Sub New(mainDoc As Adjustment,
                           itemAdditional As Adjustment,
                           reference As Adjustment)
                ' Each Adjustment argument is copied. New Settings(a, a, a) gives three
                ' independent parts, and changing one part of the result leaves the other two at
                ' a's values.
                Me.MainDocument = mainDoc
                Me.ItemAdditional = itemAdditional
                Me.Reference = reference
            End Sub
            ''' <summary>
            ''' 主文書, 補助用紙 and 参考資料 are the stored element names for the three parts. A part missing
            ''' from stored data reads as an Adjustment whose Translate and Scale are both zero.
            ''' </summary>
            <DataMemberAttribute(Name:="主文書")>
            Public MainDocument As Adjustment
            ''' <summary>
            ''' In ordinal order the three parts are written as 主文書, 参考資料, 補助用紙. Reference therefore
            ''' comes before ItemAdditional in stored data, unlike the declaration order.
            ''' </summary>
            <DataMemberAttribute(Name:="補助用紙")>
            Public ItemAdditional As Adjustment
            <DataMemberAttribute(Name:="参考資料")>
            Public Reference As Adjustment
        End Structure
#End Region
    End Class
End Namespace
