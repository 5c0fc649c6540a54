' Wraps a whole T000_khnjh entity as insert input; the property is Nothing until assigned.
Namespace Common
#Region "登録処理（T_DAY）"
    ''' <summary>
    ''' T_DAY登録処理向けinパラメータクラス
    ''' </summary>
    ''' <remarks>テーブルエンティティそのものを渡す形とする</remarks>
    Public Class T000khnjhDLayer_InsertT000khnjhIn
        Property T000_khnjh As T000_khnjh
    End Class
#End Region
End Namespace
