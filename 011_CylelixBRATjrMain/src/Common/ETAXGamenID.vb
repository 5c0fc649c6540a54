' Holds the fixed screen ID string used by the e-Tax basic information link.
Namespace Common

    ''' <summary>
    ''' 表示ID
    ''' </summary>
    Public NotInheritable Class ETAXGamenID
        Private Sub New()
        End Sub
        ''' <summary>e-Tax-基本情報連携-ID</summary>
        Public Const KS02 As String = "KS02"
    End Class
End Namespace
