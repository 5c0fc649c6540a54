' List counterpart of the single-entity T116 output: holds T116_gnksrtknr entities, Nothing until
' assigned.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T116_gnksrtknr]DLayer「SelectT116gnksrtknr01List」向けoutパラメータクラス
    ''' </summary>
    Public Class T116gnksrtknrDlayer_SelectT116gnksrtknr01ListOut
        Property T116_gnksrtknrlist As List(Of T116_gnksrtknr)
    End Class
End Namespace
