' Finds the path of the message master file. It reads the path from an environment variable and,
' when the variable is set, turns it into a full path with
' LogConfigurationReader.ChangeToFullFilePath, using an empty base.
Imports Cylelix.BRA.BRABox.BRAfw.Common.Log

Namespace Message

    ''' <summary>
    ''' コンフィグレーションファイルから必要なデータを読み込むクラス
    ''' </summary>
    Public Class MessageConfigurationReader

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
        End Sub


        ''' <summary>
        ''' メッセージファイルパス構成文字列の取得関数
        ''' </summary>
        ''' <remarks>
        ''' メッセージ機構が使用するメッセージファイルへのパス情報を取得する。<br/>
        ''' 取得した値を用いてメッセージ機構は、実行環境からの相対パスを確定する。
        ''' </remarks>
        ''' <returns>メッセージマスタファイルのパス情報</returns>
        Public Overloads Shared Function GetMessageFilePathConfiguration() As String

            Dim pathConfig As String

            pathConfig = Util.GetEnvironmentVariable(ConstValue.CONFIGURATION_MESSAGE_FILE_PATH)

            If pathConfig IsNot Nothing Then

                Try
                    ' If the conversion throws, the raw value of the variable is returned
                    ' unchanged. When the variable is not set, Nothing is returned.
                    pathConfig = LogConfigurationReader.ChangeToFullFilePath("", pathConfig, ConstValue.CONFIGURATION_MESSAGE_FILE_PATH)
                    Return pathConfig

                Catch ex As Exception
                    Return pathConfig

                End Try

            End If

            Return pathConfig

        End Function

    End Class


End Namespace
