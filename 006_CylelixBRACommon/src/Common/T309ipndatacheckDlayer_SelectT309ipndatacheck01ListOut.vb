' Holds T309_ipndatacheck entities as a List; the property is Nothing until a list is assigned.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' T309ipndatacheckDlayer「SelectT309ipndatacheck01List」向けoutパラメータクラス
    ''' </summary>
    Public Class T309ipndatacheckDlayer_SelectT309ipndatacheck01ListOut
        Property T309_ipndatachecklist As List(Of T309_ipndatacheck)
    End Class
End Namespace
