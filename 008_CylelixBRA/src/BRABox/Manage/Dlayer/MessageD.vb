Imports Cylelix.BRA.BRABox.BRAfw.Common
Imports Cylelix.BRA.BRABox.BRAfw.Common.Data
Imports Cylelix.BRA.BRABox.Common

Namespace BRABox.Manage.Dlayer

    Public Class MessageD : Inherits PgFrameworkBaseV2

        ''' <summary>
        ''' Get List of Message
        ''' Given a SystemInfoIn, table name, id column name, category column name, message column name and additional item column name list, return Message set.
        ''' If the item is pool, you must modify the column name of the table in column name list.
        ''' </summary>
        ''' <param name="systemInfoIn">SystemInfoIn info</param>
        ''' <param name="tableName">Table name</param>
        ''' <param name="idColumn">ID Column name</param>
        ''' <param name="categoryColumn">Category Column name</param>
        ''' <param name="messageColumn">Message Column name</param>
        ''' <param name="additionalItemColumns">Additional Item column name List</param>
        ''' <returns>Message List</returns>
        Friend Overridable Function getList(systemInfoIn As SystemInfoIn,
                                        tableName As String,
                                        idColumn As String,
                                        categoryColumn As String,
                                        messageColumn As String,
                                        additionalItemColumns As String()) As ReturnValue

            'SystemInfoOut
            Const METHOD_NAME As String = "getList"
            Dim systemInfoOut As New SystemInfoOut
            Dim rv As New MessageD_getListOut
            SetLogInfo(systemInfoIn, "BRAMessageD", METHOD_NAME)
            WriteStartLog()

            ' Initialize items
            systemInfoOut.ErrorCode = Nothing

            WriteLogSystemInfoIn()

            'connection
            Dim DBID As String = "default"
            Dim conn As DbConnection = Nothing

            Dim hitCount As Integer = 0
            systemInfoOut.HitCount = hitCount
            Try
                ' With TransactCtrl set, ConnectDB opens a connection with a transaction and
                ' Finally closes it. Otherwise the current connection is backed up here and
                ' restored in Finally, so this check must stay paired with the one there.
                If systemInfoIn.TransactCtrl Then
                    ' Open connection
                    ConnectDB(DBID)
                Else
                    BackupConnection()
                End If
                conn = systemInfoIn.Connection
                ' Neither branch promises a connection, so a missing one is logged as fatal and
                ' raised as ED0101 before any list is built.
                If conn Is Nothing Then
                    WriteFatalLog("ED0101", Nothing)
                    Throw New PgSystemException("ED0101", Nothing, Me)
                End If


                ' This is only an initial capacity; the lists grow with the rows read.
                Dim maxItem As Integer = 100


                Dim itemParam As String = MakeItemsParamString(additionalItemColumns)

                'ID
                rv.ID = New ArrayList(maxItem)
                Dim id As String = Nothing
                'Category
                rv.Category = New ArrayList(maxItem)
                Dim category As String = Nothing
                'Message
                rv.Message = New ArrayList(maxItem)
                Dim message As String = Nothing
                'Additional Items
                rv.AdditionalItems = New ArrayList(maxItem)
                Dim additionalItems As String() = Nothing


                hitCount = 0

                ' Table and column names come from the configuration; the query takes no values.
                conn.Command.CommandText = "SELECT " & idColumn & " , " & categoryColumn & " , " & messageColumn & " " & itemParam & "FROM " & tableName
                Using reader As IDataReader = conn.ExecuteDataReader()
                    While reader.Read()
                        id = ToText(reader(0))
                        category = ToText(reader(1))
                        message = ToText(reader(2))
                        additionalItems = New String(additionalItemColumns.Length - 1) {}
                        For i As Integer = 0 To additionalItemColumns.Length - 1
                            additionalItems(i) = ToText(reader(3 + i))
                        Next
                        rv.ID.Add(id)
                        rv.Category.Add(category)
                        rv.Message.Add(message)
                        rv.AdditionalItems.Add(additionalItems)
                        hitCount += 1
                    End While
                End Using
                systemInfoOut.HitCount = hitCount

                If systemInfoIn.TransactCtrl Then
                    CloseTransactWithCommit()
                End If

                WriteLogSystemInfoIn()
                WriteLogSystemInfoOut(systemInfoOut)

                ' createReturnValue
                Return CreateReturnValue(systemInfoOut, rv)

            Catch e As PgException
                ' Any PgException is rethrown as initializer error 510 carrying only its inner
                ' exception, so the PgException's own message does not reach the caller.
                Throw New BRAInitializerException(510, Nothing, e.InnerException)

            Catch e As Exception
                Throw HandleException(e)
            Finally

                ' Must mirror the check in the Try block, so only a connection saved by
                ' BackupConnection is restored; a connection opened here that an error left open
                ' is rolled back and closed.
                If Not systemInfoIn.TransactCtrl Then
                    ' Close connection
                    RestoreConnection()
                Else
                    CloseTransactWithRollback()
                End If
                WriteEndLog()
            End Try
        End Function

        ''' <summary>
        ''' A database null becomes Nothing, any other value its text.
        ''' </summary>
        Private Shared Function ToText(value As Object) As String
            Return If(Convert.IsDBNull(value), Nothing, Convert.ToString(value))
        End Function

        ''' <summary>
        ''' Builds a column list with a leading comma, to follow an earlier column. Example: {"a",
        ''' "b"} gives ", a , b ". An empty array gives an empty string, but the array must not be
        ''' Nothing, since Length is read without a check.
        ''' </summary>
        Private Function MakeItemsParamString(columnNameList As String()) As String
            If Not columnNameList.Length > 0 Then
                Return ("")
            End If

            Dim sb As New System.Text.StringBuilder
            sb.Append(", ")
            For i As Integer = 0 To columnNameList.Length - 1 Step 1
                sb.Append(columnNameList(i) + " ")
                If (i <> columnNameList.Length - 1) Then
                    sb.Append(", ")
                End If
            Next


            Return (sb.ToString())
        End Function

    End Class

    <Serializable()> Friend Class MessageD_getListOut : Implements IParam

        ''' <summary>Member variables</summary>
        Private _id As ArrayList
        Private _category As ArrayList
        Private _message As ArrayList
        Private _additionalItems As ArrayList


        ''' <summary>
        ''' Get or set for  ID
        ''' </summary>
        Public Overridable Property ID As ArrayList
            Get
                Return _id
            End Get
            Set(value As ArrayList)
                _id = value
            End Set
        End Property

        ''' <summary>
        ''' Get or set for  Category
        ''' </summary>
        Public Overridable Property Category As ArrayList
            Get
                Return _category
            End Get
            Set(value As ArrayList)
                _category = value
            End Set
        End Property

        ''' <summary>
        ''' Get or set for Message
        ''' </summary>
        Public Overridable Property Message As ArrayList
            Get
                Return _message
            End Get
            Set(value As ArrayList)
                _message = value
            End Set
        End Property

        ''' <summary>
        ''' Get or set for  Additional Items
        ''' </summary>
        Public Overridable Property AdditionalItems As ArrayList
            Get
                Return _additionalItems
            End Get
            Set(value As ArrayList)
                _additionalItems = value
            End Set
        End Property

    End Class
End Namespace
