Imports System.Data.Linq
Imports System.Drawing

Imports Cylelix.BRA.Common.Common


Namespace Common

#Region "T347_shohizei_kani_shinkokusho_dai2hyoの1件以上存在確認"
    ''' <summary>
    ''' 別表第二 控除対象税額等の計算に関する明細書テーブルのデータを取得
    ''' </summary>
    ''' <remarks></remarks>
    Public Class T347_shohizei_kani_shinkokusho_dai2hyoDLayer_SelectT347_shohizei_kani_shinkokusho_dai2hyo01ListOut

        ''' <summary>
        ''' This class sits in Cylelix.BRA.Common.Common, not in the .Bean namespace used by the
        ''' T325 to T331 carriers.
        ''' </summary>
        Property T347_shohizei_kani_shinkokusho_dai2hyolist As List(Of T347_shohizei_kani_shinkokusho_dai2hyo)

    End Class

#End Region

End Namespace
