' Carries one Byte condition, Tiy_nen_su, limited to 0 to 255 and defaulting to 0.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T116_gnksrtknr]DLayer「SelectT116gnksrtknr」向けinパラメータクラス
    ''' </summary>
    Public Class T116gnksrtknrDLayer_SelectT116gnksrtknrIn
        Property Tiy_nen_su As Byte
    End Class
End Namespace
