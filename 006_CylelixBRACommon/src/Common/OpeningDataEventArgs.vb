Option Strict On
Option Explicit On

Namespace Common

''' <summary>
''' データを開くした時に発生するイベントの情報を保持します。
''' </summary>
''' <remarks></remarks>
Public Class OpeningDataEventArgs
  Inherits EventArgs

  ''' <summary>
  ''' フォルダパス
  ''' </summary>
  Private ReadOnly _openingDataPath As String


  ''' <summary>
  ''' OpeningDataEventArgs クラスの新しいインスタンスを初期化します。
  ''' </summary>
  ''' <param name="openingDataPath">開かれようとしているデータのフォルダパス</param>
  Public Sub New(openingDataPath As String)
    ' The path is stored as given, without any checking.
    _openingDataPath = openingDataPath
  End Sub


  ''' <summary>
  ''' 開かれようとしているデータのフォルダパスを取得します。
  ''' </summary>
  ''' <value></value>
  ''' <remarks></remarks>
  Public ReadOnly Property OpeningDataPath As String
    Get
      Return _openingDataPath
    End Get
  End Property


End Class

End Namespace
