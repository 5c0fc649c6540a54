Namespace Player.UserContorl
    ''' <summary>
    ''' Function-key button of the dialogs. It is a BRAReSizeButton, so the shortcut-key search and
    ''' the context menu of BRACommonPlayer find it.
    ''' </summary>
    Public Class BRAButton
        Inherits BRAReSizeButton
    End Class
End Namespace
