' Inherits MarginSettingsOldVer unchanged, adding only an empty public parameterless constructor.
Imports Cylelix.BRA.Common.Common

Namespace Common
    Public Class MarginSettings
        Inherits MarginSettingsOldVer

        Public Sub New()
        End Sub

    End Class
End Namespace
