' A TextWriter that collects WriteLine(String) output in memory, ending each line with CRLF;
' GetLog returns everything collected and clears the buffer, so each call yields only text written
' since the previous one.
Imports System
Imports System.Text

Namespace Common
Public Class OutputWriter
  Inherits System.IO.TextWriter

  Private _logSb As New StringBuilder

  Public Overrides ReadOnly Property Encoding As System.Text.Encoding
    Get
      Return Nothing
    End Get
  End Property

  Public Overrides Sub WriteLine(value As String)
    _logSb.Append(value).Append(vbCrLf)
  End Sub

  Public Function GetLog() As String
    Dim ret As String = _logSb.ToString()
    _logSb.Clear()
    Return ret
  End Function

End Class

End Namespace
