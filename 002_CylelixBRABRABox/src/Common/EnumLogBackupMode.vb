' Selects how LogWriter.Write rotates a full log file: Rename goes to RenameLogWrite and Swap goes
' to SwapLogWrite.
Imports System.ComponentModel
Namespace Common
    ''' <summary>
    ''' ログバックアップモード(定義)
    ''' </summary>
    ''' <remarks></remarks>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Enum EnumLogBackupMode
        Rename
        Swap
    End Enum
End Namespace
