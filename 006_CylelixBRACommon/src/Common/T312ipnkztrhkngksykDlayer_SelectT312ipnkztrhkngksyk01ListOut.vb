' Carries T312_ipnkztrhkngksyk entities as a List result; the property is Nothing until a list is
' assigned.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T312_ipnkztrhkngksyk]DLayer「SelectT312ipnkztrhkngksyk01List」向けoutパラメータクラス
    ''' </summary>
    Public Class T312ipnkztrhkngksykDlayer_SelectT312ipnkztrhkngksyk01ListOut
        Property T312_ipnkztrhkngksyklist As List(Of T312_ipnkztrhkngksyk)
    End Class
End Namespace
