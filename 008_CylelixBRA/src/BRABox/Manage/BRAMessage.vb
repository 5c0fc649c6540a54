' Builds and serves a process-wide table of message definitions, keyed by ID, read from CSV files,
' a database table, or both, as chosen in appSettings. The constructor runs a fixed pipeline:
' ReadConfigFile sets the source flags and column settings, then ReadCSV and AccessDB fill
' messageInfoMap. Every CSV line and database row goes through the same checks (IsErrorLine,
' CheckItemCount) before it becomes a BRAMessageInfo. Callers reach the table through GetInstance
' or SearchMessageInfo, which share one lock with the counters and RefreshAll. BRAMessageInfo
' formats a message with arguments, and BRAMyLogger is a thin logging adapter used during the
' database load.
Imports Cylelix.BRA.BRABox.Common
Imports Cylelix.BRA.BRABox.Manage.Common
Imports Cylelix.BRA.BRABox.Manage.Dlayer
Imports Cylelix.BRA.BRABox.BRAfw
Imports Cylelix.BRA.BRABox.BRAfw.Common
Imports System.Configuration

Namespace BRABox.Manage
''' <summary>
''' A lazily created singleton: GetInstance builds it once, RefreshAll swaps in a rebuilt copy, and
''' a constructed instance always holds at least one message because construction throws when the
''' map is empty.
''' </summary>
<Serializable()> _
Public NotInheritable Class BRAMessage

    'CSVの最低必須項目数は4(No,ID,Category,Message)　これに[0-9]つの追加項目がつく
    Private Const STANDARD_CSV_ITEM_COUNT As Integer = 4

    '追加項目はインデックス4から始まる
    Private Const ADDITIONAL_ITEM_START_INDEX As Integer = 4

    '追加項目の最大数
    Private Const MAX_ADDITIONAL_ITEM_COUNT As Integer = 9

    '定数宣言参考:BRABoxConstant
    Private Const MESSAGE_TYPE As String = "BRAMessage_Type"
    ''' <summary>
    ''' These are appSettings keys, not the values; GetEnvironmentVariable looks each one up in
    ''' ConfigurationManager.AppSettings.
    ''' </summary>
    Private Const MESSAGE_FILE_ENCODING As String = "BRAMessage_File_Encoding"
    Private Const MESSAGE_FILE_PATH As String = "BRAMessage_File_Path"
    Private Const TABLE_NAME As String = "BRAMessage_Table_Name"
    Private Const ID_COLUMN As String = "BRAMessage_Id_Column"
    Private Const CATEGORY_COLUMN As String = "BRAMessage_Category_Column"
    Private Const MESSAGE_COLUMN As String = "BRAMessage_Message_Column"

    ''' <summary>
    ''' The numbered suffix is appended by createAdditionalItemColumnConfigKey, so key 1 is this
    ''' prefix followed by "1", up to suffix 9.
    ''' </summary>
    Private Const ADDITIONAL_ITEM_COLUMN_BASE As String = "BRAMessage_AdditionalItem_Column"

    '例:BRAMessage_AdditionalItem_Column1=HOGE,BRAMessage_AdditionalItem_Column2=FUGAと記載されていれば
    'cookietail直下でInitializeBRAMessageScript実行時にHOGEをAddionalItem1,FUGAをAdditionalItem2とみなす

    'cocktail内で一度でもBRAMessageInstanceを取得したら、DB接続orCSV読込みを行うので
    '失態ち着せる場合、cocktailのweb.config上でのみ配置可能。

    'coctailのaplication専用設定を置く場合はこの設定を参照する
    Private Const CONFIGURATION_COCKTAIL_BASE_PATH As String = "Cocktail_Base_Path"

    'メッセージ定義がCSV-DB いずれの形式かを示す
    Private messageTypeCSV As Boolean = False
    ''' <summary>
    ''' Both flags are true for BOTH, and CreateMessageInfoMap then reads CSV before DB.
    ''' </summary>
    Private messageTypeDB As Boolean = False

    'DB呼び出し時のアクセス対象(テーブル名)
    Private tableName As String = Nothing
    'DB呼び出し時のアクセス対象(ID)
    Private idColumn As String = Nothing
    'DB呼び出し時のアクセス対象(メッセージカテゴリ)
    Private categoryColumn As String = Nothing
    'DB呼び出し時のアクセス対象(メッセージ本文)
    Private messageColum As String = Nothing
    'DB呼び出し時のアクセス対象(追加項目列名)
    Private additionalItemColumns As String() = Nothing

    ''' <summary>
    ''' Nothing when the encoding setting is missing or empty; it is passed as is to each
    ''' BRACSVReaderMsg.
    ''' </summary>
    Private charsetName As String = Nothing
    ' 　コメント行数
    Private _commentCount As Integer = 0
    ' 　エラー行数
    Private _errorCount As Integer = 0
    ' 　メッセージファイル名
    Private _messageFileName As String() = Nothing
    ' メッセージ保持用オブジェクト
    Private messageInfoMap As Hashtable = Nothing
    ' 　正常読み込み行数
    Private _successCount As Integer = 0

    ' SuccessCount(正常読み込み行数)
    Private Property SuccessCount() As Integer
        Get
            SyncLock lockObject
                SuccessCount = _successCount
            End SyncLock
        End Get
        Set(ByVal Value As Integer)
            SyncLock lockObject
                _successCount = Value
            End SyncLock
        End Set
    End Property

    ' ErrorCount(エラー行数)
    Public ReadOnly Property ErrorCount() As Integer
        Get
            SyncLock lockObject
                ErrorCount = _errorCount
            End SyncLock
        End Get
    End Property

    ' CommentCount(コメント行数)
    Public ReadOnly Property CommentCount() As Integer
        Get
            SyncLock lockObject
                CommentCount = _commentCount
            End SyncLock
        End Get
    End Property

    ' MessageFileName(メッセージファイル名)
    Public ReadOnly Property MessageFileName() As String()
        Get
            SyncLock lockObject
                MessageFileName = _messageFileName
            End SyncLock
        End Get
    End Property

    ' MessageTableName(メッセージテーブル名)
    Public ReadOnly Property MessageTableName() As String
        Get
            SyncLock lockObject
                MessageTableName = tableName
            End SyncLock
        End Get
    End Property

    ' MessageIDList(メッセージIDの一覧)
    Public ReadOnly Property MessageIDList() As String()
        Get
            SyncLock lockObject
                Dim idList As String()
                Dim count As Integer
                Dim keyEnumerator As IEnumerator
                Dim index As Integer
                ' Hashtable keys are already unique, so the copy has exactly messageInfoMap.Count
                ' entries and fills idList with no gaps.
                Dim keySet As SupportClass.SetSupport = New SupportClass.HashSetSupport(messageInfoMap.Keys)
                keyEnumerator = keySet.GetEnumerator()
                count = messageInfoMap.Count
                ' The map is never empty in a constructed instance, so the array has at least one
                ' slot.
                idList = New String(count - 1) {}
                index = 0
                While keyEnumerator.MoveNext()
                    idList(index) = CStr(keyEnumerator.Current)
                    index += 1
                End While
                ' Sorted with the default string comparer, so the list order does not depend on
                ' hash order.
                Array.Sort(Of String)(idList)
                MessageIDList = idList
            End SyncLock
        End Get
    End Property

    'このインスタンスで利用している追加項目数
    Private additionalItemCount As Integer = -1

    '排他制御を行うためのobject
    'ここではシングルスレッドでも不具合は出ないがマルチスレッドで実行する場合同期制御をかけないと不具合になる為
    '必要な箇所では排他制御を行う
    Private Shared lockObject As New System.Text.StringBuilder

    'シングルトン用インスタンス
    Private Shared nxMessageInstance As BRAMessage = Nothing

    ' デフォルトコンストラクタ

    Public Sub New()
        ' All loading happens here, so building an instance reads config, opens files and may
        ' query the database; failures surface as exceptions from New.
        CreateMessageInfoMap()
    End Sub

    Private Sub CreateMessageInfoMap()
        ' Starts from a fresh empty map; ReadConfigFile must run before ReadCSV and AccessDB
        ' because it sets the flags, file names, charset, column names and additionalItemCount
        ' they use.
        messageInfoMap = GetmessageInfoMap()

        '設定ファイル読込み / (必要があれば)DB接続でメッセージスクリプト(のごく一部)を取得する
        ReadConfigFile()

        ' CSV is loaded first, so with BOTH a database row whose ID already came from a CSV file
        ' is counted as an error and the CSV text is kept.
        If messageTypeCSV Then
            ReadCSV()
        End If

        If messageTypeDB Then
            AccessDB()
        End If

        ' An empty map means no source gave a single valid line, whether files were empty, all
        ' lines were comments or errors, or the table had no rows.
        If messageInfoMap.Count = 0 Then
            'メッセージが読込まれていない事がなんらかの理由(読込み失敗 / 読込み対象が存在しなかった 等々)で行われた
            'BRAExceptionでくるむが。。。 
            Throw New BRAInitializerException(502)
        End If


    End Sub

    ''' <summary>
    ''' メッセージマップをthis(BRAdata)上で新規作成して返す。
    ''' </summary>
    Public Function GetmessageInfoMap() As Hashtable

        ' Always a new empty Hashtable; calling this from outside does not touch the instance's
        ' own map.
        Dim messageMap As New Hashtable

        Return messageMap

    End Function

    'インスタンス取得
    Public Shared Function GetInstance() As BRAMessage
        SyncLock lockObject
            ' If the constructor throws, the field stays Nothing and the next call tries a full
            ' load again.
            If nxMessageInstance Is Nothing Then
                nxMessageInstance = New BRAMessage()
            End If
            Return nxMessageInstance
        End SyncLock

    End Function

    ' 　メッセージ情報を取得する

    Public Function GetMessageInfo(ByVal inputID As String) As BRAMessageInfo
        SyncLock lockObject
            Try
                ' IDs are matched exactly as read from column 1, without trimming; an unknown ID
                ' raises code 500 with the ID.
                If Not messageInfoMap.ContainsKey(inputID) Then
                    Throw New BRAIllegalArgumentException(500, inputID)
                End If
                Return CType(messageInfoMap(inputID), BRAMessageInfo)
            Catch be As BRAException
                Throw
            Catch ex As Exception
                ' BRAExceptions pass through unchanged; anything else, such as Hashtable rejecting
                ' a Nothing key, is wrapped with code 200.
                Throw New BRARuntimeException(200, Nothing, ex)
            End Try
        End SyncLock

    End Function

    Public Shared Sub RefreshAll()
        SyncLock lockObject
            'インスタンスを持つならば再初期化する。持たないならば次回はブランクから初期化される筈
            If Not nxMessageInstance Is Nothing Then
                Try
                    ' The new instance is fully built before the assignment, so if loading fails
                    ' the old instance stays in place and the error is wrapped with code 500.
                    nxMessageInstance = New BRAMessage
                Catch ex As Exception
                    Throw New BRAIllegalStateException(500, "", ex)
                End Try

            End If
        End SyncLock

    End Sub

    Public Shared Function SearchMessageInfo(ByVal inputID As String) As BRAMessageInfo
        SyncLock lockObject
            ' SyncLock is re-entrant for the same thread, so the nested locks in GetInstance and
            ' GetMessageInfo do not block here.
            Dim instance As BRAMessage = BRAMessage.GetInstance()
            Return instance.GetMessageInfo(inputID)
        End SyncLock
    End Function

    Private Function IsEndLine(ByVal line As String()) As Boolean
        ' A Nothing line is what the reader returns at the end of the file.
        If line Is Nothing OrElse line.Length < 0 Then
            Return True
        End If
        ' A blank line reads as one empty cell, so reading of that file stops at the first blank
        ' line and later lines are ignored.
        If line.Length = 1 AndAlso line(0).Equals("") Then
            Return True
        End If


        Return False
    End Function

    Private Function IsCommentLine(ByVal line As String()) As Boolean
        ' Only a first cell that is exactly "#" counts; a cell such as "#1" is treated as data and
        ' checked.
        If line(0).Equals("#") Then
            Return True
        End If


        Return False
    End Function

    '空セルかどうかを判定する
    Private Function IsEmptyCell(ByVal cell As String) As Boolean
        If cell Is Nothing Then
            Return True
        End If
        ' Whitespace-only cells count as empty, so "  " is not a valid ID or Category.
        cell = cell.Trim
        If Not cell.Equals("") Then
            Return False
        End If

        Return True
    End Function


    'csv読込み時のエラーチェック
    Private Function IsErrorLine(ByVal line As String()) As String
        'ルールチェックを通過してればNullを返します
        '何らかのルールに反する場合、該当する文字列を返します

        'まず種類数チェック
        If Not Me.CheckItemCount(line) Then
            ' Cell count must equal 4 plus additionalItemCount; with two additional items, only
            ' six-cell lines pass.
            Return "定義内容に過不足があります(BRAMessage)"
        End If

        '存在チェック
        If Me.IsEmptyCell(line(1)) OrElse Me.IsEmptyCell(line(2)) Then
            ' Message in cell 3 may be empty; only ID and Category are required, and when both are
            ' missing the text reads "ID,Category".
            Dim errString As String = ""
            If Me.IsEmptyCell(line(1)) Then
                errString = "ID"
            End If
            If Me.IsEmptyCell(line(2)) Then
                '既にID欠如の指摘がある場合カンマ繋ぎ
                errString = If(errString.Equals(""), "Category", errString & ",Category")
            End If
            Return errString & " が定義されていません(BRAMessage)"
        End If

        '重複チェック
        If Me.messageInfoMap.ContainsKey(line(1)) Then
            ' Duplicates are found across every file read so far and against CSV IDs during the DB
            ' load; the first definition wins.
            Return "ID[" & line(1) & "] が重複して定義されています(BRAMessage)"
        End If


        '全ての条件が問題なし
        Return Nothing

    End Function


    '設定ファイル読込み
    Private Sub ReadConfigFile()

        'まず適応すべきメッセージの読込み形式を取得
        If GetEnvironmentVariable(BRAMessage.MESSAGE_TYPE) Is Nothing OrElse GetEnvironmentVariable(BRAMessage.MESSAGE_TYPE).Equals("") Then
            'デフォルトCSV
            Me.messageTypeCSV = True
        ElseIf GetEnvironmentVariable(BRAMessage.MESSAGE_TYPE).Equals("CSV") Then
            'CSV
            Me.messageTypeCSV = True
        ElseIf GetEnvironmentVariable(BRAMessage.MESSAGE_TYPE).Equals("DB") Then
            'DB
            Me.messageTypeDB = True
        ElseIf GetEnvironmentVariable(BRAMessage.MESSAGE_TYPE).Equals("BOTH") Then
            'BOTH
            Me.messageTypeCSV = True
            ' BOTH turns on both loaders, so the CSV and DB settings below are all required.
            Me.messageTypeDB = True
        Else
            ' Only the exact, case-sensitive values CSV, DB and BOTH, or a missing or empty
            ' setting (which means CSV), are accepted; anything else stops construction with code
            ' 505.
            Throw New BRAInitializerException(505, BRAMessage.MESSAGE_TYPE & "=" & Me.GetEnvironmentVariable(BRAMessage.MESSAGE_TYPE))
        End If

        If Me.messageTypeCSV Then
            Try
                ' BRAExceptions such as a missing file path setting pass through; other failures
                ' are wrapped with code 505.
                Me._messageFileName = Me.GetMessageFilePathConfiguration()
            Catch ex As BRAException
                Throw
            Catch ex As Exception
                Throw New BRAInitializerException(505, Nothing, ex)
            End Try

            '文字コード　デフォルト対応有り
            Me.charsetName = Me.GetEnvironmentVariable(BRAMessage.MESSAGE_FILE_ENCODING)
            ' An empty encoding setting is treated like a missing one.
            If charsetName = "" Then
                Me.charsetName = Nothing
            End If
        End If

        'DB接続のための設定読込み
        If Me.messageTypeDB Then
            'アクセスDB
            Me.tableName = Me.GetEnvironmentVariable(BRAMessage.TABLE_NAME)
            ' All four DB settings are required; the first missing or empty one stops construction
            ' with code 505 naming its key.
            If tableName Is Nothing OrElse tableName.Equals("") Then
                Throw New BRAInitializerException(505, BRAMessage.TABLE_NAME & " は定義されていません。")
            End If

            'インデックスカラム(ID)
            Me.idColumn = Me.GetEnvironmentVariable(BRAMessage.ID_COLUMN)
            If idColumn Is Nothing OrElse idColumn.Equals("") Then
                Throw New BRAInitializerException(505, BRAMessage.ID_COLUMN & " は定義されていません。")
            End If

            'カテゴリカラム
            Me.categoryColumn = Me.GetEnvironmentVariable(BRAMessage.CATEGORY_COLUMN)
            If Me.categoryColumn Is Nothing OrElse Me.categoryColumn.Equals("") Then
                Throw New BRAInitializerException(505, BRAMessage.CATEGORY_COLUMN & " は定義されていません。")
            End If

            'メッセージカラム
            Me.messageColum = Me.GetEnvironmentVariable(BRAMessage.MESSAGE_COLUMN)
            If Me.messageColum Is Nothing OrElse Me.messageColum.Equals("") Then
                Throw New BRAInitializerException(505, BRAMessage.MESSAGE_COLUMN & " は定義されていません。")
            End If

            'その他の列名は不定　よって事前に設定ファイル上のキーをすべて確認して該当すればListに格納する手法をとる

            '結果的に最終結果が列順に追加される為ArrayListを使用する
            Dim additionalItemColumnHash As New ArrayList

            ' Holds every prefixed key with a non-blank value; keys the ordered scan below cannot
            ' account for are left over and rejected.
            Dim keyHash As Hashtable = New Hashtable

            '他の無関係なキーになりすます事を避けるため開始部のみ付与したキーがすべて列名定義されている事を確認する
            For Each configkey As String In ConfigurationManager.AppSettings.Keys
                Dim value As String = ConfigurationManager.AppSettings(configkey)
                ' Matching is by prefix, so a key such as the prefix followed by "10" is also
                ' collected and, being outside the 1 to 9 scan, ends up as a leftover.
                If configkey.StartsWith(ADDITIONAL_ITEM_COLUMN_BASE) AndAlso Not value.Trim.Equals("") Then
                    keyHash.Item(configkey) = Nothing
                End If
            Next

            '列名でArrayListに格納して順序を保持する
            For i As Integer = 0 To MAX_ADDITIONAL_ITEM_COUNT - 1
                '予め限界数だけ列名を作成しておく
                '一つもヒットしなかったインデックス以降はチェック終了 / 適応外(列名中でBRAMessage で定義されている列を追加定義しようとしてる等)を追加しようとした場合は内容精査で取り除かれる。
                Dim checkKey As String = createAdditionalItemColumnConfigKey(i)
                ' The key is read again here because keyHash stores only the key, with Nothing as
                ' its value.
                Dim checkValue As String = Me.GetEnvironmentVariable(checkKey)
                If keyHash.ContainsKey(checkKey) Then
                    keyHash.Remove(checkKey)
                    ' Two keys naming the same column raise code 512.
                    If additionalItemColumnHash.Contains(checkValue) Then
                        Throw New BRAInitializerException(512)
                    End If
                    additionalItemColumnHash.Add(checkValue)
                Else
                    ' The scan stops at the first missing number; with keys 1, 2 and 4 set, only 1
                    ' and 2 are taken and key 4 stays in keyHash.
                    Exit For
                End If
            Next

            ' Any leftover key, from a gap in the numbering or a number above 9, raises code 511.
            If Not keyHash.Keys.Count = 0 Then
                'つまり
                '存在開始文字列+連番定義がさぼられている場合
                '存在開始文字列をもつvalue(=追加項目列定義)が予め決められていた連番+1以降で定義されていた場合等
                Throw New BRAInitializerException(511)
            End If

            Me.additionalItemColumns = CType(additionalItemColumnHash.ToArray(GetType(String)), String())
            ' In DB or BOTH mode this fixes the item count before any CSV is read, so every CSV
            ' header must then have exactly 4 plus this many cells.
            Me.additionalItemCount = Me.additionalItemColumns.Length
        End If

    End Sub

    Private Function createAdditionalItemColumnConfigKey(index As Integer) As String
        ' Index 0 gives the key ending in "1", index 8 the key ending in "9".
        Return BRAMessage.ADDITIONAL_ITEM_COLUMN_BASE & (index + 1).ToString()
    End Function

    Private Function GetMessageFilePathConfiguration() As String()

        Dim messageFilePath() As String = Nothing

        Dim spritChar As Char = ";"c

        'Web.config上のプロパティ
        Dim strValues As String() = New String(10) {}
        'Web.config上のプロパティ
        Dim strValue As String
        Dim i As Integer

        'Web.config上のプロパティ
        Dim consBasePath As String = Nothing

        Dim addCsvFilePath As String = GetEnvironmentVariable(BRAMessage.MESSAGE_FILE_PATH)
        If addCsvFilePath Is Nothing OrElse addCsvFilePath.Equals("") Then
            Throw New BRAInitializerException(505, BRAMessage.MESSAGE_FILE_PATH & " は定義されていません。")
        End If

        ' Entries are trimmed and blanks dropped by rebuilding the string; for example "a.csv;
        ' ;b.csv " becomes "a.csv;b.csv" and then the two names a.csv and b.csv.
        messageFilePath = addCsvFilePath.Split(spritChar)
        Dim csvFileAllPath As String = ""
        For i = 0 To messageFilePath.Length - 1
            messageFilePath(i) = messageFilePath(i).Trim 'Trim()の方が超便利
            If Not messageFilePath(i).Equals("") Then
                If csvFileAllPath.Equals("") Then
                    csvFileAllPath = messageFilePath(i)
                Else
                    csvFileAllPath &= spritChar & messageFilePath(i)
                End If
            End If
        Next
        messageFilePath = csvFileAllPath.Split(spritChar)

        Try

            strValue = CONFIGURATION_COCKTAIL_BASE_PATH
            consBasePath = GetEnvironmentVariable(strValue)

            ' Without the base path setting, relative names resolve against the AppDomain base
            ' directory; Path.Combine returns a rooted name unchanged, so absolute paths are kept.
            If consBasePath Is Nothing Then
                'cocktailの基点ディレクトリ取得処理
                Dim dirName As String = System.AppDomain.CurrentDomain.BaseDirectory

                For i = 0 To messageFilePath.Length - 1

                    '定数ディレクトリのファイルパス送出を意図しバスが設定ファイルで現されていれば動的に検索ファイルパスを定義する
                    Dim consCombinedPath As String = System.IO.Path.Combine(dirName, messageFilePath(i))
                    Dim consFileInfo As New System.IO.FileInfo(consCombinedPath)
                    ' FullName resolves "." and ".." segments, so the stored names are absolute
                    ' paths.
                    messageFilePath(i) = consFileInfo.FullName

                Next
            Else
                For i = 0 To messageFilePath.Length - 1

                    '定数ディレクトリのファイルパス送出を意図しバスが設定ファイルで現されていれば動的に検索ファイルパスを定義する
                    Dim consCombinedPath As String = System.IO.Path.Combine(consBasePath, messageFilePath(i))
                    Dim consFileInfo As New System.IO.FileInfo(consCombinedPath)
                    messageFilePath(i) = consFileInfo.FullName

                Next
            End If

        Catch e As Exception
            ' Any failure building the paths, such as illegal path characters, is reported as a
            ' configuration error.
            Throw New BRAConfigurationException(0, "リソースファイルのパスが不正です。", e)
        End Try

        Return messageFilePath

    End Function

    '環境変数から文字列を取得する
    '値を取得できない場合 (キーが存在しない時 / 値が不正な時)
    'Nothing が戻る
    Private Function GetEnvironmentVariable(ByVal EnvironmentValiableKey As String) As String
        Dim environmentValiable As String

        ' Reads appSettings, not process environment variables, and gives Nothing both for a
        ' missing key and for any exception during the read.
        Try
            ' 　パラメータ・チェック
            Me.checkParam()
            ' 　環境変数を取得
            environmentValiable = ConfigurationManager.AppSettings(EnvironmentValiableKey)
        Catch
            environmentValiable = Nothing
        End Try

        Return environmentValiable
    End Function

    Private Sub checkParam()
    End Sub

    'csvファイルオープン
    Private Function open(ByVal fileName As String, ByVal charsetName As String) As BRACSVReaderMsg
        Try
            ' Only BRAExceptions are caught and rethrown; other exceptions from the reader
            ' propagate unchanged.
            Return New BRACSVReaderMsg(fileName, charsetName)
        Catch ex As BRAException
            Throw
        End Try

    End Function

    'csvファイル読込み
    Private Function ReadLine(ByVal csvReader As BRACSVReaderMsg, ByVal fileName As String, ByVal lineNumber As Integer) As String()
        Try
            Return csvReader.ReadLine()
        Catch ex As BRAException
            ' Reader failures are wrapped with the file name and the 1-based line number, for
            ' example "messages.csv 12行目".
            Throw New BRAInitializerException(506, fileName & " " & lineNumber & "行目")
        End Try

    End Function

    '追加項目の数の動的決定を行う
    Private Function SetupAdditionalItemCount(ByVal line As String()) As Boolean
        ' For a six-cell header, 6 minus 4 gives 2 additional items; fewer than 4 cells or more
        ' than 13 is rejected.
        Dim addItemCount As Integer = line.Length - BRAMessage.STANDARD_CSV_ITEM_COUNT
        'まずは取得した整数が適正かチェック
        If addItemCount < 0 OrElse addItemCount > MAX_ADDITIONAL_ITEM_COUNT Then
            'エラーしかありえない値
            Return False
        End If

        '適正な値だ!しかし
        '初回の場合
        '2回目以降でこれまでの値と一致する場合
        'は問題なし
        If Me.additionalItemCount = -1 OrElse Me.additionalItemCount = addItemCount Then

        Else
            '2回目で値が違ったら問題有り
            Return False
        End If

        '適正な値であった場合インスタンスのプロパティに確定した部品点数をセットする
        Me.additionalItemCount = addItemCount
        ' The first header fixes the count and each later file's header must give the same count,
        ' or SetupAdditionalItemCount returns False.
        Return True
    End Function

    '与えられた値の項目数が定義されている項目と同一かを検査する
    Private Function CheckItemCount(ByVal items As String()) As Boolean
        ' Called only from IsErrorLine, after additionalItemCount has been set by a header or by
        ' the DB column settings.
        If items.Length = BRAMessage.STANDARD_CSV_ITEM_COUNT + Me.additionalItemCount Then
            Return True
        End If

        Return False
    End Function

    'ここで与えられる文字列は 必須項目以外の数(理論的には0から9)
    Private Function GetAdditionalItems(ByVal line As String()) As String()

        Dim additionalItemList As New ArrayList
        For i As Integer = 0 To Me.additionalItemCount - 1
            ' Additional values start right after the four standard cells, at index 4, and are
            ' returned in column order.
            Dim newAdditionalItem As String = line(BRAMessage.STANDARD_CSV_ITEM_COUNT + i)
            additionalItemList.Add(newAdditionalItem)
        Next
        Return CType(additionalItemList.ToArray(GetType(String)), String())
    End Function

    'ファイルクローズ
    Private Sub close(ByVal csvReader As BRACSVReaderMsg, ByVal fileName As String)
        ' A False return from Close means the file could not be closed, and construction fails
        ' with code 503.
        If Not csvReader.Close() Then
            Throw New BRAInitializerException(503, fileName)
        End If

    End Sub

    'メッセージを書き込んだcsvファイルを読込み表示用文字列を保持する
    Private Sub ReadCSV()
        Dim lineNumber As Integer = 0

        ' Files are read in the order they appear in the path setting, which decides which
        ' duplicate ID wins.
        For nLoop As Integer = 0 To _messageFileName.Length - 1

            Dim csvReader As BRACSVReaderMsg = open(Me._messageFileName(nLoop), Me.charsetName)

            'カラム見出し行読み込み
            Try
                ' Line numbers restart at 1 for each file and are used only in read error
                ' messages.
                lineNumber = 1
                Dim title As String() = ReadLine(csvReader, Me._messageFileName(nLoop), lineNumber)

                ' The first line must be a "#" comment acting as header; its cell count sets the
                ' number of additional items, and the header is not counted in CommentCount.
                If Not title Is Nothing Then
                    If Not IsCommentLine(title) Then
                        '見出し行がコメントでなく有効データでもない場合は
                        'どうやって読み込んだのかわからないものはタイトル行と認めない
                        Throw New BRAInitializerException(508, Me._messageFileName(nLoop))
                    End If

                    '見出し行の場合、ここで部品数として認識させる
                    If Not Me.SetupAdditionalItemCount(title) Then
                        '部品点数設定失敗＝例外送出
                        Throw New BRAInitializerException(507, Me._messageFileName(nLoop))
                    End If
                    ' An empty file returns Nothing here, and the loop below ends at once without
                    ' error.
                    lineNumber += 1
                    title = ReadLine(csvReader, Me._messageFileName(nLoop), lineNumber)
                End If

                Dim line As String = Nothing

                ' The header variable is reused as the current line from here on.
                While Not IsEndLine(title)  '終端行まで

                    '現在の行がコメント行で無い場合、エラーチェック実施
                    If Not Me.IsCommentLine(title) Then
                        Dim errString As String = IsErrorLine(title)
                        '行がコメントで無い場合エラーチェックをかける
                        If errString Is Nothing Then
                            'データがエラーでない場合それぞれ取得する
                            'BRAMessageのプロパティに格納


                            '追加項目読込み
                            Dim additionalItems() As String = GetAdditionalItems(title)

                            ' Columns are fixed: index 0 is ignored, 1 is ID, 2 is Category, 3 is
                            ' Message, and the rest are additional items.
                            messageInfoMap(title(1)) = New BRAMessageInfo(title(1), title(2), title(3), additionalItems)
                            SuccessCount += 1
                        Else
                            ' Invalid lines are only counted; the error text from IsErrorLine is
                            ' not kept, and loading continues.
                            _errorCount += 1
                        End If
                    Else
                        ' Comment lines after the header are counted but never checked for cell
                        ' count.
                        _commentCount += 1
                    End If

                    lineNumber += 1

                    title = ReadLine(csvReader, Me._messageFileName(nLoop), lineNumber)
                End While

            Finally
                'ファイルを閉じないとヤバイ
                close(csvReader, Me._messageFileName(nLoop))
            End Try

        Next

    End Sub

    Private Sub AccessDB()
        Dim sysInfoIn As SystemInfoIn = New SystemInfoIn
        ' These values identify the loader to the data layer call below.
        sysInfoIn.TransactCtrl = True
        sysInfoIn.UserID = "BRAMessage"
        sysInfoIn.SessionID = "BRAMessage"

        Try
            Dim logger As BRAMyLogger = New BRAMyLogger
            logger.CurrentClassName = "BRABatchExecuteThread"
            logger.CurrentMethodName = "run"
            logger.UserID = "BRAOnlineBatch"
            logger.SessionID = "BRAOnlineBatch"
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '' データベースに接続する 　ここから
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            Dim messageD As New MessageD
            ' The column lists come from ReadConfigFile, so the additional columns are queried in
            ' their configured order.
            Dim response As ReturnValue = messageD.getList(sysInfoIn, Me.tableName, Me.idColumn, Me.categoryColumn, Me.messageColum, Me.additionalItemColumns)

            ' Any non-Nothing error code stops loading; the error is logged and rethrown with code
            ' 510 and the data layer's message.
            If Not response.SystemInfoOut.ErrorCode Is Nothing Then
                logger.WriteErrorLog2("DB接続中に例外が発生しました")
                Throw New BRAInitializerException(510, response.SystemInfoOut.ErrorMessage)
            End If

            ' Each row is laid out like a CSV row and goes through the same checks, so invalid
            ' rows and IDs already loaded (from the CSV files with BOTH) are counted as errors.
            Dim rows As MessageD_getListOut = CType(response.Data, MessageD_getListOut)
            ' The result lists are read by the same index, so row i is ID(i), Category(i),
            ' Message(i) and AdditionalItems(i).
            For i As Integer = 0 To rows.ID.Count - 1
                ' A row is accepted only when its additional values number exactly the configured
                ' column count, the same check as a CSV line.
                Dim line As String() = makeLine(CStr(rows.ID(i)), CStr(rows.Category(i)), CStr(rows.Message(i)), CType(rows.AdditionalItems(i), String()))
                If IsErrorLine(line) Is Nothing Then
                    messageInfoMap(line(1)) = New BRAMessageInfo(line(1), line(2), line(3), GetAdditionalItems(line))
                    SuccessCount += 1
                Else
                    _errorCount += 1
                End If
            Next
        Catch ex As BRAException
            Throw
        Catch be As BRABox.BRAfw.Common.PgSystemException
            ' Framework system exceptions from the data layer are wrapped with code 505; other
            ' non-BRA exceptions propagate unchanged.
            Throw New BRAInitializerException(505, Nothing, be)
        End Try

    End Sub

    Private Function makeLine(ByVal id As String, ByVal category As String, ByVal message As String, ByVal additionalItem As String()) As String()
        Dim lineList As New ArrayList

        ' Index 0 stands where the CSV "No" column would be, so the same indices as in ReadCSV
        ' apply.
        lineList.Add(Nothing)
        lineList.Add(id)
        lineList.Add(category)
        lineList.Add(message)

        Dim newAdditionalItem As String
        For Each newAdditionalItem In additionalItem
            lineList.Add(newAdditionalItem)
        Next

        Return CType(lineList.ToArray(GetType(String)), String())
    End Function

End Class

''' <summary>
''' Holds one definition; its fields are set only by the constructor.
''' </summary>
<Serializable()> _
Public NotInheritable Class BRAMessageInfo

    Private _id As String = Nothing
    Private _category As String = Nothing
    Private message As String = Nothing
    Private items As String() = Nothing

    Public Sub New(ByVal strID As String, ByVal strCategory As String, ByVal strMessage As String, ByVal additionalItems As String())
        _id = strID
        _category = strCategory
        message = strMessage
        ' The array reference is stored as given, and GetAdditionalItems returns the same array.
        items = additionalItems
    End Sub

    Public ReadOnly Property Category() As String
        Get
            Return _category
        End Get
    End Property

    Public ReadOnly Property ID() As String
        Get
            Return _id
        End Get
    End Property
    ''' <summary>
    ''' Returns the stored text with any {0}-style placeholders left unformatted.
    ''' </summary>
    Public Function GetMessage() As String
        Return message
    End Function

    Public Function GetMessage(ByVal argument As Object) As String
        Return GetMessage(New Object() {argument})
    End Function

    Public Function GetMessage(ByVal arguments As Object()) As String
        Try
            ' Placeholders are filled with String.Format; for example "File {0} not found" with
            ' "a.txt" gives "File a.txt not found", while a {1} with only one argument raises
            ' FormatException, reported as code 501.
            Return String.Format(message, arguments)
        Catch e As System.FormatException
            Dim exception As BRAIllegalArgumentException

            exception = New BRAIllegalArgumentException(501, Nothing, e)
            Throw exception
        Catch ex As Exception
            Throw New BRARuntimeException(200, Nothing, ex)
        End Try
    End Function

    Public Function GetAdditionalItems() As String()
        ' Callers get the stored array itself, so changes to it are visible to every later caller
        ' of this definition.
        Return Me.items
    End Function

End Class

''' <summary>
''' Logger used by AccessDB to report a failed database load.
''' </summary>
Friend Class BRAMyLogger
    Inherits Cylelix.BRA.BRABox.BRAfw.Common.PgFrameworkBaseV2

    Public Sub New()
        ' Gives the properties below a SystemInfoIn to read and write from the moment the logger
        ' is created.
        systemInfoIn = New SystemInfoIn
    End Sub

    Public Property CurrentClassName() As String
        Get
            Return systemInfoIn.CurrentClassName
        End Get
        Set(ByVal value As String)
            systemInfoIn.CurrentClassName = value
        End Set
    End Property
    Public Property CurrentMethodName() As String
        Get
            Return systemInfoIn.CurrentMethodName
        End Get
        Set(ByVal value As String)
            systemInfoIn.CurrentMethodName = value
        End Set
    End Property
    Public Property UserID() As String
        Get
            Return systemInfoIn.UserID
        End Get
        Set(ByVal value As String)
            systemInfoIn.UserID = value
        End Set
    End Property

    Public Property SessionID() As String
        Get
            Return systemInfoIn.SessionID
        End Get
        Set(ByVal value As String)
            systemInfoIn.SessionID = value
        End Set
    End Property

    Public Sub WriteDebugLog2(ByVal message As String)
        ' Each method ending in 2 forwards the message to the matching logging method of the base
        ' class.
        WriteUserDebugLog(message)
    End Sub

    Public Sub WriteErrorLog2(ByVal message As String)
        WriteErrorLog(message)
    End Sub

    Public Sub WriteInfoLog2(ByVal message As String)
        WriteUserInfoLog(message)
    End Sub

    Public Sub WriteFatalLog2(ByVal message As String)
        WriteFatalLog(message)
    End Sub

End Class
End Namespace
