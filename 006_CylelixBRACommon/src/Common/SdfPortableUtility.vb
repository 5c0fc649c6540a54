' Builds the export folder path: a BlueReturnA folder beside the common Documents folder, plus a
' subfolder named after the running edition's ID, returned as an absolute path.
Option Strict On
Option Explicit On

Imports System
Imports System.IO
Imports Cylelix.BRA.BRABox.Common

Namespace Common
Public Class SdfPortableUtility

  Public Shared Function getExportDir() As String

    Dim exportDirProduct As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonDocuments)
    ' The final GetFullPath collapses this "..", so BlueReturnA sits in the parent of the common
    ' Documents folder.
    exportDirProduct = System.IO.Path.Combine(exportDirProduct, "..")
    exportDirProduct = System.IO.Path.Combine(exportDirProduct, "BlueReturnA")

    ' Editions are tested in the same order as in PackageEnv's shared constructor; if none passes,
    ' the BlueReturnA folder itself is returned with no subfolder.
    Dim e As New EditionCheck()

    If e.GetProductEdition() Then
      exportDirProduct = System.IO.Path.Combine(exportDirProduct, PackageEnv.ProductEdition.ID)
    ElseIf e.GetTrialEdition() Then
      exportDirProduct = System.IO.Path.Combine(exportDirProduct, PackageEnv.TrialEdition.ID)
    ElseIf e.GetSingleCAEdition() Then
      exportDirProduct = System.IO.Path.Combine(exportDirProduct, PackageEnv.SingleCAEdition.ID)
    ElseIf e.GetSingleREdition() Then
      exportDirProduct = System.IO.Path.Combine(exportDirProduct, PackageEnv.SingleREdition.ID)
    ElseIf e.GetSecretariatNetEdition() Then
      exportDirProduct = System.IO.Path.Combine(exportDirProduct, PackageEnv.SecretariatNetEdition.ID)
    ElseIf e.GetProductACEdition() Then
      exportDirProduct = System.IO.Path.Combine(exportDirProduct, PackageEnv.ProductACEdition.ID)
    End If

    '絶対パスを取得
    Return Path.GetFullPath(exportDirProduct)

  End Function

End Class
End Namespace
