Imports Cylelix.BRA.Common
Namespace Global.Cylelix.BRA

Partial Friend Class LoadingProgressForm
    Inherits Cylelix.BRA.Common.Player.BaseForm.BRABaseForm

End Class

End Namespace
