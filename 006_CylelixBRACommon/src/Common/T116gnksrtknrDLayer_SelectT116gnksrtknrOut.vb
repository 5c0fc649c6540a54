' Holds one T116_gnksrtknr entity rather than a list; the property is Nothing until assigned.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T116_gnksrtknr]DLayer「SelectT116gnksrtknr」向けoutパラメータクラス
    ''' </summary>
    Public Class T116gnksrtknrDLayer_SelectT116gnksrtknrOut
        Property T116_gnksrtknr As T116_gnksrtknr
    End Class
End Namespace
