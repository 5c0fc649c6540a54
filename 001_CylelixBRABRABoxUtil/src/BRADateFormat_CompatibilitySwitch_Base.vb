' Loads named boolean switches from application settings for subclasses to query. The constructor
' runs Initialize, which should call SetKeyList, then Validate, and throws a configuration
' exception if Validate fails.
Imports Cylelix.BRA.BRABox.Common
Imports System.Configuration

Public MustInherit Class BRADateFormat_CompatibilitySwitch_Base
    Private _switchValue As Dictionary(Of String, Boolean)

    Protected MustOverride Sub Initialize()
    Protected MustOverride Function Validate() As Boolean

    Protected Sub New()
        Me.Initialize()

        If Not Me.Validate() Then
            Throw New BRAConfigurationException(1, "互換性スイッチ設定の組み合わせが不正です。")
        End If
    End Sub

    Protected Sub SetKeyList(ByVal keyList() As String)
        Me.readSwitchValue(keyList)
    End Sub

    Protected Sub readSwitchValue(ByVal keyList() As String)
        ' Replaces any earlier values; a repeated key keeps the value read last.
        Me._switchValue = New Dictionary(Of String, Boolean)

        For Each key As String In keyList
            Dim value As String = ConfigurationManager.AppSettings(key)

            Try
                ' A missing setting gives False; " TRUE " gives True after trimming and
                ' lowercasing, while "yes" throws.
                Me._switchValue(key) = (Not value Is Nothing AndAlso Me.BoolParse(value))
            Catch ex As FormatException
                Throw New BRAConfigurationException(1, "互換性スイッチの設定値が不正です。")
            End Try
        Next
    End Sub

    Protected Function BoolParse(ByVal data As String) As Boolean
        If data.Trim().ToLower() = "true" Then
            Return True
        ElseIf data.Trim().ToLower() = "false" Then
            Return False
        Else
            Throw New FormatException()
        End If
    End Function

    Protected Function IsOn(ByVal key As String) As Boolean
        ' Keys never loaded read as False; if no key list was ever set, the dictionary is Nothing
        ' and this call throws.
        Return Me._switchValue.ContainsKey(key) AndAlso Me._switchValue(key)
    End Function
End Class
