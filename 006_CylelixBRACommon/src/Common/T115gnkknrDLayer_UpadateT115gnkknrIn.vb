' Wraps one T115_gnkknr entity as the update input; the property is Nothing until assigned.
Option Explicit On
Option Strict On

Namespace Common
    ''' <summary>
    ''' [T115_gnkknr]DLayer「T115gnkknr」向けinパラメータクラス
    ''' </summary>
    Public Class T115gnkknrDLayer_UpadateT115gnkknrIn
        Property T115_gnkknr As T115_gnkknr
    End Class
End Namespace
