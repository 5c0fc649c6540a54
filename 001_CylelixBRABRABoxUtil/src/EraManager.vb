' Loads era definitions from an XML file, named in application settings, into one shared
' EraManager instance and answers lookups against them. GetEraManager creates the instance on
' first call, and its constructor runs ReadDateConfig. ReadDateConfig resolves the path through
' GetXMLFileFullName and ChangeToFullFilePath, runs ValidationDtdXml over the file, then parses it
' with XmlDocument. Each section becomes one EraStruct, stored in an ordered array and in up to
' four hashtables keyed by name, short name, symbol and code. The GetEraStructBy functions read
' only those tables, so they depend on a constructor that has completed.
Imports System.Configuration
Imports System.Xml
Imports System.Xml.Schema
Imports System.IO

Public Class EraManager

    Private _Year As String
    Private _Month As String
    Private _Day As String
    Private _FirstYear As String
    ''' <summary>
    ''' Parallel to _EraStructList: entry i is the EraName of _EraStructList(i), both in document
    ''' order.
    ''' </summary>
    Private _EraNameList() As String
    Private _EraStructList() As EraStruct
    ''' <summary>
    ''' These four tables hold the same EraStruct objects as _EraStructList; empty keys are never
    ''' added, and on a duplicate key the earliest section wins.
    ''' </summary>
    Private _EraStructByEraNameTable As Hashtable
    Private _EraStructByEraShortNameTable As Hashtable
    Private _EraStructByEraSymbolTable As Hashtable
    Private _EraStructByEraCodeTable As Hashtable

    ''' <summary>
    ''' Stays Nothing until a constructor call completes, so a load that throws leaves it unset and
    ''' the next GetEraManager call tries again.
    ''' </summary>
    Private Shared _EraManager As EraManager = Nothing
    Private Shared SyncObject As New Object


#Region "公開プロパティ"

    Friend ReadOnly Property EraNameList() As String()
        Get
            ' The stored array itself is returned, not a copy.
            Return _EraNameList
        End Get
    End Property


    Friend ReadOnly Property Year() As String
        Get
            ' Year, Month, Day and FirstYear are the raw InnerText of the root's children of the
            ' same names, kept as unparsed strings.
            Return _Year
        End Get
    End Property

    Friend ReadOnly Property Month() As String
        Get
            Return _Month
        End Get
    End Property

    Friend ReadOnly Property Day() As String
        Get
            Return _Day
        End Get
    End Property

    Friend ReadOnly Property FirstYear() As String
        Get
            Return _FirstYear
        End Get
    End Property

    Friend ReadOnly Property EraStructList() As EraStruct()
        Get
            Return _EraStructList
        End Get
    End Property

#End Region

#Region "コンストラクタ"

    Private Sub New()
        'XMLファイルの読み込み
        ReadDateConfig()
    End Sub

#End Region

#Region "シングルトン"

    ''' <summary>
    ''' The lock is taken on every call, so two threads making the first call cannot both run the
    ''' constructor. Later calls return the same instance, and the XML file is not read again.
    ''' </summary>
    Public Shared Function GetEraManager() As EraManager

        SyncLock SyncObject 'スレッドセーフ

            If _EraManager Is Nothing Then
                _EraManager = New EraManager()
            End If

        End SyncLock

        Return _EraManager

    End Function

#End Region

#Region "その他"

    ''' <summary>
    ''' XMLファイルの読み込み
    ''' </summary>
    Private Sub ReadDateConfig()

        ' Builds everything in locals and copies it to the fields only after every section passes
        ' its checks, so a failure anywhere throws from the constructor with no partly filled
        ' state.
        Dim eraStructList() As EraStruct

        Dim eraNameList() As String
        Dim i As Integer
        Dim startDateTime As DateTime
        Dim endDateTime As DateTime
        Dim sctDateTime As EraStruct

        Dim eraStructByEraNameTable As Hashtable
        Dim eraStructByEraShortNameTable As Hashtable
        Dim eraStructByEraSymbolTable As Hashtable
        Dim eraStructByEraCodeTable As Hashtable

        Dim strYear As String
        Dim strMonth As String
        Dim strDay As String
        Dim strFirstYear As String

        Dim tempEraName As String
        Dim tempEraShortName As String
        Dim tempEraSymbol As String
        Dim tempEraCode As String
        Dim tempStartYear As Integer
        Dim tempStartMonth As Integer
        Dim tempStartDay As Integer
        Dim tempEndYear As Integer
        Dim tempEndMonth As Integer
        Dim tempEndDay As Integer

        ' The path is resolved first, then the file is read twice: once by the DTD validating
        ' reader and once by XmlDocument.Load.
        Dim xmlFileFullName As String = GetXMLFileFullName()

        'dtdによるvalidation
        ValidationDtdXml(xmlFileFullName)

        '読込対象XML文字列作成
        Dim document As XmlDocument = New XmlDocument()
        document.Load(xmlFileFullName)
        Dim root As XmlElement = document.DocumentElement

        '単一のノード
        Dim yearNode As XmlNode
        Dim monthNode As XmlNode
        Dim dayNode As XmlNode
        Dim firstYearNode As XmlNode
        Dim scopeNode As XmlNode

        Dim sectionNodeList As XmlNodeList

        ' SelectNodes with a bare name selects direct children of the root, and (0) takes the
        ' first one; further children with the same name are ignored.
        yearNode = root.SelectNodes("year")(0)
        monthNode = root.SelectNodes("month")(0)
        dayNode = root.SelectNodes("day")(0)
        firstYearNode = root.SelectNodes("first-year")(0)
        scopeNode = root.SelectNodes("scope")(0)

        ' Only section elements directly under scope are read; their count sets the size of every
        ' array built below.
        sectionNodeList = scopeNode.SelectNodes("section")

        strYear = yearNode.InnerText
        strMonth = monthNode.InnerText
        strDay = dayNode.InnerText
        strFirstYear = firstYearNode.InnerText

        'セクション格納配列
        eraStructList = DirectCast(Array.CreateInstance(GetType(EraStruct), sectionNodeList.Count), EraStruct())
        eraNameList = DirectCast(Array.CreateInstance(GetType(String), sectionNodeList.Count), String())

        'Hashtable初期化
        eraStructByEraNameTable = New Hashtable()
        eraStructByEraShortNameTable = New Hashtable()
        eraStructByEraSymbolTable = New Hashtable()
        eraStructByEraCodeTable = New Hashtable()

        'Xmlからリストへ展開
        For i = 0 To sectionNodeList.Count - 1

            Dim sectionNode As XmlNode
            Dim eraNameNode As XmlNode
            Dim eraShortNameNode As XmlNode
            Dim eraSymbolNode As XmlNode
            Dim eraCodeNode As XmlNode
            Dim startYearNode As XmlNode
            Dim startMonthNode As XmlNode
            Dim startDayNode As XmlNode
            Dim endYearNode As XmlNode
            Dim endMonthNode As XmlNode
            Dim endDayNode As XmlNode

            sectionNode = sectionNodeList(i)
            ' The XmlNodeList indexer returns Nothing when nothing matched, which is what the
            ' following Is Nothing checks rely on.
            eraNameNode = sectionNode.SelectNodes("era-name")(0)
            eraShortNameNode = sectionNode.SelectNodes("era-short-name")(0)
            eraSymbolNode = sectionNode.SelectNodes("era-symbol")(0)
            eraCodeNode = sectionNode.SelectNodes("era-code")(0)
            startYearNode = sectionNode.SelectNodes("start-year")(0)
            startMonthNode = sectionNode.SelectNodes("start-month")(0)
            startDayNode = sectionNode.SelectNodes("start-day")(0)
            endYearNode = sectionNode.SelectNodes("end-year")(0)
            endMonthNode = sectionNode.SelectNodes("end-month")(0)
            endDayNode = sectionNode.SelectNodes("end-day")(0)

            ' Messages count sections from 1, so a missing era-name in the third section (i = 2)
            ' is reported as 「3」. Every check here throws code 103.
            If eraNameNode Is Nothing Then
                Throw New BRA.BRABox.Common.BRAResourceException(103, _
                "「" & (i + 1).ToString().ToString() & _
                "」件目のsectionノードに「era-name」が定義されていません。")
            End If

            If eraShortNameNode Is Nothing Then
                Throw New BRA.BRABox.Common.BRAResourceException(103, _
                "「" & (i + 1).ToString() & _
                "」件目のsectionノードに「era-short-name」が定義されていません。")
            End If

            If eraSymbolNode Is Nothing Then
                Throw New BRA.BRABox.Common.BRAResourceException(103, _
                "「" & (i + 1).ToString() & _
                "」件目のsectionノードに「era-symbol」が定義されていません。")
            End If
            If eraCodeNode Is Nothing Then
                Throw New BRA.BRABox.Common.BRAResourceException(103, _
                "「" & (i + 1).ToString() & _
                "」件目のsectionノードに「era-code」が定義されていません。")
            End If
            If startYearNode Is Nothing Then
                Throw New BRA.BRABox.Common.BRAResourceException(103, _
                "「" & (i + 1).ToString() & _
                "」件目のsectionノードに「start-year」が定義されていません。")
            End If
            If startMonthNode Is Nothing Then
                Throw New BRA.BRABox.Common.BRAResourceException(103, _
                "「" & (i + 1).ToString() & _
                "」件目のsectionノードに「start-month」が定義されていません。")
            End If
            If startDayNode Is Nothing Then
                Throw New BRA.BRABox.Common.BRAResourceException(103, _
                "「" & (i + 1).ToString() & _
                "」件目のsectionノードに「start-day」が定義されていません。")
            End If
            If endYearNode Is Nothing Then
                Throw New BRA.BRABox.Common.BRAResourceException(103, _
                "「" & (i + 1).ToString() & _
                "」件目のsectionノードに「end-year」が定義されていません。")
            End If
            If endMonthNode Is Nothing Then
                Throw New BRA.BRABox.Common.BRAResourceException(103, _
                "「" & (i + 1).ToString() & _
                "」件目のsectionノードに「end-month」が定義されていません。")
            End If
            If endDayNode Is Nothing Then
                Throw New BRA.BRABox.Common.BRAResourceException(103, _
                "「" & (i + 1).ToString() & _
                "」件目のsectionノードに「end-day」が定義されていません。")
            End If

            tempEraName = eraNameNode.InnerText
            tempEraShortName = eraShortNameNode.InnerText

            tempEraSymbol = eraSymbolNode.InnerText
            tempEraCode = eraCodeNode.InnerText
            ' Convert.ToInt32 throws on text such as "abc", on an empty string and on values
            ' outside the Int32 range. Each case is replaced by a code 103 message that names the
            ' field.
            Try
                tempStartYear = Convert.ToInt32(startYearNode.InnerText)
            Catch ex As Exception
                Throw New BRA.BRABox.Common.BRAResourceException(103, _
                "「" & (i + 1).ToString() & _
                "」件目のsectionノードの「start-year」の値が数値でありません。")
            End Try
            Try
                tempStartMonth = Convert.ToInt32(startMonthNode.InnerText)
            Catch ex As Exception
                Throw New BRA.BRABox.Common.BRAResourceException(103, _
                "「" & (i + 1).ToString() & _
                "」件目のsectionノードの「start-month」の値が数値でありません。")
            End Try
            Try
                tempStartDay = Convert.ToInt32(startDayNode.InnerText)
            Catch ex As Exception
                Throw New BRA.BRABox.Common.BRAResourceException(103, _
                "「" & (i + 1).ToString() & _
                "」件目のsectionノードの「start-day」の値が数値でありません。")
            End Try

            Try
                tempEndYear = Convert.ToInt32(endYearNode.InnerText)
            Catch ex As Exception
                Throw New BRA.BRABox.Common.BRAResourceException(103, _
                "「" & (i + 1).ToString() & _
                "」件目のsectionノードの「end-year」の値が数値でありません。")
            End Try
            Try
                tempEndMonth = Convert.ToInt32(endMonthNode.InnerText)
            Catch ex As Exception
                Throw New BRA.BRABox.Common.BRAResourceException(103, _
                "「" & (i + 1).ToString() & _
                "」件目のsectionノードの「end-month」の値が数値でありません。")
            End Try
            Try
                tempEndDay = Convert.ToInt32(endDayNode.InnerText)
            Catch ex As Exception
                Throw New BRA.BRABox.Common.BRAResourceException(103, _
                "「" & (i + 1).ToString() & _
                "」件目のsectionノードの「end-day」の値が数値でありません。")
            End Try

            Try
                ' The date parts come from the file and the time parts are zero. Any exception
                ' from CheckValidDate is treated as an impossible date, for example 2019-02-30,
                ' and is replaced by code 103.
                CommonFunction.CheckValidDate(tempStartYear, _
                                               tempStartMonth, _
                                               tempStartDay, _
                                               Nothing, _
                                               0, _
                                               0, _
                                               0, _
                                               0)
            Catch ex As Exception
                Throw New BRA.BRABox.Common.BRAResourceException(103, _
                                                                 "「" & (i + 1).ToString() & "」件目のsectionノードの開始日付に存在しない日付が定義されています。")
            End Try
            Try
                CommonFunction.CheckValidDate(tempEndYear, _
                                             tempEndMonth, _
                                             tempEndDay, _
                                             Nothing, _
                                             0, _
                                             0, _
                                             0, _
                                             0)
            Catch ex As Exception
                Throw New BRA.BRABox.Common.BRAResourceException(103, _
                                                                 "「" & (i + 1).ToString() & "」件目のsectionノードの終了日付に存在しない日付が定義されています。")
            End Try

            ' 元号の日付チェック
            startDateTime = New DateTime(tempStartYear, tempStartMonth, tempStartDay)
            endDateTime = New DateTime(tempEndYear, tempEndMonth, tempEndDay)
            ' Equal dates are accepted, so an era may span a single day. For example, a start of
            ' 2019-05-01 with an end of 2019-04-30 is rejected here.
            If endDateTime.Ticks < startDateTime.Ticks Then
                Throw New BRA.BRABox.Common.BRAResourceException(103, _
                                                                 "「" & (i + 1).ToString() & "」件目のsectionノードの開始日付が終了日付よりも後に設定されています。")
            End If

            'リストに詰める
            sctDateTime = New EraStruct()
            sctDateTime.EraName = tempEraName
            sctDateTime.EraShortName = tempEraShortName
            sctDateTime.EraSymbol = tempEraSymbol
            sctDateTime.EraCode = tempEraCode
            sctDateTime.StartDateTime = startDateTime
            sctDateTime.EndDateTime = endDateTime
            eraStructList(i) = sctDateTime
            eraNameList(i) = tempEraName

            'Hashtableに登録
            ' 元号名
            If tempEraName <> "" AndAlso (Not (eraStructByEraNameTable.Contains(tempEraName))) Then
                eraStructByEraNameTable.Add(tempEraName, sctDateTime)
            End If

            ' 元号略称
            If tempEraShortName <> "" AndAlso (Not (eraStructByEraShortNameTable.Contains(tempEraShortName))) Then
                eraStructByEraShortNameTable.Add(tempEraShortName, sctDateTime)
            End If

            ' 元号記号
            If tempEraSymbol <> "" AndAlso (Not (eraStructByEraSymbolTable.Contains(tempEraSymbol))) Then
                eraStructByEraSymbolTable.Add(tempEraSymbol, sctDateTime)
            End If

            ' 元号コード
            If tempEraCode <> "" AndAlso (Not (eraStructByEraCodeTable.Contains(tempEraCode))) Then
                eraStructByEraCodeTable.Add(tempEraCode, sctDateTime)
            End If
        Next

        'チェックが終わってから、メンバ変数へ代入
        Me._Year = strYear
        Me._Month = strMonth
        Me._Day = strDay
        Me._FirstYear = strFirstYear
        Me._EraStructList = eraStructList
        Me._EraNameList = eraNameList

        Me._EraStructByEraNameTable = eraStructByEraNameTable
        Me._EraStructByEraShortNameTable = eraStructByEraShortNameTable
        Me._EraStructByEraSymbolTable = eraStructByEraSymbolTable
        Me._EraStructByEraCodeTable = eraStructByEraCodeTable

        'クリア
        document = Nothing

    End Sub

    ''' <summary>
    ''' XMLファイルのvalidationを行うメソッドです
    ''' </summary>
    ''' <param name="xmlFileFullName">XMLドキュメントのファイル名(フルパス)</param>
    Public Sub ValidationDtdXml(ByVal xmlFileFullName As String)

        '読込方式の設定
        Dim readerSettings As XmlReaderSettings
        readerSettings = New XmlReaderSettings()


        'dtdの検証フラグを立ててconfigファイルに書かれたdtdのパスをチェックする
        readerSettings.DtdProcessing = DtdProcessing.Parse
        readerSettings.ValidationType = ValidationType.DTD
        ' When a ValidationEventHandler is attached, DTD validity errors are passed to it instead
        ' of being thrown. Because the handler does nothing, only errors that stop the reader end
        ' up in the catch blocks below.
        AddHandler readerSettings.ValidationEventHandler, AddressOf ValidationDtdXmlErrorHandler

        Dim reader As XmlReader = Nothing
        Try
            reader = XmlReader.Create(xmlFileFullName, readerSettings)
            'validationを実行する
            Do While reader.Read()
            Loop
        Catch oException As BRA.BRABox.Common.BRAResourceException
            Throw
        Catch ex As Exception
            Throw New BRA.BRABox.Common.BRAResourceException(102)
        Finally
            ' The reader is closed in Finally so the file handle is released on both success and
            ' failure.
            If reader IsNot Nothing Then
                reader.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' dtdバリデーションでエラーが起こったときに呼び出されるメソッドです。
    ''' このメソッドでは何も行いません。
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="args">エラーの情報を格納しているオブジェクト</param>
    Public Sub ValidationDtdXmlErrorHandler(ByVal sender As Object, ByVal args As ValidationEventArgs)
        'エラーが起こったときの処理は何も行わない
    End Sub

    ''' <summary>
    ''' XMLファイルをフルパスで返す関数
    ''' </summary>
    Friend Function GetXMLFileFullName() As String

        '絶対パスに変換後のXMLの設定ファイルを保持する変数
        Dim ans As String

        ' The setting value is a path taken relative to the base resolved in ChangeToFullFilePath;
        ' surrounding spaces are trimmed before use.
        Const DateXMLKey As String = "BRADateFormat_DateConfigPath"
        'app.configに設定されている日付定義ファイルの位置を取得する
        Dim dateConfigFilePath As String = ConfigurationManager.AppSettings(DateXMLKey)

        ' A missing setting raises code 0 before any file access is tried.
        If dateConfigFilePath Is Nothing Then
            'コンフィグが設定されていなかった場合
            Throw New BRA.BRABox.Common.BRAConfigurationException(0, "コンフィグが設定されていません。")
        End If

        ' Any failure while resolving the path surfaces from here as BRAConfigurationException
        ' code 0.
        Try
            'app.configに設定されている日付定義XMLファイルをフルパスに変換
            ans = ChangeToFullFilePath(dateConfigFilePath.Trim())
        Catch

            Throw New BRA.BRABox.Common.BRAConfigurationException(0, "リソースファイルのパスが不正です。")
        End Try

        Return ans

    End Function

    ''' <summary>
    ''' コンフィグに定義されているファイルパスをフルパス形式に変換する関数
    ''' </summary>
    Friend Shared Function ChangeToFullFilePath(ByVal filePath As String) As String

        Try
            Const BasePathKey As String = "Cocktail_Base_Path"
            'Base_Pathの設定を取得する
            Dim baseDirectoryPath As String = ConfigurationManager.AppSettings(BasePathKey)

            Dim tempFileFullPath As String
            ' If Cocktail_Base_Path is not set, the application domain's base directory is used
            ' instead. Path.Combine returns filePath unchanged when it is already rooted.
            If (baseDirectoryPath Is Nothing) Then
                tempFileFullPath = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, filePath)
            Else
                tempFileFullPath = Path.Combine(baseDirectoryPath, filePath)
            End If

            'ベースディレクトリ + コンフィグに設定されているファイルの相対パス
            Dim tempFile As FileInfo = New FileInfo(tempFileFullPath)

            ChangeToFullFilePath = tempFile.FullName

        Catch ex As Exception
            Throw New BRA.BRABox.Common.BRAConfigurationException(0, "リソースファイルのパスが不正です。", ex)
        End Try

    End Function


    ''' <summary>
    ''' Each lookup reads only its own table. A key that is absent throws the exception
    ''' ExceptionManager.GetException builds from code 7 and specifyPattern, and specifyPattern is
    ''' used for nothing else. A Nothing key makes Hashtable.Contains throw ArgumentNullException.
    ''' An empty string is never present, because empty keys are not registered.
    ''' </summary>
    Friend Function GetEraStructByEraName(ByVal eraName As String, ByVal specifyPattern As String) As EraStruct

        If Not (Me._EraStructByEraNameTable.Contains(eraName)) Then
            Throw ExceptionManager.GetException(7, specifyPattern)
        Else
            Return DirectCast(Me._EraStructByEraNameTable(eraName), EraStruct)
        End If

    End Function

    ''' <summary>
    ''' Matches against era-short-name values, with first-section-wins on duplicates.
    ''' </summary>
    Friend Function GetEraStructByEraShortName(ByVal eraShortName As String, ByVal specifyPattern As String) As EraStruct

        If Not (Me._EraStructByEraShortNameTable.Contains(eraShortName)) Then
            Throw ExceptionManager.GetException(7, specifyPattern)
        Else
            Return DirectCast(Me._EraStructByEraShortNameTable(eraShortName), EraStruct)
        End If

    End Function

    ''' <summary>
    ''' Matches against era-symbol values, with first-section-wins on duplicates.
    ''' </summary>
    Friend Function GetEraStructByEraSymbol(ByVal eraSymbol As String, ByVal specifyPattern As String) As EraStruct

        If Not (Me._EraStructByEraSymbolTable.Contains(eraSymbol)) Then
            Throw ExceptionManager.GetException(7, specifyPattern)
        Else
            Return DirectCast(Me._EraStructByEraSymbolTable(eraSymbol), EraStruct)
        End If

    End Function

    ''' <summary>
    ''' Matches against era-code values, with first-section-wins on duplicates.
    ''' </summary>
    Friend Function GetEraStructByEraCode(ByVal eraCode As String, ByVal specifyPattern As String) As EraStruct

        If Not (Me._EraStructByEraCodeTable.Contains(eraCode)) Then
            Throw ExceptionManager.GetException(7, specifyPattern)
        Else
            Return DirectCast(Me._EraStructByEraCodeTable(eraCode), EraStruct)
        End If

    End Function

#End Region

End Class
