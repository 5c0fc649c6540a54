' Print margin settings are saved to, and read from, a per-user XML file with
' DataContractSerializer. Saving serializes the MarginSettings object, then loads the file through
' XDocument and saves it back. Reading uses the current file when it exists. Otherwise it falls
' back to the older settings file under a different user directory and copies that file's fields
' into a new object. Any read failure returns a default MarginSettings, and each public method
' logs start and end markers through one shared logger.
Imports System.IO
Imports System.Runtime.Serialization
Imports System.Xml.Linq

Imports BRALogger

Namespace Common

    ''' <summary>
    ''' 印刷補正用のプロパティ定義
    ''' </summary>
    Public Class BRAMarginSetting
        ''' <summary>
        ''' The logger is built on its first use and then shared by every method in the class.
        ''' </summary>
        Private Shared ReadOnly _logger As New Lazy(Of BRALogger)(Function()
                                                                                Return New BRALogger(
                                                                                System.Reflection.MethodBase.GetCurrentMethod().DeclaringType.Name)
                                                                            End Function)
        ''' <summary>ファイルのフルパス</summary>
        Public Shared ReadOnly Property FullPath As String
            Get
                ' SetMarginSetting and GetMarginSetting both use this path, so a saved object is
                ' the one read back next time.
                Return UserInfo.UserDirPath & "\SYS\CONF\marginsetting_2025.xml"
            End Get
        End Property


        ''' <summary>
        ''' 印刷設定をXMLに設定
        ''' </summary>
        Public Shared Sub SetMarginSetting(ByVal userPrintSetting As MarginSettings)
            ' The method name tags the METHOD_START and METHOD_END log entries.
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim filePath As String = FullPath
            Dim settings As DataContractSerializer = New DataContractSerializer(GetType(MarginSettings))
            Dim myFileStream As FileStream = Nothing
            Try
                _logger.Value.WriteInfoLog(methodName, "METHOD_START")

                ' FileMode.Create truncates an existing file, so the whole previous content is
                ' replaced rather than appended to.
                myFileStream = New FileStream(filePath, FileMode.Create)
                settings.WriteObject(myFileStream, userPrintSetting)
                ' The stream is closed and cleared before XDocument.Load opens the same file
                ' again. Clearing it also lets the Finally block skip a second close.
                myFileStream.Close()
                myFileStream = Nothing
                ' Loading and saving through XDocument rewrites the serializer's single-line
                ' output as an indented XML document.
                Dim txtXml As XDocument = XDocument.Load(filePath)
                txtXml.Save(filePath)
            Catch ex As Exception
                ' The exception is rethrown unchanged, and the Finally block still closes the
                ' stream and logs METHOD_END.
                Throw
            Finally
                ' The stream is only still set here when an exception happened after it was opened
                ' and before the explicit close.
                If myFileStream IsNot Nothing Then myFileStream.Close()
                _logger.Value.WriteInfoLog(methodName, "METHOD_END")
            End Try
        End Sub

        ''' <summary>
        ''' 旧印刷設定をXMLから読込
        ''' </summary>
        Public Shared Function GetMarginSettingOld() As MarginSettings

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The old file sits under KnUserDirPath with a constant name, unlike FullPath, which
            ' is under UserDirPath.
            Dim filePath As String = UserInfo.KnUserDirPath & "\SYS\CONF\" & BRACommonConst.WELNERIO_MARGINSETTINGXMLNAMEOLD
            Dim settings As DataContractSerializer = New DataContractSerializer(GetType(MarginSettings))
            Dim myFileStream As FileStream = Nothing
            Try
                _logger.Value.WriteInfoLog(methodName, "METHOD_START")
                ' The result starts as a default object and stays so when nothing is read.
                Dim ret As MarginSettings = New MarginSettings()
                If My.Computer.FileSystem.FileExists(filePath) Then
                    myFileStream = New FileStream(filePath, FileMode.Open)
                    ' The deserialized old object is not returned as is. Its fields are copied
                    ' into a new instance by merge旧印刷設定.
                    ret = merge旧印刷設定(CType(settings.ReadObject(myFileStream), MarginSettings))
                Else
                    ' 無ければ新規作成
                    ret = New MarginSettings()
                End If
                Return ret
            Catch ex As Exception
                ' A missing directory, malformed XML or an unexpected root all end here. The
                ' caller gets defaults and cannot tell a failure from an empty setting.
                Return New MarginSettings()
            Finally
                ' Finally runs after the return value is computed, so the stream is closed before
                ' the caller receives the object.
                If myFileStream IsNot Nothing Then myFileStream.Close()
                _logger.Value.WriteInfoLog(methodName, "METHOD_END")
            End Try

        End Function

        ''' <summary>
        ''' 印刷設定をXMLから読込
        ''' </summary>
        Public Shared Function GetMarginSetting() As MarginSettings

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim filePath As String = FullPath
            Dim settings As DataContractSerializer = New DataContractSerializer(GetType(MarginSettings))
            Dim myFileStream As FileStream = Nothing
            Try
                _logger.Value.WriteInfoLog(methodName, "METHOD_START")

                Dim result As MarginSettings = Nothing
                ' The old file is used only when the new file is missing. Nothing here writes the
                ' new file, so the fallback repeats on every call until SetMarginSetting has run.
                If My.Computer.FileSystem.FileExists(filePath) Then
                    myFileStream = New FileStream(filePath, FileMode.Open)
                    result = CType(settings.ReadObject(myFileStream), MarginSettings)
                Else
                    ' GetMarginSettingOld catches its own errors and returns defaults, so this
                    ' branch does not throw for a bad old file.
                    result = GetMarginSettingOld()
                End If

                Return result
            Catch ex As Exception
                ' A read or cast failure on the new file returns defaults rather than trying the
                ' old file.
                Return New MarginSettings()
            Finally
                If myFileStream IsNot Nothing Then myFileStream.Close()
                _logger.Value.WriteInfoLog(methodName, "METHOD_END")
            End Try
        End Function

        ''' <summary>
        ''' 旧印刷設定マージ
        ''' </summary>
        Private Shared Function merge旧印刷設定(ByVal var旧印刷設定 As MarginSettings) As MarginSettings

            ' ExtensionData holds elements the serializer could not map, so they are written back
            ' on a later save. Members not listed here keep the defaults set by New
            ' MarginSettings.
            Dim var新印刷設定 As MarginSettings = New MarginSettings With {
                    .ExtensionData = var旧印刷設定.ExtensionData,
                    .OCRPrintType = var旧印刷設定.OCRPrintType,
                    .LAB01MarginTop = var旧印刷設定.LAB01MarginTop,
                    .LAB01MarginLeft = var旧印刷設定.LAB01MarginLeft,
                    .LAB02MarginTop = var旧印刷設定.LAB02MarginTop,
                    .LAB02MarginLeft = var旧印刷設定.LAB02MarginLeft,
                    .LAB03MarginTop = var旧印刷設定.LAB03MarginTop,
                    .LAB03MarginLeft = var旧印刷設定.LAB03MarginLeft,
                    .LAB04MarginTop = var旧印刷設定.LAB04MarginTop,
                    .LAB04MarginLeft = var旧印刷設定.LAB04MarginLeft,
                    .LAB05MarginTop = var旧印刷設定.LAB05MarginTop,
                    .LAB05MarginLeft = var旧印刷設定.LAB05MarginLeft,
                    .LAB06MarginTop = var旧印刷設定.LAB06MarginTop,
                    .LAB06MarginLeft = var旧印刷設定.LAB06MarginLeft,
                    .LAB07MarginTop = var旧印刷設定.LAB07MarginTop,
                    .LAB07MarginLeft = var旧印刷設定.LAB07MarginLeft,
                    .LAB08MarginTop = var旧印刷設定.LAB08MarginTop,
                    .LAB08MarginLeft = var旧印刷設定.LAB08MarginLeft,
                    .LAB10MarginTop = var旧印刷設定.LAB10MarginTop,
                    .LAB10MarginLeft = var旧印刷設定.LAB10MarginLeft,
                    .LAB10_01MarginTop = var旧印刷設定.LAB10_01MarginTop,
                    .LAB11MarginLeft = var旧印刷設定.LAB11MarginLeft,
                    .LAB11MarginTop = var旧印刷設定.LAB11MarginTop,
                    .LAB10_01MarginLeft = var旧印刷設定.LAB10_01MarginLeft,
                    .PAB01MarginTop = var旧印刷設定.PAB01MarginTop,
                    .PAB01MarginLeft = var旧印刷設定.PAB01MarginLeft,
                    .PAB01_01MarginTop = var旧印刷設定.PAB01_01MarginTop,
                    .PAB01_01MarginLeft = var旧印刷設定.PAB01_01MarginLeft,
                    .PAB02MarginTop = var旧印刷設定.PAB02MarginTop,
                    .PAB02MarginLeft = var旧印刷設定.PAB02MarginLeft,
                    .PAB03MarginTop = var旧印刷設定.PAB03MarginTop,
                    .PAB03MarginLeft = var旧印刷設定.PAB03MarginLeft,
                    .PAB04MarginTop = var旧印刷設定.PAB04MarginTop,
                    .PAB04MarginLeft = var旧印刷設定.PAB04MarginLeft,
                    .PAB05MarginTop = var旧印刷設定.PAB05MarginTop,
                    .PAB05MarginLeft = var旧印刷設定.PAB05MarginLeft,
                    .PAB06MarginTop = var旧印刷設定.PAB06MarginTop,
                    .PAB06MarginLeft = var旧印刷設定.PAB06MarginLeft,
                    .PAB07MarginTop = var旧印刷設定.PAB07MarginTop,
                    .PAB07MarginLeft = var旧印刷設定.PAB07MarginLeft,
                    .PAB08MarginTop = var旧印刷設定.PAB08MarginTop,
                    .PAB08MarginLeft = var旧印刷設定.PAB08MarginLeft,
                    .Kessan = var旧印刷設定.Kessan,
                    .Shotokuzei = var旧印刷設定.Shotokuzei,
                    .ShohizeiIppan = var旧印刷設定.ShohizeiIppan,
                    .ShohizeiKani = var旧印刷設定.ShohizeiKani,
                    .PJA01MarginTop = var旧印刷設定.PJA01MarginTop,
                    .PJA01MarginLeft = var旧印刷設定.PJA01MarginLeft,
                    .PJA02MarginTop = var旧印刷設定.PJA02MarginTop,
                    .PJA02MarginLeft = var旧印刷設定.PJA02MarginLeft,
                    .PJA03MarginTop = var旧印刷設定.PJA03MarginTop,
                    .PJA03MarginLeft = var旧印刷設定.PJA03MarginLeft,
                    .PJA04MarginTop = var旧印刷設定.PJA04MarginTop,
                    .PJA04MarginLeft = var旧印刷設定.PJA04MarginLeft
                        }
            Return var新印刷設定
        End Function

    End Class

End Namespace
