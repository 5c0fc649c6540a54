Option Strict On

Imports Cylelix.BRA.Common.Common
Imports Cylelix.BRA.Common.Common.Bean

Namespace Dlayer

''' <summary>
''' Data access for the T347_shohizei_kani_shinkokusho_dai2hyo table, keyed by the pair
''' Kaik_nen_date and Jgynusi_mei. The two Select methods read through DBConnection.GetConnection
''' without attaching the stored transaction. Insert and both Delete methods run inside the
''' transaction passed to the constructor. No method here commits or rolls back, so the caller that
''' owns the transaction decides whether writes persist.
''' </summary>
Public Class T347_shohizei_kani_shinkokusho_dai2hyoDLayer
#Region "変数定義"
    '** ロガー **
    Private _logger As BRALogger = New BRALogger(System.Reflection.MethodBase.GetCurrentMethod.DeclaringType.Name)

    '** 画面ID **
    Private _formId As String = ""

    '** トランザクション **
    Private _dbTransaction As SQLite.SQLiteTransaction

#End Region

    '*********************************************************************************
    '* [機能]   データレイヤークラスの初期化処理
    '* [引数]  formId:=画面ID
    '* [戻値]   
    '*
    '*********************************************************************************
    Public Sub New(ByVal formId As String, ByVal sqliteTransaction As SQLite.SQLiteTransaction)

        ' The form ID is only used to tag the operation log written after each insert or delete.
        Me._formId = formId
        ' Needed only by the write methods. If Nothing is passed, they fail on
        ' _dbTransaction.Connection inside their Try, and the failure surfaces as
        ' BRASystemException ZZM499E.
        Me._dbTransaction = sqliteTransaction

    End Sub
    '*********************************************************************************
    '* [機能]   T347_shohizei_kani_shinkokusho_dai2hyoテーブルから指定した条件のデータを取得する
    '* [引数]   inParam:=パラメータ情報
    '* [戻値]   T347_shohizei_kani_shinkokusho_dai2hyoDLayer_SelectT347_shohizei_kani_shinkokusho_dai2hyoOut 指定した条件のデータ
    '*
    '*********************************************************************************
    Public Function SelectT347_shohizei_kani_shinkokusho_dai2hyo(ByVal inParam As T347_shohizei_kani_shinkokusho_dai2hyoDLayer_SelectT347_shohizei_kani_shinkokusho_dai2hyoIn) As T347_shohizei_kani_shinkokusho_dai2hyoDLayer_SelectT347_shohizei_kani_shinkokusho_dai2hyoOut

        ' Captured once so every start, end and error log entry of this call carries the same
        ' method name.
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
        ' The result holder is created before the query, so a caller that gets a return value
        ' always gets a non-Nothing object, even when its row property is Nothing.
        Dim retVal As New T347_shohizei_kani_shinkokusho_dai2hyoDLayer_SelectT347_shohizei_kani_shinkokusho_dai2hyoOut

        Try
            ' Each public method brackets its work with METHOD_START here and METHOD_END in
            ' Finally.
            _logger.WriteInfoLog(methodName, "METHOD_START")

            '** DBコンテキストのインスタンスを生成 **
            Dim context As New BRADataContext(DBConnection.GetConnection)

            '** 検索処理 **
            retVal.T347_shohizei_kani_shinkokusho_dai2hyo = (From knisnk In context.T347_shohizei_kani_shinkokusho_dai2hyo
                           Where
                                ' Both key fields must match. SingleOrDefault yields Nothing when
                                ' no row matches and throws when two or more rows share the same
                                ' Kaik_nen_date and Jgynusi_mei. That exception is caught below
                                ' and reported as ZZM499E.
                                knisnk.Kaik_nen_date = inParam.Kaik_nen_date _
                            AndAlso knisnk.Jgynusi_mei = inParam.Jgynusi_mei
                           Select knisnk).SingleOrDefault()

            '** 検索結果を返す **
            Return retVal
        Catch ex As Exception
            ' The real exception is written only to the log, together with the message ID.
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing) '### BRAシステムエラー ### {0} ###
            ' Callers receive a new BRASystemException with just the message ID and no inner
            ' exception. Diagnosing a failure therefore needs the error log entry written on the
            ' line above.
            Throw New BRASystemException("ZZM499E", Nothing)          '### BRAシステムエラー ### {0} ###
        Finally
            ' Runs on both the return path and the rethrow path, so METHOD_END is logged even
            ' after ZZM499E.
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Function

    '*********************************************************************************
    '* [機能]   引数で指定された条件でT347_shohizei_kani_shinkokusho_dai2hyoテーブルに新しいデータを追加する
    '* [引数]   inParam:=パラメータ情報
    '* [戻値]   
    '*
    '*********************************************************************************
    Public Sub InsertT347_shohizei_kani_shinkokusho_dai2hyo(ByVal inParam As T347_shohizei_kani_shinkokusho_dai2hyoDLayer_InsertT347_shohizei_kani_shinkokusho_dai2hyoIn)

        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            '** DBコンテキストのインスタンスを生成 **
            Dim context As New BRADataContext(_dbTransaction.Connection)
            ' Attaching the caller's transaction makes SubmitChanges join it instead of committing
            ' on its own. Without this, the write would not roll back with the rest of the
            ' caller's work.
            context.Transaction = _dbTransaction

            ' The writer collects the SQL that the context generates, so it can be copied into the
            ' operation log before the Using block disposes it.
            Using logWriter As New OutputWriter()
                '** DataContext log出力設定 **
                context.Log = logWriter

                '** 追加処理 **
                context.T347_shohizei_kani_shinkokusho_dai2hyo.InsertOnSubmit(inParam.T347_shohizei_kani_shinkokusho_dai2hyo)
                ' Sends the INSERT. If the database rejects the row, the operation log call below
                ' is skipped and the error path runs instead.
                context.SubmitChanges()

                '** DataContext ログ出力 **
                _logger.WriteOperaLog(methodName, logWriter.GetLog(), Me._formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing) '### BRAシステムエラー ### {0} ###
            Throw New BRASystemException("ZZM499E", Nothing)          '### BRAシステムエラー ### {0} ###

        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Sub

    '*********************************************************************************
    '* [機能]   指定した条件でT347_shohizei_kani_shinkokusho_dai2hyoテーブルのデータを削除する
    '* [引数]   inParam:=パラメータ情報
    '* [戻値]   
    '*
    '*********************************************************************************
    Public Sub DeleteT347_shohizei_kani_shinkokusho_dai2hyo(ByVal inParam As T347_shohizei_kani_shinkokusho_dai2hyoDLayer_DeleteT347_shohizei_kani_shinkokusho_dai2hyoIn)

        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            '** DBコンテキストのインスタンスを生成 **
            Dim context As New BRADataContext(_dbTransaction.Connection)
            context.Transaction = _dbTransaction

            Using logWriter As New OutputWriter()
                '** DataContext log出力設定 **
                context.Log = logWriter

                '** 削除処理 **
                context.T347_shohizei_kani_shinkokusho_dai2hyo.DeleteAllOnSubmit((From q In context.T347_shohizei_kani_shinkokusho_dai2hyo
                where
                    ' Uses the same key pair as the Select method. ToList loads every matching row
                    ' first, because DeleteAllOnSubmit works on rows the context is tracking. With
                    ' zero matches nothing is queued.
                    q.Kaik_nen_date = inParam.Kaik_nen_date _
                    AndAlso q.Jgynusi_mei = inParam.Jgynusi_mei
                Select q).ToList())

                ' Issues one DELETE per loaded row within the caller's transaction. For example,
                ' three matching rows produce three statements in the logged SQL.
                context.SubmitChanges()

                '** DataContext ログ出力 **
                _logger.WriteOperaLog(methodName, logWriter.GetLog(), Me._formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing) '### BRAシステムエラー ### {0} ###
            Throw New BRASystemException("ZZM499E", Nothing)          '### BRAシステムエラー ### {0} ###

        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Sub

    '*********************************************************************************
    '* [機能]   T347_shohizei_kani_shinkokusho_dai2hyoテーブルを全削除する
    '* [引数]   無し
    '* [戻値]   無し
    '*
    '*********************************************************************************
    Public Sub DeleteT347_shohizei_kani_shinkokusho_dai2hyo01()

        ' The method name is the only thing that distinguishes the full-table delete from the
        ' keyed delete in the logs.
        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            '** DBコンテキストのインスタンスを生成 **
            Dim context As New BRADataContext(_dbTransaction.Connection)
            ' Like the keyed delete, this only takes effect when the caller commits the shared
            ' transaction.
            context.Transaction = _dbTransaction

            Using logWriter As New OutputWriter()
                '** DataContext log出力設定 **
                context.Log = logWriter

                '** 削除処理 **
                context.T347_shohizei_kani_shinkokusho_dai2hyo.DeleteAllOnSubmit((From q In context.T347_shohizei_kani_shinkokusho_dai2hyo
                Select q).ToList())

                ' Every row of the table is loaded and then deleted row by row, so the time and
                ' logged SQL grow with the table size. On an empty table it does nothing.
                context.SubmitChanges()

                '** DataContext ログ出力 **
                _logger.WriteOperaLog(methodName, logWriter.GetLog(), Me._formId)
            End Using

        Catch ex As Exception
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing) '### BRAシステムエラー ### {0} ###
            Throw New BRASystemException("ZZM499E", Nothing)          '### BRAシステムエラー ### {0} ###

        Finally
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Sub

    '*********************************************************************************
    '* [機能]   T347_shohizei_kani_shinkokusho_dai2hyoテーブルの全データを取得する
    '* [引数]   無し
    '* [戻値]   T347_shohizei_kani_shinkokusho_dai2hyoDLayer_SelectT347_shohizei_kani_shinkokusho_dai2hyo01ListOut 全データ
    '*
    '*********************************************************************************
    Public Function SelectT347_shohizei_kani_shinkokusho_dai2hyo01List() As T347_shohizei_kani_shinkokusho_dai2hyoDLayer_SelectT347_shohizei_kani_shinkokusho_dai2hyo01ListOut

        Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
        ' The list is returned wrapped in this object, mirroring the single-row Select.
        Dim retVal As New T347_shohizei_kani_shinkokusho_dai2hyoDLayer_SelectT347_shohizei_kani_shinkokusho_dai2hyo01ListOut

        Try
            _logger.WriteInfoLog(methodName, "METHOD_START")

            '** DBコンテキストのインスタンスを生成 **
            Dim context As New BRADataContext(DBConnection.GetConnection)

            '** 検索処理 **
            Dim result As List(Of T347_shohizei_kani_shinkokusho_dai2hyo) = (From knisnk In context.T347_shohizei_kani_shinkokusho_dai2hyo
                               Order By knisnk.Kaik_nen_date, knisnk.Jgynusi_mei
                               Select knisnk).ToList()

            ' The list is sorted by Kaik_nen_date and then Jgynusi_mei, and an empty table gives
            ' an empty list rather than Nothing. Because this read does not use the stored
            ' transaction, its view of rows written through that transaction depends on what
            ' DBConnection.GetConnection returns.
            retVal.T347_shohizei_kani_shinkokusho_dai2hyolist = result

            '** 検索結果を返す **
            Return retVal
        Catch ex As Exception
            ' Any query failure, such as a lost connection, is logged here with the original
            ' exception.
            _logger.WriteErrorLog(methodName, ex, "ZZM499E", Nothing) '### BRAシステムエラー ### {0} ###
            Throw New BRASystemException("ZZM499E", Nothing)          '### BRAシステムエラー ### {0} ###
        Finally
            ' Always logged, so an unmatched METHOD_START entry means the process stopped inside
            ' this method.
            _logger.WriteInfoLog(methodName, "METHOD_END")
        End Try

    End Function

End Class

End Namespace
