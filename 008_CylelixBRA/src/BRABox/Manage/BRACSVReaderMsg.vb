' Opens a file for the CSV line parsing inherited from BRACSVReaderAbstract, decoding it with the
' system default encoding or a named one. Setup failures are rethrown as BRAInitializerException
' codes, and Close releases the stream.
Imports System.IO
Imports System.Text
Imports Cylelix.BRA.BRABox.Common
Imports Cylelix.BRA.BRABox.Util.Csv

Namespace BRABox.Manage

    Public Class BRACSVReaderMsg : Inherits BRACSVReaderAbstract

#Region "constructor"
        Friend Sub New(fileName As String, charsetName As String)

            Try
                ' A Nothing charset name, as passed by the one-argument constructor, selects
                ' Encoding.Default.
                If charsetName Is Nothing Then
                    Me.bufferedReader = New StreamReader(New FileStream(fileName, FileMode.Open, FileAccess.Read),
                                                             System.Text.Encoding.Default)

                Else
                    Dim charset As System.Text.Encoding = System.Text.Encoding.GetEncoding(charsetName)
                    Me.bufferedReader = New StreamReader(New FileStream(fileName, FileMode.Open, FileAccess.Read),
                                                             charset)
                End If
            Catch e As BRAException
                Throw
            Catch e As ArgumentException
                ' Both an unknown encoding name and an invalid path surface as ArgumentException.
                Throw New BRAInitializerException(509, Nothing, e)
            Catch e As FileNotFoundException
                ' FileNotFoundException derives from IOException, so this catch must stay before
                ' the IOException one to keep its own code.
                Throw New BRAInitializerException(601, Nothing, e)
            Catch e As IOException
                Throw New BRAInitializerException(602, Nothing, e)
            End Try
        End Sub

        Friend Sub New(fileName As String)
            Me.New(fileName, Nothing)
        End Sub

        Private Sub New()

        End Sub
#End Region

#Region "function"
        Friend Overrides Function Close() As Boolean
            ' A failed close is reported as False rather than thrown.
            Try
                Me.bufferedReader.Close()
                Return True
            Catch e As IOException
                Return False
            End Try
        End Function
#End Region


    End Class
End Namespace
