' Builds, but does not throw, the library's exceptions from a small numeric catalogue. The caller
' supplies an exception number, the strings to embed in its Japanese message template, and
' optionally an inner exception. The three-argument overload chooses the exception type and
' message; the two-argument overload forwards to it with no strings. Numbers 0 and 1 yield
' argument and runtime exceptions carrying codes 800 and 801, the others yield configuration
' exceptions with code 0, and an unlisted number returns Nothing.
Namespace Util
    Friend Class ExceptionManager

        ''' <summary>
        ''' This overload passes no embedded strings, so it fits only numbers 1, 7 and 11, whose
        ''' messages have no placeholders.
        ''' </summary>
        Public Shared Function GetException(exceptionNo As Integer, innerException As Exception) As Common.BRAException
            ' A Nothing innerException passed here lands in the first Select block, exactly as if
            ' the optional argument were omitted.
            Return GetException(exceptionNo, Nothing, innerException)
        End Function

        ''' <summary>
        ''' embeddedStringList becomes the argument array of String.Format, because a String()
        ''' widens to Object(). Element 0 fills {0} and element 1 fills {1}. Numbers 9, 16 and 17
        ''' need two elements, and 0, 8, 13, 15 and 18 need one. A shorter array makes String.Format
        ''' throw FormatException before any exception object is built.
        ''' </summary>
        Public Shared Function GetException(exceptionNo As Integer, embeddedStringList As String(), Optional innerException As Exception = Nothing) As Common.BRAException
            ' Both Select blocks list the same numbers with the same messages and differ only in
            ' passing innerException. A number added to one block must be added to the other, or
            ' it returns Nothing in that branch.
            If innerException Is Nothing Then
                Select Case exceptionNo
                    Case 0
                        Return New Common.BRAIllegalArgumentException(800, String.Format("引数[ {0} ]にnull値が指定されました。", embeddedStringList))
                    Case 1
                        ' Passes only code 801. Its inner-exception twin below passes Nothing as
                        ' the message explicitly.
                        Return New Common.BRARuntimeException(801)
                    Case 7
                        ' Built with code 0 and no message text, unlike the other configuration
                        ' cases.
                        Return New Common.BRAConfigurationException(0)
                    Case 8
                        Return New Common.BRAConfigurationException(0, String.Format("コンフィグレーションキー [ {0} ] が定義されていません。", embeddedStringList))
                    Case 9
                        Return New Common.BRAConfigurationException(0, String.Format("コンフィグレーションキー [ {0} ] に不適切な値 [ {1} ] が定義されています。", embeddedStringList))
                    Case 11
                        Return New Common.BRAConfigurationException(0, "コンフィグ名が指定されていません。")
                    Case 13
                        Return New Common.BRAConfigurationException(0, String.Format("コンフィグ [ {0} ] は定義されていません。", embeddedStringList))
                    Case 15
                        Return New Common.BRAConfigurationException(0, String.Format("コンフィグファイル [ {0} ] の読み取りに失敗しました", embeddedStringList))
                    Case 16
                        Return New Common.BRAConfigurationException(0, String.Format("コンフィグファイル [ {0} ] のコンフィグ [ {1} ] が重複しています。", embeddedStringList))
                    Case 17
                        Return New Common.BRAConfigurationException(0, String.Format("コンフィグファイル [ {0} ] に [ {1} ] 属性値が定義されていないコンフィグが存在します。", embeddedStringList))
                    Case 18
                        Return New Common.BRAConfigurationException(0, String.Format("コンフィグ [ {0} ] は既に存在します。", embeddedStringList))
                End Select
            Else
                ' Each constructor here takes innerException as its third argument so the original
                ' cause stays attached to the returned exception.
                Select Case exceptionNo
                    Case 0
                        Return New Common.BRAIllegalArgumentException(800, String.Format("引数[ {0} ]にnull値が指定されました。", embeddedStringList), innerException)
                    Case 1
                        Return New Common.BRARuntimeException(801, Nothing, innerException)
                    Case 7
                        Return New Common.BRAConfigurationException(0, Nothing, innerException)
                    Case 8
                        Return New Common.BRAConfigurationException(0, String.Format("コンフィグレーションキー [ {0} ] が定義されていません。", embeddedStringList), innerException)
                    Case 9
                        Return New Common.BRAConfigurationException(0, String.Format("コンフィグレーションキー [ {0} ] に不適切な値 [ {1} ] が定義されています。", embeddedStringList), innerException)
                    Case 11
                        Return New Common.BRAConfigurationException(0, "コンフィグ名が指定されていません。", innerException)
                    Case 13
                        Return New Common.BRAConfigurationException(0, String.Format("コンフィグ [ {0} ] は定義されていません。", embeddedStringList), innerException)
                    Case 15
                        Return New Common.BRAConfigurationException(0, String.Format("コンフィグファイル [ {0} ] の読み取りに失敗しました", embeddedStringList), innerException)
                    Case 16
                        Return New Common.BRAConfigurationException(0, String.Format("コンフィグファイル [ {0} ] のコンフィグ [ {1} ] が重複しています。", embeddedStringList), innerException)
                    Case 17
                        Return New Common.BRAConfigurationException(0, String.Format("コンフィグファイル [ {0} ] に [ {1} ] 属性値が定義されていないコンフィグが存在します。", embeddedStringList), innerException)
                    Case 18
                        Return New Common.BRAConfigurationException(0, String.Format("コンフィグ [ {0} ] は既に存在します。", embeddedStringList), innerException)
                End Select
            End If

            ' Reached for any number not listed, for example 2 or 10, in either branch. The caller
            ' then receives Nothing rather than an exception object.
            Return Nothing

        End Function

    End Class
End Namespace
