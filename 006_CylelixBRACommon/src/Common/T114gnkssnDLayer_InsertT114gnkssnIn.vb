' Wraps one T114_gnkssn entity as insert input; the property is Nothing until assigned.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' T114gnkssnDLayer向けinパラメータクラス
    ''' </summary>
    Public Class T114gnkssnDLayer_InsertT114gnkssnIn
        Public Property T114_gnkssn As T114_gnkssn
    End Class
End Namespace
